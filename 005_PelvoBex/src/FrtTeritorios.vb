''' <summary>
''' Shows a territories report in ReportViewer1, fed by a list that a TerritoriosRELATORIO1 built
''' from rodapeStringDeConexao text fetches for the rodapeCodigoProvincia code. The report is loaded
''' when the form loads and again from botaoVisualizar, so the viewer's data sources are rebuilt on
''' each call.
''' </summary>
Public Class FrtTeritorios

    Sub Carrega_Relatorio_Detalhado()
        Dim user As String
        Dim eUser As String
        user = rodapeStringDeConexao.Text
        eUser = rodapeCodigoProvincia.Text
        Dim Todosclientes As New TerritoriosRELATORIO1(rodapeStringDeConexao.Text)
        Dim todos01 As New List(Of TerritoriosRELATORIO1)
        todos01 = Todosclientes.LISTAR_VENDAS_DESTE_USUARIO_DURANTE_UM_PERIODO1(eUser)
        ' Clearing first keeps repeated loads from stacking extra data sources on the same report.
        ReportViewer1.LocalReport.DataSources.Clear()
        ReportViewer1.LocalReport.EnableExternalImages = True
        ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex.RelatorioTeritorios01.rdlc"
        ' This name has to match the dataset name inside the embedded RDLC, or the report finds no
        ' data to bind.
        Dim MyRDS1 As New Microsoft.Reporting.WinForms.ReportDataSource("DsteritorioRelatorio01", todos01)
        ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
        ReportViewer1.LocalReport.DataSources.Add(MyRDS1)
        MyRDS1.Value = todos01
        ReportViewer1.LocalReport.Refresh()
        ReportViewer1.RefreshReport()

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub
    Private Sub FrtTeritorios_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' rodape is shown only while the SIGE_Estamos_em_teste flag is true.
        rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Carrega_Relatorio_Detalhado()
    End Sub

    Private Sub botaoVisualizar_Click(sender As Object, e As EventArgs) Handles botaoVisualizar.Click
        Carrega_Relatorio_Detalhado()
    End Sub

    Private Sub botaoCancelar_Click(sender As Object, e As EventArgs) Handles botaoCancelar.Click
        Close()
    End Sub

    Private Sub botaoImprimir_Click(sender As Object, e As EventArgs) Handles botaoImprimir.Click
        ' Opens the print dialog for the report that is currently rendered.
        ReportViewer1.PrintDialog()
    End Sub
End Class
