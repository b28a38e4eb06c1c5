''' <summary>
''' Shows a room list report in a ReportViewer and rebuilds it once on load and again whenever the
''' month combo or the colouring checkbox changes. Each rebuild builds both the embedded RDLC name
''' and the data source name from the footer model text. It then fetches rows from
''' QuartosRELATORIO.LISTAR_QUARTOS and either binds them to the viewer or hides the viewer behind a
''' no-records label.
''' </summary>
Public Class Frt17RelatoriQuartos

    Private Sub CARREGAR_ORCAMENTO()

        Dim modeloFatura As String
        modeloFatura = rodapeModelo.Text

        Dim deveColorir As Boolean
        deveColorir = selectorColorir.Checked

        Dim stringCarregamento As String
        ' With model text "A" this gives RelatorioQuartosListaA.rdlc and DsQuartosListaA, so the
        ' report's dataset name must carry the same suffix.
        stringCarregamento = "RelatorioQuartosLista" + modeloFatura + ".rdlc"

        Dim stringNomeDsLoad As String
        stringNomeDsLoad = "DsQuartosLista" + modeloFatura

        Dim ListaRegistoEntradaMesExacto As New List(Of QuartosRELATORIO)
        ListaRegistoEntradaMesExacto = QuartosRELATORIO.LISTAR_QUARTOS(deveColorir)

        If ListaRegistoEntradaMesExacto.Count > 0 Then

            ' Clearing first stops repeated rebuilds from stacking several data sources under the
            ' same name.
            ReportViewer1.LocalReport.DataSources.Clear()
            ReportViewer1.LocalReport.EnableExternalImages = True

            ' Embedded resource names carry the "PelvoBex." prefix before the file name, so the
            ' lookup needs it.
            ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex." + stringCarregamento

            Dim datasourceGastosDoDia As New Microsoft.Reporting.WinForms.ReportDataSource(stringNomeDsLoad, ListaRegistoEntradaMesExacto)

            ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)

            ReportViewer1.LocalReport.DataSources.Add(datasourceGastosDoDia)
            datasourceGastosDoDia.Value = ListaRegistoEntradaMesExacto

            ReportViewer1.RefreshReport()

            ReportViewer1.Visible = True
            legendaNaoHaRegisto.Visible = False
        Else
            MessageBox.Show("Não há registos para apresentar!")
            ReportViewer1.Visible = False
            legendaNaoHaRegisto.Visible = True
            ' Docking lets the label take the space the hidden viewer leaves.
            legendaNaoHaRegisto.Dock = DockStyle.Fill

        End If

    End Sub

    Private Sub Frt17RelatoriQuartos_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste

        Dim mesExacto As String
        mesExacto = Torvalor.Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO_InicialMaiuscula(Now.Month)

        ' If this text matches a list item, setting it may also raise SelectedIndexChanged and
        ' rebuild the report before the explicit call below.
        comboMes.Text = mesExacto

        CARREGAR_ORCAMENTO()

    End Sub

    Private Sub textoDataCompleta_ValueChanged(sender As System.Object, e As System.EventArgs)
        CARREGAR_ORCAMENTO()
    End Sub

    Private Sub comboMes_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles comboMes.SelectedIndexChanged
        CARREGAR_ORCAMENTO()
    End Sub

    Private Sub Panel2_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs) Handles Panel2.Paint

    End Sub

    Private Sub selectorColorir_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles selectorColorir.CheckedChanged
        CARREGAR_ORCAMENTO()
    End Sub
End Class
