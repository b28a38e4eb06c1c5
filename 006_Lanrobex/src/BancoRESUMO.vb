''' <summary>
''' Holds one bank listing row, numbered by its position in the list.
''' </summary>
Public Class BancoRESUMO
    Public Property Numeracao As Integer
    Public Property CodigoBanco As String
    Public Property Designacao1 As String
    Public Property Abreviatura As String
End Class
