''' <summary>
''' Holds one proforma detail line as a set of independent, settable properties: item and product
''' codes, a name, unit prices with and without tax and discount, quantity, unit and total tax,
''' commercial and financial discounts, an advance and a registration date.
''' </summary>
Public Class ProformaDetalheResumo00
    Public Property Codigo_Item As String
    Public Property Nome_Prod As String

    Public Property CodigoProduto As String
    Public Property Preco_Unitario_Com_imposto As Double
    Public Property Preco_Unitario_descontado_sem_IVA As Double
    Public Property Preco_Unitario_nao_descontado_sem_IVA As Double
    Public Property Qtd As Double
    Public Property Imposto_Unitario As Double
    Public Property Imposto_total As Double
    Public Property Total_com_imposto As Double
    Public Property Total_descontado_sem_imposto As Double
    Public Property Total_nao_descontado_sem_imposto As Double
    Public Property Desconto_comercial As Double
    Public Property Desconto_Financeiro As Double
    Public Property ValorAdiantado As Double
    Public Property DataRegisto As Date

End Class
