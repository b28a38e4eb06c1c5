Public Class Tempo
    ''' <summary>
    ''' Builds a "d-M-yyyy H:m:s" string and converts it with the current culture. Whether day or
    ''' month comes first therefore depends on the regional settings. Parts that do not form a valid
    ''' date throw InvalidCastException.
    ''' </summary>
    Public Shared Function CONVERTER_DE_PARCELAS_PARA_DATA_HORA(ByVal Dia50 As Integer, ByVal Mes50 As Integer, ByVal Ano50 As Integer, ByVal Hora50 As Integer, ByVal Minuto50 As Integer, ByVal Segundo50 As Integer) As Date
        Dim RESULTADO As Date
        Dim T As String
        T = Dia50 & "-" & Mes50 & "-" & Ano50 & " " & Hora50 & ":" & Minuto50 & ":" & Segundo50
        RESULTADO = T
        Return RESULTADO
    End Function
    Public Shared Function CONVERTER_DE_PARCELAS_PARA_DATA_HORA2(ByVal Data50 As Date, ByVal Hora50 As Integer, ByVal Minuto50 As Integer, ByVal Segundo50 As Integer) As Date
        Dim RESULTADO As Date
        Dim T As String
        T = Data50.Day & "-" & Data50.Month & "-" & Data50.Year & " " & Hora50 & ":" & Minuto50 & ":" & Segundo50
        RESULTADO = T
        Return RESULTADO
    End Function
    ''' <summary>
    ''' Returns True when VB's String-to-Date conversion succeeds under the current culture. Any
    ''' conversion error gives False instead of throwing.
    ''' </summary>
    Public Shared Function ESTA_STRING_EH_DATAEHORA(ByVal Data50 As String) As Boolean
        Dim resultado As Boolean
        Dim Data As Date
        Try
            Data = Data50
            resultado = True
            Return True
        Catch ex As Exception
            resultado = False
        End Try
        Return resultado
    End Function
End Class

Public Class TempoNovo
    ''' <summary>
    ''' DateDiff with DateInterval.Day counts day boundaries crossed. The result is negative when
    ''' the second date is earlier.
    ''' </summary>
    Public Shared Function Dias_Restantes_desta_data_para_aquela_data(ByVal Data_Antiga50 As Date, ByVal Data_Proxima50 As Date) As Integer
        Return DateDiff(DateInterval.Day, Data_Antiga50, Data_Proxima50)
    End Function
End Class

Public Class Temporizador
    ''' <summary>
    ''' Tries days 1 to 31. Days that do not exist in that month fail to convert and are skipped, so
    ''' the list holds only that month's real dates, in order.
    ''' </summary>
    Public Shared Function LISTAR_DATAS_DESTE_MES(ByVal Mes50 As Integer, ByVal Ano50 As Integer) As List(Of Date)
        Dim NUMEROS_DOS_DIAS As New List(Of Date)
        For G = 1 To 31
            Try
                Dim t As Date = G & "-" & Mes50 & "-" & Ano50
                NUMEROS_DOS_DIAS.Add(t)
            Catch ex As Exception
            End Try
        Next
        Return NUMEROS_DOS_DIAS
    End Function
End Class
