' Builds the data for an electronic invoice submission from one sale kept in an OleDb database:
' the document with its lines, paid-invoice references and withholding, plus a submission header
' and a signature over a text summary of an invoice. CRIAR_UM_DOCUMENTO is the entry point: it
' reads the sale row, then calls the three list builders, passing the sale id to two of them and
' the withholding amount it read to the third. Each method that reads the database opens its own
' connection from VARIAVEIS_DE_CONEXAO.dalbenia, runs one parameterised query and closes it, so no
' connection is shared between calls. CRIAR_CABECALHO and ASSINAR_FACTURA read no tables; both use
' the private key in NAVEGANDO.NÓS_ENCRIPTAMOS.
Imports FacturacaoElectronica

Public Class DadosFE
    'OVO SERVE PARA GERAR OS VALORES QUE SE USAM PARA FORMAR OS DOCUMENTOS FE
    Public Shared Function CRIAR_UM_DOCUMENTO(ByVal IdVenda50 As String) As Documento
        ' If no sale row matches, documentNo, documentDate, customerTaxID and companyName keep
        ' their fixed text, netTotal, taxPayable and grossTotal are not set, and the withholding
        ' list still gets one entry of 0.
        Dim df As New Documento
        df.documentNo = "string"
        df.documentStatus = "string"
        df.jwsDocumentSignature = "string"
        df.documentDate = "string"
        df.documentType = "string"
        df.eacCode = "string"
        df.systemEntryDate = "string"
        df.customerTaxID = "string"
        df.customerCountry = "string"
        df.companyName = "string"
        df.linesJSON = "string"
        df.sourceDocumentsJSON = "string"
        df.currencyNETTOTAL = "string"
        df.currencyGROSSTOTAL = "string"
        df.currencyCode = "string"
        df.currencyAmount = "string"
        df.exchangeRate = "string"
        df.withholdingTaxListJSON = "string"

        ' The sale's number, date, customer and totals, its lines, paid invoices and withholding
        ' are read from the database; every other field above is set to a fixed text.
        Dim conexao As New OleDb.OleDbConnection(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        ' OleDb binds "?" by position, so only the order of the parameters added below matters;
        ' their names are not matched against the SQL.
        Dim cmd As New OleDb.OleDbCommand("SELECT CodigoDoDocumentoNoSaft, DataRegistoDiario, NifDoCliente, NomeCliente, ValorVenda, ImpostoDeConsumo, ValorRetencaoNaFonte FROM tb03VendasMercadoria WHERE CodigoVenda = ?", conexao)
        cmd.Parameters.AddWithValue("@CodigoVenda", IdVenda50)
        conexao.Open()
        Dim dr As OleDb.OleDbDataReader = cmd.ExecuteReader
        Dim ValorRetencao As Double = 0.0
        If dr.Read Then
            ' Appending "" turns a DBNull code, NIF or name into an empty string instead of
            ' throwing.
            df.documentNo = dr(0) & ""
            df.documentDate = Torvalor.Converter.FORMATAR_DATA_AAAA_MM_DD(dr(1))
            df.customerTaxID = dr(2) & ""
            df.companyName = dr(3) & ""
            df.netTotal = dr(4)
            df.taxPayable = dr(5)
            ' Gross is net plus consumption tax, for example 1000 + 140 = 1140; CDbl throws if
            ' either column is DBNull.
            df.grossTotal = CDbl(dr(4)) + CDbl(dr(5))
            ' With a null withholding column ValorRetencao stays 0.0 and is still passed on below.
            If Not IsDBNull(dr(6)) Then ValorRetencao = dr(6)
        End If
        conexao.Close()

        df.lines = DadosFE.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(IdVenda50)
        ' The sale id is passed as the receipt code, so payment details are looked up under that
        ' same value.
        df.sourceDocuments = DadosFE.CRIA_LISTA_DE_PAGAMENTOS(IdVenda50)
        df.withholdingTaxList = DadosFE.CRIA_LISTA_DE_RETENCOES(ValorRetencao)

        Return df
    End Function
    Public Shared Function CRIAR_CABECALHO(ByVal Nif50 As String) As FacturacaoElectronica.CabecalhoAGT
        Dim chave_privada As String = NAVEGANDO.NÓS_ENCRIPTAMOS.Chave_privada_XML
        Dim data As DateTime = DateTime.Now
        ' The timestamp is formed from the current date with the hour, minute and second passed in
        ' separately.
        Dim data_e_hora As String = Torvalor.Converter.COLOCATR_ESTA_DATA_EM_TEMPO_COMPLETO_FE_sem_TIME_ZONE(data, DateAndTime.Now.Hour, DateAndTime.Now.Minute, DateAndTime.Now.Second)
        ' The software signature comes from the same private key that ASSINAR_FACTURA uses.
        Dim assinatura_do_software As String = Lanrobex.programador.DEFINIR_ASSINATURA_DO_SOFTWARE_NA_FE(chave_privada)

        Dim ca As New FacturacaoElectronica.CabecalhoAGT
        ca.schemaVersion = Lanrobex.programador.VersaoDaApiDaFE
        ' A new UUID on each call, so every header built marks its own submission.
        ca.submissionUUID = Torvalor.CriptografiaGeral.GERAR_UUID_V4
        ca.taxRegistrationNumber = Nif50
        ca.submissionTimeStamp = data_e_hora
        ca.productId = Lanrobex.programador.Nome_do_AplicativoFE
        ca.productVersion = Lanrobex.programador.VersaoDoAplicativoTEXTOFE
        ca.softwareValidationNumber = Lanrobex.programador.NumCertificadoFE
        ca.jwsSoftwareSignature = assinatura_do_software

        Return ca
    End Function

    Public Shared Function CRIA_LISTA_DE_RETENCOES(ByVal ValorRetencao50 As Double) As List(Of FacturacaoElectronica.RetencoesNaFonteDoDocumento)
        ' Always returns exactly one entry, even when the amount is 0; type and description are
        ' fixed text.
        Dim r As New FacturacaoElectronica.RetencoesNaFonteDoDocumento
        r.withholdingTaxType = "string"
        r.withholdingTaxDescription = "string"
        r.withholdingTaxAmount = ValorRetencao50
        Dim l As New List(Of FacturacaoElectronica.RetencoesNaFonteDoDocumento)
        l.Add(r)
        Return l
    End Function

    Public Shared Function CRIA_LISTA_DE_PAGAMENTOS(ByVal Codigo_Recibo50 As String) As List(Of FacturacaoElectronica.FacturaParaRecebidoFE)
        Dim conexao As New OleDb.OleDbConnection
        Dim cmd As New OleDb.OleDbCommand
        conexao.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        conexao.Open()

        Dim campos As String = "CodigoReciboDetalhe, IdInvoiceDeOrigemAGT, DataDocOrigem, ValorDaDivida"

        Dim condicao As String = " where CodigoRecibo = ?"

        ' Rows are ordered by Numeracao, so lineNo follows the receipt's own detail order.
        Dim sql As String = "SELECT " & campos & " FROM tb100RecibosDePagamentoDetalhes" & condicao & " ORDER BY Numeracao Asc"
        cmd.CommandText = sql
        cmd.CommandType = CommandType.Text
        cmd.Connection = conexao
        cmd.Parameters.AddWithValue("@CodigoRecibo", Codigo_Recibo50)

        Dim dr As OleDb.OleDbDataReader = cmd.ExecuteReader
        Dim TotalRecibo As Double = 0.0
        Dim TotalDaFactura As Double = 0.0
        Dim n As Integer = 0
        Dim Numeracao50 As String
        Dim Origem As String
        Dim DataOriginal As Date
        Dim DataOriginalAAAA_MM_DD As String
        Dim PagamentosLista As New List(Of FacturacaoElectronica.FacturaParaRecebidoFE)

        ' A receipt with no detail rows gives an empty list. A DBNull in columns 1 to 3 throws
        ' when assigned to a String or Date.
        While dr.Read
            Numeracao50 = dr(0)
            Origem = dr(1)
            DataOriginal = dr(2)
            DataOriginalAAAA_MM_DD = Torvalor.Converter.FORMATAR_DATA_AAAA_MM_DD(DataOriginal)
            Dim pft As New FacturacaoElectronica.FacturaParaRecebidoFE
            ' lineNo counts from 0: the first detail row gets 0, the second 1.
            pft.lineNo = n
            pft.originatingON = Origem
            pft.documentDate = DataOriginalAAAA_MM_DD
            ' The credited amount is the original invoice's debt value from ValorDaDivida.
            pft.creditAmount = dr(3)
            PagamentosLista.Add(pft)

            n = n + 1
        End While
        conexao.Close()

        Return PagamentosLista
    End Function
    Public Shared Function LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(ByVal IdVenda50 As String) As List(Of FacturacaoElectronica.LinhaDoDocumentoFE)
        Dim conexao As New OleDb.OleDbConnection
        Dim cmd As New OleDb.OleDbCommand
        conexao.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        conexao.Open()

        ' The reads below go by position in this field list: 4 Designacao, 6 CodigoProduto, 7
        ' PrecoUnitario, 8 Quantidade, 10 ImpostoDeConsumo, 11 TaxaDoImpostoDeConsumo, 12
        ' DescontoComercial, 13 MotivoDaIsensao, 14 CodigoMotivo, 15 CodigoDoImposto, 16
        ' CodigoCategoriaImposto; adding or moving a field shifts every index after it.
        Dim campos1 As String = "V.DataRegistoDiario, V.DescontoFinanceiro, V.ValorAdiantado, V.AcordosXML, P.Designacao, D.CodigoItemVenda, D.CodigoProduto, D.PrecoUnitario, D.Quantidade,"
        Dim campos2 As String = "D.CMV, D.ImpostoDeConsumo, D.TaxaDoImpostoDeConsumo, D.DescontoComercial, D.MotivoDaIsensao, D.CodigoMotivo, D.CodigoDoImposto, D.CodigoCategoriaImposto"
        ' campos1 ends with a comma, so the joined field list stays valid without a space.
        Dim campos As String = campos1 & campos2

        ' Listing the tables with commas and these equalities works as an inner join, so a detail
        ' row whose product is missing from tb03Produtos is left out.
        Dim condicao1 As String = " WHERE V.CodigoVenda = D.CodigoVenda and D.CodigoProduto = P.CodigoProduto"
        Dim condicao2 As String = " AND V.CodigoVenda = ?"
        Dim condicao As String = condicao1 & condicao2

        Dim ordem As String = " ORDER BY D.DesignacaoDoProduto"
        Dim tabela As String = "tb03VendasMercadoria as V, tb03Produtos as P, tb03DetalheVendaMercadorias as D"

        Dim sql As String = "SELECT " & campos & " FROM " & tabela & "" & condicao & "" & ordem & ""
        cmd.CommandText = sql
        cmd.CommandType = CommandType.Text
        cmd.Connection = conexao
        cmd.Parameters.AddWithValue("@CodigoVenda", IdVenda50)

        Dim dr As OleDb.OleDbDataReader = cmd.ExecuteReader
        Dim contador As Integer = 0

        Dim producto As FacturacaoElectronica.LinhaDoDocumentoFE
        Dim LinhoDocumento As New List(Of FacturacaoElectronica.LinhaDoDocumentoFE) ' COLOCAREI CADA PRODUTO DE UMA VENDA AQUI

        While dr.Read
            Dim CodigoDoProduto As String 'CODIGO DO PRODUTO AGT ARTIGO STOCK
            Dim DescricaoDoProduto As String 'DESCRIPCION DO PRODUTO
            Dim PrecoAntesTaxa As Double
            Dim PrecoAntesTaxaImposto As Double
            Dim ImpostoNasTaxa As Double
            Dim QuantidadeInt As Integer

            Dim unitOfMeasure50 As String
            Dim unitPrice50 As Double
            Dim unitPriceBase50 As Double

            Dim taxID50 As String
            Dim taxType50 As String
            Dim taxCountryRegion50 As String
            Dim taxAmount50 As String
            Dim CodigoDoMotivo50 As String
            Dim settlementAmount50 As Double
            Dim creditAmount50 As Double
            Dim debitAmount50 As Double
            Dim taxPercentage50 As Double

            DescricaoDoProduto = dr(4)
            CodigoDoProduto = dr(6)

            PrecoAntesTaxaImposto = dr(7)
            PrecoAntesTaxa = dr(10)

            ' GetInt32 does not convert; it throws unless the Quantidade column is stored as a
            ' 32-bit integer.
            QuantidadeInt = dr.GetInt32(8)
            unitOfMeasure50 = "Un"

            unitPrice50 = dr(10)
            ImpostoNasTaxa = dr(11)

            ' DescontoComercial is read as text here and turned into a number with CDbl below.
            Dim TaxaDaVenda As String = dr(12)
            Dim n As String = dr(13)

            CodigoDoMotivo50 = dr(14)
            ' The tax's code and its category (IVA, IS, NS) go to taxCode and taxType.
            taxType50 = dr(15)
            taxID50 = dr(16)

            ' Example: PrecoUnitario 500 and DescontoComercial 50 give a base price of 450; with
            ' quantity 3 the settlement amount is 50 × 3 = 150.
            unitPriceBase50 = PrecoAntesTaxaImposto - CDbl(TaxaDaVenda)
            settlementAmount50 = CDbl(TaxaDaVenda) * QuantidadeInt
            debitAmount50 = 0.0
            creditAmount50 = 0.0
            taxCountryRegion50 = "AO"

            ' The Double is converted to text implicitly, since taxAmount50 is a String.
            taxAmount50 = ImpostoNasTaxa
            ' taxPercentage50 gets the same column 10 value that unitPrice50 holds.
            taxPercentage50 = unitPrice50

            Dim IsAncorageSimNao As Boolean = False

            producto = New FacturacaoElectronica.LinhaDoDocumentoFE

            ' Line numbers start at 0 and follow the ORDER BY on D.DesignacaoDoProduto.
            producto.lineNumber = contador

            producto.productCode = CodigoDoProduto
            producto.productDescription = DescricaoDoProduto
            producto.quantity = QuantidadeInt
            producto.unitOfMeasure = unitOfMeasure50
            producto.unitPrice = PrecoAntesTaxaImposto
            producto.unitPriceBase = unitPriceBase50
            producto.debitAmount = debitAmount50
            producto.creditAmount = creditAmount50

            ' These three reference fields carry the same fixed text on every line.
            producto.referenceInfoREFERENCE = "Paranada: É um título"
            producto.reason = "Só se for nota de crédito"
            producto.referenceItemLineNo = "1"

            producto.settlementAmount = settlementAmount50

            Dim impostoDoProdutao As New TaxaDoProduto
            ' The tax is built from the line's base price, category and tax codes, country "AO",
            ' tax amount, a False flag, percentage, reason code and quantity.
            impostoDoProdutao = FacturacaoElectronica.TaxaDoProduto.CRIAR_UM_IMPOSTO(unitPriceBase50, taxID50, taxCountryRegion50, taxType50, taxAmount50, IsAncorageSimNao, taxPercentage50, CodigoDoMotivo50, QuantidadeInt)

            Dim listaDeImpostos As New List(Of FacturacaoElectronica.TaxaDoProduto)
            listaDeImpostos.Add(impostoDoProdutao)

            ' Each line carries one tax: the single-item list is serialised to JSON into
            ' taxesJSON.
            producto.taxesJSON = ConverterFE.DE_LISTA_DE_IMPOSTOS_PARA_JSON(listaDeImpostos)

            LinhoDocumento.Add(producto)

            contador = contador + 1

        End While
        conexao.Close()
        Return LinhoDocumento
    End Function

    Public Shared Function ASSINAR_FACTURA(ByVal IdVendaAGT50 As String, ByVal IdTipoDoc50 As String, ByVal DataDoc50 As Date, ByVal NifCli50 As String, ByVal PaisCli50 As String, ByVal NomeCli50 As String, ByVal TotalDoDoc50 As String) As String
        ' Produces a signature over the invoice's key fields joined by semicolons, signed with the
        ' system private key; callers must pass the same values the submitted document holds for
        ' the signature to match them.
        Dim ChavePrivadaNOsSistema As String = NAVEGANDO.NÓS_ENCRIPTAMOS.Chave_privada_XML

        Dim NomeDaEmpresa25 As String = NAVEGANDO.NÓS_SOMOS.Contribuinte
        Dim TipoDoc50 As String
        Dim DataFactura50 As String
        Dim NdeFactura50 As String = IdVendaAGT50
        Dim ValorFactura50 As String
        Dim rd50 As String
        Dim NomeCli50SemEspaco As String
        Dim NomeDaEmpresaNoTexto25 As String = NomeDaEmpresa25

        TipoDoc50 = IdTipoDoc50

        ' The date enters the text as year-month-day through FORMATAR_DATA_AAAA_MM_DD, with no
        ' time part.
        DataFactura50 = Torvalor.Converter.FORMATAR_DATA_AAAA_MM_DD(DataDoc50)
        rd50 = NifCli50

        Dim PaisDaFactura25 As String = PaisCli50

        ' The customer name is used exactly as passed, spaces included.
        NomeCli50SemEspaco = NomeCli50

        ' The total enters the text set to 2 decimal places by DEFINIR_PRECISAO_DECIMAL.
        ValorFactura50 = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(TotalDoDoc50, 2)

        ' Field order is number, company, document type, date, customer NIF, country, customer
        ' name, total; with values N, E, T, D, R, P, C, V the text is "N;E;T;D;R;P;C;V", eight
        ' fields and seven semicolons, none trailing.
        Dim texto_parte1 As String = NdeFactura50 & ";" & NomeDaEmpresaNoTexto25 & ";" & TipoDoc50 & ";" & DataFactura50 & ";"
        Dim texto_parte2 As String = rd50 & ";" & PaisDaFactura25 & ";" & NomeCli50SemEspaco & ";" & ValorFactura50
        Dim texto_a_encriptar As String = texto_parte1 & texto_parte2

        ' The result of ASSINAT_ESTE_TEXTO_SHA_256 is returned unchanged as the invoice's
        ' signature.
        Dim HashEncriptado As String = Torvalor.AssinaturaDIgital.ASSINAT_ESTE_TEXTO_SHA_256(ChavePrivadaNOsSistema, texto_a_encriptar)

        Return HashEncriptado

    End Function

End Class
