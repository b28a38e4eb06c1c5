' Shows the spending rows of one budget and spending category, taken from two footer labels plus
' the checkbox, in the report viewer, and reloads on form load, reload click and checkbox change;
' with no rows, a "no record" label fills the form instead.
Imports Torvalor.Definicoes.Seguranca
Imports Microsoft.Reporting.WinForms

Public Class FrtGastosDeUmOGE
    Private Sub CARREGAR_FACUTA_MESMO()
        'CAPTANDO PARAMETROS
        Dim codigoOrcamento As String = rodapeCodigoOrcamento.Text
        Dim codigoRubrica As String = rodapeCodigoCategoriaGasto.Text
        Dim nomeArquivoRELATORIO = "relatorioEntradaSaidaDiariaMU1.rdlc"
        Dim NOMEDODATASET = "DataSetRlatEntradaSaidaDiarioMU1"

        Dim mundoTransparente As Boolean = selectorMundoColorido.Checked

        Dim conteudoDaImpressao As New List(Of EntradasMaisSaidasUniversalRELATORIO)
        ' The checkbox state is passed as the third filter argument, so toggling it changes which
        ' rows come back.
        conteudoDaImpressao = EntradasMaisSaidasUniversalRELATORIO.LISTAR_GASTOS_DE_UM_ORCAMENTO(codigoOrcamento, codigoRubrica, mundoTransparente)

        ' Zero rows means nothing to print, so the viewer is hidden rather than showing an empty
        ' report.
        If conteudoDaImpressao.Count > 0 Then
            'LIMPAR ORIGEM DE DADOS
            ReportViewer1.LocalReport.DataSources.Clear()
            'CARREGAR IMAGENS DO LOGOTIPO
            ReportViewer1.LocalReport.EnableExternalImages = True
            ' The report is read as an embedded resource, whose name is "PelvoBex." followed by
            ' the .rdlc file name.
            ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex." + nomeArquivoRELATORIO

            ' This name must match the dataset declared inside the .rdlc, or the report gets no
            ' rows.
            Dim dataSorceReportPersonalizado As New ReportDataSource(NOMEDODATASET, conteudoDaImpressao)

            ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)
            ReportViewer1.LocalReport.DataSources.Add(dataSorceReportPersonalizado)
            dataSorceReportPersonalizado.Value = conteudoDaImpressao
            ReportViewer1.RefreshReport()
            ReportViewer1.Visible = True
            legendaNaoHaRegisto.Visible = False
        Else
            ReportViewer1.Visible = False
            legendaNaoHaRegisto.Visible = True
            legendaNaoHaRegisto.Dock = DockStyle.Fill
        End If
    End Sub


    Private Sub FrtGastosDeUmOGE_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        CARREGAR_FACUTA_MESMO()
    End Sub

    Private Sub botaoRecarregar_Click(sender As System.Object, e As System.EventArgs) Handles botaoRecarregar.Click
        CARREGAR_FACUTA_MESMO()
    End Sub

    Private Sub selectorMundoColorido_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles selectorMundoColorido.CheckedChanged
        ' Only this handler swallows exceptions; load and reload let them propagate.
        Try
            CARREGAR_FACUTA_MESMO()
        Catch ex As Exception
        End Try
    End Sub
End Class
