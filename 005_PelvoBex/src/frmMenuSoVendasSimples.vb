' Main window of the simplified sales menu: a left menu column and a central panel, contentorSala,
' that holds one embedded page at a time. On load it checks the company configuration, fills
' footer labels from the shared register state in NAVEGANDO, runs a daily backup and licence
' check, and opens the sales page if all document series are valid. Last, it asks the user to open
' or reopen their own register. Register changes made here are written back into the footer
' through CONTROLO_DE_CAIXA1, so the NAVEGANDO objects are the state that the methods share.
Partial Public Class frmMenuSoVendasSimples
    ''' <summary>
    ''' Created once per form with the dalbenia connection string and reused by both register
    ''' actions, REABRIR in VERIFICAR_E_PREPARA_MINHA_CAIXA and FECHAR_MINHA_CAIXA in the
    ''' close-register handler.
    ''' </summary>
    Dim rr As New Lanrobex.CaixaIndividual(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    ''' <summary>
    ''' Runs during Load, after the footer labels are filled and before the series check, so its
    ''' backup notice and licence result come before any register prompt.
    ''' </summary>
    Private Sub CARREGAMENTO_INICIAL()
        ' The backup uses the local connection string. The licence, preference and cash register
        ' calls use the dalbenia one.
        Dim CONNECTION_STRING As String = LIGACOES_LOCAL.USCAR_STRING_DE_CONEXAO_LOCAL
        ' PREPARAR_AMBIENTE_DE_TRABALHO and preparar_ambiente_de_trabalho name one method, because
        ' Visual Basic identifiers ignore case. It runs first so that today's diary exists and the
        ' home page is loaded before the backup starts.
        PREPARAR_AMBIENTE_DE_TRABALHO()
        Dim u As New Lanrobex.CopiasSigenatica(CONNECTION_STRING)
        ' The automatic backup runs only when ja_houve_back_up_hoje reports no backup for today's
        ' date.
        Dim precisa_de_INVENTARIO As Boolean = Not u.ja_houve_back_up_hoje(Now.Date)

        If precisa_de_INVENTARIO Then
            Dim NomeDaCopiaAuto As String
            Dim MomentoDaCopia As Date = Now
            ' Day and month are not zero-padded, so the 5th day of month 3 gives "AutoBackUp_5_3_"
            ' followed by the year.
            NomeDaCopiaAuto = "AutoBackUp_" & MomentoDaCopia.Day & "_" & MomentoDaCopia.Month & "_" & MomentoDaCopia.Year
            ' Besides the name and the two False flags, the call gets the user name, the full
            ' database path, the copies folder and the secondary backup location taken from the
            ' shared state.
            u.EXECTAR_UM_BACK_UP_DO_SERVIDOR33(NomeDaCopiaAuto, False, False, EU2.USER_NAME, VARIAVEIS_DE_CONEXAO.dalbenia.Caminho_Completo_do_Banco, VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Copias, NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO.Local_do_BackUp_Secundario)
            Dim trat As String = "Bem vindo(a), " & EU2.Adjectivo & vbNewLine
            Dim main_message As String = "Para gantir a segurança dos dados" & vbNewLine & "Efectuamos uma cópia de segurança automática."
            Dim end_message As String = vbNewLine & vbNewLine & "Desejamos-lhe um bom trabalho."
            Dim basta As String = trat & main_message & end_message
            ' The welcome notice appears only when a backup was just made, so the user sees it on
            ' a load that triggered the backup.
            MessageBox.Show(basta, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        Dim ALI As New Torvalor.LicencaControladorACC
        ' The module code "VD" is used both for this lookup and for APRESENTAR below, so the two
        ' refer to the same licence entry.
        ALI = Torvalor.LicencaControladorACC.BUSCAR_POR_CODIGO_DO_MODULO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, "VD", VARIAVEIS_DE_CONEXAO.dalbenia.NsabiYamePrivada)
        CONTROLAR_PRIVILEGIOS()
        ' UCase is applied to the stored mode only, so it matches whatever its casing, as long as
        ' the letters uppercase to "FORMAÇÃO".
        Dim ESTAMOS_EM_DESENVOLVIMENTO As Boolean = UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_EXPOSICAO.ModoDeUsoDoJALNEVAN) = "FORMAÇÃO"
        ' The whole left menu column is enabled or disabled by the licence result, and
        ' legendaRegisto is handed to APRESENTAR along with the training-mode flag.
        contentorEsquerda.Enabled = Torvalor.LicencaControladorACC.APRESENTAR(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, "VD", legendaRegisto, ESTAMOS_EM_DESENVOLVIMENTO, VARIAVEIS_DE_CONEXAO.dalbenia.NsabiYamePrivada)

        rodapeDataUltimoDocumento.Text = MODULOSAFT.Data_do_Ultimo_documento

        Dim c As New Lanrobex.ProcuradorDePreferencias(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        ' Boolean.ToString puts "True" or "False" in the footer label.
        rodapeEpEstaConfigurada.Text = c.BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("GERAL_EmpresaJaFoiConfigurada").ToString
    End Sub

    ''' <summary>
    ''' Order matters: configuration check, then the footer labels, then setup, which loads the home
    ''' page, then the series check, and the register prompt last so it appears after every other
    ''' dialog.
    ''' </summary>
    Private Sub frmMenuSoVendasSimples_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ModuloESTADO.CONTROLAR_CONFIGURACAO_DA_EMPRESA()

        CONTROLO_DE_CAIXA1()
        CARREGAMENTO_INICIAL()

        ' When a series is invalid the home page from setup stays in place and nothing is shown;
        ' the prompt to fix series comes only from the sales button.
        If Lanrobex.Seriedor.TODAS_AS_SERIES_ESTAO_EM_DIAS(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao) Then
            IR_PARA_MENU_VENDAS()
        Else
            'NÃO PODEMOS FAZER NADA, ENQUANTO NÃO CORRIGIR AS SEERIES EM DIA
        End If

        VERIFICAR_E_PREPARA_MINHA_CAIXA()

    End Sub
    ''' <summary>
    ''' Copies the shared register (NÓS_A_NOSA_CAIXA) and the user's own register
    ''' (NÓS_A_MINHA_CAIXA) into footer labels. Boolean values become "True" or "False" text through
    ''' implicit conversion, and any code that changes register state calls this method again to
    ''' refresh them.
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
        ' Blue when the shared register's state flag is True, green otherwise. This method does
        ' not read Existe, so a red set in setup becomes green or blue at the next refresh.
        If NAVEGANDO.NÓS_A_NOSA_CAIXA.EstadoBooleano Then
            botaoVendas.ForeColor = Color.Blue
        Else
            botaoVendas.ForeColor = Color.Green
        End If
    End Sub
    Private Sub CONTROLAR_PRIVILEGIOS()
    End Sub


    ''' <summary>
    ''' Also bound to menuServicos, so clicking it rechecks today's diary and sends the panel back
    ''' to the home page.
    ''' </summary>
    Private Sub preparar_ambiente_de_trabalho()
        Dim d As New Lanrobex.Diario(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        ' The two diagnostic footer labels are visible only while the test flag is set.
        rodape4.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        rodapeAccess.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Dim LA_PARTEIRA_JA_FOI_DECLARADA As Boolean
        ' Today's diary is added only when EXISTE_UM_E_UM_SO_DIARIO_PARA_HOHE1 returns False, so a
        ' repeat call on the same day adds nothing.
        LA_PARTEIRA_JA_FOI_DECLARADA = d.EXISTE_UM_E_UM_SO_DIARIO_PARA_HOHE1(Now.Date.Date)
        If LA_PARTEIRA_JA_FOI_DECLARADA = False Then
            d.ADICIONAR_DIARIO_INCLUIR_CAIXA_GERAL(Now.Date.Date, True, EU2.USER_NAME)
        End If
        ' The left container is sized to the full menu so the whole menu fits in it.
        contentorEsquerda.Width = menuCompleto.Width
        IR_PARA_PAGINA_INICIAL()

        ' Three colours for the sales button: red when the shared register does not exist, blue
        ' when its state flag is True, green when it exists with the flag False.
        If NAVEGANDO.NÓS_A_NOSA_CAIXA.Existe = True Then
            If NAVEGANDO.NÓS_A_NOSA_CAIXA.EstadoBooleano Then
                botaoVendas.ForeColor = Color.Blue
            Else
                botaoVendas.ForeColor = Color.Green
            End If
        Else
            botaoVendas.ForeColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Every IR_PARA_ page method works the same way: clear the panel, create a new page, dock it
    ''' to fill, add it. Only one page is ever in the panel, and each visit builds a fresh instance.
    ''' </summary>
    Private Sub IR_PARA_PAGINA_INICIAL()
        contentorSala.Controls.Clear()
        Dim Fz00PaginaInicialGeral1 As New Fz00PaginaInicialGeral
        Fz00PaginaInicialGeral1.Dock = DockStyle.Fill
        contentorSala.Controls.Add(Fz00PaginaInicialGeral1)
        legendaTituloMenu.Text = "INÍCIO"
    End Sub


    Private Sub IR_PARA_MENU_PRODUTOS()
        contentorSala.Controls.Clear()
        Dim o As New Fz02MenuProdutos
        o.Dock = DockStyle.Fill
        contentorSala.Controls.Add(o)
        legendaTituloMenu.Text = "OS NOSSOS PRODUTOS"

    End Sub

    ''' <summary>
    ''' Opens modally instead of in the panel. The footer flag is set to "True" before ShowDialog,
    ''' so the form already has it when it loads.
    ''' </summary>
    Private Sub IR_PARA_TABELA_DE_PRECOS()
        Dim abriFormulario As New Frm02ListaDeProdutos22
        abriFormulario.rodapeHabilitarAvancado.Text = "True"
        abriFormulario.ShowDialog()
    End Sub

    ''' <summary>
    ''' Leaves legendaTituloMenu as it was, so the previous page's title remains; the same holds for
    ''' receivables, treasury and the client pages.
    ''' </summary>
    Private Sub IR_PARA_CONTAS_A_PAGAR()
        contentorSala.Controls.Clear()
        Dim o As New Fz02FornecedoresKilapieiros
        o.Dock = DockStyle.Fill
        contentorSala.Controls.Add(o)
    End Sub

    Private Sub IR_PARA_CONTAS_A_RECEBER()
        contentorSala.Controls.Clear()
        Dim o As New Fz02MenuClientesKilapieiros
        o.Dock = DockStyle.Fill
        contentorSala.Controls.Add(o)
    End Sub
    ''' <summary>
    ''' Called from Load and from every sales entry point, but only after the series check has
    ''' passed.
    ''' </summary>
    Private Sub IR_PARA_MENU_VENDAS()
        contentorSala.Controls.Clear()
        Dim o As New Fz03MenuVendaBrisalor
        o.Dock = DockStyle.Fill
        contentorSala.Controls.Add(o)
        legendaTituloMenu.Text = "PAINEL DE VENDAS"
    End Sub

    ''' <summary>
    ''' Series gate: open the sales page if every series is valid; otherwise offer
    ''' FrmTiposDeDocumentos and check again after it closes. The receipts and credit-note entry
    ''' points below use the same flow.
    ''' </summary>
    Private Sub botaoVendas_Click(sender As System.Object, e As System.EventArgs) Handles botaoVendas.Click
        If Lanrobex.Seriedor.TODAS_AS_SERIES_ESTAO_EM_DIAS(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao) Then
            IR_PARA_MENU_VENDAS()
        Else
            Dim muito_agora As String
            muito_agora = "Notamos que existem documentos com séries inválidas!" & _
                          vbNewLine & "Algumns documentos estão sem séries ou com séries descontinusdas" & vbNewLine & vbNewLine & "Deseja atribuir as séries agora?"

            If MessageBox.Show(muito_agora, Lanrobex.programador.TituloDoMessageBoxPadrao, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                Dim Fr As New FrmTiposDeDocumentos
                ' ShowDialog blocks until the series form closes. If series are still invalid
                ' afterwards, the method ends with no further message and the panel keeps its
                ' current page.
                Fr.ShowDialog()
                'rodar uma controlador de tipodedocumento..
                If Lanrobex.Seriedor.TODAS_AS_SERIES_ESTAO_EM_DIAS(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao) Then
                    IR_PARA_MENU_VENDAS()
                End If
            Else
                ' When the user declines, a notice warns that no document can be issued, and the
                ' panel is left unchanged.
                Dim rd1, rd2, rd3 As String
                rd1 = EU2.Adjectivo & vbNewLine & "Não resolveu o problema das séries!"
                rd2 = vbNewLine & "Não poderá emitir nenhum documento."
                rd3 = rd1 & rd2
                MessageBox.Show(rd3, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If

    End Sub

    Private Sub botaoProdutos_Click(sender As System.Object, e As System.EventArgs) Handles botaoProdutos.Click
        IR_PARA_MENU_PRODUTOS()
    End Sub
    ''' <summary>
    ''' Exit needs the user's confirmation and a True result from CONTROLO_DA_COPIA_DE_SEGURANCA. If
    ''' that result is False the method returns and the application keeps running.
    ''' </summary>
    Private Sub SAIR()
        If MessageBox.Show("Tem certeza de que deseja sair do aplicativo?", "Confirmação de reinício!", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Dim GOOD As Boolean = CONTROLO_DA_COPIA_DE_SEGURANCA()
            If GOOD Then
                'se estivermos aqui, a copia de seguranca já pode alterar o estado da caixa
                If NAVEGANDO.NÓS_A_MINHA_CAIXA.Existe = True Then
                    ' An open register gets no message, a closed one gets a notice only in test
                    ' mode, and a missing one always gets an error; exit follows in every case.
                    If NAVEGANDO.NÓS_A_MINHA_CAIXA.EstaAberto Then
                    Else
                        If NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste Then
                            Dim DMS As String
                            DMS = "A caixa já se encontra fechada! Esta notificação só aparece na fase de testes"
                            MessageBox.Show(DMS, Lanrobex.programador.TituloDoMessageBoxPadrao, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If
                    End If
                Else
                    Dim DMS As String
                    DMS = "A caixa de hoje para este usuário ainda não foi aberta!"
                    MessageBox.Show(DMS, Lanrobex.programador.TituloDoMessageBoxPadrao, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
                Dim VOUSAIR As Boolean = True
                ' Under Mono, Application.Exit ends only the innermost ShowDialog loop: End ends the process.
                Application.Exit()
                End
            End If
        End If
    End Sub


    ''' <summary>
    ''' After the login dialog closes, setup is run again, which resets the panel to the home page
    ''' and ensures today's diary exists.
    ''' </summary>
    Private Sub MUDAR_DE_USUARIO()
        If MessageBox.Show("Tem certeza de que deseja cambiar o usuário?", "Confirmação: câmbio de usuário!", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

            ' This branch is empty, so an open register is left as it is when the user changes.
            If NAVEGANDO.NÓS_A_MINHA_CAIXA.EstaAberto Then
                'já foi aberta, vamos cambiar o usuário as zonas 
                'fechar dados do último usário.....

            End If

            Dim FRM As New frmLoginMudarDeUsuario
            FRM.ShowDialog()
            PREPARAR_AMBIENTE_DE_TRABALHO()

        End If
    End Sub



    ''' <summary>
    ''' With no Handles clause, this runs only if it is attached with AddHandler.
    ''' </summary>
    Private Sub ToolStripMenuItem7_Click(sender As System.Object, e As System.EventArgs)
        IR_PARA_CONTAS_A_RECEBER()
    End Sub


    Private Sub menuServicos_Click(sender As System.Object, e As System.EventArgs) Handles menuServicos.Click
        preparar_ambiente_de_trabalho()
    End Sub

    Private Sub SobreOAplicativoToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SobreOAplicativoToolStripMenuItem.Click
        Dim frmSobre As New LivroDePontosJalnevanEP.FrmSobre
        frmSobre.ShowDialog()
    End Sub

    Private Sub botaoSair_Click(sender As System.Object, e As System.EventArgs) Handles botaoSair.Click
        SAIR()
    End Sub
    ''' <summary>
    ''' Checks the user's own register. If it exists and is open, nothing happens. If it exists but
    ''' is closed, the user may reopen it. If it does not exist, the user may open one through
    ''' FrmCaixaIndividual. Declining either offer only shows a warning.
    ''' </summary>
    Private Sub VERIFICAR_E_PREPARA_MINHA_CAIXA()
        If NAVEGANDO.NÓS_A_MINHA_CAIXA.Existe = True Then
            If Not NAVEGANDO.NÓS_A_MINHA_CAIXA.EstaAberto Then
                Dim msgDeAbertura As String = "A sua caixa se encontra fechada." & vbNewLine & "Desja Reabrir?"
                If MessageBox.Show(msgDeAbertura, "JALNEVAN/Notificação", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    Dim foiAberto As Boolean
                    ' Reopening needs both the individual register code and the shared register
                    ' code; the Boolean result decides which message appears.
                    foiAberto = rr.REABRIR(NAVEGANDO.NÓS_A_MINHA_CAIXA.CodigoCaixaIndividual, NAVEGANDO.NÓS_A_NOSA_CAIXA.Codigo_Caixa)
                    If foiAberto Then
                        Dim DMS As String
                        DMS = "A caixa foi reaberta com sucesso!"
                        MessageBox.Show(DMS, Lanrobex.programador.TituloDoMessageBoxPadrao, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        ' The footer is refreshed only after a successful reopen, from whatever
                        ' NAVEGANDO now holds.
                        CONTROLO_DE_CAIXA1()
                    Else
                        Dim DMS As String
                        DMS = "Não foi possível reabrir a caixa!"
                        MessageBox.Show(DMS, Lanrobex.programador.TituloDoMessageBoxPadrao, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                Else
                    Dim msgDeAbertura2 As String = "Optou por não reabrir a caixa" & vbNewLine & "Não poderá emitir documentos."
                    MessageBox.Show(msgDeAbertura2, Lanrobex.programador.TituloDoMessageBoxPadrao, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            End If
        Else
            Dim msgBox3 As String = "A sua caixa nao foi aberta, hoje" & vbNewLine & "Desja Reabrí-la?"
            If MessageBox.Show(msgBox3, "JALNEVAN/Notificação", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                ' Success is decided after the dialog closes, by reading
                ' NÓS_A_MINHA_CAIXA.EstaAberto again, not from the dialog's result.
                Dim caixa As New FrmCaixaIndividual
                caixa.ShowDialog()
                ' Refreshed before the check so the footer shows the new state whether or not the
                ' register was opened.
                CONTROLO_DE_CAIXA1()
                If NAVEGANDO.NÓS_A_MINHA_CAIXA.EstaAberto Then
                    Dim DMS As String
                    DMS = "A caixa foi aberta com sucesso!"
                    MessageBox.Show(DMS, Lanrobex.programador.TituloDoMessageBoxPadrao, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    Dim DMS As String
                    DMS = "Não foi possível abrir a caixa!"
                    MessageBox.Show(DMS, Lanrobex.programador.TituloDoMessageBoxPadrao, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                Dim DMF As String
                DMF = "Optou por não abrir a caixa" & vbNewLine & "Não poderá emitir documentos."
                MessageBox.Show(DMF, Lanrobex.programador.TituloDoMessageBoxPadrao, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        End If
    End Sub

    Private Sub subMenuCalculadoraDeIVA_Click(sender As System.Object, e As System.EventArgs) Handles subMenuCalculadoraDeIVA.Click
        Dim o1 As New FrmCalculadorIvaIndirecto
        o1.ShowDialog()
    End Sub

    Private Sub botaoVoltar_Click(sender As System.Object, e As System.EventArgs) Handles botaoVoltar.Click
        Me.Close()
    End Sub

    Private Sub botaoVoltar2_Click(sender As System.Object, e As System.EventArgs) Handles botaoVoltar2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Entrar_no_painel_do_programador is called once the login dialog closes; the dialog's
    ''' DialogResult is not read here.
    ''' </summary>
    Private Sub DesenvolvedorToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles DesenvolvedorToolStripMenuItem.Click
        Dim nre2 As New FrmLoginProgramador23

        nre2.ShowDialog()

        Entrar_no_painel_do_programador()
    End Sub
    Private Sub IR_PARA_MENU_VENDAS_PRO_FORMA()
        contentorSala.Controls.Clear()
        Dim o As New Fz03MenuProforma
        o.Dock = DockStyle.Fill
        contentorSala.Controls.Add(o)
        legendaTituloMenu.Text = "PRÓ-FORMAS"
    End Sub
    ''' <summary>
    ''' Same page-swap pattern, with an orders page and title.
    ''' </summary>
    Private Sub IR_PARA_MENU_VENDAS_ENCOMENDA()
        contentorSala.Controls.Clear()
        Dim o As New Fz03MenuEncomenda444
        o.Dock = DockStyle.Fill
        contentorSala.Controls.Add(o)
        legendaTituloMenu.Text = "ENCOMENDAS"

    End Sub
    Private Sub IR_PARA_NOTA_DE_CREDITO()
        contentorSala.Controls.Clear()
        Dim o As New Fz03MenuDocumentosNC
        o.Dock = DockStyle.Fill
        contentorSala.Controls.Add(o)
        legendaTituloMenu.Text = "NOTAS DE CRÉDITO"
    End Sub

    Private Sub IR_PARA_RECIBOS()
        contentorSala.Controls.Clear()
        Dim o As New Fz03MenuRecibosProC
        o.Dock = DockStyle.Fill
        contentorSala.Controls.Add(o)
        legendaTituloMenu.Text = "RECIBOS EMITIDOS"
    End Sub

    ''' <summary>
    ''' The series gate from botaoVendas_Click applied to the receipts page, including the recheck
    ''' after FrmTiposDeDocumentos and the notice on refusal.
    ''' </summary>
    Private Sub IR_PARA_MENU_RECIBOS()
        If Lanrobex.Seriedor.TODAS_AS_SERIES_ESTAO_EM_DIAS(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao) Then
            IR_PARA_RECIBOS()
        Else
            Dim muito_agora As String
            muito_agora = "Notamos que existem documentos com séries inválidas!" & _
                          vbNewLine & "Algumns documentos estão sem séries ou com séries descontinusdas" & vbNewLine & vbNewLine & "Deseja atribuir as séries agora?"
            If MessageBox.Show(muito_agora, Lanrobex.programador.TituloDoMessageBoxPadrao, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                Dim Fr As New FrmTiposDeDocumentos
                Fr.ShowDialog()
                'rodar uma controlador de tipodedocumento..
                If Lanrobex.Seriedor.TODAS_AS_SERIES_ESTAO_EM_DIAS(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao) Then
                    IR_PARA_RECIBOS()
                End If
            Else
                Dim rd1, rd2, rd3 As String
                rd1 = EU2.Adjectivo & vbNewLine & "Não resolveu o problema das séries!"
                rd2 = vbNewLine & "Não poderá emitir nenhum documento."
                rd3 = rd1 & rd2
                MessageBox.Show(rd3, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
    End Sub
    ''' <summary>
    ''' The same series gate in front of the credit-note page.
    ''' </summary>
    Private Sub NOTA_DE_CREDITO_MESMO()
        If Lanrobex.Seriedor.TODAS_AS_SERIES_ESTAO_EM_DIAS(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao) Then
            IR_PARA_NOTA_DE_CREDITO()
        Else
            Dim muito_agora As String
            muito_agora = "Notamos que existem documentos com séries inválidas!" & _
                          vbNewLine & "Algumns documentos estão sem séries ou com séries descontinusdas" & vbNewLine & vbNewLine & "Deseja atribuir as séries agora?"
            If MessageBox.Show(muito_agora, Lanrobex.programador.TituloDoMessageBoxPadrao, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                Dim Fr As New FrmTiposDeDocumentos
                Fr.ShowDialog()
                'rodar uma controlador de tipodedocumento..
                If Lanrobex.Seriedor.TODAS_AS_SERIES_ESTAO_EM_DIAS(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao) Then
                    IR_PARA_NOTA_DE_CREDITO()
                End If
            Else
                Dim rd1, rd2, rd3 As String
                rd1 = EU2.Adjectivo & vbNewLine & "Não resolveu o problema das séries!"
                rd2 = vbNewLine & "Não poderá emitir nenhum documento."
                rd3 = rd1 & rd2
                MessageBox.Show(rd3, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
    End Sub

    Private Sub ToolStripButton2_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton2.Click
        IR_PARA_MENU_VENDAS_PRO_FORMA()
    End Sub

    Private Sub ToolStripButton3_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton3.Click
        IR_PARA_MENU_VENDAS_ENCOMENDA()
    End Sub

    Private Sub ToolStripButton1_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton1.Click
        IR_PARA_MENU_RECIBOS()
    End Sub

    Private Sub ToolStripButton4_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton4.Click
        NOTA_DE_CREDITO_MESMO()
    End Sub

    Private Sub TrocarMinhaSenhaToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles TrocarMinhaSenhaToolStripMenuItem1.Click

    End Sub

    Private Sub CópiaDeSegurançaToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CópiaDeSegurançaToolStripMenuItem.Click
        Dim SUA_COPIA_BOY As New FgCopiaDeSeguranca
        SUA_COPIA_BOY.ShowDialog()
    End Sub

    Private Sub RegistoDoProdutoToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles RegistoDoProdutoToolStripMenuItem.Click

    End Sub

    Private Sub PainelDeControloToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles PainelDeControloToolStripMenuItem.Click
        ABRIR_PAINEL_DE_CONTROLO()
    End Sub

    Private Sub AbrirCaixaToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles AbrirCaixaToolStripMenuItem1.Click
        VERIFICAR_E_PREPARA_MINHA_CAIXA()
    End Sub

    ''' <summary>
    ''' Closing needs an existing, open register. On success the shared flag is cleared here so the
    ''' footer refresh shows it closed. The "already closed" message appears in every mode, while
    ''' SAIR shows it only in test mode.
    ''' </summary>
    Private Sub FecharCaixaToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles FecharCaixaToolStripMenuItem.Click
        If NAVEGANDO.NÓS_A_MINHA_CAIXA.Existe Then
            If NAVEGANDO.NÓS_A_MINHA_CAIXA.EstaAberto Then
                ' The result of FECHAR_MINHA_CAIXA alone decides success; NAVEGANDO is changed
                ' only when it returns True.
                Dim FOI_FECHADO As Boolean = rr.FECHAR_MINHA_CAIXA(NAVEGANDO.NÓS_A_MINHA_CAIXA.CodigoCaixaIndividual)
                If FOI_FECHADO Then
                    Dim DMS As String
                    DMS = "A caixa foi fechada com sucesso!"
                    MessageBox.Show(DMS, Lanrobex.programador.TituloDoMessageBoxPadrao, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    NAVEGANDO.NÓS_A_MINHA_CAIXA.EstaAberto = False
                    CONTROLO_DE_CAIXA1()
                Else
                    Dim DMS As String
                    DMS = "Não foi possível fechar a caixa!"
                    MessageBox.Show(DMS, Lanrobex.programador.TituloDoMessageBoxPadrao, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                Dim DMS As String
                DMS = "A caixa já se encontra fechada! Esta notificação só aparece na fase de testes"
                MessageBox.Show(DMS, Lanrobex.programador.TituloDoMessageBoxPadrao, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            Dim DMS As String
            DMS = "A caixa de hoje para este usuário ainda não foi aberta!"
            MessageBox.Show(DMS, Lanrobex.programador.TituloDoMessageBoxPadrao, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub TabelasToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles TabelasToolStripMenuItem.Click
        IR_PARA_TABELA_DE_PRECOS()
    End Sub


    Private Sub ListaDeProdEncomendadosToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ListaDeProdEncomendadosToolStripMenuItem.Click
        Dim FK As New FrmRelatProdEnco
        FK.ShowDialog()
    End Sub

    Private Sub RelatórioDeVenToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles RelatórioDeVenToolStripMenuItem.Click

    End Sub
    Private Sub IR_PARA_TESOURARIA()
        contentorSala.Controls.Clear()
        Dim mu As New Fz02MenuGastos
        mu.Dock = DockStyle.Fill
        contentorSala.Controls.Add(mu)
    End Sub
    ''' <summary>
    ''' The parameter has no type, so it is Object. The callers pass "Cliente" or "Fornecedor", and
    ''' that text goes into the page's footer before the page is added to the panel.
    ''' </summary>
    Private Sub IR_PARA_CLIENTES(ByVal Entidade50)
        Dim ClientesInstance As New Fz02MenuClientes
        ClientesInstance.Dock = DockStyle.Fill
        ClientesInstance.rodapeEntidade.Text = Entidade50
        contentorSala.Controls.Clear()
        contentorSala.Controls.Add(ClientesInstance)
    End Sub

    Private Sub TesourariaToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles TesourariaToolStripMenuItem.Click
        IR_PARA_TESOURARIA()
    End Sub

    Private Sub ClientesToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ClientesToolStripMenuItem.Click
        IR_PARA_CLIENTES("Cliente")
    End Sub

    Private Sub FornecedoresToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles FornecedoresToolStripMenuItem.Click
        IR_PARA_CLIENTES("Fornecedor")
    End Sub

    Private Sub IR_PARA_CONTAS_A_RECEBER_relatorio()
        Dim FrFa As New FrtContasReceberAndPagar
        FrFa.rodapeNomeRelatorio.Text = "CORE"
        FrFa.rodapeEhProforma.Text = "False"

        FrFa.rodapeUsername.Text = "Todos"
        FrFa.ShowDialog()
    End Sub


    ''' <summary>
    ''' Uses the same form with "COPA". rodapeEhProforma is not set here, so the form keeps its own
    ''' value for it.
    ''' </summary>
    Private Sub IR_PARA_CONTAS_A_PAGAR_relatorio()
        Dim FrFa As New FrtContasReceberAndPagar
        FrFa.rodapeNomeRelatorio.Text = "COPA"
        FrFa.rodapeUsername.Text = "Todos"
        FrFa.ShowDialog()
    End Sub

    Private Sub ContasÀPagarToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ContasÀPagarToolStripMenuItem.Click
        IR_PARA_CONTAS_A_PAGAR_relatorio()
    End Sub

    Private Sub ContasÀReceberToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ContasÀReceberToolStripMenuItem.Click
        IR_PARA_CONTAS_A_RECEBER_relatorio()
    End Sub


    ''' <summary>
    ''' Opens the module-package form modally; nothing on this form is refreshed when it closes.
    ''' </summary>
    Private Sub GerirMódulosToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles GerirMódulosToolStripMenuItem.Click
        Dim Fr As New FrmPacotesDoAPP
        Fr.ShowDialog()
    End Sub
End Class
