''' <summary>
''' Exposes one public, mutable two-space string to the whole project.
''' </summary>
Module MuduloFTUniversal

    Public Espacador77 As String = "  "

End Module
