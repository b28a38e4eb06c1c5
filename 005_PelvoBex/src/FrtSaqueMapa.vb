' Shows a report of withdrawal orders between two dates in a ReportViewer, or a no-records label
' when the list comes back empty. Form load, the reload button and the date handler all call the
' same loader, which reads both dates from text boxes, builds the list and rebinds the viewer each
' time.
Imports Torvalor
Imports Torvalor.Soldevan
Public Class FrtSaqueMapa


    Private Sub CARREGAR_FACUTA_MESMO()

        ' The text is converted to Date implicitly, so text that is not a valid date raises an
        ' exception before the report is touched.
        Dim dataInicioJM As Date = textoDataInicio.Text
        Dim dataFimJM As Date = textoDataFim.Text
        '------------------
        Dim nomeDoRelatorio As String = "RelatorioOrdemDeSaqueMapa01.rdlc"
        Dim target As String = "DtSaqueMapa01"

        Dim DT As New List(Of OrdemDeSaqueListaRELAT01)
        DT = OrdemDeSaqueListaRELAT01.CRIAR_LISTA(dataInicioJM, dataFimJM)
        '------------------

        '------------------
        If DT.Count > 0 Then
            ' Clearing first keeps repeated reloads from adding a second source under the same
            ' name.
            ReportViewer1.LocalReport.DataSources.Clear()
            ReportViewer1.LocalReport.EnableExternalImages = True
            ' The resource name is the root namespace plus the file name.
            ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex." & nomeDoRelatorio
            ' The name in target must match the dataset name inside the report definition.
            Dim ReportDataSource1 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource(target, DT)
            ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
            ReportViewer1.LocalReport.DataSources.Add(ReportDataSource1)
            ReportDataSource1.Value = DT
            ReportViewer1.RefreshReport()
            ReportViewer1.Visible = True
            legendaNaoHaRegisto.Visible = False
        Else
            MessageBox.Show("Não há registos de entrada/saída")
            ReportViewer1.Visible = False
            legendaNaoHaRegisto.Visible = True
            ' The label fills the space left by the hidden viewer.
            legendaNaoHaRegisto.Dock = DockStyle.Fill
        End If
        '------------------
    End Sub

    Private Sub FrtSaqueMapa_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.rodapeCodigoSaque.Text = Now.Year

        rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste

        Dim mes As String = BUSCAR_NOME_APARTIR_DO_NUMERO_InicialMaiuscula(Now.Month)

        CARREGAR_FACUTA_MESMO()

    End Sub

    Private Sub botaoRecarregar_Click(sender As Object, e As EventArgs) Handles botaoRecarregar.Click
        CARREGAR_FACUTA_MESMO()
    End Sub

    Private Sub textoDataCompleta_ValueChanged(sender As Object, e As EventArgs)
        CARREGAR_FACUTA_MESMO()
    End Sub
End Class
