' Main menu form that fills its header and footer from shared session state on load and routes the
' user into the sales or human-resources submenus. Each menu click first consults
' NAO_HA_NADA_POR_LANCAR. When it returns True, this form hides, shows the submenu modally and
' closes once that submenu returns. When it returns False, it offers to close the earlier register
' with FECHAR_CAIXA_DE_UM_DIA_ANTERIOR and then refreshes the register displays.
Imports Lanrobex

Public Class FrmMenuPacoteAC
    Dim dd As New CaixaResum(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    Private Sub CONTROLO_DOS_MODULOS()
    End Sub
    ''' <summary>
    ''' Gate for every menu click: True lets navigation proceed, False leads to the prompt to close
    ''' the earlier day's register.
    ''' </summary>
    Private Function NAO_HA_NADA_POR_LANCAR() As Boolean
        Return True
    End Function
    ''' <summary>
    ''' Copies the shared register's code, opening date and Portuguese state text into the header;
    ''' rerun after an earlier register is closed so the display follows the new state.
    ''' </summary>
    Private Sub PREPARANDO_CAIXA_DE_HOJE()
        textoCaixadeHoje.Text = NÓS_A_NOSA_CAIXA.Codigo_Caixa
        textodataDeHoje.Text = NÓS_A_NOSA_CAIXA.Data_Abertura
        textoEstadoDaCaixadeHoje.Text = NÓS_A_NOSA_CAIXA.EstadoEmPortugues
    End Sub
    Private Sub PREPARANDO_CAIXA_DE_ONTEM()

    End Sub
    Private Sub FrmMenuPacoteAC_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' VB Or on Booleans evaluates all three permissions; holding any one of them enables the
        ' control-panel tile.
        BunifuTileButton9.Enabled = ADMINISTAR_O_SISTEMA Or GERIR_UTILIZADORES Or EMITIR_ADMINISTRAR_SISTEMA
        rodapeUsername.Text = EU2.USER_NAME
        rodapeUsername2.Text = EU2.USER_NAME
        rodapeNomeFuncionario.Text = EU2.NOME_COMPLETO
        ' The footer and its access label appear only while the test-mode flag is set.
        rodapeAccess.Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Rodape.Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste


        PREPARANDO_CAIXA_DE_ONTEM()
        PREPARANDO_CAIXA_DE_HOJE()

        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None


        CONTROLO_DOS_MODULOS()

        ' Shows the date of the last document, taken from the shared Data_do_Ultimo_documento.
        rodapeDataDoUltimoDocSaft.Text = Data_do_Ultimo_documento


    End Sub
    Private Sub menuVendas_Click(sender As Object, e As EventArgs) Handles menuVendas.Click

        If NAO_HA_NADA_POR_LANCAR() Then

            ' UCase makes the match case-insensitive, so "simples" and "Simples" both pick the
            ' simple menu; any other value, including an empty one, reaches the invalid-module
            ' message.
            Dim DESCRICAO_DE_SIMPLICIDADE_DO_MENU As String = UCase(NÓS_GOSTAMOS.DE_FACTURAS.GERAL_SimplicidadeDoMenu)
            ' The expiry check runs before the menu choice, even when the choice turns out to be
            ' invalid.
            MODULOMODULOS.VERIFICAR_PRODUTO_EXPIRADO()

            If DESCRICAO_DE_SIMPLICIDADE_DO_MENU = "SIMPLES" Then
                Dim formVendasSimples = New frmMenuSoVendasSimples()
                ' The submenu fields are set before ShowDialog, because ShowDialog blocks until
                ' the submenu closes; Close then ends this menu.
                Me.ShowInTaskbar = False
                Me.Hide()
                formVendasSimples.botaoVoltar.Visible = True
                formVendasSimples.botaoVoltarSeparador.Visible = True
                formVendasSimples.rodapeUsername.Text = Me.rodapeUsername.Text
                formVendasSimples.rodapeCodigoFuncionario.Text = Me.rodapeCodigoFuncionario.Text
                formVendasSimples.rodapeNomeFuncionario.Text = Me.rodapeNomeFuncionario.Text
                formVendasSimples.ShowDialog()
                Me.Close()

            ElseIf DESCRICAO_DE_SIMPLICIDADE_DO_MENU = "COMPLETO" Then
                Dim FrmMenuSoVendasCompleto = New frmMenuSoVendas()
                Me.ShowInTaskbar = False
                Me.Hide()
                FrmMenuSoVendasCompleto.botaoVoltar.Visible = True
                FrmMenuSoVendasCompleto.botaoVoltarSeparador.Visible = True
                FrmMenuSoVendasCompleto.rodapeCodigoFuncionario.Text = Me.rodapeCodigoFuncionario.Text
                FrmMenuSoVendasCompleto.rodapeNomeFuncionario.Text = Me.rodapeNomeFuncionario.Text
                FrmMenuSoVendasCompleto.ShowDialog()
                Me.Close()
            Else
                MessageBox.Show("O módulo de venda seleccionado é inválido!")
            End If


        Else

            ' Keeps only the first ten characters of the footer date, dropping anything after
            ' them, such as a time part.
            Dim Data_lancamento_nao_regularizada As String = Microsoft.VisualBasic.Left(rodapeDataOntem.Text, 10)

            Dim Msg_Para_Fechar_Ontem As String
            Msg_Para_Fechar_Ontem = "Não é possível continuar, porque a caixa " & vbCrLf
            Msg_Para_Fechar_Ontem = Msg_Para_Fechar_Ontem & " do dia " & Data_lancamento_nao_regularizada & " não foi fechada." & vbCrLf & vbCrLf
            Msg_Para_Fechar_Ontem = Msg_Para_Fechar_Ontem & "DESEJA FECHÁ-LA E CONTINUAR?"

            ' On Yes, the register whose code is in rodapeCaixaOntem is closed and both displays
            ' reload; the user must click the menu again to continue. On No, nothing changes.
            If MessageBox.Show(Msg_Para_Fechar_Ontem, programador.TituloDoMessageBoxPadrao, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                FECHAR_CAIXA_DE_UM_DIA_ANTERIOR(rodapeCaixaOntem.Text)
                PREPARANDO_CAIXA_DE_ONTEM()
                PREPARANDO_CAIXA_DE_HOJE()
            End If

        End If

    End Sub
    Private Sub menuAplicacao_Click(sender As Object, e As EventArgs) Handles menuAplicacao.Click
        SAIR_DO_APLICATIVO()
    End Sub

    Private Sub BunifuTileButton9_Click(sender As Object, e As EventArgs) Handles BunifuTileButton9.Click
        ABRIR_PAINEL_DE_CONTROLO()
    End Sub

    ''' <summary>
    ''' Follows the same gate and hide/modal/close sequence as the sales menu.
    ''' </summary>
    Private Sub menuRecursosHumanos_Click(sender As Object, e As EventArgs) Handles menuRecursosHumanos.Click
        If NAO_HA_NADA_POR_LANCAR() Then

            Me.ShowInTaskbar = False
            Me.Hide()

            Dim formRH = New frmMenuSoRH

            ' Hides the submenu's exit buttons and shows its back buttons, so it is left through
            ' the back controls instead.
            formRH.botaoSairB.Visible = False
            formRH.botaoSairBSeparador.Visible = False
            formRH.botaoVoltarA.Visible = True
            formRH.botaoVoltarB.Visible = True
            formRH.botaoVoltarBSeparador.Visible = True
            formRH.ShowDialog()
            Me.Close()
        Else

            Dim Data_lancamento_nao_regularizada As String = Microsoft.VisualBasic.Left(rodapeDataOntem.Text, 10)

            Dim Msg_Para_Fechar_Ontem As String
            Msg_Para_Fechar_Ontem = "Não é possível continuar, porque a caixa " & vbCrLf
            Msg_Para_Fechar_Ontem = Msg_Para_Fechar_Ontem & " do dia " & Data_lancamento_nao_regularizada & " não foi fechada." & vbCrLf & vbCrLf
            Msg_Para_Fechar_Ontem = Msg_Para_Fechar_Ontem & "DESEJA FECHÁ-LA E CONTINUAR?"

            ' Same close-and-refresh prompt as the sales menu.
            If MessageBox.Show(Msg_Para_Fechar_Ontem, programador.TituloDoMessageBoxPadrao, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                FECHAR_CAIXA_DE_UM_DIA_ANTERIOR(rodapeCaixaOntem.Text)
                PREPARANDO_CAIXA_DE_ONTEM()
                PREPARANDO_CAIXA_DE_HOJE()
            End If

        End If
    End Sub
End Class
