''' <summary>
''' Declares totals, a discount and an item list for a small invoice, but the constructor ignores
''' both arguments, so every property keeps its default and the list stays Nothing.
''' </summary>
Public Class VendaDetalhePraFacturaPequena

    Public Property Valor_Total_da_Venda As Double

    Public Property Valor_Total_a_Pagar As Double
    Public Property Total_CMV As Double
    Public Property Total_Imp_de_Consumo As Double
    Public Property Total_Imp_de_selo1 As Double
    Public Property Desconto1 As Double
    Public Property Lista_de_Itens As List(Of VendaDetalheResumo00)


    Public Sub New(Codigo_da_Venda50 As String, Desconto50 As Double)
    End Sub

End Class
