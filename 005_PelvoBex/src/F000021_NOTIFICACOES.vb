' Main shell form: on load it prepares the connections, starts a session for the typed user and
' puts an expense panel in contentorSala. Menu items and buttons then either swap one user control
' into contentorSala or open a modal form. Report and list forms are set up by writing plain text
' into their rodape* labels before ShowDialog. SOLICITAR_VENDA reads and changes the state of the
' user's own cash through NÓS_A_MINHA_CAIXA, and it reopens that cash through CaixaIndividual when
' the user agrees.
Imports Lanrobex.Aplicacao
Imports Lanrobex.EntradaPrincipal
Imports Lanrobex
Imports Torvalor

''' <summary>
''' Test form. On load, when textoSenha holds the password of the name in textoUsername, it starts that
''' user's session, closes yesterday's cash and makes sure today has a journal; then it shows the
''' expense panel in contentorSala.
''' </summary>
Public Class F000021_NOTIFICACOES

    ''' <summary>
    ''' Each later step runs only when the credential check passes, and each takes the same
    ''' username. Cria, Carregar_Valores and EXECUTAR_PRIVILEGIOS come before the cash and journal
    ''' steps.
    ''' </summary>
    Private Sub INICIALIZAR_VALORES_DA_EMPRESA_ACTUAL()

        Dim ControladoraDeDiario As New Diario(dalbenia.String_de_Conexao)
        ' The session user is whatever is typed in textoUsername, which defaults to "admin" in the
        ' designer; with a password in textoSenha that is not that user's, no session is started.
        Dim UsernameActual As String = textoUsername.Text
        ' Exit Sub leaves only this method. Load still goes on to IR_PARA_REGISTOS, so the expense
        ' panel appears even when no session was started.
        If Torvalor.UniversalForms.Utilizador.ESTE_USUARIO_EXISTE(dalbenia.String_de_Conexao, UsernameActual, textoSenha.Text) = False Then Exit Sub
        EU2.Cria(UsernameActual)


        Iniciando.Carregar_Valores(UsernameActual)
        EUPOSSO.EXECUTAR_PRIVILEGIOS()

        ' Yesterday's cash is closed under the session username, after the privileges have been
        ' applied.
        ModuloCAIXA.IR_FECHAR_A_CAIXA_DE_ONTEM(UsernameActual)


        Dim hoje As Date = Now.Date.Date
        Dim hoje_en_STRING As Date = Now.Date
        ' The check and the insert both use today's date at midnight, so a journal is added only
        ' when the check reports False for today.
        If ControladoraDeDiario.EXISTE_UM_E_UM_SO_DIARIO_PARA_HOHE1(hoje_en_STRING) = False Then
            ControladoraDeDiario.ADICIONAR_DIARIO_INCLUIR_CAIXA_GERAL(Now.Date.Date, False, UsernameActual)

        End If


    End Sub
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim F006MenuVendas As New frmMenuSoTesouraria
        F006MenuVendas.ShowDialog()
    End Sub
    ''' <summary>
    ''' The container is cleared before the new panel is added, so contentorSala holds one panel at
    ''' a time. Every IR_PARA_ method that fills contentorSala follows this pattern.
    ''' </summary>
    Private Sub IR_PARA_REGISTOS()
        contentorSala.Controls.Clear()

        Dim Posto As New Fz02MenuGastos
        Posto.Dock = DockStyle.Fill
        contentorSala.Controls.Add(Posto)
    End Sub
    ''' <summary>
    ''' Order matters. Both connection setups run before INICIALIZAR_VALORES_DA_EMPRESA_ACTUAL,
    ''' which opens a Diario on dalbenia.String_de_Conexao. IR_PARA_REGISTOS runs last, so the first
    ''' panel only appears after the session steps have finished.
    ''' </summary>
    Private Sub F000021_NOTIFICACOES_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LIGACOES_LOCAL.INICIALIZAR()
        INICIALIZAR_A_CONEXAO21()
        INICIALIZAR_VALORES_DA_EMPRESA_ACTUAL()
        IR_PARA_REGISTOS()
    End Sub
    ''' <summary>
    ''' hoje is a Date assigned to two String variables, so both take the same text from the
    ''' implicit conversion. The report therefore starts and ends on today.
    ''' </summary>
    Private Sub CARREGAR_RELATORIO()


        Dim DataDatasseJuntas As String
        Dim dia As String
        Dim hoje As Date = Now.Date.Date


        dia = hoje
        DataDatasseJuntas = hoje


        Dim assistente As New FrtVendaAdminVertical
        assistente.rodapeInicio.Text = DataDatasseJuntas
        assistente.rodapeFim.Text = dia
        ' "0" is the username text passed to the report, not a name.
        assistente.rodapeUsername.Text = "0"
        assistente.rodapeTipo.Text = "ExternoDia"

        ' rodapeTipo is written three times in a row, and only the last value, "ExternoGeralA", is
        ' present when the dialog opens.
        assistente.rodapeTipo.Text = "ExternoMes"
        assistente.rodapeTipo.Text = "ExternoGeralA"

        assistente.ShowDialog()


    End Sub
    Private Sub Button17_Click(sender As Object, e As EventArgs) Handles Button17.Click

        IR_PARA_REGISTOS()

    End Sub
    ''' <summary>
    ''' Returns True if the user's cash is already open, if it was closed and REABRIR succeeds after
    ''' the user answers Yes, or if it did not exist and is open once FrmCaixaIndividual closes.
    ''' Answering No, a failed reopen, or a dialog that leaves the cash closed all return False.
    ''' </summary>
    Private Function SOLICITAR_VENDA() As Boolean

        ' The controller is used only in the reopen branch.
        Dim Controladora As New CaixaIndividual(dalbenia.String_de_Conexao)
        Dim Resultado As Boolean
        Dim Mensagem As String

        If NÓS_A_MINHA_CAIXA.Existe = True Then

            If NÓS_A_MINHA_CAIXA.EstaAberto = False Then
                Mensagem = "A sua caixa se encontra fechada." & vbNewLine & "Desja Reabrir?"
                Dim result = System.Windows.Forms.MessageBox.Show(Mensagem, _
                                        "JALNEVAN/Notificação", _
                                        System.Windows.Forms.MessageBoxButtons.YesNo, _
                                        System.Windows.Forms.MessageBoxIcon.Question)

                If result = DialogResult.Yes Then


                    ' The reopen needs two codes: the user's own cash code and the code from
                    ' NÓS_A_NOSA_CAIXA.
                    Resultado = Controladora.REABRIR(NÓS_A_MINHA_CAIXA.CodigoCaixaIndividual, NÓS_A_NOSA_CAIXA.Codigo_Caixa)
                    If Resultado = True Then

                        Return True
                    Else
                        Return False
                    End If

                Else
                    Return False
                End If

            Else
                Return True
            End If
        Else
            ' EstaAberto is read again after the modal form closes, so the result reflects
            ' whatever that form did to NÓS_A_MINHA_CAIXA.
            Dim Formulario As New FrmCaixaIndividual
            Formulario.ShowDialog()

            If NÓS_A_MINHA_CAIXA.EstaAberto = True Then
                Return True

            Else
                Return False

            End If

        End If


    End Function

    Private Sub IR_PARA_CONTAS_A_RECEBER()
        contentorSala.Controls.Clear()

        Dim Posto As New Fz02MenuClientesKilapieiros
        Posto.Dock = DockStyle.Fill
        contentorSala.Controls.Add(Posto)
    End Sub
    Private Sub IR_PARA_CONTAS_A_PAGAR()
        contentorSala.Controls.Clear()

        Dim Posto As New Fz02FornecedoresKilapieiros
        Posto.Dock = DockStyle.Fill
        contentorSala.Controls.Add(Posto)
    End Sub
    Private Sub IR_PARA_CONTAS_A_RECEBER_relatorio()


        Dim Relatorio As New FrtContasReceberAndPagar
        Relatorio.rodapeNomeRelatorio.Text = "CORE"
        Relatorio.rodapeEhProforma.Text = "False"
        Relatorio.rodapeUsername.Text = "Todos"

        Relatorio.ShowDialog()
    End Sub

    Private Sub Button18_Click(sender As Object, e As EventArgs) Handles Button18.Click
        Dim Form As New frmMenuSoProgramador
        Form.ShowDialog()
    End Sub


    ''' <summary>
    ''' The back buttons and their separator are hidden and the exit buttons are shown before the
    ''' menu opens modally, so this menu offers exit instead of return.
    ''' </summary>
    Private Sub Button21_Click(sender As Object, e As EventArgs) Handles Button21.Click
        Dim Posto As New frmMenuSoAdministrativo01
        Posto.botaoVoltarA.Visible = False
        Posto.botaoVoltarB.Visible = False


        Posto.botaoVoltarBSeparador.Visible = False


        Posto.botaoSairB.Visible = True

        Posto.botaoSairBSeparador.Visible = True

        Posto.ShowDialog()
    End Sub
    Private Sub IR_PARA_notas_de_cobranca()
        contentorSala.Controls.Clear()

        Dim Posto As New Fz03MenuNotaCobranca
        Posto.Dock = DockStyle.Fill
        contentorSala.Controls.Add(Posto)
    End Sub


    Private Sub VerSaldoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles VerSaldoToolStripMenuItem.Click
        Dim form As New FrmSaldosResumo
        form.ShowDialog()
    End Sub

    ''' <summary>
    ''' "Geral" in rodapeModelo selects the general model of the expense report.
    ''' </summary>
    Private Sub RelatórioGeralToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RelatórioGeralToolStripMenuItem.Click
        Dim mrgm As New frmRelatorioGastosGeraisM1
        mrgm.rodapeModelo.Text = "Geral"
        mrgm.ShowDialog()
    End Sub

    ''' <summary>
    ''' The Boolean from SOLICITAR_VENDA is discarded. Its message box and dialogs are the only
    ''' feedback the user gets.
    ''' </summary>
    Private Sub AbrirCaixaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AbrirCaixaToolStripMenuItem.Click
        SOLICITAR_VENDA()
    End Sub

    Private Sub SairDoAplicativoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SairDoAplicativoToolStripMenuItem.Click
        SAIR_DO_APLICATIVO()
    End Sub

    ''' <summary>
    ''' Unlike the closing of yesterday's cash during load, today's close is called without a
    ''' username.
    ''' </summary>
    Private Sub FecharCaixaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FecharCaixaToolStripMenuItem.Click
        ModuloCAIXA.IR_FECHAR_A_CAIXA_DE_HOJE()
    End Sub

    Private Sub ContasÀReceberToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ContasÀReceberToolStripMenuItem.Click
        IR_PARA_CONTAS_A_RECEBER()
    End Sub

    Private Sub ContasÀPagarToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ContasÀPagarToolStripMenuItem.Click
        IR_PARA_CONTAS_A_PAGAR()
    End Sub
    Private Sub RelatórioDoDiaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RelatórioDoDiaToolStripMenuItem.Click
        Dim RD As New frmRelatorioGastosDia
        ' The daily report is a separate form from the general and monthly ones, and it is told
        ' "Dia" through rodapeModelo.
        RD.rodapeModelo.Text = "Dia"
        RD.ShowDialog()
    End Sub

    Private Sub RelatórioDoMêsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RelatórioDoMêsToolStripMenuItem.Click
        Dim RM As New frmRelatorioGastosDiaMes
        RM.rodapeUsername.Text = "Todos"
        RM.ShowDialog()
    End Sub

    Private Sub ContasÀReceberToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ContasÀReceberToolStripMenuItem1.Click
        IR_PARA_CONTAS_A_RECEBER_relatorio()
    End Sub

    Private Sub ModeloManualToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ModeloManualToolStripMenuItem.Click
        Dim RD As New frmRelatorioGastosGeraisM1TESTEjjjj

        RD.ShowDialog()
    End Sub

    ''' <summary>
    ''' The range is the whole current month. AddMonths(1) moves from day 1 to the first of the next
    ''' month, and AddDays(-1) steps back to this month's last day, so a 30-day month gives 01 to 30
    ''' in dd-MM-yyyy.
    ''' </summary>
    Private Sub JustificarReceitaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles JustificarReceitaToolStripMenuItem.Click
        Dim Relatorio As New FrmEntradaSaidaJustifica
        Relatorio.rodapeNatureza.Text = "Receita"

        Dim inicioMes As Date = New Date(Now.Year, Now.Month, 1)
        Relatorio.rodapeInicio.Text = inicioMes.ToString("dd-MM-yyyy")
        Relatorio.rodapeFinal.Text = inicioMes.AddMonths(1).AddDays(-1).ToString("dd-MM-yyyy")

        Relatorio.ShowDialog()
    End Sub

    ''' <summary>
    ''' The same month range as the receipt handler; only rodapeNatureza differs, here "Despesa".
    ''' </summary>
    Private Sub JustificarDespesaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles JustificarDespesaToolStripMenuItem.Click
        Dim Relatorio As New FrmEntradaSaidaJustifica
        Relatorio.rodapeNatureza.Text = "Despesa"

        Dim inicioMes As Date = New Date(Now.Year, Now.Month, 1)
        Relatorio.rodapeInicio.Text = inicioMes.ToString("dd-MM-yyyy")
        Relatorio.rodapeFinal.Text = inicioMes.AddMonths(1).AddDays(-1).ToString("dd-MM-yyyy")

        Relatorio.ShowDialog()
    End Sub

    Private Sub MenuSóVendaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MenuSóVendaToolStripMenuItem.Click
        Dim F006MenuVendas As New frmMenuSoVendas
        F006MenuVendas.ShowDialog()
    End Sub

    Private Sub MenuNotasCobrançaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MenuNotasCobrançaToolStripMenuItem.Click
        IR_PARA_notas_de_cobranca()
    End Sub

    ''' <summary>
    ''' Button6 and Button7 run the same invoice notification routine, just as Button5 and Button1
    ''' share the human-resources one.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        CONTROLA_NOTIFICACOES_DE_FACTURAS()
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        CONTROLA_NOTIFICACOES_DE_RECURSOS_HUMANOS()
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        CONTROLA_NOTIFICACOES_DE_FACTURAS()
    End Sub

    Private Sub Button31_Click(sender As Object, e As EventArgs) Handles Button31.Click
        Dim menu As New frmMenuIntegrado3
        ' ShowInTaskbar is False, so the modal menu does not get its own taskbar entry.
        menu.ShowInTaskbar = False
        menu.ShowDialog()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        CONTROLA_NOTIFICACOES_DE_RECURSOS_HUMANOS()
    End Sub

    ''' <summary>
    ''' Button4 and Button9 open the overdue-documents form with the same three "Vazio" attributes;
    ''' they differ only in rodapeMostrarTudo, "False" here and "True" there.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Dim Formulario As New FrmDocVencidosFTC
        Formulario.rodapeAtributo1.Text = "Vazio"

        Formulario.rodapeAtributo2.Text = "Vazio"
        Formulario.rodapeAtributo3.Text = "Vazio"
        Formulario.rodapeMostrarTudo.Text = "False"
        Formulario.ShowDialog()
    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        Dim Formulario As New FrmDocVencidosFTC
        Formulario.rodapeAtributo1.Text = "Vazio"

        Formulario.rodapeAtributo2.Text = "Vazio"
        Formulario.rodapeAtributo3.Text = "Vazio"
        Formulario.rodapeMostrarTudo.Text = "True"
        Formulario.ShowDialog()
    End Sub

    ''' <summary>
    ''' Button2 and Button8 repeat that pair for the birthdays form: "False" in rodapeMostrarTudo
    ''' here, "True" in Button8.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim Formulario As New FrmAniversariantes
        Formulario.rodapeAtributo1.Text = "Vazio"

        Formulario.rodapeAtributo2.Text = "Vazio"
        Formulario.rodapeAtributo3.Text = "Vazio"
        Formulario.rodapeMostrarTudo.Text = "False"
        Formulario.ShowDialog()
    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        Dim Formulario As New FrmAniversariantes
        Formulario.rodapeAtributo1.Text = "Vazio"

        Formulario.rodapeAtributo2.Text = "Vazio"
        Formulario.rodapeAtributo3.Text = "Vazio"
        Formulario.rodapeMostrarTudo.Text = "True"
        Formulario.ShowDialog()

    End Sub
End Class
