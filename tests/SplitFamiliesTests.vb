Imports PelvoBex
Imports Xunit

' Split families whose pieces came into the build: their screens driven under Xvfb on a copy of the
' jalnevan database the build makes (SplitFormsTests.Sessao, VendaFRTests.AbrirCaixa).
Public Class SplitFamiliesTests

    ' The other sale screen (FrmQTelaDeVenda2021_FR): two products in the basket, the sale confirmed
    ' and registered with AGT (a debt-free FR, printed on A4 with no copies).
    <Fact>
    Public Sub VendaDoEcraQComDoisProdutosEhConfirmada()
        Dim Antes As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        Dim Gostos As Lanrobex.Preferencias = NAVEGANDO.NÓS_GOSTAMOS
        Try
            Dim St As String = VendaFRTests.AbrirCaixa()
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
        Finally
            VendaFRTests.FecharCaixa(Gostos, Antes)
        End Try
    End Sub

End Class
