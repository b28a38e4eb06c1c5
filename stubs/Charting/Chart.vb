' Stand-in for System.Windows.Forms.DataVisualization.Charting, whose Mono build throws
' NotImplementedException (ChartAreas.Add). A plain chart: it draws each series' points as
' columns, bars (SeriesChartType.Bar) or pie slices (SeriesChartType.Pie), with their labels.
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace System.Windows.Forms.DataVisualization.Charting

    Public Enum SeriesChartType
        Bar = 7
        Column = 10
        Pie = 17
        Funnel = 33
        Pyramid = 34
    End Enum

    Public Class ChartArea
        Public Property Name As String
    End Class

    Public Class Legend
        Public Property Name As String
    End Class

    Public Class DataPoint
        Public Property AxisLabel As String
        Public Property YValues As Double()
    End Class

    Public Class DataPointCollection
        Inherits Collection(Of DataPoint)

        Friend Dono As Control

        ''' <summary>Adds a point labelled by x; its first y value is the one drawn.</summary>
        Public Function AddXY(xValue As Object, ParamArray yValue As Object()) As Integer
            Dim valores = yValue.Select(Function(y) Convert.ToDouble(y)).ToArray()
            Add(New DataPoint With {.AxisLabel = Convert.ToString(xValue), .YValues = valores})
            Return Count - 1
        End Function

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            Dono?.Invalidate()
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As DataPoint)
            MyBase.InsertItem(index, item)
            Dono?.Invalidate()
        End Sub
    End Class

    Public Class Series
        Private _tipo As SeriesChartType = SeriesChartType.Column

        Public Property ChartArea As String
        Public Property Legend As String
        Public Property Name As String
        Public Property YValuesPerPoint As Integer = 1
        Public ReadOnly Property Points As New DataPointCollection

        Public Property ChartType As SeriesChartType
            Get
                Return _tipo
            End Get
            Set(value As SeriesChartType)
                _tipo = value
                Points.Dono?.Invalidate()
            End Set
        End Property
    End Class

    Public Class SeriesCollection
        Inherits Collection(Of Series)

        Friend Dono As Control

        Default Public Overloads ReadOnly Property Item(nome As String) As Series
            Get
                Return Me.First(Function(s) s.Name = nome)
            End Get
        End Property

        Protected Overrides Sub InsertItem(index As Integer, item As Series)
            item.Points.Dono = Dono
            MyBase.InsertItem(index, item)
        End Sub
    End Class

    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        Private Shared ReadOnly Cores As Color() = {Color.SteelBlue, Color.SeaGreen, Color.Orange, Color.IndianRed, Color.MediumPurple, Color.Goldenrod, Color.Teal, Color.SlateGray}

        Public Sub New()
            Series = New SeriesCollection With {.Dono = Me}
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer, True)
            BackColor = Color.White
        End Sub

        Public ReadOnly Property ChartAreas As New Collection(Of ChartArea)
        Public ReadOnly Property Legends As New Collection(Of Legend)
        Public ReadOnly Property Series As SeriesCollection

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ''' <summary>
        ''' Only the first series is drawn, and ChartAreas and Legends play no part here, unlike the
        ''' real Chart, which draws every series in its chart area. Funnel and Pyramid fall through
        ''' to the column drawing.
        ''' </summary>
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If Series.Count = 0 Then Return
            Dim serie = Series(0)
            Dim pontos = serie.Points.Where(Function(p) p.YValues.Length > 0).ToList()
            If pontos.Count = 0 Then Return
            Dim g = e.Graphics
            Dim area = New Rectangle(10, 10, Math.Max(1, Width - 20), Math.Max(1, Height - 30))
            If serie.ChartType = SeriesChartType.Pie Then
                Dim total = pontos.Sum(Function(p) Math.Abs(p.YValues(0)))
                If total = 0 Then Return
                Dim lado = Math.Min(area.Width, area.Height)
                Dim circulo = New Rectangle(area.X, area.Y, lado, lado)
                Dim inicio As Single = 0
                For i = 0 To pontos.Count - 1
                    Dim angulo = CSng(360 * Math.Abs(pontos(i).YValues(0)) / total)
                    Using pincel As New SolidBrush(Cores(i Mod Cores.Length))
                        g.FillPie(pincel, circulo, inicio, angulo)
                        g.FillRectangle(pincel, circulo.Right + 10, area.Y + i * (Font.Height + 4), Font.Height, Font.Height)
                    End Using
                    g.DrawString(pontos(i).AxisLabel & " (" & pontos(i).YValues(0) & ")", Font, Brushes.Black, circulo.Right + 14 + Font.Height, area.Y + i * (Font.Height + 4))
                    inicio += angulo
                Next
                Return
            End If
            Dim maximo = Math.Max(pontos.Max(Function(p) p.YValues(0)), 0.0000001)
            Dim deitado = serie.ChartType = SeriesChartType.Bar
            Dim passo = CSng(If(deitado, area.Height, area.Width)) / pontos.Count
            For i = 0 To pontos.Count - 1
                ' A negative value gets a column or bar of zero length here, where the real chart
                ' draws it on the other side of the zero axis.
                Dim parte = CSng(Math.Max(0, pontos(i).YValues(0)) / maximo)
                Dim barra As RectangleF
                If deitado Then
                    barra = New RectangleF(area.X, area.Y + i * passo + passo * 0.1F, area.Width * parte, passo * 0.8F)
                Else
                    barra = New RectangleF(area.X + i * passo + passo * 0.1F, area.Bottom - area.Height * parte, passo * 0.8F, area.Height * parte)
                End If
                Using pincel As New SolidBrush(Cores(i Mod Cores.Length))
                    g.FillRectangle(pincel, barra)
                End Using
                Dim legenda = pontos(i).AxisLabel & " (" & pontos(i).YValues(0) & ")"
                If deitado Then
                    g.DrawString(legenda, Font, Brushes.Black, area.X + 2, barra.Y + 2)
                Else
                    g.DrawString(legenda, Font, Brushes.Black, New RectangleF(barra.X, area.Bottom + 2, passo, Font.Height * 2))
                End If
            Next
        End Sub
    End Class

End Namespace
