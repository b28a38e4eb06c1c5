''' <summary>
''' The takings of the user's till today (FrmMeuSaldoDiario): its opening amount, what sales,
''' orders and services invoiced, what came in by cash, bank and on credit over those and the
''' payments received, and the cash the till should hold.
''' </summary>
Public Class MeuSaldoDeHoje
    Public Property ValorInicial As Double
    Public Property ValorFacturado As Double
    Public Property ValorRecebidoNoCliente As Double
    Public Property ValorRecebidooNaCaixa As Double
    Public Property ValorRecebidoNoBanco As Double
    Public Property ValorRecebidoTotal As Double
    Public Property ValorFinal As Double

    Sub New(ByVal String_de_conexao_local50 As String, ByVal Username50 As String, ByVal CodigoCaixaIndividual50 As String)
        Dim Caixa As New Lanrobex.CaixaIndividual(String_de_conexao_local50)
        ValorInicial = Caixa.BUSCAR_CAIXA_POR_CODIGO_CAIXA_INDIVIDUAL(CodigoCaixaIndividual50).ValorInicial

        ' Payments received settle earlier invoices: they bring money in but invoice nothing today.
        For Each Actividade As String In {Moduloteste.Id_Actividade_Venda, Moduloteste.Id_Actividade_Encomenda, Moduloteste.Id_Actividade_PS, Moduloteste.Id_Actividade_Pagamento}
            Dim Grupo As New Lanrobex.VendaAgrupadaESTATISTICA(String_de_conexao_local50, CodigoCaixaIndividual50, Actividade)
            If Actividade <> Moduloteste.Id_Actividade_Pagamento Then ValorFacturado += Grupo.TotalFacturacao
            ValorRecebidooNaCaixa += Grupo.TotalPagoNaCaixa
            ValorRecebidoNoBanco += Grupo.TotalPagoNoBanco
            ValorRecebidoNoCliente += Grupo.TotalPagoAPrazo
        Next

        ValorRecebidoTotal = ValorRecebidooNaCaixa + ValorRecebidoNoBanco
        ' Only cash stays in the drawer.
        ValorFinal = ValorInicial + ValorRecebidooNaCaixa
    End Sub
End Class
