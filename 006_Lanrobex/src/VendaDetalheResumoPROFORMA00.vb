''' <summary>
''' One pro-forma line: product name, marked-up unit price, integer quantity and line total.
''' </summary>
Public Class VendaDetalheResumoPROFORMA00
    Public Property Nome_Prod As String
    Public Property PrecoU As Double
    Public Property Qtd As Integer
    Public Property Total As Double
End Class
