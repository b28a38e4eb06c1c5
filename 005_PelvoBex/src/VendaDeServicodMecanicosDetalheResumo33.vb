''' <summary>
''' Plain data record for one item entry: code, name, colour, quantity, unit and total amounts with
''' and without tax and discount, discounts, amount advanced and registration date. No property
''' computes another, so callers must keep the totals consistent with quantity.
''' </summary>
Public Class VendaDeServicodMecanicosDetalheResumo33
    Property Codigo_Item As String
    Property Nome_Prod As String
    Property Cor_do_Produto As String
    Property Preco_Unitario_Com_imposto As Double
    Property Preco_Unitario_descontado_sem_IVA As Double
    Property Preco_Unitario_nao_descontado_sem_IVA As Double
    Property Qtd As Integer
    Property Imposto_Unitario As Double
    Property Imposto_total As Double
    Property Total_com_imposto As Double
    Property Total_descontado_sem_imposto As Double
    Property Total_nao_descontado_sem_imposto As Double

    Property Desconto_comercial As Double
    Property Desconto_Financeiro As Double
    Property ValorAdiantado As Double
    Property DataRegisto As Date
End Class
