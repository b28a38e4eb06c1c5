''' <summary>
''' Turns a date's DayOfWeek into its Portuguese weekday name and stores it in Nome_do_Dia. When the
''' flag is True, Monday through Friday (values 1 to 5) get " Feira" appended, so a Monday gives
''' "Segunda Feira" while Sunday stays "Domingo".
''' </summary>
Public Class Lumingo

    Public Property Nome_do_Dia As String

    Public Sub New(ByVal Data50 As DateTime, ByVal Usar_o_apelido_FEIRA50 As Boolean)
        Dim Dia_da_Semanca As Integer = Data50.DayOfWeek
        Dim Nome As String

        If Dia_da_Semanca = 0 Then
            Nome = "Domingo"
        ElseIf Dia_da_Semanca = 1 Then
            Nome = "Segunda"
        ElseIf Dia_da_Semanca = 2 Then
            Nome = "Terça"
        ElseIf Dia_da_Semanca = 3 Then
            Nome = "Quarta"
        ElseIf Dia_da_Semanca = 4 Then
            Nome = "Quinta"
        ElseIf Dia_da_Semanca = 5 Then
            Nome = "Sexta"
        ElseIf Dia_da_Semanca = 6 Then
            Nome = "Sábado"
        Else
            Nome = "------"
        End If

        If Usar_o_apelido_FEIRA50 = True And Dia_da_Semanca > 0 And Dia_da_Semanca <= 5 Then Nome = Nome & " Feira"
        Me.Nome_do_Dia = Nome


    End Sub
End Class
