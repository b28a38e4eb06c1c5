Imports Microsoft.Reporting.WinForms

''' <summary>
''' The administrator's report of services rendered, as frm013PreRelatorioDoAdmin asks for it in the
''' footer labels: the layout (Detalhado, DetalhadoAGT or Sintetico), the period (dates as text in the
''' user's culture) and the user ("Todos" for all). Detailed layouts list every sale; the synthetic one
''' gives each user's totals.
''' </summary>
Public Class frm013RelatorioDoAdmin

    Private Sub MOSTRAR(ByVal Relatorio50 As String, ByVal DataSet50 As String, ByVal Dados50 As Object)
        Me.ReportViewer1.LocalReport.DataSources.Clear()
        Me.ReportViewer1.LocalReport.ReportEmbeddedResource = Relatorio50
        Me.ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)
        Me.ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource(DataSet50, Dados50))
        Me.ReportViewer1.LocalReport.Refresh()
        Me.ReportViewer1.RefreshReport()
    End Sub

    Private Sub frm013RelatorioDoAdmin_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim Inicio As Date = CDate(rodapeInicio.Text)
        Dim Fim As Date = CDate(rodapeFim.Text)
        If rodapeTipo.Text.StartsWith("Detalhado") Then
            MOSTRAR("PelvoBex.RelatorioPrestacaoServicoAllUsers01.rdlc", "DataSetPrestacaoServicoDetalhadoIndividual01",
                    PrServicoAllUsersDetalhadoRELATORIO01.LISTAR_VENDAS_DESTE_USUARIO_DURANTE_UM_DIAxxx(Inicio, Fim, rodapeUsername.Text))
        Else
            MOSTRAR("PelvoBex.RelatorioPrestacaoServicoAllUsers02.rdlc", "DataSetPrestacaoServicoSinteticoIndividual01",
                    PrServicoAllUsersSinteticoRELATORIO01.LISTAR_VENDAS_DESTE_USUARIO_DURANTE_UM_DIAxxx(Inicio, Fim, rodapeUsername.Text))
        End If
    End Sub

    Private Sub botaoFechar_Click(sender As Object, e As EventArgs) Handles botaoFechar.Click
        Close()
    End Sub
End Class
