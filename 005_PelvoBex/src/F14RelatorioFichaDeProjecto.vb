''' <summary>
''' Shows a project sheet report in an embedded ReportViewer. On load, the footer's visibility
''' follows a test flag, then the report is built once: the footer text box's project code goes to
''' ProjectoFichaRELATORIO01, whose returned list is bound to an embedded RDLC definition. The print
''' button opens the viewer's print dialog and cancel closes the form.
''' </summary>
Public Class F14RelatorioFichaDeProjecto

    Sub CARREGAR_O_RELATORIO()
        Dim reportDataSource1 As Microsoft.Reporting.WinForms.ReportDataSource
        Dim vendaRELATORIO01 As ProjectoFichaRELATORIO01
        Dim venda_ As String = rodapeCodigoProjecto.Text
        vendaRELATORIO01 = New ProjectoFichaRELATORIO01(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim lista_vendas_ As New List(Of ProjectoFichaRELATORIO01)   'CRIAR UMA NOVA LISTA 
        ' The returned list replaces the empty list created above.
        lista_vendas_ = vendaRELATORIO01.LISTAR_VENDAS_DESTE_USUARIO_DURANTE_UM_PERIODO(venda_)    'ADICIONAR OS ITENS A LISTA acima criada
        ' Clearing first keeps repeated calls from stacking data sources on the viewer.
        ReportViewer1.LocalReport.DataSources.Clear()
        ReportViewer1.LocalReport.EnableExternalImages = True
        ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex.RelatorioProjectoCcFicha01.rdlc"
        ' This name must match the dataset name inside the RDLC, or the report finds no rows.
        reportDataSource1 = New Microsoft.Reporting.WinForms.ReportDataSource("DsFichadeProjecto01", lista_vendas_)
        ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
        ReportViewer1.LocalReport.DataSources.Add(reportDataSource1)
        reportDataSource1.Value = lista_vendas_
        ReportViewer1.LocalReport.Refresh()
        ReportViewer1.RefreshReport()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub F14RelatorioFichaDeProjecto_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste

        ' Reads whatever code the footer text box holds at load time.
        Call CARREGAR_O_RELATORIO()
    End Sub

    Private Sub botaoCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoCancelar.Click
        Me.Close()
    End Sub

    Private Sub botaoImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoImprimir.Click
        Me.ReportViewer1.PrintDialog()
    End Sub
End Class
