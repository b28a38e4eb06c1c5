Imports PelvoBex
Imports Xunit

' More forms whose class lies in several partial files: their screens driven under Xvfb on a copy of the
' jalnevan database the build makes (SplitFormsTests.Sessao, VendaFRTests.AbrirCaixa).
Public Class SplitFamiliesTests

    ' The other sale screen (FrmQTelaDeVenda2021_FR): two products in the basket, the sale confirmed
    ' and registered with AGT (a debt-free FR, printed on A4 with no copies).
    <Fact>
    Public Sub VendaDoEcraQComDoisProdutosEhConfirmada()
        NaCaixa(Sub(St)
            Call New Lanrobex.LoteEstoque(St).INSERIR_PRODUTO_NO_ESTOQUE11("PX2", "0", "300", #12/31/2099#, "05-01-2026", "05-01-2026", "", "admin", 10, 3000, 0, 0, "F1", "admin")
            NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.TAMANHO_FR_MERCADORIA = "A4"
            NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.FACTURA_NumeroDeCopias = 0
            Dim Codigo As String
            Using Ecra As New FrmQTelaDeVenda2021_FR
                Ecra.rodapeCodigoCliente.Text = "CLX1"
                Ecra.rodapeCodigoTipoDocumento.Text = "FR"
                Ecra.rodapeCodigoFactura.Text = "Novo"
                Ecra.Show()
                Codigo = Ecra.rodapeCodigoFactura.Text
                For Each Produto As String In {"Sumo", "Água", "Sumo"}
                    Ecra.comboProduto.SelectedIndex = Ecra.comboProduto.Items.IndexOf(Produto)
                    Ecra.botaoAddProduto.PerformClick()
                Next
                Assert.Equal(2, Ecra.tabelaProdutos.Rows.Count)
                Ecra.textoValorCaixa.Text = "3000"
                Assert.True(Ecra.botaoConfirmarSo.Enabled, Ecra.legendaValidaPagamento.Text)
                SplitFormsTests.ClicarEFecharAviso(Ecra.botaoConfirmarSo)
            End Using
            Dim Venda As Object() = SplitFormsTests.Consultar(St, "SELECT Confirmada, ValorVenda, ImpostoDeConsumo, CodigoDoDocumentoNoSaft FROM tb03VendasMercadoria WHERE CodigoVenda = '" & Codigo & "'")
            Assert.True(CBool(Venda(0)))
            Assert.Equal({2500.0, 350.0}, {CDbl(Venda(1)), CDbl(Venda(2))})
            Assert.StartsWith("FR ", CStr(Venda(3)))
        End Sub)
    End Sub

    ' A receipt (FrmReciboPagamentos) for a client's invoice in debt: the invoice is chosen in the
    ' debt picker (FrmEscolherDividaParaNotaC), the receipt is confirmed in cash and the debt paid.
    <Fact>
    Public Sub ReciboPagaADividaEscolhida()
        NaCaixa(Sub(St)
            Dim Vendas As New Lanrobex.Venda(St)
            Dim Factura As String = Vendas.ADICIONAR_VENDA_INICIALIZADA("CXG1", "CXI1", 2026, "CLX1", "Ana Kiala", Now, "FT", "", "", "P", "Vazio", "Vazio", "admin", "admin", "Admin", "47190", "Aqui", "Vazio", "Vazio")
            Vendas.CONFIRMAR_VENDA_ACTUALIZANDO_A2(New Lanrobex.FinalizacaoDeVenda With {.CodigoVenda = Factura, .CodigoCliente = "CLX1", .NomeCliente = "Ana Kiala", .CodigoTipoDoc = "FT",
                                                    .Username = "admin", .TotalBrutoSemDescontoComercial = 2280, .ValorCliente = 2280, .TaxaCambio50 = "1"}, "FT 2026A/1", "abcd")
            Call New Lanrobex.KilapiDado(St).ADICIONAR("CXI1", "Venda de mercadoria", "Venda", "CLX1", 2280, 0, 30, Now.Date, Now.Date.AddDays(30), Factura, "FT 2026A/1", 2026, "admin", "admin", 0)
            ' No copies to print; the receipt lists as many lines as the menu's preference allows.
            NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.RECIBO_NumeroDeCopias = 0
            NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_NumeroProdutos_no_menu = 10
            NAVEGANDO.NÓS_GOSTAMOS.DE_TESOURARIA = New Lanrobex.ConstantesDeTesouraria(St).BUSCAR_TODAS_CONSTANTES()
            Using Ecra As New FrmReciboPagamentos
                Ecra.rodapeTipoActividade.Text = "VENDA"
                Ecra.rodapeCodigoCliente.Text = "CLX1"
                Ecra.rodapeCodigoRecibo.Text = "Novo"
                Ecra.Show()
                Assert.Equal(0, Ecra.Tabela.Rows.Count)
                ' The picker opens modal: its first debt is chosen as a user chooses it.
                Using Relogio As New Windows.Forms.Timer With {.Interval = 200}
                    AddHandler Relogio.Tick, Sub()
                                                 For Each Escolha As FrmEscolherDividaParaNotaC In Windows.Forms.Application.OpenForms.OfType(Of FrmEscolherDividaParaNotaC)().ToList()
                                                     Escolha.botaoAdicionar.PerformClick()
                                                 Next
                                             End Sub
                    Relogio.Start()
                    Ecra.botaoAdicionar.PerformClick()
                End Using
                Assert.Equal(1, Ecra.Tabela.Rows.Count)
                Assert.Equal(2280.0, CDbl(Ecra.rodapeValorApagar.Text))
                SplitFormsTests.ClicarEFecharAviso(Ecra.botaoConfirmarSo)
            End Using
            Assert.Equal(0.0, CDbl(SplitFormsTests.Consultar(St, "SELECT ValorAindaNaoLiquidado FROM tb03VendasMercadoria WHERE CodigoVenda = '" & Factura & "'")(0)))
            Dim Recibo As Object() = SplitFormsTests.Consultar(St, "SELECT EmitidoMesmo, ValorRecibo, CodigoDocAGT FROM tb100RecibosDePagamento WHERE CodigoCliente = 'CLX1'")
            Assert.True(CBool(Recibo(0)))
            Assert.Equal(2280.0, CDbl(Recibo(1)))
            Assert.StartsWith("RC ", CStr(Recibo(2)))
        End Sub)
    End Sub

    ''' <summary>Runs the job in VendaFRTests' till session and puts back what the session changed.</summary>
    Private Shared Sub NaCaixa(ByVal Trabalho As Action(Of String))
        Dim Antes As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        Dim Gostos As Lanrobex.Preferencias = NAVEGANDO.NÓS_GOSTAMOS
        Try
            Trabalho(VendaFRTests.AbrirCaixa())
        Finally
            VendaFRTests.FecharCaixa(Gostos, Antes)
        End Try
    End Sub

End Class
