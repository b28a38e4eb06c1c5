''' <summary>
''' Carries one order line's product identity, quantity, prices, tax, discounts, advance value and
''' registration date as plain properties, with no validation or calculation of its own.
''' </summary>
Public Class EncomendaDetalheResumo444
    Public Property Codigo_Item As String
    Public Property Nome_Prod As String
    Public Property CodigoProduto As String
    Public Property Preco_Unitario_Com_imposto As Double
    ''' <summary>
    ''' The class computes none of these figures, so nothing ties the discounted, undiscounted and
    ''' taxed prices or totals together.
    ''' </summary>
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
