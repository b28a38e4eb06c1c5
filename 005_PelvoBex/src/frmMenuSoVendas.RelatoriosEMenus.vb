' Handles the menu and button clicks of the sales-only main form. Most handlers create a report or
' tool form, pass its parameters by writing text into that form's footer fields, and show it
' modally; a few instead embed a panel in contentorSala. Two report buttons read a count first and
' show a notice instead of the report when it is not positive. The shift handlers share the
' register state in NÓS_A_MINHA_CAIXA: the status label is refreshed from it, and a new shift
' opens only when none exists. The client and supplier menus are refused while the electronic
' invoicing preference is on.
Imports Lanrobex
Imports Torvalor.UniversalForms
Imports Ionic.Zip
Imports System.IO.File

Imports LivroDePontosJalnevanEP

Imports System.Runtime.InteropServices
Imports FacturacaoElectronica
Imports System.Data.SqlClient
Imports System.Xml.Serialization


Partial Public Class frmMenuSoVendas
    Inherits System.Windows.Forms.Form

    ' Product Pro.forma


    #Region "BOTAO__RELATORIO_DE_PRO_FORMA"


    ''' <summary>
    ''' Opens the pro-forma report only when there is something to list, so the user is not shown an
    ''' empty report.
    ''' </summary>
    Private Sub botaoRelatorioPF_Click(ByVal sender As Object, ByVal e As EventArgs) Handles botaoRelatorioPF.Click
        ' Verificar se existem facturas pró-forma para mostrar

        Dim NrsDeFacturasProForma As Integer = pfpf.QUANTAR_VENDAS_EXISTEM

        ' Zero or a negative count both fall to the notice branch.
        If (NrsDeFacturasProForma > 0) Then
            'abrir o formulario
            Dim openfs As New F02RelatVendaProfCx555
            ' Start and end are both today, so the report opens on a one-day range. The dates
            ' reach the form as text in its footer fields, and these must be set before
            ' ShowDialog, which blocks until the dialog closes.
            openfs.rodapeInicio.Text = Now.Date
            openfs.rodapeFim.Text = Now.Date
            openfs.rodapeUsuarioMesmo.Text = "Todos"
            ' The due-days value is copied from the shared settings object, so the report uses the
            ' configured invoice term rather than a fixed number.
            openfs.rodapeDiasVencimento.Text = NÓS_GOSTAMOS.DE_EXPOSICAO.Tempo_de_Vencimendo_da_factura
            openfs.ShowDialog()

        Else
            Dim texto As String = "Não existem Facturas Pró-forma para mostrar!" & vbCrLf & _
                                  "Pode emitir uma Pró-forma, indo no menu Pró-forma"

            MessageBox.Show(texto, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    #End Region

    #Region "BOTAOForais"


    ' *************** RELATORIO FORAL FT-FAC *************** 
    Private Sub botaoRelatorioFT_Click(ByVal sender As Object, ByVal e As EventArgs) Handles botaoRelatorioFT.Click
        'abrir o formulario
        Dim openfs As New FrtVendaDoCaixaHorizontal
        ' With only the activity set, this opens the same horizontal form that the Sintético and
        ' Detalhado handlers open, but with no model code.
        openfs.rodapeActividade.Text = "Venda"
        openfs.ShowDialog()
    End Sub


    ' *************** FORAL DE ENCOMENDAS *************** 
    Private Sub botaoRelatorioEnco_Click(ByVal sender As Object, ByVal e As EventArgs) Handles botaoRelatorioEnco.Click
        ' Verificar se existem notas de encomenda para mostrar

        Dim NrsDeFacturasRecibo As Integer = eeee.QUANTAR_VENDAS_EXISTEM

        ' The same count guard as the pro-forma button, here applied to order notes.
        If (NrsDeFacturasRecibo > 0) Then
            'abrir o formulario
            Dim openfs As New F02RelatorioEncoCx44
            openfs.ShowDialog()

        Else
            Dim texto As String = "Não existem Notas de Encomenda para mostrar!" & vbCrLf & _
                                  "Pode emitir uma Nota de encomenda, indo no menu Encomendas"

            MessageBox.Show(texto, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    #End Region

    #Region "BOTAO__MENUS_DO_CABEÇALHO"


    Private Sub botaoVendas_Click(ByVal sender As Object, ByVal e As EventArgs) Handles botaoVendas.Click
        VENDER_REALMENTE()

    End Sub

    ''' <summary>
    ''' Switches user, reloads the initial state, and then opens the sales screen, in that order, so
    ''' the screen is opened after the reload.
    ''' </summary>
    Private Sub MudarDeUtilizadorToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MudarDeUtilizadorToolStripMenuItem.Click
        MUDAR_DE_USUARIO()
        CARREGAMENTO_INICIAL()
        VENDER_REALMENTE()
    End Sub

    Private Sub botaoPrivilegiosImprimir_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim openfs As New FrtPrivilegiosDoUsuario
        openfs.rodapeCodigoModulo.Text = "Todos"
        openfs.ShowDialog()
    End Sub


    Private Sub botaoVoltar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles botaoVoltar.Click
        VOLTAR()
    End Sub


    ' Abrir o inventario
    Private Sub ListaCoStockToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ListaCoStockToolStripMenuItem.Click
        'abrir o formulario
        Dim openfs As New Frm02ProdutosVendidosVertical
        ' The stock list and the normal list open the same form. They differ only in the model
        ' code, M05 here and M01 below, and both pass the current user name.
        openfs.rodapeModelo.Text = "M05"
        openfs.rodapeusername.Text = EU2.USER_NAME
        openfs.ShowDialog()
    End Sub

    Private Sub ListaNormalToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ListaNormalToolStripMenuItem.Click
        'abrir o formulario
        Dim openfs As New Frm02ProdutosVendidosVertical
        openfs.rodapeModelo.Text = "M01"
        openfs.rodapeusername.Text = EU2.USER_NAME
        openfs.ShowDialog()
    End Sub


    Private Sub RelatórioDeBaixaDeStockToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RelatórioDeBaixaDeStockToolStripMenuItem.Click
        'abrir o formulario
        Dim openfs As New F02RelatBaixaDeEstoque
        openfs.rodapeCodigoProduto.Text = "Todos"
        openfs.ShowDialog()
    End Sub

    Private Sub ApuramentoDeLucroToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ApuramentoDeLucroToolStripMenuItem.Click
        'abrir o formulario
        Dim openfs As New frmLucroDeVendas
        ' Keeps the modal profit form off the taskbar, so only the main window appears there.
        openfs.ShowInTaskbar = False
        openfs.ShowDialog()
    End Sub
    Private Sub ProdutoApuramentoDeLucro2ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ProdutoApuramentoDeLucro2ToolStripMenuItem.Click
        'abrir o formulario
        Dim openfs As New FrtPrevisaoLucro
        openfs.ShowInTaskbar = False
        openfs.ShowDialog()
    End Sub

    Private Sub DefiniçõesComerciaisToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DefiniçõesComerciaisToolStripMenuItem.Click
        'abrir o formulario
        Dim openfs As New FzConfigVendas
        ' Fills contentorSala with the settings panel instead of opening a dialog. Controls.Clear
        ' only detaches the previous content; it does not dispose it.
        openfs.Dock = DockStyle.Fill
        contentorSala.Controls.Clear()
        contentorSala.Controls.Add(openfs)
        legendaCabecalho.Text = "CONFIGURAÇÕES DE VENDAS"
    End Sub
    Private Sub GerirCategoriasToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles GerirCategoriasToolStripMenuItem1.Click
        ABRIR_CATEGORIA_DE_PRODUTOS()
    End Sub

    Private Sub InventárioDeProdutosToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)
        'abrir o formulario
        Dim openfs As New Fz01Inventario
        openfs.Dock = DockStyle.Fill
        contentorSala.Controls.Clear()
        contentorSala.Controls.Add(openfs)
    End Sub

    Private Sub botaoCefharYurno1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles botaoCefharYurno1.Click
        ' Closing the day's register is delegated entirely to the register module.
        ModuloCAIXA.IR_FECHAR_A_CAIXA_DE_HOJE()
    End Sub

    Private Sub VerPrivilégiosToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles VerPrivilégiosToolStripMenuItem.Click
        Dim openfs As New FrtPrivilegiosDoUsuario
        openfs.rodapeCodigoModulo.Text = "Todos"
        openfs.ShowDialog()
    End Sub
    Private Sub PainelDeControloProgramadorToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PainelDeControloProgramadorToolStripMenuItem.Click
        ABRIR_PAINEL_DE_CONTROLO()
    End Sub


    ''' <summary>
    ''' Maps the register state to one of three label looks. An open shift gives a green, hidden
    ''' label. A closed shift gives white text on black. No shift at all gives white text on red.
    ''' The two warnings are the only visible states.
    ''' </summary>
    Private Sub mostrar_informacao_do_turno()
        ' Verificamos se ja existe um turno no banco de dados.
        CONTROLO_DE_CAIXA1()

        ' Se existir turno
        If (NÓS_A_MINHA_CAIXA.Existe = True) Then

            ' EstaAberto is read only inside the Existe branch, so a missing shift always gets the
            ' red message whatever that flag holds.
            If (NÓS_A_MINHA_CAIXA.EstaAberto = True) Then
                legendaInfoTurno.ForeColor = Color.Green
                legendaInfoTurno.BackColor = Color.White
                legendaInfoTurno.Visible = False
                legendaInfoTurno.Text = "O Caixa está aberto"

            Else : legendaInfoTurno.ForeColor = Color.White
                legendaInfoTurno.BackColor = Color.Black
                legendaInfoTurno.Visible = True
                legendaInfoTurno.Text = "O turno de hoje já foi encerrado!"

            End If

            ' se nao existir turno
        Else : legendaInfoTurno.ForeColor = Color.White
            legendaInfoTurno.BackColor = Color.Red
            legendaInfoTurno.Visible = True
            legendaInfoTurno.Text = "O seu turno ainda não foi aberto!"

        End If

    End Sub


    ''' <summary>
    ''' The existing-shift check reads the flag as it currently stands, without calling
    ''' CONTROLO_DE_CAIXA1 first, so it relies on an earlier refresh.
    ''' </summary>
    Private Sub ABRIR_UM_TURNO()
        ' Verificar na base de dados se ja existe um Turno

        If NÓS_A_MINHA_CAIXA.Existe = False Then

            ' Opens the shift for the current user with activity code "VD", the same code the
            ' Resumido report filters on.
            ABRIR_NOVO_TURNO_AGORA(EU2.USER_NAME, False, "VD")

            ' Refreshing the label right after opening reloads the state, so the label reflects
            ' the new shift.
            mostrar_informacao_do_turno()
        Else

            Dim texto As String = "Não pode abrir novamente a caixa!" & vbCrLf & _
                                    "Porque já foi aberta."

            MessageBox.Show(texto, "JALNEVAN/Notificação", _
                            MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End If
    End Sub


    Private Sub botaoAbrirTurno1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles botaoAbrirTurno1.Click
        ABRIR_UM_TURNO()
    End Sub

    Private Sub DocumentosPorLançarToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DocumentosPorLançarToolStripMenuItem.Click
        'abrir o formulario
        Dim openfs As New frmVendasNaoLancadasNaTeso
        ' The opening date comes from NÓS_A_NOSA_CAIXA, which is a different object from the
        ' NÓS_A_MINHA_CAIXA used by the shift methods.
        openfs.rodapeDataCaixa.Text = NÓS_A_NOSA_CAIXA.Data_Abertura

        ' Hides that form's launch button and passes "True" as text in rodapeSoLancar.
        openfs.botaoLancarPS.Visible = False
        openfs.rodapeSoLancar.Text = "True"
        openfs.ShowDialog()
    End Sub
    Private Sub TrocarMinhaSenhaToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TrocarMinhaSenhaToolStripMenuItem1.Click
        'ir criar uma oportunidade de troca da Senha
        Dim proxFormulario As New FrmCambioDeSenha
        ' The password form gets the connection string and the user name through its fields. It
        ' opens no connection of its own from this side.
        proxFormulario.rodapeStringDeConexao.Text = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        proxFormulario.rodaoeNomeDeUsuario.Text = EU2.USER_NAME
        proxFormulario.ShowDialog()
    End Sub


    Private Sub CópiaDeSegurançaToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CópiaDeSegurançaToolStripMenuItem1.Click
        ' ir mesmo fazer a cópia
        Dim painelCopiaDparaD As New FgCopiaDeSeguranca
        painelCopiaDparaD.ShowDialog()
    End Sub

    Private Sub CalculadoraParaIVAToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CalculadoraParaIVAToolStripMenuItem.Click
        Dim fr As New FrmCalculadorIvaIndirecto
        fr.ShowDialog()
    End Sub
    Private Sub AvançadoAdministradorToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AvançadoAdministradorToolStripMenuItem.Click
        ABRIR_PAINEL_DE_DOCUMENTOS()
    End Sub


    Private Sub menuClientes_Click(ByVal sender As Object, ByVal e As EventArgs) Handles menuClientes.Click
        ' The preference is read afresh from the database on every click, so a change to
        ' AderiuNaFE takes effect without a restart.
        Dim menuFE_está_activado = New Lanrobex.ProcuradorDePreferencias(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao).BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("AderiuNaFE")

        If menuFE_está_activado = False Then
            ' Clients and suppliers share selection index 1 and the same target method. Only the
            ' text argument, "Cliente" or "Fornecedor", and the highlighted menu item differ.
            SELECCIONAR(1)
            menuClientes.ForeColor = CorDoTextoSeleccionado80
            menuClientes.BackColor = CorDoFundoSeleccionado80

            IR_PARA_CLIENTES("Cliente")
        Else

            Dim texto1 As String = "NOTAMOS QUE JÁ ADERIU À FACTURAÇÃO ELECTRÓNICA!" & vbCrLf & vbCrLf

            ' String.Concat with a single argument just returns that string.
            Dim texto2 As String = String.Concat("Esta operação só deve ser feita no Aplicativo de Facturação Electrónica!")

            Dim texto As String = texto1 & texto2

            MessageBox.Show(texto, "JALNEVAN/Notificação", _
                            MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If

    End Sub

    Private Sub menuFornecedor_Click(ByVal sender As Object, ByVal e As EventArgs) Handles menuFornecedor.Click

        ' Same electronic invoicing guard as the client menu: while AderiuNaFE is true, supplier
        ' management is refused with the same notice.
        Dim menuFE_está_activado = New Lanrobex.ProcuradorDePreferencias(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao).BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("AderiuNaFE")

        If menuFE_está_activado = False Then
            SELECCIONAR(1)

            menuFornecedor.ForeColor = CorDoTextoSeleccionado80
            menuFornecedor.BackColor = CorDoFundoSeleccionado80

            IR_PARA_CLIENTES("Fornecedor")
        Else
            Dim texto1 As String = "NOTAMOS QUE JÁ ADERIU À FACTURAÇÃO ELECTRÓNICA!" & vbCrLf & vbCrLf

            Dim texto2 As String = String.Concat("Esta operação só deve ser feita no Aplicativo de Facturação Electrónica!")

            Dim texto As String = texto1 & texto2

            MessageBox.Show(texto, "JALNEVAN/Notificação", _
                            MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub


    ' Tela de CONFIGURACAO e PRIVILEGIOS }

    '**************** A TELA DO MODULO DE CONFIGURACOES TECNICAS ************************
    Private Sub ManutençãoToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ManutençãoToolStripMenuItem.Click
        ' The login dialog's result is not checked here. Entrar_no_painel_do_programador runs
        ' after the dialog closes, whatever the outcome.
        Dim ProximoFormulario As New FrmLoginProgramador23
        ProximoFormulario.ShowDialog()

        Entrar_no_painel_do_programador()
    End Sub

    Private Sub botaoReiniciar_Click(sender As System.Object, e As System.EventArgs) Handles botaoReiniciar.Click
        ' Closes every open form and starts a new instance, so unsaved data in other windows is
        ' lost. A form that cancels its closing also cancels the restart.
        ' Under Mono, Application.Restart ends only the innermost ShowDialog loop: End ends this process.
        Application.Restart()
        End
    End Sub

    ''' <summary>
    ''' Sintético and Detalhado open the same horizontal form with activity "Venda". They differ
    ''' only in the model code, "01" here and "02" in the Detalhado handler.
    ''' </summary>
    Private Sub SintéticoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SintéticoToolStripMenuItem.Click
        'abrir o formulario
        Dim openfs As New FrtVendaDoCaixaHorizontal
        openfs.rodapeActividade.Text = "Venda"
        openfs.rodapeModelo.Text = "01"
        openfs.ShowDialog()
    End Sub

    Private Sub ResumidoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResumidoToolStripMenuItem.Click
        'abrir o formulario
        Dim openfs As New FrtVendaDoCaixaVertical
        ' "VD" is the same activity code that ABRIR_UM_TURNO uses when opening a shift.
        openfs.rodapeCodigoActividade.Text = "VD"
        openfs.ShowDialog()
    End Sub

    Private Sub CashToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CashToolStripMenuItem.Click
        'abrir o formulario
        Dim openfs As New FrtVendaAdminCashHoje
        ' The cash report is limited to type "01", today's date and the logged-in user, so it
        ' shows only what this user took today.
        openfs.rodapeTipo.Text = "01"
        openfs.rodapeData.Text = Now.Date.Date
        openfs.rodapeUsername.Text = EU2.USER_NAME
        openfs.ShowDialog()
    End Sub

    Private Sub DetalhadoCashToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DetalhadoCashToolStripMenuItem.Click
        'abrir o formulario
        Dim openfs As New FrtVendaDoCaixaHorizontal
        openfs.rodapeActividade.Text = "Venda"
        openfs.rodapeModelo.Text = "02"
        openfs.ShowDialog()
    End Sub

    Private Sub botaoInicio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoInicio.Click
        CARREGAR_MENU_INICIO()
    End Sub

    Private Sub botaoQuantoRecebi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoQuantoRecebi.Click
        'abrir o formulario
        Dim openfs As New FrmMeuSaldoDiario
        openfs.ShowDialog()
    End Sub

    Private Sub TodosDocumentosDeFacturaçãoToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TodosDocumentosDeFacturaçãoToolStripMenuItem.Click
        'abrir o formulario
        Dim openfs As New FrtFacturacaoHorizontal
        ' "Todas" covers every activity, and "Vazio" is the text placed in the individual register
        ' code field.
        openfs.rodapeActividade.Text = "Todas"
        openfs.rodapeModelo.Text = "01"
        openfs.rodapeCodigoCaixaIndividual.Text = "Vazio"
        openfs.ShowDialog()
    End Sub

    Private Sub MuitoDetalhadoToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MuitoDetalhadoToolStripMenuItem.Click
        'abrir o formulario
        Dim openfs As New FrtVendaDoCaixaHorizontal27
        ' Uses the separate form FrtVendaDoCaixaHorizontal27 with model "01". Unlike the Sintético
        ' handler, it also passes the current user name.
        openfs.rodapeActividade.Text = "Venda"
        openfs.rodapeModelo.Text = "01"
        openfs.rodapeUsername1010.Text = EU2.USER_NAME
        openfs.ShowDialog()
    End Sub

    #End Region

End Class
