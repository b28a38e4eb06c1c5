' Shows a sales report in a ReportViewer for a date range held in footer labels, with the report
' layout chosen by a model-code label. On load the form first fills the dates, then builds the
' report; the view button and the colour checkbox rebuild it. The date pickers copy their text
' into the footer labels, which CARREGAR_O_RELATORIO reads, so those labels are the state shared
' between pickers and report. When the query returns no rows, the viewer is hidden and an apology
' label fills the form instead.
Imports Microsoft.Reporting.WinForms

Public Class FrtFacturacaoHorizontal


    ''' <summary>
    ''' Any count above zero shows the viewer; zero or a negative count hides it and shows the
    ''' apology text, addressed with the user's honorific.
    ''' </summary>
    Private Sub VISIBILIDADE_INTELIGENTE(ByVal TotalRegistos50 As Integer)
        Dim utilizador As String = EU2.USER_NAME
        legendaInformacao.Dock = DockStyle.Fill
        Dim informacao As String = "---"

        If TotalRegistos50 > 0 Then
            ReportViewer1.Visible = True
            legendaInformacao.Visible = False
            legendaInformacao.Text = informacao

        Else
            ReportViewer1.Visible = False
            legendaInformacao.Visible = True
            legendaInformacao.Text =
                "Lamentamos, " & EU2.APELIDO_HONORIFICO & vbNewLine & vbNewLine & vbNewLine & vbNewLine & vbNewLine & vbNewLine &
                "Não foram encontrados registos neste período."

        End If
    End Sub

    Public Sub CARREGAR_O_RELATORIO()
        Dim rodapeActividadex As String = rodapeActividade.Text
        Dim relatorio As Microsoft.Reporting.WinForms.ReportDataSource
        Dim NossosProdutosEmFacturaSimplesRELATORIO As FacturacaoDetalhadoRELATORIO
        Dim DataDesde As String = rodapeInicio.Text
        Dim DataAte As String = rodapeFim.Text
        Dim utilizador As String = EU2.USER_NAME
        Dim listaProdutosEmFacturaSimplesRELATORIO As List(Of FacturacaoDetalhadoRELATORIO)
        Dim CodigoModelo As String
        CodigoModelo = rodapeModelo.Text
        Dim MundoColorido As Boolean = selectorMundoColorido.Checked
        Dim CodigoCaixaIndividual As String = rodapeCodigoCaixaIndividual.Text

        ' The sales query receives the dates as label text, the current user, the individual box
        ' code and the colour flag, and returns the rows bound below.
        NossosProdutosEmFacturaSimplesRELATORIO = New FacturacaoDetalhadoRELATORIO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        listaProdutosEmFacturaSimplesRELATORIO = New List(Of FacturacaoDetalhadoRELATORIO)
        'Detector de vendas
        listaProdutosEmFacturaSimplesRELATORIO = NossosProdutosEmFacturaSimplesRELATORIO.LISTAR_VENDAS(DataDesde, DataAte, utilizador, CodigoCaixaIndividual, MundoColorido)
        ' Visibility is set from the row count before the report is bound, so an empty period
        ' still loads an empty report behind the hidden viewer.
        VISIBILIDADE_INTELIGENTE(listaProdutosEmFacturaSimplesRELATORIO.Count)
        'Limpamos os resultados anteriores
        ReportViewer1.LocalReport.DataSources.Clear()

        ReportViewer1.LocalReport.EnableExternalImages = True
        ' The model code picks both the report and its dataset name, which must match the dataset
        ' inside the report. For model "01" these are
        ' "PelvoBex.RelatorioFacturacaoDetalhadoM01.rdlc" and "DsFacturacaoDetalhadoM01".
        ReportViewer1.LocalReport.ReportEmbeddedResource =
            "PelvoBex.RelatorioFacturacaoDetalhadoM" & CodigoModelo & ".rdlc"

        relatorio =
            New Microsoft.Reporting.WinForms.ReportDataSource("DsFacturacaoDetalhadoM" & CodigoModelo,
                                                              listaProdutosEmFacturaSimplesRELATORIO)
        ' Print layout shows pages as they will print, matching what the print button sends.
        ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)
        ReportViewer1.LocalReport.DataSources.Add(relatorio)
        relatorio.Value = listaProdutosEmFacturaSimplesRELATORIO
        ReportViewer1.LocalReport.Refresh()
        ReportViewer1.RefreshReport()

    End Sub



    Private Sub INICIALIZAR_E_PREPARAR_AS_DATAS()
        ' Only when both footers hold "VAZIO" (any case) are they set to today; the pickers then
        ' keep their own values.
        If UCase(rodapeInicio.Text) = "VAZIO" And UCase(rodapeFim.Text) = "VAZIO" Then
            rodapeInicio.Text = Now.Date
            rodapeFim.Text = Now.Date

        Else

            ' Assigning a picker value can fire its ValueChanged handler, which writes the
            ' picker's formatted text back into the footer label.
            textoDataInicio.Value = rodapeInicio.Text
            textodataFim.Value = rodapeFim.Text

        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs)
        Close()

    End Sub

    Private Sub FrtFacturacaoHorizontal_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        INICIALIZAR_E_PREPARAR_AS_DATAS()
        ' Dates are prepared before loading, because the report reads them from the footer labels.
        CARREGAR_O_RELATORIO()
    End Sub

    Private Sub botaoVisualizar_Click(sender As Object, e As EventArgs) Handles botaoVisualizar.Click
        CARREGAR_O_RELATORIO()
    End Sub

    Private Sub botaoCancelar_Click(sender As Object, e As EventArgs) Handles botaoCancelar.Click
        Close()
    End Sub

    Private Sub botaoImprimir_Click(sender As Object, e As EventArgs) Handles botaoImprimir.Click
        ReportViewer1.PrintDialog()
    End Sub


    Private Sub textoDataInicio_ValueChanged(sender As Object, e As EventArgs) Handles textoDataInicio.ValueChanged
        rodapeInicio.Text = textoDataInicio.Text
    End Sub

    Private Sub textodataFim_ValueChanged(sender As Object, e As EventArgs) Handles textodataFim.ValueChanged
        rodapeFim.Text = textodataFim.Text
    End Sub


    Private Sub selectorMundoColorido_CheckedChanged(sender As Object, e As EventArgs) Handles selectorMundoColorido.CheckedChanged
        Try

            ' Any exception from the reload is caught and discarded, so toggling the colour option
            ' never shows an error.
            CARREGAR_O_RELATORIO()
        Catch ex As Exception

        End Try

    End Sub
End Class
