' Handles the menu items and buttons of the control panel form, where each click does one of three
' things: opens a child form as a modal dialog, opens a non-modal window, or swaps the user
' control docked in contentorSala. Panel switches follow one pattern: LIMPAR_CONTENTOR is called
' on contentorSala, then a new control is docked with Fill and added, and some switches also set
' the Label1 header. Values reach child forms by writing into their rodape text boxes before the
' form is shown, most often the connection string held in dalbenia.String_de_Conexao. The receipt
' and credit note menus first run a series check through Seriedor, offer FrmTiposDeDocumentos to
' fix the series, and check again before going on.
Imports Torvalor.NAVEGANDO
Imports System.Data.SqlClient
Imports PelvoBex.FUNDAMENTAL
Imports PelvoBex.INSTRUCOES_SQL
Imports PelvoBex.EU2
Imports PelvoBex.VARIAVEIS_DE_CONEXAO
Imports Lanrobex
Imports PelvoBex.NAVEGANDO.programador

Partial Public Class FrmPainelDeControloM2
    Inherits System.Windows.Forms.Form

    Private Sub itemFornecedor1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itemFornecedor1.Click
        ' Delegates to IR_PARA_CLIENTES with the entity text "Fornecedor", the same text that
        ' FornecedoresToolStripMenuItem_Click writes into the rodapeEntidade field of
        ' F001CliForneCatMenu.
        IR_PARA_CLIENTES("Fornecedor")

    End Sub

    Private Sub itemFormasdePagamento_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itemFormasdePagamento.Click
        Dim Form As New FrmFormasPgmto
        With Form
            ' ShowDialog blocks until the payment methods form is closed, so the control panel
            ' cannot be used meanwhile and this handler returns only afterwards.
            .ShowDialog()
        End With
    End Sub

    Private Sub itemAnosFiscais_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itemAnosFiscais.Click
        Dim Form As New FrmAnos
        With Form
            .ShowDialog()
        End With
    End Sub

    Private Sub itemMoedas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itemMoedas.Click
        Dim Form As New FrmMoedas
        With Form
            ' With ShowInTaskbar off, the modal currency form gets no taskbar button of its own;
            ' only some of the dialogs in this file set this before showing.
            .ShowInTaskbar = False
            .ShowDialog()
        End With
    End Sub

    Private Sub PorEMAILToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ItemReciclagem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ItemReciclagem.Click
        Dim Form As New frmReciclagem2
        With Form
            ' ReciclagemDeDadosToolStripMenuItem_Click opens frmReciclagem2 in exactly this way,
            ' so both menu paths lead to the same modal form.
            .ShowInTaskbar = False
            .ShowDialog()
        End With
    End Sub

    Private Sub BónusDeVendasToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub MaisVendidosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub VolumeDeComprasToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


    ''' <summary>
    ''' Credit note gate: IR_PARA_NOTA_DE_CREDITO runs only when Seriedor reports the series as up
    ''' to date, either on the first check or on the single re-check made after the user has gone
    ''' through FrmTiposDeDocumentos. ToolStripMenuItem8_Click_1 holds the same sequence.
    ''' </summary>
    Private Sub IR_PARA_NOTAS_DE_CREDITO()
        Dim Mensagem_Aviso As String
        Dim Formulario As FrmTiposDeDocumentos
        Dim Primeria_Linha_De_Mensagem As String
        Dim Segunda_Linha_de_Mensagem As String
        Dim Mensagem_Final_a_debatir As String
        ' TODAS_AS_SERIES_ESTAO_EM_DIAS is given the same connection string that this file hands
        ' to the child forms, and its Boolean alone decides which branch runs.
        Dim TemSeriesEmDia As Boolean = Seriedor.TODAS_AS_SERIES_ESTAO_EM_DIAS(dalbenia.String_de_Conexao)
        If TemSeriesEmDia = True Then
            IR_PARA_NOTA_DE_CREDITO()
        Else
            Mensagem_Aviso = "Notamos que existem documentos com séries inválidas!" & vbNewLine &
                            "Algumns documentos estão sem séries ou com séries descontinusdas" & vbNewLine & vbNewLine &
                            "Deseja atribuir as séries agora?"
            ' TemSeriesEmDia is reused here to hold the user's answer, True only when Yes is
            ' clicked, so from this line on it means "wants to fix the series" rather than "series
            ' are fine".
            TemSeriesEmDia = MessageBox.Show(Mensagem_Aviso, programador.TituloDoMessageBoxPadrao, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes
            If TemSeriesEmDia Then
                Formulario = New FrmTiposDeDocumentos
                With Formulario
                    ' ShowDialog blocks, so the re-check below runs only after
                    ' FrmTiposDeDocumentos has been closed, with whatever the user changed there
                    ' already in place.
                    .ShowDialog()
                End With
                'VERIFICAR PARA VER SE RESOLVEU AS SERIES EM DIA
                TemSeriesEmDia = Seriedor.TODAS_AS_SERIES_ESTAO_EM_DIAS(dalbenia.String_de_Conexao)
                ' If the series are still not up to date after the form closes, the routine ends
                ' without any message; only a No answer to the question produces the notice below.
                If TemSeriesEmDia = True Then
                    'IR PARA O PLANO B
                    IR_PARA_NOTA_DE_CREDITO()
                End If
            Else
                ' The notice is built as Adjectivo, a line break, "Não resolveu o problema das
                ' séries!", a line break, then "Não poderá emitir nenhum documento.", so it shows
                ' three lines with Adjectivo on the first.
                Primeria_Linha_De_Mensagem = Adjectivo & vbNewLine & "Não resolveu o problema das séries!"
                Segunda_Linha_de_Mensagem = vbNewLine & "Não poderá emitir nenhum documento."
                Mensagem_Final_a_debatir = Primeria_Linha_De_Mensagem & Segunda_Linha_de_Mensagem
                ' The caption here is a fixed literal, while the Yes/No question above uses
                ' programador.TituloDoMessageBoxPadrao.
                MessageBox.Show(Mensagem_Final_a_debatir, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If

    End Sub

    Private Sub botaoVoltar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoVoltar.Click
        ' Goes through VOLTAR, which closes this form; this is the only call to VOLTAR in the
        ' file.
        VOLTAR()
    End Sub

    Private Sub ToolStripMenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem6.Click
        Dim Form As New F00Empresa1
        With Form
            .ShowDialog()
        End With
    End Sub

    Private Sub ToolStripMenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem5.Click
        ' ToolStripMenuItem5 and itemConfigurarEmail2 both open ErmDadosDoEmail modally in the
        ' same way, so either menu path reaches the same email settings form.
        Dim Form As New ErmDadosDoEmail
        With Form
            .ShowDialog()
        End With
    End Sub
    Private Sub EnviarEmailToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnviarEmailToolStripMenuItem.Click

    End Sub

    Private Sub itemConfigurarEmail2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itemConfigurarEmail2.Click
        Dim Form As New ErmDadosDoEmail
        With Form
            .ShowDialog()
        End With
    End Sub


    Private Sub TerminarUmRestauroToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TerminarUmRestauroToolStripMenuItem.Click
        Dim UltimoRestauroFoiInterrompido As Boolean
        ' The system variable RestauroPorOrganizar is upper-cased before the comparison, so "sim",
        ' "Sim" and "SIM" all count as an interrupted restore; any other value makes the handler
        ' do nothing.
        UltimoRestauroFoiInterrompido = UCase(Aplicacao.BUSCAR_VALOR_DE_UMA_VARIAVEL_DO_SISTEMA("RestauroPorOrganizar")) = "SIM"
        If UltimoRestauroFoiInterrompido Then
            ' FrmInformacaoDeSerieBanidas is opened modally and only in that case; nothing runs
            ' after it closes.
            Dim Formulario = New FrmInformacaoDeSerieBanidas
            With Formulario
                .ShowDialog()
            End With
        End If

    End Sub


    Private Sub MegaMenuToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MegaMenuToolStripMenuItem.Click

        Dim FormMega As New frmMenuIntegrado

        With FormMega
            ' The integrated menu form gets no taskbar button and blocks the control panel until
            ' it is closed.
            .ShowInTaskbar = False
            .ShowDialog()
        End With


    End Sub


    Private Sub OutrosDocumentosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OutrosDocumentosToolStripMenuItem.Click
        ' LIMPAR_CONTENTOR is called before the new panel is added, so the panel goes into a
        ' container that has just been cleared. Label1 is not touched here, so it keeps whatever
        ' header the previous panel set.
        LIMPAR_CONTENTOR(contentorSala)
        Dim MenuVendas = New Fz03MenuDocVendas
        With MenuVendas
            ' Dock Fill makes the panel take the whole client area of contentorSala and resize
            ' with it. It is set before Add so the control is laid out docked from the moment it
            ' enters the container.
            .Dock = Windows.Forms.DockStyle.Fill
            contentorSala.Controls.Add(MenuVendas)
        End With
    End Sub

    Private Sub ExportarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ToolStripMenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ImportarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportarToolStripMenuItem.Click
        ' This handler does not set rodapeEntidade, unlike ImportarProdutosToolStripMenuItem_Click
        ' and ImportarServiçosToolStripMenuItem_Click, which write "Produto" or "Servico" into it
        ' before showing the same form.
        Dim Form As New FrmProdutosImportacao
        With Form
            .ShowDialog()
        End With
    End Sub
    Private Sub ExportarToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportarToolStripMenuItem1.Click
        Dim Form As New FrmProdutosExportacao
        With Form
            ' rodapeEntidade carries the entity text into FrmProdutosExportacao; in this file it
            ' gets either "Produto" or "Servico", the second spelled without a cedilla.
            .rodapeEntidade.Text = "Produto"
            .ShowDialog()
        End With
    End Sub

    Private Sub OpçõesDeManutençãoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpçõesDeManutençãoToolStripMenuItem.Click
        Dim Form As New FrmLoginProgramador23
        With Form
            .ShowDialog()
            ' ShowDialog blocks, so ModuloProgramador.Entrar_no_painel_do_programador runs right
            ' after the login form closes; ManutençãoDoAplicativoToolStripMenuItem_Click makes the
            ' same two calls.
            ModuloProgramador.Entrar_no_painel_do_programador()
        End With

    End Sub

    Private Sub FuncionáriosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FuncionáriosToolStripMenuItem.Click
        ' Delegates to IR_PARA_FUNCIONARIOS; nothing is prepared here beforehand.
        IR_PARA_FUNCIONARIOS()
    End Sub


    ''' <summary>
    ''' Loads Fz00VerEstadoDeConectividade into contentorSala using the same clear, dock and add
    ''' order as the other panel switches; VerUsuáriosOnlineToolStripMenuItem_Click is its only
    ''' caller here.
    ''' </summary>
    Private Sub IR_PARA_USUARIOS_ONE_LINE()
        LIMPAR_CONTENTOR(contentorSala)
        Dim FormVerUtilizadores = New Fz00VerEstadoDeConectividade

        With FormVerUtilizadores
            .Dock = Windows.Forms.DockStyle.Fill
            contentorSala.Controls.Add(FormVerUtilizadores)
        End With
    End Sub

    Private Sub VerUsuáriosOnlineToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VerUsuáriosOnlineToolStripMenuItem.Click
        IR_PARA_USUARIOS_ONE_LINE()
    End Sub

    Private Sub subMenuCategorias_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles subMenuCategorias.Click
        ' The category form is opened modally, without any rodape values set beforehand.
        Dim Form As New Frm02Categoria04
        With Form
            .ShowDialog()
        End With
    End Sub

    Private Sub subMenuFuncao_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles subMenuFuncao.Click
        Dim Form As New FrmFuncionarioFuncao
        With Form
            .ShowDialog()
        End With
    End Sub


    Private Sub itemDeslocacoes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itemDeslocacoes.Click
        ' Opens the travel menu modally; the handler finishes only when that form is closed.
        Dim Form As New FrmMenuDeslocacoes22
        With Form
            .ShowDialog()
        End With


    End Sub

    Private Sub itemSubssidios_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itemSubssidios.Click
        ' Opens the allowance menu modally in the same way as the travel menu above.
        Dim Form As New FrmMenuSubssidios22
        With Form
            .ShowDialog()
        End With


    End Sub

    Private Sub subMenuTabelaIRT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles subMenuTabelaIRT.Click
        ' Opens FrmRegistoIRT modally with no values passed in.
        Dim Form As New FrmRegistoIRT
        With Form
            .ShowDialog()
        End With
    End Sub

    Private Sub ConcedidasToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConcedidasToolStripMenuItem.Click
        Dim Form As New FrmCatdividasConcebidas
        With Form
            .ShowDialog()
        End With
    End Sub

    Private Sub DefiniçõesToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DefiniçõesToolStripMenuItem1.Click
        ' Delegates to IR_PARA_DEFINICÕES_DE_USUARIOS; the routine name keeps its accented
        ' spelling and must be matched exactly.
        IR_PARA_DEFINICÕES_DE_USUARIOS()
    End Sub

    Private Sub PaísesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PaísesToolStripMenuItem.Click
        ' Opened with Show rather than ShowDialog, so the handler returns at once, the control
        ' panel stays usable and each click opens another countries window. All six place forms in
        ' this file (countries, provinces, municipalities, cities, communes and neighbourhoods)
        ' are opened this non-modal way.
        Dim Form As New Torvalor.UniversalForms.FrmPaises
        With Form
            .rodapeStringDeConexao.Text = dalbenia.String_de_Conexao
            ' Besides the main connection string, this form gets a second one from
            ' Raiz.BUSCAR_STRING_DE_CONEXAO_LOCAL in rodapeStringDeConexaoBDPais; no other form in
            ' this file receives that field.
            .rodapeStringDeConexaoBDPais.Text = Raiz.BUSCAR_STRING_DE_CONEXAO_LOCAL
            .Show()

        End With


    End Sub
    Private Sub ProvínciasToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProvínciasToolStripMenuItem.Click
        Dim Form As New Torvalor.UniversalForms.FrmProvincias
        With Form
            .rodapeStringDeConexao.Text = dalbenia.String_de_Conexao
            .rodapeCodigoPaisEmGestao.Text = "Todos"
            .Show()

        End With


    End Sub
    Private Sub MunicípiosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MunicípiosToolStripMenuItem.Click
        Dim Form As New Torvalor.UniversalForms.FrmMunicipios
        With Form
            .rodapeStringDeConexao.Text = dalbenia.String_de_Conexao
            .rodapeCodigoProvinciaEmGestao.Text = "Todos"
            .Show()

        End With

    End Sub
    Private Sub CidadesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CidadesToolStripMenuItem.Click
        Dim Form As New Torvalor.UniversalForms.FrmCidades
        With Form
            .rodapeStringDeConexao.Text = dalbenia.String_de_Conexao
            .rodapeCodigoProvinciaEmGestao.Text = "Todos"
            .Show()

        End With
    End Sub

    Private Sub ComunasToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComunasToolStripMenuItem.Click
        Dim Form As New Torvalor.UniversalForms.FrmComuna
        With Form
            ' Communes and neighbourhoods receive only the connection string, with no code filter
            ' field set.
            .rodapeStringDeConexao.Text = dalbenia.String_de_Conexao
            .Show()

        End With

    End Sub

    Private Sub BairrosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BairrosToolStripMenuItem.Click
        Dim Form As New Torvalor.UniversalForms.FrmBairro
        With Form
            .rodapeStringDeConexao.Text = dalbenia.String_de_Conexao
            .Show()

        End With

    End Sub

    Private Sub VOLTAR()
        ' Closing this form is all VOLTAR does; there is no confirmation or cleanup before it.
        Me.Close()

    End Sub
    Private Sub ManutençãoDoAplicativoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ManutençãoDoAplicativoToolStripMenuItem.Click

        Dim Form As New FrmLoginProgramador23
        With Form
            .ShowDialog()
            ' Same sequence as OpçõesDeManutençãoToolStripMenuItem_Click: the modal login form
            ' first, then the programmer panel call once it has closed.
            ModuloProgramador.Entrar_no_painel_do_programador()
        End With
    End Sub

    ''' <summary>
    ''' Here the inventory control is created and docked before LIMPAR_CONTENTOR runs. That order is
    ''' harmless, because the control is not yet inside contentorSala when the container is cleared.
    ''' Label1 is left unchanged.
    ''' </summary>
    Private Sub IR_PARA_INVENTARIO()
        Dim Modulo_Venda = New Fz01Inventario

        With Modulo_Venda
            .Dock = Windows.Forms.DockStyle.Fill
            LIMPAR_CONTENTOR(contentorSala)
            contentorSala.Controls.Add(Modulo_Venda)
        End With
    End Sub

    Private Sub ContasBancáriasToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContasBancáriasToolStripMenuItem.Click
        Dim Form As New FrmContaBancarias
        With Form
            .ShowDialog()
        End With
    End Sub

    Private Sub GestãoDeAssinaturasToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GestãoDeAssinaturasToolStripMenuItem.Click
        Dim Form As New Torvalor.UniversalForms.FrmChefeAssinante
        With Form
            ' The signatory form receives only the connection string before being shown modally.
            .rodapeStringDeConexao.Text = dalbenia.String_de_Conexao
            .ShowDialog()
        End With

    End Sub

    Private Sub ExportarServiçosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ExportarToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportarToolStripMenuItem2.Click
        Dim Form As New FrmProdutosExportacao
        With Form
            ' Passes "Servico" to the same export form that ExportarToolStripMenuItem1_Click opens
            ' with "Produto".
            .rodapeEntidade.Text = "Servico"
            .ShowDialog()
        End With
    End Sub

    Private Sub DetalhadoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DetalhadoToolStripMenuItem.Click
        Dim Form As New FrtVendaDoCaixaHorizontal
        With Form
            ' The horizontal cash sales form gets "Venda" through rodapeActividade, while the
            ' vertical form below gets the same text through a field with a different name,
            ' rodapeCodigoActividade.
            .rodapeActividade.Text = "Venda"
            .ShowDialog()
        End With

    End Sub

    Private Sub SintéticoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SintéticoToolStripMenuItem.Click
        Dim Form As New FrtVendaDoCaixaVertical
        With Form
            .rodapeCodigoActividade.Text = "Venda"
            .ShowDialog()
        End With
    End Sub

    ''' <summary>
    ''' botaogerirModulos and GestãoDeMódulosToolStripMenuItem both open FrmPacotesDoAPP modally.
    ''' </summary>
    Private Sub botaogerirModulos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaogerirModulos.Click
        Dim Form As New FrmPacotesDoAPP
        With Form
            .ShowDialog()
        End With
    End Sub

    ''' <summary>
    ''' Loads Fz02MenuProdutos17 into contentorSala after LIMPAR_CONTENTOR, docked with Fill; Label1
    ''' keeps its previous text.
    ''' </summary>
    Private Sub MENU_PRODUTO_ARMAZEM()
        LIMPAR_CONTENTOR(contentorSala)

        Dim Form_Menu_Produto = New Fz02MenuProdutos17

        With Form_Menu_Produto
            .Dock = Windows.Forms.DockStyle.Fill
            contentorSala.Controls.Add(Form_Menu_Produto)
        End With

    End Sub

    Private Sub ClientesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClientesToolStripMenuItem.Click
        ' ClientesToolStripMenuItem and FornecedoresToolStripMenuItem share F001CliForneCatMenu;
        ' the only difference between them is the rodapeEntidade text, "Cliente" or "Fornecedor".
        Dim Form As New F001CliForneCatMenu
        With Form
            .rodapeEntidade.Text = "Cliente"
            .ShowDialog()
        End With
    End Sub

    Private Sub FornecedoresToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FornecedoresToolStripMenuItem.Click
        Dim Form As New F001CliForneCatMenu
        With Form
            .rodapeEntidade.Text = "Fornecedor"
            .ShowDialog()
        End With
    End Sub


    Private Sub IR_PARA_RECIBOS()
        LIMPAR_CONTENTOR(contentorSala)

        Dim MenuDeRecibos = New Fz03MenuRecibosProC
        With MenuDeRecibos
            .Dock = Windows.Forms.DockStyle.Fill
            contentorSala.Controls.Add(MenuDeRecibos)
        End With
        ' The header is set only after the receipts panel has been added, and stays "RECIBOS DE
        ' PAGAMENTO" until another switch that writes Label1 runs.
        Label1.Text = "RECIBOS DE PAGAMENTO"
    End Sub

    ''' <summary>
    ''' Same series gate as IR_PARA_NOTAS_DE_CREDITO: with the series up to date it goes straight to
    ''' IR_PARA_NOTA_DE_CREDITO. Otherwise the user may fix the series in FrmTiposDeDocumentos, the
    ''' check is repeated once, and a No answer shows the three-line notice.
    ''' </summary>
    Private Sub ToolStripMenuItem8_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem8.Click
        Dim Mensagem_Aviso As String
        Dim Formulario As FrmTiposDeDocumentos
        Dim Primeria_Linha_De_Mensagem As String
        Dim Segunda_Linha_de_Mensagem As String
        Dim Mensagem_Final_a_debatir As String
        Dim TemSeriesEmDia As Boolean = Seriedor.TODAS_AS_SERIES_ESTAO_EM_DIAS(dalbenia.String_de_Conexao)
        If TemSeriesEmDia = True Then
            IR_PARA_NOTA_DE_CREDITO()
        Else
            Mensagem_Aviso = "Notamos que existem documentos com séries inválidas!" & vbNewLine &
                            "Algumns documentos estão sem séries ou com séries descontinusdas" & vbNewLine & vbNewLine &
                            "Deseja atribuir as séries agora?"
            ' As in the credit note routine, the flag now holds the Yes/No answer, not the series
            ' state.
            TemSeriesEmDia = MessageBox.Show(Mensagem_Aviso, programador.TituloDoMessageBoxPadrao, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes
            If TemSeriesEmDia Then
                Formulario = New FrmTiposDeDocumentos
                With Formulario
                    .ShowDialog()
                End With
                'VERIFICAR PARA VER SE RESOLVEU AS SERIES EM DIA
                TemSeriesEmDia = Seriedor.TODAS_AS_SERIES_ESTAO_EM_DIAS(dalbenia.String_de_Conexao)
                If TemSeriesEmDia = True Then
                    'IR PARA O PLANO B
                    IR_PARA_NOTA_DE_CREDITO()
                End If
            Else
                Primeria_Linha_De_Mensagem = Adjectivo & vbNewLine & "Não resolveu o problema das séries!"
                Segunda_Linha_de_Mensagem = vbNewLine & "Não poderá emitir nenhum documento."
                Mensagem_Final_a_debatir = Primeria_Linha_De_Mensagem & Segunda_Linha_de_Mensagem
                MessageBox.Show(Mensagem_Final_a_debatir, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Receipts use the same gate, with IR_PARA_RECIBOS as the target in both the first check and
    ''' the re-check. Worked case: the series are invalid, the user answers Yes and fixes them in
    ''' FrmTiposDeDocumentos, and the second TODAS_AS_SERIES_ESTAO_EM_DIAS call returns True. The
    ''' receipts panel is then loaded into contentorSala with the header "RECIBOS DE PAGAMENTO".
    ''' </summary>
    Private Sub RecibosToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RecibosToolStripMenuItem1.Click
        Dim Mensagem_Aviso As String
        Dim Formulario As FrmTiposDeDocumentos
        Dim Primeria_Linha_De_Mensagem As String
        Dim Segunda_Linha_de_Mensagem As String
        Dim Mensagem_Final_a_debatir As String
        Dim TemSeriesEmDia As Boolean = Seriedor.TODAS_AS_SERIES_ESTAO_EM_DIAS(dalbenia.String_de_Conexao)
        If TemSeriesEmDia = True Then
            IR_PARA_RECIBOS()
        Else
            Mensagem_Aviso = "Notamos que existem documentos com séries inválidas!" & vbNewLine &
                            "Algumns documentos estão sem séries ou com séries descontinusdas" & vbNewLine & vbNewLine &
                            "Deseja atribuir as séries agora?"
            TemSeriesEmDia = MessageBox.Show(Mensagem_Aviso, programador.TituloDoMessageBoxPadrao, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes
            If TemSeriesEmDia Then
                Formulario = New FrmTiposDeDocumentos
                With Formulario
                    .ShowDialog()
                End With
                'VERIFICAR PARA VER SE RESOLVEU AS SERIES EM DIA
                TemSeriesEmDia = Seriedor.TODAS_AS_SERIES_ESTAO_EM_DIAS(dalbenia.String_de_Conexao)
                ' A second False leaves contentorSala and Label1 exactly as they were, with no
                ' message shown.
                If TemSeriesEmDia = True Then
                    'IR PARA O PLANO B
                    IR_PARA_RECIBOS()
                End If
            Else
                Primeria_Linha_De_Mensagem = Adjectivo & vbNewLine & "Não resolveu o problema das séries!"
                Segunda_Linha_de_Mensagem = vbNewLine & "Não poderá emitir nenhum documento."
                Mensagem_Final_a_debatir = Primeria_Linha_De_Mensagem & Segunda_Linha_de_Mensagem
                MessageBox.Show(Mensagem_Final_a_debatir, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If


    End Sub
    ''' <summary>
    ''' Shows only a fixed information message and opens no form or panel;
    ''' NotasDeDébitoToolStripMenuItem_Click is its only caller.
    ''' </summary>
    Private Sub IR_PARA_NOTA_DE_DEBITO()
        Dim Mensagem_Aviso As String
        Mensagem_Aviso = "Nenhuma Nota de Débito emitida!"
        MessageBox.Show(Mensagem_Aviso, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
    Private Sub NotasDeDébitoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NotasDeDébitoToolStripMenuItem.Click
        IR_PARA_NOTA_DE_DEBITO()

    End Sub
    ''' <summary>
    ''' Loads the collection note panel with the usual clear, dock and add order. Unlike receipts
    ''' and credit notes, no series check comes first.
    ''' </summary>
    Private Sub IR_PARA_NOTA_DE_COBRANCA()
        LIMPAR_CONTENTOR(contentorSala)

        Dim MenuNotaCobranca = New Fz03MenuNotaCobranca
        With MenuNotaCobranca
            .Dock = Windows.Forms.DockStyle.Fill
            contentorSala.Controls.Add(MenuNotaCobranca)
        End With
        ' Sets the header after the panel is in place, as IR_PARA_RECIBOS does.
        Label1.Text = "NOTAS DE COBRANÇA"
    End Sub
    Private Sub NotasDeCobrançaToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NotasDeCobrançaToolStripMenuItem1.Click
        IR_PARA_NOTA_DE_COBRANCA()
    End Sub

    Private Sub SuperArmazémToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SuperArmazémToolStripMenuItem.Click
        ' Opens frmMenuSoArmazem2 modally, leaving contentorSala untouched.
        Dim Form As New frmMenuSoArmazem2
        With Form
            .ShowDialog()
        End With
    End Sub

    ''' <summary>
    ''' As in IR_PARA_INVENTARIO, the marketing control is created and docked before
    ''' LIMPAR_CONTENTOR runs. The header "RELACIONAMENTO COM CLIENTES" is set inside the same With
    ''' block, after the Add.
    ''' </summary>
    Private Sub MENU_CLIENTE_PARA_MARKETING()

        Dim MENU_MARKETING = New Fz02MenuClientesMarketing

        With MENU_MARKETING
            .Dock = Windows.Forms.DockStyle.Fill
            LIMPAR_CONTENTOR(contentorSala)
            contentorSala.Controls.Add(MENU_MARKETING)
            Label1.Text = "RELACIONAMENTO COM CLIENTES"
        End With


    End Sub

    Private Sub RelacionamentoComOsClientesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RelacionamentoComOsClientesToolStripMenuItem.Click
        MENU_CLIENTE_PARA_MARKETING()
    End Sub

    Private Sub TodosDocumentosDeVendaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TodosDocumentosDeVendaToolStripMenuItem.Click
        LIMPAR_CONTENTOR(contentorSala)
        ' OutrosDocumentosToolStripMenuItem_Click loads Fz03MenuDocVendas in exactly this way, so
        ' both menu items end with the same panel and leave Label1 unchanged.
        Dim MenuVendas = New Fz03MenuDocVendas
        With MenuVendas
            .Dock = Windows.Forms.DockStyle.Fill
            contentorSala.Controls.Add(MenuVendas)
        End With
    End Sub

    Private Sub ContasÀReceberToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContasÀReceberToolStripMenuItem.Click

        ' Delegates to IR_PARA_CONTAS_A_RECEBER with no preparation here.
        IR_PARA_CONTAS_A_RECEBER()
    End Sub

    Private Sub CONTASÀPAGARToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CONTASÀPAGARToolStripMenuItem.Click

        ' Delegates to IR_PARA_CONTAS_A_PAGAR with no preparation here.
        IR_PARA_CONTAS_A_PAGAR()

    End Sub

    Private Sub UtilizadoresToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UtilizadoresToolStripMenuItem.Click
        Dim Form As New Torvalor.UniversalForms.FrmUtilizadores
        With Form
            .rodapeStringDeConexao.Text = dalbenia.String_de_Conexao
            ' rodapeEstamosEmTeste receives SIGE_Estamos_em_teste through the full path
            ' NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR; F03UnidadeProduto is given the same value in
            ' UnidadesDeProdutosToolStripMenuItem_Click.
            .rodapeEstamosEmTeste.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
            .ShowDialog()

        End With
    End Sub

    Private Sub CópiaDeSegurançaERestauroToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CópiaDeSegurançaERestauroToolStripMenuItem.Click
        Dim Formulario = New FgCopiaDeSeguranca
        With Formulario
            ' The backup and restore form is opened modally with nothing passed in;
            ' TerminarUmRestauroToolStripMenuItem_Click is the separate path for an interrupted
            ' restore.
            .ShowDialog()

        End With
    End Sub

    Private Sub ReciclagemDeDadosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReciclagemDeDadosToolStripMenuItem.Click
        Dim Form As New frmReciclagem2
        With Form
            .ShowInTaskbar = False
            .ShowDialog()
        End With
    End Sub

    Private Sub DefiniçõesDeVendaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DefiniçõesDeVendaToolStripMenuItem.Click
        ' Each of the Definições menu items below hands off to a single IR_PARA_ routine, from
        ' sales through general accounting, with no setup in the handler itself.
        IR_PARA_VENDAS()

    End Sub

    Private Sub DefiniçõesDeRHumanosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DefiniçõesDeRHumanosToolStripMenuItem.Click
        IR_PARA_RECURSOS_HUMANOS()

    End Sub

    Private Sub DefiniçõesDeTesourariaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DefiniçõesDeTesourariaToolStripMenuItem.Click
        IR_PARA_TESOURARIA()
    End Sub

    Private Sub DefiniçõesDoEstadoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DefiniçõesDoEstadoToolStripMenuItem.Click
        IR_PARA_ESTADO()

    End Sub

    Private Sub DefiniçõesDiversasToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DefiniçõesDiversasToolStripMenuItem.Click
        IR_PARA_CONFIG_EXPOSTO()

    End Sub


    Private Sub DefiniçõesDeContabilidadeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DefiniçõesDeContabilidadeToolStripMenuItem.Click
        IR_PARA_CONFIG_CONTABILIDADE_GERAL()
    End Sub
    ''' <summary>
    ''' Shows the customer ranking panel. TipoValor50 goes into rodapeTipoMaisouMenos, and
    ''' Tipo_0Produto_1Servico50 selects the comboCategoria index and the word in the header. Worked
    ''' case: PorNºDeComprasDeServiçosToolStripMenuItem passes ("Quantidade", 1), which selects
    ''' index 1 and gives the header "TOP DOS CLIENTES QUE MAIS COMPRAM (Serviços)".
    ''' </summary>
    Private Sub TOP_DE_CLIENTES(ByVal TipoValor50 As String, ByVal Tipo_0Produto_1Servico50 As Integer)
        LIMPAR_CONTENTOR(contentorSala)
        Dim Form_da_VendasDoCaixa = New FzMenuRankingVendas

        With Form_da_VendasDoCaixa
            .Dock = Windows.Forms.DockStyle.Fill
            ' The index must exist among comboCategoria's items, because setting SelectedIndex
            ' outside the range throws ArgumentOutOfRangeException; the callers in this file pass
            ' only 0 or 1.
            .comboCategoria.SelectedIndex = Tipo_0Produto_1Servico50
            .rodapeTipoMaisouMenos.Text = TipoValor50
            contentorSala.Controls.Add(Form_da_VendasDoCaixa)
            Dim TipoDeDados As String = "Produtos"
            ' Any value other than 1 keeps "Produtos", so 0 gives "(Produtos)" and 1 gives
            ' "(Serviços)" at the end of the header.
            If Tipo_0Produto_1Servico50 = 1 Then TipoDeDados = "Serviços"
            Label1.Text = "TOP DOS CLIENTES QUE MAIS COMPRAM (" & TipoDeDados & ")"
        End With
    End Sub
    Private Sub PorVolumeDeComprasToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PorVolumeDeComprasToolStripMenuItem.Click
        ' Four menu items feed TOP_DE_CLIENTES: volume passes "Qualidade" and number of purchases
        ' passes "Quantidade", each with 0 for products or 1 for services.
        TOP_DE_CLIENTES("Qualidade", 0)
    End Sub

    Private Sub MaisVendidosToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MaisVendidosToolStripMenuItem1.Click
        ' This item sets ComboBox1 to index 0, while MaisVendidosToolStripMenuItem_Click_1 sets
        ' index 1; otherwise the two build the same panel with the same header.
        Dim Tipo_Produto_0Categoria_1Sub_2 As Integer = 0
        LIMPAR_CONTENTOR(contentorSala)
        Dim Form_da_VendasDoCaixa = New FzMenuRankingProdutos
        With Form_da_VendasDoCaixa
            .Dock = Windows.Forms.DockStyle.Fill
            .ComboBox1.SelectedIndex = Tipo_Produto_0Categoria_1Sub_2
            contentorSala.Controls.Add(Form_da_VendasDoCaixa)
            Label1.Text = "TOP DOS PRODUTOS MAIS VENDIDOS"

        End With
    End Sub

    Private Sub MotivosDeIsençãoToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MotivosDeIsençãoToolStripMenuItem1.Click
        Dim Form As New FrmMotivodDeIsencao
        With Form
            ' Like the currency and recycling forms, this dialog gets no taskbar button of its
            ' own.
            .ShowInTaskbar = False
            .ShowDialog()
        End With
    End Sub

    Private Sub ImpostosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImpostosToolStripMenuItem.Click
        Dim Form As New FrmImpostosSujeitos
        With Form
            .ShowDialog()
        End With
    End Sub

    Private Sub TiposDeDocumentosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TiposDeDocumentosToolStripMenuItem.Click
        ' This is the same FrmTiposDeDocumentos that the series gates open, here reached directly
        ' without any check first.
        Dim Form As New FrmTiposDeDocumentos
        With Form
            .ShowDialog()
        End With
    End Sub

    Private Sub PainelDeRelatóriosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PainelDeRelatóriosToolStripMenuItem.Click
        ' Delegates to ModuloModulos.ABRIR_PAINEL_DE_DOCUMENTOS; this form sets nothing before the
        ' call.
        ModuloModulos.ABRIR_PAINEL_DE_DOCUMENTOS()
    End Sub

    Private Sub CategoriasToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CategoriasToolStripMenuItem.Click
        ' Delegates to ModuloModulos.ABRIR_CATEGORIA_DE_PRODUTOS, a different path from the
        ' Frm02Categoria04 form used by subMenuCategorias.
        ModuloModulos.ABRIR_CATEGORIA_DE_PRODUTOS()
    End Sub

    Private Sub ImportarProdutosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportarProdutosToolStripMenuItem.Click
        Dim Form As New FrmProdutosImportacao
        With Form
            ' Products are imported with "Produto" in rodapeEntidade;
            ' ImportarServiçosToolStripMenuItem_Click uses the same form with "Servico".
            .rodapeEntidade.Text = "Produto"
            .ShowDialog()
        End With
    End Sub

    Private Sub ExportarProdutosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportarProdutosToolStripMenuItem.Click
        Dim Form As New FrmProdutosExportacao
        With Form
            .rodapeEntidade.Text = "Produto"
            .ShowDialog()
        End With
    End Sub

    Private Sub InventárioDeProdutosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InventárioDeProdutosToolStripMenuItem.Click
        ' Delegates to IR_PARA_INVENTARIO, which replaces the panel in contentorSala.
        IR_PARA_INVENTARIO()
    End Sub

    Private Sub ImportarServiçosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportarServiçosToolStripMenuItem.Click
        Dim Form As New FrmProdutosImportacao
        With Form
            .rodapeEntidade.Text = "Servico"
            .ShowDialog()
        End With

    End Sub

    Private Sub ExportarServiçosToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportarServiçosToolStripMenuItem.Click
        Dim Form As New FrmProdutosExportacao
        With Form
            .rodapeEntidade.Text = "Servico"
            .ShowDialog()
        End With
    End Sub

    Private Sub UnidadesDeProdutosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UnidadesDeProdutosToolStripMenuItem.Click
        Dim Form As New Torvalor.UniversalForms.F03UnidadeProduto
        With Form
            ' The unit form gets both the test flag and the connection string before being shown
            ' modally.
            .rodapeEstamosEmTeste.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
            .rodapeStringDeConexao.Text = dalbenia.String_de_Conexao
            .ShowDialog()
        End With
    End Sub


    Private Sub GestãoDeMódulosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GestãoDeMódulosToolStripMenuItem.Click
        Dim Form As New FrmPacotesDoAPP
        With Form
            .ShowDialog()
        End With
    End Sub

    Private Sub RHCategoriasDeIntervaloToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RHCategoriasDeIntervaloToolStripMenuItem.Click
        ' Opens FrmCategoriaIntervalo modally with no values passed in.
        Dim Formulario = New FrmCategoriaIntervalo
        With Formulario
            .ShowDialog()
        End With
    End Sub

    Private Sub MaisVendidosToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MaisVendidosToolStripMenuItem.Click
        ' Index 1 here against index 0 in MaisVendidosToolStripMenuItem1_Click; the header text
        ' stays the same for both.
        Dim Tipo_Produto_0Categoria_1Sub_2 As Integer = 1
        LIMPAR_CONTENTOR(contentorSala)
        Dim Form_da_VendasDoCaixa = New FzMenuRankingProdutos
        With Form_da_VendasDoCaixa
            .Dock = Windows.Forms.DockStyle.Fill
            .ComboBox1.SelectedIndex = Tipo_Produto_0Categoria_1Sub_2
            contentorSala.Controls.Add(Form_da_VendasDoCaixa)
            Label1.Text = "TOP DOS PRODUTOS MAIS VENDIDOS"

        End With
    End Sub

    Private Sub PorNºDeComprasToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PorNºDeComprasToolStripMenuItem.Click
        TOP_DE_CLIENTES("Quantidade", 0)
    End Sub

    Private Sub PorNºDeComprasDeServiçosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PorNºDeComprasDeServiçosToolStripMenuItem.Click
        TOP_DE_CLIENTES("Quantidade", 1)
    End Sub

    Private Sub PorVolumeDeComprasDeServiçosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PorVolumeDeComprasDeServiçosToolStripMenuItem.Click
        TOP_DE_CLIENTES("Qualidade", 1)

    End Sub

    Private Sub VerTodosGráficosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VerTodosGráficosToolStripMenuItem.Click
        Dim Formulario1 = New FrmMenuSoGraficos

        With Formulario1
            .ShowDialog()
            ' These two lines run only after the modal charts form has closed, putting this form
            ' back in the taskbar and making it visible; calling Show on a form that is already
            ' visible leaves it as it is.
            Me.ShowInTaskbar = True
            Me.Show()
        End With

    End Sub

    Private Sub botaoTabelaCores_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoTabelaCores.Click
        Dim Form As New Torvalor.UniversalForms.FrmUniversalmente
        With Form
            ' FrmUniversalmente receives the table name Tb00Cores together with the connection
            ' string; this is the only table name passed this way in this file.
            .rodapeNomeTabela.Text = "Tb00Cores"
            .rodapeStringDeConexao.Text = dalbenia.String_de_Conexao
            .ShowDialog()
        End With
    End Sub

    Private Sub SolicitarSériesDeDocumentosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SolicitarSériesDeDocumentosToolStripMenuItem.Click
        Dim Form As New Frm00MinhaSerie
        With Form
            ' rodapeOrigem is given the literal "P"; no other value is written to this field in
            ' this file.
            .rodapeOrigem.Text = "P"
            .ShowDialog()
        End With
    End Sub

    Private Sub ActivarAFacturaçãoElectronicaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ActivarAFacturaçãoElectronicaToolStripMenuItem.Click
        ' Opens FrmAdesaoFE modally with no values passed in.
        Dim Form As New FrmAdesaoFE
        With Form
            .ShowDialog()
        End With
    End Sub

    Private Sub ImpostoPredialToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImpostoPredialToolStripMenuItem.Click

    End Sub
End Class
