' Shows one sales invoice as a local RDLC report in a borderless form. The hidden footer text
' boxes are the shared input: on load the layout model is chosen from preferences by document
' type, and the report and dataset names are then built from the footer's size and model. The
' invoice lines are then fetched and bound to the viewer. The reload menu repeats that build, and
' printing opens the print dialog before closing the form.
Imports Microsoft.Reporting.WinForms

Public Class FrmFacturaVendaShortNoShow23
    Private Sub CARREGAR_FACUTA_MESMO()

        Dim actividadeRodape As String = rodapeActividade.Text
        Dim sqlQuerry As String = ""
        Dim tituloFormulario As String = ""
        Dim cabecalhoFormulario As String = ""
        ' Activity matching ignores case; any other value still loads the report, with an empty
        ' title and header.
        If UCase(actividadeRodape) = "VD" Or UCase(actividadeRodape) = "VENDA" Or UCase(actividadeRodape) = "VENDAS" Then
            tituloFormulario = "ANGO GESTÃO/Visualizando Factura Recibo[Venda de Produtos]"
            cabecalhoFormulario = "Visualizando a Factura (VD)"
        ElseIf UCase(actividadeRodape) = "PS" Or UCase(actividadeRodape) = "SERVICO" Or UCase(actividadeRodape) = "SERVICOS" Or UCase(actividadeRodape) = "SERVIÇOS" Then
            tituloFormulario = "ANGO GESTÃO/Visualizando Factura Recibo[Prestação de Serviços]"
            cabecalhoFormulario = "Visualizando a Factura (PS)"
        Else
            MessageBox.Show("A actividade definida é inválida!")
        End If
        Me.Text = tituloFormulario
        Label1.Text = cabecalhoFormulario

        Dim codigoMoeda As String = NAVEGANDO.NÓS_MOEDAS.CodigoMoeda

        Dim modeloFacturinha As String = rodapeModelo.Text
        Dim tamanhoFacturinha As String = rodapeTamanho.Text
        ' With size "80" and model "A", the report is "Facturinhas80A" and the dataset
        ' "DsFacturinhas80A". The dataset name must match the one declared inside that RDLC.
        Dim nomeDoRelatorio As String = "Facturinhas" & tamanhoFacturinha & modeloFacturinha
        Dim nomeDoConjunto As String = "DsFacturinhas" & tamanhoFacturinha & modeloFacturinha
        ' CInt throws if the footer text is empty or not numeric.
        Dim numeroDeVias As Integer = CInt(rodapeDuplicidade.Text)
        Dim codigoFactura As String = rodapeCodigoFactura.Text
        Dim via As String = rodapeVia.Text

        Dim MostrarSaldoSerSaviguado As Boolean = False
        Dim listarTodosDependencias As Boolean = True
        Dim ComValoresUnitarios As Boolean = True

        Dim objecto As New List(Of FacturinhasRELATORIO)
        objecto = FacturinhasRELATORIO.LISTAR_TODOS_SERVICOS_DE_UMA_VENDA(actividadeRodape, codigoFactura, via, 1, listarTodosDependencias, MostrarSaldoSerSaviguado, ComValoresUnitarios, modeloFacturinha, codigoMoeda, False)

        ' Clearing first keeps a reload from adding a second source under the same dataset name.
        ReportViewer1.LocalReport.DataSources.Clear()
        ReportViewer1.LocalReport.EnableExternalImages = True
        ' Embedded resource names carry the root namespace prefix "PelvoBex.".
        ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex." & nomeDoRelatorio & ".rdlc"
        Dim FONTE_DE_DADOS As New Microsoft.Reporting.WinForms.ReportDataSource(nomeDoConjunto, objecto)
        Me.ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
        ReportViewer1.LocalReport.DataSources.Add(FONTE_DE_DADOS)
        FONTE_DE_DADOS.Value = objecto
        Me.ReportViewer1.RefreshReport()

    End Sub
    Private Sub CARREGAR_PREFERENCIAS()

        Dim pref_modelos As String
        ' Only FT and FR map to a model. Any other type stores "Nenhum", so the report name
        ' becomes "Facturinhas" plus the size plus "Nenhum".
        If UCase(rodapeCodigoTipoDocumento.Text) = "FT" Then
            pref_modelos = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MODELO_DE_FT_MERCADORIA
        ElseIf UCase(rodapeCodigoTipoDocumento.Text) = "FR" Then
            pref_modelos = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MODELO_DE_FR_MERCADORIA
        Else
            pref_modelos = "Nenhum"
        End If
        rodapeModelo.Text = pref_modelos


    End Sub

    Private Sub FrmFacturaVendaShortNoShow23_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        ' The footer is visible only in test mode.
        rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        rodapeNumeroDeCopias.Text = CStr(NAVEGANDO.NÓS_GOSTAMOS.DE_AGT.FACTURA_Numero_De_Copias)
        ' This must run before the invoice is built, because that step reads the model from
        ' rodapeModelo.
        CARREGAR_PREFERENCIAS()
        CARREGAR_FACUTA_MESMO()
    End Sub

    Private Sub RECARREGARToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RECARREGARToolStripMenuItem.Click
        CARREGAR_FACUTA_MESMO()
    End Sub

    Private Sub botaoRecarregar1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoRecarregar1.Click
        ' Despite the button's name, this closes the form.
        Me.Close()
    End Sub

    Private Sub botaoImprimir1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoImprimir1.Click
        ' The form closes after the dialog returns, whether or not anything was printed.
        ReportViewer1.PrintDialog()
        Me.Close()
    End Sub
End Class
