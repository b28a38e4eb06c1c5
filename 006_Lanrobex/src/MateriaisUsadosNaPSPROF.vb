''' <summary>
''' Reads and writes the material lines of a service sale in tb011DetalheMateriaisUsadosProf through
''' OleDb, and also serves as the record type that LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA fills for each
''' line. An instance holds only a connection string. Every data method opens its own connection
''' from it, runs one parameterized command and closes it, so no connection or reader is shared
''' between calls. JA_EXISTE_ESTE_PRODUTO_NO_SEXTO tells whether a sale already has a line for a
''' material, ADICIONAR inserts a line and INCREMENTAR_QUANTIDADE raises an existing line's
''' quantity. The listing and total methods read the same rows back.
''' </summary>
Public Class MateriaisUsadosNaPSPROF

    Public Property CodigoVenda As String
    Public Property NomeDoProduto As String
    Public Property CodigoProduto As String
    ''' <summary>
    ''' The PT_* and PU_* totals and unit prices are filled only by
    ''' LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA, which derives them from the stored unit price, unit tax
    ''' and quantity; the stored unit discount is not applied to any of them.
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
    ''' <summary>
    ''' Connection string kept from the constructor and used by every data method; the listing
    ''' passes it on to each item it creates.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    Sub New(String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub


    ''' <summary>
    ''' Inserts one line with the given sale code, material code, unit price, quantity and unit
    ''' discount, storing a Nothing code as an empty string. Nothing checks for an existing line
    ''' with the same pair, so two calls add two lines.
    ''' </summary>
    Sub ADICIONAR(CodigoVenda50 As String, CodigoProduto50 As String, PU50 As Double, Quantidade50 As Integer, Desconto_Unitario50 As Double)
        Dim conexao As New OleDb.OleDbConnection
        Dim Comando As New OleDb.OleDbCommand
        Dim Resultados As OleDb.OleDbDataReader
        Dim Query, Conjunto_de_Campos, Conjunto_de_Valores As String
        conexao.ConnectionString = Me.String_de_conexao_local80
        conexao.Open()

        Conjunto_de_Campos = "CodigoVendaServico, CodigoMaterialDePS, PrecoUnitario, Quantidade, DescontoUnitario"
        Conjunto_de_Valores = "?, ?, ?, ?, ?"

        Query = "INSERT INTO tb011DetalheMateriaisUsadosProf" & " (" & Conjunto_de_Campos & ") VALUES (" & Conjunto_de_Valores & ")"


        Comando.CommandText = Query
        Comando.CommandType = CommandType.Text
        Comando.Connection = conexao
        ' OleDb binds ? placeholders by position and ignores these names, so the parameters must
        ' be added in the same order as the columns in Conjunto_de_Campos.
        Comando.Parameters.AddWithValue("@CodigoVendaServico", If(CodigoVenda50, ""))
        Comando.Parameters.AddWithValue("@CodigoMaterialDePS", If(CodigoProduto50, ""))
        Comando.Parameters.AddWithValue("@PrecoUnitario", PU50)
        Comando.Parameters.AddWithValue("@Quantidade", Quantidade50)
        Comando.Parameters.AddWithValue("@DescontoUnitario", Desconto_Unitario50)

        Resultados = Comando.ExecuteReader()
        conexao.Close()
    End Sub

    Public Shared Function EXCLUIR_ITEM(Codigo_Venda50 As String, Codigo_do_Produto50 As String) As Boolean
        Dim Excluir As Boolean
        Return Excluir
    End Function

    ''' <summary>
    ''' Adds QTD50 to the stored quantity of the line that matches both the sale code and the
    ''' material code, doing the addition inside the database in a single UPDATE.
    ''' </summary>
    Public Sub INCREMENTAR_QUANTIDADE(Id_Venda50 As String, Id_Prod50 As String, QTD50 As Integer)
        Dim Tabela As String = "tb011DetalheMateriaisUsados"
        Dim conexao As New OleDb.OleDbConnection
        Dim Comando As New OleDb.OleDbCommand
        Dim Resultados As OleDb.OleDbDataReader
        Dim Novo_valor, Query, Where As String
        Dim ResultadoInt As Integer

        conexao.ConnectionString = Me.String_de_conexao_local80
        conexao.Open()

        ' QTD50 is an Integer, so it enters the SQL text as plain digits: with QTD50 = 3 the
        ' clause reads Quantidade = Quantidade + 3. Only the two codes go through placeholders.
        Novo_valor = "Quantidade = Quantidade + " & QTD50 & ""
        Where = "CodigoVendaServico = ? and CodigoMaterialDePS = ?"
        Query = "UPDATE tb011DetalheMateriaisUsadosProf SET " & Novo_valor & " WHERE " & Where & ""

        Comando.CommandText = Query
        Comando.CommandType = CommandType.Text
        Comando.Connection = conexao
        Comando.Parameters.AddWithValue("@CodigoVendaServico", If(Id_Venda50, ""))
        Comando.Parameters.AddWithValue("@CodigoMaterialDePS", If(Id_Prod50, ""))

        Resultados = Comando.ExecuteReader()

        ' Exactly one changed row counts as success. Zero rows (no such line) or several rows
        ' (duplicate lines for the pair) show the failure message, and in the second case the rows
        ' stay updated.
        ResultadoInt = Resultados.RecordsAffected
        If ResultadoInt = 1 Then
        Else
            MessageBox.Show("Falha ao tentar Indrementar!")
        End If
        conexao.Close()
    End Sub

    ''' <summary>
    ''' Returns one item per stored line of the sale, joined with tb03Produtos to get the product's
    ''' Designacao. Lines whose material code has no match in tb03Produtos are dropped by the join,
    ''' and an unknown sale code gives an empty list.
    ''' </summary>
    Public Function LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(CodigoVenda50 As String, Eh_Proforma50 As Boolean) As List(Of MateriaisUsadosNaPSPROF)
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
        ' The join condition and the sale filter share one WHERE, and the sale code is the only
        ' placeholder.
        Where1 = " WHERE DV.CodigoMaterialDePS = P.CodigoMaterialDePS"
        Where = " and DV.CodigoVendaServico = ?"
        Query = "SELECT " & conjunto_de_campos & " FROM tb011DetalheMateriaisUsadosProf as DV, tb03Produtos as P" & Where1 & Where & ""

        comando.CommandText = Query
        comando.CommandType = CommandType.Text
        comando.Connection = conexao
        comando.Parameters.AddWithValue("@CodigoVendaServico", If(CodigoVenda50, ""))

        resultados = comando.ExecuteReader()

        Dim Itens_na_Venda As New List(Of MateriaisUsadosNaPSPROF)
        Dim contador As Integer = 0
        While resultados.Read = True
            Dim Produto_na_Venda As New MateriaisUsadosNaPSPROF(Me.String_de_conexao_local80)
            ' These column indexes follow the order of campos1 followed by campos2, so reordering
            ' those strings means changing these reads. The typed getters throw if a column holds
            ' a null.
            Produto_na_Venda.CodigoProduto = resultados.GetString(0)
            Produto_na_Venda.CodigoVenda = resultados.GetString(1)
            Produto_na_Venda.PU_Sem_Imposto = resultados.GetDouble(2)
            Produto_na_Venda.Quantidade = resultados.GetInt32(3)

            Produto_na_Venda.CMV = resultados.GetDouble(4)
            Produto_na_Venda.IVA_Unitario = resultados.GetDouble(5)
            Produto_na_Venda.Desconto_Unitario = resultados.GetDouble(6)
            Produto_na_Venda.NomeDoProduto = resultados.GetString(7)

            ' Example: unit price 100, unit tax 14 and quantity 3 give PU_Comm_Imposto 114,
            ' Iva_Total 42, PT_sem_IMPOSTO 300 and PT_com_IMposto 342.
            Produto_na_Venda.PU_Comm_Imposto = Produto_na_Venda.PU_Sem_Imposto + Produto_na_Venda.IVA_Unitario
            Produto_na_Venda.Iva_Total = Produto_na_Venda.IVA_Unitario * Produto_na_Venda.Quantidade
            Produto_na_Venda.PT_sem_IMPOSTO = Produto_na_Venda.PU_Sem_Imposto * Produto_na_Venda.Quantidade
            Produto_na_Venda.PT_com_IMposto = Produto_na_Venda.PU_Comm_Imposto * Produto_na_Venda.Quantidade

            Itens_na_Venda.Add(Produto_na_Venda)
            contador = contador + 1
        End While

        Return Itens_na_Venda
        Finally
            If resultados IsNot Nothing Then resultados.Close()
            conexao.Close()
        End Try
    End Function

    ''' <summary>
    ''' Counts the lines holding this material in this sale and returns True when there is at least
    ''' one. A COUNT query always yields one row, so the single Read always has a value.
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
        Query = "SELECT Count(CodigoMaterialDePS) FROM tb011DetalheMateriaisUsadosProf WHERE CodigoVendaServico = ? and CodigoMaterialDePS = ?"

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
    ''' Sums (unit price − unit discount) × quantity over every line of the sale. It reads the table
    ''' alone, without the product join, so it also counts lines whose product is missing from
    ''' tb03Produtos. A sale with no lines gives 0.
    ''' </summary>
    Public Function BUSCAR_PRECO_TOTAL_DE_UMA_VENDA(CodigoVenda50 As String, Eh_Proforma50 As Boolean) As Double
        Dim conexao As New OleDb.OleDbConnection
        Dim comando As New OleDb.OleDbCommand
        Dim resultados As OleDb.OleDbDataReader
        Dim conjunto_de_campos, Query As String

        conexao.ConnectionString = Me.String_de_conexao_local80
        conexao.Open()

        conjunto_de_campos = "PrecoUnitario, Quantidade, DescontoUnitario"
        Query = "SELECT " & conjunto_de_campos & " FROM tb011DetalheMateriaisUsadosProf WHERE CodigoVendaServico = ?"

        comando.CommandText = Query
        comando.CommandType = CommandType.Text
        comando.Connection = conexao
        comando.Parameters.AddWithValue("@CodigoVendaServico", If(CodigoVenda50, ""))

        resultados = comando.ExecuteReader()

        ' The function name serves as the running total and is the value returned when the method
        ' ends.
        BUSCAR_PRECO_TOTAL_DE_UMA_VENDA = 0
        While resultados.Read = True
            Dim POU, DesconUnit As Double, Qtd As Integer, PrecoTotalComDesconto As Double
            POU = resultados.GetDouble(0)
            Qtd = resultados.GetInt32(1)
            ' Item returns an Object, which is converted to Double on assignment.
            DesconUnit = resultados.Item(2)
            ' Example: unit price 100, quantity 3 and unit discount 5 give 300 − 15 = 285 for this
            ' line; tax is not part of the sum.
            PrecoTotalComDesconto = POU * Qtd - DesconUnit * Qtd
            BUSCAR_PRECO_TOTAL_DE_UMA_VENDA = BUSCAR_PRECO_TOTAL_DE_UMA_VENDA + PrecoTotalComDesconto
        End While

        conexao.Close()
    End Function

    ''' <summary>
    ''' Returns how many lines across all sales use the given material code, or 0 when none do.
    ''' </summary>
    Public Function QUANTOS_MATERIAIS_DESSE_ESTAO_AQUI(Codigo_Material50 As String) As Integer
        Dim conexao As New OleDb.OleDbConnection
        Dim comando As New OleDb.OleDbCommand
        Dim resultados As OleDb.OleDbDataReader
        Dim Where, Query As String
        conexao.ConnectionString = Me.String_de_conexao_local80
        conexao.Open()
        Where = " where CodigoMaterialDePS = ?"
        Query = "SELECT Count(CodigoMaterialDePS) FROM tb011DetalheMateriaisUsadosProf" & Where & ""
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
