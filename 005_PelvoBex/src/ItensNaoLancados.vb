''' <summary>
''' One activity of a till (sales, orders, services, payments) with records still to post to the
''' treasury, as frmVendasNaoLancadasNaTeso lists them.
''' </summary>
Public Class ItensNaoLancados
    Public Property NumeroOrdem As Integer
    Public Property Actividade As String
    Public Property Descricao As String
    Public Property QuantidadeTotal As Integer
    Public Property QuantidadeLancada As Integer
    Public Property QuantidadeNaoLancada As Integer
    Public Property ValorTotal As Double
    Public Property ValorCaixa As Double
    Public Property ValorBanco As Double
    Public Property ValorPrazo As Double
End Class
