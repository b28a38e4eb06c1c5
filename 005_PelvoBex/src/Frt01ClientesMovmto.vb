Imports Microsoft.Reporting.WinForms

Public Class Frt01ClientesMovmto

    Sub CARREGAR_RELATORIO()

        Dim lis As New List(Of ClienteMovimentoRELATORIO)
        ' Rows are fetched using the footer's person text and person code as filters.
        lis = ClienteMovimentoRELATORIO.LISTAR_PRODUTOS(Me.rodapePessoa.Text, Me.rodapeCodigoPessoa.Text)
        Dim cam As String = "PelvoBex.RelatorioMovmtoCliente01.rdlc"
        ' The data source name has to match the dataset name defined inside the embedded report,
        ' or the report cannot bind the rows.
        Dim NonPunk As String = "DsMovimentosClientes01" & ""
        ' Clearing first keeps repeated calls from stacking duplicate data sources.
        Me.ReportViewer1.LocalReport.DataSources.Clear()
        Me.ReportViewer1.LocalReport.EnableExternalImages = True
        Me.ReportViewer1.LocalReport.ReportEmbeddedResource = cam
        Dim punk As New ReportDataSource(NonPunk, lis)

        Me.ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)


        Me.ReportViewer1.LocalReport.DataSources.Add(punk)

        punk.Value = lis

        Me.ReportViewer1.LocalReport.Refresh()
        ' The viewer only redraws once the data source is attached.
        Me.ReportViewer1.RefreshReport()



    End Sub



    Private Sub Frt01ClientesMovmto_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The footer is shown only while this test flag is true.
        rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        CARREGAR_RELATORIO()
    End Sub
End Class
