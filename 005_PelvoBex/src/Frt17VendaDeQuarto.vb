''' <summary>
''' Shows a room-sales report for a date range in a ReportViewer, or a "no records" label when the
''' range returns nothing. Form load, the checkbox toggle and the reload button all call
''' CARREGAR_ORCAMENTO. It reads both date pickers, the footer model text and the checkbox anew on
''' each call, so the output follows the current control state. The footer text chooses both the
''' embedded .rdlc file and the data set name, so each report must declare the matching data set.
''' </summary>
Public Class Frt17VendaDeQuarto

#Region "Acções atributo"


    Private Sub CARREGAR_ORCAMENTO()

        Dim periodoInical As Date = Me.textoPeriodoInicial.Value
        Dim periodoFinal As Date = Me.textoPeriodoFinal.Value

        Dim modeloEscolhido As String = rodapeModelo.Text
        ' For example, if rodapeModelo.Text is "2", this yields "RelatorioListaVendaQuarto2.rdlc"
        ' and data set "DsVendaQuartoHospedeLista2".
        Dim modelorelatorio As String = "RelatorioListaVendaQuarto" & modeloEscolhido & ".rdlc"
        Dim nomeDadoSet As String = "DsVendaQuartoHospedeLista" & modeloEscolhido
        Dim todaAinformacaoAserListada As Boolean = selectorColorir.Checked

        Dim listaDadosReport As New List(Of VendaQuartoHospedeRELATORIO)
        listaDadosReport = VendaQuartoHospedeRELATORIO.LISTAR_OCUPACOES_OU_VENDAS(periodoInical, periodoFinal, todaAinformacaoAserListada)

        If listaDadosReport.Count > 0 Then

            ' Clearing first keeps repeated reloads from stacking data sources left by earlier
            ' calls.
            ReportViewer1.LocalReport.DataSources.Clear()

            ReportViewer1.LocalReport.EnableExternalImages = True
            ' The "PelvoBex." prefix must match the namespace the report is embedded under.
            ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex." & modelorelatorio
            Dim RS As New Microsoft.Reporting.WinForms.ReportDataSource(nomeDadoSet, listaDadosReport)
            ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)

            ReportViewer1.LocalReport.DataSources.Add(RS)

            RS.Value = listaDadosReport

            ReportViewer1.RefreshReport()
            ReportViewer1.Visible = True
            legendaNaoHaRegisto.Visible = False
        Else
            legendaNaoHaRegisto.Text = "Não há registos neste período!"
            ReportViewer1.Visible = False
            legendaNaoHaRegisto.Visible = True
            ' Filling the dock lets the label take the space left by the hidden viewer.
            legendaNaoHaRegisto.Dock = DockStyle.Fill
        End If
    End Sub
#End Region


#Region "Acções ecrã"

    Private Sub Frt17VendaDeQuarto_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The footer, which holds the model text, appears only when this flag is set.
        rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Dim mes As String = Torvalor.Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO_InicialMaiuscula(Now.Month)
        CARREGAR_ORCAMENTO()
    End Sub

    Private Sub textoDataCompleta_ValueChanged(sender As System.Object, e As System.EventArgs)
        CARREGAR_ORCAMENTO()
    End Sub

    Private Sub Panel2_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs) Handles Panel2.Paint

    End Sub

    Private Sub selectorColorir_CheckedChanged(sender As Object, e As EventArgs) Handles selectorColorir.CheckedChanged
        CARREGAR_ORCAMENTO()
    End Sub

    Private Sub botaoRecarregar_Click_1(sender As Object, e As EventArgs) Handles botaoRecarregar.Click
        CARREGAR_ORCAMENTO()
    End Sub

    Private Sub botaoRecarregar_Click(sender As Object, e As EventArgs)

    End Sub

#End Region

End Class
