''' <summary>
''' Form that removes its window frame when it loads and closes itself when BunifuThinButton21 is
''' clicked.
''' </summary>
Public Class FormNotificacaoUsuario

    Private Sub FormNotificacaoUsuario_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Without a border the form has no title bar or close box.
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None

    End Sub

    Private Sub BunifuThinButton21_Click(sender As Object, e As EventArgs) Handles BunifuThinButton21.Click

        Me.Close()

    End Sub
End Class
