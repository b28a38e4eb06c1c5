''' <summary>
''' Gives the whole hours between two dates, rounded to nearest with ties to even: 9:00 to 11:40 is
''' 2.67 hours, returned as 3.
''' </summary>
Public Class MenataExposicao

    ' ---------------------------------DIFERENCA DE EM DUAS DATAS-------------------|

    Public Shared Function EXTRAIR_DIFERENCA_DE_HORAS_EM_DUAS_DATAS(ByVal DataInicial50 As Date, ByVal DataFinal50 As Date) As Integer
        Dim Resultado As Integer
        Resultado = Convert.ToInt32((DataFinal50 - DataInicial50).TotalHours)
        Return Resultado
    End Function

End Class
