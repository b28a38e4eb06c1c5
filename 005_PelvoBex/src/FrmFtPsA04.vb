''' <summary>
''' Shows a sale document in an embedded local report. CARREGAR_RELATORIO reads the template number
''' and document code from footer controls. It fetches four lists keyed by the code: line items, tax
''' table, exemption reasons and payment data. It then picks the embedded .rdlc layout whose name
''' ends in the template number, binds each list under a data source name built from that same
''' number, and refreshes the viewer. The Load handler and IR_PARA_RELATORIO_VERTICAL both trigger
''' it, so the footer controls must already hold their values when the form loads.
''' </summary>
Public Class FrmFtPsA04

    Private Sub CARREGAR_RELATORIO()



        ' The Text is converted implicitly to Integer, so non-numeric text throws before anything
        ' is loaded. This number drives the layout name, the data source names and the line-item
        ' query.
        Dim codigoFact As Integer = rodapeNumeroModelo.Text
        'MAXIMIZAR 

        'para dar test no relatório..!!
        'APLICAR TAMANHO DA IMPRESSÃO NA SECÇÂO PERSONALIZAR REPORT ('DIMENSÕES')

        StatusStrip1.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste

        Dim numeroModelo As String = codigoFact
        Dim codigoBarra As String = rodapeCodigoFactura.Text
        ' Implicit Boolean conversion accepts "True"/"False" or numeric text; any other text
        ' throws.
        Dim ehProforma As Boolean = rodapeEhProforma.Text

        Dim Via As String = "1"
        Dim mostraCabecalho As Boolean = True
        Dim mostraRodapeTotais As Boolean = True
        Dim EspacamentoLinhas As Integer = CInt(textoEspacamento.Value)

        Dim ListaDadosVenda As List(Of FactPsRELATORIO013)
        Dim A As String
        Dim B As String
        Dim C As String
        Dim ListaQuadroloIVA As List(Of FactPsQuadroIvaRELATORIO13)
        Dim ListaMotIse As List(Of FactPsMotIseRELATORIO13)
        Dim ListaKiApi As List(Of FactPsFormPgmtoRELATORIO13)

        ListaDadosVenda = New List(Of FactPsRELATORIO013)

        A = "DADOS DA VIATURA"
        B = "AVARIA"
        C = "OUTROS DADOS"
        'A partir da versão 11 do JALNEVAN, as mercadorias ou serviços vendidos, são armazenados em:
        ' TABELAS DESTINADAS AO SUPORTE A RELATÓRIOS - TABELAS EM QUE OS DADOS SÃO ARMAZENADOS EM StringS FORMATADAS

        Dim Moeda As String

        ListaQuadroloIVA = New List(Of FactPsQuadroIvaRELATORIO13)
        ListaMotIse = New List(Of FactPsMotIseRELATORIO13)
        ListaKiApi = New List(Of FactPsFormPgmtoRELATORIO13)
        

        ' The currency code comes from shared application state and is passed to the line-item
        ' query.
        Moeda = NAVEGANDO.NÓS_MOEDAS.CodigoMoeda
        Dim MostrarColunaPreco_A_Mais As Boolean = True
        Dim AplicarFS_09_ConversoesParaMoedaDeEmissao As Boolean = True

        ' The line items are fetched with copy "1", header and totals footer on, and conversion to
        ' the issuing currency applied. The other three lists below are keyed only by the document
        ' code.
        ListaDadosVenda = FactPsRELATORIO013.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(codigoBarra, Via, mostraCabecalho, mostraRodapeTotais, MostrarColunaPreco_A_Mais, codigoFact, Moeda, AplicarFS_09_ConversoesParaMoedaDeEmissao)
        ListaQuadroloIVA = FactPsQuadroIvaRELATORIO13.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(codigoBarra)
        ListaMotIse = FactPsMotIseRELATORIO13.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(codigoBarra)
        ListaKiApi = FactPsFormPgmtoRELATORIO13.LISTAR_TODOS_KILAPI_DADOS(codigoBarra)


        ' The template number selects the embedded layout: template 4 gives
        ' "PelvoBex.FacturaPsGeralFR04.rdlc" and template 12 gives
        ' "PelvoBex.FacturaPsGeralFR012.rdlc".
        Dim caminhoRelatorio As String = "PelvoBex.FacturaPsGeralFR0" & codigoFact & ".rdlc"


        ' Clearing first keeps repeated calls from stacking data sources with the same names on
        ' the viewer.
        ReportViewer1.LocalReport.DataSources.Clear()
        ReportViewer1.LocalReport.EnableExternalImages = True
        ReportViewer1.LocalReport.ReportEmbeddedResource = caminhoRelatorio

        'Inserir Datasources
        Dim DataSource_A As Microsoft.Reporting.WinForms.ReportDataSource = New  _
    Microsoft.Reporting.WinForms.ReportDataSource("DsFacturaPsGeralFR0" & codigoFact, ListaDadosVenda)
        Dim DataSource_B As Microsoft.Reporting.WinForms.ReportDataSource = New  _
    Microsoft.Reporting.WinForms.ReportDataSource("DsFacturaPsGeralQuadroIvaFR0" & codigoFact, ListaQuadroloIVA)
        Dim DataSource_C As Microsoft.Reporting.WinForms.ReportDataSource = New  _
    Microsoft.Reporting.WinForms.ReportDataSource("DsFacturaPsGeralMotIseFR0" & codigoFact, ListaMotIse)
        Dim DataSource_D As Microsoft.Reporting.WinForms.ReportDataSource = New  _
    Microsoft.Reporting.WinForms.ReportDataSource("DsFacturaPsGeralFormaPgmtoFR0" & codigoFact, ListaKiApi)


        ' Print layout shows the pages as they will be printed, not as a continuous screen view.
        ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
        ReportViewer1.LocalReport.DataSources.Add(DataSource_A)
        ReportViewer1.LocalReport.DataSources.Add(DataSource_B)
        ReportViewer1.LocalReport.DataSources.Add(DataSource_C)
        ReportViewer1.LocalReport.DataSources.Add(DataSource_D)

        DataSource_A.Value = ListaDadosVenda
        DataSource_B.Value = ListaQuadroloIVA
        DataSource_C.Value = ListaMotIse
        DataSource_D.Value = ListaKiApi

        ' Rendering happens only here, after the layout and all four data sources are set.
        ReportViewer1.RefreshReport()

    End Sub


    ''' <summary>
    ''' Reads the footer values into locals, then defers to CARREGAR_RELATORIO, which reads the
    ''' controls again itself.
    ''' </summary>
    Private Sub IR_PARA_RELATORIO_VERTICAL()
        'rodape numero modelo: #, assinala que deve carregar a forma de pagamento do cliente no formulário relatório
        'rodapeNumeroModelo: ABRIR_FORMULARIO
        'rodapeCodigoFactura: IDENTIFICAR_PRODUTOS

        'rodapeEhProforma: GRAVAR_EM_VENDANACO

        Dim CodigoDeBarra As String = rodapeCodigoFactura.Text
        Dim aplicarCabecalho As String = True
        Dim aplicarRodaPe As String = True
        Dim eProforma As String = rodapeEhProforma.ToString
        Dim VIA As String = rodapeVia.Text
        Dim espacamento As String = textoEspacamento.Value.ToString

        'carregar report
        CARREGAR_RELATORIO()

    End Sub


    Private Sub FrmFtPsA04_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The status strip is shown only when the shared test flag is on.
        StatusStrip1.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste

        Dim numeroModelo As String = rodapeNumeroModelo.Text
        Dim codigoBarra As String = rodapeCodigoFactura.Text


        Dim Via As Boolean = True
        Dim mostraCabecalho As Boolean = True
        Dim mostraRodapeTotais As Boolean = False


        ' The left container is hidden because mostraRodapeTotais is False here.
        ContentorEsquerda.Visible = mostraRodapeTotais

        CARREGAR_RELATORIO()

    End Sub

    ''' <summary>
    ''' Changing the spacing does not reload the report. The value is read only when
    ''' CARREGAR_RELATORIO runs.
    ''' </summary>
    Private Sub textoEspacamento_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles textoEspacamento.ValueChanged

    End Sub

    Private Sub botaoNovo_Click(sender As Object, e As EventArgs) Handles botaoNovo.Click

    End Sub
End Class
