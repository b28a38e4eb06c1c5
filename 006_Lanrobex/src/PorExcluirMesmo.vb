''' <summary>
''' Esta classe é para resolver problemas outros que são usados comumente em mais de uma classe
''' </summary>
Public Class PorExcluirMesmo
    ''' <summary>
    ''' Esta classe é para resolver problemas outros que são usados comumente em mais de uma classe
    ''' </summary>
    Public Shared Function EXTRAIR_MINUTOS_DE_ATRAZO_NA_SAIDA(ByVal DataHoraSaidaPadrao50 As Date, ByVal DataHoraSaidaReal50 As Date) As Integer
        Dim ValordeFalta As Integer = 0
        Dim TempoCalculado As System.TimeSpan
        ' Standard minus actual, so leaving at 16:45 against a standard of 17:00 gives 15 minutes.
        TempoCalculado = DataHoraSaidaPadrao50.Subtract(DataHoraSaidaReal50)
        Dim TotalDeFalta As Integer = CInt(TempoCalculado.TotalMinutes)
        Dim Resultado As Integer
        ' Leaving after the standard time gives a negative span, which counts as 0.
        If TotalDeFalta < 0 Then
            Resultado = 0
        Else
            Resultado = TotalDeFalta
        End If
        Return Resultado
    End Function
End Class
