''' <summary>
''' Holds one stock lot of a product, and the constructor fills it in. The constructor first asks
''' LoteEstoque whether the product has had an entry. If it has, the constructor reads the
''' lowest-numbered row of that product from the lot table. If it has not, it fills placeholder
''' values instead.
''' </summary>
Public Class EstoqueMinCom
    Public Property Id_Lote As String
    Public Property Quantidade_Inicial As Integer
    Public Property Quantidade_Actual As Integer
    Public Property Preco_Compra As Double
    Public Property Data_Expiracao As Date
    Public Property DataRegisto As Date
    Public Property Codigo_Produto As String
    Public Property NumeroFactura As String

    ''' <summary>
    ''' Both cost fields start at zero and keep that value when the product has had no entry;
    ''' otherwise they take the additional-cost columns.
    ''' </summary>
    Public Property CustoGeral As Double = 0.0
    Public Property CustoDeArmazem As Double = 0.0

    Public Sub New(ByVal Codigo_do_Produto50 As String)
        Dim A As New Lanrobex.LoteEstoque(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim Ja_houve_Entrada As String = A.JA_HOUVE_ENTRADA_DESTE_PRODUTO(Codigo_do_Produto50)
        Dim PrecoTotalVazio, CustoTotalVazio, CustoUnitarioVazio As Double
        ' The returned String is compared with True, so Visual Basic converts it to Boolean before
        ' choosing the database branch.
        If Ja_houve_Entrada = True Then

            '  REM Formação da selection query
            Dim Quer20 As String
            Dim OleConn As New OleDb.OleDbConnection
            Dim oleCmd As New OleDb.OleDbCommand

            OleConn.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
            OleConn.Open()
            Try

            Dim Campos_10 As String : Campos_10 = "CodigoLote, PrecoCompraUnitario, DataExpiracao, QuantidadeInicial, Existencia,"
            Dim CamposA = "DataRegistoDiario, PrecoCompraTotal, CustoAdicionalTotal,"
            Dim CamposB = " CustoAdicionalUnitario, NumeroDaFactura"
            Dim CampoConcatenados = Campos_10 & CamposA & CamposB
            Dim Where = " where CodigoProduto = ?"

            ' Ordering by Numeracao and reading only the first row means the object describes the
            ' lowest-numbered lot of the product, not a sum over all its lots.
            Quer20 = "SELECT " & CampoConcatenados & " FROM tb03LoteProdutos" & Where & " order by Numeracao"
            oleCmd.CommandText = Quer20
            oleCmd.CommandType = CommandType.Text
            oleCmd.Connection = OleConn
            ' OleDb parameters are positional, so the single ? is bound by order rather than by
            ' the name given here.
            oleCmd.Parameters.AddWithValue("?", Codigo_do_Produto50)
            Dim DataR As OleDb.OleDbDataReader = oleCmd.ExecuteReader

            ' Columns are read by index in the order of the SELECT list, from 0 for CodigoLote to
            ' 9 for NumeroDaFactura.
            DataR.Read()
            Me.Id_Lote = DataR(0)
            Me.Preco_Compra = DataR(1)
            Me.Data_Expiracao = DataR(2)
            Me.Quantidade_Inicial = CInt(DataR(3))
            Me.Quantidade_Actual = CInt(DataR(4))
            Me.DataRegisto = DataR(5)
            Dim PrecoTotal As Double = CDbl(DataR(6))
            Dim CustoTotal As Double = CDbl(DataR(7))
            Dim CustoUnitario As Double = CDbl(DataR(8))
            Me.NumeroFactura = DataR(9)

            Me.Codigo_Produto = Codigo_do_Produto50
            ' CustoGeral takes the lot's total additional cost, and CustoDeArmazem takes its
            ' per-unit additional cost.
            Me.CustoGeral = CustoTotal
            Me.CustoDeArmazem = CustoUnitario
            Finally
                ' Closing in Finally releases the connection even when a read or a conversion
                ' throws.
                OleConn.Close()
            End Try
        Else
            ' With no entry yet, the lot and invoice get the text "Vazio", quantities and price
            ' are zero, and both dates are today.
            Me.Id_Lote = "Vazio"
            Me.Preco_Compra = 0.0
            Me.Data_Expiracao = Now.Date
            Me.Quantidade_Inicial = 0
            Me.Quantidade_Actual = 0
            Me.DataRegisto = Now.Date
            CustoUnitarioVazio = 0.0
            PrecoTotalVazio = 0.0
            CustoTotalVazio = 0.0
            Me.NumeroFactura = "Vazio"
            Me.Codigo_Produto = Codigo_do_Produto50
        End If
    End Sub

End Class
