''' <summary>
''' At the first start the admin (rodaoeNomeDeUsuario) gives his full name, password and phone;
''' with a phone other than the installer's the login stops asking.
''' </summary>
Public Class FrmConfigurarUtilizadorInicio
    Inherits FormularioComRodape

    Public ReadOnly rodapeStringDeConexao As ToolStripStatusLabel = ETIQUETA("rodapeStringDeConexao")
    ''' <summary>
    ''' The caller must set both labels before Show: the title and the WHERE of the save read
    ''' rodaoeNomeDeUsuario.
    ''' </summary>
    Public ReadOnly rodaoeNomeDeUsuario As ToolStripStatusLabel = ETIQUETA("rodaoeNomeDeUsuario")
    Public ReadOnly rodapeEstamosEmTeste As ToolStripStatusLabel = ETIQUETA("rodapeEstamosEmTeste")

    Private ReadOnly textoNomeCompleto As New TextBox With {.Dock = DockStyle.Top}
    Private ReadOnly textoSenha As New TextBox With {.UseSystemPasswordChar = True, .Dock = DockStyle.Top}
    Private ReadOnly textoTelefone As New TextBox With {.Dock = DockStyle.Top}
    Private WithEvents botaoGravar As New Button With {.Text = "Gravar", .Dock = DockStyle.Top}

    Private Sub FrmConfigurarUtilizadorInicio_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = "Dados do utilizador " & rodaoeNomeDeUsuario.Text
        Controls.Remove(Tabela)
        ' Read the array bottom to top. Top-docked controls are stacked from its end, so "Nome
        ' completo:" comes first on screen and the button last.
        Controls.AddRange(New Control() {botaoGravar, textoTelefone, New Label With {.Text = "Telefone:", .Dock = DockStyle.Top}, textoSenha, New Label With {.Text = "Nova senha:", .Dock = DockStyle.Top}, textoNomeCompleto, New Label With {.Text = "Nome completo:", .Dock = DockStyle.Top}})
    End Sub

    Private Sub botaoGravar_Click(sender As Object, e As EventArgs) Handles botaoGravar.Click
        ' Only an empty field is refused; a field of spaces passes to the save.
        If textoNomeCompleto.Text = "" Or textoSenha.Text = "" Or textoTelefone.Text = "" Then
            MessageBox.Show("Por favor preencha todos os campos!", "Controlo de segurança", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Dim Sql As String = "UPDATE Tb00Utilizadores SET NomeCompleto = ?, PalavraPasse = ?, TelefoneDoUsuario = ? WHERE NomeDeUsuario = ?"
        ' The values fill the ? placeholders by position, in the order of the SQL. On any result
        ' other than 1 the form stays open and shows no message.
        If EXECUTAR(rodapeStringDeConexao.Text, Sql, textoNomeCompleto.Text, textoSenha.Text, textoTelefone.Text, rodaoeNomeDeUsuario.Text) = 1 Then Close()
    End Sub

End Class
