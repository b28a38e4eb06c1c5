Public Class MinhasDatas
    ''' <summary>
    ''' The result is negative when the end date comes before the start date.
    ''' </summary>
    Shared Function DIFERENCA_DE_DIAS_ENTRE_ESTAS_DATAS(ByVal Data_Inicio50 As Date, ByVal Data_Fim50 As Date) As Integer
        Dim Diferenca_em_dias As Integer = CInt(DateDiff(DateInterval.Day, Data_Inicio50, Data_Fim50))
        Return Diferenca_em_dias
    End Function
    'Retorne que Data Você precisa: baseando da Data actual somando n dias.
    Shared Function QUE_DIAS_SERA_DESTA_DATA_ATE_N_DIAS(ByVal Data50 As Date, Dias50 As Integer) As Date
        ' A negative Dias50 moves backwards: -3 from the 10th gives the 7th.
        Dim Nova_data As Date = Data50.AddDays(Dias50)
        Return Nova_data
    End Function
End Class
