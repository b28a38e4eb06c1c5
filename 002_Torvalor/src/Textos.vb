Public Class Textos

    ''' <summary>
    ''' Shortens a name to fit Comprimento50 characters: the middle names become initials
    ''' ("Ana Maria Sousa Lopes" to "Ana M. S. Lopes"); what still does not fit is cut.
    ''' </summary>
    Public Shared Function Abreviar(ByVal Texto50 As String, ByVal Comprimento50 As Integer) As String
        Dim Texto As String = Trim(If(Texto50, ""))
        If Texto.Length <= Comprimento50 Then Return Texto
        Dim Nomes() As String = Texto.Split({" "c}, StringSplitOptions.RemoveEmptyEntries)
        If Nomes.Length > 2 Then
            For i = 1 To Nomes.Length - 2
                Nomes(i) = Nomes(i).Substring(0, 1) & "."
            Next
            Texto = String.Join(" ", Nomes)
        End If
        If Texto.Length > Comprimento50 Then Texto = Texto.Substring(0, Comprimento50)
        Return Texto
    End Function

End Class
