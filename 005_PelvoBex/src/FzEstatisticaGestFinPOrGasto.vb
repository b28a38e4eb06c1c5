''' <summary>
''' Shows a chart in the series "Resultados" with one point per entry from
''' EstatisticaDeContasFinPoeDespesa.LISTAR, using NomeClasse as the label and Valor as the value.
''' Every event handler ends in CARREGAR_GRAFICO_POR_ESTADOS, which clears and refills the series.
''' The chart-type selectors first set the series' ChartType and then reload. Form load fills the
''' two date text boxes and then draws the chart for the first time.
''' </summary>
Public Class FzEstatisticaGestFinPOrGasto

    Private Sub CARREGAR_GRAFICO_POR_ESTADOS()
        Try
            ' Clearing first stops each reload from adding a second copy of every point.
            graficoResultado.Series("Resultados").Points.Clear()
            Dim Items As New List(Of EstatisticaDeContasFinPoeDespesa)
            Items = EstatisticaDeContasFinPoeDespesa.LISTAR
            For Each Item As EstatisticaDeContasFinPoeDespesa In Items
                ' Each list entry becomes one bar, slice or segment, depending on the chart type.
                graficoResultado.Series("Resultados").Points.AddXY(Item.NomeClasse, New Object() {Item.Valor})
            Next
        Catch ex As Exception
            ' The handle check skips the message box when the form's window hasn't been created.
            If Me.IsHandleCreated Then MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub FzEstatisticaGestFinPOrGasto_Load(sender As Object, e As EventArgs) Handles Me.Load
        'INICIALIZAR FILTROS LIMIGES
        Dim HojeDate As Date = Now().Date
        ' The start is exactly 30 days before today, not one calendar month.
        Dim UMMesAtras As Date = HojeDate.AddDays(-30)
        ' The Date is turned into text implicitly, so the text follows the current culture's date
        ' format.
        textoInicio.Text = UMMesAtras
        textoFim.Text = HojeDate

        'CARREGAR GRAFICO
        CARREGAR_GRAFICO_POR_ESTADOS()
    End Sub

    Private Sub selectorVertical1_CheckedChanged(sender As Object, e As EventArgs) Handles selectorVertical1.CheckedChanged
        'TIPO POR PADRÃO
        graficoResultado.Series("Resultados").ChartType = DataVisualization.Charting.SeriesChartType.Column
        CARREGAR_GRAFICO_POR_ESTADOS()
    End Sub

    Private Sub selectorCirculo1_CheckedChanged(sender As Object, e As EventArgs) Handles selectorCirculo1.CheckedChanged
        'TIPO POR CIRCULO
        graficoResultado.Series("Resultados").ChartType = DataVisualization.Charting.SeriesChartType.Pie
        CARREGAR_GRAFICO_POR_ESTADOS()
    End Sub

    Private Sub selectorFUnil_CheckedChanged(sender As Object, e As EventArgs) Handles selectorFUnil.CheckedChanged
        'TIPO POR FUNIL
        graficoResultado.Series("Resultados").ChartType = DataVisualization.Charting.SeriesChartType.Funnel
        CARREGAR_GRAFICO_POR_ESTADOS()
    End Sub

    Private Sub selectoroHorizontal_CheckedChanged(sender As Object, e As EventArgs) Handles selectoroHorizontal.CheckedChanged
        'TIPO POR BARRA
        graficoResultado.Series("Resultados").ChartType = DataVisualization.Charting.SeriesChartType.Bar
        CARREGAR_GRAFICO_POR_ESTADOS()
    End Sub

    Private Sub selectorPiramide_CheckedChanged(sender As Object, e As EventArgs) Handles selectorPiramide.CheckedChanged
        'TIPO POR PIRAMIDE
        graficoResultado.Series("Resultados").ChartType = DataVisualization.Charting.SeriesChartType.Pyramid
        CARREGAR_GRAFICO_POR_ESTADOS()
    End Sub

    Private Sub selectorPorEstados_CheckedChanged(sender As Object, e As EventArgs) Handles selectorPorEstados.CheckedChanged
        ' This only reloads the chart and changes no chart setting.
        CARREGAR_GRAFICO_POR_ESTADOS()
    End Sub

    Private Sub selectorPorCidades_CheckedChanged(sender As Object, e As EventArgs) Handles selectorPorCidades.CheckedChanged
        CARREGAR_GRAFICO_POR_ESTADOS()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' This reloads with whatever chart type the series already has.
        CARREGAR_GRAFICO_POR_ESTADOS()
    End Sub
End Class
