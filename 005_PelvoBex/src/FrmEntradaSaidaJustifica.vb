' Loads on form start, reading the nature, start and end values from footer labels and passing
' them to EntradaSaidaJustificaRELATORIO.LISTAR. A non-empty result is bound to an embedded RDLC
' report in the viewer; an empty list hides the viewer and shows the no-records label instead.
Imports System.Data.OleDb
Public Class FrmEntradaSaidaJustifica


#Region "ESTE CODIGO TEM METODOS PARA CARREGAR REPORTER VIEWER"

#Region "Configurações iniciais."

    Private Sub CARREGAR_FACUTA_MESMO()
        Dim inicio As String = rodapeInicio.Text
        Dim fim As String = rodapeFinal.Text
        Dim ModelonovoProduto As String = rodapeNatureza.Text

        'SETA CAMINHA DOS RELATORIOS
        Dim myReportRDLC As String
        Dim TLRelatorio As String

        ''SETA CAMINHA DOS RELATORIOS
        myReportRDLC = "EntradaSaidaJustificadaM01.rdlc"
        ' The data source name must match the dataset name defined inside the RDLC, or the report
        ' finds no data.
        TLRelatorio = "DsEntradaSaidaJustificaM01"

        Dim ListaDePonto As List(Of EntradaSaidaJustificaRELATORIO) = New List(Of EntradaSaidaJustificaRELATORIO)()
        ListaDePonto = EntradaSaidaJustificaRELATORIO.LISTAR(ModelonovoProduto, inicio, fim)

        If ListaDePonto.Count > 0 Then
            ' Clearing first keeps a second load from stacking duplicate data sources.
            Me.ReportViewer1.LocalReport.DataSources.Clear()
            Me.ReportViewer1.LocalReport.EnableExternalImages = True
            ' Embedded resources are addressed as root namespace plus file name, here
            ' "PelvoBex.EntradaSaidaJustificadaM01.rdlc".
            Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex." & myReportRDLC
            Dim rds = New Microsoft.Reporting.WinForms.ReportDataSource(TLRelatorio, ListaDePonto)
            Me.ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
            Me.ReportViewer1.LocalReport.DataSources.Add(rds)
            rds.Value = (ListaDePonto)
            ReportViewer1.RefreshReport()
            ReportViewer1.Visible = True
            legendaNaoHaRegisto.Visible = False
        Else
            ReportViewer1.Visible = False
            legendaNaoHaRegisto.Visible = True
            ' Fill lets the message take the space left by the hidden viewer.
            legendaNaoHaRegisto.Dock = DockStyle.Fill
        End If
    End Sub



#End Region

#End Region


    Private Sub FrmEntradaSaidaJustifica_Load(sender As Object, e As EventArgs) Handles Me.Load

        CARREGAR_FACUTA_MESMO()

    End Sub
End Class
