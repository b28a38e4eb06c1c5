' Shows an invoice in a ReportViewer, picking the embedded RDLC layout and its dataset by the
' model number held in the footer text box. The caller must fill the footer fields (invoice code,
' model, copy, proforma flag, test-or-real text) before the form loads. The Load handler settles
' which panels are visible and then calls CARREGAR_RELATORIO, which fetches the invoice lines
' through FactPsRELATORIO013 and binds them. The new-button hands the same footer values to
' FrmFtPsA04 and closes this form once that dialog ends.
Imports Microsoft.Reporting.WinForms

Public Class FrmFtPsA09

    Private Sub CARREGAR_RELATORIO()

        Dim Relatorio As Integer
        ' The text is converted implicitly to Integer, so a non-numeric model number throws here
        ' before any report is touched.
        Relatorio = rodapeNumeroModelo.Text

        ' The status strip is shown only while the global test flag is set.
        StatusStrip1.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste

        Dim NumeroDoRelatorio As String = Relatorio

        Dim CodigoDaFactura As String = rodapeCodigoFactura.Text

        Dim EhProforma As Boolean = rodapeEhProforma.Text
        Dim Via = rodapeVia.Text
        Dim PapelTimbrado = True
        Dim limiteDeEscopos As Integer = CBool(textoEspacamento.Text)

        Dim CONTEUDO_COLUNA1 As String = "DADOS DA VIATURA"
        Dim CONTEUDO_COLUNA2 As String = "AVARIA"
        Dim CONTEUDO_COLUNA3 As String = "OUTROS DADOS"
        Dim MoedaAUsar = NAVEGANDO.NÓS_MOEDAS.CodigoMoeda

        '***BUSCA DE TODOS OS PRODUTOS***
        Dim SAIDA_Sem_Imposto_Global As Boolean = True 'Esta saidat vai procurar produtos sem imposto global
        Dim SAIDA_com_Retencao As Boolean = True
        Dim MostrarNomeDaViatura As Boolean = True


        Dim ListaProdutosVendidos As New List(Of FactPsRELATORIO013) 'Este tipo de lista é usado para o reporte

        ' The fetch also receives the model number and currency, so the rows it returns match the
        ' layout picked below.
        ListaProdutosVendidos = FactPsRELATORIO013.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(CodigoDaFactura, Via, MostrarNomeDaViatura, SAIDA_Sem_Imposto_Global, PapelTimbrado, Relatorio, MoedaAUsar, SAIDA_com_Retencao)
        '***BUSCA DE PRODUTOS***
        '***CARREGAMENTO DO REPORTER***
        Dim ficheiroFR013 As String = "PelvoBex.FacturaPeqA09PsGeralFR0" & Relatorio & ".rdlc"
        ' Clearing first keeps repeated loads from piling up several data sources on the same
        ' report.
        ReportViewer1.LocalReport.DataSources.Clear()
        ReportViewer1.LocalReport.EnableExternalImages = True
        ReportViewer1.LocalReport.ReportEmbeddedResource = ficheiroFR013

        ' The name must match the dataset in the chosen report. Model 5 gives
        ' "DsFacturaPeqPsGeralFR05" and resource "PelvoBex.FacturaPeqA09PsGeralFR05.rdlc".
        Dim reportDataSource1 As New ReportDataSource("DsFacturaPeqPsGeralFR0" & Relatorio, ListaProdutosVendidos)

        ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)
        ReportViewer1.LocalReport.DataSources.Add(reportDataSource1)

        reportDataSource1.Value = ListaProdutosVendidos
        ReportViewer1.RefreshReport()
        '***FIM CARREGAMENTO DO REPORTER***

    End Sub

    Private Sub FrmFtPsA09_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        StatusStrip1.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste

        Dim Relatorio As String = rodapeNumeroModelo.Text

        Dim CodigoDaFactura As String = rodapeCodigoFactura.Text

        Dim MostrarMoradas As Boolean = True
        Dim MostrarPapelTimbrado As Boolean = True
        Dim MostrarContentorPaginacao As Boolean = False

        ' The pagination container appears only when the mode text is anything other than "Teste".
        If rodapeTipoTesteOuReal2.Text <> "Teste" Then
            Dim TipoFacturaCarregada As Integer = CInt(Strings.Right(NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MODELO_DE_FR_SERVICO, 1))
            MostrarContentorPaginacao = True
        End If
        ContentorEsquerda.Visible = MostrarContentorPaginacao

        ' The report is loaded last, after panel visibility is settled.
        CARREGAR_RELATORIO()

    End Sub

    Private Sub textoEspacamento_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textoEspacamento.ValueChanged

    End Sub

    Private Sub botaoNovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoNovo.Click
        Dim tela As New FrmFtPsA04
        tela.rodapeCodigoFactura.Text = rodapeCodigoFactura.Text
        tela.rodapeCodigoCliente.Text = rodapeCodigoCliente.Text
        tela.rodapeEhProforma.Text = rodapeEhProforma.Text
        tela.rodapeNumeroModelo.Text = rodapeNumeroModelo.Text
        tela.rodapeVia.Text = rodapeVia.Text
        ' Hiding first leaves only the new form on screen, and Close runs only after that modal
        ' dialog returns.
        Me.Hide()
        tela.ShowDialog()
        Me.Close()
    End Sub
End Class
