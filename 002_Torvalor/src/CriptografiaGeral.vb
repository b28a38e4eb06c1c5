Public Class CriptografiaGeral

    ''' <summary>
    ''' A random (version 4) UUID in its usual text form, lower case with hyphens.
    ''' </summary>
    Public Shared Function GERAR_UUID_V4() As String
        Return Guid.NewGuid().ToString()
    End Function

End Class
