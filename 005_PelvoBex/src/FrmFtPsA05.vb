''' <summary>
''' Shows a printable invoice report in a ReportViewer, driven by values placed in this form's
''' footer labels before it opens. On load, the left container is shown unless the footer says
''' "Teste", and then the report is loaded. The model number read from the footer selects both the
''' embedded report file and the name of its data source. That data source is filled with rows
''' fetched for the invoice code. The "new" button passes the same footer values to FrmFtPsA04,
''' shows it modally and closes this form once it returns.
''' </summary>
Public Class FrmFtPsA05

    Private Sub CARREGAR_RELATORIO()
        ' The label text is converted implicitly, so a non-numeric model number throws here before
        ' anything is loaded.
        Dim NumeroActualDoModelo As Integer = rodapeNumeroModelo.Text
        StatusStrip1.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste

        Dim modelDaFacturaBuscada As String = NumeroActualDoModelo
        Dim codigoFactura As String = rodapeCodigoFactura.Text

        Dim EhProforma As Boolean = rodapeEhProforma.Text
        Dim CodigoDoProduto As String
        Dim fornecedor As String
        Dim técnico As String
        Dim comFornecedor As Boolean
        Dim comTecnico As Boolean
        Dim EspacamentoExtra As Integer

        CodigoDoProduto = "1" ''Passar 0 para para o relatório ir buscar todos os produdos da factura
        comFornecedor = True
        comTecnico = True
        EspacamentoExtra = CInt(textoEspacamento.Value)
        Dim ListaDeResultadosDaQuery As New List(Of FactPsRELATORIO013)
        Dim DadosDaVIatura As String = "DADOS DA VIATURA"
        Dim Avaria As String = "AVARIA"
        Dim OutrosDados As String = "OUTROS DADOS"

        Dim Moeda As String = NAVEGANDO.NÓS_MOEDAS.CodigoMoeda

        Dim comTipofiltrado As Boolean = True
        Dim ComMoeda As Boolean = True

        ' Supplier, technician, type filtering and currency are all switched on, and the currency
        ' code comes from the shared NAVEGANDO settings.
        ListaDeResultadosDaQuery = FactPsRELATORIO013.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(codigoFactura, CodigoDoProduto, comFornecedor, comTecnico, comTipofiltrado,
                                                                              NumeroActualDoModelo, Moeda, ComMoeda)

        ' For example, model 2 gives "PelvoBex.FacturaPeqA05PsGeralFR02.rdlc" and data source
        ' "DsFacturaPeqPsGeralFR02"; both names must match the embedded report.
        Dim ArquivoDoRelatorio As String = "PelvoBex.FacturaPeqA05PsGeralFR0" & NumeroActualDoModelo & ".rdlc"
        ' Clearing first keeps an earlier data source from staying attached when the report is
        ' loaded again.
        ReportViewer1.LocalReport.DataSources.Clear()
        ReportViewer1.LocalReport.EnableExternalImages = True
        ReportViewer1.LocalReport.ReportEmbeddedResource = ArquivoDoRelatorio

        Dim rds As New Microsoft.Reporting.WinForms.ReportDataSource("DsFacturaPeqPsGeralFR0" & NumeroActualDoModelo, ListaDeResultadosDaQuery)
        ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)

        ReportViewer1.LocalReport.DataSources.Add(rds)
        rds.Value = ListaDeResultadosDaQuery
        Me.ReportViewer1.RefreshReport()
    End Sub

    Private Sub FrmFtPsA05_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        StatusStrip1.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Dim modelDaFacturaBuscada As String = rodapeNumeroModelo.Text
        Dim codigoFactura As String = rodapeCodigoFactura.Text
        Dim deve_exibir_painel_tamanho As Boolean = True
        Dim deve_verificar_facturas As Boolean = True
        Dim ExibirContentorEsquerda As Boolean = False
        ' The comparison is exact, so any text other than "Teste" counts as real mode and shows
        ' the left container.
        If rodapeTipoTesteOuReal2.Text <> "Teste" Then
            Dim CaracterMuldularTamanho As Integer = Strings.Right(NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.TAMANHO_FT_SERVICO, 1)
            ExibirContentorEsquerda = True
        End If
        ContentorEsquerda.Visible = ExibirContentorEsquerda
        CARREGAR_RELATORIO()
    End Sub

    Private Sub textoEspacamento_ValueChanged(sender As Object, e As EventArgs) Handles textoEspacamento.ValueChanged
    End Sub

    Private Sub botaoNovo_Click(sender As Object, e As EventArgs) Handles botaoNovo.Click
        Dim FormTam01 As New FrmFtPsA04
        FormTam01.rodapeCodigoFactura.Text = rodapeCodigoFactura.Text
        FormTam01.rodapeCodigoCliente.Text = rodapeCodigoCliente.Text
        FormTam01.rodapeEhProforma.Text = rodapeEhProforma.Text
        FormTam01.rodapeNumeroModelo.Text = rodapeNumeroModelo.Text
        FormTam01.rodapeVia.Text = rodapeVia.Text
        ' ShowDialog blocks until the new form closes, and only then is this hidden form closed.
        Me.Hide()
        FormTam01.ShowDialog()

        Me.Close()
    End Sub

End Class
