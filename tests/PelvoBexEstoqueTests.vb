Imports System.IO
Imports Lanrobex
Imports Mono.Data.Sqlite
Imports PelvoBex
Imports Xunit

' The jobs of the stock, product and accounting screens that 005's menus open, through
' the business classes they call, on a copy of the jalnevan database the build makes.
<Collection("Sessao005")>
Public Class PelvoBexEstoqueTests

    ''' <summary>A fresh copy of the built database (jalnevan, or MenataSystem beside the program) with the rows of the SQL added; returns its connection string.</summary>
    Private Shared Function Base(ByVal Sql As String, Optional ByVal Origem As String = "Dados/Bancos/jalnevan.accdb") As String
        Dim St As String = BancoDeTeste.Base(Sql, Origem)
        VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao = St
        Return St
    End Function

    ''' <summary>The first column of every row the SQL gives, straight from the SQLite file.</summary>
    Private Shared Function Consultar(ByVal St As String, ByVal Sql As String) As List(Of Object)
        Dim Lista As New List(Of Object)
        Using Ligacao As New SqliteConnection("Data Source=" & St.Split("'"c)(3))
            Ligacao.Open()
            Using Leitor = New SqliteCommand(Sql, Ligacao).ExecuteReader()
                While Leitor.Read()
                    Lista.Add(Leitor.GetValue(0))
                End While
            End Using
        End Using
        Return Lista
    End Function

    Private Const Contas As String = "INSERT INTO tb09Contas (Classe, Conta, Designacao) VALUES (4, 45, 'Caixa'), (1, 11, 'Imobilizações corpóreas');"

    ' A product in the shop: 10 units in one batch there, bought from F1; none in the warehouse.
    Private Const Produto As String =
        "INSERT INTO tb01Fornecedores (CodigoFornecedor, Designacao) VALUES ('F1', 'Grossista');" &
        "INSERT INTO tb03Produtos (Numeracao, CodigoProduto, Designacao, EstoqueActual, MetodoCusteio, PrecoFixoDeCompra, DataExpiracao) VALUES (1, 'P1', 'Arroz', 10, 'FIFO', 250, '2027-06-30 00:00:00');" &
        "INSERT INTO tb03LoteProdutos (Numeracao, CodigoLote, CodigoProduto, PrecoCompraUnitario, DataExpiracao, Username, QuantidadeInicial, Existencia, Historico, DataRegistoDiario, LotePadrao, CodigoFornecedor, NomeLote, DataCompra, PrecoCompraTotal, NumeroDaFactura, CustosGeraisTotal, UsuarioMesmo) " &
        "VALUES (1, 'L1', 'P1', 250, '2027-06-30 00:00:00', 'joao', 12, 10, '', '2026-03-01 00:00:00', 'False', 'F1', 'Lote 1', '2026-03-01 00:00:00', 3000, 'FT 7', '0', 'joao');"

    ' Diversos000: the lines kept (each written in FLancamentoPersonal) are posted as one movement,
    ' then cleared.
    <Fact>
    Public Sub LancamentosDiversosViramUmMovimentoEApagamSe()
        Dim St As String = Base(Contas & "INSERT INTO tbAjudaLancamentoContabil (Numeracao, Codigo, Conta, Operacao, Debito, Credito) VALUES (1, '001', '45', 'D', 500, 0), (2, '002', '11', 'C', 0, 500);")
        Dim Linhas As New Ajuda80(St)
        Dim Lista = Linhas.LISTAR_CONTAS()
        Assert.Equal({"Caixa", "Imobilizações corpóreas"}, Lista.Select(Function(L) L.Designacao))
        Assert.Equal(500.0, Lista.Sum(Function(L) L.Credito))

        Dim Id As String = New LancamentoPersonalizadoTudo(St).LANCAR_CONJUNTO_DE_CONTAS("Acerto", Lista, False, "joao")
        Linhas.INICIALIZANDO_A_TABELA_APAGANDO_TUDO()
        Assert.Equal({"11", "45"}, Consultar(St, "SELECT CodigoConta FROM tb05Lancamentos WHERE CodigoMovimento = '" & Id & "' ORDER BY CodigoConta").Select(Function(C) CStr(C)))
        Assert.Equal(500.0, CDbl(Consultar(St, "SELECT SUM(Debito) - SUM(Credito) + 500 FROM tb05Lancamentos WHERE CodigoMovimento = '" & Id & "'").Single()))
        Assert.Empty(Linhas.LISTAR_CONTAS())
    End Sub

    ' F01PreFluxoDeCaixa: a month day by day, each day's debits, credits and balance.
    <Fact>
    Public Sub FluxoDeCaixaMostraCadaDiaDoMes()
        ' The program runs in the user's Portuguese culture (the month's days are written "5-3-2026").
        Dim Antes As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("pt-PT")
        Try
            FluxoDeMarco()
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = Antes
        End Try
    End Sub

    Private Shared Sub FluxoDeMarco()
        Dim St As String = Base("INSERT INTO tb05Lancamentos (CodigoMovimento, CodigoConta, Debito, Credito, DataRegistoDiario) VALUES ('M1', '45', 300, 0, '2026-03-05 00:00:00'), ('M1', '11', 0, 100, '2026-03-05 00:00:00'), ('M2', '45', 0, 50, '2026-03-20 00:00:00');")
        Dim Dias = New FluxoCaixaResumoMensalDiarioRELATORIO01(St).RESUMO_MENSAL_POR_DIAS(2026, 3, "joao", "", "", "")
        Assert.Equal(31, Dias.Count)
        Dim Dia5 = Dias.Single(Function(D) D.Dia = "05")
        Assert.Equal({300.0, 100.0, 200.0}, {Dia5.ValorDebito, Dia5.ValorCredito, Dia5.ValorSaldo})
        Assert.Equal("Red", Dias.Single(Function(D) D.Dia = "20").CorSaldo)
        Assert.Equal("2ª Quinzena", Dias.Single(Function(D) D.Dia = "20").Quinzena)
    End Sub

    ' Fz45ComparaMercadoria and Fz45ServicoTerceirosNovo: a purchase of goods and a bought service are
    ' posted as movements whose debits and credits match.
    <Fact>
    Public Sub CompraDeMercadoriaEServicoDeTerceirosSaoLancados()
        Dim St As String = Base("")
        Dim Compra As New LancamentoDeCompra(St)
        Dim Id As String = Compra.LANCAR_UMA_COMPRA_DE_MERCADORIAS(1000, 140, 640, 500, 0, 0, False, "joao")
        Assert.Equal(2140.0, CDbl(Consultar(St, "SELECT SUM(Debito) FROM tb05Lancamentos WHERE CodigoMovimento = '" & Id & "'").Single()))
        Assert.Equal(2140.0, CDbl(Consultar(St, "SELECT SUM(Credito) FROM tb05Lancamentos WHERE CodigoMovimento = '" & Id & "'").Single()))

        Compra.LANCAR_UM_UM_SERVICO_DE_TERCEIROS("75.2.1", "Limpeza", 114, 0, 0, 100, 14, 0, False, "joao")
        Dim Servico As String = CStr(Consultar(St, "SELECT CodigoMovimento FROM tb05Movimentos WHERE Historico = 'Limpeza'").Single())
        Assert.Equal(114.0, CDbl(Consultar(St, "SELECT Valor FROM tb05Movimentos WHERE CodigoMovimento = '" & Servico & "'").Single()))
        Assert.Equal({100.0, 14.0}, Consultar(St, "SELECT Debito FROM tb05Lancamentos WHERE CodigoMovimento = '" & Servico & "' AND Debito > 0 ORDER BY Debito DESC").Select(Function(V) CDbl(V)))
    End Sub

    ' FDetalheLoteamento and FzMatPriEstoque2: the batches of a product and of a raw material.
    <Fact>
    Public Sub LotesDoProdutoEDaMateriaPrimaSaoListados()
        Dim St As String = Base(Produto & "INSERT INTO tb18LoteMateriaPrima (CodigoLoteMatPri, CodigoMateriaPrima, PrecoCompra, DataExpiracao, QuantidadeInicial, Existencia) VALUES ('LM1', 'MP1', 80, '2027-01-01 00:00:00', 40, 25), ('LM2', 'MP2', 10, '2027-01-01 00:00:00', 5, 5);")
        Dim Lote As LoteEstoque = New LoteEstoque(St).LISTAR_LOTES_DESTE_PRODUTO("P1").Single()
        Assert.Equal({"Lote 1", "10", "FT 7"}, {Lote.Nome_Lote, Lote.Existencia, Lote.NumeroDaFactura})
        Assert.Equal(250.0, Lote.PrecoUnitarioDeCompra)

        Dim Materia As LoteMateriaPrima = New LoteMateriaPrima(St).LISTAR_TODOS_LOTES_ORIGINAIS("MP1").Single()
        Assert.Equal({"LM1", "40", "25"}, {Materia.Id_Lote, CStr(Materia.Existencia_Inicial), CStr(Materia.Existencia_Actual)})
    End Sub

    ' Frm02DetalhePrdutoVendido: the lot of 10 sold in two sales, of 3 and 5 at 400 (tax 56 a unit); each row's
    ' tax is its sale's, and the last row carries the totals of cost, revenue and tax.
    <Fact>
    Public Sub ReceitasDeUmProdutoVendidoSomamCustoReceitaEImposto()
        VendaOutrasTests.NaSessao(Sub(St)
                                      SplitFormsTests.Consultar(St, Produto &
                                          "INSERT INTO tb03DetalheLoteadoDoItemDeVenda (CodigoItemVenda, CodigoLote, Quantidade, PrecoCompra, CodigoProduto) VALUES ('I1', 'L1', 3, 250, 'P1'), ('I2', 'L1', 5, 250, 'P1');" &
                                          "INSERT INTO tb03DetalheVendaMercadorias (CodigoItemVenda, CodigoProduto, PrecoUnitario, Quantidade, CMV, ImpostoDeConsumo, TaxaDoImpostoDeConsumo, NomeUnidadeProduto) VALUES ('I1', 'P1', 400, 3, 750, 56, 14, 'Un'), ('I2', 'P1', 400, 5, 1250, 56, 14, 'Un');")
                                      Dim Linhas As List(Of ProdutoVendidoRELATORIO) = New ProdutoVendidoRELATORIO().LISTAR_PRODUTOS2("P1", True)
                                      Assert.Equal({168.0, 280.0}, Linhas.Select(Function(L) L.IvaTotal).OrderBy(Function(V) V))
                                      Assert.Equal({"2.000,0000", "3.200,0000", "448,0000"}, {Linhas.Last().GlobalCMmvTexto, Linhas.Last().GlobalRecitaBrutatexto, Linhas.Last().GlobalIvaTexto})
                                  End Sub)
    End Sub

    ' F014MateriaPrimaEstoqueCORRECTOR (FzMatPriEstoque2's Devolver): lot LM1, 25 left at 80, gives back
    ' 4 only with its return entry; a save whose footer totals are no number posts nothing and leaves
    ' the lot whole.
    <Fact>
    Public Sub DevolucaoDeMateriaPrimaSoDescontaOLoteComOLancamento()
        Dim St As String = Base(Produto &
            "INSERT INTO tb09SubcontasPai (Conta, SubcontaPai, Designacao) VALUES (32, '32.1', 'Cereais');" &
            "INSERT INTO tb14MateriaPrima (Numeracao, CodigoMateriaPrima, SubContaPai, Designacao, Observacao, SubContaFilho) VALUES (1, 'MP1', '32.1', 'Arroz em casca', '', '32.1.1');" &
            "INSERT INTO tb18LoteMateriaPrima (CodigoLoteMatPri, CodigoMateriaPrima, PrecoCompra, DataExpiracao, QuantidadeInicial, Existencia, CodigoFornecedor) VALUES ('LM1', 'MP1', 80, '2027-01-01 00:00:00', 40, 25, 'F1');")
        Using Ecra As New F014MateriaPrimaEstoqueCORRECTOR
            Ecra.rodapeCodigoMatPrima.Text = "MP1"
            Ecra.rodapeIdLote.Text = "LM1"
            Ecra.Show()
            Ecra.textoQuantidade.Text = "5"
            ' The pre-tax total as the footer holds it before any recalculation.
            Ecra.rodapePrecoTotalSemImposto.Text = "Vazio"
            Assert.Throws(Of InvalidCastException)(Sub() SplitFormsTests.ClicarEFecharAviso(Ecra.botaoGuardar))
            Assert.Equal(25, CInt(Consultar(St, "SELECT Existencia FROM tb18LoteMateriaPrima").Single()))

            Ecra.textoQuantidade.Text = "4"
            SplitFormsTests.ClicarEFecharAviso(Ecra.botaoGuardar)
        End Using
        Assert.Equal(21, CInt(Consultar(St, "SELECT Existencia FROM tb18LoteMateriaPrima").Single()))
        Assert.Equal(320.0, CDbl(Consultar(St, "SELECT Valor FROM tb05Movimentos").Single()))
    End Sub

    ' FzMenuFabricas2 and Fz02MenuMateriaPrima: the factories, with the product each makes, and the raw
    ' materials, with their category.
    <Fact>
    Public Sub FabricasEMateriasPrimasSaoListadas()
        Dim St As String = Base(Produto &
            "INSERT INTO tb09SubcontasPai (Conta, SubcontaPai, Designacao) VALUES (23, '23.1', 'Produção de arroz'), (32, '32.1', 'Cereais');" &
            "INSERT INTO tb18Fabricas (Numeracao, CodigoFabrica, Designacao, Conta, SubContaPai, Observacao, CodigoProduto) VALUES (1, 'FB1', 'Descasque', 23, '23.1', '', 'P1');" &
            "INSERT INTO tb14MateriaPrima (Numeracao, CodigoMateriaPrima, SubContaPai, Designacao, Observacao, SubContaFilho) VALUES (1, 'MP1', '32.1', 'Arroz em casca', '', '32.1.1');")
        Dim Fabricas As New Fabrica(St)
        Dim F As Fabrica = Fabricas.LISTAR().Single()
        Assert.Equal({"FB1", "Descasque", "Arroz"}, {F.Codigo_Fabrica, F.Designacao, F.Nome_Produto})

        Dim Materias As New MateriaPrima(St)
        Dim M As MateriaPrima = Materias.LISTAR_MATERIAS_PRIMAS().Single()
        Assert.Equal({"MP1", "Arroz em casca", "Cereais"}, {M.Codigo_Materia_Prima, M.Designacao, M.Categoria_Mat})
    End Sub

    ' FzPacotes > new batch (F018Pacotes): the batch is saved in its factory with the quantity and the
    ' observation typed.
    <Fact>
    Public Sub LoteNovoGuardaAObservacaoEscrita()
        Dim St As String = Base("")
        Using Ecra As New F018Pacotes
            Ecra.rodapeIdPacoteLote.Text = "Novo"
            Ecra.rodapeFabrica1.Text = "FB1"
            Ecra.Show()
            Ecra.textoQuantidade.Text = "30"
            Ecra.txtObservacao.Text = "Arroz da colheita de Março"
            SplitFormsTests.ClicarEFecharAviso(Ecra.Button13)
        End Using
        Assert.Equal({"FB1", "30", "Arroz da colheita de Março"}, {"CodigoFabrica", "Quantidade", "Observacao"}.Select(Function(C) CStr(Consultar(St, "SELECT " & C & " FROM tb18Pacotes").Single())))
    End Sub

    ' FzPacotes with emptied batches hidden: a batch just added (F018Pacotes) is listed in its factory,
    ' counts as not emptied and opens with its quantity.
    <Fact>
    Public Sub LoteNovoApareceEAbreNaFabrica()
        Dim St As String = Base("INSERT INTO tb18Fabricas (Numeracao, CodigoFabrica, Designacao, Conta, SubContaPai, Observacao, CodigoProduto) VALUES (1, 'FB1', 'Descasque', 23, '23.1', '', 'P1');")
        Using Ecra As New F018Pacotes
            Ecra.rodapeIdPacoteLote.Text = "Novo"
            Ecra.rodapeFabrica1.Text = "FB1"
            Ecra.Show()
            Ecra.textoQuantidade.Text = "30"
            SplitFormsTests.ClicarEFecharAviso(Ecra.Button13)
        End Using
        Dim Lotes As New Pacote(St)
        Dim Codigo As String = Lotes.BUSCAR_CODIGO("FB1", Lotes.LISTAR_NOMES_DE_PACOTES_DESTA_FABBRICA("FB1", True).Single())
        Assert.True(Lotes.ESTE_LOTE_NA_ESTA_ESVAZIADO(Codigo))
        Assert.Equal(30, Lotes.BUSCAR_UM_PACOTE(Codigo).Quantidade)
    End Sub

    ' Fz02MenuMateriaPrima > new type (F014MateriaPrima): saved with no category picked from the list,
    ' it is refused and nothing is written.
    <Fact>
    Public Sub MateriaPrimaSemCategoriaEhRecusada()
        Dim St As String = Base("")
        Using Ecra As New F014MateriaPrima
            Ecra.Show()
            Ecra.textoDesignacao.Text = "Milho"
            SplitFormsTests.ClicarEFecharAviso(Ecra.botaoGuardar)
        End Using
        Assert.Empty(Consultar(St, "SELECT CodigoMateriaPrima FROM tb14MateriaPrima"))
    End Sub

    ' FrmCriarInventario: an inventory is created with every product; the counted quantity sets the
    ' stock, and concluding confirms it.
    <Fact>
    Public Sub InventarioCriadoContaOsProdutosEConclui()
        Dim St As String = Base(Produto)
        Dim Inventarios As New Inventario(St)
        Dim Codigo As String = Inventarios.ADICIONAR23(New Date(2026, 3, 10), "Fim do trimestre", "Inventário", "joao")
        Assert.Equal(1, Inventarios.QUANTOS_INVENTARIOS_NAO_CONFIRMADOS_EXISTEM())
        Dim Linhas As New ProdutosDoInventario(St)
        Dim Linha As ProdutosDoInventario = Linhas.LISTAR_PRODUTOS_DESTE_INVENTARIO(Codigo).Single()
        Assert.Equal({"P1", "10"}, {Linha.CodigoProduto, CStr(CInt(Linha.EstoqueAnterior))})

        Linhas.ACTUALIZAR_STOCK(Codigo, "P1", Linha.CodigoItemDoInventario, Linha.PrecoDeCompra, Linha.Dataexpiracao, 10, 7, "joao")
        Assert.Equal(7, CInt(Consultar(St, "SELECT Existencia FROM tb03LoteProdutos WHERE CodigoLote = 'L1'").Single()))
        Assert.True(Linhas.LISTAR_PRODUTOS_DESTE_INVENTARIO(Codigo).Single().FoiConfirmado)

        Assert.True(Inventarios.ACTUALIZAR_CONFIRMANDO(Codigo, 1, 1))
        Assert.Equal(0, Inventarios.QUANTOS_INVENTARIOS_NAO_CONFIRMADOS_EXISTEM())
    End Sub

    ' FrmCriarInventario with no product in stock: concluding the empty inventory keeps a rate of 0,
    ' which the list (Fz01Inventario) reads back.
    <Fact>
    Public Sub InventarioSemProdutosConcluiComTaxaZero()
        Dim St As String = Base("")
        Dim Inventarios As New Inventario(St)
        Dim Codigo As String = Inventarios.ADICIONAR23(New Date(2026, 3, 10), "Loja nova", "Inventário", "joao")
        Assert.True(Inventarios.ACTUALIZAR_CONFIRMANDO(Codigo, 0, 0))
        Assert.Equal(0.0, Inventarios.LISTAR23(False).Single().TaxaExecussao)
    End Sub

    ' FrmTransferirParaArmazemA: units go back from the shop's batches to the warehouse.
    <Fact>
    Public Sub TransferenciaDaLojaParaOArmazemMoveOEstoque()
        Dim St As String = Base(Produto)
        Assert.True(New Estoque17(St).REDUZIR_PRODUTOS_NO_STOCK_TRANSFERINDO("P1", 4, "joao"))
        Assert.Equal(6, New LoteEstoque17(St).BUSCAR_QUANTIDADE_EXISTENTE_NO_ESTOQUE_DESTE_PRODUTO_AGORA("P1"))
        Assert.Equal(4, New EstoqueSuper(St).BUSCAR_ESTOQUE_DINAMICO_DOS_LOTES("P1"))
    End Sub

    ' FichaStockSuperRELATORIO and FichaEstoqueOriginal (the stock cards): a batch costing 12 plus 0.5
    ' a unit, 70 left, is worth 875 in the balance.
    <Fact>
    Public Sub LoteComCentimosValeOCustoExacto()
        Dim St As String = Base("INSERT INTO tb03LoteProdutosSUPER (CodigoLote, CodigoProduto, PrecoCompraUnitario, CustoAdicionalUnitario, DataExpiracao, QuantidadeInicial, Existencia, DataRegistoDiario) VALUES ('LS1', 'P1', '12', 0.5, '2027-06-30 00:00:00', 70, 70, '2026-03-01 00:00:00');" &
                                "INSERT INTO tb03LoteProdutos (CodigoLote, CodigoProduto, PrecoCompraUnitario, CustoAdicionalUnitario, DataExpiracao, QuantidadeInicial, Existencia, DataRegistoDiario) VALUES ('L1', 'P1', 12, 0.5, '2027-06-30 00:00:00', 70, 70, '2026-03-01 00:00:00');")
        Assert.Equal(875.0, New FichaSuper(St, #3/2/2026#, "P1").Lotes_Não_Vazios.Single().Total)
        Assert.Equal(875.0, New Ficha(St, #3/2/2026#, "P1").Lotes_Não_Vazios.Single().Total)
    End Sub

    ' The stock cards and the sales' stock reduction: a batch costing 12 plus 0.5 a unit keeps its unit
    ' cost of 12.5.
    <Fact>
    Public Sub LoteComCentimosGuardaOCustoUnitario()
        Dim St As String = Base("INSERT INTO tb03Produtos (Numeracao, CodigoProduto, MetodoCusteio) VALUES (1, 'P1', 'FIFO');" &
                                "INSERT INTO tb03LoteProdutosSUPER (CodigoLote, CodigoProduto, PrecoCompraUnitario, CustoAdicionalUnitario, DataExpiracao, QuantidadeInicial, Existencia, DataRegistoDiario) VALUES ('LS1', 'P1', '12', 0.5, '2027-06-30 00:00:00', 70, 70, '2026-03-01 00:00:00');" &
                                "INSERT INTO tb03LoteProdutos (CodigoLote, CodigoProduto, PrecoCompraUnitario, CustoAdicionalUnitario, DataExpiracao, QuantidadeInicial, Existencia, DataRegistoDiario) VALUES ('L1', 'P1', 12, 0.5, '2027-06-30 00:00:00', 70, 70, '2026-03-01 00:00:00');")
        Assert.Equal(12.5, New FichaSuper(St, #3/2/2026#, "P1").Lotes_Não_Vazios.Single().Preco_Compra)
        Assert.Equal(12.5, New Ficha(St, #3/2/2026#, "P1").Lotes_Não_Vazios.Single().Preco_Compra)
        Assert.Equal(12.5, New LoteNaoVazioSuper(St).LISTAR_TODOS_LOTES_ORIGINAIS_NAO_VAZIOS_AGORA("P1").Single().Preco_Compra)
        Assert.Equal(12.5, New LoteNaoVazio17(St).LISTAR_TODOS_LOTES_ORIGINAIS_NAO_VAZIOS_AGORA("P1").Single().Preco_Compra)
        Assert.Equal(12.5, New LoteNaoVazio(St).LISTAR_TODOS_LOTES_ORIGINAIS_NAO_VAZIOS_AGORA("P1").Single().Preco_Compra)
    End Sub

    ' FrmDefinidorDeTaxaDePrecos and FrmArredondamentoDePrecos: the margin that gives the price typed in
    ' or rounded up reaches the product through VeriaveisDoMomento.
    <Fact>
    Public Sub MargemDoPrecoDesejadoOuArredondadoVoltaAoProduto()
        ' Cost 100, IVA 15%: 138 with IVA is a 20% margin; 137.2 rounded to tens is 140.
        Assert.Equal(20.0, FrmDefinidorDeTaxaDePrecos.MARGEM(100, 138, 15))
        Assert.Equal(140.0, FrmArredondamentoDePrecos.ARREDONDAR(137.2, 10))
        Assert.Equal(140.0, FrmArredondamentoDePrecos.ARREDONDAR(140, 10))
        Assert.Equal(0.0, FrmDefinidorDeTaxaDePrecos.MARGEM(0, 138, 15))

        Dim St As String = Base("", "MenataSystem.accdb")
        FrmDefinidorDeTaxaDePrecos.GUARDAR_TAXA(St, 21.7391)
        Assert.Equal(21.7391, CDbl(Consultar(St, "SELECT DoubleDoMomento FROM VeriaveisDoMomento").Single()))
    End Sub

    ' F03ProdutosExpirados (the product's batches, from the products menu): a batch still in date is
    ' not removed as an expired one; the expired batch is emptied.
    <Fact>
    Public Sub SoOLoteExpiradoEhRemovido()
        VendaOutrasTests.NaSessao(Sub(St)
                                      Dim Codigo As String = VendaOutrasTests.Produto(St, "Arroz", 1000)
                                      SplitFormsTests.Consultar(St, "DELETE FROM tb03LoteProdutos; INSERT INTO tb03LoteProdutos (CodigoLote, CodigoProduto, DataExpiracao, QuantidadeInicial, Existencia, NomeLote, DataRegistoDiario, DataCompra) VALUES " &
                                                                    "('L1', '" & Codigo & "', '2020-06-30 00:00:00', 12, 5, 'Velho', '2020-03-01 00:00:00', '2020-03-01 00:00:00'), ('L2', '" & Codigo & "', '2099-06-30 00:00:00', 12, 10, 'Novo', '2026-03-01 00:00:00', '2026-03-01 00:00:00');")
                                      Using Ecra As New F03ProdutosExpirados
                                          Ecra.rodapeCodigoProduto.Text = Codigo
                                          Ecra.rodapeExpira.Text = "True"
                                          Ecra.Show()
                                          For Each Lote In {"L2", "L1"}
                                              Ecra.Tabela.ClearSelection()
                                              Ecra.Tabela.Rows.Cast(Of Windows.Forms.DataGridViewRow)().Single(Function(L) CStr(L.Cells(1).Value) = Lote).Selected = True
                                              SplitFormsTests.FecharAvisosDurante(AddressOf Ecra.botaoRemover.PerformClick)
                                          Next
                                      End Using
                                      Assert.Equal({0L, 10L}, Consultar(St, "SELECT Existencia FROM tb03LoteProdutos ORDER BY CodigoLote").Select(Function(E) CLng(E)))
                                  End Sub)
    End Sub

    ' F18AddMatPriNumPacote (a factory's batch, from FzPacotes): the raw material clicked is taken from
    ' its lots; adding again without clicking a row takes nothing from the row the reloaded list selects.
    <Fact>
    Public Sub AMateriaPrimaSoEntraNoPacoteDepoisDeEscolhida()
        VendaOutrasTests.NaSessao(Sub(St)
                                      Dim Codigo As String = VendaOutrasTests.Produto(St, "Arroz", 1000)
                                      SplitFormsTests.Consultar(St, "INSERT INTO tb18Fabricas (CodigoFabrica, Designacao, Conta, SubContaPai, Observacao, CodigoProduto) VALUES ('FB1', 'Descasque', 23, '23.1', '', '" & Codigo & "');" &
                                          "INSERT INTO tb18Pacotes (CodigoPacote, CodigoFabrica, Designacao) VALUES ('PC1', 'FB1', 'Lote A');" &
                                          "INSERT INTO tb14MateriaPrima (CodigoMateriaPrima, SubContaPai, Designacao, Observacao, SubContaFilho) VALUES ('MP1', '32.1', 'Arroz em casca', '', '32.1.1'), ('MP2', '32.1', 'Milho', '', '32.1.2');" &
                                          "INSERT INTO tb18LoteMateriaPrima (CodigoLoteMatPri, CodigoMateriaPrima, PrecoCompra, QuantidadeInicial, Existencia) VALUES ('LM1', 'MP1', 80, 40, 25), ('LM2', 'MP2', 10, 5, 5);")
                                      Using Ecra As New F18AddMatPriNumPacote
                                          Ecra.rodapeCodigoPacote.Text = "PC1"
                                          Ecra.Show()
                                          Ecra.TabelaDeMatPri.ClearSelection()
                                          Ecra.TabelaDeMatPri.Rows(1).Selected = True
                                          GetType(Windows.Forms.DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Ecra.TabelaDeMatPri, {New Windows.Forms.DataGridViewCellEventArgs(0, 1)})
                                          Ecra.TextBox1.Text = "2"
                                          SplitFormsTests.FecharAvisosDurante(AddressOf Ecra.Button4.PerformClick)
                                          SplitFormsTests.FecharAvisosDurante(AddressOf Ecra.Button4.PerformClick)
                                      End Using
                                      Assert.Equal({25L, 3L}, Consultar(St, "SELECT Existencia FROM tb18LoteMateriaPrima ORDER BY CodigoLoteMatPri").Select(Function(E) CLng(E)))
                                  End Sub)
    End Sub

    ' Super Armazém's stock entry (FrmEstoqueAddPro17): two costs added to the lot as FrmCadastroCustosAdd17
    ' adds them, then the first removed with the "-" by the code the list shows: the other cost stays.
    <Fact>
    Public Sub CustoRemovidoDoLoteSuperDeixaOOutro()
        Dim Custos As New CustosAdicionaisDoLoteSuper(Base(""))
        Custos.ADICIONAR("Lt01", "Transporte", 1500, 1, 0, "75.2.1", "FT 7", "Sem comentários")
        Custos.ADICIONAR("Lt01", "Descarga", 500, 1, 0, "75.2.2", "FT 8", "Sem comentários")
        Assert.True(Custos.EXCLUIR_ITEM(Custos.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA("Lt01")(0).CodigoCustoDoLote))
        Assert.Equal({"Descarga"}, Custos.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA("Lt01").Select(Function(C) C.Designacao))
    End Sub

    ' The products' stock entry (FrmEstoqueAddPro2): the same with the costs FrmCadastroCustosAdd adds.
    <Fact>
    Public Sub CustoRemovidoDoLoteDeixaOOutro()
        Dim Custos As New CustosAdicionaisDoLote(Base(""))
        Custos.ADICIONAR("Lt01", "Transporte", 1500, 1, 0, "75.2.1", "FT 7", "Sem comentários")
        Custos.ADICIONAR("Lt01", "Descarga", 500, 1, 0, "75.2.2", "FT 8", "Sem comentários")
        Assert.True(Custos.EXCLUIR_ITEM(Custos.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA("Lt01")(0).CodigoCustoDoLote))
        Assert.Equal({"Descarga"}, Custos.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA("Lt01").Select(Function(C) C.Designacao))
    End Sub

    ' Exportar serviços (FrmProdutosExportacao for services): Excluir existente on a service puts the
    ' service in the recycle bin and leaves a product of the same name alone.
    <Fact>
    Public Sub ServicoExcluidoNaExportacaoEhOServico()
        HotelViagensPeloMenuTests.NaSessao("INSERT INTO tb03Produtos (Numeracao, CodigoProduto, Designacao) VALUES (1, 'P1', 'Alojamento');",
            Sub(St)
                Using Ecra As New FrmProdutosExportacao
                    Ecra.rodapeEntidade.Text = "Servico"
                    Ecra.Show()
                    Ecra.Tabela.Rows(0).Selected = True
                    SplitFormsTests.FecharAvisosDurante(AddressOf Ecra.botaoExcluir.PerformClick)
                End Using
                Assert.True(CBool(Consultar(St, "SELECT Excluido FROM tb011Servicos WHERE CodigoServico = 'HT'").Single()))
                Assert.False(CBool(Consultar(St, "SELECT Excluido FROM tb03Produtos WHERE CodigoProduto = 'P1'").Single()))
            End Sub)
    End Sub

End Class
