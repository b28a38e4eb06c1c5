' Shows a local RDLC report in ReportViewer1. It asks the user for a line count, passes it to
' TesourariaManualRELATORIO.LISTAR and binds the returned list as the report's data source.
' Loading the form and clicking botaoRecarregar both run the same routine, which rebuilds the data
' sources each time.
Imports Microsoft.Reporting.WinForms
Imports System.Data.SqlClient
Public Class frmRelatorioGastosGeraisM1TESTEjjjj
    Private Sub CARREGAR_FACUTA_MESMO()
        Dim nomeDoReportDEST As String
        Dim reportForThisForm As String

        reportForThisForm = "relatorioEntradaSaidaDiariaMU7.rdlc"
        ' This name has to match the dataset name declared inside the .rdlc, or the report gets no
        ' rows.
        nomeDoReportDEST = "DataSetRlatEntradaSaidaDiarioMU7"

        Dim nlinhas = InputBox("Quantas linhas terá o documento?", "Captura do nº de linhas do documento", "")
        Dim n As Integer = 0
        ' Non-numeric input only shows the error and goes on with n = 0, so LISTAR(0) is still
        ' called.
        If IsNumeric(nlinhas) Then
            n = CInt(nlinhas)
        Else : MessageBox.Show("Por favor informe um nº de linhas!", "ANGO-GESTÃO/Notificação",
                               MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

        Dim listEntradaSaidaDiario As New List(Of TesourariaManualRELATORIO)
        listEntradaSaidaDiario = TesourariaManualRELATORIO.LISTAR(n)

        If listEntradaSaidaDiario.Count > 0 Then

            ' Clearing first keeps a reload from adding a second source with the same name.
            ReportViewer1.LocalReport.DataSources.Clear()
            ReportViewer1.LocalReport.EnableExternalImages = True
            ' The resource name is "PelvoBex." plus the .rdlc file name, so renaming the file breaks
            ' the lookup.
            ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex." + reportForThisForm
            Dim rds As New ReportDataSource(nomeDoReportDEST, listEntradaSaidaDiario)
            ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)

            ReportViewer1.LocalReport.DataSources.Add(rds)
            rds.Value = listEntradaSaidaDiario
            ReportViewer1.RefreshReport()
            ReportViewer1.Visible = True
            legendaNaoHaRegisto.Visible = False
        Else : ReportViewer1.Visible = False
            legendaNaoHaRegisto.Visible = True
            legendaNaoHaRegisto.Dock = DockStyle.Fill
        End If

    End Sub
    Private Sub frmRelatorioGastosGeraisM1TESTEjjjj_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The footer is shown only while the test flag is set.
        Me.rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        CARREGAR_FACUTA_MESMO()
    End Sub

    Private Sub botaoRecarregar_Click(sender As Object, e As EventArgs) Handles botaoRecarregar.Click
        CARREGAR_FACUTA_MESMO()
    End Sub
End Class
