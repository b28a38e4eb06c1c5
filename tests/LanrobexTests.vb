Imports System.IO
Imports Lanrobex
Imports Mono.Data.Sqlite
Imports Xunit

' 006's business classes against a copy of the jalnevan database the build makes, through the
' OleDb stand-in.
Public Class LanrobexTests

    ''' <summary>Reads one value straight from the database behind the connection string.</summary>
    Private Shared Function Valor(ByVal Ligacao As String, ByVal Sql As String) As Object
        Using Conexao As New SqliteConnection("Data Source=" & Ligacao.Split("'"c)(3))
            Conexao.Open()
            Return New SqliteCommand(Sql, Conexao).ExecuteScalar()
        End Using
    End Function

    <Fact>
    Public Sub IntervaloAbertoFechadoGuardaOsMinutosEOExcessoSobreOMaximo()
        Dim Ligacao As String = Base(
            "INSERT INTO tb02CategoriasDeIntervalo VALUES (1, 'CINT01', 'Almoço', 10, 30, 1, 0, 0);" &
            "INSERT INTO tb02Funcionarios (Numeracao, CodigoFuncionario, Nome) VALUES (1, 'F1', 'Ana');")
        Dim Intervalos As New IntervalosDoFuncionario(Ligacao)
        Dim Inicio As New Date(2026, 3, 10, 12, 0, 0)
        Dim Feito As Boolean

        Dim Codigo As String = Intervalos.ADICIONAR_INTERVALO("CINT01", "F1", "Almoço", "", "P1", Inicio, False, Feito)
        Assert.True(Feito)
        Assert.Equal("INFU01", Codigo)
        Assert.True(Intervalos.EXISTE_UM_INTERVALO_ABERTO_DESTE_CARA("F1", Inicio.Date))
        Assert.Equal(Codigo, Intervalos.BUSCAR_CODIGO_DO_INTERVALO_ABERTO("F1", Inicio.Date))
        Assert.False(Intervalos.EXISTE_UM_INTERVALO_ABERTO_DESTE_CARA("F1", Inicio.Date.AddDays(1)))

        Assert.Equal(Codigo, Intervalos.TERMINAR_INTERVALO_SO_ASSINALAR_COMO_FUNCIONARIO(Codigo, Inicio.AddMinutes(45), "Fim", False))
        Assert.False(Intervalos.EXISTE_UM_INTERVALO_ABERTO_DESTE_CARA("F1", Inicio.Date))
        ' A closed break cannot be closed again.
        Assert.Equal("", Intervalos.TERMINAR_INTERVALO_SO_ASSINALAR_COMO_FUNCIONARIO(Codigo, Inicio.AddMinutes(60), "Fim", False))

        Dim Lido As IntervalosDoFuncionario = Intervalos.BUSCAR_UM_INTERVALO(Codigo)
        Assert.Equal(45, Lido.TempoDecorrido)
        Assert.Equal("Ana", Lido.NomeFuncionario)
        Assert.Equal(Inicio, Lido.DataHoraInicio)

        ' 45 minutes against the category's 30: all 45 count, 15 are excess.
        Dim Totais As IntervaloCalculo = Intervalos.BUSCAR_TOTAL_DE_TEMPOS_DOS_INTERVALOS("F1", Inicio.Date)
        Assert.Equal(45, Totais.TotalTempoIntervalo)
        Assert.Equal(30, Totais.TotalTempoMaximo)
        Assert.Equal(15, Totais.TotalExcessoDeIntrvalos)

        ' The day's sum of this break category (the time clock's page per category) reads the
        ' category's 10 to 30 minutes too.
        Dim Dia As IntervaloCalculo = New IntervaloCalculo(Ligacao).BUSCAR_SOMATORIO_DESTE_TIPO_DE_INTERVALO_NO_DIA("CINT01", Inicio.Date, "F1")
        Assert.Equal({45, 10, 30, 15}, {Dia.TotalTempoIntervalo, Dia.TotalTempoMinimo, Dia.TotalTempoMaximo, Dia.TotalExcessoDeIntrvalos})
    End Sub

    <Fact>
    Public Sub ItensDaVendaTotalizamComIVAEODescontoPorUnidade()
        Dim Ligacao As String = Base("INSERT INTO tb03Produtos (Numeracao, CodigoProduto) VALUES (1, 'P1');")
        Dim Itens As New VendasDetalhes(Ligacao)
        ' Price 100 without tax, IVA 14 a unit, 3 units, commercial discount 10 a unit.
        Itens.ADICIONAR1("V1", "P1", "Caneta", 100, 3, 150, 14, 14, New Date(2026, 3, 10), "10", "Un", "", "", "0",
                         "I1", "IVA", "C1", New List(Of ItemDetalhe), 0)
        Dim Linha As VendasDetalhes = Itens.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA("V1").Single()
        Assert.Equal(114.0, Linha.PU_Comm_Imposto)
        Assert.Equal(42.0, Linha.Iva_Total)
        Assert.Equal(300.0, Linha.PT_sem_IMPOSTO)
        Assert.Equal(342.0, Linha.PT_com_IMposto)
        Assert.Equal(270.0, Itens.BUSCAR_PRECO_TOTAL_DE_UMA_VENDA("V1"))
        Assert.Equal(0.0, Itens.BUSCAR_PRECO_TOTAL_DE_UMA_VENDA("V2"))
    End Sub

    ' A product code with no row in the products table carries no withholding.
    <Fact>
    Public Sub ProdutoSemRegistoNaoTemRetencaoNaFonte()
        Dim Imposto As ImpostoNovoIPU = ImpostoNovoIPU.BUSCAR_UM_IMPOSTO(Base(), "VD", "P9")
        Assert.False(Imposto.PossuiRetencao)
        Assert.Equal(0.0, Imposto.TaxaRetencao)
    End Sub

    <Fact>
    Public Sub SaldoDoClienteSomaEntradasESaidas()
        Dim Clientes As New Cliente(Base("INSERT INTO tb01Clientes (CodigoCliente, Designacao, SaldoContacorrente) VALUES ('Cli1', 'Ana', 200);"), "Cliente")
        Assert.True(Clientes.ACTUALIZAR_SALDO("Cli1", 50))
        Assert.True(Clientes.ACTUALIZAR_SALDO("Cli1", -80))
        Assert.Equal(170.0, Clientes.BUSCAR_SALDO_DO_CLIENTE("Cli1"))
        Assert.False(Clientes.ACTUALIZAR_SALDO("Cli9", 50))
    End Sub

    <Fact>
    Public Sub IntervaloDeCategoriaDesconhecidaNaoEGravado()
        Dim Intervalos As New IntervalosDoFuncionario(Base(""))
        Dim Feito As Boolean = True
        Assert.Equal("", Intervalos.ADICIONAR_INTERVALO("Vazio", "F1", "", "", "P1", Now, False, Feito))
        Assert.False(Feito)
        Assert.False(Intervalos.EXISTE_UM_INTERVALO_ABERTO_DESTE_CARA("F1", Now.Date))
    End Sub

    ' A restore from a copy that cannot be read (another program holds it) leaves the database as it was.
    <Fact>
    Public Sub RestauroDeUmaCopiaQueNaoSeLeDeixaOBancoComoEstava()
        Dim Pasta As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Path.Combine(Pasta, "Dados/Bancos"))
        Dim Banco As String = Path.Combine(Pasta, "Dados/Bancos/jalnevan.accdb")
        File.WriteAllText(Banco, "dados")
        File.WriteAllText(Path.Combine(Pasta, "copia.accdb"), "copia")
        Dim Aqui = GetType(CopiasSigenatica).Assembly.GetType("Lanrobex.Moduloteste").GetField("Pasta_Servidora_Aqui")
        Dim Antes As Object = Aqui.GetValue(Nothing)
        Aqui.SetValue(Nothing, Pasta)
        Try
            Using Menata As New MenataJuntoAoAnfitriao, Copia As New FileStream(Path.Combine(Pasta, "copia.accdb"), FileMode.Open, FileAccess.Read, FileShare.None)
                Record.Exception(Sub() CopiasSigenatica.EXECUTAR_UM_RESTAURO_DO_SERVIDOR(Copia.Name))
            End Using
        Finally
            Aqui.SetValue(Nothing, Antes)
        End Try
        Assert.Equal("dados", File.ReadAllText(Banco))
        Directory.Delete(Pasta, True)
    End Sub

    <Fact>
    Public Sub EntradaESaidaDeImobilizadoMovemOEstoque()
        Dim Ligacao As String = Base(
            "INSERT INTO tb06Imobilizados (Numeracao, CodigoImobilizado, Designacao, EstoqueActual) VALUES (1, 'IM1', 'Mesa', 2);")
        Dim Entrada As String = EntradaImobilizado.ADICIONAR_NOVO_ITEM(Ligacao, "IM1", "F1", "FOR1", "ana", 5, New Date(2026, 3, 1))
        Assert.Equal("001", Entrada)
        VendaImobilizadoDetalhe7.ADICIONAR_NOVO_ITEM(Ligacao, "IM1", "S1", "D1", "ana", 3)
        Assert.Equal(4.0, CDbl(Valor(Ligacao, "SELECT EstoqueActual FROM tb06Imobilizados")))
    End Sub

    <Fact>
    Public Sub LotesDaEncomendaSomamNoMesmoLoteEJuntamOsNovos()
        Dim Ligacao As String = Base(
            "INSERT INTO tb03DetalheEncomendas (CodigoItemEncomenda, CodigoEncomenda, CodigoProduto, QuantidadeEfectivada, CMV) VALUES ('I1', 'E1', 'P1', 0, 0);")
        Dim Linhas As New EncomendaDetalhes(Ligacao)
        Assert.True(Linhas.INCREMENTAR_QUANTIDADE_EFECTIVADA1("I1", "E1", "P1", 5, 12, New List(Of ItemENCODetalheCompleto) From {
            New ItemENCODetalheCompleto(Ligacao) With {.Codigo_Lote = "L1", .Quantidade = 3, .Preco_Compra = 2},
            New ItemENCODetalheCompleto(Ligacao) With {.Codigo_Lote = "L2", .Quantidade = 2, .Preco_Compra = 3}}))
        Assert.True(Linhas.INCREMENTAR_QUANTIDADE_EFECTIVADA1("I1", "E1", "P1", 1, 2, New List(Of ItemENCODetalheCompleto) From {
            New ItemENCODetalheCompleto(Ligacao) With {.Codigo_Lote = "L1", .Quantidade = 1, .Preco_Compra = 2}}))
        Dim Lotes = New ItemENCODetalheCompleto(Ligacao).LISTAR_LOTEAMENTO_DE_ENCOMENDA("I1").OrderBy(Function(L) L.Codigo_Lote).ToList()
        Assert.Equal({"L1", "L2"}, Lotes.Select(Function(L) L.Codigo_Lote))
        Assert.Equal({4, 2}, Lotes.Select(Function(L) L.Quantidade))
    End Sub

    ' The item of a product that the order does not have is none.
    <Fact>
    Public Sub ProdutoQueNaoEstaNaEncomendaNaoTemItem()
        Dim Ligacao As String = Base(
            "INSERT INTO tb03DetalheEncomendas (CodigoItemEncomenda, CodigoEncomenda, CodigoProduto) VALUES ('I1', 'E1', 'P1');")
        Dim Linhas As New EncomendaDetalhes(Ligacao)
        Assert.Equal("I1", Linhas.BUSCAR_CODIGO_ITEM_DESTE_PRODUTO_E_DESTA_VENDA("E1", "P1"))
        Assert.Null(Linhas.BUSCAR_CODIGO_ITEM_DESTE_PRODUTO_E_DESTA_VENDA("E1", "P2"))
    End Sub

    ' 5 of the raw material MP1 come from MP1's lot, not from the lot of MP2 read before it.
    <Fact>
    Public Sub MateriaPrimaPedidaSaiSoDosSeusLotes()
        Dim Ligacao As String = Base(
            "INSERT INTO tb18LoteMateriaPrima (CodigoLoteMatPri, CodigoMateriaPrima, Existencia) VALUES ('L1', 'MP2', 10), ('L2', 'MP1', 8);")
        Dim Estoque As New EstoqueMateriPrimaExposicao(Ligacao)
        RHPeloMenuTests.Modais(Sub() Estoque.DESCONTAR_MATERIA_PRIMA_NOS_LOTES("MP1", 5))
        Assert.Equal("10 3", Valor(Ligacao, "SELECT group_concat(Existencia, ' ') FROM (SELECT Existencia FROM tb18LoteMateriaPrima ORDER BY CodigoLoteMatPri)"))
    End Sub

    <Fact>
    Public Sub OcupacaoOcupaOQuartoEASaidaLiberta()
        Dim Ligacao As String = Base(
            "INSERT INTO tb17Quartos (Numeracao, CodigoQuarto, Designacao, EstaOcupado, EstadoDoQuartoPT, CodigoCliente) VALUES (1, 'Q1', 'Quarto 1', 0, 'Livre', '0');" &
            "INSERT INTO tb01Clientes (CodigoCliente, Designacao, Telefone, Contribuinte) VALUES ('Cli1', 'Ana', '923', '500');")
        Dim Ocupacoes As New OcupacaoDoQuarto(Ligacao)
        Dim Entrada As Date = Now.AddHours(-1)
        Dim Codigo As String = Ocupacoes.ADICIONAR_UMA_OCUPACAO("Q1", "S1", "Cli1", 24, Entrada, Entrada.AddHours(24), 5000, "ana")
        Assert.Equal("OCP000001", Codigo)

        Dim Estadia As OcupacaoDoQuarto = Ocupacoes.BUSCAR_ULTIMA_OCUPACAO_DESTE_QUARTO("Q1")
        Assert.Equal(Codigo, Estadia.CodigoOcupacao)
        Assert.Equal("Ana", Estadia.NomeCliente)
        Assert.Equal("Ocupado", Estadia.EstadoOcupacaoPT)
        Assert.Equal(22, Estadia.TempoRestante)
        Assert.Equal("Ocupado Cli1", Valor(Ligacao, "SELECT EstadoDoQuartoPT || ' ' || CodigoCliente FROM tb17Quartos"))

        Assert.True(Ocupacoes.ACTUALIZAR_SAIDA_DO_HOSPEDE("Q1", Codigo, Now))
        Assert.Equal("Finalizada", Ocupacoes.BUSCAR_UMA_OCUPACAO_POR_CODIGO(Codigo).EstadoOcupacaoPT)
        Assert.Equal("Livre 0", Valor(Ligacao, "SELECT EstadoDoQuartoPT || ' ' || CodigoCliente FROM tb17Quartos"))
        Assert.False(Ocupacoes.ACTUALIZAR_SAIDA_DO_HOSPEDE("Q1", Codigo, Now))
    End Sub

    ' The rooms' list of category names gives the names of the room categories, not of the rooms.
    <Fact>
    Public Sub NomesDeCategoriasDosQuartosSaoOsDasCategorias()
        Dim Quartos As New Hotel_Quarto(Base(
            "INSERT INTO tb04CategoriaQuartos (Numeracao, CodigoCategoriaQuarto, Designacao) VALUES (1, 'Q01', 'Duplo');" &
            "INSERT INTO tb04Quartos (Numeracao, CodigoQuarto, CodigoCategoriaQuarto, Designacao) VALUES (1, 'Qt01', 'Q01', 'Quarto 1');"))
        Assert.Equal({"Duplo"}, Quartos.LISTARNOMES_DE_CATEGORIAS())
    End Sub

    <Fact>
    Public Sub IRTDaFaixaSobreAMateriaColectavelDepoisDoINSS()
        ' The IRT table the build ships (Angola's, group A).
        Dim Ligacao As String = Base()
        ' 200000 less 3 % INSS gives 194000; 12500 + 16 % of the 44000 above 150000 gives 19540.
        Dim Calculo As New IRT(Ligacao, 200000, True)
        Assert.Equal(6000.0, Calculo.INSS03, 6)
        Assert.Equal(16000.0, Calculo.INSS08, 6)
        Assert.Equal(194000.0, Calculo.Materia_Colectavel, 6)
        Assert.Equal(19540.0, Calculo.IRT, 6)
        ' Without INSS the whole salary is taxable; up to 100000 nothing is charged.
        Dim SemINSS As New IRT(Ligacao, 200000, False)
        Assert.Equal(0.0, SemINSS.INSS03)
        Assert.Equal(20500.0, SemINSS.IRT, 6)
        Assert.Equal(0.0, New IRT(Ligacao, 100000, True).IRT)
    End Sub

    ' The summary of the employee categories: a category paid 1000 an hour in grade 1 and 1500 in grade 4,
    ' 8 hours a day and 22 days a month, earns 176000 a month in grade 1 and 264000 in grade 4.
    <Fact>
    Public Sub ResumoDasCategoriasDaOSalarioDoQuartoEscalaoComASuaTaxa()
        Dim Resumo As New CategoriaFuncionarioResumo(Base(
            "INSERT INTO tb02CategoriaFuncionario VALUES (1, 'C1', 'Técnico', 0, 1000, 1000, 1000, 1500, 8, 22, '', 1.5, '18', '60', 8, 0, 17, 0, 480, 1, 0, 1000);"))
        Dim Tecnico As CategoriaFuncionarioResumo = Resumo.LISTAR_CATEGORIAS_DE_FUNCIONARIOS().Single(Function(C) C.ID = "C1")
        Assert.Equal(176000.0, Tecnico.S_Hora_Escalao1)
        Assert.Equal(264000.0, Tecnico.S_Hora_Escalao4)
    End Sub

    <Fact>
    Public Sub ContarTodosAnosContaTambemOsQueNaoSaoPadrao()
        ' The build's database holds this year as the default; a year added takes its place.
        Dim Anos As New AnoEconomico(Base())
        Assert.Equal(2091, Anos.ADICIONAR23(2091))
        Assert.Equal(1, Anos.CONTAR_ANOS_PADRAO1())
        Assert.Equal(2, Anos.CONTAR_TODOS_ANOS())
    End Sub

    ' An expense class with one category, on which two expenses were proposed (tb08PreGastos): the
    ' class counts both proposals as its links.
    <Fact>
    Public Sub ClasseDeGastoContaOsPreGastosDasSuasCategorias()
        Dim Classes As New ClasseGasto(Base(
            "INSERT INTO tb00ClasseGastos (Numeracao, CodigoClasseGasto, Designacao, Apelido) VALUES (1, 'CL1', 'Gerais', 'Gerais');" &
            "INSERT INTO tb00CategoriasGastos (Numeracao, CodigoCategoriaGasto, Designacao, Natureza, CodigoClasseGasto) VALUES (91, 'CG91', 'Rendas', 'Despesa', 'CL1');" &
            "INSERT INTO tb08PreGastos (Numeracao, CodigoGasto, CodigoCategoriaGasto, ValorGasto) VALUES (1, 'PG1', 'CG91', 100), (2, 'PG2', 'CG91', 50);"))
        Assert.Equal(2, Classes.QUANTAS_LIGACOES_TEM_COM_PRE_GASTOS("CL1"))
    End Sub

    <Fact>
    Public Sub AutocarroDaMesmaCategoriaComOMesmoNomeEhEncontrado()
        Dim Autocarros As New Autocaro(Base(
            "INSERT INTO tb09Autocarros (Numeracao, CodigoCategoriaAutocarro, CodigoAutocarro, Designacao, Excluido) VALUES " &
            "(1, 'CA1', 'AUTO1', 'Expresso', 0), (2, 'CA1', 'AUTO2', 'Rapido', 0);"))
        ' Renaming AUTO2 to the name AUTO1 holds in the same category is a duplicate.
        Assert.True(Autocarros.EXISTE_UM_SERVICO_DESTA_CATEGORIA_COM_ESTE_NOME_MAS_NAO_EH_ESTE("Expresso", "AUTO2", "CA1"))
        Assert.False(Autocarros.EXISTE_UM_SERVICO_DESTA_CATEGORIA_COM_ESTE_NOME_MAS_NAO_EH_ESTE("Expresso", "AUTO1", "CA1"))
    End Sub

    ' The client's address form (F001EnderecoDeClientes) stores a street typed as "Rua ..." with an
    ' ampersand; made the default, that XML heads the client's invoices with the street once.
    <Fact>
    Public Sub EnderecoComERuaNoNomeSaiInteiroNoCabecalho()
        Dim Enderecos As New EnderecosDeCliente(Base(), "Cliente")
        Dim Codigo As String = Enderecos.ADICIONAR("Cli1", "Angola", "Luanda", "Luanda", "Rua Direita & Filhos", "12", "", "Vazio")
        Dim Cabecalho As String = EnderecoAGT.CONVERTER_DE_XML_PARA_CABECALHO_DO_RELATORIO(Enderecos.BUSCAR_XML_POR_CODIGO(Codigo))
        Assert.Equal("Luanda, Rua Direita & Filhos, 12", Cabecalho.Split({vbCrLf}, StringSplitOptions.None)(0))
    End Sub

    ' The employee and candidate screens show Nvuo's age: 3900 days are 10 whole years, not 11.
    <Fact>
    Public Sub IdadeContaSoOsAnosCompletos()
        Assert.Equal(10, CInt(Nvuo.Calcula_idade(Now.Date.AddDays(-3900))))
    End Sub

    ' A payment method named with an ampersand (tb100FormasDePgmto's Designacao), paid in full as the
    ' room and conversion screens pay, becomes the sale's payment text and reads back whole.
    <Fact>
    Public Sub FormaDePagamentoComEComercialNoNomeEhLidaDeVolta()
        Dim Resumo As FormaDePgmtDaFacturaresumo = ModoPgmtoConverter.DE_NUMEROS_PARA_XML_E_TOTAIS("Cheque & Transferência", "TB", "Banco", 500)
        Assert.Equal(500.0, Resumo.Valor_Banco)
        Dim Forma As ModoPgmtoConverter = ModoPgmtoConverter.DE_TEXTO_PARA_LISTA(Resumo.Texto).Single()
        Assert.Equal({"TB", "Cheque & Transferência"}, {Forma.CodigoAGT, Forma.Designacao})
        Assert.Equal(500.0, Forma.Valor)
    End Sub

    ' A cancelled invoice's debt keeps its residual: its client is no longer listed as owing, and a
    ' sale with no debt has no debt code.
    <Fact>
    Public Sub DividaAnuladaNaoListaOClienteEVendaSemDividaNaoTemCodigo()
        Dim Dividas As New KilapiDado(Base(
            "INSERT INTO tb01Clientes (CodigoCliente, Designacao) VALUES ('Cli1', 'Ana'), ('Cli2', 'Bruno');" &
            "INSERT INTO tb08KilapiDado (Numeracao, CodigoKilapiDado, CodigoCliente, CodigoVendaOuPS, ValorKilapi, ValorResidual, Anulado) VALUES " &
            "(1, 'Kp01', 'Cli1', 'V1', 500, 500, 1), (2, 'Kp02', 'Cli2', 'V2', 300, 300, 0);"))
        Assert.Equal({"Bruno"}, Dividas.LISTAR_NOMES_DE_CLINTES())
        Assert.Equal("Kp02", Dividas.BUSCAR_CODIGO_DO_ILAPI_DESTA_VENDA23("V2"))
        Assert.Equal("", Dividas.BUSCAR_CODIGO_DO_ILAPI_DESTA_VENDA23("V3"))
    End Sub

    ' A debt of 2280.30 paid with 1000.10 and then 1280.20 is paid in full: its sale stops being
    ' notified as due.
    <Fact>
    Public Sub UltimaPrestacaoComCentimosDesligaANotificacaoDaVenda()
        Dim Ligacao As String = Base(
            "INSERT INTO tb03VendasMercadoria (CodigoVenda, ValorAindaNaoLiquidado, NotificarVencimento) VALUES ('V1', 1280.2, 1);" &
            "INSERT INTO tb08KilapiDado (Numeracao, CodigoKilapiDado, Historico, CodigoCaeNata, CodigoCliente, ValorKilapi, TaxaJuros, PrazoEmDias, DataRegistoDiario, CodigoVendaOuPS, CodigoDocumentoAGT, Username, ValorResidual) " &
            "VALUES (1, 'Kp01', 'Venda de mercadoria', 'Venda', 'Cli1', 2280.3, 0, 30, '2026-03-10 00:00:00', 'V1', 'FT A/1', 'admin', 1280.2);" &
            "INSERT INTO tb08KilapiDadoPgmto (Numeracao, CodigoKilapiDadoPgmto, CodigoKilapiDado, ValorDaPrestacao, RegistoAnulado) VALUES (1, 'Kp01', 'Kp01', 1000.1, 0);")
        Assert.True(New KilapiDadoPgmto(Ligacao).ADICIONAR_UMA_PRESTACAO11("Kp01", "R1", "RC A/1", "Venda", 1280.2, "0", New Date(2026, 4, 10), 2, "admin", "admin"))
        Assert.False(CBool(Valor(Ligacao, "SELECT NotificarVencimento FROM tb03VendasMercadoria WHERE CodigoVenda = 'V1'")))
    End Sub

    ' An instalment on client Cli1's debt (CAE Nata "Venda") is stored under Cli1.
    <Fact>
    Public Sub PrestacaoGuardaOClienteDaDivida()
        Dim Ligacao As String = Base(
            "INSERT INTO tb03VendasMercadoria (CodigoVenda, ValorAindaNaoLiquidado, NotificarVencimento) VALUES ('V1', 2280.3, 1);" &
            "INSERT INTO tb08KilapiDado (Numeracao, CodigoKilapiDado, Historico, CodigoCaeNata, CodigoCliente, ValorKilapi, TaxaJuros, PrazoEmDias, DataRegistoDiario, CodigoVendaOuPS, CodigoDocumentoAGT, Username, ValorResidual) " &
            "VALUES (1, 'Kp01', 'Venda de mercadoria', 'Venda', 'Cli1', 2280.3, 0, 30, '2026-03-10 00:00:00', 'V1', 'FT A/1', 'admin', 2280.3);")
        Assert.True(New KilapiDadoPgmto(Ligacao).ADICIONAR_UMA_PRESTACAO11("Kp01", "R1", "RC A/1", "Venda", 500, "0", New Date(2026, 4, 10), 1, "admin", "admin"))
        Assert.Equal("Cli1", Valor(Ligacao, "SELECT CodigoCliente FROM tb08KilapiDadoPgmto"))
    End Sub

    ' A debt of 1000 to supplier FOR1 paid with 250 and 150: each payment row lists that debt, 400
    ' paid and 600 still owed.
    <Fact>
    Public Sub PagamentosDaDividaRecebidaListamAPropriaDivida()
        Dim Ligacao As String = Base(
            "INSERT INTO tb01Fornecedores (CodigoFornecedor, Designacao) VALUES ('FOR1', 'Grossista');" &
            "INSERT INTO tb08KilapiRecebido (Numeracao, AnoEconomico, CodigoKilapiRecebido, CodigoCategoria, Historico, CodigoFornecedor, ValorKilapi, TaxaJuros, PrazoEmDias, DataRegistoDiario, CodigoDocumentoAGT, Anulado, ValorResidual, UsuarioMesmo) " &
            "VALUES (1, 2026, 'KR01', 'CF', 'Compra', 'FOR1', 1000, 0, 30, '2026-03-10 00:00:00', 'FT 7', 0, 600, 'admin');" &
            "INSERT INTO tb08KilapiRecebidoPgmto (Numeracao, CodigoKilapiRecebidoPgmto, CodigoKilapiRecebido, ValorDaPrestacao) VALUES (1, 'KRP01', 'KR01', 250), (2, 'KRP02', 'KR01', 150);")
        Dim Lista As List(Of KIlapiRecebidoTodosDetalhes) = New KIlapiRecebidoTodosDetalhes(Ligacao).LISTAR_TODOS_KILAPI_DADOS11("KR01")
        Assert.Equal({"KR01", "KR01"}, Lista.Select(Function(K) K.Id_kIL))
        Assert.Equal({400.0, 600.0}, {Lista(0).Valor_ja_Pago, Lista(0).Valor_Faltante})
    End Sub

    ' A credit note issued with the reason "Devolução <parcial> & troca": the reference block that goes
    ' with the note's lines into the SAF-T as markup stays well-formed and keeps the reason.
    <Fact>
    Public Sub NotaDeCreditoComEComercialNoMotivoDaUmaReferenciaQueOSaftLe()
        Dim Referencia As New ReferenciasAGT With {.NumeroDocumentoOrigemAGT = "FT A/1", .MotivoDaEmissaoAGT = "Devolução <parcial> & troca"}
        Dim Linha As System.Xml.XmlElement = New System.Xml.XmlDocument().CreateElement("Line")
        Linha.InnerXml = CStr(ReferenciasAGT.CRIAR_LISTA_DE_REFERENCIAS_XML(New List(Of ReferenciasAGT) From {Referencia}))
        Assert.Equal("Devolução <parcial> & troca", Linha.SelectSingleNode("References/Reason").InnerText)
    End Sub

    ' Lanrobex's MODULOSAFT.EXECUTAR keeps the date of the last SAF-T document of the database it is given.
    <Fact>
    Public Sub DataDoUltimoDocumentoSaftEhLidaDaBaseDada()
        Dim Ligacao As String = Base("INSERT INTO tb100DocumentosSaft (Numeracao, CodigoDocumento, DataRegistoDiario) VALUES (1, 'D1', '2026-03-10 00:00:00');")
        Dim Modulo As Type = GetType(ClasseGasto).Assembly.GetType("Lanrobex.MODULOSAFT")
        Modulo.GetMethod("EXECUTAR").Invoke(Nothing, {Ligacao})
        Assert.Equal(New Date(2026, 3, 10), CDate(Modulo.GetField("Data_do_Ultimo_documento").GetValue(Nothing)))
    End Sub

    ' The sales of a period (Venda.LISTAR_VENDAS_DE_UM_PERIODO, whose list the admin's PDF summary of
    ' invoices totals): a sale paid 600 in cash and 540 by bank, with 1200 handed over, reads back a net
    ' of 1140 and 60 of change.
    <Fact>
    Public Sub VendasDoPeriodoTrazemOValorLiquidoEOTroco()
        Dim Ligacao As String = Base(
            "INSERT INTO tb03VendasMercadoria (CodigoVenda, CodigoCliente, NomeCliente, ValorVenda, DataRegistoDiario, Username, ValorCaixa, ValorBanco, ValorLiquidoEntregue, Confirmada, ImpostoDeConsumo, " &
            "EstadoDoDocumento, CodigoEncomenda, DataDaUltimaModificacao, MotivoDaAlteracaoDoEstado, UsernameDoModificador, CodigoDeBarrasDaVenda, TipoDeEmissao, NifDoCliente, TelefoneDoCliente, " &
            "CodigoDoDocumentoNoSaft, DataEnvioDaMercadoria, EnderecoDeCargaXML, EnderecoDeDescargaXML, MoradaDoCliente, OrigemDoDocumento, CodigoMoeda, CodigoActividadeEconomicaAGT, CaeNata, EstadoDeRectificacaoPorNC) " &
            "VALUES ('VX1', '0', 'Consumidor final', 1000, '2026-12-10 00:00:00', 'admin', 600, 540, 1200, 1, 140, " &
            "'N', 'Vazio', '2026-12-10 00:00:00', 'Vazio', 'admin', 'Vazio', 'FR', '999999999', '0', " &
            "'FR A/1', '2026-12-10 00:00:00', 'Vazio', 'Vazio', 'Vazio', 'P', 'AOA', '47190', 'CN', 'N');")
        Dim Lida As Venda = New Venda(Ligacao).LISTAR_VENDAS_DE_UM_PERIODO(New Date(2026, 12, 1), New Date(2026, 12, 31)).Single()
        Assert.Equal(1140.0, Lida.Valor_Liquido)
        Assert.Equal(60.0, Lida.Valor_Troco)
    End Sub

    ' Lines with cents added to a sale on a machine in Portuguese (comma decimals), then more of the
    ' same product: the product's revenue and cost add up the prices and costs as they were given.
    <Fact>
    Public Sub LinhasComCentimosEmPortuguesSomamOPrecoEOCustoDados()
        Dim Antes As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("pt-PT")
        Try
            Dim Ligacao As String = Base("INSERT INTO tb03Produtos (Numeracao, CodigoProduto) VALUES (1, 'P1');")
            Dim Itens As New VendasDetalhes(Ligacao)
            ' 2 x 12.5 at a cost of 7.5, then 1 more at a cost of 2.5.
            Itens.ADICIONAR1("V1", "P1", "Caneta", 12.5, 2, 7.5, 1.75, 14, New Date(2026, 3, 10), "0", "Un", "", "", "0",
                             "I1", "IVA", "C1", New List(Of ItemDetalhe), 0)
            Itens.INCREMENTAR_QUANTIDADE(Itens.BUSCAR_CODIGO_ITEM_DESTE_PRODUTO_E_DESTA_VENDA("V1", "P1"), "V1", "P1", 1, 2.5, New List(Of ItemDetalhe))
            Dim Lucro As New CalculadoraDeLucroDeProdutos(Ligacao)
            Assert.Equal(37.5, Lucro.BUSCAR_RECEITA_TOTAL_SEM_IVA_DESTE_PRODUTO("P1"), 6)
            Assert.Equal(10.0, Lucro.BUSCAR_CMV_TOTAL_DESTE_PRODUTO("P1"), 6)
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = Antes
        End Try
    End Sub

    ''' <summary>A database with the client CL1 (Ana) and the service category CAT1.</summary>
    Private Shared Function BaseDeServicos() As String
        Return Base("INSERT INTO tb01Clientes (CodigoCliente, Designacao) VALUES ('CL1', 'Ana');" &
                    "INSERT INTO tb07CategoriaServicos (CodigoCategoriaServico, Designacao) VALUES ('CAT1', 'Mecânica');")
    End Function

    ' Cancelling an unconfirmed pro-forma deletes that pro-forma, not the sale of the same code.
    <Fact>
    Public Sub ProformaNaoConfirmadaEhExcluidaDaSuaTabela()
        Dim Ligacao As String = Base(
            "INSERT INTO tb011VendasServicosProf (CodigoVendaServico, ValorVenda) VALUES ('Ps1', 0);" &
            "INSERT INTO tb011VendasServicos (CodigoVendaServico, ValorVenda) VALUES ('Ps1', 0);")
        Assert.True(New VendaServicoMecanico013PROF(Ligacao).EXCLUIR_ESTA_VENDA_QUE_NAO_FOI_CONFIRMADA("Ps1"))
        Assert.Equal(0L, Valor(Ligacao, "SELECT COUNT(*) FROM tb011VendasServicosProf WHERE CodigoVendaServico = 'Ps1'"))
        Assert.Equal(1L, Valor(Ligacao, "SELECT COUNT(*) FROM tb011VendasServicos WHERE CodigoVendaServico = 'Ps1'"))
    End Sub

    ' A pro-forma and a sale of the same code, each with one part: each lists its own part, by name.
    <Fact>
    Public Sub PecasDaProformaEDaVendaDoMesmoCodigoSaoAsDeCadaUma()
        Dim Ligacao As String = BaseDeServicos()
        Dim Proforma As String = New VendaServicoMecanico013PROF(Ligacao).ADICIONAR_VENDA_INICIALIZADA("CX1", "CL1", "Ana", New Date(2026, 12, 10), "admin", "admin", "CAT1",
            "z1", "z2", "z3", "PS", 2026, "999999999", "923000000", "PP", "Admin", "47190", "N47", "P", "Vazio", "Vazio", "Vazio", "0", "0", "PJ1", False)
        Dim Venda As String = New VendaServicoMecanico013REAL(Ligacao, False).ADICIONAR_VENDA_INICIALIZADA("CX1", "CL1", "Ana", 0, New Date(2026, 12, 10), "admin", "admin", "CAT1",
            "z1", "z2", "z3", "PS", 2026, "999999999", "923000000", "FT", "Admin", "47190", "N47", "P", "Vazio", "Vazio", "Vazio", "0", "0", "PJ1", False)
        Assert.Equal(Proforma, Venda)
        Valor(Ligacao, "INSERT INTO tb011MateriaisPS (CodigoMaterialDePS, Designacao) VALUES ('M1', 'Filtro de óleo'), ('M2', 'Correia');" &
              "INSERT INTO tb011DetalheMateriaisUsadosProf (CodigoVendaServico, CodigoMaterialDePS, PrecoUnitario, Quantidade) VALUES ('" & Proforma & "', 'M1', 100, 2);" &
              "INSERT INTO tb011DetalheMateriaisUsados (CodigoVendaServico, CodigoMaterialDePS, PrecoUnitario, Quantidade) VALUES ('" & Venda & "', 'M2', 50, 1);")
        Assert.Equal({"Filtro de óleo"}, New DetalhePecasPROF(Ligacao).LISTAR_TODAS_PECAS1(Proforma).Select(Function(P) P.Nome_da_Peca))
        Assert.Equal({"Filtro de óleo"}, New DetalhePecasREAL(Ligacao, True).LISTAR_TODAS_PECAS1(Proforma).Select(Function(P) P.Nome_da_Peca))
        Assert.Equal({"Correia"}, New DetalhePecasREAL(Ligacao, False).LISTAR_TODAS_PECAS1(Venda).Select(Function(P) P.Nome_da_Peca))
    End Sub

    ' A pro-forma (CAE Nata N47, phone 923000000, mother PP A/1) turned into a sale keeps its CAE Nata,
    ' its mother's AGT code and the client's phone.
    <Fact>
    Public Sub ProformaConvertidaGuardaOCaeNataOCodigoAGTDaMaeEOTelefone()
        Dim Ligacao As String = BaseDeServicos()
        Dim Codigo As String = New VendaServicoMecanico013PROF(Ligacao).ADICIONAR_VENDA_INICIALIZADA("CX1", "CL1", "Ana", New Date(2026, 12, 10), "admin", "admin", "CAT1",
            "z1", "z2", "z3", "PS", 2026, "999999999", "923000000", "FP", "Admin", "47190", "N47", "P", "Vazio", "Vazio", "Vazio", "PF1", "PP A/1", "PJ1", False)
        Dim Factura As String = New VendaServicoMecanico013REAL(Ligacao, False).CONVERTER_PROFORMA_PARA_NORMAL(Codigo, "CX1", New Date(2026, 12, 10), "admin", "admin", "Admin", "PJ1", "FT")
        Dim Condicao As String = " FROM tb011VendasServicos WHERE CodigoVendaServico = '" & Factura & "'"
        Assert.Equal("N47", Valor(Ligacao, "SELECT CaeNata" & Condicao))
        Assert.Equal("PP A/1", Valor(Ligacao, "SELECT CodigoDaPreFacturaAGT" & Condicao))
        Assert.Equal("923000000", Valor(Ligacao, "SELECT TelefoneDoCliente" & Condicao))
    End Sub

    ' A service sale of 1000, with no tax, is worth 1000 with tax, read by its code or as the open sale;
    ' read as a sale for a receipt, it keeps its document type FT.
    <Fact>
    Public Sub VendaDeServicoLidaValeOMesmoComImpostoEGuardaOTipo()
        Dim Ligacao As String = BaseDeServicos()
        Dim Vendas As New VendaServicoMecanico013REAL23(Ligacao, False)
        Dim Codigo As String = Vendas.ADICIONAR_VENDA_INICIALIZADA("CXG1", "CX1", "CL1", "Ana", 1000, New Date(2026, 12, 10), "admin", "admin", "CAT1",
            "z1", "z2", "z3", "PS", 2026, "999999999", "923000000", "FT", "Admin", "47190", "N47", "P", "Vazio", "Vazio", "Vazio", "0", "0", "PJ1")
        Assert.Equal(1000.0, Vendas.BUSCAR_UMA_VENDA_DE_SERVICO23(Codigo).Valor_Total_Com_imposto)
        Assert.Equal(1000.0, Vendas.BUSCAR_VENDA_QUE_ESTA_ABERTA().Valor_Total_Com_imposto)
        Assert.Equal("FT", New VendaCompartilhada(Ligacao, "PS").BUSCAR_UMA_VENDA_OU_UMA_PS(Codigo).Tipo_de_documento)
    End Sub

    ' A conversation with client Cli1 on 10 March, read back in the full listing (each row by its code).
    <Fact>
    Public Sub ConversaComOClienteEhLidaComAsSuasDatas()
        Dim Relacoes As New Relacionamento(Base(
            "INSERT INTO tb01RelacionamentosCliente VALUES (1, 'R001', 'Cli1', 'Visita', 'Telefone', '2026-03-09 00:00:00', '2026-03-10 00:00:00', 'Proposta', 'admin');"))
        Dim Lida As Relacionamento = Relacoes.LISTAR_TODOS_GASTOS("", Now, Now).Single()
        Assert.Equal({"R001", "Cli1", "admin"}, {Lida.CodigoRelacionamento, Lida.CodigoCliente, Lida.NomeDeUsuario})
        Assert.Equal({New Date(2026, 3, 9), New Date(2026, 3, 10)}, {CDate(Lida.DataRegisto), CDate(Lida.DataConversa)})
    End Sub

    ' General services of two categories: asking for HT gives only the hotel's, TODOS gives all.
    <Fact>
    Public Sub NomesDosServicosDaCategoriaSaoSoOsDela()
        Dim Servicos As New ServicosDoQuarto(Base("INSERT INTO tb011Servicos (Numeracao, CodigoCategoriaServico, CodigoServico, Designacao) VALUES (2, 'CAT1', 'S2', 'Lavagem');"))
        Assert.Equal({"Alojamento"}, Servicos.LISTAR_TODOS_NOMES_DO_SERVICOS_DESTA_CATEGORIA("HT"))
        Assert.Equal(2, Servicos.LISTAR_TODOS_NOMES_DO_SERVICOS_DESTA_CATEGORIA("Todos").Count)
    End Sub

    ' A day with no diary row yet has its shift closed.
    <Fact>
    Public Sub DiaSemDiarioTemOTurnoFechado()
        Assert.False(New Turnos(Base(), New Date(2091, 1, 2)).Turno01)
    End Sub
End Class
