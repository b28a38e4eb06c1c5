' Lists the batch entries recorded for one product on one day from tb03LoteProdutosSUPER, building
' a LoteEntranteSuper per row with a cost-based total. It skips rows marked as default batches
' whose quantity is zero or less. The instance that runs the query uses its connection string,
' opening a connection and closing it in Finally.
Imports System.Data.OleDb
Public Class LoteEntranteSuper
    Property Id_Lote As String
    Property Quantidade_Entrante As Integer
    Property Total As Integer
    Property Preco_de_Compra As Double
    Property Data_Expiracao As Date
    Property Data_Compra As Date
    ''' <summary>
    ''' Set only by the constructor, and copied into every instance the listing creates.
    ''' </summary>
    Private Property String_de_conexao_local80 As String
    Public Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ''' <summary>
    ''' Returns the matching rows whose DataRegistoDiario falls on the given date, in reader order.
    ''' </summary>
    Public Function LISTAR_TODOS_LOTES_ORIGINAIS_ENTRADOS_HOJE11(ByVal Codigo_Produto50 As String, ByVal Data_Entrada_Diario50 As Date) As List(Of LoteEntranteSuper)
        Dim Connecao As New OleDbConnection : Dim comando As New OleDbCommand : Connecao.ConnectionString = String_de_conexao_local80 : Connecao.Open()
        Try
        Dim novatabela As String = ""
        ' The trailing comma joins this to novatabela2, which gives six columns read below by
        ' ordinals 0 to 5.
        novatabela = "CodigoLote, PrecoCompraUnitario + CustoAdicionalUnitario, DataExpiracao, QuantidadeInicial,"
        Dim novatabela2 As String = ""
        novatabela2 = "DataRegistoDiario, LotePadrao"
        Dim novatabela_FINAL As String = novatabela & novatabela2
        ' Only the product code is bound to "?". The date becomes text through VB's
        ' current-culture conversion, and both sides go through CDATE so Access compares them as
        ' dates.
        Dim condicao1 As String = "CodigoProduto = ? and CDATE(DataRegistoDiario) = CDATE('" & Data_Entrada_Diario50 & "')"
        Dim sql As String = "SELECT " & novatabela_FINAL & " FROM tb03LoteProdutosSUPER WHERE " & condicao1 & ""
        comando.CommandText = sql : comando.CommandType = CommandType.Text : comando.Connection = Connecao                                       'criando conecao 
        comando.Parameters.AddWithValue("@CodigoProduto", Codigo_Produto50)
        Dim leitor As OleDb.OleDbDataReader = comando.ExecuteReader
        Dim Lista As List(Of LoteEntranteSuper) = New List(Of LoteEntranteSuper)                                                          'Criamos a Lista que irá implementar o tipo daqui
        Dim contador As Integer = 0
        While leitor.Read
            contador += 1
            Dim n As New LoteEntranteSuper(String_de_conexao_local80)

            Dim Lote_padrao As String

            n.Id_Lote = leitor.GetString(0)
            n.Preco_de_Compra = leitor.GetDouble(1)
            n.Data_Expiracao = leitor.GetDateTime(2)
            n.Quantidade_Entrante = leitor.GetInt32(3)
            n.Data_Compra = leitor.GetDateTime(4)
            Lote_padrao = leitor.GetString(5)

            ' Unit cost times quantity, rounded to an integer by CInt. For example, 12.5 × 3 =
            ' 37.5 becomes 38.
            n.Total = CInt(n.Preco_de_Compra * n.Quantidade_Entrante)
            ' UCase makes "sim" and "Sim" match. With quantity 0 and "SIM" the row is skipped;
            ' quantity 5 with "SIM", or 0 with any other value, is kept.
            Dim condicao_intermediary As Boolean = (n.Quantidade_Entrante <= 0) And (UCase(Lote_padrao) = "SIM") 'A logica é que os lotes padroes, serviram somente como subtradores em outros lotes

            If condicao_intermediary = False Then

                Lista.Add(n)
            End If

        End While
        If Lista.Count <= 0 Then
            Dim Instancia_lote_vazio As New LoteEstoqueSuper(String_de_conexao_local80) : Instancia_lote_vazio.Data_Compra = Data_Entrada_Diario50 : Instancia_lote_vazio.DataExpiracao = Data_Entrada_Diario50
            Instancia_lote_vazio.Existencia_Actual = 0 : Instancia_lote_vazio.Existencia_Inicial = 0 : Instancia_lote_vazio.Id_Lote = "Vazio" : Instancia_lote_vazio.PrecoUnitarioDeCompra = 0
        End If
        ' Empty when no row matched or every matched row was skipped.
        Return Lista
        Finally
            ' Closes the connection on both return and exception.
            Connecao.Close()
        End Try

    End Function
End Class
