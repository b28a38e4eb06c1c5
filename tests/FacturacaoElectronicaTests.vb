' Tests the converter that turns taxes, document lines, documents and a submission header into
' JSON text. Each test builds the objects in memory, runs them through ConverterFE and reads the
' text back with Ler, so every key can be checked by its path. The tests cover the amount of a
' percentage tax and of a fixed tax, a full file with header, lines, totals and withholdings, the
' header on its own, and a receipt whose paid invoices take the place of its lines.
Imports System.Runtime.Serialization.Json
Imports System.Text
Imports System.Xml
Imports FacturacaoElectronica
Imports Xunit

Public Class FacturacaoElectronicaTests

    ' Reads the JSON text back (the framework's JSON reader gives one element per key, <item> per array entry).
    Private Shared Function Ler(ByVal json As String) As XElement
        ' Loading fails on text that is not a whole JSON value, so malformed output also fails the
        ' test that reads it.
        Return XElement.Load(JsonReaderWriterFactory.CreateJsonReader(Encoding.UTF8.GetBytes(json), XmlDictionaryReaderQuotas.Max))
    End Function

    ''' <summary>
    ''' Only the number, code and taxes change from line to line; the description is "Produto " plus
    ''' the code, so line P2 reads "Produto P2". The taxes are stored already as JSON text made by
    ''' the same converter.
    ''' </summary>
    Private Shared Function Linha(ByVal n As String, ByVal codigo As String, ByVal impostos As List(Of TaxaDoProduto)) As LinhaDoDocumentoFE
        Return New LinhaDoDocumentoFE With {.lineNumber = n, .productCode = codigo, .productDescription = "Produto " & codigo,
            .quantity = "3", .unitOfMeasure = "Un", .unitPrice = "114", .unitPriceBase = "100", .debitAmount = "0", .creditAmount = "342",
            .reference = "FT 1", .reason = "nenhum", .referenceItemLineNo = n, .settlementAmount = "42",
            .taxesJSON = ConverterFE.DE_LISTA_DE_IMPOSTOS_PARA_JSON(impostos)}
    End Function

    <Fact>
    Public Sub ImpostoPorPercentagemMultiplicaPelaQuantidadeEVaiParaOJson()
        ' Base 100 at 0.14 over quantity 3 gives 100 × 0.14 × 3 = 42.
        Dim imposto = TaxaDoProduto.CRIAR_UM_IMPOSTO(100, "IVA", "AO", "NOR", 0.14, False, 0, "", 3)
        Assert.Equal(42.0, CDbl(imposto.taxContribution_Valor_do_Imposto), 6)

        ' With the fixed flag set, the amount is the fixed 5 times quantity 2, which is 10; the
        ' 0.14 rate plays no part in it.
        Dim fixo = TaxaDoProduto.CRIAR_UM_IMPOSTO(100, "IS", "AO", "FIX", 0.14, True, 5, "M00", 2)
        Assert.Equal(10.0, CDbl(fixo.taxAmount), 6)

        Dim json = ConverterFE.DE_LISTA_DE_IMPOSTOS_PARA_JSON(New List(Of TaxaDoProduto) From {imposto, fixo})
        Assert.Contains("""taxCode"":""NOR""", json)
        Assert.Contains("""taxCode"":""FIX""", json)
        ' The tax list is a fragment that starts with its key, not a whole JSON object, so it is
        ' checked as text and not passed to Ler.
        Assert.StartsWith("""taxes"": [", json)
    End Sub

    <Fact>
    Public Sub FicheiroComUmDocumentoLevaOsValoresDoCabecalhoDasLinhasDosTotaisEDasRetencoes()
        Dim iva = TaxaDoProduto.CRIAR_UM_IMPOSTO(100, "IVA", "AO", "NOR", 0.14, False, 0, "", 3)
        ' A fixed 5 over quantity 3 gives the contribution of 15 that the second line's tax must
        ' show.
        Dim selo = TaxaDoProduto.CRIAR_UM_IMPOSTO(100, "IS", "AO", "FIX", 0, True, 5, "M00", 3)
        Dim doc As New Documento With {.documentNo = "FT A/7", .documentType = "FT", .documentDate = "2026-12-14",
            .companyName = "Cliente", .taxPayable = "57", .netTotal = "600",
            .lines = New List(Of LinhaDoDocumentoFE) From {Linha("0", "P1", New List(Of TaxaDoProduto) From {iva}), Linha("1", "P2", New List(Of TaxaDoProduto) From {selo})},
            .withholdingTaxList = New List(Of RetencoesNaFonteDoDocumento) From {New RetencoesNaFonteDoDocumento With {.withholdingTaxType = "IRT", .withholdingTaxDescription = "Retencao", .withholdingTaxAmount = "6.5"}}}
        Dim cab As New CabecalhoAGT With {.schemaVersion = "1.2", .submissionUUID = "u-1", .taxRegistrationNumber = "5000", .submissionTimeStamp = "2026-12-14T10:00:00",
            .productId = "Prog", .productVersion = "3.1", .softwareValidationNumber = "77/AGT", .jwsSoftwareSignature = "assin", .numberOfEntries = "1"}

        ' The document sets no gross total, so the 657 checked below comes from the converter.
        Dim f = Ler(ConverterFE.DE_LISTA_DE_DOCUMENTOS_PARA_FICHEIRO_COMPLETO_JSON(cab, New List(Of Documento) From {doc}))
        Assert.Equal("u-1", f.<submissionUUID>.Value)
        Assert.Equal("5000", f.<taxRegistrationNumber>.Value)
        ' The validation number sits one level deeper (softwareInfoDetail) than the signature,
        ' which sits directly under softwareInfo.
        Assert.Equal("77/AGT", f.<softwareInfo>.<softwareInfoDetail>.<softwareValidationNumber>.Value)
        Assert.Equal("assin", f.<softwareInfo>.<jwsSoftwareSignature>.Value)
        Assert.Equal("1", f.<numberOfEntries>.Value)

        Dim d = f.<documents>.<item>.Single()
        Assert.Equal("FT A/7", d.<documentNo>.Value)
        Dim linhas = d.<lines>.<item>.ToList()
        Assert.Equal(2, linhas.Count)
        Assert.Equal("P2", linhas(1).<productCode>.Value)
        Assert.Equal("Produto P2", linhas(1).<productDescription>.Value)
        Assert.Equal("1", linhas(1).<lineNumber>.Value)
        Assert.Equal("3", linhas(0).<quantity>.Value)
        Assert.Equal("100", linhas(0).<unitPriceBase>.Value)
        Assert.Equal("342", linhas(0).<creditAmount>.Value)
        Assert.Equal("42", linhas(0).<settlementAmount>.Value)
        ' reference is not written flat on the line but nested under referenceInfo.
        Assert.Equal("FT 1", linhas(0).<referenceInfo>.<reference>.Value)
        Assert.Equal("NOR", linhas(0).<taxes>.<item>.<taxCode>.Value)
        Assert.Equal("15", linhas(1).<taxes>.<item>.<taxContribution>.Value)
        Assert.Equal("57", d.<documentTotals>.<taxPayable>.Value)
        Assert.Equal("600", d.<documentTotals>.<netTotal>.Value)
        ' 657 is netTotal 600 plus taxPayable 57.
        Assert.Equal("657", d.<documentTotals>.<grossTotal>.Value)
        Assert.Equal("6.5", d.<withholdingTaxList>.<item>.<withholdingTaxAmount>.Value)

        Dim so = Ler(ConverterFE.CRIAR_SO_CABECALHO(cab))
        Assert.Equal("2026-12-14T10:00:00", so.<submissionTimeStamp>.Value)
        Assert.Equal("Prog", so.<softwareInfo>.<softwareInfoDetail>.<productId>.Value)
    End Sub

    <Fact>
    Public Sub ReciboEscrevePaymentReceiptEmVezDeLinhas()
        Dim doc As New Documento With {.documentNo = "RC A/3", .documentType = "RC", .taxPayable = "0", .netTotal = "500",
            .lines = New List(Of LinhaDoDocumentoFE) From {Linha("0", "P1", Nothing)},
            .sourceDocuments = New List(Of FacturaParaRecebidoFE) From {New FacturaParaRecebidoFE With {.lineNo = "0", .originatingON = "FT A/7", .documentDate = "2026-12-01", .creditAmount = "500"}}}

        ' Type "RC" has one line, yet the JSON must write paymentReceipt in its place.
        Dim d = Ler(ConverterFE.DE_DOCUMENTO_PARA_DOCUMENTO_JSON(doc))
        Assert.Empty(d.<lines>)
        Dim pago = d.<paymentReceipt>.<sourceDocuments>.<item>.Single()
        Assert.Equal("0", pago.<lineNo>.Value)
        ' originatingON and documentDate are nested under sourceDocumentID, while lineNo and
        ' creditAmount stay at the item's own level.
        Assert.Equal("FT A/7", pago.<sourceDocumentID>.<originatingON>.Value)
        Assert.Equal("2026-12-01", pago.<sourceDocumentID>.<documentDate>.Value)
        Assert.Equal("500", pago.<creditAmount>.Value)
    End Sub

End Class
