Imports System.Windows.Forms
Imports PelvoBex
Imports Xunit

' 005's sale screens confirmed as a cashier confirms them, opened as their menus open them, under
' Xvfb on the session of VendaOutrasTests (a copy of the built jalnevan database).
Public Class VendaConfirmacoesTests

    ' F02TelaDeVendaMBrisalor (the simple sale screen, which the sales menu opens as it is): two
    ' products, too little cash keeps the sale open, enough confirms it as a VD, numbered and signed.
    <Fact>
    Public Sub VendaSimplesPagaEmDinheiroEhConfirmada()
        VendaOutrasTests.NaSessao(Sub(St)
                                      VendaOutrasTests.Produto(St, "Arroz", 1000)
                                      VendaOutrasTests.Produto(St, "Feijão", 500)
                                      ' The groups the start's preferences also load, which the receipt reads.
                                      NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO = New Lanrobex.ConstantesDoEstado(St).BUSCAR_TODAS_CONSTANTES()
                                      NAVEGANDO.NÓS_GOSTAMOS.DE_AGT = New Lanrobex.PreferenciasDocAGT(St).BUSCAR_TODAS()
                                      NAVEGANDO.NÓS_GOSTAMOS.LISTA_DE_BANCOS = New Lanrobex.ContaBancariaINF(St).LISTAR_BANCOS()
                                      Dim Venda As String
                                      Using Ecra As New F02TelaDeVendaMBrisalor
                                          Ecra.Show()
                                          Venda = Ecra.rodapeCodigoFactura.Text
                                          For Each Escolha In {("Arroz", "1"), ("Feijão", "2")}
                                              Ecra.comboProduto.SelectedItem = Escolha.Item1
                                              Ecra.textoQuantidade.Text = Escolha.Item2
                                              Ecra.botaoAddProduto.PerformClick()
                                          Next
                                          Assert.Equal(2280.0, CDbl(Ecra.rodapeValorApagar.Text), 2)
                                          Ecra.textoValorCaixa.Text = "2000"
                                          SplitFormsTests.ClicarEFecharAviso(Ecra.botaoVender)
                                          Assert.False(Ecra.IsDisposed)
                                          Ecra.textoValorCaixa.Text = "2500"
                                          SplitFormsTests.ClicarEFecharAviso(Ecra.botaoVender)
                                          Assert.True(Ecra.IsDisposed)
                                      End Using
                                      Dim Confirmada As Object() = SplitFormsTests.Consultar(St, "SELECT Confirmada, CodigoDoDocumentoNoSaft, ValorCaixa, ValorLiquidoEntregue, ImpostoDeConsumo FROM tb03VendasMercadoria WHERE CodigoVenda = '" & Venda & "'")
                                      Assert.True(CBool(Confirmada(0)))
                                      Assert.StartsWith("VD " & Now.Year & "/", CStr(Confirmada(1)))
                                      Assert.Equal({2280.0, 2500.0, 280.0}, {CDbl(Confirmada(2)), CDbl(Confirmada(3)), CDbl(Confirmada(4))})
                                  End Sub)
    End Sub

    ' frm013TelaDePagamentoSO (the payment window of a service invoice): 9000 due and 5000 handed over
    ' in cash is refused with the notice that too little was handed over; 9000 handed over is taken, also
    ' after a discount typed as "10%", which the window cannot read and counts as none.
    <Fact>
    Public Sub PagamentoInferiorAoDevidoEhRecusadoNaJanelaDePagamento()
        VendaOutrasTests.NaSessao(Sub(St)
                                      Using Ecra As New frm013TelaDePagamentoSO
                                          Ecra.Show()
                                          Ecra.rodapeTotalComIva.Text = "9000"
                                          Ecra.textoValorCaixa.Text = "5000"
                                          Assert.StartsWith("O VALOR ENTREGUE É INFERIOR", VendasPeloMenuTests.Conduzir(AddressOf Ecra.botaoConfirmar.PerformClick).Single())
                                          Ecra.textoValorCaixa.Text = "9000"
                                          Ecra.textoDesconto.Text = "10%"
                                          Assert.Empty(VendasPeloMenuTests.Conduzir(AddressOf Ecra.botaoConfirmar.PerformClick))
                                      End Using
                                  End Sub)
    End Sub

    ' The same screen with the cash typed with a thousands point ("1.500"), which it cannot read:
    ' the screen stays open and refuses the sale; a discount typed and erased again leaves the sale
    ' to be confirmed at its full price.
    <Fact>
    Public Sub VendaSimplesComValorIlegivelFicaAbertaEDepoisEhConfirmada()
        VendaOutrasTests.NaSessao(Sub(St)
                                      VendaOutrasTests.Produto(St, "Arroz", 1000)
                                      NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO = New Lanrobex.ConstantesDoEstado(St).BUSCAR_TODAS_CONSTANTES()
                                      NAVEGANDO.NÓS_GOSTAMOS.DE_AGT = New Lanrobex.PreferenciasDocAGT(St).BUSCAR_TODAS()
                                      NAVEGANDO.NÓS_GOSTAMOS.LISTA_DE_BANCOS = New Lanrobex.ContaBancariaINF(St).LISTAR_BANCOS()
                                      Dim Venda As String
                                      Using Ecra As New F02TelaDeVendaMBrisalor
                                          Ecra.Show()
                                          Venda = Ecra.rodapeCodigoFactura.Text
                                          Ecra.comboProduto.SelectedItem = "Arroz"
                                          Ecra.textoQuantidade.Text = "1"
                                          Ecra.botaoAddProduto.PerformClick()
                                          Ecra.textoDesconto.Text = "100"
                                          Ecra.textoDesconto.Text = ""
                                          Ecra.textoValorCaixa.Text = "1.500"
                                          SplitFormsTests.ClicarEFecharAviso(Ecra.botaoVender)
                                          Assert.False(Ecra.IsDisposed)
                                          Ecra.textoValorCaixa.Text = "1500"
                                          SplitFormsTests.ClicarEFecharAviso(Ecra.botaoVender)
                                          Assert.True(Ecra.IsDisposed)
                                      End Using
                                      Dim Confirmada As Object() = SplitFormsTests.Consultar(St, "SELECT Confirmada, ValorCaixa, ValorLiquidoEntregue FROM tb03VendasMercadoria WHERE CodigoVenda = '" & Venda & "'")
                                      Assert.True(CBool(Confirmada(0)))
                                      Assert.Equal({1140.0, 1500.0}, {CDbl(Confirmada(1)), CDbl(Confirmada(2))})
                                  End Sub)
    End Sub

End Class
