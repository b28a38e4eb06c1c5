' Shows a sale as a printable receipt in a ReportViewer, choosing the embedded report layout and
' data source name from the model number held in a footer text box. CARREGAR_RELATORIO reads the
' sale code and model from the footer controls, fetches the product rows through
' FactPsRELATORIO013 and binds them, so those controls must be filled before it runs. The
' new-document button passes the same footer values to FrmFtPsA04 and closes this form once that
' dialog ends.
Imports Microsoft.Reporting.WinForms

Public Class FrmFtPsA06

    Private Sub CARREGAR_RELATORIO()
        ' CInt throws if the footer text is not a whole number. A two-digit model such as 12
        ' yields names ending in "FR012", because "FR0" is a fixed prefix.
        Dim CorrenteNumModelRecibo As Integer = CInt(Me.rodapeNumeroModelo.Text)

        ' The status strip is shown only while the shared test flag is set.
        Me.StatusStrip1.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste

        Dim CorrenteCodVenda As String = CStr(CorrenteNumModelRecibo)
        Dim CorrenteNumVenda As String = Me.rodapeCodigoFactura.Text()
        Dim CorrenteEhProforma As Boolean = CBool(Me.rodapeEhProforma.Text)

        Dim ProformaComIVA As String = "1"
        Dim MostrarCabeçalho As Boolean = True
        Dim MostrarRodapé As Boolean = True
        Dim Espacamento As Integer = CBool(Me.textoEspacamento.Text)

        Dim ListaDeProdutosParaOrçamento As New List(Of FactPsRELATORIO013)

        Dim Formatar_Dados_Viatura As String = "DADOS DA VIATURA"
        Dim Formatar_Avaria As String = "AVARIA"
        Dim Formatar_Outros_Dados As String = "OUTROS DADOS"

        Dim MoedaActual As String = NAVEGANDO.NÓS_MOEDAS.CodigoMoeda

        Dim ImprimirLogoEmpresa As Boolean = True
        Dim ImprimirRodapeAreaTipoDoc As Boolean = True


        ' The model number goes in again as text, alongside the sale code read from the footer.
        ListaDeProdutosParaOrçamento = FactPsRELATORIO013.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(CorrenteNumVenda, ProformaComIVA, MostrarRodapé, MostrarCabeçalho, ImprimirLogoEmpresa,
                                                                                                  CStr(CorrenteNumModelRecibo), MoedaActual, ImprimirRodapeAreaTipoDoc)

        ' For model 3 this gives "PelvoBex.FacturaPeqA06PsGeralFR03.rdlc", which must exist as an
        ' embedded resource.
        Dim NomeDoRel As String = ("PelvoBex.FacturaPeqA06PsGeralFR0" & CorrenteNumModelRecibo & ".rdlc")

        'precisa definir para ler os resources(embedded ao invés de especificar o nome do ficheiro, 
        'oo depois executar directamente a instância do report './bin/Debug/nomedoficheiro.rdlc)
        Me.ReportViewer1.LocalReport.DataSources.Clear()
        ' This lets the report load images from paths outside the embedded resources.
        ReportViewer1.LocalReport.EnableExternalImages = True
        Me.ReportViewer1.LocalReport.ReportEmbeddedResource = NomeDoRel

        ' LocalReport matches data by name, so this must equal the dataset name inside the chosen
        ' layout, e.g. "DsFacturaPeqPsGeralFR03" for model 3.
        Dim Rlinha As New ReportDataSource(("DsFacturaPeqPsGeralFR0" & CorrenteNumModelRecibo), ListaDeProdutosParaOrçamento)


        Me.ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)
        ' Because the sources were cleared first, repeated loads bind only this one list.
        Me.ReportViewer1.LocalReport.DataSources.Add(Rlinha)
        Rlinha.Value = ListaDeProdutosParaOrçamento


        ' Renders the chosen layout with the data source just added.
        Me.ReportViewer1.RefreshReport()

    End Sub

    Private Sub FrmFtPsA06_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load


    End Sub

    Private Sub textoEspacamento_ValueChanged(sender As System.Object, e As System.EventArgs) Handles textoEspacamento.ValueChanged

    End Sub

    ''' <summary>
    ''' ShowDialog blocks until FrmFtPsA04 closes. This form stays hidden during that time and is
    ''' closed afterwards.
    ''' </summary>
    Private Sub botaoNovo_Click(sender As System.Object, e As System.EventArgs) Handles botaoNovo.Click
        Dim TelaFacturaA04 As New FrmFtPsA04
        TelaFacturaA04.rodapeCodigoFactura.Text = Me.rodapeCodigoFactura.Text
        TelaFacturaA04.rodapeCodigoCliente.Text = Me.rodapeCodigoCliente.Text
        TelaFacturaA04.rodapeEhProforma.Text = Me.rodapeEhProforma.Text
        TelaFacturaA04.rodapeNumeroModelo.Text = Me.rodapeNumeroModelo.Text
        TelaFacturaA04.rodapeVia.Text = Me.rodapeVia.Text
        Me.Hide()
        TelaFacturaA04.ShowDialog()
        Me.Close()
    End Sub
End Class
