' Shows one of two embedded RDLC service-sales reports in ReportViewer1 for a date range and the
' user in EU2.USER_NAME. On load the form reads the dates and report type from its footer text
' boxes and calls the detailed or the summary loader. Each loader fetches rows through its row
' class's shared function, rebinds them and re-renders the viewer.
Imports Microsoft.Reporting.WinForms
Public Class F03RelatorioIndividualVendaServico
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Binds the rows under DataSetPrestacaoServicoDetalhadoIndividual01, which must match the
    ''' dataset name defined inside RelatorioPrestacaoServicoAllUsers01.rdlc, or the report finds no
    ''' data.
    ''' </summary>
    Public Sub Carrega_Relatorio_Detalhado(ByVal Data_Inicio50 As Date, ByVal Data_Final50 As Date, Username50 As String)
        Dim ObjDestaTabela As PrServicoAllUsersDetalhadoRELATORIO01 = New PrServicoAllUsersDetalhadoRELATORIO01
        Dim source As List(Of PrServicoAllUsersDetalhadoRELATORIO01) = New List(Of PrServicoAllUsersDetalhadoRELATORIO01)

        source = PrServicoAllUsersDetalhadoRELATORIO01.LISTAR_VENDAS_DESTE_USUARIO_DURANTE_UM_DIAxxx(Data_Inicio50, Data_Final50, Username50)
        'Começar do Zero e Apagar tudo

        Me.ReportViewer1.LocalReport.DataSources.Clear()

        'DEFINIR DE QUE RELATORIO VEIO

        Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex.RelatorioPrestacaoServicoAllUsers01.rdlc"

        'Definir os Dados para serem Carregados
        Dim rpcourses As ReportDataSource = New ReportDataSource("DataSetPrestacaoServicoDetalhadoIndividual01", source)
        Me.ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)


        Me.ReportViewer1.LocalReport.DataSources.Add(rpcourses)
        rpcourses.Value = source
        Me.ReportViewer1.LocalReport.Refresh()
        ' The viewer shows the new report and data only after RefreshReport renders it again.
        Me.ReportViewer1.RefreshReport()
    End Sub

    ''' <summary>
    ''' Follows the same steps as the detailed loader, but with the summary rows, report and dataset
    ''' name.
    ''' </summary>
    Public Sub Carrega_Relatorio_Sintetico(ByVal Data_Inicio50 As Date, ByVal Data_Final50 As Date, Username50 As String)

        Dim source As List(Of PrServicoAllUsersSinteticoRELATORIO01) = New List(Of PrServicoAllUsersSinteticoRELATORIO01)

        source = PrServicoAllUsersSinteticoRELATORIO01.LISTAR_VENDAS_DESTE_USUARIO_DURANTE_UM_DIAxxx(Data_Inicio50, Data_Final50, Username50)
        ' Clearing first stops a data source from an earlier load from staying bound next to the
        ' new one.
        Me.ReportViewer1.LocalReport.DataSources.Clear()

        'DEFINIR DE QUE RELATORIO VEIO
        Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex.RelatorioPrestacaoServicoAllUsers02.rdlc"

        'Definir os Dados para serem Carregados
        Dim rpcourses As ReportDataSource = New ReportDataSource("DataSetPrestacaoServicoSinteticoIndividual01", source)
        Me.ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
        Me.ReportViewer1.LocalReport.DataSources.Add(rpcourses)
        rpcourses.Value = source
        Me.ReportViewer1.LocalReport.Refresh()
        Me.ReportViewer1.RefreshReport()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' The footer texts are converted to Date implicitly, so they must parse as dates or loading
    ''' throws. Any type other than exactly "Detalhado", including an empty one, loads the summary
    ''' report.
    ''' </summary>
    Private Sub F03RelatorioIndividualVendaServico_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim RodapeInicio1 As Date = Me.rodapeInicio.Text
        Dim RodapeFim1 As Date = Me.rodapeFim.Text


        If Me.rodapeTipoRelatorio.Text = "Detalhado" Then
            Carrega_Relatorio_Detalhado(RodapeInicio1, RodapeFim1, EU2.USER_NAME)
        Else
            Carrega_Relatorio_Sintetico(RodapeInicio1, RodapeFim1, EU2.USER_NAME)
        End If

    End Sub
End Class
