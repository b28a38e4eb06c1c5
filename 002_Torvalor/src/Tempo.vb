''' <summary>
''' Builds and compares date-time values: some helpers assemble a moment from separate day, month,
''' year and time numbers, others measure gaps between moments. The CONVERTER functions join the
''' parts as text and rely on Visual Basic's implicit String-to-Date conversion on return.
''' CRIAR_DATA_COMPLETA_COM_UMA_DATA does the same job with Date arithmetic, and the
''' Criar_data_Completa_* functions wrap it.
''' </summary>
Public Module Tempo
    Public Function CONVERTER_DE_PARCELAS_PARA_DATA_HORA(ByVal Dia50 As Integer, ByVal Mes50 As Integer, ByVal Ano50 As Integer, ByVal Hora50 As Integer, ByVal Minuto50 As Integer, ByVal Segundo50 As Integer) As Date
        Dim T As String
        ' Gives text such as 25-3-2024 8:5:0. The return converts it with the current culture, so
        ' the day-month order follows the machine's settings and an impossible date throws
        ' InvalidCastException.
        T = Dia50 & "-" & Mes50 & "-" & Ano50 & " " & Hora50 & ":" & Minuto50 & ":" & Segundo50
        Return T
    End Function
    Public Function CONVERTER_DE_PARCELAS_PARA_DATA_HORA2(ByVal Data50 As Date, ByVal Hora50 As Integer, ByVal Minuto50 As Integer, ByVal Segundo50 As Integer) As Date
        Dim T As String
        T = Data50.Day & "-" & Data50.Month & "-" & Data50.Year & " " & Hora50 & ":" & Minuto50 & ":" & Segundo50
        Return T
    End Function
    Public Function ESTA_STRING_EH_DATAEHORA(ByVal Data50 As String) As Boolean
        Dim resultado As Boolean
        Dim Data As Date
        Try
            ' Any exception from the conversion becomes False.
            Data = Data50
            resultado = True
            Return True
        Catch ex As Exception
            resultado = False
        End Try
        Return resultado
    End Function
    ''' <summary>
    ''' The day of Data50 at the given hour, minute and second: (25-03-2024 17:40, 8, 0, 0) gives
    ''' 25-03-2024 08:00:00.
    ''' </summary>
    Public Function CRIAR_DATA_COMPLETA_COM_UMA_DATA(ByVal Data50 As Date, ByVal Hora50 As Integer, ByVal Minuto50 As Integer, ByVal Segundo50 As Integer) As Date
        ' Date drops Data50's own time first. Parts past their range roll over, so (25-03-2024,
        ' 25, 0, 0) gives 26-03-2024 01:00:00.
        Return Data50.Date.AddHours(Hora50).AddMinutes(Minuto50).AddSeconds(Segundo50)
    End Function
    Public Function Criar_data_Completa_Em_DATA(ByVal Data50 As Date, ByVal Hora50 As Integer, ByVal Minuto50 As Integer, ByVal Segundo50 As Integer) As Date
        Return CRIAR_DATA_COMPLETA_COM_UMA_DATA(Data50, Hora50, Minuto50, Segundo50)
    End Function
    ''' <summary>
    ''' The same moment as text in the client form: "25-03-2024 08:05:00".
    ''' </summary>
    Public Function Criar_data_Completa_Em_TEXTO(ByVal Data50 As Date, ByVal Hora50 As Integer, ByVal Minuto50 As Integer, ByVal Segundo50 As Integer) As String
        ' InvariantCulture pins ':' to a colon, since a custom format otherwise uses the culture's
        ' time separator.
        Return CRIAR_DATA_COMPLETA_COM_UMA_DATA(Data50, Hora50, Minuto50, Segundo50).ToString("dd-MM-yyyy HH:mm:ss", Globalization.CultureInfo.InvariantCulture)
    End Function
    Public Function Extrair_data_do_tempo(ByVal DataHora50 As Date) As Date
        Return DataHora50.Date
    End Function
    Public Function Dias_Restantes_desta_data_para_aquela_data(ByVal Data_Antiga50 As Date, ByVal Data_Proxima50 As Date) As Integer
        Return TempoNovo.Dias_Restantes_desta_data_para_aquela_data(Data_Antiga50, Data_Proxima50)
    End Function
    ''' <summary>
    ''' Actual minus standard, so entering at 08:20 against a standard of 08:00 gives 20 minutes.
    ''' Entering early counts as 0.
    ''' </summary>
    Public Function EXTRAIR_MINUTOS_DE_ATRAZO_NA_ENTRADA(ByVal DataHoraEntradaPadrao50 As Date, ByVal DataHoraEntradaReal50 As Date) As Integer
        ' CInt rounds the fractional minutes, with halves going to even: 08:20:40 against 08:00 is
        ' 20.67, giving 21.
        Dim TotalDeFalta As Integer = CInt(DataHoraEntradaReal50.Subtract(DataHoraEntradaPadrao50).TotalMinutes)
        If TotalDeFalta < 0 Then Return 0
        Return TotalDeFalta
    End Function
    ''' <summary>
    ''' From the first time to the second on one day, in minutes ("M") or whole hours ("H"):
    ''' (8, 0, 17, 30, "M") gives 570.
    ''' </summary>
    Public Function DIFERENCA_DE_TEMPO_ENTRE_DUAS_HORAS_DO_MESMO_DIA(ByVal HoraInicio50 As Integer, ByVal MinutoInicio50 As Integer, ByVal HoraFim50 As Integer, ByVal MinutoFim50 As Integer, ByVal Unidade50 As String) As Integer
        ' An end before the start gives a negative count. 'h' or 'H' divides with truncation
        ' toward zero, so 570 gives 9 and -90 gives -1; any other unit returns minutes.
        Dim Minutos As Integer = (HoraFim50 * 60 + MinutoFim50) - (HoraInicio50 * 60 + MinutoInicio50)
        If UCase(Unidade50) = "H" Then Return Minutos \ 60
        Return Minutos
    End Function
    Public Function DEFINIR_PRIMEIRA_DATA_DO_MES1(ByVal Ano50 As Integer, ByVal Mes50 As Integer) As Date
        Return New Date(Ano50, Mes50, 1)
    End Function
End Module

Public Class TempoNovo
    Public Shared Function Dias_Restantes_desta_data_para_aquela_data(ByVal Data_Antiga50 As Date, ByVal Data_Proxima50 As Date) As Integer
        ' Negative when Data_Proxima50 is earlier; DateDiff's Long result is narrowed to Integer.
        Return DateDiff(DateInterval.Day, Data_Antiga50, Data_Proxima50)
    End Function
End Class

Public Class Temporizador
    Public Shared Function LISTAR_DATAS_DESTE_MES(ByVal Mes50 As Integer, ByVal Ano50 As Integer) As List(Of Date)
        Dim NUMEROS_DOS_DIAS As New List(Of Date)
        ' The constructor throws for days past the month's end and the empty Catch skips them, so
        ' February 2024 yields 29 dates and an invalid month or year yields an empty list.
        For G = 1 To 31
            Try
                NUMEROS_DOS_DIAS.Add(New Date(Ano50, Mes50, G))
            Catch ex As Exception
            End Try
        Next
        Return NUMEROS_DOS_DIAS
    End Function
End Class
