''' <summary>
''' Holds one guest summary row: guest and category codes, room, name, BI, entry and exit dates, an
''' integer Tempo and Estado.
''' </summary>
Public Class Hospedaria_Hospede_Resumo_Geri_R1
    Public Property Nº As String
    Public Property Codigo_Hospede As String
    Public Property Codigo_Categoria As String
    Public Property Quarto As String
    Public Property Nome As String
    Public Property BI As String
    Public Property DataEntrada As Date
    Public Property DataSaida As Date
    Public Property Tempo As Integer
    Public Property Estado As String

End Class
