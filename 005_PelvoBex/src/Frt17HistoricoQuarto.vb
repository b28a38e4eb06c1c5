' Displays a room's occupancy history for a chosen date range in a ReportViewer, or a message when
' there is none. Form load, the colour checkbox and the reload button all call CARREGAR_ORCAMENTO.
' That method reads the dates, room model, room code and colour flag from the form's controls on
' each call. The model text selects both the embedded report file and the dataset name it binds
' to.
Imports Microsoft.Reporting.WinForms

Public Class Frt17HistoricoQuarto

    Private Sub CARREGAR_ORCAMENTO()

        Dim periodoINicial As Date = Me.textoPeriodoInicial.Value
        Dim periodoFim As Date = textoPeriodoFinal.Value

        Dim modeloQuarto As String = Me.rodapeModelo.Text
        Dim codigoQuarto As String = rodapeCodigoQuarto.Text
        Dim colorir As Boolean = Me.selectorColorir.Checked

        Dim ficheiroParaCarregar, DatasSet As String
        ' For model "A", this gives "RelatoriHistoricoQuartoA.rdlc" and dataset
        ' "DsHistoricoQuartoA", so each report file needs a dataset of the matching name.
        ficheiroParaCarregar = "RelatoriHistoricoQuarto" & modeloQuarto & ".rdlc"
        DatasSet = "DsHistoricoQuarto" & modeloQuarto

        Dim ConsultarUnico As New List(Of HistoricoQuartosRELATORIO)
        ConsultarUnico = HistoricoQuartosRELATORIO.LISTAR_REGISTO_DE_OCUPACAO_DO_QUARTO(codigoQuarto, periodoINicial, periodoFim, colorir)

        ' An empty result hides the viewer and shows the message, rather than rendering an empty
        ' report.
        If ConsultarUnico.Count > 0 Then

            ' Clearing first keeps repeated reloads from stacking data sources on the same report.
            Me.ReportViewer1.LocalReport.DataSources.Clear()
            Me.ReportViewer1.LocalReport.EnableExternalImages = True
            ' The embedded resource name is the root namespace followed by the file name.
            Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex." & ficheiroParaCarregar

            Dim rptDS As New ReportDataSource(DatasSet, ConsultarUnico)
            Me.ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)
            Me.ReportViewer1.LocalReport.DataSources.Add(rptDS)

            rptDS.Value = ConsultarUnico
            Me.ReportViewer1.RefreshReport()
            Me.ReportViewer1.Visible = True
            Me.legendaNaoHaRegisto.Visible = False
        Else
            Me.legendaNaoHaRegisto.Text = "Não há histórico pata presentar, no periodo seleccionado!"
            Me.ReportViewer1.Visible = False
            Me.legendaNaoHaRegisto.Visible = True
            ' Fill docking lets the message take the space the hidden viewer leaves.
            legendaNaoHaRegisto.Dock = DockStyle.Fill
        End If

    End Sub
    Private Sub Frt17HistoricoQuarto_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load

        ' The report still reads the footer's model and room code fields when the footer is
        ' hidden.
        rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste

        Dim stringDoMes As String = Torvalor.Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO_InicialMaiuscula(Now.Month)

        CARREGAR_ORCAMENTO()
    End Sub

    Private Sub textoDataCompleta_ValueChanged(sender As Object, e As System.EventArgs)
        CARREGAR_ORCAMENTO()
    End Sub

    Private Sub Panel2_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs) Handles Panel2.Paint

    End Sub

    Private Sub selectorColorir_CheckedChanged(sender As Object, e As System.EventArgs) Handles selectorColorir.CheckedChanged
        Me.CARREGAR_ORCAMENTO()
    End Sub

    Private Sub botaoRecarregar_Click(sender As System.Object, e As System.EventArgs) Handles botaoRecarregar.Click
        CARREGAR_ORCAMENTO()
    End Sub
End Class
