' Loads the rows returned by EstruturaSgbdRELATORIO01.LISTAR_TABELAS into the embedded RDLC report
' shown in ReportViewer1. The form does this when it opens and again when the reload button is
' clicked. The print button opens the viewer's print dialog and then closes the form.
Imports Microsoft.Reporting.WinForms

Public Class FrtEstruturaSGBD


   
    Private Sub CARREGAR_FACUTA_MESMO()

        Dim Lista_EstruturaSgbdRELATORIO01 As New List(Of EstruturaSgbdRELATORIO01)

        ' CLASSSE EstruturaSgbdRELATORIO01 
        Lista_EstruturaSgbdRELATORIO01 = EstruturaSgbdRELATORIO01.LISTAR_TABELAS


        ' Clearing first means a reload replaces the DsEstruturaSGBD01 source rather than adding a
        ' second one.
        ReportViewer1.LocalReport.DataSources.Clear()
        ReportViewer1.LocalReport.EnableExternalImages = True
        ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex.RelatorioEstruturaSGBD01.rdlc"

        Dim rs2 = New ReportDataSource("DsEstruturaSGBD01")
        ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)

        ReportViewer1.LocalReport.DataSources.Add(rs2)
        ' The list is bound after the source is added. That is still in time, because rendering
        ' waits for RefreshReport.
        rs2.Value = Lista_EstruturaSgbdRELATORIO01
        ReportViewer1.RefreshReport()

    End Sub

    Private Sub FrtEstruturaSGBD_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CARREGAR_FACUTA_MESMO()
    End Sub

    Private Sub botaoImprimir1_Click(sender As Object, e As EventArgs) Handles botaoImprimir1.Click

        Me.ReportViewer1.PrintDialog()
        ' The form closes even if the user cancels the print dialog, since the result of
        ' PrintDialog is not checked.
        Me.Close()
    End Sub

    Private Sub botaoRecarregar1_Click(sender As Object, e As EventArgs) Handles botaoRecarregar1.Click
        CARREGAR_FACUTA_MESMO()
    End Sub
End Class
