' Shows a vertical product map report in a ReportViewer, reloading it when the form opens and each
' time selectorColoridade changes. Carrega_Relatorio_Detalhado fetches the product list using the
' checkbox state and two footer text values. VISIBILIDADE_INTELIGENTE then shows either the viewer
' or an apology caption, depending on the record count. The footer model text picks both the
' embedded report and its data source name, so the two must agree.
Imports Microsoft.Reporting.WinForms
Public Class Frm02MapaDeProdutosVertical

    ''' <summary>
    ''' A count above zero shows the viewer and hides the caption. Zero or a negative count hides
    ''' the viewer and shows the apology text, which is addressed with APELIDO_HONORIFICO.
    ''' </summary>
    Private Sub VISIBILIDADE_INTELIGENTE(ByVal TotalRegistos50 As Integer)

        Dim _str_01_NomeDeUtilizador As String = USER_NAME
        Dim _Legenda_Item_01_Resumo As String

        legendaInformacao.Dock = DockStyle.Fill

        Dim _totalRegistasACalcular As Integer = TotalRegistos50


        _Legenda_Item_01_Resumo = "---"

        If _totalRegistasACalcular > 0 Then
            ReportViewer1.Visible = True
            legendaInformacao.Visible = False
            legendaInformacao.Text = _Legenda_Item_01_Resumo
        Else
            ReportViewer1.Visible = False
            legendaInformacao.Visible = True
            _Legenda_Item_01_Resumo = _
                    "Lamentamos, " + APELIDO_HONORIFICO + vbNewLine + vbNewLine + vbNewLine + vbNewLine + vbNewLine + vbNewLine + _
                    "Não foram encontrados registos neste período."
            legendaInformacao.Text = _Legenda_Item_01_Resumo
        End If
    End Sub

    Private Sub Carrega_Relatorio_Detalhado()

        Dim _agrupamento = selectorColoridade.Checked
        Dim _modeloDeDocumento As String = rodapeModelo.Text
        ' The month and family filters are always passed empty here, so only grouping, model and
        ' the excluded-only footer text vary the query.
        Dim _ultimosMesesativos As String = ""
        Dim _nomeDaFamilia As String = ""
        Dim _SoExcluidos As String = rodapeSoExcluidos.Text
        Dim _objListaDeProdutosNovos As New MapaProdutosRELATORIO
        Dim _listaDeMapasDeProdutos As New List(Of MapaProdutosRELATORIO)
        _listaDeMapasDeProdutos = _objListaDeProdutosNovos.LISTAR_PRODUTOS(_ultimosMesesativos, _
                                                                           _nomeDaFamilia, _modeloDeDocumento, _agrupamento, _SoExcluidos)

        ' Calcular Visibilidade Inteligente:
        VISIBILIDADE_INTELIGENTE(_listaDeMapasDeProdutos.Count)

        ' Preparar e afixar no ReportViewer:
        Dim _nomeDeReport As String = "MapaProdutoVertical" + _modeloDeDocumento + ".rdlc"
        ' This name must equal the dataset name inside the chosen .rdlc; model "1" gives
        ' "DsMapaProduto1".
        Dim _nomeDeDataTable As String = "DsMapaProduto" + _modeloDeDocumento


        ' Clearing first keeps sources from earlier reloads from piling up when the checkbox
        ' reloads the report.
        ReportViewer1.LocalReport.DataSources.Clear()
        ReportViewer1.LocalReport.EnableExternalImages = True
        ' The embedded resource name is built from the footer model text; model "1" loads
        ' "PelvoBex.MapaProdutoVertical1.rdlc", so each model needs a matching embedded report.
        ReportViewer1.LocalReport.ReportEmbeddedResource = _
        "PelvoBex." + _nomeDeReport
        Dim _novaFonteDeDados As New ReportDataSource(_nomeDeDataTable, _listaDeMapasDeProdutos)

        ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
        ReportViewer1.LocalReport.DataSources.Add(_novaFonteDeDados)
        _novaFonteDeDados.Value = _listaDeMapasDeProdutos

        'Lançar o objecto instanciado para a memória:
        ReportViewer1.LocalReport.Refresh()

        'Lançar relatorio no ecrã:
        ReportViewer1.RefreshReport()

    End Sub

    ''' <summary>
    ''' The footer, which supplies model and filter text, is visible only while the test flag is
    ''' set.
    ''' </summary>
    Private Sub Frm02MapaDeProdutosVertical_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Apresentação do estado:
        rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        'Mecanismo do relatório:
        Carrega_Relatorio_Detalhado()
    End Sub

    Private Sub selectorColoridade_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles selectorColoridade.CheckedChanged
        Carrega_Relatorio_Detalhado()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Opens the print dialog for the report currently loaded.
        ReportViewer1.PrintDialog()
    End Sub
End Class
