''' <summary>
''' Builds a Portuguese weekday name from a date once, in the constructor, and keeps it in
''' Nome_do_Dia.
''' </summary>
Public Class Lumingo
    Property Nome_do_Dia As String
    Public Sub New(Data50 As Date, Usar_o_apelido_FEIRA50 As Boolean)
        Dim Conta50 As Integer = Data50.DayOfWeek
        Dim Diaa As String
        If Conta50 = 0 Then
            Diaa = "Domingo"
        ElseIf Conta50 = 1 Then
            Diaa = "Segunda"
        ElseIf Conta50 = 2 Then
            Diaa = "Terça"
        ElseIf Conta50 = 3 Then
            Diaa = "Quarta"
        ElseIf Conta50 = 4 Then
            Diaa = "Quinta"
        ElseIf Conta50 = 5 Then
            Diaa = "Sexta"
        ElseIf Conta50 = 6 Then
            Diaa = "Sábado"
        Else
            Diaa = "------"
        End If
        ' Only Monday to Friday (DayOfWeek 1 to 5) take the " Feira" suffix, so Tuesday gives
        ' "Terça Feira" while a Sunday stays "Domingo" either way.
        If Usar_o_apelido_FEIRA50 = True And Conta50 > 0 And Conta50 <= 5 Then
            Diaa = Diaa & " Feira"
        End If
        Nome_do_Dia = Diaa
    End Sub
End Class
