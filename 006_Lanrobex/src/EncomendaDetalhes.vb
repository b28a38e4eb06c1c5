' Rows of table tb03DetalheEncomendas (one per product in an order) are inserted, updated, deleted
' and read through OleDb, and each method opens and closes its own connection built from the
' string given to the constructor. ADICIONAR1 creates a row with a new number and returns its item
' code. The two increment methods add to an existing row matched by item, order and product codes,
' and INCREMENTAR_QUANTIDADE_EFECTIVADA1 then records each lot through ItemENCODetalheCompleto.
' The listing fills instances of this same class and derives their totals. Every ? placeholder is
' bound by the order in which parameters are added, not by the parameter name.
Imports Torvalor

''' <summary>
''' An instance serves two roles: a data holder for one order line filled by the listing method, and
''' the entry point for the database operations, which only need the connection string.
''' </summary>
Public Class EncomendaDetalhes
    Public Property CodigoItem As String
    Public Property CodigoVenda As String
    Public Property NomeDoProduto As String

    Public Property CodigoProduto As String
    ''' <summary>
    ''' The PT_, PU_Comm_Imposto and Iva_Total values are not stored columns;
    ''' LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA computes them from the price, tax and quantity it reads.
    ''' </summary>
    Public Property PT_sem_IMPOSTO As Double
    Public Property PT_com_IMposto As Double
    Public Property PU_Sem_Imposto As Double
    Public Property PU_Comm_Imposto As Double
    Public Property CMV As Double
    Public Property IVA_Unitario As Double
    Public Property Iva_Total As Double
    Public Property Quantidade As Integer

    ''' <summary>
    ''' Set only by the constructor and passed on to every connection and to the
    ''' ItemENCODetalheCompleto objects created here.
    ''' </summary>
    Private Property String_de_conexao_local80 As String


    Public Sub New(String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    Public Function ADICIONAR1(CodigoVenda50 As String, CodigoProduto50 As String, PU50 As Double, Quantidade50 As Integer, CmV50 As Double,
                                Iva_Unitario50 As Double, Taxa_do_Iva50 As Double, Data_Enco50 As Date) As String

        Dim numeracao As Integer = Buscas.BUSCAR_NOVA_NUMERACAO(Me.String_de_conexao_local80, "tb03DetalheEncomendas", "Numeracao")
        ' The prefix is not padded to a fixed width: number 7 gives "It007" and number 123 gives
        ' "It00123".
        Dim NUMERACION_ITEN_DE_Venda As String = "It00" & numeracao

        Dim Primera_parte_dos_campos As String = "Numeracao, CodigoItemEncomenda, CodigoEncomenda, CodigoProduto, PrecoUnitario, Quantidade,"
        Dim segunda_parte_dos_campos As String = "CMV, ImpostoDeConsumo, QuantidadeEfectivada, TaxaDoImpostoDeConsumo, DataRegistoDiario"
        ' The parts are joined with no separator, so the first part must keep its trailing comma
        ' for the column list to stay valid.
        Dim TODOS_OS_CAMPOS As String = Primera_parte_dos_campos + segunda_parte_dos_campos


        Dim primeiro_valores As String = "", segunda_parte_dos_VALORES As String = ""
        Dim QtdEfectivada As Integer = 0


        Dim sexto_Conect As New OleDb.OleDbConnection
        Dim sexto_coma As New OleDb.OleDbCommand

        'ABRIMOS O SEXTO DE CONEXÕES
        sexto_Conect.ConnectionString = Me.String_de_conexao_local80
        sexto_Conect.Open()

        ' The three ? receive the item, order and product codes added below, in that order; the
        ' numbers and the date are written straight into the SQL text, in the same order as the
        ' column list.
        primeiro_valores = numeracao & ", ?, ?, ?, '" & PU50 & "', " & Quantidade50
        ' QuantidadeEfectivada starts at 0, so later calls to INCREMENTAR_QUANTIDADE_EFECTIVADA1
        ' build it up from zero.
        segunda_parte_dos_VALORES = ", '" & CmV50 & "', '" & Iva_Unitario50 & "', " & QtdEfectivada & ", '" & Taxa_do_Iva50 & "', '" & Data_Enco50 & "'"
        Dim TODOS_OS_VALORES As String = primeiro_valores + segunda_parte_dos_VALORES

        Dim QUERY As String = "INSERT INTO tb03DetalheEncomendas (" & TODOS_OS_CAMPOS & ") VALUES (" & TODOS_OS_VALORES & ")"
        sexto_coma.CommandText = QUERY
        sexto_coma.CommandType = CommandType.Text
        sexto_coma.Connection = sexto_Conect
        ' If(x, "") turns Nothing into an empty string, so a missing code is stored or matched as
        ' "" instead of passing a null parameter.
        sexto_coma.Parameters.AddWithValue("@CodigoItemEncomenda", If(NUMERACION_ITEN_DE_Venda, ""))
        sexto_coma.Parameters.AddWithValue("@CodigoEncomenda", If(CodigoVenda50, ""))
        sexto_coma.Parameters.AddWithValue("@CodigoProduto", If(CodigoProduto50, ""))

        ' LER DADOS E TRANSMITAR
        Dim sextoread As OleDb.OleDbDataReader = sexto_coma.ExecuteReader
        sexto_Conect.Close()

        Return NUMERACION_ITEN_DE_Venda
    End Function

    ''' <summary>
    ''' Only the tb03DetalheEncomendas row changes. Quantidade and CMV are raised in place on the
    ''' row that matches all three codes.
    ''' </summary>
    Public Sub INCREMENTAR_QUANTIDADE_SEM_REDUZIR_ESTOQUE(Id_Item_Venda80 As String, Id_Venda50 As String, Id_Prod50 As String,
                                         QTD50 As Integer, CMV50 As Double)

        Dim sexto_Conect As New OleDb.OleDbConnection
        Dim sexto_coma As New OleDb.OleDbCommand

        'ABRIMOS O SEXTO DE CONEXÕES
        sexto_Conect.ConnectionString = Me.String_de_conexao_local80
        sexto_Conect.Open()

        ' The addition happens in SQL: a stored Quantidade of 5 with QTD50 = 3 becomes 8, and
        ' CMV50 is added to the stored CMV the same way.
        Dim Campos_a_ler As String = "Quantidade = Quantidade + " & QTD50 & ", CMV = CMV + '" & CMV50 & "'"

        Dim filtro_de_item As String = "CodigoItemEncomenda = ? and CodigoEncomenda = ? and CodigoProduto = ?"

        Dim QUERY As String = "UPDATE tb03DetalheEncomendas SET " & Campos_a_ler & " WHERE " & filtro_de_item & ""
        sexto_coma.CommandText = QUERY
        sexto_coma.CommandType = CommandType.Text
        sexto_coma.Connection = sexto_Conect
        sexto_coma.Parameters.AddWithValue("@CodigoItemEncomenda", If(Id_Item_Venda80, ""))
        sexto_coma.Parameters.AddWithValue("@CodigoEncomenda", If(Id_Venda50, ""))
        sexto_coma.Parameters.AddWithValue("@CodigoProduto", If(Id_Prod50, ""))

        ' LER DADOS E TRANSMITAR
        Dim sextoread As OleDb.OleDbDataReader = sexto_coma.ExecuteReader

        Dim RecordsAffected As Integer = sextoread.RecordsAffected
        ' Exactly one matching row is expected; zero or several matches only show a message, and
        ' no exception is raised.
        If RecordsAffected = 1 Then
        Else
            MessageBox.Show("Falha ao tentar Incrementar!")
        End If
        sexto_Conect.Close()
    End Sub

    ''' <summary>
    ''' Returns True only when the update hits exactly one row and every lot in the list has been
    ''' handled; an empty lot list with a successful update returns True, since 0 equals Count.
    ''' </summary>
    Public Function INCREMENTAR_QUANTIDADE_EFECTIVADA1(Id_Item_Venda80 As String, Id_Venda50 As String, Id_Prod50 As String,
                                     QTD50 As Integer, CMV50 As Double, Lista_de_Lotes50 As List(Of ItemENCODetalheCompleto)) As Boolean

        Dim sexto_Conect As New OleDb.OleDbConnection
        Dim sexto_coma As New OleDb.OleDbCommand

        'ABRIMOS O SEXTO DE CONEXÕES
        sexto_Conect.ConnectionString = Me.String_de_conexao_local80
        sexto_Conect.Open()

        ' This raises the delivered quantity (QuantidadeEfectivada), not the ordered Quantidade
        ' that INCREMENTAR_QUANTIDADE_SEM_REDUZIR_ESTOQUE changes.
        Dim Campos_a_ler As String = "QuantidadeEfectivada = QuantidadeEfectivada + " & QTD50 & ", CMV = CMV + '" & CMV50 & "'"

        Dim filtro_de_item As String = "CodigoItemEncomenda = ? and CodigoEncomenda = ? and CodigoProduto = ?"

        Dim QUERY As String = "UPDATE tb03DetalheEncomendas SET " & Campos_a_ler & " WHERE " & filtro_de_item & ""
        sexto_coma.CommandText = QUERY
        sexto_coma.CommandType = CommandType.Text
        sexto_coma.Connection = sexto_Conect
        sexto_coma.Parameters.AddWithValue("@CodigoItemEncomenda", If(Id_Item_Venda80, ""))
        sexto_coma.Parameters.AddWithValue("@CodigoEncomenda", If(Id_Venda50, ""))
        sexto_coma.Parameters.AddWithValue("@CodigoProduto", If(Id_Prod50, ""))

        ' LER DADOS En
        Dim sextoread As OleDb.OleDbDataReader = sexto_coma.ExecuteReader
        Dim RecordsAffected As Integer = sextoread.RecordsAffected
        ' The connection is closed before the lot loop; the ItemENCODetalheCompleto calls receive
        ' only the connection string and do not use this connection.
        sexto_Conect.Close()

        If RecordsAffected = 1 Then
            ''INCREMENTE LOTES 
            Dim Contador_Acabado As Integer = 0

            ' Three separate instances handle the check, the increment and the insert; all three
            ' are built from the same connection string.
            Dim Item_de_encomenda_que_pasou_antes As New ItemENCODetalheCompleto(Me.String_de_conexao_local80)

            Dim NovoDetentor As New ItemENCODetalheCompleto(Me.String_de_conexao_local80)

            Dim NovoLote As New ItemENCODetalheCompleto(Me.String_de_conexao_local80)


            For Each lote As ItemENCODetalheCompleto In Lista_de_Lotes50
                Dim Ja_tem_este_lote As Boolean

                ' Checking by item code and lot code means a lot already linked to this item has
                ' its quantity raised instead of being added a second time.
                Ja_tem_este_lote = Item_de_encomenda_que_pasou_antes.ESTE_ITEM_JA_TEM_LOTE_AQUI(Id_Item_Venda80, lote.Codigo_Lote)

                If Ja_tem_este_lote = True Then
                    ' incrementar quantidade 
                    NovoDetentor.INCREMENTAR_QUANTIDADE(Id_Item_Venda80, lote.Codigo_Lote, lote.Quantidade)
                    Contador_Acabado += 1
                Else

                    NovoLote.ADICIONAR(Id_Item_Venda80, lote.Codigo_Lote, lote.Quantidade, lote.Preco_Compra)
                    Contador_Acabado += 1
                End If
            Next

            ' Both branches increment the counter, so the result depends on each lot call
            ' returning without an exception.
            If Contador_Acabado = Lista_de_Lotes50.Count Then

                Return True
            Else
                Return False
            End If

        Else
            MessageBox.Show("Falha ao tentar Incrementar!")
            Return False
        End If

    End Function

    ''' <summary>
    ''' Deletes every row with this item code, whatever order it belongs to, and reports how many
    ''' rows went.
    ''' </summary>
    Public Sub EXCLUIR_ITEM(Id_Item_Venda80 As String)
        Dim sexto_Conect As New OleDb.OleDbConnection
        Dim sexto_coma As New OleDb.OleDbCommand

        'ABRIMOS O SEXTO DE CONEXÕES
        sexto_Conect.ConnectionString = Me.String_de_conexao_local80
        sexto_Conect.Open()

        Dim QUERY As String = "DELETE FROM tb03DetalheEncomendas WHERE CodigoItemEncomenda = ?"
        sexto_coma.CommandText = QUERY
        sexto_coma.CommandType = CommandType.Text
        sexto_coma.Connection = sexto_Conect
        sexto_coma.Parameters.AddWithValue("@CodigoItemEncomenda", If(Id_Item_Venda80, ""))

        ' LER DADOS E TRANSMITAR
        Dim sextoread As OleDb.OleDbDataReader = sexto_coma.ExecuteReader
        Dim RecordsAffected As Integer = sextoread.RecordsAffected
        If RecordsAffected >= 1 Then
            MessageBox.Show(RecordsAffected & " item foi excluído do cexto!")
        Else
            MessageBox.Show("Não foi possível excluir o item do cexto!")
        End If
        sexto_Conect.Close()
    End Sub

    'LISTAR
    Public Function LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(CodigoVenda50 As String) As List(Of EncomendaDetalhes)

        ' Reads all lines of one order joined to their product names and returns them as
        ' EncomendaDetalhes objects with their totals computed.
        Dim sexto_Conect As New OleDb.OleDbConnection
        Dim sexto_coma As New OleDb.OleDbCommand

        'ABRIMOS O SEXTO DE CONEXÕES
        sexto_Conect.ConnectionString = Me.String_de_conexao_local80
        sexto_Conect.Open()

        Dim Primera_parte_dos_campos As String = "DV.CodigoItemEncomenda, DV.CodigoProduto, DV.CodigoEncomenda, DV.PrecoUnitario, DV.Quantidade, DV.CMV,"
        Dim segunda_parte_dos_campos As String = "DV.ImpostoDeConsumo, P.Designacao"

        Dim todos_os_campos_a_ler As String = Primera_parte_dos_campos + segunda_parte_dos_campos

        Dim primeira_parte_do_filtro As String = " WHERE DV.CodigoProduto = P.CodigoProduto"
        Dim segunda_parte_do_filtro As String = " and DV.CodigoEncomenda = ?"

        Dim TODOS_os_filtros As String = primeira_parte_do_filtro + segunda_parte_do_filtro
        ' The join is written in the WHERE clause, so detail rows whose product code is not in
        ' tb03Produtos are left out of the result.
        Dim QUERY As String = "SELECT " & todos_os_campos_a_ler & " FROM tb03DetalheEncomendas as DV, tb03Produtos as P" & TODOS_os_filtros & ""

        sexto_coma.CommandText = QUERY
        sexto_coma.CommandType = CommandType.Text
        sexto_coma.Connection = sexto_Conect
        sexto_coma.Parameters.AddWithValue("@CodigoEncomenda", If(CodigoVenda50, ""))

        ' LER DADOS E TRANSMITAR
        Dim sextoread As OleDb.OleDbDataReader = sexto_coma.ExecuteReader

        Dim Lista_de_detalhes As New List(Of EncomendaDetalhes)
        Dim totalLido As Integer = 0

        While sextoread.Read

            Dim Detalhe_de_Venda As New EncomendaDetalhes(Me.String_de_conexao_local80)

            ' The ordinals follow the order of the SELECT list; GetString and GetDouble throw if a
            ' column holds a null.
            Detalhe_de_Venda.CodigoItem = sextoread.GetString(0)
            Detalhe_de_Venda.CodigoProduto = sextoread.GetString(1)
            Detalhe_de_Venda.CodigoVenda = sextoread.GetString(2)
            Detalhe_de_Venda.PU_Sem_Imposto = sextoread.GetDouble(3)
            Detalhe_de_Venda.Quantidade = sextoread.GetInt32(4)

            Detalhe_de_Venda.CMV = sextoread.GetDouble(5)
            Detalhe_de_Venda.IVA_Unitario = sextoread.GetDouble(6)
            Detalhe_de_Venda.NomeDoProduto = sextoread.GetString(7)

            ' For a unit price of 100, unit tax of 14 and quantity of 3: PU_Comm_Imposto = 114,
            ' Iva_Total = 42, PT_sem_IMPOSTO = 300 and PT_com_IMposto = 342.
            Detalhe_de_Venda.PU_Comm_Imposto = Detalhe_de_Venda.PU_Sem_Imposto + Detalhe_de_Venda.IVA_Unitario
            Detalhe_de_Venda.Iva_Total = Detalhe_de_Venda.IVA_Unitario * Detalhe_de_Venda.Quantidade
            Detalhe_de_Venda.PT_sem_IMPOSTO = Detalhe_de_Venda.PU_Sem_Imposto * Detalhe_de_Venda.Quantidade
            Detalhe_de_Venda.PT_com_IMposto = Detalhe_de_Venda.PU_Comm_Imposto * Detalhe_de_Venda.Quantidade

            Lista_de_detalhes.Add(Detalhe_de_Venda)

            totalLido += 1
        End While
        sexto_Conect.Close()

        Return Lista_de_detalhes

    End Function

    Public Function BUSCAR_CODIGO_ITEM_DESTE_PRODUTO_E_DESTA_VENDA(CodigoVenda50 As String, Codigo_Produto50 As String) As String

        Dim Codigo_item_encontrado As String

        Dim sexto_Conect As New OleDb.OleDbConnection
        Dim sexto_coma As New OleDb.OleDbCommand

        'ABRIMOS O SEXTO DE CONEXÕES
        sexto_Conect.ConnectionString = Me.String_de_conexao_local80
        sexto_Conect.Open()

        ' If more than one row matches this order and product, only the code of the first row read
        ' is returned.
        Dim QUERY As String = "SELECT CodigoItemEncomenda FROM tb03DetalheEncomendas WHERE CodigoEncomenda = ? and CodigoProduto = ?"
        sexto_coma.CommandText = QUERY
        sexto_coma.CommandType = CommandType.Text
        sexto_coma.Connection = sexto_Conect
        sexto_coma.Parameters.AddWithValue("@CodigoEncomenda", If(CodigoVenda50, ""))
        sexto_coma.Parameters.AddWithValue("@CodigoProduto", If(Codigo_Produto50, ""))

        ' LER DADOS E TRANSMITAR
        Dim sextoread As OleDb.OleDbDataReader = sexto_coma.ExecuteReader

        ' A product that is not in the order has no item: Nothing is returned.
        If sextoread.Read() Then Codigo_item_encontrado = sextoread.GetString(0)

        sexto_Conect.Close()

        Return Codigo_item_encontrado

    End Function

    Public Function JA_EXISTE_ESTE_PRODUTO_NO_SEXTO(CodigoVenda50 As String, Codigo_Produto50 As String) As Boolean

        Dim sexto_Conect As New OleDb.OleDbConnection
        Dim sexto_coma As New OleDb.OleDbCommand

        'ABRIMOS O SEXTO DE CONEXÕES
        sexto_Conect.ConnectionString = Me.String_de_conexao_local80
        sexto_Conect.Open()

        ' Count always returns one row, so the single Read below has a value to read even when
        ' nothing matches; a count of 0 gives False.
        Dim QUERY As String = "SELECT Count(CodigoProduto) FROM tb03DetalheEncomendas WHERE CodigoEncomenda = ? and CodigoProduto = ?"

        sexto_coma.CommandText = QUERY
        sexto_coma.CommandType = CommandType.Text
        sexto_coma.Connection = sexto_Conect
        sexto_coma.Parameters.AddWithValue("@CodigoEncomenda", If(CodigoVenda50, ""))
        sexto_coma.Parameters.AddWithValue("@CodigoProduto", If(Codigo_Produto50, ""))

        ' LER DADOS E TRANSMITAR
        Dim sextoread As OleDb.OleDbDataReader = sexto_coma.ExecuteReader

        sextoread.Read()

        Dim Var_QTD_encontrada As Double = sextoread.GetInt32(0)

        sexto_Conect.Close()

        If Var_QTD_encontrada > 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    ' FUNÇÃO PARA BUSCAR PRECO TOTAL DE UMA VENDA
    Public Function BUSCAR_PRECO_TOTAL_DE_UMA_VENDA(CodigoVenda50 As String) As Double

        Dim sexto_Conect As New OleDb.OleDbConnection
        Dim sexto_coma As New OleDb.OleDbCommand

        'ABRIMOS O SEXTO DE CONEXÕES
        sexto_Conect.ConnectionString = Me.String_de_conexao_local80
        sexto_Conect.Open()

        Dim campos_a_ler As String = "PrecoUnitario, Quantidade"

        ' Only PrecoUnitario and Quantidade are read, so the sum leaves out the stored tax
        ' (ImpostoDeConsumo).
        Dim QUERY As String = "SELECT " & campos_a_ler & " FROM tb03DetalheEncomendas WHERE CodigoEncomenda = ?"
        sexto_coma.CommandText = QUERY
        sexto_coma.CommandType = CommandType.Text
        sexto_coma.Connection = sexto_Conect
        sexto_coma.Parameters.AddWithValue("@CodigoEncomenda", If(CodigoVenda50, ""))

        ' LER DADOS E TRANSMITAR
        Dim sextoread As OleDb.OleDbDataReader = sexto_coma.ExecuteReader
        Dim Soma_de_preco As Double = 0

        While sextoread.Read

            Dim PU As Double = sextoread.GetDouble(0)
            Dim QTD As Integer = sextoread.GetInt32(1)

            ' Rows (100, 3) and (50, 2) give 300 + 100 = 400; an order with no rows returns 0.
            Dim Detalhe_TOTAL As Double = PU * QTD
            Soma_de_preco += Detalhe_TOTAL

        End While

        sexto_Conect.Close()

        Return Soma_de_preco

    End Function

End Class
