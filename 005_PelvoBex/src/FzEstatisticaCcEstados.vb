''' <summary>
''' Draws a chart of result counts grouped by state or by city over a date range, limited to a top
''' count. The form load fills the range with the last 30 days and draws once. After that, each
''' chart-style or grouping selector changes the series type or grouping and redraws through the
''' same routine. That routine reads the date boxes, the top value and the grouping selector on
''' every call, and all drawing goes into the single series named Resultados.
''' </summary>
Public Class FzEstatisticaCcEstados

    '==================================================================================================================================================
    '==================================================================================================================================================
    'ROTINA PARA CARREGAR O GRAFICO POR ESTADOS OU POR CIDADES
    Private Sub CARREGAR_GRAFICO_POR_ESTADOS()
        ' Any failure, including date text that can't convert to Date, lands in the Catch, and the
        ' chart keeps only the points added before the error.
        Try
            'LIMPAR OS VALORES DA SERIES DO GRAFICO
            Me.graficoResultado.Series("Resultados").Points.Clear()

            '==========================================================================================
            'VARIAVEIS
            Dim LISTA_DE_RESULTADOS_DO_GRAFICO As List(Of EstatisticaCcPorEstados)
            ' The Text values are converted to Date implicitly using the current culture, so the
            ' boxes must hold text that parses as a date.
            Dim DATA_INICIO As Date = Me.textoInicio.Text
            Dim DATA_FIM As Date = Me.textoFim.Text
            ' TOP is passed unchanged to the listing calls, which use it to set how many entries
            ' come back.
            Dim TOP As Integer = Me.textoTopBairro.Value

            'CARREGAR A GRID COM OS VALORES 
            LISTA_DE_RESULTADOS_DO_GRAFICO = New List(Of EstatisticaCcPorEstados)

            ' When the states selector is not checked, the city listing is used, so the cities
            ' selector needs no test of its own here.
            If selectorPorEstados.Checked Then
                LISTA_DE_RESULTADOS_DO_GRAFICO = EstatisticaCcPorEstados.LISTAR(DATA_INICIO, DATA_FIM, TOP)
            Else
                LISTA_DE_RESULTADOS_DO_GRAFICO = EstatisticaCcPorEstados.LISTAR_CIDADES(DATA_INICIO, DATA_FIM, TOP)
            End If

            For Each PONTO As EstatisticaCcPorEstados In LISTA_DE_RESULTADOS_DO_GRAFICO
                ' NomeBairro is the X label in both groupings and Quantidade is the Y value, and
                ' points are added in list order.
                Me.graficoResultado.Series("Resultados").Points.AddXY(PONTO.NomeBairro, PONTO.Quantidade)
            Next

        Catch ex As Exception
            ' The error is shown only when the window handle exists, so a failure before the form
            ' has a handle passes without a message.
            If Me.IsHandleCreated Then MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    '==================================================================================================================================================
    '==================================================================================================================================================
    'CARREGAR DATAS INICIAL E FINAL
    Private Sub FzEstatisticaCcEstados_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        'VARIAVEIS INICIAIS
        Dim DataAcual As Date = Now.Date
        'CALCULAR A DATA INICIAL 
        Dim PrimeiroDiaDoMes As Date = DataAcual.AddDays(-30)
        ' The start date is 30 days before today: today 15 March gives 13 February in a non-leap
        ' year.
        Me.textoInicio.Text = PrimeiroDiaDoMes
        Me.textoFim.Text = DataAcual

        ' The first draw happens only after both dates are set, because the routine reads them
        ' back from the boxes.
        Call CARREGAR_GRAFICO_POR_ESTADOS()
    End Sub

    '================================================================================================================================================
    '================================================================================================================================================
    Private Sub selectorVertical1_CheckedChanged(sender As Object, e As EventArgs) Handles selectorVertical1.CheckedChanged
        ' The chart type stays on the series across reloads, since the routine clears only the
        ' points.
        Me.graficoResultado.Series("Resultados").ChartType = DataVisualization.Charting.SeriesChartType.Column
        Call CARREGAR_GRAFICO_POR_ESTADOS()
    End Sub

    Private Sub selectorCirculo1_CheckedChanged(sender As Object, e As EventArgs) Handles selectorCirculo1.CheckedChanged
        Me.graficoResultado.Series("Resultados").ChartType = DataVisualization.Charting.SeriesChartType.Pie
        Call CARREGAR_GRAFICO_POR_ESTADOS()
    End Sub

    Private Sub selectorFUnil_CheckedChanged(sender As Object, e As EventArgs) Handles selectorFUnil.CheckedChanged
        Me.graficoResultado.Series("Resultados").ChartType = DataVisualization.Charting.SeriesChartType.Funnel
        Call CARREGAR_GRAFICO_POR_ESTADOS()
    End Sub

    Private Sub selectoroHorizontal_CheckedChanged(sender As Object, e As EventArgs) Handles selectoroHorizontal.CheckedChanged
        Me.graficoResultado.Series("Resultados").ChartType = DataVisualization.Charting.SeriesChartType.Bar
        Call CARREGAR_GRAFICO_POR_ESTADOS()
    End Sub

    Private Sub selectorPiramide_CheckedChanged(sender As Object, e As EventArgs) Handles selectorPiramide.CheckedChanged
        Me.graficoResultado.Series("Resultados").ChartType = DataVisualization.Charting.SeriesChartType.Pyramid
        Call CARREGAR_GRAFICO_POR_ESTADOS()
    End Sub

    '=========================================================================================
    Private Sub selectorPorEstados_CheckedChanged(sender As Object, e As EventArgs) Handles selectorPorEstados.CheckedChanged
        ' Both grouping handlers just redraw, and the routine picks the grouping from
        ' selectorPorEstados alone.
        Call CARREGAR_GRAFICO_POR_ESTADOS()
    End Sub

    Private Sub selectorPorCidades_CheckedChanged(sender As Object, e As EventArgs) Handles selectorPorCidades.CheckedChanged
        Call CARREGAR_GRAFICO_POR_ESTADOS()
    End Sub

End Class
