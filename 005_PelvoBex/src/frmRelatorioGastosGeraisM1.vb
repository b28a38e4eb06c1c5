Imports Microsoft.Reporting.WinForms

Public Class frmRelatorioGastosGeraisM1

    Private Sub CARREGAR_FACUTA_MESMO()
        Dim ESTEmos_tratarmosDOtipo As String = "Todos"

        If selectorReceitas.Checked = True Then
            ESTEmos_tratarmosDOtipo = "Receita"
        Else
            If selectorDespesas.Checked = True Then
                ESTEmos_tratarmosDOtipo = "Despesa"
            Else
                ESTEmos_tratarmosDOtipo = "Todos"
            End If
        End If

        ' .Date drops the time of day, so a picker showing 14:30 on a day gives midnight of that
        ' day for both bounds.
        Dim DATA_inicial As Date = textoDataCompleta.Value.Date
        Dim DATA_final As Date = textoDataCompleta2.Value.Date

        Dim MODELO_R As String = rodapeModelo.Text

        Dim FICHEIRO_RDLC As String = "relatorioEntradaSaidaDiariaMU1.rdlc"
        ' This name must equal the dataset name declared inside the RDLC, or the report cannot
        ' find its rows.
        Dim DataSet As String = "DataSetRlatEntradaSaidaDiarioMU1"

        Dim FORMATO_MUNDO_COLORIDO As Boolean = Me.selectorMundoColorido.Checked

        Dim lista_documentos As New List(Of EntradasMaisSaidasUniversalRELATORIO)
        lista_documentos = EntradasMaisSaidasUniversalRELATORIO.LISTAR(DATA_inicial, DATA_final, ESTEmos_tratarmosDOtipo, FORMATO_MUNDO_COLORIDO)
        ' An empty result skips binding entirely, so the viewer is hidden rather than showing an
        ' empty report.
        If lista_documentos.Count > 0 Then
            ' Clearing first keeps repeated reloads from piling up several sources under the same
            ' dataset name.
            Me.ReportViewer1.LocalReport.DataSources.Clear()
            ' Lets the report load images referenced from outside the embedded definition.
            Me.ReportViewer1.LocalReport.EnableExternalImages = True
            ' The report loads from an embedded resource named "PelvoBex." plus the file name, so
            ' renaming the .rdlc or the namespace breaks the lookup.
            Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex." & FICHEIRO_RDLC
            Dim USAR_CoNjUnTo_DE_dados As New Microsoft.Reporting.WinForms.ReportDataSource(DataSet, lista_documentos)
            Me.ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)
            Me.ReportViewer1.LocalReport.DataSources.Add(USAR_CoNjUnTo_DE_dados)
            USAR_CoNjUnTo_DE_dados.Value = lista_documentos
            ' Renders again with the newly bound list; without this the viewer keeps showing the
            ' previous output.
            Me.ReportViewer1.RefreshReport()
            ReportViewer1.Visible = True
            legendaNaoHaRegisto.Visible = False
        Else
            ReportViewer1.Visible = False
            legendaNaoHaRegisto.Visible = True
            ' The label fills the form in place of the hidden viewer.
            legendaNaoHaRegisto.Dock = DockStyle.Fill

        End If

    End Sub
    Private Sub INICIALIZAR_E_PREPARAR_AS_DATAS()
        Dim DATA_FECHO As Date

        Dim TESOURARIA_CONTROLA_BANCO As Boolean = NAVEGANDO.NÓS_GOSTAMOS.DE_TESOURARIA.B1_TesourariaControlaBanco
        DATA_FECHO = Me.textoDataCompleta.Value.Date
    End Sub

    Private Sub frmRelatorioGastosGeraisM1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' The footer is shown only while SIGE_Estamos_em_teste is true.
        Me.rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste

        INICIALIZAR_E_PREPARAR_AS_DATAS()
        ' The first load runs on Load with whatever values the pickers and selectors hold at that
        ' point.
        CARREGAR_FACUTA_MESMO()
    End Sub

    Private Sub botaoRecarregar_Click(sender As System.Object, e As System.EventArgs) Handles botaoRecarregar.Click
        CARREGAR_FACUTA_MESMO()
    End Sub

    ''' <summary>
    ''' A switch raises CheckedChanged on both the cleared and the newly chosen button, so each
    ''' change reloads twice. An error hides the viewer and is shown once, by the handler of the
    ''' button that became checked; the button and menu reloads let it through.
    ''' </summary>
    Private Sub selectorTodos_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles selectorTodos.CheckedChanged
        Try
            CARREGAR_FACUTA_MESMO()
        Catch ex As Exception
            ReportViewer1.Visible = False
            If Me.IsHandleCreated AndAlso CType(sender, RadioButton).Checked Then MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub selectorReceitas_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles selectorReceitas.CheckedChanged
        Try
            CARREGAR_FACUTA_MESMO()
        Catch ex As Exception
            ReportViewer1.Visible = False
            If Me.IsHandleCreated AndAlso CType(sender, RadioButton).Checked Then MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub selectorDespesas_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles selectorDespesas.CheckedChanged
        Try
            CARREGAR_FACUTA_MESMO()
        Catch ex As Exception
            ReportViewer1.Visible = False
            If Me.IsHandleCreated AndAlso CType(sender, RadioButton).Checked Then MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' The colour flag is passed to LISTAR, so toggling it reloads; any exception here is
    ''' discarded, with no message and the viewer's visibility left unchanged.
    ''' </summary>
    Private Sub selectorMundoColorido_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles selectorMundoColorido.CheckedChanged
        Try
            CARREGAR_FACUTA_MESMO()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub RecarregarDadosToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles RecarregarDadosToolStripMenuItem.Click
        CARREGAR_FACUTA_MESMO()
    End Sub
End Class
