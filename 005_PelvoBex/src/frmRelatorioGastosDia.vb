''' <summary>
''' Shows a daily report of cash movements in a ReportViewer for the cash register opened on the
''' chosen date. On load and on each date change, the form first finds that date's register code and
''' writes it into the footer label, then builds the report; the reload button only rebuilds it. The
''' report step reads its inputs back from form controls, so the register code must be set before it
''' runs. When the query returns no movements, the viewer is hidden and a "no records" label fills
''' the form.
''' </summary>
Public Class frmRelatorioGastosDia

    ''' <summary>
    ''' Builds the report from the current control values. The separate bank/cash checkbox picks the
    ''' RDLC file and its dataset name as a pair: checked gives the M1 pair, unchecked the M2 pair.
    ''' The dataset name must match the one declared inside that report file, or the data will not
    ''' bind.
    ''' </summary>
    Private Sub CARREGAR_FACUTA_MESMO()
        Dim DeveSepararBancoDoCaixa As Boolean = selectorSepararBancoeCaixa.Checked
        Dim CODIGO_DO_CAIXA As String = rodapeCodigoCaixa1.Text
        Dim EstaEmModeloUm As String = rodapeModelo.Text
        Dim NumeroUmDeCaixaDeclarada = selectorBanco.Checked
        Dim MOSTRAR_MOEDA As Boolean = selectorMostrarMoeda.Checked
        Dim RDLC_Y As String
        Dim DataSet_X As String
        If DeveSepararBancoDoCaixa Then
            RDLC_Y = "relatorioEntradaSaidaDiariaM1.rdlc"
            DataSet_X = "DataSetRlatEntradaSaidaDiarioM1"
        Else
            RDLC_Y = "relatorioEntradaSaidaDiariaM2.rdlc"
            DataSet_X = "DataSetRlatEntradaSaidaDiarioM2"
        End If
        Dim MOVIMENTOS As List(Of EntradasMaisSaidasRELATORIO) = New List(Of EntradasMaisSaidasRELATORIO)
        MOVIMENTOS = EntradasMaisSaidasRELATORIO.LISTAR_VENDAS_DESTE_USUARIO_DURANTE_UM_DIA(CODIGO_DO_CAIXA, NumeroUmDeCaixaDeclarada, MOSTRAR_MOEDA)
        If MOVIMENTOS.Count > 0 Then
            ' Clearing first keeps repeated reloads from stacking several data sources on the
            ' report.
            ReportViewer1.LocalReport.DataSources.Clear()
            ReportViewer1.LocalReport.EnableExternalImages = True
            ' The embedded resource name is the root namespace plus the file name, for example
            ' "PelvoBex.relatorioEntradaSaidaDiariaM1.rdlc".
            ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex." & RDLC_Y
            Dim reportDataSource1 As New Microsoft.Reporting.WinForms.ReportDataSource(DataSet_X, MOVIMENTOS)
            ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
            ReportViewer1.LocalReport.DataSources.Add(reportDataSource1)
            reportDataSource1.Value = MOVIMENTOS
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
    ''' <summary>
    ''' The bank checkbox is ticked and editable only when treasury controls the bank. The separate
    ''' bank/cash checkbox is shown only in that case.
    ''' </summary>
    Private Sub INICIALIZAR_E_PREPARAR_AS_DATAS()
        Dim TesourariaTrabaOuNaoComBanco As Boolean = NAVEGANDO.NÓS_GOSTAMOS.DE_TESOURARIA.B1_TesourariaControlaBanco
        selectorBanco.Checked = TesourariaTrabaOuNaoComBanco
        selectorBanco.Enabled = TesourariaTrabaOuNaoComBanco
        selectorSepararBancoeCaixa.Visible = TesourariaTrabaOuNaoComBanco
        selectorBanco.Checked = NAVEGANDO.NÓS_GOSTAMOS.DE_TESOURARIA.B1_TesourariaControlaBanco
        ' Taking only the date drops the time of day, so the register lookup matches on the day
        ' alone.
        Dim DataSelecionada As Date = textoDataCompleta.Value.Date

        Dim TituloDoRelatorio As String = "FOLHA DE CAIXA DO DIA " & DataSelecionada & " - Funcionário(" & EU2.NOME_COMPLETO & ")"
        Me.Text = TituloDoRelatorio
        Dim OBJECTO_CAIXA As Lanrobex.Caixa = New Lanrobex.Caixa(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        ' If no register exists for the date, "Vazio" stays in the footer and becomes the code
        ' that the report step queries with.
        Dim Codigo_desse_caixa_Como_Texto As String = "Vazio"
        If OBJECTO_CAIXA.EXISTE_CAIXA_DESTA_DATA(DataSelecionada) = True Then
            Dim CAIXA2 As Lanrobex.Caixa = OBJECTO_CAIXA.BUSCAR_CAIXA_POR_DATA(DataSelecionada)
            Codigo_desse_caixa_Como_Texto = CAIXA2.Codigo_Caixa
        End If
        rodapeCodigoCaixa1.Text = Codigo_desse_caixa_Como_Texto
    End Sub
    ''' <summary>
    ''' The footer is visible only in test mode, but its text is always filled because the report
    ''' reads the code from it.
    ''' </summary>
    Private Sub frmRelatorioGastosDia_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        INICIALIZAR_E_PREPARAR_AS_DATAS()
        CARREGAR_FACUTA_MESMO()
    End Sub

    Private Sub botaoRecarregar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles botaoRecarregar.Click
        CARREGAR_FACUTA_MESMO()
    End Sub

    Private Sub textoDataCompleta_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textoDataCompleta.ValueChanged
        INICIALIZAR_E_PREPARAR_AS_DATAS()
        CARREGAR_FACUTA_MESMO()
    End Sub
End Class
