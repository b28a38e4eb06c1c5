''' <summary>
''' Builds fixed test values so the converter can run without a database. Every text field gets the
''' literal "string", except schemaVersion in CRIAR_CABECALHO.
''' </summary>
Public Class DadosFEParaTestes

    ''' <summary>
    ''' Returns a one-item list, which DE_LISTA_DE_IMPOSTOS_PARA_JSON writes as a single-element
    ''' taxes array.
    ''' </summary>
    Public Shared Function CRIA_LISTA_de_IMPOSTOS() As List(Of TaxaDoProduto)
        'COMO EU NAO TENHO DADOS REAIS VOU ADICIONAR SO UMA TAXA
        Dim Uma_Taxa As New TaxaDoProduto
        Uma_Taxa.taxType_Codigo_do_Imposto = "string"
        Uma_Taxa.taxCountryRegion_Codigo_Pais_do_Imposto = "string"
        Uma_Taxa.taxCode_Codigo_do_Imposto = "string"
        Uma_Taxa.taxPercentage_Percentagem_do_Imposto = "string"
        Uma_Taxa.taxCountryRegion_Codigo_Pais_do_Imposto = "string"
        Uma_Taxa.taxExemptionCod_Codigo_Motivo_de_Isencao = "string"
        Uma_Taxa.taxContribution_Valor_do_Imposto = "string"

        Dim lista_de_taxas As New List(Of TaxaDoProduto) ' pode ser uma lista com varios items 
        lista_de_taxas.Add(Uma_Taxa)

        CRIA_LISTA_de_IMPOSTOS = lista_de_taxas

    End Function
    Public Shared Function CRIA_LISTA_DE_RETENCOES() As List(Of RetencoesNaFonteDoDocumento)
        'PODE HAVER VARIAS RETENCOES POR DOCUMENTOS POR ISSO TEM UM LISTA DE RETENCOES MAS COMO NAO TENHO BASE DE DADoS COM RETENCOES ENTAO VOU CRIAR uma CLASSE 
        ' COM DADOS IMFORMACIONAIS


        Dim retencao1 As New RetencoesNaFonteDoDocumento
        retencao1.withholdingTaxType = "string"
        retencao1.withholdingTaxDescription = "string"
        retencao1.withholdingTaxAmount = "string"
        Dim lista_de_retencoes50 As New List(Of RetencoesNaFonteDoDocumento) ' pode ser uma lista com varios items 
        lista_de_retencoes50.Add(retencao1)
        CRIA_LISTA_DE_RETENCOES = lista_de_retencoes50
    End Function
    Public Shared Function CRIA_LISTA_DE_PAGAMENTOS() As List(Of FacturaParaRecebidoFE)
        'PODE HAVER VARIAS FACTURAS POR PAGAMENTO. POR ISSO TEM UM LISTA DE FACTURAS PAGAS MAS COMO NAO TENHO BASE DE DADoS COM FACTURAS ENTAO VOU CRIAR uma CLASSE 
        ' COM DADOS IMFORMACIONAIS


        Dim factura = New FacturaParaRecebidoFE
        factura.originatingON = "string"
        factura.documentDate = "string"

        Dim lista_de_facturas50 As New List(Of FacturaParaRecebidoFE) ' pode ser uma lista com varios items 
        lista_de_facturas50.Add(factura)
        CRIA_LISTA_DE_PAGAMENTOS = lista_de_facturas50
    End Function

    ''' <summary>
    ''' Always returns exactly one line, whatever IdVenda50 holds.
    ''' </summary>
    Public Shared Function LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(ByVal IdVenda50 As String) As List(Of LinhaDoDocumentoFE)

        Dim lista_de_linhas As New List(Of LinhaDoDocumentoFE)
        Dim lista_de_Impostos1 As New List(Of TaxaDoProduto)

        lista_de_Impostos1 = CRIA_LISTA_de_IMPOSTOS()
        Dim linha1 As New LinhaDoDocumentoFE

        linha1.lineNumber = "string"
        linha1.productCode = "string"
        linha1.productDescription = "string"
        linha1.quantity = "string"
        linha1.unitOfMeasure = "string"
        linha1.unitPrice = "string"
        linha1.unitPriceBase = "string"
        linha1.debitAmount = "string"
        linha1.creditAmount = "string"
        linha1.referenceInfoREFERENCE = "string"
        linha1.reason = "string"
        linha1.referenceItemLineNo = "string"
        ' taxesJSON receives the already rendered "taxes": [...] text, not the list.
        ' DE_LISTA_DE_PRODUTOS_PARA_JSON inserts it as is, so it must be filled before the line is
        ' converted.
        linha1.taxesJSON = ConverterFE.DE_LISTA_DE_IMPOSTOS_PARA_JSON(lista_de_Impostos1)

        linha1.settlementAmount = "string"
        lista_de_linhas.Add(linha1)

        LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA = lista_de_linhas
    End Function


    ''' <summary>
    ''' documentType "string" is not AR, RC or RG, so this document is rendered with lines.
    ''' sourceDocuments is set but does not reach the output.
    ''' </summary>
    Public Shared Function CRIAR_UM_DOCUMENTO(ByVal IdVenda50 As String) As Documento
        Dim UmDoc1 As New Documento

        UmDoc1.documentNo = "string"
        UmDoc1.documentStatus = "string"
        UmDoc1.jwsDocumentSignature = "string"
        UmDoc1.documentDate = "string"
        UmDoc1.documentType = "string"
        UmDoc1.eacCode = "string"
        UmDoc1.systemEntryDate = "string"
        UmDoc1.customerTaxID = "string"
        UmDoc1.customerCountry = "string"
        UmDoc1.companyName = "string"

        UmDoc1.linesJSON = "string"
        UmDoc1.sourceDocumentsJSON = "string"
        UmDoc1.taxPayable = "string"
        UmDoc1.netTotal = "string"
        UmDoc1.currencyNETTOTAL = "string"
        UmDoc1.grossTotal = "string"
        UmDoc1.currencyGROSSTOTAL = "string"
        UmDoc1.currencyCode = "string"
        UmDoc1.currencyAmount = "string"
        UmDoc1.exchangeRate = "string"
        UmDoc1.withholdingTaxListJSON = "string"

        'Cosumir dos outros Submetodos de dados estaticos para facilitar o trabalho
        UmDoc1.lines = LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(IdVenda50)
        ' Each call builds new lists, so documents from separate calls share no item instances.
        UmDoc1.sourceDocuments = CRIA_LISTA_DE_PAGAMENTOS()

        UmDoc1.withholdingTaxList = CRIA_LISTA_DE_RETENCOES()

        CRIAR_UM_DOCUMENTO = UmDoc1

    End Function


    Public Shared Function CRIAR_CABECALHO() As CabecalhoAGT
        Dim CABECALHO_xpto As New CabecalhoAGT
        CABECALHO_xpto.schemaVersion = "1.0"
        CABECALHO_xpto.submissionUUID = "string"
        CABECALHO_xpto.taxRegistrationNumber = "string"
        CABECALHO_xpto.submissionTimeStamp = "string"
        CABECALHO_xpto.productId = "string"
        CABECALHO_xpto.productVersion = "string"
        CABECALHO_xpto.softwareValidationNumber = "string"
        CABECALHO_xpto.jwsSoftwareSignature = "string"
        CRIAR_CABECALHO = CABECALHO_xpto
    End Function

End Class
