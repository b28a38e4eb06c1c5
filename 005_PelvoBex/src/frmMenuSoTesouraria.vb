' A main menu window for treasury work. On load it reads the shared cash-register state held in
' NÓS_A_NOSA_CAIXA and NÓS_A_MINHA_CAIXA into footer labels and colours, makes sure a journal
' exists for today and shows a start page. Most menu handlers either swap the single page docked
' in contentorSala for a new user control or open a modal dialog, sometimes passing values through
' its footer labels. Handlers that can change the register or shift state read it back into the
' labels afterwards. Leaving through VOLTAR hides this window, opens the menu chosen for the
' current user and then closes this one.
Imports Lanrobex
Imports Torvalor.UniversalForms
Imports PelvoBex.NAVEGANDO
Imports PelvoBex.ControladorDeCaixa

Public Class frmMenuSoTesouraria
    ''' <summary>
    ''' Built once from the shared connection string. It is used only by
    ''' preparar_ambiente_de_trabalho, to check for today's journal and create it if needed.
    ''' </summary>
    Private dd As New Diario(dalbenia.String_de_Conexao)
#Region "CARREGAMENTO INICIAL"

    ''' <summary>
    ''' Runs on Load and again after a user change. The steps run in this order: company settings
    ''' and invoice notifications, the register labels, the workspace (today's journal and the start
    ''' page), then the shift colour. The last step calls CONTROLO_DE_CAIXA1 again, so the labels
    ''' are filled twice per load.
    ''' </summary>
    Private Sub carregamento_inicial()
        ' rodape4 is shown only while the test flag is set.
        rodape4.Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        CONTROLAR_CONFIGURACAO_DA_EMPRESA()
        CONTROLA_NOTIFICACOES_DE_FACTURAS()
        CONTROLO_DE_CAIXA1()
        preparar_ambiente_de_trabalho()
        mostrar_informacao_do_turno()
    End Sub
    Private Sub frmMenuSoTesouraria_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        carregamento_inicial()
    End Sub

#End Region
#Region "CONTROLO DA GESTÃO DE VISIBILIDADE"
    Private Sub CONTROLO_DE_VISIBILIDADE()




    End Sub

#End Region
    Private Sub preparar_ambiente_de_trabalho()


        CONTROLO_DE_VISIBILIDADE()
        ' Date.Now.Date is already midnight, so the extra .Date() calls leave the value unchanged.
        Dim hoje As Boolean = dd.EXISTE_UM_E_UM_SO_DIARIO_PARA_HOHE1(Date.Now.Date().Date)
        If Not hoje Then
            ' Only runs when the check fails. The new journal is dated today, flagged True and
            ' tagged with the logged-in USER_NAME.
            dd.ADICIONAR_DIARIO_INCLUIR_CAIXA_GERAL(Date.Now.Date, True, USER_NAME)
        End If
        ' Runs on every preparation, so the left container is re-fitted to the full menu width
        ' each time the start page is shown.
        contentorEsquerda.Width = menuCompleto.Width
        IR_PARA_PAGINA_INICIAL()
    End Sub
