' Main menu form for the travel-ticket sales module. On Load it fills the footer with till data,
' checks company setup and invoice notices, runs a once-a-day automatic backup, applies the
' licence to the left menu, sets the window title and shows the start page. Navigation buttons
' swap one docked user control inside contentorSala and mostly set legendaCabecalho to match. Menu
' items open modal forms, and some pass parameters through hidden footer labels. Shared state
' comes from the global holders dalbenia, EU2 and NAVEGANDO.
Imports Lanrobex
Imports Torvalor
Public Class frmMenuSoAgViagem
    '-----------------------OBJECTOS QUE SERÃO USADOS POR TODOS SUBMENUS-------------------------
    Dim BBB As New CopiasSigenatica(USCAR_STRING_DE_CONEXAO_LOCAL())
    Dim rr As New CaixaIndividual(dalbenia.String_de_Conexao)
    Dim ppp As New Produto(dalbenia.String_de_Conexao)
    Dim pfpf As New VendaProf555(dalbenia.String_de_Conexao)
    Dim vvvv As New Lanrobex.Venda(dalbenia.String_de_Conexao)
    Dim eeee As New Encomenda444(dalbenia.String_de_Conexao)
    ''' <summary>
    ''' SELECCIONAR resets the three side buttons to the two "Normal80" colours. Each caller then
    ''' paints its own button with the two "Seleccionado80" colours, so exactly that button looks
    ''' highlighted.
    ''' </summary>
    Dim CorDoTextoNormal80 As Color = Color.Black
    Dim CorDoFundoNormal80 As Color = Color.White
    Dim CorDoTextoSeleccionado80 As Color = Color.White
    Dim CorDoFundoSeleccionado80 As Color = Color.Black
    '-----------------------------------*********----------------------------------------------
    Private Sub CONTROLAR_PRIVILEGIOS2()

    End Sub
    ''' <summary>
    ''' Runs from Load and again after a user change: start page, daily backup, licence, footer,
    ''' title and shift banner, in that order.
    ''' </summary>
    Private Sub CARREGAMENTO_INICIAL()
        Dim xstrin13 As String = USCAR_STRING_DE_CONEXAO_LOCAL()
        Me.legendaCabecalho.Text = "INÍCIO"
        ' Shows the start page before the backup message box, so the form already has content
        ' behind the dialog.
        preparar_ambiente_de_trabalho()
        '-----------------------FAZENDO BACK UP----------------------------------------
        Dim cpSig3 As New CopiasSigenatica(xstrin13)
        ' The comparison with False makes foiFeito2 True only when no backup exists yet for today.
        ' A second run on the same day skips the whole block.
        Dim foiFeito2 As Boolean = cpSig3.ja_houve_back_up_hoje(Now.Date) = False
        If foiFeito2 = True Then
            Dim MomentoDaCopia As Date = Now
            ' Date parts are not zero-padded. Day 7 of month 9 gives "AutoBackUp_7_9_" followed by
            ' the year.
            Dim nomeDoAuto3 As String = "AutoBackUp_" & MomentoDaCopia.Day & "_" & MomentoDaCopia.Month & "_" & MomentoDaCopia.Year
            ' The result decides which message the user sees. True gives the welcome note; False
            ' reports that the backup server is unavailable.
            Dim foi2222222 As Boolean = BBB.EXECTAR_UM_BACK_UP_DO_SERVIDOR33(nomeDoAuto3, False, False, EU2.USER_NAME, dalbenia.Caminho_Completo_do_Banco, dalbenia.Pasta_de_Copias, NÓS_GOSTAMOS.DE_ESTADO.Local_do_BackUp_Secundario)
            If foi2222222 = True Then
                Dim msg1 = "Bem vindo(a), " & EU2.Adjectivo & vbNewLine
                Dim msg2 = "Para garantir a segurança dos dados" & vbNewLine & "Efectuamos uma cópia de segurança automática."
                Dim msg3 = vbNewLine & vbNewLine & "Desejamos-lhe um bom trabalho."
                Dim msg = msg1 & msg2 & msg3
                MessageBox.Show(msg, "ANGOGESTÃO/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Else
                Dim msg1 = "O SERVIDOR DE CÓPIAS DE SEGURANÇÃO NÃO ESTÁ DISPONÍVEL"
                Dim msg2 = ""
                Dim msg = msg1 & msg2
                MessageBox.Show(msg, "ANGOGESTÃO/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            End If
        End If
        '-----------------------------------------------------------------------------
        CONTROLAR_PRIVILEGIOS2()
        ' The comparison is case-insensitive because of UCase, so "Formação" and "FORMAÇÃO" both
        ' set the flag passed to the licence check.
        Dim eeeee As Boolean = UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_EXPOSICAO.ModoDeUsoDoJALNEVAN) = "FORMAÇÃO"
        ' The licence check's Boolean result enables or disables the whole left menu, so an
        ' unlicensed install keeps the form open but blocks its side navigation.
        contentorEsquerda.Enabled = LicencaControladorACC.APRESENTAR(dalbenia.String_de_Conexao, "PS", legendaRegisto, eeeee, dalbenia.NsabiYamePrivada)
        rodapeDataUltimoDocumento.Text = Data_do_Ultimo_documento
        Dim ppp3 As New ProcuradorDePreferencias(dalbenia.String_de_Conexao)
        ' The Boolean preference is shown as the text "True" or "False" in the footer.
        rodapeEpEstaConfigurada.Text = ppp3.BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("GERAL_EmpresaJaFoiConfigurada").ToString

        Dim versao2 As String = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Versao_do_APP
        ' The trailing spaces separate the version from the user name in the title bar.
        Dim msg12 = "ANGOGESTÃO PRO (Venda de Bilhetes de Viagem) Versão " & versao2 & "          "
        Dim msg22 = "Utilizador: Sr. " & EU2.NOME_COMPLETO
        Dim msg32 = msg12 & msg22
        Me.Text = msg32
        mostrar_informacao_do_turno()
    End Sub

    ''' <summary>
    ''' Order matters: footer till data is filled before CARREGAMENTO_INICIAL reads it for the shift
    ''' banner. ir_para_inicio runs last.
    ''' </summary>
    Private Sub frmMenuSoAgViagem_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        menuExposicao.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        rodapeAccess.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        rodape4.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        ' The button shows the configured pro-forma name in capitals, pluralised with "S". The
        ' menu item below uses the original casing with "s".
        botaoFacturasProForma.Text = UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS_de_PS.NomeDaProforma) & "S"
        OrçamentosEmitidosToolStripMenuItem.Text = "Mapa de " & NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS_de_PS.NomeDaProforma & "s"
        CONTROLAR_CONFIGURACAO_DA_EMPRESA()
        CONTROLA_NOTIFICACOES_DE_FACTURAS()

        CONTROLO_DE_CAIXA1()
        CARREGAMENTO_INICIAL()
        IR_PARA_MENU_VENDAS()  '(POR_DEFEITO AO INICIAR IR PARA PÁGINA DE VENDAS)
        ' ir_para_inicio highlights botaoInicio and, through preparar_ambiente_de_trabalho, loads
        ' the start page into contentorSala. The start page is therefore what remains visible once
        ' Load finishes.
        ir_para_inicio()
    End Sub
    ''' <summary>
    ''' Copies the shared till state into footer labels. Two sets are shown: NÓS_A_NOSA_CAIXA is the
    ''' till, and NÓS_A_MINHA_CAIXA is the current user's shift. mostrar_informacao_do_turno calls
    ''' this before reading the same values.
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
    End Sub
    Private Sub IR_PARA_MENU_VENDAS_PRO_FORMA()
        ' Every panel switch clears contentorSala first, so only one docked user control is ever
        ' shown there.
        contentorSala.Controls.Clear()
        Dim BotoesVenda1 As New Fz03MenuProforma
        BotoesVenda1.Dock = DockStyle.Fill
        contentorSala.Controls.Add(BotoesVenda1)
        Me.legendaCabecalho.Text = "PRÓ-FORMAS"
    End Sub
    Private Sub preparar_ambiente_de_trabalho()
        ' Test-only footer labels follow the same flag that Load uses, so they stay consistent
        ' after a user change.
        rodape4.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        rodapeAccess.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Me.rodapeNomeFuncionario.Text = EU2.NOME_COMPLETO
        Me.contentorEsquerda.Width = menuCompleto.Width
        Me.contentorEsquerda.Width = Me.menuCompleto.Width
        IR_PARA_PAGINA_INICIAL()
    End Sub
    Private Sub IR_PARA_PAGINA_INICIAL()
        contentorSala.Controls.Clear()
        Dim BotoesVenda1 As New Fz00PaginaInicialGeral
        BotoesVenda1.Dock = DockStyle.Fill
        contentorSala.Controls.Add(BotoesVenda1)
    End Sub
    ''' <summary>
    ''' Default services sales panel. Button3 and Button4 are disabled, and the module code and
    ''' pro-forma flag are passed as label text that the user control reads.
    ''' </summary>
    Private Sub IR_PARA_MENU_VENDAS()
        contentorSala.Controls.Clear()
        Dim BotoesVenda1 As New Fz013MenuPSUniversal777
        BotoesVenda1.Button4.Enabled = False
        BotoesVenda1.Button3.Enabled = False
        BotoesVenda1.rodapeCodigoModulo.Text = "PS"
        BotoesVenda1.rodapeEhProForma.Text = "False"
        BotoesVenda1.Dock = DockStyle.Fill
        contentorSala.Controls.Add(BotoesVenda1)
        Me.legendaCabecalho.Text = "MINHAS VENDAS (DE SERVIÇOS)"
    End Sub
    ''' <summary>
    ''' Same kind of panel as IR_PARA_MENU_VENDAS, but uses the pro-forma control with the flag
    ''' "True" and leaves its buttons as they are.
    ''' </summary>
    Private Sub IR_PARA_MENU_VENDAS_PROF23()
        contentorSala.Controls.Clear()
        Dim BotoesVenda1 As New Fz013MenuPSUniversalPROF
        BotoesVenda1.rodapeCodigoModulo.Text = "PS"
        BotoesVenda1.rodapeEhProForma.Text = "True"
        BotoesVenda1.Dock = DockStyle.Fill
        contentorSala.Controls.Add(BotoesVenda1)
        Me.legendaCabecalho.Text = "MINHAS FACTURAS PRÓ-FORMA/ORÇAMENTOS"
    End Sub
    ''' <summary>
    ''' The button is highlighted before the series check. If the user declines, or the series are
    ''' still invalid after the dialog, the highlight stays but contentorSala keeps its previous
    ''' panel.
    ''' </summary>
    Private Sub VENDER_REALMENTE_PROF()
        SELECCIONAR(1)
        botaoFacturasProForma.ForeColor = CorDoTextoSeleccionado80
        botaoFacturasProForma.BackColor = CorDoFundoSeleccionado80
        If Seriedor.TODAS_AS_SERIES_ESTAO_EM_DIAS(dalbenia.String_de_Conexao) = True Then
            IR_PARA_MENU_VENDAS_PROF23()
        Else
            Dim msg = "Notamos que existem documentos com séries inválidas!" & vbNewLine & "Algumns documentos estão sem séries ou com séries descontinusdas" & vbNewLine & vbNewLine & "Deseja atribuir as séries agora?"
            If MessageBox.Show(msg, programador.TituloDoMessageBoxPadrao, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                Dim frm29 As New FrmTiposDeDocumentos
                frm29.ShowDialog()
                ' Series are checked again after the modal dialog, so the panel opens only if the
                ' dialog actually fixed every series.
                If Seriedor.TODAS_AS_SERIES_ESTAO_EM_DIAS(dalbenia.String_de_Conexao) = True Then
                    IR_PARA_MENU_VENDAS_PROF23()
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Refreshes only the user-dependent layout after the login dialog. The caller
    ''' MudarDeUtilizadorToolStripMenuItem_Click adds the full initial load.
    ''' </summary>
    Private Sub MUDAR_DE_USUARIO()
        Dim aa2 = MessageBox.Show("Tem certeza de que deseja cambiar o usuário?", "Confirmação: câmbio de usuário!", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If aa2 = Windows.Forms.DialogResult.Yes Then
            Dim ff As New frmLoginMudarDeUsuario
            ff.ShowDialog()
            preparar_ambiente_de_trabalho()
        End If
    End Sub
    ''' <summary>
    ''' Builds the header from the entity name. "Cliente" gives "NOSSOS CLIENTES"; "Fornecedor"
    ''' becomes "Fornecedore", then "NOSSOS FORNECEDORES".
    ''' </summary>
    Private Sub IR_PARA_CLIENTES(Entidade50 As String)
        Dim Clientes12 As New Fz02MenuClientes
        Clientes12.Dock = DockStyle.Fill
        ' The entity name reaches the user control through its footer label, set before the
        ' control is added.
        Clientes12.rodapeEntidade.Text = Entidade50
        contentorSala.Controls.Clear()
        contentorSala.Controls.Add(Clientes12)
        Dim msg13 = UCase("NOSSOS " & Entidade50.Replace("Fornecedor", "Fornecedore") & "S")
        Me.legendaCabecalho.Text = msg13
    End Sub
    Private Sub subMenuRegisto_Click(sender As System.Object, e As System.EventArgs) Handles subMenuRegisto.Click
        ' The about/registration form gets its module code, taxpayer number and connection string
        ' through hidden footer labels.
        Dim ff As New Torvalor.UniversalForms.Frm00SobreRegisto
        ff.rodapeCodigoModuloModulo.Text = "PS"
        ff.rodapeNifDoCliente.Text = NAVEGANDO.NÓS_SOMOS.Contribuinte
        ff.rodapeStringDeConexao.Text = dalbenia.String_de_Conexao
        ff.rodapeStringDasLicencas.Text = "paranada"
        ff.ShowDialog()
    End Sub
    '*******************************************************************
    '*******************************************************************
    '*******************************************************************
    Private Sub SobreOAplicativoToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SobreOAplicativoToolStripMenuItem.Click
        Dim ff As New LivroDePontosJalnevanEP.FrmSobre
        ff.ShowDialog()
    End Sub
    Private Sub botaoReiniciar2_Click(sender As System.Object, e As System.EventArgs) Handles botaoReiniciar2.Click
        VOLTAR()
    End Sub
    ''' <summary>
    ''' The form is hidden and removed from the taskbar before the other menu is opened for the same
    ''' user name. It is closed only after ABRIR_O_MENU_SELECCIONADO returns.
    ''' </summary>
    Private Sub VOLTAR()
        Me.ShowInTaskbar = False
        Me.Hide()
        ABRIR_O_MENU_SELECCIONADO(EU2.USER_NAME)
        Me.Close()
    End Sub
    Private Sub botaoSair_Click(sender As System.Object, e As System.EventArgs) Handles botaoSair.Click
        SAIR_DO_APLICATIVO()
    End Sub
    Private Sub botaoVoltar_Click(sender As System.Object, e As System.EventArgs) Handles botaoVoltar.Click
        VOLTAR()
    End Sub
    Private Sub itemConfigurarEmail2_Click(sender As System.Object, e As System.EventArgs)
        Dim rrr2 As New ErmDadosDoEmail
        rrr2.ShowDialog()
    End Sub
    Private Sub InventárioLucroToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        Dim rr As New FrtPrevisaoLucro
        rr.ShowInTaskbar = False
        rr.ShowDialog()
    End Sub
    Private Sub PainelDeControloToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles PainelDeControloToolStripMenuItem.Click
        ABRIR_PAINEL_DE_CONTROLO()
    End Sub
    ''' <summary>
    ''' The position argument does not affect the result. All three side buttons are always reset to
    ''' the normal colours.
    ''' </summary>
    Private Sub SELECCIONAR(Posicao_do_Botao50 As String)
        botaoInicio.ForeColor = CorDoTextoNormal80
        botaoInicio.BackColor = CorDoFundoNormal80
        botaoFacturasProForma.ForeColor = CorDoTextoNormal80
        botaoFacturasProForma.BackColor = CorDoFundoNormal80
        menuClientes.ForeColor = CorDoTextoNormal80
        menuClientes.BackColor = CorDoFundoNormal80
    End Sub
    ''' <summary>
    ''' Refreshes till data and reloads the start page each time, so returning "home" also updates
    ''' the footer.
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
    Private Sub ExposicaoUtilizadores_Click(sender As System.Object, e As System.EventArgs) Handles ExposicaoUtilizadores.Click
        Dim ff As New Torvalor.UniversalForms.FrmUtilizadores
        ff.rodapeStringDeConexao.Text = dalbenia.String_de_Conexao
        ff.ShowDialog()
    End Sub
    ''' <summary>
    ''' CARREGAMENTO_INICIAL runs even if the user answered No. That redoes the licence check, title
    ''' and shift banner, but skips the backup if one was already made today.
    ''' </summary>
    Private Sub MudarDeUtilizadorToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles MudarDeUtilizadorToolStripMenuItem.Click
        MUDAR_DE_USUARIO()
        CARREGAMENTO_INICIAL()
    End Sub
    Private Sub botaoPrivilegiosImprimir_Click(sender As System.Object, e As System.EventArgs)
        Dim ppi As New FrtPrivilegiosDoUsuario
        ppi.rodapeCodigoModulo.Text = "Todos"
        ppi.ShowDialog()
    End Sub
    '---------------------------------REAPROVEITANDO FUNÇÕES DO CAIXA------------------------
    Private Sub mostrar_informacao_do_turno()
        CONTROLO_DE_CAIXA1()
        If NAVEGANDO.NÓS_A_MINHA_CAIXA.Existe = True Then
            If NAVEGANDO.NÓS_A_MINHA_CAIXA.EstaAberto = True Then
                legendaInfoTurno.ForeColor = Color.Green
                legendaInfoTurno.BackColor = Color.White
                ' The text is still set while the banner is hidden, so showing the label later
                ' displays a correct message.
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
    ''' A shift is opened only when none exists, with module "PS". The banner is refreshed straight
    ''' after so the red warning disappears.
    ''' </summary>
    Private Sub ABRIR_UM_TURNO()
        If NAVEGANDO.NÓS_A_MINHA_CAIXA.Existe = False Then
            ABRIR_NOVO_TURNO_AGORA(EU2.USER_NAME, False, "PS")
            mostrar_informacao_do_turno()
        Else
            Dim msgg As String = "Não pode abrir novamente a caixa!" & vbNewLine & "Porque já foi aberta."
            MessageBox.Show(msgg, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub
    Private Sub AbrirOMeuTurnoToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles AbrirOMeuTurnoToolStripMenuItem1.Click
        ABRIR_UM_TURNO()
    End Sub
    Private Sub FecharOMeuTurnoToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles FecharOMeuTurnoToolStripMenuItem1.Click
        ' The close action is handed to ModuloCAIXA. The banner here is not refreshed until the
        ' next call to mostrar_informacao_do_turno.
        ModuloCAIXA.IR_FECHAR_A_CAIXA_DE_HOJE()
    End Sub
    '---------------------------------------------------------------------
    Private Sub VerPrivilégiosToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles VerPrivilégiosToolStripMenuItem.Click
        Dim ppi As New FrtPrivilegiosDoUsuario
        ppi.rodapeCodigoModulo.Text = "Todos"
        ppi.ShowDialog()
    End Sub
    Private Sub CalculadoraDeIVAToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CalculadoraDeIVAToolStripMenuItem.Click
        Dim ppi As New FrmCalculadorIvaIndirecto
        ppi.ShowDialog()
    End Sub
    Private Sub ManutençãoDoAplicativoToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ManutençãoDoAplicativoToolStripMenuItem.Click
        Dim ff As New FrmLoginProgramador23
        ff.ShowDialog()
        ' Entrar_no_painel_do_programador is called after the login dialog closes, whatever the
        ' dialog's outcome.
        Entrar_no_painel_do_programador()
    End Sub
    Private Sub AlterarMinhaSenhaToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AlterarMinhaSenhaToolStripMenuItem.Click
        Dim ff As New Torvalor.UniversalForms.FrmCambioDeSenha
        ff.rodapeStringDeConexao.Text = dalbenia.String_de_Conexao
        ff.rodaoeNomeDeUsuario.Text = EU2.USER_NAME
        ff.ShowDialog()
    End Sub
    Private Sub CópiaDeSegurançaToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CópiaDeSegurançaToolStripMenuItem.Click
        Dim ff As New FgCopiaDeSeguranca
        ff.ShowDialog()
    End Sub
    ''' <summary>
    ''' Highlights the clients button and opens the clients panel with entity "Cliente".
    ''' </summary>
    Private Sub menuClientes_Click(sender As System.Object, e As System.EventArgs) Handles menuClientes.Click
        SELECCIONAR(1)
        menuClientes.ForeColor = CorDoTextoSeleccionado80
        menuClientes.BackColor = CorDoFundoSeleccionado80
        IR_PARA_CLIENTES("Cliente")
    End Sub
    Private Sub TabelaDePreçosToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles TabelaDePreçosToolStripMenuItem.Click
        Dim ppi As New frmInventarioServicos
        ppi.rodapeModelo.Text = "2"
        ppi.ShowDialog()
    End Sub
    Private Sub ServiçosPrestadosToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ServiçosPrestadosToolStripMenuItem.Click
        Dim RT As New Frm11ServicosVendidosVertical
        RT.rodapeModelo.Text = "M02"
        RT.rodapeusername.Text = EU2.USER_NAME
        RT.ShowDialog()
    End Sub
    Private Sub FacturasEmitidasToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles FacturasEmitidasToolStripMenuItem1.Click
        ' The report opens only when the count is above zero. A zero count shows a warning
        ' pointing the user to the Vendas menu.
        Dim pppp = vvvv.QUANTAR_VENDAS_EXISTEM
        If pppp > 0 Then
            Dim pp As New frm013RelatorioDoCaixa
            pp.rodapeActividade.Text = "PSMecanica"
            pp.rodapeEhProforma.Text = "False"
            pp.ShowDialog()
        Else
            Dim ms As String = "Não existem Facturas para mostrar!" & vbNewLine & "Pode emitir uma Factura, indo no menu Vendas"
            MessageBox.Show(ms, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub
    Private Sub OrçamentosEmitidosToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles OrçamentosEmitidosToolStripMenuItem.Click
        Dim ppp4 As New FrtVendaServicosProforma32
        ' The report period runs from one month before today up to today, with 10 days passed as
        ' the due-date setting and the pro-forma flag "True".
        ppp4.rodapeInicio.Text = Now.Date.AddMonths(-1)
        ppp4.rodapeFim.Text = Now.Date
        ppp4.rodapeActividade.Text = "PSMecanica"
        ppp4.rodapeUsuarioMesmo.Text = EU2.USER_NAME
        ppp4.rodapeDiasVencimento.Text = "10"
        ppp4.rodapeEhProforma.Text = "True"
        ppp4.ShowDialog()
    End Sub
    ''' <summary>
    ''' "PAINEL 1" and "PAINEL 2" are matched case-insensitively and both open
    ''' FrmPainelDeControloM3. Any other value only shows a message.
    ''' </summary>
    Public Sub ABRIR_PAINEL_DE_DOCUMENTOS()
        If UCase(NÓS_GOSTAMOS.DE_EXPOSICAO.ModeloDoPainel) = "PAINEL 1" Then
            Dim pp As New FrmPainelDeControloM3
            pp.ShowInTaskbar = False
            pp.ShowDialog()
        ElseIf UCase(NÓS_GOSTAMOS.DE_EXPOSICAO.ModeloDoPainel) = "PAINEL 2" Then
            Dim pp As New FrmPainelDeControloM3
            pp.ShowInTaskbar = False
            pp.ShowDialog()
        Else
            MessageBox.Show("O modelo do painel não foi definido!")
        End If
    End Sub
    Private Sub AvançadoAdministradorToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AvançadoAdministradorToolStripMenuItem.Click
        ABRIR_PAINEL_DE_DOCUMENTOS()
    End Sub
    Private Sub botaoReiniciar_Click(sender As System.Object, e As System.EventArgs) Handles botaoReiniciar.Click
        ' Application.Restart closes every open form and starts the process again with the same
        ' command line.
        ' Under Mono, Application.Restart ends only the innermost ShowDialog loop: End ends this process.
        Application.Restart()
        End
    End Sub
    Private Sub botaoInicio_Click(sender As System.Object, e As System.EventArgs) Handles botaoInicio.Click
        ir_para_inicio()
    End Sub
    '--------------------------------------------------------
    Private Sub IR_PARA_MENU_VIAGENS()
        contentorSala.Controls.Clear()
        Dim BotoesVenda1 As New Fz02MenuViagens
        BotoesVenda1.Dock = DockStyle.Fill
        contentorSala.Controls.Add(BotoesVenda1)
    End Sub
    Private Sub botaoViagens_Click(sender As System.Object, e As System.EventArgs) Handles botaoViagens.Click
        IR_PARA_MENU_VIAGENS()
    End Sub
    Private Sub IR_PARA_MENU_SERVICOS()
        contentorSala.Controls.Clear()
        Dim BotoesVenda1 As New Fz02MenuServicos114
        BotoesVenda1.Dock = DockStyle.Fill
        contentorSala.Controls.Add(BotoesVenda1)
    End Sub
    Private Sub botaoServicos_Click(sender As System.Object, e As System.EventArgs) Handles botaoServicos.Click
        IR_PARA_MENU_SERVICOS()
    End Sub
    Private Sub CategoriasDeViaturasToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CategoriasDeViaturasToolStripMenuItem.Click
        ' "Novo" in the category code label tells the form to start a new category.
        Dim bbb As New F09CategoriaCarro777
        bbb.rodapeCodigoCategoria.Text = "Novo"
        bbb.ShowDialog()
    End Sub
    Private Sub BasesToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles BasesToolStripMenuItem.Click
        Dim vvv As New F09MenuAgencias2
        vvv.ShowDialog()
    End Sub
    Private Sub ViagensToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ViagensToolStripMenuItem.Click
        Dim rr As New F09MenuViagens
        rr.ShowDialog()
    End Sub
    Private Sub AutocarrosToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AutocarrosToolStripMenuItem.Click
        Dim ff As New F09Autocarros7777
        ff.ShowDialog()
    End Sub
    Private Sub GerirRotasServiçosToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles GerirRotasServiçosToolStripMenuItem.Click
        Dim tt As New F09MenuRotas
        tt.ShowDialog()
    End Sub
    Private Sub GERIRMOTORISTASToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles GERIRMOTORISTASToolStripMenuItem.Click
        Dim ff As New F01MenuFuncionariosZ
        ff.ShowDialog()
    End Sub
    ''' <summary>
    ''' Toolbar shortcut that opens the same trips form as ViagensToolStripMenuItem.
    ''' </summary>
    Private Sub ToolStripButton1_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton1.Click
        Dim rr As New F09MenuViagens
        rr.ShowDialog()
    End Sub
    Private Sub botaoQuantoRecebiHoje_Click(sender As Object, e As EventArgs) Handles botaoQuantoRecebiHoje.Click
        Dim mmm As New FrmMeuSaldoDiario
        mmm.ShowDialog()
    End Sub
End Class
