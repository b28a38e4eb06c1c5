''' <summary>
''' Holds a room's hourly and daily prices plus matching Custo_M_V amounts, with no behaviour.
''' </summary>
Public Class Hospedaria_Detalhes_Quarto
    Public Property Preco_Hora As Double
    Public Property Preco_Dia As Double
    Public Property Custo_M_V_Hora As Double
    Public Property Custo_M_V_Dia As Double
End Class
