' Shows a print-layout report of the materials and services recorded against one project, built
' from two lists loaded by project code. When the form loads, it sets the status strip and then
' fills the report at once. The project code is read from rodapeCodigoProjecto, so a caller must
' set that text before the form loads.
Imports Microsoft.Reporting.WinForms
Imports System.Data.OleDb
Public Class F14RelatorioFichaDetalhesProjecto
    ''' <summary>
    ''' Both lists are filtered by the same footer project code and are bound to the embedded RDLC
    ''' report.
    ''' </summary>
    Sub CARREGAR_O_RELATORIO()

        Dim CodigoDoProjecto As String

        CodigoDoProjecto = Me.rodapeCodigoProjecto.Text

        Dim RelatorioClasse01 As New ProjectoMateriaisGastosRE01(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim RelatorioClasse02 As New ProjectoServicosGastosRE01(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

        Dim ListaDeRelatorio01 As New List(Of ProjectoMateriaisGastosRE01)
        Dim ListaDeRelatorio02 As New List(Of ProjectoServicosGastosRE01)

        ListaDeRelatorio01 = RelatorioClasse01.LISTAR_VENDAS_DESTE_USUARIO_DURANTE_UM_PERIODO(CodigoDoProjecto)
        ListaDeRelatorio02 = RelatorioClasse02.LISTAR_VENDAS_DESTE_USUARIO_DURANTE_UM_PERIODO(CodigoDoProjecto)

        ' Clearing first stops a second call from leaving duplicate data sources bound.
        ReportViewer1.LocalReport.DataSources.Clear()
        ReportViewer1.LocalReport.EnableExternalImages = True
        ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex.RelatorioFichaDeProjectoCC01.rdlc"

        ' These names must match the dataset names declared inside the .rdlc file, or the report
        ' cannot find its data.
        Dim rptDS01 = New ReportDataSource("DsMateriaisdoProjecto01", ListaDeRelatorio01)
        Dim rptDS02 = New ReportDataSource("DsServicosdoProjecto01", ListaDeRelatorio02)

        ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)

        ReportViewer1.LocalReport.DataSources.Add(rptDS01)
        ReportViewer1.LocalReport.DataSources.Add(rptDS02)


        rptDS01.Value = ListaDeRelatorio01
        rptDS02.Value = ListaDeRelatorio02

        ReportViewer1.LocalReport.Refresh()

        Me.ReportViewer1.RefreshReport()

    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub F14RelatorioFichaDetalhesProjecto_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The strip is visible only when this flag is true.
        Me.StatusStrip1.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        ' This runs on every load, after the status strip is set.
        Me.CARREGAR_O_RELATORIO()
    End Sub

    Private Sub botaoCancelar_Click(sender As System.Object, e As System.EventArgs) Handles botaoCancelar.Click
        Me.Close()
    End Sub

    Private Sub botaoImprimir_Click(sender As System.Object, e As System.EventArgs) Handles botaoImprimir.Click
        ' Opens the viewer's print dialog for the rendered report.
        Me.ReportViewer1.PrintDialog()
    End Sub
End Class
