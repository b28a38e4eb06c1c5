''' <summary>
''' Shared work-time defaults; monthly hours is stored, not recomputed from the other two.
''' </summary>
Public Class Paranada1
    Public Shared Property Dias_de_Trabalho_por_Mes As Integer = 30
    Public Shared Property Horas_de_Trabalho_Por_Dia As Integer = 8
    Public Shared Property Horas_de_Trabalho_por_mes As Integer = 240 '30 x 8 = 240

End Class
