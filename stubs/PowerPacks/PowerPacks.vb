' Stand-in for the Visual Basic Power Packs shapes (namespace Microsoft.VisualBasic.PowerPacks),
' which cannot be had here: a shape container that draws the lines it holds.
Imports System.Collections.ObjectModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace Microsoft.VisualBasic.PowerPacks

    Public MustInherit Class Shape
        Public Property Name As String
        Public Property BorderColor As Color = SystemColors.WindowText
        Public Property BorderWidth As Integer = 1

        Friend MustOverride Sub DESENHAR(grafico As Graphics)
    End Class

    Public Class LineShape
        Inherits Shape

        Public Property X1 As Integer
        Public Property X2 As Integer
        Public Property Y1 As Integer
        Public Property Y2 As Integer

        Friend Overrides Sub DESENHAR(grafico As Graphics)
            Using caneta As New Pen(BorderColor, BorderWidth)
                grafico.DrawLine(caneta, X1, Y1, X2, Y2)
            End Using
        End Sub
    End Class

    Public Class ShapeCollection
        Inherits Collection(Of Shape)

        Public Sub AddRange(formas As Shape())
            For Each forma In formas
                Add(forma)
            Next
        End Sub
    End Class

    ''' <summary>A transparent control that draws its shapes.</summary>
    Public Class ShapeContainer
        Inherits Control

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
            BackColor = Color.Transparent
        End Sub

        Public ReadOnly Property Shapes As New ShapeCollection

        ''' <summary>
        ''' Shapes are only painted, in collection order; unlike the Power Packs shapes, they get no
        ''' mouse events of their own.
        ''' </summary>
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            For Each forma In Shapes
                forma.DESENHAR(e.Graphics)
            Next
        End Sub
    End Class

End Namespace
