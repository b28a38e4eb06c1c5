' Lets an employee change their signature code, the password kept by Lanrobex.Funcionario,
' identified by the employee code held in rodapeCodigoFuncionario. On load the employee's name is
' looked up and shown. Each edit of the new password rates it with Torvalor.Senha, shows the
' result, and writes its acceptability as text into rodapeSenhaValida. The confirm button stays
' enabled only while the confirmation matches the new password. Confirming checks that the fields
' are filled, reads that flag back, rejects a code another employee already holds, and then
' SALVAR_ALTERACOES verifies the current code before updating it.
Imports Lanrobex
Public Class F01AlterarSenha
    ''' <summary>
    ''' Reads the stored code once and tests the two conditions against it. "New differs from
    ''' stored" is checked first: with stored "Ab12", typed current "x" and new "Ab12", the user
    ''' gets the no-change warning, not the wrong-password one.
    ''' </summary>
    Private Sub SALVAR_ALTERACOES()


        Dim Sfuncionario As New Lanrobex.Funcionario(dalbenia.String_de_Conexao)
        Dim SenhaActual As String = Sfuncionario.BUSCAR_CODIGO_DE_ASSINATURA(rodapeCodigoFuncionario.Text)

        Dim SenhaNovaEhDiferenteDaSenhaActual = SenhaActual <> textoSenhaNova.Text
        Dim SenhaActualCorrecta = SenhaActual = textoSenhaActual.Text


        If SenhaNovaEhDiferenteDaSenhaActual Then
            If SenhaActualCorrecta Then
                ' The form closes only when the update reports success; on failure it stays open
                ' with the typed values so the user can try again.
                Dim Senha_actualizada = Sfuncionario.ACTUALIZAR_CODIGO_DE_ASSINATURA(rodapeCodigoFuncionario.Text, textoSenhaNova.Text)
                If Senha_actualizada Then
                    Dim aviso_de_sucesso = "A senha foi actualizada com sucesso" + ControlChars.CrLf +
                                           "Doravante, use a nova senha."
                    MessageBox.Show(aviso_de_sucesso & ControlChars.CrLf, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.Close()
                Else
                    Dim aviso_de_erro = "Não foi possível alterar a sua senha!" + vbCrLf
                    Dim motivo_do_erro = "Por favor, contacte o administrador."
                    Dim mensagem_completa = aviso_de_erro + motivo_do_erro
                    MessageBox.Show(mensagem_completa, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
            Else
                Dim aviso_de_erro = "A senha actual está incorrecta!" + vbCrLf
                Dim motivo_do_erro = "Por favor, insira correctamente a senha actual."
                Dim mensagem_completa = aviso_de_erro + motivo_do_erro
                MessageBox.Show(mensagem_completa, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            End If
        Else
            Dim aviso_de_erro = "A senha informada é a mesma que a senha actual"
            Dim motivo_do_erro = "Significa que não está havendo alteração."
            Dim mensagem_completa = aviso_de_erro + motivo_do_erro
            MessageBox.Show(mensagem_completa, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    ''' <summary>
    ''' Called only from Load, so the footer code must already hold the employee code when the form
    ''' is shown.
    ''' </summary>
    Private Sub BUSCAR_E_ESCREVER()
        Dim Sfuncionario As New Lanrobex.Funcionario(dalbenia.String_de_Conexao)

        Dim Codigo_do_funcionario = rodapeCodigoFuncionario.Text
        Dim Nome_do_funcionario = Sfuncionario.BUSCAR_NOME_DE_UM_FUNCIONARIO_POR_CODIGO(Codigo_do_funcionario)
        textoNome.Text = Nome_do_funcionario
    End Sub

    Private Sub F01AlterarSenha_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        BUSCAR_E_ESCREVER()
    End Sub

    ''' <summary>
    ''' An exact text match, so two empty boxes also count as valid and enable the confirm button.
    ''' </summary>
    Private Function A_SENHA_DE_CONFIRMACAO_EH_VALIDA() As Boolean
        If textoSenhaConfirmacao.Text = textoSenhaNova.Text Then
            Return True
        Else
            Return False
        End If
    End Function


    Private Sub botaoCancelar_Click(sender As Object, e As EventArgs) Handles botaoCancelar.Click
        Me.Close()

    End Sub

    Private Sub botaoConfirmarSo_Click(sender As Object, e As EventArgs) Handles botaoConfirmarSo.Click
        Dim Funcionario As New Lanrobex.Funcionario(dalbenia.String_de_Conexao)


        ' Needed even though the button tracks the confirmation match, because empty new and
        ' confirmation boxes match each other and leave the button enabled.
        If textoSenhaActual.TextLength > 0 And textoSenhaNova.TextLength > 0 And textoSenhaConfirmacao.TextLength > 0 Then
            ' Turns the "True" or "False" text written by textoSenhaNova_TextChanged back into a
            ' Boolean.
            Dim SENHA_EH_VALIDA As Boolean = rodapeSenhaValida.Text

            If SENHA_EH_VALIDA Then
                ' Refuses any new code that some employee already uses, before the current code is
                ' checked.
                Dim SENHA_JA_EXISTE As Boolean = Funcionario.EXISTE_UM_FUNCIONARIO_COM_ESTE_CODIGO_DE_ASSINATURA(textoSenhaNova.Text)
                If Not SENHA_JA_EXISTE Then
                    SALVAR_ALTERACOES()
                Else
                    Dim aviso_de_erro = "ESTA SENHA NÃO PODE SER UTILIZADA NESTE MOMENTO!" + vbCrLf
                    Dim motivo_do_erro = "Não cumpre com os requisito ou já usou antes."
                    Dim mensagem_completa = aviso_de_erro + motivo_do_erro
                    MessageBox.Show(mensagem_completa, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Stop)
                End If
            Else
                Dim aviso = "A senha informada não está no formato válido!"
                MessageBox.Show(aviso, "RENLETEC-GESTÃO/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            End If
        Else
            Dim aviso = "Por favor preencha os campos!"
            MessageBox.Show(aviso, "RENLETEC-GESTÃO/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Stop)
        End If
    End Sub

    Private Sub textoSenhaConfirmacao_TextChanged(sender As Object, e As EventArgs) Handles textoSenhaConfirmacao.TextChanged
        If A_SENHA_DE_CONFIRMACAO_EH_VALIDA() Then
            ' Index 0 is the positive icon and index 1 the negative one; the new-password handler
            ' uses the same order.
            fotoSenhaConfirmacao.Image = ImageList1.Images(0)
            botaoConfirmarSo.Enabled = True
        Else
            fotoSenhaConfirmacao.Image = ImageList1.Images(1)
            botaoConfirmarSo.Enabled = False
        End If
    End Sub

    Private Sub textoSenhaNova_TextChanged(sender As Object, e As EventArgs) Handles textoSenhaNova.TextChanged
        Dim senha = textoSenhaNova.Text
        Dim Senha_nao_tem_Caracteres_invalidos = Torvalor.Validar.Nao_existem_Caracteres_estranhos(senha)
        ' Clearing the confirmation raises its TextChanged handler, which disables the button and
        ' sets a negative icon whenever the new text is non-empty. The next line then removes that
        ' icon, so the order of these two lines matters.
        textoSenhaConfirmacao.Text = ""
        fotoSenhaConfirmacao.Image = Nothing

        legendaValidaSenha.Visible = True
        Dim SenhaNova = New Torvalor.Senha(senha)


        ' The label text and colour both come from the Senha rating, so they always describe the
        ' same strength.
        legendaValidaSenha.Text = SenhaNova.Texto_se_eh_forte_ou_nao
        legendaValidaSenha.ForeColor = SenhaNova.Cor_da_Senha

        If SenhaNova.E_SENHA_ACCEITAVEL Then
            fotoSenhaNova.Image = ImageList1.Images(0)

        Else
            fotoSenhaNova.Image = ImageList1.Images(1)
        End If
        ' The acceptability result is kept here as text so that the click handler can read it
        ' later without rating the password again.
        rodapeSenhaValida.Text = SenhaNova.E_SENHA_ACCEITAVEL.ToString

    End Sub

    Private Sub selectorMostrar_CheckedChanged(sender As Object, e As EventArgs) Handles selectorMostrar.CheckedChanged
        ' When the box is checked, all three fields show their plain text; when it is unchecked,
        ' they mask their input.
        textoSenhaActual.UseSystemPasswordChar = Not selectorMostrar.Checked
        textoSenhaNova.UseSystemPasswordChar = Not selectorMostrar.Checked
        textoSenhaConfirmacao.UseSystemPasswordChar = Not selectorMostrar.Checked
    End Sub

    Private Sub textoSenhaActual_TextChanged(sender As Object, e As EventArgs) Handles textoSenhaActual.TextChanged

    End Sub
End Class
