''' <summary>
''' The file helpers of Ficheiro2, under the name the older callers use.
''' </summary>
Public Class Ficheiro
    Inherits Ficheiro2
End Class
