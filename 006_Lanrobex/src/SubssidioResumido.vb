''' <summary>
''' Holds one summary line: number, designation, category code and value.
''' </summary>
Public Class SubssidioResumido
    Public Property Nº As String
    Public Property Designação As String
    Public Property IdCategoria As String
    Public Property Valor As Double

End Class
