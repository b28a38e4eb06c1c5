''' <summary>
''' One column of a table that TabelaDoBanco creates: its name, its SQL type and whether it is the
''' table's primary key.
''' </summary>
Public Class ColunaBD
    Public Property Nome As String
    Public Property Tipo As String
    Public Property EhChavePrimaria As Boolean

    Public Sub New(ByVal Nome50 As String, ByVal Tipo50 As String, ByVal EhChavePrimaria50 As Boolean)
        Nome = Nome50
        Tipo = Tipo50
        EhChavePrimaria = EhChavePrimaria50
    End Sub
End Class
