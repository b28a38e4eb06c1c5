''' <summary>
''' Lists the lots of one product in tb03LoteProdutos that still hold stock, either rebuilt as of a
''' past date or as currently stored. The date-based method takes each lot registered by that date
''' and subtracts what LoteSainte17 reports as having left it. The current method uses the stored
''' Existencia column and orders the lots by the costing method Produto17 returns for the product.
''' Both return new instances of this class as data rows, each carrying the same connection string.
''' </summary>
Public Class LoteNaoVazio17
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
    ''' Example: a lot with QuantidadeInicial 100, 40 units reported out by the date and a unit cost
    ''' of 2.5 gives Existencia 60 and Total 150. A lot with 0 or fewer units left is dropped.
    ''' Data_Compra is not filled here.
    ''' </summary>
    Public Function LISTAR_TODOS_LOTES_ORIGINAIS_NAO_VAZIOS_ATE_ESTA_DATA1(ByVal Data_de_Hoje50 As Date, ByVal Codigo_Produto50 As String) As List(Of LoteNaoVazio17)

        Dim cn As New OleDb.OleDbConnection
        Dim cm As New OleDb.OleDbCommand
        cn.ConnectionString = String_de_conexao_local80
        cn.Open()
        ' The second column is a computed sum of purchase unit price and additional unit cost, so
        ' Preco_Compra and Total already include the extra cost.
        Dim Colunas1 As String = "CodigoLote, PrecoCompraUnitario + CustoAdicionalUnitario, DataExpiracao, QuantidadeInicial"
        Dim Colunas2 As String = ""
        Dim Colunas As String = Colunas1 & Colunas2
        ' The date is concatenated as text and both sides go through CDATE, so the database
        ' compares them as dates. Only the product code is a parameter.
        Dim Condicao As String = "CodigoProduto = ? AND CDATE(DataRegistoDiario) <= CDATE('" & Data_de_Hoje50 & "')"
        Dim Comando As String = "SELECT " & Colunas & " FROM tb03LoteProdutos WHERE " & Condicao & ""
        cm.CommandText = Comando
        cm.CommandType = CommandType.Text
        cm.Connection = cn
        cm.Parameters.AddWithValue("@CodigoProduto", If(Codigo_Produto50, ""))
        Dim Leitor As OleDb.OleDbDataReader = cm.ExecuteReader()
        Dim ListaDeLotes = New List(Of LoteNaoVazio17)
        Dim item = 0
        While Leitor.Read()
            Dim Id_Loteb As String = Leitor.GetString(0)
            Dim Quantidade_inicial As Integer = Leitor.GetInt32(3)
            Dim LoteSainte171 As New LoteSainte17(String_de_conexao_local80)
            ' Called once per lot while the reader is still open and with the same cutoff date, so
            ' outflows after that date are not subtracted.
            Dim Quantidade_que_saiudeste_lote As Integer = LoteSainte171.BUSCAR_QUANTIDADE_QUE_SAIU_DESTE_LOTE_DESDE_QUE_ENTROU_NO_ARMAZEM(Data_de_Hoje50, Id_Loteb)
            Dim Existenciab As Integer = Quantidade_inicial - Quantidade_que_saiudeste_lote
            If Existenciab > 0 Then
                Dim Loteb As New LoteNaoVazio17(String_de_conexao_local80)
                Loteb.Id_Lote = Id_Loteb

                Loteb.Existencia_Inicial = Quantidade_inicial
                Loteb.Data_Expiracao = Leitor.GetDateTime(2)
                Loteb.Preco_Compra = Leitor.GetDouble(1)
                Loteb.Existencia = Existenciab
                Loteb.Total = Leitor.GetDouble(1) * Loteb.Existencia
                ListaDeLotes.Add(Loteb)
            End If

        End While
        cn.Close()
        Return ListaDeLotes
    End Function
    Public Function LISTAR_TODOS_LOTES_ORIGINAIS_NAO_VAZIOS_AGORA(ByVal Codigo_Produto50 As String) As List(Of LoteNaoVazio17)

        Dim Produto171 As New Produto17(String_de_conexao_local80)
        Dim Metodo_de_Custeio As String = Produto171.BUSCAR_METODO_DE_CUSTEIO(Codigo_Produto50)
        ' This default, smallest remaining stock first, applies when the method is neither FIFO
        ' nor LIFO; the comparison ignores case. FIFO puts the oldest registration first and LIFO
        ' the newest, with Numeracao breaking ties within a day.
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
        Dim Condicao As String = "CodigoProduto = ? AND Existencia > 0"
        ' ORDER By is followed directly by the chosen text, which is why each choice begins with a
        ' space.
        Dim Comando As String = "SELECT " & Colunas & " FROM tb03LoteProdutos WHERE " & Condicao & " ORDER By" & Ordem_de_Existencia & ""
        cm.CommandText = Comando
        cm.CommandType = CommandType.Text
        cm.Connection = cn
        cm.Parameters.AddWithValue("@CodigoProduto", If(Codigo_Produto50, ""))
        Dim Leitor As OleDb.OleDbDataReader = cm.ExecuteReader()
        Dim ListaDeLotes = New List(Of LoteNaoVazio17)
        Dim item = 0
        While Leitor.Read()
            item += 1
            Dim Lote As New LoteNaoVazio17(String_de_conexao_local80)
            Lote.Id_Lote = Leitor.GetString(0)
            Lote.Preco_Compra = Leitor.GetDouble(1)
            Lote.Data_Expiracao = Leitor.GetDateTime(2)
            Lote.Existencia_Inicial = Leitor.GetInt32(3)
            ' Existencia is read as stored, not recomputed from outflows, and Total stays at zero.
            Lote.Existencia = Leitor.GetInt32(4)
            Lote.Data_Compra = Leitor.GetDateTime(5)
            ListaDeLotes.Add(Lote)
        End While
        cn.Close()
        Return ListaDeLotes
    End Function

End Class
