''' <summary>
''' Manages the material lines of a service sale like the proforma class, but it picks the table
''' once, in the constructor: tb011DetalheMateriaisUsadosProf when the flag is True,
''' tb011DetalheMateriaisUsados otherwise. Each data method builds its SQL around NomeDaTabela23,
''' opens its own connection from the stored connection string, runs one command with positional
''' parameters and closes the connection. LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA creates one instance
''' per stored line and fills its derived price fields, and BUSCAR_PRECO_TOTAL_DE_UMA_VENDA sums the
''' same lines into one discounted total. JA_EXISTE_ESTE_PRODUTO_NO_SEXTO, ADICIONAR and
''' INCREMENTAR_QUANTIDADE check for, insert and raise a line.
''' </summary>
Public Class MateriaisUsadosNaPSREAL

    Public Property CodigoVenda As String
    Public Property NomeDoProduto As String
    Public Property CodigoProduto As String
    ''' <summary>
    ''' The totals and unit prices with and without tax are set only by the listing, from the stored
    ''' unit price, unit tax and quantity, without the discount.
    ''' </summary>
    Public Property PT_sem_IMPOSTO As Double
    Public Property PT_com_IMposto As Double
    Public Property PU_Sem_Imposto As Double
    Public Property PU_Comm_Imposto As Double
    Public Property CMV As Double
    Public Property IVA_Unitario As Double
    Public Property Iva_Total As Double
    Public Property Quantidade As Integer
    Public Property Desconto_Unitario As Double
    Private Property String_de_conexao_local80 As String

    ''' <summary>
    ''' This table name is joined into the text of every query instead of being passed as a
    ''' parameter. Because it is a public property, setting it after construction sends all later
    ''' calls to that table.
    ''' </summary>
    Public Property NomeDaTabela23 As String
    ''' <summary>
    ''' Kept from the constructor; the query methods choose their table through NomeDaTabela23,
    ''' never through this flag.
    ''' </summary>
    Public Property EhProforma23 As Boolean

    Sub New(String_de_conexao_local50 As String, EhProForma50 As Boolean)
        Me.String_de_conexao_local80 = String_de_conexao_local50
        Me.EhProforma23 = EhProForma50
        If EhProForma50 = True Then
            Me.NomeDaTabela23 = "tb011DetalheMateriaisUsadosProf"
        Else
            Me.NomeDaTabela23 = "tb011DetalheMateriaisUsados"
        End If
    End Sub


    ''' <summary>
    ''' Inserts one line into the table chosen at construction, storing Nothing codes as empty
    ''' strings, without checking whether the pair already exists. The Finally closes the connection
    ''' even if the insert throws.
    ''' </summary>
    Sub ADICIONAR(CodigoVenda50 As String, CodigoProduto50 As String, PU50 As Double, Quantidade50 As Integer, Desconto_Unitario50 As Double)
        Dim conexao As New OleDb.OleDbConnection
        Dim Comando As New OleDb.OleDbCommand
        Dim Resultados As OleDb.OleDbDataReader
        Dim Query, Conjunto_de_Campos, Conjunto_de_Valores As String
        conexao.ConnectionString = Me.String_de_conexao_local80
        conexao.Open()
        Try

        Conjunto_de_Campos = "CodigoVendaServico, CodigoMaterialDePS, PrecoUnitario, Quantidade, DescontoUnitario"
        Conjunto_de_Valores = "?, ?, ?, ?, ?"

        Query = "INSERT INTO " & Me.NomeDaTabela23 & " (" & Conjunto_de_Campos & ") VALUES (" & Conjunto_de_Valores & ")"


        Comando.CommandText = Query
        Comando.CommandType = CommandType.Text
        Comando.Connection = conexao
        ' The placeholders bind by position, so the order of these adds must match the column
        ' list.
        Comando.Parameters.AddWithValue("@CodigoVendaServico", If(CodigoVenda50, ""))
        Comando.Parameters.AddWithValue("@CodigoMaterialDePS", If(CodigoProduto50, ""))
        Comando.Parameters.AddWithValue("@PrecoUnitario", PU50)
        Comando.Parameters.AddWithValue("@Quantidade", Quantidade50)
        Comando.Parameters.AddWithValue("@DescontoUnitario", Desconto_Unitario50)

        Resultados = Comando.ExecuteReader()
        Finally
            conexao.Close()
        End Try
    End Sub

    Public Shared Function EXCLUIR_ITEM(Codigo_Venda50 As String, Codigo_do_Produto50 As String) As Boolean
        Dim Excluir As Boolean
        Return Excluir
    End Function

    ''' <summary>
    ''' Adds QTD50 to the quantity of the line that matches both codes in the chosen table. QTD50 is
    ''' written into the SQL as digits (3 gives Quantidade = Quantidade + 3), while the codes go
    ''' through placeholders.
    ''' </summary>
    Public Sub INCREMENTAR_QUANTIDADE(Id_Venda50 As String, Id_Prod50 As String, QTD50 As Integer)
        Dim conexao As New OleDb.OleDbConnection
        Dim Comando As New OleDb.OleDbCommand
        Dim Resultados As OleDb.OleDbDataReader
        Dim Novo_valor, Query, Where As String
        Dim ResultadoInt As Integer

        conexao.ConnectionString = Me.String_de_conexao_local80
        conexao.Open()

        Novo_valor = "Quantidade = Quantidade + " & QTD50 & ""
        Where = "CodigoVendaServico = ? and CodigoMaterialDePS = ?"
        Query = "UPDATE " & Me.NomeDaTabela23 & " SET " & Novo_valor & " WHERE " & Where & ""

        Comando.CommandText = Query
        Comando.CommandType = CommandType.Text
        Comando.Connection = conexao
        Comando.Parameters.AddWithValue("@CodigoVendaServico", If(Id_Venda50, ""))
        Comando.Parameters.AddWithValue("@CodigoMaterialDePS", If(Id_Prod50, ""))

        Resultados = Comando.ExecuteReader()

        ' Success means exactly one changed row. Zero rows or several duplicate rows for the pair
        ' show the failure message, and in the duplicate case the rows stay updated.
        ResultadoInt = Resultados.RecordsAffected
        If ResultadoInt = 1 Then
        Else
            MessageBox.Show("Falha ao tentar Indrementar!")
        End If
        conexao.Close()
    End Sub

    ''' <summary>
    ''' Joins the chosen table with tb03Produtos on the material code and filters by sale. Lines
    ''' without a matching product are dropped, and an unknown sale code gives an empty list.
    ''' </summary>
    Public Function LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(CodigoVenda50 As String, Eh_Proforma50 As Boolean) As List(Of MateriaisUsadosNaPSREAL)
        Dim conexao As New OleDb.OleDbConnection
        Dim comando As New OleDb.OleDbCommand
        Dim resultados As OleDb.OleDbDataReader
        Dim conjunto_de_campos, campos1, campos2, Where, Where1, Query As String

        conexao.ConnectionString = Me.String_de_conexao_local80
        conexao.Open()
        Try

        campos1 = "DV.CodigoMaterialDePS, DV.CodigoVendaServico, DV.PrecoUnitario, DV.Quantidade, DV.CMV,"
        campos2 = "DV.ImpostoDeConsumo, DV.DescontoUnitario, P.Designacao"
        conjunto_de_campos = campos1 & campos2
        Where1 = " WHERE DV.CodigoMaterialDePS = P.CodigoMaterialDePS"
        Where = " and DV.CodigoVendaServico = ?"
        Query = "SELECT " & conjunto_de_campos & " FROM " & Me.NomeDaTabela23 & " as DV, tb03Produtos as P" & Where1 & Where & ""

        comando.CommandText = Query
        comando.CommandType = CommandType.Text
        comando.Connection = conexao
        comando.Parameters.AddWithValue("@CodigoVendaServico", If(CodigoVenda50, ""))

        resultados = comando.ExecuteReader()

        Dim Itens_na_Venda As New List(Of MateriaisUsadosNaPSREAL)
        Dim contador As Integer = 0
        While resultados.Read = True
            ' Eh_Proforma50 is used only here, so each item's own NomeDaTabela23 follows that
            ' argument rather than the table this instance just queried.
            Dim Produto_na_Venda As New MateriaisUsadosNaPSREAL(Me.String_de_conexao_local80, Eh_Proforma50)
            ' These indexes follow the order of campos1 followed by campos2, and the typed getters
            ' throw on a null column.
            Produto_na_Venda.CodigoProduto = resultados.GetString(0)
            Produto_na_Venda.CodigoVenda = resultados.GetString(1)
            Produto_na_Venda.PU_Sem_Imposto = resultados.GetDouble(2)
            Produto_na_Venda.Quantidade = resultados.GetInt32(3)

            Produto_na_Venda.CMV = resultados.GetDouble(4)
            Produto_na_Venda.IVA_Unitario = resultados.GetDouble(5)
            Produto_na_Venda.Desconto_Unitario = resultados.GetDouble(6)
            Produto_na_Venda.NomeDoProduto = resultados.GetString(7)

            ' Example: unit price 100, unit tax 14 and quantity 3 give 114 per unit with tax, 42
            ' total tax, 300 without tax and 342 with tax.
            Produto_na_Venda.PU_Comm_Imposto = Produto_na_Venda.PU_Sem_Imposto + Produto_na_Venda.IVA_Unitario
            Produto_na_Venda.Iva_Total = Produto_na_Venda.IVA_Unitario * Produto_na_Venda.Quantidade
            Produto_na_Venda.PT_sem_IMPOSTO = Produto_na_Venda.PU_Sem_Imposto * Produto_na_Venda.Quantidade
            Produto_na_Venda.PT_com_IMposto = Produto_na_Venda.PU_Comm_Imposto * Produto_na_Venda.Quantidade

            Itens_na_Venda.Add(Produto_na_Venda)
            contador = contador + 1
        End While

            Return Itens_na_Venda
        Finally
            conexao.Close()
        End Try
    End Function

    ''' <summary>
    ''' Returns True when the chosen table has at least one line for this sale and material. The
    ''' COUNT query always yields one row for the single Read, and Eh_Proforma50 takes no part in
    ''' the query.
    ''' </summary>
    Public Function JA_EXISTE_ESTE_PRODUTO_NO_SEXTO(CodigoVenda50 As String, Codigo_Produto50 As String, Eh_Proforma50 As Boolean) As Boolean
        Dim conexao As New OleDb.OleDbConnection
        Dim comando As New OleDb.OleDbCommand
        Dim resultados As OleDb.OleDbDataReader
        Dim conjunto_de_campos, Query As String
        Dim ResultadoInt As Double

        conexao.ConnectionString = Me.String_de_conexao_local80
        conexao.Open()

        conjunto_de_campos = "PrecoUnitario, Quantidade"
        Query = "SELECT Count(CodigoMaterialDePS) FROM " & Me.NomeDaTabela23 & " WHERE CodigoVendaServico = ? and CodigoMaterialDePS = ?"

        comando.CommandText = Query
        comando.CommandType = CommandType.Text
        comando.Connection = conexao
        comando.Parameters.AddWithValue("@CodigoVendaServico", If(CodigoVenda50, ""))
        comando.Parameters.AddWithValue("@CodigoMaterialDePS", If(Codigo_Produto50, ""))

        resultados = comando.ExecuteReader()

        resultados.Read()
        ResultadoInt = resultados.GetInt32(0)

        conexao.Close()
        Return ResultadoInt > 0
    End Function

    ''' <summary>
    ''' Sums (unit price − unit discount) × quantity over the sale's lines in the chosen table,
    ''' without the product join, and returns 0 when there are none. The Finally closes the
    ''' connection even if a read fails.
    ''' </summary>
    Public Function BUSCAR_PRECO_TOTAL_DE_UMA_VENDA(CodigoVenda50 As String, Eh_Proforma50 As Boolean) As Double
        Dim conexao As New OleDb.OleDbConnection
        Dim comando As New OleDb.OleDbCommand
        Dim resultados As OleDb.OleDbDataReader
        Dim conjunto_de_campos, Query As String

        conexao.ConnectionString = Me.String_de_conexao_local80
        conexao.Open()
        Try

        conjunto_de_campos = "PrecoUnitario, Quantidade, DescontoUnitario"
        Query = "SELECT " & conjunto_de_campos & " FROM " & Me.NomeDaTabela23 & " WHERE CodigoVendaServico = ?"

        comando.CommandText = Query
        comando.CommandType = CommandType.Text
        comando.Connection = conexao
        comando.Parameters.AddWithValue("@CodigoVendaServico", If(CodigoVenda50, ""))

        resultados = comando.ExecuteReader()

        ' The function name serves as the running total and is returned when the method exits.
        BUSCAR_PRECO_TOTAL_DE_UMA_VENDA = 0
        While resultados.Read = True
            Dim POU, DesconUnit As Double, Qtd As Integer, PrecoTotalComDesconto As Double
            POU = resultados.GetDouble(0)
            Qtd = resultados.GetInt32(1)
            DesconUnit = resultados.Item(2)
            ' Example: unit price 100, quantity 3 and unit discount 5 add 285; tax is left out.
            PrecoTotalComDesconto = POU * Qtd - DesconUnit * Qtd
            BUSCAR_PRECO_TOTAL_DE_UMA_VENDA = BUSCAR_PRECO_TOTAL_DE_UMA_VENDA + PrecoTotalComDesconto
        End While

        Finally
            conexao.Close()
        End Try
    End Function

    ''' <summary>
    ''' Counts the lines in the chosen table, across all sales, that use this material code; it
    ''' gives 0 when none do.
    ''' </summary>
    Public Function QUANTOS_MATERIAIS_DESSE_ESTAO_AQUI(Codigo_Material50 As String) As Integer
        Dim conexao As New OleDb.OleDbConnection
        Dim comando As New OleDb.OleDbCommand
        Dim resultados As OleDb.OleDbDataReader
        Dim Where, Query As String
        conexao.ConnectionString = Me.String_de_conexao_local80
        conexao.Open()
        Where = " where CodigoMaterialDePS = ?"
        Query = "SELECT Count(CodigoMaterialDePS) FROM " & Me.NomeDaTabela23 & "" & Where & ""
        Dim nova_query As String = Query
        comando.CommandText = nova_query
        comando.CommandType = CommandType.Text
        comando.Connection = conexao
        comando.Parameters.AddWithValue("@CodigoMaterialDePS", If(Codigo_Material50, ""))
        resultados = comando.ExecuteReader()

        resultados.Read()
        Dim resultado As Integer
        resultado = resultados.GetInt32(0)
        conexao.Close()
        Return resultado
    End Function
End Class
