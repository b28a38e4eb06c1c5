''' <summary>
''' Notice shown by FrmRestauro once a scheduled restore was executed and unscheduled; the program
''' starts again on the restored data.
''' </summary>
Public Class FrmMensagemDeRestauro

    Private Sub botaoOK_Click(sender As System.Object, e As System.EventArgs) Handles botaoOK.Click
        Application.Restart()
        End
    End Sub
End Class
