' Shows a service-sales report in a ReportViewer for a date range and a username. On load, the
' form reads the start date, end date, report type and username from the rodape controls, then
' calls either the detailed or the summary loader. Each loader fetches a typed list, points the
' viewer at an embedded RDLC and binds the list under that report's dataset name. It then
' refreshes the viewer.
Imports Microsoft.Reporting.WinForms

Public Class F03RelatorioColectivoVendaServico

    Public Sub Carrega_Relatorio_Detalhado(ByVal Data_Inicio50 As Date, ByVal Data_Final50 As Date, ByVal Username50 As String)

        Dim Lista_Produtos_estatisticas2 As New List(Of PrServicoAllUsersDetalhadoRELATORIO01)
        Lista_Produtos_estatisticas2 = PrServicoAllUsersDetalhadoRELATORIO01.LISTAR_VENDAS_DESTE_USUARIO_DURANTE_UM_DIAxxx(Data_Inicio50, Data_Final50, Username50)

        ' Removing earlier sources keeps a repeat call from leaving a stale dataset bound beside
        ' the new one.
        ReportViewer1.LocalReport.DataSources.Clear()
        ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex.RelatorioPrestacaoServicoTodosUsuariso00.rdlc"

        Dim bindingSrcEstatisticas45 As ReportDataSource
        ' This name must equal the dataset declared inside the ...00.rdlc definition, or the
        ' report finds no data.
        bindingSrcEstatisticas45 = New ReportDataSource("DataSetResumoDePrServicoTodosUsuarios00", Lista_Produtos_estatisticas2)

        Me.ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)

        ReportViewer1.LocalReport.DataSources.Add(bindingSrcEstatisticas45)
        bindingSrcEstatisticas45.Value = Lista_Produtos_estatisticas2

        ReportViewer1.LocalReport.Refresh()
        ReportViewer1.RefreshReport()

    End Sub
    Public Sub Carrega_Relatorio_Sintetico(ByVal Data_Inicio50 As Date, ByVal Data_Final50 As Date, ByVal Username50 As String)

        Dim Lista_Produtos_estatisticas2 As New List(Of PrServicoAllUsersSinteticoRELATORIO01)
        Lista_Produtos_estatisticas2 = PrServicoAllUsersSinteticoRELATORIO01.LISTAR_VENDAS_DESTE_USUARIO_DURANTE_UM_DIAxxx(Data_Inicio50, Data_Final50, Username50)

        ReportViewer1.LocalReport.DataSources.Clear()
        ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex.RelatorioPrestacaoServicoTodosUsuariso01.rdlc"

        Dim bindingSrcEstatisticas45 As ReportDataSource
        ' The summary RDLC declares its own dataset, so the name ends in 01 to match ...01.rdlc.
        bindingSrcEstatisticas45 = New ReportDataSource("DataSetResumoDePrServicoTodosUsuarios01", Lista_Produtos_estatisticas2)

        Me.ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)

        ReportViewer1.LocalReport.DataSources.Add(bindingSrcEstatisticas45)
        bindingSrcEstatisticas45.Value = Lista_Produtos_estatisticas2

        ReportViewer1.LocalReport.Refresh()
        ReportViewer1.RefreshReport()

    End Sub


    Private Sub F03RelatorioColectivoVendaServico_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' CDate parses with the current culture and throws if the text is empty or not a date.
        Dim data_inicio75 As Date = CDate(rodapeInicio.Text)
        Dim data_fim75 As Date = CDate(rodapeFim.Text)

        ' The comparison is exact, so any other text, including empty, loads the summary report.
        If rodapeTipo.Text = "Detalhado" Then
            Carrega_Relatorio_Detalhado(data_inicio75, data_fim75, rodapeUsername.Text)
        Else
            Carrega_Relatorio_Sintetico(data_inicio75, data_fim75, rodapeUsername.Text)
        End If


    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

End Class
