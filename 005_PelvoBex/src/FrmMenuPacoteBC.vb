''' <summary>
''' Main menu form that fills its header and footer with the logged-in user and the current cash
''' register, then sends the user to the services menu or the human resources menu. Load reads
''' shared state from EU2, NAVEGANDO, EUPOSSO and MODULOSAFT. Each menu button first checks
''' NAO_HA_NADA_POR_LANCAR. When that passes, the form hides itself, opens the chosen menu modally
''' and closes once that menu returns. Otherwise it offers to close the previous day's register
''' through ControladorDeCaixa and refreshes the register fields.
''' </summary>
Public Class FrmMenuPacoteBC

    Dim dd As New Lanrobex.CaixaResum(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

#Region "RESPONSAVEL PELO APARECIMENTO DOS MODULOS"
    Private Sub CONTROLO_DOS_MODULOS()

    End Sub

#End Region

#Region "REGRAS"
    Private Function NAO_HA_NADA_POR_LANCAR() As Boolean

        ' Returns True without checking anything, so both menu handlers take their navigation
        ' branch.
        Return True

    End Function

    Private Sub PREPARANDO_CAIXA_DE_HOJE()

        ' Copies the code, opening date and Portuguese state of the shared current register into
        ' the header; this runs at load and again after a previous day's register is closed.
        textoCaixadeHoje.Text = NAVEGANDO.NÓS_A_NOSA_CAIXA.Codigo_Caixa
        textodataDeHoje.Text = NAVEGANDO.NÓS_A_NOSA_CAIXA.Data_Abertura
        textoEstadoDaCaixadeHoje.Text = NAVEGANDO.NÓS_A_NOSA_CAIXA.EstadoEmPortugues

    End Sub

    Private Sub PREPARANDO_CAIXA_DE_ONTEM()

    End Sub

#End Region

#Region "EVENTOS"

    Private Sub FrmMenuPacoteBC_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' The control panel tile is enabled when any one of the three permissions is held; Or on
        ' Booleans evaluates all three flags.
        BunifuTileButton9.Enabled = EUPOSSO.ADMINISTAR_O_SISTEMA Or EUPOSSO.GERIR_UTILIZADORES Or EUPOSSO.EMITIR_ADMINISTRAR_SISTEMA

        rodapeUsername.Text = EU2.USER_NAME
        rodapeUsername2.Text = EU2.USER_NAME
        rodapeNomeFuncionario.Text = EU2.NOME_COMPLETO


        ' The footer's diagnostic fields show only while the shared test-mode flag is set.
        rodapeAccess.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste

        PREPARANDO_CAIXA_DE_ONTEM()
        PREPARANDO_CAIXA_DE_HOJE()

        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None

        CONTROLO_DOS_MODULOS()

        rodapeDataDoUltimoDocSaft.Text = MODULOSAFT.Data_do_Ultimo_documento

    End Sub

    Private Sub menuAplicacao_Click(sender As System.Object, e As System.EventArgs) Handles menuAplicacao.Click

        ControladorDeCaixa.SAIR_DO_APLICATIVO()

    End Sub

    Private Sub botaoServicoPadrao_Click(sender As System.Object, e As System.EventArgs) Handles botaoServicoPadrao.Click
        If NAO_HA_NADA_POR_LANCAR() = True Then
            Dim telaservicos As New frmMenuSoServicos23
            ' Hiding this form and removing it from the taskbar leaves the child dialog as the
            ' only visible window. ShowDialog blocks until the child closes, and Me.Close then
            ' ends this menu, so it is not shown again.
            Me.ShowInTaskbar = False
            Me.Hide()
            telaservicos.botaoVoltar.Visible = True
            telaservicos.botaoVoltarSeparador.Visible = True

            telaservicos.rodapeCodigoFuncionario.Text = rodapeCodigoFuncionario.Text
            telaservicos.rodapeNomeFuncionario.Text = rodapeNomeFuncionario.Text
            telaservicos.ShowDialog()
            Me.Close()
        Else

            Dim Data As String
            ' Keeps only the first ten characters of the footer's previous-day date, which drops
            ' any time text that follows the date.
            Data = Strings.Left(rodapeDataOntem.Text, 10)
            Dim Mensagem, Cambalache As String
            Mensagem = "Não é possível continuar, porque a caixa " & vbCrLf
            Cambalache = " do dia " & Data & " não foi fechada." & vbCrLf & vbCrLf
            Dim TodoValor As String = (Mensagem & Cambalache & "DESEJA FECHÁ-LA E CONTINUAR?")

            If MessageBox.Show(TodoValor, Lanrobex.programador.TituloDoMessageBoxPadrao, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then

                ' Closes the register whose code is in the footer, then refreshes the register
                ' fields. Navigation is not retried, so the user must click the menu again to
                ' continue.
                ControladorDeCaixa.FECHAR_CAIXA_DE_UM_DIA_ANTERIOR(rodapeCaixaOntem.Text)

                PREPARANDO_CAIXA_DE_ONTEM()
                PREPARANDO_CAIXA_DE_HOJE()
            End If
        End If
    End Sub

    Private Sub BunifuTileButton9_Click(sender As System.Object, e As System.EventArgs) Handles BunifuTileButton9.Click

        ModuloModulos.ABRIR_PAINEL_DE_CONTROLO()

    End Sub

    Private Sub menuRecursosHumanos_Click(sender As System.Object, e As System.EventArgs) Handles menuRecursosHumanos.Click
        If NAO_HA_NADA_POR_LANCAR() = True Then

            Me.ShowInTaskbar = False
            Me.Hide()
            Dim telaRecursosHumanos As New frmMenuSoRH

            ' The HR menu opened from here hides its exit button and shows its back buttons.
            telaRecursosHumanos.botaoSairB.Visible = False
            telaRecursosHumanos.botaoSairBSeparador.Visible = False

            telaRecursosHumanos.botaoVoltarA.Visible = True
            telaRecursosHumanos.botaoVoltarB.Visible = True
            telaRecursosHumanos.botaoVoltarBSeparador.Visible = True

            telaRecursosHumanos.ShowDialog()
            Me.Close()
        Else

            Dim Data As String
            Data = Strings.Left(rodapeDataOntem.Text, 10)
            Dim Mensagem, Cambalache As String
            Mensagem = "Não é possível continuar, porque a caixa " & vbCrLf
            Cambalache = " do dia " & Data & " não foi fechada." & vbCrLf & vbCrLf
            Dim TodoValor As String = (Mensagem & Cambalache & "DESEJA FECHÁ-LA E CONTINUAR?")

            If MessageBox.Show(TodoValor, Lanrobex.programador.TituloDoMessageBoxPadrao, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then

                ControladorDeCaixa.FECHAR_CAIXA_DE_UM_DIA_ANTERIOR(rodapeCaixaOntem.Text)

                PREPARANDO_CAIXA_DE_ONTEM()
                PREPARANDO_CAIXA_DE_HOJE()
            End If
        End If
    End Sub

#End Region

    Private Sub validaCaixaAnterior_Click(sender As Object, e As EventArgs)

    End Sub


End Class
