' An administrative main menu that shows one panel at a time inside contentorSala and opens other
' screens as modal dialogs. On load, CARREGAMENTO_INICIAL copies the shared cash-register state
' from NAVEGANDO into footer labels. It also makes sure today's journal exists, shows the start
' panel and sets the left menu's Enabled state from a licence check for module "RH". Each IR_PARA_
' panel method clears contentorSala, docks a new control to fill it and sets the title label, so
' only the latest choice stays visible. A user change reruns the preparation and the initial load
' so the form reflects the new session.
Imports Lanrobex
Imports FacturacaoElectronica
Imports LivroDePontosJalnevanEP


Public Class frmMenuSoAdministrativo01
    ''' <summary>
    ''' Journal helper built once per form with the shared connection string;
    ''' preparar_ambiente_de_trabalho uses it to check for and create today's journal.
    ''' </summary>
    Dim dd As New Diario(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim rrr As New CategoriaDeslocacao(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    ''' <summary>
    ''' Shared start-up routine, run from Load and again after every use of the change-user button,
    ''' so everything here must tolerate being repeated.
    ''' </summary>
    Sub CARREGAMENTO_INICIAL()


        ' The footer is filled from the cash-register state before the workspace is prepared.
        CONTROLO_DE_CAIXA1()

        ' The test footer is shown only while the global test flag is set.
        rodape4.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Me.preparar_ambiente_de_trabalho()
        VISIBILIDADE()

        Dim LA As New Torvalor.LicencaControladorACC
        ' Both sides go through UCase, so the mode matches regardless of letter case: "Formação"
        ' and "FORMAÇÃO" both give True.
        Dim ModoFor As Boolean = UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_EXPOSICAO.ModoDeUsoDoJALNEVAN) = UCase("formação")

        ' The licence check receives the connection string, module code "RH", the legendaRegisto
        ' label, the training-mode flag and a second connection value, and its result decides
        ' whether the whole left menu can be used.
        contentorEsquerda.Enabled = Torvalor.LicencaControladorACC.APRESENTAR(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, "RH", legendaRegisto, ModoFor, VARIAVEIS_DE_CONEXAO.dalbenia.NsabiYamePrivada)

        Dim yP As New Lanrobex.ProcuradorDePreferencias(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        ' The Boolean preference is shown as the text "True" or "False".
        rodapeEpEstaConfigurada.Text = yP.BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("GERAL_EmpresaJaFoiConfigurada").ToString
    End Sub

    ''' <summary>
    ''' Load runs the initial routine first, then the two ModuloESTADO checks, and then reads the
    ''' cash state into the footer again so the labels reflect it after those checks have run.
    ''' </summary>
    Private Sub frmMenuSoAdministrativo01_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        CARREGAMENTO_INICIAL()

        ModuloESTADO.CONTROLAR_CONFIGURACAO_DA_EMPRESA()
        ModuloESTADO.CONTROLA_NOTIFICACOES_DE_FACTURAS()
        CONTROLO_DE_CAIXA1()
    End Sub

    ''' <summary>
    ''' Copies two records into footer labels: the shared register (NÓS_A_NOSA_CAIXA) and the
    ''' current user's own register (NÓS_A_MINHA_CAIXA). Each value is converted to text on
    ''' assignment.
    ''' </summary>
    Private Sub CONTROLO_DE_CAIXA1()

        rodapeCodigoCaixa.Text = NAVEGANDO.NÓS_A_NOSA_CAIXA.Codigo_Caixa
        rodapeDataDeHoje.Text = NAVEGANDO.NÓS_A_NOSA_CAIXA.Data_Abertura
        rodapeEstadoDaCaixa.Text = NAVEGANDO.NÓS_A_NOSA_CAIXA.EstadoEmPortugues
        rodapeEstadoDaCaixaIngles.Text = NAVEGANDO.NÓS_A_NOSA_CAIXA.EstadoBooleano
        rodapeNossaCaixaExiste.Text = NAVEGANDO.NÓS_A_NOSA_CAIXA.Existe

        rodapeIdMinhaCaixa.Text = NAVEGANDO.NÓS_A_MINHA_CAIXA.Codigo_Caixa
        ' EstaAberto is shown as its Boolean text rather than a translated status.
        rodpeEstadoMinhaCaixa.Text = NAVEGANDO.NÓS_A_MINHA_CAIXA.EstaAberto()
        rodapeDataMinhaCaixa.Text = NAVEGANDO.NÓS_A_MINHA_CAIXA.Data_Registo
        rodapeMinhaCaixaExiste.Text = NAVEGANDO.NÓS_A_MINHA_CAIXA.Existe
    End Sub

    Private Sub preparar_ambiente_de_trabalho()

        ' Now.Date.Date drops the time part, so the check and the insert both use today's date at
        ' midnight.
        Dim EX As Boolean = dd.EXISTE_UM_E_UM_SO_DIARIO_PARA_HOHE1(Now.Date.Date)

        ' A journal that includes the general cash register is added only when the check returns
        ' False. Repeated calls from Início or a user change therefore add nothing once the check
        ' finds today's journal.
        If Not EX Then dd.ADICIONAR_DIARIO_INCLUIR_CAIXA_GERAL(Now.Date.Date, False, EU2.USER_NAME)


        ' The left container is resized to the full width of menuCompleto.
        contentorEsquerda.Width = menuCompleto.Width
        IR_PARA_PAGINA_INICIAL()


    End Sub

    Private Sub IR_PARA_PAGINA_INICIAL()

        ' Clearing the host removes the previous panel before the start page is added, so panels
        ' never stack.
        contentorSala.Controls.Clear()

        Dim Mm As New Fz00PaginaInicialGeral
        Mm.Dock = DockStyle.Fill
        contentorSala.Controls.Add(Mm)

        legendTituloDaOpcao.Text = "INÍCIO"
    End Sub

    Private Sub VISIBILIDADE()
    End Sub

    Private Sub MUDAR_DE_USUARIO()
        ' Only a Yes answer opens the modal login dialog; after it closes, the workspace is
        ' prepared again for whoever is now logged in.
        If MessageBox.Show("Tem certeza de que deseja cambiar o usuário?", "Confirmação: câmbio de usuário!", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
            Dim BUM As New frmLoginMudarDeUsuario
            BUM.ShowDialog()
            preparar_ambiente_de_trabalho()
        End If
    End Sub

    Private Sub menuInicio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuInicio.Click
        preparar_ambiente_de_trabalho()
    End Sub

    Private Sub VOLTAR()

        ' The form is hidden and removed from the taskbar before the selected menu opens, then
        ' closed once that call returns.
        Me.ShowInTaskbar = False
        Me.Hide()
        ModuloModulos.ABRIR_O_MENU_SELECCIONADO(EU2.USER_NAME)
        Me.Close()
    End Sub

    Private Sub botaoVoltarB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoVoltarB.Click
        Me.VOLTAR()
    End Sub

    Private Sub botaoVoltarA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoVoltarA.Click
        Me.VOLTAR()
    End Sub

    Private Sub botaoMudarDeUsuario2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoMudarDeUsuario2.Click
        Me.MUDAR_DE_USUARIO()
        ' This runs whether the user answered Yes or No. After a Yes, the workspace preparation
        ' therefore runs twice: once inside MUDAR_DE_USUARIO and once here.
        CARREGAMENTO_INICIAL()
    End Sub


    Private Sub subMenuRegisto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles subMenuRegisto.Click
        Dim FRE As New Torvalor.UniversalForms.Frm00SobreRegisto
        ' The registration dialog is given module code "VD" and the company's taxpayer number.
        FRE.rodapeCodigoModuloModulo.Text = "VD"

        FRE.rodapeNifDoCliente.Text = NAVEGANDO.NÓS_SOMOS.Contribuinte

        FRE.rodapeStringDeConexao.Text = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        ' Both connection fields of the dialog receive the same connection string.
        FRE.rodapeStringDasLicencas.Text = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        FRE.ShowDialog()
    End Sub

    Private Sub SobreOAplicativoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SobreOAplicativoToolStripMenuItem.Click
        Dim FRE As New LivroDePontosJalnevanEP.FrmSobre
        FRE.ShowDialog()
    End Sub

    Private Sub IR_PARA_ORCAMENTO()

        contentorSala.Controls.Clear()

        ' Same host-swap pattern as the start page: clear, dock a new panel to fill, then set the
        ' title.
        Dim Mm As New Fz02MenuOrcamento99
        Mm.Dock = DockStyle.Fill
        contentorSala.Controls.Add(Mm)

        legendTituloDaOpcao.Text = "ORÇAMENTOS MENSAIS"
    End Sub

    Private Sub IR_PARA_TESOURARIA()

        contentorSala.Controls.Clear()

        Dim Mm As New Fz02MenuGastos
        Mm.Dock = DockStyle.Fill
        contentorSala.Controls.Add(Mm)

        legendTituloDaOpcao.Text = "TESOURARIA"
    End Sub

    Private Sub IR_PARA_ORDEM_DE_SAQUE()

        contentorSala.Controls.Clear()

        Dim Mm As New Fz02MenuOrdemDeSaque
        Mm.Dock = DockStyle.Fill
        contentorSala.Controls.Add(Mm)

        legendTituloDaOpcao.Text = "ORDENS DE PAGAMENTO"
    End Sub
    Private Sub botaoPainelDeControlo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoPainelDeControlo.Click
        ModuloModulos.ABRIR_PAINEL_DE_CONTROLO()
    End Sub

    Private Sub botaoSairB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoSairB.Click
        ControladorDeCaixa.SAIR_DO_APLICATIVO()
    End Sub

    Private Sub botaoSairA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoSairA.Click
        ControladorDeCaixa.SAIR_DO_APLICATIVO()
    End Sub
    Private Sub menuBotaoProcessarSalarios_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuBotaoProcessarSalarios.Click
        ' This menu item shows the monthly budget panel.
        Me.IR_PARA_ORCAMENTO()
    End Sub

    Private Sub MapaDeCandidatosToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MapaDeCandidatosToolStripMenuItem2.Click
        ' The list screens open modally, so this menu waits until they close.
        Dim frmLista As New FrmCandidatoLista
        frmLista.ShowDialog()
    End Sub

    Private Sub MapaDeFuncionáriosToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MapaDeFuncionáriosToolStripMenuItem2.Click
        Dim frmLista As New FrmFuncionariosLista10
        frmLista.ShowDialog()
    End Sub

    Private Sub botaoOrdemSaque_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoOrdemSaque.Click
        Me.IR_PARA_ORDEM_DE_SAQUE()
    End Sub


    Private Sub ManutençãoDaAplicaçãoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ManutençãoDaAplicaçãoToolStripMenuItem.Click

        ' The programmer panel is entered after the login dialog closes, whatever the dialog's
        ' result.
        Dim DDC As New FrmLoginProgramador23
        DDC.ShowDialog()
        ModuloProgramador.Entrar_no_painel_do_programador()
    End Sub

    Private Sub menuBotaoMenuTesouraria_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuBotaoMenuTesouraria.Click
        Me.IR_PARA_TESOURARIA()
    End Sub

    Private Sub botaoRegistoTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoRegistoTodos.Click

        Dim fr As New frmRelatorioGastosGeraisM1
        ' The general expense report opens with model "Geral".
        fr.rodapeModelo.Text = "Geral"
        fr.ShowDialog()
    End Sub

    Private Sub botaoClientes2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoClientes2.Click
        ' The balance summary opens modally with no parameters set.
        Dim FRC As New FrmSaldosResumo
        FRC.ShowDialog()
    End Sub

    Private Sub IR_PARA_notas_de_cobranca()

        contentorSala.Controls.Clear()

        Dim Mm As New Fz03MenuNotaCobranca
        Mm.Dock = DockStyle.Fill
        contentorSala.Controls.Add(Mm)

        legendTituloDaOpcao.Text = "TESOURARIA/NOTAS DE COBRAÇA"
    End Sub
    Private Sub NotasDeCobrançaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NotasDeCobrançaToolStripMenuItem.Click
        Me.IR_PARA_notas_de_cobranca()
    End Sub

    Private Sub mostrar_informacao_do_turno()
        CONTROLO_DE_CAIXA1()

        ' The turn label is coloured from the user's own register: green when it exists and is
        ' open, red when it exists but is closed, black when it does not exist. The footer is
        ' refreshed first.
        If NAVEGANDO.NÓS_A_MINHA_CAIXA.Existe = True Then

            If NAVEGANDO.NÓS_A_MINHA_CAIXA.EstaAberto = True Then
                legendaInfoTurno.ForeColor = Color.Green
            Else
                legendaInfoTurno.ForeColor = Color.Red
            End If

        Else

            legendaInfoTurno.ForeColor = Color.Black

        End If

    End Sub

    Private Sub VerCaixaDeHojeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VerCaixaDeHojeToolStripMenuItem.Click
        Dim ZZ As New FrmResumoDaCaixaTesourica
        ' Today's cash summary is opened for the shared register, identified by its opening date
        ' and code.
        ZZ.rodapeData.Text = NAVEGANDO.NÓS_A_NOSA_CAIXA.Data_Abertura
        ZZ.rodapeId.Text = NAVEGANDO.NÓS_A_NOSA_CAIXA.Codigo_Caixa
        ZZ.ShowDialog()
    End Sub

    Private Sub ClassesDeGastosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClassesDeGastosToolStripMenuItem.Click
        Dim Hj As New F00MenuClasseGasto
        Hj.ShowDialog()
    End Sub

    Private Sub CategoriasDeGastosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CategoriasDeGastosToolStripMenuItem.Click
        Dim Hj As New F00MenuCategoriaGasto
        Hj.ShowDialog()
    End Sub

    Private Sub IR_PARA_CONTAS_A_RECEBER_RELATORIO()

        ' The shared receivables/payables report is told which report to build through footer
        ' labels: "CORE" for receivables, marked non-proforma and covering all users.
        Dim FRR As New FrtContasReceberAndPagar
        FRR.rodapeNomeRelatorio.Text = "CORE"
        FRR.rodapeEhProforma.Text = "False"
        FRR.rodapeUsername.Text = "Todos"
        FRR.ShowDialog()
    End Sub

    Private Sub IR_PARA_CONTAS_A_PAGAR_RELATORIO()


        ' "COPA" selects payables; rodapeEhProforma is not set here, so it keeps whatever text the
        ' report form gives it.
        Dim FRR As New FrtContasReceberAndPagar
        FRR.rodapeNomeRelatorio.Text = "COPA"
        FRR.rodapeUsername.Text = "Todos"
        FRR.ShowDialog()
    End Sub
    Private Sub ContasÀReceberToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContasÀReceberToolStripMenuItem.Click
        IR_PARA_CONTAS_A_RECEBER_RELATORIO()
    End Sub

    Private Sub ContasÀPagarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContasÀPagarToolStripMenuItem.Click
        IR_PARA_CONTAS_A_PAGAR_RELATORIO()
    End Sub

    Private Sub ReceitasDeVendasToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReceitasDeVendasToolStripMenuItem.Click
        Dim TTT As New FrtVendaAdminVertical
        ' Sales-revenue report of type "03" for all activities and all users, over a window from
        ' one year before today up to today.
        TTT.rodapeTipo.Text = "03"
        TTT.rodapeActividade.Text = "Todas"
        TTT.rodapeInicio.Text = Now.Date.AddYears(-1)
        TTT.rodapeFim.Text = Now.Date.Date
        TTT.rodapeUsername.Text = "Todos"

        TTT.ShowDialog()
    End Sub

    Private Sub MapaDeRecibosEmitidosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MapaDeRecibosEmitidosToolStripMenuItem.Click
        Dim mm As New F02RelatorioMapaDeRecibos
        mm.ShowDialog()
    End Sub

    Private Sub NotasDeCréditoToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NotasDeCréditoToolStripMenuItem1.Click
        ' The count from ContraVenda.QUANTAR_VENDAS_REALIZADAS gates the credit-note map: only a
        ' value above zero opens it, and zero or a negative count shows a warning instead.
        Dim nnCreditos As Integer = ContraVenda.QUANTAR_VENDAS_REALIZADAS()
        If nnCreditos > 0 Then
            Dim mm2 As New F02RelatorioMapaDeNC
            mm2.ShowDialog()
        Else
            Dim mmmmm As String
            mmmmm = String.Concat("Não existem Notas de Crédito para mostrar!")
            MessageBox.Show(mmmmm, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub
End Class
