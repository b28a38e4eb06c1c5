' Builds the rows an invoice report binds to: one FacturinhasRELATORIO per document line, each
' also carrying copies of the document-wide header, customer, currency, totals and footer texts.
' LISTAR_TODOS_SERVICOS_DE_UMA_VENDA is the public entry point. It picks
' LISTAR_PRODUTOS_DE_UMA_VENDA or LISTAR_SERVICOS_DE_UMA_VENDA from the activity code. Both
' loaders hand over to LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA_TESTE when the sale code is "0", empty
' or "VAZIO". Each loader reads the sale header once, then walks the detail rows in order, pricing
' each line and adding it into running totals that are written onto that row. As a result, the
' last row of a list holds the complete document totals. Settings come from shared objects such as
' Nós_gostamos, Nós_somos and dalbenia, and all amounts are shaped by COLOCAR_NO_FORMATO_CLIENTE
' and DEFINIR_PRECISAO_DECIMAL.
Imports PelvoBex.MODULOVSTUDIO01
Imports Torvalor.Converter
Imports PelvoBex.ModuloRelatorio
Imports Torvalor.NumeroPorExtenso
Imports Torvalor.UniversalForms
Imports Lanrobex
Imports VARIAVEIS_DE_CONEXAO

''' <summary>
''' Each instance is one printed line of a sale document. Alongside its own quantities and prices,
''' it repeats the document-wide texts, so a report template can take header, customer and totals
''' from any row. Most amounts appear twice: as a Double used in the arithmetic, and as a matching
''' ...Texto string already shaped by COLOCAR_NO_FORMATO_CLIENTE for display.
''' </summary>
Public Class FacturinhasRELATORIO

    Property NomeCliente As String
    Property CodigoDaVenda As String
    Property NumeroDaFacturaAGT As String

    ''' <summary>
    ''' Sale date as text, in the layout returned by FORMATAR_DATA_DD_MM_AAAA_SEPARADOR_TRACO.
    ''' DataHoraVenda joins it to HoraVenda with a space. DataHoraDuasLinhas puts the same two
    ''' values on separate labelled lines.
    ''' </summary>
    Property DataVenda As String

    Property DataHoraVenda As String
    Property DataHoraDuasLinhas As String
    Property HoraVenda As String
    ''' <summary>
    ''' Set to False when a row is created. The two database loaders later overwrite it from
    ''' Nós_gostamos.De_exposicao.MostrarLogo_nafactura_pequena, while the test loader never assigns
    ''' it, so test rows keep False.
    ''' </summary>
    Property MostrarLogo As Boolean
    Property NomeDaEmpresa As String
    Property DataDeAgora As String
    Property NomeCompletoDoUsuario As String
    Property NomeDoGerente As String
    Property NomeDeUsuario As String
    ''' <summary>
    ''' "N" for a normal document and "A" when the sale header reports EstaAnulado. Set together
    ''' with InfoAnulamento.
    ''' </summary>
    Property EstadoDeAnulado As String
    ''' <summary>
    ''' One-based position of the row in the returned list, turned into text by
    ''' Converter_Numero_inteiro_em_String_e_definir_o_Comprimento with a length of 3.
    ''' </summary>
    Property Numeracao As String
    Property CodigoProduto As String
    Property NomeProduto As String
    Property NifDaEmpresa As String
    Property EnderecoDaEmpresa As String
    Property EmailDaEmpresa As String
    Property TituloDoRelatorio As String
    Property CabecalhoDoRelatorio As String
    ''' <summary>
    ''' Colour name for the cancelled mark: "Red" when the sale is cancelled, otherwise "Black".
    ''' Only the product loader assigns it.
    ''' </summary>
    Property CorDeAnulamento As String

    Property ObservacaoDoRegimeDoIva As String
    ''' <summary>
    ''' Long customer block: salutation and upper-cased name, then the NIF line, an optional phone
    ''' line and an optional address line. InfDoClienteM2 is the short form with just name and NIF.
    ''' </summary>
    Property InfDoClienteM1 As String

    Property InfDoClienteM2 As String
    ''' <summary>
    ''' Copy label printed on the document. It depends on the first character of the requested via,
    ''' the second-copy flag and the copy number passed in by the caller.
    ''' </summary>
    Property InfDe2Via As String
    ''' <summary>
    ''' Empty for normal documents. For a cancelled sale it holds four lines: the cancelled banner,
    ''' the user, the date of the last change and the recorded reason.
    ''' </summary>
    Property InfoAnulamento As String
    Property InfEnderecoDetalhaCli As String
    Property DadoTelefonico As String
    Property LogoDaEmpresa As String
    Property FotoDoFundo As String
    Property CaminhoLogo1 As String
    Property ObservacaoDeImpostos01 As String
    Property AdiantamentoObservacao As String
    ''' <summary>
    ''' Holds the guarantee length read from the detail row as a number of days, followed by "
    ''' dias". For example, 7 becomes "7 dias".
    ''' </summary>
    Property TempoDeGarantiaEmMeses As String
    ''' <summary>
    ''' Receives a Date (sale date plus guarantee days) through implicit conversion to String, so
    ''' its layout follows the current culture settings.
    ''' </summary>
    Property DataFimGarantia As String
    ''' <summary>
    ''' Sentence in words that depends on the emission type: FT asks for payment, FR and VD
    ''' acknowledge receipt, and any other type gets an empty string.
    ''' </summary>
    Property NarrativaDaFactura As String
    Property NarrativaDataEntrega As String
    Property NarrativaNotaDeGarantia As String
    ''' <summary>
    ''' Filled from the document origin code: "I" gives the integrated-document sentence, "M" the
    ''' manual or recovery sentence, and any other code an empty string.
    ''' </summary>
    Property OrigemNarracao As String

    '***********************' NOVO TXT
    Property FactPeqDescicao As String
    Property AuxNomeProdutoDetalhadoFP As String
    ''' <summary>
    ''' InfoDolarLegenda and InfoDolarValor are parallel columns: line n of the label pairs with
    ''' line n of the value. Both must therefore keep the same number of vbNewLine breaks, either
    ''' two lines or three.
    ''' </summary>
    Property InfoDolarLegenda As String
    Property InfoDolarValor As String
    ''' <summary>
    ''' Final text is either "Moeda: AOA" or the foreign currency code with its rate on a second
    ''' line. Both currency branches in the loaders overwrite the initial value.
    ''' </summary>
    Property InfoMoedaAndCambio As String

    Property LegendaModoDeUso As String
    Property InfoCertificadoAGT As String
    Property RodapePublicidadeJALNEVAN As String
    Property TextoModeloFactura As String

    ''' <summary>
    ''' Sentence showing the USD rate both as a bare number and as "1,00 USD = ...". The loaders
    ''' blank it again for sales not made in foreign currency, so only foreign-currency sales keep
    ''' it.
    ''' </summary>
    Property InfoCambioDoDolarGeral As String

    Private zz As New Moeda(String_de_Conexao)

    Property RodapeDespedida1 As String
    Property TextoDeProformidade As String

    Property OrigemDoDocumento As String

    ''' <summary>
    ''' Tax rate of the row as stored on the detail line. Any value above zero marks the row as
    ''' taxed, which clears its exemption reason and code. TaxaDoIVAString is its display form.
    ''' </summary>
    Property TaxaDoIVA As Double
    Property TaxaDoIVAString As String

    Property MotivoIsencao As String
    Property MotivoIsencaoComposto As String
    ''' <summary>
    ''' Exemption reason code from the detail row. It is blanked when the row is taxed, or when the
    ''' stored code is "IVA" or "NENHUM" (compared case-insensitively).
    ''' </summary>
    Property CodigoDoMotIsencao As String
    Property CodigoDoMotIsencaoSufixado As String
    Property CodigoDaMoedaDoDocumento As String

    '**************************' NOVO DETALHADO

    '****PRODUTO UNITARIO:' 
    '(SINGULAR)
    Property PUnitarioSemDescontado As Double
    ''' <summary>
    ''' Commercial discount per unit as an absolute amount; it is subtracted from the unit price.
    ''' The percentage field below comes from a separate column and is only formatted for display,
    ''' never used in the arithmetic.
    ''' </summary>
    Property DescontoComercialUnitario As Double
    Property DescontoComercialUnitarioPercentual As Double
    Property DescontoComercialUnitarioPercentualTexto As String

    ''' <summary>
    ''' Unit price minus unit discount. The ...ComIC variant then adds the per-unit consumption tax,
    ''' so the tax is added after the discount and is not reduced by it.
    ''' </summary>
    Property PUnitarioComDescontoSemIc As Double
    Property ImpostoConsumoUnitario As Double
    Property PUnitarioComDescontoComIC As Double

    Property PUintarioSemDescontoSemIcTexto As String
    Property DescontoComercialUnitarioTexto As String
    Property PUintarioComDescontoSemIcTexto As String
    Property PUintarioComDescontoComIcTexto As String
    'O montante tributável e não tributável 
    Property ValorTributavel As Double
    Property ValorNaoTributavel As Double

    '****PRODUTO POR DETALHE: '
    '(PLURAL)
    Property QtdProduto As Double
    Property QtdProdutoTexto As String
    Property NomeUnidade As String

    Property PTotalSemDesconto As Double
    Property DescontoComercialTotal As Double
    Property DescontoComercialTotalTexto As String

    Property PTotalComDescontoSemIC As Double
    Property ImpostoConsumoTotal As Double
    Property PTotalComDescontoComIC As Double

    Property PTotalSemDescontoTexto As String
    Property PTotalComDescontoSemIcTexto As String
    Property PTotalComDescontoComIcTexto As String

    'O montante tributável e não tributável Totais
    Property TotalTributavel As Double
    Property TotalNaoTributavel As Double

    'Valor por extenso e contra valor em dólar
    Property TextoLegendaPorExtensoComDolar As String
    Property TextoValorPorExtensoComDolar As String

    ''' <summary>
    ''' These Global... texts are running totals up to and including this row. Only the last row in
    ''' a list carries the whole document's figures; earlier rows show partial sums.
    ''' </summary>
    Property GlobalTotalSemDescontoTexto As String
    Property GlobalTotalComDescontoSemIcTexto As String
    Property GlobalTotalComDescontoComIcTexto As String
    Property GlobalValorLiquidoSemAdiantaTexto As String

    'RETENCAO NA FONTE
    Property GlobalRetencaoNaFonte As Double
    Property GlobalRetencaoNaFonteTexto As String

    'Adiantamento
    Property GlobalAdiantadoAdiantado As Double
    Property GlobalValorAdiantadoTexto As String
    Property GlobalAdiantadoAdiantadoTexto As String

    Property GlobalValorLiquidoTexto As String

    ''' <summary>
    ''' One line holding the net amount when the sale is in the default currency. When the sale was
    ''' in foreign currency, a second line adds the counter-value. GlobalValorLiquidoDuploLegenda
    ''' carries labels with the same line count.
    ''' </summary>
    Property GlobalValorLiquidoDuploTexto As String

    Property GlobalValorLiquidoDuploLegenda As String

    ''' <summary>
    ''' GlobalPagoAgoraTexto and GlobalAprazoTexto receive these Doubles through implicit
    ''' conversion, not through COLOCAR_NO_FORMATO_CLIENTE. They therefore use VB's plain number
    ''' text rather than the client format.
    ''' </summary>
    Property GlobalPagoAgora As Double
    Property GlobalPagoAgoraTexto As String
    Property GlobalValorPagoTexto As String
    Property GlobalAprazo As Double
    Property GlobalAprazoTexto As String
    Property GlobalValorApagarAprazoTexto As String

    Property GlobalImpostoConsumoTexto As String
    Property GlobalDescontoFinanceiroTexto As String
    Property GlobalDescontoComercialTexto As String
    Property GlobalDescontoTodosTexto As String
    Property GlobalTotalTributavelTexto As String
    Property GlobalTotalNaoTributavelTexto As String

    'por extenso
    Property GlobalPorExtensoTextoAOA As String
    ''' <summary>
    ''' Document amount in words with a final period added. It holds the AOA wording of the net
    ''' value when the sale was not in foreign currency, otherwise the wording of the converted
    ''' counter-value.
    ''' </summary>
    Property GlobalPorExtensoTextoPADRAO As String
    Property ApelidoDaMoedaPadrao As String
    Property GlobalPorExtensoTextoUSD As String
    'Global contra valor em dolar'
    Property GlobalTotalGeralEmDolar As Double
    Property GlobalTotalGeralEmDolarTexto As String
    Property GlobalTotalGeralEmDolarTextoLegenda As String
    Property GlobalValorEntregueTexto As String
    Property GlobalValorEntregueAOA As Double
    Property GlobalValorEntregueAOATexto As String
    Property GlobalValorEntregueUSD As Double
    Property GlobalValorEntregueUSDTexto As String

    Property NomeProdutoComIsencao As String

    ''' <summary>
    ''' Cash handed over in the default currency minus the net value, clamped at zero, so an amount
    ''' short of the total shows no change rather than a negative number.
    ''' </summary>
    Property GlobalTrocoAOA As Double
    Property GlobalTrocoAOATexto As String
    Property GlobalTrocoUSD As Double
    Property GlobalTrocoUSDTexto As String
    Property GlobalTrocoPADRAOTexto As String


    ''' <summary>
    ''' Rate used for all counter-value figures: the sale's own rate for foreign-currency sales,
    ''' otherwise the USD rate looked up through Moeda.BUSCAR_TAXA_POR_CODIGO.
    ''' </summary>
    Property CambioDoDolar As Double
    Property CambioDoDolarTexto As String

    'Motivo De isencao
    Property GlobalMotivoIsencao As String

    'Tipo de documento
    Property NomeTipoDocumento As String


    ''' <summary>
    ''' Returns one report row per product line of the sale, in reader order, with running totals
    ''' accumulated row by row. When the sale code is not usable, it hands the same display
    ''' arguments to the test loader instead. It opens its own OLE DB connection with
    ''' String_de_Conexao and closes it in Finally. A sale with no detail rows yields an empty list.
    ''' </summary>
    Private Shared Function LISTAR_PRODUTOS_DE_UMA_VENDA(Codigo_da_Venda50 As String, Via50 As String, Numero_da_via50 As Integer, Mostrar_Valor_por_Extenso50 As Boolean, Mostrar_Valor_Em_Dolar50 As Boolean, Motrar_Expressao_de_segunda_via50 As Boolean, Modelo_da_factura50 As String, CodigoDaMoedaPadrao50 As String, Optional Mostrar_texto_de_garantia50 As Boolean = False) As List(Of FacturinhasRELATORIO)
        ' Sale codes "0", "" and any case of "VAZIO" are treated as "no sale" and routed to the
        ' test data in the Else branch at the end.
        If Codigo_da_Venda50 <> "0" And Codigo_da_Venda50 <> "" And UCase(Codigo_da_Venda50) <> "VAZIO" Then

            Dim X1 As New VendaParaRelatorio
            ' The sale header is fetched once, before the loop. Every row reads the same customer,
            ' currency, payment and cancellation values from it.
            X1 = VendaParaRelatorio.BUSCAR_UMA_VENDA(Codigo_da_Venda50)

            ' The customer counts as the final consumer when the name is "CONSUMIDOR FINAL" in any
            ' case, or when the customer code is "0". This later forces the default consumer NIF
            ' and hides the customer address.
            Dim UseConsumidor As Boolean = UCase(X1.Nome_Cliente) = "CONSUMIDOR FINAL" Or X1.CodigoCliente = "0"
            Dim ApelidoDaMoedaPadrao As String = Nós_gostamos.De_Estado.ApelidoDaMoeda


            ' When set, exemption reasons are prefixed with their code in brackets, as built in
            ' MotivoIsencaoComposto inside the loop.
            Dim MostrarCodigoMotivoIsencao As Boolean = NAVEGANDO.Nós_gostamos.De_programador.MostrarCodigoMotivoIsencao

            Dim connection As New OleDb.OleDbConnection
            Dim command As New OleDb.OleDbCommand

            ' The connection is opened before Try, so a failed Open propagates without reaching
            ' Finally. Once it is open, Finally closes it even if a read or a type conversion
            ' throws.
            connection.ConnectionString = String_de_Conexao
            connection.Open()
            Try

            ' The three fragments are concatenated in order into the SELECT list. The reader
            ' indexes below depend on that order: 0 code, 1 price, 2 quantity, 3 tax amount, 4 tax
            ' rate, 5 name, 6 unit, 7 reason, 8 reason code, 9 discount, 10 guarantee, 11 discount
            ' rate. Inserting or moving a column shifts every later index.
            Dim ComTaxaIsencao As String = "CodigoProduto, PrecoUnitario,"
            Dim ComTaxa As String = "Quantidade, ImpostoDeConsumo, TaxaDoImpostoDeConsumo, DesignacaoDoProduto, NomeUnidadeProduto,"

            Dim ComIsencao As String = "MotivoDaIsensao, CodigoMotivo, DescontoComercial, TempoDeGarantia, TaxaDoDesconto"
            Dim ComCampos As String = ComTaxaIsencao + ComTaxa + ComIsencao

            ' OLE DB parameters are positional. The single "?" is bound by the one AddWithValue
            ' call below; the name passed to it plays no part in matching.
            Dim ProdutoSelecionadoTexto = " WHERE CodigoVenda = ?"

            Dim comando As String = "SELECT " & ComCampos & " FROM tb03DetalheVendaMercadorias" & ProdutoSelecionadoTexto & ""

            command.CommandText = comando
            command.CommandType = CommandType.Text
            command.Parameters.AddWithValue("?", Codigo_da_Venda50)

            command.Connection = connection
            Dim reader1 As OleDb.OleDbDataReader = command.ExecuteReader()

            ' Result list. Rows are added at the end of each loop pass, so list order is reader
            ' order and matches the Numeracao values.
            Dim XOpening As List(Of FacturinhasRELATORIO) = New List(Of FacturinhasRELATORIO)
            Dim IndexOFproduto As Integer = 0
            Dim TotalDescontoFinanceiro As Double = 0
            Dim NumeroInteiroAuxi As Integer = 0

            ' Accumulators declared outside the loop keep their values across rows. This is what
            ' makes the per-row Total and Global fields running sums rather than per-line values.
            Dim PTotalTributavelAteFinal As Double = 0
            Dim PTotalNaoTributavelAte As Double = 0
            Dim PTUnitarioComDescontoSemIc As Double = 0

            Dim NomeProduotComIsencao As String = ""

            ' One sum per page range. The range limits come from ModuloRelatorio inside the loop.
            Dim PTotalTributavelAte01 As Double = 0
            Dim PTotalTributavelAte02 As Double = 0
            Dim PTotalTributavelAte03 As Double = 0

            Dim GlobalTotalSemDesconto As Double = 0
            Dim GlobalTotalComDescontoSemIc As Double = 0
            Dim GlobalDescontoComercialTotal As Double = 0
            Dim GlobalDescontoFinanceiro As Double = 0
            Dim GlobalDescontoTodos As Double = 0
            Dim GlobalImpostoConsumoTotal As Double = 0
            Dim GlobalTotalComDescontoComIC As Double = 0
            Dim GlobalValorLiquidoSemaAdianta As Double = 0
            Dim GlobalValorLiquido As Double = 0

            While reader1.Read = True

                ' One-based counter. It drives Numeracao and the page-range choice below.
                IndexOFproduto = IndexOFproduto + 1

                Dim tirR As New FacturinhasRELATORIO
                ' Only this loader sets GlobalMotivoIsencao, and always to the fixed placeholder
                ' "---".
                tirR.GlobalMotivoIsencao = "---"

                tirR.MostrarLogo = False

                tirR.Numeracao = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(IndexOFproduto, 3)

                Dim CodigoProdutoAUX As String = reader1.Item(0)
                Dim PrecoUnitarioAUXI As Double = reader1.Item(1)
                ' Quantity and guarantee days are read into Integer. A fractional value stored in
                ' the database is converted to a whole number before any arithmetic.
                Dim QuantidadeAUXI As Integer = reader1.Item(2)
                Dim ImpostoDeConsumoAUXI As Double = reader1.Item(3)
                Dim TaxaDoImpostoDeConsumoAUXI As Double = reader1.Item(4)
                Dim DesignacaoDoProdutoAUXI As String = reader1.Item(5)
                ' Column 6 is selected but not read here, so every product row shows the unit
                ' "Un".
                Dim NomeUnidadeProdutoAUXI As String = "Un"
                Dim MotivoDaIsensaoAUXI As String = reader1.Item(7)
                Dim CodigoDoMotivoAUXI As String = reader1.Item(8)
                Dim DescontoComercialAUXI As Double = reader1.Item(9)
                Dim TempoDeGarantiaAUXI As Integer = reader1.Item(10) ' NÚMEROS DE DIAS'

                '   *****************  CALCULO      ****** '

                tirR.CambioDoDolarTexto = CodigoDoMotivoAUXI
                tirR.InfoAnulamento = tirR.InfoAnulamento
                tirR.NomeProduto = DesignacaoDoProdutoAUXI
                tirR.NomeUnidade = NomeUnidadeProdutoAUXI


                tirR.MotivoIsencao = MotivoDaIsensaoAUXI
                tirR.CodigoDoMotIsencao = CodigoDoMotivoAUXI

                ' With the code display flag on, code "M00" and reason "Isento" compose to
                ' "[M00]-Isento". With the flag off, the result is just "Isento".
                Dim NumeroCmotivoIsencaoComposto As String = ""

                If MostrarCodigoMotivoIsencao = True Then
                    NumeroCmotivoIsencaoComposto = "[" & tirR.CodigoDoMotIsencao & "]-"
                End If

                tirR.MotivoIsencaoComposto = NumeroCmotivoIsencaoComposto & tirR.MotivoIsencao

                tirR.CodigoProduto = CodigoProdutoAUX
                tirR.PUnitarioSemDescontado = PrecoUnitarioAUXI
                tirR.QtdProduto = DEFINIR_PRECISAO_DECIMAL(QuantidadeAUXI, 1)
                tirR.TaxaDoIVA = TaxaDoImpostoDeConsumoAUXI
                tirR.ImpostoConsumoUnitario = ImpostoDeConsumoAUXI
                tirR.DescontoComercialUnitario = DescontoComercialAUXI
                Dim TaxaDescontoAUXI As Double = reader1.Item(11)
                ' The discount rate is kept with 3 decimals but only turned into text. Prices use
                ' the absolute discount read from column 9.
                tirR.DescontoComercialUnitarioPercentual = DEFINIR_PRECISAO_DECIMAL(TaxaDescontoAUXI, 3)

                ' An untaxed row shows its exemption code after the name, e.g. "Arroz [M00]", but
                ' only when the company's IVA regime is "REGIME GERAL" or "REGIME SIMPLIFICADO".
                ' This name is built before the exemption fields are cleared further down, so it
                ' keeps the original code.
                If TaxaDoImpostoDeConsumoAUXI <= 0 Then
                    Dim RegimeIVAProdutoISent As String = UCase(NAVEGANDO.Nós_gostamos.De_empresa2.Regime_do_IVA)
                    If RegimeIVAProdutoISent = "REGIME GERAL" Or RegimeIVAProdutoISent = "REGIME SIMPLIFICADO" Then

                        tirR.NomeProdutoComIsencao = tirR.NomeProduto & " [" & tirR.CodigoDoMotIsencao & "]"
                    Else
                        tirR.NomeProdutoComIsencao = tirR.NomeProduto
                    End If
                Else
                    tirR.NomeProdutoComIsencao = tirR.NomeProduto
                End If

                ' Evaluated per row, although it depends only on the sale header, so every row
                ' gets the same title.
                If X1.TipoDeEmissao = "FT" Then
                    tirR.NomeTipoDocumento = "FACTURA"
                ElseIf X1.TipoDeEmissao = "FR" Then
                    tirR.NomeTipoDocumento = "FACTURA RECIBO"
                ElseIf X1.TipoDeEmissao = "RC" Or X1.TipoDeEmissao = "RE" Then
                    tirR.NomeTipoDocumento = "RECIBO"
                Else
                    tirR.NomeTipoDocumento = "DOCUMENTO DE VENDA"
                End If

                ' Worked example: price 1000, unit discount 100, unit tax 126 and quantity 2 give
                ' 900 and 1026 per unit. The totals are 2000 before discount, 200 discount, 1800
                ' after discount, 252 tax and 2052 final.
                tirR.PUnitarioComDescontoSemIc = tirR.PUnitarioSemDescontado - tirR.DescontoComercialUnitario
                tirR.PUnitarioComDescontoComIC = tirR.PUnitarioComDescontoSemIc + tirR.ImpostoConsumoUnitario

                tirR.PTotalSemDesconto = tirR.PUnitarioSemDescontado * tirR.QtdProduto
                tirR.DescontoComercialTotal = tirR.DescontoComercialUnitario * tirR.QtdProduto
                tirR.PTotalComDescontoSemIC = tirR.PUnitarioComDescontoSemIc * tirR.QtdProduto
                tirR.ImpostoConsumoTotal = tirR.ImpostoConsumoUnitario * tirR.QtdProduto
                tirR.PTotalComDescontoComIC = tirR.PUnitarioComDescontoComIC * tirR.QtdProduto

                ' Every money text uses the default currency code passed in by the caller. The
                ' quantity is formatted without a currency code.
                tirR.PUintarioSemDescontoSemIcTexto = COLOCAR_NO_FORMATO_CLIENTE(tirR.PUnitarioSemDescontado, False, CodigoDaMoedaPadrao50, 4)
                tirR.DescontoComercialUnitarioTexto = COLOCAR_NO_FORMATO_CLIENTE(tirR.DescontoComercialUnitario, False, CodigoDaMoedaPadrao50, 4)
                tirR.DescontoComercialUnitarioPercentualTexto = COLOCAR_NO_FORMATO_CLIENTE(tirR.DescontoComercialUnitarioPercentual, False, CodigoDaMoedaPadrao50, 4)
                tirR.PUintarioComDescontoSemIcTexto = COLOCAR_NO_FORMATO_CLIENTE(tirR.PUnitarioComDescontoSemIc, False, CodigoDaMoedaPadrao50, 4)
                tirR.PUintarioComDescontoComIcTexto = COLOCAR_NO_FORMATO_CLIENTE(tirR.PUnitarioComDescontoComIC, False, CodigoDaMoedaPadrao50, 4)
                tirR.QtdProdutoTexto = COLOCAR_NO_FORMATO_CLIENTE(tirR.QtdProduto, True, "", 4)
                tirR.PTotalSemDescontoTexto = COLOCAR_NO_FORMATO_CLIENTE(tirR.PTotalSemDesconto, False, CodigoDaMoedaPadrao50, 4)
                tirR.DescontoComercialTotalTexto = COLOCAR_NO_FORMATO_CLIENTE(tirR.DescontoComercialTotal, False, CodigoDaMoedaPadrao50, 4)
                tirR.PTotalComDescontoSemIcTexto = COLOCAR_NO_FORMATO_CLIENTE(tirR.PTotalComDescontoSemIC, False, CodigoDaMoedaPadrao50, 4)
                tirR.PTotalComDescontoComIcTexto = COLOCAR_NO_FORMATO_CLIENTE(tirR.PTotalComDescontoComIC, False, CodigoDaMoedaPadrao50, 4)

                'GLOBAIS'
                GlobalTotalSemDesconto += DEFINIR_PRECISAO_DECIMAL(tirR.PTotalSemDesconto, 2)
                GlobalTotalComDescontoSemIc += DEFINIR_PRECISAO_DECIMAL(tirR.PTotalComDescontoSemIC, 2)
                GlobalDescontoComercialTotal += DEFINIR_PRECISAO_DECIMAL(tirR.DescontoComercialTotal, 2)
                ' Unlike the sums above, the financial discount is assigned, not added. It comes
                ' from the header, so it is subtracted once however many rows there are.
                GlobalDescontoFinanceiro = DEFINIR_PRECISAO_DECIMAL(X1.Valor_Desconto_Financeiro, 2)
                ' All discounts shown together: the commercial discounts summed over the rows so
                ' far plus the single financial discount.
                GlobalDescontoTodos = GlobalDescontoComercialTotal + GlobalDescontoFinanceiro
                GlobalTotalComDescontoComIC += DEFINIR_PRECISAO_DECIMAL(tirR.PTotalComDescontoComIC, 2)
                GlobalImpostoConsumoTotal += DEFINIR_PRECISAO_DECIMAL(tirR.ImpostoConsumoTotal, 2)

                ' Net value = total with tax − financial discount − advance. For example, 147000 −
                ' 7000 = 140000 before the advance, and a 40000 advance leaves 100000 to pay.
                GlobalValorLiquidoSemaAdianta = DEFINIR_PRECISAO_DECIMAL(GlobalTotalComDescontoComIC - GlobalDescontoFinanceiro, 2)
                GlobalValorLiquido = DEFINIR_PRECISAO_DECIMAL(GlobalValorLiquidoSemaAdianta - X1.Valor_Adiantado, 2)

                ' Each row receives the totals as they stand after adding itself; the full figures
                ' appear on the final row.
                tirR.GlobalTotalSemDescontoTexto = COLOCAR_NO_FORMATO_CLIENTE(GlobalTotalSemDesconto, False, CodigoDaMoedaPadrao50, 4)
                tirR.GlobalDescontoComercialTexto = COLOCAR_NO_FORMATO_CLIENTE(GlobalDescontoComercialTotal, False, CodigoDaMoedaPadrao50, 4)

                tirR.GlobalTotalComDescontoSemIcTexto = COLOCAR_NO_FORMATO_CLIENTE(GlobalTotalComDescontoSemIc, False, CodigoDaMoedaPadrao50, 4)
                tirR.GlobalImpostoConsumoTexto = COLOCAR_NO_FORMATO_CLIENTE(GlobalImpostoConsumoTotal, False, CodigoDaMoedaPadrao50, 4)
                tirR.GlobalTotalComDescontoComIcTexto = COLOCAR_NO_FORMATO_CLIENTE(GlobalTotalComDescontoComIC, False, CodigoDaMoedaPadrao50, 4)
                tirR.GlobalDescontoFinanceiroTexto = COLOCAR_NO_FORMATO_CLIENTE(GlobalDescontoFinanceiro, False, CodigoDaMoedaPadrao50, 4)
                tirR.GlobalValorAdiantadoTexto = COLOCAR_NO_FORMATO_CLIENTE(X1.Valor_Adiantado, False, CodigoDaMoedaPadrao50, 4)
                tirR.GlobalValorLiquidoSemAdiantaTexto = COLOCAR_NO_FORMATO_CLIENTE(GlobalValorLiquidoSemaAdianta, False, CodigoDaMoedaPadrao50, 4)
                tirR.GlobalValorLiquidoTexto = COLOCAR_NO_FORMATO_CLIENTE(GlobalValorLiquido, False, CodigoDaMoedaPadrao50, 4)
                tirR.GlobalDescontoTodosTexto = COLOCAR_NO_FORMATO_CLIENTE(GlobalDescontoTodos, False, CodigoDaMoedaPadrao50, 4)
                ' Paid-now and credit amounts come straight from the header, so they are the same
                ' on every row.
                tirR.GlobalValorPagoTexto = COLOCAR_NO_FORMATO_CLIENTE(X1.Valor_JaLiquidado, False, CodigoDaMoedaPadrao50, 4)
                tirR.GlobalValorApagarAprazoTexto = COLOCAR_NO_FORMATO_CLIENTE(X1.Valor_a_prazo, False, CodigoDaMoedaPadrao50, 4)

                tirR.CodigoDaMoedaDoDocumento = X1.CodigoDaMoedaDoDocumento
                'Pt com tributável
                Dim Pr01 As Integer = ModuloRelatorio.Numero_de_Produtos_por_pagina_01_Geral
                Dim Pr02 As Integer = ModuloRelatorio.Numero_de_Produtos_por_pagina_02_Geral
                Dim Pr03 As Integer = ModuloRelatorio.Numero_de_Produtos_por_pagina_03_Geral

                If IndexOFproduto <= Pr01 Then
                    PTotalTributavelAte01 += tirR.PTotalComDescontoComIC

                ElseIf IndexOFproduto > Pr01 And IndexOFproduto <= Pr02 Then
                    PTotalTributavelAte02 += tirR.PTotalComDescontoComIC
                ElseIf IndexOFproduto > Pr02 And IndexOFproduto <= Pr03 Then
                    PTotalTributavelAte03 += tirR.PTotalComDescontoComIC
                Else

                End If

                '******** CAMBIO E MOEDA' '
                Dim Mg As New Moeda(String_de_Conexao)
                tirR.CambioDoDolar = X1.TaxaDeCambio ' Câmbio correspondente à moeda do documento
                If X1.VendaEmMoedaEstrangeira = False Then
                    tirR.CambioDoDolar = Mg.BUSCAR_TAXA_POR_CODIGO("USD") ' Vai buscar o câmbio dollar se não foi vendida em moeda estrangeira
                End If
                tirR.CambioDoDolarTexto = COLOCAR_NO_FORMATO_CLIENTE(tirR.CambioDoDolar, False, "", 4)
                ' Uses the running net value, so the counter-value on the last row is the one for
                ' the whole document.
                tirR.GlobalTotalGeralEmDolar = DEFINIR_PRECISAO_DECIMAL(GlobalValorLiquido / tirR.CambioDoDolar, 2)
                tirR.GlobalTotalGeralEmDolarTexto = COLOCAR_NO_FORMATO_CLIENTE(tirR.GlobalTotalGeralEmDolar, False, X1.CodigoDaMoedaEstrangeira, 4)
                ' Colour stays "Black" unless the header says the sale is cancelled.
                tirR.CorDeAnulamento = "Black"
                If X1.EstaAnulado Then
                    tirR.CorDeAnulamento = "Red"
                End If

                ' Default legend names the sale's foreign currency. The non-foreign branch below
                ' replaces it with a fixed USD legend.
                tirR.GlobalTotalGeralEmDolarTextoLegenda = "Contra valor (" & X1.CodigoDaMoedaEstrangeira & "):"


                tirR.GlobalValorEntregueAOA = X1.ValorEntregueAOA
                tirR.GlobalValorEntregueAOATexto = COLOCAR_NO_FORMATO_CLIENTE(tirR.GlobalValorEntregueAOA, False, CodigoDaMoedaPadrao50, 4)

                tirR.GlobalValorEntregueUSD = X1.ValorEntregueUSD
                ' The USD amount handed over is formatted with the default currency code, like the
                ' AOA amount above.
                tirR.GlobalValorEntregueUSDTexto = COLOCAR_NO_FORMATO_CLIENTE(tirR.GlobalValorEntregueUSD, False, CodigoDaMoedaPadrao50, 4)

                ' Example: 150000 handed over against a net value of 147000 leaves change of 3000.
                ' Handing over 140000 gives −7000, which is clamped to 0.
                tirR.GlobalTrocoAOA = tirR.GlobalValorEntregueAOA - GlobalValorLiquido
                If tirR.GlobalTrocoAOA < 0 Then
                    tirR.GlobalTrocoAOA = 0
                End If
                tirR.GlobalTrocoAOATexto = COLOCAR_NO_FORMATO_CLIENTE(tirR.GlobalTrocoAOA, False, X1.CodigoDaMoedaPadrao, 4)

                ' Unlike the AOA change, this difference is kept as computed, so it can be below
                ' zero.
                tirR.GlobalTrocoUSD = tirR.GlobalValorEntregueUSD - tirR.GlobalTotalGeralEmDolar
                tirR.GlobalTrocoUSDTexto = COLOCAR_NO_FORMATO_CLIENTE(tirR.GlobalTrocoUSD, False, X1.CodigoDaMoedaPadrao, 4)


                'RETENCAO NA FONTE''
                tirR.GlobalRetencaoNaFonte = X1.RetencaoNaFonte
                tirR.GlobalRetencaoNaFonteTexto = COLOCAR_NO_FORMATO_CLIENTE(tirR.GlobalRetencaoNaFonte, False, X1.CodigoDaMoedaPadrao, 4)

                'ADIANTAMENTO'
                tirR.GlobalAdiantadoAdiantado = X1.Valor_Adiantado
                tirR.GlobalAdiantadoAdiantadoTexto = COLOCAR_NO_FORMATO_CLIENTE(tirR.GlobalAdiantadoAdiantado, False, X1.CodigoDaMoedaPadrao, 4)

                ' The two assignments to ...Texto store the Double through implicit string
                ' conversion, without client formatting.
                tirR.GlobalPagoAgora = X1.Valor_JaLiquidado ''PAGO AGORA''
                tirR.GlobalPagoAgoraTexto = tirR.GlobalPagoAgora

                tirR.GlobalAprazo = X1.Valor_a_prazo ''A PRAZO''
                tirR.GlobalAprazoTexto = tirR.GlobalAprazo

                '***********' CONVERTER PARA EXTENSO - MOEDA ANGOLANA (AOA - KWANZA) '
                Dim XP1 As New NumeroPorExtenso()
                ' The AOA wording converts the net value after discounts and advance, not the
                ' total before them.
                tirR.GlobalPorExtensoTextoAOA = XP1.CONVERTER_PARA_EXTENSO_AOA(CDec(GlobalValorLiquido)) ' O "globalvalor liquido" representa sempre o valor líquido do documento
                ' Wording of the counter-value, using the document currency code to choose the
                ' currency words.
                tirR.GlobalPorExtensoTextoUSD = XP1.CONVERTER_PARA_EXTENSO_AOA_USD_EUR(CDec(tirR.GlobalTotalGeralEmDolar), X1.CodigoDaMoedaDoDocumento)

                tirR.InfoDolarLegenda = "Moeda do documento: " & "AOA"

                If UCase(X1.CodigoDaMoedaDoDocumento) = "AOA" Then
                    tirR.InfoDolarLegenda = "Moeda padrão:" & vbNewLine & "Moeda do documento:"
                    tirR.InfoDolarValor = "AOA" & vbNewLine & "AOA"
                Else
                    Dim cambioAUXI As String = COLOCAR_NO_FORMATO_CLIENTE(tirR.CambioDoDolar, False, "", 4)
                    Dim textoBase As String = "1,00 " & X1.CodigoDaMoedaDoDocumento & " = " & cambioAUXI & X1.CodigoDaMoedaPadrao

                    Dim TextoDoCambio As String = textoBase & vbNewLine

                    tirR.InfoDolarLegenda = "Moeda padrão:" & vbNewLine & "Moeda do documento:" & vbNewLine & "Câmbio da moeda:"

                    tirR.InfoDolarValor = "AOA" & vbNewLine & X1.CodigoDaMoedaDoDocumento & vbNewLine & textoBase
                End If

                tirR.ApelidoDaMoedaPadrao = ApelidoDaMoedaPadrao

                tirR.InfoMoedaAndCambio = "Moeda: " & "AOA" & vbNewLine & "Câmbio: " & "10.000"

                ' These defaults fit a foreign-currency sale. The non-foreign branch just below
                ' replaces both with the AOA wording and the AOA change.
                tirR.GlobalPorExtensoTextoPADRAO = tirR.GlobalPorExtensoTextoUSD & "."
                tirR.GlobalTrocoPADRAOTexto = COLOCAR_NO_FORMATO_CLIENTE(tirR.GlobalTrocoUSD, False, X1.CodigoDaMoedaEstrangeira, 4)

                '*************************' MOEDA PADRÃO '

                If X1.VendaEmMoedaEstrangeira = False Then 'Não teve moeda estrangeira

                    tirR.GlobalTotalGeralEmDolarTextoLegenda = "Contra valor (USD):"
                    tirR.GlobalTotalGeralEmDolarTexto = COLOCAR_NO_FORMATO_CLIENTE(tirR.GlobalTotalGeralEmDolar, False, "USD", 4)

                    tirR.GlobalPorExtensoTextoPADRAO = tirR.GlobalPorExtensoTextoAOA & "."
                    tirR.GlobalTrocoPADRAOTexto = COLOCAR_NO_FORMATO_CLIENTE(tirR.GlobalTrocoAOA, False, X1.CodigoDaMoedaPadrao, 4)

                    'Colocar informação da moeda . ex:= 1,00 USD = 9.100,00
                    Dim PartOne As String = COLOCAR_NO_FORMATO_CLIENTE(tirR.CambioDoDolar, True, "AOA", 4)
                    Dim CambioDoDollar As String = COLOCAR_NO_FORMATO_CLIENTE(tirR.CambioDoDolar, False, "", 4)
                    Dim PartTeste As String = "1,00 USD" & " = " & PartOne

                    tirR.InfoCambioDoDolarGeral = "Câmbio (USD):" & CambioDoDollar & ".        Isto é, " & PartTeste
                    tirR.InfoMoedaAndCambio = "Moeda: " & "AOA"


                    tirR.GlobalValorLiquidoDuploTexto = "" & tirR.GlobalValorLiquidoTexto & ""

                    tirR.GlobalValorLiquidoDuploLegenda = "Total à pagar (" & tirR.ApelidoDaMoedaPadrao & "):"

                Else ' Teve moeda estrangeira

                    'Colocar informação da moeda . ex:= 1,00 USD = 9.100,00
                    Dim PartOne As String = COLOCAR_NO_FORMATO_CLIENTE(tirR.CambioDoDolar, True, "AOA", 4)
                    Dim CambioDoDollar As String = COLOCAR_NO_FORMATO_CLIENTE(tirR.CambioDoDolar, False, "", 4)
                    Dim PartTeste As String = "1,00 USD" & " = " & PartOne

                    tirR.InfoCambioDoDolarGeral = "Câmbio (USD):" & CambioDoDollar & ".        Isto é, " & PartTeste
                    tirR.InfoMoedaAndCambio = "Moeda: " & X1.CodigoDaMoedaEstrangeira & vbNewLine & "Câmbio: " & CambioDoDollar

                    tirR.GlobalValorLiquidoDuploTexto = tirR.GlobalValorLiquidoTexto & vbNewLine & tirR.GlobalTotalGeralEmDolarTexto
                    tirR.GlobalValorLiquidoDuploLegenda = "Total à pagar (" & tirR.ApelidoDaMoedaPadrao & "):" & vbNewLine & "Total à pagar (" & X1.CodigoDaMoedaEstrangeira & "):"

                End If

                ' Drops the rate sentence just built in the non-foreign branch, so only
                ' foreign-currency sales keep InfoCambioDoDolarGeral.
                If X1.VendaEmMoedaEstrangeira = False Then
                    tirR.InfoCambioDoDolarGeral = ""
                End If

                ' Hour, minute and second of the header, each padded to 2 characters, are joined
                ' with colons into HoraVenda.
                Dim MinutoVendaTexto As String = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(X1.Hora_Venda, 2)

                Dim SaoVendasTexto As String = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(X1.Minuto_Venda, 2)
                Dim SegundoVendaTexto As String = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(X1.Segundo, 2)
                tirR.HoraVenda = MinutoVendaTexto & ":" & SaoVendasTexto & ":" & SegundoVendaTexto

                tirR.DataVenda = FORMATAR_DATA_DD_MM_AAAA_SEPARADOR_TRACO(X1.DataVenda)

                tirR.DataHoraVenda = tirR.DataVenda & " " & tirR.HoraVenda
                tirR.DataHoraDuasLinhas = "Data:" & tirR.DataVenda & vbNewLine & "Hora:" & tirR.HoraVenda
                ' Keeps the sale code exactly as the caller passed it, not a value read back from
                ' the header.
                tirR.CodigoDaVenda = Codigo_da_Venda50

                tirR.NumeroDaFacturaAGT = X1.NumeroDaFacturaAGT
                tirR.OrigemDoDocumento = X1.OrigemDoDocumento

                ' Taxed rows, and rows whose code is "IVA" or "NENHUM", lose all exemption texts.
                ' Rows with a zero rate and a real code keep them.
                If tirR.TaxaDoIVA > 0 Or UCase(tirR.CodigoDoMotIsencao) = "IVA" Or UCase(tirR.CodigoDoMotIsencao) = "NENHUM" Then
                    tirR.CodigoDoMotIsencao = ""
                    tirR.CodigoDoMotIsencaoSufixado = ""
                    tirR.MotivoIsencaoComposto = ""
                    tirR.MotivoIsencao = ""
                Else

                End If

                'Geral'
                Dim DataEntregaAUXI As Date = X1.DataVenda
                Dim DataDeEntregaDoProduto As Date
                DataDeEntregaDoProduto = DataEntregaAUXI.AddDays(TempoDeGarantiaAUXI)
                tirR.DataFimGarantia = DataDeEntregaDoProduto
                tirR.TempoDeGarantiaEmMeses = TempoDeGarantiaAUXI & " dias" ' dias'

                Dim produtoNumDesignCusto2X1 As String
                Dim produtoNumDesignCusto2X2 As String
                Dim produtoNumDesignCusto2X3 As String
                Dim produtoNumDesignCusto2X4 As String

                ' Product layout: "number  |  name" on the first line, then "qty(unit) X unit
                ' price with tax  |  rate%   |   line total". The exemption suffix is appended
                ' last.
                produtoNumDesignCusto2X1 = tirR.Numeracao & "  |  " & tirR.NomeProdutoComIsencao & vbNewLine
                produtoNumDesignCusto2X2 = tirR.QtdProduto & "(" & tirR.NomeUnidade & ")" & " X " & tirR.PUintarioComDescontoComIcTexto
                produtoNumDesignCusto2X3 = "  |  " & tirR.TaxaDoIVA & "%" & "   |   "
                produtoNumDesignCusto2X4 = tirR.PTotalComDescontoComIcTexto

                Dim ViaQuebraDeLinha2 As String = ""
                tirR.FactPeqDescicao = produtoNumDesignCusto2X1 & produtoNumDesignCusto2X2 & produtoNumDesignCusto2X3 & produtoNumDesignCusto2X4 & tirR.CodigoDoMotIsencaoSufixado


                '***************************** Este valor serve para zerar o valor tributável'
                Dim Tributario As Double = 0
                Dim NaoTributaruduVal As Double = 0

                ' Example: a line taxed 6000 per unit with a discounted total of 120000 counts
                ' 120000 as taxable. A line without tax adds its discounted total to the
                ' non-taxable sum instead.
                PTUnitarioComDescontoSemIc = tirR.PUnitarioComDescontoSemIc
                If tirR.ImpostoConsumoUnitario > 0 Then
                    'Tributável ' ' Tem imposto'
                    Tributario = tirR.PTotalComDescontoSemIC
                Else

                    NaoTributaruduVal = tirR.PTotalComDescontoSemIC
                End If
                tirR.ValorTributavel = Tributario
                tirR.ValorNaoTributavel = NaoTributaruduVal

                PTotalTributavelAteFinal += Tributario 'Tributario
                PTotalNaoTributavelAte += NaoTributaruduVal 'NaoTributario
                tirR.TotalTributavel = PTotalTributavelAteFinal
                tirR.TotalNaoTributavel = PTotalNaoTributavelAte

                ' The taxable and non-taxable texts are formatted with True as the second
                ' argument, unlike most money texts here, which pass False.
                tirR.GlobalTotalTributavelTexto = COLOCAR_NO_FORMATO_CLIENTE(PTotalTributavelAteFinal, True, CodigoDaMoedaPadrao50, 4)
                tirR.GlobalTotalNaoTributavelTexto = COLOCAR_NO_FORMATO_CLIENTE(PTotalNaoTributavelAte, True, CodigoDaMoedaPadrao50, 4)

                If X1.OrigemDoDocumento = "I" Then
                    tirR.OrigemNarracao = "Documento integrado e produzido noutra aplicação."
                ElseIf X1.OrigemDoDocumento = "M" Then
                    tirR.OrigemNarracao = "Documento proveniente de recuperação ou emissão manual"
                Else
                    tirR.OrigemNarracao = ""
                End If

                ' Reset first, then filled only for a cancelled sale. A stored user "0" is shown
                ' as "Administrador", and the date goes through the SAF-T date converter.
                tirR.InfoAnulamento = ""
                tirR.EstadoDeAnulado = "N"

                If X1.EstaAnulado = True Then
                    tirR.EstadoDeAnulado = "A"
                    Dim Quem01 As String
                    Quem01 = X1.UsuarioUltimaModificacao
                    If X1.UsuarioUltimaModificacao = "0" Then
                        Quem01 = "Administrador"
                    End If
                    Dim QuandoAnulado01 As String = DE_DATA_COMPLETA_SAFT_PARA_DATA_COMPLETA_CLIENTE_DD_MM_AAAA(X1.DataUltimaModificacao)
                    Dim LinhaA As String = "DOCUMENTO ANULADO!" & vbNewLine & "Utilizador: " & Quem01
                    Dim LinhaB As String = vbNewLine & "Data: " & QuandoAnulado01 & vbNewLine & "Motivo: " & X1.MotivoUltimaModificacao
                    tirR.InfoAnulamento = LinhaA & LinhaB
                End If

                NumeroInteiroAuxi = NumeroInteiroAuxi + 1

                '============**************** O RODAPÉ 01 '

                Dim EstadoDeProd01 As String = ""
                ' The sentence compares header totals, not row values: a taxable amount below the
                ' total with tax gives the mixed sentence, otherwise the all-exempt one.
                If X1.ValorTributavel < X1.Valor_Total_Com_imposto Then
                    EstadoDeProd01 = "Existem alguns produtos sujeitos ao imposto outros não."
                Else
                    EstadoDeProd01 = "Todos produtos estão isentos ao imposto."
                End If
                tirR.ObservacaoDeImpostos01 = "OBS:" & EstadoDeProd01

                tirR.InfDe2Via = ""
                ' Both conditions are needed for second-copy wording: the via text must start with
                ' "2" and the caller's flag must be set. Copy number 1 then reads as the first
                ' second copy, any other as its duplicate; without them, 1 gives "ORIGINAL" and
                ' anything else "DUPLICADO".
                If Left$(Via50, 1) = "2" And Motrar_Expressao_de_segunda_via50 = True Then

                    If Numero_da_via50 = 1 Then
                        tirR.InfDe2Via = "2ª Via (Em conformidade com o original)"
                    Else
                        tirR.InfDe2Via = "2ª Via-Duplicado (Em conformidade com o Original)"
                    End If
                Else
                    If Numero_da_via50 = 1 Then
                        tirR.InfDe2Via = "ORIGINAL"
                    Else
                        tirR.InfDe2Via = "DUPLICADO"
                    End If
                End If

                Dim NarrativaDaFactura01 As String
                ' For FT, every period in the words becomes a semicolon, including the final one
                ' added earlier. A wording "X." therefore yields "São X; a liquidar até .".
                If X1.TipoDeEmissao = "FT" Then
                    Dim TBX1 As String = "São " & tirR.GlobalPorExtensoTextoPADRAO.Replace(".", ";")
                    Dim TBX2 As String = " a liquidar até " & "" & "."
                    NarrativaDaFactura01 = TBX1 & TBX2
                ElseIf X1.TipoDeEmissao = "FR" Then
                    '"Recebemos, referente ao pagamento da Factura/Recibo nº XXX XXXXX XXX, o valor de XXX XXXX."
                    Dim TBX1 As String = "Recebemos, referente ao pagamento da Factura/Recibo nº " & tirR.NumeroDaFacturaAGT
                    Dim TBX2 As String = ", o valor de " & tirR.GlobalPorExtensoTextoPADRAO & ""

                    NarrativaDaFactura01 = TBX1 & TBX2

                ElseIf X1.TipoDeEmissao = "VD" Then
                    Dim TBX1 As String = "Recebemos, referente ao pagamento do documento " & tirR.NumeroDaFacturaAGT
                    Dim TBX2 As String = ", o valor de " & tirR.GlobalPorExtensoTextoPADRAO & ". Através das seguintes formas de pagamento:"
                    NarrativaDaFactura01 = TBX1 & TBX2
                Else ' Outro caso diferente
                    Dim TBX1 As String = ""
                    Dim TBX2 As String = ""
                    NarrativaDaFactura01 = ""
                End If
                tirR.NarrativaDaFactura = NarrativaDaFactura01

                'REGRA DO USD & kwanza: valor por extenso & do(s) valor(es) unico(s)/total
                Dim ValorPorExtensoLegendaDolar As String = ""
                Dim ValorPorExtensoDolar As String = ""

                ' Foreign-currency sales always show both words and the dollar amount, whatever
                ' the flags. Otherwise exactly one flag set shows that item alone, and both set or
                ' both clear show nothing.
                If X1.VendaEmMoedaEstrangeira = True Then 'Bilingue
                    ValorPorExtensoLegendaDolar = "TOTAL POR EXTENSO:" & vbNewLine & "TOTAL EM DÓLAR:"
                    ValorPorExtensoDolar = tirR.GlobalPorExtensoTextoAOA & vbNewLine & tirR.GlobalTotalGeralEmDolarTexto
                Else
                    If Mostrar_Valor_por_Extenso50 = True And Mostrar_Valor_Em_Dolar50 = False Then
                        ValorPorExtensoLegendaDolar = ValorPorExtensoLegendaDolar & "TOTAL POR EXTENSO:"
                        ValorPorExtensoDolar = tirR.GlobalPorExtensoTextoAOA
                    ElseIf Mostrar_Valor_por_Extenso50 = False And Mostrar_Valor_Em_Dolar50 = True Then
                        ValorPorExtensoLegendaDolar = "TOTAL EM DÓLAR:"
                        ValorPorExtensoDolar = tirR.GlobalTotalGeralEmDolarTexto
                    Else
                        ValorPorExtensoLegendaDolar = "" 'Não quer nem um nem outro'
                        ValorPorExtensoDolar = ""
                    End If
                End If
                tirR.TextoLegendaPorExtensoComDolar = ValorPorExtensoLegendaDolar
                tirR.TextoValorPorExtensoComDolar = ValorPorExtensoDolar

                'OS DADOS DO CLIENTE'

                Dim TextoExmoSenhorO As String = "Exmo (s) Sr.(s) " & vbNewLine & UCase(X1.Nome_Cliente)

                ' Both NIF strings start with a line break. The replacements below drop it from
                ' NIF_Enter_B, which begins the second line of InfDoClienteM2.
                Dim NIF_Enter As String = vbNewLine & "NIF: " & X1.NifDoCliente
                Dim NIF_Enter_B As String = vbNewLine & "NIF: " & X1.NifDoCliente

                Dim f1 As String = vbNewLine & "TEL: " & X1.TelefoneDoCliente
                ' Phone numbers shorter than 8 characters are left out of the customer block
                ' entirely.
                If X1.TelefoneDoCliente.Length < 8 Then
                    f1 = ""
                End If

                Dim Consumidor_Final_NIF_Default As String = NAVEGANDO.Nós_gostamos.De_programador.NIF_ConsumidorFinalFacturas
                Dim UseNifObviusOrigin As Boolean = NAVEGANDO.Nós_gostamos.De_programador.NifDoCompradorEhoDoConsumidorFinal

                'Validando o nif para que não seja nem 0 nem vazio
                If UCase(X1.NifDoCliente) = "VAZIO" Or X1.NifDoCliente.Length < 6 Or X1.NifDoCliente = "999999999" Then
                    If UseNifObviusOrigin = True Then
                        NIF_Enter = vbNewLine & "NIF: " & Consumidor_Final_NIF_Default
                        NIF_Enter_B = "NIF: " & Consumidor_Final_NIF_Default
                    Else
                        NIF_Enter = vbNewLine & "NIF: "
                        NIF_Enter_B = "NIF: "
                    End If
                End If

                Dim EndCli1 As String = EnderecoAGT.CONVERTER_DE_XML_PARA_CABECALHO_DO_RELATORIO(X1.MoradaDoCLiente)
                Dim EndCli2 As String = vbNewLine & EndCli1
                ' A final-consumer sale overrides the check above: it always shows the configured
                ' default NIF and no address line, whatever NIF is stored.
                If UseConsumidor = True Then
                    NIF_Enter = vbNewLine & "NIF: " & Consumidor_Final_NIF_Default
                    EndCli2 = ""
                    NIF_Enter_B = "NIF: " & Consumidor_Final_NIF_Default

                End If

                ' Joins salutation, NIF, phone and address. Each optional part carries its own
                ' leading line break, so removed parts leave no empty lines.
                tirR.InfDoClienteM1 = TextoExmoSenhorO & NIF_Enter & f1 & EndCli2

                Dim NIF_Enter02 As String = "Cliente: " & X1.Nome_Cliente & vbNewLine & NIF_Enter_B
                tirR.InfDoClienteM2 = NIF_Enter02

                tirR.ObservacaoDoRegimeDoIva = NAVEGANDO.Nós_gostamos.De_empresa2.Regime_do_IVA

                '*****' ENDEREÇO'

                tirR.NomeCliente = X1.Nome_Cliente
                ' A stored customer name of "SN", in any case, is printed as "Consumidor Final".
                If UCase(tirR.NomeCliente) = "SN" Then
                    tirR.NomeCliente = "Consumidor Final"
                End If
                ' The delivery address is used unless it reads "VAZIO" in any case, in which case
                ' "----" is shown.
                Dim TextoDoEndereco_Cliente As String = "" & X1.EnderecoDeDescarga.EnderecoCompleto & ""
                If UCase(TextoDoEndereco_Cliente) <> "VAZIO" Then
                    tirR.InfEnderecoDetalhaCli = TextoDoEndereco_Cliente
                Else
                    tirR.InfEnderecoDetalhaCli = "----"
                End If

                ' A positive rate goes through FormatNumber with 2 decimals, so the separator
                ' follows the current culture. A zero or negative rate is the fixed text "0,00".
                If tirR.TaxaDoIVA > 0 Then
                    tirR.TaxaDoIVAString = FormatNumber(tirR.TaxaDoIVA, 2) & ""
                Else
                    tirR.TaxaDoIVAString = "0,00"
                End If

                ' Alternative short line text: the name, then quantity with a fixed "(Un)", the
                ' unit price with tax, and the line total after six spaces.
                Dim NomeDoProduto01 As String = tirR.NomeProduto & vbNewLine
                Dim NomeDoProduto02 As String = tirR.QtdProduto & "(Un) x " & tirR.PUintarioComDescontoComIcTexto
                Dim NomeDoProduto03 As String = "      " & tirR.PTotalComDescontoComIcTexto
                Dim Total02 As String = NomeDoProduto01 & NomeDoProduto02 & NomeDoProduto03

                tirR.AuxNomeProdutoDetalhadoFP = Total02
                tirR.CaminhoLogo1 = dalbenia.Caminho_completo_da_foto_do_Logotipo

                tirR.RodapePublicidadeJALNEVAN = Nós_gostamos.De_programador.SIGE_InfoRodapeSIGE 'JALNEVAN''
                ' Joins the header's QuatroDigitosDoHash value and the configured AGT footer text
                ' with a hyphen.
                tirR.InfoCertificadoAGT = X1.QuatroDigitosDoHash & "-" & Nós_gostamos.De_programador.SIGE_InfoRodapeAGT


                tirR.NomeDeUsuario = X1.Username

                ' The full user name is looked up with the username stored on the sale. The
                ' service loader uses the session values instead.
                Dim U2 As String = Utilizador.BUSCAR_NOME_COMPLETO_POR_USERNAME(String_de_Conexao, tirR.NomeDeUsuario)
                tirR.NomeCompletoDoUsuario = U2

                'INICIO DO CABEÇALHO
                Dim NifDaEmpresa01 As String = ""
                Dim EnderecoDaEmpresa01 As String = ""
                Dim CidadeDaEmpresa01 As String = ""
                Dim NomeDaEmpresa01 As String = ""
                Dim FotoDoLogo01 As String = ""
                Dim FotoDoFundo01 As String = ""
                Dim DadoTelefonico01 As String = ""
                Dim EmailDaEmpresa01 As String = ""
                Dim ModoDeUso01 As String = ""
                Dim InformacaoBancariaEstatica01 As String = ""


                ' When the usage mode is "FORMAÇÃO", the header uses the fixed company data from
                ' Nós_gostamos.De_programador and the logo next to the executable. Otherwise it
                ' uses the registered company in Nós_somos and images from the company photo
                ' folder.
                If UCase(Nós_gostamos.De_exposicao.ModoDeUsoDoJALNEVAN) = "FORMAÇÃO" Then
                    ModoDeUso01 = moduloparanada2020.Mensagem_de_Modo_de_uso

                    NifDaEmpresa01 = Nós_gostamos.De_programador.SIGE_NIF_da_empresa
                    EmailDaEmpresa01 = Nós_gostamos.De_programador.SIGE_EmailDaEmpresa
                    DadoTelefonico01 = Nós_gostamos.De_programador.SIGE_TelefoneDaEmpresa
                    EnderecoDaEmpresa01 = Nós_gostamos.De_programador.SIGE_EnderecoDaEmpresa
                    CidadeDaEmpresa01 = "Uíge" & " - " & "Angola"

                    NomeDaEmpresa01 = UCase(Nós_gostamos.De_programador.SIGE_NomeDaEmpresa)
                    FotoDoLogo01 = Application.StartupPath & "/Logonata.png"
                    FotoDoFundo01 = Application.StartupPath & "/Logonata.png"

                    InformacaoBancariaEstatica01 = Nós_gostamos.De_programador.SIGE_InformacaoBancaria
                Else
                    ModoDeUso01 = ""

                    NifDaEmpresa01 = Nós_somos.Contribuinte

                    EmailDaEmpresa01 = Nós_somos.Email
                    DadoTelefonico01 = Nós_somos.Telefones
                    EnderecoDaEmpresa01 = EnderecoAGT.CRIAR_ENDERECO_DETALHADO(Nós_somos.NumeroDaPorta, Nós_somos.NomeDaRua, Nós_somos.City, "")
                    CidadeDaEmpresa01 = Nós_somos.Provincia & " - " & Nós_somos.Country_Name

                    NomeDaEmpresa01 = UCase(Nós_somos.Designacao)
                    FotoDoLogo01 = dalbenia.Pasta_de_Fotos_da_Empresa & "/Logo.png"
                    FotoDoFundo01 = dalbenia.Pasta_de_Fotos_da_Empresa & "/Fundo.png"
                End If
                'FIM DO CABEÇALHO

                '***********' NARRATIVA DA DATA DE ENTREGA DO PRODUTO
                Dim EnderecoDetalhadoCli01 As String = EnderecoAGT.CONVERTER_DE_XML_PARA_ENDERECO_DETALHADO(X1.MoradaDoCLiente)
                ' Delivery narrative built by ModuloRelatorio from the sale and delivery dates,
                ' the detailed customer address, the home-delivery flag and the final-consumer
                ' flag.
                tirR.NarrativaDataEntrega = ModuloRelatorio.CRIAR_NARRACAO_DA_FACTURA(X1.DataVenda, X1.DataEntregaProduto, EnderecoDetalhadoCli01, X1.FizemosEntregaAoDomicilio, UseConsumidor)

                'CONDICOES DE PAGAMENTO'
                tirR.AdiantamentoObservacao = ""
                ' An advance note is written only when an advance exists, and it uses today's date
                ' rather than a date stored on the sale.
                If X1.Valor_Adiantado > 0 Then
                    Dim auxi_estado_ev01 As String = "Vazio"
                    Dim DataAdantamento As Date = Now.Date
                    tirR.AdiantamentoObservacao = ModuloRelatorio.CRIAR_OBSERVACAO_DE_ADIANTAMENTO_E_ORIGEM(auxi_estado_ev01, X1.Valor_Adiantado, X1.CodigoDaMoedaDoDocumento, CStr(DataAdantamento), "", "")
                End If

                '############################################DADOS BANCÁRIOS ##########################################################'
                Dim ContaBancariaINF01 As New ContaBancariaINF(String_de_Conexao)
                ' The instance created on the line above is replaced at once by
                ' Nós_gostamos.De_bancos, and its DadosDasContas value overwrites any text chosen
                ' in the header block.
                ContaBancariaINF01 = Nós_gostamos.De_bancos
                InformacaoBancariaEstatica01 = ContaBancariaINF01.DadosDasContas

                Dim textoFprEach01 As String = ""
                Dim ContasnumerodeByte01 As String = ""
                Dim ibon01 As String = ""
                Dim ont01 As Integer = 0
                ' Builds three parallel lists separated by line breaks: bank aliases, account
                ' numbers and IBANs. The first bank gets no leading break, so two banks A and B
                ' give "A", a break, then "B".
                For Each ObjStudent In Nós_gostamos.Lista_de_Bancos

                    ont01 = ont01 + 1
                    Dim ReEscreveQuebraDeLinhaFechadoParaAbertoComPartilhadoAozero As String = vbNewLine
                    If ont01 = 1 Then
                        'Para evitar a quebra de linha no primeiro.
                        ReEscreveQuebraDeLinhaFechadoParaAbertoComPartilhadoAozero = ""
                    End If
                    textoFprEach01 = textoFprEach01 & ReEscreveQuebraDeLinhaFechadoParaAbertoComPartilhadoAozero & ObjStudent.Apelido_do_Banco01
                    ContasnumerodeByte01 = ContasnumerodeByte01 & ReEscreveQuebraDeLinhaFechadoParaAbertoComPartilhadoAozero & ObjStudent.Numero_de_Conta01
                    ibon01 = ibon01 & ReEscreveQuebraDeLinhaFechadoParaAbertoComPartilhadoAozero & ObjStudent.IBAN01
                Next

                tirR.LegendaModoDeUso = ModoDeUso01
                tirR.NifDaEmpresa = NifDaEmpresa01
                tirR.EmailDaEmpresa = EmailDaEmpresa01
                tirR.DadoTelefonico = DadoTelefonico01
                tirR.EnderecoDaEmpresa = EnderecoDaEmpresa01
                tirR.NomeDaEmpresa = NomeDaEmpresa01
                tirR.LogoDaEmpresa = FotoDoLogo01
                tirR.FotoDoFundo = FotoDoFundo01

                ' Five header lines: NIF, address, city and country, email and phone. The last has
                ' no trailing break.
                Dim CabeN1 As String = "NIF: " & tirR.NifDaEmpresa & vbNewLine
                Dim CabeN2 As String = tirR.EnderecoDaEmpresa & vbNewLine
                Dim CabeN3 As String = CidadeDaEmpresa01 & vbNewLine
                Dim Cabeno4 As String = "Email: " & tirR.EmailDaEmpresa & vbNewLine
                Dim CabeN5 As String = "Tel: " & tirR.DadoTelefonico

                tirR.CabecalhoDoRelatorio = CabeN1 & CabeN2 & CabeN3 & Cabeno4 & CabeN5
                ' Today's date is converted to text with the current culture and cut to its first
                ' ten characters, dropping any time part that follows.
                tirR.DataDeAgora = Left(Now.Date, 10)
                tirR.MostrarLogo = Nós_gostamos.De_exposicao.MostrarLogo_nafactura_pequena

                tirR.RodapeDespedida1 = NAVEGANDO.Nós_gostamos.De_exposicao.ComentarioRodapeFactura

                ' In test mode every row is marked as a pro forma invoice and shows the invoice
                ' model passed in. Otherwise both texts are empty.
                If Nós_gostamos.De_programador.SIGE_Estamos_em_teste Then
                    tirR.TextoDeProformidade = "FACTURA PRÓ-FORMA"
                    'Modelo de factura'
                    tirR.TextoModeloFactura = Modelo_da_factura50
                Else
                    tirR.TextoDeProformidade = ""
                    'Modelo de factura'
                    tirR.TextoModeloFactura = ""
                End If

                XOpening.Add(tirR)
            End While
            ' Returning from inside Try still runs Finally, so the connection is closed before the
            ' caller receives the list.
            Return XOpening
            Finally
                connection.Close()
            End Try
        Else
            'Sem código de venda: fornece a factura de TESTE
            Dim GestaoDeTeste As New List(Of FacturinhasRELATORIO)
            ' Same display arguments, no sale code: the rows come from the fixed test data and no
            ' detail query runs.
            GestaoDeTeste = LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA_TESTE(Via50, Numero_da_via50, Mostrar_Valor_por_Extenso50, Mostrar_Valor_Em_Dolar50, Motrar_Expressao_de_segunda_via50, Modelo_da_factura50, CodigoDaMoedaPadrao50, Mostrar_texto_de_garantia50)
            Return GestaoDeTeste
        End If

    End Function

    ''' <summary>
    ''' Same layout as the product method, with these differences: lines come from the service
    ''' detail table; the unit is the stored one; the minimum NIF length is 4; the line text has its own
    ''' layout; the user comes from the session values; and no advance note is written.
    ''' </summary>
    Private Shared Function LISTAR_SERVICOS_DE_UMA_VENDA(Codigo_da_Venda50 As String, Via50 As String, Numero_da_via50 As Integer, Mostrar_Valor_por_Extenso50 As Boolean, Mostrar_Valor_Em_Dolar50 As Boolean, Motrar_Expressao_de_segunda_via50 As Boolean, Modelo_da_factura50 As String, CodigoDaMoedaPadrao50 As String, Optional Mostrar_texto_de_garantia50 As Boolean = False) As List(Of FacturinhasRELATORIO)
        ' Passed to the service header lookup. It starts False and is not read again in this
        ' method.
        Dim EstaVendaEHdeEstorno01 As Boolean = False
        If Codigo_da_Venda50 <> "0" And Codigo_da_Venda50 <> "" And UCase(Codigo_da_Venda50) <> "VAZIO" Then

            Dim X1 As New VendaServicoParaRelatorio
            X1 = VendaServicoParaRelatorio.BUSCAR_UMA_VENDA(Codigo_da_Venda50, EstaVendaEHdeEstorno01)

            Dim UseConsumidor As Boolean = UCase(X1.Nome_Cliente) = "CONSUMIDOR FINAL" Or X1.CodigoCliente = "0"
            Dim ApelidoDaMoedaPadrao As String = Nós_gostamos.De_Estado.ApelidoDaMoeda

            Dim MostrarCodigoMotivoIsencao As Boolean = NAVEGANDO.Nós_gostamos.De_programador.MostrarCodigoMotivoIsencao

            Dim connection As New OleDb.OleDbConnection
            Dim command As New OleDb.OleDbCommand

            connection.ConnectionString = String_de_Conexao
            connection.Open()
            Try

            ' Same column order and reader indexes as the product query, with the service code and
            ' name in slots 0 and 5.
            Dim ComTaxaIsencao As String = "CodigoServico, PrecoUnitario,"
            Dim ComTaxa As String = "Quantidade, ImpostoDeConsumo, TaxaDoImpostoDeConsumo, DesignacaoDoServico, NomeUnidadeProduto,"

            Dim ComIsencao As String = "MotivoDaIsensao, CodigoMotivo, DescontoComercial, TempoDeGarantia, TaxaDoDesconto"
            Dim ComCampos As String = ComTaxaIsencao + ComTaxa + ComIsencao

            ' The service detail table is keyed by the service sale code column. The single
            ' positional parameter binds the sale code passed in.
            Dim ProdutoSelecionadoTexto = " WHERE CodigoVendaServico = ?"

            Dim comando As String = "SELECT " & ComCampos & " FROM tb011DetalheServicosRealizados" & ProdutoSelecionadoTexto & ""

            command.CommandText = comando
            command.CommandType = CommandType.Text
            command.Parameters.AddWithValue("?", Codigo_da_Venda50)

            command.Connection = connection
            Dim reader1 As OleDb.OleDbDataReader = command.ExecuteReader()

            Dim XOpening As List(Of FacturinhasRELATORIO) = New List(Of FacturinhasRELATORIO)
            Dim IndexOFproduto As Integer = 0
            Dim TotalDescontoFinanceiro As Double = 0
            Dim NumeroInteiroAuxi As Integer = 0

            Dim PTotalTributavelAteFinal As Double = 0
            Dim PTotalNaoTributavelAte As Double = 0
            Dim PTUnitarioComDescontoSemIc As Double = 0

            Dim NomeProduotComIsencao As String = ""

            Dim PTotalTributavelAte01 As Double = 0
            Dim PTotalTributavelAte02 As Double = 0
            Dim PTotalTributavelAte03 As Double = 0

            Dim GlobalTotalSemDesconto As Double = 0
            Dim GlobalTotalComDescontoSemIc As Double = 0
            Dim GlobalDescontoComercialTotal As Double = 0
            Dim GlobalDescontoFinanceiro As Double = 0
            Dim GlobalDescontoTodos As Double = 0
            Dim GlobalImpostoConsumoTotal As Double = 0
            Dim GlobalTotalComDescontoComIC As Double = 0
            Dim GlobalValorLiquidoSemaAdianta As Double = 0
            Dim GlobalValorLiquido As Double = 0

            While reader1.Read = True

                IndexOFproduto = IndexOFproduto + 1

                Dim tirR As New FacturinhasRELATORIO

                tirR.MostrarLogo = False

                tirR.Numeracao = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(IndexOFproduto, 3)

                Dim CodigoServicoAUX As String = reader1.Item(0)
                Dim PrecoUnitarioAUXI As Double = reader1.Item(1)
                Dim QuantidadeAUXI As Integer = reader1.Item(2)
                Dim ImpostoDeConsumoAUXI As Double = reader1.Item(3)
                Dim TaxaDoImpostoDeConsumoAUXI As Double = reader1.Item(4)
                Dim DesignacaoDoServicoAUXI As String = reader1.Item(5)
                ' Column 6 holds the service's unit name; an empty column leaves the unit empty.
                Dim NomeUnidadeProdutoAUXI As String = reader1.Item(6).ToString()
                Dim MotivoDaIsensaoAUXI As String = reader1.Item(7)
                Dim CodigoDoMotivoAUXI As String = reader1.Item(8)
                Dim DescontoComercialAUXI As Double = reader1.Item(9)
                Dim TempoDeGarantiaAUXI As Integer = reader1.Item(10) ' NÚMEROS DE DIAS'

                '   *****************  CALCULO      ****** '

                tirR.CambioDoDolarTexto = CodigoDoMotivoAUXI
                tirR.InfoAnulamento = tirR.InfoAnulamento
                tirR.NomeProduto = DesignacaoDoServicoAUXI
                tirR.NomeUnidade = NomeUnidadeProdutoAUXI


                tirR.MotivoIsencao = MotivoDaIsensaoAUXI
                tirR.CodigoDoMotIsencao = CodigoDoMotivoAUXI

                Dim NumeroCmotivoIsencaoComposto As String = ""

                If MostrarCodigoMotivoIsencao = True Then
                    NumeroCmotivoIsencaoComposto = "[" & tirR.CodigoDoMotIsencao & "]-"
                End If

                tirR.MotivoIsencaoComposto = NumeroCmotivoIsencaoComposto & tirR.MotivoIsencao

                If TaxaDoImpostoDeConsumoAUXI <= 0 Then
                    Dim RegimeIVAProdutoISent As String = UCase(NAVEGANDO.Nós_gostamos.De_empresa2.Regime_do_IVA)
                    If RegimeIVAProdutoISent = "REGIME GERAL" Or RegimeIVAProdutoISent = "REGIME SIMPLIFICADO" Then

                        tirR.NomeProdutoComIsencao = tirR.NomeProduto & " [" & tirR.CodigoDoMotIsencao & "]"
                    Else
                        tirR.NomeProdutoComIsencao = tirR.NomeProduto
                    End If
                Else
                    tirR.NomeProdutoComIsencao = tirR.NomeProduto
                End If

                tirR.CodigoProduto = CodigoServicoAUX
                tirR.PUnitarioSemDescontado = PrecoUnitarioAUXI
                ' As in the product loader, the quantity read into Integer is passed through
                ' DEFINIR_PRECISAO_DECIMAL with 1 decimal.
                tirR.QtdProduto = DEFINIR_PRECISAO_DECIMAL(QuantidadeAUXI, 1)
                tirR.TaxaDoIVA = TaxaDoImpostoDeConsumoAUXI
                tirR.ImpostoConsumoUnitario = ImpostoDeConsumoAUXI
                tirR.DescontoComercialUnitario = DescontoComercialAUXI
                Dim TaxaDescontoAUXI As Double = reader1.Item(11)
                tirR.DescontoComercialUnitarioPercentual = DEFINIR_PRECISAO_DECIMAL(TaxaDescontoAUXI, 3)

                ' Example: a service at 5000 with a 500 unit discount, 630 unit tax and quantity 3
                ' gives 4500 and 5130 per unit, and line totals of 13500 before tax and 15390 with
                ' tax.
                tirR.PUnitarioComDescontoSemIc = tirR.PUnitarioSemDescontado - tirR.DescontoComercialUnitario
                tirR.PUnitarioComDescontoComIC = tirR.PUnitarioComDescontoSemIc + tirR.ImpostoConsumoUnitario

                tirR.PTotalSemDesconto = tirR.PUnitarioSemDescontado * tirR.QtdProduto
                tirR.DescontoComercialTotal = tirR.DescontoComercialUnitario * tirR.QtdProduto
                tirR.PTotalComDescontoSemIC = tirR.PUnitarioComDescontoSemIc * tirR.QtdProduto
                tirR.ImpostoConsumoTotal = tirR.ImpostoConsumoUnitario * tirR.QtdProduto
                tirR.PTotalComDescontoComIC = tirR.PUnitarioComDescontoComIC * tirR.QtdProduto

                tirR.PUintarioSemDescontoSemIcTexto = COLOCAR_NO_FORMATO_CLIENTE(tirR.PUnitarioSemDescontado, False, CodigoDaMoedaPadrao50, 4)
                tirR.DescontoComercialUnitarioTexto = COLOCAR_NO_FORMATO_CLIENTE(tirR.DescontoComercialUnitario, False, CodigoDaMoedaPadrao50, 4)
                tirR.DescontoComercialUnitarioPercentualTexto = COLOCAR_NO_FORMATO_CLIENTE(tirR.DescontoComercialUnitarioPercentual, False, CodigoDaMoedaPadrao50, 4)
                tirR.PUintarioComDescontoSemIcTexto = COLOCAR_NO_FORMATO_CLIENTE(tirR.PUnitarioComDescontoSemIc, False, CodigoDaMoedaPadrao50, 4)
                tirR.PUintarioComDescontoComIcTexto = COLOCAR_NO_FORMATO_CLIENTE(tirR.PUnitarioComDescontoComIC, False, CodigoDaMoedaPadrao50, 4)
                ' Unlike the product loader, the quantity text is formatted with the row's own
                ' unit name in place of an empty string.
                tirR.QtdProdutoTexto = COLOCAR_NO_FORMATO_CLIENTE(tirR.QtdProduto, True, tirR.NomeUnidade, 4)
                tirR.PTotalSemDescontoTexto = COLOCAR_NO_FORMATO_CLIENTE(tirR.PTotalSemDesconto, False, CodigoDaMoedaPadrao50, 4)
                tirR.DescontoComercialTotalTexto = COLOCAR_NO_FORMATO_CLIENTE(tirR.DescontoComercialTotal, False, CodigoDaMoedaPadrao50, 4)
                tirR.PTotalComDescontoSemIcTexto = COLOCAR_NO_FORMATO_CLIENTE(tirR.PTotalComDescontoSemIC, False, CodigoDaMoedaPadrao50, 4)
                tirR.PTotalComDescontoComIcTexto = COLOCAR_NO_FORMATO_CLIENTE(tirR.PTotalComDescontoComIC, False, CodigoDaMoedaPadrao50, 4)

                'GLOBAIS'
                GlobalTotalSemDesconto += DEFINIR_PRECISAO_DECIMAL(tirR.PTotalSemDesconto, 2)
                GlobalTotalComDescontoSemIc += DEFINIR_PRECISAO_DECIMAL(tirR.PTotalComDescontoSemIC, 2)
                GlobalDescontoComercialTotal += DEFINIR_PRECISAO_DECIMAL(tirR.DescontoComercialTotal, 2)
                ' The financial discount is taken again from the header on each pass, so it is
                ' counted once in the net value however many services are listed.
                GlobalDescontoFinanceiro = DEFINIR_PRECISAO_DECIMAL(X1.Valor_Desconto_Financeiro, 2)
                GlobalDescontoTodos = GlobalDescontoComercialTotal + GlobalDescontoFinanceiro
                GlobalTotalComDescontoComIC += DEFINIR_PRECISAO_DECIMAL(tirR.PTotalComDescontoComIC, 2)
                GlobalImpostoConsumoTotal += DEFINIR_PRECISAO_DECIMAL(tirR.ImpostoConsumoTotal, 2)

                ' Example: three services totalling 30000 with tax, a financial discount of 1000
                ' and an advance of 9000 give 29000 before the advance and a net value of 20000.
                GlobalValorLiquidoSemaAdianta = DEFINIR_PRECISAO_DECIMAL(GlobalTotalComDescontoComIC - GlobalDescontoFinanceiro, 2)
                GlobalValorLiquido = DEFINIR_PRECISAO_DECIMAL(GlobalValorLiquidoSemaAdianta - X1.Valor_Adiantado, 2)

                tirR.GlobalTotalSemDescontoTexto = COLOCAR_NO_FORMATO_CLIENTE(GlobalTotalSemDesconto, False, CodigoDaMoedaPadrao50, 4)
                tirR.GlobalDescontoComercialTexto = COLOCAR_NO_FORMATO_CLIENTE(GlobalDescontoComercialTotal, False, CodigoDaMoedaPadrao50, 4)

                tirR.GlobalTotalComDescontoSemIcTexto = COLOCAR_NO_FORMATO_CLIENTE(GlobalTotalComDescontoSemIc, False, CodigoDaMoedaPadrao50, 4)
                tirR.GlobalImpostoConsumoTexto = COLOCAR_NO_FORMATO_CLIENTE(GlobalImpostoConsumoTotal, False, CodigoDaMoedaPadrao50, 4)
                tirR.GlobalTotalComDescontoComIcTexto = COLOCAR_NO_FORMATO_CLIENTE(GlobalTotalComDescontoComIC, False, CodigoDaMoedaPadrao50, 4)
                tirR.GlobalDescontoFinanceiroTexto = COLOCAR_NO_FORMATO_CLIENTE(GlobalDescontoFinanceiro, False, CodigoDaMoedaPadrao50, 4)
                tirR.GlobalValorAdiantadoTexto = COLOCAR_NO_FORMATO_CLIENTE(X1.Valor_Adiantado, False, CodigoDaMoedaPadrao50, 4)
                tirR.GlobalValorLiquidoSemAdiantaTexto = COLOCAR_NO_FORMATO_CLIENTE(GlobalValorLiquidoSemaAdianta, False, CodigoDaMoedaPadrao50, 4)
                tirR.GlobalValorLiquidoTexto = COLOCAR_NO_FORMATO_CLIENTE(GlobalValorLiquido, False, CodigoDaMoedaPadrao50, 4)
                tirR.GlobalDescontoTodosTexto = COLOCAR_NO_FORMATO_CLIENTE(GlobalDescontoTodos, False, CodigoDaMoedaPadrao50, 4)
                tirR.GlobalValorPagoTexto = COLOCAR_NO_FORMATO_CLIENTE(X1.Valor_JaLiquidado, False, CodigoDaMoedaPadrao50, 4)
                tirR.GlobalValorApagarAprazoTexto = COLOCAR_NO_FORMATO_CLIENTE(X1.Valor_a_prazo, False, CodigoDaMoedaPadrao50, 4)

                tirR.CodigoDaMoedaDoDocumento = X1.CodigoDaMoedaDoDocumento
                'Pt com tributável
                Dim Pr01 As Integer = ModuloRelatorio.Numero_de_Produtos_por_pagina_01_Geral
                Dim Pr02 As Integer = ModuloRelatorio.Numero_de_Produtos_por_pagina_02_Geral
                Dim Pr03 As Integer = ModuloRelatorio.Numero_de_Produtos_por_pagina_03_Geral

                ' The service rows are split over the same page limits from ModuloRelatorio as
                ' product rows.
                If IndexOFproduto <= Pr01 Then
                    PTotalTributavelAte01 += tirR.PTotalComDescontoComIC
                ElseIf IndexOFproduto > Pr01 And IndexOFproduto <= Pr02 Then
                    PTotalTributavelAte02 += tirR.PTotalComDescontoComIC
                ElseIf IndexOFproduto > Pr02 And IndexOFproduto <= Pr03 Then
                    PTotalTributavelAte03 += tirR.PTotalComDescontoComIC
                Else

                End If

                '******** CAMBIO E MOEDA' '
                Dim Mg As New Moeda(String_de_Conexao)
                ' The foreign sale's own rate is used. For sales in the default currency, the USD
                ' rate is looked up per row instead.
                tirR.CambioDoDolar = X1.TaxaDeCambio ' Câmbio correspondente à moeda do documento

                If X1.VendaEmMoedaEstrangeira = False Then
                    tirR.CambioDoDolar = Mg.BUSCAR_TAXA_POR_CODIGO("USD") ' Vai buscar o câmbio dollar se não foi vendida em moeda estrangeira
                End If
                tirR.CambioDoDolarTexto = COLOCAR_NO_FORMATO_CLIENTE(tirR.CambioDoDolar, False, "", 4)

                ' Example: a running net value of 20000 at a rate of 800 gives a counter-value of
                ' 25.
                tirR.GlobalTotalGeralEmDolar = DEFINIR_PRECISAO_DECIMAL(GlobalValorLiquido / tirR.CambioDoDolar, 2)

                tirR.GlobalTotalGeralEmDolarTexto = COLOCAR_NO_FORMATO_CLIENTE(tirR.GlobalTotalGeralEmDolar, False, X1.CodigoDaMoedaEstrangeira, 4)

                tirR.GlobalTotalGeralEmDolarTextoLegenda = "Contra valor (" & X1.CodigoDaMoedaEstrangeira & "):"


                tirR.GlobalValorEntregueAOA = X1.ValorEntregueAOA
                tirR.GlobalValorEntregueAOATexto = COLOCAR_NO_FORMATO_CLIENTE(tirR.GlobalValorEntregueAOA, False, CodigoDaMoedaPadrao50, 4)

                tirR.GlobalValorEntregueUSD = X1.ValorEntregueUSD
                tirR.GlobalValorEntregueUSDTexto = COLOCAR_NO_FORMATO_CLIENTE(tirR.GlobalValorEntregueUSD, False, CodigoDaMoedaPadrao50, 4)

                ' Example: 25000 handed over against a net value of 20000 gives 5000 change.
                ' Anything short of the net value shows 0.
                tirR.GlobalTrocoAOA = tirR.GlobalValorEntregueAOA - GlobalValorLiquido
                If tirR.GlobalTrocoAOA < 0 Then
                    tirR.GlobalTrocoAOA = 0
                End If
                tirR.GlobalTrocoAOATexto = COLOCAR_NO_FORMATO_CLIENTE(tirR.GlobalTrocoAOA, False, X1.CodigoDaMoedaPadrao, 4)

                tirR.GlobalTrocoUSD = tirR.GlobalValorEntregueUSD - tirR.GlobalTotalGeralEmDolar
                tirR.GlobalTrocoUSDTexto = COLOCAR_NO_FORMATO_CLIENTE(tirR.GlobalTrocoUSD, False, X1.CodigoDaMoedaPadrao, 4)


                'RETENCAO NA FONTE''
                tirR.GlobalRetencaoNaFonte = X1.RetencaoNaFonte
                tirR.GlobalRetencaoNaFonteTexto = COLOCAR_NO_FORMATO_CLIENTE(tirR.GlobalRetencaoNaFonte, False, X1.CodigoDaMoedaPadrao, 4)

                'ADIANTAMENTO'
                tirR.GlobalAdiantadoAdiantado = X1.Valor_Adiantado
                tirR.GlobalAdiantadoAdiantadoTexto = COLOCAR_NO_FORMATO_CLIENTE(tirR.GlobalAdiantadoAdiantado, False, X1.CodigoDaMoedaPadrao, 4)

                tirR.GlobalPagoAgora = X1.Valor_JaLiquidado ''PAGO AGORA''
                tirR.GlobalPagoAgoraTexto = tirR.GlobalPagoAgora

                tirR.GlobalAprazo = X1.Valor_a_prazo ''A PRAZO''
                tirR.GlobalAprazoTexto = tirR.GlobalAprazo

                '***********' CONVERTER PARA EXTENSO - MOEDA ANGOLANA (AOA - KWANZA) '
                Dim XP1 As New NumeroPorExtenso()
                tirR.GlobalPorExtensoTextoAOA = XP1.CONVERTER_PARA_EXTENSO_AOA(CDec(GlobalValorLiquido)) ' O "globalvalor liquido" representa sempre o valor líquido do documento

                tirR.GlobalPorExtensoTextoUSD = XP1.CONVERTER_PARA_EXTENSO_AOA_USD_EUR(CDec(tirR.GlobalTotalGeralEmDolar), X1.CodigoDaMoedaDoDocumento)

                tirR.InfoDolarLegenda = "Moeda do documento: " & "AOA"

                ' Same two-line or three-line currency columns as the product loader, with the
                ' rate line in the "1,00 document currency = rate default currency" order.
                If UCase(X1.CodigoDaMoedaDoDocumento) = "AOA" Then
                    tirR.InfoDolarLegenda = "Moeda padrão:" & vbNewLine & "Moeda do documento:"
                    tirR.InfoDolarValor = "AOA" & vbNewLine & "AOA"
                Else
                    Dim cambioAUXI As String = COLOCAR_NO_FORMATO_CLIENTE(tirR.CambioDoDolar, False, "", 4)
                    Dim textoBase As String = "1,00 " & X1.CodigoDaMoedaDoDocumento & " = " & cambioAUXI & X1.CodigoDaMoedaPadrao

                    Dim TextoDoCambio As String = textoBase & vbNewLine

                    tirR.InfoDolarLegenda = "Moeda padrão:" & vbNewLine & "Moeda do documento:" & vbNewLine & "Câmbio da moeda:"

                    tirR.InfoDolarValor = "AOA" & vbNewLine & X1.CodigoDaMoedaDoDocumento & vbNewLine & textoBase
                End If

                tirR.ApelidoDaMoedaPadrao = ApelidoDaMoedaPadrao

                tirR.InfoMoedaAndCambio = "Moeda: " & "AOA" & vbNewLine & "Câmbio: " & "10.000"

                tirR.GlobalPorExtensoTextoPADRAO = tirR.GlobalPorExtensoTextoUSD & "."
                tirR.GlobalTrocoPADRAOTexto = COLOCAR_NO_FORMATO_CLIENTE(tirR.GlobalTrocoUSD, False, X1.CodigoDaMoedaEstrangeira, 4)

                '*************************' MOEDA PADRÃO '

                If X1.VendaEmMoedaEstrangeira = False Then 'Não teve moeda estrangeira
                    tirR.GlobalTotalGeralEmDolarTextoLegenda = "Contra valor (USD):"
                    tirR.GlobalTotalGeralEmDolarTexto = COLOCAR_NO_FORMATO_CLIENTE(tirR.GlobalTotalGeralEmDolar, False, "USD", 4)

                    tirR.GlobalPorExtensoTextoPADRAO = tirR.GlobalPorExtensoTextoAOA & "."

                    tirR.GlobalTrocoPADRAOTexto = COLOCAR_NO_FORMATO_CLIENTE(tirR.GlobalTrocoAOA, False, X1.CodigoDaMoedaPadrao, 4)

                    'Colocar informação da moeda . ex:= 1,00 USD = 9.100,00
                    Dim PartOne As String = COLOCAR_NO_FORMATO_CLIENTE(tirR.CambioDoDolar, True, "AOA", 4)
                    Dim CambioDoDollar As String = COLOCAR_NO_FORMATO_CLIENTE(tirR.CambioDoDolar, False, "", 4)
                    Dim PartTeste As String = "1,00 USD" & " = " & PartOne

                    tirR.InfoCambioDoDolarGeral = "Câmbio (USD):" & CambioDoDollar & ".        Isto é, " & PartTeste
                    tirR.InfoMoedaAndCambio = "Moeda: " & "AOA"


                    tirR.GlobalValorLiquidoDuploTexto = "" & tirR.GlobalValorLiquidoTexto & ""

                    tirR.GlobalValorLiquidoDuploLegenda = "Total à pagar (" & tirR.ApelidoDaMoedaPadrao & "):"

                Else ' Teve moeda estrangeira
                    'Colocar informação da moeda . ex:= 1,00 USD = 9.100,00
                    Dim PartOne As String = COLOCAR_NO_FORMATO_CLIENTE(tirR.CambioDoDolar, True, "AOA", 4)
                    Dim CambioDoDollar As String = COLOCAR_NO_FORMATO_CLIENTE(tirR.CambioDoDolar, False, "", 4)
                    Dim PartTeste As String = "1,00 USD" & " = " & PartOne

                    tirR.InfoCambioDoDolarGeral = "Câmbio (USD):" & CambioDoDollar & ".        Isto é, " & PartTeste
                    tirR.InfoMoedaAndCambio = "Moeda: " & X1.CodigoDaMoedaEstrangeira & vbNewLine & "Câmbio: " & CambioDoDollar

                    tirR.GlobalValorLiquidoDuploTexto = tirR.GlobalValorLiquidoTexto & vbNewLine & tirR.GlobalTotalGeralEmDolarTexto
                    tirR.GlobalValorLiquidoDuploLegenda = "Total à pagar (" & tirR.ApelidoDaMoedaPadrao & "):" & vbNewLine & "Total à pagar (" & X1.CodigoDaMoedaEstrangeira & "):"

                End If


                ' Clears the rate sentence for sales in the default currency, leaving it only on
                ' foreign-currency rows.
                If X1.VendaEmMoedaEstrangeira = False Then
                    tirR.InfoCambioDoDolarGeral = ""
                End If

                ' The time text is built from the service header's hour, minute and second fields,
                ' each padded to two characters.
                Dim MinutoVendaTexto As String = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(X1.Hora_Venda, 2)

                Dim SaoVendasTexto As String = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(X1.Minuto_Venda, 2)
                Dim SegundoVendaTexto As String = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(X1.Segundo, 2)
                tirR.HoraVenda = MinutoVendaTexto & ":" & SaoVendasTexto & ":" & SegundoVendaTexto

                tirR.DataVenda = FORMATAR_DATA_DD_MM_AAAA_SEPARADOR_TRACO(X1.DataVenda)

                tirR.DataHoraVenda = tirR.DataVenda & " " & tirR.HoraVenda
                tirR.DataHoraDuasLinhas = "Data:" & tirR.DataVenda & vbNewLine & "Hora:" & tirR.HoraVenda
                tirR.CodigoDaVenda = Codigo_da_Venda50

                tirR.NumeroDaFacturaAGT = X1.NumeroDaFacturaAGT

                Dim TipoDeFacturaX1 As String = UCase(Nós_gostamos.De_facturas_de_PS.NomeDaProforma)
                tirR.OrigemDoDocumento = X1.OrigemDoDocumento

                ' Same exemption clearing as for products: taxed rows, and rows coded "IVA" or
                ' "NENHUM", show no reason or code.
                If tirR.TaxaDoIVA > 0 Or UCase(tirR.CodigoDoMotIsencao) = "IVA" Or UCase(tirR.CodigoDoMotIsencao) = "NENHUM" Then
                    tirR.CodigoDoMotIsencao = ""
                    tirR.CodigoDoMotIsencaoSufixado = ""
                    tirR.MotivoIsencaoComposto = ""
                    tirR.MotivoIsencao = ""
                Else

                End If

                'Geral'
                Dim DataEntregaAUXI As Date = X1.DataVenda
                Dim DataDeEntregaDoProduto As Date
                ' Guarantee end date = service sale date plus the days from column 10, kept as
                ' culture-formatted text.
                DataDeEntregaDoProduto = DataEntregaAUXI.AddDays(TempoDeGarantiaAUXI)
                tirR.DataFimGarantia = DataDeEntregaDoProduto
                tirR.TempoDeGarantiaEmMeses = TempoDeGarantiaAUXI & " dias" ' dias'

                Dim produtoNumDesignCusto2X1 As String
                Dim produtoNumDesignCusto2X2 As String
                Dim produtoNumDesignCusto2X3 As String
                Dim produtoNumDesignCusto2X4 As String

                ' Service layout: number and name on line one, then quantity with unit and the
                ' unit price before tax, then rate and unit price with tax on the same line, and
                ' the line total with " AOA" on a last line.
                produtoNumDesignCusto2X1 = tirR.Numeracao & "    " & tirR.NomeProdutoComIsencao & vbNewLine
                produtoNumDesignCusto2X2 = tirR.QtdProduto & "(" & tirR.NomeUnidade & ")" & " X " & tirR.PUintarioComDescontoSemIcTexto
                produtoNumDesignCusto2X3 = "    " & tirR.TaxaDoIVA & "%" & "    " & tirR.PUintarioComDescontoComIcTexto & vbNewLine
                produtoNumDesignCusto2X4 = tirR.PTotalComDescontoComIcTexto & " AOA"

                Dim ViaQuebraDeLinha2 As String = ""
                tirR.FactPeqDescicao = produtoNumDesignCusto2X1 & produtoNumDesignCusto2X2 & produtoNumDesignCusto2X3 & produtoNumDesignCusto2X4 & tirR.CodigoDoMotIsencaoSufixado

                '***************************** Este valor serve para zerar o valor tributável'
                Dim Tributario As Double = 0
                Dim NaoTributaruduVal As Double = 0

                PTUnitarioComDescontoSemIc = tirR.PUnitarioComDescontoSemIc
                ' Taxable when the per-unit consumption tax is above zero. The discounted pre-tax
                ' total then goes into TotalTributavel, otherwise into TotalNaoTributavel.
                If tirR.ImpostoConsumoUnitario > 0 Then
                    'Tributável ' ' Tem imposto'
                    Tributario = tirR.PTotalComDescontoSemIC
                Else
                    NaoTributaruduVal = tirR.PTotalComDescontoSemIC
                End If
                tirR.ValorTributavel = Tributario
                tirR.ValorNaoTributavel = NaoTributaruduVal

                PTotalTributavelAteFinal += Tributario 'Tributario
                PTotalNaoTributavelAte += NaoTributaruduVal 'NaoTributario
                tirR.TotalTributavel = PTotalTributavelAteFinal
                tirR.TotalNaoTributavel = PTotalNaoTributavelAte

                tirR.GlobalTotalTributavelTexto = COLOCAR_NO_FORMATO_CLIENTE(PTotalTributavelAteFinal, True, CodigoDaMoedaPadrao50, 4)
                tirR.GlobalTotalNaoTributavelTexto = COLOCAR_NO_FORMATO_CLIENTE(PTotalNaoTributavelAte, True, CodigoDaMoedaPadrao50, 4)

                If X1.OrigemDoDocumento = "I" Then
                    tirR.OrigemNarracao = "Documento integrado e produzido noutra aplicação."
                ElseIf X1.OrigemDoDocumento = "M" Then
                    tirR.OrigemNarracao = "Documento proveniente de recuperação ou emissão manual"
                Else
                    tirR.OrigemNarracao = ""
                End If

                tirR.InfoAnulamento = ""
                tirR.EstadoDeAnulado = "N"
                ' Same cancellation text as for products. A last-change user stored as "0" is
                ' printed as "Administrador".
                If X1.EstaAnulado = True Then
                    tirR.EstadoDeAnulado = "A"
                    Dim Quem01 As String
                    Quem01 = X1.UsuarioUltimaModificacao
                    If X1.UsuarioUltimaModificacao = "0" Then
                        Quem01 = "Administrador"
                    End If
                    Dim QuandoAnulado01 As String = DE_DATA_COMPLETA_SAFT_PARA_DATA_COMPLETA_CLIENTE_DD_MM_AAAA(X1.DataUltimaModificacao)
                    Dim LinhaA As String = "DOCUMENTO ANULADO!" & vbNewLine & "Utilizador: " & Quem01
                    Dim LinhaB As String = vbNewLine & "Data: " & QuandoAnulado01 & vbNewLine & "Motivo: " & X1.MotivoUltimaModificacao
                    tirR.InfoAnulamento = LinhaA & LinhaB
                End If

                NumeroInteiroAuxi = NumeroInteiroAuxi + 1

                '============**************** O RODAPÉ 01 '

                Dim EstadoDeProd01 As String = ""
                ' Decided from the service header totals, so every row of the same document
                ' carries the same sentence.
                If X1.ValorTributavel < X1.Valor_Total_Com_imposto Then
                    EstadoDeProd01 = "Existem alguns produtos sujeitos ao imposto outros não."
                Else
                    EstadoDeProd01 = "Todos produtos estão isentos ao imposto."
                End If
                tirR.ObservacaoDeImpostos01 = "OBS:" & EstadoDeProd01

                tirR.InfDe2Via = ""
                ' Same copy wording as for products: the "2" prefix and the flag give second-copy
                ' texts, otherwise "ORIGINAL" for copy 1 and "DUPLICADO" for the rest.
                If Left$(Via50, 1) = "2" And Motrar_Expressao_de_segunda_via50 = True Then

                    If Numero_da_via50 = 1 Then
                        tirR.InfDe2Via = "2ª Via (Em conformidade com o original)"
                    Else
                        tirR.InfDe2Via = "2ª Via-Duplicado (Em conformidade com o Original)"
                    End If
                Else
                    If Numero_da_via50 = 1 Then
                        tirR.InfDe2Via = "ORIGINAL"
                    Else
                        tirR.InfDe2Via = "DUPLICADO"
                    End If
                End If

                Dim NarrativaDaFactura01 As String
                ' The FT narrative swaps periods for semicolons in the words and ends with " a
                ' liquidar até .".
                If X1.TipoDeEmissao = "FT" Then
                    Dim TBX1 As String = "São " & tirR.GlobalPorExtensoTextoPADRAO.Replace(".", ";")
                    Dim TBX2 As String = " a liquidar até " & "."
                    NarrativaDaFactura01 = TBX1 & TBX2
                ElseIf X1.TipoDeEmissao = "FR" Then
                    '"Recebemos, referente ao pagamento da Factura/Recibo nº XXX XXXXX XXX, o valor de XXX XXXX."
                    Dim TBX1 As String = "Recebemos, referente ao pagamento da Factura/Recibo nº " & tirR.NumeroDaFacturaAGT
                    Dim TBX2 As String = ", o valor de " & tirR.GlobalPorExtensoTextoPADRAO & ""

                    NarrativaDaFactura01 = TBX1 & TBX2

                ElseIf X1.TipoDeEmissao = "VD" Then
                    Dim TBX1 As String = "Recebemos, referente ao pagamento do documento " & tirR.NumeroDaFacturaAGT
                    Dim TBX2 As String = ", o valor de " & tirR.GlobalPorExtensoTextoPADRAO & ". Através das seguintes formas de pagamento:"
                    NarrativaDaFactura01 = TBX1 & TBX2
                Else ' Outro caso diferente
                    Dim TBX1 As String = ""
                    Dim TBX2 As String = ""
                    NarrativaDaFactura01 = ""
                End If
                tirR.NarrativaDaFactura = NarrativaDaFactura01

                'REGRA DO USD & kwanza: valor por extenso & do(s) valor(es) unico(s)/total
                Dim ValorPorExtensoLegendaDolar As String = ""
                Dim ValorPorExtensoDolar As String = ""

                ' Same rule as for products: foreign-currency sales show both lines; otherwise one
                ' flag alone picks words or dollar amount, and any other combination shows
                ' nothing.
                If X1.VendaEmMoedaEstrangeira = True Then 'Bilingue
                    ValorPorExtensoLegendaDolar = "TOTAL POR EXTENSO:" & vbNewLine & "TOTAL EM DÓLAR:"
                    ValorPorExtensoDolar = tirR.GlobalPorExtensoTextoAOA & vbNewLine & tirR.GlobalTotalGeralEmDolarTexto
                Else
                    If Mostrar_Valor_por_Extenso50 = True And Mostrar_Valor_Em_Dolar50 = False Then
                        ValorPorExtensoLegendaDolar = ValorPorExtensoLegendaDolar & "TOTAL POR EXTENSO:"
                        ValorPorExtensoDolar = tirR.GlobalPorExtensoTextoAOA
                    ElseIf Mostrar_Valor_por_Extenso50 = False And Mostrar_Valor_Em_Dolar50 = True Then
                        ValorPorExtensoLegendaDolar = "TOTAL EM DÓLAR:"
                        ValorPorExtensoDolar = tirR.GlobalTotalGeralEmDolarTexto
                    Else
                        ValorPorExtensoLegendaDolar = "" 'Não quer nem um nem outro'
                        ValorPorExtensoDolar = ""
                    End If
                End If
                tirR.TextoLegendaPorExtensoComDolar = ValorPorExtensoLegendaDolar
                tirR.TextoValorPorExtensoComDolar = ValorPorExtensoDolar

                'OS DADOS DO CLIENTE'

                Dim TextoExmoSenhorO As String = "Exmo (s) Sr.(s) " & vbNewLine & UCase(X1.Nome_Cliente)

                Dim NIF_Enter As String = vbNewLine & "NIF: " & X1.NifDoCliente
                Dim NIF_Enter_B As String = vbNewLine & "NIF: " & X1.NifDoCliente

                Dim f1 As String = vbNewLine & "TEL: " & X1.TelefoneDoCliente
                If X1.TelefoneDoCliente.Length < 8 Then
                    f1 = ""
                End If

                Dim Consumidor_Final_NIF_Default As String = NAVEGANDO.Nós_gostamos.De_programador.NIF_ConsumidorFinalFacturas
                Dim UseNifObviusOrigin As Boolean = NAVEGANDO.Nós_gostamos.De_programador.NifDoCompradorEhoDoConsumidorFinal

                'Validando o nif para que não seja nem 0 nem vazio
                If UCase(X1.NifDoCliente) = "VAZIO" Or X1.NifDoCliente.Length < 4 Or X1.NifDoCliente = "999999999" Then
                    If UseNifObviusOrigin = True Then
                        NIF_Enter = vbNewLine & "NIF: " & Consumidor_Final_NIF_Default
                        NIF_Enter_B = "NIF: " & Consumidor_Final_NIF_Default
                    Else
                        NIF_Enter = vbNewLine & "NIF: "
                        NIF_Enter_B = "NIF: "
                    End If
                End If

                Dim EndCli1 As String = EnderecoAGT.CONVERTER_DE_XML_PARA_CABECALHO_DO_RELATORIO(X1.MoradaDoCLiente)
                Dim EndCli2 As String = vbNewLine & EndCli1
                ' For the final consumer, the configured default NIF always wins and the address
                ' line is dropped.
                If UseConsumidor = True Then
                    NIF_Enter = vbNewLine & "NIF: " & Consumidor_Final_NIF_Default
                    EndCli2 = ""
                    NIF_Enter_B = "NIF: " & Consumidor_Final_NIF_Default
                End If

                tirR.InfDoClienteM1 = TextoExmoSenhorO & NIF_Enter & f1 & EndCli2
                Dim NIF_Enter02 As String = "Cliente: " & X1.Nome_Cliente & vbNewLine & NIF_Enter_B

                tirR.InfDoClienteM2 = NIF_Enter02

                tirR.ObservacaoDoRegimeDoIva = NAVEGANDO.Nós_gostamos.De_empresa2.Regime_do_IVA

                '*****' ENDEREÇO'

                tirR.NomeCliente = X1.Nome_Cliente
                ' "SN" as the customer name, compared case-insensitively, becomes "Consumidor
                ' Final" in the printed name.
                If UCase(tirR.NomeCliente) = "SN" Then
                    tirR.NomeCliente = "Consumidor Final"
                End If
                Dim TextoDoEndereco_Cliente As String = "" & X1.EnderecoDeDescarga.EnderecoCompleto & ""
                If UCase(TextoDoEndereco_Cliente) <> "VAZIO" Then
                    tirR.InfEnderecoDetalhaCli = TextoDoEndereco_Cliente
                Else
                    tirR.InfEnderecoDetalhaCli = "----"
                End If

                ' Positive rates use FormatNumber with 2 decimals; zero or below is the fixed
                ' "0,00".
                If tirR.TaxaDoIVA > 0 Then
                    tirR.TaxaDoIVAString = FormatNumber(tirR.TaxaDoIVA, 2) & ""
                Else
                    tirR.TaxaDoIVAString = "0,00"
                End If

                Dim NomeDoProduto01 As String = tirR.NomeProduto & vbNewLine
                Dim NomeDoProduto02 As String = tirR.QtdProduto & "(Un) x " & tirR.PUintarioComDescontoComIcTexto
                Dim NomeDoProduto03 As String = "      " & tirR.PTotalComDescontoComIcTexto
                Dim Total02 As String = NomeDoProduto01 & NomeDoProduto02 & NomeDoProduto03

                tirR.AuxNomeProdutoDetalhadoFP = Total02
                tirR.CaminhoLogo1 = dalbenia.Caminho_completo_da_foto_do_Logotipo

                tirR.RodapePublicidadeJALNEVAN = Nós_gostamos.De_programador.SIGE_InfoRodapeSIGE 'JALNEVAN''
                tirR.InfoCertificadoAGT = X1.QuatroDigitosDoHash & "-" & Nós_gostamos.De_programador.SIGE_InfoRodapeAGT

                ' The printed user comes from the session values NOME_COMPLETO and USER_NAME, not
                ' from the user stored on the sale.
                tirR.NomeCompletoDoUsuario = NOME_COMPLETO
                tirR.NomeDeUsuario = USER_NAME

                'INICIO DO CABEÇALHO
                Dim NifDaEmpresa01 As String = ""
                Dim EnderecoDaEmpresa01 As String = ""
                Dim CidadeDaEmpresa01 As String = ""
                Dim NomeDaEmpresa01 As String = ""
                Dim FotoDoLogo01 As String = ""
                Dim FotoDoFundo01 As String = ""
                Dim DadoTelefonico01 As String = ""
                Dim EmailDaEmpresa01 As String = ""
                Dim ModoDeUso01 As String = ""
                Dim InformacaoBancariaEstatica01 As String = ""


                ' Same header source choice as for products: fixed data in "FORMAÇÃO" mode, the
                ' registered company otherwise.
                If UCase(Nós_gostamos.De_exposicao.ModoDeUsoDoJALNEVAN) = "FORMAÇÃO" Then
                    ModoDeUso01 = moduloparanada2020.Mensagem_de_Modo_de_uso

                    NifDaEmpresa01 = Nós_gostamos.De_programador.SIGE_NIF_da_empresa
                    EmailDaEmpresa01 = Nós_gostamos.De_programador.SIGE_EmailDaEmpresa
                    DadoTelefonico01 = Nós_gostamos.De_programador.SIGE_TelefoneDaEmpresa
                    EnderecoDaEmpresa01 = Nós_gostamos.De_programador.SIGE_EnderecoDaEmpresa
                    CidadeDaEmpresa01 = "Uíge" & " - " & "Angola"

                    NomeDaEmpresa01 = UCase(Nós_gostamos.De_programador.SIGE_NomeDaEmpresa)
                    FotoDoLogo01 = Application.StartupPath & "/Logonata.png"
                    FotoDoFundo01 = Application.StartupPath & "/Logonata.png"

                    InformacaoBancariaEstatica01 = Nós_gostamos.De_programador.SIGE_InformacaoBancaria
                Else
                    ModoDeUso01 = ""
                    NifDaEmpresa01 = Nós_somos.Contribuinte
                    EmailDaEmpresa01 = Nós_somos.Email
                    DadoTelefonico01 = Nós_somos.Telefones

                    EnderecoDaEmpresa01 = EnderecoAGT.CRIAR_ENDERECO_DETALHADO(Nós_somos.NumeroDaPorta, Nós_somos.NomeDaRua, Nós_somos.City, "")
                    CidadeDaEmpresa01 = Nós_somos.Provincia & " - " & Nós_somos.Country_Name

                    NomeDaEmpresa01 = UCase(Nós_somos.Designacao)
                    FotoDoLogo01 = dalbenia.Pasta_de_Fotos_da_Empresa & "/Logo.png"
                    FotoDoFundo01 = dalbenia.Pasta_de_Fotos_da_Empresa & "/Fundo.png"
                End If
                'FIM DO CABEÇALHO

                '***********' NARRATIVA DA DATA DE ENTREGA
                Dim EnderecoDetalhadoCli01 As String = EnderecoAGT.CONVERTER_DE_XML_PARA_ENDERECO_DETALHADO(X1.MoradaDoCLiente)
                ' Delivery narrative for the service sale, with the detailed address converted
                ' from the stored XML address.
                tirR.NarrativaDataEntrega = ModuloRelatorio.CRIAR_NARRACAO_DA_FACTURA(X1.DataVenda, X1.DataEntregaProduto, EnderecoDetalhadoCli01, X1.FizemosEntregaAoDomicilio, UseConsumidor)

                '############################################DADOS BANCÁRIOS ##########################################################'
                Dim ContaBancariaINF01 As New ContaBancariaINF(String_de_Conexao)
                ContaBancariaINF01 = Nós_gostamos.De_bancos
                InformacaoBancariaEstatica01 = ContaBancariaINF01.DadosDasContas

                Dim textoFprEach01 As String = ""
                Dim ContasnumerodeByte01 As String = ""
                Dim ibon01 As String = ""
                Dim ont01 As Integer = 0
                ' Builds the same three line-broken bank lists as the product loader, with no
                ' break before the first entry.
                For Each ObjStudent In Nós_gostamos.Lista_de_Bancos

                    ont01 = ont01 + 1
                    Dim ReEscreveQuebraDeLinhaFechadoParaAbertoComPartilhadoAozero As String = vbNewLine
                    If ont01 = 1 Then
                        'Para evitar a quebra de linha no primeiro.
                        ReEscreveQuebraDeLinhaFechadoParaAbertoComPartilhadoAozero = ""
                    End If
                    textoFprEach01 = textoFprEach01 & ReEscreveQuebraDeLinhaFechadoParaAbertoComPartilhadoAozero & ObjStudent.Apelido_do_Banco01
                    ContasnumerodeByte01 = ContasnumerodeByte01 & ReEscreveQuebraDeLinhaFechadoParaAbertoComPartilhadoAozero & ObjStudent.Numero_de_Conta01
                    ibon01 = ibon01 & ReEscreveQuebraDeLinhaFechadoParaAbertoComPartilhadoAozero & ObjStudent.IBAN01
                Next

                tirR.LegendaModoDeUso = ModoDeUso01
                tirR.NifDaEmpresa = NifDaEmpresa01
                tirR.EmailDaEmpresa = EmailDaEmpresa01
                tirR.DadoTelefonico = DadoTelefonico01
                tirR.EnderecoDaEmpresa = EnderecoDaEmpresa01

                tirR.NomeDaEmpresa = NomeDaEmpresa01

                tirR.LogoDaEmpresa = FotoDoLogo01
                tirR.FotoDoFundo = FotoDoFundo01

                Dim CabeN1 As String = "NIF: " & tirR.NifDaEmpresa & vbNewLine
                Dim CabeN2 As String = tirR.EnderecoDaEmpresa & vbNewLine
                Dim CabeN3 As String = CidadeDaEmpresa01 & vbNewLine
                Dim Cabeno4 As String = "Email: " & tirR.EmailDaEmpresa & vbNewLine
                Dim CabeN5 As String = "Tel: " & tirR.DadoTelefonico

                ' Header text in the same five-line order as the product loader.
                tirR.CabecalhoDoRelatorio = CabeN1 & CabeN2 & CabeN3 & Cabeno4 & CabeN5
                tirR.DataDeAgora = Left(Now.Date, 10)
                tirR.MostrarLogo = Nós_gostamos.De_exposicao.MostrarLogo_nafactura_pequena

                tirR.RodapeDespedida1 = NAVEGANDO.Nós_gostamos.De_exposicao.ComentarioRodapeFactura

                ' Test mode marks the service document as pro forma and shows the model name
                ' passed by the caller.
                If Nós_gostamos.De_programador.SIGE_Estamos_em_teste Then
                    tirR.TextoDeProformidade = "FACTURA PRÓ-FORMA"
                    'Modelo de factura'
                    tirR.TextoModeloFactura = Modelo_da_factura50
                Else
                    tirR.TextoDeProformidade = ""
                    'Modelo de factura'
                    tirR.TextoModeloFactura = ""
                End If

                XOpening.Add(tirR)

            End While

            ' The list is returned from inside Try; Finally then closes the connection.
            Return XOpening
            Finally
                connection.Close()
            End Try

        Else
            'Sem código de venda: fornece a factura de TESTE
            Dim GestaoDeTeste As New List(Of FacturinhasRELATORIO)
            ' An unusable sale code gives the product test rows, even though this is the service
            ' loader.
            GestaoDeTeste = LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA_TESTE(Via50, Numero_da_via50, Mostrar_Valor_por_Extenso50, Mostrar_Valor_Em_Dolar50, Motrar_Expressao_de_segunda_via50, Modelo_da_factura50, CodigoDaMoedaPadrao50, Mostrar_texto_de_garantia50)
            Return GestaoDeTeste
        End If


    End Function

    ''' <summary>
    ''' Public entry point. It matches the activity code case-insensitively to pick the product or
    ''' service loader and returns its rows. An unknown activity shows a message box and returns an
    ''' empty list.
    ''' </summary>
    Shared Function LISTAR_TODOS_SERVICOS_DE_UMA_VENDA(Actividade50 As String, Codigo_da_Venda50 As String, Via50 As String, Numero_da_via50 As Integer, Mostrar_Valor_por_Extenso50 As Boolean, Mostrar_Valor_Em_Dolar50 As Boolean, Motrar_Expressao_de_segunda_via50 As Boolean, Modelo_da_factura50 As String, CodigoDaMoedaPadrao50 As String, Optional Mostrar_texto_de_garantia50 As Boolean = False) As List(Of FacturinhasRELATORIO)

        Dim AAA01 As New List(Of FacturinhasRELATORIO)
        ' "VD", "VENDA" and "VENDAS" select products; "PS", "SERVICO" and "SERVICOS" select
        ' services.
        Dim ITS_GOOD_ON_VENDAS As Boolean = UCase(Actividade50) = "VD" Or UCase(Actividade50) = "VENDA" Or UCase(Actividade50) = "VENDAS"

        If ITS_GOOD_ON_VENDAS Then
            AAA01 = LISTAR_PRODUTOS_DE_UMA_VENDA(Codigo_da_Venda50, Via50, Numero_da_via50, Mostrar_Valor_por_Extenso50, Mostrar_Valor_Em_Dolar50, Motrar_Expressao_de_segunda_via50, Modelo_da_factura50, CodigoDaMoedaPadrao50, Mostrar_texto_de_garantia50)
        Else
            Dim ITS_GOOD_ON_SERVICOS As Boolean = UCase(Actividade50) = "PS" Or UCase(Actividade50) = "SERVICO" Or UCase(Actividade50) = "SERVICOS"
            If ITS_GOOD_ON_SERVICOS Then
                'Serviço, serviços'
                AAA01 = LISTAR_SERVICOS_DE_UMA_VENDA(Codigo_da_Venda50, Via50, Numero_da_via50, Mostrar_Valor_por_Extenso50, Mostrar_Valor_Em_Dolar50, Motrar_Expressao_de_segunda_via50, Modelo_da_factura50, CodigoDaMoedaPadrao50, Mostrar_texto_de_garantia50)

            Else
                ' For an unknown activity the message is shown on screen, and the list created
                ' above is returned empty rather than Nothing.
                MessageBox.Show("A actividade informada não é válida!")
            End If
        End If

        Return AAA01
    End Function


    ''' <summary>
    ''' Builds exactly two sample rows from fixed values, without a detail query. The header comes
    ''' from the sale lookup with code "0", so it fills the same fields the real loaders use.
    ''' </summary>
    Private Shared Function LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA_TESTE(Via50 As String, Numero_da_via50 As Integer, Mostrar_Valor_por_Extenso50 As Boolean, Mostrar_Valor_Em_Dolar50 As Boolean, Motrar_Expressao_de_segunda_via50 As Boolean, Modelo_da_factura50 As String, CodigoDaMoedaPadrao50 As String, Optional Mostrar_texto_de_garantia50 As Boolean = False) As List(Of FacturinhasRELATORIO)

        Dim X1 As New VendaParaRelatorio
        X1 = VendaParaRelatorio.BUSCAR_UMA_VENDA("0")

        ' Fixed to False, so the sample rows keep the sample NIF and address instead of the
        ' final-consumer defaults.
        Dim UseConsumidor As Boolean = False
        Dim ApelidoDaMoedaPadrao As String = Nós_gostamos.De_Estado.ApelidoDaMoeda

        Dim MostrarCodigoMotivoIsencao As Boolean = NAVEGANDO.Nós_gostamos.De_programador.MostrarCodigoMotivoIsencao

        Dim XOpening As List(Of FacturinhasRELATORIO) = New List(Of FacturinhasRELATORIO)
        Dim IndexOFproduto As Integer = 0
        Dim TotalDescontoFinanceiro As Double = 0
        Dim NumeroInteiroAuxi As Integer = 0

        Dim PTotalTributavelAteFinal As Double = 0
        Dim PTotalNaoTributavelAte As Double = 0
        Dim PTUnitarioComDescontoSemIc As Double = 0

        Dim NomeProduotComIsencao As String = ""

        Dim PTotalTributavelAte01 As Double = 0
        Dim PTotalTributavelAte02 As Double = 0
        Dim PTotalTributavelAte03 As Double = 0

        Dim GlobalTotalSemDesconto As Double = 0
        Dim GlobalTotalComDescontoSemIc As Double = 0
        Dim GlobalDescontoComercialTotal As Double = 0
        Dim GlobalDescontoFinanceiro As Double = 0
        Dim GlobalDescontoTodos As Double = 0
        Dim GlobalImpostoConsumoTotal As Double = 0
        Dim GlobalTotalComDescontoComIC As Double = 0
        Dim GlobalValorLiquidoSemaAdianta As Double = 0
        Dim GlobalValorLiquido As Double = 0


        ' Runs twice: the counter starts at 0 and is raised at the top of each pass, giving rows
        ' 001 and 002.
        While IndexOFproduto < 2

            'Mostramos um teste sem recorrer à base de dados
            IndexOFproduto = IndexOFproduto + 1
            Dim tirR As New FacturinhasRELATORIO

            tirR.Numeracao = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(IndexOFproduto, 3)

            Dim CodigoProdutoAUX As String = "0"

            ' Generic defaults that both branches below replace, since only indexes 1 and 2 occur.
            Dim TotalServico01 As Double = 2000
            Dim TotalQuantidadeOne As Integer = 3

            Dim ImpostoUnitarioTeste01 As Double = 100
            Dim TaxaDoIvaTeste01 As Double = 200

            Dim DesignacaoDoProdutoAUXI As String = "Nome do produto"
            Dim NomeUnidadeProdutoAUXI As String = "Un"

            Dim MotivoDaIsensaoAUXI As String = "Motivo de isenção"

            Dim CodigoDoMotivoAUXI As String = "M00"
            Dim DescontoComercialAUXI As Double = 0
            Dim TempoDeGarantiaAUXI As Integer = 7 ' NÚMEROS DE DIAS'

            ' Row 1: price 120000, quantity 1, unit tax 6000, so 126000 with tax. Row 2: price
            ' 5000, quantity 4, unit tax 250, so 20000 before tax and 21000 with tax. The running
            ' total with tax reaches 147000.
            If IndexOFproduto = 1 Then
                DesignacaoDoProdutoAUXI = "Computador Portáctil Desktop HP (Teste)"
                TotalServico01 = 120000
                TotalQuantidadeOne = 1
                ImpostoUnitarioTeste01 = 6000
                TaxaDoIvaTeste01 = 5
            ElseIf IndexOFproduto = 2 Then
                DesignacaoDoProdutoAUXI = "Impressora HP Deskjet 1510 (este)"
                TotalServico01 = 5000
                TotalQuantidadeOne = 4
                ImpostoUnitarioTeste01 = 250
                TaxaDoIvaTeste01 = 5
            End If

            '   *****************  CALCULO      ****** '

            tirR.CambioDoDolarTexto = CodigoDoMotivoAUXI
            tirR.InfoAnulamento = tirR.InfoAnulamento
            tirR.NomeProduto = DesignacaoDoProdutoAUXI
            tirR.NomeUnidade = NomeUnidadeProdutoAUXI


            tirR.MotivoIsencao = MotivoDaIsensaoAUXI
            tirR.CodigoDoMotIsencao = CodigoDoMotivoAUXI

            Dim NumeroCmotivoIsencaoComposto As String = ""

            If MostrarCodigoMotivoIsencao = True Then
                ' Unlike the database loaders, the prefix starts with a space, e.g. " [M00]-Motivo
                ' de isenção".
                NumeroCmotivoIsencaoComposto = " [" & tirR.CodigoDoMotIsencao & "]-"
            End If

            tirR.MotivoIsencaoComposto = NumeroCmotivoIsencaoComposto & tirR.MotivoIsencao

            tirR.CodigoProduto = CodigoProdutoAUX

            ' The code is always appended, with no space before it, e.g. "Nome do produto[M00]".
            ' The rate-5 rows later lose their exemption texts but keep this name.
            tirR.NomeProdutoComIsencao = tirR.NomeProduto & "[" & tirR.CodigoDoMotIsencao & "]"

            tirR.PUnitarioSemDescontado = TotalServico01
            ' The quantity is copied without DEFINIR_PRECISAO_DECIMAL; the sample values are whole
            ' numbers.
            tirR.QtdProduto = TotalQuantidadeOne
            tirR.TaxaDoIVA = TaxaDoIvaTeste01
            tirR.ImpostoConsumoUnitario = ImpostoUnitarioTeste01

            tirR.DescontoComercialUnitario = DescontoComercialAUXI

            Dim TaxaDescontoAUXI As Double = 0
            tirR.DescontoComercialUnitarioPercentual = DEFINIR_PRECISAO_DECIMAL(TaxaDescontoAUXI, 3)

            tirR.PUnitarioComDescontoSemIc = tirR.PUnitarioSemDescontado - tirR.DescontoComercialUnitario
            tirR.PUnitarioComDescontoComIC = tirR.PUnitarioComDescontoSemIc + tirR.ImpostoConsumoUnitario

            tirR.PTotalSemDesconto = tirR.PUnitarioSemDescontado * tirR.QtdProduto
            tirR.DescontoComercialTotal = tirR.DescontoComercialUnitario * tirR.QtdProduto
            tirR.PTotalComDescontoSemIC = tirR.PUnitarioComDescontoSemIc * tirR.QtdProduto
            tirR.ImpostoConsumoTotal = tirR.ImpostoConsumoUnitario * tirR.QtdProduto
            tirR.PTotalComDescontoComIC = tirR.PUnitarioComDescontoComIC * tirR.QtdProduto


            tirR.PUintarioSemDescontoSemIcTexto = COLOCAR_NO_FORMATO_CLIENTE(tirR.PUnitarioSemDescontado, False, CodigoDaMoedaPadrao50, 4)
            tirR.DescontoComercialUnitarioTexto = COLOCAR_NO_FORMATO_CLIENTE(tirR.DescontoComercialUnitario, False, CodigoDaMoedaPadrao50, 4)
            tirR.DescontoComercialUnitarioPercentualTexto = COLOCAR_NO_FORMATO_CLIENTE(tirR.DescontoComercialUnitarioPercentual, False, CodigoDaMoedaPadrao50, 4)
            tirR.PUintarioComDescontoSemIcTexto = COLOCAR_NO_FORMATO_CLIENTE(tirR.PUnitarioComDescontoSemIc, False, CodigoDaMoedaPadrao50, 4)
            tirR.PUintarioComDescontoComIcTexto = COLOCAR_NO_FORMATO_CLIENTE(tirR.PUnitarioComDescontoComIC, False, CodigoDaMoedaPadrao50, 4)

            tirR.QtdProdutoTexto = COLOCAR_NO_FORMATO_CLIENTE(tirR.QtdProduto, True, "", 4)

            tirR.PTotalSemDescontoTexto = COLOCAR_NO_FORMATO_CLIENTE(tirR.PTotalSemDesconto, False, CodigoDaMoedaPadrao50, 4)

            tirR.DescontoComercialTotalTexto = COLOCAR_NO_FORMATO_CLIENTE(tirR.DescontoComercialTotal, False, CodigoDaMoedaPadrao50, 4)
            tirR.PTotalComDescontoSemIcTexto = COLOCAR_NO_FORMATO_CLIENTE(tirR.PTotalComDescontoSemIC, False, CodigoDaMoedaPadrao50, 4)
            tirR.PTotalComDescontoComIcTexto = COLOCAR_NO_FORMATO_CLIENTE(tirR.PTotalComDescontoComIC, False, CodigoDaMoedaPadrao50, 4)

            'GLOBAIS'
            GlobalTotalSemDesconto += DEFINIR_PRECISAO_DECIMAL(tirR.PTotalSemDesconto, 2)
            GlobalTotalComDescontoSemIc += DEFINIR_PRECISAO_DECIMAL(tirR.PTotalComDescontoSemIC, 2)
            GlobalDescontoComercialTotal += DEFINIR_PRECISAO_DECIMAL(tirR.DescontoComercialTotal, 2)
            ' The financial discount and advance still come from the header fetched for code "0",
            ' so the sample net value depends on that record.
            GlobalDescontoFinanceiro = DEFINIR_PRECISAO_DECIMAL(X1.Valor_Desconto_Financeiro, 2)
            GlobalDescontoTodos = GlobalDescontoComercialTotal + GlobalDescontoFinanceiro
            GlobalTotalComDescontoComIC += DEFINIR_PRECISAO_DECIMAL(tirR.PTotalComDescontoComIC, 2)
            GlobalImpostoConsumoTotal += DEFINIR_PRECISAO_DECIMAL(tirR.ImpostoConsumoTotal, 2)

            GlobalValorLiquidoSemaAdianta = DEFINIR_PRECISAO_DECIMAL(GlobalTotalComDescontoComIC - GlobalDescontoFinanceiro, 2)
            GlobalValorLiquido = DEFINIR_PRECISAO_DECIMAL(GlobalValorLiquidoSemaAdianta - X1.Valor_Adiantado, 2)

            tirR.GlobalTotalSemDescontoTexto = COLOCAR_NO_FORMATO_CLIENTE(GlobalTotalSemDesconto, False, CodigoDaMoedaPadrao50, 4)
            tirR.GlobalDescontoComercialTexto = COLOCAR_NO_FORMATO_CLIENTE(GlobalDescontoComercialTotal, False, CodigoDaMoedaPadrao50, 4)

            tirR.GlobalTotalComDescontoSemIcTexto = COLOCAR_NO_FORMATO_CLIENTE(GlobalTotalComDescontoSemIc, False, CodigoDaMoedaPadrao50, 4)
            tirR.GlobalImpostoConsumoTexto = COLOCAR_NO_FORMATO_CLIENTE(GlobalImpostoConsumoTotal, False, CodigoDaMoedaPadrao50, 4)
            tirR.GlobalTotalComDescontoComIcTexto = COLOCAR_NO_FORMATO_CLIENTE(GlobalTotalComDescontoComIC, False, CodigoDaMoedaPadrao50, 4)
            tirR.GlobalDescontoFinanceiroTexto = COLOCAR_NO_FORMATO_CLIENTE(GlobalDescontoFinanceiro, False, CodigoDaMoedaPadrao50, 4)
            tirR.GlobalValorAdiantadoTexto = COLOCAR_NO_FORMATO_CLIENTE(X1.Valor_Adiantado, False, CodigoDaMoedaPadrao50, 4)
            tirR.GlobalValorLiquidoSemAdiantaTexto = COLOCAR_NO_FORMATO_CLIENTE(GlobalValorLiquidoSemaAdianta, False, CodigoDaMoedaPadrao50, 4)
            tirR.GlobalValorLiquidoTexto = COLOCAR_NO_FORMATO_CLIENTE(GlobalValorLiquido, False, CodigoDaMoedaPadrao50, 4)
            tirR.GlobalDescontoTodosTexto = COLOCAR_NO_FORMATO_CLIENTE(GlobalDescontoTodos, False, CodigoDaMoedaPadrao50, 4)
            tirR.GlobalValorPagoTexto = COLOCAR_NO_FORMATO_CLIENTE(X1.Valor_JaLiquidado, False, CodigoDaMoedaPadrao50, 4)
            tirR.GlobalValorApagarAprazoTexto = COLOCAR_NO_FORMATO_CLIENTE(X1.Valor_a_prazo, False, CodigoDaMoedaPadrao50, 4)

            tirR.CodigoDaMoedaDoDocumento = X1.CodigoDaMoedaDoDocumento

            'Pt com tributável
            Dim Pr01 As Integer = ModuloRelatorio.Numero_de_Produtos_por_pagina_01_Geral
            Dim Pr02 As Integer = ModuloRelatorio.Numero_de_Produtos_por_pagina_02_Geral
            Dim Pr03 As Integer = ModuloRelatorio.Numero_de_Produtos_por_pagina_03_Geral

            ' With two rows, both fall into the first page sum whenever Pr01 is at least 2.
            If IndexOFproduto <= Pr01 Then
                PTotalTributavelAte01 += tirR.PTotalComDescontoComIC
            ElseIf IndexOFproduto > Pr01 And IndexOFproduto <= Pr02 Then
                PTotalTributavelAte02 += tirR.PTotalComDescontoComIC
            ElseIf IndexOFproduto > Pr02 And IndexOFproduto <= Pr03 Then
                PTotalTributavelAte03 += tirR.PTotalComDescontoComIC
            Else

            End If

            '******** CAMBIO E MOEDA' '
            Dim Mg As New Moeda(String_de_Conexao)
            tirR.CambioDoDolar = X1.TaxaDeCambio ' Câmbio correspondente à moeda do documento
            If X1.VendaEmMoedaEstrangeira = False Then
                tirR.CambioDoDolar = Mg.BUSCAR_TAXA_POR_CODIGO("USD") ' Vai buscar o câmbio dollar se não foi vendida em moeda estrangeira
            End If
            tirR.CambioDoDolarTexto = COLOCAR_NO_FORMATO_CLIENTE(tirR.CambioDoDolar, False, "", 4)
            ' With no financial discount or advance, the second row's counter-value is 147000
            ' divided by the rate, e.g. about 172.94 at 850.
            tirR.GlobalTotalGeralEmDolar = DEFINIR_PRECISAO_DECIMAL(GlobalValorLiquido / tirR.CambioDoDolar, 2)
            tirR.GlobalTotalGeralEmDolarTexto = COLOCAR_NO_FORMATO_CLIENTE(tirR.GlobalTotalGeralEmDolar, False, X1.CodigoDaMoedaEstrangeira, 4)

            tirR.GlobalTotalGeralEmDolarTextoLegenda = "Contra valor (" & X1.CodigoDaMoedaEstrangeira & "):"

            tirR.GlobalValorEntregueAOA = X1.ValorEntregueAOA
            tirR.GlobalValorEntregueAOATexto = COLOCAR_NO_FORMATO_CLIENTE(tirR.GlobalValorEntregueAOA, False, CodigoDaMoedaPadrao50, 4)

            tirR.GlobalValorEntregueUSD = X1.ValorEntregueUSD
            tirR.GlobalValorEntregueUSDTexto = COLOCAR_NO_FORMATO_CLIENTE(tirR.GlobalValorEntregueUSD, False, CodigoDaMoedaPadrao50, 4)

            tirR.GlobalTrocoAOA = tirR.GlobalValorEntregueAOA - GlobalValorLiquido
            If tirR.GlobalTrocoAOA < 0 Then
                tirR.GlobalTrocoAOA = 0
            End If
            tirR.GlobalTrocoAOATexto = COLOCAR_NO_FORMATO_CLIENTE(tirR.GlobalTrocoAOA, False, X1.CodigoDaMoedaPadrao, 4)

            tirR.GlobalTrocoUSD = tirR.GlobalValorEntregueUSD - tirR.GlobalTotalGeralEmDolar
            tirR.GlobalTrocoUSDTexto = COLOCAR_NO_FORMATO_CLIENTE(tirR.GlobalTrocoUSD, False, X1.CodigoDaMoedaPadrao, 4)

            'RETENCAO NA FONTE''
            tirR.GlobalRetencaoNaFonte = X1.RetencaoNaFonte
            tirR.GlobalRetencaoNaFonteTexto = COLOCAR_NO_FORMATO_CLIENTE(tirR.GlobalRetencaoNaFonte, False, X1.CodigoDaMoedaPadrao, 4)

            'ADIANTAMENTO'
            tirR.GlobalAdiantadoAdiantado = X1.Valor_Adiantado
            tirR.GlobalAdiantadoAdiantadoTexto = COLOCAR_NO_FORMATO_CLIENTE(tirR.GlobalAdiantadoAdiantado, False, X1.CodigoDaMoedaPadrao, 4)

            tirR.GlobalPagoAgora = X1.Valor_JaLiquidado ''PAGO AGORA''
            tirR.GlobalPagoAgoraTexto = tirR.GlobalPagoAgora

            tirR.GlobalAprazo = X1.Valor_a_prazo ''A PRAZO''
            tirR.GlobalAprazoTexto = tirR.GlobalAprazo

            '***********' CONVERTER PARA EXTENSO - MOEDA ANGOLANA (AOA - KWANZA) '
            Dim XP1 As New NumeroPorExtenso()
            tirR.GlobalPorExtensoTextoAOA = XP1.CONVERTER_PARA_EXTENSO_AOA(CDec(GlobalValorLiquido)) ' O "globalvalor liquido" representa sempre o valor líquido do documento

            tirR.GlobalPorExtensoTextoUSD = XP1.CONVERTER_PARA_EXTENSO_AOA_USD_EUR(CDec(tirR.GlobalTotalGeralEmDolar), X1.CodigoDaMoedaDoDocumento)

            tirR.InfoDolarLegenda = "Moeda do documento: " & "AOA"

            If UCase(X1.CodigoDaMoedaDoDocumento) = "AOA" Then
                tirR.InfoDolarLegenda = "Moeda padrão:" & vbNewLine & "Moeda do documento:"
                tirR.InfoDolarValor = "AOA" & vbNewLine & "AOA"
            Else
                Dim cambioAUXI As String = COLOCAR_NO_FORMATO_CLIENTE(tirR.CambioDoDolar, False, "", 4)
                Dim textoBase As String = "1,00 " & X1.CodigoDaMoedaPadrao & " = " & cambioAUXI & X1.CodigoDaMoedaDoDocumento

                Dim TextoDoCambio As String = textoBase & vbNewLine

                tirR.InfoDolarLegenda = "Moeda padrão:" & vbNewLine & "Moeda do documento:" & vbNewLine & "Câmbio da moeda:"

                tirR.InfoDolarValor = "AOA" & vbNewLine & X1.CodigoDaMoedaDoDocumento & vbNewLine & textoBase
            End If

            tirR.ApelidoDaMoedaPadrao = ApelidoDaMoedaPadrao

            tirR.InfoMoedaAndCambio = "Moeda: " & "AOA" & vbNewLine & "Câmbio: " & "10.000"

            tirR.GlobalPorExtensoTextoPADRAO = tirR.GlobalPorExtensoTextoUSD & "."
            tirR.GlobalTrocoPADRAOTexto = COLOCAR_NO_FORMATO_CLIENTE(tirR.GlobalTrocoUSD, False, X1.CodigoDaMoedaEstrangeira, 4)

            '*************************' MOEDA PADRÃO '

            If X1.VendaEmMoedaEstrangeira = False Then 'Não teve moeda estrangeira
                tirR.GlobalTotalGeralEmDolarTextoLegenda = "Contra valor (USD):"
                tirR.GlobalTotalGeralEmDolarTexto = COLOCAR_NO_FORMATO_CLIENTE(tirR.GlobalTotalGeralEmDolar, False, "USD", 4)

                tirR.GlobalPorExtensoTextoPADRAO = tirR.GlobalPorExtensoTextoAOA & "."
                tirR.GlobalTrocoPADRAOTexto = COLOCAR_NO_FORMATO_CLIENTE(tirR.GlobalTrocoAOA, False, X1.CodigoDaMoedaPadrao, 4)

                'Colocar informação da moeda . ex:= 1,00 USD = 9.100,00
                Dim PartOne As String = COLOCAR_NO_FORMATO_CLIENTE(tirR.CambioDoDolar, True, "AOA", 4)
                Dim CambioDoDollar As String = COLOCAR_NO_FORMATO_CLIENTE(tirR.CambioDoDolar, False, "", 4)
                Dim PartTeste As String = "1,00 USD" & " = " & PartOne

                tirR.InfoCambioDoDolarGeral = "Câmbio (USD):" & CambioDoDollar & ".        Isto é, " & PartTeste
                tirR.InfoMoedaAndCambio = "Moeda: " & "AOA"

                tirR.GlobalValorLiquidoDuploTexto = "" & tirR.GlobalValorLiquidoTexto & ""
                tirR.GlobalValorLiquidoDuploLegenda = "Total à pagar (" & tirR.ApelidoDaMoedaPadrao & "):"

            Else ' Teve moeda estrangeira

                'Colocar informação da moeda . ex:= 1,00 USD = 9.100,00
                Dim PartOne As String = COLOCAR_NO_FORMATO_CLIENTE(tirR.CambioDoDolar, True, "AOA", 4)
                Dim CambioDoDollar As String = COLOCAR_NO_FORMATO_CLIENTE(tirR.CambioDoDolar, False, "", 4)
                Dim PartTeste As String = "1,00 USD" & " = " & PartOne

                tirR.InfoCambioDoDolarGeral = "Câmbio (USD):" & CambioDoDollar & ".        Isto é, " & PartTeste
                tirR.InfoMoedaAndCambio = "Moeda: " & X1.CodigoDaMoedaEstrangeira & vbNewLine & "Câmbio: " & CambioDoDollar

                tirR.GlobalValorLiquidoDuploTexto = tirR.GlobalValorLiquidoTexto & vbNewLine & tirR.GlobalTotalGeralEmDolarTexto
                tirR.GlobalValorLiquidoDuploLegenda = "Total à pagar (" & tirR.ApelidoDaMoedaPadrao & "):" & vbNewLine & "Total à pagar (" & X1.CodigoDaMoedaEstrangeira & "):"

            End If

            If X1.VendaEmMoedaEstrangeira = False Then
                tirR.InfoCambioDoDolarGeral = ""
            End If

            Dim MinutoVendaTexto As String = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(X1.Hora_Venda, 2)

            Dim SaoVendasTexto As String = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(X1.Minuto_Venda, 2)
            Dim SegundoVendaTexto As String = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(X1.Segundo, 2)
            tirR.HoraVenda = MinutoVendaTexto & ":" & SaoVendasTexto & ":" & SegundoVendaTexto

            tirR.DataVenda = FORMATAR_DATA_DD_MM_AAAA_SEPARADOR_TRACO(X1.DataVenda)

            tirR.DataHoraVenda = tirR.DataVenda & " " & tirR.HoraVenda
            tirR.DataHoraDuasLinhas = "Data:" & tirR.DataVenda & vbNewLine & "Hora:" & tirR.HoraVenda

            ' The sample rows carry the sale code "0" rather than the header's value.
            tirR.CodigoDaVenda = "0"

            tirR.NumeroDaFacturaAGT = X1.NumeroDaFacturaAGT

            tirR.OrigemDoDocumento = X1.OrigemDoDocumento

            ' Both sample rows have rate 5, so their exemption reason and code are cleared here.
            If tirR.TaxaDoIVA > 0 Or UCase(tirR.CodigoDoMotIsencao) = "IVA" Or UCase(tirR.CodigoDoMotIsencao) = "NENHUM" Then
                tirR.CodigoDoMotIsencao = ""
                tirR.CodigoDoMotIsencaoSufixado = ""
                tirR.MotivoIsencaoComposto = ""
                tirR.MotivoIsencao = ""
            Else

            End If

            'Geral'
            Dim DataEntregaAUXI As Date = X1.DataVenda
            Dim DataDeEntregaDoProduto As Date
            ' The sample guarantee is 7 days, so the end date is the header's sale date plus seven
            ' days.
            DataDeEntregaDoProduto = DataEntregaAUXI.AddDays(TempoDeGarantiaAUXI)
            tirR.DataFimGarantia = DataDeEntregaDoProduto
            tirR.TempoDeGarantiaEmMeses = TempoDeGarantiaAUXI & " dias" ' dias'

            Dim produtoNumDesignCusto2X1 As String
            Dim produtoNumDesignCusto2X2 As String
            Dim produtoNumDesignCusto2X3 As String
            Dim produtoNumDesignCusto2X4 As String

            ' Same layout as the product loader, e.g. "001  |  Computador Portáctil Desktop HP
            ' (Teste)[M00]" on the first line.
            produtoNumDesignCusto2X1 = tirR.Numeracao & "  |  " & tirR.NomeProdutoComIsencao & vbNewLine
            produtoNumDesignCusto2X2 = tirR.QtdProduto & "(" & tirR.NomeUnidade & ")" & " X " & tirR.PUintarioComDescontoComIcTexto
            produtoNumDesignCusto2X3 = "  |  " & tirR.TaxaDoIVA & "%" & "   |   "
            produtoNumDesignCusto2X4 = tirR.PTotalComDescontoComIcTexto

            Dim ViaQuebraDeLinha2 As String = ""
            tirR.FactPeqDescicao = produtoNumDesignCusto2X1 & produtoNumDesignCusto2X2 & produtoNumDesignCusto2X3 & produtoNumDesignCusto2X4 & tirR.CodigoDoMotIsencaoSufixado


            '***************************** Este valor serve para zerar o valor tributável'
            Dim Tributario As Double = 0
            Dim NaoTributaruduVal As Double = 0

            PTUnitarioComDescontoSemIc = tirR.PUnitarioComDescontoSemIc
            ' Both sample rows carry tax, so 120000 and then 20000 go to the taxable sum, reaching
            ' 140000 on row 2.
            If tirR.ImpostoConsumoUnitario > 0 Then
                'Tributável ' ' Tem imposto'
                Tributario = tirR.PTotalComDescontoSemIC
            Else
                NaoTributaruduVal = tirR.PTotalComDescontoSemIC
            End If
            tirR.ValorTributavel = Tributario
            tirR.ValorNaoTributavel = NaoTributaruduVal

            PTotalTributavelAteFinal += Tributario 'Tributario
            PTotalNaoTributavelAte = NaoTributaruduVal 'NaoTributario
            tirR.TotalTributavel = PTotalTributavelAteFinal
            tirR.TotalNaoTributavel = PTotalNaoTributavelAte

            tirR.GlobalTotalTributavelTexto = COLOCAR_NO_FORMATO_CLIENTE(PTotalTributavelAteFinal, True, CodigoDaMoedaPadrao50, 4)
            tirR.GlobalTotalNaoTributavelTexto = COLOCAR_NO_FORMATO_CLIENTE(PTotalNaoTributavelAte, True, CodigoDaMoedaPadrao50, 4)

            If X1.OrigemDoDocumento = "I" Then
                tirR.OrigemNarracao = "Documento integrado e produzido noutra aplicação."
            ElseIf X1.OrigemDoDocumento = "M" Then
                tirR.OrigemNarracao = "Documento proveniente de recuperação ou emissão manual"
            Else
                tirR.OrigemNarracao = ""
            End If

            tirR.InfoAnulamento = ""
            tirR.EstadoDeAnulado = "N"

            If X1.EstaAnulado = True Then
                tirR.EstadoDeAnulado = "A"
                Dim Quem01 As String
                Quem01 = X1.UsuarioUltimaModificacao
                If X1.UsuarioUltimaModificacao = "0" Then
                    Quem01 = "Administrador"
                End If
                Dim QuandoAnulado01 As String = DE_DATA_COMPLETA_SAFT_PARA_DATA_COMPLETA_CLIENTE_DD_MM_AAAA(X1.DataUltimaModificacao)
                Dim LinhaA As String = "DOCUMENTO ANULADO!" & vbNewLine & "Utilizador: " & Quem01
                Dim LinhaB As String = vbNewLine & "Data: " & QuandoAnulado01 & vbNewLine & "Motivo: " & X1.MotivoUltimaModificacao
                tirR.InfoAnulamento = LinhaA & LinhaB
            End If

            NumeroInteiroAuxi = NumeroInteiroAuxi + 1

            '============**************** O RODAPÉ 01 '

            Dim EstadoDeProd01 As String = ""
            If X1.ValorTributavel < X1.Valor_Total_Com_imposto Then
                EstadoDeProd01 = "Existem alguns produtos sujeitos ao imposto outros não."
            Else
                EstadoDeProd01 = "Todos produtos estão isentos ao imposto."
            End If
            tirR.ObservacaoDeImpostos01 = "OBS:" & EstadoDeProd01

            tirR.InfDe2Via = ""
            ' Copy wording follows the same rules as the real loaders, so the test output can
            ' preview each copy type.
            If Left$(Via50, 1) = "2" And Motrar_Expressao_de_segunda_via50 = True Then

                If Numero_da_via50 = 1 Then
                    tirR.InfDe2Via = "2ª Via (Em conformidade com o original)"
                Else
                    tirR.InfDe2Via = "2ª Via-Duplicado (Em conformidade com o Original)"
                End If
            Else
                If Numero_da_via50 = 1 Then
                    tirR.InfDe2Via = "ORIGINAL"
                Else
                    tirR.InfDe2Via = "DUPLICADO"
                End If
            End If

            Dim NarrativaDaFactura01 As String
            ' The narrative depends on the emission type of the header fetched with code "0".
            If X1.TipoDeEmissao = "FT" Then
                Dim TBX1 As String = "São " & tirR.GlobalPorExtensoTextoPADRAO.Replace(".", ";")
                Dim TBX2 As String = " a liquidar até " & "" & "."
                NarrativaDaFactura01 = TBX1 & TBX2
            ElseIf X1.TipoDeEmissao = "FR" Then
                '"Recebemos, referente ao pagamento da Factura/Recibo nº XXX XXXXX XXX, o valor de XXX XXXX."
                Dim TBX1 As String = "Recebemos, referente ao pagamento da Factura/Recibo nº " & tirR.NumeroDaFacturaAGT
                Dim TBX2 As String = ", o valor de " & tirR.GlobalPorExtensoTextoPADRAO & ""

                NarrativaDaFactura01 = TBX1 & TBX2

            ElseIf X1.TipoDeEmissao = "VD" Then
                Dim TBX1 As String = "Recebemos, referente ao pagamento do documento " & tirR.NumeroDaFacturaAGT
                Dim TBX2 As String = ", o valor de " & tirR.GlobalPorExtensoTextoPADRAO & ". Através das seguintes formas de pagamento:"
                NarrativaDaFactura01 = TBX1 & TBX2
            Else ' Outro caso diferente

                Dim TBX1 As String = ""
                Dim TBX2 As String = ""
                NarrativaDaFactura01 = ""
            End If
            tirR.NarrativaDaFactura = NarrativaDaFactura01

            'REGRA DO USD & kwanza: valor por extenso & do(s) valor(es) unico(s)/total
            Dim ValorPorExtensoLegendaDolar As String = ""
            Dim ValorPorExtensoDolar As String = ""

            ' Same words-and-dollar rule as the real loaders, driven by the header's
            ' foreign-currency flag and the two caller flags.
            If X1.VendaEmMoedaEstrangeira = True Then 'Bilingue
                ValorPorExtensoLegendaDolar = "TOTAL POR EXTENSO:" & vbNewLine & "TOTAL EM DÓLAR:"
                ValorPorExtensoDolar = tirR.GlobalPorExtensoTextoAOA & vbNewLine & tirR.GlobalTotalGeralEmDolarTexto
            Else
                If Mostrar_Valor_por_Extenso50 = True And Mostrar_Valor_Em_Dolar50 = False Then
                    ValorPorExtensoLegendaDolar = ValorPorExtensoLegendaDolar & "TOTAL POR EXTENSO:"
                    ValorPorExtensoDolar = tirR.GlobalPorExtensoTextoAOA
                ElseIf Mostrar_Valor_por_Extenso50 = False And Mostrar_Valor_Em_Dolar50 = True Then
                    ValorPorExtensoLegendaDolar = "TOTAL EM DÓLAR:"
                    ValorPorExtensoDolar = tirR.GlobalTotalGeralEmDolarTexto
                Else
                    ValorPorExtensoLegendaDolar = "" 'Não quer nem um nem outro'
                    ValorPorExtensoDolar = ""
                End If
            End If

            ' Sample phone and NIF are written into the header object before the customer block
            ' reads them. Both pass the length checks below, so they are shown.
            X1.TelefoneDoCliente = "923000000"
            X1.NifDoCliente = "000000000AA000"

            tirR.TextoLegendaPorExtensoComDolar = ValorPorExtensoLegendaDolar
            tirR.TextoValorPorExtensoComDolar = ValorPorExtensoDolar

            'OS DADOS DO CLIENTE'

            Dim TextoExmoSenhorO As String = "Exmo (s) Sr.(s) " & vbNewLine & UCase(X1.Nome_Cliente)

            Dim NIF_Enter As String = vbNewLine & "NIF: " & X1.NifDoCliente
            Dim NIF_Enter_B As String = vbNewLine & "NIF: " & X1.NifDoCliente

            Dim f1 As String = vbNewLine & "TEL: " & X1.TelefoneDoCliente
            If X1.TelefoneDoCliente.Length < 8 Then
                f1 = ""
            End If

            Dim Consumidor_Final_NIF_Default As String = NAVEGANDO.Nós_gostamos.De_programador.NIF_ConsumidorFinalFacturas
            Dim UseNifObviusOrigin As Boolean = NAVEGANDO.Nós_gostamos.De_programador.NifDoCompradorEhoDoConsumidorFinal

            'Validando o nif para que não seja nem 0 nem vazio
            If UCase(X1.NifDoCliente) = "VAZIO" Or X1.NifDoCliente.Length < 4 Or X1.NifDoCliente = "999999999" Then
                If UseNifObviusOrigin = True Then
                    NIF_Enter = vbNewLine & "NIF: " & Consumidor_Final_NIF_Default
                    NIF_Enter_B = "NIF: " & Consumidor_Final_NIF_Default
                Else
                    NIF_Enter = vbNewLine & "NIF: "
                    NIF_Enter_B = "NIF: "
                End If
            End If

            ' Fixed sample address. It is used both in the customer lines and in the delivery
            ' narrative.
            Dim EndCli1 As String = "Cidade Exemplo, Rua Exemplo, 01"
            Dim EndCli2 As String = vbNewLine & EndCli1

            If UseConsumidor = True Then
                NIF_Enter = vbNewLine & "NIF: " & Consumidor_Final_NIF_Default
                EndCli2 = ""
                NIF_Enter_B = "NIF: " & Consumidor_Final_NIF_Default

            End If

            ' This layout differs from the real loaders: salutation, name as stored (not
            ' upper-cased), then NIF_Enter_B, with no phone or address lines.
            tirR.InfDoClienteM1 = "Exmo(s) Senhor(s)" & vbNewLine & X1.Nome_Cliente & vbNewLine & NIF_Enter_B
            Dim NIF_Enter02 As String = "Cliente: " & X1.Nome_Cliente & vbNewLine & NIF_Enter_B
            tirR.InfDoClienteM2 = NIF_Enter02

            tirR.ObservacaoDoRegimeDoIva = NAVEGANDO.Nós_gostamos.De_empresa2.Regime_do_IVA

            '*****' ENDEREÇO'

            tirR.NomeCliente = X1.Nome_Cliente
            If UCase(tirR.NomeCliente) = "SN" Then
                tirR.NomeCliente = "Consumidor Final"
            End If
            ' Fixed sample text that never equals "VAZIO", so it is always shown as the delivery
            ' address.
            Dim TextoDoEndereco_Cliente As String = "FFFFFFFFFFFFFFFFFFF"
            If UCase(TextoDoEndereco_Cliente) <> "VAZIO" Then
                tirR.InfEnderecoDetalhaCli = TextoDoEndereco_Cliente
            Else
                tirR.InfEnderecoDetalhaCli = "----"
            End If

            If tirR.TaxaDoIVA > 0 Then
                tirR.TaxaDoIVAString = FormatNumber(tirR.TaxaDoIVA, 2) & ""
            Else
                tirR.TaxaDoIVAString = "0,00"
            End If

            Dim NomeDoProduto01 As String = tirR.NomeProduto & vbNewLine
            Dim NomeDoProduto02 As String = tirR.QtdProduto & "(Un) x " & tirR.PUintarioComDescontoComIcTexto
            ' This loader shows the total before tax after six spaces, where the real loaders show
            ' the total with tax.
            Dim NomeDoProduto03 As String = "      " & tirR.PTotalComDescontoSemIcTexto
            Dim Total02 As String = NomeDoProduto01 & NomeDoProduto02 & NomeDoProduto03

            tirR.AuxNomeProdutoDetalhadoFP = Total02
            tirR.CaminhoLogo1 = dalbenia.Caminho_completo_da_foto_do_Logotipo

            tirR.RodapePublicidadeJALNEVAN = Nós_gostamos.De_programador.SIGE_InfoRodapeSIGE 'JALNEVAN''
            tirR.InfoCertificadoAGT = X1.QuatroDigitosDoHash & "-" & Nós_gostamos.De_programador.SIGE_InfoRodapeAGT

            tirR.NomeCompletoDoUsuario = NOME_COMPLETO
            tirR.NomeDeUsuario = USER_NAME

            'INICIO DO CABEÇALHO
            Dim EnderecoDaEmpresa01 As String = ""
            Dim CidadeDaEmpresa01 As String = ""
            Dim NomeDaEmpresa01 As String = ""
            Dim FotoDoLogo01 As String = ""
            Dim FotoDoFundo01 As String = ""
            Dim DadoTelefonico01 As String = ""
            Dim EmailDaEmpresa01 As String = ""
            Dim ModoDeUso01 As String = ""
            Dim InformacaoBancariaEstatica01 As String = ""

            ' No "FORMAÇÃO" branch here: the header always comes from Nós_somos, with the address
            ' taken from its Endereco field as it stands.
            ModoDeUso01 = ""

            EmailDaEmpresa01 = Nós_somos.Email
            DadoTelefonico01 = Nós_somos.Telefones
            EnderecoDaEmpresa01 = Nós_somos.Endereco
            CidadeDaEmpresa01 = Nós_somos.Provincia & " - " & Nós_somos.Country_Name

            NomeDaEmpresa01 = UCase(Nós_somos.Designacao)
            FotoDoLogo01 = dalbenia.Pasta_de_Fotos_da_Empresa & "/Logo.png"
            FotoDoFundo01 = dalbenia.Pasta_de_Fotos_da_Empresa & "/Fundo.png"
            'FIM DO CABEÇALHO'

            '***********' NARRATIVA DA DATA DE ENTREGA DO PRODUTO
            tirR.NarrativaDataEntrega = ModuloRelatorio.CRIAR_NARRACAO_DA_FACTURA(X1.DataVenda, X1.DataEntregaProduto, EndCli1, X1.FizemosEntregaAoDomicilio, UseConsumidor)

            '############################################DADOS BANCÁRIOS ##########################################################'
            Dim ContaBancariaINF01 As New ContaBancariaINF(String_de_Conexao)
            ' Bank data is read the same way as in the real loaders.
            ContaBancariaINF01 = Nós_gostamos.De_bancos
            InformacaoBancariaEstatica01 = ContaBancariaINF01.DadosDasContas

            Dim textoFprEach01 As String = ""
            Dim ContasnumerodeByte01 As String = ""
            Dim ibon01 As String = ""
            Dim ont01 As Integer = 0
            For Each ObjStudent In Nós_gostamos.Lista_de_Bancos

                ont01 = ont01 + 1
                Dim ReEscreveQuebraDeLinhaFechadoParaAbertoComPartilhadoAozero As String = vbNewLine
                If ont01 = 1 Then
                    'Para evitar a quebra de linha no primeiro.
                    ReEscreveQuebraDeLinhaFechadoParaAbertoComPartilhadoAozero = ""
                End If
                textoFprEach01 = textoFprEach01 & ReEscreveQuebraDeLinhaFechadoParaAbertoComPartilhadoAozero & ObjStudent.Apelido_do_Banco01
                ContasnumerodeByte01 = ContasnumerodeByte01 & ReEscreveQuebraDeLinhaFechadoParaAbertoComPartilhadoAozero & ObjStudent.Numero_de_Conta01
                ibon01 = ibon01 & ReEscreveQuebraDeLinhaFechadoParaAbertoComPartilhadoAozero & ObjStudent.IBAN01
            Next

            tirR.LegendaModoDeUso = ModoDeUso01
            ' The company NIF is taken directly from Nós_somos.
            tirR.NifDaEmpresa = Nós_somos.Contribuinte
            tirR.EmailDaEmpresa = EmailDaEmpresa01
            tirR.DadoTelefonico = DadoTelefonico01
            tirR.EnderecoDaEmpresa = EnderecoDaEmpresa01
            tirR.NomeDaEmpresa = NomeDaEmpresa01
            tirR.LogoDaEmpresa = FotoDoLogo01
            tirR.FotoDoFundo = FotoDoFundo01

            Dim CabeN1 As String = "NIF: " & tirR.NifDaEmpresa & vbNewLine
            Dim CabeN2 As String = tirR.EnderecoDaEmpresa & vbNewLine
            Dim CabeN3 As String = CidadeDaEmpresa01 & vbNewLine
            Dim Cabeno4 As String = "Email: " & tirR.EmailDaEmpresa & vbNewLine
            Dim CabeN5 As String = "Tel: " & tirR.DadoTelefonico

            tirR.CabecalhoDoRelatorio = CabeN1 & CabeN2 & CabeN3 & Cabeno4 & CabeN5
            tirR.DataDeAgora = Left(Now.Date, 10)

            ' Fixed farewell text instead of the configured footer comment used by the real
            ' loaders.
            tirR.RodapeDespedida1 = "Obrigado pela vossa Prferência." & vbNewLine & "Volte sempre"

            ' Test mode marks the sample rows as pro forma and shows the model name passed by the
            ' caller.
            If Nós_gostamos.De_programador.SIGE_Estamos_em_teste Then
                tirR.TextoDeProformidade = "FACTURA PRÓ-FORMA"
                'Modelo de factura'
                tirR.TextoModeloFactura = Modelo_da_factura50
            Else
                tirR.TextoDeProformidade = ""
                'Modelo de factura'
                tirR.TextoModeloFactura = ""
            End If

            XOpening.Add(tirR)
        End While

        ' Returns the two sample rows. The second row carries the full sample totals.
        Return XOpening

    End Function

End Class
