Imports System.Security.Cryptography
Imports PelvoBex
Imports Xunit

' The sale screen (FrmTelaDeVenda2021_FR) driven as a cashier drives it under Xvfb, on a copy of the
' jalnevan database the build makes (SplitFormsTests.Sessao).
Public Class VendaFRTests

    ' Two products at 1000 and 500 without tax, VAT 14% (the FR's series is a first-run row).
    Private Const Produtos As String =
        "INSERT INTO tb03MicroCategoriaProdutos (Numeracao, CodigoMicroCategoriaProduto, Designacao, Comentario, Excluido) VALUES (91, 'MCX', 'Bebidas', '', 0);" &
        "INSERT INTO tb03UnidadeProdutos (Numeracao, CodigoUnidadeProduto, Designacao, Excluido, Abreviatura) VALUES (91, 'UNX', 'Unidade', 0, 'un');" &
        "INSERT INTO tb03Produtos (Numeracao, CodigoMicroCategoriaProduto, CodigoProduto, Designacao, CodigoUnidadeProduto, QuantidadeGrossista, StockMinimo, StockMaximo, Comentario, PrecoDeVenda, LimitePreventivo, CodigoDeBarras, MetodoCusteio, CriterioDoPreco, CodigoCriterioDoPreco, ValeIVA, Excluido, AutoActualizarPrecoCoEstoque, TaxaDeLucro, CaracterizacaoAduaneira, NumeroOnu, PrecoFixoDeCompra, DataRegisto, EmPromocao, DescontoDePromocao, DescontoDePromocaoUnidade, CodigoDoImposto, CodigoDoImpostoAGT, CodigoMotivo, TaxaDoImposto, DesignacaoDoMotivo, TempoDeGarantia, NomeDoImposto, CodigoCategoriaImpostoAGT, CodigoProdutoExterno, EstoqueActual, EssaCategoriaExpira, NomeDaCategoria, NomeDaUnidade, ApelidoDaUnidade, DataExpiracao, CodigoModulo) " &
        "SELECT 91, 'MCX', 'PX1', 'Sumo', 'UNX', 1, 0, 0, '', 1000, 0, 'B1', 'FIFO', 'Fixo', 'F', 1, 0, 0, 0, '', '', 1000, '2026-01-05', 0, 0, 'Kz', 'IMP01', 'NOR', 'IVA', 14, 'Sem isenção', 0, 'IVA 14%', 'IVA', 'M1', 0, 0, 'Bebidas', 'Unidade', 'un', '2099-12-31', 'VD' " &
        "UNION ALL SELECT 92, 'MCX', 'PX2', 'Água', 'UNX', 1, 0, 0, '', 500, 0, 'B2', 'FIFO', 'Fixo', 'F', 1, 0, 0, 0, '', '', 500, '2026-01-05', 0, 0, 'Kz', 'IMP01', 'NOR', 'IVA', 14, 'Sem isenção', 0, 'IVA 14%', 'IVA', 'M2', 0, 0, 'Bebidas', 'Unidade', 'un', '2099-12-31', 'VD';" &
        "UPDATE tb100FormasDePgmto SET Conta = 'Caixa', Comentario = '';"

    <Fact>
    Public Sub VendaDeDoisProdutosEhConfirmadaComImpostoEStock()
        Dim Antes As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        Dim Gostos As Lanrobex.Preferencias = NAVEGANDO.NÓS_GOSTAMOS
        Try
            Dim St As String = AbrirCaixa()
            Call New Lanrobex.LoteEstoque(St).INSERIR_PRODUTO_NO_ESTOQUE11("PX2", "0", "300", #12/31/2099#, "05-01-2026", "05-01-2026", "", "admin", 10, 3000, 0, 0, "F1", "admin")
            ' A4 with no copies: the sale ends without printing (the print screens are not this test's).
            NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.TAMANHO_FR_MERCADORIA = "A4"
            NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.FACTURA_NumeroDeCopias = 0
            Vender(St)
        Finally
            FecharCaixa(Gostos, Antes)
        End Try
    End Sub

    ' Sumo on promotion with 100 Kz off its 1000: the line put in the basket keeps the discount's
    ' rate as the percentage it is (10), as the percent promotions and the invoice keep it.
    <Fact>
    Public Sub DescontoEmKwanzasGuardaATaxaEmPercentagem()
        Dim Antes As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        Dim Gostos As Lanrobex.Preferencias = NAVEGANDO.NÓS_GOSTAMOS
        Try
            Dim St As String = AbrirCaixa()
            SplitFormsTests.Consultar(St, "UPDATE tb03Produtos SET EmPromocao = 1, DescontoDePromocao = 100 WHERE CodigoProduto = 'PX1'")
            Dim Codigo As String
            Using Ecra As New FrmTelaDeVenda2021_FR
                Ecra.rodapeCodigoCliente.Text = "CLX1"
                Ecra.rodapeCodigoTipoDocumento.Text = "FR"
                Ecra.rodapeCodigoFactura.Text = "Novo"
                Ecra.Show()
                Codigo = Ecra.rodapeCodigoFactura.Text
                Ecra.comboProduto.SelectedIndex = Ecra.comboProduto.Items.IndexOf("Sumo")
                Ecra.TextBox1.Value = 1
                Ecra.botaoAddProduto.PerformClick()
            End Using
            Dim Linha As Object() = SplitFormsTests.Consultar(St, "SELECT ValorDesconto, TaxaDoDesconto FROM tb03DetalheVendaMercadorias WHERE CodigoVenda = '" & Codigo & "'")
            Assert.Equal({100.0, 10.0}, {CDbl(Linha(0)), CDbl(Linha(1))})
        Finally
            FecharCaixa(Gostos, Antes)
        End Try
    End Sub

    ''' <summary>
    ''' The session (SplitFormsTests.Sessao) with the clients, the two products, ten of the first in
    ''' stock and what the start leaves for the sale screen: the till, the currency, the company and its
    ''' signing key, the user; in the user's Portuguese culture. Returns the connection string.
    ''' </summary>
    Friend Shared Function AbrirCaixa() As String
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("pt-PT")
        Dim St As String = SplitFormsTests.Sessao()
        SplitFormsTests.Consultar(St, PelvoBexScreensTests.Clientes & Produtos)
        Call New Lanrobex.LoteEstoque(St).INSERIR_PRODUTO_NO_ESTOQUE11("PX1", "0", "600", #12/31/2099#, "05-01-2026", "05-01-2026", "", "admin", 10, 6000, 0, 0, "F1", "admin")
        NAVEGANDO.NÓS_GOSTAMOS.DE_ECRAM = New Lanrobex.ConstantesDeResolucaoDeEcram(St).BUSCAR_VARIAVEIS_DE_ECRA()
        NAVEGANDO.NÓS_GOSTAMOS.DE_GLOBAIS = New Lanrobex.PreferenciasGlobais(St).CRIA_PREFERENCIAS_GLOBAIS()
        NAVEGANDO.NÓS_A_NOSA_CAIXA = New Lanrobex.Caixa(St) With {.Codigo_Caixa = "CXG1"}
        NAVEGANDO.NÓS_A_MINHA_CAIXA = New Lanrobex.CaixaIndividual(St) With {.CodigoCaixaIndividual = "CXI1"}
        NAVEGANDO.NÓS_MOEDAS = New Lanrobex.Moeda(St) With {.CodigoMoeda = "AOA", .TaxaDeCambio = 1}
        NAVEGANDO.NÓS_SOMOS = New Lanrobex.Parametros(St) With {.EnderecoXML = "Vazio"}
        Using Rsa As New RSACryptoServiceProvider(512)
            VARIAVEIS_DE_CONEXAO.dalbenia.NsabiYamePrivada = Rsa.ToXmlString(True)
        End Using
        EU2.USER_NAME = "admin"
        Return St
    End Function

    ''' <summary>Puts back the preferences and culture found before AbrirCaixa and clears the rest it set.</summary>
    Friend Shared Sub FecharCaixa(ByVal Gostos As Lanrobex.Preferencias, ByVal Antes As Globalization.CultureInfo)
        NAVEGANDO.NÓS_GOSTAMOS = Gostos
        NAVEGANDO.NÓS_A_NOSA_CAIXA = Nothing
        NAVEGANDO.NÓS_A_MINHA_CAIXA = Nothing
        NAVEGANDO.NÓS_MOEDAS = Nothing
        NAVEGANDO.NÓS_SOMOS = Nothing
        EU2.USER_NAME = ""
        Threading.Thread.CurrentThread.CurrentCulture = Antes
    End Sub

    Friend Shared Sub Vender(ByVal St As String)
        Dim Codigo As String
        Using Ecra As New FrmTelaDeVenda2021_FR
            Ecra.rodapeCodigoCliente.Text = "CLX1"
            Ecra.rodapeCodigoTipoDocumento.Text = "FR"
            Ecra.rodapeCodigoFactura.Text = "Novo"
            Ecra.Show()
            Codigo = Ecra.rodapeCodigoFactura.Text
            Assert.Equal("Ana Kiala", Ecra.rodapeApelido2.Text)
            Assert.False(Ecra.botaoConfirmarSo.Enabled)

            ' Two of the first product, then three of the second, each picked by name.
            Ecra.comboProduto.SelectedIndex = Ecra.comboProduto.Items.IndexOf("Sumo")
            Ecra.TextBox1.Value = 2
            Ecra.botaoAddProduto.PerformClick()
            Ecra.comboProduto.SelectedIndex = Ecra.comboProduto.Items.IndexOf("Água")
            Ecra.TextBox1.Value = 3
            Ecra.botaoAddProduto.PerformClick()
            Assert.Equal(2, Ecra.tabelaProdutos.Rows.Count)
            Assert.Equal({3500.0, 490.0, 3990.0}, {CDbl(Ecra.rodapeTotalGeralSemDesconto.Text), CDbl(Ecra.rodapeTotalGeralIva.Text), CDbl(Ecra.rodapeTotalGeralaPagar.Text)})

            ' Less than the total keeps the sale from being confirmed; the total lets it through.
            Ecra.textoValorCaixa.Text = "3000"
            Assert.False(Ecra.botaoConfirmarSo.Enabled)
            Ecra.textoValorCaixa.Text = "4000"
            Assert.True(Ecra.botaoConfirmarSo.Enabled, Ecra.legendaValidaPagamento.Text)
            SplitFormsTests.ClicarEFecharAviso(Ecra.botaoConfirmarSo)
        End Using

        Dim Venda As Object() = SplitFormsTests.Consultar(St, "SELECT Confirmada, ValorVenda, ImpostoDeConsumo, ValorCaixa, CMV, CodigoDoDocumentoNoSaft FROM tb03VendasMercadoria WHERE CodigoVenda = '" & Codigo & "'")
        Assert.True(CBool(Venda(0)))
        Assert.Equal({3500.0, 490.0, 3990.0, 2100.0}, {CDbl(Venda(1)), CDbl(Venda(2)), CDbl(Venda(3)), CDbl(Venda(4))})
        Assert.StartsWith("FR ", CStr(Venda(5)))
        Dim Documento As Object() = SplitFormsTests.Consultar(St, "SELECT ValorTotalDoImposto FROM tb100DocumentosSaft WHERE CodigoDocumento = '" & CStr(Venda(5)) & "'")
        Assert.Equal(490.0, CDbl(Documento(0)))
        Dim Stock As Object() = SplitFormsTests.Consultar(St, "SELECT SUM(CASE WHEN CodigoProduto = 'PX1' THEN Existencia END), SUM(CASE WHEN CodigoProduto = 'PX2' THEN Existencia END) FROM tb03LoteProdutos")
        Assert.Equal({8.0, 7.0}, {CDbl(Stock(0)), CDbl(Stock(1))})
    End Sub

    ' The screen's product editing (EDITAR_PRODUTO, which no control of this screen starts) lets only a
    ' user who manages products (the admin) edit the product; a cashier without that right is told he may not.
    <Fact>
    Public Sub SoQuemGereProdutosEditaOProduto()
        Dim Antes As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        Dim Gostos As Lanrobex.Preferencias = NAVEGANDO.NÓS_GOSTAMOS
        Try
            Dim St As String = AbrirCaixa()
            Assert.True(Torvalor.UniversalForms.Utilizador.GRAVAR(St, "caixa1", "Ana Caixa", "1234", Torvalor.UniversalForms.Utilizador.CODIGO_DO_TIPO(St, "Caixa"), True))
            For Each Utilizador As String In {"caixa1", "admin"}
                EU2.USER_NAME = Utilizador
                EUPOSSO.EXECUTAR_PRIVILEGIOS()
                Using Ecra As New FrmTelaDeVenda2021_FR
                    Ecra.rodapeCodigoCliente.Text = "CLX1"
                    Ecra.rodapeCodigoTipoDocumento.Text = "FR"
                    Ecra.rodapeCodigoFactura.Text = "Novo"
                    Ecra.Show()
                    Ecra.comboProduto.SelectedIndex = Ecra.comboProduto.Items.IndexOf("Sumo")
                    Dim Editar As Reflection.MethodInfo = GetType(FrmTelaDeVenda2021_FR).GetMethod("EDITAR_PRODUTO", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                    VendaNEPPTests.EditarProduto(Sub() Editar.Invoke(Ecra, Nothing), Ecra.rodapeEhChefeDeVendas.Text, Utilizador = "admin")
                End Using
            Next
        Finally
            EU2.USER_NAME = ""
            EUPOSSO.EXECUTAR_PRIVILEGIOS()
            FecharCaixa(Gostos, Antes)
        End Try
    End Sub

End Class
