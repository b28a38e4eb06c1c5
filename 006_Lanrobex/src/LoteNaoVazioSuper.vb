''' <summary>
''' Lists the lots of one product in tb03LoteProdutosSUPER that still hold stock, taking outflows
''' from LoteSainteSuper. One method rebuilds each lot's remaining stock as of a date by subtracting
''' outflows from the initial quantity. The other returns lots whose stored Existencia is positive,
''' ordered by the costing method Produto17 reports for the product. Returned objects are data rows
''' that carry the connection string.
''' </summary>
Public Class LoteNaoVazioSuper
    Public Property Id_Lote As String
    Public Property Existencia_Inicial As Integer
    Public Property Existencia As Integer
    Public Property Preco_Compra As Double
    Public Property Total As Double
    Public Property Data_Expiracao As Date
    Public Property Data_Compra As Date
    Private Property String_de_conexao_local80 As String
    Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ''' <summary>
    ''' The body sits in Try, so the connection closes even if a query or conversion throws. The
    ''' Return inside Try runs Finally before the list reaches the caller.
    ''' </summary>
    Public Function LISTAR_TODOS_LOTES_ORIGINAIS_NAO_VAZIOS_ATE_ESTA_DATA1(ByVal Data_de_Hoje50 As Date, ByVal Codigo_Produto50 As String) As List(Of LoteNaoVazioSuper)

        Dim cn As New OleDb.OleDbConnection
        Dim cm As New OleDb.OleDbCommand
        cn.ConnectionString = String_de_conexao_local80
        cn.Open()
        Try
        ' The second column sums purchase unit price and additional unit cost, so Preco_Compra and
        ' Total include that cost.
        Dim Colunas1 As String = "CodigoLote, PrecoCompraUnitario + CustoAdicionalUnitario, DataExpiracao, QuantidadeInicial"
        Dim Colunas2 As String = ""
        Dim Colunas As String = Colunas1 & Colunas2
        ' Only the product code is a parameter. The cutoff date is inserted as text, and CDATE on
        ' both sides makes the database compare dates.
        Dim Condicao As String = "CodigoProduto = ? AND CDATE(DataRegistoDiario) <= CDATE('" & Data_de_Hoje50 & "')"
        Dim Comando As String = "SELECT " & Colunas & " FROM tb03LoteProdutosSUPER WHERE " & Condicao & ""
        cm.CommandText = Comando
        cm.CommandType = CommandType.Text
        cm.Connection = cn
        cm.Parameters.AddWithValue("@CodigoProduto", If(Codigo_Produto50, ""))
        Dim Leitor As OleDb.OleDbDataReader = cm.ExecuteReader()
        Dim ListaDeLotes = New List(Of LoteNaoVazioSuper)
        Dim item = 0
        While Leitor.Read()
            Dim Id_Loteb As String = Leitor.GetString(0)
            Dim Quantidade_inicial As Integer = Leitor.GetInt32(3)
            Dim LoteSainteSuper21 As New LoteSainteSuper(String_de_conexao_local80)
            ' Outflows are counted up to the same cutoff date. Example: QuantidadeInicial 50 with
            ' 50 out gives 0, so the lot is left out, while 20 out keeps it with Existencia 30.
            Dim Quantidade_que_saiudeste_lote15 As Integer = LoteSainteSuper21.BUSCAR_QUANTIDADE_QUE_SAIU_DESTE_LOTE_DESDE_QUE_ENTROU_NO_ARMAZEM15(Data_de_Hoje50, Id_Loteb)
            Dim Existenciab As Integer = Quantidade_inicial - Quantidade_que_saiudeste_lote15
            If Existenciab > 0 Then
                Dim Loteb As New LoteNaoVazioSuper(String_de_conexao_local80)
                Loteb.Id_Lote = Id_Loteb

                Loteb.Existencia_Inicial = Quantidade_inicial
                Loteb.Data_Expiracao = Leitor.GetDateTime(2)
                Loteb.Preco_Compra = Leitor.GetDouble(1)
                Loteb.Existencia = Existenciab
                ' Total is the remaining quantity times the unit cost, so 30 units at 4.0 give
                ' 120.0.
                Loteb.Total = Leitor.GetDouble(1) * Loteb.Existencia
                ListaDeLotes.Add(Loteb)
            End If

        End While
        Return ListaDeLotes
        Finally
        cn.Close()
        End Try
    End Function
    Public Function LISTAR_TODOS_LOTES_ORIGINAIS_NAO_VAZIOS_AGORA(ByVal Codigo_Produto50 As String) As List(Of LoteNaoVazioSuper)

        Dim Produto171 As New Produto17(String_de_conexao_local80)
        Dim Metodo_de_Custeio As String = Produto171.BUSCAR_METODO_DE_CUSTEIO(Codigo_Produto50)
        ' Without FIFO or LIFO (checked ignoring case), lots come smallest Existencia first. FIFO
        ' takes the earliest DataRegistoDiario first and LIFO the latest, with Numeracao breaking
        ' ties.
        Dim Ordem_de_Existencia As String = " Existencia Asc"
        If UCase(Metodo_de_Custeio) = "FIFO" Then
            Ordem_de_Existencia = " DataRegistoDiario ASC, Numeracao Asc"
        ElseIf UCase(Metodo_de_Custeio) = "LIFO" Then
            Ordem_de_Existencia = " DataRegistoDiario DESC, Numeracao desc"
        End If
        Dim cn As New OleDb.OleDbConnection
        Dim cm As New OleDb.OleDbCommand
        cn.ConnectionString = String_de_conexao_local80
        cn.Open()
        Dim Colunas1 As String = "CodigoLote, PrecoCompraUnitario + CustoAdicionalUnitario, DataExpiracao, QuantidadeInicial, Existencia, DataRegistoDiario"
        Dim Colunas2 As String = ""
        Dim Colunas As String = Colunas1 & Colunas2
        ' Uses the stored Existencia column rather than outflow records, so no LoteSainteSuper
        ' call is made here.
        Dim Condicao As String = "CodigoProduto = ? AND Existencia > 0"
        Dim Comando As String = "SELECT " & Colunas & " FROM tb03LoteProdutosSUPER WHERE " & Condicao & " ORDER By" & Ordem_de_Existencia & ""
        cm.CommandText = Comando
        cm.CommandType = CommandType.Text
        cm.Connection = cn
        cm.Parameters.AddWithValue("@CodigoProduto", If(Codigo_Produto50, ""))
        Dim Leitor As OleDb.OleDbDataReader = cm.ExecuteReader()
        Dim ListaDeLotes = New List(Of LoteNaoVazioSuper)
        Dim item = 0
        While Leitor.Read()
            item += 1
            Dim Lote As New LoteNaoVazioSuper(String_de_conexao_local80)
            Lote.Id_Lote = Leitor.GetString(0)
            Lote.Preco_Compra = Leitor.GetDouble(1)
            Lote.Data_Expiracao = Leitor.GetDateTime(2)
            Lote.Existencia_Inicial = Leitor.GetInt32(3)
            Lote.Existencia = Leitor.GetInt32(4)
            Lote.Data_Compra = Leitor.GetDateTime(5)
            ' Data_Compra comes from DataRegistoDiario, and Total stays at its default of zero.
            ListaDeLotes.Add(Lote)
        End While
        cn.Close()
        Return ListaDeLotes
    End Function

End Class
