' Stand-in for the Bunifu Framework's animator (namespace BunifuAnimatorNS), which cannot be had
' here. The transition keeps its settings and shows controls without animating them.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace BunifuAnimatorNS

    Public Enum AnimationType
        VertSlide
    End Enum

    Public Enum DecorationType
        None
    End Enum

    ''' <summary>The settings of one animation, as the designer writes them.</summary>
    Public Class Animation
        Public Property AnimateOnlyDifferences As Boolean
        Public Property BlindCoeff As PointF
        Public Property LeafCoeff As Single
        Public Property MaxTime As Single
        Public Property MinTime As Single
        Public Property MosaicCoeff As PointF
        Public Property MosaicShift As PointF
        Public Property MosaicSize As Integer
        Public Property Padding As Padding
        Public Property RotateCoeff As Single
        Public Property RotateLimit As Single
        Public Property ScaleCoeff As PointF
        Public Property SlideCoeff As PointF
        Public Property TimeCoeff As Single
        Public Property TransparencyCoeff As Single
    End Class

    Public Class BunifuTransition
        Inherits Component

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Property AnimationType As AnimationType
        Public Property Cursor As Cursor
        Public Property DefaultAnimation As Animation

        ''' <summary>Names how a control is drawn while it animates; nothing animates here.</summary>
        Public Sub SetDecoration(controlo As Control, decoracao As DecorationType)
        End Sub
    End Class

End Namespace
