' Loads a list of records through ImprimirIMOBILIZADO.LISTAR_PRODUTOS and shows it in an embedded
' RDLC report inside ReportViewer1. The report file and dataset names are built from the model
' name typed in rodapeModelo. The form load and every toggle of selectorColoridade rerun the same
' load, so the report is rebuilt each time. When no rows come back, the viewer is hidden and a
' message label fills the form instead.
Imports Microsoft.Reporting.WinForms

Public Class FrtMapaImobilizados

    Private Sub VISIBILIDADE_INTELIGENTE(TotalRegistos50 As Integer)
        Dim user As String = EU2.USER_NAME
        legendaInformacao.Dock = DockStyle.Fill
        Dim DOCUMENTOS_ENCONTRADOS As String = "---"
        ' Any count above zero shows the report; zero hides it and shows the apology text, padded
        ' with six line breaks, in the docked label.
        If TotalRegistos50 > 0 Then
            ReportViewer1.Visible = True
            legendaInformacao.Visible = False
            legendaInformacao.Text = DOCUMENTOS_ENCONTRADOS
        Else
            ReportViewer1.Visible = False
            legendaInformacao.Visible = True
            Dim LamentamosMeu As String = "Lamentamos, " & EU2.APELIDO_HONORIFICO
            Dim MensagemPraNOSDATA As String = "Não foram encontrados registos neste período."
            DOCUMENTOS_ENCONTRADOS = LamentamosMeu & vbNewLine & vbNewLine & vbNewLine & vbNewLine & vbNewLine & vbNewLine & MensagemPraNOSDATA
            legendaInformacao.Text = DOCUMENTOS_ENCONTRADOS
        End If

    End Sub
    Private Sub Carrega_Relatorio_Detalhado()
        Dim ComPimbas As Boolean = selectorColoridade.Checked
        Dim NomeDoModelo As String = rodapeModelo.Text
        ' Both date bounds are passed as empty strings, so no date range comes from this form.
        Dim FiltroDatas As String = ""
        Dim FiltroDatasFim As String = ""
        Dim ImprimirProdutosDaEmpresa As New ImprimirIMOBILIZADO
        Dim CONTEUDO_DO_ReportDataSource As List(Of ImprimirIMOBILIZADO) = New List(Of ImprimirIMOBILIZADO)
        Dim Rodape_ApenasExcluidos As String = rodapeSoExcluidos.Text
        CONTEUDO_DO_ReportDataSource = ImprimirProdutosDaEmpresa.LISTAR_PRODUTOS(FiltroDatas,
                                                                                  FiltroDatasFim,
                                                                                  NomeDoModelo, ComPimbas,
                                                                                  Rodape_ApenasExcluidos)
        ' Visibility is set before binding, so an empty list is still bound to a hidden viewer.
        VISIBILIDADE_INTELIGENTE(CONTEUDO_DO_ReportDataSource.Count)

        ' With rodapeModelo text "A", this loads resource "PelvoBex.MapaImobilizadosA.rdlc" and
        ' dataset "DsMapaImobilizadosA"; the dataset name must match the one declared in that
        ' report.
        Dim NomeRelatorio As String = "MapaImobilizados" & NomeDoModelo & ".rdlc"
        Dim NomeDatasett As String = "DsMapaImobilizados" & NomeDoModelo
        ' Clearing first stops repeated reloads from the checkbox stacking extra data sources.
        ReportViewer1.LocalReport.DataSources.Clear()
        ReportViewer1.LocalReport.EnableExternalImages = True
        ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex." & NomeRelatorio
        Dim SourceDeRelatorio As New ReportDataSource(NomeDatasett, CONTEUDO_DO_ReportDataSource)
        ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)
        ReportViewer1.LocalReport.DataSources.Add(SourceDeRelatorio)
        SourceDeRelatorio.Value = CONTEUDO_DO_ReportDataSource

        ReportViewer1.LocalReport.Refresh()
        ReportViewer1.RefreshReport()
    End Sub

    Private Sub FrtMapaImobilizados_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The footer's text boxes are read by the load whether or not this flag shows them.
        rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Carrega_Relatorio_Detalhado()
    End Sub

    Private Sub selectorColoridade_CheckedChanged(sender As Object, e As EventArgs) Handles selectorColoridade.CheckedChanged
        Carrega_Relatorio_Detalhado()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ReportViewer1.PrintDialog()
    End Sub
End Class
