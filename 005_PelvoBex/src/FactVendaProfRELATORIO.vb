' Turns one sale into the list of row objects an invoice report binds to, one row per item line.
' The public shared method loads the sale header once through
' VendaProfParaRelatorio555.BUSCAR_UMA_VENDA, then reads the item lines from
' tb03DetalheVendaMercadoriasProf over OLE DB and fills one row per line, carrying money sums from
' row to row. For the sale codes "0", "" and "VAZIO" it hands every argument to the private sample
' method, which builds two fixed rows under the same layout rules with filler product and address
' data. Both methods read shared settings from NAVEGANDO, VARIAVEIS_DE_CONEXAO and ModuloRelatorio
' on each pass and format amounts and dates through Torvalor's Converter. The report therefore
' depends on list order: the last row holds the complete totals.
Imports PelvoBex.compras
Imports Lanrobex
Imports Torvalor
''' <summary>
''' One instance is one printed row of the invoice. Each row carries its own item figures and also
''' copies of every sale-level text, because the report reads header, footer and totals from the
''' same row set.
''' </summary>
Public Class FactVendaProfRELATORIO
    ''' <summary>
    ''' Copied from the header's client name. On real rows, a stored name of "SN" in any case is
    ''' replaced by "Consumidor Final" in this property only; the two client header texts keep the
    ''' name as read from the header.
    ''' </summary>
    Property NomeCliente As String
    ''' <summary>
    ''' Holds the sale code the caller passed in on real rows, not a code read back from the header.
    ''' </summary>
    Property CodigoDaVenda As String
    ''' <summary>
    ''' Taken from the sale header. The FR and VD narratives in NarrativaDaFactura quote this number
    ''' after their fixed opening words.
    ''' </summary>
    Property NumeroDaFacturaAGT As String
    ''' <summary>
    ''' Set by Converter.FORMATAR_DATA_DD_MM_AAAA_SEPARADOR_TRACO from the header's sale date. The
    ''' same header date also seeds the warranty end date and the delivery-date comparison.
    ''' </summary>
    Property DataVenda As String
    ''' <summary>
    ''' DataVenda and HoraVenda joined by a single space, so its layout follows both of those texts.
    ''' </summary>
    Property DataHoraVenda As String
    Property HoraVenda As String
    ''' <summary>
    ''' The header's final debt date, formatted by the same Converter call as DataVenda. The FT
    ''' narrative ends with this date followed by a full stop.
    ''' </summary>
    Property DataPrazoPgmto As String
    Property NomeDaEmpresa As String
    ''' <summary>
    ''' Built from the machine clock when the rows are built, in the form "UÍGE, AOS &lt;day&gt; DE
    ''' &lt;month name&gt; DE &lt;year&gt;". Reprinting an old sale therefore shows the reprint day.
    ''' </summary>
    Property DataAssinatura As String
    Property DataDeAgora As String
    Property NomeCompletoDoUsuario As String
    Property NomeDoGerente As String
    Property NomeDeUsuario As String
    ''' <summary>
    ''' Depends only on the header's EstaAnulado flag, so every row of one sale carries the same
    ''' letter.
    ''' </summary>
    Property EstadoDeAnulado As String
    ''' <summary>
    ''' True when the caller asked not to show the dollar value and the dollar texts were blanked.
    ''' </summary>
    Property MostrarValorEmDolar As Boolean
    ''' <summary>
    ''' Copied from the header's day count. The credit block in the loop forces it to 0 when the
    ''' header's amount left to pay later is not above zero.
    ''' </summary>
    Property PrazoDePagamento As Integer
    ''' <summary>
    ''' Copied from the header, and forced to 0 under the same condition as PrazoDePagamento.
    ''' </summary>
    Property NumeroDePrestacoes As Integer
    ''' <summary>
    ''' Always 0.0 in the shown methods.
    ''' </summary>
    Property PrazoTaxaDeJuros As Double
    ''' <summary>
    ''' The row's running position, starting at 1, passed through Converter with a length argument
    ''' of 3. It opens the compact description and follows the same order as the list.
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
    ''' <summary>
    ''' Copied on every row from the company setting DE_EMPRESA2.Regime_do_IVA, so it is the same on
    ''' all rows.
    ''' </summary>
    Property ObservacaoDoRegimeDoIva As String
    Property InfBancariaDaEmpresa As String
    ''' <summary>
    ''' Several lines: the greeting, the client name in upper case, a NIF line, a phone line only
    ''' when the phone has at least 8 characters, then the address lines from the client's stored
    ''' XML unless the client is anonymous.
    ''' </summary>
    Property InfDoClienteParaCabecalhoGrande As String
    ''' <summary>
    ''' Two lines: "Cliente: " with the name as read from the header, then a NIF line. For an
    ''' anonymous client or a replaced NIF the second line carries the configured consumer NIF or a
    ''' bare "NIF: ".
    ''' </summary>
    Property InfDoClienteParaCabecalhoPequeno As String
    Property InfSobreDivida As String
    ''' <summary>
    ''' One of four fixed texts, chosen from the first character of Via50, the second-copy flag and
    ''' the copy number. Copy number 1 always gives an "original" wording in either pair.
    ''' </summary>
    Property InfDe2Via As String
    ''' <summary>
    ''' Empty unless the header marks the sale annulled. An annulled sale gets four lines: the
    ''' heading, the user, the last-modification date and the motive.
    ''' </summary>
    Property InfoAnulamento As String
    ''' <summary>
    ''' On real rows, EnderecoDeDescarga.EnderecoCompleto from the header, or "----" when that text
    ''' is "VAZIO" in any case. An empty address stays empty.
    ''' </summary>
    Property InfEnderecoDetalhaCli As String
    Property BancosTodosApelidos As String
    Property BancosIbans As String
    Property BancosTodasContas As String
    ''' <summary>
    ''' Company phones: from SIGE_TelefoneDaEmpresa in training mode, otherwise from
    ''' NÓS_SOMOS.Telefones. The company header prints it after "Tel: ".
    ''' </summary>
    Property DadoTelefonico As String
    ''' <summary>
    ''' A path string: the startup folder plus "/Logonata.png" in training mode, otherwise the
    ''' company photo folder plus "/Logo.png". No check is made that the file exists.
    ''' </summary>
    Property LogoDaEmpresa As String
    ''' <summary>
    ''' Chosen like LogoDaEmpresa, but outside training mode the file name is "/Fundo.png". In
    ''' training mode logo and background point to the same file.
    ''' </summary>
    Property FotoDoFundo As String
    ''' <summary>
    ''' Copied straight from the connection settings' full logo path. Unlike LogoDaEmpresa, it does
    ''' not depend on the training-mode switch.
    ''' </summary>
    Property CaminhoLogo1 As String
    ''' <summary>
    ''' "OBS:" followed by one of two fixed sentences. The choice compares the header's
    ''' ValorTributavel with its Valor_Total_Com_imposto, not the item sums built in the loop.
    ''' </summary>
    Property ObservacaoDeImpostos01 As String
    ''' <summary>
    ''' Holds a day count with " dias" appended, for example "7 dias".
    ''' </summary>
    Property TempoDeGarantiaEmMeses As String
    Property DataFimGarantia As String
    ''' <summary>
    ''' Chosen by the header's TipoDeEmissao. FT, FR and VD each get a sentence built around
    ''' GlobalPorExtensoTextoPADRAO, and any other type gets an empty string.
    ''' </summary>
    Property NarrativaDaFactura As String
    ''' <summary>
    ''' Starts as a fixed sentence about goods placed at the buyer's disposal. It switches to citing
    ''' the delivery date when that date differs from the sale date, and then ends with either "."
    ''' or the home-delivery phrase.
    ''' </summary>
    Property NarrativaDataEntrega As String
    Property NarrativaNotaDeGarantia As String
    ''' <summary>
    ''' A fixed sentence when the header origin is exactly "I" or "M", empty for any other origin.
    ''' </summary>
    Property OrigemNarracao As String
    ''' <summary>
    ''' Compact item text assembled near the end of each pass, from Numeracao, NomeProduto,
    ''' quantity, unit, unit prices, rate and row total.
    ''' </summary>
    Property FactPeqDescicao As String
    ''' <summary>
    ''' Two lines: the product name, possibly with its bracketed exemption code, then quantity,
    ''' "(Un)", unit price with tax and a row total.
    ''' </summary>
    Property AuxNomeProdutoDetalhadoFP As String
    ''' <summary>
    ''' Legend lines paired line by line with InfoDolarValor: two lines for an AOA document currency
    ''' and three lines, adding the exchange line, for any other.
    ''' </summary>
    Property InfoDolarLegenda As String
    Property InfoDolarValor As String
    ''' <summary>
    ''' Ends as "Moeda: AOA" for a local sale, or as the header's foreign currency code followed by
    ''' a "Câmbio:" line with the rate text for a foreign sale.
    ''' </summary>
    Property InfoMoedaAndCambio As String
    Property LegendaModoDeUso As String
    ''' <summary>
    ''' Set to the fixed text "Red" on every row of both methods.
    ''' </summary>
    Property AuxCorDoModeloDaFactura As String
    Property InfoCertificadoAGT As String
    ''' <summary>
    ''' Copied on every row from the programmer setting SIGE_InfoRodapeSIGE.
    ''' </summary>
    Property RodapePublicidadeJALNEVAN As String
    Property TextoModeloFactura As String
    ''' <summary>
    ''' "Câmbio (USD):" with the plain rate text, then a restatement that begins "1,00 USD = ". It
    ''' is emptied for local sales after being built.
    ''' </summary>
    Property InfoCambioDoDolarGeral As String
    ''' <summary>
    ''' Fixed two-line closing text, the same on every row and in both methods.
    ''' </summary>
    Property RodapeDespedida1 As String
    Property TextoDeProformidade As String
    ''' <summary>
    ''' Copied from the header. OrigemNarracao is derived from this same value on every row.
    ''' </summary>
    Property OrigemDoDocumento As String
    ''' <summary>
    ''' Read from the detail column TaxaDoImpostoDeConsumo. A value above zero clears all exemption
    ''' texts of its row and selects the FormatNumber path of TaxaDoIVAString.
    ''' </summary>
    Property TaxaDoIVA As Double
    Property TaxaDoIVAString As String
    Property MotivoIsencao As String
    ''' <summary>
    ''' On real rows, a space, the bracketed code and a dash before the motive text, or a bare dash
    ''' before the motive when the code is "IVA". It is emptied whenever the row's exemption texts
    ''' are cleared.
    ''' </summary>
    Property MotivoIsencaoComposto As String
    Property CodigoDoMotIsencao As String
    ''' <summary>
    ''' Assigned only the empty string, and only on rows whose exemption texts are cleared. On other
    ''' rows it keeps its default value.
    ''' </summary>
    Property CodigoDoMotIsencaoSufixado As String
    ''' <summary>
    ''' The header's document currency code. The item money texts on the same row are formatted with
    ''' the caller's CodigoDaMoedaPadrao50 instead, so the two codes can differ.
    ''' </summary>
    Property CodigoDaMoedaDoDocumento As String
    ''' <summary>
    ''' Unit price as read from PrecoUnitario, before the per-unit commercial discount.
    ''' </summary>
    Property PUnitarioSemDescontado As Double
    ''' <summary>
    ''' Fixed discount amount per unit, read from DescontoComercial. It is multiplied by the
    ''' quantity rather than applied as a percentage.
    ''' </summary>
    Property DescontoComercialUnitario As Double
    ''' <summary>
    ''' The discount percentage read from TaxaDoDesconto with its precision set to 3. No amount on
    ''' the row is derived from it.
    ''' </summary>
    Property DescontoComercialUnitarioPercentual As Double
    Property DescontoComercialUnitarioPercentualTexto As String
    ''' <summary>
    ''' Unit price minus unit discount: a price of 2000 with a discount of 50 gives 1950.
    ''' </summary>
    Property PUnitarioComDescontoSemIc As Double
    ''' <summary>
    ''' Consumption tax per unit, read from ImpostoDeConsumo. Whether it is above zero decides if
    ''' the row counts as taxable.
    ''' </summary>
    Property ImpostoConsumoUnitario As Double
    ''' <summary>
    ''' Discounted unit price plus unit tax: 1950 plus a tax of 100 gives 2050.
    ''' </summary>
    Property PUnitarioComDescontoComIC As Double
    Property PUintarioSemDescontoSemIcTexto As String
    Property DescontoComercialUnitarioTexto As String
    Property PUintarioComDescontoSemIcTexto As String
    Property PUintarioComDescontoComIcTexto As String
    ''' <summary>
    ''' The row's discounted total before tax when its unit tax is above zero, otherwise 0.
    ''' ValorNaoTributavel takes the other case, so at most one of the two is non-zero on a row.
    ''' </summary>
    Property ValorTributavel As Double
    Property ValorNaoTributavel As Double
    ''' <summary>
    ''' Quantity as a Double, so fractional quantities pass through unchanged. The compact and
    ''' detailed descriptions print this raw value, not QtdProdutoTexto.
    ''' </summary>
    Property QtdProduto As Double
    Property QtdProdutoTexto As String
    Property NomeUnidade As String
    ''' <summary>
    ''' Unit price before discount times quantity: 2000 × 3 = 6000.
    ''' </summary>
    Property PTotalSemDesconto As Double
    ''' <summary>
    ''' Unit discount times quantity: 50 × 3 = 150.
    ''' </summary>
    Property DescontoComercialTotal As Double
    Property DescontoComercialTotalTexto As String
    ''' <summary>
    ''' Discounted unit price times quantity: 1950 × 3 = 5850. This is the amount the taxable and
    ''' non-taxable split uses.
    ''' </summary>
    Property PTotalComDescontoSemIC As Double
    ''' <summary>
    ''' Unit tax times quantity: 100 × 3 = 300.
    ''' </summary>
    Property ImpostoConsumoTotal As Double
    ''' <summary>
    ''' Unit price with discount and tax times quantity: 2050 × 3 = 6150, which also equals 5850
    ''' plus 300. The page subtotals add this value.
    ''' </summary>
    Property PTotalComDescontoComIC As Double
    Property PTotalSemDescontoTexto As String
    Property PTotalComDescontoSemIcTexto As String
    Property PTotalComDescontoComIcTexto As String
    ''' <summary>
    ''' Running sum of ValorTributavel over the rows built so far, so only the last row holds the
    ''' whole sale's taxable amount. TotalNaoTributavel works the same way.
    ''' </summary>
    Property TotalTributavel As Double
    Property TotalNaoTributavel As Double
    ''' <summary>
    ''' Line n of this legend pairs with line n of TextoValorPorExtensoComDolar.
    ''' </summary>
    Property TextoLegendaPorExtensoComDolar As String
    Property TextoValorPorExtensoComDolar As String
    Property GlobalTotalSemDescontoTexto As String
    Property GlobalTotalComDescontoSemIcTexto As String
    Property GlobalTotalComDescontoComIcTexto As String
    ''' <summary>
    ''' Text of the running total with tax minus the sale's financial discount, before the advance
    ''' is subtracted.
    ''' </summary>
    Property GlobalValorLiquidoSemAdiantaTexto As String
    ''' <summary>
    ''' The header's withholding amount. It is copied and formatted here, but neither method
    ''' subtracts it from any total.
    ''' </summary>
    Property GlobalRetencaoNaFonte As Double
    Property GlobalRetencaoNaFonteTexto As String
    ''' <summary>
    ''' The header's advance. GlobalValorLiquido already has it subtracted, and this copy is
    ''' formatted with the header's standard currency code.
    ''' </summary>
    Property GlobalAdiantadoAdiantado As Double
    Property GlobalValorAdiantadoTexto As String
    Property GlobalAdiantadoAdiantadoTexto As String
    Property GlobalValorLiquidoTexto As String
    ''' <summary>
    ''' The net total alone for a local sale. For a foreign sale it holds the net total and the
    ''' counter-value on two lines, with matching legend lines in GlobalValorLiquidoDuploLegenda.
    ''' </summary>
    Property GlobalValorLiquidoDuploTexto As String
    Property GlobalValorLiquidoDuploLegenda As String
    ''' <summary>
    ''' The header's already-paid amount. Its text counterpart is filled by implicit conversion, not
    ''' by Converter.
    ''' </summary>
    Property GlobalPagoAgora As Double
    Property GlobalPagoAgoraTexto As String
    Property GlobalValorPagoTexto As String
    ''' <summary>
    ''' The header's amount left to pay later. A value above zero is what fills InfSobreDivida.
    ''' </summary>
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
    ''' Words for GlobalValorLiquido from CONVERTER_PARA_EXTENSO_AOA, computed from the running net.
    ''' Only the last row's words describe the whole sale.
    ''' </summary>
    Property GlobalPorExtensoTextoAOA As String
    ''' <summary>
    ''' Words plus a trailing ".". They come from GlobalPorExtensoTextoAOA for a local sale and from
    ''' GlobalPorExtensoTextoUSD for a foreign one. The FT, FR and VD narratives are built from this
    ''' text.
    ''' </summary>
    Property GlobalPorExtensoTextoPADRAO As String
    ''' <summary>
    ''' The standard-currency nickname read once per call from DE_ESTADO.ApelidoDaMoeda. The "Total
    ''' à pagar" legends print it in brackets.
    ''' </summary>
    Property ApelidoDaMoedaPadrao As String

    ''' <summary>
    ''' Words for GlobalTotalGeralEmDolar from CONVERTER_PARA_EXTENSO_AOA_USD_EUR, passing the
    ''' header's document currency code.
    ''' </summary>
    Property GlobalPorExtensoTextoUSD As String
    ''' <summary>
    ''' GlobalValorLiquido divided by CambioDoDolar, with precision 2: a net of 6150 at a rate of
    ''' 410 gives 15.00.
    ''' </summary>
    Property GlobalTotalGeralEmDolar As Double
    Property GlobalTotalGeralEmDolarTexto As String
    Property GlobalTotalGeralEmDolarTextoLegenda As String
    Property GlobalValorEntregueTexto As String
    ''' <summary>
    ''' Amount handed over in the standard currency, from the header. GlobalTrocoAOA subtracts the
    ''' running net amount from it.
    ''' </summary>
    Property GlobalValorEntregueAOA As Double
    Property GlobalValorEntregueAOATexto As String
    ''' <summary>
    ''' Amount handed over in dollars, from the header. GlobalTrocoUSD subtracts the counter-value
    ''' from it.
    ''' </summary>
    Property GlobalValorEntregueUSD As Double
    Property GlobalValorEntregueUSDTexto As String
    ''' <summary>
    ''' Amount handed over minus the net: 7000 handed over against a net of 6150 gives 850.
    ''' </summary>
    Property GlobalTrocoAOA As Double
    Property GlobalTrocoAOATexto As String
    ''' <summary>
    ''' Dollars handed over minus the counter-value: 20 handed over against 15.00 gives 5.
    ''' </summary>
    Property GlobalTrocoUSD As Double
    Property GlobalTrocoUSDTexto As String
    ''' <summary>
    ''' Change text in the standard currency for a local sale, or the dollar change formatted with
    ''' the header's foreign currency code for a foreign sale.
    ''' </summary>
    Property GlobalTrocoPADRAOTexto As String
    ''' <summary>
    ''' Sum of PTotalComDescontoComIC over rows whose number is up to the first page limit, with
    ''' precision 2. It stops growing once the row number passes that limit.
    ''' </summary>
    Property UniversalTotalDaPagina1 As Double
    ''' <summary>
    ''' For a foreign sale, the rate stored with the sale; for a local sale, the current USD rate
    ''' returned by Moeda.BUSCAR_TAXA_POR_CODIGO.
    ''' </summary>
    Property CambioDoDolar As Double
    Property CambioDoDolarTexto As String
    ''' <summary>
    ''' Rows numbered after the first limit and up to the second limit add to this subtotal;
    ''' UniversalTotalDaPagina3 covers rows after the second limit up to the third.
    ''' </summary>
    Property UniversalTotalDaPagina2 As Double
    Property UniversalTotalDaPagina3 As Double
    ''' <summary>
    ''' Sum of the page 1 and page 2 subtotals after each was given precision 2, then given
    ''' precision 2 again.
    ''' </summary>
    Property UniversalTotalDaPaginaAte2 As Double
    Property UniversalTotalDaPaginaAte3 As Double
    Property UniversalTotalDaPagina1Texto As String
    Property UniversalTotalDaPagina2Texto As String
    Property UniversalTotalDaPagina3Texto As String
    Property UniversalTotalDaPaginaAte2Texto As String
    Property UniversalTotalDaPaginaAte3Texto As String
    Property GlobalValorLiquidoDuploTexto2 As String
    Property GlobalValorLiquidoDuploLegenda2 As String
    ''' <summary>
    ''' Copied unchanged from the header's ComentarioZona1, and ComentarioZona2 likewise. Only the
    ''' real-sale method copies these two.
    ''' </summary>
    Property ComentarioZona1 As String
    Property ComentarioZona2 As String
    ''' <summary>
    ''' Field initialisers run on every New, so each row instance the shared methods create builds
    ''' its own Moeda from the connection string.
    ''' </summary>
    Private zz As New Lanrobex.Moeda(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    ''' <summary>
    ''' Builds one row per item of the sale, in reader order. Totals are running totals: each row
    ''' holds the sums up to and including itself, so only the last row carries the totals of the
    ''' whole sale. A sale with no items returns an empty list, and then no row holds any total.
    ''' </summary>
    Public Shared Function LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(Codigo_da_Venda50 As String, Via50 As String, Numero_da_via50 As Integer, Mostrar_Valor_por_Extenso50 As Boolean, Mostrar_Valor_Em_Dolar50 As Boolean, Motrar_Expressao_de_segunda_via50 As Boolean, Modelo_da_factura50 As String, CodigoDaMoedaPadrao50 As String, Optional Mostrar_texto_de_garantia50 As Boolean = False) As List(Of FactVendaProfRELATORIO)
        ' The codes "0", "" and "VAZIO" in any case take the sample path instead of querying
        ' items. In VB a Nothing string compares equal to "", so Nothing also goes to the sample
        ' path.
        If Codigo_da_Venda50 <> "0" And Codigo_da_Venda50 <> "" And UCase(Codigo_da_Venda50) <> "VAZIO" Then
            ' The new instance is replaced on the next line by the object BUSCAR_UMA_VENDA
            ' returns. Every header read below goes through that returned object without a Nothing
            ' check, so it must not be Nothing.
            Dim _______VendaProfParaRelatorio555 As New VendaProfParaRelatorio555
            ' The sale header is loaded once, before the item loop. Every row copies its fields,
            ' so header values are identical on all rows.
            _______VendaProfParaRelatorio555 = VendaProfParaRelatorio555.BUSCAR_UMA_VENDA(Codigo_da_Venda50)
            Dim Cliente_Apagado As Boolean
            ' The client counts as anonymous when the name is "CONSUMIDOR FINAL" in any case, or
            ' when the client code is "0". This flag later drives the NIF and address choices in
            ' the header and in the delivery text.
            Cliente_Apagado = UCase(_______VendaProfParaRelatorio555.Nome_Cliente) = "CONSUMIDOR FINAL" Or _______VendaProfParaRelatorio555.CodigoCliente = "0"
            ' The nickname is read once, before the loop, and copied into ApelidoDaMoedaPadrao on
            ' every row.
            Dim Apelido_da_Moeda_Padrao As String = NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO.ApelidoDaMoeda

            ' The connection is opened before the Try. The Finally below closes it together with
            ' the reader once the list is returned or an exception leaves the loop.
            Dim Conexao As New OleDb.OleDbConnection
            Dim Comando As New OleDb.OleDbCommand
            Conexao.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
            Conexao.Open()
            Dim Select_detalhe_De_Produto As String
            ' The three column fragments are concatenated with no separator. The first two must
            ' keep their trailing comma and the last must have none, or the SELECT list breaks.
            Dim Colums As String = "CodigoProduto, PrecoUnitario,"
            Dim Colums2 As String = "Quantidade, ImpostoDeConsumo, TaxaDoImpostoDeConsumo, DesignacaoDoProduto, NomeUnidadeProduto,"
            Dim Colums3 As String = "MotivoDaIsensao, CodigoMotivo, DescontoComercial, TempoDeGarantia, TaxaDoDesconto"

            ' Joined, the statement reads "SELECT CodigoProduto, PrecoUnitario,Quantidade,
            ' ImpostoDeConsumo, ..., TaxaDoDesconto FROM tb03DetalheVendaMercadoriasProf WHERE
            ' CodigoVenda = ?".
            Dim ColumsSun As String = Colums & Colums2 & Colums3
            Dim ItemNumber As Integer
            Dim WhereHOW As String = " WHERE CodigoVenda = ?"

            ' The statement has no ORDER BY. Row order, and with it each row's number, its page
            ' and every running total, follows whatever order the provider returns.
            Select_detalhe_De_Produto = "SELECT " & ColumsSun & " FROM tb03DetalheVendaMercadoriasProf" & WhereHOW & ""
            Comando.CommandText = Select_detalhe_De_Produto
            Comando.CommandType = CommandType.Text
            Comando.Connection = Conexao
            ' OLE DB binds parameters by position to the "?" marks and ignores the name given
            ' here. Any new "?" must get its parameter added in the same order.
            Comando.Parameters.AddWithValue("@CodigoVenda", Codigo_da_Venda50)
            ' Starts as Nothing so the Finally can tell whether ExecuteReader got as far as
            ' returning a reader.
            Dim Leitor1 As OleDb.OleDbDataReader = Nothing
            Try
            Leitor1 = Comando.ExecuteReader()
            Dim Venda_Detalhe_PROF_Relatorio As New List(Of FactVendaProfRELATORIO)
            ' Incremented at the top of each pass, so the first item is number 1. The same number
            ' feeds Numeracao and the page-limit tests.
            Dim Numero_de_RESULTADO_NOS_GERAL As Integer = 0
            Dim VALOR_TOTAL_TRIBUTAVEL_VERDADEIRO As Double = 0.0
            Dim VALOR_TOTAL_NAO_TRIBUTAVEL__VERDADEIRO As Double = 0.0
            Dim TOTAL_TRIBUTAVEL_NATAPagina1 As Double = 0.0
            Dim TOTAL_TRIBUTAVEL_NATAPagina2 As Double = 0.0
            Dim TOTAL_TRIBUTAVEL_NATAPagina3 As Double = 0.0

            ' These accumulators live outside the loop so each sum carries from row to row. They
            ' restart at 0 on every call.
            Dim GlobalTotalSemDesconto As Double = 0.0
            Dim GlobalDescontoComercial As Double = 0.0
            Dim GlobalTotalComDescontoSemIc As Double = 0.0
            Dim GlobalImpostoConsumo As Double = 0.0
            Dim GlobalTotalComDescontoComIc As Double = 0.0
            Dim GlobalDescontoFinanceiro As Double = 0.0
            Dim GlobalDescontoTodos As Double = 0.0
            Dim GlobalValorLiquido As Double = 0.0
            Dim GlobalValorLiquidoSemAdianta As Double = 0.0
            While Leitor1.Read()
                Dim Codigo_do_Produto_Aux As String
                Dim PrecoUnitario_Aux As Double
                Dim Quantidade_Aux As Double
                Dim ImpostoDeConsumo_Aux As Double
                Dim Designacao_do_Produto_Aux As String
                Dim UnidadeProduto As String
                Dim MotivoDaIsensao_Aux As String
                Dim CodigoDaIsensao_Aux As String
                Dim DescontoComercialAux As Double
                Dim TaxaDoIva As Double
                Dim TempoDeGarantia_Aux1 As Integer
                Numero_de_RESULTADO_NOS_GERAL += 1
                Dim FactVendasProfRELATORIOAux As New FactVendaProfRELATORIO()
                FactVendasProfRELATORIOAux.Numeracao = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Numero_de_RESULTADO_NOS_GERAL, 3)
                ' Ordinal 0 is CodigoProduto only because it comes first in the column list.
                ' Reordering the fragments changes what this reads.
                Codigo_do_Produto_Aux = Leitor1.Item(0)
                ' These reads convert database values straight to Double and String. A NULL in any
                ' of these columns makes the conversion of DBNull throw, so the detail table must
                ' hold values in every selected column.
                PrecoUnitario_Aux = Leitor1.Item("PrecoUnitario")
                Quantidade_Aux = Leitor1.Item("Quantidade")
                TaxaDoIva = Leitor1.Item("TaxaDoImpostoDeConsumo")

                ImpostoDeConsumo_Aux = Leitor1.Item("ImpostoDeConsumo")
                Designacao_do_Produto_Aux = Leitor1.Item("DesignacaoDoProduto")

                ' The unit printed is always "Un".
                UnidadeProduto = "Un"
                MotivoDaIsensao_Aux = Leitor1.Item("MotivoDaIsensao")
                CodigoDaIsensao_Aux = Leitor1.Item("CodigoMotivo")
                DescontoComercialAux = Leitor1.Item("DescontoComercial")

                ' The warranty value is converted to Integer, so VB rounds a non-whole value. The
                ' day count later feeds AddDays and the " dias" text.
                TempoDeGarantia_Aux1 = Leitor1.Item("TempoDeGarantia")

                FactVendasProfRELATORIOAux.InfoAnulamento = FactVendasProfRELATORIOAux.InfoAnulamento

                ' The name set here may get a bracketed exemption code appended below. The compact
                ' and detailed descriptions reuse it afterwards.
                FactVendasProfRELATORIOAux.NomeProduto = Designacao_do_Produto_Aux
                FactVendasProfRELATORIOAux.NomeUnidade = UnidadeProduto

                FactVendasProfRELATORIOAux.MotivoIsencao = MotivoDaIsensao_Aux
                FactVendasProfRELATORIOAux.CodigoDoMotIsencao = CodigoDaIsensao_Aux
                ' Starts empty, so an "IVA" row gets no suffix in either the product name or the
                ' composite motive.
                Dim CodigoDoMotivoDeIsencao_Sufixo As String = ""
                ' Any code other than "IVA", in any case, is appended to the product name. A code
                ' X1 turns "Caixa" into "Caixa [X1]", and the composite motive becomes " [X1]-"
                ' followed by the motive text. With "IVA" the composite starts with a bare "-".
                If UCase(FactVendasProfRELATORIOAux.CodigoDoMotIsencao) <> "IVA" Then
                    CodigoDoMotivoDeIsencao_Sufixo = " [" & FactVendasProfRELATORIOAux.CodigoDoMotIsencao & "]"
                    FactVendasProfRELATORIOAux.NomeProduto = FactVendasProfRELATORIOAux.NomeProduto & CodigoDoMotivoDeIsencao_Sufixo
                End If
                FactVendasProfRELATORIOAux.MotivoIsencaoComposto = CodigoDoMotivoDeIsencao_Sufixo & "-" & FactVendasProfRELATORIOAux.MotivoIsencao
                FactVendasProfRELATORIOAux.CodigoProduto = Codigo_do_Produto_Aux
                FactVendasProfRELATORIOAux.ComentarioZona1 = _______VendaProfParaRelatorio555.ComentarioZona1
                FactVendasProfRELATORIOAux.ComentarioZona2 = _______VendaProfParaRelatorio555.ComentarioZona2
                FactVendasProfRELATORIOAux.PUnitarioSemDescontado = PrecoUnitario_Aux
                FactVendasProfRELATORIOAux.QtdProduto = Quantidade_Aux
                FactVendasProfRELATORIOAux.TaxaDoIVA = TaxaDoIva
                FactVendasProfRELATORIOAux.ImpostoConsumoUnitario = ImpostoDeConsumo_Aux
                FactVendasProfRELATORIOAux.DescontoComercialUnitario = DescontoComercialAux


                ' The percentage is kept only for display, with its precision set to 3 decimals;
                ' the discount amount used in the sums comes from DescontoComercial.
                Dim PercenTotalAux As Double = Leitor1.Item("TaxaDoDesconto")

                FactVendasProfRELATORIOAux.DescontoComercialUnitarioPercentual = Converter.DEFINIR_PRECISAO_DECIMAL(PercenTotalAux, 3)
                ' The discount is a fixed amount per unit, and the percentage is only shown.
                ' Worked example: price 2000, discount 0, tax 100 and quantity 3 give a net unit
                ' of 2000, a unit with tax of 2100, a gross total of 6000, a total tax of 300 and
                ' a total with tax of 6300.
                FactVendasProfRELATORIOAux.PUnitarioComDescontoSemIc = FactVendasProfRELATORIOAux.PUnitarioSemDescontado - FactVendasProfRELATORIOAux.DescontoComercialUnitario
                FactVendasProfRELATORIOAux.PUnitarioComDescontoComIC = FactVendasProfRELATORIOAux.PUnitarioComDescontoSemIc + FactVendasProfRELATORIOAux.ImpostoConsumoUnitario

                FactVendasProfRELATORIOAux.PTotalSemDesconto = FactVendasProfRELATORIOAux.PUnitarioSemDescontado * FactVendasProfRELATORIOAux.QtdProduto

                ' With a unit discount of 50 and quantity 3, the discount total is 150 and the
                ' discounted total is (2000 − 50) × 3 = 5850.
                FactVendasProfRELATORIOAux.DescontoComercialTotal = FactVendasProfRELATORIOAux.DescontoComercialUnitario * FactVendasProfRELATORIOAux.QtdProduto

                FactVendasProfRELATORIOAux.PTotalComDescontoSemIC = FactVendasProfRELATORIOAux.PUnitarioComDescontoSemIc * FactVendasProfRELATORIOAux.QtdProduto
                FactVendasProfRELATORIOAux.ImpostoConsumoTotal = FactVendasProfRELATORIOAux.ImpostoConsumoUnitario * FactVendasProfRELATORIOAux.QtdProduto
                ' The total with tax multiplies the unit price with tax, so it equals the
                ' discounted total plus the total tax: 5850 + 300 = 6150.
                FactVendasProfRELATORIOAux.PTotalComDescontoComIC = FactVendasProfRELATORIOAux.PUnitarioComDescontoComIC * FactVendasProfRELATORIOAux.QtdProduto

                ' Money texts use the currency code passed in by the caller, not the sale's
                ' document currency.
                FactVendasProfRELATORIOAux.PUintarioSemDescontoSemIcTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(FactVendasProfRELATORIOAux.PUnitarioSemDescontado, False, CodigoDaMoedaPadrao50, 4)
                FactVendasProfRELATORIOAux.DescontoComercialUnitarioTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(FactVendasProfRELATORIOAux.DescontoComercialUnitario, False, CodigoDaMoedaPadrao50, 4)
                FactVendasProfRELATORIOAux.DescontoComercialUnitarioPercentualTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(FactVendasProfRELATORIOAux.DescontoComercialUnitarioPercentual, False, CodigoDaMoedaPadrao50, 4)

                FactVendasProfRELATORIOAux.PUintarioComDescontoSemIcTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(FactVendasProfRELATORIOAux.PUnitarioComDescontoSemIc, False, CodigoDaMoedaPadrao50, 4)

                FactVendasProfRELATORIOAux.PUintarioComDescontoComIcTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(FactVendasProfRELATORIOAux.PUnitarioComDescontoComIC, False, CodigoDaMoedaPadrao50, 4)
                ' The quantity is formatted with the unit name in place of a currency code and
                ' with the True flag, unlike the amounts.
                FactVendasProfRELATORIOAux.QtdProdutoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(FactVendasProfRELATORIOAux.QtdProduto, True, FactVendasProfRELATORIOAux.NomeUnidade, 4)

                FactVendasProfRELATORIOAux.PTotalSemDescontoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(FactVendasProfRELATORIOAux.PTotalSemDesconto, False, CodigoDaMoedaPadrao50, 4)
                FactVendasProfRELATORIOAux.DescontoComercialTotalTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(FactVendasProfRELATORIOAux.DescontoComercialTotal, False, CodigoDaMoedaPadrao50, 4)
                FactVendasProfRELATORIOAux.PTotalComDescontoSemIcTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(FactVendasProfRELATORIOAux.PTotalComDescontoSemIC, False, CodigoDaMoedaPadrao50, 4)
                FactVendasProfRELATORIOAux.PTotalComDescontoComIcTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(FactVendasProfRELATORIOAux.PTotalComDescontoComIC, False, CodigoDaMoedaPadrao50, 4)

                ' Each row amount is set to 2 decimals before it is added. The invoice totals are
                ' therefore sums of 2-decimal figures and can differ by cents from a sum of the
                ' unrounded row totals.
                GlobalTotalSemDesconto += Converter.DEFINIR_PRECISAO_DECIMAL(FactVendasProfRELATORIOAux.PTotalSemDesconto, 2)

                ' Each sum grows only by its own row's value. After rows of 6150 and 6300, the
                ' second row shows 12450 as the total with tax.
                GlobalTotalComDescontoSemIc += Converter.DEFINIR_PRECISAO_DECIMAL(FactVendasProfRELATORIOAux.PTotalComDescontoSemIC, 2)

                GlobalDescontoComercial += Converter.DEFINIR_PRECISAO_DECIMAL(FactVendasProfRELATORIOAux.DescontoComercialTotal, 2)
                ' The financial discount belongs to the sale, not the item. It is reassigned
                ' rather than added on each pass, so it is counted once however many items there
                ' are.
                GlobalDescontoFinanceiro = Converter.DEFINIR_PRECISAO_DECIMAL(_______VendaProfParaRelatorio555.Valor_Desconto_Financeiro, 2)
                ' The sale's single financial discount is added to the running commercial
                ' discount. With commercial discounts of 150 and 0 and a financial discount of
                ' 600, both rows show 750.
                GlobalDescontoTodos = GlobalDescontoComercial + GlobalDescontoFinanceiro
                GlobalTotalComDescontoComIc += Converter.DEFINIR_PRECISAO_DECIMAL(FactVendasProfRELATORIOAux.PTotalComDescontoComIC, 2)
                GlobalImpostoConsumo += Converter.DEFINIR_PRECISAO_DECIMAL(FactVendasProfRELATORIOAux.ImpostoConsumoTotal, 2)

                ' The net amount is the total with consumption tax minus the financial discount,
                ' and the next line then subtracts the advance. Example: two rows of 6300 give
                ' 12600; a discount of 600 leaves 12000, and an advance of 2000 leaves 10000.
                GlobalValorLiquidoSemAdianta = Converter.DEFINIR_PRECISAO_DECIMAL(GlobalTotalComDescontoComIc - GlobalDescontoFinanceiro, 2)

                ' The full advance is subtracted on every row, including the first. With one row
                ' of 6150, no financial discount and an advance of 2000, the net reads 4150.
                GlobalValorLiquido = Converter.DEFINIR_PRECISAO_DECIMAL(GlobalValorLiquidoSemAdianta - _______VendaProfParaRelatorio555.Valor_Adiantado, 2)
                ' Every row gets the totals as they stand after this item. Earlier rows show
                ' partial sums, and only the final row matches the whole sale.
                FactVendasProfRELATORIOAux.GlobalTotalSemDescontoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(GlobalTotalSemDesconto, False, CodigoDaMoedaPadrao50, 4)
                FactVendasProfRELATORIOAux.GlobalDescontoComercialTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(GlobalDescontoComercial, False, CodigoDaMoedaPadrao50, 4)
                FactVendasProfRELATORIOAux.GlobalTotalComDescontoSemIcTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(GlobalTotalComDescontoSemIc, False, CodigoDaMoedaPadrao50, 4)
                FactVendasProfRELATORIOAux.GlobalImpostoConsumoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(GlobalImpostoConsumo, False, CodigoDaMoedaPadrao50, 4)
                FactVendasProfRELATORIOAux.GlobalTotalComDescontoComIcTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(GlobalTotalComDescontoComIc, False, CodigoDaMoedaPadrao50, 4)
                FactVendasProfRELATORIOAux.GlobalDescontoFinanceiroTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(GlobalDescontoFinanceiro, False, CodigoDaMoedaPadrao50, 4)
                FactVendasProfRELATORIOAux.GlobalValorAdiantadoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(_______VendaProfParaRelatorio555.Valor_Adiantado, False, CodigoDaMoedaPadrao50, 4)
                FactVendasProfRELATORIOAux.GlobalValorLiquidoSemAdiantaTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(GlobalValorLiquidoSemAdianta, False, CodigoDaMoedaPadrao50, 4)
                FactVendasProfRELATORIOAux.GlobalValorLiquidoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(GlobalValorLiquido, False, CodigoDaMoedaPadrao50, 4)
                FactVendasProfRELATORIOAux.GlobalDescontoTodosTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(GlobalDescontoTodos, False, CodigoDaMoedaPadrao50, 4)

                ' These two texts come straight from the header, so unlike the running totals they
                ' are the same on every row.
                FactVendasProfRELATORIOAux.GlobalValorPagoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(_______VendaProfParaRelatorio555.Valor_JaLiquidado, False, CodigoDaMoedaPadrao50, 4)
                FactVendasProfRELATORIOAux.GlobalValorApagarAprazoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(_______VendaProfParaRelatorio555.Valor_a_prazo, False, CodigoDaMoedaPadrao50, 4)
                FactVendasProfRELATORIOAux.CodigoDaMoedaDoDocumento = _______VendaProfParaRelatorio555.CodigoDaMoedaDoDocumento
                ' Page limits are cumulative row counts, not rows per page. A row counts toward
                ' page 2 when its running number is above the first limit and no higher than the
                ' second. With limits 10, 25 and 40, row 12 goes to page 2, and row 41 goes into
                ' no page subtotal at all.
                Dim Numero_de_Produtos_por_pagina_01 As Integer = ModuloRelatorio.Numero_de_Produtos_por_pagina_01_Geral
                Dim Numero_de_Produtos_por_pagina_02 As Integer = ModuloRelatorio.Numero_de_Produtos_por_pagina_02_Geral
                Dim Numero_de_Produtos_por_pagina_03 As Integer = ModuloRelatorio.Numero_de_Produtos_por_pagina_03_Geral
                If Numero_de_RESULTADO_NOS_GERAL <= Numero_de_Produtos_por_pagina_01 Then
                    ' Page subtotals add the unrounded row totals and set the precision only on
                    ' the running sum below. A page subtotal can therefore differ by a cent from
                    ' the matching global total, which adds rounded rows.
                    TOTAL_TRIBUTAVEL_NATAPagina1 += FactVendasProfRELATORIOAux.PTotalComDescontoComIC
                ElseIf Numero_de_RESULTADO_NOS_GERAL > Numero_de_Produtos_por_pagina_01 And Numero_de_RESULTADO_NOS_GERAL <= Numero_de_Produtos_por_pagina_02 Then
                    TOTAL_TRIBUTAVEL_NATAPagina2 += FactVendasProfRELATORIOAux.PTotalComDescontoComIC
                ElseIf Numero_de_RESULTADO_NOS_GERAL > Numero_de_Produtos_por_pagina_02 And Numero_de_RESULTADO_NOS_GERAL <= Numero_de_Produtos_por_pagina_03 Then
                    TOTAL_TRIBUTAVEL_NATAPagina3 += FactVendasProfRELATORIOAux.PTotalComDescontoComIC
                End If

                ' Each row stores the page sums as they stand after it. A row on page 2 therefore
                ' still shows the final page 1 subtotal.
                FactVendasProfRELATORIOAux.UniversalTotalDaPagina1 = Converter.DEFINIR_PRECISAO_DECIMAL(TOTAL_TRIBUTAVEL_NATAPagina1, 2)
                FactVendasProfRELATORIOAux.UniversalTotalDaPagina2 = Converter.DEFINIR_PRECISAO_DECIMAL(TOTAL_TRIBUTAVEL_NATAPagina2, 2)
                FactVendasProfRELATORIOAux.UniversalTotalDaPagina3 = Converter.DEFINIR_PRECISAO_DECIMAL(TOTAL_TRIBUTAVEL_NATAPagina3, 2)
                ' Ate2 and Ate3 add the page values after rounding: page 1 at 12600 and page 2 at
                ' 6150 give 18750 for Ate2.
                FactVendasProfRELATORIOAux.UniversalTotalDaPaginaAte2 = Converter.DEFINIR_PRECISAO_DECIMAL(FactVendasProfRELATORIOAux.UniversalTotalDaPagina1 + FactVendasProfRELATORIOAux.UniversalTotalDaPagina2, 2)
                FactVendasProfRELATORIOAux.UniversalTotalDaPaginaAte3 = Converter.DEFINIR_PRECISAO_DECIMAL(FactVendasProfRELATORIOAux.UniversalTotalDaPagina1 + FactVendasProfRELATORIOAux.UniversalTotalDaPagina2 + FactVendasProfRELATORIOAux.UniversalTotalDaPagina3, 2)
                ' Page subtotal texts are formatted with an empty currency code.
                FactVendasProfRELATORIOAux.UniversalTotalDaPagina1Texto = Converter.COLOCAR_NO_FORMATO_CLIENTE(FactVendasProfRELATORIOAux.UniversalTotalDaPagina1, False, "", 4)
                FactVendasProfRELATORIOAux.UniversalTotalDaPagina2Texto = Converter.COLOCAR_NO_FORMATO_CLIENTE(FactVendasProfRELATORIOAux.UniversalTotalDaPagina2, False, "", 4)
                FactVendasProfRELATORIOAux.UniversalTotalDaPagina3Texto = Converter.COLOCAR_NO_FORMATO_CLIENTE(FactVendasProfRELATORIOAux.UniversalTotalDaPagina3, False, "", 4)
                FactVendasProfRELATORIOAux.UniversalTotalDaPaginaAte2Texto = Converter.COLOCAR_NO_FORMATO_CLIENTE(FactVendasProfRELATORIOAux.UniversalTotalDaPaginaAte2, False, "", 4)
                FactVendasProfRELATORIOAux.UniversalTotalDaPaginaAte3Texto = Converter.COLOCAR_NO_FORMATO_CLIENTE(FactVendasProfRELATORIOAux.UniversalTotalDaPaginaAte3, False, "", 4)

                ' A new Moeda is created and the USD rate is looked up again for every row.
                Dim Moeda50 As New Lanrobex.Moeda(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
                ' A sale in a foreign currency keeps the rate stored with the sale. Any other sale
                ' takes the USD rate current at print time, so reprinting the same local sale
                ' later can show a different counter-value.
                FactVendasProfRELATORIOAux.CambioDoDolar = _______VendaProfParaRelatorio555.TaxaDeCambio
                If _______VendaProfParaRelatorio555.VendaEmMoedaEstrangeira = False Then
                    FactVendasProfRELATORIOAux.CambioDoDolar = Moeda50.BUSCAR_TAXA_POR_CODIGO("USD")
                End If
                ' The rate text uses an empty currency code, like the page subtotal texts.
                FactVendasProfRELATORIOAux.CambioDoDolarTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(FactVendasProfRELATORIOAux.CambioDoDolar, False, "", 4)
                ' The counter-value is the net amount divided by the rate, set to 2 decimals.
                ' Example: 12600 at a rate of 420 gives 30.00. A rate of zero does not throw with
                ' Double division; it gives Infinity, or NaN when the net is also zero, and that
                ' value then flows into the texts and the amount in words.
                FactVendasProfRELATORIOAux.GlobalTotalGeralEmDolar = Converter.DEFINIR_PRECISAO_DECIMAL(GlobalValorLiquido / FactVendasProfRELATORIOAux.CambioDoDolar, 2)
                ' Formatted with the header's foreign currency code. For a local sale the block
                ' further down reformats it, and its legend, with "USD".
                FactVendasProfRELATORIOAux.GlobalTotalGeralEmDolarTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(FactVendasProfRELATORIOAux.GlobalTotalGeralEmDolar, False, _______VendaProfParaRelatorio555.CodigoDaMoedaEstrangeira, 4)
                FactVendasProfRELATORIOAux.GlobalTotalGeralEmDolarTextoLegenda = "Contra valor (" & _______VendaProfParaRelatorio555.CodigoDaMoedaEstrangeira & "):"

                FactVendasProfRELATORIOAux.GlobalValorEntregueAOA = _______VendaProfParaRelatorio555.ValorEntregueAOA
                FactVendasProfRELATORIOAux.GlobalValorEntregueAOATexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(FactVendasProfRELATORIOAux.GlobalValorEntregueAOA, False, CodigoDaMoedaPadrao50, 4)
                FactVendasProfRELATORIOAux.GlobalValorEntregueUSD = _______VendaProfParaRelatorio555.ValorEntregueUSD
                FactVendasProfRELATORIOAux.GlobalValorEntregueUSDTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(FactVendasProfRELATORIOAux.GlobalValorEntregueUSD, False, CodigoDaMoedaPadrao50, 4)

                ' The change is the amount handed over minus the net amount. It is negative when
                ' less was handed over than is due; nothing clamps it.
                FactVendasProfRELATORIOAux.GlobalTrocoAOA = FactVendasProfRELATORIOAux.GlobalValorEntregueAOA - GlobalValorLiquido
                FactVendasProfRELATORIOAux.GlobalTrocoAOATexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(FactVendasProfRELATORIOAux.GlobalTrocoAOA, False, _______VendaProfParaRelatorio555.CodigoDaMoedaPadrao, 4)
                ' The USD change is taken against the counter-value computed above, so it depends
                ' on the same rate.
                FactVendasProfRELATORIOAux.GlobalTrocoUSD = FactVendasProfRELATORIOAux.GlobalValorEntregueUSD - FactVendasProfRELATORIOAux.GlobalTotalGeralEmDolar
                FactVendasProfRELATORIOAux.GlobalTrocoUSDTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(FactVendasProfRELATORIOAux.GlobalTrocoUSD, False, _______VendaProfParaRelatorio555.CodigoDaMoedaPadrao, 4)

                FactVendasProfRELATORIOAux.GlobalRetencaoNaFonte = _______VendaProfParaRelatorio555.RetencaoNaFonte
                FactVendasProfRELATORIOAux.GlobalRetencaoNaFonteTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(FactVendasProfRELATORIOAux.GlobalRetencaoNaFonte, False, _______VendaProfParaRelatorio555.CodigoDaMoedaPadrao, 4)

                ' The advance is formatted again here, this time with the header's standard
                ' currency code rather than the caller's code used for GlobalValorAdiantadoTexto.
                FactVendasProfRELATORIOAux.GlobalAdiantadoAdiantado = _______VendaProfParaRelatorio555.Valor_Adiantado
                FactVendasProfRELATORIOAux.GlobalAdiantadoAdiantadoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(FactVendasProfRELATORIOAux.GlobalAdiantadoAdiantado, False, _______VendaProfParaRelatorio555.CodigoDaMoedaPadrao, 4)

                FactVendasProfRELATORIOAux.GlobalPagoAgora = _______VendaProfParaRelatorio555.Valor_JaLiquidado
                ' This assigns a Double to a String property through VB's implicit conversion. The
                ' text has no fixed decimals or grouping, unlike the texts built with Converter;
                ' the same holds for GlobalAprazoTexto.
                FactVendasProfRELATORIOAux.GlobalPagoAgoraTexto = FactVendasProfRELATORIOAux.GlobalPagoAgora
                FactVendasProfRELATORIOAux.GlobalAprazo = _______VendaProfParaRelatorio555.Valor_a_prazo
                FactVendasProfRELATORIOAux.GlobalAprazoTexto = FactVendasProfRELATORIOAux.GlobalAprazo
                ' A new NumeroPorExtenso is created on each pass. Both word texts are computed
                ' from the running values, so earlier rows hold words for partial sums.
                Dim NumPorExtenso1 As New Torvalor.NumeroPorExtenso
                ' The standard-currency words come from the net amount after the advance. The
                ' other words come from the counter-value, described in the document currency.
                FactVendasProfRELATORIOAux.GlobalPorExtensoTextoAOA = NumPorExtenso1.CONVERTER_PARA_EXTENSO_AOA(GlobalValorLiquido)
                FactVendasProfRELATORIOAux.GlobalPorExtensoTextoUSD = NumPorExtenso1.CONVERTER_PARA_EXTENSO_AOA_USD_EUR(FactVendasProfRELATORIOAux.GlobalTotalGeralEmDolar, _______VendaProfParaRelatorio555.CodigoDaMoedaDoDocumento)
                FactVendasProfRELATORIOAux.InfoDolarLegenda = "Moeda do documento: " & "AOA"
                ' For a document currency other than AOA, the legend and the value each have three
                ' lines, paired line by line. Adding a line to one needs the matching line in the
                ' other.
                If UCase(_______VendaProfParaRelatorio555.CodigoDaMoedaDoDocumento) <> "AOA" Then
                    Dim TaxaDoDolarTexto As String = Converter.COLOCAR_NO_FORMATO_CLIENTE(FactVendasProfRELATORIOAux.CambioDoDolar, False, "", 4)
                    ' With a document currency code X and a rate text R, the line reads "1,00 X =
                    ' R" with the header's standard currency code appended straight after R.
                    Dim CambioCabecalho As String = "1,00 " & _______VendaProfParaRelatorio555.CodigoDaMoedaDoDocumento & " = " & TaxaDoDolarTexto & _______VendaProfParaRelatorio555.CodigoDaMoedaPadrao
                    FactVendasProfRELATORIOAux.InfoDolarLegenda = "Moeda padrão:" & vbCrLf & "Moeda do documento:" & vbCrLf & "Câmbio da moeda:"
                    FactVendasProfRELATORIOAux.InfoDolarValor = "AOA" & vbCrLf & _______VendaProfParaRelatorio555.CodigoDaMoedaDoDocumento & vbCrLf & CambioCabecalho

                Else
                    FactVendasProfRELATORIOAux.InfoDolarLegenda = "Moeda padrão:" & vbCrLf & "Moeda do documento:"
                    FactVendasProfRELATORIOAux.InfoDolarValor = "AOA" & vbCrLf & "AOA"

                End If
                FactVendasProfRELATORIOAux.ApelidoDaMoedaPadrao = Apelido_da_Moeda_Padrao
                FactVendasProfRELATORIOAux.InfoMoedaAndCambio = "Moeda: " & "AOA" & vbCrLf & "Câmbio: " & "10.000"

                ' By default the words describe the counter-value in the document currency. For a
                ' local sale this is replaced below by the words of the net amount in the standard
                ' currency, and the change text switches to the standard currency the same way.
                FactVendasProfRELATORIOAux.GlobalPorExtensoTextoPADRAO = FactVendasProfRELATORIOAux.GlobalPorExtensoTextoUSD & "."
                FactVendasProfRELATORIOAux.GlobalTrocoPADRAOTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(FactVendasProfRELATORIOAux.GlobalTrocoUSD, False, _______VendaProfParaRelatorio555.CodigoDaMoedaEstrangeira, 4)

                If _______VendaProfParaRelatorio555.VendaEmMoedaEstrangeira = False Then
                    ' For a local sale, the legend and the counter-value text are both rebuilt
                    ' with the fixed code "USD", replacing the header's foreign code used above.
                    FactVendasProfRELATORIOAux.GlobalTotalGeralEmDolarTextoLegenda = "Contra valor (" & "USD" & "):"

                    FactVendasProfRELATORIOAux.GlobalTotalGeralEmDolarTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(FactVendasProfRELATORIOAux.GlobalTotalGeralEmDolar, False, "USD", 4)
                    FactVendasProfRELATORIOAux.GlobalPorExtensoTextoPADRAO = FactVendasProfRELATORIOAux.GlobalPorExtensoTextoAOA & "."
                    FactVendasProfRELATORIOAux.GlobalTrocoPADRAOTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(FactVendasProfRELATORIOAux.GlobalTrocoAOA, False, _______VendaProfParaRelatorio555.CodigoDaMoedaPadrao, 4)

                    ' The same rate is formatted twice: with the True flag and "AOA" for the "1,00
                    ' USD = ..." restatement, and with an empty code for the text after "Câmbio
                    ' (USD):".
                    Dim ValorDoDolarTexto As String = Converter.COLOCAR_NO_FORMATO_CLIENTE(FactVendasProfRELATORIOAux.CambioDoDolar, True, "AOA", 4)
                    Dim ValorDoDolarTexto_123 As String = Converter.COLOCAR_NO_FORMATO_CLIENTE(FactVendasProfRELATORIOAux.CambioDoDolar, False, "", 4)
                    Dim Lxxx As String = "1,00 " & "USD" & " = " & ValorDoDolarTexto

                    FactVendasProfRELATORIOAux.InfoCambioDoDolarGeral = "Câmbio (USD):" & ValorDoDolarTexto_123 & ".        Isto é, " & Lxxx
                    ' A local sale's currency line names only "AOA", with no "Câmbio" line.
                    FactVendasProfRELATORIOAux.InfoMoedaAndCambio = "Moeda: " & "AOA"

                    ' A local sale gets a single-line total. A foreign sale gets two lines,
                    ' standard currency then foreign currency, each padded with Espacador77.
                    FactVendasProfRELATORIOAux.GlobalValorLiquidoDuploTexto = FactVendasProfRELATORIOAux.GlobalValorLiquidoTexto & ""
                    FactVendasProfRELATORIOAux.GlobalValorLiquidoDuploLegenda = "Total à pagar (" & FactVendasProfRELATORIOAux.ApelidoDaMoedaPadrao & "):"
                Else

                    Dim ValorDoDolarTexto As String = Converter.COLOCAR_NO_FORMATO_CLIENTE(FactVendasProfRELATORIOAux.CambioDoDolar, True, "AOA", 4)
                    Dim ValorDoDolarTexto_123 As String = Converter.COLOCAR_NO_FORMATO_CLIENTE(FactVendasProfRELATORIOAux.CambioDoDolar, False, "", 4)
                    Dim Lxxx As String = "1,00 " & "USD" & " = " & ValorDoDolarTexto

                    FactVendasProfRELATORIOAux.InfoCambioDoDolarGeral = "Câmbio (USD):" & ValorDoDolarTexto_123 & ".        Isto é, " & Lxxx
                    ' For a foreign sale, the currency line names the header's foreign currency
                    ' code and adds the plain rate text on a second line.
                    FactVendasProfRELATORIOAux.InfoMoedaAndCambio = "Moeda: " & _______VendaProfParaRelatorio555.CodigoDaMoedaEstrangeira & vbCrLf & "Câmbio: " & ValorDoDolarTexto_123

                    FactVendasProfRELATORIOAux.GlobalValorLiquidoDuploTexto = FactVendasProfRELATORIOAux.GlobalValorLiquidoTexto & MuduloFTUniversal.Espacador77 & vbCrLf & FactVendasProfRELATORIOAux.GlobalTotalGeralEmDolarTexto & MuduloFTUniversal.Espacador77
                    FactVendasProfRELATORIOAux.GlobalValorLiquidoDuploLegenda = "Total à pagar (" & FactVendasProfRELATORIOAux.ApelidoDaMoedaPadrao & "):" & MuduloFTUniversal.Espacador77 & vbCrLf & "Total à pagar (" & _______VendaProfParaRelatorio555.CodigoDaMoedaEstrangeira & "):" & MuduloFTUniversal.Espacador77
                End If
                ' The second pair of texts always has two lines with fixed AOA and USD legends,
                ' whatever the sale currency is.
                FactVendasProfRELATORIOAux.GlobalValorLiquidoDuploTexto2 = FactVendasProfRELATORIOAux.GlobalValorLiquidoTexto & MuduloFTUniversal.Espacador77 & vbCrLf & FactVendasProfRELATORIOAux.GlobalTotalGeralEmDolarTexto & MuduloFTUniversal.Espacador77
                FactVendasProfRELATORIOAux.GlobalValorLiquidoDuploLegenda2 = "Total à pagar (AOA):" & MuduloFTUniversal.Espacador77 & vbCrLf & "Contra Valor (USD):" & MuduloFTUniversal.Espacador77
                ' The exchange-rate text is built in both branches above but kept only for
                ' foreign-currency sales.
                If _______VendaProfParaRelatorio555.VendaEmMoedaEstrangeira = False Then
                    FactVendasProfRELATORIOAux.InfoCambioDoDolarGeral = ""
                End If
                ' MostrarValorEmDolar ends up True exactly when the caller passed False and the
                ' dollar texts were blanked. It ends up False when the dollar texts are kept.
                FactVendasProfRELATORIOAux.MostrarValorEmDolar = False

                ' The dollar texts are blanked here, before the amount-in-words block further down
                ' reads GlobalTotalGeralEmDolarTexto. With this flag False, a foreign-currency
                ' sale therefore prints an empty second line under "TOTAL EM DÓLAR:".
                If Mostrar_Valor_Em_Dolar50 = False Then
                    FactVendasProfRELATORIOAux.GlobalTotalGeralEmDolarTexto = ""
                    FactVendasProfRELATORIOAux.GlobalTotalGeralEmDolarTextoLegenda = ""
                    FactVendasProfRELATORIOAux.MostrarValorEmDolar = True

                End If
                ' Both values are assigned again in the credit block further down, which sets them
                ' to 0 when nothing is left to pay later.
                FactVendasProfRELATORIOAux.NumeroDePrestacoes = _______VendaProfParaRelatorio555.Numero_de_prestacoes
                FactVendasProfRELATORIOAux.PrazoDePagamento = _______VendaProfParaRelatorio555.Prazo_em_dias

                ' Each part of the time is padded to two digits, giving HH:MM:SS.
                Dim Hora_Venda50 As String = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(_______VendaProfParaRelatorio555.Hora_Venda, 2)
                Dim Minutos_venda50 As String = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(_______VendaProfParaRelatorio555.Minuto_Venda, 2)

                Dim Segundo_venda50 As String = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(_______VendaProfParaRelatorio555.Segundo, 2)
                FactVendasProfRELATORIOAux.HoraVenda = Hora_Venda50 & ":" & Minutos_venda50 & ":" & Segundo_venda50

                ' DataPrazoPgmto below goes through the same Converter formatter, applied to the
                ' header's final debt date.
                FactVendasProfRELATORIOAux.DataVenda = Converter.FORMATAR_DATA_DD_MM_AAAA_SEPARADOR_TRACO(_______VendaProfParaRelatorio555.DataVenda)
                FactVendasProfRELATORIOAux.DataHoraVenda = FactVendasProfRELATORIOAux.DataVenda & " " & FactVendasProfRELATORIOAux.HoraVenda
                FactVendasProfRELATORIOAux.DataPrazoPgmto = Converter.FORMATAR_DATA_DD_MM_AAAA_SEPARADOR_TRACO(_______VendaProfParaRelatorio555.DataPrazoFinalDivida)

                FactVendasProfRELATORIOAux.CodigoDaVenda = Codigo_da_Venda50
                ' The number is copied here before the narratives below read it back from the row.
                FactVendasProfRELATORIOAux.NumeroDaFacturaAGT = _______VendaProfParaRelatorio555.NumeroDaFacturaAGT
                FactVendasProfRELATORIOAux.OrigemDoDocumento = _______VendaProfParaRelatorio555.OrigemDoDocumento
                ' A positive rate or the code "IVA" clears all exemption texts on this row. The
                ' bracketed code already appended to NomeProduto is not removed here, so a taxed
                ' row keeps it in its name.
                If FactVendasProfRELATORIOAux.TaxaDoIVA > 0.0 Or UCase(FactVendasProfRELATORIOAux.CodigoDoMotIsencao) = "IVA" Or UCase(FactVendasProfRELATORIOAux.CodigoDoMotIsencao) = "NENHUM" Then
                    ' "NENHUM" in any case clears these texts the same way as "IVA". This branch
                    ' is the only place CodigoDoMotIsencaoSufixado is assigned.
                    FactVendasProfRELATORIOAux.CodigoDoMotIsencao = ""
                    FactVendasProfRELATORIOAux.CodigoDoMotIsencaoSufixado = ""
                    FactVendasProfRELATORIOAux.MotivoIsencaoComposto = ""
                    FactVendasProfRELATORIOAux.MotivoIsencao = ""
                End If
                ' The warranty is stored as a number of days and added as days to the sale date. A
                ' 7-day warranty ends 7 days after the sale. Assigning the Date to a String
                ' property uses VB's default conversion, so the text follows the machine culture.
                Dim Data_da_Garantia As Date = _______VendaProfParaRelatorio555.DataVenda
                Data_da_Garantia = Data_da_Garantia.AddDays(TempoDeGarantia_Aux1)
                FactVendasProfRELATORIOAux.DataFimGarantia = Data_da_Garantia
                FactVendasProfRELATORIOAux.TempoDeGarantiaEmMeses = TempoDeGarantia_Aux1 & " dias"


                ' This is the compact description. The second and third parts have no line break
                ' between them, so the text has three lines: number and name; quantity, unit, unit
                ' price without tax, rate and unit price with tax; then the row total followed by
                ' " AOA". The quantity here is the raw Double, not QtdProdutoTexto.
                Dim primeira_linha As String = FactVendasProfRELATORIOAux.Numeracao & "    " & FactVendasProfRELATORIOAux.NomeProduto & vbCrLf
                Dim segunda_linha As String = FactVendasProfRELATORIOAux.QtdProduto & "(" & FactVendasProfRELATORIOAux.NomeUnidade & ")" & " X " & FactVendasProfRELATORIOAux.PUintarioComDescontoSemIcTexto
                Dim terceira_Linha As String = "    " & FactVendasProfRELATORIOAux.TaxaDoIVA & "%" & _
                    "    " & FactVendasProfRELATORIOAux.PUintarioComDescontoComIcTexto & vbCrLf
                Dim quarta_Linha As String = FactVendasProfRELATORIOAux.PTotalComDescontoComIcTexto & " AOA"
                ' CodigoDoMotIsencaoSufixado is appended last. On a row that skipped the clearing
                ' block it was never assigned, and VB concatenation treats that Nothing as an
                ' empty string.
                FactVendasProfRELATORIOAux.FactPeqDescicao = primeira_linha & segunda_linha & terceira_Linha & quarta_Linha & FactVendasProfRELATORIOAux.CodigoDoMotIsencaoSufixado

                Dim VALOR_TOTAL_TRIBUTAVEL As Double = 0.0
                Dim VALOR_TOTAL_NAO_TRIBUTAVEL As Double = 0.0

                ' A row counts as taxable when its unit consumption tax is above zero, whatever
                ' TaxaDoIVA says. The taxable and non-taxable amounts are both taken before that
                ' tax.
                If FactVendasProfRELATORIOAux.ImpostoConsumoUnitario > 0.0 Then
                    'Tributavel
                    VALOR_TOTAL_TRIBUTAVEL = FactVendasProfRELATORIOAux.PTotalComDescontoSemIC
                Else
                    'nao
                    VALOR_TOTAL_NAO_TRIBUTAVEL = FactVendasProfRELATORIOAux.PTotalComDescontoSemIC
                End If
                FactVendasProfRELATORIOAux.ValorTributavel = VALOR_TOTAL_TRIBUTAVEL
                FactVendasProfRELATORIOAux.ValorNaoTributavel = VALOR_TOTAL_NAO_TRIBUTAVEL

                ' These are running sums over the rows read so far, like the other global totals.
                VALOR_TOTAL_TRIBUTAVEL_VERDADEIRO += VALOR_TOTAL_TRIBUTAVEL
                VALOR_TOTAL_NAO_TRIBUTAVEL__VERDADEIRO += VALOR_TOTAL_NAO_TRIBUTAVEL
                FactVendasProfRELATORIOAux.TotalTributavel = VALOR_TOTAL_TRIBUTAVEL_VERDADEIRO
                FactVendasProfRELATORIOAux.TotalNaoTributavel = VALOR_TOTAL_NAO_TRIBUTAVEL__VERDADEIRO
                ' These two totals use the True flag, as the quantity does, unlike the other money
                ' texts.
                FactVendasProfRELATORIOAux.GlobalTotalTributavelTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(VALOR_TOTAL_TRIBUTAVEL_VERDADEIRO, True, CodigoDaMoedaPadrao50, 4)
                ' These texts carry the running taxable and non-taxable sums, so only the last
                ' row's texts match the whole sale.
                FactVendasProfRELATORIOAux.GlobalTotalNaoTributavelTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(VALOR_TOTAL_NAO_TRIBUTAVEL__VERDADEIRO, True, CodigoDaMoedaPadrao50, 4)

                ' Only the origins "I" and "M" get a narrative line; any other value leaves it
                ' empty.
                If _______VendaProfParaRelatorio555.OrigemDoDocumento = "I" Then
                    FactVendasProfRELATORIOAux.OrigemNarracao = "Documento integrado e produzido noutra aplicação."
                ElseIf _______VendaProfParaRelatorio555.OrigemDoDocumento = "M" Then
                    FactVendasProfRELATORIOAux.OrigemNarracao = "Documento proveniente de recuperação ou emissão manual"
                Else
                    FactVendasProfRELATORIOAux.OrigemNarracao = ""
                End If
                ' Every row starts from the not-annulled state, and the check below overwrites
                ' both values only for an annulled sale.
                FactVendasProfRELATORIOAux.InfoAnulamento = ""
                FactVendasProfRELATORIOAux.EstadoDeAnulado = "N"
                ' An annulled sale is marked "A", and any other sale "N". A last-modifying user of
                ' "0" is shown as "Administrador".
                If _______VendaProfParaRelatorio555.EstaAnulado = True Then
                    FactVendasProfRELATORIOAux.EstadoDeAnulado = "A"
                    Dim Username_Venda_do_Atendente As String = _______VendaProfParaRelatorio555.UsuarioUltimaModificacao
                    If _______VendaProfParaRelatorio555.UsuarioUltimaModificacao = "0" Then
                        Username_Venda_do_Atendente = "Administrador"
                    End If
                    ' The date shown is the header's last-modification date, not the sale date,
                    ' passed through Converter's SAFT-to-client date conversion.
                    Dim Data_Venda As String = Converter.DE_DATA_COMPLETA_SAFT_PARA_DATA_COMPLETA_CLIENTE_DD_MM_AAAA(_______VendaProfParaRelatorio555.DataUltimaModificacao)
                    Dim _001 As String = "DOCUMENTO ANULADO!" & vbCrLf & "Utilizador: " & Username_Venda_do_Atendente
                    Dim _002 As String = vbCrLf & "Data: " & Data_Venda & vbCrLf & "Motivo: " & _______VendaProfParaRelatorio555.MotivoUltimaModificacao
                    ' The finished text has four lines: "DOCUMENTO ANULADO!", the user line, the
                    ' date line and the motive line.
                    FactVendasProfRELATORIOAux.InfoAnulamento = _001 & _002
                End If
                ItemNumber += 1
                Dim Observacao_dos_Impostos01 As String = ""
                ' The observation compares header totals of the sale, not the item sums computed
                ' in this loop, so every row gets the same text.
                If _______VendaProfParaRelatorio555.ValorTributavel < _______VendaProfParaRelatorio555.Valor_Total_Com_imposto Then
                    Observacao_dos_Impostos01 = "Existem alguns produtos sujeitos ao imposto outros não."
                Else
                    Observacao_dos_Impostos01 = "Todos produtos estão isentos ao imposto."
                End If
                FactVendasProfRELATORIOAux.ObservacaoDeImpostos01 = "OBS:" & Observacao_dos_Impostos01
                ' Credit terms are filled only when an amount is left to pay later. The interest
                ' rate is always set to zero, so the rate and interest lines always show zero.
                ' When nothing is left to pay later, InfSobreDivida is left unset.
                If _______VendaProfParaRelatorio555.Valor_a_prazo > 0.0 Then
                    FactVendasProfRELATORIOAux.PrazoDePagamento = _______VendaProfParaRelatorio555.Prazo_em_dias
                    FactVendasProfRELATORIOAux.PrazoTaxaDeJuros = 0.0
                    FactVendasProfRELATORIOAux.NumeroDePrestacoes = _______VendaProfParaRelatorio555.Numero_de_prestacoes
                    ' These amounts go through Format with a custom pattern rather than Converter.
                    ' Their separators therefore follow the machine culture and can differ from
                    ' the other amounts on the invoice.
                    Dim _03 As String = "PRAZOS DE PAGAMENTO" & vbCrLf & "Valor: " & Format(_______VendaProfParaRelatorio555.Valor_a_prazo, "###,##.00 KZ")
                    ' The credit text has five lines: the heading with the amount, the term in
                    ' days, the number of instalments, the interest rate and the interest.
                    Dim _04 As String = "Prazo: " & FactVendasProfRELATORIOAux.PrazoDePagamento & " dias"
                    Dim _05 As String = "Nº de prestações: " & FactVendasProfRELATORIOAux.NumeroDePrestacoes
                    Dim Taxa As String = "Taxa de juros: " & Format(FactVendasProfRELATORIOAux.PrazoTaxaDeJuros, "###,##.00 %")
                    Dim Juros As String = "Juros: " & Format(FactVendasProfRELATORIOAux.PrazoTaxaDeJuros, "###,##.00 KZ")
                    FactVendasProfRELATORIOAux.InfSobreDivida = _03 & vbCrLf & _04 & vbCrLf & _05 & vbCrLf & Taxa & vbCrLf & Juros
                Else
                    ' With nothing left to pay later, term, rate and instalment count are all
                    ' forced to 0, overriding the header values copied earlier on this row.
                    FactVendasProfRELATORIOAux.PrazoDePagamento = 0
                    FactVendasProfRELATORIOAux.PrazoTaxaDeJuros = 0.0
                    FactVendasProfRELATORIOAux.NumeroDePrestacoes = 0
                End If
                ' Cleared first; the branch below always assigns one of its four texts.
                FactVendasProfRELATORIOAux.InfDe2Via = ""

                ' Second-copy wording needs both a Via50 that starts with "2" and the flag set.
                ' Otherwise the text is "ORIGINAL" for copy number 1 and "DUPLICADO" for any other
                ' number, zero included.
                If Microsoft.VisualBasic.Left(Via50, 1) = "2" And Motrar_Expressao_de_segunda_via50 = True Then
                    If Numero_da_via50 = 1 Then
                        FactVendasProfRELATORIOAux.InfDe2Via = "2ª Via (Em conformidade com o original)"
                    Else
                        FactVendasProfRELATORIOAux.InfDe2Via = "2ª Via-Duplicado (Em conformidade com o Original)"
                    End If
                Else
                    If Numero_da_via50 = 1 Then
                        FactVendasProfRELATORIOAux.InfDe2Via = "ORIGINAL"
                    Else
                        FactVendasProfRELATORIOAux.InfDe2Via = "DUPLICADO"
                    End If
                End If
                ' Only a TipoDeEmissao equal to "FT", "FR" or "VD" gets a narrative, and any other
                ' value leaves it empty. No UCase is applied to this comparison.
                If _______VendaProfParaRelatorio555.TipoDeEmissao = "FT" Then
                    ' Every "." in the amount in words becomes ";", including the one appended
                    ' after the words. The text reads "São <words>; a liquidar até <date>."
                    Dim _12381 As String = "São " & FactVendasProfRELATORIOAux.GlobalPorExtensoTextoPADRAO.Replace(".", ";")
                    Dim _12382 As String = " a liquidar até " & FactVendasProfRELATORIOAux.DataPrazoPgmto & "."
                    FactVendasProfRELATORIOAux.NarrativaDaFactura = _12381 & _12382
                ElseIf _______VendaProfParaRelatorio555.TipoDeEmissao = "FR" Then
                    Dim _82381 As String = "Recebemos, referente ao pagamento da Factura/Recibo nº " & FactVendasProfRELATORIOAux.NumeroDaFacturaAGT
                    Dim _82382 As String = ", o valor de " & FactVendasProfRELATORIOAux.GlobalPorExtensoTextoPADRAO & ""
                    FactVendasProfRELATORIOAux.NarrativaDaFactura = _82381 & _82382
                ElseIf _______VendaProfParaRelatorio555.TipoDeEmissao = "VD" Then
                    Dim _92381 As String = "Recebemos, referente ao pagamento do documento " & FactVendasProfRELATORIOAux.NumeroDaFacturaAGT
                    Dim _92382 As String = ", o valor de " & FactVendasProfRELATORIOAux.GlobalPorExtensoTextoPADRAO & ". Através das seguintes formas de pagamento:"
                    FactVendasProfRELATORIOAux.NarrativaDaFactura = _92381 & _92382
                Else
                    FactVendasProfRELATORIOAux.NarrativaDaFactura = ""
                End If
                Dim LegendaPorExtensoComDolar As String = ""
                Dim TextoPorExtensoComDolar As String = ""
                ' A foreign-currency sale always gets both the words line and the dollar line. For
                ' a local sale, only one of the two flags may be set: words alone or dollar alone
                ' shows that block, while both set or neither set leaves legend and value empty.
                If _______VendaProfParaRelatorio555.VendaEmMoedaEstrangeira = True Then
                    LegendaPorExtensoComDolar = "TOTAL POR EXTENSO:" & vbCrLf & "TOTAL EM DÓLAR:"
                    TextoPorExtensoComDolar = FactVendasProfRELATORIOAux.GlobalPorExtensoTextoAOA & vbCrLf & FactVendasProfRELATORIOAux.GlobalTotalGeralEmDolarTexto
                Else
                    If Mostrar_Valor_por_Extenso50 = True And Mostrar_Valor_Em_Dolar50 = False Then
                        LegendaPorExtensoComDolar = LegendaPorExtensoComDolar & "TOTAL POR EXTENSO:"
                        TextoPorExtensoComDolar = FactVendasProfRELATORIOAux.GlobalPorExtensoTextoAOA
                    ElseIf Mostrar_Valor_por_Extenso50 = False And Mostrar_Valor_Em_Dolar50 = True Then
                        ' Only the dollar flag is set in this branch, so
                        ' GlobalTotalGeralEmDolarTexto was not blanked above and still holds the
                        ' formatted counter-value.
                        LegendaPorExtensoComDolar = "TOTAL EM DÓLAR:"
                        TextoPorExtensoComDolar = FactVendasProfRELATORIOAux.GlobalTotalGeralEmDolarTexto
                    Else
                        LegendaPorExtensoComDolar = ""
                        TextoPorExtensoComDolar = ""
                    End If
                End If
                FactVendasProfRELATORIOAux.TextoLegendaPorExtensoComDolar = LegendaPorExtensoComDolar
                FactVendasProfRELATORIOAux.TextoValorPorExtensoComDolar = TextoPorExtensoComDolar
                ' The large header prints the client name in upper case. The small header further
                ' down uses the name as read from the header.
                Dim _001_02 As String = "Exmo (s) Sr.(s) " & vbCrLf & UCase(_______VendaProfParaRelatorio555.Nome_Cliente)
                Dim _001_03 As String = vbCrLf & "NIF: " & _______VendaProfParaRelatorio555.NifDoCliente

                ' Both NIF texts start with a line break. Each replacement of the small-header
                ' text below omits that break.
                Dim _001_033 As String = vbCrLf & "NIF: " & _______VendaProfParaRelatorio555.NifDoCliente
                Dim _001_0333 As String = vbCrLf & "TEL: " & _______VendaProfParaRelatorio555.TelefoneDoCliente

                ' A phone number shorter than 8 characters is dropped from the large header rather
                ' than printed.
                If _______VendaProfParaRelatorio555.TelefoneDoCliente.Length < 8 Then
                    _001_0333 = ""
                End If

                Dim NIF_Cliente123 As String
                ' The consumer NIF and the switch that decides whether to print it come from the
                ' shared programmer settings, read again on every pass.
                NIF_Cliente123 = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.NIF_ConsumidorFinalFacturas
                Dim NifDoCompradorEhoDoConsumidorFinal As Boolean
                NifDoCompradorEhoDoConsumidorFinal = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.NifDoCompradorEhoDoConsumidorFinal
                ' A NIF of "VAZIO", one shorter than 4 characters, or the literal 999999999 is
                ' replaced. It becomes the configured consumer NIF or a bare "NIF: ", depending on
                ' the setting. NifDoCliente and TelefoneDoCliente must not be Nothing, since
                ' .Length on Nothing throws.
                If UCase(_______VendaProfParaRelatorio555.NifDoCliente) = "VAZIO" Or _______VendaProfParaRelatorio555.NifDoCliente.Length < 4 Or _______VendaProfParaRelatorio555.NifDoCliente = "999999999" Then
                    If NifDoCompradorEhoDoConsumidorFinal = True Then
                        _001_03 = vbCrLf & "NIF: " & NIF_Cliente123
                        _001_033 = "NIF: " & NIF_Cliente123
                    Else
                        _001_03 = vbCrLf & "NIF: "
                        _001_033 = "NIF: "
                    End If

                End If

                ' The client address comes from the XML stored with the client and is converted
                ' for the report header.
                Dim EnderecoCabecalho123 As String = EnderecoAGT.CONVERTER_DE_XML_PARA_CABECALHO_DO_RELATORIO(_______VendaProfParaRelatorio555.MoradaDoCLiente)
                Dim Material As String = vbCrLf & EnderecoCabecalho123
                ' For the anonymous client, the configured consumer NIF always replaces the client
                ' NIF, whatever NifDoCompradorEhoDoConsumidorFinal says, and the address lines are
                ' left out.
                If Cliente_Apagado = True Then
                    _001_03 = vbCrLf & "NIF: " & NIF_Cliente123
                    Material = ""
                    _001_033 = "NIF: " & NIF_Cliente123
                End If
                ' Large header order: greeting, name, NIF, the phone line when kept, then the
                ' address lines when kept.
                FactVendasProfRELATORIOAux.InfDoClienteParaCabecalhoGrande = _001_02 & _001_03 & _001_0333 & Material
                FactVendasProfRELATORIOAux.InfDoClienteParaCabecalhoPequeno = "Cliente: " & _______VendaProfParaRelatorio555.Nome_Cliente & vbCrLf & _001_033
                FactVendasProfRELATORIOAux.ObservacaoDoRegimeDoIva = NAVEGANDO.NÓS_GOSTAMOS.DE_EMPRESA2.Regime_do_IVA
                FactVendasProfRELATORIOAux.NomeCliente = _______VendaProfParaRelatorio555.Nome_Cliente
                If UCase(FactVendasProfRELATORIOAux.NomeCliente) = "SN" Then
                    FactVendasProfRELATORIOAux.NomeCliente = "Consumidor Final"
                End If
                ' Appending "" turns a Nothing address into an empty string. EnderecoDeDescarga
                ' itself must not be Nothing, or reading EnderecoCompleto throws.
                Dim ENDE12 As String = _______VendaProfParaRelatorio555.EnderecoDeDescarga.EnderecoCompleto & ""
                ' The "VAZIO" test is case-insensitive. An empty address is not replaced and stays
                ' empty.
                If UCase(ENDE12) <> "VAZIO" Then
                    FactVendasProfRELATORIOAux.InfEnderecoDetalhaCli = ENDE12
                Else
                    FactVendasProfRELATORIOAux.InfEnderecoDetalhaCli = "----"
                End If
                ' A positive rate is formatted with 2 decimals in the machine culture. Zero or a
                ' negative rate gives the fixed text "0,00" with a comma, whatever the culture.
                If FactVendasProfRELATORIOAux.TaxaDoIVA > 0.0 Then
                    FactVendasProfRELATORIOAux.TaxaDoIVAString = FormatNumber(FactVendasProfRELATORIOAux.TaxaDoIVA, 2, , , ) & ""
                Else
                    FactVendasProfRELATORIOAux.TaxaDoIVAString = "0,00"
                End If
                Dim _001_11 As String = FactVendasProfRELATORIOAux.NomeProduto & vbCrLf
                ' The line uses the unit price with tax and the row total with tax, and always
                ' prints "(Un)".
                Dim _001_12 As String = FactVendasProfRELATORIOAux.QtdProduto & "(Un)" & " x " & FactVendasProfRELATORIOAux.PUintarioComDescontoComIcTexto
                Dim _011_13 As String = "      " & FactVendasProfRELATORIOAux.PTotalComDescontoComIcTexto
                Dim _001_14 As String = _001_11 & _001_12 & _011_13
                FactVendasProfRELATORIOAux.AuxNomeProdutoDetalhadoFP = _001_14

                FactVendasProfRELATORIOAux.CaminhoLogo1 = VARIAVEIS_DE_CONEXAO.dalbenia.Caminho_completo_da_foto_do_Logotipo
                FactVendasProfRELATORIOAux.RodapePublicidadeJALNEVAN = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeSIGE

                ' The footer is the four hash characters of the sale, a dash, then the configured
                ' footer text.
                FactVendasProfRELATORIOAux.InfoCertificadoAGT = _______VendaProfParaRelatorio555.QuatroDigitosDoHash & "-" & NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeAGT
                ' Real rows take both user names from the sale header.
                FactVendasProfRELATORIOAux.NomeCompletoDoUsuario = _______VendaProfParaRelatorio555.Nome_do_Atendente
                FactVendasProfRELATORIOAux.NomeDeUsuario = _______VendaProfParaRelatorio555.Username

                ' All company texts start empty and are filled by one of the two branches below.
                ' InformacaoBancariaDaEmpresa_A stays empty in the non-training branch until the
                ' bank block sets it.
                Dim NifDaEmpresa_A As String = ""
                Dim Endereco_da_Empresa_A As String = ""
                Dim Endereco_A As String = ""
                Dim NomeDaEmpresa_A As String = ""
                Dim CaminhoLogo_A As String = ""
                Dim CaminhoFundo_A As String = ""
                Dim Dado_Telefonico_A As String = ""
                Dim Email_da_Empresa_A As String = ""
                Dim LegendaModoDUso_A As String = ""
                Dim InformacaoBancariaDaEmpresa_A As String = ""

                ' In training mode, the company identity, logo and background come from the
                ' program-owner settings, and the logo file in the startup folder serves as both
                ' logo and background. The comparison is on the uppercased value, so "formação"
                ' matches too.
                If UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_EXPOSICAO.ModoDeUsoDoJALNEVAN) = "FORMAÇÃO" Then
                    LegendaModoDUso_A = moduloparanada2020.Mensagem_de_Modo_de_uso
                    NifDaEmpresa_A = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_NIF_da_empresa
                    Email_da_Empresa_A = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_EmailDaEmpresa
                    Dado_Telefonico_A = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_TelefoneDaEmpresa
                    Endereco_da_Empresa_A = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_EnderecoDaEmpresa
                    ' Training mode prints a fixed province and country line instead of the
                    ' configured values.
                    Endereco_A = "Uíge - Angola"
                    NomeDaEmpresa_A = UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_NomeDaEmpresa)
                    CaminhoLogo_A = Application.StartupPath & "/Logonata.png"
                    CaminhoFundo_A = Application.StartupPath & "/Logonata.png"
                    InformacaoBancariaDaEmpresa_A = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InformacaoBancaria
                Else
                    LegendaModoDUso_A = ""
                    NifDaEmpresa_A = NAVEGANDO.NÓS_SOMOS.Contribuinte
                    Email_da_Empresa_A = NAVEGANDO.NÓS_SOMOS.Email
                    Dado_Telefonico_A = NAVEGANDO.NÓS_SOMOS.Telefones
                    ' Outside training mode, EnderecoAGT.CRIAR_ENDERECO_DETALHADO builds the
                    ' street address from door number, street and city, with an empty fourth
                    ' argument. Province and country go on their own line below.
                    Endereco_da_Empresa_A = EnderecoAGT.CRIAR_ENDERECO_DETALHADO(NAVEGANDO.NÓS_SOMOS.NumeroDaPorta, NAVEGANDO.NÓS_SOMOS.NomeDaRua, NAVEGANDO.NÓS_SOMOS.City, "")
                    Endereco_A = NAVEGANDO.NÓS_SOMOS.Provincia & " - " & NAVEGANDO.NÓS_SOMOS.Country_Name
                    ' The company name is set to upper case in both branches.
                    NomeDaEmpresa_A = UCase(NAVEGANDO.NÓS_SOMOS.Designacao)
                    CaminhoLogo_A = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/Logo.png"
                    CaminhoFundo_A = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/Fundo.png"
                End If
                Dim EnderecoDeDescarga As EnderecoAGT = _______VendaProfParaRelatorio555.EnderecoDeDescarga
                ' DataEntrega keeps the first 10 characters of the header's delivery value, and
                ' the comparison below cuts both dates the same way.
                Dim DataEntrega As String = Microsoft.VisualBasic.Left(_______VendaProfParaRelatorio555.DataEntregaProduto, 10)
                Dim Extensao As String = "Os Bens/Serviços foram colocados à disposição do adquirente na data e local do documento"
                FactVendasProfRELATORIOAux.NarrativaDataEntrega = "Os Bens/Serviços foram colocados à disposição do adquirente na data e local do documento"
                ' The delivery date is cited only when the first 10 characters of the sale date
                ' and the delivery date differ as text. Otherwise the sentence refers to the
                ' document's own date and place.
                If Microsoft.VisualBasic.Left(_______VendaProfParaRelatorio555.DataVenda, 10) <> Microsoft.VisualBasic.Left(_______VendaProfParaRelatorio555.DataEntregaProduto, 10) Then
                    Extensao = "Os Bens/Serviços foram colocados à disposição do adquirente a " & DataEntrega
                    FactVendasProfRELATORIOAux.NarrativaDataEntrega = Extensao
                End If

                Dim Endeco_Detaahdo_Caso_Tenpha_SIM As String = ""
                ' Home delivery adds an installation phrase. For the anonymous client, the
                ' delivery address is left out of that phrase.
                If _______VendaProfParaRelatorio555.FizemosEntregaAoDomicilio = True Then
                    If Cliente_Apagado = True Then
                        Endeco_Detaahdo_Caso_Tenpha_SIM = " e nas suas instalações."
                    Else
                        ' The address quoted is EnderecoDeDescarga.EnderecoCompleto as stored,
                        ' without the "VAZIO" replacement applied to InfEnderecoDetalhaCli.
                        Endeco_Detaahdo_Caso_Tenpha_SIM = " e nas suas instalações, cito: " & EnderecoDeDescarga.EnderecoCompleto & "."
                    End If

                Else
                    Endeco_Detaahdo_Caso_Tenpha_SIM = "."
                End If

                ' Same-day delivery without home delivery ends "... na data e local do
                ' documento.". A different delivery date D with home delivery for a named client
                ' ends "... adquirente a D e nas suas instalações, cito: <address>.".
                FactVendasProfRELATORIOAux.NarrativaDataEntrega = FactVendasProfRELATORIOAux.NarrativaDataEntrega & Endeco_Detaahdo_Caso_Tenpha_SIM

                'Bancos todos
                Dim ContaBancariaInf As New Lanrobex.ContaBancariaINF(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
                ContaBancariaInf = NAVEGANDO.NÓS_GOSTAMOS.DE_BANCOS
                ' The bank text is always taken from DE_BANCOS, in training mode as well. It
                ' replaces the value chosen in the branch above.
                InformacaoBancariaDaEmpresa_A = ContaBancariaInf.DadosDasContas
                Dim RESULTADOVIAGEM As Integer = 0
                Dim ApelidosDeBanco As String = ""
                Dim TodosNumerosDeConta As String = ""
                Dim Todos_IBAN As String = ""

                Dim VariasQuebraslinha01 As String
                ' The bank nicknames, account numbers and IBANs are built as three parallel lists
                ' joined by CRLF, with no leading break. Line n of each belongs to the same bank.
                ' An empty bank list leaves all three empty.
                For Each ms As ContaBancariaINF In NAVEGANDO.NÓS_GOSTAMOS.LISTA_DE_BANCOS
                    RESULTADOVIAGEM += 1
                    VariasQuebraslinha01 = vbCrLf
                    If RESULTADOVIAGEM = 1 Then
                        VariasQuebraslinha01 = ""
                    End If
                    ' With banks A and B in that order, the nickname text is "A", a line break,
                    ' then "B", and the account and IBAN texts line up the same way.
                    ApelidosDeBanco = ApelidosDeBanco & VariasQuebraslinha01 & ms.Apelido_do_Banco01
                    TodosNumerosDeConta = TodosNumerosDeConta & VariasQuebraslinha01 & ms.Numero_de_Conta01
                    Todos_IBAN = Todos_IBAN & VariasQuebraslinha01 & ms.IBAN01
                Next
                FactVendasProfRELATORIOAux.BancosTodosApelidos = ApelidosDeBanco
                FactVendasProfRELATORIOAux.BancosTodasContas = TodosNumerosDeConta
                FactVendasProfRELATORIOAux.BancosIbans = Todos_IBAN

                ' The company values are stored on the row first, because the header text below
                ' reads NIF, street address, e-mail and phone back from the row.
                FactVendasProfRELATORIOAux.LegendaModoDeUso = LegendaModoDUso_A
                FactVendasProfRELATORIOAux.NifDaEmpresa = NifDaEmpresa_A
                FactVendasProfRELATORIOAux.EmailDaEmpresa = Email_da_Empresa_A
                FactVendasProfRELATORIOAux.DadoTelefonico = Dado_Telefonico_A
                FactVendasProfRELATORIOAux.EnderecoDaEmpresa = Endereco_da_Empresa_A
                FactVendasProfRELATORIOAux.NomeDaEmpresa = NomeDaEmpresa_A
                FactVendasProfRELATORIOAux.LogoDaEmpresa = CaminhoLogo_A
                FactVendasProfRELATORIOAux.FotoDoFundo = CaminhoFundo_A
                'Informação Bancaria
                Dim _H200 As String
                Dim _H201 As String
                Dim _H202 As String
                Dim _H203 As String
                Dim _H204 As String
                ' The company header has five lines: NIF, street address, province and country,
                ' e-mail, and phone.
                _H200 = "NIF: " & FactVendasProfRELATORIOAux.NifDaEmpresa & vbCrLf
                ' The + operator here joins two Strings, so it concatenates the same way & does.
                _H201 = (FactVendasProfRELATORIOAux.EnderecoDaEmpresa + vbCrLf)
                _H202 = Endereco_A & vbCrLf
                _H203 = "Email: " & FactVendasProfRELATORIOAux.EmailDaEmpresa & vbCrLf
                _H204 = "Tel: " & FactVendasProfRELATORIOAux.DadoTelefonico
                FactVendasProfRELATORIOAux.CabecalhoDoRelatorio = _H200 & _H201 & _H202 & _H203 & _H204
                FactVendasProfRELATORIOAux.InfBancariaDaEmpresa = InformacaoBancariaDaEmpresa_A
                ' The signature line uses the current date at print time, not the sale date.
                Dim DiaDeAssinatura As String = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
                ' The place name is fixed text, and the month name is whatever
                ' Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO returns for the current month number.
                FactVendasProfRELATORIOAux.DataAssinatura = "UÍGE, AOS " & DiaDeAssinatura & " DE " & Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month) & " DE " & Now.Year
                ' DataDeAgora is the first 10 characters of today's date as text, so its layout
                ' follows the machine culture.
                FactVendasProfRELATORIOAux.DataDeAgora = Microsoft.VisualBasic.Left(Now.Date, 10)
                FactVendasProfRELATORIOAux.RodapeDespedida1 = "Obrigado pela vossa Prferência." & vbCrLf & "Volte sempre"
                FactVendasProfRELATORIOAux.AuxCorDoModeloDaFactura = "Red"
                ' The pro-forma title and the model text are filled only when
                ' SIGE_Estamos_em_teste is set; otherwise both are empty.
                If NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste = True Then
                    FactVendasProfRELATORIOAux.TextoDeProformidade = "FACTURA PRÓ-FORMA"
                    FactVendasProfRELATORIOAux.TextoModeloFactura = Modelo_da_factura50
                Else
                    FactVendasProfRELATORIOAux.TextoDeProformidade = ""
                    FactVendasProfRELATORIOAux.TextoModeloFactura = ""
                End If
                ' Rows are appended in reader order, so list position matches Numeracao.
                Venda_Detalhe_PROF_Relatorio.Add(FactVendasProfRELATORIOAux)
            End While
            ' Returning inside the Try still runs the Finally, so the reader and the connection
            ' are closed after the list is built.
            Return Venda_Detalhe_PROF_Relatorio
            Finally
                ' The check covers the case where ExecuteReader threw before Leitor1 was assigned.
                If Leitor1 IsNot Nothing Then
                    Leitor1.Close()
                End If
                Conexao.Close()
            End Try
        Else
            Dim Venda_Detalhe_PROF_Relatorio As New List(Of FactVendaProfRELATORIO)
            ' Every argument is passed through unchanged, so the sample rows follow the same
            ' display flags as real rows.
            Venda_Detalhe_PROF_Relatorio = LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA_TESTE(Codigo_da_Venda50, Via50, Numero_da_via50, Mostrar_Valor_por_Extenso50, Mostrar_Valor_Em_Dolar50, Motrar_Expressao_de_segunda_via50, Modelo_da_factura50, CodigoDaMoedaPadrao50, Mostrar_texto_de_garantia50)
            Return Venda_Detalhe_PROF_Relatorio
        End If
    End Function

    ''' <summary>
    ''' Produces two identical placeholder rows for previewing the layout. The header fields still
    ''' come from BUSCAR_UMA_VENDA, called with the sentinel code, so that call must return a usable
    ''' object for "0", "" and "VAZIO".
    ''' </summary>
    Private Shared Function LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA_TESTE(Codigo_da_Venda50 As String, Via50 As String, Numero_da_via50 As Integer, Mostrar_Valor_por_Extenso50 As Boolean, Mostrar_Valor_Em_Dolar50 As Boolean, Motrar_Expressao_de_segunda_via50 As Boolean, Modelo_da_factura50 As String, CodigoDaMoedaPadrao50 As String, Optional Mostrar_texto_de_garantia50 As Boolean = False) As List(Of FactVendaProfRELATORIO)

        Dim _______VendaProfParaRelatorio555 As New VendaProfParaRelatorio555
        _______VendaProfParaRelatorio555 = VendaProfParaRelatorio555.BUSCAR_UMA_VENDA(Codigo_da_Venda50)
        Dim Cliente_Apagado As Boolean
        ' The anonymous-client rule is the same as on real rows, and here too it controls the NIF
        ' lines, the address lines and the home-delivery phrase.
        Cliente_Apagado = UCase(_______VendaProfParaRelatorio555.Nome_Cliente) = "CONSUMIDOR FINAL" Or _______VendaProfParaRelatorio555.CodigoCliente = "0"
        Dim Apelido_da_Moeda_Padrao As String = NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO.ApelidoDaMoeda

        ' The sample prefixes the exemption code only when MostrarCodigoMotivoIsencao is set,
        ' giving "[M00]-Motivo de isenção". Because the sample rate is above zero, the exemption
        ' fields end up empty below anyway.
        Dim MostrarCodigoMotivoIsencao As Boolean = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.MostrarCodigoMotivoIsencao
        Dim ItemNumber As Integer = 0
        Dim Venda_Detalhe_PROF_Relatorio As New List(Of FactVendaProfRELATORIO)
        Dim Numero_de_RESULTADO_NOS_GERAL As Integer = 0
        Dim VALOR_TOTAL_TRIBUTAVEL_VERDADEIRO As Double = 0.0
        Dim VALOR_TOTAL_NAO_TRIBUTAVEL__VERDADEIRO As Double = 0.0
        Dim TOTAL_TRIBUTAVEL_NATAPagina1 As Double = 0.0
        Dim TOTAL_TRIBUTAVEL_NATAPagina2 As Double = 0.0
        Dim TOTAL_TRIBUTAVEL_NATAPagina3 As Double = 0.0

        Dim GlobalTotalSemDesconto As Double = 0.0
        Dim GlobalDescontoComercial As Double = 0.0
        Dim GlobalTotalComDescontoSemIc As Double = 0.0
        Dim GlobalImpostoConsumo As Double = 0.0
        Dim GlobalTotalComDescontoComIc As Double = 0.0
        Dim GlobalDescontoFinanceiro As Double = 0.0
        Dim GlobalDescontoTodos As Double = 0.0
        Dim GlobalValorLiquido As Double = 0.0
        Dim GlobalValorLiquidoSemAdianta As Double = 0.0

        ' Exactly two rows, so the sample never reaches a second page limit unless the first limit
        ' is below 2.
        While Numero_de_RESULTADO_NOS_GERAL < 2
            ' Incremented before use, so the two sample rows are numbered 1 and 2 and count toward
            ' the page limits like real rows.
            Numero_de_RESULTADO_NOS_GERAL += 1
            Dim Codigo_do_Produto_Aux As String
            Dim PrecoUnitario_Aux As Double
            Dim Quantidade_Aux As Double
            Dim ImpostoDeConsumo_Aux As Double
            Dim Designacao_do_Produto_Aux As String
            Dim UnidadeProduto As String
            Dim MotivoDaIsensao_Aux As String
            Dim CodigoDaIsensao_Aux As String
            Dim DescontoComercialAux As Double
            Dim TaxaDoIva As Double
            Dim TempoDeGarantia_Aux1 As Integer
            Dim FactVendasProfRELATORIOAux As New FactVendaProfRELATORIO()
            FactVendasProfRELATORIOAux.Numeracao = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Numero_de_RESULTADO_NOS_GERAL, 3)
            ' Every sample value is fixed, so the two rows differ only in Numeracao and in the
            ' running totals.
            Codigo_do_Produto_Aux = "0"
            ' Sample figures: 2000 × 3 = 6000 without tax, consumption tax 100 × 3 = 300, and 6300
            ' with tax per row. Two rows give 12600 before the header's financial discount and
            ' advance.
            PrecoUnitario_Aux = 2000
            Quantidade_Aux = 3
            ImpostoDeConsumo_Aux = 100
            TaxaDoIva = 200

            Designacao_do_Produto_Aux = "Nome do produto"

            UnidadeProduto = "Un"
            MotivoDaIsensao_Aux = "Motivo de isenção"
            CodigoDaIsensao_Aux = "M00"
            DescontoComercialAux = 0.0

            TempoDeGarantia_Aux1 = 7

            FactVendasProfRELATORIOAux.CambioDoDolarTexto = CodigoDaIsensao_Aux
            FactVendasProfRELATORIOAux.InfoAnulamento = FactVendasProfRELATORIOAux.InfoAnulamento

            FactVendasProfRELATORIOAux.NomeProduto = Designacao_do_Produto_Aux
            FactVendasProfRELATORIOAux.NomeUnidade = UnidadeProduto

            FactVendasProfRELATORIOAux.MotivoIsencao = MotivoDaIsensao_Aux
            FactVendasProfRELATORIOAux.CodigoDoMotIsencao = CodigoDaIsensao_Aux
            Dim CodigoDoMotivoDeIsencao_Sufixo As String = ""
            ' Unlike real rows, the sample never appends the code to the product name, and its
            ' prefix has no leading space and ends with "-".
            If MostrarCodigoMotivoIsencao = True Then
                CodigoDoMotivoDeIsencao_Sufixo = "[" & FactVendasProfRELATORIOAux.CodigoDoMotIsencao & "]" & "-"
            End If
            ' Without the flag the composite is just the motive text, with no leading dash.
            FactVendasProfRELATORIOAux.MotivoIsencaoComposto = CodigoDoMotivoDeIsencao_Sufixo & FactVendasProfRELATORIOAux.MotivoIsencao
            FactVendasProfRELATORIOAux.CodigoProduto = Codigo_do_Produto_Aux
            FactVendasProfRELATORIOAux.PUnitarioSemDescontado = PrecoUnitario_Aux
            FactVendasProfRELATORIOAux.QtdProduto = Quantidade_Aux
            FactVendasProfRELATORIOAux.TaxaDoIVA = TaxaDoIva
            FactVendasProfRELATORIOAux.ImpostoConsumoUnitario = ImpostoDeConsumo_Aux
            FactVendasProfRELATORIOAux.DescontoComercialUnitario = DescontoComercialAux


            ' The sample percentage is fixed at 0, so the percentage text always formats zero.
            Dim PercenTotalAux As Double = 0.0

            FactVendasProfRELATORIOAux.DescontoComercialUnitarioPercentual = Converter.DEFINIR_PRECISAO_DECIMAL(PercenTotalAux, 3)

            ' The sample discount is 0, so the discounted figures equal the undiscounted ones:
            ' 2000 per unit and 6000 per row.
            FactVendasProfRELATORIOAux.PUnitarioComDescontoSemIc = FactVendasProfRELATORIOAux.PUnitarioSemDescontado - FactVendasProfRELATORIOAux.DescontoComercialUnitario
            FactVendasProfRELATORIOAux.PUnitarioComDescontoComIC = FactVendasProfRELATORIOAux.PUnitarioComDescontoSemIc + FactVendasProfRELATORIOAux.ImpostoConsumoUnitario

            FactVendasProfRELATORIOAux.PTotalSemDesconto = FactVendasProfRELATORIOAux.PUnitarioSemDescontado * FactVendasProfRELATORIOAux.QtdProduto

            FactVendasProfRELATORIOAux.DescontoComercialTotal = FactVendasProfRELATORIOAux.DescontoComercialUnitario * FactVendasProfRELATORIOAux.QtdProduto

            FactVendasProfRELATORIOAux.PTotalComDescontoSemIC = FactVendasProfRELATORIOAux.PUnitarioComDescontoSemIc * FactVendasProfRELATORIOAux.QtdProduto
            FactVendasProfRELATORIOAux.ImpostoConsumoTotal = FactVendasProfRELATORIOAux.ImpostoConsumoUnitario * FactVendasProfRELATORIOAux.QtdProduto
            FactVendasProfRELATORIOAux.PTotalComDescontoComIC = FactVendasProfRELATORIOAux.PUnitarioComDescontoComIC * FactVendasProfRELATORIOAux.QtdProduto

            FactVendasProfRELATORIOAux.PUintarioSemDescontoSemIcTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(FactVendasProfRELATORIOAux.PUnitarioSemDescontado, False, CodigoDaMoedaPadrao50, 4)
            FactVendasProfRELATORIOAux.DescontoComercialUnitarioTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(FactVendasProfRELATORIOAux.DescontoComercialUnitario, False, CodigoDaMoedaPadrao50, 4)
            FactVendasProfRELATORIOAux.DescontoComercialUnitarioPercentualTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(FactVendasProfRELATORIOAux.DescontoComercialUnitarioPercentual, False, CodigoDaMoedaPadrao50, 4)

            FactVendasProfRELATORIOAux.PUintarioComDescontoSemIcTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(FactVendasProfRELATORIOAux.PUnitarioComDescontoSemIc, False, CodigoDaMoedaPadrao50, 4)

            FactVendasProfRELATORIOAux.PUintarioComDescontoComIcTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(FactVendasProfRELATORIOAux.PUnitarioComDescontoComIC, False, CodigoDaMoedaPadrao50, 4)
            FactVendasProfRELATORIOAux.QtdProdutoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(FactVendasProfRELATORIOAux.QtdProduto, True, FactVendasProfRELATORIOAux.NomeUnidade, 4)

            FactVendasProfRELATORIOAux.PTotalSemDescontoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(FactVendasProfRELATORIOAux.PTotalSemDesconto, False, CodigoDaMoedaPadrao50, 4)
            FactVendasProfRELATORIOAux.DescontoComercialTotalTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(FactVendasProfRELATORIOAux.DescontoComercialTotal, False, CodigoDaMoedaPadrao50, 4)
            FactVendasProfRELATORIOAux.PTotalComDescontoSemIcTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(FactVendasProfRELATORIOAux.PTotalComDescontoSemIC, False, CodigoDaMoedaPadrao50, 4)
            FactVendasProfRELATORIOAux.PTotalComDescontoComIcTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(FactVendasProfRELATORIOAux.PTotalComDescontoComIC, False, CodigoDaMoedaPadrao50, 4)

            ' After row 1 the sums are 6000 gross, 0 commercial discount, 300 tax and 6300 with
            ' tax. Row 2 doubles them to 12000, 0, 600 and 12600.
            GlobalTotalSemDesconto += Converter.DEFINIR_PRECISAO_DECIMAL(FactVendasProfRELATORIOAux.PTotalSemDesconto, 2)

            GlobalTotalComDescontoSemIc += Converter.DEFINIR_PRECISAO_DECIMAL(FactVendasProfRELATORIOAux.PTotalComDescontoSemIC, 2)

            GlobalDescontoComercial += Converter.DEFINIR_PRECISAO_DECIMAL(FactVendasProfRELATORIOAux.DescontoComercialTotal, 2)
            GlobalDescontoFinanceiro = Converter.DEFINIR_PRECISAO_DECIMAL(_______VendaProfParaRelatorio555.Valor_Desconto_Financeiro, 2)
            GlobalDescontoTodos = GlobalDescontoComercial + GlobalDescontoFinanceiro
            GlobalTotalComDescontoComIc += Converter.DEFINIR_PRECISAO_DECIMAL(FactVendasProfRELATORIOAux.PTotalComDescontoComIC, 2)
            GlobalImpostoConsumo += Converter.DEFINIR_PRECISAO_DECIMAL(FactVendasProfRELATORIOAux.ImpostoConsumoTotal, 2)

            ' With a header financial discount F and an advance A, the first row's net reads 6300
            ' − F − A and the second row's 12600 − F − A.
            GlobalValorLiquidoSemAdianta = Converter.DEFINIR_PRECISAO_DECIMAL(GlobalTotalComDescontoComIc - GlobalDescontoFinanceiro, 2)

            GlobalValorLiquido = Converter.DEFINIR_PRECISAO_DECIMAL(GlobalValorLiquidoSemAdianta - _______VendaProfParaRelatorio555.Valor_Adiantado, 2)
            FactVendasProfRELATORIOAux.GlobalTotalSemDescontoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(GlobalTotalSemDesconto, False, CodigoDaMoedaPadrao50, 4)
            FactVendasProfRELATORIOAux.GlobalDescontoComercialTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(GlobalDescontoComercial, False, CodigoDaMoedaPadrao50, 4)
            FactVendasProfRELATORIOAux.GlobalTotalComDescontoSemIcTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(GlobalTotalComDescontoSemIc, False, CodigoDaMoedaPadrao50, 4)
            FactVendasProfRELATORIOAux.GlobalImpostoConsumoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(GlobalImpostoConsumo, False, CodigoDaMoedaPadrao50, 4)
            FactVendasProfRELATORIOAux.GlobalTotalComDescontoComIcTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(GlobalTotalComDescontoComIc, False, CodigoDaMoedaPadrao50, 4)
            FactVendasProfRELATORIOAux.GlobalDescontoFinanceiroTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(GlobalDescontoFinanceiro, False, CodigoDaMoedaPadrao50, 4)
            FactVendasProfRELATORIOAux.GlobalValorAdiantadoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(_______VendaProfParaRelatorio555.Valor_Adiantado, False, CodigoDaMoedaPadrao50, 4)
            FactVendasProfRELATORIOAux.GlobalValorLiquidoSemAdiantaTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(GlobalValorLiquidoSemAdianta, False, CodigoDaMoedaPadrao50, 4)
            FactVendasProfRELATORIOAux.GlobalValorLiquidoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(GlobalValorLiquido, False, CodigoDaMoedaPadrao50, 4)
            FactVendasProfRELATORIOAux.GlobalDescontoTodosTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(GlobalDescontoTodos, False, CodigoDaMoedaPadrao50, 4)

            FactVendasProfRELATORIOAux.GlobalValorPagoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(_______VendaProfParaRelatorio555.Valor_JaLiquidado, False, CodigoDaMoedaPadrao50, 4)
            FactVendasProfRELATORIOAux.GlobalValorApagarAprazoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(_______VendaProfParaRelatorio555.Valor_a_prazo, False, CodigoDaMoedaPadrao50, 4)
            FactVendasProfRELATORIOAux.CodigoDaMoedaDoDocumento = _______VendaProfParaRelatorio555.CodigoDaMoedaDoDocumento
            Dim Numero_de_Produtos_por_pagina_01 As Integer = ModuloRelatorio.Numero_de_Produtos_por_pagina_01_Geral
            Dim Numero_de_Produtos_por_pagina_02 As Integer = ModuloRelatorio.Numero_de_Produtos_por_pagina_02_Geral
            Dim Numero_de_Produtos_por_pagina_03 As Integer = ModuloRelatorio.Numero_de_Produtos_por_pagina_03_Geral
            ' With a first page limit of 2 or more, both rows fall on page 1. The page 1 subtotal
            ' reads 6300, then 12600, and pages 2 and 3 stay at zero.
            If Numero_de_RESULTADO_NOS_GERAL <= Numero_de_Produtos_por_pagina_01 Then
                TOTAL_TRIBUTAVEL_NATAPagina1 += FactVendasProfRELATORIOAux.PTotalComDescontoComIC
            ElseIf Numero_de_RESULTADO_NOS_GERAL > Numero_de_Produtos_por_pagina_01 And Numero_de_RESULTADO_NOS_GERAL <= Numero_de_Produtos_por_pagina_02 Then
                TOTAL_TRIBUTAVEL_NATAPagina2 += FactVendasProfRELATORIOAux.PTotalComDescontoComIC
            ElseIf Numero_de_RESULTADO_NOS_GERAL > Numero_de_Produtos_por_pagina_02 And Numero_de_RESULTADO_NOS_GERAL <= Numero_de_Produtos_por_pagina_03 Then
                TOTAL_TRIBUTAVEL_NATAPagina3 += FactVendasProfRELATORIOAux.PTotalComDescontoComIC
            End If

            FactVendasProfRELATORIOAux.UniversalTotalDaPagina1 = Converter.DEFINIR_PRECISAO_DECIMAL(TOTAL_TRIBUTAVEL_NATAPagina1, 2)
            FactVendasProfRELATORIOAux.UniversalTotalDaPagina2 = Converter.DEFINIR_PRECISAO_DECIMAL(TOTAL_TRIBUTAVEL_NATAPagina2, 2)
            FactVendasProfRELATORIOAux.UniversalTotalDaPagina3 = Converter.DEFINIR_PRECISAO_DECIMAL(TOTAL_TRIBUTAVEL_NATAPagina3, 2)
            FactVendasProfRELATORIOAux.UniversalTotalDaPaginaAte2 = Converter.DEFINIR_PRECISAO_DECIMAL(FactVendasProfRELATORIOAux.UniversalTotalDaPagina1 + FactVendasProfRELATORIOAux.UniversalTotalDaPagina2, 2)
            FactVendasProfRELATORIOAux.UniversalTotalDaPaginaAte3 = Converter.DEFINIR_PRECISAO_DECIMAL(FactVendasProfRELATORIOAux.UniversalTotalDaPagina1 + FactVendasProfRELATORIOAux.UniversalTotalDaPagina2 + FactVendasProfRELATORIOAux.UniversalTotalDaPagina3, 2)
            FactVendasProfRELATORIOAux.UniversalTotalDaPagina1Texto = Converter.COLOCAR_NO_FORMATO_CLIENTE(FactVendasProfRELATORIOAux.UniversalTotalDaPagina1, False, "", 4)
            FactVendasProfRELATORIOAux.UniversalTotalDaPagina2Texto = Converter.COLOCAR_NO_FORMATO_CLIENTE(FactVendasProfRELATORIOAux.UniversalTotalDaPagina2, False, "", 4)
            FactVendasProfRELATORIOAux.UniversalTotalDaPagina3Texto = Converter.COLOCAR_NO_FORMATO_CLIENTE(FactVendasProfRELATORIOAux.UniversalTotalDaPagina3, False, "", 4)
            FactVendasProfRELATORIOAux.UniversalTotalDaPaginaAte2Texto = Converter.COLOCAR_NO_FORMATO_CLIENTE(FactVendasProfRELATORIOAux.UniversalTotalDaPaginaAte2, False, "", 4)
            FactVendasProfRELATORIOAux.UniversalTotalDaPaginaAte3Texto = Converter.COLOCAR_NO_FORMATO_CLIENTE(FactVendasProfRELATORIOAux.UniversalTotalDaPaginaAte3, False, "", 4)

            ' The rate rules match real rows, so the sample counter-value is also the running net
            ' divided by the stored or current USD rate.
            Dim Moeda50 As New Lanrobex.Moeda(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            FactVendasProfRELATORIOAux.CambioDoDolar = _______VendaProfParaRelatorio555.TaxaDeCambio
            If _______VendaProfParaRelatorio555.VendaEmMoedaEstrangeira = False Then
                FactVendasProfRELATORIOAux.CambioDoDolar = Moeda50.BUSCAR_TAXA_POR_CODIGO("USD")
            End If
            ' This formatted rate replaces the exemption code written into CambioDoDolarTexto at
            ' the top of the loop.
            FactVendasProfRELATORIOAux.CambioDoDolarTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(FactVendasProfRELATORIOAux.CambioDoDolar, False, "", 4)
            FactVendasProfRELATORIOAux.GlobalTotalGeralEmDolar = Converter.DEFINIR_PRECISAO_DECIMAL(GlobalValorLiquido / FactVendasProfRELATORIOAux.CambioDoDolar, 2)
            FactVendasProfRELATORIOAux.GlobalTotalGeralEmDolarTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(FactVendasProfRELATORIOAux.GlobalTotalGeralEmDolar, False, _______VendaProfParaRelatorio555.CodigoDaMoedaEstrangeira, 4)
            FactVendasProfRELATORIOAux.GlobalTotalGeralEmDolarTextoLegenda = "Contra valor (" & _______VendaProfParaRelatorio555.CodigoDaMoedaEstrangeira & "):"

            FactVendasProfRELATORIOAux.GlobalValorEntregueAOA = _______VendaProfParaRelatorio555.ValorEntregueAOA
            FactVendasProfRELATORIOAux.GlobalValorEntregueAOATexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(FactVendasProfRELATORIOAux.GlobalValorEntregueAOA, False, CodigoDaMoedaPadrao50, 4)
            FactVendasProfRELATORIOAux.GlobalValorEntregueUSD = _______VendaProfParaRelatorio555.ValorEntregueUSD
            FactVendasProfRELATORIOAux.GlobalValorEntregueUSDTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(FactVendasProfRELATORIOAux.GlobalValorEntregueUSD, False, CodigoDaMoedaPadrao50, 4)

            FactVendasProfRELATORIOAux.GlobalTrocoAOA = FactVendasProfRELATORIOAux.GlobalValorEntregueAOA - GlobalValorLiquido
            FactVendasProfRELATORIOAux.GlobalTrocoAOATexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(FactVendasProfRELATORIOAux.GlobalTrocoAOA, False, _______VendaProfParaRelatorio555.CodigoDaMoedaPadrao, 4)
            FactVendasProfRELATORIOAux.GlobalTrocoUSD = FactVendasProfRELATORIOAux.GlobalValorEntregueUSD - FactVendasProfRELATORIOAux.GlobalTotalGeralEmDolar
            FactVendasProfRELATORIOAux.GlobalTrocoUSDTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(FactVendasProfRELATORIOAux.GlobalTrocoUSD, False, _______VendaProfParaRelatorio555.CodigoDaMoedaPadrao, 4)

            FactVendasProfRELATORIOAux.GlobalRetencaoNaFonte = _______VendaProfParaRelatorio555.RetencaoNaFonte
            FactVendasProfRELATORIOAux.GlobalRetencaoNaFonteTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(FactVendasProfRELATORIOAux.GlobalRetencaoNaFonte, False, _______VendaProfParaRelatorio555.CodigoDaMoedaPadrao, 4)

            FactVendasProfRELATORIOAux.GlobalAdiantadoAdiantado = _______VendaProfParaRelatorio555.Valor_Adiantado
            FactVendasProfRELATORIOAux.GlobalAdiantadoAdiantadoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(FactVendasProfRELATORIOAux.GlobalAdiantadoAdiantado, False, _______VendaProfParaRelatorio555.CodigoDaMoedaPadrao, 4)

            FactVendasProfRELATORIOAux.GlobalPagoAgora = _______VendaProfParaRelatorio555.Valor_JaLiquidado
            FactVendasProfRELATORIOAux.GlobalPagoAgoraTexto = FactVendasProfRELATORIOAux.GlobalPagoAgora
            FactVendasProfRELATORIOAux.GlobalAprazo = _______VendaProfParaRelatorio555.Valor_a_prazo
            FactVendasProfRELATORIOAux.GlobalAprazoTexto = FactVendasProfRELATORIOAux.GlobalAprazo
            Dim NumPorExtenso1 As New Torvalor.NumeroPorExtenso
            FactVendasProfRELATORIOAux.GlobalPorExtensoTextoAOA = NumPorExtenso1.CONVERTER_PARA_EXTENSO_AOA(GlobalValorLiquido)
            FactVendasProfRELATORIOAux.GlobalPorExtensoTextoUSD = NumPorExtenso1.CONVERTER_PARA_EXTENSO_AOA_USD_EUR(FactVendasProfRELATORIOAux.GlobalTotalGeralEmDolar, _______VendaProfParaRelatorio555.CodigoDaMoedaDoDocumento)
            FactVendasProfRELATORIOAux.InfoDolarLegenda = "Moeda do documento: " & "AOA"
            If UCase(_______VendaProfParaRelatorio555.CodigoDaMoedaDoDocumento) <> "AOA" Then
                Dim TaxaDoDolarTexto As String = Converter.COLOCAR_NO_FORMATO_CLIENTE(FactVendasProfRELATORIOAux.CambioDoDolar, False, "", 4)
                ' Here "1,00" is followed by the header's standard currency code, and the document
                ' currency code comes after the rate. Real rows use the reverse order.
                Dim CambioCabecalho As String = "1,00 " & _______VendaProfParaRelatorio555.CodigoDaMoedaPadrao & " = " & TaxaDoDolarTexto & _______VendaProfParaRelatorio555.CodigoDaMoedaDoDocumento
                FactVendasProfRELATORIOAux.InfoDolarLegenda = "Moeda padrão:" & vbCrLf & "Moeda do documento:" & vbCrLf & "Câmbio da moeda:"
                FactVendasProfRELATORIOAux.InfoDolarValor = "AOA" & vbCrLf & _______VendaProfParaRelatorio555.CodigoDaMoedaDoDocumento & vbCrLf & CambioCabecalho

            Else
                FactVendasProfRELATORIOAux.InfoDolarLegenda = "Moeda padrão:" & vbCrLf & "Moeda do documento:"
                FactVendasProfRELATORIOAux.InfoDolarValor = "AOA" & vbCrLf & "AOA"

            End If
            FactVendasProfRELATORIOAux.ApelidoDaMoedaPadrao = Apelido_da_Moeda_Padrao
            FactVendasProfRELATORIOAux.InfoMoedaAndCambio = "Moeda: " & "AOA" & vbCrLf & "Câmbio: " & "10.000"

            FactVendasProfRELATORIOAux.GlobalPorExtensoTextoPADRAO = FactVendasProfRELATORIOAux.GlobalPorExtensoTextoUSD & "."
            FactVendasProfRELATORIOAux.GlobalTrocoPADRAOTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(FactVendasProfRELATORIOAux.GlobalTrocoUSD, False, _______VendaProfParaRelatorio555.CodigoDaMoedaEstrangeira, 4)

            If _______VendaProfParaRelatorio555.VendaEmMoedaEstrangeira = False Then
                FactVendasProfRELATORIOAux.GlobalTotalGeralEmDolarTextoLegenda = "Contra valor (" & "USD" & "):"

                FactVendasProfRELATORIOAux.GlobalTotalGeralEmDolarTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(FactVendasProfRELATORIOAux.GlobalTotalGeralEmDolar, False, "USD", 4)
                FactVendasProfRELATORIOAux.GlobalPorExtensoTextoPADRAO = FactVendasProfRELATORIOAux.GlobalPorExtensoTextoAOA & "."
                FactVendasProfRELATORIOAux.GlobalTrocoPADRAOTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(FactVendasProfRELATORIOAux.GlobalTrocoAOA, False, _______VendaProfParaRelatorio555.CodigoDaMoedaPadrao, 4)

                Dim ValorDoDolarTexto As String = Converter.COLOCAR_NO_FORMATO_CLIENTE(FactVendasProfRELATORIOAux.CambioDoDolar, True, "AOA", 4)
                Dim ValorDoDolarTexto_123 As String = Converter.COLOCAR_NO_FORMATO_CLIENTE(FactVendasProfRELATORIOAux.CambioDoDolar, False, "", 4)
                Dim Lxxx As String = "1,00 " & "USD" & " = " & ValorDoDolarTexto

                FactVendasProfRELATORIOAux.InfoCambioDoDolarGeral = "Câmbio (USD):" & ValorDoDolarTexto_123 & ".        Isto é, " & Lxxx
                FactVendasProfRELATORIOAux.InfoMoedaAndCambio = "Moeda: " & "AOA"

                FactVendasProfRELATORIOAux.GlobalValorLiquidoDuploTexto = FactVendasProfRELATORIOAux.GlobalValorLiquidoTexto & ""
                FactVendasProfRELATORIOAux.GlobalValorLiquidoDuploLegenda = "Total à pagar (" & FactVendasProfRELATORIOAux.ApelidoDaMoedaPadrao & "):"
            Else

                Dim ValorDoDolarTexto As String = Converter.COLOCAR_NO_FORMATO_CLIENTE(FactVendasProfRELATORIOAux.CambioDoDolar, True, "AOA", 4)
                Dim ValorDoDolarTexto_123 As String = Converter.COLOCAR_NO_FORMATO_CLIENTE(FactVendasProfRELATORIOAux.CambioDoDolar, False, "", 4)
                Dim Lxxx As String = "1,00 " & "USD" & " = " & ValorDoDolarTexto

                FactVendasProfRELATORIOAux.InfoCambioDoDolarGeral = "Câmbio (USD):" & ValorDoDolarTexto_123 & ".        Isto é, " & Lxxx
                FactVendasProfRELATORIOAux.InfoMoedaAndCambio = "Moeda: " & _______VendaProfParaRelatorio555.CodigoDaMoedaEstrangeira & vbCrLf & "Câmbio: " & ValorDoDolarTexto_123

                ' Unlike the main path, the sample's two-line totals carry no Espacador77 padding.
                FactVendasProfRELATORIOAux.GlobalValorLiquidoDuploTexto = FactVendasProfRELATORIOAux.GlobalValorLiquidoTexto & vbCrLf & FactVendasProfRELATORIOAux.GlobalTotalGeralEmDolarTexto
                FactVendasProfRELATORIOAux.GlobalValorLiquidoDuploLegenda = "Total à pagar (" & FactVendasProfRELATORIOAux.ApelidoDaMoedaPadrao & "):" & vbCrLf & "Total à pagar (" & _______VendaProfParaRelatorio555.CodigoDaMoedaEstrangeira & "):"
            End If
            ' The second two-line pair also has no padding here, and keeps its fixed AOA and USD
            ' legends.
            FactVendasProfRELATORIOAux.GlobalValorLiquidoDuploTexto2 = FactVendasProfRELATORIOAux.GlobalValorLiquidoTexto & vbCrLf & FactVendasProfRELATORIOAux.GlobalTotalGeralEmDolarTexto
            FactVendasProfRELATORIOAux.GlobalValorLiquidoDuploLegenda2 = "Total à pagar (AOA):" & vbCrLf & "Contra Valor (USD):"
            If _______VendaProfParaRelatorio555.VendaEmMoedaEstrangeira = False Then
                FactVendasProfRELATORIOAux.InfoCambioDoDolarGeral = ""
            End If
            FactVendasProfRELATORIOAux.MostrarValorEmDolar = False

            If Mostrar_Valor_Em_Dolar50 = False Then
                FactVendasProfRELATORIOAux.GlobalTotalGeralEmDolarTexto = ""
                FactVendasProfRELATORIOAux.GlobalTotalGeralEmDolarTextoLegenda = ""
                FactVendasProfRELATORIOAux.MostrarValorEmDolar = True

            End If
            FactVendasProfRELATORIOAux.NumeroDePrestacoes = _______VendaProfParaRelatorio555.Numero_de_prestacoes
            FactVendasProfRELATORIOAux.PrazoDePagamento = _______VendaProfParaRelatorio555.Prazo_em_dias

            Dim Hora_Venda50 As String = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(_______VendaProfParaRelatorio555.Hora_Venda, 2)
            Dim Minutos_venda50 As String = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(_______VendaProfParaRelatorio555.Minuto_Venda, 2)

            Dim Segundo_venda50 As String = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(_______VendaProfParaRelatorio555.Segundo, 2)
            FactVendasProfRELATORIOAux.HoraVenda = Hora_Venda50 & ":" & Minutos_venda50 & ":" & Segundo_venda50

            FactVendasProfRELATORIOAux.DataVenda = Converter.FORMATAR_DATA_DD_MM_AAAA_SEPARADOR_TRACO(_______VendaProfParaRelatorio555.DataVenda)
            FactVendasProfRELATORIOAux.DataHoraVenda = FactVendasProfRELATORIOAux.DataVenda & " " & FactVendasProfRELATORIOAux.HoraVenda
            FactVendasProfRELATORIOAux.DataPrazoPgmto = Converter.FORMATAR_DATA_DD_MM_AAAA_SEPARADOR_TRACO(_______VendaProfParaRelatorio555.DataPrazoFinalDivida)

            ' Sample rows always carry the code "0", whatever code was passed in.
            FactVendasProfRELATORIOAux.CodigoDaVenda = "0"
            FactVendasProfRELATORIOAux.NumeroDaFacturaAGT = _______VendaProfParaRelatorio555.NumeroDaFacturaAGT
            FactVendasProfRELATORIOAux.OrigemDoDocumento = _______VendaProfParaRelatorio555.OrigemDoDocumento
            If FactVendasProfRELATORIOAux.TaxaDoIVA > 0.0 Or UCase(FactVendasProfRELATORIOAux.CodigoDoMotIsencao) = "IVA" Or UCase(FactVendasProfRELATORIOAux.CodigoDoMotIsencao = "NENHUM") Then
                FactVendasProfRELATORIOAux.CodigoDoMotIsencao = ""
                FactVendasProfRELATORIOAux.CodigoDoMotIsencaoSufixado = ""
                FactVendasProfRELATORIOAux.MotivoIsencaoComposto = ""
                FactVendasProfRELATORIOAux.MotivoIsencao = ""
            End If
            ' The warranty end is the header's sale date plus the fixed seven days.
            Dim Data_da_Garantia As Date = _______VendaProfParaRelatorio555.DataVenda
            Data_da_Garantia = Data_da_Garantia.AddDays(TempoDeGarantia_Aux1)
            FactVendasProfRELATORIOAux.DataFimGarantia = Data_da_Garantia
            FactVendasProfRELATORIOAux.TempoDeGarantiaEmMeses = TempoDeGarantia_Aux1 & " dias"

            Dim primeira_linha As String = FactVendasProfRELATORIOAux.Numeracao & "    " & FactVendasProfRELATORIOAux.NomeProduto & vbCrLf
            Dim segunda_linha As String = FactVendasProfRELATORIOAux.QtdProduto & "(" & FactVendasProfRELATORIOAux.NomeUnidade & ")" & " X " & FactVendasProfRELATORIOAux.PUintarioComDescontoSemIcTexto
            Dim terceira_Linha As String = "    " & FactVendasProfRELATORIOAux.TaxaDoIVA & "%" & _
                "    " & FactVendasProfRELATORIOAux.PUintarioComDescontoComIcTexto & vbCrLf
            Dim quarta_Linha As String = FactVendasProfRELATORIOAux.PTotalComDescontoComIcTexto & " AOA"
            ' The compact description uses the same layout as real rows, filled with "Nome do
            ' produto" and the sample figures.
            FactVendasProfRELATORIOAux.FactPeqDescicao = primeira_linha & segunda_linha & terceira_Linha & quarta_Linha & FactVendasProfRELATORIOAux.CodigoDoMotIsencaoSufixado

            Dim VALOR_TOTAL_TRIBUTAVEL As Double = 0.0
            Dim VALOR_TOTAL_NAO_TRIBUTAVEL As Double = 0.0

            ' The sample unit tax of 100 makes every row taxable. ValorTributavel is 6000 on each
            ' row, TotalTributavel reads 6000 then 12000, and the non-taxable totals stay 0.
            If FactVendasProfRELATORIOAux.ImpostoConsumoUnitario > 0.0 Then
                'Tributavel
                VALOR_TOTAL_TRIBUTAVEL = FactVendasProfRELATORIOAux.PTotalComDescontoSemIC
            Else
                'nao
                VALOR_TOTAL_NAO_TRIBUTAVEL = FactVendasProfRELATORIOAux.PTotalComDescontoSemIC
            End If
            FactVendasProfRELATORIOAux.ValorTributavel = VALOR_TOTAL_TRIBUTAVEL
            FactVendasProfRELATORIOAux.ValorNaoTributavel = VALOR_TOTAL_NAO_TRIBUTAVEL

            VALOR_TOTAL_TRIBUTAVEL_VERDADEIRO += VALOR_TOTAL_TRIBUTAVEL
            VALOR_TOTAL_NAO_TRIBUTAVEL__VERDADEIRO += VALOR_TOTAL_NAO_TRIBUTAVEL
            FactVendasProfRELATORIOAux.TotalTributavel = VALOR_TOTAL_TRIBUTAVEL_VERDADEIRO
            FactVendasProfRELATORIOAux.TotalNaoTributavel = VALOR_TOTAL_NAO_TRIBUTAVEL__VERDADEIRO
            FactVendasProfRELATORIOAux.GlobalTotalTributavelTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(VALOR_TOTAL_TRIBUTAVEL_VERDADEIRO, True, CodigoDaMoedaPadrao50, 4)
            FactVendasProfRELATORIOAux.GlobalTotalNaoTributavelTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(VALOR_TOTAL_NAO_TRIBUTAVEL__VERDADEIRO, True, CodigoDaMoedaPadrao50, 4)

            ' Origin, annulment, tax observation, credit terms and copy wording come from the
            ' sentinel header and the arguments exactly as they do on real rows.
            If _______VendaProfParaRelatorio555.OrigemDoDocumento = "I" Then
                FactVendasProfRELATORIOAux.OrigemNarracao = "Documento integrado e produzido noutra aplicação."
            ElseIf _______VendaProfParaRelatorio555.OrigemDoDocumento = "M" Then
                FactVendasProfRELATORIOAux.OrigemNarracao = "Documento proveniente de recuperação ou emissão manual"
            Else
                FactVendasProfRELATORIOAux.OrigemNarracao = ""
            End If
            FactVendasProfRELATORIOAux.InfoAnulamento = ""
            FactVendasProfRELATORIOAux.EstadoDeAnulado = "N"
            If _______VendaProfParaRelatorio555.EstaAnulado = True Then
                FactVendasProfRELATORIOAux.EstadoDeAnulado = "A"
                Dim Username_Venda_do_Atendente As String = _______VendaProfParaRelatorio555.UsuarioUltimaModificacao
                If _______VendaProfParaRelatorio555.UsuarioUltimaModificacao = "0" Then
                    Username_Venda_do_Atendente = "Administrador"
                End If
                Dim Data_Venda As String = Converter.DE_DATA_COMPLETA_SAFT_PARA_DATA_COMPLETA_CLIENTE_DD_MM_AAAA(_______VendaProfParaRelatorio555.DataUltimaModificacao)
                Dim _001 As String = "DOCUMENTO ANULADO!" & vbCrLf & "Utilizador: " & Username_Venda_do_Atendente
                Dim _002 As String = vbCrLf & "Data: " & Data_Venda & vbCrLf & "Motivo: " & _______VendaProfParaRelatorio555.MotivoUltimaModificacao
                FactVendasProfRELATORIOAux.InfoAnulamento = _001 & _002
            End If
            ItemNumber += 1
            Dim Observacao_dos_Impostos01 As String = ""
            If _______VendaProfParaRelatorio555.ValorTributavel < _______VendaProfParaRelatorio555.Valor_Total_Com_imposto Then
                Observacao_dos_Impostos01 = "Existem alguns produtos sujeitos ao imposto outros não."
            Else
                Observacao_dos_Impostos01 = "Todos produtos estão isentos ao imposto."
            End If
            FactVendasProfRELATORIOAux.ObservacaoDeImpostos01 = "OBS:" & Observacao_dos_Impostos01
            If _______VendaProfParaRelatorio555.Valor_a_prazo > 0.0 Then
                FactVendasProfRELATORIOAux.PrazoDePagamento = _______VendaProfParaRelatorio555.Prazo_em_dias
                FactVendasProfRELATORIOAux.PrazoTaxaDeJuros = 0.0
                FactVendasProfRELATORIOAux.NumeroDePrestacoes = _______VendaProfParaRelatorio555.Numero_de_prestacoes
                Dim _03 As String = "PRAZOS DE PAGAMENTO" & vbCrLf & "Valor: " & Format(_______VendaProfParaRelatorio555.Valor_a_prazo, "###,##.00 KZ")
                Dim _04 As String = "Prazo: " & FactVendasProfRELATORIOAux.PrazoDePagamento & " dias"
                Dim _05 As String = "Nº de prestações: " & FactVendasProfRELATORIOAux.NumeroDePrestacoes
                Dim Taxa As String = "Taxa de juros: " & Format(FactVendasProfRELATORIOAux.PrazoTaxaDeJuros, "###,##.00 %")
                Dim Juros As String = "Juros: " & Format(FactVendasProfRELATORIOAux.PrazoTaxaDeJuros, "###,##.00 KZ")
                FactVendasProfRELATORIOAux.InfSobreDivida = _03 & vbCrLf & _04 & vbCrLf & _05 & vbCrLf & Taxa & vbCrLf & Juros
            Else
                FactVendasProfRELATORIOAux.PrazoDePagamento = 0
                FactVendasProfRELATORIOAux.PrazoTaxaDeJuros = 0.0
                FactVendasProfRELATORIOAux.NumeroDePrestacoes = 0
            End If
            FactVendasProfRELATORIOAux.InfDe2Via = ""

            If Microsoft.VisualBasic.Left(Via50, 1) = "2" And Motrar_Expressao_de_segunda_via50 = True Then
                If Numero_da_via50 = 1 Then
                    FactVendasProfRELATORIOAux.InfDe2Via = "2ª Via (Em conformidade com o original)"
                Else
                    FactVendasProfRELATORIOAux.InfDe2Via = "2ª Via-Duplicado (Em conformidade com o Original)"
                End If
            Else
                If Numero_da_via50 = 1 Then
                    FactVendasProfRELATORIOAux.InfDe2Via = "ORIGINAL"
                Else
                    FactVendasProfRELATORIOAux.InfDe2Via = "DUPLICADO"
                End If
            End If
            ' The narrative follows the sentinel header's TipoDeEmissao, so the sample shows
            ' whichever narrative that header selects.
            If _______VendaProfParaRelatorio555.TipoDeEmissao = "FT" Then
                Dim _12381 As String = "São " & FactVendasProfRELATORIOAux.GlobalPorExtensoTextoPADRAO.Replace(".", ";")
                Dim _12382 As String = " a liquidar até " & FactVendasProfRELATORIOAux.DataPrazoPgmto & "."
                FactVendasProfRELATORIOAux.NarrativaDaFactura = _12381 & _12382
            ElseIf _______VendaProfParaRelatorio555.TipoDeEmissao = "FR" Then
                Dim _82381 As String = "Recebemos, referente ao pagamento da Factura/Recibo nº " & FactVendasProfRELATORIOAux.NumeroDaFacturaAGT
                Dim _82382 As String = ", o valor de " & FactVendasProfRELATORIOAux.GlobalPorExtensoTextoPADRAO & ""
                FactVendasProfRELATORIOAux.NarrativaDaFactura = _82381 & _82382
            ElseIf _______VendaProfParaRelatorio555.TipoDeEmissao = "VD" Then
                Dim _92381 As String = "Recebemos, referente ao pagamento do documento " & FactVendasProfRELATORIOAux.NumeroDaFacturaAGT
                Dim _92382 As String = ", o valor de " & FactVendasProfRELATORIOAux.GlobalPorExtensoTextoPADRAO & ". Através das seguintes formas de pagamento:"
                FactVendasProfRELATORIOAux.NarrativaDaFactura = _92381 & _92382
            Else
                FactVendasProfRELATORIOAux.NarrativaDaFactura = ""
            End If
            Dim LegendaPorExtensoComDolar As String = ""
            Dim TextoPorExtensoComDolar As String = ""
            If _______VendaProfParaRelatorio555.VendaEmMoedaEstrangeira = True Then
                LegendaPorExtensoComDolar = "TOTAL POR EXTENSO:" & vbCrLf & "TOTAL EM DÓLAR:"
                TextoPorExtensoComDolar = FactVendasProfRELATORIOAux.GlobalPorExtensoTextoAOA & vbCrLf & FactVendasProfRELATORIOAux.GlobalTotalGeralEmDolarTexto
            Else
                If Mostrar_Valor_por_Extenso50 = True And Mostrar_Valor_Em_Dolar50 = False Then
                    LegendaPorExtensoComDolar = LegendaPorExtensoComDolar & "TOTAL POR EXTENSO:"
                    TextoPorExtensoComDolar = FactVendasProfRELATORIOAux.GlobalPorExtensoTextoAOA
                ElseIf Mostrar_Valor_por_Extenso50 = False And Mostrar_Valor_Em_Dolar50 = True Then
                    LegendaPorExtensoComDolar = "TOTAL EM DÓLAR:"
                    TextoPorExtensoComDolar = FactVendasProfRELATORIOAux.GlobalTotalGeralEmDolarTexto
                Else
                    LegendaPorExtensoComDolar = ""
                    TextoPorExtensoComDolar = ""
                End If
            End If
            FactVendasProfRELATORIOAux.TextoLegendaPorExtensoComDolar = LegendaPorExtensoComDolar
            FactVendasProfRELATORIOAux.TextoValorPorExtensoComDolar = TextoPorExtensoComDolar
            ' The client texts read the sentinel header's name, NIF and phone, and .Length is
            ' taken on the last two, so neither may be Nothing here either.
            Dim _001_02 As String = "Exmo (s) Sr.(s) " & vbCrLf & UCase(_______VendaProfParaRelatorio555.Nome_Cliente)
            Dim _001_03 As String = vbCrLf & "NIF: " & _______VendaProfParaRelatorio555.NifDoCliente

            Dim _001_033 As String = vbCrLf & "NIF: " & _______VendaProfParaRelatorio555.NifDoCliente
            Dim _001_0333 As String = vbCrLf & "TEL: " & _______VendaProfParaRelatorio555.TelefoneDoCliente

            If _______VendaProfParaRelatorio555.TelefoneDoCliente.Length < 8 Then
                _001_0333 = ""
            End If

            Dim NIF_Cliente123 As String
            NIF_Cliente123 = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.NIF_ConsumidorFinalFacturas
            Dim NifDoCompradorEhoDoConsumidorFinal As Boolean
            NifDoCompradorEhoDoConsumidorFinal = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.NifDoCompradorEhoDoConsumidorFinal
            If UCase(_______VendaProfParaRelatorio555.NifDoCliente) = "VAZIO" Or _______VendaProfParaRelatorio555.NifDoCliente.Length < 4 Or _______VendaProfParaRelatorio555.NifDoCliente = "999999999" Then
                If NifDoCompradorEhoDoConsumidorFinal = True Then
                    _001_03 = vbCrLf & "NIF: " & NIF_Cliente123
                    _001_033 = "NIF: " & NIF_Cliente123
                Else
                    _001_03 = vbCrLf & "NIF: "
                    _001_033 = "NIF: "
                End If

            End If

            ' In sample mode, the client address, the delivery address and the company street
            ' address are fixed filler strings, so the layout can be checked without reading real
            ' data.
            Dim EnderecoCabecalho123 As String = "XXXXXXXXXXXXXXXXXXXXX"
            Dim Material As String = vbCrLf & EnderecoCabecalho123
            ' For the anonymous client, the filler address is dropped and only the consumer NIF
            ' remains.
            If Cliente_Apagado = True Then
                _001_03 = vbCrLf & "NIF: " & NIF_Cliente123
                Material = ""
                _001_033 = "NIF: " & NIF_Cliente123
            End If
            FactVendasProfRELATORIOAux.InfDoClienteParaCabecalhoGrande = _001_02 & _001_03 & _001_0333 & Material
            FactVendasProfRELATORIOAux.InfDoClienteParaCabecalhoPequeno = "Cliente: " & _______VendaProfParaRelatorio555.Nome_Cliente & vbCrLf & _001_033
            FactVendasProfRELATORIOAux.ObservacaoDoRegimeDoIva = NAVEGANDO.NÓS_GOSTAMOS.DE_EMPRESA2.Regime_do_IVA
            FactVendasProfRELATORIOAux.NomeCliente = _______VendaProfParaRelatorio555.Nome_Cliente
            If UCase(FactVendasProfRELATORIOAux.NomeCliente = "SN") Then
                FactVendasProfRELATORIOAux.NomeCliente = "Consumidor Final"
            End If
            ' ENDE12 is fixed filler, so InfEnderecoDetalhaCli always shows that filler on sample
            ' rows.
            Dim ENDE12 As String = "FFFFFFFFFFFFFFFFFFF"
            If UCase(ENDE12) <> "VAZIO" Then
                FactVendasProfRELATORIOAux.InfEnderecoDetalhaCli = ENDE12
            Else
                FactVendasProfRELATORIOAux.InfEnderecoDetalhaCli = "----"
            End If
            ' The sample rate is above zero, so TaxaDoIVAString always comes from FormatNumber
            ' here.
            If FactVendasProfRELATORIOAux.TaxaDoIVA > 0.0 Then
                FactVendasProfRELATORIOAux.TaxaDoIVAString = FormatNumber(FactVendasProfRELATORIOAux.TaxaDoIVA, 2, , , ) & ""
            Else
                FactVendasProfRELATORIOAux.TaxaDoIVAString = "0,00"
            End If
            Dim _001_11 As String = FactVendasProfRELATORIOAux.NomeProduto & vbCrLf
            Dim _001_12 As String = FactVendasProfRELATORIOAux.QtdProduto & "(Un)" & " x " & FactVendasProfRELATORIOAux.PUintarioComDescontoComIcTexto
            ' The sample's second line ends with the row total without consumption tax, 6000,
            ' where real rows show the total with tax.
            Dim _011_13 As String = "      " & FactVendasProfRELATORIOAux.PTotalComDescontoSemIcTexto
            Dim _001_14 As String = _001_11 & _001_12 & _011_13
            FactVendasProfRELATORIOAux.AuxNomeProdutoDetalhadoFP = _001_14

            FactVendasProfRELATORIOAux.CaminhoLogo1 = VARIAVEIS_DE_CONEXAO.dalbenia.Caminho_completo_da_foto_do_Logotipo
            FactVendasProfRELATORIOAux.RodapePublicidadeJALNEVAN = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeSIGE

            ' The hash characters still come from the sentinel header.
            FactVendasProfRELATORIOAux.InfoCertificadoAGT = _______VendaProfParaRelatorio555.QuatroDigitosDoHash & "-" & NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeAGT
            ' The sample takes the user names from EU2 rather than from the sale header.
            FactVendasProfRELATORIOAux.NomeCompletoDoUsuario = EU2.NOME_COMPLETO
            FactVendasProfRELATORIOAux.NomeDeUsuario = EU2.USER_NAME

            Dim NifDaEmpresa_A As String = ""
            Dim Endereco_da_Empresa_A As String = ""
            Dim Endereco_A As String = ""
            Dim NomeDaEmpresa_A As String = ""
            Dim CaminhoLogo_A As String = ""
            Dim CaminhoFundo_A As String = ""
            Dim Dado_Telefonico_A As String = ""
            Dim Email_da_Empresa_A As String = ""
            Dim LegendaModoDUso_A As String = ""
            Dim InformacaoBancariaDaEmpresa_A As String = ""
            ' In training mode this works as on real rows. Outside it, only the street address is
            ' filler, while NIF, e-mail, phones, province, country and name come from the company
            ' settings.
            If UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_EXPOSICAO.ModoDeUsoDoJALNEVAN) = "FORMAÇÃO" Then
                LegendaModoDUso_A = moduloparanada2020.Mensagem_de_Modo_de_uso
                NifDaEmpresa_A = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_NIF_da_empresa
                Email_da_Empresa_A = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_EmailDaEmpresa
                Dado_Telefonico_A = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_TelefoneDaEmpresa
                Endereco_da_Empresa_A = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_EnderecoDaEmpresa
                Endereco_A = "Uíge - Angola"
                NomeDaEmpresa_A = UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_NomeDaEmpresa)
                CaminhoLogo_A = Application.StartupPath & "/Logonata.png"
                CaminhoFundo_A = Application.StartupPath & "/Logonata.png"
                InformacaoBancariaDaEmpresa_A = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InformacaoBancaria
            Else
                LegendaModoDUso_A = ""
                NifDaEmpresa_A = NAVEGANDO.NÓS_SOMOS.Contribuinte
                Email_da_Empresa_A = NAVEGANDO.NÓS_SOMOS.Email
                Dado_Telefonico_A = NAVEGANDO.NÓS_SOMOS.Telefones
                Endereco_da_Empresa_A = "xxxxxxxxxxxxxxxxxxxxxxxx"
                Endereco_A = NAVEGANDO.NÓS_SOMOS.Provincia & " - " & NAVEGANDO.NÓS_SOMOS.Country_Name
                NomeDaEmpresa_A = UCase(NAVEGANDO.NÓS_SOMOS.Designacao)
                CaminhoLogo_A = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/Logo.png"
                CaminhoFundo_A = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/Fundo.png"
            End If
            ' TXfffc is the filler quoted in the home-delivery phrase for a named client.
            Dim TXfffc As String = "xxxxxxxxxxxxxxxx"
            Dim DataEntrega As String = Microsoft.VisualBasic.Left(_______VendaProfParaRelatorio555.DataEntregaProduto, 10)
            Dim Extensao As String = "Os Bens/Serviços foram colocados à disposição do adquirente na data e local do documento"
            FactVendasProfRELATORIOAux.NarrativaDataEntrega = "Os Bens/Serviços foram colocados à disposição do adquirente na data e local do documento"
            ' The delivery-date test reads the sentinel header's dates, so a sample can show
            ' either sentence.
            If Microsoft.VisualBasic.Left(_______VendaProfParaRelatorio555.DataVenda, 10) <> Microsoft.VisualBasic.Left(_______VendaProfParaRelatorio555.DataEntregaProduto, 10) Then
                Extensao = "Os Bens/Serviços foram colocados à disposição do adquirente a " & DataEntrega
                FactVendasProfRELATORIOAux.NarrativaDataEntrega = Extensao
            End If

            Dim Endeco_Detaahdo_Caso_Tenpha_SIM As String = ""
            If _______VendaProfParaRelatorio555.FizemosEntregaAoDomicilio = True Then
                If Cliente_Apagado = True Then
                    Endeco_Detaahdo_Caso_Tenpha_SIM = " e nas suas instalações."
                Else
                    Endeco_Detaahdo_Caso_Tenpha_SIM = " e nas suas instalações, cito: " & TXfffc & "."
                End If

            Else
                Endeco_Detaahdo_Caso_Tenpha_SIM = "."
            End If

            FactVendasProfRELATORIOAux.NarrativaDataEntrega = FactVendasProfRELATORIOAux.NarrativaDataEntrega & Endeco_Detaahdo_Caso_Tenpha_SIM

            'Bancos todos
            Dim ContaBancariaInf As New Lanrobex.ContaBancariaINF(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            ContaBancariaInf = NAVEGANDO.NÓS_GOSTAMOS.DE_BANCOS
            InformacaoBancariaDaEmpresa_A = ContaBancariaInf.DadosDasContas
            Dim RESULTADOVIAGEM As Integer = 0
            Dim ApelidosDeBanco As String = ""
            Dim TodosNumerosDeConta As String = ""
            Dim Todos_IBAN As String = ""

            Dim VariasQuebraslinha01 As String
            For Each ms As ContaBancariaINF In NAVEGANDO.NÓS_GOSTAMOS.LISTA_DE_BANCOS
                RESULTADOVIAGEM += 1
                VariasQuebraslinha01 = vbCrLf
                If RESULTADOVIAGEM = 1 Then
                    VariasQuebraslinha01 = ""
                End If
                ApelidosDeBanco = ApelidosDeBanco & VariasQuebraslinha01 & ms.Apelido_do_Banco01
                TodosNumerosDeConta = TodosNumerosDeConta & VariasQuebraslinha01 & ms.Numero_de_Conta01
                Todos_IBAN = Todos_IBAN & VariasQuebraslinha01 & ms.IBAN01
            Next
            FactVendasProfRELATORIOAux.BancosTodosApelidos = ApelidosDeBanco
            FactVendasProfRELATORIOAux.BancosTodasContas = TodosNumerosDeConta
            FactVendasProfRELATORIOAux.BancosIbans = Todos_IBAN

            FactVendasProfRELATORIOAux.LegendaModoDeUso = LegendaModoDUso_A
            FactVendasProfRELATORIOAux.NifDaEmpresa = NifDaEmpresa_A
            FactVendasProfRELATORIOAux.EmailDaEmpresa = Email_da_Empresa_A
            FactVendasProfRELATORIOAux.DadoTelefonico = Dado_Telefonico_A
            FactVendasProfRELATORIOAux.EnderecoDaEmpresa = Endereco_da_Empresa_A
            FactVendasProfRELATORIOAux.NomeDaEmpresa = NomeDaEmpresa_A
            FactVendasProfRELATORIOAux.LogoDaEmpresa = CaminhoLogo_A
            FactVendasProfRELATORIOAux.FotoDoFundo = CaminhoFundo_A
            'Informação Bancaria
            Dim _H200 As String
            Dim _H201 As String
            Dim _H202 As String
            Dim _H203 As String
            Dim _H204 As String
            ' The company header keeps its five-line layout. Outside training mode its second line
            ' is the filler street address.
            _H200 = "NIF: " & FactVendasProfRELATORIOAux.NifDaEmpresa & vbCrLf
            _H201 = (FactVendasProfRELATORIOAux.EnderecoDaEmpresa + vbCrLf)
            _H202 = Endereco_A & vbCrLf
            _H203 = "Email: " & FactVendasProfRELATORIOAux.EmailDaEmpresa & vbCrLf
            _H204 = "Tel: " & FactVendasProfRELATORIOAux.DadoTelefonico
            FactVendasProfRELATORIOAux.CabecalhoDoRelatorio = _H200 & _H201 & _H202 & _H203 & _H204
            FactVendasProfRELATORIOAux.InfBancariaDaEmpresa = InformacaoBancariaDaEmpresa_A
            ' The signature date and today's date use the clock at build time, as on real rows.
            Dim DiaDeAssinatura As String = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
            FactVendasProfRELATORIOAux.DataAssinatura = "UÍGE, AOS " & DiaDeAssinatura & " DE " & Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month) & " DE " & Now.Year
            FactVendasProfRELATORIOAux.DataDeAgora = Microsoft.VisualBasic.Left(Now.Date, 10)
            FactVendasProfRELATORIOAux.RodapeDespedida1 = "Obrigado pela vossa Prferência." & vbCrLf & "Volte sempre"
            FactVendasProfRELATORIOAux.AuxCorDoModeloDaFactura = "Red"
            ' The pro-forma title and the model text follow SIGE_Estamos_em_teste here too.
            If NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste = True Then
                FactVendasProfRELATORIOAux.TextoDeProformidade = "FACTURA PRÓ-FORMA"
                FactVendasProfRELATORIOAux.TextoModeloFactura = Modelo_da_factura50
            Else
                FactVendasProfRELATORIOAux.TextoDeProformidade = ""
                FactVendasProfRELATORIOAux.TextoModeloFactura = ""
            End If
            Venda_Detalhe_PROF_Relatorio.Add(FactVendasProfRELATORIOAux)
        End While


        ' Returns exactly two rows, and the second row carries the totals of both.
        Return Venda_Detalhe_PROF_Relatorio

    End Function

End Class
