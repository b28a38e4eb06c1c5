''' <summary>
''' Holds one travel category summary: its number, designation, comment and value.
''' </summary>
Public Class CategoriaDeslocacaoRESUMO1
    Property Numeracao As Integer
    Property Designacao As String
    Property Comentario As String
    Property Valor As Double
End Class
