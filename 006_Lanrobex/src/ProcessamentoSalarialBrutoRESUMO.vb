''' <summary>
''' Plain data holder with a sequence number, an id, year and month as text, and a processing date.
''' </summary>
Public Class ProcessamentoSalarialBrutoRESUMO
    Public Property Numero As Integer
    Public Property Id As String
    Public Property Ano As String
    Public Property Mes As String
    Public Property Data_Processamento As DateTime
End Class
