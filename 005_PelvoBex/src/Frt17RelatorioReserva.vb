' Builds a room-reservation report in a ReportViewer from the footer's code, model and stage
' fields and the colouring checkbox. Form load, the month combo and the colouring checkbox all
' call the same loader, which rebuilds the report from scratch. The model text picks both the
' embedded RDLC file and the data set name. An empty result hides the viewer and shows a label
' instead.
Imports System.Data.SqlClient
Imports Torvalor.Soldevan
Imports PelvoBex.NAVEGANDO.NÓS_GOSTAMOS
Imports System.Math
Imports System.Drawing.Image
Imports System.Drawing.Text
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports Microsoft.Reporting.WinForms

Public Class Frt17RelatorioReserva 

    Private Sub CARREGAR_ORCAMENTO()
        'CONTEÚDO DO RODAPÉ
        Dim CODIGO As String = rodapeCodigoOrcamento.Text
        Dim MODELO As String = rodapeModelo.Text
        Dim ETAPA As String = rodapeEtapa.Text

        Dim COLORIR_ As Boolean = selectorColorir.Checked
        ' A model of "2" gives the resource "PelvoBex.RelatorioQuartosReserva2.rdlc" and the data
        ' set "DsQuartoReserva2", so both must exist under exactly those names.
        Dim RDLC As String = "RelatorioQuartosReserva" & MODELO & ".rdlc"
        Dim DataSet As String = "DsQuartoReserva" & MODELO

        Dim COLECÇÔES As New List(Of QuartosReservaRELATORIO)
        COLECÇÔES = QuartosReservaRELATORIO.LISTAR_REGISTO_DE_RESERVAS(CODIGO, ETAPA, COLORIR_)
        If COLECÇÔES.Count > 0 Then
            '1. LIMPAR
            ReportViewer1.LocalReport.DataSources.Clear()
            ReportViewer1.LocalReport.EnableExternalImages = True
            ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex." & RDLC

            Dim dataSource As New ReportDataSource(DataSet, COLECÇÔES)
            ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)
            ReportViewer1.LocalReport.DataSources.Add(dataSource)
            dataSource.Value = COLECÇÔES
            ReportViewer1.RefreshReport()
            ReportViewer1.Visible = True
            legendaNaoHaRegisto.Visible = False
        Else
            ' This message appears on every empty reload, including at form load and on each
            ' checkbox toggle.
            MessageBox.Show("Não há registos de entrada/saída")
            ReportViewer1.Visible = False
            legendaNaoHaRegisto.Visible = True
            legendaNaoHaRegisto.Dock = DockStyle.Fill
        End If

    End Sub

    Private Sub Frt17RelatorioReserva_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The footer inputs are only visible in test mode, but the loader reads them either way.
        rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Dim MÊS As String = BUSCAR_NOME_APARTIR_DO_NUMERO_InicialMaiuscula(Now.Month)
        comboMes.Text = MÊS


        CARREGAR_ORCAMENTO()
    End Sub

   
    Private Sub textoDataCompleta_ValueChanged(sender As System.Object, e As System.EventArgs)

        CARREGAR_ORCAMENTO()

    End Sub

    Private Sub comboMes_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboMes.SelectedIndexChanged
        CARREGAR_ORCAMENTO()
    End Sub

    Private Sub Panel2_Paint(sender As Object, e As PaintEventArgs) Handles Panel2.Paint

    End Sub

    Private Sub selectorColorir_CheckedChanged(sender As Object, e As EventArgs) Handles selectorColorir.CheckedChanged
        CARREGAR_ORCAMENTO()
    End Sub
End Class
