' Shows a room price table in a ReportViewer. CARREGAR_ORCAMENTO reads the footer model text and
' the colour selector, fetches the room rows, and binds them to an embedded RDLC report chosen by
' that model text. It runs on form load and again on each colour toggle. An empty result hides the
' viewer and shows a filling "no records" label instead.
Imports Torvalor

Public Class Frt17TabelaDeprecos

    Private Sub CARREGAR_ORCAMENTO()
        '_____________________________________________________DEFINIÇÕES_________________________________
        Dim modelo As String = rodapeModelo.Text
        Dim coloridoSim As Boolean = selectorColorir.Checked

        '_________________________________________________________________________________


        Dim nomeRelatorioRdlc As String = "RelatorioQuartoTabelaDeprecos" & modelo & ".rdlc"
        Dim nomeDaDataSet As String = "DsQuartoTabelaPrecos" & modelo

        '_________________________________________________________________________________
        Dim listagemDeQuartoParaReconfiguracao As New List(Of QuartoTabelaPrecoRELATORIO)
        listagemDeQuartoParaReconfiguracao = QuartoTabelaPrecoRELATORIO.LISTAR_QUARTOS_PARA_TABELA_DE_PRECOS(coloridoSim)

        If listagemDeQuartoParaReconfiguracao.Count > 0 Then
            ' Clearing first keeps reloads from stacking a second data source.
            ReportViewer1.LocalReport.DataSources.Clear()

            ReportViewer1.LocalReport.EnableExternalImages = True

            ' Embedded resource names carry the "PelvoBex." prefix ahead of the file name.
            ReportViewer1.LocalReport.ReportEmbeddedResource = ("PelvoBex." & nomeRelatorioRdlc)
            Dim dataSource As New Microsoft.Reporting.WinForms.ReportDataSource(nomeDaDataSet, listagemDeQuartoParaReconfiguracao)


            ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)

            ReportViewer1.LocalReport.DataSources.Add(dataSource)
            dataSource.Value = listagemDeQuartoParaReconfiguracao
            ReportViewer1.RefreshReport()
            ReportViewer1.Visible = True
            legendaNaoHaRegisto.Visible = False
        Else
            MessageBox.Show("Não há registos para apresentar!")
            ReportViewer1.Visible = False
            legendaNaoHaRegisto.Visible = True
            legendaNaoHaRegisto.Dock = DockStyle.Fill
        End If

    End Sub

    Private Sub Frt17TabelaDeprecos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste

        Dim mesExtensoTexto As String = Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO_InicialMaiuscula(Now.Month)


        CARREGAR_ORCAMENTO()
    End Sub

    Private Sub textoDataCompleta_ValueChanged(sender As Object, e As EventArgs)
        CARREGAR_ORCAMENTO()

    End Sub

    ''' <summary>
    ''' Each toggle reloads with the new Checked value passed to the listing.
    ''' </summary>
    Private Sub selectorColorir_CheckedChanged(sender As Object, e As EventArgs) Handles selectorColorir.CheckedChanged
        CARREGAR_ORCAMENTO()
    End Sub
End Class
