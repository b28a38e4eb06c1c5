' Main menu window for the services-billing module. On Load it fills footer labels from the
' cash-register state, runs an automatic backup at most once a day, enables buttons and menus from
' per-user authorization lookups, checks the licence, and ends with the home page in the central
' panel. Navigation follows one pattern: SELECCIONAR resets the side buttons to the normal
' colours, the caller paints its own button with the selected colours, and an IR_PARA_ routine
' calls LIMPAR_CONTENTOR, docks a new view in contentorSala and sets the header label. The sales
' and pro-forma views open only after Seriedor reports every document series valid, and the
' clients, suppliers and services views are refused while the "AderiuNaFE" preference is true.
' Most state is read from shared modules such as NAVEGANDO, EU2 and VARIAVEIS_DE_CONEXAO, so these
' must be filled before the form is created and loaded.
Imports Lanrobex.Seriedor
Imports Lanrobex
''' <summary>
''' Rights set control Enabled flags only inside CARREGAMENTO_INICIAL, so they change only when that
''' runs again (on Load and after a user change). The AderiuNaFE preference and series validity are
''' instead re-read on every click.
''' </summary>
Public Class frmMenuSoServicos23



    ''' <summary>
    ''' Each lookup queries authorization with the connection string, the current EU2.USER_NAME and
    ''' a code. Some results set a control's Enabled directly; the rest feed one OR that gates the
    ''' two administrative menu items. Example: a user holding only VD03 gets Vendas and pro-forma
    ''' enabled but both administrative items disabled, because VD03 is not part of that OR.
    ''' </summary>
    Private Sub CONTROLAR_PRIVILEGIOS2()


        ' VD00 is not applied to any control here; it only contributes to the OR below.
        Dim Direitos1 As Boolean = Torvalor.UniversalForms.DireitosDoUsuario.BUSCAR_UMA_AUTORIZACAO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, EU2.USER_NAME, "VD00")
        ' The sales button and the pro-forma button both take their value from code VD03.
        botaoVendas.Enabled = Torvalor.UniversalForms.DireitosDoUsuario.BUSCAR_UMA_AUTORIZACAO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, EU2.USER_NAME, "VD03")
        botaoFacturasProForma.Enabled = Torvalor.UniversalForms.DireitosDoUsuario.BUSCAR_UMA_AUTORIZACAO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, EU2.USER_NAME, "VD03")
        ' GR03 likewise governs both the clients and the suppliers menu entries.
        menuClientes.Enabled = Torvalor.UniversalForms.DireitosDoUsuario.BUSCAR_UMA_AUTORIZACAO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, EU2.USER_NAME, "GR03")
        menuFornecedores.Enabled = Torvalor.UniversalForms.DireitosDoUsuario.BUSCAR_UMA_AUTORIZACAO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, EU2.USER_NAME, "GR03")
        FacturasEmitidasToolStripMenuItem.Enabled = Torvalor.UniversalForms.DireitosDoUsuario.BUSCAR_UMA_AUTORIZACAO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, EU2.USER_NAME, "VD06")




        ' These codes enable nothing by themselves; each only widens the set of users who get the
        ' administrative items.
        Dim Direitos2 As Boolean = Torvalor.UniversalForms.DireitosDoUsuario.BUSCAR_UMA_AUTORIZACAO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, EU2.USER_NAME, "RH01")
        Dim Direitos2_3 As Boolean = Torvalor.UniversalForms.DireitosDoUsuario.BUSCAR_UMA_AUTORIZACAO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, EU2.USER_NAME, "VD07")

        Dim Direitos3 As Boolean = Torvalor.UniversalForms.DireitosDoUsuario.BUSCAR_UMA_AUTORIZACAO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, EU2.USER_NAME, "GR01")
        Dim Direitos4 As Boolean = Torvalor.UniversalForms.DireitosDoUsuario.BUSCAR_UMA_AUTORIZACAO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, EU2.USER_NAME, "GR02")
        Dim Direitos5 As Boolean = Torvalor.UniversalForms.DireitosDoUsuario.BUSCAR_UMA_AUTORIZACAO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, EU2.USER_NAME, "GR04")

        Dim Direitos6 As Boolean = Torvalor.UniversalForms.DireitosDoUsuario.BUSCAR_UMA_AUTORIZACAO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, EU2.USER_NAME, "GR05")
        Dim Direitos7 As Boolean = Torvalor.UniversalForms.DireitosDoUsuario.BUSCAR_UMA_AUTORIZACAO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, EU2.USER_NAME, "TS01")


        Dim Administrador1 As Boolean = Torvalor.UniversalForms.DireitosDoUsuario.BUSCAR_UMA_AUTORIZACAO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, EU2.USER_NAME, "ADM00")
        Dim Administrador2 As Boolean = Torvalor.UniversalForms.DireitosDoUsuario.BUSCAR_UMA_AUTORIZACAO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, EU2.USER_NAME, "admin")

        ' Any one of these ten values being true enables both administrative items; all ten false
        ' disables both.
        Dim QualDosDireitosAdminsAqui3F As Boolean = Direitos1 Or Direitos2 Or Direitos2_3 Or Direitos3 Or Administrador2 Or Administrador1 Or Direitos7 Or Direitos6 Or Direitos5 Or Direitos4

        'SE ELE TIVER PELO MENOS UM DIREITO DE COMPLEXO.
        'OU NÃO, ELE É UM USER NORMAL, E NESTE CASO, VAI SER IGNORADO O MENU COMPLEXO
        PainelDeControloToolStripMenuItem.Enabled = QualDosDireitosAdminsAqui3F


        ' This item shares the flag with the control-panel item, so the two end this method with
        ' the same Enabled value.
        AvançadoAdministradorToolStripMenuItem.Enabled = QualDosDireitosAdminsAqui3F
    End Sub

#Region "PARAMETROS DE BASE"

    ''' <summary>
    ''' Built at construction from the local connection string. CARREGAMENTO_INICIAL runs the backup
    ''' through this instance, while a separate instance built there performs the already-done-today
    ''' check.
    ''' </summary>
    Private BBB As New Lanrobex.CopiasSigenatica(LIGACOES_LOCAL.USCAR_STRING_DE_CONEXAO_LOCAL)


    ''' <summary>
    ''' Runs from Load and again after a user change, so the daily backup check, the rights, the
    ''' licence state and the title are recomputed on each of those calls.
    ''' </summary>
    Private Sub CARREGAMENTO_INICIAL()

        Dim StringDeConex2 As String = LIGACOES_LOCAL.USCAR_STRING_DE_CONEXAO_LOCAL

        legendaCabecalho.Text = "INÍCIO"

        ' preparar_ambiente_de_trabalho also docks the home page, so the central panel already
        ' holds a view before any backup message box appears.
        preparar_ambiente_de_trabalho()


        Dim copiaLocal As New Lanrobex.CopiasSigenatica(StringDeConex2)

        'VERIFICAR SE JÁ FOI FEITO BACK-UP HOJE
        Dim Mudanca3F As Boolean = Not copiaLocal.ja_houve_back_up_hoje(Now.Date)
        ' The backup runs only when ja_houve_back_up_hoje returns false for today's date; a later
        ' start on the same day goes straight to the rights.
        If Mudanca3F = True Then

            Dim MomentoDaCopia As Date = Now
            ' Day, Month and Year are joined without zero padding, so day 5 of month 3 gives
            ' "AutoBackUp_5_3_" followed by the year; two runs on the same day produce the same
            ' name.
            Dim EEEXX As String = "AutoBackUp_" & MomentoDaCopia.Day & "_" & MomentoDaCopia.Month & "_" & MomentoDaCopia.Year
            ' The call receives the current user, the full database path, the backup folder and a
            ' secondary backup location; its Boolean result decides which message the user sees.
            Dim RRR As Boolean = BBB.EXECTAR_UM_BACK_UP_DO_SERVIDOR33(EEEXX, False, False, EU2.USER_NAME, VARIAVEIS_DE_CONEXAO.dalbenia.Caminho_Completo_do_Banco, VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Copias, NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO.Local_do_BackUp_Secundario)

            If RRR = True Then

                Dim pparte22 As String = "Bem vindo(a), " & EU2.Adjectivo & vbCrLf
                Dim pparte33 As String = "Para garantir a segurança dos dados" & vbCrLf & "Efectuamos uma cópia de segurança automática."
                Dim pparte44 As String = vbCrLf & vbCrLf & "Desejamos-lhe um bom trabalho."
                MessageBox.Show(pparte22 & pparte33 & pparte44, "ANGOGESTÃO/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                ' A false result is reported as the backup server being unavailable; loading
                ' continues either way.
                Dim pparte11 As String = String.Concat("O SERVIDOR DE CÓPIAS DE SEGURANÇÃO NÃO ESTÁ DISPONÍVEL")
                Dim pparte22 As String = String.Concat("")
                Dim pparte33 As String = (pparte11 & pparte22)
                MessageBox.Show(pparte33, "ANGOGESTÃO/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        End If


        CONTROLAR_PRIVILEGIOS2()


        ' UCase makes the comparison case-insensitive, so "formação" and "Formação" both set the
        ' training flag.
        Dim AmbienteDeDeformacaoF As Boolean = UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_EXPOSICAO.ModoDeUsoDoJALNEVAN) = "FORMAÇÃO"
        ' The licence result sets Enabled on contentorEsquerda as a whole. In WinForms a disabled
        ' container disables its children, so a false result overrides every per-item right set by
        ' CONTROLAR_PRIVILEGIOS2. The legendaRegisto label and the training flag are passed into
        ' the check.
        contentorEsquerda.Enabled = Torvalor.LicencaControladorACC.APRESENTAR(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, "PS", legendaRegisto, AmbienteDeDeformacaoF, VARIAVEIS_DE_CONEXAO.dalbenia.NsabiYamePrivada)


        Dim XXXXX As String = MODULOSAFT.Data_do_Ultimo_documento
        rodapeDataUltimoDocumento.Text = XXXXX



        Dim SILONGAS As New Lanrobex.ProcuradorDePreferencias(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        ' The Boolean preference appears as its ToString text, "True" or "False".
        rodapeEpEstaConfigurada.Text = SILONGAS.BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("GERAL_EmpresaJaFoiConfigurada").ToString

        Dim Versao1 As String = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Versao_do_APP
        Dim Versao2 As String = "ANGOGESTÃO PRO (FACTURAÇÃO-SERVIÇOS) Versão " + Versao1 + "          "
        Dim Versao3 As String = "Utilizador: Sr. " + EU2.NOME_COMPLETO
        Dim Versao4 As String = Versao2 + Versao3
        ' The title is the product label with the version, a run of spaces as separator, then
        ' "Utilizador: Sr. " and EU2.NOME_COMPLETO.
        Me.Text = Versao4
        ' Refreshes the cash footer a second time and sets the turn banner.
        mostrar_informacao_do_turno()

    End Sub
#End Region

#Region "PROGRAMAR"

    ''' <summary>
    ''' These fields are built when the form is constructed, so
    ''' VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao must already hold its value before a new
    ''' frmMenuSoServicos23 is created.
    ''' </summary>
    Private rr As New Lanrobex.CaixaIndividual(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Private ppp As New Lanrobex.Produto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Private pfpf As New Lanrobex.VendaProf555(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Private vvvv As New Lanrobex.Venda(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Private eeee As New Lanrobex.Encomenda444(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

#End Region

#Region "FORMS & RECORD"

#End Region

#Region "EVENTOS DO FORMULARIO"

    ''' <summary>
    ''' Normal is black text on white and selected is white text on black. SELECCIONAR applies the
    ''' normal pair to the side buttons, and each caller then applies the selected pair to a single
    ''' one.
    ''' </summary>
    Private CorDoTextoNormal80 As Color = Color.Black
    Private CorDoFundoNormal80 As Color = Color.White
    Private CorDoTextoSeleccionado80 As Color = Color.White
    Private CorDoFundoSeleccionado80 As Color = Color.Black

    ''' <summary>
    ''' Order matters: cash footer, then CARREGAMENTO_INICIAL (which docks the home page), then
    ''' IR_PARA_MENU_VENDAS docks the sales view, then ir_para_inicio docks the home page again and
    ''' highlights Início. The last view added to contentorSala is therefore the home page.
    ''' </summary>
    Private Sub frmMenuSoServicos23_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load


        ' These three controls show only when the programmer test flag is set;
        ' preparar_ambiente_de_trabalho sets two of them again.
        menuExposicao.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        rodapeAccess.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        rodape4.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste


        ' A configured pro-forma name X gives the button the upper-cased X followed by "S", and
        ' the menu item "Mapa de " + X + "s".
        botaoFacturasProForma.Text = UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS_de_PS.NomeDaProforma) & "S"

        OrçamentosEmitidosToolStripMenuItem.Text = "Mapa de " + NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS_de_PS.NomeDaProforma + "s"

        ModuloESTADO.CONTROLAR_CONFIGURACAO_DA_EMPRESA()
        ModuloESTADO.CONTROLA_NOTIFICACOES_DE_FACTURAS()

        CONTROLO_DE_CAIXA1()


        CARREGAMENTO_INICIAL()
        IR_PARA_MENU_VENDAS()

        ir_para_inicio()

    End Sub


#Region "PARAMETROS DE BASE"

    ''' <summary>
    ''' Copies the two records NAVEGANDO.NÓS_A_NOSA_CAIXA and NAVEGANDO.NÓS_A_MINHA_CAIXA into
    ''' footer labels; non-string values become text through VB conversion. It is called at Load,
    ''' from ir_para_inicio and from mostrar_informacao_do_turno, so the labels show those records
    ''' as they are at each of those calls.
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

        ' Any later SELECCIONAR overwrites this colour; ir_para_inicio therefore calls this method
        ' after SELECCIONAR, so the Vendas text stays blue or green on the home page.
        If NAVEGANDO.NÓS_A_NOSA_CAIXA.EstadoBooleano = True Then
            botaoVendas.ForeColor = Color.Blue
        Else
            botaoVendas.ForeColor = Color.Green
        End If
    End Sub
#End Region


#End Region

#Region "CONTROLO DE FUNCIONS"

    ''' <summary>
    ''' Follows the same clear, dock and header pattern as the other IR_PARA_ routines, using
    ''' Fz03MenuProforma.
    ''' </summary>
    Private Sub IR_PARA_MENU_VENDAS_PRO_FORMA()


        LIMPAR_CONTENTOR(contentorSala)
        Dim tudoAqui As New Fz03MenuProforma
        tudoAqui.Dock = DockStyle.Fill
        contentorSala.Controls.Add(tudoAqui)

        legendaCabecalho.Text = "PRÓ-FORMAS"

    End Sub

    ''' <summary>
    ''' Shared by startup, ir_para_inicio and the user change, so it re-reads the employee name each
    ''' time and always finishes by docking a fresh home page.
    ''' </summary>
    Private Sub preparar_ambiente_de_trabalho()

        rodape4.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        rodapeAccess.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste

        rodapeNomeFuncionario.Text = EU2.NOME_COMPLETO


        'Chamar em normal
        contentorEsquerda.Width = menuCompleto.Width

        'Chamar em normal
        contentorEsquerda.Width = menuCompleto.Width


        IR_PARA_PAGINA_INICIAL()
    End Sub

    ''' <summary>
    ''' Calls LIMPAR_CONTENTOR on contentorSala before adding a new home page instance, docked Fill
    ''' so it resizes with the panel.
    ''' </summary>
    Private Sub IR_PARA_PAGINA_INICIAL()

        LIMPAR_CONTENTOR(contentorSala)
        Dim tudoAqui As New Fz00PaginaInicialGeral
        tudoAqui.Dock = DockStyle.Fill
        contentorSala.Controls.Add(tudoAqui)

    End Sub

    ''' <summary>
    ''' The view's footer labels are set before it is added, telling it module "PS" and "False" for
    ''' pro-forma. IR_PARA_MENU_VENDAS_PROF23 differs only in the view type, the value "True" and
    ''' the header text.
    ''' </summary>
    Private Sub IR_PARA_MENU_VENDAS()


        LIMPAR_CONTENTOR(contentorSala)
        Dim tudoAqui As New Fz013MenuPSUniversal

        tudoAqui.rodapeCodigoModulo.Text = "PS"
        tudoAqui.rodapeEhProForma.Text = "False"
        tudoAqui.Dock = DockStyle.Fill
        contentorSala.Controls.Add(tudoAqui)

        legendaCabecalho.Text = "MINHAS VENDAS (DE SERVIÇOS)"


    End Sub

    Private Sub IR_PARA_MENU_VENDAS_PROF23()


        LIMPAR_CONTENTOR(contentorSala)
        Dim tudoAqui As New Fz013MenuPSUniversalPROF

        tudoAqui.rodapeCodigoModulo.Text = "PS"
        tudoAqui.rodapeEhProForma.Text = "True"
        tudoAqui.Dock = DockStyle.Fill
        contentorSala.Controls.Add(tudoAqui)

        legendaCabecalho.Text = "MINHAS FACTURAS PRÓ-FORMA/ORÇAMENTOS"


    End Sub

    ''' <summary>
    ''' Opens the services view with the same pattern; the products button reaches it only through
    ''' the AderiuNaFE guard.
    ''' </summary>
    Private Sub IR_PARA_MENU_PRODUTOS()

        LIMPAR_CONTENTOR(contentorSala)
        Dim Wx2 As New Fz02MenuServicos114
        Wx2.Dock = DockStyle.Fill
        contentorSala.Controls.Add(Wx2)

        legendaCabecalho.Text = "OS NOSSOS SERVIÇOS"

    End Sub
#End Region


#Region "CONTROLO DO MENU #1"

    ''' <summary>
    ''' Vendas is highlighted first, so it stays highlighted even when the series check fails and no
    ''' view opens.
    ''' </summary>
    Private Sub VENDER_REALMENTE()

        SELECCIONAR(1)

        botaoVendas.ForeColor = CorDoTextoSeleccionado80
        botaoVendas.BackColor = CorDoFundoSeleccionado80


        ' Series are checked on every entry. When any is invalid, the user may open
        ' FrmTiposDeDocumentos to assign them, and the check is repeated after that modal dialog
        ' closes.
        Dim ESTAO_EM_DIA As Boolean = Lanrobex.Seriedor.TODAS_AS_SERIES_ESTAO_EM_DIAS(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        If ESTAO_EM_DIA = True Then

            IR_PARA_MENU_VENDAS()

        Else

            Dim pparte11 As String = String.Concat("Notamos que existem documentos com séries inválidas!", vbCrLf)
            Dim pparte22 As String = String.Concat("Algumns documentos estão sem séries ou com séries descontinusdas", vbCrLf, vbCrLf)
            Dim pparte33 As String = String.Concat("Deseja atribuir as séries agora?")
            Dim Pergunta2 As String = (pparte11 & pparte22 & pparte33)
            Dim EEE2 As Boolean = MessageBox.Show(Pergunta2, programador.TituloDoMessageBoxPadrao, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes
            If EEE2 = True Then

                Dim novaF As New FrmTiposDeDocumentos
                novaF.ShowDialog()
                Dim novamenteEstaoEmDia As Boolean = Lanrobex.Seriedor.TODAS_AS_SERIES_ESTAO_EM_DIAS(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
                ' If the series are still invalid after the dialog, or the user answered No, the
                ' current view is left as it was.
                If novamenteEstaoEmDia = True Then
                    IR_PARA_MENU_VENDAS()
                End If

            End If
        End If
    End Sub





    ''' <summary>
    ''' Same flow as VENDER_REALMENTE, but it highlights the pro-forma button and opens the
    ''' pro-forma sales view.
    ''' </summary>
    Private Sub VENDER_REALMENTE_PROF()

        SELECCIONAR(1)

        botaoFacturasProForma.ForeColor = CorDoTextoSeleccionado80
        botaoFacturasProForma.BackColor = CorDoFundoSeleccionado80


        Dim ESTAO_EM_DIA As Boolean = Lanrobex.Seriedor.TODAS_AS_SERIES_ESTAO_EM_DIAS(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        If ESTAO_EM_DIA = True Then

            IR_PARA_MENU_VENDAS_PROF23()

        Else

            Dim pparte11 As String = String.Concat("Notamos que existem documentos com séries inválidas!", vbCrLf)
            Dim pparte22 As String = String.Concat("Algumns documentos estão sem séries ou com séries descontinusdas", vbCrLf, vbCrLf)
            Dim pparte33 As String = String.Concat("Deseja atribuir as séries agora?")
            Dim Pergunta2 As String = (pparte11 & pparte22 & pparte33)
            Dim EEE2 As Boolean = MessageBox.Show(Pergunta2, programador.TituloDoMessageBoxPadrao, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes
            If EEE2 = True Then

                Dim novaF As New FrmTiposDeDocumentos
                novaF.ShowDialog()
                Dim novamenteEstaoEmDia As Boolean = Lanrobex.Seriedor.TODAS_AS_SERIES_ESTAO_EM_DIAS(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
                If novamenteEstaoEmDia = True Then
                    IR_PARA_MENU_VENDAS_PROF23()
                End If

            End If
        End If
    End Sub
    ''' <summary>
    ''' The preference is read from the database on every click through a new
    ''' ProcuradorDePreferencias. When it is true, only a warning is shown and the highlights and
    ''' the view stay unchanged.
    ''' </summary>
    Private Sub botaoProdutos_Click(sender As System.Object, e As System.EventArgs) Handles botaoProdutos.Click

        Dim EstaEmFE As Boolean = New Lanrobex.ProcuradorDePreferencias(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao).BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("AderiuNaFE")

        If EstaEmFE = False Then

            SELECCIONAR(1)
            botaoProdutos.ForeColor = CorDoTextoSeleccionado80
            botaoProdutos.BackColor = CorDoFundoSeleccionado80
            IR_PARA_MENU_PRODUTOS()

        Else
            Dim pp111 As String = String.Concat("NOTAMOS QUE JÁ ADERIU À FACTURAÇÃO ELECTRÓNICA!", vbCrLf, vbCrLf)

            Dim pp222 As String = String.Concat("Esta operação só deve ser feita no Aplicativo de Facturação Electrónica!")
            Dim pp333 As String = (pp111 & pp222)
            MessageBox.Show(pp333, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    Private Sub MUDAR_DE_USUARIO()

        Dim sel2 As Integer
        sel2 = MessageBox.Show("Tem certeza de que deseja cambiar o usuário?", "Confirmação: câmbio de usuário!", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        ' 6 is the value of DialogResult.Yes. After the login dialog closes,
        ' preparar_ambiente_de_trabalho refreshes the employee footer and docks the home page.
        If (sel2 = 6) Then
            Dim ksi As New frmLoginMudarDeUsuario
            ksi.ShowDialog()
            preparar_ambiente_de_trabalho()
        End If

    End Sub


    ''' <summary>
    ''' Shared by clients and suppliers: Entidade50 goes to the view's rodapeEntidade label and also
    ''' builds the header. "Cliente" gives "NOSSOS CLIENTES"; "Fornecedor" becomes "Fornecedore"
    ''' before the "S" is added, giving "NOSSOS FORNECEDORES".
    ''' </summary>
    Private Sub IR_PARA_CLIENTES(ByVal Entidade50 As String)

        Dim Wx3 As New Fz02MenuClientes
        Wx3.Dock = DockStyle.Fill
        Wx3.rodapeEntidade.Text = Entidade50
        ' Unlike the other IR_PARA_ routines, the view is built and docked before LIMPAR_CONTENTOR
        ' is called; it is still added only after that call.
        LIMPAR_CONTENTOR(contentorSala)
        contentorSala.Controls.Add(Wx3)

        Dim QQQQ4 As String = UCase("NOSSOS " & Entidade50.Replace("Fornecedor", "Fornecedore") & "S")
        legendaCabecalho.Text = QQQQ4

    End Sub

#End Region


#Region "CONTROLO DO MENU #2"


    ''' <summary>
    ''' Opens the registration form with module "PS", the company taxpayer number from
    ''' NAVEGANDO.NÓS_SOMOS, the connection string and a fixed licence-string value.
    ''' </summary>
    Private Sub subMenuRegisto_Click(sender As System.Object, e As System.EventArgs) Handles subMenuRegisto.Click
        Dim f2_5 As New Torvalor.UniversalForms.Frm00SobreRegisto
        f2_5.rodapeCodigoModuloModulo.Text = "PS"
        f2_5.rodapeNifDoCliente.Text = NAVEGANDO.NÓS_SOMOS.Contribuinte
        f2_5.rodapeStringDeConexao.Text = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        f2_5.rodapeStringDasLicencas.Text = "paranada"
        f2_5.ShowDialog()
    End Sub

    Private Sub SobreOAplicativoToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SobreOAplicativoToolStripMenuItem.Click
        Dim FrmIinc As New LivroDePontosJalnevanEP.FrmSobre
        FrmIinc.ShowDialog()
    End Sub

    Private Sub botaoReiniciar2_Click(sender As System.Object, e As System.EventArgs) Handles botaoReiniciar2.Click
        VOLTAR()
    End Sub

    ''' <summary>
    ''' Hides the window and drops it from the taskbar before opening the selected menu for the
    ''' current user; Close runs only after ABRIR_O_MENU_SELECCIONADO returns.
    ''' </summary>
    Private Sub VOLTAR()
        Me.ShowInTaskbar = False
        Me.Hide()
        ModuloModulos.ABRIR_O_MENU_SELECCIONADO(EU2.USER_NAME)
        Me.Close()
    End Sub

    Private Sub botaoSair_Click(sender As System.Object, e As System.EventArgs) Handles botaoSair.Click
        ' Leaving the program goes through ControladorDeCaixa rather than just closing this form.
        ControladorDeCaixa.SAIR_DO_APLICATIVO()
    End Sub

    Private Sub botaoVoltar_Click(sender As System.Object, e As System.EventArgs) Handles botaoVoltar.Click
        VOLTAR()
    End Sub

    Private Sub itemConfigurarEmail2_Click(sender As System.Object, e As System.EventArgs)
        Dim sss As New ErmDadosDoEmail
        sss.ShowDialog()
    End Sub

    Private Sub InventárioLucroToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        Dim FiFi3 As New FrtPrevisaoLucro
        FiFi3.ShowInTaskbar = False
        FiFi3.ShowDialog()
    End Sub

    Private Sub PainelDeControloToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles PainelDeControloToolStripMenuItem.Click
        ModuloModulos.ABRIR_PAINEL_DE_CONTROLO()
    End Sub

    ''' <summary>
    ''' Resets Início, Vendas, pro-forma, products, clients and suppliers to the normal colours. It
    ''' does not mark any control as selected, so every caller sets the selected colours itself
    ''' afterwards.
    ''' </summary>
    Private Sub SELECCIONAR(ByVal Posicao_do_Botao50 As String)

        botaoInicio.ForeColor = CorDoTextoNormal80
        botaoInicio.BackColor = CorDoFundoNormal80

        botaoVendas.ForeColor = CorDoTextoNormal80
        botaoVendas.BackColor = CorDoFundoNormal80

        botaoFacturasProForma.ForeColor = CorDoTextoNormal80
        botaoFacturasProForma.BackColor = CorDoFundoNormal80

        botaoProdutos.ForeColor = CorDoTextoNormal80
        botaoProdutos.BackColor = CorDoFundoNormal80


        menuClientes.ForeColor = CorDoTextoNormal80
        menuClientes.BackColor = CorDoFundoNormal80

        menuFornecedores.ForeColor = CorDoTextoNormal80
        menuFornecedores.BackColor = CorDoFundoNormal80


    End Sub


    ''' <summary>
    ''' SELECCIONAR must run before the Início highlight, and CONTROLO_DE_CAIXA1 after it, so the
    ''' Vendas colour reflects the cash state; preparar_ambiente_de_trabalho then docks the home
    ''' page.
    ''' </summary>
    Private Sub ir_para_inicio()


        SELECCIONAR(1)

        botaoInicio.ForeColor = CorDoTextoSeleccionado80
        botaoInicio.BackColor = CorDoFundoSeleccionado80

        CONTROLO_DE_CAIXA1()

        preparar_ambiente_de_trabalho()

    End Sub
    Private Sub botaoFacturasProForma_Click(sender As System.Object, e As System.EventArgs) Handles botaoFacturasProForma.Click
        VENDER_REALMENTE_PROF()
    End Sub

    ''' <summary>
    ''' This handler receives keys from any child control because KeyPreview is True in the
    ''' designer. F5, when sales are enabled and every series is valid, issues a new receipt-invoice
    ''' and then opens the sales view.
    ''' </summary>
    Private Sub frmMenuSoVendas_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' AndAlso short-circuits, so the database series check runs only for F5 with sales
        ' enabled. VENDER_REALMENTE checks the series again and highlights Vendas after the
        ' receipt-invoice is issued.
        If e.KeyCode = Keys.F5 AndAlso botaoVendas.Enabled AndAlso Lanrobex.Seriedor.TODAS_AS_SERIES_ESTAO_EM_DIAS(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao) Then
            ModuloVendas.EMITIR_NOVA_FACTURA_RECIBO()
            VENDER_REALMENTE()
        End If
    End Sub

    Private Sub botaoVendas_Click(sender As System.Object, e As System.EventArgs) Handles botaoVendas.Click

        VENDER_REALMENTE()
    End Sub

    ''' <summary>
    ''' Opens the users form, which receives the connection string through its footer label.
    ''' </summary>
    Private Sub ExposicaoUtilizadores_Click(sender As System.Object, e As System.EventArgs) Handles ExposicaoUtilizadores.Click
        Dim mega As New Torvalor.UniversalForms.FrmUtilizadores
        mega.rodapeStringDeConexao.Text = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        mega.ShowDialog()
    End Sub

    ''' <summary>
    ''' CARREGAMENTO_INICIAL runs even when the user answers No. The daily backup check, the rights,
    ''' the licence and the title are recomputed for whoever EU2 holds at that point.
    ''' </summary>
    Private Sub MudarDeUtilizadorToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles MudarDeUtilizadorToolStripMenuItem.Click
        MUDAR_DE_USUARIO()
        CARREGAMENTO_INICIAL()
    End Sub

    Private Sub botaoPrivilegiosImprimir_Click(sender As System.Object, e As System.EventArgs)
        Dim topj As New FrtPrivilegiosDoUsuario
        topj.rodapeCodigoModulo.Text = "Todos"
        topj.ShowDialog()
    End Sub


#End Region

#Region "CONTROLO DE TURNO"


    ''' <summary>
    ''' The banner has three states. An open turn hides the banner; a turn that exists but is closed
    ''' shows white on black; no turn shows white on red. CONTROLO_DE_CAIXA1 runs first so the
    ''' footer labels are refreshed together with it.
    ''' </summary>
    Private Sub mostrar_informacao_do_turno()
        CONTROLO_DE_CAIXA1()

        If NAVEGANDO.NÓS_A_MINHA_CAIXA.Existe = True Then

            If NAVEGANDO.NÓS_A_MINHA_CAIXA.EstaAberto = True Then

                legendaInfoTurno.ForeColor = Color.Green
                legendaInfoTurno.BackColor = Color.White
                legendaInfoTurno.Visible = False
                legendaInfoTurno.Text = "O Caixa está aberto"

            Else

                legendaInfoTurno.ForeColor = Color.White
                legendaInfoTurno.BackColor = Color.Black
                legendaInfoTurno.Visible = True
                legendaInfoTurno.Text = "O turno de hoje já foi encerrado!"

            End If

        Else
            legendaInfoTurno.ForeColor = Color.White
            legendaInfoTurno.BackColor = Color.Red
            legendaInfoTurno.Visible = True
            legendaInfoTurno.Text = "O seu turno ainda não foi aberto!"

        End If

    End Sub
    Private Sub ABRIR_UM_TURNO()

        ' A turn is opened, with module "PS", only when none exists in NÓS_A_MINHA_CAIXA;
        ' otherwise a warning is shown and ABRIR_NOVO_TURNO_AGORA is not called.
        If NAVEGANDO.NÓS_A_MINHA_CAIXA.Existe = False Then

            ControladorDeCaixa.ABRIR_NOVO_TURNO_AGORA(EU2.USER_NAME, False, "PS")
            mostrar_informacao_do_turno()

        Else
            Dim filahol1 As String = String.Concat("Não pode abrir novamente a caixa!", vbCrLf)
            Dim filahol2 As String = String.Concat("Porque já foi aberta.")
            Dim filahol3 As String = filahol1 & filahol2
            MessageBox.Show(filahol3, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Warning)


        End If


    End Sub

    Private Sub AbrirOMeuTurnoToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles AbrirOMeuTurnoToolStripMenuItem1.Click
        ABRIR_UM_TURNO()
    End Sub

    Private Sub FecharOMeuTurnoToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles FecharOMeuTurnoToolStripMenuItem1.Click

        ' Closing the day's cash is delegated entirely to ModuloCAIXA.
        ModuloCAIXA.IR_FECHAR_A_CAIXA_DE_HOJE()

    End Sub

    Private Sub VerPrivilégiosToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles VerPrivilégiosToolStripMenuItem.Click
        Dim topj As New FrtPrivilegiosDoUsuario
        topj.rodapeCodigoModulo.Text = "Todos"
        topj.ShowDialog()
    End Sub

    Private Sub CalculadoraDeIVAToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CalculadoraDeIVAToolStripMenuItem.Click
        Dim FF7 As New FrmCalculadorIvaIndirecto
        FF7.ShowDialog()
    End Sub

    Private Sub ManutençãoDoAplicativoToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ManutençãoDoAplicativoToolStripMenuItem.Click
        ' The programmer login dialog is shown modally, and Entrar_no_painel_do_programador is
        ' called once it closes.
        Dim EntrarFF77 As New FrmLoginProgramador23
        EntrarFF77.ShowDialog()
        ModuloProgramador.Entrar_no_painel_do_programador()

    End Sub


    Private Sub AlterarMinhaSenhaToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AlterarMinhaSenhaToolStripMenuItem.Click
        Dim FVv As New Torvalor.UniversalForms.FrmCambioDeSenha
        FVv.rodapeStringDeConexao.Text = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        FVv.rodaoeNomeDeUsuario.Text = EU2.USER_NAME
        FVv.ShowDialog()
    End Sub

    ''' <summary>
    ''' Manual backup form, separate from the automatic daily backup in CARREGAMENTO_INICIAL.
    ''' </summary>
    Private Sub CópiaDeSegurançaToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CópiaDeSegurançaToolStripMenuItem.Click
        Dim BBFB As New FgCopiaDeSeguranca
        BBFB.ShowDialog()
    End Sub

#End Region

    ''' <summary>
    ''' Uses the same AderiuNaFE guard as botaoProdutos_Click; when it passes, opens the shared
    ''' entity view with "Cliente".
    ''' </summary>
    Private Sub menuClientes_Click(sender As System.Object, e As System.EventArgs) Handles menuClientes.Click

        Dim EstaEmFE As Boolean = New Lanrobex.ProcuradorDePreferencias(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao).BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("AderiuNaFE")

        If EstaEmFE = False Then

            SELECCIONAR(1)
            menuClientes.ForeColor = CorDoTextoSeleccionado80
            menuClientes.BackColor = CorDoFundoSeleccionado80
            IR_PARA_CLIENTES("Cliente")

        Else
            Dim pp111 As String = String.Concat("NOTAMOS QUE JÁ ADERIU À FACTURAÇÃO ELECTRÓNICA!", vbCrLf, vbCrLf)

            Dim pp222 As String = String.Concat("Esta operação só deve ser feita no Aplicativo de Facturação Electrónica!")
            Dim pp333 As String = (pp111 & pp222)
            MessageBox.Show(pp333, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    ''' <summary>
    ''' Same guard and flow as menuClientes_Click, passing "Fornecedor".
    ''' </summary>
    Private Sub menuFornecedores_Click(sender As System.Object, e As System.EventArgs) Handles menuFornecedores.Click

        Dim EstaEmFE As Boolean = New Lanrobex.ProcuradorDePreferencias(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao).BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("AderiuNaFE")

        If EstaEmFE = False Then

            SELECCIONAR(1)
            menuFornecedores.ForeColor = CorDoTextoSeleccionado80
            menuFornecedores.BackColor = CorDoFundoSeleccionado80
            IR_PARA_CLIENTES("Fornecedor")

        Else
            Dim pp111 As String = String.Concat("NOTAMOS QUE JÁ ADERIU À FACTURAÇÃO ELECTRÓNICA!", vbCrLf, vbCrLf)

            Dim pp222 As String = String.Concat("Esta operação só deve ser feita no Aplicativo de Facturação Electrónica!")
            Dim pp333 As String = (pp111 & pp222)
            MessageBox.Show(pp333, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Warning)

        End If
    End Sub

    Private Sub TabelaDePreçosToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles TabelaDePreçosToolStripMenuItem.Click
        ' Opens the services inventory form with model "2".
        Dim t2 As New frmInventarioServicos
        t2.rodapeModelo.Text = "2"
        t2.ShowDialog()
    End Sub


    Private Sub ServiçosPrestadosToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ServiçosPrestadosToolStripMenuItem.Click
        ' Opens the services-sold report with model "M02" and the current user name.
        Dim kyy As New Frm11ServicosVendidosVertical
        kyy.rodapeModelo.Text = "M02"
        kyy.rodapeusername.Text = EU2.USER_NAME
        kyy.ShowDialog()
    End Sub

    Private Sub FacturasEmitidasToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles FacturasEmitidasToolStripMenuItem1.Click

        ' The report opens only when QUANTAR_VENDAS_EXISTEM on the vvvv field returns more than
        ' zero; otherwise the user is pointed to the Vendas menu.
        Dim Contador As Integer = vvvv.QUANTAR_VENDAS_EXISTEM
        If Contador > 0 Then

            Dim jjp As New frm013RelatorioDoCaixa
            jjp.rodapeActividade.Text = "PSMecanica"
            jjp.rodapeEhProforma.Text = "False"
            jjp.ShowDialog()
        Else
            Dim filalx As String = String.Concat("Não existem Facturas para mostrar!", vbCrLf)
            Dim fila2x As String = String.Concat("Pode emitir uma Factura, indo no menu Vendas")
            Dim fila3x As String = filalx & fila2x
            MessageBox.Show(fila3x, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Warning)

        End If


    End Sub

    Private Sub OrçamentosEmitidosToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles OrçamentosEmitidosToolStripMenuItem.Click

        Dim D33 As New FrtVendaServicosProforma32
        ' The report range runs from one month before today's date to today. These Date values and
        ' the 10 below are turned into text by VB conversion using the current culture.
        D33.rodapeInicio.Text = Now.Date.AddMonths(-1)
        D33.rodapeFim.Text = Now.Date
        D33.rodapeActividade.Text = "PSMecanica"
        D33.rodapeUsuarioMesmo.Text = EU2.USER_NAME
        D33.rodapeDiasVencimento.Text = 10
        D33.rodapeEhProforma.Text = "True"
        D33.ShowDialog()

    End Sub

    ''' <summary>
    ''' Compares the configured model, upper-cased, with "PAINEL 1" and "PAINEL 2"; any other value
    ''' shows a message and opens no panel.
    ''' </summary>
    Sub ABRIR_PAINEL_DE_DOCUMENTOS()

        If UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_EXPOSICAO.ModeloDoPainel) = "PAINEL 1" Then
            Dim f11 As New FrmPainelDeControloM3
            f11.ShowInTaskbar = False
            f11.ShowDialog()

        ElseIf UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_EXPOSICAO.ModeloDoPainel) = "PAINEL 2" Then
            Dim f222 As New FrmPainelDeControloM3
            f222.ShowInTaskbar = False
            f222.ShowDialog()
        Else
            MessageBox.Show("O modelo do painel não foi definido!")
        End If

    End Sub


    Private Sub AvançadoAdministradorToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AvançadoAdministradorToolStripMenuItem.Click
        ' Reached only if CONTROLAR_PRIVILEGIOS2 enabled this item through the administrative OR.
        ABRIR_PAINEL_DE_DOCUMENTOS()
    End Sub

    Private Sub botaoReiniciar_Click(sender As System.Object, e As System.EventArgs) Handles botaoReiniciar.Click
        ' Application.Restart closes this instance and starts a new one.
        ' Under Mono, Application.Restart ends only the innermost ShowDialog loop: End ends this process.
        Application.Restart()
        End
    End Sub

    Private Sub botaoInicio_Click(sender As System.Object, e As System.EventArgs) Handles botaoInicio.Click
        ir_para_inicio()
    End Sub

    Private Sub botaoQuantoRecebiHoje_Click(sender As System.Object, e As System.EventArgs) Handles botaoQuantoRecebiHoje.Click
        ' Opens the daily balance form modally with no parameters.
        Dim tffop As New FrmMeuSaldoDiario
        tffop.ShowDialog()
    End Sub

    Private Sub TodosDocumentosDeFacturaçãoToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles TodosDocumentosDeFacturaçãoToolStripMenuItem.Click
        ' Opens the full billing report with activity "Todas", model "01" and cash code "Vazio".
        Dim fft2 As New FrtFacturacaoHorizontal
        fft2.rodapeActividade.Text = "Todas"
        fft2.rodapeModelo.Text = "01"
        fft2.rodapeCodigoCaixaIndividual.Text = "Vazio"
        fft2.ShowDialog()
    End Sub



End Class
