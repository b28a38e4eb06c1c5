''' <summary>
''' First connection, opened when the Servidor folder of the settings does not exist (after the
''' package choice) or when a reinstall is chosen: the user names the server folder that holds
''' Dados/Bancos/jalnevan.accdb, it is saved as the Servidor setting and the program starts again.
''' </summary>
Public Class F000PrimeiraCONEXAO

    Private Sub botaoProcurar_Click(sender As System.Object, e As System.EventArgs) Handles botaoProcurar.Click
        Dim Pasta As New FolderBrowserDialog
        If Pasta.ShowDialog() = Windows.Forms.DialogResult.OK Then
            textoServidor.Text = Pasta.SelectedPath
        End If
    End Sub

    Private Sub botaoLigar_Click(sender As System.Object, e As System.EventArgs) Handles botaoLigar.Click
        If My.Computer.FileSystem.FileExists(textoServidor.Text & "/Dados/Bancos/jalnevan.accdb") Then
            If Torvalor.UniversalForms.Aplicacao.ACTUALIZAR_UMA_VARIAVEL_STRING_DO_SISTEMA("Servidor", textoServidor.Text) Then
                ' Under Mono, Application.Restart ends only the innermost ShowDialog loop: End ends this process.
                Application.Restart()
                End
            Else
                MessageBox.Show("Falha ao tentar gravar os dados!", "JALNEVAN/Instalação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            MessageBox.Show("Não foi possível fazer a conexão", "JALNEVAN/Instalação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub botaoSair_Click(sender As System.Object, e As System.EventArgs) Handles botaoSair.Click
        ' Under Mono, Application.Exit ends only the innermost ShowDialog loop: End ends the process.
        Application.Exit()
        End
    End Sub
End Class
