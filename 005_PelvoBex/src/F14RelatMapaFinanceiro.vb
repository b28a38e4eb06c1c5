''' <summary>
''' Shows a financial-map report for one user over a date range, picking one of two embedded report
''' layouts. On load, today's date goes into both footer date labels and the report is built. The
''' date pickers copy their text into those labels, and the visualize button and both selectors
''' rebuild the report from them. Every build reads the labels back with CDate, so they are the
''' shared state between pickers and report.
''' </summary>
Public Class F14RelatMapaFinanceiro

    Public Sub Carrega_Relatorio_Detalhado(ByVal Data_Inicio50 As Date, ByVal Data_Final50 As Date, ByVal Username50 As String)
        ' The two-digit code names both the layout and its dataset, e.g. checking debts gives
        ' PelvoBex.ProjectosCcMapaFinanceiro02.rdlc with DsPojectoCcMapaFinanceiro02, and each
        ' pair must match inside its report.
        Dim TIPO As String = "01"
        If selectorDividas.Checked = True Then TIPO = "02"

        Dim PROJECTOS As New ProjectosCcMapaFinanceiroRELATORIO01(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim lista_de_projectos As New List(Of ProjectosCcMapaFinanceiroRELATORIO01)

        lista_de_projectos = PROJECTOS.LISTAR_VENDAS_DESTE_USUARIO_DURANTE_UM_PERIODO(Data_Inicio50, Data_Final50, Username50)

        ' Clearing first stops a rebuild after a layout switch from keeping the previous dataset.
        ReportViewer1.LocalReport.DataSources.Clear()

        ReportViewer1.LocalReport.EnableExternalImages = True
        ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex.ProjectosCcMapaFinanceiro" & TIPO & ".rdlc"

        Dim myReportDataSource As New Microsoft.Reporting.WinForms.ReportDataSource("DsPojectoCcMapaFinanceiro" & TIPO, lista_de_projectos)

        ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
        ReportViewer1.LocalReport.DataSources.Add(myReportDataSource)
        myReportDataSource.Value = lista_de_projectos
        ReportViewer1.LocalReport.Refresh()
        ReportViewer1.RefreshReport()
    End Sub

    Private Sub CARREGAR_O_RELATORIO()
        rodapeUsuarioMesmo.Text = SucessoKkkkkk.PalavraPasse
        ' CDate throws if a footer label's text is not a date.
        Carrega_Relatorio_Detalhado(CDate(rodapeInicio.Text), CDate(rodapeFim.Text), SucessoKkkkkk.PalavraPasse)

    End Sub

    Private Sub INICIALIZAR_E_PREPARAR_AS_DATAS()
        rodapeInicio.Text = CStr(Now.Date)
        rodapeFim.Text = CStr(Now.Date)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub F14RelatMapaFinanceiro_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        INICIALIZAR_E_PREPARAR_AS_DATAS()
        CARREGAR_O_RELATORIO()
    End Sub

    Private Sub botaoVisualizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoVisualizar.Click
        CARREGAR_O_RELATORIO()
    End Sub

    Private Sub botaoCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoCancelar.Click
        Me.Close()
    End Sub

    Private Sub botaoImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoImprimir.Click
        ReportViewer1.PrintDialog()
    End Sub

    Private Sub textoDataInicio_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textoDataInicio.ValueChanged
        ' The report reads only the label, so a new date shows on the next rebuild.
        rodapeInicio.Text = textoDataInicio.Text

    End Sub

    Private Sub textodataFim_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textodataFim.ValueChanged
        rodapeFim.Text = textodataFim.Text


    End Sub

    Private Sub selectorNormal_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles selectorNormal.CheckedChanged
        ' Flipping the choice raises this on both selectors, and each rebuilds with the newly
        ' chosen layout while any exception is discarded.
        Try
            CARREGAR_O_RELATORIO()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub selectorDividas_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles selectorDividas.CheckedChanged
        Try
            CARREGAR_O_RELATORIO()
        Catch ex As Exception
        End Try
    End Sub

End Class
