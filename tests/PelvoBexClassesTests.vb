Imports System.IO
Imports System.Runtime.Serialization.Json
Imports System.Text
Imports System.Xml
Imports FacturacaoElectronica
Imports Mono.Data.Sqlite
Imports PelvoBex
Imports Xunit

' 005's business classes written for its screens, against a copy of the jalnevan database the build
' makes; the code reaches it through the run's connection settings (VARIAVEIS_DE_CONEXAO.dalbenia).
Public Class PelvoBexClassesTests

    ''' <summary>A fresh copy of the built jalnevan database with the rows of the SQL added, made the run's database; returns its connection string.</summary>
    Private Shared Function Base(ByVal Sql As String) As String
        Dim Origem As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Dados", "Bancos", "jalnevan.accdb")
        Dim Caminho As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".accdb")
        File.Copy(Origem, Caminho)
        Dim Conexao As New SqliteConnection("Data Source=" & Caminho)
        Conexao.Open()
        If Sql <> "" Then Call New SqliteCommand(Sql, Conexao).ExecuteNonQuery()
        Conexao.Close()
        Dim St As String = "Provider='Microsoft.ACE.OLEDB.12.0';Data Source='" & Caminho & "'"
        ' The module is Friend to 005; its field holds the settings every screen reads.
        Dim Config As Lanrobex.ApppConfig = GetType(DadosFE).Assembly.GetType("PelvoBex.VARIAVEIS_DE_CONEXAO").GetField("dalbenia").GetValue(Nothing)
        Config.String_de_Conexao = St
        Return St
    End Function

    Private Shared Function Dia(ByVal Dias As Integer) As String
        Return "'" & Today.AddDays(Dias).ToString("yyyy-MM-dd HH:mm:ss") & "'"
    End Function

    <Fact>
    Public Sub DocumentoFeDeUmaVendaLevaOsValoresDaVendaParaOJson()
        Base("INSERT INTO tb03VendasMercadoria (CodigoVenda, DataRegistoDiario, NifDoCliente, NomeCliente, ValorVenda, ImpostoDeConsumo, ValorRetencaoNaFonte) VALUES ('FT A/9', '2026-12-10 00:00:00', '5417', 'Cliente Um', 1000, 140, 65);" &
             "INSERT INTO tb03Produtos (CodigoProduto, Designacao) VALUES ('P1', 'Arroz');" &
             "INSERT INTO tb03DetalheVendaMercadorias (CodigoVenda, CodigoProduto, DesignacaoDoProduto, PrecoUnitario, Quantidade, CMV, ImpostoDeConsumo, TaxaDoImpostoDeConsumo, DescontoComercial, MotivoDaIsensao, CodigoMotivo, CodigoDoImposto, CodigoCategoriaImposto) " &
             "VALUES ('FT A/9', 'P1', 'Arroz', 380, 3, 0, 140, 0.14, 0, '', 'M00', 'IVA', 'NOR');" &
             "INSERT INTO tb100RecibosDePagamentoDetalhes (Numeracao, CodigoReciboDetalhe, CodigoRecibo, IdInvoiceDeOrigemAGT, DataDocOrigem, ValorDaDivida) VALUES (1, 'RD1', 'FT A/9', 'FT A/2', '2026-11-02 00:00:00', 500);")

        Dim Doc As Documento = DadosFE.CRIAR_UM_DOCUMENTO("FT A/9")
        Dim Json As XElement = XElement.Load(JsonReaderWriterFactory.CreateJsonReader(Encoding.UTF8.GetBytes(ConverterFE.DE_DOCUMENTO_PARA_DOCUMENTO_JSON(Doc)), XmlDictionaryReaderQuotas.Max))
        Assert.Equal("FT A/9", Json.<documentNo>.Value)
        Assert.Equal("2026-12-10", Json.<documentDate>.Value)
        Assert.Equal("5417", Json.<customerTaxID>.Value)
        Assert.Equal("Cliente Um", Json.<companyName>.Value)
        Assert.Equal({"140", "1000", "1140"}, {Json.<documentTotals>.<taxPayable>.Value, Json.<documentTotals>.<netTotal>.Value, Json.<documentTotals>.<grossTotal>.Value})
        Assert.Equal("P1", Json.<lines>.<item>.Single().<productCode>.Value)
        Assert.Equal("3", Json.<lines>.<item>.Single().<quantity>.Value)
        Assert.Equal("65", Json.<withholdingTaxList>.<item>.Single().<withholdingTaxAmount>.Value)

        ' As a receipt, the invoices it pays go out with the amount paid.
        Doc.documentType = "RC"
        Json = XElement.Load(JsonReaderWriterFactory.CreateJsonReader(Encoding.UTF8.GetBytes(ConverterFE.DE_DOCUMENTO_PARA_DOCUMENTO_JSON(Doc)), XmlDictionaryReaderQuotas.Max))
        Dim Paga As XElement = Json.<paymentReceipt>.<sourceDocuments>.<item>.Single()
        Assert.Equal("FT A/2", Paga.<sourceDocumentID>.<originatingON>.Value)
        Assert.Equal("500", Paga.<creditAmount>.Value)
    End Sub

    <Fact>
    Public Sub DocumentoVenceQuandoOPrazoPassaComANotificacaoLigada()
        Dim Campos As String = "INSERT INTO tb03VendasMercadoria (CodigoVenda, CodigoDoDocumentoNoSaft, NomeCliente, Username, DataRegistoDiario, PrazoEmDias, EstadoDoDocumento, NotificarVencimento) VALUES "
        Base(Campos & "('V1', 'FT A/1', 'Ana', 'joao', " & Dia(-10) & ", 5, 'N', 1);" &
             Campos & "('V2', 'FT A/2', 'Rui', 'joao', " & Dia(-10) & ", 5, 'N', 0);" &
             Campos & "('V3', 'FT A/3', 'Eva', 'joao', " & Dia(-10) & ", 5, 'A', 1);" &
             Campos & "('V4', 'FT A/4', 'Leo', 'joao', " & Dia(-1) & ", 2, 'N', 1);" &
             Campos & "('V5', 'FT A/5', 'Mia', 'joao', " & Dia(-1) & ", 30, 'N', 1);" &
             "INSERT INTO tb03Encomendas (CodigoEncomenda, Username, DataRegistoDiario, PrazoEmDias, EstadoDoDocumento, NotificarVencimento) VALUES ('E1', 'maria', " & Dia(-3) & ", 0, 'N', 1);")
        Assert.Equal(1, DocumentoFacturacaoVencido.QUANTAS_FACTURAS_de_MERCADORIA_ESTAO_VENCIDAS())
        Assert.Equal(1, DocumentoFacturacaoVencido.QUANTAS_ENCOMENDAS_ESTAO_VENCIDAS())
        Assert.Equal(0, DocumentoFacturacaoVencido.QUANTAS_PROFORMAS_ESTAO_VENCIDAS())

        ' The user's list: overdue first, then the one due tomorrow; the far one and other users' stay out.
        Dim Lista As List(Of DocumentoFacturacaoVencido) = DocumentoFacturacaoVencido.LISTAR_TODOS_DOCUMENTOS("joao", False)
        Assert.Equal({"V1", "V4"}, Lista.Select(Function(D) D.CodigoDocumentoSige))
        Assert.Equal({-5, 1}, Lista.Select(Function(D) D.DiasRestantes))
        Assert.Equal("FT A/1", Lista(0).CodigoDocumentoAGT)
        Assert.Equal({"V1", "V2", "V4"}, DocumentoFacturacaoVencido.LISTAR_TODOS_DOCUMENTOS("joao", True).Select(Function(D) D.CodigoDocumentoSige).OrderBy(Function(C) C))

        ' Turned off from the list's row (module, type, code), it stops counting.
        Assert.True(DocumentoFacturacaoVencido.ACTUALIZAR_NOTIFICACAO_DE_VENCIMENTO(Lista(0).CodigoModulo, Lista(0).CodigoTipo, "V1", False))
        Assert.Equal(0, DocumentoFacturacaoVencido.QUANTAS_FACTURAS_de_MERCADORIA_ESTAO_VENCIDAS())
        Assert.False(DocumentoFacturacaoVencido.ACTUALIZAR_NOTIFICACAO_DE_VENCIMENTO("Venda", "FT", "NaoExiste", True))
    End Sub

    <Fact>
    Public Sub SaldoDeHojeSomaAsActividadesDaCaixaEGuardaSoODinheiro()
        Dim Venda As String = " (CodigoCaixaIndividual, ValorVenda, ImpostoDeConsumo, DescontoFinanceiro, ValorCaixa, ValorBanco, ValorCliente, EstadoDoDocumento, LancadaNaTesouraria) VALUES "
        Dim St As String = Base(
            "INSERT INTO tb05CaixasIndividual VALUES (1, 'CX1', 'CI1', '2026-12-14 00:00:00', '2026-12-14 08:00:00', 'joao', 100, '0', 1, 'joao', '2026-12-14 08:00:00');" &
            "INSERT INTO tb03VendasMercadoria" & Venda & "('CI1', 1000, 140, 0, 800, 340, 0, 'N', 0), ('CI1', 500, 70, 0, 570, 0, 0, 'A', 0), ('CI2', 900, 0, 0, 900, 0, 0, 'N', 0);" &
            "INSERT INTO tb011VendasServicos" & Venda & "('CI1', 200, 0, 0, 0, 0, 200, 'N', 0);" &
            "INSERT INTO tb100RecibosDePagamento (CodigoCaixaIndividual, ValorRecibo, DescontoFinanceiro, ValorCaixa, ValorBanco, ValorCliente, EstadoDoDocumento, LancadaNaTesouraria) VALUES ('CI1', 300, 0, 300, 0, 0, 'N', 0);")
        Dim Saldo As New MeuSaldoDeHoje(St, "joao", "CI1")
        Assert.Equal(100.0, Saldo.ValorInicial)
        ' Sales and services invoice; the receipt only brings money in. Cancelled and other tills stay out.
        Assert.Equal(1340.0, Saldo.ValorFacturado)
        Assert.Equal(1100.0, Saldo.ValorRecebidooNaCaixa)
        Assert.Equal(340.0, Saldo.ValorRecebidoNoBanco)
        Assert.Equal(200.0, Saldo.ValorRecebidoNoCliente)
        Assert.Equal(1440.0, Saldo.ValorRecebidoTotal)
        Assert.Equal(1200.0, Saldo.ValorFinal)
    End Sub

End Class
