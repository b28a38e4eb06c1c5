''' <summary>
''' Splits a five-character time text such as "20H30" and returns its hour or its minute as an
''' integer, chosen by a unit code.
''' </summary>
Public Class kkkkk
    Public Shared Function EXTRAIR_HORA_NO_TEMPO_E_TEXTO(ByVal HoraCompletaString50 As String, ByVal Unidade_H_M_50 As String) As Integer
        Dim HORA = 0
        Dim MINUTO = 0

        ' Only uppercase "H" or "M" pass; any other code throws before the time text is read.
        If Unidade_H_M_50 <> "H" And Unidade_H_M_50 <> "M" Then
            Throw New ArgumentException("Parâmetro tipo deve ser 'H' para hora ou 'M' para minuto.")
        End If

        If HoraCompletaString50.Length <> 5 OrElse Not HoraCompletaString50.Contains("H") Then
            Throw New ArgumentException("O formato do horário deve ser 'HHHMM', por exemplo, '20H30'.")
        End If

        ' The hour comes from the first two characters and the minute from the last two, so
        ' "20H30" gives 20 and 30. Non-digits there make Integer.Parse throw.
        HORA = Integer.Parse(HoraCompletaString50.Substring(0, 2))
        MINUTO = Integer.Parse(HoraCompletaString50.Substring(3, 2))

        If Unidade_H_M_50 = "H" Then
            Return HORA
        ElseIf Unidade_H_M_50 = "M" Then
            Return MINUTO
        End If
        Return 0
    End Function
End Class