#Region "GERENCIAMENTO DE PAINEIS"
    ''' <summary>
    ''' Unlike the other pages, this one empties the container through LIMPAR_CONTENTOR. The other
    ''' navigations call Controls.Clear, which removes the previous page without disposing it.
    ''' </summary>
    Private Sub IR_PARA_PAGINA_INICIAL()

        LIMPAR_CONTENTOR(contentorSala)
        Dim sala As New Fz00PaginaInicialGeral
        sala.Dock = DockStyle.Fill
        contentorSala.Controls.Add(sala)
    End Sub
    ''' <summary>
    ''' The parameter has no declared type. The same clients page serves both "Cliente" and
    ''' "Fornecedor", and the only difference is the text written into its rodapeEntidade label.
    ''' </summary>
    Private Sub IR_PARA_CLIENTES_OU_FORNECEDORES(ByVal Entidade50)
        Dim sala As New Fz02MenuClientes
        sala.Dock = DockStyle.Fill
        ' Set before the control is added to the container, so the value is already present when
        ' the page is first shown.
        sala.rodapeEntidade.Text = Entidade50
        contentorSala.Controls.Clear()
        contentorSala.Controls.Add(sala)
    End Sub

    Private Sub IR_PARA_USUARIOS()
        Dim Abrir As New Torvalor.UniversalForms.FrmUtilizadores
        ' The users dialog receives the connection string only through this label, and it must be
        ' set before ShowDialog.
        Abrir.rodapeStringDeConexao.Text = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        Abrir.ShowDialog()
    End Sub
    Private Sub IR_PARA_FUNCIONARIOS()
        Dim sala As New FzMenuFuncionarios2
        sala.Dock = DockStyle.Fill
        contentorSala.Controls.Clear()
        contentorSala.Controls.Add(sala)

    End Sub
    Private Sub IR_PARA_TESOURARIA()
        contentorSala.Controls.Clear()
        Dim sala As New Fz02MenuGastos
        sala.Dock = DockStyle.Fill
        contentorSala.Controls.Add(sala)
    End Sub
    ''' <summary>
    ''' Shows the same page as IR_PARA_DIVIDAS_A_FORNECEDORES. Both the submenu and the button lead
    ''' here.
    ''' </summary>
    Private Sub IR_PARA_CONTAS_A_PAGAR()
        contentorSala.Controls.Clear()
        Dim Sala As New Fz02FornecedoresKilapieiros
        Sala.Dock = DockStyle.Fill
        contentorSala.Controls.Add(Sala)
    End Sub
    Private Sub IR_PARA_CONTAS_A_RECEBER()
        contentorSala.Controls.Clear()
        Dim sala As New Fz02MenuClientesKilapieiros
        sala.Dock = DockStyle.Fill
        contentorSala.Controls.Add(sala)
    End Sub

    Private Sub IR_PARA_CONTAS_A_PAGAR_RELATORIO()
        Dim tela As New FrtContasReceberAndPagar
        tela.rodapeNomeRelatorio.Text = "COPA"
        tela.rodapeUsername.Text = "Todos"
        tela.ShowDialog()


    End Sub
    Private Sub IR_PARA_CONTAS_A_RECEBER_RELATORIO()
        Dim tela As New FrtContasReceberAndPagar
        tela.rodapeNomeRelatorio.Text = "CORE"
        ' Only the receivables report sets the proforma label. The payables report leaves it at
        ' its default.
        tela.rodapeEhProforma.Text = "False"
        tela.rodapeUsername.Text = "Todos"
        tela.ShowDialog()
    End Sub

    Private Sub IR_PARA_ORCAMENTO()
        contentorSala.Controls.Clear()
        Dim tela As New Fz02MenuPreGastos
        tela.Dock = DockStyle.Fill
        contentorSala.Controls.Add(tela)

    End Sub

    ''' <summary>
    ''' If the user answers Yes, the login dialog runs and then the workspace is prepared again, so
    ''' today's journal is checked under the possibly new USER_NAME. If the user answers No, nothing
    ''' happens here.
    ''' </summary>
    Private Sub MUDAR_DE_USUARIO()


        If MessageBox.Show("Tem certeza de que deseja cambiar o usuário?", "Confirmação: câmbio de usuário!", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Dim usr As New frmLoginMudarDeUsuario
            usr.ShowDialog()
            preparar_ambiente_de_trabalho()
        End If
    End Sub

#End Region


#Region "DIAGRAMAÇÃO PRINCIPAL"
    ''' <summary>
    ''' Acts as a "home" action. It re-checks today's journal, which matters if the window stays
    ''' open past midnight, and reloads the start page.
    ''' </summary>
    Private Sub menuServicos_Click(ByVal sender As Object, ByVal e As EventArgs) Handles menuServicos.Click
        preparar_ambiente_de_trabalho()

    End Sub


    Private Sub menuTesouraria_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuTesouraria.Click
        IR_PARA_TESOURARIA()
    End Sub
#End Region
#Region "BOTÕES DA CAIXA E TURNO"
    ''' <summary>
    ''' Copies the shared register state into labels. Non-string values such as Boolean flags are
    ''' converted by the Text assignment, for example True becomes "True".
    ''' </summary>
    Private Sub CONTROLO_DE_CAIXA1()
        'CAIXA GERAL
        rodapeCodigoCaixa.Text = NÓS_A_NOSA_CAIXA.Codigo_Caixa
        rodapeDataDeHoje.Text = NÓS_A_NOSA_CAIXA.Data_Abertura
        rodapeEstadoDaCaixa.Text = NÓS_A_NOSA_CAIXA.EstadoEmPortugues
        rodapeEstadoDaCaixaIngles.Text = NÓS_A_NOSA_CAIXA.EstadoBooleano
        rodapeNossaCaixaExiste.Text = NÓS_A_NOSA_CAIXA.Existe
        'CAIXA DE SEU TURNO
        rodapeIdMinhaCaixa.Text = NÓS_A_MINHA_CAIXA.Codigo_Caixa
        rodpeEstadoMinhaCaixa.Text = NÓS_A_MINHA_CAIXA.EstaAberto
        rodapeDataMinhaCaixa.Text = NÓS_A_MINHA_CAIXA.Data_Registo
        rodapeMinhaCaixaExiste.Text = NÓS_A_MINHA_CAIXA.Existe
        ' Blue means the general register's boolean state is True, and green covers every other
        ' case.
        If NÓS_A_NOSA_CAIXA.EstadoBooleano Then
            menuTesouraria.ForeColor = Color.Blue
        Else
            menuTesouraria.ForeColor = Color.Green
        End If

    End Sub
#End Region
#Region "BOTOES DA APLICAÇÃO"
    Private Sub botaoSair_Click(sender As Object, e As EventArgs) Handles botaoSair.Click
        SAIR_DO_APLICATIVO()
    End Sub

    Private Sub botaoMudarDeUsuario2_Click(sender As Object, e As EventArgs) Handles botaoMudarDeUsuario2.Click
        ' carregamento_inicial runs whatever the user answered. After a Yes, the workspace is
        ' therefore prepared twice: once inside MUDAR_DE_USUARIO and once here.
        MUDAR_DE_USUARIO()
        carregamento_inicial()
    End Sub

    Private Sub botaoReiniciar2_Click(sender As Object, e As EventArgs) Handles botaoReiniciar2.Click
        VOLTAR()
    End Sub

    Private Sub itemContasAReceber_Click(sender As Object, e As EventArgs) Handles itemContasAReceber.Click
        IR_PARA_CONTAS_A_RECEBER_RELATORIO()
    End Sub

    Private Sub itemContasAPagar_Click(sender As Object, e As EventArgs) Handles itemContasAPagar.Click
        IR_PARA_CONTAS_A_PAGAR_RELATORIO()
    End Sub
#End Region
#Region "SOBRE O PROGRAMADOR E REGISTO"
    Private Sub subMenuRegisto_Click(sender As Object, e As EventArgs) Handles subMenuRegisto.Click
        Dim s As New Frm00SobreRegisto
        ' "TS" is the module code, and the same code is passed when a shift is opened in
        ' ABRIR_UM_TURNO. Both connection-string labels receive the same string.
        s.rodapeCodigoModuloModulo.Text = "TS"
        s.rodapeNifDoCliente.Text = NÓS_SOMOS.Contribuinte
        s.rodapeStringDeConexao.Text = dalbenia.String_de_Conexao
        s.rodapeStringDasLicencas.Text = dalbenia.String_de_Conexao
        s.ShowDialog()
    End Sub

    Private Sub SobreOAplicativoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SobreOAplicativoToolStripMenuItem.Click
        Dim s As New LivroDePontosJalnevanEP.FrmSobre
        s.ShowDialog()
    End Sub

#End Region
#Region "USUÁRIO E SEGURANÇA"


    ''' <summary>
    ''' Replaces the current page with the receipts page, in the same way as the other container
    ''' navigations.
    ''' </summary>
    Private Sub itenPgmtoRecebido_Click(sender As Object, e As EventArgs) Handles itenPgmtoRecebido.Click
        contentorSala.Controls.Clear()
        Dim s As New Fz03MenuRecibosProC
        s.Dock = DockStyle.Fill
        contentorSala.Controls.Add(s)

    End Sub

    Private Sub itemPgmtoEfectuado_Click(sender As Object, e As EventArgs) Handles itemPgmtoEfectuado.Click
        MessageBox.Show("Nenhum pagamento de dívida concebida foi emitido.")
    End Sub

    Private Sub subItemContasaReceber_Click(sender As Object, e As EventArgs) Handles subItemContasaReceber.Click
        IR_PARA_CONTAS_A_RECEBER()
    End Sub

    Private Sub subItemContasaPagar_Click(sender As Object, e As EventArgs) Handles subItemContasaPagar.Click
        IR_PARA_CONTAS_A_PAGAR()
    End Sub

    Private Sub itemUitilizadores1_Click(sender As Object, e As EventArgs) Handles itemUitilizadores1.Click
        IR_PARA_USUARIOS()
    End Sub
    Private Sub itemReciclagem1_Click(sender As Object, e As EventArgs) Handles itemReciclagem1.Click

        Dim ficha As New frmReciclagem2
        ficha.ShowInTaskbar = False
        ficha.ShowDialog()

    End Sub

    Private Sub itemMudaSenha1_Click(sender As Object, e As EventArgs) Handles itemMudaSenha1.Click

    End Sub

    Private Sub itemBackUp_Click(sender As Object, e As EventArgs) Handles itemBackUp.Click
        Dim bc As New FgCopiaDeSeguranca
        bc.ShowDialog()
    End Sub

#End Region
#Region "PARAMETROS DE VENDAS e EMPRESA"

    Private Sub itemDefinicoesGerais_Click(sender As Object, e As EventArgs) Handles itemDefinicoesGerais.Click
        IR_PARA_EMPRESA()
    End Sub

    Private Sub IR_PARA_EMPRESA()
        ' The company's parameters open as the control panel opens them (FrmPainelDeControloM1).
        Dim abrir As New F00Empresa1
        abrir.ShowDialog()
    End Sub

    Private Sub IR_PARA_DEFINICOES_DE_TESOURARIA()
        Dim sala As New FzConfigTesouraria
        sala.Dock = DockStyle.Fill
        contentorSala.Controls.Clear()
        contentorSala.Controls.Add(sala)
    End Sub
    Private Sub itemDefinicoesDeVendas_Click(sender As Object, e As EventArgs) Handles itemDefinicoesDeVendas.Click
        IR_PARA_DEFINICOES_DE_TESOURARIA()
    End Sub

#End Region
#Region "SUPORTES TÉCNICOS"
#End Region
#Region "MEUS DOCUMENTOS"
    Private Sub subMenuCalculadoraDeIVA_Click(sender As Object, e As EventArgs) Handles subMenuCalculadoraDeIVA.Click
        Dim ficha As New FrmCalculadorIvaIndirecto
        ficha.ShowDialog()
    End Sub
#End Region
#Region "ANÁLISE DE LUCROS E SAFTS"
    ''' <summary>
    ''' Opens as a modal window kept off the taskbar, like the recycle dialog.
    ''' </summary>
    Private Sub itemContabilidadeLUCRO_Click(sender As Object, e As EventArgs) Handles itemContabilidadeLUCRO.Click
        Dim ficha As New frmLucroDeVendas
        ficha.ShowInTaskbar = False
        ficha.ShowDialog()
    End Sub


    Private Sub itemSaft2_Click(sender As Object, e As EventArgs) Handles itemSaft2.Click
        contentorSala.Controls.Clear()
        Dim s As New Fz02MenuSaft
        s.Dock = DockStyle.Fill
        contentorSala.Controls.Add(s)
    End Sub

    Private Sub itemDiario_Click(sender As Object, e As EventArgs) Handles itemDiario.Click
        Dim tela As New frmRelatorioGastosDia
        ' rodapeModelo tells the expenses report which view to use: "Dia" here and "Geral" for the
        ' general report.
        tela.rodapeModelo.Text = "Dia"
        tela.ShowDialog()
    End Sub

    Private Sub itemMensal_Click(sender As Object, e As EventArgs) Handles itemMensal.Click
        Dim tela As New frmRelatorioGastosDiaMes
        tela.rodapeUsername.Text = "Todos"
        tela.ShowDialog()
    End Sub

