' Stand-in for the Bunifu UI controls (namespace Bunifu.Framework.UI) of the Bunifu Framework
' library, which cannot be had here. Each control derives from the standard control it resembles,
' so text, clicks, key presses, cell events and values work as on that control; the look is not
' rebuilt. Only the members the suite's forms call are here.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace Bunifu.Framework.UI

    ''' <summary>Rounded button: a Button whose text is ButtonText and whose idle colours fill it.</summary>
    Public Class BunifuThinButton2
        Inherits Button

        Public Property ActiveBorderThickness As Integer
        Public Property ActiveCornerRadius As Integer
        Public Property ActiveFillColor As Color
        Public Property ActiveForecolor As Color
        Public Property ActiveLineColor As Color
        Public Property IdleBorderThickness As Integer
        Public Property IdleCornerRadius As Integer
        Public Property IdleLineColor As Color

        Public Property ButtonText As String
            Get
                Return Text
            End Get
            Set(value As String)
                Text = value
            End Set
        End Property

        Public Property IdleFillColor As Color
            Get
                Return BackColor
            End Get
            Set(value As Color)
                BackColor = value
            End Set
        End Property

        Public Property IdleForecolor As Color
            Get
                Return ForeColor
            End Get
            Set(value As Color)
                ForeColor = value
            End Set
        End Property
    End Class

    ''' <summary>Menu tile: a Button showing its image above LabelText.</summary>
    Public Class BunifuTileButton
        Inherits Button

        Public Sub New()
            TextImageRelation = TextImageRelation.ImageAboveText
        End Sub

        Public Property colorActive As Color
        Public Property ImagePosition As Integer
        Public Property ImageZoom As Integer
        Public Property LabelPosition As Integer

        Public Property LabelText As String
            Get
                Return Text
            End Get
            Set(value As String)
                Text = value
            End Set
        End Property

        Public Property color As Color
            Get
                Return BackColor
            End Get
            Set(value As Color)
                BackColor = value
            End Set
        End Property
    End Class

    ''' <summary>A DataGridView with a coloured column header.</summary>
    Public Class BunifuCustomDataGrid
        Inherits DataGridView

        Public Property HeaderBgColor As Color
            Get
                Return ColumnHeadersDefaultCellStyle.BackColor
            End Get
            Set(value As Color)
                ColumnHeadersDefaultCellStyle.BackColor = value
            End Set
        End Property

        Public Property HeaderForeColor As Color
            Get
                Return ColumnHeadersDefaultCellStyle.ForeColor
            End Get
            Set(value As Color)
                ColumnHeadersDefaultCellStyle.ForeColor = value
            End Set
        End Property

        Public Shadows Property DoubleBuffered As Boolean
            Get
                Return MyBase.DoubleBuffered
            End Get
            Set(value As Boolean)
                MyBase.DoubleBuffered = value
            End Set
        End Property
    End Class

    ''' <summary>Underlined text box: a TextBox that also raises OnValueChanged when its text changes.</summary>
    Public Class BunifuMaterialTextbox
        Inherits TextBox

        Public Event OnValueChanged As EventHandler

        Public Property HintForeColor As Color
        Public Property HintText As String
        Public Property LineFocusedColor As Color
        Public Property LineIdleColor As Color
        Public Property LineMouseHoverColor As Color
        Public Property LineThickness As Integer

        Public Property isPassword As Boolean
            Get
                Return UseSystemPasswordChar
            End Get
            Set(value As Boolean)
                UseSystemPasswordChar = value
            End Set
        End Property

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            RaiseEvent OnValueChanged(Me, e)
        End Sub
    End Class

    Public Class BunifuCustomLabel
        Inherits Label
    End Class

    ''' <summary>A horizontal (or vertical) line across the control.</summary>
    Public Class BunifuSeparator
        Inherits Control

        Private _lineColor As Color = Color.Gray

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.ResizeRedraw, True)
        End Sub

        Public Property LineThickness As Integer = 1
        Public Property Transparency As Integer = 255
        Public Property Vertical As Boolean

        Public Property LineColor As Color
            Get
                Return _lineColor
            End Get
            Set(value As Color)
                _lineColor = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Using caneta As New Pen(Color.FromArgb(Math.Max(0, Math.Min(255, Transparency)), _lineColor), Math.Max(1, LineThickness))
                If Vertical Then
                    e.Graphics.DrawLine(caneta, Width \ 2, 0, Width \ 2, Height)
                Else
                    e.Graphics.DrawLine(caneta, 0, Height \ 2, Width, Height \ 2)
                End If
            End Using
        End Sub
    End Class

    ''' <summary>Rounds the corners of its target control; here it only keeps its settings.</summary>
    Public Class BunifuElipse
        Inherits Component

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Property ElipseRadius As Integer
        Public Property TargetControl As Control
    End Class

    ''' <summary>Circular progress: a ProgressBar whose maximum is MaxValue.</summary>
    Public Class BunifuCircleProgressbar
        Inherits ProgressBar

        Public Property LabelVisible As Boolean
        Public Property LineProgressThickness As Integer
        Public Property LineThickness As Integer
        Public Property ProgressBackColor As Color
        Public Property ProgressColor As Color
        Public Property animated As Boolean
        Public Property animationIterval As Integer
        Public Property animationSpeed As Integer

        Public Property MaxValue As Integer
            Get
                Return Maximum
            End Get
            Set(value As Integer)
                Maximum = value
            End Set
        End Property
    End Class

    ''' <summary>Flat progress bar: a ProgressBar whose maximum is MaximumValue.</summary>
    Public Class BunifuProgressBar
        Inherits ProgressBar

        Public Property BorderRadius As Integer
        Public Property ProgressColor As Color

        Public Property MaximumValue As Integer
            Get
                Return Maximum
            End Get
            Set(value As Integer)
                Maximum = value
            End Set
        End Property
    End Class

    ''' <summary>On/off switch: a CheckBox whose Value is its Checked state.</summary>
    Public Class BunifuiOSSwitch
        Inherits CheckBox

        Public Property OffColor As Color
        Public Property OnColor As Color

        Public Property Value As Boolean
            Get
                Return Checked
            End Get
            Set(value As Boolean)
                Checked = value
            End Set
        End Property
    End Class

End Namespace
