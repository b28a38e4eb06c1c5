Public Class ColunaBD
    Public Property Nome() As String
    Public Property Tipo() As String
    Public Property Chaveprimaria() As Boolean

    Public Sub New(ByVal Nome50 As String, ByVal Tipo50 As String, ByVal EhChavePrimaria50 As Boolean)

        Me.Nome = Nome50
        Me.Tipo = Tipo50
        Me.Chaveprimaria = EhChavePrimaria50

    End Sub


End Class
