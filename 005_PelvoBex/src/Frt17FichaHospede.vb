Imports Microsoft.Reporting.WinForms

''' <summary>
''' The guest's card: the purchases of one stay (FichaHospedeRELATORIO), as a report of the model
''' the footer names, as Frt17HistoricoQuarto shows a room's history.
''' </summary>
Public Class Frt17FichaHospede

    Private Sub CARREGAR_FICHA()
        Dim Compras As List(Of FichaHospedeRELATORIO) = FichaHospedeRELATORIO.LISTAR_ACTIVIDADES_DO_HOSPEDE(rodapeCodigoOcupacao.Text, True)

        If Compras.Count > 0 Then
            ReportViewer1.LocalReport.DataSources.Clear()
            ReportViewer1.LocalReport.EnableExternalImages = True
            ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex.RelatorioFichaHospede" & rodapeModelo.Text & ".rdlc"
            ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)
            ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("DsFichaHospede" & rodapeModelo.Text, Compras))
            ReportViewer1.RefreshReport()
            ReportViewer1.Visible = True
            legendaNaoHaRegisto.Visible = False
        Else
            ReportViewer1.Visible = False
            legendaNaoHaRegisto.Visible = True
        End If
    End Sub

    Private Sub Frt17FichaHospede_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The footer holds the stay and the model even while hidden, as in Frt17HistoricoQuarto.
        rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        CARREGAR_FICHA()
    End Sub
End Class
