Imports System.Windows.Forms
Imports Microsoft.Reporting.WinForms
Imports PelvoBex
Imports Xunit

' The documents a sale prints at its end, on a copy of the jalnevan database the build makes: the
' Report Viewer is a stand-in, so a test reads the data sources the print screen hands it.
Public Class ImpressaoVendaTests

    ' The FR sale screen ends a confirmed sale by opening its receipt on small paper (the FR's size AG08,
    ' not "A4"), in the FR's model (FR01): the receipt gets the sale's header, its line and its totals.
    <Fact>
    Public Sub ReciboDaVendaConfirmadaRecebeCabecalhoLinhasETotais()
        Dim Fontes = Vender("FR", Function(Janela) If(TypeOf Janela Is FrmFacturaVendaShortNoShow23, CType(Janela, FrmFacturaVendaShortNoShow23).ReportViewer1, Nothing), Tamanho:="AG08")
        Assert.Equal({"DsFacturinhasAG08FR01"}, Fontes.Select(Function(F) F.Name))
        Dim Linha As FacturinhasRELATORIO = Assert.Single(CType(Fontes(0).Value, List(Of FacturinhasRELATORIO)))
        Assert.Equal({"FACTURA RECIBO", "Ana Kiala"}, {Linha.NomeTipoDocumento, Linha.NomeCliente})
        Assert.StartsWith("FR ", Linha.NumeroDaFacturaAGT)
        Assert.Equal({"Sumo", "2,0000", "2.280,0000"}, {Linha.NomeProduto, Linha.QtdProdutoTexto, Linha.PTotalComDescontoComIcTexto})
        Assert.Equal({"280,0000", "2.280,0000", "720,0000"}, {Linha.GlobalImpostoConsumoTexto, Linha.GlobalValorLiquidoTexto, Linha.GlobalTrocoAOATexto})
    End Sub

    ' An FT always prints on A4, in the model the first run leaves (FT01): the invoice, its VAT table
    ' and its payment forms.
    <Fact>
    Public Sub FacturaDaVendaConfirmadaSaiEmA4NoModeloDaPrimeiraExecucao()
        Dim Fontes = Vender("FT", Function(Janela) If(TypeOf Janela Is FrmFacturaBig2023, CType(Janela, FrmFacturaBig2023).ReportViewer1, Nothing))
        Assert.Equal({"DsVendasFT01", "DsVendasQuadroIvaFT01", "DsVendasMotIseFT01", "DsVendasFormPamtoFT01"}, Fontes.Select(Function(F) F.Name))
        Dim Linha As FactVendaRELATORIO = Assert.Single(CType(Fontes(0).Value, List(Of FactVendaRELATORIO)))
        Assert.Equal({"Sumo", "2.280,0000"}, {Linha.NomeProduto, Linha.GlobalValorLiquidoTexto})
        Assert.Equal(280.0, Assert.Single(CType(Fontes(1).Value, List(Of FacVendaQuadroIvaRELATORIO))).ValorDoImposto)
    End Sub

    ' An FT is paid later: nothing is handed over at the sale, so its print settles nothing yet; an
    ' FR handed 3000 against 2280 settles 2280.
    <Fact>
    Public Sub FacturaAPagarDepoisNaoSaiComoLiquidada()
        Dim Venda As String = "INSERT INTO tb03VendasMercadoria (CodigoVenda, TipoDeEmissao, ValorLiquidoEntregue, ValorCliente, ValorCaixa, ValorVenda, ImpostoDeConsumo, CodigoCliente, NomeCliente, " &
            "DataRegistoDiario, Username, EstadoDoDocumento, DataDaUltimaModificacao, MotivoDaAlteracaoDoEstado, UsernameDoModificador, NifDoCliente, TelefoneDoCliente, CodigoDoDocumentoNoSaft, " &
            "NomeCompletoDoUtilizador, MotivoDaIsencao, QuatroDigitosDoHash, DataDaEntrega, EnderecoDeDescargaXML, MoradaDoCliente, OrigemDoDocumento, CodigoMoeda, TaxaDeCambio, LocalDeEntregaDosprodutos, Observaca1, Observaca2) " &
            "SELECT *, 2000, 280, 'CLX1', 'Ana Kiala', '2026-05-01 00:00:00', 'admin', 'N', '2026-05-01 00:00:00', 'Vazio', 'admin', '999999999', '923000000', 'X', 'Admin', 'NENHUM', 'abcd', " &
            "'2026-05-01 00:00:00', 'Vazio', 'Vazio', 'P', 'AOA', 1, 'Aqui', 'Vazio', 'Vazio' FROM (SELECT 'VFT', 'FT', 0, 2280, 0 UNION ALL SELECT 'VFR', 'FR', 3000, 0, 2280);"
        VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao = BancoDeTeste.Base(Venda)
        Assert.Equal(0.0, VendaParaRelatorio.BUSCAR_UMA_VENDA("VFT").Valor_JaLiquidado)
        Assert.Equal(2280.0, VendaParaRelatorio.BUSCAR_UMA_VENDA("VFR").Valor_JaLiquidado)
    End Sub

    ' The small invoice's window (FrmFacturaPequena02) on a confirmed FT's code, small size chosen
    ' and refreshed: the report gets that invoice's line.
    <Fact>
    Public Sub FacturaPequenaRecebeALinhaDaFacturaDoCodigo()
        Dim Pequena As FrmFacturaPequena02 = Nothing
        ' Opened while the sale's own print shows, when the session still holds what the print reads.
        Vender("FT", Function(Janela)
                         If Pequena Is Nothing AndAlso TypeOf Janela Is FrmFacturaBig2023 Then
                             Pequena = New FrmFacturaPequena02
                             Pequena.rodapeCodigoFactura.Text = CType(Janela, FrmFacturaBig2023).rodapeCodigoFactura.Text
                             Pequena.Show()
                             Pequena.rodapeTamanho.Text = "P"
                             Pequena.Button1.PerformClick()
                         End If
                         Return Nothing
                     End Function)
        Using Pequena
            Dim Linha As FactVendaRELATORIO = Assert.Single(CType(Pequena.ReportViewer1.LocalReport.DataSources.Single().Value, List(Of FactVendaRELATORIO)))
            Assert.Equal({"Sumo", "2.280,0000"}, {Linha.NomeProduto, Linha.GlobalValorLiquidoTexto})
        End Using
    End Sub

    ''' <summary>
    ''' Sells two of the first product for 3000 in cash on the FR sale screen as a document of the type,
    ''' one copy, to the client (none: the screen's own choice) on the FR's paper size if one is given;
    ''' returns the data sources of the print screen the viewer of which Visor finds.
    ''' </summary>
    Friend Shared Function Vender(ByVal Tipo As String, ByVal Visor As Func(Of Form, ReportViewer), Optional ByVal Cliente As String = "CLX1", Optional ByVal Tamanho As String = "") As List(Of ReportDataSource)
        Dim Antes As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        Dim Gostos As Lanrobex.Preferencias = NAVEGANDO.NÓS_GOSTAMOS
        Dim Fontes As New List(Of ReportDataSource)
        Try
            Dim St As String = VendaFRTests.AbrirCaixa()
            ' The groups the start's preferences also load, which the print screens read.
            NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO = New Lanrobex.ConstantesDoEstado(St).BUSCAR_TODAS_CONSTANTES()
            NAVEGANDO.NÓS_GOSTAMOS.DE_AGT = New Lanrobex.PreferenciasDocAGT(St).BUSCAR_TODAS()
            NAVEGANDO.NÓS_GOSTAMOS.DE_BANCOS = New Lanrobex.ContaBancariaINF(St).buscar()
            NAVEGANDO.NÓS_GOSTAMOS.LISTA_DE_BANCOS = New Lanrobex.ContaBancariaINF(St).LISTAR_BANCOS()
            NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.FACTURA_NumeroDeCopias = 1
            If Tamanho <> "" Then NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.TAMANHO_FR_MERCADORIA = Tamanho
            Using Ecra As New FrmTelaDeVenda2021_FR, Relogio As New Timer With {.Interval = 200}
                ' The data sources are taken as the print screen shows; it and any message box are closed.
                AddHandler Relogio.Tick, Sub()
                                             For Each Janela As Form In Application.OpenForms.Cast(Of Form)().Where(Function(J) J.Modal).ToList()
                                                 If Visor(Janela) IsNot Nothing Then Fontes.AddRange(Visor(Janela).LocalReport.DataSources)
                                                 Janela.Close()
                                             Next
                                         End Sub
                Relogio.Start()
                Ecra.rodapeCodigoCliente.Text = Cliente
                Ecra.rodapeCodigoTipoDocumento.Text = Tipo
                Ecra.rodapeCodigoFactura.Text = "Novo"
                Ecra.Show()
                Ecra.comboProduto.SelectedIndex = Ecra.comboProduto.Items.IndexOf("Sumo")
                Ecra.TextBox1.Value = 2
                Ecra.botaoAddProduto.PerformClick()
                Ecra.textoValorCaixa.Text = "3000"
                Ecra.botaoConfirmarSo.PerformClick()
            End Using
        Finally
            VendaFRTests.FecharCaixa(Gostos, Antes)
        End Try
        Return Fontes
    End Function

End Class
