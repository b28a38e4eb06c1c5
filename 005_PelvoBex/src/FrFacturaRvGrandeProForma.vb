''' <summary>
''' Shows a pro-forma sale invoice: on load, the sale code in rodapeCodigoFactura and via "1" fetch
''' that sale's product rows, which are bound to the embedded FacturaVendaMercadoriaPROFORMA01
''' report and rendered in print layout.
''' </summary>
Public Class FrFacturaRvGrandeProForma

    'ESTAMOS A IMPRIMIR UMA FACTURA DO COMPRADO!
    Private Sub CARREGAR_RELATORIO(ByVal Codigo_Da_Venda50 As String, Via50 As String)

        'Datos
        Dim ListaDadosRELATORIO As New List(Of FacturaVendaMercadoriaProFormaRELATORIO01)
        ListaDadosRELATORIO = FacturaVendaMercadoriaProFormaRELATORIO01.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(Codigo_Da_Venda50, Via50)

        ' Clearing first keeps a repeated load from stacking a duplicate data source on the
        ' report.
        ReportViewer1.LocalReport.DataSources.Clear()
        'CARREGA OS DADOS
        ReportViewer1.LocalReport.EnableExternalImages = True
        ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex.FacturaVendaMercadoriaPROFORMA01.rdlc"
        ' This name must match the dataset name declared inside the rdlc, or the report gets no
        ' rows.
        Dim Relatorio01 As New Microsoft.Reporting.WinForms.ReportDataSource("DataSetFacturaVendaProForma01", ListaDadosRELATORIO)
        ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)

        ReportViewer1.LocalReport.DataSources.Add(Relatorio01)
        Relatorio01.Value = ListaDadosRELATORIO
        ReportViewer1.RefreshReport()

    End Sub

    ''' <summary>
    ''' The caller must fill rodapeCodigoFactura before showing the form, because it is read only
    ''' here.
    ''' </summary>
    Private Sub FrFacturaRvGrandeProForma_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'FINALMENTE IMPRIMINDO
        CARREGAR_RELATORIO(rodapeCodigoFactura.Text, "1")

    End Sub
End Class
