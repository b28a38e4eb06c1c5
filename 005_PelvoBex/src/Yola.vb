''' <summary>
''' Holds two module-wide shared strings, both initialised to "CC".
''' </summary>
Module Yola
    Public CodigoModulo As String = "CC"
    Public CaeNata As String = "CC"

End Module
