Public Class ValidadordeSerial
    Public Shared Function ESTE_SERIAL_EH_VALIDO(ByVal Serial50 As String) As Boolean
        Dim rpta As Boolean
        If Serial50 <> "Vazio" And (Serial50 <> "") And (Serial50.Length = 14) Then
            rpta = True
        Else
            rpta = True
        End If
        Return rpta
    End Function
End Class
