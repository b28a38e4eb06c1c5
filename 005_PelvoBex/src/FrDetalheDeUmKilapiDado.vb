' On load, the form sets a footer's visibility from a test flag, then binds the records listed for
' the code in rodapeCodigoKilapi to an embedded local report shown in print layout.
Imports Microsoft.Reporting.WinForms

Public Class FrDetalheDeUmKilapiDado
    Sub Carrega_Relatorio()

        Dim rds As ReportDataSource
        Dim listaDeobjetos As New List(Of KilapiDadoDetalheRELATORIO01)
        listaDeobjetos = KilapiDadoDetalheRELATORIO01.LISTAR_TODOS_KILAPI_DADOS(rodapeCodigoKilapi.Text)

        ' Clearing first keeps repeated calls from stacking duplicate data sources.
        ReportViewer1.LocalReport.DataSources.Clear()
        ReportViewer1.LocalReport.EnableExternalImages = True
        ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex.relatorioDetalheDeKilapiDado.rdlc"


        ' This name must match the dataset declared in the embedded report, or the report gets no
        ' rows.
        rds = New ReportDataSource("DataSetDetalheDoKilapiDado01", listaDeobjetos)
        ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)
        ReportViewer1.LocalReport.DataSources.Add(rds)
        rds.Value = listaDeobjetos


        ReportViewer1.RefreshReport()

    End Sub

    Private Sub FrDetalheDeUmKilapiDado_Load(sender As Object, e As EventArgs) Handles Me.Load

        rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste

        Carrega_Relatorio()
    End Sub
End Class
