' Draws a client-count chart grouped by province, category or city, with the chart style taken
' from ComboBox1 and the number of groups from textoTopBairro. On load, PREPARAR sets the legend
' title and CARREGAR_GRAFICO builds the chart. Changing the style or the group count rebuilds it
' inside a Try block.
Imports System.Windows.Forms.DataVisualization
Imports System.Windows.Forms.DataVisualization.Charting

Public Class FzEstCliProProvincia
    Private Sub CARREGAR_GRAFICO()
        Dim TIPO = ComboBox1.Text

        ' The text is upper-cased before comparing, so "Circular" and "CIRCULAR" both match. Any
        ' unmatched text, including an empty box, falls back to vertical columns.
        If UCase(TIPO) = "COLUNA VERTICAL" Then
            graficoResultado.Series("Resultados").ChartType = DataVisualization.Charting.SeriesChartType.Column
        ElseIf UCase(TIPO) = "COLUNA HORIZONTAL" Then
            graficoResultado.Series("Resultados").ChartType = DataVisualization.Charting.SeriesChartType.Bar
        ElseIf UCase(TIPO) = "CIRCULAR" Then
            graficoResultado.Series("Resultados").ChartType = DataVisualization.Charting.SeriesChartType.Pie
        ElseIf UCase(TIPO) = "PIRÂMIDE" Then
            graficoResultado.Series("Resultados").ChartType = DataVisualization.Charting.SeriesChartType.Pyramid
        ElseIf UCase(TIPO) = "FUNIL" Then
            graficoResultado.Series("Resultados").ChartType = DataVisualization.Charting.SeriesChartType.Funnel
        Else
            graficoResultado.Series("Resultados").ChartType = DataVisualization.Charting.SeriesChartType.Column
        End If

        ' The group count is passed to whichever listing method the criterion selects.
        Dim topper As Integer = Convert.ToInt32(textoTopBairro.Value)
        Dim dadosTemp As New List(Of EstatisticaUniversalDeClientes)

        ' The criterion comes from the footer label's text. Any unknown value lists by province,
        ' like "PROVINCIA".
        Dim criterio = UCase(rodapeCriterio.Text)
        If criterio = "PROVINCIA" Then
            dadosTemp = EstatisticaUniversalDeClientes.LISTAR_TODOS_CLIENTES_POR_PROVINCIA(topper)
        ElseIf criterio = "CATEGORIA" Then
            dadosTemp = EstatisticaUniversalDeClientes.LISTAR_TODOS_CLIENTES_POR_CATEGORIA(topper)
        ElseIf criterio = "CIDADE" Then
            dadosTemp = EstatisticaUniversalDeClientes.LISTAR_TODOS_CLIENTES_POR_CIDADE(topper)
        Else
            dadosTemp = EstatisticaUniversalDeClientes.LISTAR_TODOS_CLIENTES_POR_PROVINCIA(topper)
        End If

        ' Old points are cleared first so that each reload replaces the data instead of appending
        ' to it.
        graficoResultado.Series("Resultados").Points.Clear()
        For Each dado In dadosTemp
            graficoResultado.Series("Resultados").Points.AddXY(dado.NomeDaaClasse, dado.Quantidade)
        Next
    End Sub
    Private Sub PREPARAR()
        Dim dtFin As Date = Now.Date
        Dim dtInic As Date = dtFin.AddDays(-30)
        Dim legenda = "ESTATÍSTICA DE CLIENTES"
        LegendaTitulo.Text = legenda
    End Sub
    ''' <summary>
    ''' Unlike the two change handlers, the load path has no Try block, so a failure here
    ''' propagates.
    ''' </summary>
    Private Sub UserControl1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PREPARAR()
        CARREGAR_GRAFICO()
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Try
            CARREGAR_GRAFICO()
        Catch ex As Exception
            ' The message box is shown only once the control has a window handle; before that, the
            ' error is swallowed.
            If Me.IsHandleCreated Then System.Windows.Forms.MessageBox.Show("Erro ao carregar o gráfico: " & ex.Message)
        End Try
    End Sub

    Private Sub textoTopBairro_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textoTopBairro.ValueChanged
        Try
            CARREGAR_GRAFICO()
        Catch ex As Exception
            If Me.IsHandleCreated Then System.Windows.Forms.MessageBox.Show("Erro ao carregar o gráfico: " & ex.Message)
        End Try
    End Sub
End Class
