''' <summary>
''' Shows a printable invoice report for the invoice and model written in the footer text controls,
''' and can hand that invoice over to another form. On load, the form sets the visibility of the
''' status strip and the left container, then calls CARREGAR_RELATORIO. That method reads the footer
''' values and gets the rows from FactPsRELATORIO013. It then binds them to ReportViewer1 through an
''' embedded RDLC report chosen by the model number. The footer controls must be filled before the
''' form loads.
''' </summary>
Public Class FrmFtPsA08
    Private Sub CARREGAR_RELATORIO()
        Dim NumeroDaFactura As String

        Dim EhCopia As Boolean
        Dim EspacamentoEntreLinhas As Integer

        Dim IdDaModeda As String

        ' CInt throws if the footer text is empty or not numeric, so the report is never loaded.
        Dim IdDoModelo As Integer = CInt(rodapeNumeroModelo.Text)

        StatusStrip1.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste

        Dim AquiToStringPq_eu_Preciso_que_ACABE_COM_Zeros As String = CStr(IdDoModelo)

        NumeroDaFactura = rodapeCodigoFactura.Text
        ' The text is converted to Boolean implicitly, so it must read "True", "False" or a
        ' number. Any other text throws.
        EhCopia = rodapeEhProforma.Text

        Dim SEPARAR_ENTRE_PDF_E_NORMAL As String = "1" 'esta linha separa os dados da empresa, 

        Dim ImprimirDadosCliente As Boolean = 1
        Dim DadosDaEmpresa As Boolean = True

        ' Non-zero numeric text becomes True, which is stored in the Integer as -1. "0" gives 0.
        EspacamentoEntreLinhas = CBool(Me.textoEspacamento.Text)

        Dim ImprimirtCabeçalhoCompleto As Boolean

        Dim ListaDeFacturas As New List(Of FactPsRELATORIO013)

        Dim Titulo1 As String = "DADOS DA VIATURA"
        Dim Titulo2 As String = "AVARIA"
        Dim Titulo3 As String = "OUTROS DADOS"

        IdDaModeda = NAVEGANDO.NÓS_MOEDAS.CodigoMoeda 'moedaId

        ImprimirtCabeçalhoCompleto = True

        Dim ExibirCabecalho As Boolean = True
        ListaDeFacturas = FactPsRELATORIO013.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(NumeroDaFactura,
                                                                                SEPARAR_ENTRE_PDF_E_NORMAL,
                                                                                ImprimirDadosCliente,
                                                                                DadosDaEmpresa,
                                                                                ImprimirtCabeçalhoCompleto,
                                                                                IdDoModelo,
                                                                                IdDaModeda,
                                                                                ExibirCabecalho)
        'Define os relatórios
        Dim LinkDoRelatorio As String

        ' For model 3 this gives "PelvoBex.FacturaPeqA08PsGeralFR03.rdlc". The data source name
        ' below must match the dataset name inside that report.
        LinkDoRelatorio = "PelvoBex.FacturaPeqA08PsGeralFR0" & IdDoModelo & ".rdlc"

        Dim rds As Microsoft.Reporting.WinForms.ReportDataSource

        ' Clearing the sources first keeps just the one source added below. Otherwise, sources
        ' from an earlier load would stay attached.
        ReportViewer1.LocalReport.DataSources.Clear()

        ReportViewer1.LocalReport.EnableExternalImages = True

        ReportViewer1.LocalReport.ReportEmbeddedResource = LinkDoRelatorio

        ' With model 3, the source is named "DsFacturaPeqPsGeralFR03".
        rds = New Microsoft.Reporting.WinForms.ReportDataSource("DsFacturaPeqPsGeralFR0" & IdDoModelo, ListaDeFacturas)

        ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)

        ReportViewer1.LocalReport.DataSources.Add(rds)
        rds.Value = ListaDeFacturas
        ' Nothing is rendered until this refresh runs, after the source has been added.
        ReportViewer1.RefreshReport()
    End Sub

    Private Sub FrmFtPsA08_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load


        StatusStrip1.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste

        Dim IdModeloAtual As String = rodapeNumeroModelo.Text

        Dim NumeroFacturaDoClick As String = rodapeCodigoFactura.Text

        Dim MostrarCabecho As Boolean = True
        Dim MostrarRodape As Boolean = True
        Dim IsB As Boolean = False

        ' The comparison is exact and case-sensitive. Any text other than "Teste", including an
        ' empty footer, shows the left container.
        If rodapeTipoTesteOuReal2.Text <> "Teste" Then
            Dim ModeloFacturaVeio As Integer = CInt(Strings.Right(NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MODELO_DE_FR_SERVICO, 1))
            IsB = True
        End If

        ContentorEsquerda.Visible = IsB

        CARREGAR_RELATORIO()
    End Sub

    Private Sub textoEspacamento_ValueChanged(sender As System.Object, e As System.EventArgs) Handles textoEspacamento.ValueChanged

    End Sub

    Private Sub botaoNovo_Click(sender As System.Object, e As System.EventArgs) Handles botaoNovo.Click
        Dim f As New FrmFtPsA04

        ' These footer values are what the next form needs to identify the same invoice, model and
        ' copy.
        f.rodapeCodigoFactura.Text = Me.rodapeCodigoFactura.Text
        f.rodapeCodigoCliente.Text = Me.rodapeCodigoCliente.Text
        f.rodapeEhProforma.Text = Me.rodapeEhProforma.Text
        f.rodapeNumeroModelo.Text = Me.rodapeNumeroModelo.Text
        f.rodapeVia.Text = Me.rodapeVia.Text

        ' This form stays hidden while the other form is shown modally. It closes once that form
        ' has returned and been disposed.
        Me.Hide()

        f.ShowDialog()
        f.Dispose()

        Me.Close()
    End Sub
End Class
