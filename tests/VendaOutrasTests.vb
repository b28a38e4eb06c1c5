Imports PelvoBex
Imports Xunit

' 005's sale screens brought in with their pieces (issues 13-15), driven under Xvfb on the session
' of SplitFormsTests (a copy of the built jalnevan database).
Public Class VendaOutrasTests

    ''' <summary>A laundry-category product in unit UNI01 at the price given, as the product screens add it; returns its code.</summary>
    Private Shared Function Produto(ByVal St As String, ByVal Categoria As String, ByVal Nome As String, ByVal Preco As Double) As String
        Return New Lanrobex.Produto(St).ADICIONAR1("IVA", Nome, Preco, Categoria, "UNI01", 1, 0, 100, "", 0, "FIFO", Nome, "Preço fixo", "0", True, False, "0", "", "", Preco,
                                                   False, 0, "%", 14, "IVA", "Sem isenção", "IMP01", 0, "IVA 14%", "NOR", Nome, False, False, "Lavagem", "Peça", "pc", Now.AddYears(1))
    End Function

    ' F02TelaDeVendaMBrisalor (the simple sale screen): two products go into the basket; the same
    ' product chosen again adds to its line; a line removed leaves the other.
    <Fact>
    Public Sub VendaSimplesLevaDoisProdutosESomaORepetido()
        Dim Caixa = NAVEGANDO.NÓS_A_NOSA_CAIXA, MinhaCaixa = NAVEGANDO.NÓS_A_MINHA_CAIXA, Somos = NAVEGANDO.NÓS_SOMOS
        Dim Cultura As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        ' The program runs in the user's Portuguese culture (its constants hold dates as "31-12-2026").
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("pt-PT")
        Try
            Dim St As String = SplitFormsTests.Sessao()
            Dim Categoria As String = CStr(SplitFormsTests.Consultar(St, "SELECT CodigoMicroCategoriaProduto FROM tb03MicroCategoriaProdutos WHERE Designacao = 'Lavagem'")(0))
            SplitFormsTests.Consultar(St, "INSERT INTO tb03UnidadeProdutos (Numeracao, CodigoUnidadeProduto, Designacao, Excluido, Abreviatura) VALUES (1, 'UNI01', 'Peça', 0, 'pc')")
            SplitFormsTests.Consultar(St, _
                                      "INSERT INTO tb100TiposDocAGT (Numeracao, CodigoTipoDocumento, Designacao, Apelido, Modulo, Comentario, Excluido, CodigoSerieAplicacao, CodigoSerieManual, CodigoSerieIntegrado) VALUES (1, 'VD', 'Venda a dinheiro', 'VD', 'Vendas', '', 0, '2026A', 'Vazio', 'Vazio')")
            Produto(St, Categoria, "Arroz", 1000)
            Produto(St, Categoria, "Feijão", 500)
            NAVEGANDO.NÓS_GOSTAMOS.DE_ECRAM = New Lanrobex.ConstantesDeResolucaoDeEcram(St).BUSCAR_VARIAVEIS_DE_ECRA()
            NAVEGANDO.NÓS_GOSTAMOS.DE_GLOBAIS = New Lanrobex.PreferenciasGlobais(St).CRIA_PREFERENCIAS_GLOBAIS()
            NAVEGANDO.NÓS_A_NOSA_CAIXA = New Lanrobex.Caixa(St) With {.Codigo_Caixa = "CX1"}
            NAVEGANDO.NÓS_A_MINHA_CAIXA = New Lanrobex.CaixaIndividual(St) With {.CodigoCaixaIndividual = "CXI1"}
            NAVEGANDO.NÓS_SOMOS = New Lanrobex.Parametros(St) With {.EnderecoXML = "Vazio"}
            Dim Venda As String
            Using Ecra As New F02TelaDeVendaMBrisalor
                Ecra.Show()
                Venda = Ecra.rodapeCodigoFactura.Text
                For Each Escolha In {("Arroz", "1"), ("Feijão", "2"), ("Arroz", "1")}
                    Ecra.comboProduto.SelectedItem = Escolha.Item1
                    Ecra.textoQuantidade.Text = Escolha.Item2
                    Ecra.botaoAddProduto.PerformClick()
                Next
                Dim Linhas = Ecra.tabelaProdutos.Rows.Cast(Of Windows.Forms.DataGridViewRow)().ToList()
                Assert.Equal({"Arroz", "Feijão"}, Linhas.Select(Function(L) CStr(L.Cells(1).Value)).OrderBy(Function(N) N))
                Assert.Equal({2, 2}, Linhas.Select(Function(L) CInt(L.Cells(3).Value)))
                Assert.Equal(Linhas.Sum(Function(L) CDbl(L.Cells(4).Value)), CDbl(Ecra.rodapeTotalBrutoComIVA.Text), 4)

                Linhas.First(Function(L) CStr(L.Cells(1).Value) = "Feijão").Selected = True
                Ecra.ExcluirEsteProdutoToolStripMenuItem.PerformClick()
                Assert.Equal(1, Ecra.tabelaProdutos.Rows.Count)
            End Using
            Assert.Equal(1L, SplitFormsTests.Consultar(St, "SELECT COUNT(*) FROM tb03DetalheVendaMercadorias WHERE CodigoVenda = '" & Venda & "'")(0))
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = Cultura
            NAVEGANDO.NÓS_A_NOSA_CAIXA = Caixa
            NAVEGANDO.NÓS_A_MINHA_CAIXA = MinhaCaixa
            NAVEGANDO.NÓS_SOMOS = Somos
        End Try
    End Sub

End Class