#End Region


    ''' <summary>
    ''' Opens the same daily balance window as botaoQuantoRecebi.
    ''' </summary>
    Private Sub opcaoAbrirCaixa_Click(sender As Object, e As EventArgs) Handles opcaoAbrirCaixa.Click

        Dim ficha As New FrmMeuSaldoDiario
        ficha.ShowDialog()
    End Sub

    Private Sub opcaoFecharCaixa_Click(sender As Object, e As EventArgs) Handles opcaoFecharCaixa.Click
        Dim painel As New frmVendasNaoLancadasNaTeso
        ' The pending-sales panel receives the general register's opening date, the same value
        ' shown in rodapeDataDeHoje.
        painel.rodapeDataCaixa.Text = NÓS_A_NOSA_CAIXA.Data_Abertura
        painel.ShowDialog()
    End Sub

    Private Sub itemReabrirCaixa_Click(sender As Object, e As EventArgs) Handles itemReabrirCaixa.Click
        Dim controladorCaixa As New Caixa(dalbenia.String_de_Conexao)
        ' Reopens the register for today's date only. The labels and menu colour are then read
        ' back from the shared register state.
        controladorCaixa.REABRIR_A_CAIXA(Date.Now.Date)
        CONTROLO_DE_CAIXA1()
    End Sub
    'CONTROLO DE CAIXA


    Private Sub itemCliente1_Click(sender As Object, e As EventArgs) Handles itemCliente1.Click
        IR_PARA_CLIENTES_OU_FORNECEDORES("Cliente")
    End Sub

    Private Sub itemFornecedor1_Click(sender As Object, e As EventArgs) Handles itemFornecedor1.Click

        IR_PARA_CLIENTES_OU_FORNECEDORES("Fornecedor")
    End Sub

    ''' <summary>
    ''' Same page as IR_PARA_CONTAS_A_PAGAR, reached here from botaoDividasaFornecedores.
    ''' </summary>
    Private Sub IR_PARA_DIVIDAS_A_FORNECEDORES()

        contentorSala.Controls.Clear()
        Dim sala As New Fz02FornecedoresKilapieiros
        sala.Dock = DockStyle.Fill
        contentorSala.Controls.Add(sala)
    End Sub
    Private Sub botaoDividasaFornecedores_Click(sender As Object, e As EventArgs) Handles botaoDividasaFornecedores.Click
        IR_PARA_DIVIDAS_A_FORNECEDORES()
    End Sub

    Private Sub GeralToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GeralToolStripMenuItem.Click
        Dim sala As New frmRelatorioGastosGeraisM1
        sala.rodapeModelo.Text = "Geral"
        sala.ShowDialog()
    End Sub


    Private Sub botaoOrcamento_Click(sender As Object, e As EventArgs) Handles botaoOrcamento.Click
        IR_PARA_ORCAMENTO()
    End Sub

    Private Sub subItemOrcamentoMensal_Click(sender As Object, e As EventArgs) Handles subItemOrcamentoMensal.Click
        Dim tela As New FrmPreGastoRelatorio
        tela.ShowDialog()
    End Sub

    Private Sub PainelDeControloToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PainelDeControloToolStripMenuItem.Click
        ABRIR_PAINEL_DE_CONTROLO()
    End Sub

    Private Sub MudarDeSenhaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MudarDeSenhaToolStripMenuItem.Click

    End Sub
    ''' <summary>
    ''' The window is taken off the taskbar and hidden before the selected menu opens, so only the
    ''' new menu is visible. It is closed only after ABRIR_O_MENU_SELECCIONADO returns.
    ''' </summary>
    Private Sub VOLTAR()

        Me.ShowInTaskbar = False
        Me.Hide()
        ABRIR_O_MENU_SELECCIONADO(USER_NAME)
        Me.Close()
    End Sub
    Private Sub botaoVoltar1_Click(sender As Object, e As EventArgs) Handles botaoVoltar1.Click
        VOLTAR()
    End Sub



    Private Sub botaoENtradaSaidaManual_Click(sender As Object, e As EventArgs) Handles botaoENtradaSaidaManual.Click
        Dim tela As New frmRelatorioGastosGeraisM1TESTEjjjj
        tela.ShowDialog()
    End Sub

    Private Sub ManutençãoDaAplicaçãoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ManutençãoDaAplicaçãoToolStripMenuItem.Click
        ' Entrar_no_painel_do_programador runs once this dialog closes. The dialog's result is not
        ' read here.
        Dim tela As New FrmLoginProgramador23
        tela.ShowDialog()
        Entrar_no_painel_do_programador()

    End Sub

    Private Sub FecharCaixaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FecharCaixaToolStripMenuItem.Click
        ' Closing is delegated entirely to ModuloCAIXA for today's register.
        ModuloCAIXA.IR_FECHAR_A_CAIXA_DE_HOJE()
    End Sub
