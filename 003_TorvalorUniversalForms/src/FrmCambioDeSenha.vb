''' <summary>
''' Changes the password of the user named in rodaoeNomeDeUsuario, once the current one is given.
''' </summary>
Public Class FrmCambioDeSenha
    Inherits FormularioComRodape

    ''' <summary>
    ''' Both labels read "Vazio" until the caller sets them. Load and the save both read them, so
    ''' they must be set before the form is shown.
    ''' </summary>
    Public ReadOnly rodapeStringDeConexao As ToolStripStatusLabel = ETIQUETA("rodapeStringDeConexao")
    Public ReadOnly rodaoeNomeDeUsuario As ToolStripStatusLabel = ETIQUETA("rodaoeNomeDeUsuario")

    Private ReadOnly textoSenhaActual As New TextBox With {.UseSystemPasswordChar = True, .Dock = DockStyle.Top}
    Private ReadOnly textoSenhaNova As New TextBox With {.UseSystemPasswordChar = True, .Dock = DockStyle.Top}
    Private WithEvents botaoGravar As New Button With {.Text = "Gravar", .Dock = DockStyle.Top}

    Private Sub FrmCambioDeSenha_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = "Mudar a senha de " & rodaoeNomeDeUsuario.Text
        Controls.Remove(Tabela)
        ' Top-docked controls are stacked from the end of the array, so the "Senha actual:" label
        ' ends up highest and the button lowest. Keep the array in reverse screen order.
        Controls.AddRange(New Control() {botaoGravar, textoSenhaNova, New Label With {.Text = "Nova senha:", .Dock = DockStyle.Top}, textoSenhaActual, New Label With {.Text = "Senha actual:", .Dock = DockStyle.Top}})
    End Sub

    Private Sub botaoGravar_Click(sender As Object, e As EventArgs) Handles botaoGravar.Click
        Dim Sql As String = "UPDATE Tb00Utilizadores SET PalavraPasse = ? WHERE NomeDeUsuario = ? AND PalavraPasse = ?"
        ' The WHERE also matches the current password, so a wrong one changes nothing. Only a
        ' result of exactly 1 counts as success, and an empty new password skips the query and
        ' gets the same error.
        If textoSenhaNova.Text.Length > 0 AndAlso EXECUTAR(rodapeStringDeConexao.Text, Sql, textoSenhaNova.Text, rodaoeNomeDeUsuario.Text, textoSenhaActual.Text) = 1 Then
            MessageBox.Show("SENHA ACTUALIZADA COM SUCESSO!", "Controlo de segurança", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Close()
        Else
            MessageBox.Show("A senha actual não confere!", "Controlo de segurança", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

End Class
