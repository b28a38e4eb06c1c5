' Tests the PelvoBex report and business classes by seeding rows into a fresh copy of the built
' database, calling one listing, signing or counting method, and checking the values it returns.
' Base makes the copy and points the shared connection settings at it, so it must run before the
' method under test; most methods here take no connection string and read those settings. Tests
' that need session groups (NAVEGANDO.NÓS_SOMOS, NÓS_GOSTAMOS, NÓS_ENCRIPTAMOS, NÓS_MOEDAS) save
' them first and put them back in a Finally block. The rest receive a connection string from
' VendaOutrasTests.NaSessao and seed it through SplitFormsTests.Consultar.
Imports System.IO
Imports System.Runtime.Serialization.Json
Imports System.Text
Imports System.Xml
Imports FacturacaoElectronica
Imports Mono.Data.Sqlite
Imports PelvoBex
Imports Xunit

' 005's business classes written for its screens, against a copy of the jalnevan database the build
' makes; the code reaches it through the run's connection settings (VARIAVEIS_DE_CONEXAO.dalbenia),
' which tests of 005's session share: they run one at a time in the collection Sessao005.
<Collection("Sessao005")>
Public Class PelvoBexClassesTests

    ''' <summary>A fresh copy of the built jalnevan database with the rows of the SQL added, made the run's database; returns its connection string.</summary>
    Private Shared Function Base(ByVal Sql As String) As String
        ' Each call gives a new copy, so rows seeded by another test or by an earlier call in the
        ' same test do not carry over. Setting the shared string afterwards is what lets the
        ' static listings see these rows.
        Dim St As String = BancoDeTeste.Base(Sql)
        ' The settings every screen reads.
        VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao = St
        Return St
    End Function

    ''' <summary>
    ''' Makes an SQL text literal, quotes included, in the stored yyyy-MM-dd HH:mm:ss form. Today
    ''' has no time part, so Dia(-10) gives the date ten days back at 00:00:00.
    ''' </summary>
    Private Shared Function Dia(ByVal Dias As Integer) As String
        Return "'" & Today.AddDays(Dias).ToString("yyyy-MM-dd HH:mm:ss") & "'"
    End Function

    ''' <summary>
    ''' Seeds one sale with one line, plus a receipt detail filed under the same code V9. The JSON
    ''' text is read back as XML so fields can be reached as elements.
    ''' </summary>
    <Fact>
    Public Sub DocumentoFeDeUmaVendaLevaOsValoresDaVendaParaOJson()
        Base("INSERT INTO tb03VendasMercadoria (CodigoVenda, CodigoDoDocumentoNoSaft, DataRegistoDiario, NifDoCliente, NomeCliente, ValorVenda, ImpostoDeConsumo, ValorRetencaoNaFonte) VALUES ('V9', 'FT A/9', '2026-12-10 00:00:00', '5417', 'Cliente Um', 1000, 140, 65);" &
             "INSERT INTO tb03Produtos (CodigoProduto, Designacao) VALUES ('P1', 'Arroz');" &
             "INSERT INTO tb03DetalheVendaMercadorias (CodigoVenda, CodigoProduto, DesignacaoDoProduto, PrecoUnitario, Quantidade, CMV, ImpostoDeConsumo, TaxaDoImpostoDeConsumo, DescontoComercial, MotivoDaIsensao, CodigoMotivo, CodigoDoImposto, CodigoCategoriaImposto) " &
             "VALUES ('V9', 'P1', 'Arroz', 380, 3, 0, 140, 0.14, 0, '', 'M00', 'NOR', 'IVA');" &
             "INSERT INTO tb100RecibosDePagamentoDetalhes (Numeracao, CodigoReciboDetalhe, CodigoRecibo, IdInvoiceDeOrigemAGT, DataDocOrigem, ValorDaDivida) VALUES (1, 'RD1', 'V9', 'FT A/2', '2026-11-02 00:00:00', 500);")

        ' Reads the sale by its code from the database Base made current.
        Dim Doc As Documento = DadosFE.CRIAR_UM_DOCUMENTO("V9")
        ' The JSON reader turns each object key into an element and each array member into an item
        ' child, so lines and taxes are reached as item. The Max quotas keep large documents from
        ' being refused.
        Dim Json As XElement = XElement.Load(JsonReaderWriterFactory.CreateJsonReader(Encoding.UTF8.GetBytes(ConverterFE.DE_DOCUMENTO_PARA_DOCUMENTO_JSON(Doc)), XmlDictionaryReaderQuotas.Max))
        Assert.Equal("FT A/9", Json.<documentNo>.Value)
        ' The stored date carries a time; only the date part goes out.
        Assert.Equal("2026-12-10", Json.<documentDate>.Value)
        Assert.Equal("5417", Json.<customerTaxID>.Value)
        Assert.Equal("Cliente Um", Json.<companyName>.Value)
        ' Net 1000 is ValorVenda, tax 140 is ImpostoDeConsumo, and gross is their sum: 1000 + 140
        ' = 1140.
        Assert.Equal({"140", "1000", "1140"}, {Json.<documentTotals>.<taxPayable>.Value, Json.<documentTotals>.<netTotal>.Value, Json.<documentTotals>.<grossTotal>.Value})
        Assert.Equal("P1", Json.<lines>.<item>.Single().<productCode>.Value)
        Assert.Equal("3", Json.<lines>.<item>.Single().<quantity>.Value)
        ' Taxes are an array inside each line; Single requires exactly one tax on the one line.
        Dim Taxa As XElement = Json.<lines>.<item>.<taxes>.<item>.Single()
        Assert.Equal({"IVA", "NOR"}, {Taxa.<taxType>.Value, Taxa.<taxCode>.Value})
        ' Comes from the sale's ValorRetencaoNaFonte, 65.
        Assert.Equal("65", Json.<withholdingTaxList>.<item>.Single().<withholdingTaxAmount>.Value)

        ' As a receipt, the invoices it pays go out with the amount paid.
        Doc.documentType = "RC"
        ' Converts the same Doc object again after only its type has changed. The paid invoice has
        ' to come from the detail row seeded under V9.
        Json = XElement.Load(JsonReaderWriterFactory.CreateJsonReader(Encoding.UTF8.GetBytes(ConverterFE.DE_DOCUMENTO_PARA_DOCUMENTO_JSON(Doc)), XmlDictionaryReaderQuotas.Max))
        Dim Paga As XElement = Json.<paymentReceipt>.<sourceDocuments>.<item>.Single()
        ' originatingON carries IdInvoiceDeOrigemAGT from the detail row, and creditAmount carries
        ' its ValorDaDivida, 500.
        Assert.Equal("FT A/2", Paga.<sourceDocumentID>.<originatingON>.Value)
        Assert.Equal("500", Paga.<creditAmount>.Value)
    End Sub

    ' An invoice is signed over its fields joined by ";": number, the company's tax number, type,
    ' date, the customer's tax number, country, name and total.
    <Fact>
    Public Sub FacturaEhAssinadaComOsCamposSeparadosPorPontoEVirgula()
        ' Both groups are shared by the whole run; they are kept here and put back in Finally
        ' whatever the assertion does.
        Dim Somos As Lanrobex.Parametros = NAVEGANDO.NÓS_SOMOS
        Dim Encriptamos As Lanrobex.ConstantesDeRSA = NAVEGANDO.NÓS_ENCRIPTAMOS
        ' A fresh key pair. The program gets the private half, and the test verifies with the same
        ' object.
        Using Rsa As Security.Cryptography.RSA = Security.Cryptography.RSA.Create()
            Try
                ' Builds the object without running any constructor, so only the field set next
                ' holds a value.
                NAVEGANDO.NÓS_SOMOS = CType(Runtime.Serialization.FormatterServices.GetUninitializedObject(GetType(Lanrobex.Parametros)), Lanrobex.Parametros)
                NAVEGANDO.NÓS_SOMOS.Contribuinte = "5417000001"
                NAVEGANDO.NÓS_ENCRIPTAMOS = CType(Runtime.Serialization.FormatterServices.GetUninitializedObject(GetType(Lanrobex.ConstantesDeRSA)), Lanrobex.ConstantesDeRSA)
                ' True puts the private parameters in the XML; without them the program could not
                ' sign.
                NAVEGANDO.NÓS_ENCRIPTAMOS.Chave_privada_XML = Rsa.ToXmlString(True)

                ' Visual Basic date literals read month first. The signed text carries the date as
                ' yyyy-MM-dd.
                Dim Assinatura As String = DadosFE.ASSINAR_FACTURA("FT A/9", "FT", #12/10/2026#, "5417", "AO", "Ana Kiala", "1140")
                ' The company's tax number is the second field and comes from
                ' NÓS_SOMOS.Contribuinte, not from the call's arguments.
                Dim Texto As String = "FT A/9;5417000001;FT;2026-12-10;5417;AO;Ana Kiala;1140"
                ' Verification uses SHA-256 with PKCS#1 v1.5 padding. It passes only if the
                ' program signed exactly these UTF-8 bytes, so any change to field order,
                ' separator or date form fails it.
                Assert.True(Rsa.VerifyData(Encoding.UTF8.GetBytes(Texto), Convert.FromBase64String(Assinatura), Security.Cryptography.HashAlgorithmName.SHA256, Security.Cryptography.RSASignaturePadding.Pkcs1))
            Finally
                NAVEGANDO.NÓS_SOMOS = Somos
                NAVEGANDO.NÓS_ENCRIPTAMOS = Encriptamos
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' Each seeded row differs from V1 in one thing: V2 has notification off, V3 has state A, V4 is
    ''' still within its term, and V5 has a long term. E1 is an order from another user with a
    ''' zero-day term, three days back.
    ''' </summary>
    <Fact>
    Public Sub DocumentoVenceQuandoOPrazoPassaComANotificacaoLigada()
        Dim Campos As String = "INSERT INTO tb03VendasMercadoria (CodigoVenda, CodigoDoDocumentoNoSaft, NomeCliente, Username, DataRegistoDiario, PrazoEmDias, EstadoDoDocumento, NotificarVencimento) VALUES "
        Base(Campos & "('V1', 'FT A/1', 'Ana', 'joao', " & Dia(-10) & ", 5, 'N', 1);" &
             Campos & "('V2', 'FT A/2', 'Rui', 'joao', " & Dia(-10) & ", 5, 'N', 0);" &
             Campos & "('V3', 'FT A/3', 'Eva', 'joao', " & Dia(-10) & ", 5, 'A', 1);" &
             Campos & "('V4', 'FT A/4', 'Leo', 'joao', " & Dia(-1) & ", 2, 'N', 1);" &
             Campos & "('V5', 'FT A/5', 'Mia', 'joao', " & Dia(-1) & ", 30, 'N', 1);" &
             "INSERT INTO tb03Encomendas (CodigoEncomenda, Username, DataRegistoDiario, PrazoEmDias, EstadoDoDocumento, NotificarVencimento) VALUES ('E1', 'maria', " & Dia(-3) & ", 0, 'N', 1);")
        ' Only V1 counts: ten days back with a 5-day term, it is five days past due. V4 is due
        ' tomorrow, so it is not yet overdue.
        Assert.Equal(1, DocumentoFacturacaoVencido.QUANTAS_FACTURAS_de_MERCADORIA_ESTAO_VENCIDAS())
        ' E1 counts although it belongs to another user; the counts take no user.
        Assert.Equal(1, DocumentoFacturacaoVencido.QUANTAS_ENCOMENDAS_ESTAO_VENCIDAS())
        ' No pro-forma was seeded.
        Assert.Equal(0, DocumentoFacturacaoVencido.QUANTAS_PROFORMAS_ESTAO_VENCIDAS())

        ' The user's list: overdue first, then the one due tomorrow; the far one and other users' stay out.
        Dim Lista As List(Of DocumentoFacturacaoVencido) = DocumentoFacturacaoVencido.LISTAR_TODOS_DOCUMENTOS("joao", False)
        ' With False, the list holds the overdue V1 and also V4, which falls due tomorrow. V5,
        ' with 29 days left, stays out.
        Assert.Equal({"V1", "V4"}, Lista.Select(Function(D) D.CodigoDocumentoSige))
        ' Days left = seeded offset + term. For V1, -10 + 5 = -5; for V4, -1 + 2 = 1.
        Assert.Equal({-5, 1}, Lista.Select(Function(D) D.DiasRestantes))
        Assert.Equal("FT A/1", Lista(0).CodigoDocumentoAGT)
        ' With True, V2 joins despite its notification being off; V3, V5 and the other user's
        ' order still stay out. The codes are sorted because this call's order is not asserted.
        Assert.Equal({"V1", "V2", "V4"}, DocumentoFacturacaoVencido.LISTAR_TODOS_DOCUMENTOS("joao", True).Select(Function(D) D.CodigoDocumentoSige).OrderBy(Function(C) C))

        ' Turned off from the list's row (module, type, code), it stops counting.
        Assert.True(DocumentoFacturacaoVencido.ACTUALIZAR_NOTIFICACAO_DE_VENCIMENTO(Lista(0).CodigoModulo, Lista(0).CodigoTipo, "V1", False))
        Assert.Equal(0, DocumentoFacturacaoVencido.QUANTAS_FACTURAS_de_MERCADORIA_ESTAO_VENCIDAS())
        ' A code matching no document gives False.
        Assert.False(DocumentoFacturacaoVencido.ACTUALIZAR_NOTIFICACAO_DE_VENCIMENTO("Venda", "FT", "NaoExiste", True))
    End Sub

    ''' <summary>
    ''' Till CI1 opens with 100. Sales of CI1 in state N and its service sale count; the state-A
    ''' sale and the sale of CI2 do not.
    ''' </summary>
    <Fact>
    Public Sub SaldoDeHojeSomaAsActividadesDaCaixaEGuardaSoODinheiro()
        Dim Venda As String = " (CodigoCaixaIndividual, ValorVenda, ImpostoDeConsumo, DescontoFinanceiro, ValorCaixa, ValorBanco, ValorCliente, EstadoDoDocumento, LancadaNaTesouraria) VALUES "
        Dim St As String = Base(
            "INSERT INTO tb05CaixasIndividual VALUES (1, 'CX1', 'CI1', '2026-12-14 00:00:00', '2026-12-14 08:00:00', 'joao', 100, '0', 1, 'joao', '2026-12-14 08:00:00');" &
            "INSERT INTO tb03VendasMercadoria" & Venda & "('CI1', 1000, 140, 0, 800, 340, 0, 'N', 0), ('CI1', 500, 70, 0, 570, 0, 0, 'A', 0), ('CI2', 900, 0, 0, 900, 0, 0, 'N', 0);" &
            "INSERT INTO tb011VendasServicos" & Venda & "('CI1', 200, 0, 0, 0, 0, 200, 'N', 0);" &
            "INSERT INTO tb100RecibosDePagamento (CodigoCaixaIndividual, ValorRecibo, DescontoFinanceiro, ValorCaixa, ValorBanco, ValorCliente, EstadoDoDocumento, LancadaNaTesouraria) VALUES ('CI1', 300, 0, 300, 0, 0, 'N', 0);")
        ' Takes the connection string, the user and the till code.
        Dim Saldo As New MeuSaldoDeHoje(St, "joao", "CI1")
        Assert.Equal(100.0, Saldo.ValorInicial)
        ' Sales and services invoice; the receipt only brings money in. Cancelled and other tills stay out.
        Assert.Equal(1340.0, Saldo.ValorFacturado)
        ' Cash: 800 from the sale plus 300 from the receipt gives 1100.
        Assert.Equal(1100.0, Saldo.ValorRecebidooNaCaixa)
        Assert.Equal(340.0, Saldo.ValorRecebidoNoBanco)
        ' The service sale's 200 went on the customer's account.
        Assert.Equal(200.0, Saldo.ValorRecebidoNoCliente)
        ' Total received = cash 1100 + bank 340 = 1440; the 200 left on the customer's account is
        ' not counted.
        Assert.Equal(1440.0, Saldo.ValorRecebidoTotal)
        ' Final balance = initial 100 + cash 1100 = 1200; bank money is not added.
        Assert.Equal(1200.0, Saldo.ValorFinal)
    End Sub

    ' The billing listing (Todos documentos de facturação) shows a service sale's commercial and
    ' financial discounts each in its own column.
    <Fact>
    Public Sub ListaDeFacturacaoMostraCadaDescontoDaVendaDeServicos()
        ' Commercial discount 50 and financial discount 20 on a 1000 sale, with 930 in cash (1000
        ' - 50 - 20).
        Base("INSERT INTO tb011VendasServicos (CodigoVendaServico, CodigoCliente, NomeCliente, ValorVenda, DataRegistoDiario, UsuarioMesmo, ValorCliente, ValorCaixa, ValorBanco, DescontoComercial, DescontoFinanceiro, ImpostoDeConsumo, EstadoDoDocumento, CodigoDoDocumentoNoSaft, CaeNata, TipoDeEmissao, CodigoCaixaIndividual) " &
             "VALUES ('S1', 'C1', 'Ana', 1000, '2026-12-14 00:00:00', 'joao', 0, 930, 0, 50, 20, 0, 'N', 'FR A/1', 'CN', 'FR', 'CI1');")
        ' Single requires the listing to return exactly one document for till CI1.
        Dim Servico As ListaDocumentoFacturacao = ListaDocumentoFacturacao.LISTAR_TODOS_DOCUMENTOS(Today, Today, "Todos", "CI1").Single()
        Assert.Equal({50.0, 20.0}, {Servico.DescontoComercial, Servico.DescontoFinanceiro})
    End Sub

    ''' <summary>
    ''' The same two payment forms serve both documents: a receipt in USD at rate 500, and a sale in
    ''' AOA with no rate.
    ''' </summary>
    <Fact>
    Public Sub MeiosDePagamentoDoReciboEDaVendaNaMoedaDoDocumento()
        Dim Formas As String = "<FormasdePagamento><Forma><Codigo>NU</Codigo><Nome>Numerário</Nome><Valor>1000</Valor></Forma><Forma><Codigo>TB</Codigo><Nome>Transferência</Nome><Valor>500</Valor></Forma></FormasdePagamento>"
        Base("INSERT INTO tb100RecibosDePagamento (CodigoRecibo, FormasDePagamento, CodigoMoeda, TaxaDeCambio) VALUES ('RC1', '" & Formas & "', 'USD', 500);" &
             "INSERT INTO tb03VendasMercadoria (CodigoVenda, FormasDePagamento, CodigoMoeda) VALUES ('V1', '" & Formas & "', 'AOA');")
        ' Each Forma in the receipt's FormasDePagamento XML becomes one row, in document order.
        Dim Recibo As List(Of PgmtoMeiosPgmtoRELAT) = PgmtoMeiosPgmtoRELAT.LISTAR_TODOS_KILAPI_DADOS("RC1")
        Assert.Equal({"NU", "TB"}, Recibo.Select(Function(M) M.CodigoFormaPgmto))
        ' Divided by the rate: 1000 / 500 = 2 and 500 / 500 = 1.
        Assert.Equal({2.0, 1.0}, Recibo.Select(Function(M) M.ValorPago))
        ' NumeroOrdem is the row's 1-based position, held as text.
        Assert.Equal("2", Recibo(1).NumeroOrdem)
        ' A sale without a rate is in the base currency.
        Assert.Equal({1000.0, 500.0}, FacVendaFormPagmtoRELATORIO.LISTAR_TODOS_KILAPI_DADOS("V1").Select(Function(M) M.ValorPago))
        ' An unknown code gives an empty list rather than an error.
        Assert.Empty(PgmtoMeiosPgmtoRELAT.LISTAR_TODOS_KILAPI_DADOS("NaoExiste"))
    End Sub

    ''' <summary>
    ''' M1 falls at 09:30 on the asked day, M3 at midnight of the same day, and M2 on the next day.
    ''' M1 has two lines, M2 one and M3 one.
    ''' </summary>
    <Fact>
    Public Sub DiarioLevaSoOsLancamentosDosMovimentosDoDia()
        Base("INSERT INTO tb05Movimentos (Numeracao, CodigoMovimento, DataRegistoDiario, Historico) VALUES (1, 'M1', '2026-12-14 09:30:00', 'Venda'), (2, 'M2', '2026-12-15 00:00:00', 'Outro dia'), (3, 'M3', '2026-12-14 00:00:00', 'Compra');" &
             "INSERT INTO tb05Lancamentos (Numeracao, CodigoMovimento, CodigoConta, Debito, Credito) VALUES (1, 'M1', '45', 100, 0), (2, 'M1', '61', 0, 100), (3, 'M2', '45', 7, 0), (4, 'M3', '31', 40, 0);")
        ' Asked at 18:00, yet lines from 09:30 and from midnight both come back, so only the
        ' calendar day decides.
        Dim Diario As List(Of LivroDiarioRELATORIO) = LivroDiarioRELATORIO.LISTAR_OPERACOES_DO_DIA(New Date(2026, 12, 14, 18, 0, 0))
        Assert.Equal({"45", "61", "31"}, Diario.Select(Function(L) L.CodigoConta))
        ' Each line carries its movement's Historico, so both M1 lines read the same.
        Assert.Equal({"Venda", "Venda", "Compra"}, Diario.Select(Function(L) L.Historico))
        ' The second line is M1's credit to account 61.
        Assert.Equal(100.0, Diario(1).Credito)
    End Sub

    ''' <summary>
    ''' Category C3 is excluded, which takes its service with it, and C2's Dia service is excluded
    ''' on its own.
    ''' </summary>
    <Fact>
    Public Sub TabelaDePrecosDosQuartosPorCategoriaSemOsExcluidos()
        Base("INSERT INTO tb17CategoriaQuartos (CodigoCategoriaQuarto, Designacao, Excluido) VALUES ('C1', 'Suite', 0), ('C2', 'Duplo', 0), ('C3', 'Antigo', 1);" &
             "INSERT INTO tb17ServicosDoQuarto (CodigoCategoriaQuarto, DesignacaoDoServico, PrecoDeVendaSemIva, TempoEmHoras, Excluido) VALUES " &
             "('C1', 'Noite', 9000, 12, 0), ('C1', 'Hora', 2000, 1, 0), ('C2', 'Noite', 6000, 12, 0), ('C2', 'Dia', 7000, 24, 1), ('C3', 'Noite', 100, 12, 0);")
        Dim Precos As List(Of QuartoTabelaPrecoRELATORIO) = QuartoTabelaPrecoRELATORIO.LISTAR_QUARTOS_PARA_TABELA_DE_PRECOS(True)
        ' Sorted by category name, then service name: Duplo comes before Suite, and Hora before
        ' Noite.
        Assert.Equal({"Duplo Noite", "Suite Hora", "Suite Noite"}, Precos.Select(Function(P) P.NomeCategoria & " " & P.DesignacaoDoServico))
        ' Suite Hora is the row priced at 2000.
        Assert.Equal(2000.0, Precos(1).PrecoSemIva)
    End Sub

    ''' <summary>
    ''' Covers February in a leap year and December, whose following month falls in the next year.
    ''' </summary>
    <Fact>
    Public Sub MesVaiDoPrimeiroAoUltimoDia()
        Assert.Equal(New Date(2028, 2, 29), New MeuMes(2028, 2).UltimoDIA)
        Assert.Equal(New Date(2026, 12, 31), New MeuMes(2026, 12).UltimoDIA)
    End Sub

    ''' <summary>
    ''' Supplier F4 is in another city, F3 in another category, and F5 is excluded; the one client
    ''' row sits in a separate table.
    ''' </summary>
    <Fact>
    Public Sub ListaDeFornecedoresPorCategoriaECidadeSemOsExcluidos()
        Base("INSERT INTO tb01Fornecedores (CodigoFornecedor, Designacao, CodigoCategoriaFornecedor, NomeCidade, Excluido) VALUES " &
             "('F1', 'Beta', 'CF1', 'Luanda', 0), ('F2', 'Alfa', 'CF1', 'Luanda', 0), ('F3', 'Gama', 'CF2', 'Luanda', 0), ('F4', 'Delta', 'CF1', 'Huambo', 0), ('F5', 'Zeta', 'CF1', 'Luanda', 1);" &
             "INSERT INTO tb01Clientes (CodigoCliente, Designacao, CodigoCategoriaCliente, NomeCidade, Excluido) VALUES ('C1', 'Cliente', 'CF1', 'Luanda', 0);")
        ' F1 and F2 match category and city; by name, Alfa (F2) comes before Beta (F1).
        Assert.Equal({"F2", "F1"}, CliForneListaRELATORIO.LISTAR_PRODUTOS("Fornecedor", "CF1", "Luanda").Select(Function(L) L.Codigo))
        ' Todas lifts both filters: every supplier that is not excluded, ordered by name.
        Assert.Equal({"Alfa", "Beta", "Delta", "Gama"}, CliForneListaRELATORIO.LISTAR_PRODUTOS("Fornecedor", "Todas", "Todas").Select(Function(L) L.Nome))
        ' The first argument picks the customers' table, so only C1 comes back.
        Assert.Equal("C1", CliForneListaRELATORIO.LISTAR_PRODUTOS("Cliente", "Todas", "Luanda").Single().Codigo)
    End Sub

    ' frm013RelatorioDoAdmin, summary of the services sold: one row a user, the last with the period's grand total.
    <Fact>
    Public Sub ResumoDosServicosVendidosLevaOTotalGeralDoPeriodo()
        ' Seeds three service sales: two by one user (1000 and 500) and one by another (300).
        VendaOutrasTests.NaSessao(Sub(St)
                                      SplitFormsTests.Consultar(St, "INSERT INTO tb07VendasServicos (CodigoVendaServico, DataRegistoDiario, Username, ValorVendaServico, ValorCaixa, ValorBanco, ValorCliente) VALUES " &
                                          "('S1', '2026-12-10 08:00:00', 'joao', 1000, 1000, 0, 0), ('S2', '2026-12-11 09:00:00', 'joao', 500, 0, 500, 0), ('S3', '2026-12-11 10:00:00', 'maria', 300, 0, 0, 300);")
                                      Dim Resumo As List(Of PrServicoAllUsersSinteticoRELATORIO01) = PrServicoAllUsersSinteticoRELATORIO01.LISTAR_VENDAS_DESTE_USUARIO_DURANTE_UM_DIAxxx(New Date(2026, 12, 10), New Date(2026, 12, 11, 23, 59, 59), "Todos")
                                      ' Per user: 1000 + 500 = 1500 and 300. Sorted because the
                                      ' order of users is not asserted.
                                      Assert.Equal({1500.0, 300.0}, Resumo.Select(Function(L) L.Valor_Total_da_Venda).OrderByDescending(Function(V) V))
                                      ' The last row's grand total is 1500 + 300 = 1800.
                                      Assert.Equal(1800.0, Resumo.Last().TOTAL_GERAL)
                                  End Sub)
    End Sub

    ' The mechanics' summary of services by operator: an operator's totals come from the documents the
    ' report lists, the services sold or, when asked, the pro-formas.
    <Fact>
    Public Sub ResumoDosMecanicosSomaOsDocumentosDaTabelaPedida()
        ' The same 1000 and 300 could not both reach the one operator's total, so each flag's
        ' result shows which table it read.
        VendaOutrasTests.NaSessao(Sub(St)
                                      Dim Servico As String = " (CodigoVendaServico, DataRegistoDiario, Username, UsuarioMesmo, ValorVenda, Confirmada, EstadoDoDocumento) VALUES "
                                      SplitFormsTests.Consultar(St, "INSERT INTO tb011VendasServicos" & Servico & "('S1', '2026-12-10 08:00:00', 'admin', 'admin', 300, 1, 'N');")
                                      SplitFormsTests.Consultar(St, "INSERT INTO tb011VendasServicosProf" & Servico & "('P1', '2026-12-10 08:00:00', 'admin', 'admin', 1000, 1, 'N');")
                                      Dim Resumo As New RelatoriosPsMecanicosModSintetico01(St)
                                      Dim Inicio As New Date(2026, 12, 10), Fim As New Date(2026, 12, 10, 23, 59, 59)
                                      ' False reads the services sold: 300.
                                      Assert.Equal(300.0, Resumo.LISTAR_VENDAS_DESTE_USUARIO_DURANTE_UM_DIA1(Inicio, Fim, "Todos", False).Single().ValorDaVendaSemIva)
                                      ' True reads the pro-formas: 1000.
                                      Assert.Equal(1000.0, Resumo.LISTAR_VENDAS_DESTE_USUARIO_DURANTE_UM_DIA1(Inicio, Fim, "Todos", True).Single().ValorDaVendaSemIva)
                                  End Sub)
    End Sub

    ' The sales summary by user carries the company's data in its header.
    <Fact>
    Public Sub ResumoDasVendasLevaOsDadosDaEmpresaNoCabecalho()
        ' The company's parameters are changed in the database, then NÓS_SOMOS is reloaded from
        ' it; the header is built from that group.
        VendaOutrasTests.NaSessao(Sub(St)
                                      SplitFormsTests.Consultar(St, "UPDATE tb00ParametrosEmpresa SET Contribuinte = '5417000000', Sede = 'Rua A', Email = 'geral@empresa.ao', Telefone1 = '923000000';")
                                      NAVEGANDO.NÓS_SOMOS = New Lanrobex.Parametros(St)
                                      SplitFormsTests.Consultar(St, "INSERT INTO tb03VendasMercadoria (CodigoVenda, DataRegistoDiario, Username, UsuarioMesmo, ValorVenda, EstadoDoDocumento) VALUES ('V1', '2026-12-10 08:00:00', 'admin', 'admin', 1000, 'N');")
                                      Dim Linha As ResumoDasVendasRELATORIO01 = New ResumoDasVendasRELATORIO01(St).LISTAR_VENDAS_DESTE_USUARIO_DURANTE_UM_DIA1(New Date(2026, 12, 10), New Date(2026, 12, 10, 23, 59, 59), "Todos").Single()
                                      ' The header is upper-cased line by line. The telephone part
                                      ' is built from the reloaded group's Telefones, so the test
                                      ' does not depend on how phones are joined.
                                      Assert.Equal("NIF: 5417000000" & vbNewLine & "ENDEREÇO: RUA A" & vbNewLine & "EMAIL: GERAL@EMPRESA.AO" & vbNewLine & "TELEFONE: " & UCase(NAVEGANDO.NÓS_SOMOS.Telefones), Linha.CabecalhoDoRelatorio)
                                  End Sub)
    End Sub

    ' The sales summary by user: each user's row carries the amounts of his sales in the period.
    <Fact>
    Public Sub ResumoDasVendasLevaOsValoresDeCadaUtilizador()
        ' One sale of 1000 with tax 140, paid 800 in cash and 340 through the bank.
        VendaOutrasTests.NaSessao(Sub(St)
                                      SplitFormsTests.Consultar(St, "INSERT INTO tb03VendasMercadoria (CodigoVenda, DataRegistoDiario, Username, UsuarioMesmo, ValorVenda, ImpostoDeConsumo, ValorCaixa, ValorBanco, EstadoDoDocumento) VALUES ('V1', '2026-12-10 08:00:00', 'admin', 'admin', 1000, 140, 800, 340, 'N');")
                                      Dim Linha As ResumoDasVendasRELATORIO01 = New ResumoDasVendasRELATORIO01(St).LISTAR_VENDAS_DESTE_USUARIO_DURANTE_UM_DIA1(New Date(2026, 12, 10), New Date(2026, 12, 10, 23, 59, 59), "Todos").Single()
                                      ' Net = 1000 + 140 = 1140, which is also cash 800 + bank
                                      ' 340.
                                      Assert.Equal({1140.0, 800.0, 340.0}, {Linha.ValorDaVendaLiquido, Linha.ValorCaixa, Linha.ValorBanco})
                                  End Sub)
    End Sub

    ' The cashiers' summary: the net sale's running total adds each cashier's net sale (after the
    ' financial discount and the advance), not the sale with its tax.
    <Fact>
    Public Sub ResumoDosCaixasSomaAVendaLiquidaDeCadaCaixa()
        ' Sale 1000, tax 140, financial discount 40, advance 100.
        VendaOutrasTests.NaSessao(Sub(St)
                                      SplitFormsTests.Consultar(St, "INSERT INTO tb03VendasMercadoria (CodigoVenda, DataRegistoDiario, Username, ValorVenda, ImpostoDeConsumo, DescontoFinanceiro, ValorAdiantado, EstadoDoDocumento) VALUES ('V1', '2026-12-10 08:00:00', 'admin', 1000, 140, 40, 100, 'N');")
                                      Dim Linha As VendaDoCaixaSinteticoRELATORIO = New VendaDoCaixaSinteticoRELATORIO(St).LISTAR_VENDAS_DESTE_USUARIO_DURANTE_UM_DIA1("Venda", New Date(2026, 12, 10), New Date(2026, 12, 10, 23, 59, 59), "Todos").Single()
                                      ' Net = 1000 + 140 - 40 - 100 = 1000.
                                      Assert.Equal(1000.0, Linha.ValorDaVendaLiquido)
                                      ' The text field must be the number formatted the way the
                                      ' program formats amounts for display.
                                      Assert.Equal(Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(1000.0, True, "AOA", 4), Linha.ValorDaVendaLiquidoTexto)
                                  End Sub)
    End Sub

    ' FrtHistoricoEntrada's list of the fixed assets' entries: each entry once, whatever the number of assets.
    <Fact>
    Public Sub HistoricoDasEntradasDeBensListaCadaEntradaUmaVez()
        ' Two assets, each with one entry from the same employee and supplier, so a join repeated
        ' per asset would show each entry twice.
        VendaOutrasTests.NaSessao(Sub(St)
                                      SplitFormsTests.Consultar(St, "INSERT INTO tb06Imobilizados (Numeracao, CodigoImobilizado, Designacao) VALUES (1, 'IM1', 'Mesa'), (2, 'IM2', 'Cadeira');")
                                      SplitFormsTests.Consultar(St, "INSERT INTO tb06ImobilizadoEntrada (Numeracao, CodigoFuncionarioRecebe, CodigoFornecedorNoImobilizadoEntrada, UsernameRecebe, CodigoImobilizadoNasEntradas, CodigoEntradaImobilizado) VALUES " &
                                          "(1, 'F1', 'FO1', 'admin', 'IM1', '001'), (2, 'F1', 'FO1', 'admin', 'IM2', '002');")
                                      ' The session's state group is loaded from this database
                                      ' before the listing is built.
                                      NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO = New Lanrobex.ConstantesDoEstado(St).BUSCAR_TODAS_CONSTANTES()
                                      ' One row for each entry code, in order.
                                      Assert.Equal({"001", "002"}, New ImprimirBemENTRADAS().LISTAR_PRODUTOS("", "", "1", False, "").Select(Function(E) E.NumeroOrdem))
                                  End Sub)
    End Sub

    ''' <summary>
    ''' Two income rows (Receita, Entrada) and one expense row (Saída) fall in the period; one more
    ''' income row is excluded and another falls after the period.
    ''' </summary>
    <Fact>
    Public Sub EntradasESaidasDoPeriodoPelaNatureza()
        Base("INSERT INTO tb08Gastos (DataRegistoDiario, Operacao, Comentario, ValorGasto, Excluido) VALUES ('2026-12-10 08:00:00', 'Receita', 'Aluguer', 100, 0), ('2026-12-11 17:00:00', 'Entrada', 'Juros', 50, 0)," &
             " ('2026-12-11 09:00:00', 'Saída', 'Luz', 30, 0), ('2026-12-12 00:00:00', 'Receita', 'Anulada', 10, 1), ('2026-12-20 00:00:00', 'Receita', 'Depois', 5, 0);")
        ' The bounds go in as text from CStr, so their form follows the thread's current culture.
        Dim Inicio As String = CStr(New Date(2026, 12, 10))
        Dim Fim As String = CStr(New Date(2026, 12, 11))
        ' Receita gathers both Receita and Entrada rows. The Entrada at 17:00 on the end day still
        ' counts, so the end bound covers the whole day.
        Assert.Equal({100.0, 50.0}, EntradaSaidaJustificaRELATORIO.LISTAR("Receita", Inicio, Fim).Select(Function(E) E.Valor))
        ' Despesa picks the Saída row.
        Assert.Equal("Luz", EntradaSaidaJustificaRELATORIO.LISTAR("Despesa", Inicio, Fim).Single().Comentario)
    End Sub

    ' A receipt (RC) that pays two invoices: every printed line carries the receipt's whole total, as
    ' the report reads its header from any line.
    <Fact>
    Public Sub ReciboDeDuasFacturasLevaOTotalEmCadaLinha()
        ' The receipt totals 150 and pays two invoices, of 100 and 50.
        Base(PelvoBexScreensTests.Clientes &
             "INSERT INTO tb100RecibosDePagamento (Numeracao, CodigoCliente, CodigoRecibo, CodigoTipoDocumento, ValorRecibo, DataRegistoDiario, Username, AnoFiscal, EstadoDoDocumento, DataHoraEstadoDoc, MotivoDaAlteracao, QuatroDigitosDoHash, FormasDePagamento, IdentificacaoTransacao, OrigemDoDocumento, CodigoDocAGT, CodigoVendaOuPs, NomeDoCliente, NifDoCliente, TelefoneCliente, CodigoMoeda, TaxaDeCambio) " &
             "VALUES (1, 'CLX1', 'R9', 'RC', 150, '2026-12-10 00:00:00', 'admin', 2026, 'N', '2026-12-10 00:00:00', '', 'AbCd', '', '', 'P', 'RC A/9', 'FT A/1', 'Ana Kiala', '5417', '923', 'AOA', 1);" &
             "INSERT INTO tb100RecibosDePagamentoDetalhes (Numeracao, CodigoReciboDetalhe, CodigoRecibo, CodigoCaeNata, IdInvoiceDeOrigemAGT, DataDocOrigem, DescricaoDaLinha, ValorDaDivida, ValorPagoDestaVez, DataRegistoDiario, CodigoDaVendaOuPS, CodigoTipoDocumento, NumeroDaPrestacao, CodigoDoKilapiDado) VALUES " &
             "(1, 'RD1', 'R9', 'C1', 'FT A/1', '2026-11-02 00:00:00', 'FT A/1', 100, 100, '2026-12-10 00:00:00', 'V1', 'FT', 1, 'K1'), (2, 'RD2', 'R9', 'C1', 'FT A/2', '2026-11-03 00:00:00', 'FT A/2', 50, 50, '2026-12-10 00:00:00', 'V2', 'FT', 1, 'K2');")
        ' The connection string Base set.
        Dim St As String = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        Dim Gostos As Lanrobex.Preferencias = NAVEGANDO.NÓS_GOSTAMOS
        Dim Somos As Lanrobex.Parametros = NAVEGANDO.NÓS_SOMOS
        Dim Moedas As Lanrobex.Moeda = NAVEGANDO.NÓS_MOEDAS
        Dim Cultura As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        ' The print is built under pt-PT; the earlier culture is restored in Finally.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("pt-PT")
        Try
            ' The groups of the session the receipt's print screen reads.
            NAVEGANDO.NÓS_GOSTAMOS = CType(Runtime.Serialization.FormatterServices.GetUninitializedObject(GetType(Lanrobex.Preferencias)), Lanrobex.Preferencias)
            NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR = New Lanrobex.ConstantesSIGENATICAS(St).BUSCAR_VARIAVEIS_DO_PROGRAMADOR()
            NAVEGANDO.NÓS_GOSTAMOS.DE_EXPOSICAO = New Lanrobex.ConstantesExpostas(St).BUSCAR_VARIAVEIS_DE_ECRA()
            NAVEGANDO.NÓS_GOSTAMOS.DE_BANCOS = New Lanrobex.ContaBancariaINF(St).buscar()
            NAVEGANDO.NÓS_SOMOS = New Lanrobex.Parametros(St)
            ' Rate 1 in AOA, so no amount is converted.
            NAVEGANDO.NÓS_MOEDAS = New Lanrobex.Moeda(St) With {.CodigoMoeda = "AOA", .TaxaDeCambio = 1}
            Dim Linhas As List(Of PagamentosRELATORIO) = New PagamentosRELATORIO(St).LISTAR_TODOS_KILAPI_DADOS("R9", "RE01", 1, 1)
            ' Each of the two lines carries 100 + 50 = 150, not its own invoice's amount.
            Assert.Equal({150.0, 150.0}, Linhas.Select(Function(L) L.GlobalValorTotalDasFacturas))
        Finally
            NAVEGANDO.NÓS_GOSTAMOS = Gostos
            NAVEGANDO.NÓS_SOMOS = Somos
            NAVEGANDO.NÓS_MOEDAS = Moedas
            Threading.Thread.CurrentThread.CurrentCulture = Cultura
        End Try
    End Sub

    ' The company's accounts printed on the invoices: those marked to appear and not excluded, each
    ' with its bank's name and abbreviation.
    <Fact>
    Public Sub ContasDaEmpresaNasFacturasComOSeuBanco()
        ' CB1 and CB4 are marked to appear and not excluded; CB2 is not marked, and CB3 is marked
        ' but excluded.
        Base("INSERT INTO tb12Bancos (CodigoDoBanco, Designacao, Abreviatura, Excluido) VALUES ('B1', 'Banco Um', 'BU', 0), ('B2', 'Banco Dois', 'BD', 0);" &
             "INSERT INTO tb12ContasBancarias (CodigoDoBanco, CodigoContaBancaria, NumeroDeConta, Iban, ApareceNaFactura, Excluido) VALUES " &
             "('B1', 'CB1', '111', 'AO06 1', 1, 0), ('B2', 'CB2', '222', 'AO06 2', 0, 0), ('B2', 'CB3', '333', 'AO06 3', 1, 1), ('B2', 'CB4', '444', 'AO06 4', 1, 0);")
        Dim Contas As List(Of ContaBancariaRELATORIO) = ContaBancariaRELATORIO.LISTAR_TODAS_CONTAS_DESTA_EMPRESA()
        ' Each text joins account number, IBAN, bank name and abbreviation, and is sorted so the
        ' assertion does not rest on the listing's order.
        Assert.Equal({"111 AO06 1 Banco Um BU", "444 AO06 4 Banco Dois BD"}, Contas.Select(Function(C) C.NumeroDeConta10 & " " & C.NumeroIBAN10 & " " & C.NomeCompletoDoBanco10 & " " & C.ApelidoDoBanco10).OrderBy(Function(T) T))
        ' NumeroOrdem numbers the accounts 1, 2 in the order returned.
        Assert.Equal({1, 2}, Contas.Select(Function(C) C.NumeroOrdem10))
    End Sub

    ' A credit note found by the order it came from; any credit note at all counts as a sale made.
    <Fact>
    Public Sub NotaDeCreditoAchadaPelaEncomendaDeOrigem()
        ' A copy with no rows added has no credit note yet.
        Base("")
        Assert.False(ContraVenda.EXISTE_VENDA_REALIZADA())
        ' A second call to Base gives a new copy holding just this one credit note.
        Base("INSERT INTO tb03ContraVendasMercadoria (Numeracao, CodigoContraVenda, CodigoEncomenda) VALUES (1, 'NC1', 'EN7');")
        Assert.True(ContraVenda.EXISTE_UMA_VENDA_QUE_VEIO_DA_ENCOMENDA("EN7"))
        Assert.False(ContraVenda.EXISTE_UMA_VENDA_QUE_VEIO_DA_ENCOMENDA("EN8"))
        ' The one row makes a sale count as made.
        Assert.True(ContraVenda.EXISTE_VENDA_REALIZADA())
    End Sub

    ' The big invoice's payment lines of a goods sale; a code with no sale gives none.
    <Fact>
    Public Sub MeiosDePagamentoDaVendaNaFacturaGrandeENenhumSemVenda()
        ' One cash form of 1000 on an AOA sale at rate 1.
        Dim Formas As String = "<FormasdePagamento><Forma><Codigo>NU</Codigo><Nome>Numerário</Nome><Valor>1000</Valor></Forma></FormasdePagamento>"
        Base("INSERT INTO tb03VendasMercadoria (CodigoVenda, FormasDePagamento, CodigoMoeda, TaxaDeCambio) VALUES ('V1', '" & Formas & "', 'AOA', 1);")
        ' Module VD reads the goods sale; at rate 1 the 1000 comes out unchanged.
        Assert.Equal("NU 1000", FacturaUniversalFormPgmtoRELATORIO.LISTAR_TODOS_KILAPI_DADOS("VD", "V1").Select(Function(M) M.CodigoFormaPgmto & " " & M.ValorPago).Single())
        Assert.Empty(FacturaUniversalFormPgmtoRELATORIO.LISTAR_TODOS_KILAPI_DADOS("VD", "NaoExiste"))
    End Sub

    ' The customers by province over a period count only those registered in it.
    <Fact>
    Public Sub ClientesPorProvinciaSoOsRegistadosNoPeriodo()
        ' Three clients fall inside the month; one is registered the day after it ends and one
        ' before it starts.
        Base("INSERT INTO tb01Clientes (CodigoCliente, Designacao, CodigoProvincia, DataRegisto) VALUES " &
             "('C1', 'Ana', 'LDA', '2020-03-02 00:00:00'), ('C2', 'Rui', 'LDA', '2020-03-20 00:00:00'), ('C3', 'Eva', 'HBO', '2020-03-15 00:00:00'), ('C4', 'Leo', 'HBO', '2020-04-01 00:00:00'), ('C5', 'Mia', 'BGO', '2019-12-31 00:00:00');")
        Dim Grupos As List(Of EstatisticaUniversalDeClientes) = EstatisticaUniversalDeClientes.LISTAR(New Date(2020, 3, 1), New Date(2020, 3, 31), 5)
        ' LDA has two clients in the period and HBO one; BGO's only client is outside, so it gets
        ' no group.
        Assert.Equal({"LDA=2", "HBO=1"}, Grupos.Select(Function(G) G.NomeDaaClasse & "=" & G.Quantidade))
    End Sub

    ' Emptying a table of the database given: its rows go, and the run's own database keeps them.
    <Fact>
    Public Sub EsvaziarUmaTabelaApagaNaBaseIndicada()
        ' Two separate copies hold the same row; Principal is the run's database because Base set
        ' it.
        Dim Principal As String = Base("INSERT INTO tb12Bancos (CodigoDoBanco, Designacao) VALUES ('B1', 'Banco Um');")
        Dim Outra As String = BancoDeTeste.Base("INSERT INTO tb12Bancos (CodigoDoBanco, Designacao) VALUES ('B1', 'Banco Um');")
        Dim Estrutura As New EstruturaDaBD
        ' Works on the connection string it is given, not on the run's one.
        Assert.True(Estrutura.ESVAZIAR_UMA_TABELA(Outra, "tb12Bancos"))
        Assert.Equal(0, Estrutura.QUANTOS_REGISTOS_TEM_ESTA_TABELA(Outra, "tb12Bancos", "CodigoDoBanco"))
        ' The run's copy is untouched; the other copy now counts 0 while this one counts 2.
        Assert.Equal(2, Estrutura.QUANTOS_REGISTOS_TEM_ESTA_TABELA(Principal, "tb12Bancos", "CodigoDoBanco"))
    End Sub

    ' A client's movement is stored under its new code; one that cannot be stored (a blank amount)
    ' gives an empty code, which is what its callers take as the failure.
    <Fact>
    Public Sub MovimentoDoClienteQueFalhaNaoDevolveCodigo()
        ' The connection string comes straight from a copy with no rows added.
        Dim Movimentos As New Lanrobex.MovimentoDoCliente(Base(""), "Cliente")
        ' A stored movement returns its new code, which starts with MOV.
        Assert.StartsWith("MOV", Movimentos.ADICIONAR8888("CL1", "Cliente", "Venda", "FT", "FT 2026A/1", "1000", 0, "admin", True))
        ' The same call with a blank amount returns an empty code.
        Assert.Equal("", Movimentos.ADICIONAR8888("CL1", "Cliente", "Venda", "FT", "FT 2026A/2", "", 0, "admin", True))
    End Sub

End Class
