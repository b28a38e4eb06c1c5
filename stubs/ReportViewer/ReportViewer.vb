' Stand-in for Microsoft Report Viewer (namespace Microsoft.Reporting.WinForms), which cannot be
' had here. A plain viewer: it keeps the report's name and the data sources the code hands it and
' shows their rows in a grid, one tab per data source. The report designs (.rdlc) are not drawn,
' so it offers no export formats and prints nothing.
Imports System.Collections.ObjectModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace Microsoft.Reporting.WinForms

    Public Enum DisplayMode
        Normal
        PrintLayout
    End Enum

    ''' <summary>A named set of rows for the report: a list, a DataTable or a BindingSource.</summary>
    Public Class ReportDataSource
        Public Sub New()
        End Sub

        Public Sub New(name As String)
            Me.Name = name
        End Sub

        Public Sub New(name As String, value As Object)
            Me.Name = name
            Me.Value = value
        End Sub

        Public Property Name As String
        Public Property Value As Object
    End Class

    Public Class RenderingExtension
        Public Property Name As String
    End Class

    Public Class LocalReport
        Private ReadOnly _visualizador As ReportViewer

        Friend Sub New(visualizador As ReportViewer)
            _visualizador = visualizador
        End Sub

        Public ReadOnly Property DataSources As New Collection(Of ReportDataSource)
        Public Property EnableExternalImages As Boolean
        Public Property ReportEmbeddedResource As String

        Public Function ListRenderingExtensions() As RenderingExtension()
            Return New RenderingExtension() {}
        End Function

        Public Sub Refresh()
            _visualizador.RefreshReport()
        End Sub
    End Class

    ''' <summary>Shows the report's name and, on one tab each, the rows of its data sources.</summary>
    Public Class ReportViewer
        Inherits UserControl

        Private ReadOnly _titulo As New Label With {.Dock = DockStyle.Top, .Height = 24, .TextAlign = ContentAlignment.MiddleLeft}
        Private ReadOnly _separadores As New TabControl With {.Dock = DockStyle.Fill}

        Public Sub New()
            LocalReport = New LocalReport(Me)
            Controls.Add(_separadores)
            Controls.Add(_titulo)
        End Sub

        Public ReadOnly Property LocalReport As LocalReport
        Public Property DocumentMapWidth As Integer
        Public Property ShowBackButton As Boolean = True
        Public Property ShowFindControls As Boolean = True
        Public Property ShowPageNavigationControls As Boolean = True
        Public Property ShowParameterPrompts As Boolean = True
        Public Property ShowProgress As Boolean = True
        Public Property ShowPromptAreaButton As Boolean = True
        Public Property ShowRefreshButton As Boolean = True
        Public Property ShowStopButton As Boolean = True

        Public Sub SetDisplayMode(modo As DisplayMode)
        End Sub

        ''' <summary>Nothing is laid out to print, so the dialog is not shown.</summary>
        Public Function PrintDialog() As DialogResult
            Return DialogResult.Cancel
        End Function

        Public Sub RefreshReport()
            _titulo.Text = LocalReport.ReportEmbeddedResource
            _separadores.TabPages.Clear()
            For Each fonte As ReportDataSource In LocalReport.DataSources
                Dim grelha As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False}
                grelha.DataSource = LINHAS_DE(fonte.Value)
                Dim pagina As New TabPage(fonte.Name)
                pagina.Controls.Add(grelha)
                _separadores.TabPages.Add(pagina)
            Next
        End Sub

        ' A grid binds to lists, tables and binding sources; any other sequence is copied to a list.
        Private Shared Function LINHAS_DE(valor As Object) As Object
            If valor Is Nothing OrElse TypeOf valor Is IList OrElse TypeOf valor Is System.ComponentModel.IListSource Then
                Return valor
            End If
            If TypeOf valor Is IEnumerable Then
                Return New ArrayList(CType(valor, IEnumerable).Cast(Of Object)().ToArray())
            End If
            Return New Object() {valor}
        End Function
    End Class

End Namespace
