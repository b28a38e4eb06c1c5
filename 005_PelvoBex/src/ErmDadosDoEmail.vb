''' <summary>
''' Form for editing the stored e-mail settings: on load it copies the address, password, server and
''' port from ConstantesDeEmail.BUSCAR_TODAS_CONSTANTES into four text boxes, and BunifuThinButton21
''' sends the edited text back through ConstantesDeEmail.ACTUALIZAR. A successful update shows a
''' notice, calls Iniciando.Carregar_Valores with EU2.USER_NAME and closes the form. A failed one
''' shows a warning and leaves the form open. botaSalvar closes the form, and seletorVer switches
''' password masking.
''' </summary>
Public Class ErmDadosDoEmail

    Private Sub BUSCAR_CONSTANTES_DO_ESTADOVALORES()
        Dim FETCHED_CONSTANTS As New ConstantesDeEmail()
        FETCHED_CONSTANTS = ConstantesDeEmail.BUSCAR_TODAS_CONSTANTES()
        textoEmail.Text = FETCHED_CONSTANTS.Email
        textoSenha.Text = FETCHED_CONSTANTS.Senha
        textoServidor.Text = FETCHED_CONSTANTS.Host
        textoPorta.Text = FETCHED_CONSTANTS.Porta
    End Sub

    Private Sub ACTUALIZAR()
        Dim EMAIL As String = textoEmail.Text
        Dim SENHA As String = textoSenha.Text
        Dim HOST As String = textoServidor.Text
        Dim PORTA As String = textoPorta.Text
        Dim ATUALIZADO As String = ConstantesDeEmail.ACTUALIZAR(EMAIL, SENHA, HOST, PORTA)
        ' Only a true result closes the form; otherwise the typed values stay in the boxes so the
        ' user can correct them and press the button again.
        If ATUALIZADO Then
            Dim messagem As String = String.Concat("AS DEFINIÇÕES FORAM ACTUALIZADAS!")
            MessageBox.Show(messagem, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Iniciando.Carregar_Valores(EU2.USER_NAME)
            Me.Close()
        Else
            Dim messagem As String = String.Concat("Algumas constantes não foram actualizadas!", vbCrLf, "Por favor, revê os dados e tente novamente.")
            MessageBox.Show(messagem, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    Private Sub ErmDadosDoEmail_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        BUSCAR_CONSTANTES_DO_ESTADOVALORES()
    End Sub

    Private Sub BunifuThinButton21_Click(sender As System.Object, e As System.EventArgs) Handles BunifuThinButton21.Click
        ACTUALIZAR()
    End Sub

    Private Sub botaSalvar_Click(sender As System.Object, e As System.EventArgs) Handles botaSalvar.Click

        ' Closes without calling ACTUALIZAR, so this button does not save edits made in the boxes.
        Me.Close()
    End Sub

    Private Sub seletorVer_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles seletorVer.CheckedChanged
        ' Checked shows the password as plain text; unchecked masks it again.
        textoSenha.UseSystemPasswordChar = Not seletorVer.Checked
    End Sub
End Class
