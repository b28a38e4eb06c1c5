' Loads the products of the expense group whose code is in rodapeCodigoGrupo into a local RDLC
' report shown in ReportViewer1. Form load and the colour selector both rebuild the report through
' CARREGAR_RELATORIO; the two buttons close the form or open the print dialog.
Imports Microsoft.Reporting.WinForms

Public Class FrtDetalheLanmtoAgrupado

    Private Sub CARREGAR_RELATORIO()

        Dim nomeGrupo As String = rodapeCodigoGrupo.Text
        Dim GRUPO As New GrupoDeGastoRELATORIO
        Dim listaDeProdutos As New List(Of GrupoDeGastoRELATORIO)

        listaDeProdutos = GRUPO.LISTAR_PRODUTOS(nomeGrupo)

        'Objectos
        Dim nomeDoRelatorio As String = "GrupoDeGastoRELATORIO.rdlc"
        ' This name must match the dataset name defined inside the RDLC, or the report finds no
        ' data.
        Dim nomeDsRelatorio As String = "DsGrupoDeGasto01"
        Dim Conteudo As ReportDataSource

        'Suprimir qualquer informação que estiver a ser exibida relatorio
        ReportViewer1.LocalReport.DataSources.Clear()
        ReportViewer1.LocalReport.EnableExternalImages = True
        ' The resource name is the root namespace plus the file name, giving
        ' "PelvoBex.GrupoDeGastoRELATORIO.rdlc".
        ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex." & nomeDoRelatorio 'Project name.report name

        'Capturar informação
        Conteudo = New ReportDataSource(nomeDsRelatorio, listaDeProdutos)
        ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)
        ' Because the sources were cleared above, each reload leaves only this one source.
        ReportViewer1.LocalReport.DataSources.Add(Conteudo)
        Conteudo.Value = listaDeProdutos
        ReportViewer1.LocalReport.Refresh()
        ReportViewer1.RefreshReport()

    End Sub

    Private Sub FrtDetalheLanmtoAgrupado_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The footer holding the group code shows only while this test flag is True.
        rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        CARREGAR_RELATORIO()

    End Sub

    ''' <summary>
    ''' The checkbox state is not read here; the report is simply rebuilt.
    ''' </summary>
    Private Sub selectorColoridade_CheckedChanged(sender As Object, e As EventArgs) Handles selectorColoridade.CheckedChanged
        CARREGAR_RELATORIO()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.ReportViewer1.PrintDialog()
    End Sub
End Class
