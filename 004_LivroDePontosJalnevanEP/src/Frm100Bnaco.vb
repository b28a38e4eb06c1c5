''' <summary>
''' Opened by the start screen when the database is not in the local server folder: the user points
''' at the folder that holds Dados/Bancos/jalnevan.accdb, and the sign-in opens on it.
''' </summary>
Public Class Frm100Bnaco

    Private Sub Frm100Bnaco_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' "Aqui" in the Servidor setting is the program's own folder.
        Dim Servidor As String = Aplicacao.BUSCAR_VALOR_DE_UMA_VARIAVEL_DO_SISTEMA1("Servidor")
        If Servidor = "Aqui" Then Servidor = Application.StartupPath
        textoCaminhoDoServidor.Text = Servidor
    End Sub

    Private Sub botaoProcurar_Click(sender As Object, e As EventArgs) Handles botaoProcurar.Click
        Dim Procura As New FolderBrowserDialog
        If Procura.ShowDialog() = DialogResult.OK Then textoCaminhoDoServidor.Text = Procura.SelectedPath
    End Sub

    Private Sub botaoEntrar_Click(sender As Object, e As EventArgs) Handles botaoEntrar.Click
        PastaDoServidorLocal = textoCaminhoDoServidor.Text
        INICIAR_LOCALMENTE()
        If O_BANCO_DE_DADOS_ESTA_DISPONIVEL() = True Then
            Dim F0 As New F000LOGIN()
            F0.rodapeCaminhoDoServidor.Text = PastaDoServidorLocal
            F0.rodapeEhTintegrado.Text = "False"
            Me.Hide()
            F0.ShowInTaskbar = True
            F0.ShowDialog()
            Me.Close()
        Else
            MessageBox.Show("O banco de dados não foi encontrado nesta pasta!", "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub botaoSair_Click(sender As Object, e As EventArgs) Handles botaoSair.Click
        ' Under Mono, Application.Exit ends only the innermost ShowDialog loop: End ends the process.
        Application.Exit()
        End
    End Sub

End Class
