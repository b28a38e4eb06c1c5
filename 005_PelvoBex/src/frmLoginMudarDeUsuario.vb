''' <summary>
''' A borderless login form that checks the typed username and password and, on success, prepares
''' the session and then closes itself. A combined character check runs first, then an account
''' lookup, then, in fixed order, local connection setup, user data and privilege loading, and the
''' cash-box and shift steps. Pressing Enter in the password box and clicking the enter button both
''' run the same login routine. Enter in the username box only moves focus to the password box. The
''' other handlers toggle password visibility, move focus when an icon is clicked and recolour the
''' separator under the password box.
''' </summary>
Public Class frmLoginMudarDeUsuario
    Private Sub FAZER_LOGIN()
        Dim username As String, senha As String, informacao_em_geral As String
        username = textoUsername.Text : senha = textoSenha.Text
        ' Joining both fields lets one character check cover them together, e.g. "ana" and "x1"
        ' are checked as "anax1".
        informacao_em_geral = username + senha
        If Torvalor.Validar.NAO_EXISTEM_CARACTERES_ESTRANHOS_DE_SENHA(informacao_em_geral) = True Then

            ' The account check uses the dalbenia connection string and runs before the local
            ' connections below are opened.
            Dim existe As Boolean = Torvalor.UniversalForms.Utilizador.ESTE_USUARIO_EXISTE(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, username, textoSenha.Text) : If existe = True Then
                'ABRIR A CONEXAO LOCAL
                LIGACOES_LOCAL.INICIALIZAR()
                ' The setup calls run only after the account lookup succeeds, and they run in this
                ' sequence.
                Lanrobex.Aplicacao.INICIALIZAR_A_CONEXAO21()

                'carregar dados da entidade que me faz gestao de stock
                EU2.Cria(username)
                'carregar dados do Utilizador
                Iniciando.Carregar_Valores(username)
                EUPOSSO.EXECUTAR_PRIVILEGIOS()
                EUPOSSO.EXECUTAR_PRIVILEGIOS()

                'FECHAR, JA QUE NÃO PRECISAMOS
                ModuloCAIXA.IR_FECHAR_A_CAIXA_DE_ONTEM(username)
                'ABRIR O TURNO DE FACTO
                ControladorDeCaixa.ABRIR_NOVO_TURNO_AGORA(username, True, rodapeActividade.Text)

                ' The form closes only after every setup call returns, so an exception in any of
                ' them leaves the form open.
                Me.Close()
            Else
                ' Reached when the lookup returns False; the typed values stay in place for
                ' another attempt.
                MessageBox.Show("ESTA CONTA DE USUÁRIO NÃO EXISTE!" + vbNewLine + "contactar o administrador", "Validação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If


        Else : Dim aviso As String = "ATENÇÃO" + vbNewLine + "EXISTEM CARACTERES NÃO PERMITODOS" + vbNewLine + "Elimine-os e Tente novamente!"
            ' Reached when the character check fails, before any account lookup is made.
            MessageBox.Show(aviso, "Verificação de SQL Injection", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The footer is visible only while this test flag is True.
        Me.rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        If dalbenia.Servidor = "VB" Then textoUsername.Text = "0" : textoSenha.Text = "0"

    End Sub

    Private Sub botaoSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoSair.Click
        Me.Close()
    End Sub

    Private Sub selectorMostrar_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles selectorMostrar.CheckedChanged
        ' A ticked box shows the password as plain text.
        textoSenha.UseSystemPasswordChar = Not selectorMostrar.Checked
    End Sub

    Private Sub textoUsername_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles textoUsername.KeyPress
        ' For the Enter key, KeyPress delivers Chr(13), the value of Keys.Return.
        If e.KeyChar = Chr(Keys.Return) Then
            textoSenha.Focus()

        End If
    End Sub

    Private Sub textoSenha_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles textoSenha.KeyPress
        If e.KeyChar = Chr(Keys.Return) Then

            FAZER_LOGIN()
        End If
    End Sub
    Private Sub botaoEntrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoEntrar.Click
        FAZER_LOGIN()

    End Sub

    Private Sub imagemSenha_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imagemSenha.Click
        textoSenha.Focus()
    End Sub

    Private Sub imegemUsername_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imegemUsername.Click
        textoUsername.Focus()
    End Sub

    Private Sub textoSenha_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles textoSenha.MouseClick
        ' Blue on click and hover and black on mouse leave marks the password box as the active
        ' field.
        BunifuSeparator1.LineColor = Color.Blue

    End Sub

    Private Sub textoSenha_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textoSenha.MouseLeave
        BunifuSeparator1.LineColor = Color.Black

    End Sub

    Private Sub textoSenha_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textoSenha.MouseHover
        BunifuSeparator1.LineColor = Color.Blue
    End Sub
End Class
