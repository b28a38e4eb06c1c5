' Shows a ranking of the best-selling products or services over a date range in a ReportViewer.
' Hidden footer fields (the rodape controls) hold the filters: kind, start and end dates, top
' count and ordering. The date pickers copy their values back into those fields, so each report
' build reads the current range. When the query returns no rows, the viewer is hidden and a
' full-form message label is shown instead.
Imports Microsoft.Reporting.WinForms

Public Class F02RelatorioRankingProd

    ''' <summary>
    ''' A count of zero or below hides the viewer and shows the apology text with the user's
    ''' honorific.
    ''' </summary>
    Private Sub VISIBILIDADE_INTELIGENTE(ByVal TotalRegistos50 As Integer)
        Dim nomeUtilizador = EU2.USER_NAME
        legendaInformacao.Dock = DockStyle.Fill
        Dim texto_mostrar = "---"

        If TotalRegistos50 > 0 Then
            'existem facturas
            ReportViewer1.Visible = True
            legendaInformacao.Visible = False
            legendaInformacao.Text = texto_mostrar
        Else
            'não existem facturas
            ReportViewer1.Visible = False
            legendaInformacao.Visible = True
            Dim texto1 = "Lamentamos, " & EU2.APELIDO_HONORIFICO
            Dim texto2 = "Não foram encontrados registos neste período."
            texto_mostrar = texto1 & vbNewLine & vbNewLine & vbNewLine & vbNewLine & vbNewLine & vbNewLine & texto2
            legendaInformacao.Text = texto_mostrar
        End If
    End Sub

    Public Sub Carrega_Relatorio_Interno_Sintetico()

        'titulo do formulario
        Dim Titulo_Relatorios = "ANGOGESTÃO/Top de Serviços mais vendidos"
        Dim produto_ou_servico = "Serviço"
        ' The match ignores case, so "produtos" selects the product ranking. Any other value,
        ' including empty, keeps the service ranking.
        If UCase(rodapeCodigoTipoProdutoOuServico.Text) = "PRODUTO" Or UCase(rodapeCodigoTipoProdutoOuServico.Text) = "PRODUTOS" Then
            produto_ou_servico = "Produto"
            Titulo_Relatorios = "ANGOGESTÃO/Top de Produtos mais vendidos"
        End If
        Me.Text = Titulo_Relatorios
        'Fim titulo do formulario

        Dim Data_Final As Date
        Dim Data_Inicial As Date

        ' The footer texts must hold values that convert to Date and Integer.
        Data_Inicial = rodapeData1.Text
        Data_Final = rodapeData2.Text
        Dim top_como_numero As Integer = rodapeTotal.Text

        Dim javisto As Integer = 0

        Dim ordem = rodapeOrdenacao.Text

        Dim motor As New RankingProdutosVendidosR(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

        Dim lista_documentos_locais As New List(Of RankingProdutosVendidosR)
        ' The number of rows returned decides which panel is visible. The same list becomes the
        ' report's data.
        lista_documentos_locais = motor.LISTAR_SO_VENDEDORES(produto_ou_servico, Data_Inicial, Data_Final, javisto, top_como_numero, ordem)

        VISIBILIDADE_INTELIGENTE(lista_documentos_locais.Count)

        ' Clearing first stops repeated Visualizar clicks from piling up data sources.
        ReportViewer1.LocalReport.DataSources.Clear()
        ReportViewer1.LocalReport.EnableExternalImages = True
        ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex.RelatorioRankingProdutos01.rdlc"

        ' This name must match the dataset name declared in the embedded RDLC.
        Dim reportDataSource As New ReportDataSource("DataSetRankingProdVendidos01", lista_documentos_locais)
        ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)
        ReportViewer1.LocalReport.DataSources.Add(reportDataSource)

        reportDataSource.Value = lista_documentos_locais
        ReportViewer1.LocalReport.Refresh()
        ReportViewer1.RefreshReport()

    End Sub

    Public Sub INICIALIZAR_DATA()
        textoDataInicio.Value = Convert.ToDateTime(rodapeData1.Text)
        textodataFim.Value = Convert.ToDateTime(rodapeData2.Text)
    End Sub
    Private Sub F02RelatorioRankingProd_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The pickers are seeded before the first build, so they show the range the report uses.
        INICIALIZAR_DATA()
        Carrega_Relatorio_Interno_Sintetico()
    End Sub

    Private Sub botaoCancelar_Click(sender As Object, e As EventArgs) Handles botaoCancelar.Click
        Me.Close()
    End Sub

    Private Sub botaoVisualizar_Click(sender As Object, e As EventArgs) Handles botaoVisualizar.Click
        Carrega_Relatorio_Interno_Sintetico()
    End Sub

    Private Sub botaoImprimir_Click(sender As Object, e As EventArgs) Handles botaoImprimir.Click
        ReportViewer1.PrintDialog()
    End Sub

    Private Sub textoDataInicio_ValueChanged(sender As Object, e As EventArgs) Handles textoDataInicio.ValueChanged
        ' Copying back to the footer is how a new date reaches the next build.
        rodapeData1.Text = textoDataInicio.Text
    End Sub

    Private Sub textodataFim_ValueChanged(sender As Object, e As EventArgs) Handles textodataFim.ValueChanged
        rodapeData2.Text = textodataFim.Text
    End Sub

End Class
