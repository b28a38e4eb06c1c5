''' <summary>
''' Builds the sales totals for one service code over a date range, and does all of its work in the
''' constructor. It joins the sale headers with their detail lines, leaving out documents in state
''' 'A', and can limit the rows to one user. It reads each detail line, works out that line's gross,
''' tax and discount, and adds them to running totals. When the rows run out, it copies the totals
''' into the properties.
''' </summary>
Public Class ServicosVendidos2

    Property NumeroOrdem As String
    Property CodigoProduto As String
    Property NomeDoProduto As String
    Property PrecoUnitarioDeCompra As Double
    Property ReceitaBruta As Double
    Property QuantidadeVendida As Integer
    Property ValorDesconto As Double
    Property ImpostoDeConsumo As Double
    Property ValorVendidoLiquido As Double


    Public Sub New(ByVal CodigoProduto50 As String, ByVal DataInicio50 As Date,
                   ByVal DataFim50 As Date, ByVal Username50 As String)
        ' The Date becomes text in the short date format, which keeps the date and drops the time.
        Dim DataInicio51 As String = DataInicio50.ToShortDateString()
        Dim DataFim51 As String = DataFim50.ToShortDateString()
        Dim FromSql32 As String = "tb011VendasServicos AS V, tb011DetalheServicosRealizados as D"
        Dim WhereSql31 As String = " WHERE D.CodigoServico = ?" &
            " and UsadoNaNc = False"
        Dim WhereSql32 As String
        WhereSql32 = " AND D.CodigoVendaServico = V.CodigoVendaServico AND EstadoDoDocumento <>'A'"
        Dim lo As Boolean = UCase(Username50) <> "TODOS" And UCase(Username50) <> "VAZIO" And UCase(Username50) <> ""
        If lo = True Then
            ' This adds a second ? placeholder, so the user-name parameter must be added after the
            ' service code.
            WhereSql32 = " AND D.CodigoVendaServico = V.CodigoVendaServico AND EstadoDoDocumento <>'A' AND V.Username = ?"
        End If
        Dim COndicao1 As String = " AND CDATE(V.DataRegistoDiario)" &
            " BETWEEN CDATE('" & DataInicio51 & "') AND CDATE('" & DataFim51 & "')"
        ' The pieces are joined in an order that puts the service-code placeholder before the user
        ' placeholder, which matches the order the parameters are added.
        Dim WhereSql30 As String = WhereSql31 & COndicao1 & WhereSql32
        Dim linROW As String
        Dim FirstPartyOfSQL As String = "D.PrecoUnitario, D.Quantidade, D.ImpostoDeConsumo,"
        Dim SecondPartOfSQL As String = "D.TaxaDoImpostoDeConsumo, D.ValorDesconto, D.DescontoComercial,"
        Dim ThiredPartOfSQL As String = "D.UsadoNaNc"
        Dim JointSQLrows As String =
         FirstPartyOfSQL & SecondPartOfSQL & ThiredPartOfSQL
        Dim cnREGISTO As New OleDb.OleDbConnection
        Dim cmdREGISTO As New OleDb.OleDbCommand
        cnREGISTO.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        cnREGISTO.Open()
        Try
        linROW = "SELECT " & JointSQLrows & " FROM " & FromSql32 & "" & WhereSql30 & ""
        cmdREGISTO.CommandText = linROW
        cmdREGISTO.CommandType = CommandType.Text
        cmdREGISTO.Connection = cnREGISTO
        ' OleDb parameters are matched by position, not name, so this one fills D.CodigoServico.
        cmdREGISTO.Parameters.AddWithValue("?", CodigoProduto50)
        If lo = True Then
            cmdREGISTO.Parameters.AddWithValue("?", Username50)
        End If
        Dim drwREGISTO As OleDb.OleDbDataReader = cmdREGISTO.ExecuteReader
        Dim QuantidadeTotal As Double = 0
        Dim ReceitaBrutaTotal As Double = 0
        Dim PrecoCompraUnitarioIVA As Double = 0
        Dim ValorTotalImposto As Double = 0
        Dim ValorDeDesconto As Double = 0
        While drwREGISTO.Read
            NumeroOrdem = NumeroOrdem + 1
            ' The indices follow JointSQLrows: 3 is TaxaDoImpostoDeConsumo, 4 is ValorDesconto and
            ' 5 is DescontoComercial.
            Dim meuPVP As Double = drwREGISTO(0)
            Dim quantidade As Integer = drwREGISTO(1)
            Dim ImpostoDeConsumoTotal As Double = drwREGISTO(2)
            Dim ImpostoDeConsumoUnitario As Double = drwREGISTO(3)
            Dim descontoUnit As Double = drwREGISTO(4)
            Dim descontoTotal As Double = drwREGISTO(5)
            Dim Usadonanc As Boolean = drwREGISTO(6)
            ' Example: PrecoUnitario 100, DescontoComercial 10, ImpostoDeConsumo 5 and quantity 3
            ' give a net of 90, a PVPC of 95, a line gross of 285 and line tax of 15.
            Dim ValorTotalLiquido As Double = meuPVP - descontoTotal
            Dim pvpLQ As Double = ValorTotalLiquido
            Dim PVPC As Double = pvpLQ + ImpostoDeConsumoTotal
            Dim ReceitaBrutaLinha As Double = PVPC * quantidade
            Dim ImpostoDeConsumoLinha As Double = ImpostoDeConsumoTotal * quantidade
            Dim ValordescTotalLInha As Double = descontoUnit * quantidade
            If Usadonanc = False Then

                ' This keeps the PVPC of the last counted row rather than an average.
                PrecoCompraUnitarioIVA = PVPC
                ReceitaBrutaTotal = ReceitaBrutaTotal + ReceitaBrutaLinha
                QuantidadeTotal = QuantidadeTotal + quantidade
                ValorTotalImposto = ValorTotalImposto + ImpostoDeConsumoLinha
                ValorDeDesconto = ValorDeDesconto + ValordescTotalLInha
            End If
        End While
        cnREGISTO.Close()
        PrecoUnitarioDeCompra = PrecoCompraUnitarioIVA
        ReceitaBruta = ReceitaBrutaTotal
        ' The total is a sum of integers, so CInt loses nothing.
        QuantidadeVendida = CInt(QuantidadeTotal)
        ImpostoDeConsumo = ValorTotalImposto
        ValorDesconto = ValorDeDesconto
        ' The net value subtracts only the discount; the tax stays inside the gross.
        ValorVendidoLiquido = ReceitaBruta - ValorDesconto
        Finally
            ' This still runs if the query or a conversion throws, so the connection is always
            ' closed.
            cnREGISTO.Close()
        End Try

    End Sub

End Class
