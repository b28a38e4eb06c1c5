''' <summary>
''' The "Sobre" (about) dialog of the menus: the program's name and version.
''' </summary>
Public Class FrmSobre

    Private Sub FrmSobre_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        legendaVersao.Text = "VERSÃO " & dalbenia.VersaoDoApp
    End Sub

    Private Sub botaoFechar_Click(sender As Object, e As EventArgs) Handles botaoFechar.Click
        Me.Close()
    End Sub

End Class
