' On load, the form shows or hides its footer based on a test flag and then builds a local report.
' The text of rodapeModelo serves as a code that is passed to
' ProdutosExcluidosRELATORIO.LISTAR_PRODUTOS and that also picks the embedded .rdlc file and the
' data source name. The number of rows returned decides whether the report viewer or a full-size
' message label is displayed. Two buttons close the form or open the print dialog.
Imports Microsoft.Reporting.WinForms
Public Class Frm02MapaDeProdutosExcluidos
    '**********************************************
    '*       VISIBILIDADE E LEGENDA INTELIGENTE 
    '**********************************************
    Private Sub VISIBILIDADE_INTELIGENTE(ByVal TotalRegistos50 As Integer)
        Dim G As String = EU2.USER_NAME
        Me.legendaInformacao.Dock = DockStyle.Fill
        Dim Mensagem As String = "---"
        ' With zero rows the viewer is hidden and the label, which fills the form, shows an
        ' apology addressed by the user's honorific.
        If TotalRegistos50 > 0 Then
            '--existe vendas
            ReportViewer1.Visible = True
            legendaInformacao.Visible = False
            legendaInformacao.Text = Mensagem
        Else
            '--não existe vendas

            ReportViewer1.Visible = False
            legendaInformacao.Visible = True
            Mensagem = "Lamentamos, " & EU2.APELIDO_HONORIFICO & vbNewLine & vbNewLine & vbNewLine & vbNewLine & vbNewLine & vbNewLine & "Não foram encontrados registos neste período."
            legendaInformacao.Text = Mensagem
        End If
    End Sub
    Private Sub Carrega_Relatorio_Detalhado()

        '----------------------------------

        Dim CodigoParaTipoSerie As String = rodapeModelo.Text
        Dim classe As New ProdutosExcluidosRELATORIO
        Dim lista As New List(Of ProdutosExcluidosRELATORIO)
        lista = classe.LISTAR_PRODUTOS(CodigoParaTipoSerie)
        VISIBILIDADE_INTELIGENTE(lista.Count)
        ' Example: code "A" gives resource "PelvoBex.relatorioProdutosExcluidoA.rdlc" and data
        ' source "DsProdutosExcluidosA". The data source name must match the dataset declared in
        ' that .rdlc, or the report cannot bind its rows.
        Dim Arquivo As String = "relatorioProdutosExcluido" & CodigoParaTipoSerie & ".rdlc"
        Dim DsProdutos As String = "DsProdutosExcluidos" & CodigoParaTipoSerie
        ' Clearing first stops an earlier data source from staying bound next to the new one.
        ReportViewer1.LocalReport.DataSources.Clear()
        Me.ReportViewer1.LocalReport.EnableExternalImages = True
        Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex." & Arquivo
        Dim reportDataSource As ReportDataSource = New ReportDataSource(DsProdutos, lista)
        ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
        ReportViewer1.LocalReport.DataSources.Add(reportDataSource)
        reportDataSource.Value = lista
        ReportViewer1.LocalReport.Refresh()
        ReportViewer1.RefreshReport()
        '-------------------------------------

    End Sub

    
    Private Sub Frm02MapaDeProdutosExcluidos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Carrega_Relatorio_Detalhado()
    End Sub
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        ReportViewer1.PrintDialog()
    End Sub
End Class
