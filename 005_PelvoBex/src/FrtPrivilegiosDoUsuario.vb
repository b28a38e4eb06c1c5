' Shows a report of user rights in a ReportViewer. The module code typed in the footer selects
' which rows DireitosRELATORIO1 returns, and those rows are bound to an embedded RDLC report. The
' report loads when the form opens and again each time the view button is pressed. The other
' buttons print what is shown or close the form.
Imports System.Drawing.Printing


Public Class FrtPrivilegiosDoUsuario


    Public Sub Carrega_Relatorio_Detalhado()


        ' The footer text is the only filter sent to the query, and it is read even when the
        ' footer is hidden.
        Dim codigoModulo = rodapeCodigoModulo.Text


        
        Dim Obj_RELATORIO1 As New DireitosRELATORIO1(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim Lista_Relatorio_Direitos_Detalhado As New List(Of DireitosRELATORIO1)
        Lista_Relatorio_Direitos_Detalhado = Obj_RELATORIO1.LISTAR_VENDAS_DESTE_USUARIO_DURANTE_UM_PERIODO1(codigoModulo)



        ' Cleared first so reloading does not add a second source.
        ReportViewer1.LocalReport.DataSources.Clear()
        ReportViewer1.LocalReport.EnableExternalImages = True

        ' The designer sets a different embedded report; this line replaces it on every load, so
        ' it must run before RefreshReport.
        ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex.RelatorioDireitosTodos01.rdlc"


        ' The name must match the dataset name in the report.
        Dim DSRelatorioDireitos01 As New Microsoft.Reporting.WinForms.ReportDataSource("DsRelatorioDireitos01", Lista_Relatorio_Direitos_Detalhado)
        ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
        ReportViewer1.LocalReport.DataSources.Add(DSRelatorioDireitos01)

        DSRelatorioDireitos01.Value = Lista_Relatorio_Direitos_Detalhado
        ReportViewer1.LocalReport.Refresh()
        ' RefreshReport renders the report again with the data source just added.
        ReportViewer1.RefreshReport()

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub FrtPrivilegiosDoUsuario_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        ' The footer holds the module code and is shown only when the test flag is true, but the
        ' report still loads either way.
        rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Carrega_Relatorio_Detalhado()
    End Sub

    Private Sub botaoVisualizar_Click(sender As System.Object, e As System.EventArgs) Handles botaoVisualizar.Click
        Carrega_Relatorio_Detalhado()
    End Sub

    Private Sub botaoCancelar_Click(sender As System.Object, e As System.EventArgs) Handles botaoCancelar.Click
        Me.Close()
    End Sub

    Private Sub botaoImprimir_Click(sender As System.Object, e As System.EventArgs) Handles botaoImprimir.Click
        ' Prints the report as it was last rendered, so it reflects the latest load.
        ReportViewer1.PrintDialog()
    End Sub
     
End Class
