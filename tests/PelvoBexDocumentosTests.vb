Imports System.IO
Imports Mono.Data.Sqlite
Imports Xunit

' The jobs of the documents, services and control-panel screens (frm013AddServicoRealizado,
' frm013PecaMecanica, frmGeralCategoriaServico13, FrmNotaDeCobranca, F02RelatorioMapaDeNC,
' FrmCatdividasConcebidas, Fz02MenuClientesMarketing, FrmOrcamentoCadastro99, and Frm00MinhaSerie
' that the series menus now open), through the business classes they call, on a copy of the built
' jalnevan database.
Public Class PelvoBexDocumentosTests

    ''' <summary>One client of category CATX, added as the clients' screen adds it; returns its code.</summary>
    Private Shared Function UmCliente(St As String) As String
        Dim V As String = ""
        Return New Lanrobex.Cliente(St, "Cliente").ADICIONAR("CATX", "Ana Kiala", V, "923000000", V, V, V, "5000000000", V, V, V, V, V, V, V, V, V, V, V, V, V, V, 0, V, V, V, V)
    End Function

    Private Const Categoria As String = "INSERT INTO tb01CategoriaClientes (Numeracao, CodigoCategoriaCliente, Designacao, Excluido) VALUES (91, 'CATX', 'Particulares', 0);"

    ' frm013AddServicoRealizado: a service added to a pro-forma goes to the pro-forma's lines only; added
    ' again it grows in quantity; removed it leaves the list.
    <Fact>
    Public Sub ServicoAcrescentadoAoDocumentoCresceESaiDaLista()
        Dim St As String = Base("INSERT INTO tb011Servicos (Numeracao, CodigoServico, Designacao, PrecoDeVenda, TaxaDoImposto, CodigoTipoRetencao, PossuiRetencaoNaFonte, TaxaRetencaoNaFonte) " &
                                "VALUES (91, 'SVX1', 'Alinhamento', '1000', '14', 'Padrao', 'False', 0);")
        Dim Linhas As New Lanrobex.ServicosRealizadosDeUmaPSREAL23(St, True)
        Dim Item As String = Linhas.ADICIONAR_NOVO_ITEM("PSX1", "SVX1", "Alinhamento", 1000, 2, 14, 100, "", 0, 126, Now.Date, "0", "", "", "Un", 0, "IVA", "IVA", "IVA", True)
        Assert.True(Linhas.JA_EXISTE_ESTE_SERVICO_NO_SEXTO("PSX1", "SVX1"))
        Linhas.INCREMENTAR_QUANTIDADE("PSX1", "SVX1", 1, 0)

        Dim Linha = Linhas.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA("PSX1").Single()
        Assert.Equal(3.0, Linha.Quantidade)
        Assert.Equal((900 + 126) * 3.0, Linha.PT_com_IMposto)
        Assert.Empty(New Lanrobex.ServicosRealizadosDeUmaPSREAL23(St, False).LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA("PSX1"))

        Assert.True(Linhas.EXCLUIR_ITEM("PSX1", Item))
        Assert.Empty(Linhas.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA("PSX1"))
    End Sub

    ' frm013PecaMecanica: a new part is found by its name (as the parts window picks it), and a change
    ' of name and price reads back.
    <Fact>
    Public Sub PecaNovaEncontradaPeloNomeEAlterada()
        Dim Pecas As New Lanrobex.Material(Base(""))
        Dim Codigo As String = Pecas.ADICIONAR_MATERIAL1("Filtro de óleo", "", True, 2500)
        Assert.Equal(Codigo, Pecas.BUSCAR_CODIGO_DE_UMA_CATEGORIA_DE_FORNECEDOR("Filtro de óleo"))

        Assert.True(Pecas.ACTUALIZAR(Codigo, "Filtro de ar", 3000))
        Assert.Equal("Filtro de ar", Pecas.BUSCAR_UM_MATERIAL(Codigo).Designacao)
        Assert.Equal(3000.0, Pecas.BUSCAR_UM_MATERIAL(Codigo).Preco_de_Venda)
    End Sub

    ' frm013PecaMecanica: a new part not ticked as ours is stored as not ours.
    <Fact>
    Public Sub PecaNovaQueNaoEhNossaFicaGuardadaAssim()
        Dim St As String = Base("")
        Dim Codigo As String = New Lanrobex.Material(St).ADICIONAR_MATERIAL1("Filtro de óleo", "", False, 2500)
        Assert.False(CBool(SplitFormsTests.Consultar(St, "SELECT EhNosso FROM tb011MateriaisPS WHERE CodigoMaterialDePS = '" & Codigo & "'")(0)))
    End Sub

    ' frmGeralCategoriaServico13: a new service category is found by its name (as the services screens
    ' pick it), and a renamed one under the new name.
    <Fact>
    Public Sub CategoriaDeServicoNovaEAlterada()
        Dim Categorias As New Lanrobex.CategoriaServico(Base(""))
        Dim Codigo As String = Categorias.ADICIONAR1("Mecânica", "")
        Assert.Equal(Codigo, Categorias.BUSCAR_CODIGO_DE_CATEGORIA1("Mecânica"))

        Assert.True(Categorias.ACTUALIZAR1(Codigo, "Electricidade", "auto"))
        Assert.Equal("Electricidade", Categorias.BUSCAR_NOME_DE_CATEGORIA(Codigo))
    End Sub

    ' FrmNotaDeCobranca: a collection notice for an invoice carries the client and the invoice with
    ' the value, is issued at once, and an issued one can no longer be deleted.
    <Fact>
    Public Sub AvisoDeCobrancaEmitidoComAFactura()
        Dim St As String = Base(Categoria)
        Dim Cliente As String = UmCliente(St)
        Dim Notas As New Lanrobex.NotaDeCobranca(St)
        Dim Codigo As String = Notas.ADD_INICIALIZADO("CX1", 2026, Cliente, "admin", "Administrador")
        Call New Lanrobex.NotaDeCobrancaDetalhe(St).ADD1(Codigo, "0", "FT 2026/7", "FT", "15000", Now.Date, "VDX7", "admin")
        Assert.True(Notas.ACTUALIZAR(Codigo, 15000, 500, "AC " & Codigo))

        Dim Nota = Notas.BUSCAR_UMA_NOTA(Codigo, 100)
        Assert.Equal("Ana Kiala", Nota.NomeDoDoCliente)
        Assert.Equal(15000.0, Nota.Valor_recibo)
        Assert.Equal("FT 2026/7", New Lanrobex.NotaDeCobrancaDetalhe(St).LISTAR_ITENS(Codigo, 100).Single().CodigoDocOrigemAGT)
        Assert.False(Notas.APAGAR_MESMO(Codigo))
    End Sub

    ' FrmNotaDeCobranca: the notice's line keeps the type of the invoice it collects.
    <Fact>
    Public Sub LinhaDoAvisoDeCobrancaGuardaOTipoDaFactura()
        Dim St As String = Base(Categoria)
        Dim Codigo As String = New Lanrobex.NotaDeCobranca(St).ADD_INICIALIZADO("CX1", 2026, UmCliente(St), "admin", "Administrador")
        Call New Lanrobex.NotaDeCobrancaDetalhe(St).ADD1(Codigo, "0", "FT 2026/7", "FT", "15000", Now.Date, "VDX7", "admin")
        Assert.Equal("FT", New Lanrobex.NotaDeCobrancaDetalhe(St).LISTAR_ITENS(Codigo, 100).Single().CodigoTipoDocumento)
    End Sub

    ' F02RelatorioMapaDeNC: a credit note of today is in today's map, with its document type, document
    ' and value.
    <Fact>
    Public Sub NotaDeCreditoNoMapaDoDia()
        Dim Notas As New Lanrobex.NotaDecredito(Base(""))
        Dim Codigo As String = Notas.ADICIONAR_VENDA_INICIALIZADA("CX1", "Venda", "FT 2026/3", 4500, Now, Now.Year, "admin")
        Dim Nota = Notas.LISTAR_VENDAS(Now.Date, Now.Date, 100).Single()
        Assert.Equal(Codigo, Nota.CodigoRecibo)
        Assert.Equal("NC", Nota.CodigoTipoDocumento)
        Assert.Equal("FT 2026/3", Nota.CodigoDocOrigem)
        Assert.Equal(4500.0, Nota.Valor)
        Assert.Empty(Notas.LISTAR_VENDAS(Now.Date.AddDays(-9), Now.Date.AddDays(-1), 100))
    End Sub

    ' FrmCatdividasConcebidas: a category added is listed, renamed, and leaves the list once excluded.
    <Fact>
    Public Sub CategoriaDeDividaConcedidaListadaAlteradaEExcluida()
        Dim Categorias As New Lanrobex.CategoriaDividaConcebida(Base(""))
        Assert.True(Categorias.ADICIONAR("DCX1", "Empréstimo"))
        Assert.Equal("DCX1", Categorias.BUSCAR_CODIGO_POR_NOME("Empréstimo"))

        Assert.True(Categorias.ACTUALIZAR("DCX1", "Adiantamento"))
        Assert.Contains("Adiantamento", Categorias.LISTAR_TODOS_NOMES())
        Assert.True(Categorias.excluir("DCX1"))
        Assert.DoesNotContain("Adiantamento", Categorias.LISTAR_TODOS_NOMES())
    End Sub

    ' Fz02MenuClientesMarketing: a client never contacted is due a contact the interval from today (the
    ' first run's final consumer, client '0', is listed too).
    <Fact>
    Public Sub ClienteSemContactoTemOProximoNoIntervalo()
        Dim St As String = Base(Categoria)
        UmCliente(St)
        Dim Cliente = New Lanrobex.ClienteMarketing(St).LISTAR_CLIENTES(30).Single(Function(C) C.CodigoCliente <> "0")
        Assert.Equal("Ana Kiala", Cliente.NomeCliente)
        Assert.Equal(Now.Date.AddDays(30), Cliente.DataproximaConversa)
        Assert.Equal("Faltam 30 dias", Cliente.Situacao)
    End Sub

    ' FrmOrcamentoCadastro99: a month's budget is opened once, and its planned values change.
    <Fact>
    Public Sub OrcamentoDoMesAbertoEAlterado()
        Dim Orcamentos As New Lanrobex.OrcamentoMensal99(Base(""))
        Assert.False(Orcamentos.EXISTE_ORCAMENTO_DESTE_MES(2091, 3))
        Dim Codigo As String = Orcamentos.ADICIONAR14(2091, 3, "admin", 1000, 800)
        Assert.True(Orcamentos.EXISTE_ORCAMENTO_DESTE_MES(2091, 3))

        Assert.True(Orcamentos.ACCTUALIZAR_VALORES(Codigo, 2091, 3, 1500, 900))
        Dim Orcamento = Orcamentos.BUSCAR_UMA_VENDA(Codigo)
        Assert.Equal(1500.0, Orcamento.ReceitasPrevistas)
        Assert.Equal(900.0, Orcamento.DespesasPrevistas)
    End Sub

    ' Frm00MinhaSerie, opened by the series menus with the origin "P": a new series of that origin is
    ' the one shown, and once discontinued there is none.
    <Fact>
    Public Sub SerieNovaDaOrigemPEAPadraoAteSerDescontinuada()
        Dim Series As New Lanrobex.SerieDeDocumento(Base())
        Assert.True(Series.ADICIONAR33("2091Z", "Sem comentário", 12, Now.Date, Now.Date.AddYears(12), "Profissional", "P"c))
        Assert.True(Series.EXISTE_UMA_SERIE_PADRAO_EM_DIA23("P"))
        Assert.Equal("2091Z", Series.BUSCAR_NOME_DASERIE_PADRAO23("P"))

        Series.DESCONTINUAR_UMA_SERIE("2091Z")
        Assert.False(Series.EXISTE_UMA_SERIE_PADRAO_EM_DIA23("P"))
    End Sub

    ' The manual document's sale, "Adicionar produto" (FrmDetalhesDeVendaManual1): a product not yet
    ' on the sale, confirmed with a quantity of 2, becomes the sale's line with that quantity and its
    ' price.
    <Fact>
    Public Sub ProdutoConfirmadoNaVendaManualEntraNaVenda()
        Dim Antes As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        Dim Gostos As Lanrobex.Preferencias = PelvoBex.NAVEGANDO.NÓS_GOSTAMOS
        Try
            Dim St As String = VendaFRTests.AbrirCaixa()
            Using Ecra As New PelvoBex.FrmDetalhesDeVendaManual1
                Ecra.rodapeCodigoVenda.Text = "VMX1"
                Ecra.Show()
                Ecra.comboProduto.SelectedItem = "Sumo"
                Ecra.textoQuantidade.Text = "2"
                Ecra.botaoConfirmarSo.PerformClick()
            End Using
            Dim Linha = New Lanrobex.VendasDetalhes(St).LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA("VMX1").Single()
            Assert.Equal("PX1", Linha.CodigoProduto)
            Assert.Equal({2.0, 1000.0}, {Linha.Quantidade, Linha.PU_Sem_Imposto})
        Finally
            VendaFRTests.FecharCaixa(Gostos, Antes)
        End Try
    End Sub

    ' FrmTodasRubricas99: a budget's executed receipts of 1000.4 and expenses of 250.5 give a receipt
    ' total and a balance with their cents.
    <Fact>
    Public Sub ReceitasExecutadasComCentimosNoTotalENoSaldo()
        Dim St As String = Base("")
        Dim Codigo As String = New Lanrobex.OrcamentoMensal99(St).ADICIONAR14(2091, 3, "admin", 1000, 800)
        SplitFormsTests.Consultar(St, "INSERT INTO tb08RubricasDoOrcamento (CodigoRubricaOrcamento, CodigoCategoriaGasto, CodigoOrcamento, ValorPrevisto, ValorRealizado, Natureza) VALUES " &
                                      "('0091', 'CGX1', '" & Codigo & "', 1000, 1000.4, 'Receita'), ('0092', 'CGX2', '" & Codigo & "', 800, 250.5, 'Despesa');")
        Dim Estatistica As New Lanrobex.RubricaEstatisticamente99(St, Codigo)
        Assert.Equal(1000.4, Estatistica.Total_Receitas_Executadas, 6)
        Assert.Equal(749.9, Estatistica.Saldo_do_Orcamento, 6)
    End Sub
End Class

' 005's sales documents read as one uniform record (VendaUniversalOK, for the period's report), on a copy
' of the built jalnevan database made the run's database; they share it with the other tests of 005's
' session, so they run in the collection Sessao005.
<Collection("Sessao005")>
Public Class PelvoBexDocumentosDaVendaTests

    ' A sale with a commercial discount of 10 and a financial one of 5 keeps each in its own field and
    ' 15 as the total; confirmed and not rectified, it reads back as confirmed.
    <Fact>
    Public Sub VendaDeMercadoriaGuardaCadaDescontoEAConfirmacao()
        PelvoBex.VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao = Base(
            "INSERT INTO tb03VendasMercadoria (CodigoVenda, CodigoCliente, NomeCliente, ValorVenda, DataRegistoDiario, Username, ValorCaixa, DescontoComercial, DescontoFinanceiro, Confirmada, ImpostoDeConsumo, " &
            "EstadoDoDocumento, CodigoEncomenda, DataDaUltimaModificacao, MotivoDaAlteracaoDoEstado, UsernameDoModificador, CodigoDeBarrasDaVenda, TipoDeEmissao, NifDoCliente, TelefoneDoCliente, " &
            "CodigoDoDocumentoNoSaft, DataEnvioDaMercadoria, EnderecoDeCargaXML, EnderecoDeDescargaXML, MoradaDoCliente, OrigemDoDocumento, CodigoActividadeEconomicaAGT, CaeNata, EstadoDeRectificacaoPorNC) " &
            "VALUES ('VX1', '0', 'Consumidor final', 1000, '2026-12-10 00:00:00', 'admin', 1125, 10, 5, 1, 140, " &
            "'N', 'Vazio', '2026-12-10 00:00:00', 'Vazio', 'admin', 'Vazio', 'FR', '999999999', '0', " &
            "'FR A/1', '2026-12-10 00:00:00', 'Vazio', 'Vazio', 'Vazio', 'P', '47190', 'CN', 'N');")

        Dim Venda As PelvoBex.VendaUniversalOK = PelvoBex.VendaUniversalOK.CONVERTER_DOCUMENTO_PARA_VENDA_UNIVERSAL("VX1", "VD")
        Assert.Equal({10.0, 5.0, 15.0}, {Venda.ValorDescontoComercial, Venda.ValorDescontoFinanceiro, Venda.ValorDescontoTotal})
        Dim Lida As PelvoBex.VendaOK = PelvoBex.VendaOK.BUSCAR_UMA_VENDA_DE_MERCADORIA23("VX1")
        Assert.True(Lida.Foi_Confirmada)
        Assert.False(Lida.Foi_Rectificada)
    End Sub

    ' A code that no document has is found as none: each document's lookup gives Nothing.
    <Fact>
    Public Sub UmCodigoSemDocumentoNaoDevolveNenhumDocumento()
        PelvoBex.VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao = Base("")
        Assert.Null(PelvoBex.VendaOK.BUSCAR_UMA_VENDA_DE_MERCADORIA23("VX9"))
        Assert.Null(PelvoBex.VendaProformaOK.BUSCAR_UMA_VENDA("VX9"))
        Assert.Null(PelvoBex.VendaServicoOK.BUSCAR_UMA_VENDA_DE_SERVICO23("VX9"))
        Assert.Null(PelvoBex.VendaServicoProformaOK.BUSCAR_UMA_VENDA_DE_SERVICO23("VX9"))
        Assert.Null(PelvoBex.ContraVendaOK.BUSCAR_UMA_VENDA1("VX9"))
        Assert.Null(PelvoBex.ReciboEmitidoOK.BUSCAR_UM_PAGAMENTO("VX9"))
    End Sub

    ''' <summary>The same service document of 1000 with 140 of tax, a commercial discount of 50 and a
    ''' financial one of 20, nothing paid yet, as a service sale (tb011VendasServicos) and a quote.</summary>
    Private Shared Function DocumentoDeServico(Tabela As String) As String
        Return "INSERT INTO " & Tabela & " (CodigoVendaServico, CodigoCliente, NomeCliente, ValorVenda, DataRegistoDiario, Username, CMV, ImpostoDeConsumo, DescontoComercial, DescontoFinanceiro, " &
            "CodigoCategoriaServico, EstadoDoDocumento, ComentarioZona1, ComentarioZona2, ComentarioZona3, ComentarioZona4, CodigoEncomenda, DataDaUltimaModificacao, MotivoDaAlteracaoDoEstado, " &
            "UsernameDoModificador, CodigoDeBarrasDaVenda, TipoDeEmissao, NifDoCliente, TelefoneDoCliente, CodigoDoDocumentoNoSaft, DataEnvioDaMercadoria, EnderecoDeCargaXML, EnderecoDeDescargaXML, " &
            "MoradaDoCliente, OrigemDoDocumento, OrderReferencesAGT, ReferencesAGT, CodigoActividadeEconomicaAGT, CaeNata, LocalDeEntregaDosprodutos, EstadoDeRectificacaoPorNC, UsuarioMesmo, " &
            "CodigoTipoProjecto, CodigoProjecto, CodigoDaPreFactura, CodigoDaPreFacturaAGT) " &
            "VALUES ('PX1', '0', 'Consumidor final', 1000, '2026-12-10 00:00:00', 'admin', '0', 140, 50, 20, " &
            "'Vazio', 'N', 'Vazio', 'Vazio', 'Vazio', 'Vazio', 'Vazio', '2026-12-10 00:00:00', 'Vazio', " &
            "'admin', 'Vazio', 'FT', '999999999', '0', 'FT A/1', '2026-12-10 00:00:00', 'Vazio', 'Vazio', " &
            "'Vazio', 'P', 'Vazio', 'Vazio', '47190', 'CN', 'Vazio', 'N', 'admin', " &
            "'Vazio', 'Vazio', 'Vazio', 'Vazio');"
    End Function

    ' A service sale takes its commercial discount off, as every other document does: it nets
    ' 1000 - 50 + 140 - 20 = 1070.
    <Fact>
    Public Sub VendaDeServicoTiraODescontoComercialDoValorLiquido()
        PelvoBex.VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao = Base(DocumentoDeServico("tb011VendasServicos"))
        Assert.Equal(1070.0, PelvoBex.VendaServicoOK.BUSCAR_UMA_VENDA_DE_SERVICO23("PX1").ValorLiquido)
    End Sub

    ' A quote with nothing paid yet writes its net value of 1070 in words, not the 0 paid.
    <Fact>
    Public Sub OrcamentoEscreveOValorLiquidoPorExtenso()
        PelvoBex.VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao = Base(DocumentoDeServico("tb011VendasServicosProf"))
        Dim Orcamento As PelvoBex.VendaServicoProformaOK = PelvoBex.VendaServicoProformaOK.BUSCAR_UMA_VENDA_DE_SERVICO23("PX1")
        Assert.Equal(1070.0, Orcamento.ValorLiquido)
        Assert.Equal(New Torvalor.NumeroPorExtenso().CONVERTER_PARA_EXTENSO_AOA(1070), Orcamento.Valor_Liquido_Extenso)
    End Sub

    ' An order of 1000 with 140 of tax, less a commercial discount of 10 and a financial one of 5,
    ' nets 1125.
    <Fact>
    Public Sub EncomendaLevaOTotalComImpostoAoValorLiquido()
        PelvoBex.VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao = Base(
            "INSERT INTO tb03Encomendas (CodigoVenda, CodigoCliente, NomeCliente, ValorVenda, DataRegistoDiario, Username, CMV, DescontoComercial, DescontoFinanceiro, ImpostoDeConsumo, " &
            "EstadoDoDocumento, CodigoEncomenda, DataDaUltimaModificacao, MotivoDaAlteracaoDoEstado, UsernameDoModificador, CodigoDeBarrasDaVenda, TipoDeEmissao, NifDoCliente, TelefoneDoCliente, " &
            "CodigoDoDocumentoNoSaft, DataEnvioDaMercadoria, EnderecoDeCargaXML, EnderecoDeDescargaXML, MoradaDoCliente, OrigemDoDocumento, CodigoActividadeEconomicaAGT, EstadoDeRectificacaoPorNC) " &
            "VALUES ('EX1', '0', 'Consumidor final', 1000, '2026-12-10 00:00:00', 'admin', '0', 10, 5, 140, " &
            "'N', 'EX1', '2026-12-10 00:00:00', 'Vazio', 'admin', 'Vazio', 'NE', '999999999', '0', " &
            "'NE A/1', '2026-12-10 00:00:00', 'Vazio', 'Vazio', 'Vazio', 'P', '47190', 'N');")

        Dim Encomenda As PelvoBex.VendaUniversalOK = PelvoBex.VendaUniversalOK.CONVERTER_DOCUMENTO_PARA_VENDA_UNIVERSAL("EX1", "ENCO")
        Assert.Equal(1125.0, Encomenda.ValorLiquido)
    End Sub
End Class
