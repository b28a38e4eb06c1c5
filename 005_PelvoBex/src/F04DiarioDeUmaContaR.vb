' When the form loads, it passes the footer's diary date and account text to Carrega_Relatorio.
Imports Microsoft.Reporting.WinForms

Public Class F04DiarioDeUmaContaR


    Public Sub Carrega_Relatorio(ByVal Data_Diario50 As Date, ByVal Conta50 As String)


    End Sub


    Private Sub F04DiarioDeUmaContaR_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' CDate throws an exception if the footer text cannot be read as a date.
        Carrega_Relatorio(CDate(rodapeDataDiario.Text), rodapeConta.Text)

    End Sub
End Class
