' Main menu form of the laundry services module: it starts a session, moves between pages in a
' central area, and opens the other tools as modal dialogs. On load it fills the cash-shift
' footers, runs the company checks, takes an automatic backup once a day and enables menus from
' the user's authorisation codes. It then gates the left menu on the licence check, checks
' document series and ends on the home page. Pages replace each other in contentorSala, with
' SELECCIONAR clearing the button highlight before the clicked item is painted. Shared session
' state comes from NAVEGANDO, EU2 and VARIAVEIS_DE_CONEXAO, and most dialogs receive their inputs
' through the Text of their rodape labels.
Imports Lanrobex
Imports Torvalor.UniversalForms.DireitosDoUsuario

Public Class frmMenuSoLavandariaMesmo

#Region "ARMAZENAMENTO GLOBAL DE VARIAVEIS"



    ''' <summary>
    ''' Built from the local connection string, not the dalbenia one used by the other data objects;
    ''' CARREGAMENTO_INICIAL uses it to run the daily automatic backup.
    ''' </summary>
    Dim BBB As New Lanrobex.CopiasSigenatica(LIGACOES_LOCAL.USCAR_STRING_DE_CONEXAO_LOCAL())
    Dim rr As New Lanrobex.CaixaIndividual(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim ppp As New Lanrobex.Produto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim pfpf As New Lanrobex.VendaProf555(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    ''' <summary>
    ''' Read only by the issued-invoices menu handler, which checks the sales count before it opens
    ''' the report.
    ''' </summary>
    Dim vvvv As New Lanrobex.Venda(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim eeee As New Lanrobex.Encomenda444(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    ''' <summary>
    ''' Two colour pairs, one for the normal look and one for the selected look of the left menu
    ''' items. SELECCIONAR applies the normal pair to all four items, then the caller applies the
    ''' selected pair to the item it activates.
    ''' </summary>
    Dim CorDoTextoNormal80 As Color = Color.Black
    Dim CorDoFundoNormal80 As Color = Color.White
    Dim CorDoTextoSeleccionado80 As Color = Color.White
    Dim CorDoFundoSeleccionado80 As Color = Color.Black
    ''' <summary>
    ''' Each BUSCAR_UMA_AUTORIZACAO call looks up one authorisation code for the current user
    ''' against the main database. VD03, GR03 and VD06 each enable a single control directly. The
    ''' other ten codes are only combined to decide whether the two administrative menus are
    ''' enabled.
    ''' </summary>
    Private Sub CONTROLAR_PRIVILEGIOS2()

        Dim PVT_REGISTAR_UMA_VENDA_PROFORMA_FACTURA_PROFORMA As Boolean = BUSCAR_UMA_AUTORIZACAO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, EU2.USER_NAME, "VD00")
        Me.botaoFacturasProForma.Enabled = BUSCAR_UMA_AUTORIZACAO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, EU2.USER_NAME, "VD03")
        Me.menuClientes.Enabled = BUSCAR_UMA_AUTORIZACAO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, EU2.USER_NAME, "GR03")
        Me.FacturasEmitidasToolStripMenuItem.Enabled = BUSCAR_UMA_AUTORIZACAO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, EU2.USER_NAME, "VD06")
        Dim PVT_RH01 As Boolean = BUSCAR_UMA_AUTORIZACAO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, EU2.USER_NAME, "RH01")
        Dim PVT_VER_AS_NOTAS_DE_CREDITO_EMITIDAS As Boolean = BUSCAR_UMA_AUTORIZACAO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, EU2.USER_NAME, "VD07")
        Dim PVT_GR01 As Boolean = BUSCAR_UMA_AUTORIZACAO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, EU2.USER_NAME, "GR01")
        Dim PVT_PVT_Ver_Relatorio_de_Documentos_Resumo As Boolean = BUSCAR_UMA_AUTORIZACAO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, EU2.USER_NAME, "GR02")
        Dim PVT_PVT_Ver_Relatorio_de_Documentos_Analitico As Boolean = BUSCAR_UMA_AUTORIZACAO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, EU2.USER_NAME, "GR04")
        Dim PVT_GR05 As Boolean = BUSCAR_UMA_AUTORIZACAO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, EU2.USER_NAME, "GR05")
        Dim PVT_TS01 As Boolean = BUSCAR_UMA_AUTORIZACAO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, EU2.USER_NAME, "TS01")
        Dim PVT_ALTERAR_PARAMETROS_DO_APLICATIVO As Boolean = BUSCAR_UMA_AUTORIZACAO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, EU2.USER_NAME, "ADM00")
        Dim PVT_ADMINISTRADOR As Boolean = BUSCAR_UMA_AUTORIZACAO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, EU2.USER_NAME, "admin")
        ' True if any one of the ten codes is granted. A user holding only GR05 gets both
        ' administrative menus, while a user holding only VD03 gets the pro-forma button but
        ' neither administrative menu.
        Dim PVT_TEM_PODERES_ADMINISTRATIVOS As Boolean = PVT_REGISTAR_UMA_VENDA_PROFORMA_FACTURA_PROFORMA Or PVT_RH01 Or PVT_VER_AS_NOTAS_DE_CREDITO_EMITIDAS Or PVT_GR01 Or PVT_ADMINISTRADOR Or PVT_ALTERAR_PARAMETROS_DO_APLICATIVO Or PVT_TS01 Or PVT_GR05 Or PVT_PVT_Ver_Relatorio_de_Documentos_Analitico Or PVT_PVT_Ver_Relatorio_de_Documentos_Resumo

        Me.PainelDeControloToolStripMenuItem.Enabled = PVT_TEM_PODERES_ADMINISTRATIVOS
        Me.AvançadoAdministradorToolStripMenuItem.Enabled = PVT_TEM_PODERES_ADMINISTRATIVOS
    End Sub
    ''' <summary>
    ''' Runs on load and again after a change of user, so everything here must tolerate repeating.
    ''' That covers the heading, the home page, the daily backup check, privileges, the licence
    ''' gate, footers, the window title and the shift label.
    ''' </summary>
    Private Sub CARREGAMENTO_INICIAL()

        Dim STRING_DE_CONEXAO_LOCAL As String = LIGACOES_LOCAL.USCAR_STRING_DE_CONEXAO_LOCAL()
        legendaCabecalho.Text = "INÍCIO"
        preparar_ambiente_de_trabalho()

        Dim Copiador As New CopiasSigenatica(STRING_DE_CONEXAO_LOCAL)
        ' The backup is attempted only when the local store records no backup for today's date.
        ' This limits the automatic copy to one per day, even though this method runs on every
        ' load and user change.
        Dim Coonde As Boolean = Not Copiador.ja_houve_back_up_hoje(Now.Date)

        If Coonde Then

            Dim MomentoDaCopia As Date = Now
            ' Day and month are not zero-padded, so day 5 of month 3 produces "AutoBackUp_5_3_"
            ' followed by the year.
            Dim NOME_DO_FICHEIRO As String = "AutoBackUp_" & MomentoDaCopia.Day & "_" & MomentoDaCopia.Month & "_" & MomentoDaCopia.Year
            ' The call receives the user, the full database path, the copies folder and the
            ' secondary backup location. Its Boolean result only decides which message is shown,
            ' and loading continues either way.
            Dim CONSEGUIR_OBETER_O_BACKUP As Boolean = BBB.EXECTAR_UM_BACK_UP_DO_SERVIDOR33(NOME_DO_FICHEIRO, False, False, EU2.USER_NAME, VARIAVEIS_DE_CONEXAO.dalbenia.Caminho_Completo_do_Banco, VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Copias, NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO.Local_do_BackUp_Secundario)
            If CONSEGUIR_OBETER_O_BACKUP Then
                Dim Mensagem1 As String = "Bem vindo(a), " & EU2.Adjectivo & vbCrLf
                Dim Mensagem2 As String = "Para garantir a segurança dos dados" & vbCrLf & "Efectuamos uma cópia de segurança automática."
                Dim Mensagem3 As String = vbCrLf & vbCrLf & "Desejamos-lhe um bom trabalho."
                Dim MensagemBoasVindasFinal As String = Mensagem1 & Mensagem2 & Mensagem3
                MessageBox.Show(MensagemBoasVindasFinal, "ANGOGESTÃO/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)

            Else
                Dim Mensagem2 As String = "O SERVIDOR DE CÓPIAS DE SEGURANÇÃO NÃO ESTÁ DISPONÍVEL" & ""
                Dim Mensagem3 As String = ""
                Dim MensagemBoasVindasFinal As String = Mensagem2 & Mensagem3
                MessageBox.Show(MensagemBoasVindasFinal, "ANGOGESTÃO/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        End If

        ' Placed after the backup, so a run started by a user change applies the new user's
        ' authorisation codes to the menus.
        CONTROLAR_PRIVILEGIOS2()

        ' UCase makes the comparison case-insensitive, so "Formação" and "FORMAÇÃO" both put the
        ' licence check into test mode.
        Dim PROGRAMA_EM_MODO_DE_TESTE As Boolean = UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_EXPOSICAO.ModoDeUsoDoJALNEVAN) = "FORMAÇÃO"


        ' The whole left menu container follows the licence result, so when this returns False the
        ' user cannot reach any page from it. The "PS" module code and the legendaRegisto label
        ' are passed to the licence check.
        contentorEsquerda.Enabled = Torvalor.LicencaControladorACC.APRESENTAR(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, "PS", Me.legendaRegisto, PROGRAMA_EM_MODO_DE_TESTE, VARIAVEIS_DE_CONEXAO.dalbenia.NsabiYamePrivada)

        rodapeDataUltimoDocumento.Text = MODULOSAFT.Data_do_Ultimo_documento


        Dim P3 As New ProcuradorDePreferencias(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

        ' The Boolean preference is shown as the text "True" or "False".
        rodapeEpEstaConfigurada.Text = P3.BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("GERAL_EmpresaJaFoiConfigurada").ToString


        Dim VERSAO As String = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Versao_do_APP
        Dim MensagemInicial1 As String = "ANGOGESTÃO PRO (FACTURAÇÃO-SERVIÇOS) Versão " & VERSAO & "          "
        ' The window title joins the version with "Sr." and the user's full name, so it changes
        ' whenever this method runs after a user change.
        Dim MensagemInicial2 As String = "Utilizador: " & "Sr. " & EU2.NOME_COMPLETO
        Dim MensagemInicial4 As String = MensagemInicial1 & MensagemInicial2

        Me.Text = MensagemInicial4

        ' Runs last and calls CONTROLO_DE_CAIXA1 itself, so the cash footers are read again after
        ' the earlier startup steps.
        mostrar_informacao_do_turno()

    End Sub
#End Region


    ''' <summary>
    ''' Load order matters. The cash footers are filled before CARREGAMENTO_INICIAL, and
    ''' VENDER_REALMENTE_PROF runs the series check on every start. ir_para_inicio then clears
    ''' contentorSala back to the home page and highlights INÍCIO, so the room always ends on the
    ''' home page. The heading is set back to INÍCIO as well.
    ''' </summary>
    Private Sub frmMenuSoLavandariaMesmo_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' These three items appear only when the programmer test flag is set.
        Me.menuExposicao.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Me.rodapeAccess.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Me.rodape4.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste

        ' The menu text is plural because "s" is appended to the configured pro-forma name. A name
        ' such as "Orçamento" therefore gives "Mapa de Orçamentos".
        Me.OrçamentosEmitidosToolStripMenuItem.Text = "Mapa de " & NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS_de_PS.NomeDaProforma & "s"

        Call ModuloESTADO.CONTROLAR_CONFIGURACAO_DA_EMPRESA()
        Call ModuloESTADO.CONTROLA_NOTIFICACOES_DE_FACTURAS()
        Call CONTROLO_DE_CAIXA1()

        CARREGAMENTO_INICIAL()

        Call VENDER_REALMENTE_PROF()
        Call ir_para_inicio()

    End Sub

    ''' <summary>
    ''' Copies two cash records into footer labels: the shared cash (NÓS_A_NOSA_CAIXA) and the
    ''' current user's own cash (NÓS_A_MINHA_CAIXA). Other methods read NÓS_A_MINHA_CAIXA directly,
    ''' not these labels.
    ''' </summary>
    Private Sub CONTROLO_DE_CAIXA1()

        Me.rodapeCodigoCaixa.Text = NAVEGANDO.NÓS_A_NOSA_CAIXA.Codigo_Caixa
        Me.rodapeDataDeHoje.Text = NAVEGANDO.NÓS_A_NOSA_CAIXA.Data_Abertura
        Me.rodapeEstadoDaCaixa.Text = NAVEGANDO.NÓS_A_NOSA_CAIXA.EstadoEmPortugues
        Me.rodapeEstadoDaCaixaIngles.Text = NAVEGANDO.NÓS_A_NOSA_CAIXA.EstadoBooleano
        Me.rodapeNossaCaixaExiste.Text = NAVEGANDO.NÓS_A_NOSA_CAIXA.Existe

        Me.rodapeIdMinhaCaixa.Text = NAVEGANDO.NÓS_A_MINHA_CAIXA.Codigo_Caixa
        Me.rodpeEstadoMinhaCaixa.Text = NAVEGANDO.NÓS_A_MINHA_CAIXA.EstaAberto
        Me.rodapeDataMinhaCaixa.Text = NAVEGANDO.NÓS_A_MINHA_CAIXA.Data_Registo
        Me.rodapeMinhaCaixaExiste.Text = NAVEGANDO.NÓS_A_MINHA_CAIXA.Existe


        ' This text colour survives only until SELECCIONAR resets it. On load, ir_para_inicio
        ' calls SELECCIONAR and then this method again, so the pro-forma button ends with blue or
        ' green text on a white background.
        If NAVEGANDO.NÓS_A_NOSA_CAIXA.EstadoBooleano = True Then
            Me.botaoFacturasProForma.ForeColor = Color.Blue
        Else
            Me.botaoFacturasProForma.ForeColor = Color.Green
        End If

    End Sub
    Private Sub IR_PARA_MENU_VENDAS_PRO_FORMA()
        Me.contentorSala.Controls.Clear()
        Dim MenuCliente As New Fz03MenuProforma
        MenuCliente.Dock = DockStyle.Fill
        Me.contentorSala.Controls.Add(MenuCliente)
        Me.legendaCabecalho.Text = "ENCOMENDAS"
    End Sub
    ''' <summary>
    ''' Called on load, after a user change and by ir_para_inicio. Every call also replaces the
    ''' current page with the home page, but it leaves the heading text alone.
    ''' </summary>
    Private Sub preparar_ambiente_de_trabalho()
        Me.rodape4.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Me.rodapeAccess.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Me.rodapeNomeFuncionario.Text = EU2.NOME_COMPLETO

        Me.contentorEsquerda.Width = menuCompleto.Width
        Me.contentorEsquerda.Width = menuCompleto.Width

        IR_PARA_PAGINA_INICIAL()
    End Sub
    ''' <summary>
    ''' Each page method clears contentorSala before adding a new page docked to fill it, so only
    ''' one page is ever hosted at a time.
    ''' </summary>
    Private Sub IR_PARA_PAGINA_INICIAL()
        Me.contentorSala.Controls.Clear()
        Dim InicioDoSistema As New Fz00PaginaInicialGeral
        InicioDoSistema.Dock = DockStyle.Fill
        Me.contentorSala.Controls.Add(InicioDoSistema)
    End Sub
    Private Sub IR_PARA_MENU_ENCOMENDAS_DE_LAVANDARIA()

        Me.contentorSala.Controls.Clear()
        Dim MenuVendas As New Fz03MenuEncomenda444
        MenuVendas.Dock = DockStyle.Fill
        ' The module code "LAVA" and the requester "PS1" are handed to the orders page through its
        ' footer labels before it is added.
        MenuVendas.rodapeCodigoModulo.Text = "LAVA"
        MenuVendas.rodapeRequerente.Text = "PS1"
        Me.contentorSala.Controls.Add(MenuVendas)
        Me.legendaCabecalho.Text = "ENCOMENDAS"
    End Sub
    ''' <summary>
    ''' Shows the services catalogue page and sets the matching heading.
    ''' </summary>
    Private Sub IR_PARA_MENU_PRODUTOS()
        Me.contentorSala.Controls.Clear()
        Dim MenuProdutos As New Fz02MenuProdutosServicados
        MenuProdutos.Dock = DockStyle.Fill
        Me.contentorSala.Controls.Add(MenuProdutos)
        Me.legendaCabecalho.Text = "OS NOSSOS SERVIÇOS"
    End Sub
    ''' <summary>
    ''' Highlights the pro-forma button first, then opens the laundry orders page only when every
    ''' document series is current. If the user declines the prompt, or the series are still not
    ''' current after the dialog, the previous page stays in place with the button still
    ''' highlighted.
    ''' </summary>
    Private Sub VENDER_REALMENTE_PROF()


        SELECCIONAR(1)
        Me.botaoFacturasProForma.ForeColor = CorDoTextoSeleccionado80
        Me.botaoFacturasProForma.BackColor = CorDoFundoSeleccionado80

        If Seriedor.TODAS_AS_SERIES_ESTAO_EM_DIAS(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao) Then

            IR_PARA_MENU_ENCOMENDAS_DE_LAVANDARIA()

        Else

            'verificar a existencia de series validas

            Dim StringDeAviso As String = "Notamos que existem documentos com séries inválidas!" & vbCrLf &
                                                   "Algumns documentos estão sem séries ou com séries descontinusdas" & vbCrLf & vbCrLf &
                                                   "Deseja atribuir as séries agora?"

            ' Series are fixed in FrmTiposDeDocumentos, shown modally. The check below runs only
            ' after that dialog closes, so it sees whatever was saved there.
            If MessageBox.Show(StringDeAviso, Lanrobex.programador.TituloDoMessageBoxPadrao, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                Dim FormularioDeActributosTributarios As New FrmTiposDeDocumentos
                FormularioDeActributosTributarios.ShowDialog()

                'tenta de novo 

                If Seriedor.TODAS_AS_SERIES_ESTAO_EM_DIAS(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao) Then
                    IR_PARA_MENU_ENCOMENDAS_DE_LAVANDARIA()
                End If

            End If

        End If

    End Sub
    ''' <summary>
    ''' The common selection pattern: reset every left item, highlight the clicked one, then load
    ''' its page.
    ''' </summary>
    Private Sub botaoProdutos_Click(sender As Object, e As EventArgs) Handles botaoProdutos.Click

        SELECCIONAR(1)
        Me.botaoProdutos.ForeColor = CorDoTextoSeleccionado80
        Me.botaoProdutos.BackColor = CorDoFundoSeleccionado80
        IR_PARA_MENU_PRODUTOS()

    End Sub

    ''' <summary>
    ''' On No nothing happens here. On Yes the login dialog is shown modally, then the workspace is
    ''' refreshed, which also returns the room to the home page.
    ''' </summary>
    Private Sub MUDAR_DE_USUARIO()
        If MessageBox.Show("Tem certeza de que deseja cambiar o usuário?", "Confirmação: câmbio de usuário!", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            Dim FormularioDeLogin As New frmLoginMudarDeUsuario()
            FormularioDeLogin.ShowDialog()
            preparar_ambiente_de_trabalho()
        End If
    End Sub
    Private Sub IR_PARA_CLIENTES(Entidade50 As String)

        Dim MenuCliente As New Fz02MenuClientes
        MenuCliente.Dock = DockStyle.Fill
        MenuCliente.rodapeEntidade.Text = Entidade50
        Me.contentorSala.Controls.Clear()
        Me.contentorSala.Controls.Add(MenuCliente)

        ' Builds the heading from the entity name. "Cliente" gives "NOSSOS CLIENTES", and
        ' "Fornecedor" becomes "Fornecedore" plus "S", giving "NOSSOS FORNECEDORES".
        Dim M As String = UCase("NOSSOS " & Entidade50.Replace("Fornecedor", "Fornecedore") & "S")
        Me.legendaCabecalho.Text = M


    End Sub
    Private Sub subMenuRegisto_Click(sender As Object, e As EventArgs) Handles subMenuRegisto.Click
        Dim Registar As New Torvalor.UniversalForms.Frm00SobreRegisto
        ' The module code "PS", the company taxpayer number, the connection string and a literal
        ' licence string reach the registration form through its footer labels.
        Registar.rodapeCodigoModuloModulo.Text = "PS"
        Registar.rodapeNifDoCliente.Text = NAVEGANDO.NÓS_SOMOS.Contribuinte
        Registar.rodapeStringDeConexao.Text = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        Registar.rodapeStringDasLicencas.Text = "paranada"
        Registar.ShowDialog()
    End Sub
    Private Sub SobreOAplicativoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SobreOAplicativoToolStripMenuItem.Click
        Dim Registar As New LivroDePontosJalnevanEP.FrmSobre
        Registar.ShowDialog()
    End Sub
    Private Sub botaoReiniciar2_Click(sender As Object, e As EventArgs) Handles botaoReiniciar2.Click
        VOLTAR()
    End Sub
    ''' <summary>
    ''' Hides the form and removes it from the taskbar before opening the selected module menu for
    ''' the current user. Close runs only after ABRIR_O_MENU_SELECCIONADO returns.
    ''' </summary>
    Private Sub VOLTAR()

        Me.ShowInTaskbar = False
        Me.Hide()
        ModuloModulos.ABRIR_O_MENU_SELECCIONADO(EU2.USER_NAME)
        Me.Close()
    End Sub
    Private Sub botaoSair_Click(sender As Object, e As EventArgs) Handles botaoSair.Click
        ControladorDeCaixa.SAIR_DO_APLICATIVO()
    End Sub
    Private Sub botaoVoltar_Click(sender As Object, e As EventArgs) Handles botaoVoltar.Click
        VOLTAR()
    End Sub
    Private Sub itemConfigurarEmail2_Click(sender As Object, e As EventArgs)
        Dim componente As New ErmDadosDoEmail

        componente.ShowDialog()
    End Sub
    Private Sub InventárioLucroToolStripMenuItem_Click(sender As Object, e As EventArgs)

        Dim FORMULARIO_DE_PVT As New FrtPrevisaoLucro
        FORMULARIO_DE_PVT.ShowInTaskbar = False
        FORMULARIO_DE_PVT.ShowDialog()

    End Sub
    Private Sub PainelDeControloToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PainelDeControloToolStripMenuItem.Click
        ModuloModulos.ABRIR_PAINEL_DE_CONTROLO()

    End Sub
    ''' <summary>
    ''' Resets all four left menu items to the normal colours; each caller then paints its own item
    ''' with the selected pair.
    ''' </summary>
    Private Sub SELECCIONAR(Posicao_do_Botao50 As String)

        Me.botaoInicio.ForeColor = CorDoTextoNormal80
        Me.botaoInicio.BackColor = CorDoFundoNormal80

        Me.botaoFacturasProForma.ForeColor = CorDoTextoNormal80
        Me.botaoFacturasProForma.BackColor = CorDoFundoNormal80

        Me.botaoProdutos.ForeColor = CorDoTextoNormal80
        Me.botaoProdutos.BackColor = CorDoFundoNormal80

        Me.menuClientes.ForeColor = CorDoTextoNormal80
        Me.menuClientes.BackColor = CorDoFundoNormal80

    End Sub

    Private Sub ir_para_inicio()

        SELECCIONAR(1)
        Me.botaoInicio.ForeColor = CorDoTextoSeleccionado80
        Me.botaoInicio.BackColor = CorDoFundoSeleccionado80
        ' Refreshes the cash footers and puts back the pro-forma button's blue or green text that
        ' SELECCIONAR has just reset.
        CONTROLO_DE_CAIXA1()
        preparar_ambiente_de_trabalho()
        ' Needed because preparar_ambiente_de_trabalho swaps the page without touching the
        ' heading, which could still read "ENCOMENDAS" from the orders page.
        Me.legendaCabecalho.Text = "INÍCIO"

    End Sub

    Private Sub botaoFacturasProForma_Click(sender As Object, e As EventArgs) Handles botaoFacturasProForma.Click
        VENDER_REALMENTE_PROF()
    End Sub

    Private Sub ExposicaoUtilizadores_Click(sender As Object, e As EventArgs) Handles ExposicaoUtilizadores.Click
        Dim Frm As New Torvalor.UniversalForms.FrmUtilizadores
        Frm.rodapeStringDeConexao.Text = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        Frm.ShowDialog()
    End Sub

    Private Sub MudarDeUtilizadorToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MudarDeUtilizadorToolStripMenuItem.Click
        MUDAR_DE_USUARIO()
        ' Runs whether or not the user confirmed the change, so the backup check, privileges,
        ' title and shift label are refreshed in both cases.
        CARREGAMENTO_INICIAL()


    End Sub

    Private Sub botaoPrivilegiosImprimir_Click(sender As Object, e As EventArgs)
        Dim FormularioDeRelatorioDePrivilegios As New FrtPrivilegiosDoUsuario
        FormularioDeRelatorioDePrivilegios.rodapeCodigoModulo.Text = "Todos"
        FormularioDeRelatorioDePrivilegios.ShowDialog()
    End Sub
    ''' <summary>
    ''' Three outcomes: no own cash gives a visible red "not opened" label; a closed cash gives a
    ''' visible black "closed" label; an open cash hides the label after setting its green text.
    ''' </summary>
    Private Sub mostrar_informacao_do_turno()
        CONTROLO_DE_CAIXA1()
        Dim Caixa_de_hoje_A_MINHA_CAIXA_HOJE_Existe As Boolean
        Dim Caixa_de_hoje_A_MINHA_CAIXA_HOJE_Esta_Aberta As Boolean

        Caixa_de_hoje_A_MINHA_CAIXA_HOJE_Existe = NAVEGANDO.NÓS_A_MINHA_CAIXA.Existe
        If Caixa_de_hoje_A_MINHA_CAIXA_HOJE_Existe Then
            ' The open state is read only after the own cash is known to exist.
            Caixa_de_hoje_A_MINHA_CAIXA_HOJE_Esta_Aberta = NAVEGANDO.NÓS_A_MINHA_CAIXA.EstaAberto
            If Caixa_de_hoje_A_MINHA_CAIXA_HOJE_Esta_Aberta Then
                legendaInfoTurno.ForeColor = Color.Green
                legendaInfoTurno.BackColor = Color.White
                legendaInfoTurno.Visible = False
                legendaInfoTurno.Text = "O Caixa está aberto"
            Else

                Me.legendaInfoTurno.ForeColor = Color.White
                Me.legendaInfoTurno.BackColor = Color.Black
                Me.legendaInfoTurno.Visible = True
                Me.legendaInfoTurno.Text = "O turno de hoje já foi encerrado!"

            End If
        Else

            Me.legendaInfoTurno.ForeColor = Color.White
            Me.legendaInfoTurno.BackColor = Color.Red
            Me.legendaInfoTurno.Visible = True
            Me.legendaInfoTurno.Text = "O seu turno ainda não foi aberto!"

        End If

    End Sub

    ''' <summary>
    ''' A shift is opened only when the user has no own cash record. Because Existe is also True for
    ''' a closed shift, a shift already closed today cannot be reopened from here.
    ''' </summary>
    Private Sub ABRIR_UM_TURNO()

        If NAVEGANDO.NÓS_A_MINHA_CAIXA.Existe = False Then

            ' The current user, False and the module code "PS" are passed to the shift opener. The
            ' shift label is refreshed straight afterwards.
            ControladorDeCaixa.ABRIR_NOVO_TURNO_AGORA(EU2.USER_NAME, False, "PS")
            mostrar_informacao_do_turno()

        Else
            Dim Mensagem01 As String = "Não pode abrir novamente a caixa!" & vbCrLf & "Porque já foi aberta."
            MessageBox.Show(Mensagem01, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Warning)

        End If
    End Sub

    Private Sub AbrirOMeuTurnoToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles AbrirOMeuTurnoToolStripMenuItem1.Click
        ABRIR_UM_TURNO()
    End Sub

    Private Sub FecharOMeuTurnoToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles FecharOMeuTurnoToolStripMenuItem1.Click
        ' The shift label is not refreshed here; it changes on the next call to
        ' mostrar_informacao_do_turno.
        ModuloCAIXA.IR_FECHAR_A_CAIXA_DE_HOJE()

    End Sub

    Private Sub VerPrivilégiosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles VerPrivilégiosToolStripMenuItem.Click
        Dim FormularioDeRelatorioDePrivilegios As New FrtPrivilegiosDoUsuario
        FormularioDeRelatorioDePrivilegios.rodapeCodigoModulo.Text = "Todos"
        FormularioDeRelatorioDePrivilegios.ShowDialog()

    End Sub

    Private Sub CalculadoraDeIVAToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CalculadoraDeIVAToolStripMenuItem.Click
        Dim formularioNAvegador As New FrmCalculadorIvaIndirecto
        formularioNAvegador.ShowDialog()

    End Sub

    Private Sub ManutençãoDoAplicativoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ManutençãoDoAplicativoToolStripMenuItem.Click

        ' Entrar_no_painel_do_programador runs once the programmer login dialog has closed.
        Dim programador As New FrmLoginProgramador23
        programador.ShowDialog()
        ModuloProgramador.Entrar_no_painel_do_programador()

    End Sub

    Private Sub AlterarMinhaSenhaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AlterarMinhaSenhaToolStripMenuItem.Click
        ' The connection string and current user name are passed through footer labels so the
        ' password is changed for this user.
        Dim formularioRngreDeUsuario As New Torvalor.UniversalForms.FrmCambioDeSenha
        formularioRngreDeUsuario.rodapeStringDeConexao.Text = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        formularioRngreDeUsuario.rodaoeNomeDeUsuario.Text = EU2.USER_NAME
        formularioRngreDeUsuario.ShowDialog()

    End Sub

    Private Sub CópiaDeSegurançaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CópiaDeSegurançaToolStripMenuItem.Click
        Dim COPIAR As New FgCopiaDeSeguranca
        COPIAR.ShowDialog()
    End Sub

    Private Sub menuClientes_Click(sender As Object, e As EventArgs) Handles menuClientes.Click
        SELECCIONAR(1)
        Me.menuClientes.ForeColor = CorDoTextoSeleccionado80
        Me.menuClientes.BackColor = CorDoFundoSeleccionado80

        IR_PARA_CLIENTES("Cliente")
    End Sub

    Private Sub TabelaDePreçosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TabelaDePreçosToolStripMenuItem.Click
        Dim FORMULARIO_DE_PVT As New frmInventarioServicos
        ' The price table receives model "2" through its footer label.
        FORMULARIO_DE_PVT.rodapeModelo.Text = "2"
        FORMULARIO_DE_PVT.ShowDialog()

    End Sub

    Private Sub ServiçosPrestadosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ServiçosPrestadosToolStripMenuItem.Click

        Dim FORMULARIO_DE_PVT As New Frm11ServicosVendidosVertical
        ' The services sold report receives model "M02" and the current user name.
        FORMULARIO_DE_PVT.rodapeModelo.Text = "M02"
        FORMULARIO_DE_PVT.rodapeusername.Text = EU2.USER_NAME
        FORMULARIO_DE_PVT.ShowDialog()

    End Sub

    Private Sub FacturasEmitidasToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles FacturasEmitidasToolStripMenuItem1.Click
        ' The report opens only when the sales count is above zero; with no sales the user gets a
        ' warning instead.
        Dim QUANTAR_VENDAS_EXISTEM11 As Integer = vvvv.QUANTAR_VENDAS_EXISTEM
        If QUANTAR_VENDAS_EXISTEM11 > 0 Then
            Dim Formx As New frm013RelatorioDoCaixa
            Formx.rodapeActividade.Text = "PSMecanica"
            Formx.rodapeEhProforma.Text = "False"
            Formx.ShowDialog()
        Else

            Dim Mensagem1 As String = "Não existem Facturas para mostrar!" & vbCrLf & "Pode emitir uma Factura, indo no menu Vendas"
            MessageBox.Show(Mensagem1, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Warning)

        End If
    End Sub

    Private Sub OrçamentosEmitidosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OrçamentosEmitidosToolStripMenuItem.Click

        ' The period runs from one month before today to today. AddMonths clamps the day, so day
        ' 31 after a 30-day month starts on day 30. Dates reach the report as text through
        ' implicit conversion.
        Dim Frm2 As New FrtVendaServicosProforma32
        Frm2.rodapeInicio.Text = Now.Date.AddMonths(-1)
        Frm2.rodapeFim.Text = Now.Date
        Frm2.rodapeActividade.Text = "PSMecanica"
        Frm2.rodapeUsuarioMesmo.Text = EU2.USER_NAME
        Frm2.rodapeDiasVencimento.Text = "10"
        Frm2.rodapeEhProforma.Text = "True"
        Frm2.ShowDialog()
    End Sub

    ''' <summary>
    ''' The upper-cased panel model decides the outcome. "PAINEL 1" and "PAINEL 2" both open
    ''' FrmPainelDeControloM3 modally, and any other value only shows a message.
    ''' </summary>
    Sub ABRIR_PAINEL_DE_DOCUMENTOS()


        If UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_EXPOSICAO.ModeloDoPainel) = "PAINEL 1" Then

            Dim FORMULARIO_PRINCIPAL As New FrmPainelDeControloM3
            FORMULARIO_PRINCIPAL.ShowInTaskbar = False
            FORMULARIO_PRINCIPAL.ShowDialog()

        ElseIf UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_EXPOSICAO.ModeloDoPainel) = "PAINEL 2" Then

            Dim FORMULARIO_PRINCIPAL As New FrmPainelDeControloM3
            FORMULARIO_PRINCIPAL.ShowInTaskbar = False
            FORMULARIO_PRINCIPAL.ShowDialog()

        Else
            MessageBox.Show("O modelo do painel não foi definido!")
        End If

    End Sub

    ''' <summary>
    ''' This item is enabled only when CONTROLAR_PRIVILEGIOS2 found at least one of its ten
    ''' authorisation codes.
    ''' </summary>
    Private Sub AvançadoAdministradorToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AvançadoAdministradorToolStripMenuItem.Click
        ABRIR_PAINEL_DE_DOCUMENTOS()

    End Sub
    Private Sub botaoReiniciar_Click(sender As Object, e As EventArgs) Handles botaoReiniciar.Click
        ' Starts a new instance of the application and ends this one. Nothing here closes the cash
        ' shift first.
        ' Under Mono, Application.Restart ends only the innermost ShowDialog loop: End ends this process.
        Application.Restart()
        End
    End Sub

    Private Sub botaoInicio_Click(sender As Object, e As EventArgs) Handles botaoInicio.Click
        ir_para_inicio()
    End Sub
    ''' <summary>
    ''' Opens the current user's daily balance dialog modally.
    ''' </summary>
    Private Sub botaoQuantoRecebiHoje_Click(sender As Object, e As EventArgs) Handles botaoQuantoRecebiHoje.Click
        Dim FormuSALDOXXX As New FrmMeuSaldoDiario
        FormuSALDOXXX.ShowDialog()
    End Sub

End Class
