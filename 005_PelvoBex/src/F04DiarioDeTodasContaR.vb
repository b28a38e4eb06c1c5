' Shows the daily journal of all accounts in a ReportViewer when the form loads. The load handler
' reads the date in rodapeDataDiario, fetches that day's operations through
' LivroDiarioRELATORIO.LISTAR_OPERACOES_DO_DIA, and passes the list to Carrega_Relatorio, which
' binds it to the embedded RDLC report and refreshes the viewer.
Imports Microsoft.Reporting.WinForms
Imports System
Imports System.Collections.Generic
Imports System.Drawing.Printing


Public Class F04DiarioDeTodasContaR

    Public Sub Carrega_Relatorio(Lista_de_Movimentos50 As List(Of LivroDiarioRELATORIO))
        ReportViewer1.LocalReport.DataSources.Clear()
        ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex.RelatorioLivroDiario.rdlc"

        Dim reportDataSource1 As New ReportDataSource("DataSetLivroDiarioModeloDidactico", Lista_de_Movimentos50)

        ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)
        ReportViewer1.LocalReport.DataSources.Add(reportDataSource1)
        reportDataSource1.Value = Lista_de_Movimentos50

        ReportViewer1.LocalReport.Refresh()
        ReportViewer1.RefreshReport()


    End Sub


    Private Sub CARREGAR_MESMO_O_RELATORIO()
        Dim Lista_de_Movimentos As New List(Of LivroDiarioRELATORIO)

        ' CDate throws if the footer text is not a valid date, so the form load would fail.
        Lista_de_Movimentos = LivroDiarioRELATORIO.LISTAR_OPERACOES_DO_DIA(CDate(rodapeDataDiario.Text))

        Carrega_Relatorio(Lista_de_Movimentos)
    End Sub

    Private Sub F04DiarioDeTodasContaR_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        CARREGAR_MESMO_O_RELATORIO()
    End Sub


End Class
