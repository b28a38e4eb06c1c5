' Shows a stock write-off report for a date range in a ReportViewer, or a full-size apology label
' when the query returns no rows. On load, both date pickers are limited to the span from the
' installation date to today, and the footer labels are filled with the default dates.
' CARREGAR_O_RELATORIO reads its product code and dates from those footer labels, not from the
' pickers. It picks one of two embedded report layouts and binds the query result to that layout.
' The picker handlers copy each new date into a footer label, while the Visualizar button and the
' checkbox run the reload.
Imports Torvalor.LicencaControladorACC
Imports Microsoft.Reporting.WinForms
Public Class F02RelatBaixaDeEstoque


    ''' <summary>
    ''' Any positive count shows the viewer, and zero hides it behind the label filled with the
    ''' apology and the user's honorific.
    ''' </summary>
    Private Sub VISIBILIDADE_INTELIGENTE(ByVal TotalRegistos50 As Integer)
        Dim USUARIO_DE_ESTOQUE As String = USER_NAME
        legendaInformacao.Dock = DockStyle.Fill

        Dim Texto01 As String = "---"
        If TotalRegistos50 > 0 Then
            ReportViewer1.Visible = True
            legendaInformacao.Visible = False
            legendaInformacao.Text = Texto01
        Else
            ReportViewer1.Visible = False
            legendaInformacao.Visible = True
            Texto01 = "Lamentamos, " & APELIDO_HONORIFICO & vbNewLine & vbNewLine & vbNewLine & vbNewLine & vbNewLine & vbNewLine & "Não foram encontrados registos neste período."
            legendaInformacao.Text = Texto01
        End If
    End Sub
    Sub CARREGAR_O_RELATORIO()

        Dim CODIGO_PRODUTO As String = Me.rodapeCodigoProduto.Text
        Dim MODELO_DE_RELATORIO_SELECIONADO As String = "1" '// Produto expecifico do usuario
        If UCase(CODIGO_PRODUTO) = "TODOS" Then
            MODELO_DE_RELATORIO_SELECIONADO = "2" '// Todos os produtos do usuario
        End If

        ' CDate below parses this label text with the current culture, so text that is not a date
        ' throws.
        Dim DATA_INICIO As String = Me.rodapeInicio.Text
        Dim DATA_FIM As String = Me.rodapeFim.Text
        Dim O As New BaixaDeEstoqueRELATORIO01(dalbenia.String_de_Conexao)
        Dim TodosOsRelatorios2 As New List(Of BaixaDeEstoqueRELATORIO01)
        Dim NÃO_MOSTRAR_ITEMS_AUTO_GERADOS As Boolean = Not Me.selectorTudo.Checked '// Checkbox ligada para mostrar documentos auto gerados!

        ' VISIBILIDADE_INTELIGENTE overrides these two settings once the row count is known.
        ReportViewer1.Visible = True
        legendaInformacao.Visible = False
        TodosOsRelatorios2 = O.LISTAR_VENDAS_DESTE_USUARIO_DURANTE_UM_PERIODO(CODIGO_PRODUTO, CDate(DATA_INICIO), CDate(DATA_FIM), NÃO_MOSTRAR_ITEMS_AUTO_GERADOS)

        VISIBILIDADE_INTELIGENTE(TodosOsRelatorios2.Count)

        ' Clearing first keeps a single data source when the report is reloaded by the button or
        ' the checkbox.
        Me.ReportViewer1.LocalReport.DataSources.Clear()
        Me.ReportViewer1.LocalReport.EnableExternalImages = True
        ' Layout and dataset names share the suffix, e.g. "2" gives RelatorioBaixaDeEstoque02.rdlc
        ' with DsRelatorioBaixaDeEstoque02, which must match the dataset the rdlc declares.
        Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex.RelatorioBaixaDeEstoque0" & MODELO_DE_RELATORIO_SELECIONADO & ".rdlc"
        Dim reportDataSource1 As New Microsoft.Reporting.WinForms.ReportDataSource("DsRelatorioBaixaDeEstoque0" & MODELO_DE_RELATORIO_SELECIONADO, TodosOsRelatorios2)

        Me.ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)

        Me.ReportViewer1.LocalReport.DataSources.Add(reportDataSource1)
        reportDataSource1.Value = TodosOsRelatorios2
        Me.ReportViewer1.LocalReport.Refresh()

        Me.ReportViewer1.RefreshReport()

    End Sub
    Private Sub INICIALIZAR_E_PREPARAR_AS_DATAS()
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub
    Private Sub F02RelatBaixaDeEstoque_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        legendaInformacao.Dock = DockStyle.Fill
        ' The start picker defaults to the installation date and the end picker to today, so the
        ' first load covers the whole allowed range.
        Dim DATA_INSTALACAO_TORVALOR As Date = BUSCAR_DATA_DE_INSTALACAO(dalbenia.String_de_Conexao)
        textoDataInicio.MinDate = DATA_INSTALACAO_TORVALOR
        textodataFim.MinDate = DATA_INSTALACAO_TORVALOR
        textoDataInicio.MaxDate = Now.Date
        textodataFim.MaxDate = Now.Date
        textoDataInicio.Value = DATA_INSTALACAO_TORVALOR
        textodataFim.Value = Now.Date
        ' The footer labels are set here so that CARREGAR_O_RELATORIO has parseable dates on the
        ' first load.
        rodapeInicio.Text = CStr(DATA_INSTALACAO_TORVALOR)
        rodapeFim.Text = CStr(Now.Date)
        ' Even when the footer is hidden, its labels still supply the report's parameters.
        rodape.Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste

        INICIALIZAR_E_PREPARAR_AS_DATAS()
        CARREGAR_O_RELATORIO()
    End Sub
    Private Sub botaoVisualizar_Click(sender As System.Object, e As System.EventArgs) Handles botaoVisualizar.Click
        CARREGAR_O_RELATORIO()
    End Sub

    Private Sub botaoCancelar_Click(sender As System.Object, e As System.EventArgs) Handles botaoCancelar.Click
        Me.Close()
    End Sub

    Private Sub botaoImprimir_Click(sender As System.Object, e As System.EventArgs) Handles botaoImprimir.Click
        ReportViewer1.PrintDialog()
    End Sub
    ''' <summary>
    ''' This handler only copies the text, and the report is reloaded later by Visualizar or the
    ''' checkbox.
    ''' </summary>
    Private Sub textoDataInicio_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textoDataInicio.ValueChanged
        rodapeInicio.Text = textoDataInicio.Text
    End Sub

    Private Sub textodataFim_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textodataFim.ValueChanged
        rodapeFim.Text = textodataFim.Text
    End Sub

    ''' <summary>
    ''' Toggling reloads immediately; any exception is swallowed, so the viewer keeps whatever state
    ''' the failed load left.
    ''' </summary>
    Private Sub selectorTudo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles selectorTudo.CheckedChanged
        Try
            CARREGAR_O_RELATORIO()
        Catch ex As Exception

        End Try
    End Sub
End Class
