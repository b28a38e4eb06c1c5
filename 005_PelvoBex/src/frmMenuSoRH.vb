' Runs the human-resources main menu. On load it makes sure a journal exists for today, checks the
' licence for module "RH" to decide whether the left-hand menu can be used, shows the home page
' and highlights Início. The navigation buttons share one pattern: SELECCIONAR paints all six
' buttons back to normal colours, the clicked button gets the inverted colours, and an IR_PARA_
' routine replaces whatever fills contentorSala with a new page docked to fill it. Menu items and
' secondary buttons open modal dialogs instead, and several of them fill footer text boxes with
' the connection string, the user or the current date before ShowDialog.
Imports Lanrobex
Imports Torvalor
Public Class frmMenuSoRH

    ''' <summary>
    ''' Built with the shared connection string when the form is constructed;
    ''' preparar_ambiente_de_trabalho uses it to look up today's journal and, if needed, add one.
    ''' </summary>
    Private dd As New Lanrobex.Diario(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Private rrr As New Lanrobex.CategoriaDeslocacao(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    ''' <summary>
    ''' Normal buttons show black text on white and the selected one swaps to white on black. Every
    ''' navigation handler reads these four fields, so changing them restyles all the buttons at
    ''' once.
    ''' </summary>
    Private CorDoTextoNormal80 As Color = Color.Black
    Private CorDoFundoNormal80 As Color = Color.White
    Private CorDoTextoSeleccionado80 As Color = Color.White
    Private CorDoFundoSeleccionado80 As Color = Color.Black


    ''' <summary>
    ''' Runs on load and again after a change of user, so every step here must tolerate being
    ''' repeated. The journal check adds nothing once today's journal exists, and the licence state
    ''' and title are recomputed for the current EU2 user.
    ''' </summary>
    Private Sub CARREGAMENTO_INICIAL()

        ' The footer label rodape4 is visible only while the test flag is set.
        rodape4.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste

        Call preparar_ambiente_de_trabalho()

        Call VISIBILIDADE()

        Dim LCACC1 As New LicencaControladorACC
        ' The licence check for module code "RH" writes its status into legendaRegisto, and its
        ' result decides whether contentorEsquerda can be clicked. The fourth argument is True
        ' only when the usage mode, upper-cased, equals "FORMAÇÃO", so "formação" matches too.
        contentorEsquerda.Enabled = LCACC1.APRESENTAR(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, "RH", legendaRegisto, UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_EXPOSICAO.ModoDeUsoDoJALNEVAN) = "FORMAÇÃO", VARIAVEIS_DE_CONEXAO.dalbenia.NsabiYamePrivada)

        Dim PafuPrefere As New Lanrobex.ProcuradorDePreferencias(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        ' Shows the Boolean preference in the footer as its text form, True or False.
        Me.rodapeEpEstaConfigurada.Text = PafuPrefere.BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("GERAL_EmpresaJaFoiConfigurada").ToString
        ' The title is rebuilt from EU2 on every call, so after a change of user it shows the new
        ' full name.
        Me.Text = ("ANGOGESTÃO PRO (RECURSOS HUMANOS) Versão " & NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Versao_do_APP & "          " & "Utilizador: Sr. " & EU2.NOME_COMPLETO)
    End Sub
    ''' <summary>
    ''' Resets all six navigation buttons to the normal colours. Each caller passes 1 and then
    ''' paints only its own button with the selected colours, so at most one button looks selected.
    ''' </summary>
    Private Sub SELECCIONAR(ByVal Posicao_do_Botao50 As String)
        menuInicio.ForeColor = CorDoTextoNormal80
        menuInicio.BackColor = CorDoFundoNormal80
        botaoCandidatos.ForeColor = CorDoTextoNormal80
        botaoCandidatos.BackColor = CorDoFundoNormal80
        botaoFuncionarios.ForeColor = CorDoTextoNormal80
        botaoFuncionarios.BackColor = CorDoFundoNormal80
        botaoLivroDePontos.ForeColor = CorDoTextoNormal80
        botaoLivroDePontos.BackColor = CorDoFundoNormal80
        menuBotaoProcessarSalarios.ForeColor = CorDoTextoNormal80
        menuBotaoProcessarSalarios.BackColor = CorDoFundoNormal80
        menuDocumentos2.ForeColor = CorDoTextoNormal80
        menuDocumentos2.BackColor = CorDoFundoNormal80
    End Sub
    ''' <summary>
    ''' Order matters: CARREGAMENTO_INICIAL prepares the workspace and the licence state first, then
    ''' company configuration and HR notifications are handled, and IR_PARA_MENU_INICIAL highlights
    ''' Início last. The workspace is prepared twice on load, once inside CARREGAMENTO_INICIAL and
    ''' once inside IR_PARA_MENU_INICIAL; the second pass finds today's journal already there and
    ''' only rebuilds the home page.
    ''' </summary>
    Private Sub frmMenuSoRH_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        CARREGAMENTO_INICIAL()

        Call CONTROLAR_CONFIGURACAO_DA_EMPRESA()

        Call CONTROLA_NOTIFICACOES_DE_RECURSOS_HUMANOS()

        Call IR_PARA_MENU_INICIAL()



    End Sub
    ''' <summary>
    ''' Copies the code, opening date and state of the cash register held in
    ''' NAVEGANDO.NÓS_A_NOSA_CAIXA into the footer labels.
    ''' </summary>
    Private Sub CONTROLO_DE_CAIXA()
        rodapeCodigoCaixa.Text = NAVEGANDO.NÓS_A_NOSA_CAIXA.Codigo_Caixa
        rodapeDataDeHoje.Text = NAVEGANDO.NÓS_A_NOSA_CAIXA.Data_Abertura
        rodapeEstadoDaCaixa.Text = NAVEGANDO.NÓS_A_NOSA_CAIXA.EstadoEmPortugues
    End Sub
    ''' <summary>
    ''' Makes sure a journal exists for the current date, sets contentorEsquerda to the full menu
    ''' width and then loads the home page.
    ''' </summary>
    Private Sub preparar_ambiente_de_trabalho()

        ''''FASE 1 : iniciar um novo dia

        Dim TemDiario As Boolean

        ' Now.Date.Date drops the time, so calls at 23:59 and at 00:01 fall on different days, and
        ' the first call after midnight creates the new day's journal.
        TemDiario = dd.EXISTE_UM_E_UM_SO_DIARIO_PARA_HOHE1(Now.Date.Date)
        If TemDiario = False Then
            ' The new journal is created with the flag True and tagged with the logged-in user's
            ' name. After a change of user, a journal is added under the new name only if none
            ' exists yet for today.
            dd.ADICIONAR_DIARIO_INCLUIR_CAIXA_GERAL(Now.Date.Date, True, EU2.USER_NAME)
        End If
        contentorEsquerda.Width = menuCompleto.Width
        Call IR_PARA_PAGINA_INICIAL()
    End Sub

#Region "TUDO SOBRE AS POSSIBILIDADES DE TRABALHO"

    ''' <summary>
    ''' Every embedded page follows this pattern: clear contentorSala, add a new instance docked to
    ''' Fill, then set the caption. A new instance is built each time, so a page keeps no state when
    ''' the user navigates away and back.
    ''' </summary>
    Private Sub IR_PARA_PAGINA_INICIAL()
        contentorSala.Controls.Clear()
        Dim paginaInicial As New Fz00PaginaInicialGeral
        paginaInicial.Dock = DockStyle.Fill
        contentorSala.Controls.Add(paginaInicial)
        legendTituloDaOpcao.Text = "INÍCIO"
    End Sub
    Private Sub IR_PARA_UCONFIGURACAO_DA_EMPRESA()

    End Sub
    Private Sub IR_PARA_CANDIDATOS()
        Dim Fz01MenuCandidato14 As New Fz01MenuCandidato
        Fz01MenuCandidato14.Dock = DockStyle.Fill
        contentorSala.Controls.Clear()
        contentorSala.Controls.Add(Fz01MenuCandidato14)
        legendTituloDaOpcao.Text = "CANDIDATOS"
    End Sub
    Private Sub IR_PARA_FUNCIONARIOS()
        Dim FzMenuFuncionarios2_7 As New FzMenuFuncionarios2
        FzMenuFuncionarios2_7.Dock = DockStyle.Fill
        contentorSala.Controls.Clear()
        contentorSala.Controls.Add(FzMenuFuncionarios2_7)
        legendTituloDaOpcao.Text = "FUNCIONÁRIOS"
    End Sub
    ''' <summary>
    ''' The categories, functions, subsidies and travel screens open as modal dialogs instead of
    ''' replacing contentorSala, so the current page stays behind them and the menu is blocked until
    ''' they close.
    ''' </summary>
    Private Sub IR_PARA_CATEGORIAR_DE_FUNCIONARIOS()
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
        Dim Fz01LivroDePontos02 As New Fz01LivroDePontos
        Fz01LivroDePontos02.Dock = DockStyle.Fill
        contentorSala.Controls.Clear()
        contentorSala.Controls.Add(Fz01LivroDePontos02)
        legendTituloDaOpcao.Text = "LIVRO DE PONTOS (Controlo de Presenças)"
    End Sub
    ''' <summary>
    ''' The IRT table opens as a modal dialog and leaves the current page in place.
    ''' </summary>
    Private Sub IR_PARA_TABELA_DE_IRT()
        Dim frmRegoistoDeirt = New FrmRegistoIRT
        frmRegoistoDeirt.ShowDialog()
    End Sub
    ''' <summary>
    ''' Primes the demonstration form with employee code "0" and the current year and month as text;
    ''' in March, for example, rodapeMes gets "3".
    ''' </summary>
    Private Sub IR_PARA_DEMOSTRACAO_SALARIAL()
        Dim frmDemoCalculos = New F_Teste_dos_calculos
        frmDemoCalculos.rodapeCodigoFuncionario.Text = "0"
        frmDemoCalculos.rodapeAno.Text = Now.Year.ToString
        frmDemoCalculos.rodapeMes.Text = Now.Month.ToString
        frmDemoCalculos.ShowDialog()
    End Sub


#End Region

    Private Sub VISIBILIDADE()

    End Sub

    ''' <summary>
    ''' Only a Yes answer ends the program; No returns to the menu with nothing changed.
    ''' </summary>
    Private Sub SAIR()

        If System.Windows.Forms.MessageBox.Show("Tem certeza de que deseja sair do aplicativo?", "Confirmação de reinício!", MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Dim recuperar = True
            ' Under Mono, Application.Exit ends only the innermost ShowDialog loop: End ends the process.
            Application.Exit()
            End
        End If

    End Sub
    ''' <summary>
    ''' If the user confirms, shows the login dialog and then re-runs the journal check, so a
    ''' journal for today is added under the new user name only when none exists. Declining does
    ''' nothing here.
    ''' </summary>
    Private Sub MUDAR_DE_USUARIO()
        If System.Windows.Forms.MessageBox.Show("Tem certeza de que deseja cambiar o usuário?", "Confirmação: câmbio de usuário!", MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Dim frmLoginMudarDeUsuario1 = New frmLoginMudarDeUsuario
            frmLoginMudarDeUsuario1.ShowDialog()
            Call preparar_ambiente_de_trabalho()
        End If
    End Sub
    ''' <summary>
    ''' Highlights Início and goes through preparar_ambiente_de_trabalho, which also reloads the
    ''' home page, so each click on Início re-runs the journal check.
    ''' </summary>
    Private Sub IR_PARA_MENU_INICIAL()
        Call SELECCIONAR(1)
        menuInicio.ForeColor = CorDoTextoSeleccionado80
        menuInicio.BackColor = CorDoFundoSeleccionado80
        Call preparar_ambiente_de_trabalho()

    End Sub
    ''' <summary>
    ''' The Candidatos, Funcionários, Livro de Pontos and Processar Salários handlers all take the
    ''' same three steps: reset all the buttons, highlight the clicked one, then swap the page.
    ''' </summary>
    Private Sub botaoCandidatos_Click(sender As System.Object, e As System.EventArgs) Handles botaoCandidatos.Click
        Call SELECCIONAR(1)
        botaoCandidatos.ForeColor = CorDoTextoSeleccionado80
        botaoCandidatos.BackColor = CorDoFundoSeleccionado80
        Call IR_PARA_CANDIDATOS()
    End Sub
    Private Sub botaoFuncionarios_Click(sender As System.Object, e As System.EventArgs) Handles botaoFuncionarios.Click
        Call SELECCIONAR(1)
        botaoFuncionarios.ForeColor = CorDoTextoSeleccionado80
        botaoFuncionarios.BackColor = CorDoFundoSeleccionado80
        Call IR_PARA_FUNCIONARIOS()
    End Sub
    Private Sub botaoLivroDePontos_Click(sender As System.Object, e As System.EventArgs) Handles botaoLivroDePontos.Click
        Call SELECCIONAR(1)
        botaoLivroDePontos.ForeColor = CorDoTextoSeleccionado80
        botaoLivroDePontos.BackColor = CorDoFundoSeleccionado80
        Call IR_PARA_LIVRO_DE_PONTOS()
    End Sub


#Region "TUDO SOBRE O CONTROLO DO MODULO"
    Private Sub botaoVoltarB_Click(sender As System.Object, e As System.EventArgs) Handles botaoVoltarB.Click
        Call VOLTAR()
    End Sub
    ''' <summary>
    ''' Hides the form and removes it from the taskbar before asking ModuloModulos to open the menu
    ''' chosen for the current user. The form is closed only after that call returns.
    ''' </summary>
    Private Sub VOLTAR()
        Me.ShowInTaskbar = False
        Me.Hide()
        ModuloModulos.ABRIR_O_MENU_SELECCIONADO(EU2.USER_NAME)
        Me.Close()
    End Sub
    Private Sub botaoVoltarA_Click(sender As System.Object, e As System.EventArgs) Handles botaoVoltarA.Click
        Call VOLTAR()
    End Sub
#End Region
    ''' <summary>
    ''' CARREGAMENTO_INICIAL runs whether or not the user confirmed the change and refreshes the
    ''' licence state, the preference and the title. After a confirmed change,
    ''' preparar_ambiente_de_trabalho therefore runs twice in a row.
    ''' </summary>
    Private Sub botaoMudarDeUsuario2_Click(sender As System.Object, e As System.EventArgs) Handles botaoMudarDeUsuario2.Click
        Call MUDAR_DE_USUARIO()
        Call CARREGAMENTO_INICIAL()
    End Sub
    ''' <summary>
    ''' Passes module code "RH", the company taxpayer number and the connection string to the
    ''' registration form through its footer text boxes before showing it.
    ''' </summary>
    Private Sub subMenuRegisto_Click(sender As System.Object, e As System.EventArgs) Handles subMenuRegisto.Click
        Dim frmSobreRegistoo = New Torvalor.UniversalForms.Frm00SobreRegisto
        frmSobreRegistoo.rodapeCodigoModuloModulo.Text = "RH"
        frmSobreRegistoo.rodapeNifDoCliente.Text = NAVEGANDO.NÓS_SOMOS.Contribuinte
        frmSobreRegistoo.rodapeStringDeConexao.Text = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        frmSobreRegistoo.rodapeStringDasLicencas.Text = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        frmSobreRegistoo.ShowDialog()
    End Sub
    Private Sub SobreOAplicativoToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SobreOAplicativoToolStripMenuItem.Click
        Dim frmSobre66 = New LivroDePontosJalnevanEP.FrmSobre
        frmSobre66.ShowDialog()
    End Sub
    Private Sub CalculadoraDeIRTToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CalculadoraDeIRTToolStripMenuItem.Click
        ' The IRT calculator opens with a gross salary of "0".
        Dim formD1 As New F_CalculoDeIRT
        formD1.rodapeSalarioBruto.Text = "0"
        formD1.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens the signature form only when a ledger page exists for today's date and passes it that
    ''' page's code. Otherwise an error box says the page was not initialled and nothing else
    ''' happens.
    ''' </summary>
    Private Sub AssinalOLivroDePontosToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AssinalOLivroDePontosToolStripMenuItem.Click
        Dim paginaLivroDePontos As New Lanrobex.PaginaDoLivroDePontos(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim existe As Boolean = paginaLivroDePontos.EXISTE_UMA_PAGINA_PARA_HOJE(Now.Date.Date)
        If existe = True Then
            Dim codigoDaPagina As String = paginaLivroDePontos.BUSCAR_CODIGO_DE_UMA_PAGINA_DO_LIVRO_DESTA_DATA(Now.Date.Date)
            Dim formRubricarPontos1 As New FrmAssinaturaDigital
            formRubricarPontos1.rodapeCodigoPagina.Text = codigoDaPagina
            formRubricarPontos1.ShowDialog()
        Else
            Dim notificacao As String = "A página do livro não foi rubricada!"
            System.Windows.Forms.MessageBox.Show(notificacao, "Notificação!", MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        End If

    End Sub


    Private Sub DemonstraçãoDoCálculoSalarialToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles DemonstraçãoDoCálculoSalarialToolStripMenuItem.Click
        Call IR_PARA_DEMOSTRACAO_SALARIAL()
    End Sub


    Private Sub DOcumentosEmitidosToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles DOcumentosEmitidosToolStripMenuItem1.Click
        Dim pautasDeRH = New Frm02MenuDocumentosRH
        pautasDeRH.ShowDialog()
    End Sub
    ''' <summary>
    ''' Loads the salary processing page into contentorSala; it is reached only from
    ''' menuBotaoProcessarSalarios.
    ''' </summary>
    Private Sub IR_PARA_Livros()
        Dim pautaPage = New Fz01SalarioProcessa30
        pautaPage.Dock = DockStyle.Fill
        contentorSala.Controls.Clear()
        contentorSala.Controls.Add(pautaPage)
        legendTituloDaOpcao.Text = "PROCESSAMENTO SALARIAL"
    End Sub
    Private Sub menuBotaoProcessarSalarios_Click(sender As System.Object, e As System.EventArgs) Handles menuBotaoProcessarSalarios.Click
        Call SELECCIONAR(1)
        menuBotaoProcessarSalarios.ForeColor = CorDoTextoSeleccionado80
        menuBotaoProcessarSalarios.BackColor = CorDoFundoSeleccionado80
        Call IR_PARA_Livros()
    End Sub
    ''' <summary>
    ''' This footer button and subMenuPainelDeControlo open the control panel through the same call.
    ''' </summary>
    Private Sub botaoPainelDeControlo_Click(sender As System.Object, e As System.EventArgs) Handles botaoPainelDeControlo.Click
        Call ModuloModulos.ABRIR_PAINEL_DE_CONTROLO()
    End Sub
    Private Sub MapaDeCandidatosToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles MapaDeCandidatosToolStripMenuItem.Click
        Dim novaTela As New FrmCandidatoLista
        novaTela.ShowDialog()
    End Sub
    Private Sub MapaDeFuncionáriosToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles MapaDeFuncionáriosToolStripMenuItem.Click
        Dim mapaDeFuncionarios As New FrmFuncionariosLista10
        mapaDeFuncionarios.ShowDialog()
    End Sub

    ''' <summary>
    ''' Start and end dates are both set to today, so the report opens on a one-day range. Now.Date
    ''' becomes text in the current culture's date format.
    ''' </summary>
    Private Sub ControloDeCargaHoráriaToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ControloDeCargaHoráriaToolStripMenuItem.Click
        Dim telaLivroPontoGeral = New FrmResumoDaChamada001
        telaLivroPontoGeral.rodapeDataInicio.Text = Now.Date
        telaLivroPontoGeral.rodapeDataFim.Text = Now.Date
        telaLivroPontoGeral.ShowDialog()
    End Sub
    Private Sub ResumoDiárioDeChamadaToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ResumoDiárioDeChamadaToolStripMenuItem.Click
        ' Writes model "1" into rodapModelo. The toolbar button botaoResumoDiarioDeChamaa1 does
        ' the same, so the two must change together.
        Dim frmLivroDePontoKanqsUm = New FrmResumoDaChamada001K
        frmLivroDePontoKanqsUm.rodapModelo.Text = "1"
        frmLivroDePontoKanqsUm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Presets the monthly attendance form with document "3" and model "01", as
    ''' botaoResumoMensalDeChamada1 does too.
    ''' </summary>
    Private Sub ResumoMensalDoFuncionáriosToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ResumoMensalDoFuncionáriosToolStripMenuItem.Click
        Dim telaLivroPontoGeral = New FrmPresencasMensais
        telaLivroPontoGeral.rodapeDocumento.Text = "3"
        telaLivroPontoGeral.comboModelos.Text = "01"
        telaLivroPontoGeral.ShowDialog()

    End Sub

    Private Sub botaoSairB_Click(sender As System.Object, e As System.EventArgs) Handles botaoSairB.Click
        SAIR()
    End Sub
    Private Sub botaoSairA_Click(sender As System.Object, e As System.EventArgs) Handles botaoSairA.Click
        SAIR()
    End Sub


    ''' <summary>
    ''' Opens the same candidate list as MapaDeCandidatosToolStripMenuItem_Click.
    ''' </summary>
    Private Sub botaoMapaCandidatos_Click(sender As System.Object, e As System.EventArgs) Handles botaoMapaCandidatos.Click
        Dim novaTela As New FrmCandidatoLista
        novaTela.ShowDialog()
    End Sub

    ''' <summary>
    ''' Unlike the menu item that opens the same list, this button hides the dialog from the
    ''' taskbar.
    ''' </summary>
    Private Sub botaoMapaDeFuncionarios_Click(sender As System.Object, e As System.EventArgs) Handles botaoMapaDeFuncionarios.Click
        Dim mapaDeFuncionarios As New FrmFuncionariosLista10
        mapaDeFuncionarios.ShowInTaskbar = False
        mapaDeFuncionarios.ShowDialog()
    End Sub

    Private Sub botaoResumoDiarioDeChamaa1_Click(sender As System.Object, e As System.EventArgs) Handles botaoResumoDiarioDeChamaa1.Click
        Dim frmLivroDePontoKanqsUm = New FrmResumoDaChamada001K
        frmLivroDePontoKanqsUm.rodapModelo.Text = "1"
        frmLivroDePontoKanqsUm.ShowDialog()
    End Sub

    Private Sub botaoControloDeCagraHoraria1_Click(sender As System.Object, e As System.EventArgs) Handles botaoControloDeCagraHoraria1.Click
        Dim telaLivroPontoGeral = New FrmResumoDaChamada001
        telaLivroPontoGeral.rodapeDataInicio.Text = Now.Date
        telaLivroPontoGeral.rodapeDataFim.Text = Now.Date
        telaLivroPontoGeral.ShowDialog()
    End Sub

    Private Sub botaoResumoMensalDeChamada1_Click(sender As System.Object, e As System.EventArgs) Handles botaoResumoMensalDeChamada1.Click
        Dim telaLivroPontoGeral = New FrmPresencasMensais
        telaLivroPontoGeral.rodapeDocumento.Text = "3"
        telaLivroPontoGeral.comboModelos.Text = "01"
        telaLivroPontoGeral.ShowDialog()
    End Sub

    ''' <summary>
    ''' The password change form receives the connection string and the current user name through
    ''' footer text boxes.
    ''' </summary>
    Private Sub botaoTrocarMinhaSenha_Click(sender As System.Object, e As System.EventArgs) Handles botaoTrocarMinhaSenha.Click
        Dim frmChageuu26 = New Torvalor.UniversalForms.FrmCambioDeSenha
        frmChageuu26.rodapeStringDeConexao.Text = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        frmChageuu26.rodaoeNomeDeUsuario.Text = EU2.USER_NAME
        frmChageuu26.ShowDialog()
    End Sub

    Private Sub botaoBackUp_Click(sender As System.Object, e As System.EventArgs) Handles botaoBackUp.Click
        Dim frmBK5 = New FgCopiaDeSeguranca
        frmBK5.ShowDialog()
    End Sub

    ''' <summary>
    ''' The user manager receives only the connection string.
    ''' </summary>
    Private Sub botaoGerirUtilizadores_Click(sender As System.Object, e As System.EventArgs) Handles botaoGerirUtilizadores.Click
        Dim frmGeridorDeUsuarios6 = New Torvalor.UniversalForms.FrmUtilizadores
        frmGeridorDeUsuarios6.rodapeStringDeConexao.Text = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        frmGeridorDeUsuarios6.ShowDialog()
    End Sub

    ''' <summary>
    ''' The recycling dialog is kept out of the taskbar while it is open.
    ''' </summary>
    Private Sub botaoReciclagem_Click(sender As System.Object, e As System.EventArgs) Handles botaoReciclagem.Click
        Dim receiclagemFormR = New frmReciclagem2
        receiclagemFormR.ShowInTaskbar = False
        receiclagemFormR.ShowDialog()
    End Sub

    Private Sub TabelaDeIRTToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles TabelaDeIRTToolStripMenuItem.Click
        Call IR_PARA_TABELA_DE_IRT()
    End Sub

    Private Sub CategoriasDeFuncionáriosToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CategoriasDeFuncionáriosToolStripMenuItem.Click
        Call IR_PARA_CATEGORIAR_DE_FUNCIONARIOS()
    End Sub

    Private Sub CargosDeChefiaToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CargosDeChefiaToolStripMenuItem.Click
        Call IR_PARA_FUNCOES_DE_FUNCIONARIOS()
    End Sub

    Private Sub DocumentosEmitidosToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles DocumentosEmitidosToolStripMenuItem.Click
        Dim pautasDeRH = New Frm02MenuDocumentosRH
        pautasDeRH.ShowDialog()
    End Sub

    Private Sub GestãoDeSubsídiosDeDeslocaçãoToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles GestãoDeSubsídiosDeDeslocaçãoToolStripMenuItem.Click
        Call IR_PARA_DESLOCACOES_DE_FUNCIONARIOS()

    End Sub

    Private Sub GestãoDeSubsídiosGeralToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles GestãoDeSubsídiosGeralToolStripMenuItem.Click
        Call IR_PARA_SUBSSIDIOS_DE_FUNCIONARIOS()
    End Sub

    Private Sub subMenuPainelDeControlo_Click(sender As System.Object, e As System.EventArgs) Handles subMenuPainelDeControlo.Click
        Call ModuloModulos.ABRIR_PAINEL_DE_CONTROLO()
    End Sub

    ''' <summary>
    ''' The programmer panel opens only when the login dialog returns OK; Cancel or closing the
    ''' dialog leaves the menu as it was.
    ''' </summary>
    Private Sub OpçõesDeManutençãoToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles OpçõesDeManutençãoToolStripMenuItem.Click
        Dim proLogin3 As New FrmLoginProgramador23
        If proLogin3.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ModuloProgramador.Entrar_no_painel_do_programador()
        End If

    End Sub

    Private Sub GestãoDosMódulosToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles GestãoDosMódulosToolStripMenuItem.Click
        Dim frmpckPcKgsApp1 As New FrmPacotesDoAPP
        frmpckPcKgsApp1.ShowDialog()
    End Sub

    ''' <summary>
    ''' Closing today's cash register is left entirely to ModuloCAIXA.
    ''' </summary>
    Private Sub FecharCaixaToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles FecharCaixaToolStripMenuItem.Click
        Call ModuloCAIXA.IR_FECHAR_A_CAIXA_DE_HOJE()
    End Sub

    Private Sub JustificarFaltasToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles JustificarFaltasToolStripMenuItem.Click
        Dim telaLivroPontoGeral = New LivroDePontosJalnevanEP.F02JustificacaoDeFaltas2
        telaLivroPontoGeral.rodapeCodigoFuncionario.Text = "Todos"
        telaLivroPontoGeral.rodapeMes.Text = Now.Month
        telaLivroPontoGeral.rodapeAno.Text = Now.Year
        telaLivroPontoGeral.textoPeriodo.Text = "-----"
        telaLivroPontoGeral.ShowDialog()
    End Sub

    Private Sub botaoReiniciar_Click(sender As System.Object, e As System.EventArgs) Handles botaoReiniciar.Click
        ' Restarting skips the Yes/No confirmation that SAIR asks for.
        ' Under Mono, Application.Restart ends only the innermost ShowDialog loop: End ends this process.
        Application.Restart()
        End
    End Sub

    ''' <summary>
    ''' Takes the same path as at the end of loading: highlight Início, recheck the journal, reload
    ''' the home page.
    ''' </summary>
    Private Sub menuInicio_Click(sender As System.Object, e As System.EventArgs) Handles menuInicio.Click
        Call IR_PARA_MENU_INICIAL()
    End Sub
End Class
