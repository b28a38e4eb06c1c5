' Decides at load which menus and navigation buttons the signed-in user may use, runs an automatic
' backup when none is recorded for today, and fills footer labels with cash-register, user and
' company state. Load runs in this order: test-only visibility, ModuloESTADO checks, cash footer,
' then CARREGAMENTO_INICIAL (workspace, backup, privileges, licence gating of contentorEsquerda,
' title, shift). Navigation always works the same way: contentorSala is cleared, one new user
' control docked to Fill is added, and legendaCabecalho is renamed. Click handlers first call
' SELECCIONAR to reset all navigation colours, then highlight their own button.
Imports Torvalor.UniversalForms.DireitosDoUsuario

Partial Public Class frmMenuSoVendas
    Inherits System.Windows.Forms.Form

#Region "DEFINICOES DE PRIVELIGIOS DOS NOSSOS UTILIZADORES"
    ''' <summary>
    ''' Each right is a separate BUSCAR_UMA_AUTORIZACAO query for EU2.USER_NAME against the shared
    ''' connection string, and nothing is cached between calls. Controls are then enabled by Or-ing
    ''' these Booleans, so holding any one granting code is enough. CARREGAMENTO_INICIAL calls this
    ''' after the backup dialogs, so while those boxes are open the buttons keep their previous
    ''' enabled state.
    ''' </summary>
    Private Sub CONTROLAR_PRIVILEGIOS2()

        ' True when the user holds any right that justifies the control-panel and administrator
        ' menus; e.g. a user holding only TS01 still gets both menus enabled.
        Dim sobrar_alguma_coisa_do_CF As Boolean
        ' True when any of VD03, VD04, VD05, VD06 or VD10 is held; it alone decides whether
        ' botaoVendas, and therefore the F5 shortcut, is available.
        Dim sobrar_alguma_coisa_dos_BOTOES As Boolean

        'COMPROMETIDOS COM OS CLIENTES
        Dim FACTURAR_PRO_FORMA As Boolean = BUSCAR_UMA_AUTORIZACAO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, EU2.USER_NAME, "VD00") 'Facturas PROFORMAS

        ' VD01 and VD02 together decide botaoProdutos, and both also open the stock write-off
        ' report.
        Dim FACTURAR_PRO_FORMA_ACESSO_TOTAL As Boolean = BUSCAR_UMA_AUTORIZACAO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, EU2.USER_NAME, "VD01")
        Dim FACTURAR_PRO_FORMA_EDITAR_TUDO As Boolean = BUSCAR_UMA_AUTORIZACAO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, EU2.USER_NAME, "VD02") 'EDITAR FACTUAS PROFORMAS - SEUS
        Dim FACTURAR_PRO_FORMA_SO_CRIAR_MODELO_SAIDA As Boolean = BUSCAR_UMA_AUTORIZACAO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, EU2.USER_NAME, "VD03") 'ACESSAR MODELO SAIDA PROFORMAS
        Dim FACTURAR_PRO_FORMA_SO_VER As Boolean = BUSCAR_UMA_AUTORIZACAO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, EU2.USER_NAME, "VD04") 'ACESSAR PROFORMAS

        Dim VENDER As Boolean = BUSCAR_UMA_AUTORIZACAO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, EU2.USER_NAME, "VD05") 'faturar recibos realmente
        Dim VENDER_NOTAS_DE_CREDITO_PARA_ACERTAR_PREJUIZO As Boolean = BUSCAR_UMA_AUTORIZACAO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, EU2.USER_NAME, "VD06") 'faturar notas de credito desta vida
        Dim aquele_que_atende_clientes_que_se_identificam_em_cada_venda As Boolean = BUSCAR_UMA_AUTORIZACAO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, EU2.USER_NAME, "VD07") 'fazer cobranca
        ' VD08 on its own enables both botaoEncomendas and botaoRelatorioEnco.
        Dim FACTURAR_ENCOMENDAS_NORMAIS As Boolean = BUSCAR_UMA_AUTORIZACAO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, EU2.USER_NAME, "VD08") 'faturar facturas 
        ' VD09 on its own enables the pro-forma navigation button and its report; VD00 does not
        ' affect that button.
        Dim HAJA_LUZ As Boolean = BUSCAR_UMA_AUTORIZACAO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, EU2.USER_NAME, "VD09") 'facturar notas_de_credto debito_credito
        Dim FACTURAR_CONSOATO_DE_DIVIDAS_NORMAIS As Boolean = BUSCAR_UMA_AUTORIZACAO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, EU2.USER_NAME, "VD10")

        'AREA COMUN
        menuClientes.Enabled = BUSCAR_UMA_AUTORIZACAO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, EU2.USER_NAME, "GR03") 'vendedor
        ' Both menus are assigned again near the end of this method from EUPOSSO, and that later
        ' value is the one in effect.
        menuFornecedor.Enabled = BUSCAR_UMA_AUTORIZACAO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, EU2.USER_NAME, "GR03") 'vendedor

        'COMPROMETIDOS COM OS PRODUTOS
        Dim GERIR_INVENTARIO_DE_PRODUTOS As Boolean = BUSCAR_UMA_AUTORIZACAO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, EU2.USER_NAME, "RH01") 'gerir invlentario
        Dim FACTURAR_PRO_FORMA_ACESSO_TOTAL_PRODUTOS As Boolean = BUSCAR_UMA_AUTORIZACAO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, EU2.USER_NAME, "VD07") 'FACTURAR PF COM ACESSO TAL
        Dim ACEDER_AO_MENU_PRODUTOS As Boolean = BUSCAR_UMA_AUTORIZACAO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, EU2.USER_NAME, "GR01")
        Dim HABILITAR_ENTRADAS_NO_INVENTARIO As Boolean = BUSCAR_UMA_AUTORIZACAO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, EU2.USER_NAME, "GR02") 'aquele que pode fazer notas de entrada de mercadoria
        Dim GERIR_PRECO_VENDA As Boolean = BUSCAR_UMA_AUTORIZACAO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, EU2.USER_NAME, "GR04") 'alterar precos de venda de productos no inventario
        Dim GERIR_PRECO_COMPRA As Boolean = BUSCAR_UMA_AUTORIZACAO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, EU2.USER_NAME, "GR05") 'alterar precos de compra de productos no inventario
        Dim VER_SO_PLANILHA_DE_PRODUTOS As Boolean = BUSCAR_UMA_AUTORIZACAO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, EU2.USER_NAME, "TS01")


        'CONTROLO DE PRIVELIGIOS. POSSO CHAMAR DE TRAMADORES DE PRIVILEGIOS
        'ADM00 : Autorizadores e Desautrizadores de privilegios

        Dim FerramentasAvancadas As Boolean = BUSCAR_UMA_AUTORIZACAO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, EU2.USER_NAME, "ADM00")
        ' Besides feeding the summary flag, the "admin" code is the one extra right that opens the
        ' ordered-products list and the stock write-off report.
        Dim avancar_do_avancado As Boolean = BUSCAR_UMA_AUTORIZACAO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, EU2.USER_NAME, "admin")

        'desdobrar as variaveis anteriores
        sobrar_alguma_coisa_do_CF = FACTURAR_PRO_FORMA Or GERIR_INVENTARIO_DE_PRODUTOS _
        Or FACTURAR_PRO_FORMA_ACESSO_TOTAL_PRODUTOS Or ACEDER_AO_MENU_PRODUTOS Or avancar_do_avancado Or FerramentasAvancadas _
        Or VER_SO_PLANILHA_DE_PRODUTOS Or GERIR_PRECO_COMPRA Or GERIR_PRECO_VENDA Or HABILITAR_ENTRADAS_NO_INVENTARIO

        sobrar_alguma_coisa_dos_BOTOES = FACTURAR_PRO_FORMA_SO_CRIAR_MODELO_SAIDA Or FACTURAR_PRO_FORMA_SO_VER _
        Or FACTURAR_CONSOATO_DE_DIVIDAS_NORMAIS Or VENDER Or VENDER_NOTAS_DE_CREDITO_PARA_ACERTAR_PREJUIZO

        '"""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""
        'MENUS DE TOPO
        PainelDeControloToolStripMenuItem.Enabled = FACTURAR_PRO_FORMA Or sobrar_alguma_coisa_do_CF
        ' Enabled whenever sobrar_alguma_coisa_do_CF is true, and that flag already counts VD00.
        AvançadoAdministradorToolStripMenuItem.Enabled = FACTURAR_PRO_FORMA Or sobrar_alguma_coisa_do_CF
        ' Enabled by VD00 or the "admin" code.
        ListaDeProdEncomendadosToolStripMenuItem.Enabled = FACTURAR_PRO_FORMA Or avancar_do_avancado Or avancar_do_avancado

        ' Any of VD00, admin, VD02 or VD01 enables this report.
        RelatórioDeBaixaDeStockToolStripMenuItem.Enabled = FACTURAR_PRO_FORMA Or avancar_do_avancado Or FACTURAR_PRO_FORMA_EDITAR_TUDO Or FACTURAR_PRO_FORMA_ACESSO_TOTAL

        botaoRelatorioEnco.Enabled = FACTURAR_ENCOMENDAS_NORMAIS
        botaoRelatorioPF.Enabled = HAJA_LUZ

        '"""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""
        'BOTOES QUE SE QUE NAVEGAM
        botaoVendas.Enabled = sobrar_alguma_coisa_dos_BOTOES
        botaoFacturasProForma.Enabled = HAJA_LUZ
        botaoEncomendas.Enabled = FACTURAR_ENCOMENDAS_NORMAIS
        ' Enabling is not the whole gate: the click handler also refuses navigation when the
        ' AderiuNaFE preference is true.
        botaoProdutos.Enabled = FACTURAR_PRO_FORMA_ACESSO_TOTAL Or FACTURAR_PRO_FORMA_EDITAR_TUDO

        '"""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""
        'AREA COMUM
        menuClientes.Enabled = EUPOSSO.GERIR_CLIENTES
        ' Runs after the GR03 lookups above, so client and supplier access follow EUPOSSO rather
        ' than GR03.
        menuFornecedor.Enabled = EUPOSSO.GERIR_FORNECEDORES

        '"""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""
        'PROGRAMADOR
        PainelDeControloProgramadorToolStripMenuItem.Visible = Application.StartupPath.EndsWith("bin\Debug")
    End Sub


#End Region

    ''' <summary>
    ''' Builds the workspace first, so the home page is already in contentorSala and the header
    ''' reads INÍCIO before any backup message appears. Privileges, licence gating, footer, title
    ''' and shift information follow in that order.
    ''' </summary>
    Private Sub CARREGAMENTO_INICIAL()

        ' This local connection string is used in this method only for the backup-history check.
        Dim STRING_DE_CONEXAO_LOCAL As String = LIGACOES_LOCAL.USCAR_STRING_DE_CONEXAO_LOCAL()
        legendaCabecalho.Text = "INÍCIO"

        'COLOCAR TUDO NO LUGAR
        preparar_ambiente_de_trabalho()

        'FAZER CÓPIA DE SEGURANÇA
        Dim backup As New Lanrobex.CopiasSigenatica(STRING_DE_CONEXAO_LOCAL)
        ' The check is keyed on today's date, so once a backup is recorded for the day, later
        ' starts skip this block.
        Dim NECESSIDADE_DE_BACK_UP As Boolean = Not backup.ja_houve_back_up_hoje(Now.Date)
        If NECESSIDADE_DE_BACK_UP Then

            Dim MomentoDaCopia As Date = Now
            ' Day and month are not zero-padded: day 5 of month 3 gives "AutoBackUp_5_3_" followed
            ' by the year.
            Dim nome_propio_do_backup As String = "AutoBackUp_" + MomentoDaCopia.Day.ToString + "_" + MomentoDaCopia.Month.ToString + "_" + MomentoDaCopia.Year.ToString
            ' Passes the user, the full database path, the copies folder and the secondary backup
            ' location; the Boolean result only selects which message is shown next.
            Dim NEXECOTU_UMA_BACIA_DE_DADOS As Boolean = BBB.EXECTAR_UM_BACK_UP_DO_SERVIDOR33(nome_propio_do_backup, False, False, EU2.USER_NAME, VARIAVEIS_DE_CONEXAO.dalbenia.Caminho_Completo_do_Banco, VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Copias, NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO.Local_do_BackUp_Secundario)

            ' Either outcome shows one message box and loading continues, so a failed backup never
            ' blocks the menu.
            If NEXECOTU_UMA_BACIA_DE_DADOS Then

                Dim bem_vindo As String = "Bem vindo(a), " + EU2.Adjectivo + vbNewLine
                Dim para_garantir As String = "Para garantir a segurança dos dados" + vbNewLine + "Efectuamos uma cópia de segurança automática."
                Dim desejamos_lhe As String = vbNewLine + vbNewLine + "Desejamos-lhe um bom trabalho."

                Dim informamos_pontinhos As String = bem_vindo + para_garantir + desejamos_lhe

                MessageBox.Show(informamos_pontinhos, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                'caso nao consiga fazer o backup avisamos o utilizador automaico da situacao

                Dim nao_ha_backup As String = String.Concat(New String() {"O SERVIDOR DE CÓPIAS DE SEGURANÇÃO NÃO ESTÁ DISPONÍVEL"})
                Dim notifiamos_tb As String = String.Concat(New String() {""})

                Dim notifamos_as_nossas_mas As String = nao_ha_backup + notifiamos_tb

                ' Uses the Information icon like the success message, and privilege control still
                ' runs afterwards.
                MessageBox.Show(notifamos_as_nossas_mas, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        End If

        'NATO CONTROLAO DE PRIVILEGIOS
        CONTROLAR_PRIVILEGIOS2()

        'VERIFICAR CONFIUGURACAO DA EMPRESA
        '""""""""""""""""""""""""""""""""""""""""""""""""""""""""""
        'em modo de formação is true, não devemos esperar pela verficação de activação
        'para carregar o menu completo
        Dim em_modo_de_formação As Boolean = UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_EXPOSICAO.ModoDeUsoDoJALNEVAN) = "FORMAÇÃO"

        'PARA OS UTILIZADORES NORMAIS
        contentorEsquerda.Enabled = Torvalor.LicencaControladorACC.APRESENTAR(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, "VD", legendaRegisto, em_modo_de_formação, VARIAVEIS_DE_CONEXAO.dalbenia.NsabiYamePrivada)

        'para desbloqueio sequencial automatico
        rodapeDataUltimoDocumento.Text = MODULOSAFT.Data_do_Ultimo_documento


        'para mostrar em qual estado esta a empresa
        Dim procurador As New Lanrobex.ProcuradorDePreferencias(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        ' Shows the Boolean preference as its text, "True" or "False".
        rodapeEpEstaConfigurada.Text = procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("GERAL_EmpresaJaFoiConfigurada").ToString

        'MUDAR O TITULO DO FROMULARIO
        Dim versao_do_app As String = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Versao_do_APP
        ' The trailing spaces separate the product and version from the "Utilizador: Sr. " part
        ' appended on the next lines.
        Dim TITULO_DO_FORMULARIO_DA_EMPRESA As String = "ANGOGESTÃO PRO (FACTURAÇÃO)" + " Versão " + versao_do_app + "          "
        Dim nome_do_utilizador As String = "Utilizador: Sr. " + EU2.NOME_COMPLETO
        Me.Text = TITULO_DO_FORMULARIO_DA_EMPRESA + nome_do_utilizador

        'MOSTRAR A INFORMACAO DO TURNO
        mostrar_informacao_do_turno()

    End Sub

    ''' <summary>
    ''' Footer and menu items that depend on SIGE_Estamos_em_teste are set before
    ''' CARREGAMENTO_INICIAL. The company-configuration and invoice-notification checks from
    ''' ModuloESTADO also run before the cash footer and the main loading step.
    ''' </summary>
    Private Sub frmMenuSoVendas_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        legendaRegisto.Visible = True

        'mostrar aspectos TECJNICOS
        rodapeAccess.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        ' preparar_ambiente_de_trabalho sets rodapeAccess and rodape4 again from the same flag.
        rodape4.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        ExposiçãoToolStripMenuItem.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste

        'parametrizar o ambiente requerido pelo projecto
        ModuloESTADO.CONTROLAR_CONFIGURACAO_DA_EMPRESA()
        ModuloESTADO.CONTROLA_NOTIFICACOES_DE_FACTURAS()

        'MOSTRAR OS CAIXAS
        CONTROLO_DE_CAIXA1()

        ''carregar tudo aqui
        CARREGAMENTO_INICIAL()

    End Sub

    ''' <summary>
    ''' Copies two cash-register objects from NAVEGANDO into footer labels as text, then colours
    ''' botaoVendas by the open state. SELECCIONAR later resets that colour; CARREGAR_MENU_INICIO
    ''' calls this after SELECCIONAR, so there the colour survives.
    ''' </summary>
    Private Sub CONTROLO_DE_CAIXA1()

        rodapeCodigoCaixa.Text = NAVEGANDO.NÓS_A_NOSA_CAIXA.Codigo_Caixa
        rodapeDataDeHoje.Text = NAVEGANDO.NÓS_A_NOSA_CAIXA.Data_Abertura
        rodapeEstadoDaCaixa.Text = NAVEGANDO.NÓS_A_NOSA_CAIXA.EstadoEmPortugues
        rodapeEstadoDaCaixaIngles.Text = NAVEGANDO.NÓS_A_NOSA_CAIXA.EstadoBooleano
        rodapeNossaCaixaExiste.Text = NAVEGANDO.NÓS_A_NOSA_CAIXA.Existe

        rodapeIdMinhaCaixa.Text = NAVEGANDO.NÓS_A_MINHA_CAIXA.Codigo_Caixa
        rodpeEstadoMinhaCaixa.Text = NAVEGANDO.NÓS_A_MINHA_CAIXA.EstaAberto
        rodapeDataMinhaCaixa.Text = NAVEGANDO.NÓS_A_MINHA_CAIXA.Data_Registo
        rodapeMinhaCaixaExiste.Text = NAVEGANDO.NÓS_A_MINHA_CAIXA.Existe

        'se estiver aberto mudar a cor
        If NAVEGANDO.NÓS_A_NOSA_CAIXA.EstadoBooleano Then
            ' Blue when NÓS_A_NOSA_CAIXA.EstadoBooleano is true, green otherwise.
            botaoVendas.ForeColor = Color.Blue
        Else
            botaoVendas.ForeColor = Color.Green
        End If

    End Sub

#Region "FACTURAS"
    ''' <summary>
    ''' Follows the shared navigation pattern: empty the content area, dock a fresh control to Fill,
    ''' add it, rename the header.
    ''' </summary>
    Private Sub IR_PARA_MENU_VENDAS_PRO_FORMA()

        contentorSala.Controls.Clear()
        Dim menu_novo = New Fz03MenuProforma
        menu_novo.Dock = DockStyle.Fill
        contentorSala.Controls.Add(menu_novo)
        legendaCabecalho.Text = "PRÓ-FORMAS"

    End Sub
#End Region

#Region "ENCOMENDAS"
    Private Sub IR_PARA_MENU_VENDAS_ENCOMENDA()

        contentorSala.Controls.Clear()

        ' The module code "VD" and the requester "ENCO" are handed to the orders control as footer
        ' label texts before it is added.
        Dim menu_novo = New Fz03MenuEncomenda444
        menu_novo.Dock = DockStyle.Fill

        'em vendas não há encomendas
        menu_novo.rodapeCodigoModulo.Text = "VD"
        menu_novo.rodapeRequerente.Text = "ENCO"

        contentorSala.Controls.Add(menu_novo)
        legendaCabecalho.Text = "ENCOMENDAS"

    End Sub

#End Region

    ''' <summary>
    ''' Resets the left panel to the full menu width and shows the home page. It runs at start,
    ''' after a user change and from CARREGAR_MENU_INICIO, so each of these returns the content area
    ''' to the home page.
    ''' </summary>
    Private Sub preparar_ambiente_de_trabalho()

        'MOSTRAR OS ASPECTOS TECNICOS
        rodape4.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        rodapeAccess.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste

        'QUAL O FUNCOINARIO?
        rodapeNomeFuncionario.Text = EU2.NOME_COMPLETO

        'RESET INICIAL
        contentorEsquerda.Width = menuCompleto.Width

        'MOSTRAR OS MODULOS
        IR_PARA_PAGINA_INICIAL()

    End Sub
    ''' <summary>
    ''' Sets no header text; CARREGAMENTO_INICIAL writes "INÍCIO" before reaching this.
    ''' </summary>
    Private Sub IR_PARA_PAGINA_INICIAL()

        contentorSala.Controls.Clear()
        Dim menu_novo = New Fz00PaginaInicialGeral
        menu_novo.Dock = DockStyle.Fill
        contentorSala.Controls.Add(menu_novo)

    End Sub
    Private Sub IR_PARA_MENU_VENDAS()

        contentorSala.Controls.Clear()
        ' The cash-sales control receives module code "VD" through its footer label before
        ' docking.
        Dim menu_novo = New Fz03MenuVendaAdinheiro

        'em vendas não há encomendas
        menu_novo.rodapeCodigoModulo.Text = "VD"

        menu_novo.Dock = DockStyle.Fill
        contentorSala.Controls.Add(menu_novo)
        legendaCabecalho.Text = "MINHAS VENDAS"

    End Sub


    Private Sub IR_PARA_MENU_PRODUTOS()

        contentorSala.Controls.Clear()
        Dim produtos As New Fz02MenuProdutos
        produtos.Dock = DockStyle.Fill
        contentorSala.Controls.Add(produtos)
        legendaCabecalho.Text = "OS NOSSOS PRODUTOS"

    End Sub

    Private Sub IR_PARA_RECIBOS()

        contentorSala.Controls.Clear()
        Dim menu_novo = New Fz03MenuRecibosProC
        menu_novo.Dock = DockStyle.Fill
        contentorSala.Controls.Add(menu_novo)
        legendaCabecalho.Text = "RECIBOS"

    End Sub

    Private Sub IR_PARA_NOTA_DE_CREDITO()

        contentorSala.Controls.Clear()
        Dim menu_novo = New Fz03MenuDocumentosNC
        menu_novo.Dock = DockStyle.Fill
        contentorSala.Controls.Add(menu_novo)
        legendaCabecalho.Text = "NOTAS DE CRÉDITO"

    End Sub

#Region "BOTAO PARA VENDAS DIRETAS"

    ''' <summary>
    ''' vai abrir o formulario de REALIACAO DE VENDAS
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub VENDER_REALMENTE()

        ' SELECCIONAR returns all seven navigation controls to normal colours, so the two lines
        ' after it leave botaoVendas as the single highlighted one.
        SELECCIONAR(1)
        botaoVendas.ForeColor = CorDoTextoSeleccionado80
        botaoVendas.BackColor = CorDoFundoSeleccionado80
        IR_PARA_MENU_VENDAS()

    End Sub

#End Region

#Region "BOTAO PARA PRODUTOS!"

    Private Sub botaoProdutos_Click(sender As Object, e As EventArgs) Handles botaoProdutos.Click

        ' The preference is read from the database on each click, so a change takes effect without
        ' restarting.
        Dim aderiu_na_fact_electronica As Boolean = New Lanrobex.ProcuradorDePreferencias(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao).BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("AderiuNaFE")

        ' Navigation happens only when the company has not joined electronic invoicing; otherwise
        ' a warning is shown and the current page stays.
        If aderiu_na_fact_electronica = False Then

            SELECCIONAR(1)
            botaoProdutos.ForeColor = CorDoTextoSeleccionado80
            botaoProdutos.BackColor = CorDoFundoSeleccionado80
            IR_PARA_MENU_PRODUTOS()

        Else

            Dim avisamosUt1 As String = "NOTAMOS QUE JÁ ADERIU À FACTURAÇÃO ELECTRÓNICA!" + vbNewLine + vbNewLine
            Dim avisamosUt2 As String = String.Concat(New String() {"Esta operação só deve ser feita no Aplicativo de Facturação Electrónica!"})

            Dim mensagem As String = avisamosUt1 + avisamosUt2

            MessageBox.Show(mensagem, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Warning)

        End If


    End Sub

#End Region

#Region "MUDAR DE USUARIO"

    Private Sub MUDAR_DE_USUARIO()

        ' Nothing changes unless the user answers Yes.
        Dim saida As DialogResult = MessageBox.Show("Tem certeza de que deseja cambiar o usuário?", "Confirmação: câmbio de usuário!", _
                                                    MessageBoxButtons.YesNo, MessageBoxIcon.Question)

        If saida = Windows.Forms.DialogResult.Yes Then

            ' ShowDialog blocks until the login dialog closes. preparar_ambiente_de_trabalho then
            ' runs whatever the dialog returned, refreshing the employee footer from EU2 and the
            ' home page.
            Dim CUERPO As New frmLoginMudarDeUsuario
            CUERPO.ShowDialog()
            preparar_ambiente_de_trabalho()

        End If


    End Sub

#End Region

    ''' <summary>
    ''' One control serves both clients and suppliers; Entidade50 reaches it as footer text and also
    ''' builds the header.
    ''' </summary>
    Private Sub IR_PARA_CLIENTES(Entidade50 As String)

        Dim cliente As New Fz02MenuClientes
        'deverá passar a ter o mesmo aspecto do outro
        cliente.Dock = DockStyle.Fill
        cliente.rodapeEntidade.Text = Entidade50

        contentorSala.Controls.Clear()
        contentorSala.Controls.Add(cliente)

        '""""""""""""""""""""""""""""""""""""
        Dim nos_precisamos As String = UCase("NOSSOS " + Entidade50.Replace("Fornecedor", "Fornecedore") + "S")

        ' "Fornecedor" becomes "NOSSOS FORNECEDORES" because of the Replace before adding "S";
        ' "Cliente" becomes "NOSSOS CLIENTES".
        legendaCabecalho.Text = nos_precisamos

    End Sub

    Private Sub subMenuCalculadoraDeIVA_Click(sender As Object, e As EventArgs)
        Dim JanelaCalculadora As New FrmCalculadorIvaIndirecto
        JanelaCalculadora.ShowDialog()
    End Sub

#Region "OUTROS MENUS POUCO USADOS"
    Private Sub subMenuRegisto_Click(sender As Object, e As EventArgs) Handles subMenuRegisto.Click

        ' The registration dialog receives module code "VD", the taxpayer number, the connection
        ' string and a fixed licence text through footer labels.
        Dim licenca = New Torvalor.UniversalForms.Frm00SobreRegisto

        'deveu passar a ser de modo horizontal
        licenca.rodapeCodigoModuloModulo.Text = "VD"
        licenca.rodapeNifDoCliente.Text = NAVEGANDO.NÓS_SOMOS.Contribuinte
        licenca.rodapeStringDeConexao.Text = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        licenca.rodapeStringDasLicencas.Text = "paranada"
        licenca.ShowDialog()

    End Sub

    Private Sub SobreOAplicativoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SobreOAplicativoToolStripMenuItem.Click

        Dim FomularioSOBRE As New LivroDePontosJalnevanEP.FrmSobre
        FomularioSOBRE.ShowDialog()

    End Sub
#End Region


    Private Sub botaoReiniciar2_Click(sender As Object, e As EventArgs) Handles botaoReiniciar2.Click
        ' Leaves this menu for the module selection, see VOLTAR.
        VOLTAR()
    End Sub

    Private Sub botaoSair_Click(sender As Object, e As EventArgs) Handles botaoSair.Click
        ' Exit goes through ControladorDeCaixa instead of closing this form directly.
        ControladorDeCaixa.SAIR_DO_APLICATIVO()
    End Sub

    ''' <summary>
    ''' Hides the form and removes it from the taskbar before asking ModuloModulos to open the menu
    ''' chosen for this user. The form is closed once that call returns.
    ''' </summary>
    Private Sub VOLTAR()
        ShowInTaskbar = False
        Me.Hide()
        ModuloModulos.ABRIR_O_MENU_SELECCIONADO(EU2.USER_NAME)
        Close()
    End Sub

    Private Sub itemConfigurarEmail2_Click(sender As Object, e As EventArgs)

        Dim formulario_do_email As New ErmDadosDoEmail
        formulario_do_email.ShowDialog()

    End Sub

    Private Sub InventárioLucroToolStripMenuItem_Click(sender As Object, e As EventArgs)

        Dim formulario_de_prevesoes As New FrtPrevisaoLucro
        formulario_de_prevesoes.ShowInTaskbar = False
        formulario_de_prevesoes.ShowDialog()

    End Sub

    Private Sub PainelDeControloToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PainelDeControloToolStripMenuItem.Click
        ModuloModulos.ABRIR_PAINEL_DE_CONTROLO()
    End Sub

    ''' <summary>
    ''' The product table opens only when the count is above zero; otherwise the user is told to
    ''' register products first.
    ''' </summary>
    Private Sub TabelasToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TabelasToolStripMenuItem.Click
        Dim quantos As Integer = ppp.QUANTOS_PRODUTOS_TEM(False)
        If quantos > 0 Then
            Dim novo_1 As New Frm02ListaDeProdutos22
            ' Advanced features of the list are turned off through label text, so the value must
            ' stay the string "False".
            novo_1.rodapeHabilitarAvancado.Text = "False"
            novo_1.ShowDialog()
        Else
            Dim avisar_utilizador As String = "Não existem produtos para mostrar!" + vbNewLine + "Pode cadastrar produtos no Menu Produtos"
            MessageBox.Show(avisar_utilizador, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    Private Sub ListaDeProdEncomendadosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ListaDeProdEncomendadosToolStripMenuItem.Click

        Dim form As New FrmRelatProdEnco

        ' The report receives the user name as label text.
        form.rodapeUsername.Text = EU2.USER_NAME
        form.ShowDialog()

    End Sub

#Region "TUDO SOBRE GESTAO DE BOTOES DE NAVEGACAO"

    ''' <summary>
    ''' Resets every navigation control to the normal colours; the argument is not read. A new
    ''' navigation button must be added here, or it would stay highlighted after another one is
    ''' chosen.
    ''' </summary>
    Private Sub SELECCIONAR(Posicao_do_Botao50 As String)

        botaoInicio.ForeColor = CorDoTextoNormal80
        botaoInicio.BackColor = CorDoFundoNormal80

        botaoVendas.ForeColor = CorDoTextoNormal80
        botaoVendas.BackColor = CorDoFundoNormal80

        botaoFacturasProForma.ForeColor = CorDoTextoNormal80
        botaoFacturasProForma.BackColor = CorDoFundoNormal80

        botaoEncomendas.ForeColor = CorDoTextoNormal80
        botaoEncomendas.BackColor = CorDoFundoNormal80

        botaoProdutos.ForeColor = CorDoTextoNormal80
        botaoProdutos.BackColor = CorDoFundoNormal80

        menuClientes.ForeColor = CorDoTextoNormal80
        menuClientes.BackColor = CorDoFundoNormal80

        menuFornecedor.ForeColor = CorDoTextoNormal80
        menuFornecedor.BackColor = CorDoFundoNormal80

    End Sub

    ''' <summary>
    ''' Highlights Início, then refreshes the cash footer, which recolours botaoVendas after the
    ''' reset, and rebuilds the workspace with the home page.
    ''' </summary>
    Private Sub CARREGAR_MENU_INICIO()

        SELECCIONAR(1)
        botaoInicio.ForeColor = CorDoTextoSeleccionado80
        botaoInicio.BackColor = CorDoFundoSeleccionado80

        'OUTROS DETALHES
        CONTROLO_DE_CAIXA1()
        preparar_ambiente_de_trabalho()

    End Sub
#End Region

    ''' <summary>
    ''' Same highlight-then-navigate sequence as the other navigation buttons.
    ''' </summary>
    Private Sub botaoFacturasProForma_Click(sender As Object, e As EventArgs) Handles botaoFacturasProForma.Click
        SELECCIONAR(1)
        botaoFacturasProForma.ForeColor = CorDoTextoSeleccionado80
        botaoFacturasProForma.BackColor = CorDoFundoSeleccionado80
        IR_PARA_MENU_VENDAS_PRO_FORMA()
    End Sub

    ''' <summary>
    ''' Same highlight-then-navigate sequence as the other navigation buttons.
    ''' </summary>
    Private Sub botaoEncomendas_Click(sender As Object, e As EventArgs) Handles botaoEncomendas.Click
        SELECCIONAR(1)
        botaoEncomendas.ForeColor = CorDoTextoSeleccionado80
        botaoEncomendas.BackColor = CorDoFundoSeleccionado80
        IR_PARA_MENU_VENDAS_ENCOMENDA()
    End Sub

    ''' <summary>
    ''' F5 works only while botaoVendas is enabled, meaning CONTROLAR_PRIVILEGIOS2 found at least
    ''' one sales right.
    ''' </summary>
    Private Sub frmMenuSoVendas_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 AndAlso botaoVendas.Enabled Then
            ' The new invoice-receipt is issued before the sales menu is built, so that menu is
            ' created after EMITIR_NOVA_FACTURA_RECIBO returns.
            ModuloVendas.EMITIR_NOVA_FACTURA_RECIBO()
            VENDER_REALMENTE()
        End If
    End Sub
End Class
