''' <summary>
''' Borderless form whose botaoSair button ends the whole application via Application.Exit, not just
''' this form.
''' </summary>
Public Class FrmEnderecoMacAlterado

    Private Sub botaoSair_Click(sender As System.Object, e As System.EventArgs) Handles botaoSair.Click
        Application.Exit()
    End Sub

    Private Sub FrmEnderecoMacAlterado_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
    End Sub
End Class
