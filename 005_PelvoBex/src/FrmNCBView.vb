''' <summary>
''' Shows a collection note (nota de cobrança) in the viewer; with rodapeTestando "Teste" it shows
''' the sample note of the template named in rodapeModelo.
''' </summary>
Public Class FrmNCBView

    Private Sub FrmNCBView_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim Modelo As String = rodapeModelo.Text
        Dim Dias As Integer = NAVEGANDO.NÓS_GOSTAMOS.DE_EXPOSICAO.Tempo_de_Vencimendo_da_factura
        Dim Lista As List(Of CobrancaRELATORIO)
        If UCase(rodapeTestando.Text) = "TESTE" Then
            Lista = CobrancaRELATORIO.LISTAR_DE_TESTE(Modelo, Dias)
        Else
            Lista = CobrancaRELATORIO.LISTAR_TODOS_KILAPI_DADOS(rodapeCodigoNotaCobranca.Text, Modelo, Dias)
        End If
        ReportViewer1.LocalReport.DataSources.Clear()
        ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex.RGCobranca" & Modelo & ".rdlc"
        ReportViewer1.LocalReport.DataSources.Add(New Microsoft.Reporting.WinForms.ReportDataSource("DsCobranca" & Modelo, Lista))
        ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
        ReportViewer1.RefreshReport()
    End Sub

    Private Sub botaoImprimir_Click(sender As Object, e As EventArgs) Handles botaoImprimir.Click
        ReportViewer1.PrintDialog()
        Me.Close()
    End Sub
End Class
