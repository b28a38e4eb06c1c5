''' <summary>
''' The accounting menu's way into the journal: the day, and an account when only its entries are
''' wanted; it opens the journal of every account (F04DiarioDeTodasContaR) or of that one
''' (F04DiarioDeUmaContaR).
''' </summary>
Public Class F04DiarioLogin

    Private Sub botaoAbrir_Click(sender As Object, e As EventArgs) Handles botaoAbrir.Click
        If textoConta.Text.Trim = "" Then
            Dim Todas As New F04DiarioDeTodasContaR
            Todas.rodapeDataDiario.Text = dataDiario.Value.Date
            Todas.ShowDialog()
        Else
            Dim Uma As New F04DiarioDeUmaContaR
            Uma.rodapeDataDiario.Text = dataDiario.Value.Date
            Uma.rodapeConta.Text = textoConta.Text.Trim
            Uma.ShowDialog()
        End If
    End Sub

    Private Sub botaoFechar_Click(sender As Object, e As EventArgs) Handles botaoFechar.Click
        Close()
    End Sub
End Class
