Imports Xunit

' The members the first commit left empty that the last pass of issue 27 gave bodies, through the
' screens their menus open, on a copy of the jalnevan database the build makes.
Public Class MembrosVaziosRestoTests

    ' Painel 2 > Super Armazém (frmMenuSoArmazem2) shows the products panel Fz02MenuProdutos17, which
    ' lists the products on opening through its summary load.
    <Fact>
    Public Sub OSuperArmazemListaOsProdutosAoAbrir()
        VendaOutrasTests.NaSessao(
            Sub(St)
                SplitFormsTests.Consultar(St, "INSERT INTO tb03Produtos (CodigoProduto, Designacao, CodigoUnidadeProduto, MetodoCusteio, PrecoDeVenda, DescontoDePromocaoUnidade, CodigoProdutoExterno, ApelidoDaUnidade, DataExpiracao) VALUES ('P1', 'Arroz', 'UN', 'FIFO', 100, '%', 'Vazio', 'Un', '2030-01-01 00:00:00')")
                Using Armazem As New PelvoBex.frmMenuSoArmazem2
                    Armazem.Show()
                    Dim Produtos = Armazem.contentorSala.Controls.OfType(Of PelvoBex.Fz02MenuProdutos17)().Single()
                    Assert.Equal({"P1", "Arroz"}, {CStr(Produtos.tabelaProdutos.Rows(0).Cells(1).Value), CStr(Produtos.tabelaProdutos.Rows(0).Cells(3).Value)})
                    Assert.Equal("Listados: 1/1", Produtos.legentaTotalProdutos.Text)
                End Using
            End Sub)
    End Sub

    ' The stock entry's "+" (FrmEstoqueAddPro17) opens FrmCadastroCustosAdd17, whose services are
    ' the sub-accounts of 75.2.
    <Fact>
    Public Sub OCustoDoLoteOfereceAsSubContasDe752()
        VendaOutrasTests.NaSessao(
            Sub(St)
                SplitFormsTests.Consultar(St, "INSERT INTO tb09SubcontasFilho (SubcontaPai, SubcontaFilho, Designacao) VALUES ('75.2', '75.2.1', 'Transporte'), ('62.1', '62.1.1', 'Outra')")
                Using Custo As New PelvoBex.FrmCadastroCustosAdd17
                    Custo.Show()
                    Assert.Equal({"Transporte"}, Custo.comboServico.Items.Cast(Of String)().ToArray())
                End Using
            End Sub)
    End Sub

End Class