#Region "ENTRADA DE NOTA DE CREDITO"
    Private Sub IR_PARA_notas_de_cobranca()
        contentorSala.Controls.Clear()
        Dim s As New Fz03MenuNotaCobranca
        s.Dock = DockStyle.Fill
        contentorSala.Controls.Add(s)
    End Sub
    Private Sub NOTASDECOBRANÇAToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NOTASDECOBRANÇAToolStripMenuItem.Click
        IR_PARA_notas_de_cobranca()
    End Sub

#End Region
#Region "CONTROLO DE TURNO"
    ''' <summary>
    ''' Refreshes the labels first, then colours the shift legend from them. Green means a shift
    ''' register exists and is open, red means it exists but is closed, and black means there is
    ''' none.
    ''' </summary>
    Private Sub mostrar_informacao_do_turno()
        CONTROLO_DE_CAIXA1()
        If NÓS_A_MINHA_CAIXA.Existe Then
            If NÓS_A_MINHA_CAIXA.EstaAberto Then
                legendaInfoTurno.ForeColor = Color.Green
            Else
                legendaInfoTurno.ForeColor = Color.Red
            End If
        Else
            legendaInfoTurno.ForeColor = Color.Black
        End If

    End Sub

    ''' <summary>
    ''' A shift can be opened only when no shift register exists yet. It is opened for USER_NAME
    ''' with False and module code "TS", then the legend is refreshed. If a register exists, a
    ''' warning is shown and nothing changes.
    ''' </summary>
    Private Sub ABRIR_UM_TURNO()
        If NÓS_A_MINHA_CAIXA.Existe = False Then
            ABRIR_NOVO_TURNO_AGORA(USER_NAME, False, "TS")
            mostrar_informacao_do_turno()
        Else
            Dim mensagem As String = "Não pode abrir novamente a caixa!" & vbNewLine & "Porque já foi aberta."
            MessageBox.Show(mensagem, "ANGOGESTÃO/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If

    End Sub
    Private Sub AbrirTurnoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AbrirTurnoToolStripMenuItem.Click
        ABRIR_UM_TURNO()

    End Sub
#End Region


    Private Sub GerirClassesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GerirClassesToolStripMenuItem.Click
        Dim tela As New F00MenuClasseGasto
        tela.ShowDialog()
    End Sub

    Private Sub GerirRubricasToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GerirRubricasToolStripMenuItem.Click
        Dim tela As New F00MenuCategoriaGasto
        tela.ShowDialog()
    End Sub

    ''' <summary>
    ''' Same daily balance window as opcaoAbrirCaixa.
    ''' </summary>
    Private Sub botaoQuantoRecebi_Click(sender As Object, e As EventArgs) Handles botaoQuantoRecebi.Click
        Dim ficha As New FrmMeuSaldoDiario
        ficha.ShowDialog()
    End Sub
End Class
