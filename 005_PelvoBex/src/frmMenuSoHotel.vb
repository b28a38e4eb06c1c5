' Acts as the main window of the hotel module. A left-hand menu swaps one docked user control at a
' time into contentorSala and sets legendaCabecalho, and menu items open modal forms and reports.
' Loading runs in a fixed order: the test-only items and pro-forma labels, the company
' configuration check, the footer copy of cash register state, then CARREGAMENTO_INICIAL with its
' once-a-day backup and licence check, and finally the start page. Register state comes from the
' shared NÓS_A_NOSA_CAIXA and NÓS_A_MINHA_CAIXA objects and the user from EU2, so the footer and
' turn banner change only when CONTROLO_DE_CAIXA1 or mostrar_informacao_do_turno run again. Child
' forms and controls get their parameters through footer labels such as rodapeCodigoModulo, set
' before they are shown.
Imports PelvoBex.NAVEGANDO
Imports PelvoBex.NAVEGANDO.NÓS_GOSTAMOS.DE_STOCK.STK_Produto
Imports PelvoBex.ConstantesDaTake1
Imports PelvoBex.Lanrobex.CliFornControler
Imports PelvoBex.ModuloFIN
Imports PelvoBex.Lanrobex
Imports Torvalor
Imports Torvalor.UniversalForms
Imports Torvalor.MySigmatron
Imports Torvalor.MySigmatron.MyMessageBox
Imports PelvoBex.NAVEGANDO.NÓS_GOSTAMOS
''' <summary>
''' Each sales entry point first checks through Lanrobex.Seriedor that every document series is
''' current before it shows a sales control.
''' </summary>
Public Class frmMenuSoHotel

    ''' <summary>
    ''' Built on the local connection string, unlike the other fields, which use
    ''' dalbenia.String_de_Conexao; CARREGAMENTO_INICIAL uses it to run the automatic backup.
    ''' </summary>
    Dim BBB As New Lanrobex.CopiasSigenatica(USCAR_STRING_DE_CONEXAO_LOCAL())
    Dim rr As New Lanrobex.CaixaIndividual(dalbenia.String_de_Conexao)
    Dim ppp As New Lanrobex.Produto(dalbenia.String_de_Conexao)
    Dim pfpf As New Lanrobex.VendaProf555(dalbenia.String_de_Conexao)
    ''' <summary>
    ''' Used by the issued-invoices menu item to count sales before it opens the report.
    ''' </summary>
    Dim vvvv As New Lanrobex.Venda(dalbenia.String_de_Conexao)
    Dim eeee As New Lanrobex.Encomenda444(dalbenia.String_de_Conexao)
    Private Sub CONTROLAR_PRIVILEGIOS2()
    End Sub
    ''' <summary>
    ''' Runs at load and again after a user change, so each step must bear repeating: labels are
    ''' simply overwritten, and the backup runs only when the daily check reports none for today's
    ''' date.
    ''' </summary>
    Private Sub CARREGAMENTO_INICIAL()
        Dim strConn As String = USCAR_STRING_DE_CONEXAO_LOCAL()
        legendaCabecalho.Text = "INÍCIO"
        preparar_ambiente_de_trabalho()
        Dim CobiaSigenatica As New Lanrobex.CopiasSigenatica(strConn)
        ' The check uses a fresh CopiasSigenatica on the same local connection string as the field
        ' BBB, which performs the backup itself.
        Dim Deve_fazer_backup_automatico As Boolean = Not CobiaSigenatica.ja_houve_back_up_hoje(Now.Date)
        Dim backUp_automatico_efectuado As Boolean
        If Deve_fazer_backup_automatico = True Then
            Dim NOME_AUTO_NAME As String
            Dim MomentoDaCopia As Date = Now
            ' Day and month are not zero-padded: day 5 of month 3 gives AutoBackUp_5_3_ followed
            ' by the four-digit year.
            NOME_AUTO_NAME = "AutoBackUp_" & MomentoDaCopia.Day & "_" & MomentoDaCopia.Month & "_" & MomentoDaCopia.Year
            ' Returns whether the backup succeeded; the user name, database path, backup folder
            ' and secondary backup location are passed straight through.
            backUp_automatico_efectuado = BBB.EXECTAR_UM_BACK_UP_DO_SERVIDOR33(NOME_AUTO_NAME, False, False, EU2.USER_NAME, dalbenia.Caminho_Completo_do_Banco, dalbenia.Pasta_de_Copias, NÓS_GOSTAMOS.DE_ESTADO.Local_do_BackUp_Secundario)
            If backUp_automatico_efectuado = True Then
                Dim PrimeiraSaudacao = "Bem vindo(a), " & EU2.Adjectivo & vbNewLine
                Dim ExplicacaoDaSaudacao = "Para garantir a segurança dos dados" & vbNewLine & "Efectuamos uma cópia de segurança automática."
                Dim ULtimaFrase = vbNewLine & vbNewLine & "Desejamos-lhe um bom trabalho."
                Dim MensagemDeAusdacao = PrimeiraSaudacao & ExplicacaoDaSaudacao & ULtimaFrase
                MessageBox.Show(MensagemDeAusdacao, "ANGOGESTÃO/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                ' A failed backup only produces this notice, and loading carries on either way.
                Dim ParteUm = String.Concat({"O SERVIDOR DE CÓPIAS DE SEGURANÇÃO NÃO ESTÁ DISPONÍVEL"})
                Dim Mensagem2 = String.Concat({""})
                Dim MensagemDeAusdacao = ParteUm & Mensagem2
                MessageBox.Show(MensagemDeAusdacao, "ANGOGESTÃO/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If

        CONTROLAR_PRIVILEGIOS2()
        ' UCase makes the mode comparison case-insensitive, so a lower-case setting also counts as
        ' training mode.
        Dim DeModoFormacao As Boolean = UCase(NÓS_GOSTAMOS.DE_EXPOSICAO.ModoDeUsoDoJALNEVAN) = "FORMAÇÃO"
        ' The whole left menu is enabled or disabled by the Boolean that the licence presenter
        ' returns; legendaRegisto and the training flag are handed to it as well.
        contentorEsquerda.Enabled = Torvalor.LicencaControladorACC.APRESENTAR(dalbenia.String_de_Conexao, "PS", legendaRegisto, DeModoFormacao, dalbenia.NsabiYamePrivada)
        rodapeDataUltimoDocumento.Text = MODULOSAFT.Data_do_Ultimo_documento
        Dim ControladorDePreferencias As New Lanrobex.ProcuradorDePreferencias(dalbenia.String_de_Conexao)

        ' Shows the company-setup preference as the text True or False.
        rodapeEpEstaConfigurada.Text = ControladorDePreferencias.BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("GERAL_EmpresaJaFoiConfigurada").ToString

        ' The window title is the version, a run of spaces as a separator, and then the user's
        ' full name.
        Dim Nome_Base_do_Ficheiro As String = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Versao_do_APP
        Dim PrimeiroDos3 As String = "ANGOGESTÃO PRO (gestão hoteleira) Versão " & Nome_Base_do_Ficheiro & "          "
        Dim UltimoDos3 As String = "Utilizador: Sr. " & EU2.NOME_COMPLETO
        Dim ALL3Strings As String = PrimeiroDos3 & UltimoDos3
        Me.Text = ALL3Strings
        ' Refreshes the cash footer and the turn banner last, so they reflect any state changed
        ' during loading.
        mostrar_informacao_do_turno()
    End Sub
    ''' <summary>
    ''' Order matters: the company configuration check and the register footer run before
    ''' CARREGAMENTO_INICIAL, and ir_para_inicio runs last. The start page that it loads through
    ''' preparar_ambiente_de_trabalho therefore replaces the sales control that IR_PARA_MENU_VENDAS
    ''' has just added.
    ''' </summary>
    Private Sub frmMenuSoHotel_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        menuExposicao.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        rodapeAccess.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        rodape4.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        ' Upper-cases the pro-forma name and appends S to make a plural, so a name Proforma
        ' becomes PROFORMAS.
        botaoFacturasProForma.Text = UCase(NÓS_GOSTAMOS.DE_FACTURAS_de_PS.NomeDaProforma) & "S"
        OrçamentosEmitidosToolStripMenuItem.Text = "Mapa de " & NÓS_GOSTAMOS.DE_FACTURAS_de_PS.NomeDaProforma & "s"
        ModuloESTADO.CONTROLAR_CONFIGURACAO_DA_EMPRESA()
        CONTROLO_DE_CAIXA1()
        CARREGAMENTO_INICIAL()
        IR_PARA_MENU_VENDAS()
        ir_para_inicio()
    End Sub
    ''' <summary>
    ''' Copies the shared register objects into footer labels; Boolean values become the text True
    ''' or False through implicit conversion. The sales button turns blue when the shared register's
    ''' Boolean state is True, and green otherwise.
    ''' </summary>
    Private Sub CONTROLO_DE_CAIXA1()
        rodapeCodigoCaixa.Text = NÓS_A_NOSA_CAIXA.Codigo_Caixa
        rodapeDataDeHoje.Text = NÓS_A_NOSA_CAIXA.Data_Abertura
        rodapeEstadoDaCaixa.Text = NÓS_A_NOSA_CAIXA.EstadoEmPortugues
        rodapeEstadoDaCaixaIngles.Text = NÓS_A_NOSA_CAIXA.EstadoBooleano
        rodapeNossaCaixaExiste.Text = NÓS_A_NOSA_CAIXA.Existe
        rodapeIdMinhaCaixa.Text = NÓS_A_MINHA_CAIXA.Codigo_Caixa
        rodpeEstadoMinhaCaixa.Text = NÓS_A_MINHA_CAIXA.EstaAberto
        rodapeDataMinhaCaixa.Text = NÓS_A_MINHA_CAIXA.Data_Registo
        rodapeMinhaCaixaExiste.Text = NÓS_A_MINHA_CAIXA.Existe
        If NÓS_A_NOSA_CAIXA.EstadoBooleano = True Then
            botaoVendas.ForeColor = Color.Blue
        Else
            botaoVendas.ForeColor = Color.Green
        End If
    End Sub
    Private Sub IR_PARA_MENU_VENDAS_PRO_FORMA()
        ' Clears contentorSala before adding, so only one docked control fills it at a time; each
        ' navigation method follows this pattern.
        contentorSala.Controls.Clear()
        Dim Mv As New Fz03MenuProforma
        Mv.Dock = DockStyle.Fill
        contentorSala.Controls.Add(Mv)
        legendaCabecalho.Text = "PRÓ-FORMAS"
    End Sub
    ''' <summary>
    ''' Shared by the form load, the start button and the user change. Besides refreshing the
    ''' footer, it replaces whatever is in contentorSala with the start page.
    ''' </summary>
    Private Sub preparar_ambiente_de_trabalho()
        rodape4.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        rodapeAccess.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        rodapeNomeFuncionario.Text = EU2.NOME_COMPLETO
        contentorEsquerda.Width = menuCompleto.Width
        contentorEsquerda.Width = menuCompleto.Width
        IR_PARA_PAGINA_INICIAL()
    End Sub
    Private Sub IR_PARA_PAGINA_INICIAL()
        contentorSala.Controls.Clear()
        Dim frnInventario As New Fz00PaginaInicialGeral
        frnInventario.Dock = DockStyle.Fill
        contentorSala.Controls.Add(frnInventario)

    End Sub
    ''' <summary>
    ''' The footer labels on the control act as its parameters: module code PS and pro-forma flag
    ''' False select ordinary sales. Button4 and Button3 are disabled before the control is shown.
    ''' </summary>
    Private Sub IR_PARA_MENU_VENDAS()
        contentorSala.Controls.Clear()
        Dim Mv As New Fz013MenuPSUniversal777
        Mv.Button4.Enabled = False
        Mv.Button3.Enabled = False
        Mv.rodapeCodigoModulo.Text = "PS"
        Mv.rodapeEhProForma.Text = "False"
        Mv.Dock = DockStyle.Fill
        contentorSala.Controls.Add(Mv)
        legendaCabecalho.Text = "CONTROLO DE HÓSPEDES"
    End Sub
    Private Sub IR_PARA_RESERVAS()
        contentorSala.Controls.Clear()
        Dim Viagens As New Fz02MenuReservas
        Viagens.Dock = DockStyle.Fill
        contentorSala.Controls.Add(Viagens)
        legendaCabecalho.Text = "RESERVAS DE QUARTO"
    End Sub
    ''' <summary>
    ''' Takes the same parameters as IR_PARA_MENU_VENDAS, but with the flag set to True and a
    ''' separate pro-forma control type.
    ''' </summary>
    Private Sub IR_PARA_MENU_VENDAS_PROF23()
        contentorSala.Controls.Clear()
        Dim Mv As New Fz013MenuPSUniversalPROF
        Mv.rodapeCodigoModulo.Text = "PS"
        Mv.rodapeEhProForma.Text = "True"
        Mv.Dock = DockStyle.Fill
        contentorSala.Controls.Add(Mv)
        legendaCabecalho.Text = "MINHAS FACTURAS PRÓ-FORMA/ORÇAMENTOS"
    End Sub

    ''' <summary>
    ''' SELECCIONAR first resets all four menu entries, so only the sales button stays highlighted.
    ''' </summary>
    Private Sub VENDER_REALMENTE()
        SELECCIONAR(1)
        botaoVendas.ForeColor = CorDoTextoSeleccionado80
        botaoVendas.BackColor = CorDoFundoSeleccionado80
        ' When a series is missing or discontinued, the user may fix it in FrmTiposDeDocumentos.
        ' The check then runs again, and the sales menu opens only if it now passes; otherwise the
        ' previous content stays while the button remains highlighted.
        If Lanrobex.Seriedor.TODAS_AS_SERIES_ESTAO_EM_DIAS(dalbenia.String_de_Conexao) = True Then
            IR_PARA_MENU_VENDAS()
        Else
            Dim DadosAinserir As String = "Notamos que existem documentos com séries inválidas!" & vbNewLine & "Algumns documentos estão sem séries ou com séries descontinusdas" & vbNewLine & vbNewLine & "Deseja atribuir as séries agora?"
            If MessageBox.Show(DadosAinserir, Lanrobex.programador.TituloDoMessageBoxPadrao, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                Dim t As New FrmTiposDeDocumentos
                t.ShowDialog()
                If Lanrobex.Seriedor.TODAS_AS_SERIES_ESTAO_EM_DIAS(dalbenia.String_de_Conexao) = True Then
                    IR_PARA_MENU_VENDAS()
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Mirrors VENDER_REALMENTE for pro-forma documents, with the same series check and the same
    ''' retry after FrmTiposDeDocumentos.
    ''' </summary>
    Private Sub VENDER_REALMENTE_PROF()
        SELECCIONAR(1)
        botaoFacturasProForma.ForeColor = CorDoTextoSeleccionado80
        botaoFacturasProForma.BackColor = CorDoFundoSeleccionado80
        If Lanrobex.Seriedor.TODAS_AS_SERIES_ESTAO_EM_DIAS(dalbenia.String_de_Conexao) = True Then
            IR_PARA_MENU_VENDAS_PROF23()
        Else
            Dim DadosAinserir As String = "Notamos que existem documentos com séries inválidas!" & vbNewLine & "Algumns documentos estão sem séries ou com séries descontinusdas" & vbNewLine & vbNewLine & "Deseja atribuir as séries agora?"
            If MessageBox.Show(DadosAinserir, Lanrobex.programador.TituloDoMessageBoxPadrao, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                Dim t As New FrmTiposDeDocumentos
                t.ShowDialog()
                If Lanrobex.Seriedor.TODAS_AS_SERIES_ESTAO_EM_DIAS(dalbenia.String_de_Conexao) = True Then
                    IR_PARA_MENU_VENDAS_PROF23()
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' preparar_ambiente_de_trabalho runs once the login dialog closes, whatever its result, so the
    ''' footer shows the name now held in EU2 and the start page is reloaded.
    ''' </summary>
    Private Sub MUDAR_DE_USUARIO()
        If MessageBox.Show("Tem certeza de que deseja cambiar o usuário?", "Confirmação: câmbio de usuário!", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Dim a As New frmLoginMudarDeUsuario
            a.ShowDialog()
            preparar_ambiente_de_trabalho()
        End If
    End Sub
    ''' <summary>
    ''' Entidade50 reaches the control through rodapeEntidade and also drives the header. Cliente
    ''' becomes NOSSOS CLIENTES, while Fornecedor is first turned into Fornecedore so that appending
    ''' S gives NOSSOS FORNECEDORES.
    ''' </summary>
    Private Sub IR_PARA_CLIENTES(ByVal Entidade50 As String)
        Dim Clientela As New Fz02MenuClientes
        Clientela.Dock = DockStyle.Fill
        Clientela.rodapeEntidade.Text = Entidade50
        contentorSala.Controls.Clear()
        contentorSala.Controls.Add(Clientela)
        Dim Legenda3 As String = UCase("NOSSOS " & Entidade50.Replace("Fornecedor", "Fornecedore") & "S")
        legendaCabecalho.Text = Legenda3
    End Sub
    ''' <summary>
    ''' The registration form receives the module code, the company tax number and the connection
    ''' string through its footer labels.
    ''' </summary>
    Private Sub subMenuRegisto_Click(sender As Object, e As EventArgs) Handles subMenuRegisto.Click
        Dim frm As New Frm00SobreRegisto
        frm.rodapeCodigoModuloModulo.Text = "PS"
        frm.rodapeNifDoCliente.Text = NAVEGANDO.NÓS_SOMOS.Contribuinte
        frm.rodapeStringDeConexao.Text = dalbenia.String_de_Conexao
        frm.rodapeStringDasLicencas.Text = "paranada"
        frm.ShowDialog()

    End Sub
    Private Sub SobreOAplicativoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SobreOAplicativoToolStripMenuItem.Click
        Dim ddd As New LivroDePontosJalnevanEP.FrmSobre
        ddd.ShowDialog()
    End Sub

    Private Sub botaoReiniciar2_Click(sender As Object, e As EventArgs) Handles botaoReiniciar2.Click
        VOLTAR()
    End Sub
    ''' <summary>
    ''' Hides the window and removes it from the taskbar before opening the module menu for the same
    ''' user, then closes this form.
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
        Dim ADE As New ErmDadosDoEmail
        ADE.ShowDialog()
    End Sub
    Private Sub InventárioLucroToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Dim A As New FrtPrevisaoLucro
        A.ShowInTaskbar = False
        A.ShowDialog()

    End Sub
    Private Sub PainelDeControloToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PainelDeControloToolStripMenuItem.Click
        ModuloModulos.ABRIR_PAINEL_DE_CONTROLO()
    End Sub
    ''' <summary>
    ''' Resets the start, sales, pro-forma and clients entries to the normal colours; each caller
    ''' then highlights its own entry.
    ''' </summary>
    Private Sub SELECCIONAR(Posicao_do_Botao50 As String)


        botaoInicio.ForeColor = CorDoTextoNormal80
        botaoInicio.BackColor = CorDoFundoNormal80

        botaoVendas.ForeColor = CorDoTextoNormal80
        botaoVendas.BackColor = CorDoFundoNormal80

        botaoFacturasProForma.ForeColor = CorDoTextoNormal80
        botaoFacturasProForma.BackColor = CorDoFundoNormal80

        menuClientes.ForeColor = CorDoTextoNormal80
        menuClientes.BackColor = CorDoFundoNormal80

    End Sub
    ''' <summary>
    ''' Field initialisers run when the form is constructed, so these colours are set before any
    ''' handler uses them, even though they are declared after SELECCIONAR.
    ''' </summary>
    Dim CorDoTextoNormal80 As Color = Color.Black
    Dim CorDoFundoNormal80 As Color = Color.White
    Dim CorDoTextoSeleccionado80 As Color = Color.White
    Dim CorDoFundoSeleccionado80 As Color = Color.Black
    ''' <summary>
    ''' Highlights the start button, refreshes the register footer and reloads the start page
    ''' through preparar_ambiente_de_trabalho.
    ''' </summary>
    Private Sub ir_para_inicio()
        SELECCIONAR(1)
        botaoInicio.ForeColor = CorDoTextoSeleccionado80
        botaoInicio.BackColor = CorDoFundoSeleccionado80

        CONTROLO_DE_CAIXA1()
        preparar_ambiente_de_trabalho()
    End Sub
    Private Sub botaoFacturasProForma_Click(sender As Object, e As EventArgs) Handles botaoFacturasProForma.Click

        VENDER_REALMENTE_PROF()

    End Sub

    ''' <summary>
    ''' Windows Forms raises this form-level KeyDown for keys typed in child controls only when
    ''' KeyPreview is on. F5 acts only if the sales button is enabled and all series are current. It
    ''' calls EMITIR_NOVA_FACTURA_RECIBO first, and VENDER_REALMENTE then repeats the series check
    ''' before showing the sales menu.
    ''' </summary>
    Private Sub frmMenuSoVendas_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F5 AndAlso botaoVendas.Enabled AndAlso Lanrobex.Seriedor.TODAS_AS_SERIES_ESTAO_EM_DIAS(dalbenia.String_de_Conexao) Then
            EMITIR_NOVA_FACTURA_RECIBO()
            VENDER_REALMENTE()
        End If
    End Sub

    Private Sub botaoVendas_Click(sender As Object, e As EventArgs) Handles botaoVendas.Click
        VENDER_REALMENTE()
    End Sub

    Private Sub ExposicaoUtilizadores_Click(sender As Object, e As EventArgs) Handles ExposicaoUtilizadores.Click
        Dim Frmuti As New FrmUtilizadores
        Frmuti.rodapeStringDeConexao.Text = dalbenia.String_de_Conexao
        Frmuti.ShowDialog()
    End Sub

    ''' <summary>
    ''' CARREGAMENTO_INICIAL runs even when the user answered No to the change. It refreshes the
    ''' title, the licence state and the turn banner, and repeats the daily backup check.
    ''' </summary>
    Private Sub MudarDeUtilizadorToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MudarDeUtilizadorToolStripMenuItem.Click
        MUDAR_DE_USUARIO()
        CARREGAMENTO_INICIAL()
    End Sub
    Private Sub botaoPrivilegiosImprimir_Click(sender As Object, e As EventArgs)
        Dim rpt As New FrtPrivilegiosDoUsuario
        rpt.rodapeCodigoModulo.Text = "Todos"
        rpt.ShowDialog()
    End Sub
    ''' <summary>
    ''' There are three outcomes. No own register gives a red not-opened banner; an existing but
    ''' closed register gives a black already-closed banner; an open register hides the banner.
    ''' </summary>
    Private Sub mostrar_informacao_do_turno()
        Call CONTROLO_DE_CAIXA1()
        If NÓS_A_MINHA_CAIXA.Existe = True Then
            If NÓS_A_MINHA_CAIXA.EstaAberto = True Then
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
    ''' <summary>
    ''' Opens a turn for the current user with module code PS only when no own register exists yet,
    ''' then refreshes the banner. An existing register is refused, whether it is open or closed.
    ''' </summary>
    Private Sub ABRIR_UM_TURNO()
        If NÓS_A_MINHA_CAIXA.Existe = False Then
            ControladorDeCaixa.ABRIR_NOVO_TURNO_AGORA(EU2.USER_NAME, False, "PS")
            mostrar_informacao_do_turno()
        Else
            Dim ddd As String = "Não pode abrir novamente a caixa!" & vbNewLine & "Porque já foi aberta."
            MessageBox.Show(ddd, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    Private Sub AbrirOMeuTurnoToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles AbrirOMeuTurnoToolStripMenuItem1.Click
        ABRIR_UM_TURNO()
    End Sub

    Private Sub FecharOMeuTurnoToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles FecharOMeuTurnoToolStripMenuItem1.Click
        ModuloCAIXA.IR_FECHAR_A_CAIXA_DE_HOJE()
    End Sub

    Private Sub VerPrivilégiosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles VerPrivilégiosToolStripMenuItem.Click
        Dim rpt As New FrtPrivilegiosDoUsuario
        rpt.rodapeCodigoModulo.Text = "Todos"
        rpt.ShowDialog()
    End Sub

    Private Sub CalculadoraDeIVAToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CalculadoraDeIVAToolStripMenuItem.Click
        Dim A As New frmCalculadorIvaIndirecto
        A.ShowDialog()
    End Sub

    Private Sub ManutençãoDoAplicativoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ManutençãoDoAplicativoToolStripMenuItem.Click
        Dim dxa As New frmLoginProgramador23
        dxa.ShowDialog()
        ModuloProgramador.Entrar_no_painel_do_programador()
    End Sub

    Private Sub AlterarMinhaSenhaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AlterarMinhaSenhaToolStripMenuItem.Click
        Dim Fr As New FrmCambioDeSenha
        Fr.rodapeStringDeConexao.Text = dalbenia.String_de_Conexao
        Fr.rodaoeNomeDeUsuario.Text = EU2.USER_NAME
        Fr.ShowDialog()
    End Sub

    Private Sub CópiaDeSegurançaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CópiaDeSegurançaToolStripMenuItem.Click
        Dim Fg As New FgCopiaDeSeguranca
        Fg.ShowDialog()
    End Sub

    Private Sub menuClientes_Click(sender As Object, e As EventArgs) Handles menuClientes.Click
        SELECCIONAR(1)
        menuClientes.ForeColor = CorDoTextoSeleccionado80
        menuClientes.BackColor = CorDoFundoSeleccionado80
        IR_PARA_CLIENTES("Cliente")

    End Sub

    Private Sub TabelaDePreçosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TabelaDePreçosToolStripMenuItem.Click
        Dim ss As New frmInventarioServicos
        ss.rodapeModelo.Text = "2"
        ss.ShowDialog()
    End Sub

    Private Sub ServiçosPrestadosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ServiçosPrestadosToolStripMenuItem.Click
        Dim Rptv As New Frm11ServicosVendidosVertical
        Rptv.rodapeModelo.Text = "M02"
        Rptv.rodapeusername.Text = EU2.USER_NAME
        Rptv.ShowDialog()
    End Sub

    Private Sub FacturasEmitidasToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles FacturasEmitidasToolStripMenuItem1.Click
        ' The report opens only when the count is at least one; with zero sales the user is told
        ' to issue an invoice first.
        Dim Rptv As Integer = vvvv.QUANTAR_VENDAS_EXISTEM

        If Rptv > 0 Then
            Dim Rpt As New frm013RelatorioDoCaixa
            Rpt.rodapeActividade.Text = "PSMecanica"
            Rpt.rodapeEhProforma.Text = "False"
            Rpt.ShowDialog()
        Else
            Dim ss As String = "Não existem Facturas para mostrar!" & vbNewLine & "Pode emitir uma Factura, indo no menu Vendas"
            MessageBox.Show(ss, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    Private Sub OrçamentosEmitidosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OrçamentosEmitidosToolStripMenuItem.Click
        Dim Rpt As New FrtVendaServicosProforma32
        ' The range runs from one calendar month back to today. Opened on the 15th, it starts on
        ' the 15th of the previous month; AddMonths clamps to the last day of a shorter month, so
        ' the 31st goes back to the 30th, 29th or 28th.
        Rpt.rodapeInicio.Text = Now.Date.AddMonths(-1)
        Rpt.rodapeFim.Text = Now.Date
        Rpt.rodapeActividade.Text = "PSMecanica"
        Rpt.rodapeUsuarioMesmo.Text = EU2.USER_NAME
        ' A ten-day due period and the pro-forma flag True are passed as text.
        Rpt.rodapeDiasVencimento.Text = "10"
        Rpt.rodapeEhProforma.Text = "True"
        Rpt.ShowDialog()
    End Sub

    ''' <summary>
    ''' UCase makes the model name case-insensitive. PAINEL 1 and PAINEL 2 both open
    ''' FrmPainelDeControloM3 as a modal dialog, and any other value, including an empty one, shows
    ''' a notice instead.
    ''' </summary>
    Sub ABRIR_PAINEL_DE_DOCUMENTOS()
        If UCase(NÓS_GOSTAMOS.DE_EXPOSICAO.ModeloDoPainel) = "PAINEL 1" Then
            Dim paai1 As New FrmPainelDeControloM3
            paai1.ShowInTaskbar = False
            paai1.ShowDialog()
        ElseIf UCase(NÓS_GOSTAMOS.DE_EXPOSICAO.ModeloDoPainel) = "PAINEL 2" Then
            Dim paai2 As New FrmPainelDeControloM3
            paai2.ShowInTaskbar = False
            paai2.ShowDialog()
        Else
            MessageBox.Show("O modelo do painel não foi definido!")
        End If
    End Sub

    Private Sub AvançadoAdministradorToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AvançadoAdministradorToolStripMenuItem.Click
        ABRIR_PAINEL_DE_DOCUMENTOS()
    End Sub

    Private Sub botaoReiniciar_Click(sender As Object, e As EventArgs) Handles botaoReiniciar.Click
        ' Under Mono, Application.Restart ends only the innermost ShowDialog loop: End ends this process.
        Application.Restart()
        End
    End Sub

    Private Sub botaoInicio_Click(sender As Object, e As EventArgs) Handles botaoInicio.Click
        ir_para_inicio()
    End Sub

    ''' <summary>
    ''' Unlike the other navigation methods, these two room menus leave legendaCabecalho unchanged,
    ''' so the header keeps whatever the last section set.
    ''' </summary>
    Private Sub IR_PARA_MENU_VIAGENS()
        contentorSala.Controls.Clear()
        Dim Viagens As New Fz02MenuQuartosDepreciando
        Viagens.Dock = DockStyle.Fill
        contentorSala.Controls.Add(Viagens)
    End Sub
    Private Sub IR_PARA_MENU_QUARTOS_BACANA()
        contentorSala.Controls.Clear()
        Dim Viagens As New Fz02MenuQuartosBacana17
        Viagens.Dock = DockStyle.Fill
        contentorSala.Controls.Add(Viagens)
    End Sub
    Private Sub botaoViagens_Click(sender As Object, e As EventArgs) Handles botaoViagens.Click
        IR_PARA_MENU_QUARTOS_BACANA()
    End Sub

    Private Sub CategoriasDeViaturasToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CategoriasDeViaturasToolStripMenuItem.Click
        ' Opens the room category form in new-record mode through rodapeCodigoCategoria.
        Dim aa As New F09CategoriaQuarto
        aa.rodapeCodigoCategoria.Text = "Novo"
        aa.ShowDialog()
    End Sub

    Private Sub AutocarrosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AutocarrosToolStripMenuItem.Click
        Dim aa As New F17Quarto
        aa.ShowDialog()
    End Sub

    Private Sub MenuQuartosQuaseDepreciadosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MenuQuartosQuaseDepreciadosToolStripMenuItem.Click
        IR_PARA_MENU_VIAGENS()
    End Sub

    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
        ' Shows the room reservations section and sets its header.
        IR_PARA_RESERVAS()
    End Sub

    Private Sub TabelaDePreçosToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles TabelaDePreçosToolStripMenuItem2.Click
        Dim xSs As New Frt17TabelaDeprecos
        xSs.rodapeModelo.Text = "01"
        xSs.ShowDialog()
    End Sub

    Private Sub ListaDeQuartosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ListaDeQuartosToolStripMenuItem.Click
        Dim xSs As New Frt17RelatoriQuartos
        xSs.rodapeModelo.Text = "01"
        xSs.ShowDialog()
    End Sub

    Private Sub ReservasToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ReservasToolStripMenuItem.Click
        ' The reservation report receives a fixed code, stage and model through its footer labels.
        Dim xSs As New Frt17RelatorioReserva
        xSs.rodapeCodigoOrcamento.Text = "OME01"
        xSs.rodapeEtapa.Text = "Inicio"
        xSs.rodapeModelo.Text = "01"
        xSs.ShowDialog()
    End Sub

    Private Sub VendaDeQuartosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles VendaDeQuartosToolStripMenuItem.Click
        Dim xSs As New Frt17VendaDeQuarto
        xSs.rodapeModelo.Text = "01"
        xSs.ShowDialog()
    End Sub

    Private Sub botaoQuantoRecebi_Click(sender As Object, e As EventArgs) Handles botaoQuantoRecebi.Click
        Dim QR As New FrmMeuSaldoDiario
        QR.ShowDialog()
    End Sub
End Class
