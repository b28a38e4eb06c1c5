' Shows a sale's document in a ReportViewer, picking an embedded RDLC layout by the model number
' held in the hidden footer text boxes. The caller must fill those footer fields before the form
' loads, because Load reads them, sets up the left panel and then calls CARREGAR_RELATORIO. That
' method fetches the sale's rows through FactPsRELATORIO013 and binds them under a data source
' name built from the same model number. The "new" button passes the footer values on to
' FrmFtPsA04 and hands control to it.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports Microsoft.Reporting.WinForms


Public Class FrmFtPsA99

    Private Sub CARREGAR_RELATORIO()
        Dim ModeloDoc As Integer
        'daqui
        ModeloDoc = rodapeNumeroModelo.Text
        StatusStrip1.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Dim textoModeloDoc As String = ModeloDoc
        'ate aqui
        Dim codigoVenda As String
        codigoVenda = rodapeCodigoFactura.Text
        Dim ehProforma As Boolean
        ehProforma = rodapeEhProforma.Text
        Dim codigoNumeroPagina As String
        codigoNumeroPagina = "1"
        Dim mostrarNumeroPagina As Boolean
        mostrarNumeroPagina = True
        Dim mostrarRodape As Boolean
        mostrarRodape = True
        Dim ativarEspacamento As Integer
        ativarEspacamento = CBool(textoEspacamento.Text)
        Dim listaProdutos As New List(Of FactPsRELATORIO013)
        'daqui
        Dim nome_seccaoDadosDaViatura As String
        Dim nome_seccaoAvaria As String
        Dim nome_seccaoOutrosDados As String
        nome_seccaoDadosDaViatura = "DADOS DA VIATURA"
        nome_seccaoAvaria = "AVARIA"
        nome_seccaoOutrosDados = "OUTROS DADOS"
        Dim codigoMoeda As String
        codigoMoeda = NAVEGANDO.NÓS_MOEDAS.CodigoMoeda
        Dim mostrarSeccao As Boolean
        mostrarSeccao = True

        Dim ativarantecentelhavazia As Boolean
        ativarantecentelhavazia = True
        ' Fetches the sale's rows, always starting from page "1" with footer, page numbers and
        ' sections turned on, in the current currency code.
        listaProdutos = FactPsRELATORIO013.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(codigoVenda, codigoNumeroPagina,
                                                                  mostrarRodape, mostrarNumeroPagina, mostrarSeccao,
                                  ModeloDoc, codigoMoeda, ativarantecentelhavazia)

        Dim nomeDoc As String
        ' Model 3 gives "PelvoBex.FacturaPeqA08PsGeralFR03.rdlc"; the data source below must be
        ' named "DsFacturaPeqPsGeralFR03" to match that layout.
        nomeDoc = "PelvoBex.FacturaPeqA08PsGeralFR0" & ModeloDoc & ".rdlc"
        'ate aqui
        ReportViewer1.LocalReport.DataSources.Clear()
        ' Lets the layout show images from paths outside the report itself.
        ReportViewer1.LocalReport.EnableExternalImages = True
        ReportViewer1.LocalReport.ReportEmbeddedResource = nomeDoc
        Dim reportDataSource1 As New ReportDataSource("DsFacturaPeqPsGeralFR0" & ModeloDoc, listaProdutos)
        ' Print layout shows the pages as they will be printed rather than as one continuous page.
        ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)
        ReportViewer1.LocalReport.DataSources.Add(reportDataSource1)
        reportDataSource1.Value = listaProdutos
        ' Renders the report only after the layout and data source are both in place.
        ReportViewer1.RefreshReport()
    End Sub
    Private Sub FrmFtPsA99_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        StatusStrip1.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Dim ModeloDoc As String
        ModeloDoc = rodapeNumeroModelo.Text

        Dim codigoVenda As String
        codigoVenda = rodapeCodigoFactura.Text
        Dim mostrarNumeroPagina As Boolean
        mostrarNumeroPagina = True
        Dim mostrarRodape As Boolean
        mostrarRodape = True
        Dim TipoImpressao As Integer
        'daqui
        Dim visivel As Boolean
        visivel = False
        ' Any value other than exactly "Teste", including an empty one, shows the left panel.
        If rodapeTipoTesteOuReal2.Text <> "Teste" Then
            TipoImpressao = Microsoft.VisualBasic.Right(NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MODELO_DE_FR_SERVICO, 1)
            visivel = True
        End If
        ContentorEsquerda.Visible = visivel
        CARREGAR_RELATORIO()
    End Sub

    Private Sub textoEspacamento_ValueChanged(sender As System.Object, e As System.EventArgs) Handles textoEspacamento.ValueChanged
    End Sub

    Private Sub botaoNovo_Click(sender As System.Object, e As System.EventArgs) Handles botaoNovo.Click
        Dim tela As New FrmFtPsA04
        tela.rodapeCodigoFactura.Text = rodapeCodigoFactura.Text
        tela.rodapeCodigoCliente.Text = rodapeCodigoCliente.Text
        tela.rodapeEhProforma.Text = rodapeEhProforma.Text
        tela.rodapeNumeroModelo.Text = rodapeNumeroModelo.Text 'daqui para baixo cuidado!
        tela.rodapeVia.Text = rodapeVia.Text

        ' The form is hidden while FrmFtPsA04 runs modally, then disposed of and closed once that
        ' dialog returns.
        Me.Hide()
        tela.ShowDialog()
        tela.Dispose()
        Me.Close()
    End Sub
End Class
