' Turns one sale into invoice report rows, one FacturaEncoRELATORIO per detail line, each carrying
' that line's prices plus the client, company, currency and total texts the report prints.
' LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA loads the sale header with
' EncomendaParaRelatorio444.BUSCAR_UMA_VENDA, reads the lines from tb03DetalheEncomendas and keeps
' running totals in local variables, so each row holds totals up to itself and only the last row
' holds the document's full totals. For a sale code of "0", empty or "VAZIO" it delegates to a
' private builder that yields two fixed sample lines. Both builders read shared settings from
' NAVEGANDO and VARIAVEIS_DE_CONEXAO at call time.
Imports Torvalor
Imports Lanrobex

''' <summary>
''' Every property is a plain auto-property set by the two shared builders below. Numeric fields sit
''' beside String copies that the builders have already formatted. Header, company, bank and
''' currency fields repeat the same values on every row of one sale, while the Global and Universal
''' totals grow from row to row.
''' </summary>
Public Class FacturaEncoRELATORIO

    Property NomeCliente As String
    Property CodigoDaVenda As String
    Property NumeroDaFacturaAGT As String
    Property DataVenda As String
    ''' <summary>
    ''' DataHoraVenda is DataVenda and HoraVenda joined by one space, and HoraVenda is the sale's
    ''' hour, minute and second joined by colons.
    ''' </summary>
    Property DataHoraVenda As String
    Property HoraVenda As String
    Property DataPrazoPgmto As String
    Property NomeDaEmpresa As String
    ''' <summary>
    ''' DataAssinatura and DataDeAgora come from the clock at the moment the row is built, not from
    ''' the sale, so two prints of the same sale on different days differ here.
    ''' </summary>
    Property DataAssinatura As String
    Property DataDeAgora As String
    Property NomeCompletoDoUsuario As String
    Property NomeDoGerente As String
    Property NomeDeUsuario As String
    ''' <summary>
    ''' Set to "A" when the sale is flagged as cancelled and to "N" otherwise; InfoAnulamento is
    ''' filled only in the "A" case.
    ''' </summary>
    Property EstadoDeAnulado As String
    ''' <summary>
    ''' PrazoDePagamento and NumeroDePrestacoes keep the sale's values only when the sale has an
    ''' amount on credit; otherwise the builders reset them, together with PrazoTaxaDeJuros, to
    ''' zero.
    ''' </summary>
    Property PrazoDePagamento As Integer
    Property NumeroDePrestacoes As Integer
    Property PrazoTaxaDeJuros As Double
    ''' <summary>
    ''' Line number of the row within the sale, made from the 1-based loop counter through
    ''' Converter_Numero_inteiro_em_String_e_definir_o_Comprimento with length 3.
    ''' </summary>
    Property Numeracao As String
    Property CodigoProduto As String
    Property NomeProduto As String
    Property NifDaEmpresa As String
    Property EnderecoDaEmpresa As String
    Property EmailDaEmpresa As String
    Property TituloDoRelatorio As String
    Property CabecalhoDoRelatorio As String
    Property GlobalTransportadosDaPaginaPagina1 As String
    Property GlobalTransportadosDaPaginaPagina2 As String
    Property GlobalaTransportarPapraPagina2 As String
    Property GlobalaTransportarPapraPagina3 As String
    Property ObservacaoDoRegimeDoIva As String
    Property InfBancariaDaEmpresa As String
    ''' <summary>
    ''' The large header holds a greeting, the upper-cased client name, a NIF line, a phone line and
    ''' an address line. The small header holds only the client name and a NIF line.
    ''' </summary>
    Property InfDoClienteParaCabecalhoGrande As String
    Property InfDoClienteParaCabecalhoPequeno As String

    ''' <summary>
    ''' Five-line credit summary built only when the sale's Valor_a_prazo is above zero; for other
    ''' sales the builders never assign it.
    ''' </summary>
    Property InfSobreDivida As String
    ''' <summary>
    ''' Copy label: ORIGINAL, DUPLICADO, or one of the two second-copy wordings, depending on Via50,
    ''' the copy number and the caller's flag.
    ''' </summary>
    Property InfDe2Via As String
    ''' <summary>
    ''' Multi-line cancellation text with user, date and reason. It is reset to empty on every row
    ''' and filled only for a cancelled sale.
    ''' </summary>
    Property InfoAnulamento As String

    Property InfEnderecoDetalhaCli As String
    ''' <summary>
    ''' Bank nicknames, IBANs and account numbers are kept as three parallel lists separated by line
    ''' breaks, so line n of each field belongs to the same bank from LISTA_DE_BANCOS.
    ''' </summary>
    Property BancosTodosApelidos As String
    Property BancosIbans As String
    Property BancosTodasContas As String

    Property DadoTelefonico As String
    Property LogoDaEmpresa As String
    Property FotoDoFundo As String

    Property CaminhoLogo1 As String


    Property ObservacaoDeImpostos01 As String
    ''' <summary>
    ''' Holds the warranty as a day count with the suffix " dias", for example "7 dias".
    ''' DataFimGarantia is the sale date plus that many days, converted to text.
    ''' </summary>
    Property TempoDeGarantiaEmMeses As String
    Property DataFimGarantia As String
    Property NarrativaDaFactura As String
    Property NarrativaDataEntrega As String
    Property NarrativaNotaDeGarantia As String
    Property OrigemNarracao As String
    ''' <summary>
    ''' Compact three-line description of the line: numbering and name, then quantity, prices and
    ''' VAT rate, then the line total.
    ''' </summary>
    Property FactPeqDescicao As String
    Property AuxNomeProdutoDetalhadoFP As String

    ''' <summary>
    ''' InfoDolarLegenda and InfoDolarValor are built line for line as a label column and a value
    ''' column, so line n of the legend names line n of the value.
    ''' </summary>
    Property InfoDolarLegenda As String
    Property InfoDolarValor As String
    Property InfoMoedaAndCambio As String
    Property LegendaModoDeUso As String
    Property AuxCorDoModeloDaFactura As String
    Property InfoCertificadoAGT As String
    Property RodapePublicidadeJALNEVAN As String
    Property TextoModeloFactura As String
    Property InfoCambioDoDolarGeral As String

    Private zz As New Moeda(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Property RodapeDespedida1 As String
    Property TextoDeProformidade As String
    '---------------------------------------------
    'Produto
    Property OrigemDoDocumento As String
    ''' <summary>
    ''' VAT rate as a percentage number, read from the TaxaDoImpostoDeConsumo column. Any value
    ''' above zero clears the exemption fields, and TaxaDoIVAString shows it with two decimals.
    ''' </summary>
    Property TaxaDoIVA As Double
    Property TaxaDoIVAString As String
    Property MotivoIsencao As String
    ''' <summary>
    ''' The exemption reason, prefixed with the exemption code when the builder adds one. It is
    ''' cleared together with the other exemption fields for lines that are not exempt.
    ''' </summary>
    Property MotivoIsencaoComposto As String
    Property CodigoDoMotIsencao As String
    Property CodigoDoMotIsencaoSufixado As String
    Property CodigoDaMoedaDoDocumento As String
    Property PUnitarioSemDescontado As Double
    ''' <summary>
    ''' Per-unit discount as an amount, not a rate. It is subtracted from PUnitarioSemDescontado to
    ''' give PUnitarioComDescontoSemIc.
    ''' </summary>
    Property DescontoComercialUnitario As Double
    ''' <summary>
    ''' The discount percentage rounded to three decimals. It is only formatted for display and
    ''' never enters a price calculation.
    ''' </summary>
    Property DescontoComercialUnitarioPercentual As Double
    Property DescontoComercialUnitarioPercentualTexto As String
    ''' <summary>
    ''' Unit price chain: gross minus discount gives PUnitarioComDescontoSemIc, and adding
    ''' ImpostoConsumoUnitario gives PUnitarioComDescontoComIC. Each PTotal field below is its unit
    ''' figure times QtdProduto, for example (200000 - 0 + 10000) × 1 = 210000.
    ''' </summary>
    Property PUnitarioComDescontoSemIc As Double
    Property ImpostoConsumoUnitario As Double
    Property PUnitarioComDescontoComIC As Double
    Property PUintarioSemDescontoSemIcTexto As String
    Property DescontoComercialUnitarioTexto As String
    Property PUintarioComDescontoSemIcTexto As String
    Property PUintarioComDescontoComIcTexto As String
    ''' <summary>
    ''' Exactly one of the two is non-zero for a line. The discounted total without consumption tax
    ''' goes to ValorTributavel when the unit consumption tax is above zero, and to
    ''' ValorNaoTributavel otherwise.
    ''' </summary>
    Property ValorTributavel As Double
    Property ValorNaoTributavel As Double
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
    ''' <summary>
    ''' Running sums of ValorTributavel and ValorNaoTributavel over the rows built so far, copied
    ''' into each row.
    ''' </summary>
    Property TotalTributavel As Double
    Property TotalNaoTributavel As Double
    ''' <summary>
    ''' Legend and value pair for the footer, choosing between the amount in words, the dollar
    ''' amount, both, or nothing.
    ''' </summary>
    Property TextoLegendaPorExtensoComDolar As String
    Property TextoValorPorExtensoComDolar As String

    'Global
    Property GlobalTotalSemDescontoTexto As String
    Property GlobalTotalComDescontoSemIcTexto As String 'Sub total
    Property GlobalTotalComDescontoComIcTexto As String
    ''' <summary>
    ''' Net before advance, which is the running total with consumption tax minus the sale's
    ''' financial discount. GlobalValorLiquidoTexto holds the net that drives the amount in words,
    ''' the foreign conversion and the change.
    ''' </summary>
    Property GlobalValorLiquidoSemAdiantaTexto As String
    Property GlobalRetencaoNaFonte As Double
    Property GlobalRetencaoNaFonteTexto As String
    Property GlobalAdiantadoAdiantado As Double
    Property GlobalValorAdiantadoTexto As String
    Property GlobalAdiantadoAdiantadoTexto As String
    Property GlobalValorLiquidoTexto As String
    ''' <summary>
    ''' One line or two: the default-currency total alone for a local sale, or that total over the
    ''' foreign-currency total for a foreign sale. GlobalValorLiquidoDuploLegenda holds the matching
    ''' labels.
    ''' </summary>
    Property GlobalValorLiquidoDuploTexto As String
    Property GlobalValorLiquidoDuploLegenda As String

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

    ''' <summary>
    ''' Amount in words in the local currency and in the document currency.
    ''' GlobalPorExtensoTextoPADRAO is whichever of the two the sale's currency mode picks, followed
    ''' by a full stop.
    ''' </summary>
    Property GlobalPorExtensoTextoAOA As String
    Property GlobalPorExtensoTextoPADRAO As String
    Property ApelidoDaMoedaPadrao As String
    Property GlobalPorExtensoTextoUSD As String

    ''' <summary>
    ''' The net divided by CambioDoDolar and rounded to two decimals.
    ''' </summary>
    Property GlobalTotalGeralEmDolar As Double
    Property GlobalTotalGeralEmDolarTexto As String
    Property GlobalTotalGeralEmDolarTextoLegenda As String

    Property GlobalValorEntregueTexto As String
    Property GlobalValorEntregueAOA As Double
    Property GlobalValorEntregueAOATexto As String
    Property GlobalValorEntregueUSD As Double
    Property GlobalValorEntregueUSDTexto As String

    ''' <summary>
    ''' Change in each currency is the amount handed over minus the amount due. It is not clamped,
    ''' so an underpayment gives a negative value.
    ''' </summary>
    Property GlobalTrocoAOA As Double
    Property GlobalTrocoAOATexto As String
    Property GlobalTrocoUSD As Double
    Property GlobalTrocoUSDTexto As String
    Property GlobalTrocoPADRAOTexto As String
    '--------------------------------------------------------

    Property UniversalTotalDaPagina1 As Double
    ''' <summary>
    ''' Exchange rate used for every conversion on the row. It is the sale's stored rate for a
    ''' foreign-currency sale and the current "USD" rate for any other sale.
    ''' </summary>
    Property CambioDoDolar As Double
    Property CambioDoDolarTexto As String
    ''' <summary>
    ''' Each UniversalTotalDaPagina field sums PTotalComDescontoComIC over the lines that fall into
    ''' its page band from ModuloRelatorio. The Ate2 and Ate3 fields add the bands cumulatively up
    ''' to that page.
    ''' </summary>
    Property UniversalTotalDaPagina2 As Double
    Property UniversalTotalDaPagina3 As Double

    Property UniversalTotalDaPaginaAte2 As Double
    Property UniversalTotalDaPaginaAte3 As Double

    Property UniversalTotalDaPagina1Texto As String
    Property UniversalTotalDaPagina2Texto As String
    Property UniversalTotalDaPagina3Texto As String
    Property UniversalTotalDaPaginaAte2Texto As String
    Property UniversalTotalDaPaginaAte3Texto As String

    ''' <summary>
    ''' Free comment texts copied unchanged from the sale header.
    ''' </summary>
    Property ComentarioZona1 As String
    Property ComentarioZona2 As String
    ''' <summary>
    ''' Sale date and time on two labelled lines.
    ''' </summary>
    Property DataHoraDuasLinhas As String
    Property InfDoClienteM1 As String

    ''' <summary>
    ''' Starting value for a new row. The main builder overwrites it with the full company header,
    ''' and the sample builder leaves it as is.
    ''' </summary>
    Property CabecalhoDoRelatorioPequeno As String = "xxxxxxxxxxxxxxxxxxxxxx"

    ''' <summary>
    ''' Builds the rows for sale Codigo_da_Venda50. The codes "0" and "" (which Nothing also equals
    ''' under Visual Basic string comparison) and "VAZIO" in any casing go to the sample builder
    ''' with the same arguments; any other code is queried. A real code with no detail rows returns
    ''' an empty list, not sample data. Via50, Numero_da_via50 and Motrar_Expressao_de_segunda_via50
    ''' pick the copy label. The two Mostrar flags pick the footer for local-currency sales, and
    ''' CodigoDaMoedaPadrao50 is the suffix passed to the formatter for most amounts.
    ''' </summary>
    Public Shared Function LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(Codigo_da_Venda50 As String, Via50 As String, Numero_da_via50 As Integer, Mostrar_Valor_por_Extenso50 As Boolean, Mostrar_Valor_Em_Dolar50 As Boolean, Motrar_Expressao_de_segunda_via50 As Boolean, Modelo_da_factura50 As String, CodigoDaMoedaPadrao50 As String, Optional Mostrar_texto_de_garantia50 As Boolean = False) As List(Of FacturaEncoRELATORIO)

        '------------------------------------------------------------------------
        If Codigo_da_Venda50 <> "0" And Codigo_da_Venda50 <> "" And UCase(Codigo_da_Venda50) <> "VAZIO" Then
            Dim EE4 As New EncomendaParaRelatorio444
            ' Fetched once before the loop. Every row reads its header, payment, currency, client
            ' and cancellation data from this one result.
            EE4 = EncomendaParaRelatorio444.BUSCAR_UMA_VENDA(Codigo_da_Venda50)
            ' Final-consumer test: the client name equals "CONSUMIDOR FINAL" in any casing, or the
            ' client code is "0". When true, the client header shows the configured consumer NIF
            ' with no address, and the home-delivery sentence leaves out the address.
            Dim EhConsumidorFinal5 As Boolean = UCase(EE4.Nome_Cliente) = "CONSUMIDOR FINAL" Or EE4.CodigoCliente = "0"
            Dim ApelidoDaMoeda51 As String = NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO.ApelidoDaMoeda
            Dim MostrarCodigoMotivoIsencao1 As Boolean = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.MostrarCodigoMotivoIsencao
            Dim Con09 As New OleDb.OleDbConnection
            Dim Cmd13 As New OleDb.OleDbCommand

            ' The connection stays open for the whole loop, because the reader needs it, and is
            ' closed when this block is left, after the last row or on an error.
            Con09.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
            ' Open is called before the Try, so if Open itself fails the exception leaves the
            ' method without reaching the Finally.
            Con09.Open()
            Try

            Dim a1, a2, a3, Mostrar As String
            ' The column order fixes the reader indexes used in the loop: 0 CodigoProduto, 1
            ' PrecoUnitario, 2 Quantidade, 3 ImpostoDeConsumo, 4 TaxaDoImpostoDeConsumo, 5
            ' DesignacaoDoProduto, 6 NomeUnidadeProduto, 7 MotivoDaIsensao, 8 CodigoMotivo, 9
            ' DescontoComercial, 10 TempoDeGarantia, 11 TaxaDoDesconto. Inserting or moving a
            ' column shifts every Item(n) read below. Each piece ends with a comma except the
            ' last, so the joined list stays valid SQL.
            a1 = "CodigoProduto, PrecoUnitario,"
            a2 = "Quantidade, ImpostoDeConsumo, TaxaDoImpostoDeConsumo, DesignacaoDoProduto, NomeUnidadeProduto,"
            a3 = "MotivoDaIsensao, CodigoMotivo, DescontoComercial, TempoDeGarantia, TaxaDoDesconto"
            Mostrar = a1 + a2 + a3
            Dim Criterio As String = " WHERE CodigoVenda = ?"
            Cmd13.CommandText = "SELECT " & Mostrar & " FROM tb03DetalheEncomendas" + Criterio + ""
            ' OleDb binds parameters by position, not by name, so the single "?" placeholder takes
            ' this value. The sale code travels as a parameter rather than as part of the SQL
            ' text.
            Cmd13.Parameters.AddWithValue("?", Codigo_da_Venda50)
            Cmd13.CommandType = CommandType.Text
            Cmd13.Connection = Con09

            ' The SQL has no ORDER BY, so rows arrive in whatever order the provider returns them.
            ' That order decides each line's Numeracao and the page band it falls into.
            Dim Dr10 As OleDb.OleDbDataReader = Cmd13.ExecuteReader

            ' The accumulators live outside the loop so that each row can copy the totals reached
            ' so far. They start at zero on every call.
            Dim Lista30 As New List(Of FacturaEncoRELATORIO)
            Dim Contador As Integer = 0
            Dim PTotalSemDesconto721 = 0.0
            Dim Contador001 As Integer = 0
            Dim TotalTributavel As Double = 0.0
            Dim TotalNaoTributavel As Double = 0.0
            Dim ValorTributavel720 As Double = 0.0
            Dim ObservacaoDeImpostos08 As String = ""

            Dim GlobalPagina19 As Double = 0.0
            Dim GlobalPagina29 As Double = 0.0
            Dim GlobalPagina39 As Double = 0.0


            Dim GlobalTotalSemDesconto901 As Double = 0.0
            Dim GlobalTotalComDescontoSemIC3 As Double = 0.0
            Dim GlobalDescontoComercial As Double = 0.0
            Dim GlobalDescontoFinanceiro2 As Double = 0.0
            Dim GlobalDescontoTodos As Double = 0.0
            Dim GlobalTotalComDescontoComIC As Double = 0.0
            Dim GlobalImpostoConsumo4 As Double = 0.0
            Dim GlobalValorLiquidoSemAdiantaTexto27 As Double = 0.0
            Dim GlobalValorLiquidoTexto22 As Double = 0.0

            ' Builds one report row per detail line. An empty result never enters the loop and
            ' returns an empty list.
            Do While Dr10.Read
                Contador = Contador + 1
                Dim FactProd2 As New FacturaEncoRELATORIO

                FactProd2.CabecalhoDoRelatorio = FactProd2.CabecalhoDoRelatorio
                FactProd2.GlobalPagoAgoraTexto = 0
                FactProd2.Numeracao = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Contador, 3)
                ' Each Item(n) is assigned to a typed local through implicit conversion. A DBNull
                ' in any of these columns throws InvalidCastException, which ends the call with no
                ' list; the Finally still closes the connection.
                Dim CodigoDoProduto749 As String = Dr10.Item(0)
                Dim PUnitarioSemDescontado720, Quantidade48, Desconto40, PUnitarioComDescontoSemIc721, ImpostoConsumoUnitario57, PUnitarioComDescontoComIC23, TaxaDoImposto740 As Double
                PUnitarioSemDescontado720 = Dr10.Item(1)
                Quantidade48 = Dr10.Item(2)
                ImpostoConsumoUnitario57 = Dr10.Item(3)
                TaxaDoImposto740 = Dr10.Item(4)
                Dim DesignacaoDoProduto749 As String = Dr10.Item(5)
                ' Every line shows the fixed unit "Un", which also becomes the suffix argument of
                ' QtdProdutoTexto.
                Dim UnidadeDeMedida19 As String = "Un"
                Dim MotivoDaIsencao722 As String = Dr10.Item(7)
                Dim CodigoDoMotIsencao702 As String = Dr10.Item(8)

                Dim Desconto001 As Double = Dr10.Item(9)
                Dim TempoDeGarantiaEmDias723 As Integer = Dr10.Item(10)

                FactProd2.CambioDoDolarTexto = CodigoDoMotIsencao702

                FactProd2.InfoAnulamento = FactProd2.InfoAnulamento
                FactProd2.NomeProduto = DesignacaoDoProduto749
                FactProd2.NomeUnidade = UnidadeDeMedida19
                FactProd2.MotivoIsencao = MotivoDaIsencao722
                FactProd2.CodigoDoMotIsencao = CodigoDoMotIsencao702
                Dim MotivoIsencaoComposto903 As String = ""

                ' Any exemption code other than "IVA" (compared upper-cased) is appended in
                ' brackets to the product name, for example code "M00" turns "Teclado" into
                ' "Teclado [M00]". The same bracket text prefixes MotivoIsencaoComposto. The
                ' clearing block further down resets only the exemption fields and does not remove
                ' this suffix from the name.
                If UCase(FactProd2.CodigoDoMotIsencao) <> "IVA" Then
                    MotivoIsencaoComposto903 = " [" + FactProd2.CodigoDoMotIsencao + "]"
                    FactProd2.NomeProduto = FactProd2.NomeProduto + MotivoIsencaoComposto903
                End If

                ' The bracket text and the reason are joined with no separator, for example "
                ' [M00]Motivo". For code "IVA" the result is the reason alone.
                FactProd2.MotivoIsencaoComposto = MotivoIsencaoComposto903 + FactProd2.MotivoIsencao


                FactProd2.CodigoProduto = (CodigoDoProduto749)
                FactProd2.PUnitarioSemDescontado = PUnitarioSemDescontado720
                FactProd2.QtdProduto = Quantidade48
                FactProd2.TaxaDoIVA = TaxaDoImposto740
                FactProd2.ImpostoConsumoUnitario = ImpostoConsumoUnitario57

                FactProd2.DescontoComercialUnitario = Desconto001

                Dim DescontoComercialPercentual As Double = Dr10.Item(11)
                ' Only the display copy of the discount percentage; no price below uses it.
                FactProd2.DescontoComercialUnitarioPercentual = DEFINIR_PRECISAO_DECIMAL(DescontoComercialPercentual, 3)


                ' Per-unit figures are computed first and totals are then multiplied out by
                ' quantity. For example, a price of 1000, a discount of 100, a tax of 50 and a
                ' quantity of 3 give unit prices of 900 and 950 and totals of 3000, 300, 2700, 150
                ' and 2850.
                FactProd2.PUnitarioComDescontoSemIc = FactProd2.PUnitarioSemDescontado - FactProd2.DescontoComercialUnitario
                FactProd2.PUnitarioComDescontoComIC = FactProd2.PUnitarioComDescontoSemIc + FactProd2.ImpostoConsumoUnitario
                FactProd2.PTotalSemDesconto = FactProd2.PUnitarioSemDescontado * FactProd2.QtdProduto
                FactProd2.DescontoComercialTotal = FactProd2.DescontoComercialUnitario * FactProd2.QtdProduto
                FactProd2.PTotalComDescontoSemIC = FactProd2.PUnitarioComDescontoSemIc * FactProd2.QtdProduto
                FactProd2.ImpostoConsumoTotal = FactProd2.ImpostoConsumoUnitario * FactProd2.QtdProduto
                FactProd2.PTotalComDescontoComIC = FactProd2.PUnitarioComDescontoComIC * FactProd2.QtdProduto

                ' Unit and line amounts get CodigoDaMoedaPadrao50 as the suffix and 4 as the last
                ' argument. The quantity instead gets the unit name with ModoDuplo True.
                FactProd2.PUintarioSemDescontoSemIcTexto = COLOCAR_NO_FORMATO_CLIENTE(FactProd2.PUnitarioSemDescontado, ModoDuplo:=False, CodigoDaMoedaPadrao50, 4)
                FactProd2.DescontoComercialUnitarioTexto = COLOCAR_NO_FORMATO_CLIENTE(FactProd2.DescontoComercialUnitario, ModoDuplo:=False, CodigoDaMoedaPadrao50, 4)
                Dim DescontoComercialUnitarioPercentualTexto924 As String = COLOCAR_NO_FORMATO_CLIENTE(FactProd2.DescontoComercialUnitarioPercentual, ModoDuplo:=False, CodigoDaMoedaPadrao50, 4)

                FactProd2.DescontoComercialUnitarioPercentualTexto = DescontoComercialUnitarioPercentualTexto924
                FactProd2.PUintarioComDescontoSemIcTexto = COLOCAR_NO_FORMATO_CLIENTE(FactProd2.PUnitarioComDescontoSemIc, ModoDuplo:=False, CodigoDaMoedaPadrao50, 4)
                FactProd2.PUintarioComDescontoComIcTexto = COLOCAR_NO_FORMATO_CLIENTE(FactProd2.PUnitarioComDescontoComIC, ModoDuplo:=False, CodigoDaMoedaPadrao50, 4)
                FactProd2.QtdProdutoTexto = COLOCAR_NO_FORMATO_CLIENTE(FactProd2.QtdProduto, ModoDuplo:=True, FactProd2.NomeUnidade, 4)

                FactProd2.PTotalSemDescontoTexto = COLOCAR_NO_FORMATO_CLIENTE(FactProd2.PTotalSemDesconto, ModoDuplo:=False, CodigoDaMoedaPadrao50, 4)
                FactProd2.DescontoComercialTotalTexto = COLOCAR_NO_FORMATO_CLIENTE(FactProd2.DescontoComercialTotal, ModoDuplo:=False, CodigoDaMoedaPadrao50, 4)
                FactProd2.PTotalComDescontoSemIcTexto = COLOCAR_NO_FORMATO_CLIENTE(FactProd2.PTotalComDescontoSemIC, ModoDuplo:=False, CodigoDaMoedaPadrao50, 4)
                FactProd2.PTotalComDescontoComIcTexto = COLOCAR_NO_FORMATO_CLIENTE(FactProd2.PTotalComDescontoComIC, ModoDuplo:=False, CodigoDaMoedaPadrao50, 4)


                ' Each line total is rounded to two decimals before it is added, so the global
                ' figures are sums of rounded line values rather than rounded sums. Worked example
                ' with lines of 210000 and 15750: GlobalTotalComDescontoComIC becomes 225750 after
                ' the second row.
                GlobalTotalSemDesconto901 = GlobalTotalSemDesconto901 + DEFINIR_PRECISAO_DECIMAL(FactProd2.PTotalSemDesconto, 2)
                GlobalTotalComDescontoSemIC3 = GlobalTotalComDescontoSemIC3 + DEFINIR_PRECISAO_DECIMAL(FactProd2.PTotalComDescontoSemIC, 2)
                GlobalDescontoComercial = GlobalDescontoComercial + DEFINIR_PRECISAO_DECIMAL(FactProd2.DescontoComercialTotal, 2)
                ' The financial discount belongs to the whole sale, so it is reassigned rather
                ' than added on every row and is counted once. GlobalDescontoTodos is the running
                ' commercial discount plus that single amount.
                GlobalDescontoFinanceiro2 = DEFINIR_PRECISAO_DECIMAL(EE4.Valor_Desconto_Financeiro, 2)


                GlobalDescontoTodos = GlobalDescontoComercial + GlobalDescontoFinanceiro2

                GlobalTotalComDescontoComIC = GlobalTotalComDescontoComIC + DEFINIR_PRECISAO_DECIMAL(FactProd2.PTotalComDescontoComIC, 2)
                GlobalImpostoConsumo4 = GlobalImpostoConsumo4 + DEFINIR_PRECISAO_DECIMAL(FactProd2.ImpostoConsumoTotal, 2)
                ' Net equals the running total with consumption tax minus the financial discount,
                ' for example 225750 - 750 = 225000. In this builder GlobalValorLiquidoTexto22
                ' holds the same net with no advance subtracted.
                GlobalValorLiquidoSemAdiantaTexto27 = DEFINIR_PRECISAO_DECIMAL(GlobalTotalComDescontoComIC - GlobalDescontoFinanceiro2, 2)

                GlobalValorLiquidoTexto22 = DEFINIR_PRECISAO_DECIMAL(GlobalValorLiquidoSemAdiantaTexto27, 2)

                ' The amount still owed is the net minus the sale's advance, for example 225000 -
                ' 50000 = 175000. Only its text form is kept, in GlobalValorApagarAprazoTexto.
                Dim TotalGeralPOrPagar55 As Double = GlobalValorLiquidoSemAdiantaTexto27 - EE4.Valor_Adiantado


                ' The totals are reformatted on every row from the running values, so earlier rows
                ' carry partial totals and the last row carries the complete ones.
                FactProd2.GlobalTotalSemDescontoTexto = COLOCAR_NO_FORMATO_CLIENTE(GlobalTotalSemDesconto901, ModoDuplo:=False, CodigoDaMoedaPadrao50, 4)
                FactProd2.GlobalDescontoComercialTexto = COLOCAR_NO_FORMATO_CLIENTE(GlobalDescontoComercial, ModoDuplo:=False, CodigoDaMoedaPadrao50, 4)
                FactProd2.GlobalTotalComDescontoSemIcTexto = COLOCAR_NO_FORMATO_CLIENTE(GlobalTotalComDescontoSemIC3, ModoDuplo:=False, CodigoDaMoedaPadrao50, 4)
                FactProd2.GlobalImpostoConsumoTexto = COLOCAR_NO_FORMATO_CLIENTE(GlobalImpostoConsumo4, ModoDuplo:=False, CodigoDaMoedaPadrao50, 4)
                FactProd2.GlobalTotalComDescontoComIcTexto = COLOCAR_NO_FORMATO_CLIENTE(GlobalTotalComDescontoComIC, ModoDuplo:=False, CodigoDaMoedaPadrao50, 4)
                FactProd2.GlobalDescontoFinanceiroTexto = COLOCAR_NO_FORMATO_CLIENTE(GlobalDescontoFinanceiro2, ModoDuplo:=False, CodigoDaMoedaPadrao50, 4)

                ' The advance, the amount already settled and the amount still owed come from the
                ' sale header, so they are the same on every row; only the sums before them grow.
                FactProd2.GlobalValorAdiantadoTexto = COLOCAR_NO_FORMATO_CLIENTE(EE4.Valor_Adiantado, ModoDuplo:=False, CodigoDaMoedaPadrao50, 4)
                FactProd2.GlobalValorLiquidoSemAdiantaTexto = COLOCAR_NO_FORMATO_CLIENTE(GlobalValorLiquidoSemAdiantaTexto27, ModoDuplo:=False, CodigoDaMoedaPadrao50, 4)
                FactProd2.GlobalValorLiquidoTexto = COLOCAR_NO_FORMATO_CLIENTE(GlobalValorLiquidoTexto22, ModoDuplo:=False, CodigoDaMoedaPadrao50, 4)
                FactProd2.GlobalDescontoTodosTexto = COLOCAR_NO_FORMATO_CLIENTE(GlobalDescontoTodos, ModoDuplo:=False, CodigoDaMoedaPadrao50, 4)
                FactProd2.GlobalValorPagoTexto = COLOCAR_NO_FORMATO_CLIENTE(EE4.Valor_JaLiquidado, ModoDuplo:=False, CodigoDaMoedaPadrao50, 4)
                FactProd2.GlobalValorApagarAprazoTexto = COLOCAR_NO_FORMATO_CLIENTE(TotalGeralPOrPagar55, ModoDuplo:=False, CodigoDaMoedaPadrao50, 4)

                FactProd2.CodigoDaMoedaDoDocumento = EE4.CodigoDaMoedaDoDocumento

                'UNIVERSAL 20-08-2014
                Dim Lp01 As Integer = ModuloRelatorio.Numero_de_Produtos_por_pagina_01_Geral
                Dim Lp02 As Integer = ModuloRelatorio.Numero_de_Produtos_por_pagina_02_Geral
                Dim Lp03 As Integer = ModuloRelatorio.Numero_de_Produtos_por_pagina_03_Geral



                ' Lines past Lp03 fall into the empty Else and add to no page total, although they
                ' still count in every global total above. The bands add unrounded line totals,
                ' and rounding to two decimals happens when they are copied into the row.
                If Contador <= Lp01 Then
                    GlobalPagina19 = GlobalPagina19 + FactProd2.PTotalComDescontoComIC
                ElseIf Contador > Lp01 And Contador <= Lp02 Then
                    GlobalPagina29 = GlobalPagina29 + FactProd2.PTotalComDescontoComIC
                ElseIf Contador > Lp02 And Contador <= Lp03 Then
                    GlobalPagina39 = GlobalPagina39 + FactProd2.PTotalComDescontoComIC
                Else

                End If

                FactProd2.UniversalTotalDaPagina1 = DEFINIR_PRECISAO_DECIMAL(GlobalPagina19, 2)
                FactProd2.UniversalTotalDaPagina2 = DEFINIR_PRECISAO_DECIMAL(GlobalPagina29, 2)
                FactProd2.UniversalTotalDaPagina3 = DEFINIR_PRECISAO_DECIMAL(GlobalPagina39, 2)
                ' Ate2 and Ate3 are cumulative: page 1 plus page 2, and pages 1 to 3. Each is a
                ' sum of page totals that were already rounded, and the sum is rounded again.
                FactProd2.UniversalTotalDaPaginaAte2 = DEFINIR_PRECISAO_DECIMAL(FactProd2.UniversalTotalDaPagina1 + FactProd2.UniversalTotalDaPagina2, 2)
                FactProd2.UniversalTotalDaPaginaAte3 = DEFINIR_PRECISAO_DECIMAL(FactProd2.UniversalTotalDaPagina1 + FactProd2.UniversalTotalDaPagina2 + FactProd2.UniversalTotalDaPagina3, 2)

                ' The page totals are formatted with an empty suffix argument instead of
                ' CodigoDaMoedaPadrao50.
                FactProd2.UniversalTotalDaPagina1Texto = COLOCAR_NO_FORMATO_CLIENTE(FactProd2.UniversalTotalDaPagina1, False, "", 4)
                FactProd2.UniversalTotalDaPagina2Texto = COLOCAR_NO_FORMATO_CLIENTE(FactProd2.UniversalTotalDaPagina2, False, "", 4)
                FactProd2.UniversalTotalDaPagina3Texto = COLOCAR_NO_FORMATO_CLIENTE(FactProd2.UniversalTotalDaPagina3, False, "", 4)
                FactProd2.UniversalTotalDaPaginaAte2Texto = COLOCAR_NO_FORMATO_CLIENTE(FactProd2.UniversalTotalDaPaginaAte2, False, "", 4)
                FactProd2.UniversalTotalDaPaginaAte3Texto = COLOCAR_NO_FORMATO_CLIENTE(FactProd2.UniversalTotalDaPaginaAte3, False, "", 4)

                ' A new Moeda instance on the configured connection string is created for every
                ' row. It is asked for the "USD" rate only when the sale is not in a foreign
                ' currency.
                Dim CotacoesTodas As New Lanrobex.Moeda(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

                ' Rate rule: a foreign-currency sale keeps the rate stored on the sale, and any
                ' other sale uses the current rate looked up by code "USD".
                FactProd2.CambioDoDolar = EE4.TaxaDeCambio

                If EE4.VendaEmMoedaEstrangeira = False Then FactProd2.CambioDoDolar = CotacoesTodas.BUSCAR_TAXA_POR_CODIGO("USD")


                FactProd2.CambioDoDolarTexto = COLOCAR_NO_FORMATO_CLIENTE(FactProd2.CambioDoDolar, ModoDuplo:=False, "", 4)

                ' The converted total is the net divided by the rate, rounded to two decimals, for
                ' example 225000 / 500 = 450. Double division by zero does not throw in .NET, so a
                ' zero rate gives infinity (or NaN for a zero net) before the rounding call.
                FactProd2.GlobalTotalGeralEmDolar = DEFINIR_PRECISAO_DECIMAL(GlobalValorLiquidoTexto22 / FactProd2.CambioDoDolar, 2)

                ' The legend starts with the sale's foreign currency code. For local-currency
                ' sales the branch further down replaces both this text and the legend with "USD"
                ' versions.
                FactProd2.GlobalTotalGeralEmDolarTexto = COLOCAR_NO_FORMATO_CLIENTE(FactProd2.GlobalTotalGeralEmDolar, ModoDuplo:=False, EE4.CodigoDaMoedaEstrangeira, 4)

                FactProd2.GlobalTotalGeralEmDolarTextoLegenda = "Contra valor (" & EE4.CodigoDaMoedaEstrangeira & "):"


                ' Amounts handed over in each currency, as recorded on the sale. Both text forms
                ' use CodigoDaMoedaPadrao50 as the suffix, including the USD amount.
                FactProd2.GlobalValorEntregueAOA = EE4.ValorEntregueAOA
                FactProd2.GlobalValorEntregueAOATexto = COLOCAR_NO_FORMATO_CLIENTE(FactProd2.GlobalValorEntregueAOA, ModoDuplo:=False, CodigoDaMoedaPadrao50, 4)
                FactProd2.GlobalValorEntregueUSD = EE4.ValorEntregueUSD
                FactProd2.GlobalValorEntregueUSDTexto = COLOCAR_NO_FORMATO_CLIENTE(FactProd2.GlobalValorEntregueUSD, ModoDuplo:=False, CodigoDaMoedaPadrao50, 4)

                ' Change equals the amount handed over minus the amount due in the same currency.
                ' For example, 230000 handed over against a net of 225000 gives 5000, and 220000
                ' would give -5000.
                FactProd2.GlobalTrocoAOA = FactProd2.GlobalValorEntregueAOA - GlobalValorLiquidoTexto22
                FactProd2.GlobalTrocoAOATexto = COLOCAR_NO_FORMATO_CLIENTE(FactProd2.GlobalTrocoAOA, ModoDuplo:=False, EE4.CodigoDaMoedaPadrao, 4)
                FactProd2.GlobalTrocoUSD = FactProd2.GlobalValorEntregueUSD - FactProd2.GlobalTotalGeralEmDolar
                FactProd2.GlobalTrocoUSDTexto = COLOCAR_NO_FORMATO_CLIENTE(FactProd2.GlobalTrocoUSD, ModoDuplo:=False, EE4.CodigoDaMoedaPadrao, 4)

                ' Withholding, advance and settled amounts are copied from the header and
                ' formatted with the sale's own CodigoDaMoedaPadrao rather than the caller's code.
                FactProd2.GlobalRetencaoNaFonte = EE4.RetencaoNaFonte
                FactProd2.GlobalRetencaoNaFonteTexto = COLOCAR_NO_FORMATO_CLIENTE(FactProd2.GlobalRetencaoNaFonte, ModoDuplo:=False, EE4.CodigoDaMoedaPadrao, 4)

                FactProd2.GlobalAdiantadoAdiantado = EE4.Valor_Adiantado
                FactProd2.GlobalAdiantadoAdiantadoTexto = COLOCAR_NO_FORMATO_CLIENTE(FactProd2.GlobalAdiantadoAdiantado, ModoDuplo:=False, EE4.CodigoDaMoedaPadrao, 4)

                FactProd2.GlobalPagoAgora = EE4.Valor_JaLiquidado
                FactProd2.GlobalPagoAgoraTexto = COLOCAR_NO_FORMATO_CLIENTE(FactProd2.GlobalPagoAgora, ModoDuplo:=False, EE4.CodigoDaMoedaPadrao, 4)

                FactProd2.GlobalAprazo = EE4.Valor_a_prazo
                ' GlobalAprazoTexto receives the Double through implicit conversion, so it uses
                ' the default string form of the current culture rather than
                ' COLOCAR_NO_FORMATO_CLIENTE.
                FactProd2.GlobalAprazoTexto = FactProd2.GlobalAprazo
                '---------------------------------------

                FactProd2.ComentarioZona1 = EE4.ComentarioZona1
                FactProd2.ComentarioZona2 = EE4.ComentarioZona2

                '----------------------------------------
                Dim QualE As New Torvalor.NumeroPorExtenso

                ' Words for the local-currency net, and words for the converted total named in the
                ' document currency. Which one is shown is chosen below by the sale's currency
                ' mode.
                FactProd2.GlobalPorExtensoTextoAOA = QualE.CONVERTER_PARA_EXTENSO_AOA(GlobalValorLiquidoTexto22)
                FactProd2.GlobalPorExtensoTextoUSD = QualE.CONVERTER_PARA_EXTENSO_AOA_USD_EUR(FactProd2.GlobalTotalGeralEmDolar, EE4.CodigoDaMoedaDoDocumento)

                'Totalmente Datado

                FactProd2.InfoDolarLegenda = "Moeda do documento: " + "AOA"

                ' Only a document currency other than "AOA" (any casing) adds the third label
                ' "Câmbio da moeda" and its rate value line. For an "AOA" document both columns
                ' have two lines.
                If UCase(EE4.CodigoDaMoedaDoDocumento) <> "AOA" Then
                    Dim CambioDoDolar = COLOCAR_NO_FORMATO_CLIENTE(FactProd2.CambioDoDolar, ModoDuplo:=False, "", 4)


                    Dim InfoDeCambio = "1,00 " & EE4.CodigoDaMoedaDoDocumento & " = " & CambioDoDolar & EE4.CodigoDaMoedaPadrao

                    Dim InfoDeCambio90 As String = InfoDeCambio + vbCrLf : FactProd2.InfoDolarLegenda = "Moeda padrão:" & vbCrLf & "Moeda do documento:" & vbCrLf & "Câmbio da moeda:" : FactProd2.InfoDolarValor = "AOA" & vbCrLf & EE4.CodigoDaMoedaDoDocumento & vbCrLf & InfoDeCambio
                Else
                    FactProd2.InfoDolarLegenda = "Moeda padrão:" & vbCrLf & "Moeda do documento:"
                    FactProd2.InfoDolarValor = "AOA" & vbCrLf & "AOA"

                End If
                ' The default-currency alias from DE_ESTADO. It names the currency in the "Total à
                ' pagar" legends below.
                FactProd2.ApelidoDaMoedaPadrao = ApelidoDaMoeda51
                FactProd2.InfoMoedaAndCambio = "Moeda: " & "AOA" & vbCrLf & "Câmbio: " & "10.000"

                ' This is the default for foreign-currency sales: the words in the document
                ' currency plus a full stop. The local-currency branch replaces it with the
                ' local-currency words, and the FT narrative depends on that final full stop.
                FactProd2.GlobalPorExtensoTextoPADRAO = FactProd2.GlobalPorExtensoTextoUSD + "."

                FactProd2.GlobalTrocoPADRAOTexto = COLOCAR_NO_FORMATO_CLIENTE(FactProd2.GlobalTrocoUSD, ModoDuplo:=False, EE4.CodigoDaMoedaEstrangeira, 4)

                ' The currency mode decides between a single and a double total. A local sale
                ' shows one "Total à pagar" line in the default-currency alias with a USD
                ' counter-value. A foreign sale shows the default amount over the foreign amount,
                ' with a matching two-line legend.
                If EE4.VendaEmMoedaEstrangeira = False Then
                    FactProd2.GlobalTotalGeralEmDolarTextoLegenda = "Contra valor (" & "USD" & "):"
                    FactProd2.GlobalTotalGeralEmDolarTexto = COLOCAR_NO_FORMATO_CLIENTE(FactProd2.GlobalTotalGeralEmDolar, ModoDuplo:=False, "USD", 4)

                    FactProd2.GlobalPorExtensoTextoPADRAO = FactProd2.GlobalPorExtensoTextoAOA + "."

                    FactProd2.GlobalTrocoPADRAOTexto = COLOCAR_NO_FORMATO_CLIENTE(FactProd2.GlobalTrocoAOA, ModoDuplo:=False, EE4.CodigoDaMoedaPadrao, 4)

                    ' Aqui1 is the rate formatted in dual mode with "AOA", and Aqui2 is the bare
                    ' rate. The general rate text reads "Câmbio (USD):<rate>.        Isto é, 1,00
                    ' USD = <Aqui1>".
                    Dim Aqui1 As String = COLOCAR_NO_FORMATO_CLIENTE(FactProd2.CambioDoDolar, ModoDuplo:=True, "AOA", 4)
                    Dim Aqui2 As String = COLOCAR_NO_FORMATO_CLIENTE(FactProd2.CambioDoDolar, ModoDuplo:=False, "", 4)
                    Dim Aqui3 As String = ("1,00 " & "USD" & " = " & Aqui1)
                    FactProd2.InfoCambioDoDolarGeral = "Câmbio (" & "USD" & "):" & Aqui2 & "." & "        Isto é, " & Aqui3
                    FactProd2.InfoMoedaAndCambio = "Moeda: " & "AOA"

                    ' Concatenating with "" gives a plain copy of the net text, so a local sale
                    ' shows a single total line.
                    FactProd2.GlobalValorLiquidoDuploTexto = "" & FactProd2.GlobalValorLiquidoTexto

                    FactProd2.GlobalValorLiquidoDuploLegenda = "Total à pagar (" & FactProd2.ApelidoDaMoedaPadrao & "):"

                Else
                    Dim Aqui1 As String = COLOCAR_NO_FORMATO_CLIENTE(FactProd2.CambioDoDolar, ModoDuplo:=True, "AOA", 4)
                    Dim Aqui2 As String = COLOCAR_NO_FORMATO_CLIENTE(FactProd2.CambioDoDolar, ModoDuplo:=False, "", 4)
                    Dim Aqui3 As String = ("1,00 " & "USD" & " = " & Aqui1)

                    FactProd2.InfoCambioDoDolarGeral = "Câmbio (" & "USD" & "):" & Aqui2 & "." & "        Isto é, " & Aqui3
                    FactProd2.InfoMoedaAndCambio = "Moeda: " & EE4.CodigoDaMoedaEstrangeira & vbCrLf & "Câmbio: " & Aqui2

                    ' Line order matters: the default-currency total comes first and the foreign
                    ' total second, matching the two legend lines below.
                    FactProd2.GlobalValorLiquidoDuploTexto = FactProd2.GlobalValorLiquidoTexto + vbCrLf + FactProd2.GlobalTotalGeralEmDolarTexto
                    FactProd2.GlobalValorLiquidoDuploLegenda = "Total à pagar (" & FactProd2.ApelidoDaMoedaPadrao & "):" & vbCrLf & "Total à pagar (" & EE4.CodigoDaMoedaEstrangeira & "):"

                End If

                ' After both branches, the general rate text is cleared for local sales. Only
                ' foreign-currency sales print it, even though the local branch built it.
                If EE4.VendaEmMoedaEstrangeira = False Then
                    FactProd2.InfoCambioDoDolarGeral = ""
                End If


                '-----------------------------------
                FactProd2.NumeroDePrestacoes = EE4.Numero_de_prestacoes
                FactProd2.PrazoDePagamento = EE4.Prazo_em_dias

                ' The time parts come from separate hour, minute and second fields of the sale.
                ' Each goes through the same length helper with length 2, and the parts are then
                ' joined with colons.
                Dim HoraVenda1 As String = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(EE4.Hora_Venda, 2)
                Dim MinutoVenda As String = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(EE4.Minuto_Venda, 2)
                Dim Segundovenda As String = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(EE4.Segundo, 2)
                FactProd2.HoraVenda = HoraVenda1 & ":" & MinutoVenda & ":" & Segundovenda

                ' Both the sale date and the credit due date go through the same dd-mm-yyyy helper
                ' with a dash separator. The due date is used later in the FT narrative.
                FactProd2.DataVenda = FORMATAR_DATA_DD_MM_AAAA_SEPARADOR_TRACO(EE4.DataVenda)
                FactProd2.DataHoraVenda = FactProd2.DataVenda & " " & FactProd2.HoraVenda

                FactProd2.DataHoraDuasLinhas = "Data:" & FactProd2.DataVenda & vbCrLf & "Hora:" & FactProd2.HoraVenda
                FactProd2.DataPrazoPgmto = FORMATAR_DATA_DD_MM_AAAA_SEPARADOR_TRACO(EE4.DataPrazoFinalDivida)


                ' The row keeps the code exactly as the caller passed it.
                FactProd2.CodigoDaVenda = Codigo_da_Venda50
                FactProd2.NumeroDaFacturaAGT = EE4.NumeroDaFacturaAGT
                FactProd2.OrigemDoDocumento = EE4.OrigemDoDocumento


                ' The exemption fields are cleared when the line has a positive rate or its code
                ' is "IVA" or "NENHUM" (upper-cased). A line at zero rate with any other code
                ' keeps both its code and its reason.
                If FactProd2.TaxaDoIVA > 0 Or UCase(FactProd2.CodigoDoMotIsencao) = "IVA" Or UCase(FactProd2.CodigoDoMotIsencao) = "NENHUM" Then

                    FactProd2.CodigoDoMotIsencao = ""
                    FactProd2.CodigoDoMotIsencaoSufixado = ""
                    FactProd2.MotivoIsencaoComposto = ""
                    FactProd2.MotivoIsencao = ""

                Else
                    'Do nada
                End If

                ' The warranty ends on the sale date plus the line's TempoDeGarantia days, for
                ' example 7 days after the sale. Assigning the Date to the String property
                ' converts it with the current culture's default date format.
                Dim GetDate1 As Date = EE4.DataVenda
                Dim MinhaData As Date = GetDate1.AddDays(TempoDeGarantiaEmDias723)
                FactProd2.DataFimGarantia = MinhaData
                FactProd2.TempoDeGarantiaEmMeses = TempoDeGarantiaEmDias723 & " dias"


                ' The compact description has three lines: numbering and name; quantity, unit and
                ' price without consumption tax, then the VAT rate with "%" and the price with
                ' that tax; and the line total with the fixed " AOA" suffix, followed by
                ' CodigoDoMotIsencaoSufixado.
                Dim FPN9 As String = FactProd2.Numeracao & "    " & FactProd2.NomeProduto & vbCrLf
                Dim FPQ7 As String = FactProd2.QtdProduto & "(" & FactProd2.NomeUnidade & ") X " & FactProd2.PUintarioComDescontoSemIcTexto
                Dim FPTI3 As String = "    " & FactProd2.TaxaDoIVA & "%" & "    " & FactProd2.PUintarioComDescontoComIcTexto & vbCrLf
                Dim FPSub0 As String = FactProd2.PTotalComDescontoComIcTexto & " AOA"

                Dim CodigoDoMotIsencaoE902 As String = ""
                FactProd2.FactPeqDescicao = FPN9 + FPQ7 + FPTI3 + FPSub0 + FactProd2.CodigoDoMotIsencaoSufixado

                'Achar Valor Tributável
                Dim valor_Tributavel90, valor_nao_Tributavel54 As Double
                valor_Tributavel90 = 0.0
                valor_nao_Tributavel54 = 0.0
                PTotalSemDesconto721 = FactProd2.PUnitarioComDescontoSemIc
                ' A line counts as taxable when its unit consumption tax is above zero, whatever
                ' its VAT rate. Its discounted total without that tax goes to the taxable side.
                ' With lines of 200000 and 15000 that both carry tax, TotalTributavel reaches
                ' 215000 and TotalNaoTributavel stays 0.
                If FactProd2.ImpostoConsumoUnitario > 0 Then
                    valor_Tributavel90 = FactProd2.PTotalComDescontoSemIC
                Else
                    valor_nao_Tributavel54 = FactProd2.PTotalComDescontoSemIC
                End If

                FactProd2.ValorTributavel = valor_Tributavel90
                FactProd2.ValorNaoTributavel = valor_nao_Tributavel54

                TotalTributavel = TotalTributavel + valor_Tributavel90
                TotalNaoTributavel = TotalNaoTributavel + valor_nao_Tributavel54

                'Totalmente Datado
                FactProd2.TotalTributavel = TotalTributavel
                FactProd2.TotalNaoTributavel = TotalNaoTributavel
                ' The taxable totals are formatted in dual mode with CodigoDaMoedaPadrao50, unlike
                ' the other totals, which use ModoDuplo False.
                FactProd2.GlobalTotalTributavelTexto = COLOCAR_NO_FORMATO_CLIENTE(TotalTributavel, ModoDuplo:=True, CodigoDaMoedaPadrao50, 4)
                FactProd2.GlobalTotalNaoTributavelTexto = COLOCAR_NO_FORMATO_CLIENTE(TotalNaoTributavel, ModoDuplo:=True, CodigoDaMoedaPadrao50, 4)


                '90-06-2019
                If EE4.OrigemDoDocumento = "I" Then
                    ' Origin "I" and origin "M" each get an explanatory sentence; any other origin
                    ' code, including empty, gives an empty text.
                    FactProd2.OrigemNarracao = "Documento integrado e produzido noutra aplicação."
                ElseIf EE4.OrigemDoDocumento = "M" Then
                    FactProd2.OrigemNarracao = "Documento proveniente de recuperação ou emissão manual"
                Else
                    FactProd2.OrigemNarracao = ""
                End If

                'Caso estja Anulada
                FactProd2.InfoAnulamento = ""
                FactProd2.EstadoDeAnulado = "N"
                ' Cancellation text is built only when the sale is flagged as cancelled. It takes
                ' the user, date and reason of the sale's last modification.
                If EE4.EstaAnulado = True Then

                    FactProd2.EstadoDeAnulado = "A"
                    Dim Utilizador66 As String = EE4.UsuarioUltimaModificacao
                    ' The user code "0" is shown as "Administrador", and any other value is
                    ' printed as stored.
                    If EE4.UsuarioUltimaModificacao = "0" Then
                        Utilizador66 = "Administrador"
                    End If
                    ' The last-modification date passes through the helper that turns the full
                    ' SAF-T date form into the client's dd-mm-yyyy form.
                    Dim DataDaModificacao95 As String = DE_DATA_COMPLETA_SAFT_PARA_DATA_COMPLETA_CLIENTE_DD_MM_AAAA(EE4.DataUltimaModificacao)

                    Dim InfoAnulametoTemporario819 As String = "DOCUMENTO ANULADO!" & vbCrLf & "Utilizador: " & Utilizador66
                    FactProd2.InfoAnulamento = InfoAnulametoTemporario819 + vbCrLf & "Data: " & DataDaModificacao95 + vbCrLf & "Motivo: " & EE4.MotivoUltimaModificacao
                End If

                Contador001 = Contador001 + 1
                Dim ObservacaoDeImpostos44 As String = ""
                ' The tax note comes from the sale header, not from the line. A sale
                ' ValorTributavel below Valor_Total_Com_imposto gives the mixed text; equal or
                ' higher gives the all-exempt text. Every row of one sale therefore carries the
                ' same note.
                If EE4.ValorTributavel < EE4.Valor_Total_Com_imposto Then
                    ObservacaoDeImpostos44 = "Existem alguns produtos sujeitos ao imposto outros não."
                Else
                    ObservacaoDeImpostos44 = "Todos produtos estão isentos ao imposto."
                End If

                FactProd2.ObservacaoDeImpostos01 = "OBS:" & ObservacaoDeImpostos44


                ' Credit case: a positive Valor_a_prazo keeps the sale's term and instalment count
                ' and fixes the interest rate at zero. Any other value, including zero, resets all
                ' three to zero and leaves InfSobreDivida unset.
                If EE4.Valor_a_prazo > 0 Then
                    'Caso for divida
                    FactProd2.PrazoDePagamento = EE4.Prazo_em_dias
                    FactProd2.PrazoTaxaDeJuros = 0.0
                    FactProd2.NumeroDePrestacoes = EE4.Numero_de_prestacoes

                    ' The credit amounts use the custom pattern "###,##.00" plus a literal suffix.
                    ' The pattern groups thousands with the current culture's separator and always
                    ' shows two decimals, for example 1500 becomes 1,500.00 under an en-US
                    ' culture.
                    Dim Info1 As String = "PRAZOS DE PAGAMENTO" & vbCrLf & "Valor: " & Format(EE4.Valor_a_prazo, "###,##.00 " & "KZ")
                    Dim Info2 As String = "Prazo: " & FactProd2.PrazoDePagamento & " " & "dias"
                    Dim Info3 As String = "Nº de prestações: " & FactProd2.NumeroDePrestacoes
                    Dim Info4 As String = "Taxa de juros: " & Format(FactProd2.PrazoTaxaDeJuros, "###,##.00 " & "%")
                    Dim Info5 As String = "Juros: " & Format(FactProd2.PrazoTaxaDeJuros, "###,##.00 " & "KZ")
                    FactProd2.InfSobreDivida = Info1 & vbCrLf & Info2 & vbCrLf & Info3 & vbCrLf & Info4 & vbCrLf & Info5


                Else
                    FactProd2.PrazoDePagamento = 0
                    FactProd2.PrazoTaxaDeJuros = 0.0
                    FactProd2.NumeroDePrestacoes = 0
                End If


                ' The label is reset first so that every path below assigns it exactly once.
                FactProd2.InfDe2Via = ""

                ' Via50 is tested only by its first character. A value starting with "2" with the
                ' flag on gives the second-copy wordings; anything else gives ORIGINAL or
                ' DUPLICADO. In either case Numero_da_via50 = 1 picks the original wording and any
                ' other number picks the duplicate wording. Example: Via50 "2", flag False and
                ' copy 2 give "DUPLICADO".
                If Left(Via50, 1) = "2" And Motrar_Expressao_de_segunda_via50 = True Then
                    If Numero_da_via50 = 1 Then
                        FactProd2.InfDe2Via = "2ª Via (Em conformidade com o original)"
                    Else
                        FactProd2.InfDe2Via = "2ª Via-Duplicado (Em conformidade com o Original)"
                    End If
                Else
                    If Numero_da_via50 = 1 Then
                        FactProd2.InfDe2Via = "ORIGINAL"
                    Else
                        FactProd2.InfDe2Via = "DUPLICADO"
                    End If


                End If

                ' TipoDeEmissao is compared case-sensitively against "FT", "FR" and "VD". Any
                ' other value, including lower case, leaves the narrative empty.
                If EE4.TipoDeEmissao = "FT" Then

                    ' Replace turns every full stop of the amount in words into a semicolon,
                    ' including the one appended earlier. The sentence then reads "São <words>; a
                    ' liquidar até <dd-mm-yyyy>.".
                    Dim Po56 As String = "São " & FactProd2.GlobalPorExtensoTextoPADRAO.Replace(".", ";")
                    Dim Po2 As String = " a liquidar até " & FactProd2.DataPrazoPgmto & "."
                    FactProd2.NarrativaDaFactura = Po56 + Po2

                ElseIf EE4.TipoDeEmissao = "FR" Then
                    ' The receipt sentences quote NumeroDaFacturaAGT and the amount in words,
                    ' which already ends with its own full stop.
                    Dim Po56 As String = "Recebemos, referente ao pagamento da Factura/Recibo nº " & FactProd2.NumeroDaFacturaAGT
                    Dim Po2 As String = ", o valor de " & FactProd2.GlobalPorExtensoTextoPADRAO & ""
                    FactProd2.NarrativaDaFactura = Po56 + Po2

                ElseIf EE4.TipoDeEmissao = "VD" Then
                    'Nao teremos
                    Dim Po56 As String = "Recebemos, referente ao pagamento do documento " & FactProd2.NumeroDaFacturaAGT
                    Dim Po2 As String = ", o valor de " & FactProd2.GlobalPorExtensoTextoPADRAO & ". Através das seguintes formas de pagamento:"
                    FactProd2.NarrativaDaFactura = Po56 + Po2
                Else
                    Dim Po56 As String = ""
                    Dim Po2 As String = ""
                    FactProd2.NarrativaDaFactura = ""
                End If

                'Totalmente Datado 19-12-2019

                Dim TxtTit01 As String = ""
                Dim TxtValor01 As String = ""
                ' A foreign-currency sale always shows both the words and the dollar total, one
                ' per line, ignoring the caller's two flags.
                If EE4.VendaEmMoedaEstrangeira = True Then
                    TxtTit01 = "TOTAL POR EXTENSO:" + vbCrLf + "TOTAL EM DÓLAR:"
                    TxtValor01 = FactProd2.GlobalPorExtensoTextoAOA + vbCrLf + FactProd2.GlobalTotalGeralEmDolarTexto
                Else
                    ' For local-currency sales the two caller flags pick the footer: words only,
                    ' dollar only, or nothing when both are set or both are clear.
                    If Mostrar_Valor_por_Extenso50 = True And Mostrar_Valor_Em_Dolar50 = False Then
                        TxtTit01 = TxtTit01 + "TOTAL POR EXTENSO:"
                        TxtValor01 = FactProd2.GlobalPorExtensoTextoAOA

                    ElseIf Mostrar_Valor_por_Extenso50 = False And Mostrar_Valor_Em_Dolar50 = True Then
                        TxtTit01 = "TOTAL EM DÓLAR:"
                        TxtValor01 = FactProd2.GlobalTotalGeralEmDolarTexto

                    Else
                        TxtTit01 = ""
                        TxtValor01 = ""

                    End If
                End If


                FactProd2.TextoLegendaPorExtensoComDolar = TxtTit01
                FactProd2.TextoValorPorExtensoComDolar = TxtValor01

                'Totalmente Datado 2019-12-11
                Dim InfoClienteP1 As String = "Exmo (s) Sr.(s) " & vbCrLf & UCase(EE4.Nome_Cliente)
                ' Each client line begins with its own line break, so a line can be dropped by
                ' setting it to "" without leaving a blank line.
                Dim InfoClienteP2 As String = vbCrLf & "NIF: " & EE4.NifDoCliente
                Dim InfoClienteP2New As String = vbCrLf & "NIF: " & EE4.NifDoCliente
                Dim InfoClienteP3 As String = vbCrLf & "TEL: " & EE4.TelefoneDoCliente
                ' Phone numbers shorter than 8 characters are omitted. Reading Length on a Nothing
                ' phone value would throw NullReferenceException.
                If EE4.TelefoneDoCliente.Length < 8 Then
                    InfoClienteP3 = ""
                End If

                Dim NIF_ConsumidorFinal As String = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.NIF_ConsumidorFinalFacturas

                Dim NifDoCompradorEhoDoConsumidorFinal1 As Boolean = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.NifDoCompradorEhoDoConsumidorFinal

                ' A client NIF counts as missing when it is "VAZIO" (any casing), shorter than 4
                ' characters, or "999999999". It is then replaced by the configured final-consumer
                ' NIF or left blank, depending on NifDoCompradorEhoDoConsumidorFinal. Because Or
                ' evaluates every operand, a Nothing NIF throws at Length.
                If UCase(EE4.NifDoCliente) = "VAZIO" Or EE4.NifDoCliente.Length < 4 Or EE4.NifDoCliente = "999999999" Then
                    If NifDoCompradorEhoDoConsumidorFinal1 = True Then
                        InfoClienteP2 = vbCrLf & "NIF: " & NIF_ConsumidorFinal
                        InfoClienteP2New = "NIF: " & NIF_ConsumidorFinal
                    Else
                        InfoClienteP2 = vbCrLf & "NIF: "
                        InfoClienteP2New = "NIF: "
                    End If

                End If

                ' The stored client address is converted from XML into header text by the
                ' EnderecoAGT helper.
                Dim DeCasCliente92 As String = EnderecoAGT.CONVERTER_DE_XML_PARA_CABECALHO_DO_RELATORIO(EE4.MoradaDoCLiente)

                Dim InfoClienteP4 As String = vbCrLf & DeCasCliente92

                ' The final-consumer case overrides the NIF fallback above in every case and drops
                ' the address line from the large header.
                If EhConsumidorFinal5 = True Then

                    InfoClienteP2 = vbCrLf & "NIF: " & NIF_ConsumidorFinal
                    InfoClienteP4 = ""
                    InfoClienteP2New = "NIF: " & NIF_ConsumidorFinal
                End If


                ' The large header joins the greeting and name, then the NIF, phone and address
                ' lines, each of which already starts with its own line break.
                FactProd2.InfDoClienteParaCabecalhoGrande = InfoClienteP1 + InfoClienteP2 + InfoClienteP3 + InfoClienteP4

                ' The small header prints the client name as stored, not upper-cased, and puts the
                ' NIF line under it.
                FactProd2.InfDoClienteParaCabecalhoPequeno = "Cliente: " & EE4.Nome_Cliente & vbCrLf & InfoClienteP2New
                FactProd2.ObservacaoDoRegimeDoIva = NAVEGANDO.NÓS_GOSTAMOS.DE_EMPRESA2.Regime_do_IVA
                FactProd2.NomeCliente = EE4.Nome_Cliente
                ' Only the display name is replaced; the headers built above still use the
                ' original "SN" name.
                If UCase(FactProd2.NomeCliente) = "SN" Then FactProd2.NomeCliente = "Consumidor Final"


                'Totalmente Datado
                Dim Ji As String = EE4.EnderecoDeDescarga.EnderecoCompleto & ""
                ' Concatenating with "" turns a Nothing delivery address into an empty string,
                ' which is kept as is. Only "VAZIO" in any casing is shown as "----".
                If UCase(Ji) <> "VAZIO" Then
                    FactProd2.InfEnderecoDetalhaCli = Ji
                Else
                    FactProd2.InfEnderecoDetalhaCli = "----"
                End If


                'Totalmente Datada (06.Abril.2019)
                If FactProd2.TaxaDoIVA > 0 Then

                    ' FormatNumber uses the current culture with two decimals, so 14 shows as
                    ' "14,00" under a Portuguese culture. A zero or negative rate uses the literal
                    ' "0,00".
                    FactProd2.TaxaDoIVAString = FormatNumber(FactProd2.TaxaDoIVA, 2) & ""
                Else
                    FactProd2.TaxaDoIVAString = "0,00"
                End If


                'Totalmente Datdao 05-02-2020
                Dim Ctrl As String
                ' The alternative two-line description puts the name first. The second line holds
                ' the quantity with the fixed "(Un) x" unit, the unit price with consumption tax
                ' and, after six spaces, the line total with that tax.
                Dim QtdUnidadeEPUniDesconto As String
                Dim totSDesc As String

                Ctrl = FactProd2.NomeProduto & vbCrLf
                QtdUnidadeEPUniDesconto = FactProd2.QtdProduto & "(" & "Un" & ") x " & FactProd2.PUintarioComDescontoComIcTexto
                totSDesc = "      " & FactProd2.PTotalComDescontoComIcTexto
                FactProd2.AuxNomeProdutoDetalhadoFP = Ctrl + QtdUnidadeEPUniDesconto + totSDesc


                FactProd2.CaminhoLogo1 = VARIAVEIS_DE_CONEXAO.dalbenia.Caminho_completo_da_foto_do_Logotipo
                FactProd2.RodapePublicidadeJALNEVAN = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeSIGE
                ' InfoCertificadoAGT joins the sale's QuatroDigitosDoHash and the configured
                ' footer text with a dash.
                FactProd2.InfoCertificadoAGT = EE4.QuatroDigitosDoHash & "-" & NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeAGT

                '90-06-2019
                FactProd2.NomeCompletoDoUsuario = EE4.Nome_do_Atendente
                ' The attendant's full name and username are copied from the sale header.
                FactProd2.NomeDeUsuario = EE4.Username

                Dim NifDaE As String = ""
                Dim ENDE As String = ""
                Dim CON As String = ""
                Dim EM As String = ""
                Dim Logo402 As String = ""
                Dim Logo401 As String = ""
                Dim Fundo403 As String = ""
                Dim Prova01 As String = ""
                Dim LegendaModoDeUso55 As String = ""

                Dim InfoBancariaP55 As String = ""

                ' The company block has two sources. When ModoDeUsoDoJALNEVAN is "FORMAÇÃO"
                ' (upper-cased), it uses the fixed DE_PROGRAMADOR values, a fixed region line, the
                ' usage-mode legend, and one image under Application.StartupPath for both logo and
                ' background. Otherwise it uses the company's own NÓS_SOMOS data, with Logo.png
                ' and Fundo.png from the company photo folder.
                If UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_EXPOSICAO.ModoDeUsoDoJALNEVAN) = "FORMAÇÃO" Then
                    LegendaModoDeUso55 = moduloparanada2020.Mensagem_de_Modo_de_uso
                    NifDaE = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_NIF_da_empresa
                    Prova01 = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_EmailDaEmpresa
                    CON = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_TelefoneDaEmpresa
                    ENDE = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_EnderecoDaEmpresa
                    EM = "Uíge - Angola"
                    Logo401 = UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_NomeDaEmpresa)
                    Logo402 = Application.StartupPath & "/Logonata.png"
                    Fundo403 = Application.StartupPath & "/Logonata.png"
                    InfoBancariaP55 = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InformacaoBancaria
                Else
                    LegendaModoDeUso55 = ""

                    NifDaE = NAVEGANDO.NÓS_SOMOS.Contribuinte
                    Prova01 = NAVEGANDO.NÓS_SOMOS.Email
                    CON = NAVEGANDO.NÓS_SOMOS.Telefones
                    ' The company address is built from door number, street and city by
                    ' CRIAR_ENDERECO_DETALHADO, with an empty fourth argument.
                    ENDE = EnderecoAGT.CRIAR_ENDERECO_DETALHADO(NAVEGANDO.NÓS_SOMOS.NumeroDaPorta, NAVEGANDO.NÓS_SOMOS.NomeDaRua, NAVEGANDO.NÓS_SOMOS.City, "")
                    EM = NAVEGANDO.NÓS_SOMOS.Provincia & " - " & NAVEGANDO.NÓS_SOMOS.Country_Name
                    Logo401 = UCase(NAVEGANDO.NÓS_SOMOS.Designacao)
                    Logo402 = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/" & "Logo.png"
                    Fundo403 = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/" & "Fundo.png"

                End If

                Dim EDD As EnderecoAGT = EE4.EnderecoDeDescarga
                Dim DataPrometida As String = Left(EE4.DataEntregaProduto, 10)
                Dim Narrativa1 As String = "Os Bens/Serviços foram colocados à disposição do adquirente na data e local do documento"
                ' The sale and delivery dates are compared as text over their first 10 characters.
                ' When they differ, the sentence names the delivery date's first 10 characters;
                ' otherwise it refers to the document's own date and place.
                If Left(EE4.DataVenda, 10) <> Left(EE4.DataEntregaProduto, 10) Then
                    Narrativa1 = "Os Bens/Serviços foram colocados à disposição do adquirente a " & DataPrometida
                End If
                Dim Narrativa2 As String = "."

                ' For home delivery the sentence adds the client's premises, and it quotes the
                ' full delivery address unless the buyer is a final consumer. Without home
                ' delivery the sentence just ends with a full stop.
                If EE4.FizemosEntregaAoDomicilio = True Then
                    If EhConsumidorFinal5 = True Then
                        Narrativa2 = " e nas suas instalações."
                    Else
                        Narrativa2 = " e nas suas instalações, cito: " & EDD.EnderecoCompleto & "."
                    End If
                Else

                    Narrativa2 = "."
                End If

                FactProd2.NarrativaDataEntrega = Narrativa1 + Narrativa2

                Dim T4 As New ContaBancariaINF(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
                T4 = NAVEGANDO.NÓS_GOSTAMOS.DE_BANCOS
                ' Whatever the training branch stored in InfoBancariaP55 is replaced here, so the
                ' bank text on the row always comes from DadosDasContas of
                ' NAVEGANDO.NÓS_GOSTAMOS.DE_BANCOS.
                InfoBancariaP55 = T4.DadosDasContas

                Dim BANCO01 As String = ""
                Dim NumeroCONTA22 As String = ""
                Dim IBAN00 As String = ""
                Dim Contagem As Integer = 0

                ' Every bank after the first is preceded by a line break. Two banks give "A" &
                ' vbCrLf & "B" in each of the three lists, and an empty bank list leaves all three
                ' as "".
                For Each Bank As ContaBancariaINF In NAVEGANDO.NÓS_GOSTAMOS.LISTA_DE_BANCOS
                    Contagem = Contagem + 1
                    Dim Separador1 As String = vbCrLf
                    If Contagem = 1 Then Separador1 = ""
                    BANCO01 = BANCO01 + Separador1 + Bank.Apelido_do_Banco01
                    NumeroCONTA22 = NumeroCONTA22 + Separador1 + Bank.Numero_de_Conta01
                    IBAN00 = IBAN00 + Separador1 + Bank.IBAN01
                Next

                FactProd2.BancosTodosApelidos = BANCO01
                FactProd2.BancosTodasContas = NumeroCONTA22
                FactProd2.BancosIbans = IBAN00

                FactProd2.LegendaModoDeUso = LegendaModoDeUso55
                FactProd2.NifDaEmpresa = NifDaE
                FactProd2.EmailDaEmpresa = Prova01
                FactProd2.DadoTelefonico = CON
                FactProd2.EnderecoDaEmpresa = ENDE
                FactProd2.NomeDaEmpresa = Logo401
                FactProd2.LogoDaEmpresa = Logo402
                FactProd2.FotoDoFundo = Fundo403

                ' The header has five lines: NIF, address, region, email and phone. The last line
                ' has no trailing break.
                Dim ComercioDoCabecalho1 As String = "NIF: " & FactProd2.NifDaEmpresa & vbCrLf
                Dim ComercioDoCabecalho2 As String = FactProd2.EnderecoDaEmpresa & vbCrLf
                Dim ComercioDoCabecalho3 As String = EM & vbCrLf
                Dim ComercioDoCabecalho4 As String = "Email: " & FactProd2.EmailDaEmpresa & vbCrLf
                Dim ComercioDoCabecalho5 As String = "Tel: " & FactProd2.DadoTelefonico
                FactProd2.CabecalhoDoRelatorio = ComercioDoCabecalho1 + ComercioDoCabecalho2 + ComercioDoCabecalho3 + ComercioDoCabecalho4 + ComercioDoCabecalho5

                ' The small header is an exact copy of the full header in this builder.
                FactProd2.CabecalhoDoRelatorioPequeno = FactProd2.CabecalhoDoRelatorio

                FactProd2.InfBancariaDaEmpresa = InfoBancariaP55
                Dim DiaDeHoje21 As String = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
                Dim MesActual57 As String = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Month, 2)


                ' The signature date uses the current clock, not the sale date, so a reprint shows
                ' the day of the reprint, e.g. "UÍGE, AOS 05 DE <mês> DE <ano>". The month name
                ' comes from Soldevan.
                FactProd2.DataAssinatura = "UÍGE, AOS " & DiaDeHoje21 & " DE " & Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month) & " DE " & Now.Year
                ' DataDeAgora is today's date converted to text with the current culture and cut
                ' to its first 10 characters.
                FactProd2.DataDeAgora = Left(Now.Date, 10)
                FactProd2.RodapeDespedida1 = "Obrigado pela vossa Prferência." & vbCrLf & "Volte sempre"
                FactProd2.AuxCorDoModeloDaFactura = "Red"
                ' When SIGE_Estamos_em_teste is on, every row gets the pro-forma title and the
                ' caller's Modelo_da_factura50; otherwise both texts are empty.
                If NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste = True Then
                    FactProd2.TextoDeProformidade = "FACTURA PRÓ-FORMA"
                    FactProd2.TextoModeloFactura = Modelo_da_factura50
                Else
                    FactProd2.TextoDeProformidade = ""
                    FactProd2.TextoModeloFactura = ""

                End If
                ' A fresh instance is created on each pass, so rows never share state; only the
                ' local accumulators carry over between rows.
                Lista30.Add(FactProd2)
            Loop
            ' The reader is closed before the return. The Finally then closes the connection as
            ' the method returns the list.
            Dr10.Close()
            Return Lista30
            Finally
            Con09.Close()
            End Try
            'Fim Do Caso Verdadeiro
        Else
            ' Retornar Dados em Vazio

            Dim ListaF As New List(Of FacturaEncoRELATORIO)
            ' Sample path: every argument is passed on unchanged, including
            ' Mostrar_texto_de_garantia50, and the sample rows are returned as they are.
            ListaF = LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA_TESTE(Codigo_da_Venda50, Via50, Numero_da_via50, Mostrar_Valor_por_Extenso50, Mostrar_Valor_Em_Dolar50, Motrar_Expressao_de_segunda_via50, Modelo_da_factura50, CodigoDaMoedaPadrao50, Mostrar_texto_de_garantia50)

            Return ListaF
        End If

        '------------------------------------------------------------------------

    End Function

    ''' <summary>
    ''' Builds two sample rows shaped like the real ones from the header returned by
    ''' EncomendaParaRelatorio444.BUSCAR_UMA_VENDA_TESTE("0") and from fixed line values, with no
    ''' detail query. The arguments play the same roles as in the public builder. It still reads the
    ''' shared company, bank, rate and setting values, so those sources are consulted even for
    ''' sample output.
    ''' </summary>
    Private Shared Function LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA_TESTE(Codigo_da_Venda50 As String, Via50 As String, Numero_da_via50 As Integer, Mostrar_Valor_por_Extenso50 As Boolean, Mostrar_Valor_Em_Dolar50 As Boolean, Motrar_Expressao_de_segunda_via50 As Boolean, Modelo_da_factura50 As String, CodigoDaMoedaPadrao50 As String, Optional Mostrar_texto_de_garantia50 As Boolean = False) As List(Of FacturaEncoRELATORIO)

        Dim E4 As New EncomendaParaRelatorio444
        E4 = EncomendaParaRelatorio444.BUSCAR_UMA_VENDA_TESTE("0")
        ' The final-consumer test uses the same rule as the public builder, applied to the sample
        ' header.
        Dim EhConsumidorFinal5 As Boolean = UCase(E4.Nome_Cliente) = "CONSUMIDOR FINAL" Or E4.CodigoCliente = "0"
        Dim ApelidoDaMoeda51 As String = NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO.ApelidoDaMoeda
        Dim MostrarCodigoMotivoIsencao1 As Boolean = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.MostrarCodigoMotivoIsencao

        Dim Lista30 As New List(Of FacturaEncoRELATORIO)
        Dim Contador As Integer = 0
        Dim PTotalSemDesconto721 = 0.0
        Dim Contador001 As Integer = 0
        Dim TotalTributavel As Double = 0.0
        Dim TotalNaoTributavel As Double = 0.0
        Dim ValorTributavel720 As Double = 0.0
        Dim ObservacaoDeImpostos08 As String = ""

        Dim GlobalPagina19 As Double = 0.0
        Dim GlobalPagina29 As Double = 0.0
        Dim GlobalPagina39 As Double = 0.0


        Dim GlobalTotalSemDesconto901 As Double = 0.0
        Dim GlobalTotalComDescontoSemIC3 As Double = 0.0
        Dim GlobalDescontoComercial As Double = 0.0
        Dim GlobalDescontoFinanceiro2 As Double = 0.0
        Dim GlobalDescontoTodos As Double = 0.0
        Dim GlobalTotalComDescontoComIC As Double = 0.0
        Dim GlobalImpostoConsumo4 As Double = 0.0
        Dim GlobalValorLiquidoSemAdiantaTexto27 As Double = 0.0
        Dim GlobalValorLiquidoTexto22 As Double = 0.0

        ' Runs exactly two passes, with Contador at 1 and then at 2.
        Do While Contador < 2
            Contador = Contador + 1
            Dim FactProd2 As New FacturaEncoRELATORIO
            FactProd2.Numeracao = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Contador, 3)
            Dim CodigoDoProduto749 As String = "0"
            Dim PUnitarioSemDescontado720, Quantidade48, Desconto40, PUnitarioComDescontoSemIc721, ImpostoConsumoUnitario57, PUnitarioComDescontoComIC23, TaxaDoImposto740 As Double
            PUnitarioSemDescontado720 = 200000.0
            Quantidade48 = 1
            ImpostoConsumoUnitario57 = 10000.0
            TaxaDoImposto740 = 5.0
            Dim DesignacaoDoProduto749 As String = "Computador Portáctil Sansung 1TB"
            Dim UnidadeDeMedida19 As String = "Un"
            Dim MotivoDaIsencao722 As String = "Motivo de isenção"
            Dim CodigoDoMotIsencao702 As String = "M00"


            Dim Desconto001 As Double = 0
            Dim TempoDeGarantiaEmDias723 As Integer = 7

            FactProd2.CambioDoDolarTexto = CodigoDoMotIsencao702

            If Contador = 2 Then
                DesignacaoDoProduto749 = "Teclado Sem Fio AZERTY - Co Mouse"
                PUnitarioSemDescontado720 = 15000.0
                TaxaDoImposto740 = 5.0
                ImpostoConsumoUnitario57 = 750.0
            End If

            FactProd2.InfoAnulamento = FactProd2.InfoAnulamento
            FactProd2.NomeProduto = DesignacaoDoProduto749
            FactProd2.NomeUnidade = UnidadeDeMedida19
            FactProd2.MotivoIsencao = MotivoDaIsencao722
            FactProd2.CodigoDoMotIsencao = CodigoDoMotIsencao702
            Dim MotivoIsencaoComposto903 As String = ""
            ' Here the code enters MotivoIsencaoComposto as "[M00]-" only when
            ' MostrarCodigoMotivoIsencao is set, and it is not added to the product name.
            If MostrarCodigoMotivoIsencao1 = True Then
                MotivoIsencaoComposto903 = "[" & FactProd2.CodigoDoMotIsencao & "]-"
            End If

            FactProd2.MotivoIsencaoComposto = MotivoIsencaoComposto903 + FactProd2.MotivoIsencao


            FactProd2.CodigoProduto = (CodigoDoProduto749)
            FactProd2.PUnitarioSemDescontado = PUnitarioSemDescontado720
            FactProd2.QtdProduto = Quantidade48
            FactProd2.TaxaDoIVA = TaxaDoImposto740
            FactProd2.ImpostoConsumoUnitario = ImpostoConsumoUnitario57

            FactProd2.DescontoComercialUnitario = Desconto001

            Dim DescontoComercialPercentual As Double = 0.0
            FactProd2.DescontoComercialUnitarioPercentual = DEFINIR_PRECISAO_DECIMAL(DescontoComercialPercentual, 3)


            FactProd2.PUnitarioComDescontoSemIc = FactProd2.PUnitarioSemDescontado - FactProd2.DescontoComercialUnitario
            FactProd2.PUnitarioComDescontoComIC = FactProd2.PUnitarioComDescontoSemIc + FactProd2.ImpostoConsumoUnitario
            FactProd2.PTotalSemDesconto = FactProd2.PUnitarioSemDescontado * FactProd2.QtdProduto
            FactProd2.DescontoComercialTotal = FactProd2.DescontoComercialUnitario * FactProd2.QtdProduto
            FactProd2.PTotalComDescontoSemIC = FactProd2.PUnitarioComDescontoSemIc * FactProd2.QtdProduto
            FactProd2.ImpostoConsumoTotal = FactProd2.ImpostoConsumoUnitario * FactProd2.QtdProduto
            FactProd2.PTotalComDescontoComIC = FactProd2.PUnitarioComDescontoComIC * FactProd2.QtdProduto

            FactProd2.PUintarioSemDescontoSemIcTexto = COLOCAR_NO_FORMATO_CLIENTE(FactProd2.PUnitarioSemDescontado, ModoDuplo:=False, CodigoDaMoedaPadrao50, 4)
            FactProd2.DescontoComercialUnitarioTexto = COLOCAR_NO_FORMATO_CLIENTE(FactProd2.DescontoComercialUnitario, ModoDuplo:=False, CodigoDaMoedaPadrao50, 4)
            Dim DescontoComercialUnitarioPercentualTexto924 As String = COLOCAR_NO_FORMATO_CLIENTE(FactProd2.DescontoComercialUnitarioPercentual, ModoDuplo:=False, CodigoDaMoedaPadrao50, 4)

            FactProd2.DescontoComercialUnitarioPercentualTexto = DescontoComercialUnitarioPercentualTexto924
            FactProd2.PUintarioComDescontoSemIcTexto = COLOCAR_NO_FORMATO_CLIENTE(FactProd2.PUnitarioComDescontoSemIc, ModoDuplo:=False, CodigoDaMoedaPadrao50, 4)
            FactProd2.PUintarioComDescontoComIcTexto = COLOCAR_NO_FORMATO_CLIENTE(FactProd2.PUnitarioComDescontoComIC, ModoDuplo:=False, CodigoDaMoedaPadrao50, 4)
            FactProd2.QtdProdutoTexto = COLOCAR_NO_FORMATO_CLIENTE(FactProd2.QtdProduto, ModoDuplo:=True, FactProd2.NomeUnidade, 4)

            FactProd2.PTotalSemDescontoTexto = COLOCAR_NO_FORMATO_CLIENTE(FactProd2.PTotalSemDesconto, ModoDuplo:=False, CodigoDaMoedaPadrao50, 4)
            FactProd2.DescontoComercialTotalTexto = COLOCAR_NO_FORMATO_CLIENTE(FactProd2.DescontoComercialTotal, ModoDuplo:=False, CodigoDaMoedaPadrao50, 4)
            FactProd2.PTotalComDescontoSemIcTexto = COLOCAR_NO_FORMATO_CLIENTE(FactProd2.PTotalComDescontoSemIC, ModoDuplo:=False, CodigoDaMoedaPadrao50, 4)
            FactProd2.PTotalComDescontoComIcTexto = COLOCAR_NO_FORMATO_CLIENTE(FactProd2.PTotalComDescontoComIC, ModoDuplo:=False, CodigoDaMoedaPadrao50, 4)

            ' After the second row the totals are 215000 without tax, 225750 with tax and 10750 of
            ' consumption tax; the commercial discount stays 0.
            GlobalTotalSemDesconto901 = GlobalTotalSemDesconto901 + DEFINIR_PRECISAO_DECIMAL(FactProd2.PTotalSemDesconto, 2)
            GlobalTotalComDescontoSemIC3 = GlobalTotalComDescontoSemIC3 + DEFINIR_PRECISAO_DECIMAL(FactProd2.PTotalComDescontoSemIC, 2)
            GlobalDescontoComercial = GlobalDescontoComercial + DEFINIR_PRECISAO_DECIMAL(FactProd2.DescontoComercialTotal, 2)
            GlobalDescontoFinanceiro2 = DEFINIR_PRECISAO_DECIMAL(E4.Valor_Desconto_Financeiro, 2)


            GlobalDescontoTodos = GlobalDescontoComercial + GlobalDescontoFinanceiro2

            GlobalTotalComDescontoComIC = GlobalTotalComDescontoComIC + DEFINIR_PRECISAO_DECIMAL(FactProd2.PTotalComDescontoComIC, 2)
            GlobalImpostoConsumo4 = GlobalImpostoConsumo4 + DEFINIR_PRECISAO_DECIMAL(FactProd2.ImpostoConsumoTotal, 2)
            GlobalValorLiquidoSemAdiantaTexto27 = DEFINIR_PRECISAO_DECIMAL(GlobalTotalComDescontoComIC - GlobalDescontoFinanceiro2, 2)

            ' Here the net also subtracts the sample header's advance. GlobalValorLiquidoTexto22,
            ' and with it the words, the converted total and the change, therefore reflect the
            ' amount after the advance.
            GlobalValorLiquidoTexto22 = DEFINIR_PRECISAO_DECIMAL(GlobalValorLiquidoSemAdiantaTexto27 - E4.Valor_Adiantado, 2)


            FactProd2.GlobalTotalSemDescontoTexto = COLOCAR_NO_FORMATO_CLIENTE(GlobalTotalSemDesconto901, ModoDuplo:=False, CodigoDaMoedaPadrao50, 4)
            FactProd2.GlobalDescontoComercialTexto = COLOCAR_NO_FORMATO_CLIENTE(GlobalDescontoComercial, ModoDuplo:=False, CodigoDaMoedaPadrao50, 4)
            FactProd2.GlobalTotalComDescontoSemIcTexto = COLOCAR_NO_FORMATO_CLIENTE(GlobalTotalComDescontoSemIC3, ModoDuplo:=False, CodigoDaMoedaPadrao50, 4)
            FactProd2.GlobalImpostoConsumoTexto = COLOCAR_NO_FORMATO_CLIENTE(GlobalImpostoConsumo4, ModoDuplo:=False, CodigoDaMoedaPadrao50, 4)
            FactProd2.GlobalTotalComDescontoComIcTexto = COLOCAR_NO_FORMATO_CLIENTE(GlobalTotalComDescontoComIC, ModoDuplo:=False, CodigoDaMoedaPadrao50, 4)
            FactProd2.GlobalDescontoFinanceiroTexto = COLOCAR_NO_FORMATO_CLIENTE(GlobalDescontoFinanceiro2, ModoDuplo:=False, CodigoDaMoedaPadrao50, 4)

            FactProd2.GlobalValorAdiantadoTexto = COLOCAR_NO_FORMATO_CLIENTE(E4.Valor_Adiantado, ModoDuplo:=False, CodigoDaMoedaPadrao50, 4)
            FactProd2.GlobalValorLiquidoSemAdiantaTexto = COLOCAR_NO_FORMATO_CLIENTE(GlobalValorLiquidoSemAdiantaTexto27, ModoDuplo:=False, CodigoDaMoedaPadrao50, 4)
            FactProd2.GlobalValorLiquidoTexto = COLOCAR_NO_FORMATO_CLIENTE(GlobalValorLiquidoTexto22, ModoDuplo:=False, CodigoDaMoedaPadrao50, 4)
            FactProd2.GlobalDescontoTodosTexto = COLOCAR_NO_FORMATO_CLIENTE(GlobalDescontoTodos, ModoDuplo:=False, CodigoDaMoedaPadrao50, 4)
            FactProd2.GlobalValorPagoTexto = COLOCAR_NO_FORMATO_CLIENTE(E4.Valor_JaLiquidado, ModoDuplo:=False, CodigoDaMoedaPadrao50, 4)
            ' The credit amount text here is the sample header's Valor_a_prazo taken directly.
            FactProd2.GlobalValorApagarAprazoTexto = COLOCAR_NO_FORMATO_CLIENTE(E4.Valor_a_prazo, ModoDuplo:=False, CodigoDaMoedaPadrao50, 4)

            FactProd2.CodigoDaMoedaDoDocumento = E4.CodigoDaMoedaDoDocumento

            'UNIVERSAL 20-08-2014
            Dim Lp01 As Integer = ModuloRelatorio.Numero_de_Produtos_por_pagina_01_Geral
            Dim Lp02 As Integer = ModuloRelatorio.Numero_de_Produtos_por_pagina_02_Geral
            Dim Lp03 As Integer = ModuloRelatorio.Numero_de_Produtos_por_pagina_03_Geral



            ' With only two lines, both fall into page 1 unless Lp01 is below 2.
            If Contador <= Lp01 Then
                GlobalPagina19 = GlobalPagina19 + FactProd2.PTotalComDescontoComIC
            ElseIf Contador > Lp01 And Contador <= Lp02 Then
                GlobalPagina29 = GlobalPagina29 + FactProd2.PTotalComDescontoComIC
            ElseIf Contador > Lp02 And Contador <= Lp03 Then
                GlobalPagina39 = GlobalPagina39 + FactProd2.PTotalComDescontoComIC
            Else

            End If

            FactProd2.UniversalTotalDaPagina1 = DEFINIR_PRECISAO_DECIMAL(GlobalPagina19, 2)
            FactProd2.UniversalTotalDaPagina2 = DEFINIR_PRECISAO_DECIMAL(GlobalPagina29, 2)
            FactProd2.UniversalTotalDaPagina3 = DEFINIR_PRECISAO_DECIMAL(GlobalPagina39, 2)
            FactProd2.UniversalTotalDaPaginaAte2 = DEFINIR_PRECISAO_DECIMAL(FactProd2.UniversalTotalDaPagina1 + FactProd2.UniversalTotalDaPagina2, 2)
            FactProd2.UniversalTotalDaPaginaAte3 = DEFINIR_PRECISAO_DECIMAL(FactProd2.UniversalTotalDaPagina1 + FactProd2.UniversalTotalDaPagina2 + FactProd2.UniversalTotalDaPagina3, 2)

            FactProd2.UniversalTotalDaPagina1Texto = COLOCAR_NO_FORMATO_CLIENTE(FactProd2.UniversalTotalDaPagina1, False, "", 4)
            FactProd2.UniversalTotalDaPagina2Texto = COLOCAR_NO_FORMATO_CLIENTE(FactProd2.UniversalTotalDaPagina2, False, "", 4)
            FactProd2.UniversalTotalDaPagina3Texto = COLOCAR_NO_FORMATO_CLIENTE(FactProd2.UniversalTotalDaPagina3, False, "", 4)
            FactProd2.UniversalTotalDaPaginaAte2Texto = COLOCAR_NO_FORMATO_CLIENTE(FactProd2.UniversalTotalDaPaginaAte2, False, "", 4)
            FactProd2.UniversalTotalDaPaginaAte3Texto = COLOCAR_NO_FORMATO_CLIENTE(FactProd2.UniversalTotalDaPaginaAte3, False, "", 4)

            Dim CotacoesTodas As New Lanrobex.Moeda(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

            FactProd2.CambioDoDolar = E4.TaxaDeCambio

            ' Same rate rule as the public builder: the stored rate for a foreign-currency sample,
            ' otherwise the current "USD" rate.
            If E4.VendaEmMoedaEstrangeira = False Then FactProd2.CambioDoDolar = CotacoesTodas.BUSCAR_TAXA_POR_CODIGO("USD")


            FactProd2.CambioDoDolarTexto = COLOCAR_NO_FORMATO_CLIENTE(FactProd2.CambioDoDolar, ModoDuplo:=False, "", 4)

            FactProd2.GlobalTotalGeralEmDolar = DEFINIR_PRECISAO_DECIMAL(GlobalValorLiquidoTexto22 / FactProd2.CambioDoDolar, 2)

            FactProd2.GlobalTotalGeralEmDolarTexto = COLOCAR_NO_FORMATO_CLIENTE(FactProd2.GlobalTotalGeralEmDolar, ModoDuplo:=False, E4.CodigoDaMoedaEstrangeira, 4)

            FactProd2.GlobalTotalGeralEmDolarTextoLegenda = "Contra valor (" & E4.CodigoDaMoedaEstrangeira & "):"


            FactProd2.GlobalValorEntregueAOA = E4.ValorEntregueAOA
            FactProd2.GlobalValorEntregueAOATexto = COLOCAR_NO_FORMATO_CLIENTE(FactProd2.GlobalValorEntregueAOA, ModoDuplo:=False, CodigoDaMoedaPadrao50, 4)
            FactProd2.GlobalValorEntregueUSD = E4.ValorEntregueUSD
            FactProd2.GlobalValorEntregueUSDTexto = COLOCAR_NO_FORMATO_CLIENTE(FactProd2.GlobalValorEntregueUSD, ModoDuplo:=False, CodigoDaMoedaPadrao50, 4)

            FactProd2.GlobalTrocoAOA = FactProd2.GlobalValorEntregueAOA - GlobalValorLiquidoTexto22
            FactProd2.GlobalTrocoAOATexto = COLOCAR_NO_FORMATO_CLIENTE(FactProd2.GlobalTrocoAOA, ModoDuplo:=False, E4.CodigoDaMoedaPadrao, 4)
            FactProd2.GlobalTrocoUSD = FactProd2.GlobalValorEntregueUSD - FactProd2.GlobalTotalGeralEmDolar
            FactProd2.GlobalTrocoUSDTexto = COLOCAR_NO_FORMATO_CLIENTE(FactProd2.GlobalTrocoUSD, ModoDuplo:=False, E4.CodigoDaMoedaPadrao, 4)

            FactProd2.GlobalRetencaoNaFonte = E4.RetencaoNaFonte
            FactProd2.GlobalRetencaoNaFonteTexto = COLOCAR_NO_FORMATO_CLIENTE(FactProd2.GlobalRetencaoNaFonte, ModoDuplo:=False, E4.CodigoDaMoedaPadrao, 4)

            FactProd2.GlobalAdiantadoAdiantado = E4.Valor_Adiantado
            FactProd2.GlobalAdiantadoAdiantadoTexto = COLOCAR_NO_FORMATO_CLIENTE(FactProd2.GlobalAdiantadoAdiantado, ModoDuplo:=False, E4.CodigoDaMoedaPadrao, 4)

            FactProd2.GlobalPagoAgora = E4.Valor_JaLiquidado
            ' GlobalPagoAgoraTexto receives the Double through implicit conversion, so it uses the
            ' culture's default string form.
            FactProd2.GlobalPagoAgoraTexto = FactProd2.GlobalPagoAgora

            FactProd2.GlobalAprazo = E4.Valor_a_prazo
            FactProd2.GlobalAprazoTexto = FactProd2.GlobalAprazo
            '---------------------------------------

            '----------------------------------------
            Dim QualE As New Torvalor.NumeroPorExtenso

            FactProd2.GlobalPorExtensoTextoAOA = QualE.CONVERTER_PARA_EXTENSO_AOA(GlobalValorLiquidoTexto22)
            FactProd2.GlobalPorExtensoTextoUSD = QualE.CONVERTER_PARA_EXTENSO_AOA_USD_EUR(FactProd2.GlobalTotalGeralEmDolar, E4.CodigoDaMoedaDoDocumento)

            'Totalmente Datado

            FactProd2.InfoDolarLegenda = "Moeda do documento: " & "AOA"

            If UCase(E4.CodigoDaMoedaDoDocumento) <> "AOA" Then
                Dim CambioDoDolar = COLOCAR_NO_FORMATO_CLIENTE(FactProd2.CambioDoDolar, ModoDuplo:=False, "", 4)


                Dim InfoDeCambio = "1,00 " & E4.CodigoDaMoedaPadrao & " = " & CambioDoDolar & E4.CodigoDaMoedaDoDocumento

                Dim InfoDeCambio90 As String = InfoDeCambio + vbCrLf : FactProd2.InfoDolarLegenda = "Moeda padrão:" & vbCrLf & "Moeda do documento:" & vbCrLf & "Câmbio da moeda:" : FactProd2.InfoDolarValor = "AOA" & vbCrLf & E4.CodigoDaMoedaDoDocumento & vbCrLf & InfoDeCambio
            Else
                FactProd2.InfoDolarLegenda = "Moeda padrão:" & vbCrLf & "Moeda do documento:"
                FactProd2.InfoDolarValor = "AOA" & vbCrLf & "AOA"

            End If
            FactProd2.ApelidoDaMoedaPadrao = ApelidoDaMoeda51
            FactProd2.InfoMoedaAndCambio = "Moeda: " & "AOA" & vbCrLf & "Câmbio: " & "10.000"

            FactProd2.GlobalPorExtensoTextoPADRAO = FactProd2.GlobalPorExtensoTextoUSD + "."

            FactProd2.GlobalTrocoPADRAOTexto = COLOCAR_NO_FORMATO_CLIENTE(FactProd2.GlobalTrocoUSD, ModoDuplo:=False, E4.CodigoDaMoedaEstrangeira, 4)

            If E4.VendaEmMoedaEstrangeira = False Then
                FactProd2.GlobalTotalGeralEmDolarTextoLegenda = "Contra valor (" & "USD" & "):"
                FactProd2.GlobalTotalGeralEmDolarTexto = COLOCAR_NO_FORMATO_CLIENTE(FactProd2.GlobalTotalGeralEmDolar, ModoDuplo:=False, "USD", 4)

                FactProd2.GlobalPorExtensoTextoPADRAO = FactProd2.GlobalPorExtensoTextoAOA + "."

                FactProd2.GlobalTrocoPADRAOTexto = COLOCAR_NO_FORMATO_CLIENTE(FactProd2.GlobalTrocoAOA, ModoDuplo:=False, E4.CodigoDaMoedaPadrao, 4)

                Dim Aqui1 As String = COLOCAR_NO_FORMATO_CLIENTE(FactProd2.CambioDoDolar, ModoDuplo:=True, "AOA", 4)
                Dim Aqui2 As String = COLOCAR_NO_FORMATO_CLIENTE(FactProd2.CambioDoDolar, ModoDuplo:=False, "", 4)
                Dim Aqui3 As String = ("1,00 " & "USD" & " = " & Aqui1)
                FactProd2.InfoCambioDoDolarGeral = "Câmbio (" & "USD" & "):" & Aqui2 & "." & "        Isto é, " & Aqui3
                FactProd2.InfoMoedaAndCambio = "Moeda: " & "AOA"

                FactProd2.GlobalValorLiquidoDuploTexto = "" & FactProd2.GlobalValorLiquidoTexto

                FactProd2.GlobalValorLiquidoDuploLegenda = "Total à pagar (" & FactProd2.ApelidoDaMoedaPadrao & "):"

            Else
                Dim Aqui1 As String = COLOCAR_NO_FORMATO_CLIENTE(FactProd2.CambioDoDolar, ModoDuplo:=True, "AOA", 4)
                Dim Aqui2 As String = COLOCAR_NO_FORMATO_CLIENTE(FactProd2.CambioDoDolar, ModoDuplo:=False, "", 4)
                Dim Aqui3 As String = ("1,00 " & "USD" & " = " & Aqui1)

                FactProd2.InfoCambioDoDolarGeral = "Câmbio (" & "USD" & "):" & Aqui2 & "." & "        Isto é, " & Aqui3
                FactProd2.InfoMoedaAndCambio = "Moeda: " & E4.CodigoDaMoedaEstrangeira & vbCrLf & "Câmbio: " & Aqui2

                FactProd2.GlobalValorLiquidoDuploTexto = FactProd2.GlobalValorLiquidoTexto + vbCrLf + FactProd2.GlobalTotalGeralEmDolarTexto
                FactProd2.GlobalValorLiquidoDuploLegenda = "Total à pagar (" & FactProd2.ApelidoDaMoedaPadrao & "):" & vbCrLf & "Total à pagar (" & E4.CodigoDaMoedaEstrangeira & "):"

            End If

            If E4.VendaEmMoedaEstrangeira = False Then
                FactProd2.InfoCambioDoDolarGeral = ""
            End If


            '-----------------------------------
            FactProd2.NumeroDePrestacoes = E4.Numero_de_prestacoes
            FactProd2.PrazoDePagamento = E4.Prazo_em_dias

            Dim HoraVenda1 As String = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(E4.Hora_Venda, 2)
            Dim MinutoVenda As String = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(E4.Minuto_Venda, 2)
            Dim Segundovenda As String = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(E4.Segundo, 2)
            FactProd2.HoraVenda = HoraVenda1 & ":" & MinutoVenda & ":" & Segundovenda

            FactProd2.DataVenda = FORMATAR_DATA_DD_MM_AAAA_SEPARADOR_TRACO(E4.DataVenda)
            FactProd2.DataHoraVenda = FactProd2.DataVenda & " " & FactProd2.HoraVenda
            FactProd2.DataPrazoPgmto = FORMATAR_DATA_DD_MM_AAAA_SEPARADOR_TRACO(E4.DataPrazoFinalDivida)

            ' The sample rows always carry the sale code "0", whatever code the caller passed.
            FactProd2.CodigoDaVenda = "0"
            FactProd2.NumeroDaFacturaAGT = E4.NumeroDaFacturaAGT
            FactProd2.OrigemDoDocumento = E4.OrigemDoDocumento


            If FactProd2.TaxaDoIVA > 0 Or UCase(FactProd2.CodigoDoMotIsencao) = "IVA" Or UCase(FactProd2.CodigoDoMotIsencao = "NENHUM") Then

                FactProd2.CodigoDoMotIsencao = ""
                FactProd2.CodigoDoMotIsencaoSufixado = ""
                FactProd2.MotivoIsencaoComposto = ""
                FactProd2.MotivoIsencao = ""

            Else
                'Do nada
            End If

            ' The warranty end is the sample sale date plus 7 days for both lines.
            Dim GetDate1 As Date = E4.DataVenda
            Dim MinhaData As Date = GetDate1.AddDays(TempoDeGarantiaEmDias723)
            FactProd2.DataFimGarantia = MinhaData
            FactProd2.TempoDeGarantiaEmMeses = TempoDeGarantiaEmDias723 & " dias"


            Dim FPN9 As String = FactProd2.Numeracao & "    " & FactProd2.NomeProduto & vbCrLf
            Dim FPQ7 As String = FactProd2.QtdProduto & "(" & FactProd2.NomeUnidade & ") X " & FactProd2.PUintarioComDescontoSemIcTexto
            Dim FPTI3 As String = "    " & FactProd2.TaxaDoIVA & "%" & "    " & FactProd2.PUintarioComDescontoComIcTexto & vbCrLf
            Dim FPSub0 As String = FactProd2.PTotalComDescontoComIcTexto & " AOA"

            Dim CodigoDoMotIsencaoE902 As String = ""
            FactProd2.FactPeqDescicao = FPN9 + FPQ7 + FPTI3 + FPSub0 + FactProd2.CodigoDoMotIsencaoSufixado

            'Achar Valor Tributável
            Dim valor_Tributavel90, valor_nao_Tributavel54 As Double
            valor_Tributavel90 = 0.0
            valor_nao_Tributavel54 = 0.0
            PTotalSemDesconto721 = FactProd2.PUnitarioComDescontoSemIc
            ' Both sample lines carry consumption tax, so both totals count as taxable.
            If FactProd2.ImpostoConsumoUnitario > 0 Then
                valor_Tributavel90 = FactProd2.PTotalComDescontoSemIC
            Else
                valor_nao_Tributavel54 = FactProd2.PTotalComDescontoSemIC
            End If

            FactProd2.ValorTributavel = valor_Tributavel90
            FactProd2.ValorNaoTributavel = valor_nao_Tributavel54

            TotalTributavel = TotalTributavel + valor_Tributavel90
            TotalNaoTributavel = valor_nao_Tributavel54

            'Totalmente Datado
            FactProd2.TotalTributavel = TotalTributavel
            FactProd2.TotalNaoTributavel = TotalNaoTributavel
            FactProd2.GlobalTotalTributavelTexto = COLOCAR_NO_FORMATO_CLIENTE(TotalTributavel, ModoDuplo:=True, CodigoDaMoedaPadrao50, 4)
            FactProd2.GlobalTotalNaoTributavelTexto = COLOCAR_NO_FORMATO_CLIENTE(TotalNaoTributavel, ModoDuplo:=True, CodigoDaMoedaPadrao50, 4)


            '90-06-2019
            If E4.OrigemDoDocumento = "I" Then
                FactProd2.OrigemNarracao = "Documento integrado e produzido noutra aplicação."
            ElseIf E4.OrigemDoDocumento = "M" Then
                FactProd2.OrigemNarracao = "Documento proveniente de recuperação ou emissão manual"
            Else
                FactProd2.OrigemNarracao = ""
            End If

            'Caso estja Anulada
            FactProd2.InfoAnulamento = ""
            FactProd2.EstadoDeAnulado = "N"
            If E4.EstaAnulado = True Then

                FactProd2.EstadoDeAnulado = "A"
                Dim Utilizador66 As String = E4.UsuarioUltimaModificacao
                If E4.UsuarioUltimaModificacao = "0" Then
                    Utilizador66 = "Administrador"
                End If
                Dim DataDaModificacao95 As String = DE_DATA_COMPLETA_SAFT_PARA_DATA_COMPLETA_CLIENTE_DD_MM_AAAA(E4.DataUltimaModificacao)

                Dim InfoAnulametoTemporario819 As String = "DOCUMENTO ANULADO!" & vbCrLf & "Utilizador: " & Utilizador66
                FactProd2.InfoAnulamento = InfoAnulametoTemporario819 + vbCrLf & "Data: " & DataDaModificacao95 + vbCrLf & "Motivo: " & E4.MotivoUltimaModificacao
            End If

            Contador001 = Contador001 + 1
            Dim ObservacaoDeImpostos44 As String = ""
            If E4.ValorTributavel < E4.Valor_Total_Com_imposto Then
                ObservacaoDeImpostos44 = "Existem alguns produtos sujeitos ao imposto outros não."
            Else
                ObservacaoDeImpostos44 = "Todos produtos estão isentos ao imposto."
            End If

            FactProd2.ObservacaoDeImpostos01 = "OBS:" & ObservacaoDeImpostos44


            If E4.Valor_a_prazo > 0 Then
                'Caso for divida
                FactProd2.PrazoDePagamento = E4.Prazo_em_dias
                FactProd2.PrazoTaxaDeJuros = 0.0
                FactProd2.NumeroDePrestacoes = E4.Numero_de_prestacoes

                Dim Info1 As String = "PRAZOS DE PAGAMENTO" & vbCrLf & "Valor: " & Format(E4.Valor_a_prazo, "###,##.00 " & "KZ")
                Dim Info2 As String = "Prazo: " & FactProd2.PrazoDePagamento & " " & "dias"
                Dim Info3 As String = "Nº de prestações: " & FactProd2.NumeroDePrestacoes
                Dim Info4 As String = "Taxa de juros: " & Format(FactProd2.PrazoTaxaDeJuros, "###,##.00 " & "%")
                Dim Info5 As String = "Juros: " & Format(FactProd2.PrazoTaxaDeJuros, "###,##.00 " & "KZ")
                FactProd2.InfSobreDivida = Info1 & vbCrLf & Info2 & vbCrLf & Info3 & vbCrLf & Info4 & vbCrLf & Info5


            Else
                FactProd2.PrazoDePagamento = 0
                FactProd2.PrazoTaxaDeJuros = 0.0
                FactProd2.NumeroDePrestacoes = 0
            End If


            FactProd2.InfDe2Via = ""

            ' The copy label follows the same Via50 and Numero_da_via50 rules as the public
            ' builder.
            If Left(Via50, 1) = "2" And Motrar_Expressao_de_segunda_via50 = True Then
                If Numero_da_via50 = 1 Then
                    FactProd2.InfDe2Via = "2ª Via (Em conformidade com o original)"
                Else
                    FactProd2.InfDe2Via = "2ª Via-Duplicado (Em conformidade com o Original)"
                End If
            Else
                If Numero_da_via50 = 1 Then
                    FactProd2.InfDe2Via = "ORIGINAL"
                Else
                    FactProd2.InfDe2Via = "DUPLICADO"
                End If


            End If

            If E4.TipoDeEmissao = "FT" Then

                Dim Po56 As String = "São " & FactProd2.GlobalPorExtensoTextoPADRAO.Replace(".", ";")
                Dim Po2 As String = " a liquidar até " & FactProd2.DataPrazoPgmto & "."
                FactProd2.NarrativaDaFactura = Po56 + Po2

            ElseIf E4.TipoDeEmissao = "FR" Then
                Dim Po56 As String = "Recebemos, referente ao pagamento da Factura/Recibo nº " & FactProd2.NumeroDaFacturaAGT
                Dim Po2 As String = ", o valor de " & FactProd2.GlobalPorExtensoTextoPADRAO & ""
                FactProd2.NarrativaDaFactura = Po56 + Po2

            ElseIf E4.TipoDeEmissao = "VD" Then
                'Nao teremos
                Dim Po56 As String = "Recebemos, referente ao pagamento do documento " & FactProd2.NumeroDaFacturaAGT
                Dim Po2 As String = ", o valor de " & FactProd2.GlobalPorExtensoTextoPADRAO & ". Através das seguintes formas de pagamento:"
                FactProd2.NarrativaDaFactura = Po56 + Po2
            Else
                Dim Po56 As String = ""
                Dim Po2 As String = ""
                FactProd2.NarrativaDaFactura = ""
            End If

            'Totalmente Datado 19-12-2019

            Dim TxtTit01 As String = ""
            Dim TxtValor01 As String = ""
            If E4.VendaEmMoedaEstrangeira = True Then
                TxtTit01 = "TOTAL POR EXTENSO:" + vbCrLf + "TOTAL EM DÓLAR:"
                TxtValor01 = FactProd2.GlobalPorExtensoTextoAOA + vbCrLf + FactProd2.GlobalTotalGeralEmDolarTexto
            Else
                If Mostrar_Valor_por_Extenso50 = True And Mostrar_Valor_Em_Dolar50 = False Then
                    TxtTit01 = TxtTit01 + "TOTAL POR EXTENSO:"
                    TxtValor01 = FactProd2.GlobalPorExtensoTextoAOA

                ElseIf Mostrar_Valor_por_Extenso50 = False And Mostrar_Valor_Em_Dolar50 = True Then
                    TxtTit01 = "TOTAL EM DÓLAR:"
                    TxtValor01 = FactProd2.GlobalTotalGeralEmDolarTexto

                Else
                    TxtTit01 = ""
                    TxtValor01 = ""

                End If
            End If


            FactProd2.TextoLegendaPorExtensoComDolar = TxtTit01
            FactProd2.TextoValorPorExtensoComDolar = TxtValor01

            'Totalmente Datado 2019-12-11
            Dim InfoClienteP1 As String = "Exmo (s) Sr.(s) " & vbCrLf & UCase(E4.Nome_Cliente)
            Dim InfoClienteP2 As String = vbCrLf & "NIF: " & E4.NifDoCliente
            Dim InfoClienteP2New As String = vbCrLf & "NIF: " & E4.NifDoCliente
            Dim InfoClienteP3 As String = vbCrLf & "TEL: " & E4.TelefoneDoCliente
            If E4.TelefoneDoCliente.Length < 8 Then
                InfoClienteP3 = ""
            End If

            Dim NIF_ConsumidorFinal As String = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.NIF_ConsumidorFinalFacturas

            Dim NifDoCompradorEhoDoConsumidorFinal1 As Boolean = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.NifDoCompradorEhoDoConsumidorFinal

            If UCase(E4.NifDoCliente) = "VAZIO" Or E4.NifDoCliente.Length < 4 Or E4.NifDoCliente = "999999999" Then
                If NifDoCompradorEhoDoConsumidorFinal1 = True Then
                    InfoClienteP2 = vbCrLf & "NIF: " & NIF_ConsumidorFinal
                    InfoClienteP2New = "NIF: " & NIF_ConsumidorFinal
                Else
                    InfoClienteP2 = vbCrLf & "NIF: "
                    InfoClienteP2New = "NIF: "
                End If

            End If

            ' A fixed sample address replaces the XML conversion done for real clients.
            Dim DeCasCliente92 As String = "Cidade Modelo, Rua das Flores, Aptº 101"

            Dim InfoClienteP4 As String = vbCrLf & DeCasCliente92

            If EhConsumidorFinal5 = True Then

                InfoClienteP2 = vbCrLf & "NIF: " & NIF_ConsumidorFinal
                InfoClienteP4 = ""
                InfoClienteP2New = "NIF: " & NIF_ConsumidorFinal
            End If


            FactProd2.InfDoClienteParaCabecalhoGrande = InfoClienteP1 + InfoClienteP2 + InfoClienteP3 + InfoClienteP4

            FactProd2.InfDoClienteParaCabecalhoPequeno = "Cliente: " & E4.Nome_Cliente & vbCrLf & InfoClienteP2New
            FactProd2.ObservacaoDoRegimeDoIva = NAVEGANDO.NÓS_GOSTAMOS.DE_EMPRESA2.Regime_do_IVA
            FactProd2.NomeCliente = E4.Nome_Cliente
            If UCase(FactProd2.NomeCliente = "SN") Then FactProd2.NomeCliente = "Consumidor Final"


            'Totalmente Datado


            Dim Ji As String = "FFFFFFFFFFFFFFFFFFF"
            ' The sample delivery address is a fixed literal that never equals "VAZIO", so it is
            ' always copied as is.
            If UCase(Ji) <> "VAZIO" Then
                FactProd2.InfEnderecoDetalhaCli = Ji
            Else
                FactProd2.InfEnderecoDetalhaCli = "----"
            End If


            'Totalmente Datada (06.Abril.2019)
            If FactProd2.TaxaDoIVA > 0 Then

                FactProd2.TaxaDoIVAString = FormatNumber(FactProd2.TaxaDoIVA, 2) & ""
            Else
                FactProd2.TaxaDoIVAString = "0,00"
            End If


            'Totalmente Datdao 05-02-2020
            Dim Ctrl As String
            Dim QtdUnidadeEPUniDesconto As String
            Dim totSDesc As String

            Ctrl = FactProd2.NomeProduto & vbCrLf
            QtdUnidadeEPUniDesconto = FactProd2.QtdProduto & "(" & "Un" & ") x " & FactProd2.PUintarioComDescontoComIcTexto
            totSDesc = "      " & FactProd2.PTotalComDescontoSemIcTexto
            FactProd2.AuxNomeProdutoDetalhadoFP = Ctrl + QtdUnidadeEPUniDesconto + totSDesc


            FactProd2.CaminhoLogo1 = VARIAVEIS_DE_CONEXAO.dalbenia.Caminho_completo_da_foto_do_Logotipo
            FactProd2.RodapePublicidadeJALNEVAN = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeSIGE
            FactProd2.InfoCertificadoAGT = E4.QuatroDigitosDoHash & "-" & NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeAGT

            '90-06-2019
            FactProd2.NomeCompletoDoUsuario = EU2.NOME_COMPLETO
            ' The attendant names come from EU2 here rather than from the sample header.
            FactProd2.NomeDeUsuario = EU2.USER_NAME

            Dim NifDaE As String = ""
            Dim ENDE As String = ""
            Dim CON As String = ""
            Dim EM As String = ""
            Dim Logo402 As String = ""
            Dim Logo401 As String = ""
            Dim Fundo403 As String = ""
            Dim Prova01 As String = ""
            Dim LegendaModoDeUso55 As String = ""

            Dim InfoBancariaP55 As String = ""

            If UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_EXPOSICAO.ModoDeUsoDoJALNEVAN) = "FORMAÇÃO" Then
                LegendaModoDeUso55 = moduloparanada2020.Mensagem_de_Modo_de_uso
                NifDaE = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_NIF_da_empresa
                Prova01 = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_EmailDaEmpresa
                CON = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_TelefoneDaEmpresa
                ENDE = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_EnderecoDaEmpresa
                EM = "Uíge - Angola"
                Logo401 = UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_NomeDaEmpresa)
                Logo402 = Application.StartupPath & "/Logonata.png"
                Fundo403 = Application.StartupPath & "/Logonata.png"
                InfoBancariaP55 = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InformacaoBancaria
            Else
                LegendaModoDeUso55 = ""

                NifDaE = NAVEGANDO.NÓS_SOMOS.Contribuinte
                Prova01 = NAVEGANDO.NÓS_SOMOS.Email
                CON = NAVEGANDO.NÓS_SOMOS.Telefones
                ' A fixed sample company address replaces the CRIAR_ENDERECO_DETALHADO call used
                ' by the public builder.
                ENDE = "Cidade Modelo, Avenida Central, 100"
                EM = NAVEGANDO.NÓS_SOMOS.Provincia & " - " & NAVEGANDO.NÓS_SOMOS.Country_Name
                Logo401 = UCase(NAVEGANDO.NÓS_SOMOS.Designacao)
                Logo402 = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/" & "Logo.png"
                Fundo403 = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/" & "Fundo.png"

            End If

            ' A fixed sample delivery address is quoted in the home-delivery sentence for buyers
            ' who are not final consumers.
            Dim EDD As String = "xxxxxxxxxxxxxxxx"
            Dim DataPrometida As String = Left(E4.DataEntregaProduto, 10)
            Dim Narrativa1 As String = "Os Bens/Serviços foram colocados à disposição do adquirente na data e local do documento"
            If Left(E4.DataVenda, 10) <> Left(E4.DataEntregaProduto, 10) Then
                Narrativa1 = "Os Bens/Serviços foram colocados à disposição do adquirente a " & DataPrometida
            End If
            Dim Narrativa2 As String = "."

            If E4.FizemosEntregaAoDomicilio = True Then
                If EhConsumidorFinal5 = True Then
                    Narrativa2 = " e nas suas instalações."
                Else
                    Narrativa2 = " e nas suas instalações, cito: " & EDD & "."
                End If
            Else

                Narrativa2 = "."
            End If

            FactProd2.NarrativaDataEntrega = Narrativa1 + Narrativa2

            Dim T4 As New ContaBancariaINF(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            T4 = NAVEGANDO.NÓS_GOSTAMOS.DE_BANCOS
            ' As in the public builder, the bank text always ends up from DadosDasContas,
            ' whichever usage mode ran.
            InfoBancariaP55 = T4.DadosDasContas

            Dim BANCO01 As String = ""
            Dim NumeroCONTA22 As String = ""
            Dim IBAN00 As String = ""
            Dim Contagem As Integer = 0

            For Each Bank As ContaBancariaINF In NAVEGANDO.NÓS_GOSTAMOS.LISTA_DE_BANCOS
                Contagem = Contagem + 1
                Dim Separador1 As String = vbCrLf
                If Contagem = 1 Then Separador1 = ""
                BANCO01 = BANCO01 + Separador1 + Bank.Apelido_do_Banco01
                NumeroCONTA22 = NumeroCONTA22 + Separador1 + Bank.Numero_de_Conta01
                IBAN00 = IBAN00 + Separador1 + Bank.IBAN01
            Next

            FactProd2.BancosTodosApelidos = BANCO01
            FactProd2.BancosTodasContas = NumeroCONTA22
            FactProd2.BancosIbans = IBAN00

            FactProd2.LegendaModoDeUso = LegendaModoDeUso55
            FactProd2.NifDaEmpresa = NifDaE
            FactProd2.EmailDaEmpresa = Prova01
            FactProd2.DadoTelefonico = CON
            FactProd2.EnderecoDaEmpresa = ENDE
            FactProd2.NomeDaEmpresa = Logo401
            FactProd2.LogoDaEmpresa = Logo402
            FactProd2.FotoDoFundo = Fundo403

            Dim ComercioDoCabecalho1 As String = "NIF: " & FactProd2.NifDaEmpresa & vbCrLf
            Dim ComercioDoCabecalho2 As String = FactProd2.EnderecoDaEmpresa & vbCrLf
            Dim ComercioDoCabecalho3 As String = EM & vbCrLf
            Dim ComercioDoCabecalho4 As String = "Email: " & FactProd2.EmailDaEmpresa & vbCrLf
            Dim ComercioDoCabecalho5 As String = "Tel: " & FactProd2.DadoTelefonico
            FactProd2.CabecalhoDoRelatorio = ComercioDoCabecalho1 + ComercioDoCabecalho2 + ComercioDoCabecalho3 + ComercioDoCabecalho4 + ComercioDoCabecalho5

            FactProd2.InfBancariaDaEmpresa = InfoBancariaP55
            Dim DiaDeHoje21 As String = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
            Dim MesActual57 As String = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Month, 2)


            ' The signature line uses today's day, month name and year, the same as the public
            ' builder.
            FactProd2.DataAssinatura = "UÍGE, AOS " & DiaDeHoje21 & " DE " & Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month) & " DE " & Now.Year
            FactProd2.DataDeAgora = Left(Now.Date, 10)
            FactProd2.RodapeDespedida1 = "Obrigado pela vossa Prferência." & vbCrLf & "Volte sempre"
            FactProd2.AuxCorDoModeloDaFactura = "Red"
            If NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste = True Then
                FactProd2.TextoDeProformidade = "FACTURA PRÓ-FORMA"
                FactProd2.TextoModeloFactura = Modelo_da_factura50
            Else
                FactProd2.TextoDeProformidade = ""
                FactProd2.TextoModeloFactura = ""

            End If
            Lista30.Add(FactProd2)
        Loop

        ' Always returns exactly two rows, and only the second holds the sample's complete totals.
        Return Lista30

    End Function


End Class
