' Shows an invoice in a ReportViewer, using an embedded RDLC template chosen by the model number
' held in hidden footer text boxes. On load the form sets what is visible in test mode and then
' calls CARREGAR_RELATORIO. That method fetches the invoice's product lines by invoice code and
' binds them as the report's data source. The footer boxes are read during Load, so the caller
' must fill them before showing the form; the new button passes the same values on to FrmFtPsA04.
Imports NAVEGANDO.NÓS_MOEDAS
Imports NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR
Imports Microsoft.Reporting.WinForms
Imports NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS

Public Class FrmFtPsA10

    Private Sub CARREGAR_RELATORIO()

        ' Assigning the text to an Integer converts it, so text that is not a number throws here,
        ' and "01" becomes 1.
        Dim modeloRelatorioFt As Integer = rodapeNumeroModelo.Text

        StatusStrip1.Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste

        ' Because this is built from the Integer, the suffix has no leading zeros: model "01"
        ' still gives "1" in the template and dataset names.
        Dim CodigoFaturaNew As String = modeloRelatorioFt
        Dim CodigoFactura As String = rodapeCodigoFactura.Text

        Dim rodapeEhProforma As Boolean = CBool(Me.rodapeEhProforma.Text)

        Dim NumeroCopia As String = "1"
        Dim EhParaImprimirCapacaoCilindrica As Boolean = True
        Dim EhParaImprimirComentarios As Boolean = True
        Dim espacoEntreAsLinhas As Integer = CBool(textoEspacamento.Text)

        Dim ListaProdutosDaFactura As New List(Of FactPsRELATORIO013)

        Dim cabecalhoPrimeirarcp = "DADOS DA VIATURA"
        Dim cabecalhoSegundocp = "AVARIA"
        Dim cabecalhoTerceirocp = "OUTROS DADOS"


        Dim SiglaMoeda As String = NÓS_MOEDAS.CodigoMoeda

        Dim EhEstampadoFactura As Boolean = True
        Dim EhParaImprimirComentariosDoCorpo = True
        ListaProdutosDaFactura = FactPsRELATORIO013.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(CodigoFactura, NumeroCopia, EhParaImprimirComentarios, EhParaImprimirCapacaoCilindrica, EhEstampadoFactura, CodigoFaturaNew, SiglaMoeda, EhParaImprimirComentariosDoCorpo)


        ' The model number picks both the embedded template and its dataset name. For model 1
        ' these are "PelvoBex.FacturaPeqA10PsGeralFR01.rdlc" and "DsFacturaPeqPsGeralFR01", so both
        ' must exist for each model.
        Dim nomeDoTemplateDoRelatorio As String = "PelvoBex.FacturaPeqA10PsGeralFR0" & CodigoFaturaNew & ".rdlc"
        ' Clearing first keeps a single data source if the report is loaded again.
        ReportViewer1.LocalReport.DataSources.Clear()
        ReportViewer1.LocalReport.EnableExternalImages = True
        ReportViewer1.LocalReport.ReportEmbeddedResource = nomeDoTemplateDoRelatorio

        ' This name has to match the dataset name declared inside the chosen template, or the
        ' report cannot find its data.
        Dim rd As New ReportDataSource("DsFacturaPeqPsGeralFR0" & CodigoFaturaNew, ListaProdutosDaFactura)

        ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)
        ReportViewer1.LocalReport.DataSources.Add(rd)
        rd.Value = ListaProdutosDaFactura
        Me.ReportViewer1.RefreshReport()

    End Sub
    Private Sub FrmFtPsA10_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The status strip is visible only while the program-wide test flag is set.
        StatusStrip1.Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste

        Dim modeloRelatorioFt As String = rodapeNumeroModelo.Text

        Dim CodigoFactura As String = rodapeCodigoFactura.Text

        Dim EhParaImprimirComentarios As Boolean = True

        Dim EhEstampadoFaturacaoEletronicaSocorrendoTerceirosSoftwares As Boolean = True


        Dim quero_Fechar_Este_Formulario_Agora As Boolean = False


        ' Any footer value other than exactly "Teste" counts as real use and shows
        ' ContentorEsquerda; in test it stays hidden.
        If rodapeTipoTesteOuReal2.Text <> "Teste" Then

            Dim Ultimo_Caraceter_Do_Nome_Do_Modelo As Integer = Microsoft.VisualBasic.Right(NÓS_GOSTAMOS.DE_FACTURAS.MODELO_DE_FR_SERVICO, 1)
            quero_Fechar_Este_Formulario_Agora = True
        End If

        ContentorEsquerda.Visible = quero_Fechar_Este_Formulario_Agora
        CARREGAR_RELATORIO()

    End Sub


    Private Sub textoEspacamento_ValueChanged(sender As Object, e As EventArgs) Handles textoEspacamento.ValueChanged

    End Sub

    Private Sub botaoNovo_Click(sender As Object, e As EventArgs) Handles botaoNovo.Click

        Dim frmA4Novo As New FrmFtPsA04
        frmA4Novo.rodapeCodigoFactura.Text = rodapeCodigoFactura.Text
        frmA4Novo.rodapeCodigoCliente.Text = rodapeCodigoCliente.Text
        frmA4Novo.rodapeEhProforma.Text = rodapeEhProforma.Text
        frmA4Novo.rodapeNumeroModelo.Text = rodapeNumeroModelo.Text
        frmA4Novo.rodapeVia.Text = rodapeVia.Text

        Me.Hide()

        ' ShowDialog blocks until the A04 form closes, so this form stays hidden until then and is
        ' closed only afterwards. Dispose is needed because closing a form shown as a dialog does
        ' not dispose it.
        frmA4Novo.ShowDialog()
        frmA4Novo.Dispose()
        Me.Close()

    End Sub

End Class
