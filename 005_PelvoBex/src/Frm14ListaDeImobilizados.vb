' Renders a list of fixed-asset rows in ReportViewer1 using one of three embedded RDLC layouts.
' The rows come from ImobilizadoRELATORIOLISTA01.LISTAR_IMOBILIZADOS_RESUMIDO, and all three
' layouts are fed the same rows. On load the form shows layout 1, and three selectors switch the
' layout through CARREGAR_RELATORIO. Each LISTA_MODELO method clears the data sources, sets the
' layout, binds the rows and refreshes the viewer.
Imports Microsoft.Reporting.WinForms
Public Class Frm14ListaDeImobilizados
    Public Sub LISTA_MODELO_01()

        Dim ListaAParsear As New List(Of ImobilizadoRELATORIOLISTA01)
        ListaAParsear = ImobilizadoRELATORIOLISTA01.LISTAR_IMOBILIZADOS_RESUMIDO
        ' Clearing first matters because the viewer keeps its data sources between calls, so a
        ' source bound for a different layout would otherwise remain.
        Me.ReportViewer1.LocalReport.DataSources.Clear()
        Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex.RelatorioListaImobilizados.rdlc"
        ' The data-set name must match the one declared inside the chosen RDLC; the report cannot
        ' find its data under any other name.
        Dim source As New ReportDataSource("DataSetImobilizadoLISTA", ListaAParsear)
        Me.ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)

        Me.ReportViewer1.LocalReport.DataSources.Add(source)
        source.Value = ListaAParsear
        Me.ReportViewer1.RefreshReport()

    End Sub
    Public Sub LISTA_MODELO_02()

        Dim ListaAParsear As New List(Of ImobilizadoRELATORIOLISTA01)
        ListaAParsear = ImobilizadoRELATORIOLISTA01.LISTAR_IMOBILIZADOS_RESUMIDO
        Me.ReportViewer1.LocalReport.DataSources.Clear()
        ' The layout and its data-set name change together, so each must be edited with the other.
        Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex.RelatorioListaImobilizados02.rdlc"
        Dim source As New ReportDataSource("DataSetImobRelat02", ListaAParsear)
        Me.ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)

        Me.ReportViewer1.LocalReport.DataSources.Add(source)
        source.Value = ListaAParsear
        Me.ReportViewer1.RefreshReport()

    End Sub
    Public Sub LISTA_MODELO_03()

        Dim ListaAParsear As New List(Of ImobilizadoRELATORIOLISTA01)
        ListaAParsear = ImobilizadoRELATORIOLISTA01.LISTAR_IMOBILIZADOS_RESUMIDO
        Me.ReportViewer1.LocalReport.DataSources.Clear()
        Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex.RelatorioListaImobilizados03.rdlc"
        Dim source As New ReportDataSource("DataSetImobilizadoLISTA03", ListaAParsear)
        Me.ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)

        Me.ReportViewer1.LocalReport.DataSources.Add(source)
        source.Value = ListaAParsear
        Me.ReportViewer1.RefreshReport()

    End Sub
    ''' <summary>
    ''' Only 1 and 2 are tested explicitly; any other value, such as 0 or 7, shows layout 3.
    ''' </summary>
    Private Sub CARREGAR_RELATORIO(ByVal Modelo50 As Integer)
        If Modelo50 = 1 Then
            LISTA_MODELO_01()
        ElseIf Modelo50 = 2 Then
            LISTA_MODELO_02()
        Else
            LISTA_MODELO_03()
        End If
    End Sub


    ''' <summary>
    ''' Shows layout 1 at startup without reading which selector is checked.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CARREGAR_RELATORIO(Modelo50:=1)
    End Sub

    ''' <summary>
    ''' CheckedChanged fires on unchecking as well as checking, so clearing this selector also
    ''' reloads layout 1, and a switch can load the report twice.
    ''' </summary>
    Private Sub selectorModeloA_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles selectorModeloA.CheckedChanged
        CARREGAR_RELATORIO(Modelo50:=1)
    End Sub

    Private Sub selectorModeloB_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles selectorModeloB.CheckedChanged
        CARREGAR_RELATORIO(Modelo50:=2)
    End Sub

    Private Sub selectorModeloC_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles selectorModeloC.CheckedChanged
        CARREGAR_RELATORIO(Modelo50:=3)
    End Sub
End Class
