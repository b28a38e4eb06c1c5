' Shows a budget report in the form's ReportViewer. CARREGAR_ORCAMENTO reads the budget code,
' model and stage from the footer fields and the colouring checkbox, fetches rows through
' OrcamentoRELATORIO and binds them to an embedded RDLC chosen by model. Form load, the reload
' button, the month combo and the checkbox all rerun that routine. When no rows come back, the
' viewer is hidden and a notice fills the form.
Imports Microsoft.Reporting.WinForms
Public Class FrmPreGastoRelatorio
    Private Sub CARREGAR_ORCAMENTO()
        Dim codigoOrcamento As String = rodapeCodigoOrcamento.Text
        Dim modeloOrcamento As String = rodapeModelo.Text
        Dim etapa As String = rodapeEtapa.Text
        Dim subRelatorio As Boolean = selectorColorir.Checked
        ' The model text picks both the report file and the dataset name: model "A" gives
        ' "RelatorioOgeA.rdlc" and "DsOgeA", and that dataset name must match the one the report
        ' expects.
        Dim caminhoRelatorio As String = "RelatorioOge" & modeloOrcamento & ".rdlc"
        Dim _RecursoData As String = "DsOge" & modeloOrcamento
        Dim entradas As New List(Of OrcamentoRELATORIO)
        entradas = OrcamentoRELATORIO.LISTAR_REGISTO_DE_ORCAMENTO(codigoOrcamento, etapa, subRelatorio)

        If entradas.Count > 0 Then
            ' Clearing first stops repeated reloads from stacking duplicate data sources on the
            ' same report.
            ReportViewer1.LocalReport.DataSources.Clear()
            ReportViewer1.LocalReport.EnableExternalImages = True
            ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex." & caminhoRelatorio
            '**caminho ao  RDLC é importante, MAIÚSCULAS,minusculas sao fundamentais no *************caminho
            Dim source As ReportDataSource = New ReportDataSource(_RecursoData, entradas)
            ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)
            ReportViewer1.LocalReport.DataSources.Add(source)
            source.Value = entradas
            ReportViewer1.RefreshReport()

            ReportViewer1.Visible = True
            legendaNaoHaRegisto.Visible = False
        Else
            MessageBox.Show("Não há registos de entrada/saída")
            ReportViewer1.Visible = False
            legendaNaoHaRegisto.Visible = True
            legendaNaoHaRegisto.Dock = DockStyle.Fill
        End If
    End Sub
    
    Private Sub FrmPreGastoRelatorio_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The footer holding the raw inputs is shown only when this flag is set.
        rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Dim mesNome As String = Torvalor.Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO_InicialMaiuscula(Now.Month)
        comboMes.Text = mesNome
        CARREGAR_ORCAMENTO()
    End Sub

    Private Sub botaoRecarregar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoRecarregar.Click
        CARREGAR_ORCAMENTO()
    End Sub

  
    Private Sub textoDataCompleta_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        CARREGAR_ORCAMENTO()
    End Sub

    Private Sub comboMes_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboMes.SelectedIndexChanged
        CARREGAR_ORCAMENTO()
    End Sub

    Private Sub selectorColorir_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles selectorColorir.CheckedChanged
        ' UCase makes the "VAZIO" check case-insensitive, so any casing of that placeholder skips
        ' the reload.
        If Not UCase(rodapeCodigoOrcamento.Text) = "VAZIO" Then CARREGAR_ORCAMENTO()
    End Sub
End Class
