' Hosts the integrated main menu, where each menu item's Click handler either calls an IR_PARA_
' helper or opens a form itself. A helper either swaps a newly created screen, docked to fill,
' into contentorSala or opens a form with ShowDialog and waits until it closes. contentorSala is
' the state the in-place helpers share: each one clears it and then adds its new screen, so
' afterwards it holds only that screen. Label1 is retitled only by the clients, suppliers and
' treasury helpers; the other paths leave its previous text. On load the form sizes the side
' container, shows the home page, and then enables or disables the side container by the result of
' Torvalor.LicencaControladorACC.APRESENTAR.
Imports System
Imports System.Data.OleDb
Imports System.Threading.Thread
Imports Bunifu
Imports BunifuAnimatorNS



Public Class frmMenuIntegrado

    ''' <summary>
    ''' Shows the system-details screen in the content area; DetalhesDoSistemaToolStripMenuItem
    ''' leads here.
    ''' </summary>
    Private Sub IR_PARA_CONFIGURACAO_DO_SISTEMA()
        Dim objeto As New FzConfigGerais1
        ' With Dock set to Fill, the screen takes the whole of contentorSala and follows its size
        ' when the window is resized.
        objeto.Dock = DockStyle.Fill
        ' Clearing first leaves contentorSala holding only the new screen; without it, earlier
        ' screens would stay in the container alongside the new one.
        contentorSala.Controls.Clear()
        contentorSala.Controls.Add(objeto)
    End Sub
    ''' <summary>
    ''' Unlike the in-place helpers, this leaves contentorSala untouched; ShowDialog returns only
    ''' after F00Empresa1 has been closed.
    ''' </summary>
    Private Sub IR_PARA_UCONFIGURACAO_DA_EMPRESA()
        ' The company's parameters open as the control panel opens them (FrmPainelDeControloM1).
        Dim abrir As New F00Empresa1
        abrir.ShowDialog()
    End Sub
    Private Sub IR_PARA_CONSTANTES()
        ' CToolStripMenuItem reaches the company dialog above, while VendasToolStripMenuItem
        ' reaches this constants screen.
        Dim objeto As New Fz00ConfiguracaoDeConstantes
        objeto.Dock = DockStyle.Fill
        contentorSala.Controls.Clear()
        contentorSala.Controls.Add(objeto)
    End Sub
    Private Sub IR_PARA_estado_dos_usuarios()
        ' SupervisãoToolStripMenuItem leads here; the connectivity screen replaces whatever the
        ' content area held.
        Dim objeto As New Fz00VerEstadoDeConectividade
        objeto.Dock = DockStyle.Fill
        contentorSala.Controls.Clear()
        contentorSala.Controls.Add(objeto)
    End Sub
    Private Sub IR_PARA_ANO_ECONOMICO()
        ' AnosEconómicosToolStripMenuItem leads here.
        Dim objeto As New Fz02MenuAnoEconomico
        objeto.Dock = DockStyle.Fill
        contentorSala.Controls.Clear()
        contentorSala.Controls.Add(objeto)
    End Sub

    '||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||
    '===================================================================================================
    '|||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||
    'PRODUTOS
    '===================================================================================================
    '||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||
    Private Sub IR_PARA_PRODUTOS()

    End Sub
    Private Sub IR_PARA_ESTOQUE()

    End Sub
    Private Sub IR_PARA_PREFERENCIAS()
        ' FzConfigVendas is reached from RelatórioToolStripMenuItem and is shown in place like the
        ' other settings screens.
        Dim objeto As New FzConfigVendas
        objeto.Dock = DockStyle.Fill
        contentorSala.Controls.Clear()
        contentorSala.Controls.Add(objeto)
    End Sub
  
    Private Sub IR_VER_RELATORIO_DE_VENDAS()

    End Sub
    Private Sub IR_PARA_VISUALIZAR_VENDAS()

    End Sub

    '|||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||
    '===================================================================================================
    '|||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||
    'PATRIMÓNIO
    '|||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||
    Private Sub IR_PARA_VISUALIZAR_IMOBILIZADOS()
        ' GerirToolStripMenuItem leads here. This is the one asset path shown inside the content
        ' area; the categories and list paths below open as modal windows.
        Dim frm10 As New fzMenuImobilizados1
        frm10.Dock = DockStyle.Fill
        contentorSala.Controls.Clear()
        contentorSala.Controls.Add(frm10)

    End Sub
    Private Sub IR_PARA_VISUALIZAR_CATEGORIS()
        ' Reached from CategoriasToolStripMenuItem; this window waits until F14CategoriasEJuros
        ' closes.
        Dim frm As New F14CategoriasEJuros
        frm.ShowDialog()
    End Sub
    Private Sub IR_PARA_O_PATRIMONIO()
        ' Reached from RelatóriosToolStripMenuItem, as a modal window.
        Dim frm As New Frm14ListaDeImobilizados
        frm.ShowDialog()
    End Sub

    '|||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||
    '===================================================================================================
    '|||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||
    'RECURSOS HUMANOS
    '|||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||
    Private Sub IR_PARA_CANDIDATOS()
        ' Candidates and employees both open in place and replace the current screen; the HR
        ' category, function, allowance and travel screens below open modally instead.
        Dim Fz01MenuCandidato14 As New Fz01MenuCandidato
        Fz01MenuCandidato14.Dock = DockStyle.Fill
        contentorSala.Controls.Clear()
        contentorSala.Controls.Add(Fz01MenuCandidato14)
    End Sub
    Private Sub IR_PARA_FUNCIONARIOS()
        ' Reached from subMenuFuncionarios.
        Dim frm02 As New FzMenuFuncionarios2
        frm02.Dock = DockStyle.Fill
        contentorSala.Controls.Clear()
        contentorSala.Controls.Add(frm02)
    End Sub
    Private Sub IR_PARA_CATEGORIAR_DE_FUNCIONARIOS()
        ' The HR settings screens open as modal dialogs, as in frmMenuSoRH.
        Dim telaCategoria As New Frm02Categoria04
        telaCategoria.ShowDialog()
    End Sub
    Private Sub IR_PARA_FUNCOES_DE_FUNCIONARIOS()
        Dim telaCategoria As New FrmFuncionarioFuncao
        telaCategoria.ShowDialog()
    End Sub
    Private Sub IR_PARA_SUBSSIDIOS_DE_FUNCIONARIOS()
        Dim telaCategoria As New FrmMenuSubssidios22
        telaCategoria.ShowDialog()
    End Sub
    Private Sub IR_PARA_DESLOCACOES_DE_FUNCIONARIOS()
        Dim telaCategoria As New FrmMenuDeslocacoes22
        telaCategoria.ShowDialog()
    End Sub
    Private Sub IR_PARA_LIVRO_DE_PONTOS()
        ' The attendance book is built new on every call, so nothing from an earlier visit is
        ' carried over by this method.
        Dim LivroP As New Fz01LivroDePontos
        LivroP.Dock = DockStyle.Fill
        contentorSala.Controls.Clear()
        contentorSala.Controls.Add(LivroP)

    End Sub
    Private Sub IR_PARA_FOLHA_DE_SALARIO_modelo_geral()

    End Sub
    Private Sub IR_PARA_TITULO_DE_VENCIMENTO()

    End Sub

    Private Sub IR_PARA_LISTA_DE_FUNCIONARIOS()

    End Sub
    Private Sub IR_PARA_LISTA_DE_CANDIDATOS()

    End Sub

    Private Sub IR_PARA_TABELA_DE_IRT()
        ' The variable's type is inferred from the New expression. The IRT table opens modally
        ' from TabelaDeIRTToolStripMenuItem.
        Dim frmRegoistoDeirt = New FrmRegistoIRT
        frmRegoistoDeirt.ShowDialog()
    End Sub
    Private Sub IR_PARA_PARAMETROS_RG()
        ' These HR settings open in place, reached from subMenuConfiguracoes, while the other HR
        ' settings screens open as dialogs.
        Dim Ftro As New Fz01ConfiguracoesRH
        Ftro.Dock = DockStyle.Fill
        contentorSala.Controls.Clear()
        contentorSala.Controls.Add(Ftro)

    End Sub

    '|||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||
    '===================================================================================================
    '|||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||
    'SEGURANCA
    '|||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||
    'utilizadores
    '|||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||
    Private Sub IR_PARA_USUARIOS()
        Dim Abrir As New Torvalor.UniversalForms.FrmUtilizadores
        ' The connection string reaches the users dialog through the Text of its
        ' rodapeStringDeConexao footer label. It is set before ShowDialog so it is already there
        ' when the dialog loads.
        Abrir.rodapeStringDeConexao.Text = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        Abrir.ShowDialog()
    End Sub

    '||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||
    '===================================================================================================
    '|||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||
    'Vendas
    '||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||
    Private Sub IR_PARA_MENU_VENDAS()
        ' Here the container is cleared before the screen is created. Nothing reads contentorSala
        ' in between, so the result matches the helpers that create the screen first.
        contentorSala.Controls.Clear()
        Dim frm03 As New Fz03MenuVendaAdinheiro
        frm03.Dock = DockStyle.Fill
        contentorSala.Controls.Add(frm03)
    End Sub
    Private Sub IR_PARA_MENU_PRODUTOS()

    End Sub
    Private Sub IR_PARA_MENU_ESTOQUE()

    End Sub
    '|||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||
    '===================================================================================================
    '|||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||
    'DOCUMENTO
    '|||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||
    'Clientes
    '|||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||
    Private Sub IR_PARA_CLIENTES()
        Dim FrmCliente As New Fz02MenuClientes
        FrmCliente.Dock = DockStyle.Fill
        ' Clients and suppliers share the Fz02MenuClientes type, and only this footer text tells
        ' them apart: "Cliente" here and "Fornecedor" in IR_PARA_FORNECEDORES. It is set before
        ' the control is added, so it is in place before the screen is shown.
        FrmCliente.rodapeEntidade.Text = "Cliente"
        contentorSala.Controls.Clear()
        contentorSala.Controls.Add(FrmCliente)
        ' Label1 is retitled only after the new screen has been added; IR_PARA_FORNECEDORES writes
        ' "Fornecedores" the same way.
        Label1.Text = "Clientes"
    End Sub
    Private Sub IR_PARA_FORNECEDORES()
        Dim FrmCliente As New Fz02MenuClientes
        FrmCliente.Dock = DockStyle.Fill
        FrmCliente.rodapeEntidade.Text = "Fornecedor"
        contentorSala.Controls.Clear()
        contentorSala.Controls.Add(FrmCliente)
        Label1.Text = "Fornecedores"
    End Sub
    '|||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||
    '===================================================================================================
    '|||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||
    'Contabilidade
    '|||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||
    Private Sub IR_PARA_PAGINA_INICIAL()
        contentorSala.Controls.Clear()
        ' Load and MenuPaginaInicial both call this, and each call builds a fresh
        ' Fz00PaginaInicialGeral instead of reusing the earlier one.
        Dim frm07 As New Fz00PaginaInicialGeral
        frm07.Dock = DockStyle.Fill
        contentorSala.Controls.Add(frm07)
    End Sub
    Private Sub IR_PARA_TABELA_DE_PRECOS()
        Dim abriFormulario As New Frm02ListaDeProdutos22
        ' The dialog receives this flag as the text "True" in a footer label, not as a Boolean.
        abriFormulario.rodapeHabilitarAvancado.Text = "True"
        abriFormulario.ShowDialog()
    End Sub
    Private Sub IR_PARA_DEMOSTRACAO_SALARIAL()
        Dim frmCalc As New F_Teste_dos_calculos
        ' The employee code is passed as the text "0"; the year and month come from the clock at
        ' the moment the dialog is opened.
        frmCalc.rodapeCodigoFuncionario.Text = "0"
        ' Integer.ToString gives no padding, so month 3 becomes "3", not "03".
        frmCalc.rodapeAno.Text = Now.Year.ToString
        frmCalc.rodapeMes.Text = Now.Month.ToString
        frmCalc.ShowDialog()
    End Sub
    Private Sub IR_PARA_TESOURARIA()
        contentorSala.Controls.Clear()
        ' The treasury screen replaces the current content and is the only path that sets Label1
        ' to "MENU TESOURARIA".
        Dim jj As New Fz02MenuGastos
        jj.Dock = DockStyle.Fill
        contentorSala.Controls.Add(jj)
        Label1.Text = "MENU TESOURARIA"
    End Sub
    Private Sub frmMenuIntegrado_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim licenca As New Torvalor.LicencaControladorACC
        ' botaoMenuAntigo is shown or hidden once, at load, from SIGE_Estamos_em_teste; later
        ' changes to that value do not reach the button.
        botaoMenuAntigo.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        ' The side container takes menuCompleto's width, so the full menu fits in it when the
        ' window first appears.
        contentorEsquerda.Width = menuCompleto.Width

        ' The home page is loaded before the licence check, so contentorSala shows it whatever
        ' APRESENTAR returns.
        IR_PARA_PAGINA_INICIAL()
        ' The comparison ignores case: "formação" and "Formação" both become "FORMAÇÃO" and give
        ' True, and any other text gives False.
        Dim bln As Boolean = UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_EXPOSICAO.ModoDeUsoDoJALNEVAN) = "FORMAÇÃO"
        ' APRESENTAR also receives the legendaRegisto label and the training-mode flag. If it
        ' returns False, the side container is disabled, and WinForms then disables every control
        ' inside it as well.
        contentorEsquerda.Enabled = Torvalor.LicencaControladorACC.APRESENTAR(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, "VD", legendaRegisto, bln, VARIAVEIS_DE_CONEXAO.dalbenia.NsabiYamePrivada)

    End Sub

    Private Sub subMenuGerirUsuários_Click(sender As System.Object, e As System.EventArgs) Handles subMenuGerirUsuários.Click
        IR_PARA_USUARIOS()
    End Sub

    Private Sub subMenuAlterarSenha_Click(sender As System.Object, e As System.EventArgs) Handles subMenuAlterarSenha.Click

    End Sub

    Private Sub subMenuListaNominal_Click(sender As System.Object, e As System.EventArgs) Handles subMenuListaNominal.Click
        ' subMenuListaNominal opens the cash-sale menu screen in the content area.
        IR_PARA_MENU_VENDAS()
    End Sub

    Private Sub subMenuVendaRelatorio_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub subMenuVendaSessao_Click(sender As System.Object, e As System.EventArgs) Handles subMenuVendaSessao.Click
        ' The summary window opens modally, with no change to contentorSala.
        Dim F As New FrmResumoDaCaixaTesourica
        F.ShowDialog()
    End Sub

    Private Sub subMenuClientes_Click(sender As System.Object, e As System.EventArgs) Handles subMenuClientes.Click
        IR_PARA_CLIENTES()
    End Sub

    Private Sub menuFornecedores_Click(sender As System.Object, e As System.EventArgs) Handles menuFornecedores.Click
        IR_PARA_FORNECEDORES()
    End Sub

    Private Sub subMenuCandidatos_Click(sender As System.Object, e As System.EventArgs) Handles subMenuCandidatos.Click
        IR_PARA_CANDIDATOS()
    End Sub

    Private Sub subMenuFuncionarios_Click(sender As System.Object, e As System.EventArgs) Handles subMenuFuncionarios.Click

        IR_PARA_FUNCIONARIOS()
    End Sub

    Private Sub subMenuRHCategorias_Click(sender As System.Object, e As System.EventArgs) Handles subMenuRHCategorias.Click
        IR_PARA_CATEGORIAR_DE_FUNCIONARIOS()
    End Sub

    Private Sub subMenuRhFuncoes_Click(sender As System.Object, e As System.EventArgs) Handles subMenuRhFuncoes.Click
        IR_PARA_FUNCOES_DE_FUNCIONARIOS()
    End Sub

    Private Sub submenuRhHorasExtras_Click(sender As System.Object, e As System.EventArgs) Handles submenuRhHorasExtras.Click

    End Sub

    Private Sub subMenuRhSubssidios_Click(sender As System.Object, e As System.EventArgs) Handles subMenuRhSubssidios.Click
        IR_PARA_SUBSSIDIOS_DE_FUNCIONARIOS()
    End Sub

    Private Sub subMenuRhDeslocacoes_Click(sender As System.Object, e As System.EventArgs) Handles subMenuRhDeslocacoes.Click
        IR_PARA_DESLOCACOES_DE_FUNCIONARIOS()
    End Sub

    Private Sub TabelaDeIRTToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles TabelaDeIRTToolStripMenuItem.Click
        IR_PARA_TABELA_DE_IRT()
    End Sub

    Private Sub subMenuLivroDePontos_Click(sender As System.Object, e As System.EventArgs) Handles subMenuLivroDePontos.Click
        IR_PARA_LIVRO_DE_PONTOS()
    End Sub

    Private Sub subMenuConfiguracoes_Click(sender As System.Object, e As System.EventArgs) Handles subMenuConfiguracoes.Click
        IR_PARA_PARAMETROS_RG()
    End Sub


    Private Sub DeCandidatosToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles DeCandidatosToolStripMenuItem.Click
        IR_PARA_LISTA_DE_CANDIDATOS()
    End Sub

    Private Sub DeFuncionáriosToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles DeFuncionáriosToolStripMenuItem.Click
        IR_PARA_LISTA_DE_FUNCIONARIOS()
    End Sub

    Private Sub GerirToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles GerirToolStripMenuItem.Click
        IR_PARA_VISUALIZAR_IMOBILIZADOS()
    End Sub

    Private Sub CategoriasToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CategoriasToolStripMenuItem.Click
        IR_PARA_VISUALIZAR_CATEGORIS()
    End Sub

    Private Sub RelatóriosToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles RelatóriosToolStripMenuItem.Click
        IR_PARA_O_PATRIMONIO()
    End Sub

    Private Sub Button15_Click(sender As System.Object, e As System.EventArgs)
        IR_PARA_VISUALIZAR_VENDAS()
    End Sub


    Private Sub subMenuCopiaDeSeguranca_Click(sender As System.Object, e As System.EventArgs) Handles subMenuCopiaDeSeguranca.Click
        ' The backup window is modal, so this form stays blocked until it is closed.
        Dim BI As New FgCopiaDeSeguranca
        BI.ShowDialog()
    End Sub

    Private Sub CToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CToolStripMenuItem.Click
        IR_PARA_UCONFIGURACAO_DA_EMPRESA()
    End Sub

    Private Sub VendasToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles VendasToolStripMenuItem.Click
        IR_PARA_CONSTANTES()
    End Sub

    Private Sub SupervisãoToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SupervisãoToolStripMenuItem.Click
        IR_PARA_estado_dos_usuarios()
    End Sub

    Private Sub DetalhesDoSistemaToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles DetalhesDoSistemaToolStripMenuItem.Click
        IR_PARA_CONFIGURACAO_DO_SISTEMA()
    End Sub

    Private Sub AnosEconómicosToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AnosEconómicosToolStripMenuItem.Click
        IR_PARA_ANO_ECONOMICO()
    End Sub


    Private Sub MenuPaginaInicial_Click(sender As System.Object, e As System.EventArgs) Handles MenuPaginaInicial.Click
        IR_PARA_PAGINA_INICIAL()
    End Sub

    Private Sub menuContabilidadeGeral_Click(sender As System.Object, e As System.EventArgs)
        Dim F00MenuCtblGERAL_Frm As New frmMenuSoCtblGeral
        F00MenuCtblGERAL_Frm.ShowDialog()
    End Sub

    Private Sub DemostraçãoDoCálculoSalarialToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles DemostraçãoDoCálculoSalarialToolStripMenuItem.Click
        IR_PARA_DEMOSTRACAO_SALARIAL()
    End Sub

    Private Sub PadrãoToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles PadrãoToolStripMenuItem.Click
        IR_PARA_FOLHA_DE_SALARIO_modelo_geral()
    End Sub

    Private Sub TítuloDeVencimentoToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles TítuloDeVencimentoToolStripMenuItem1.Click
        IR_PARA_TITULO_DE_VENCIMENTO()
    End Sub

    Private Sub TabelaDePreçosToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles TabelaDePreçosToolStripMenuItem.Click
        IR_PARA_TABELA_DE_PRECOS()
    End Sub

    Private Sub EstoquesToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles EstoquesToolStripMenuItem.Click
        IR_PARA_MENU_ESTOQUE()
    End Sub

    Private Sub RelatórioToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles RelatórioToolStripMenuItem.Click
        IR_PARA_PREFERENCIAS()
    End Sub

    Private Sub RelatórioToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles RelatórioToolStripMenuItem1.Click

    End Sub

    Private Sub subMenuContabilidadeGeral_Click(sender As System.Object, e As System.EventArgs) Handles subMenuContabilidadeGeral.Click
        ' General accounting opens as its own modal menu, not inside contentorSala.
        Dim FrmContabil As New frmMenuSoCtblGeral
        FrmContabil.ShowDialog()
    End Sub

    Private Sub subMenuContabilidadeAnalitica_Click(sender As System.Object, e As System.EventArgs) Handles subMenuContabilidadeAnalitica.Click
        ' Analytic accounting also opens as a modal menu, like general accounting.
        Dim formaCtaAnalit As New frmMenuSoConAnalit
        formaCtaAnalit.ShowDialog()
    End Sub
   
    Private Sub TesourariaToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles TesourariaToolStripMenuItem.Click

        IR_PARA_TESOURARIA()
    End Sub

    Private Sub botaoSair_Click(sender As System.Object, e As System.EventArgs) Handles botaoSair.Click
        ' The exit is left entirely to ControladorDeCaixa.SAIR_DO_APLICATIVO; this form closes or
        ' saves nothing itself first.
        ControladorDeCaixa.SAIR_DO_APLICATIVO()
    End Sub

    Private Sub botaoTerminarSessao_Click(sender As System.Object, e As System.EventArgs) Handles botaoTerminarSessao.Click
        ' Any answer other than Yes returns without changing anything.
        If System.Windows.Forms.MessageBox.Show("Tem certeza de que deseja Terminar a sessão?", "Confirmação de reinício!", _
                                                System.Windows.Forms.MessageBoxButtons.YesNo, _
                                                System.Windows.Forms.MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

            Dim terminar_sessão As Boolean = True
            ' Application.Restart closes this window and the other open forms, then starts a new
            ' instance. Ending the session and restarting both run this same call.
            ' Under Mono, Application.Restart ends only the innermost ShowDialog loop: End ends this process.
            Application.Restart()
            End

        End If
    End Sub

    Private Sub botaoReiniciar_Click(sender As System.Object, e As System.EventArgs) Handles botaoReiniciar.Click

        ' As with ending the session, only a Yes answer reaches the restart.
        If System.Windows.Forms.MessageBox.Show("Tem certeza de que deseja reiniciar o aplicativo?", "Confirmação de reinício!", _
                                                System.Windows.Forms.MessageBoxButtons.YesNo, _
                                                System.Windows.Forms.MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

            Dim reiniciar As Boolean = True
            ' Same call as ending the session. The whole application starts again from the
            ' beginning.
            ' Under Mono, Application.Restart ends only the innermost ShowDialog loop: End ends this process.
            Application.Restart()
            End

        End If
    End Sub

    Private Sub visualizadorTitulo_Click(sender As System.Object, e As System.EventArgs) Handles visualizadorTitulo.Click
        ' Each click flips Panel5, and the menu item's check mark is set to match, so it is
        ' checked exactly when the panel is visible.
        If Panel5.Visible Then
            Panel5.Visible = False
            visualizadorTitulo.Checked = False
        Else
            Panel5.Visible = True
            visualizadorTitulo.Checked = True
        End If
    End Sub

    Private Sub visualizadorMenuLateral_Click(sender As System.Object, e As System.EventArgs) Handles visualizadorMenuLateral.Click
        ' Hiding and showing the side container changes only Visible. A container disabled by the
        ' licence check at load stays disabled when shown again.
        If contentorEsquerda.Visible Then
            contentorEsquerda.Visible = False
            visualizadorMenuLateral.Checked = False
        Else
            contentorEsquerda.Visible = True
            visualizadorMenuLateral.Checked = True
        End If
    End Sub

    Private Sub subMenuCalculadoraDeIVA_Click(sender As System.Object, e As System.EventArgs) Handles subMenuCalculadoraDeIVA.Click
        ' The indirect VAT calculator is modal and does not touch the content area.
        Dim CalculadoraIVAIndireto As New FrmCalculadorIvaIndirecto
        CalculadoraIVAIndireto.ShowDialog()
    End Sub

    Private Sub PainelDoProgramadorToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles PainelDoProgramadorToolStripMenuItem.Click
        Dim frmProg As New FrmLoginProgramador23
        ' ShowDialog's result is not read here, so the next line runs once the login window has
        ' closed, however it was closed.
        frmProg.ShowDialog()
        ModuloProgramador.Entrar_no_painel_do_programador()
    End Sub
End Class
