' Hosts the main window of a sales desk. On load it opens the connection, loads the current user's
' values and privileges, closes the previous day's cash and makes sure a journal exists for today,
' then shows the general services sales menu. The IR_PARA_* and MENU_* methods empty the
' contentorSala panel and dock one new menu control to fill it, so a single menu occupies the
' panel at a time. The other buttons open modal dialogs, passing their parameters as text written
' into the dialog's rodape footer controls before ShowDialog, such as "Novo" for a new record, a
' document type code or a proforma flag.
Imports NAVEGANDO
Imports Lanrobex
Imports System.Data.SqlClient
Imports Torvalor

Public Class F000021_VENDA_DE_LAVANDARIA

    ''' <summary>
    ''' Opens the services-only menu as a modal dialog and makes its back, separator and restart
    ''' buttons visible, which that menu leaves hidden in its own setup.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim Form_SO_Servicos As New frmMenuSoServicos23
        Form_SO_Servicos.ShowInTaskbar = False
        Form_SO_Servicos.botaoVoltar.Visible = True
        Form_SO_Servicos.botaoVoltarSeparador.Visible = True
        Form_SO_Servicos.botaoReiniciar2.Visible = True
        Form_SO_Servicos.ShowDialog()
    End Sub

    ''' <summary>
    ''' Runs the per-user start-up steps in a fixed order: create the user, load the user's values,
    ''' apply privileges, close yesterday's cash, and finally create today's journal with the
    ''' general cash if it is missing.
    ''' </summary>
    Private Sub INICIALIZAR_VALORES_DA_EMPRESA_ACTUAL()

        Dim gDiario As New Lanrobex.Diario(dalbenia.String_de_Conexao)
        Dim DataActual As DateTime

        ' The user name is whatever textoUsername holds at load time; every step below receives
        ' that same value.
        Dim UserName As String = textoUsername.Text
        EU2.Cria(UserName)

        Iniciando.Carregar_Valores(UserName)

        EUPOSSO.EXECUTAR_PRIVILEGIOS()
        ModuloCAIXA.IR_FECHAR_A_CAIXA_DE_ONTEM(UserName)

        DataActual = Now.Date.Date

        Dim diaDeAmanha As Date = Now.Date

        ' The existence check and the insert both use today's date, so loading the form again on
        ' the same day finds the journal and adds no second one.
        If gDiario.EXISTE_UM_E_UM_SO_DIARIO_PARA_HOHE1(diaDeAmanha) = False Then
            gDiario.ADICIONAR_DIARIO_INCLUIR_CAIXA_GERAL(Now.Date.Date, False, UserName)
        End If

    End Sub

    Private Sub F000021_VENDA_DE_LAVANDARIA_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The connection is set up first because INICIALIZAR_VALORES_DA_EMPRESA_ACTUAL builds the
        ' journal from dalbenia.String_de_Conexao.
        LIGACOES_LOCAL.INICIALIZAR()
        Aplicacao.INICIALIZAR_A_CONEXAO21()

        Call INICIALIZAR_VALORES_DA_EMPRESA_ACTUAL()

        ' The opening menu is the general services one, set up with the same footer values that
        ' Button4 uses.
        Call IR_PARA_MENU_VENDAS_DE_SERVICOS_GERAL()


    End Sub

    ''' <summary>
    ''' Unlike IR_PARA_MENU_VENDAS_DE_SERVICOS_GERAL_PROF, this shows the proforma menu without
    ''' setting its module code or proforma flag, so the control keeps its own defaults.
    ''' </summary>
    Private Sub IR_PARA_MENU_VENDAS_DE_SERVICOS_GERAL_PROFORMA()
        contentorSala.Controls.Clear()
        Dim etiqueta As New Fz013MenuPSUniversalPROF
        etiqueta.Dock = DockStyle.Fill
        contentorSala.Controls.Add(etiqueta)
    End Sub

    Private Sub IR_PARA_MENU_VENDAS_DE_SERVICOS_MECANICA_PROFORMA()
        contentorSala.Controls.Clear()
        Dim etiqueta As New Fz013MenuPSMecanicaProF
        etiqueta.Dock = DockStyle.Fill
        contentorSala.Controls.Add(etiqueta)
    End Sub

    ''' <summary>
    ''' Clears the panel before adding the menu, so pressing the button again replaces the menu
    ''' instead of stacking a second copy.
    ''' </summary>
    Private Sub IR_PARA_MENU_VENDAS_DE_SERVICOS_GERAL()

        contentorSala.Controls.Clear()
        Dim etiqueta As New Fz013MenuPSUniversal
        ' The menu receives its module code and proforma flag as label text; "False" here marks
        ' ordinary sales, against "True" in the _PROF variant.
        etiqueta.rodapeCodigoModulo.Text = "PS"
        etiqueta.rodapeEhProForma.Text = "False"

        etiqueta.Dock = DockStyle.Fill
        contentorSala.Controls.Add(etiqueta)
    End Sub

    ''' <summary>
    ''' Same as the general menu but with the proforma flag set to "True", shown through the PROF
    ''' version of the control.
    ''' </summary>
    Private Sub IR_PARA_MENU_VENDAS_DE_SERVICOS_GERAL_PROF()

        contentorSala.Controls.Clear()
        Dim etiqueta As New Fz013MenuPSUniversalPROF
        etiqueta.rodapeCodigoModulo.Text = "PS"
        etiqueta.rodapeEhProForma.Text = "True"
        etiqueta.Dock = DockStyle.Fill
        contentorSala.Controls.Add(etiqueta)
    End Sub

    Private Sub IR_PARA_MENU_VENDAS_DE_SERVICOS_MECANICA()
        contentorSala.Controls.Clear()
        Dim etiqueta As New Fz013MenuPSMecanica
        etiqueta.Dock = DockStyle.Fill
        contentorSala.Controls.Add(etiqueta)
    End Sub


    ''' <summary>
    ''' Shows the universal menu without module code or proforma flag; Button30 uses this bare
    ''' variant, while Button4 uses the configured one.
    ''' </summary>
    Private Sub IR_PARA_MENU_VENDAS_DE_SERVICOS()
        contentorSala.Controls.Clear()
        Dim etiqueta As New Fz013MenuPSUniversal
        etiqueta.Dock = DockStyle.Fill
        contentorSala.Controls.Add(etiqueta)
    End Sub

    Private Sub IR_PARA_MENU_VENDAS_DE_LAVANDARIA()
        contentorSala.Controls.Clear()
        Dim etiqueta As New Fz013MenuPsLavandaria
        etiqueta.Dock = DockStyle.Fill
        contentorSala.Controls.Add(etiqueta)
    End Sub


    Private Sub Button18_Click(sender As Object, e As EventArgs) Handles Button18.Click
        Dim Form_SO_Servicos As New frmMenuSoProgramador
        Form_SO_Servicos.ShowInTaskbar = False
        Form_SO_Servicos.ShowDialog()
    End Sub

    Private Sub MENU_PRODUTO()
        contentorSala.Controls.Clear()
        Dim etiqueta As New Fz02MenuProdutos
        etiqueta.Dock = DockStyle.Fill
        contentorSala.Controls.Add(etiqueta)
    End Sub

    ''' <summary>
    ''' Finds the sale that is still open and opens the credit note dialog on it, passing that
    ''' sale's document type and code.
    ''' </summary>
    Private Sub CONCLUIR_UMA_VENDA_ABERTA()


        Dim TpList As New ContraVenda
        ' The object made by New is replaced at once by the search result, so the dialog receives
        ' whatever BUSCAR_VENDA_QUE_ESTA_ABERTA returns.
        TpList = ContraVenda.BUSCAR_VENDA_QUE_ESTA_ABERTA()

        Dim venda As New FrmNotaCredito10
        venda.ShowInTaskbar = False

        venda.rodapeCodigoTipoDocumento.Text = TpList.Tipo_de_documento
        venda.rodapeCodigoContraVenda.Text = TpList.Codigo_Venda

        venda.ShowDialog()

    End Sub

    Private Sub IR_PARA_NOTA_DE_CREDITO()
        contentorSala.Controls.Clear()
        Dim menu As New Fz03MenuDocumentosNC
        menu.Dock = DockStyle.Fill
        contentorSala.Controls.Add(menu)
    End Sub

    Private Sub IR_PARA_MENU_SERVICOS()
        contentorSala.Controls.Clear()
        Dim menu As New Fz02MenuServicos114
        menu.Dock = DockStyle.Fill
        contentorSala.Controls.Add(menu)
    End Sub


    Private Sub Button19_Click(sender As Object, e As EventArgs) Handles Button19.Click
        IR_PARA_MENU_SERVICOS()
    End Sub

    Private Sub Button30_Click(sender As Object, e As EventArgs) Handles Button30.Click
        IR_PARA_MENU_VENDAS_DE_SERVICOS()
    End Sub

    Private Sub Button31_Click(sender As Object, e As EventArgs) Handles Button31.Click
        Dim novoMenuIntegrado As New frmMenuIntegrado3
        novoMenuIntegrado.ShowInTaskbar = False
        novoMenuIntegrado.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens the new-category dialog for the level given, passing the connection string and the
    ''' test flag to it as footer text.
    ''' </summary>
    Private Sub BUSCAR_UMA_CATEGORIA(ByVal Nivel50 As String)

        Dim b1 As String = dalbenia.String_de_Conexao
        Dim Sige_Codigo As Boolean = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste

        ' Nivel50 is a String compared with numbers, so the text "2" selects level 2; any level
        ' other than 1, 2 or 3 only shows the invalid-level message.
        If Nivel50 = 1 Then
            Dim t1 As New Torvalor.UniversalForms.F02MicroCategoriaProdutoSoN1
            t1.rodapeCodigoMicroCategoria.Text = "Novo"
            t1.rodapeStringDeConexao.Text = b1
            ' A Boolean assigned to Text becomes "True" or "False", which is how the dialog
            ' receives the test flag.
            t1.rodapeEstamosEmTeste.Text = Sige_Codigo
            t1.ShowDialog()
        ElseIf Nivel50 = 2 Then
            Dim t1 As New Torvalor.UniversalForms.F02MicroCategoriaProdutoSoN2
            t1.rodapeCodigoMicroCategoria.Text = "Novo"
            t1.rodapeStringDeConexao.Text = b1
            t1.rodapeEstamosEmTeste.Text = Sige_Codigo
            t1.ShowDialog()
        ElseIf Nivel50 = 3 Then
            Dim t1 As New Torvalor.UniversalForms.F02MicroCategoriaN3
            t1.rodapeCodigoMicroCategoria.Text = "Novo"
            t1.rodapeStringDeConexao.Text = b1
            t1.rodapeEstamosEmTeste.Text = Sige_Codigo
            t1.ShowDialog()
        Else
            MessageBox.Show("Nível de categoria inválido!")
        End If

    End Sub

    Private Sub Button8_Click_1(sender As Object, e As EventArgs)

        Call BUSCAR_UMA_CATEGORIA(NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_Nivel_de_categorias)

    End Sub

    ''' <summary>
    ''' Opens the service editor on a new record, then rebuilds the services menu once the modal
    ''' dialog has closed.
    ''' </summary>
    Private Sub Button29_Click(sender As Object, e As EventArgs) Handles Button29.Click
        Dim P03 As New F02Servicos13
        P03.rodapeCodigoServico.Text = "Novo"
        P03.ShowDialog()
        Call IR_PARA_MENU_SERVICOS()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Call IR_PARA_MENU_VENDAS_DE_LAVANDARIA()


    End Sub

    Private Sub IR_PARA_MENU_PECAS()
        contentorSala.Controls.Clear()
        Dim etiqueta As New Fz02MenuPaca
        etiqueta.Dock = DockStyle.Fill
        contentorSala.Controls.Add(etiqueta)
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Call IR_PARA_MENU_PECAS()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Call IR_PARA_MENU_VENDAS_DE_SERVICOS_GERAL()
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        IR_PARA_MENU_VENDAS_DE_SERVICOS_MECANICA()
    End Sub


    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        IR_PARA_MENU_VENDAS_DE_SERVICOS_GERAL_PROFORMA()
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        IR_PARA_MENU_VENDAS_DE_SERVICOS_MECANICA_PROFORMA()
    End Sub

    ''' <summary>
    ''' A new invoice can only be started while the cash is open; the open cash's code goes to the
    ''' invoice dialog so the sale is recorded against it.
    ''' </summary>
    Private Sub ADICIONAR_NOVA_FACTURA()
        Dim caixaAberta As Boolean = NÓS_A_NOSA_CAIXA.EstadoBooleano
        If caixaAberta = True Then
            Dim TpList As New FrmFtPsA4PRE
            TpList.rodapeEhProforma.Text = "False"
            TpList.rodapeCodigoCaixa.Text = NÓS_A_MINHA_CAIXA.Codigo_Caixa
            TpList.rodapeIdVenda.Text = "Novo"
            TpList.ShowDialog()
        Else


            ' Chr(13) and Chr(10) make a line break, so the message shows on two lines.
            Dim candidato As String = "A caixa não foi aberta" & Chr(13) & Chr(10) _
                                                            & "Por favor, Abra a caixa."
            MessageBox.Show(candidato)

        End If
    End Sub

    Private Sub Button8_Click_2(sender As Object, e As EventArgs) Handles Button8.Click
        ADICIONAR_NOVA_FACTURA()
    End Sub

    ''' <summary>
    ''' Starts a new FR sale: "Novo" as the invoice code and "0" as the client code, with the
    ''' document type written both to the footer and to the visible combo so the two agree.
    ''' </summary>
    Private Sub botaoFR2_Click(sender As Object, e As EventArgs) Handles botaoFR2.Click
        Dim Venda As New FrmTelaDeVendaPS23

        Venda.rodapeCodigoFactura.Text = "Novo"
        Venda.rodapeEhProforma.Text = "False"
        Venda.rodapeCodigoCliente.Text = "0"
        Venda.rodapeCodigoTipoDocumento.Text = "FR"
        Venda.comboTipoDocumento.Text = "FR"
        Venda.ShowDialog()

    End Sub

    ''' <summary>
    ''' Opens the large invoice view on the fixed invoice code "Ps1" as an FT; Button10 and Button12
    ''' differ only in using FR and PP.
    ''' </summary>
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        Dim ListaDePrecos As New FrmFacturaBig2023
        ListaDePrecos.rodapeActividade.Text = "PS"
        ListaDePrecos.rodapeCodigoFactura.Text = "Ps1"
        ListaDePrecos.rodapeCodigoTipoDocumento.Text = "FT"
        ListaDePrecos.ShowDialog()
    End Sub

    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        Dim ListaDePrecos As New FrmFacturaBig2023
        ListaDePrecos.rodapeActividade.Text = "PS"
        ListaDePrecos.rodapeCodigoFactura.Text = "Ps1"
        ListaDePrecos.rodapeCodigoTipoDocumento.Text = "FR"
        ListaDePrecos.ShowDialog()
    End Sub

    ''' <summary>
    ''' Same as botaoFR2 but for an FT document.
    ''' </summary>
    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        Dim Venda As New FrmTelaDeVendaPS23

        Venda.rodapeCodigoFactura.Text = "Novo"
        Venda.rodapeEhProforma.Text = "False"
        Venda.rodapeCodigoCliente.Text = "0"
        Venda.rodapeCodigoTipoDocumento.Text = "FT"
        Venda.comboTipoDocumento.Text = "FT"
        Venda.ShowDialog()
    End Sub

    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        Dim ListaDePrecos As New FrmFacturaBig2023
        ListaDePrecos.rodapeActividade.Text = "PS"
        ListaDePrecos.rodapeCodigoFactura.Text = "Ps1"
        ListaDePrecos.rodapeCodigoTipoDocumento.Text = "PP"
        ListaDePrecos.ShowDialog()
    End Sub

    ''' <summary>
    ''' New proforma sale: the proforma flag is "True" and the document type is PP.
    ''' </summary>
    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click
        Dim Venda As New FrmTelaDeVendaPS23

        Venda.rodapeCodigoFactura.Text = "Novo"
        Venda.rodapeEhProforma.Text = "True"
        Venda.rodapeCodigoCliente.Text = "0"
        Venda.rodapeCodigoTipoDocumento.Text = "PP"
        Venda.comboTipoDocumento.Text = "PP"
        Venda.ShowDialog()
    End Sub

    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click
        Call IR_PARA_MENU_VENDAS_DE_SERVICOS_GERAL_PROF()
    End Sub

    Private Sub IR_PARA_VENDAS()
        Dim sv As New FzConfigVendas
        sv.Dock = DockStyle.Fill
        contentorSala.Controls.Clear()
        contentorSala.Controls.Add(sv)
    End Sub

    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles Button15.Click
        IR_PARA_VENDAS()
    End Sub

    ''' <summary>
    ''' Opens the notes view for invoice "Ps1", first copy, with document type SNG and its matching
    ''' model SNG01; Button17 does the same for SNE.
    ''' </summary>
    Private Sub Button16_Click(sender As Object, e As EventArgs) Handles Button16.Click
        Dim captcha As New FrmNotasView2023
        captcha.rodapeActividade.Text = "PS"
        captcha.rodapeCodigoFactura.Text = "Ps1"
        captcha.rodapeVia.Text = "1"
        captcha.rodapeCodigoTipoDocumento.Text = "SNG"
        captcha.rodapeModelo.Text = "SNG01"
        captcha.ShowDialog()
    End Sub

    Private Sub Button17_Click(sender As Object, e As EventArgs) Handles Button17.Click
        Dim captcha As New FrmNotasView2023
        captcha.rodapeActividade.Text = "PS"
        captcha.rodapeCodigoFactura.Text = "Ps1"
        captcha.rodapeVia.Text = "1"
        captcha.rodapeCodigoTipoDocumento.Text = "SNE"
        captcha.rodapeModelo.Text = "SNE01"
        captcha.ShowDialog()
    End Sub

    ''' <summary>
    ''' Identical to Button13: a new PP proforma sale with client "0".
    ''' </summary>
    Private Sub Button20_Click(sender As Object, e As EventArgs) Handles Button20.Click
        Dim Venda As New FrmTelaDeVendaPS23

        Venda.rodapeCodigoFactura.Text = "Novo"
        Venda.rodapeEhProforma.Text = "True"
        Venda.rodapeCodigoCliente.Text = "0"
        Venda.rodapeCodigoTipoDocumento.Text = "PP"
        Venda.comboTipoDocumento.Text = "PP"
        Venda.ShowDialog()
    End Sub

    Private Sub Button21_Click(sender As Object, e As EventArgs) Handles Button21.Click
    End Sub

    Private Sub Button22_Click(sender As Object, e As EventArgs) Handles Button22.Click

    End Sub

    ''' <summary>
    ''' Opens a new credit note for the PS activity with a fixed source sale code.
    ''' </summary>
    Private Sub Button23_Click(sender As Object, e As EventArgs) Handles Button23.Click
        Dim nota As New FrmNotaCredito10


        nota.rodapeCodigoContraVenda.Text = "Novo"
        nota.rodapeActividade.Text = "PS"
        nota.rodapeVendaOrigem.Text = "PS0001"
        nota.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens the import form with the entity set to "Servico".
    ''' </summary>
    Private Sub Button24_Click(sender As Object, e As EventArgs) Handles Button24.Click
        Dim etiqueta As New FrmProdutosImportacao
        etiqueta.rodapeEntidade.Text = "Servico"
        etiqueta.ShowDialog()
    End Sub

    Private Sub Button25_Click(sender As Object, e As EventArgs) Handles Button25.Click
        Dim guga As String = NÓS_GOSTAMOS.DE_FACTURAS_de_PS.NomeDaProforma
        MessageBox.Show(guga)
    End Sub


    ''' <summary>
    ''' Opens the cash sales report for all activities, with start and end both set to today, so it
    ''' covers a single day.
    ''' </summary>
    Private Sub Button26_Click(sender As Object, e As EventArgs) Handles Button26.Click
        Dim sv As New FrtVendaDoCaixaHorizontal
        sv.rodapeActividade.Text = "Todos"
        ' Now.Date is turned into text by the implicit conversion, using the current culture's
        ' date format.
        sv.rodapeInicio.Text = Now.Date
        sv.rodapeFim.Text = Now.Date
        sv.ShowDialog()
    End Sub

    ''' <summary>
    ''' Button27 and Button28 both open the laundry-only menu as a modal dialog kept out of the
    ''' taskbar.
    ''' </summary>
    Private Sub Button27_Click(sender As Object, e As EventArgs) Handles Button27.Click
        Dim guga As New frmMenuSoLavandariaMesmo
        guga.ShowInTaskbar = False
        guga.ShowDialog()

    End Sub

    Private Sub Button28_Click(sender As Object, e As EventArgs) Handles Button28.Click
        Dim guga As New frmMenuSoLavandariaMesmo
        guga.ShowInTaskbar = False
        guga.ShowDialog()
    End Sub
End Class
