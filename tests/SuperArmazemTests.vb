' Three facts seed rows into a session database, then open a warehouse form and read its controls.
' VendaOutrasTests.NaSessao passes the connection string St to each lambda. Rows go in through
' SplitFormsTests.Consultar before the form is built, because the forms read the database when
' shown. The products panel is not opened by the test: it is looked up among the controls the menu
' form placed in its container during Show.
Imports Xunit

' The super warehouse's products panel and its stock entry, through the screens their menus open, on a
' copy of the jalnevan database the build makes.
Public Class SuperArmazemTests

    ' Painel 2 > Super Armazém (frmMenuSoArmazem2) shows the products panel Fz02MenuProdutos17, which
    ' lists the products on opening through its summary load.
    <Fact>
    Public Sub OSuperArmazemListaOsProdutosAoAbrir()
        VendaOutrasTests.NaSessao(
            Sub(St)
                ' Only these columns are given, and the rest take the table's defaults. This is
                ' the only product seeded, so it must be row 0 and the legend must read 1/1.
                SplitFormsTests.Consultar(St, "INSERT INTO tb03Produtos (CodigoProduto, Designacao, CodigoUnidadeProduto, MetodoCusteio, PrecoDeVenda, DescontoDePromocaoUnidade, CodigoProdutoExterno, ApelidoDaUnidade, DataExpiracao) VALUES ('P1', 'Arroz', 'UN', 'FIFO', 100, '%', 'Vazio', 'Un', '2030-01-01 00:00:00')")
                Using Armazem As New PelvoBex.frmMenuSoArmazem2
                    Armazem.Show()
                    ' Single throws unless exactly one panel of this type sits in the container,
                    ' so a menu that failed to open it, or opened it twice, fails here.
                    Dim Produtos = Armazem.contentorSala.Controls.OfType(Of PelvoBex.Fz02MenuProdutos17)().Single()
                    ' Column 1 holds the product code and column 3 its designation; no other
                    ' column is checked.
                    Assert.Equal({"P1", "Arroz"}, {CStr(Produtos.tabelaProdutos.Rows(0).Cells(1).Value), CStr(Produtos.tabelaProdutos.Rows(0).Cells(3).Value)})
                    Assert.Equal("Listados: 1/1", Produtos.legentaTotalProdutos.Text)
                End Using
            End Sub)
    End Sub

    ' Its price search with a decimal minimum, typed as the program's Portuguese culture writes it
    ' ("600,5"), lists the products priced within the range.
    <Fact>
    Public Sub OSuperArmazemPesquisaPorPrecoComDecimais()
        VendaOutrasTests.NaSessao(
            Sub(St)
                ' UNION ALL inserts both rows in one statement: Sumo priced 1000 and Água priced
                ' 500, otherwise identical.
                SplitFormsTests.Consultar(St, "INSERT INTO tb03Produtos (Numeracao, CodigoMicroCategoriaProduto, CodigoProduto, Designacao, CodigoUnidadeProduto, QuantidadeGrossista, StockMinimo, StockMaximo, Comentario, PrecoDeVenda, LimitePreventivo, CodigoDeBarras, MetodoCusteio, CriterioDoPreco, CodigoCriterioDoPreco, ValeIVA, Excluido, AutoActualizarPrecoCoEstoque, TaxaDeLucro, CaracterizacaoAduaneira, NumeroOnu, PrecoFixoDeCompra, DataRegisto, EmPromocao, DescontoDePromocao, DescontoDePromocaoUnidade, CodigoDoImposto, CodigoDoImpostoAGT, CodigoMotivo, TaxaDoImposto, DesignacaoDoMotivo, TempoDeGarantia, NomeDoImposto, CodigoCategoriaImpostoAGT, CodigoProdutoExterno, EstoqueActual, EssaCategoriaExpira, NomeDaCategoria, NomeDaUnidade, ApelidoDaUnidade, DataExpiracao, CodigoModulo) " &
                                          "SELECT 91, 'MCP01', 'PX1', 'Sumo', 'UNI01', 1, 0, 0, '', 1000, 0, 'B1', 'FIFO', 'Fixo', 'F', 1, 0, 0, 0, '', '', 1000, '2026-01-05', 0, 0, 'Kz', 'IMP01', 'NOR', 'IVA', 14, 'Sem isenção', 0, 'IVA 14%', 'IVA', 'M1', 0, 0, 'Geral', 'Unidade', 'un', '2099-12-31', 'VD' " &
                                          "UNION ALL SELECT 92, 'MCP01', 'PX2', 'Água', 'UNI01', 1, 0, 0, '', 500, 0, 'B2', 'FIFO', 'Fixo', 'F', 1, 0, 0, 0, '', '', 500, '2026-01-05', 0, 0, 'Kz', 'IMP01', 'NOR', 'IVA', 14, 'Sem isenção', 0, 'IVA 14%', 'IVA', 'M2', 0, 0, 'Geral', 'Unidade', 'un', '2099-12-31', 'VD'")
                Using Armazem As New PelvoBex.frmMenuSoArmazem2
                    Armazem.Show()
                    Dim Produtos = Armazem.contentorSala.Controls.OfType(Of PelvoBex.Fz02MenuProdutos17)().Single()
                    ' With the comma as decimal separator the range is 600.5 to 2000. Sumo at 1000
                    ' falls inside it and Água at 500 falls below it.
                    Produtos.textoPrecoMinimo.Text = "600,5"
                    Produtos.textoPrecoMaximo.Text = "2000"
                    ' The grid is read right after this with nothing else triggered, so the
                    ' filtered list must already be in it once the selector is checked.
                    Produtos.selectorPorPrecoDecrescente.Checked = True
                    Assert.Equal({"Sumo"}, Produtos.tabelaProdutos.Rows.Cast(Of DataGridViewRow)().Select(Function(L) CStr(L.Cells(3).Value)))
                End Using
            End Sub)
    End Sub

    ' The stock entry's "+" (FrmEstoqueAddPro17) opens FrmCadastroCustosAdd17, whose services are
    ' the sub-accounts of 75.2.
    <Fact>
    Public Sub OCustoDoLoteOfereceAsSubContasDe752()
        VendaOutrasTests.NaSessao(
            Sub(St)
                ' The 62.1 child is the negative case: only children whose parent is 75.2 may
                ' reach the combo.
                SplitFormsTests.Consultar(St, "INSERT INTO tb09SubcontasFilho (SubcontaPai, SubcontaFilho, Designacao) VALUES ('75.2', '75.2.1', 'Transporte'), ('62.1', '62.1.1', 'Outra')")
                Using Custo As New PelvoBex.FrmCadastroCustosAdd17
                    Custo.Show()
                    Assert.Equal({"Transporte"}, Custo.comboServico.Items.Cast(Of String)().ToArray())
                End Using
            End Sub)
    End Sub

End Class
