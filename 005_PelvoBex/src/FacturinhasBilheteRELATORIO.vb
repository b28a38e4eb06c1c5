' Builds the data rows for a printed sale document that doubles as a passenger ticket. Each
' FacturinhasBilheteRELATORIO object is one service line, carrying its own prices plus every
' header, footer, currency and trip text the layout needs. LISTAR_SERVICOS_DE_UMA_VENDA loads the
' sale header once, then reads the sale's lines from tb011DetalheServicosRealizados over OleDb. It
' fills one object per row while running sums grow, so each later row carries larger totals and
' the last row holds the whole sale. An empty, "0" or "VAZIO" sale code sends the call to
' LISTAR_SERVICOS_DE_UMA_VENDA_TESTE, which fills two fixed sample lines through the same steps.
Imports System.Data.OleDb
Imports Torvalor
Imports Torvalor.Converter
Imports Lanrobex

''' <summary>
''' One printable row of the report, made of plain settable properties with no logic of their own.
''' Both shared functions below create the instances, fill every field in code and return them as a
''' list for binding. A new layout field therefore needs a property here and an assignment in each
''' of the two functions.
''' </summary>
Public Class FacturinhasBilheteRELATORIO

#Region "Variaveis da nova Factura"
    Dim zz As New Lanrobex.Moeda(dalbenia.String_de_Conexao)
#End Region

    'Colocar o Principal

    Public Property NomeCliente As String

    ''' <summary>
    ''' Filled with the caller's sale code in the database path; the sample path writes "0".
    ''' </summary>
    Public Property CodigoDaVenda As String

    ''' <summary>
    ''' Copied from the sale header; the FR and VD narratives quote it as the document number.
    ''' </summary>
    Public Property NumeroDaFacturaAGT As String

    ''' <summary>
    ''' Sale date text from FORMATAR_DATA_DD_MM_AAAA_SEPARADOR_TRACO; joined with HoraVenda into
    ''' DataHoraVenda with one space between them.
    ''' </summary>
    Public Property DataVenda As String

    Public Property DataHoraVenda As String
    ''' <summary>
    ''' Only the sample path fills it: "Data:" plus the date, a line break, then "Hora:" plus the
    ''' time.
    ''' </summary>
    Public Property DataHoraDuasLinhas As String

    ''' <summary>
    ''' Hour, minute and second of the sale, each passed through the length-2 converter and joined
    ''' with colons.
    ''' </summary>
    Public Property HoraVenda As String

    ''' <summary>
    ''' The database path sets it False when the row is created and later replaces it with the
    ''' MostrarLogo_nafactura_pequena setting; the sample path leaves the Boolean default.
    ''' </summary>
    Public Property MostrarLogo As Boolean
    ''' <summary>
    ''' Upper-cased company name, taken from the DE_PROGRAMADOR settings in "FORMAÇÃO" mode and from
    ''' NÓS_SOMOS.Designacao otherwise.
    ''' </summary>
    Public Property NomeDaEmpresa As String

    ''' <summary>
    ''' First ten characters of the current date converted to text, so its shape follows the
    ''' machine's date format.
    ''' </summary>
    Public Property DataDeAgora As String
    ''' <summary>
    ''' From NOME_COMPLETO; the ticket's agency block also prints it after "Emissor: ".
    ''' </summary>
    Public Property NomeCompletoDoUsuario As String

    Public Property NomeDoGerente As String

    Public Property NomeDeUsuario As String

    ''' <summary>
    ''' "N" for a normal sale, "A" when the header marks the sale as annulled.
    ''' </summary>
    Public Property EstadoDeAnulado As String

    ''' <summary>
    ''' Position of the line within this list, counted from 1 in reader order and converted with
    ''' length 3.
    ''' </summary>
    Public Property Numeracao As String

    Public Property CodigoProduto As String
    ''' <summary>
    ''' The name as stored; NomeProdutoComIsencao may add the exemption code to it.
    ''' </summary>
    Public Property NomeProduto As String


    ''' <summary>
    ''' Company tax number; CabecalhoDoRelatorio opens with it as "NIF: ..." on its own line.
    ''' </summary>
    Public Property NifDaEmpresa As String
    Public Property EnderecoDaEmpresa As String
    Public Property EmailDaEmpresa As String

    Public Property TituloDoRelatorio As String
    ''' <summary>
    ''' Five-part company header: NIF, address, province and country, email and phone, each part
    ''' except the last ended by a line break.
    ''' </summary>
    Public Property CabecalhoDoRelatorio As String

    Public Property CorDeAnulamento As String
    ''' <summary>
    ''' Raw Regime_do_IVA text; the same setting, upper-cased, decides whether exempt lines show
    ''' their reason code in the product name.
    ''' </summary>
    Public Property ObservacaoDoRegimeDoIva As String

    ''' <summary>
    ''' Long client block: in the database path a greeting, the client name in capitals, the NIF
    ''' line, the phone line and the address, with parts emptied by the NIF, phone and
    ''' final-consumer rules.
    ''' </summary>
    Public Property InfDoClienteM1 As String
    ''' <summary>
    ''' Short client block: "Cliente: " and the name, a line break, then the NIF line without a
    ''' leading break.
    ''' </summary>
    Public Property InfDoClienteM2 As String

    ''' <summary>
    ''' Copy label: ORIGINAL, DUPLICADO, or one of two second-copy phrases, chosen from Via50, the
    ''' show flag and the copy number.
    ''' </summary>
    Public Property InfDe2Via As String
    ''' <summary>
    ''' Empty unless the sale is annulled; then a multi-line notice with the user, the date and the
    ''' reason.
    ''' </summary>
    Public Property InfoAnulamento As String

    ''' <summary>
    ''' Delivery address from the header; "VAZIO" in any case becomes "----", while an empty address
    ''' stays empty.
    ''' </summary>
    Public Property InfEnderecoDetalhaCli As String

    Public Property DadoTelefonico As String
    ''' <summary>
    ''' Image path built beside the executable in "FORMAÇÃO" mode, or in the company photo folder
    ''' otherwise; FotoDoFundo follows the same rule.
    ''' </summary>
    Public Property LogoDaEmpresa As String
    Public Property FotoDoFundo As String

    ''' <summary>
    ''' Full logo path from dalbenia.Caminho_completo_da_foto_do_Logotipo, set on every row
    ''' independently of the training-mode choice.
    ''' </summary>
    Public Property CaminhoLogo1 As String


    ''' <summary>
    ''' "OBS:" followed by one of two sentences chosen from the header's taxable value and total
    ''' with tax.
    ''' </summary>
    Public Property ObservacaoDeImpostos01 As String

    'Observação de adiantamento
    Public Property AdiantamentoObservacao As String

    'tempo de garantia
    Public Property TempoDeGarantiaEmMeses As String

    ''' <summary>
    ''' Sale date plus the line's warranty days, stored through VB's implicit Date-to-String
    ''' conversion.
    ''' </summary>
    Public Property DataFimGarantia As String
    ''' <summary>
    ''' Sentence chosen by the header's TipoDeEmissao: FT, FR and VD each get their own wording, and
    ''' any other type leaves it empty.
    ''' </summary>
    Public Property NarrativaDaFactura As String
    ''' <summary>
    ''' Delivery sentence from ModuloRelatorio11.CRIAR_NARRACAO_DA_FACTURA, built from the sale and
    ''' delivery dates, an address, the home-delivery flag and the final-consumer flag.
    ''' </summary>
    Public Property NarrativaDataEntrega As String

    Public Property NarrativaNotaDeGarantia As String

    ''' <summary>
    ''' Fixed note for origin "I" or "M"; empty for any other origin.
    ''' </summary>
    Public Property OrigemNarracao As String

    ''' <summary>
    ''' Compact multi-line text of one line for narrow receipts: number and name, quantity with unit
    ''' and unit price, tax rate and unit price with tax, then the total.
    ''' </summary>
    Public Property FactPeqDescicao As String

    ''' <summary>
    ''' Alternate compact text: the name, then quantity with "(Un) x" and the unit price with tax,
    ''' then a total after six spaces.
    ''' </summary>
    Public Property AuxNomeProdutoDetalhadoFP As String
    ''' <summary>
    ''' Line-aligned with InfoDolarValor: each line of this legend labels the same line there, so
    ''' both must keep the same number of line breaks.
    ''' </summary>
    Public Property InfoDolarLegenda As String
    Public Property InfoDolarValor As String

    ''' <summary>
    ''' Starts as a fixed placeholder; local-currency sales replace it with the currency only,
    ''' foreign-currency sales with currency and rate on two lines.
    ''' </summary>
    Public Property InfoMoedaAndCambio As String

    ''' <summary>
    ''' Filled from moduloparanada2020.Mensagem_de_Modo_de_uso only in "FORMAÇÃO" mode; empty
    ''' otherwise.
    ''' </summary>
    Public Property LegendaModoDeUso As String

    ''' <summary>
    ''' The header's QuatroDigitosDoHash, a dash, then the SIGE_InfoRodapeAGT setting; also repeated
    ''' in brackets inside the passenger block.
    ''' </summary>
    Public Property InfoCertificadoAGT As String

    Public Property RodapePublicidadeJALNEVAN As String

    ''' <summary>
    ''' Holds the caller's model name only while SIGE_Estamos_em_teste is on; empty otherwise.
    ''' </summary>
    Public Property TextoModeloFactura As String

    ''' <summary>
    ''' Exchange sentence built in both currency branches but cleared again for sales not in foreign
    ''' currency, so only foreign-currency sales print it.
    ''' </summary>
    Public Property InfoCambioDoDolarGeral As String

    Public Property RodapeDespedida1 As String

    ''' <summary>
    ''' "FACTURA PRÓ-FORMA" while the test setting is on, empty otherwise.
    ''' </summary>
    Public Property TextoDeProformidade As String

    Public Property OrigemDoDocumento As String


    'Para as peculiares

    Public Property TaxaDoIVA As Double
    ''' <summary>
    ''' Rate with two decimals through FormatNumber, which follows the current culture; a zero or
    ''' negative rate prints the fixed "0,00".
    ''' </summary>
    Public Property TaxaDoIVAString As String

    ''' <summary>
    ''' Database path: column MotivoDaIsensao; sample path: a fixed text. Emptied when the line is
    ''' taxed or its code is "IVA" or "NENHUM".
    ''' </summary>
    Public Property MotivoIsencao As String
    ''' <summary>
    ''' Reason prefixed by "[code]-" when MostrarCodigoMotivoIsencao is on; for example code M00 and
    ''' reason R give "[M00]-R", and with the setting off just R.
    ''' </summary>
    Public Property MotivoIsencaoComposto As String

    ''' <summary>
    ''' Database path: column CodigoMotivo; it is also the code shown in brackets after the product
    ''' name for exempt lines.
    ''' </summary>
    Public Property CodigoDoMotIsencao As String
    ''' <summary>
    ''' Assigned only the empty string, inside the exemption-clearing branch; it is appended last to
    ''' FactPeqDescicao.
    ''' </summary>
    Public Property CodigoDoMotIsencaoSufixado As String


    Public Property CodigoDaMoedaDoDocumento As String

    ''' <summary>
    ''' Unit price from column PrecoUnitario before any discount; every price below starts from it.
    ''' </summary>
    Public Property PUnitarioSemDescontado As Double
    ''' <summary>
    ''' Unit commercial discount from column DescontoComercial, subtracted before the consumption
    ''' tax is added.
    ''' </summary>
    Public Property DescontoComercialUnitario As Double
    ''' <summary>
    ''' From column TaxaDoDesconto, limited to 3 decimals by DEFINIR_PRECISAO_DECIMAL.
    ''' </summary>
    Public Property DescontoComercialUnitarioPercentual As Double
    Public Property DescontoComercialUnitarioPercentualTexto As String
    ''' <summary>
    ''' Unit price minus unit discount; for example 5000 - 0 = 5000.
    ''' </summary>
    Public Property PUnitarioComDescontoSemIc As Double
    ''' <summary>
    ''' Unit consumption tax from column ImpostoDeConsumo, added after the discount; it also decides
    ''' whether the line counts as taxable.
    ''' </summary>
    Public Property ImpostoConsumoUnitario As Double
    ''' <summary>
    ''' Discounted unit price plus unit tax; for example 5000 + 250 = 5250.
    ''' </summary>
    Public Property PUnitarioComDescontoComIC As Double
    Public Property PUintarioSemDescontoSemIcTexto As String
    Public Property DescontoComercialUnitarioTexto As String
    Public Property PUintarioComDescontoSemIcTexto As String
    Public Property PUintarioComDescontoComIcTexto As String

    ''' <summary>
    ''' This row's discounted total without tax when the unit tax is above 0, else 0.
    ''' ValorNaoTributavel takes it in the opposite case, so for a nonzero total exactly one of the
    ''' two is nonzero.
    ''' </summary>
    Public Property ValorTributavel As Double

    Public Property ValorNaoTributavel As Double

    ''' <summary>
    ''' Database quantity, already whole after the Int32 read, passed through
    ''' DEFINIR_PRECISAO_DECIMAL with 1 decimal.
    ''' </summary>
    Public Property QtdProduto As Double
    Public Property QtdProdutoTexto As String
    Public Property NomeUnidade As String

    ''' <summary>
    ''' Each total is the matching unit value times QtdProduto; for example 5250 × 4 = 21000 for the
    ''' price with discount and tax.
    ''' </summary>
    Public Property PTotalSemDesconto As Double
    Public Property DescontoComercialTotal As Double
    Public Property DescontoComercialTotalTexto As String
    Public Property PTotalComDescontoSemIC As Double
    Public Property ImpostoConsumoTotal As Double
    Public Property PTotalComDescontoComIC As Double
    Public Property PTotalSemDescontoTexto As String
    Public Property PTotalComDescontoSemIcTexto As String
    Public Property PTotalComDescontoComIcTexto As String

    ''' <summary>
    ''' Running sum up to and including this row, so only the last row shows the whole sale.
    ''' </summary>
    Public Property TotalTributavel As Double
    Public Property TotalNaoTributavel As Double
    ''' <summary>
    ''' Paired with TextoValorPorExtensoComDolar line by line: foreign-currency sales get words plus
    ''' dollar total, and local sales in the database path get the words only.
    ''' </summary>
    Public Property TextoLegendaPorExtensoComDolar As String
    Public Property TextoValorPorExtensoComDolar As String


    ''' <summary>
    ''' The Global* sums are cumulative up to this row in reader order; the full-sale figures are
    ''' the ones on the last row.
    ''' </summary>
    Public Property GlobalTotalSemDescontoTexto As String
    Public Property GlobalTotalComDescontoSemIcTexto As String
    Public Property GlobalTotalComDescontoComIcTexto As String
    Public Property GlobalValorLiquidoSemAdiantaTexto As String

    ''' <summary>
    ''' Header withholding amount, identical on every row.
    ''' </summary>
    Public Property GlobalRetencaoNaFonte As Double
    Public Property GlobalRetencaoNaFonteTexto As String
    ''' <summary>
    ''' Header advance; it is subtracted from the net total to form the amount due.
    ''' </summary>
    Public Property GlobalAdiantadoAdiantado As Double
    Public Property GlobalValorAdiantadoTexto As String
    Public Property GlobalAdiantadoAdiantadoTexto As String
    Public Property GlobalValorLiquidoTexto As String
    ''' <summary>
    ''' Amount due alone for local-currency sales; for foreign-currency sales the amount due, a line
    ''' break, then the dollar counter-value.
    ''' </summary>
    Public Property GlobalValorLiquidoDuploTexto As String
    ''' <summary>
    ''' Legend aligned with GlobalValorLiquidoDuploTexto: one "Total à pagar" line per amount shown
    ''' there.
    ''' </summary>
    Public Property GlobalValorLiquidoDuploLegenda As String
    Public Property GlobalPagoAgora As Double
    ''' <summary>
    ''' The Double converted straight to text by VB, without the currency formatting used for the
    ''' other totals; GlobalAprazoTexto is filled the same way.
    ''' </summary>
    Public Property GlobalPagoAgoraTexto As String
    Public Property GlobalValorPagoTexto As String

    Public Property GlobalAprazo As Double
    Public Property GlobalAprazoTexto As String
    Public Property GlobalValorApagarAprazoTexto As String


    Public Property GlobalImpostoConsumoTexto As String

    Public Property GlobalDescontoFinanceiroTexto As String
    Public Property GlobalDescontoComercialTexto As String
    Public Property GlobalDescontoTodosTexto As String

    Public Property GlobalTotalTributavelTexto As String
    Public Property GlobalTotalNaoTributavelTexto As String
    ''' <summary>
    ''' Amount due written in words by NumeroPorExtensoRELATORIO with the header's default currency
    ''' code.
    ''' </summary>
    Public Property GlobalPorExtensoTextoAOA As String
    ''' <summary>
    ''' Words text with a closing period: the dollar words for foreign-currency sales, the
    ''' default-currency words otherwise.
    ''' </summary>
    Public Property GlobalPorExtensoTextoPADRAO As String

    Public Property ApelidoDaMoedaPadrao As String
    Public Property GlobalPorExtensoTextoUSD As String
    ''' <summary>
    ''' Amount due divided by CambioDoDolar, limited to 2 decimals; for example 140000 / 800 = 175.
    ''' </summary>
    Public Property GlobalTotalGeralEmDolar As Double
    Public Property GlobalTotalGeralEmDolarTexto As String
    Public Property GlobalTotalGeralEmDolarTextoLegenda As String

    Public Property GlobalValorEntregueTexto As String
    ''' <summary>
    ''' Amounts handed over by the customer, copied from the header and used for the change.
    ''' </summary>
    Public Property GlobalValorEntregueAOA As Double
    Public Property GlobalValorEntregueAOATexto As String
    Public Property GlobalValorEntregueUSD As Double
    Public Property GlobalValorEntregueUSDTexto As String

    Public Property NomeProdutoComIsencao As String

    ''' <summary>
    ''' Amount handed over minus amount due, floored at 0; for example 150000 - 140000 = 10000,
    ''' while 100000 - 140000 gives 0.
    ''' </summary>
    Public Property GlobalTrocoAOA As Double
    Public Property GlobalTrocoAOATexto As String
    ''' <summary>
    ''' Dollar change: dollars handed over minus the dollar total, with no floor, so it can be
    ''' negative.
    ''' </summary>
    Public Property GlobalTrocoUSD As Double
    Public Property GlobalTrocoUSDTexto As String
    ''' <summary>
    ''' Change in the sale's currency: the dollar change for foreign-currency sales, the floored
    ''' default-currency change otherwise.
    ''' </summary>
    Public Property GlobalTrocoPADRAOTexto As String

    ''' <summary>
    ''' The header's stored rate for foreign-currency sales; for other sales the current USD rate
    ''' from Lanrobex.Moeda.
    ''' </summary>
    Public Property CambioDoDolar As Double
    Public Property CambioDoDolarTexto As String

    'Dados para o utilizador coloca-los na parte inferior da factura como memorando interno

    Public Property BlocoDadosDaViagem As String
    ''' <summary>
    ''' Ticket blocks printed as a memo at the foot of the document; all are rebuilt on every row
    ''' from the same trip record.
    ''' </summary>
    Public Property BlocoLinhaDaViagem As String
    Public Property BlocoPrecos As String
    Public Property BlocoDadosPassangeiro As String
    Public Property BlocoDadosDaAgencia As String
    Public Property BlocoDataHora As String


    'Dados adicionais

    Public Property InfoListaDeParagensTexto As String


    ''' <summary>
    ''' Returns one row per detail line of the given sale. Header data comes once from
    ''' VendaServicoParaRelatorio11.BUSCAR_UMA_VENDA and is copied into every row; line data comes
    ''' from the reader. A sale with no detail lines yields an empty list. CodigoDaMoedaPadrao50 is
    ''' the currency code for most money texts, Via50 and Numero_da_via50 choose the copy label, and
    ''' Modelo_da_factura50 prints only under the test setting.
    ''' </summary>
    Public Shared Function LISTAR_SERVICOS_DE_UMA_VENDA(
        ByVal Codigo_da_Venda50 As String,
         Via50 As String,
         Numero_da_via50 As Int32,
         Motrar_Expressao_de_segunda_via50 As Boolean,
         Modelo_da_factura50 As String,
        CodigoDaMoedaPadrao50 As String) As List(Of FacturinhasBilheteRELATORIO)


        ' A code of "0", "" or "VAZIO" in any case (for example "vazio") skips the database and
        ' returns the sample rows instead.
        If Not Codigo_da_Venda50 = "0" And Not Codigo_da_Venda50 = "" And Not UCase(Codigo_da_Venda50) = "VAZIO" Then


            ' Used inside the loop to fetch each service's comment into InfoListaDeParagensTexto.
            Dim ServicosCrl22 As New Lanrobex.Servico(dalbenia.String_de_Conexao)

            Dim servicoParaRelatorio11 As New VendaServicoParaRelatorio11
            ' Header fetched once before the loop; every row repeats its customer, totals,
            ' currency and annulment data.
            servicoParaRelatorio11 = servicoParaRelatorio11.BUSCAR_UMA_VENDA(Codigo_da_Venda50)


            Dim EhoConsFianal As Boolean
            ' Final-consumer sale when the name is "CONSUMIDOR FINAL" in any case or the client
            ' code is "0"; later this forces the consumer-final NIF and drops the address.
            EhoConsFianal = UCase(servicoParaRelatorio11.Nome_Cliente) = "CONSUMIDOR FINAL" Or servicoParaRelatorio11.CodigoCliente = "0"


            Dim ApenidoDaMoeda01 As String
            ApenidoDaMoeda01 = NÓS_GOSTAMOS.DE_ESTADO.ApelidoDaMoeda
            Dim MostrarCodigoMotivoIsencao11 As Boolean

            MostrarCodigoMotivoIsencao11 = NÓS_GOSTAMOS.DE_PROGRAMADOR.MostrarCodigoMotivoIsencao

            Dim Conexao01 As New OleDb.OleDbConnection
            Dim Coman1 As New OleDb.OleDbCommand

            Conexao01.ConnectionString = dalbenia.String_de_Conexao
            ' Opened before the Try, so a failed Open leaves nothing to close; once open, the
            ' Finally closes it on return and on any error while reading.
            Conexao01.Open()
            Try
            Dim Campos_Produtos_ja_registrados As String
            Dim Campos_Produtos_ja_registrados2 As String
            Dim Campos_Produtos_ja_registrados3 As String
            Dim Campos_Produtos_ja_registrados4 As String

            Campos_Produtos_ja_registrados = "CodigoServico, PrecoUnitario,"
            Campos_Produtos_ja_registrados2 = "Quantidade, ImpostoDeConsumo, TaxaDoImpostoDeConsumo, DesignacaoDoServico, NomeUnidadeProduto,"
            Campos_Produtos_ja_registrados3 = "MotivoDaIsensao, CodigoMotivo, DescontoComercial, TempoDeGarantia, TaxaDoDesconto"
            ' The three pieces join into one comma-separated list of twelve columns. This order
            ' fixes the reader indexes 0 to 11 used below, so adding or reordering a column means
            ' renumbering every responce01(n).
            Campos_Produtos_ja_registrados4 = Campos_Produtos_ja_registrados + Campos_Produtos_ja_registrados2 + Campos_Produtos_ja_registrados3
            Dim sq2 As String
            sq2 = " WHERE CodigoVendaServico = ?"
            Dim Sql As String
            Sql = "SELECT " + Campos_Produtos_ja_registrados4 + " FROM tb011DetalheServicosRealizados" + sq2 + ""
            Coman1.CommandText = Sql
            ' OleDb binds "?" placeholders by position, so the name given to AddWithValue plays no
            ' part in matching; the sale code is the only parameter.
            Coman1.Parameters.AddWithValue("@CodigoVendaServico", Codigo_da_Venda50)
            Coman1.CommandType = CommandType.Text
            Coman1.Connection = Conexao01
            Dim responce01 As OleDb.OleDbDataReader
            responce01 = Coman1.ExecuteReader

            Dim Lista01 As New List(Of FacturinhasBilheteRELATORIO)
            ' Row counter: starts at 0 and is raised before use, so the first row is numbered 1.
            Dim Auxiliar01Numeracao As Integer

            Dim AuxPrecoDeTarifaDecimal As Double

            Dim AuxPrecoDeTarifaInteiro As Integer

            Dim AuxTotalServicos As Integer

            ' Running sums declared outside the loop so they accumulate across rows; each row
            ' receives the values reached so far.
            Dim AuxTotalServ As Double = 0
            Dim AuxTotalServNaoTrib As Double = 0
            Dim ValorFinal As Double

            Dim AuxTrib As Double = 0
            Dim AuxNAoTrib As Double = 0

            Dim ValorSomatorioCrusadoDesconto As Double
            Dim ValorSomatorioCrusadoSemDesconto As Double

            Dim ValorSomatorioCrusadoDescontoComercia As Double
            Dim ValorSomatorioCrusadoIva As Double

            Dim ValorSomatorioCrusadoLiquido As Double
            Dim ValorSomatorioCrusadoTriburavel As Double

            Dim ValorSomatorioCrusadoImpostos As Double


            Dim totaloslistados1 As Integer
            Dim totaloslistado2 As Integer
            Dim totaloslistado3 As Integer
            Dim ValorSomatorioCrusadoNAoImposto As Double
            Dim ValorSomatorioCrusadoNAoImposto11 As Double

            Dim CodigoDaMoedaPadrao As String

            Dim ValorSomatorioCrusadoImpostos2 As Double
            Dim ValorSomatorioCrusadoImpostos3 As Double

#Region "Garantia"
            Dim DataHoraGarantia As Date

            Dim TempoGarantia As String
#End Region

            ' One pass per detail line; when there are no rows the list stays empty and is
            ' returned as such.
            While responce01.Read

                Auxiliar01Numeracao = Auxiliar01Numeracao + 1

                Dim TT01 As New FacturinhasBilheteRELATORIO

                'Colocar o Principal
                TT01.NomeCliente = "xxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxx"
                TT01.MostrarLogo = False

                TT01.Numeracao = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Auxiliar01Numeracao, 3)


                Dim CodigoDoProduto11, Unidade11 As String
                Dim PrecoUnitario44, InprtoDeConsumo11, TaxaDoIva22, DescontoComercial11 As Double
                Dim TempoGarantia11, Quantidade11 As Int32

                ' The implicit conversions from the reader's Object values throw if a column is
                ' NULL (DBNull); column 6 alone is read with ToString.
                CodigoDoProduto11 = responce01(0)
                PrecoUnitario44 = responce01(1) 'Preço troca original
                ' Column Quantidade is read into an Int32, so a fractional quantity is rounded to
                ' a whole number here.
                Quantidade11 = responce01(2)
                InprtoDeConsumo11 = responce01(3)
                ' Column TaxaDoImpostoDeConsumo; it becomes TaxaDoIVA and drives the exemption
                ' rules and the printed rate.
                TaxaDoIva22 = responce01(4)
                Dim NomeDoproduto01 As String
                NomeDoproduto01 = responce01(5) 'Nome do produto original
                Dim IdUnidade As String
                Dim NomeUnidade11 As String = ""

                ' Index 7 is MotivoDaIsensao and index 8 is CodigoMotivo. Column 6 holds the unit
                ' name; an empty column leaves NomeUnidade11 empty.
                NomeUnidade11 = responce01(6).ToString()
                ' Column MotivoDaIsensao, stored as MotivoIsencao.
                Unidade11 = responce01(7)

                ' Column CodigoMotivo; whatever the variable name, it is stored as
                ' CodigoDoMotIsencao.
                CodigoDaMoedaPadrao = responce01(8)
                DescontoComercial11 = responce01(9)
                ' Column TempoDeGarantia, read as a whole number of days for the warranty end
                ' date.
                TempoGarantia11 = responce01(10)

                TT01.CambioDoDolarTexto = CodigoDaMoedaPadrao
                ' One extra lookup per row, keyed by the service code.
                TT01.InfoListaDeParagensTexto = ServicosCrl22.BUSCAR_COMENTARIO_DE_UM_SERVICO(CodigoDoProduto11)

                TT01.InfoAnulamento = TT01.InfoAnulamento


                TT01.NomeProduto = NomeDoproduto01
                TT01.NomeUnidade = NomeUnidade11


                TT01.MotivoIsencao = Unidade11
                TT01.CodigoDoMotIsencao = CodigoDaMoedaPadrao
                Dim auxXXX As String
                auxXXX = ""
                ' With the setting on, the composed reason gets the bracketed code and a dash in
                ' front; with it off, it equals the reason.
                If MostrarCodigoMotivoIsencao11 Then
                    auxXXX = "[" + TT01.CodigoDoMotIsencao + "]-"

                End If


                TT01.MotivoIsencaoComposto = auxXXX + TT01.MotivoIsencao

                ' Exempt line (rate 0 or below): under "REGIME GERAL" or "REGIME SIMPLIFICADO" the
                ' name gets the code in brackets, so "Passagem" with M00 gives "Passagem [M00]".
                ' Under any other regime, or for a taxed line, the name is unchanged.
                If TaxaDoIva22 <= 0 Then
                    'Se apenas for iva por so o nome
                    Dim OeregoMeiodoIve As String
                    OeregoMeiodoIve = UCase(NÓS_GOSTAMOS.DE_EMPRESA2.Regime_do_IVA)
                    If OeregoMeiodoIve = "REGIME GERAL" Or OeregoMeiodoIve = "REGIME SIMPLIFICADO" Then
                        TT01.NomeProdutoComIsencao = TT01.NomeProduto + " " + "[" + TT01.CodigoDoMotIsencao + "]"
                    Else
                        TT01.NomeProdutoComIsencao = TT01.NomeProduto
                    End If

                Else
                    TT01.NomeProdutoComIsencao = TT01.NomeProduto
                End If


                TT01.CodigoProduto = CodigoDoProduto11
                TT01.PUnitarioSemDescontado = PrecoUnitario44
                ' Quantity limited to 1 decimal; all totals below multiply by this value.
                TT01.QtdProduto = DEFINIR_PRECISAO_DECIMAL(Quantidade11, 1)

                TT01.TaxaDoIVA = TaxaDoIva22


                TT01.ImpostoConsumoUnitario = InprtoDeConsumo11
                TT01.DescontoComercialUnitario = DescontoComercial11

                Dim DescontoComercialPercentual11 As Double

                DescontoComercialPercentual11 = responce01(11)
                TT01.DescontoComercialUnitarioPercentual = DEFINIR_PRECISAO_DECIMAL(DescontoComercialPercentual11, 3)


                'Preços unitarios
                TT01.PUnitarioComDescontoSemIc = TT01.PUnitarioSemDescontado - TT01.DescontoComercialUnitario
                ' Order matters: the discount is subtracted first and the consumption tax added
                ' after, and every total multiplies these unit values by the quantity.
                TT01.PUnitarioComDescontoComIC = TT01.PUnitarioComDescontoSemIc + TT01.ImpostoConsumoUnitario


                'Preços globais
                TT01.PTotalSemDesconto = TT01.PUnitarioSemDescontado * TT01.QtdProduto
                TT01.DescontoComercialTotal = TT01.DescontoComercialUnitario * TT01.QtdProduto
                TT01.PTotalComDescontoSemIC = TT01.PUnitarioComDescontoSemIc * TT01.QtdProduto
                TT01.ImpostoConsumoTotal = TT01.ImpostoConsumoUnitario * TT01.QtdProduto
                TT01.PTotalComDescontoComIC = TT01.PUnitarioComDescontoComIC * TT01.QtdProduto


                '......................................................................CAMPO DE TEXTOS UNITARIOS..................................................

                '                                        CAMPO DE TEXTOS UNITARIOS

                '................................CAMPO DE TEXTOS UNITARIOS..................................................

                'Preços Esplanados Unitarios
                TT01.PUintarioSemDescontoSemIcTexto = COLOCAR_NO_FORMATO_CLIENTE(TT01.PUnitarioSemDescontado, False, CodigoDaMoedaPadrao50, 4)

                ' Money texts use the caller's currency code and 4 as the last argument of
                ' COLOCAR_NO_FORMATO_CLIENTE.
                TT01.DescontoComercialUnitarioTexto = COLOCAR_NO_FORMATO_CLIENTE(TT01.DescontoComercialUnitario, False, CodigoDaMoedaPadrao50, 4)
                TT01.DescontoComercialUnitarioPercentualTexto = COLOCAR_NO_FORMATO_CLIENTE(TT01.DescontoComercialUnitarioPercentual, False, CodigoDaMoedaPadrao50, 4)
                TT01.PUintarioComDescontoSemIcTexto = COLOCAR_NO_FORMATO_CLIENTE(TT01.PUnitarioComDescontoSemIc, False, CodigoDaMoedaPadrao50, 4)
                TT01.PUintarioComDescontoComIcTexto = COLOCAR_NO_FORMATO_CLIENTE(TT01.PUnitarioComDescontoComIC, False, CodigoDaMoedaPadrao50, 4)


                ' The quantity text passes True and the unit name where the money fields pass
                ' False and a currency code.
                TT01.QtdProdutoTexto = COLOCAR_NO_FORMATO_CLIENTE(TT01.QtdProduto, True, TT01.NomeUnidade, 4)


                'Preços Espanados GLOBAIS
                TT01.PTotalSemDescontoTexto = COLOCAR_NO_FORMATO_CLIENTE(TT01.PTotalSemDesconto, False, CodigoDaMoedaPadrao50, 4)
                TT01.DescontoComercialTotalTexto = COLOCAR_NO_FORMATO_CLIENTE(TT01.DescontoComercialTotal, False, CodigoDaMoedaPadrao50, 4)
                TT01.PTotalComDescontoSemIcTexto = COLOCAR_NO_FORMATO_CLIENTE(TT01.PTotalComDescontoSemIC, False, CodigoDaMoedaPadrao50, 4)
                TT01.PTotalComDescontoComIcTexto = COLOCAR_NO_FORMATO_CLIENTE(TT01.PTotalComDescontoComIC, False, CodigoDaMoedaPadrao50, 4)


                'Somatoria global
                AuxTotalServ = AuxTotalServ + DEFINIR_PRECISAO_DECIMAL(TT01.PTotalSemDesconto, 2)
                ' Each addend is limited to 2 decimals before summing, so the sums follow the
                ' per-line figures at two decimals rather than the raw products.
                AuxTotalServNaoTrib = AuxTotalServNaoTrib + DEFINIR_PRECISAO_DECIMAL(TT01.PTotalComDescontoSemIC, 2)

                ValorSomatorioCrusadoDesconto = ValorSomatorioCrusadoDesconto + DEFINIR_PRECISAO_DECIMAL(TT01.DescontoComercialTotal, 2)
                ' The header's financial discount is assigned, not added, so it counts once in the
                ' sale total whatever the row count.
                ValorSomatorioCrusadoDescontoComercia = DEFINIR_PRECISAO_DECIMAL(servicoParaRelatorio11.Valor_Desconto_Financeiro, 2)

                ' Sum of commercial discounts so far plus the financial discount; it is shown as
                ' GlobalDescontoTodosTexto.
                ValorSomatorioCrusadoIva = ValorSomatorioCrusadoDesconto + ValorSomatorioCrusadoDescontoComercia
                ValorSomatorioCrusadoTriburavel = ValorSomatorioCrusadoTriburavel + DEFINIR_PRECISAO_DECIMAL(TT01.PTotalComDescontoComIC, 2)
                ValorSomatorioCrusadoImpostos = ValorSomatorioCrusadoImpostos + DEFINIR_PRECISAO_DECIMAL(TT01.ImpostoConsumoTotal, 2)

                ' Net is the running total with discount and tax minus the financial discount; the
                ' amount due is the net minus the advance. For example 147000 - 0 - 7000 = 140000.
                ValorSomatorioCrusadoLiquido = DEFINIR_PRECISAO_DECIMAL(ValorSomatorioCrusadoTriburavel - ValorSomatorioCrusadoDescontoComercia, 2)

                ValorSomatorioCrusadoNAoImposto = DEFINIR_PRECISAO_DECIMAL(ValorSomatorioCrusadoLiquido - servicoParaRelatorio11.Valor_Adiantado, 2)


                '01 Imprimis texto Preços globais

                TT01.GlobalTotalSemDescontoTexto = COLOCAR_NO_FORMATO_CLIENTE(AuxTotalServ, False, CodigoDaMoedaPadrao50, 4)
                TT01.GlobalDescontoComercialTexto = COLOCAR_NO_FORMATO_CLIENTE(ValorSomatorioCrusadoDesconto, False, CodigoDaMoedaPadrao50, 4)
                TT01.GlobalTotalComDescontoSemIcTexto = COLOCAR_NO_FORMATO_CLIENTE(AuxTotalServNaoTrib, False, CodigoDaMoedaPadrao50, 4)
                TT01.GlobalImpostoConsumoTexto = COLOCAR_NO_FORMATO_CLIENTE(ValorSomatorioCrusadoImpostos, False, CodigoDaMoedaPadrao50, 4)
                TT01.GlobalTotalComDescontoComIcTexto = COLOCAR_NO_FORMATO_CLIENTE(ValorSomatorioCrusadoTriburavel, False, CodigoDaMoedaPadrao50, 4)

                TT01.GlobalDescontoFinanceiroTexto = COLOCAR_NO_FORMATO_CLIENTE(ValorSomatorioCrusadoDescontoComercia, False, CodigoDaMoedaPadrao50, 4)
                TT01.GlobalValorAdiantadoTexto = COLOCAR_NO_FORMATO_CLIENTE(servicoParaRelatorio11.Valor_Adiantado, False, CodigoDaMoedaPadrao50, 4)
                TT01.GlobalValorLiquidoSemAdiantaTexto = COLOCAR_NO_FORMATO_CLIENTE(ValorSomatorioCrusadoLiquido, False, CodigoDaMoedaPadrao50, 4)
                ' The amount due is formatted with the second argument True; it also feeds the
                ' ticket's tariff and total lines.
                TT01.GlobalValorLiquidoTexto = COLOCAR_NO_FORMATO_CLIENTE(ValorSomatorioCrusadoNAoImposto, True, CodigoDaMoedaPadrao50, 4)

                TT01.GlobalDescontoTodosTexto = COLOCAR_NO_FORMATO_CLIENTE(ValorSomatorioCrusadoIva, False, CodigoDaMoedaPadrao50, 4)
                TT01.GlobalValorPagoTexto = COLOCAR_NO_FORMATO_CLIENTE(servicoParaRelatorio11.Valor_JaLiquidado, False, CodigoDaMoedaPadrao50, 4)
                TT01.GlobalValorApagarAprazoTexto = COLOCAR_NO_FORMATO_CLIENTE(servicoParaRelatorio11.Valor_a_prazo, False, CodigoDaMoedaPadrao50, 4)

                TT01.CodigoDaMoedaDoDocumento = servicoParaRelatorio11.CodigoDaMoedaDoDocumento


                totaloslistados1 = ModuloRelatorio11.Numero_de_Produtos_por_pagina_01_Geral
                totaloslistado2 = ModuloRelatorio11.Numero_de_Produtos_por_pagina_02_Geral
                totaloslistado3 = ModuloRelatorio11.Numero_de_Produtos_por_pagina_03_Geral

                If Auxiliar01Numeracao <= (totaloslistados1) Then
                    ValorSomatorioCrusadoImpostos2 = ValorSomatorioCrusadoImpostos2 + TT01.PTotalComDescontoComIC

                ElseIf Auxiliar01Numeracao > (totaloslistados1) And Auxiliar01Numeracao <= (totaloslistado2) Then
                    ValorSomatorioCrusadoImpostos3 = ValorSomatorioCrusadoImpostos3 + TT01.PTotalComDescontoComIC

                ElseIf Auxiliar01Numeracao > (totaloslistado2) And Auxiliar01Numeracao <= (totaloslistado3) Then

                    ValorSomatorioCrusadoNAoImposto11 = ValorSomatorioCrusadoNAoImposto11 + TT01.PTotalComDescontoComIC


                Else


                End If

                Dim moedaa004 As New Lanrobex.Moeda(dalbenia.String_de_Conexao)

                ' Rate choice: the rate stored on a foreign-currency sale, else today's USD rate
                ' from the currency table, looked up again on each row.
                TT01.CambioDoDolar = servicoParaRelatorio11.TaxaDeCambio
                If Not servicoParaRelatorio11.VendaEmMoedaEstrangeira Then
                    TT01.CambioDoDolar = moedaa004.BUSCAR_TAXA_POR_CODIGO("USD")
                End If

                TT01.CambioDoDolarTexto = COLOCAR_NO_FORMATO_CLIENTE(TT01.CambioDoDolar, False, "", 4)


                ' A rate of 0 makes this Double division give infinity, or NaN when the amount is
                ' also 0, instead of raising.
                TT01.GlobalTotalGeralEmDolar = DEFINIR_PRECISAO_DECIMAL(ValorSomatorioCrusadoNAoImposto / TT01.CambioDoDolar, 2)
                TT01.GlobalTotalGeralEmDolarTexto = COLOCAR_NO_FORMATO_CLIENTE(TT01.GlobalTotalGeralEmDolar, False, servicoParaRelatorio11.CodigoDaMoedaEstrangeira, 4)
                TT01.GlobalTotalGeralEmDolarTextoLegenda = "Contra valor (" + servicoParaRelatorio11.CodigoDaMoedaEstrangeira + "):"


                TT01.GlobalValorEntregueAOA = servicoParaRelatorio11.ValorEntregueAOA
                TT01.GlobalValorEntregueAOATexto = COLOCAR_NO_FORMATO_CLIENTE(TT01.GlobalValorEntregueAOA, False, CodigoDaMoedaPadrao50, 4)
                TT01.GlobalValorEntregueUSD = servicoParaRelatorio11.ValorEntregueUSD
                TT01.GlobalValorEntregueUSDTexto = COLOCAR_NO_FORMATO_CLIENTE(TT01.GlobalValorEntregueUSD, False, CodigoDaMoedaPadrao50, 4)


                TT01.GlobalTrocoAOA = TT01.GlobalValorEntregueAOA - ValorSomatorioCrusadoNAoImposto
                If TT01.GlobalTrocoAOA < 0 Then
                    TT01.GlobalTrocoAOA = 0
                End If
                TT01.GlobalTrocoAOATexto = COLOCAR_NO_FORMATO_CLIENTE(TT01.GlobalTrocoAOA, False, servicoParaRelatorio11.CodigoDaMoedaPadrao, 4)
                ' No floor here, unlike the default-currency change above.
                TT01.GlobalTrocoUSD = TT01.GlobalValorEntregueUSD - TT01.GlobalTotalGeralEmDolar
                TT01.GlobalTrocoUSDTexto = COLOCAR_NO_FORMATO_CLIENTE(TT01.GlobalTrocoUSD, False, servicoParaRelatorio11.CodigoDaMoedaPadrao, 4)


                TT01.GlobalRetencaoNaFonte = servicoParaRelatorio11.RetencaoNaFonte
                TT01.GlobalRetencaoNaFonteTexto = COLOCAR_NO_FORMATO_CLIENTE(TT01.GlobalRetencaoNaFonte, False, servicoParaRelatorio11.CodigoDaMoedaPadrao, 4)


                'Novas alterações 2020
                TT01.GlobalAdiantadoAdiantado = servicoParaRelatorio11.Valor_Adiantado
                TT01.GlobalAdiantadoAdiantadoTexto = COLOCAR_NO_FORMATO_CLIENTE(TT01.GlobalAdiantadoAdiantado, False, servicoParaRelatorio11.CodigoDaMoedaPadrao, 4)


                TT01.GlobalPagoAgora = servicoParaRelatorio11.Valor_JaLiquidado
                TT01.GlobalPagoAgoraTexto = TT01.GlobalPagoAgora


                TT01.GlobalAprazo = servicoParaRelatorio11.Valor_a_prazo
                TT01.GlobalAprazoTexto = TT01.GlobalAprazo


                Dim TextoPorExtenso01 As New NumeroPorExtensoRELATORIO
                ' Two words texts: the amount due with the default currency code, and the dollar
                ' amount with the document currency code.
                TT01.GlobalPorExtensoTextoAOA = TextoPorExtenso01.CONVERTER_PARA_EXTENSO(ValorSomatorioCrusadoNAoImposto, servicoParaRelatorio11.CodigoDaMoedaPadrao)
                TT01.GlobalPorExtensoTextoUSD = TextoPorExtenso01.CONVERTER_PARA_EXTENSO(TT01.GlobalTotalGeralEmDolar, servicoParaRelatorio11.CodigoDaMoedaDoDocumento)

                ' Default legend, replaced at once by one of the two branches below.
                TT01.InfoDolarLegenda = "Moeda do documento: " + "AOA"
                ' Document in another currency: three labelled lines, the last being "1,00 " and
                ' the document code, " = ", the formatted rate and the default code with no space
                ' between them. Otherwise two lines, both showing AOA.
                If UCase(servicoParaRelatorio11.CodigoDaMoedaDoDocumento) <> "AOA" Then

                    Dim TAXA As String
                    TAXA = COLOCAR_NO_FORMATO_CLIENTE(TT01.CambioDoDolar, False, "", 4)


                    Dim POTENCIANDO01 As String

                    POTENCIANDO01 = "1,00 " + servicoParaRelatorio11.CodigoDaMoedaDoDocumento + " = "
                    Dim ExpressaoDaPotencia02 As String
                    ExpressaoDaPotencia02 = POTENCIANDO01 + TAXA + servicoParaRelatorio11.CodigoDaMoedaPadrao


                    TT01.InfoDolarLegenda = "Moeda padrão:" + vbNewLine + "Moeda do documento:" + vbNewLine + "Câmbio da moeda:"
                    TT01.InfoDolarValor = "AOA" + vbNewLine + servicoParaRelatorio11.CodigoDaMoedaDoDocumento + vbNewLine + ExpressaoDaPotencia02



                Else
                    TT01.InfoDolarLegenda = "Moeda padrão:" + vbNewLine +
                        "Moeda do documento:"
                    TT01.InfoDolarValor = "AOA" + vbNewLine +
                       "AOA"

                End If
                TT01.ApelidoDaMoedaPadrao = ApenidoDaMoeda01


                ' Fixed placeholder text, replaced in both branches below.
                TT01.InfoMoedaAndCambio = "Moeda: " + "AOA" + vbNewLine + "Câmbio: " + "10.000"

                ' Starts from the dollar words; the local-currency branch below switches to the
                ' default-currency words.
                TT01.GlobalPorExtensoTextoPADRAO = TT01.GlobalPorExtensoTextoUSD + "."
                TT01.GlobalTrocoPADRAOTexto = COLOCAR_NO_FORMATO_CLIENTE(TT01.GlobalTrocoUSD, False, servicoParaRelatorio11.CodigoDaMoedaEstrangeira, 4)

                ' Local-currency sale: dollar counter-value labelled USD, words and change in the
                ' default currency, and a single total line. Foreign-currency sale: a two-line
                ' total with both currencies and the currency and rate pair in InfoMoedaAndCambio.
                If Not servicoParaRelatorio11.VendaEmMoedaEstrangeira Then
                    'SE FOR EM CRUSADO
                    TT01.GlobalTotalGeralEmDolarTextoLegenda = "Contra valor (" + "USD" + "):"
                    TT01.GlobalTotalGeralEmDolarTexto = COLOCAR_NO_FORMATO_CLIENTE(TT01.GlobalTotalGeralEmDolar, False, "USD", 4)
                    TT01.GlobalPorExtensoTextoPADRAO = TT01.GlobalPorExtensoTextoAOA + "."
                    TT01.GlobalTrocoPADRAOTexto = COLOCAR_NO_FORMATO_CLIENTE(TT01.GlobalTrocoAOA, False, servicoParaRelatorio11.CodigoDaMoedaPadrao, 4)
                    Dim auxCambio1 As String
                    auxCambio1 = COLOCAR_NO_FORMATO_CLIENTE(TT01.CambioDoDolar, True, "AOA", 4)
                    Dim auxCambio As String
                    auxCambio = COLOCAR_NO_FORMATO_CLIENTE(TT01.CambioDoDolar, False, "", 4)
                    Dim auxCambio2 As String
                    auxCambio2 = "1,00 " + "USD" + " = " + auxCambio1
                    TT01.InfoCambioDoDolarGeral = "Câmbio (USD):" + auxCambio + "." + "        Isto é, " + auxCambio2


                    TT01.InfoMoedaAndCambio = "Moeda: " + "AOA"
                    TT01.GlobalValorLiquidoDuploTexto = "" + TT01.GlobalValorLiquidoTexto
                    TT01.GlobalValorLiquidoDuploLegenda = "Total à pagar (" + TT01.ApelidoDaMoedaPadrao + "):"
                Else
                    Dim auxCambio1 As String
                    auxCambio1 = COLOCAR_NO_FORMATO_CLIENTE(TT01.CambioDoDolar, True, "AOA", 4)
                    Dim auxCambio As String
                    auxCambio = COLOCAR_NO_FORMATO_CLIENTE(TT01.CambioDoDolar, False, "", 4)
                    Dim auxCambio2 As String
                    auxCambio2 = "1,00 " + "USD" + " = " + auxCambio1
                    TT01.InfoCambioDoDolarGeral = "Câmbio (USD):" + auxCambio + "." + "        Isto é, " + auxCambio2


                    TT01.InfoMoedaAndCambio = "Moeda: " + servicoParaRelatorio11.CodigoDaMoedaEstrangeira + vbNewLine + "Câmbio: " + auxCambio


                    TT01.GlobalValorLiquidoDuploTexto = TT01.GlobalValorLiquidoTexto + vbNewLine + TT01.GlobalTotalGeralEmDolarTexto

                    TT01.GlobalValorLiquidoDuploLegenda = "Total à pagar (" + TT01.ApelidoDaMoedaPadrao +
                        "):" + vbNewLine + "Total à pagar (" + servicoParaRelatorio11.CodigoDaMoedaEstrangeira + "):"

                End If
                ' Only foreign-currency sales keep the exchange sentence built above.
                If Not servicoParaRelatorio11.VendaEmMoedaEstrangeira Then
                    'SE FOR EM CRUSADO
                    TT01.InfoCambioDoDolarGeral = ""
                End If

                Dim horaVenda11, MinutoVenda11, SegundoVenda11 As String

                ' Each time part goes through the length-2 converter before the three are joined
                ' with colons.
                horaVenda11 = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(servicoParaRelatorio11.Hora_Venda, 2)
                MinutoVenda11 = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(servicoParaRelatorio11.Minuto_Venda, 2)
                SegundoVenda11 = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(servicoParaRelatorio11.Segundo, 2)
                TT01.HoraVenda = horaVenda11 + ":" + MinutoVenda11 + ":" + SegundoVenda11
                TT01.DataVenda = FORMATAR_DATA_DD_MM_AAAA_SEPARADOR_TRACO(servicoParaRelatorio11.DataVenda)
                TT01.DataHoraVenda = TT01.DataVenda + " " + TT01.HoraVenda

                TT01.CodigoDaVenda = Codigo_da_Venda50

                TT01.NumeroDaFacturaAGT = servicoParaRelatorio11.NumeroDaFacturaAGT


                Dim auxiliar1PS As String = UCase(NÓS_GOSTAMOS.DE_FACTURAS_de_PS.NomeDaProforma)

                TT01.OrigemDoDocumento = servicoParaRelatorio11.OrigemDoDocumento


                ' A taxed line, or one whose code is "IVA" or "NENHUM" in any case, shows no
                ' exemption data, so code, suffix, composed reason and reason are emptied. This
                ' runs after NomeProdutoComIsencao was built and does not change that name.
                If TT01.TaxaDoIVA > 0 Or UCase(TT01.CodigoDoMotIsencao) = "IVA" Or UCase(TT01.CodigoDoMotIsencao) = "NENHUM" Then

                    TT01.CodigoDoMotIsencao = ""
                    TT01.CodigoDoMotIsencaoSufixado = ""  'sUFIXO A ADICIONAR
                    TT01.MotivoIsencaoComposto = ""
                    TT01.MotivoIsencao = ""

                Else
                End If


                'GARANTIA

                DataHoraGarantia = servicoParaRelatorio11.DataVenda.AddDays(TempoGarantia11)
                ' Sale date plus warranty days; for example 7 days from the 1st gives the 8th.
                TT01.DataFimGarantia = DataHoraGarantia
                ' Holds the day count followed by " dias"; for example 7 gives "7 dias".
                TT01.TempoDeGarantiaEmMeses = TempoGarantia11 & " dias"


                Dim aux1 As String
                ' Receipt text: number, four spaces, name and a break; quantity(unit) X unit price
                ' without tax; four spaces, rate%, four spaces, unit price with tax and a break;
                ' total with " AOA"; then the suffix. Quantity 4 in Un gives "4(Un) X " before the
                ' price.
                aux1 = TT01.Numeracao + "    " + TT01.NomeProdutoComIsencao + vbNewLine

                Dim aux2 As String
                aux2 = TT01.QtdProduto & "(" & TT01.NomeUnidade & ")" & " X " & TT01.PUintarioComDescontoSemIcTexto

                Dim aux3 As String
                aux3 = "    " & TT01.TaxaDoIVA & "%" & "    " & TT01.PUintarioComDescontoComIcTexto & vbNewLine
                Dim aux4 As String
                aux4 = TT01.PTotalComDescontoComIcTexto + " " + "AOA"

                Dim rodape11 As String
                rodape11 = ""
                TT01.FactPeqDescicao = aux1 & aux2 & aux3 & aux4 & TT01.CodigoDoMotIsencaoSufixado


                Dim torotalTriburavel As Double = 0
                Dim totalDoceasNAo As Double = 0
                ValorFinal = TT01.PUnitarioComDescontoSemIc

                ' Taxable split by the unit consumption tax, not by TaxaDoIVA: a tax of 250 counts
                ' the whole discounted total of 20000 as taxable, a tax of 0 counts it as
                ' non-taxable.
                If TT01.ImpostoConsumoUnitario > 0 Then
                    torotalTriburavel = TT01.PTotalComDescontoSemIC

                Else
                    totalDoceasNAo = TT01.PTotalComDescontoSemIC
                End If

                TT01.ValorTributavel = torotalTriburavel
                TT01.ValorNaoTributavel = totalDoceasNAo
                ' AuxTrib and AuxNAoTrib both accumulate across rows.
                AuxTrib = AuxTrib + torotalTriburavel
                AuxNAoTrib = AuxNAoTrib + totalDoceasNAo

                TT01.TotalTributavel = AuxTrib
                TT01.TotalNaoTributavel = AuxNAoTrib

                ' Both running totals are formatted with the second argument True and the caller's
                ' currency code.
                TT01.GlobalTotalTributavelTexto = COLOCAR_NO_FORMATO_CLIENTE(AuxTrib, True, CodigoDaMoedaPadrao50, 4)
                TT01.GlobalTotalNaoTributavelTexto = COLOCAR_NO_FORMATO_CLIENTE(AuxNAoTrib, True, CodigoDaMoedaPadrao50, 4)


                ' Origin codes: "I" and "M" get fixed notes; any other value prints nothing.
                If servicoParaRelatorio11.OrigemDoDocumento = "I" Then
                    TT01.OrigemNarracao = "Documento integrado e produzido noutra aplicação."

                ElseIf servicoParaRelatorio11.OrigemDoDocumento = "M" Then

                    TT01.OrigemNarracao = "Documento proveniente de recuperação ou emissão manual"

                Else
                    TT01.OrigemNarracao = ""
                End If
                TT01.InfoAnulamento = ""


                TT01.EstadoDeAnulado = "N"

                ' Annulled sale: state "A" and a four-line notice. A last-modifying user of "0" is
                ' shown as "Administrador", and the stored modification date is converted by
                ' DE_DATA_COMPLETA_SAFT_PARA_DATA_COMPLETA_CLIENTE_DD_MM_AAAA.
                If servicoParaRelatorio11.EstaAnulado Then
                    TT01.EstadoDeAnulado = "A"

                    Dim UsuarioDaultimamudanca As String
                    UsuarioDaultimamudanca = servicoParaRelatorio11.UsuarioUltimaModificacao
                    If servicoParaRelatorio11.UsuarioUltimaModificacao = "0" Then
                        UsuarioDaultimamudanca = "Administrador"
                    End If


                    Dim dataString As String
                    dataString = DE_DATA_COMPLETA_SAFT_PARA_DATA_COMPLETA_CLIENTE_DD_MM_AAAA(servicoParaRelatorio11.DataUltimaModificacao)
                    Dim auxAG1, auxAG2 As String
                    auxAG1 = "DOCUMENTO ANULADO!" + vbNewLine + "Utilizador: " + UsuarioDaultimamudanca
                    auxAG2 = vbNewLine + "Data: " + dataString + vbNewLine + "Motivo: " + servicoParaRelatorio11.MotivoUltimaModificacao

                    TT01.InfoAnulamento = auxAG1 & auxAG2

                End If


                AuxTotalServicos = AuxTotalServicos + 1


                Dim ValorDeImposto As String
                ValorDeImposto = ""


                ' Compares the header's taxable value with its total with tax: when the taxable
                ' part is smaller the note says some products are taxed and some not, otherwise it
                ' prints the all-exempt sentence.
                If servicoParaRelatorio11.ValorTributavel < servicoParaRelatorio11.Valor_Total_Com_imposto Then

                    ValorDeImposto = "Existem alguns produtos sujeitos ao imposto outros não."

                Else

                    ValorDeImposto = "Todos produtos estão isentos ao imposto."

                End If


                TT01.ObservacaoDeImpostos01 = "OBS:" + ValorDeImposto

                TT01.InfDe2Via = ""


                ' Left(Via50, 1) = "2" with the show flag on: copy 1 gets the plain second-copy
                ' phrase, any other number the duplicate one. Without both conditions, copy 1 is
                ' ORIGINAL and any other number DUPLICADO; Via50 "2" with the flag off and copy 2
                ' gives DUPLICADO.
                If Left(Via50, 1) = "2" And Motrar_Expressao_de_segunda_via50 Then
                    If Numero_da_via50 = 1 Then
                        TT01.InfDe2Via = "2ª Via (Em conformidade com o original)"
                    Else


                        TT01.InfDe2Via = "2ª Via-Duplicado (Em conformidade com o Original)"

                    End If


                Else
                    If Numero_da_via50 = 1 Then
                        TT01.InfDe2Via = "ORIGINAL"
                    Else
                        TT01.InfDe2Via = "DUPLICADO"

                    End If

                End If

                Dim aux21 As String
                Dim aux22 As String

                Dim auxNarr01, AuxNarr02 As String

                ' FT: "São ", then the words with every "." turned into ";" (so the closing period
                ' becomes ";"), then " a liquidar até .". FR and VD quote the AGT number and the
                ' words; any other type leaves the narrative empty.
                If servicoParaRelatorio11.TipoDeEmissao = "FT" Then

                    aux21 = "São " & TT01.GlobalPorExtensoTextoPADRAO.Replace(".", ";")
                    aux22 = " a liquidar até " & "."

                    TT01.NarrativaDaFactura = aux21 & aux22

                ElseIf servicoParaRelatorio11.TipoDeEmissao = "FR" Then

                    aux21 = "Recebemos, referente ao pagamento da Factura/Recibo nº " & TT01.NumeroDaFacturaAGT
                    aux22 = ", o valor de " & TT01.GlobalPorExtensoTextoPADRAO & ""

                    TT01.NarrativaDaFactura = aux21 & aux22

                ElseIf servicoParaRelatorio11.TipoDeEmissao = "VD" Then

                    auxNarr01 = "Recebemos, referente ao pagamento do documento " & TT01.NumeroDaFacturaAGT
                    AuxNarr02 = ", o valor de " & TT01.GlobalPorExtensoTextoPADRAO & ". Através das seguintes formas de pagamento:"

                    TT01.NarrativaDaFactura = auxNarr01 & AuxNarr02

                Else
                    Dim aux31, aux32 As String
                    aux31 = "Exª(s) Sr(s).(as)"
                    aux32 = "...."
                    TT01.NarrativaDaFactura = ""

                End If

                Dim LegendaMai As String
                LegendaMai = ""

                Dim EXTN11 As String
                EXTN11 = ""

                ' Foreign-currency sales print the words and the dollar total on two aligned
                ' lines; others print the words only.
                If servicoParaRelatorio11.VendaEmMoedaEstrangeira Then

                    LegendaMai = "TOTAL POR EXTENSO:" + vbNewLine + "TOTAL EM DÓLAR:"
                    EXTN11 = TT01.GlobalPorExtensoTextoAOA + vbNewLine + TT01.GlobalTotalGeralEmDolarTexto

                Else

                    LegendaMai = LegendaMai & "TOTAL POR EXTENSO:"
                    EXTN11 = TT01.GlobalPorExtensoTextoAOA

                End If

                TT01.TextoLegendaPorExtensoComDolar = LegendaMai

                TT01.TextoValorPorExtensoComDolar = EXTN11

                Dim Titulo11, NifDoCliente11, NifDoCliente22, Telefone11, Telefone22 As String

                ' Greeting on one line, the client name upper-cased on the next.
                Titulo11 = "Exmo (s) Sr.(s) " & vbNewLine & UCase(servicoParaRelatorio11.Nome_Cliente)

                NifDoCliente11 = vbNewLine & "NIF: " & servicoParaRelatorio11.NifDoCliente

                NifDoCliente22 = vbNewLine & "NIF: " & servicoParaRelatorio11.NifDoCliente
                Telefone11 = vbNewLine & "TEL: " & servicoParaRelatorio11.TelefoneDoCliente

                ' Phones shorter than 8 characters are dropped, so 7 characters hide the line and
                ' 9 show it; a Nothing phone throws on .Length.
                If servicoParaRelatorio11.TelefoneDoCliente.Length < 8 Then
                    Telefone11 = ""

                End If
                Dim NIF_ConsumidorFinal As String


                NIF_ConsumidorFinal = NÓS_GOSTAMOS.DE_PROGRAMADOR.NIF_ConsumidorFinalFacturas
                Dim Acao_da_compra01 As Boolean
                Acao_da_compra01 = NÓS_GOSTAMOS.DE_PROGRAMADOR.NifDoCompradorEhoDoConsumidorFinal

                ' A NIF of "VAZIO", under 4 characters, or "999999999" is replaced: with
                ' NifDoCompradorEhoDoConsumidorFinal on, by the consumer-final NIF setting,
                ' otherwise by a bare "NIF: ". The 11 variant keeps a leading break and the 22
                ' variant does not.
                If UCase(servicoParaRelatorio11.NifDoCliente) = "VAZIO" Or servicoParaRelatorio11.NifDoCliente.Length < 4 Or servicoParaRelatorio11.NifDoCliente = "999999999" Then


                    If Acao_da_compra01 Then
                        NifDoCliente11 = vbNewLine & "NIF: " & NIF_ConsumidorFinal

                        NifDoCliente22 = "" & "NIF: " & NIF_ConsumidorFinal
                    Else
                        NifDoCliente11 = vbNewLine & "NIF: "

                        NifDoCliente22 = "" & "NIF: "
                    End If

                End If

                'Endereço do cliente

                Dim Endereço44 As String
                ' Turns the stored XML address into header text; the next step puts it on its own
                ' line.
                Endereço44 = EnderecoAGT.CONVERTER_DE_XML_PARA_CABECALHO_DO_RELATORIO(servicoParaRelatorio11.MoradaDoCLiente)
                Dim Endereço55 As String

                Endereço55 = "" + vbNewLine + Endereço44


                'Fim Endereço do cliente

                If EhoConsFianal Then

                    ' Final-consumer sales override the previous NIF result with the
                    ' consumer-final NIF and drop the address, whatever NIF is stored.
                    NifDoCliente11 = vbNewLine & "NIF: " & NIF_ConsumidorFinal
                    Endereço55 = ""
                    NifDoCliente22 = "" & "NIF: " & NIF_ConsumidorFinal
                End If


                ' Parts that were emptied above simply vanish from the concatenation, leaving no
                ' blank lines.
                TT01.InfDoClienteM1 = Titulo11 & NifDoCliente11 & Telefone11 & Endereço55
                TT01.InfDoClienteM2 = "Cliente: " & servicoParaRelatorio11.Nome_Cliente & vbNewLine & NifDoCliente22
                TT01.ObservacaoDoRegimeDoIva = NÓS_GOSTAMOS.DE_EMPRESA2.Regime_do_IVA
                TT01.NomeCliente = servicoParaRelatorio11.Nome_Cliente

                ' A stored name of "SN" in any case prints as "Consumidor Final".
                If UCase(TT01.NomeCliente) = "SN" Then
                    TT01.NomeCliente = "Consumidor Final"
                End If


                Dim enderecoDoCliente01 As String
                ' Prefixing "" turns a Nothing address into an empty string, which is kept as is;
                ' only "VAZIO" becomes "----".
                enderecoDoCliente01 = "" + servicoParaRelatorio11.EnderecoDeDescarga.EnderecoCompleto

                If UCase(enderecoDoCliente01) <> "VAZIO" Then
                    TT01.InfEnderecoDetalhaCli = enderecoDoCliente01
                Else
                    TT01.InfEnderecoDetalhaCli = "----"


                End If


                If TT01.TaxaDoIVA > 0 Then
                    TT01.TaxaDoIVAString = FormatNumber(TT01.TaxaDoIVA, 2) + ""

                Else
                    TT01.TaxaDoIVAString = "0,00"

                End If


                Dim nomeProduto11, Preco71, Preco81 As String

                nomeProduto11 = TT01.NomeProduto & vbNewLine

                ' Uses a fixed "(Un)" label rather than the row's unit name.
                Preco71 = TT01.QtdProduto & "(Un) x " + TT01.PUintarioComDescontoComIcTexto

                Preco81 = "      " + TT01.PTotalComDescontoComIcTexto
                Dim CriandoDetalhe As String
                CriandoDetalhe = nomeProduto11 + Preco71 + Preco81


                TT01.AuxNomeProdutoDetalhadoFP = CriandoDetalhe
                TT01.CaminhoLogo1 = dalbenia.Caminho_completo_da_foto_do_Logotipo

                TT01.RodapePublicidadeJALNEVAN = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeSIGE
                ' Concatenation with & turns a Nothing part into an empty string instead of
                ' failing.
                TT01.InfoCertificadoAGT = "" & servicoParaRelatorio11.QuatroDigitosDoHash & "-" & NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeAGT

                TT01.NomeCompletoDoUsuario = NOME_COMPLETO
                TT01.NomeDeUsuario = USER_NAME

                'Factuas peuenas
                Dim nifDaEmpresa01, EnderecoDaempresa01, ProvinciaDaEmpresa01, EmailDaEmpresa01, TelefoneDaEmpresa01 As String
                Dim EnderecoLogotipo01, EnderecoDeFundo As String

                EnderecoLogotipo01 = ""
                EnderecoDeFundo = ""

                Dim LegendaModoDeuso As String
                LegendaModoDeuso = ""

                Dim NomeDaEmpresa44 As String
                NomeDaEmpresa44 = ""

                Dim InformacaoBancaria As String
                InformacaoBancaria = ""

                ' Training mode ("FORMAÇÃO"): company identity, message and images come from the
                ' DE_PROGRAMADOR settings and a Logonata.png beside the executable, with a fixed
                ' province text. Otherwise they come from the company record NÓS_SOMOS and its
                ' photo folder, with the address built by EnderecoAGT.CRIAR_ENDERECO_DETALHADO.
                If UCase(NÓS_GOSTAMOS.DE_EXPOSICAO.ModoDeUsoDoJALNEVAN) = "FORMAÇÃO" Then
                    LegendaModoDeuso = moduloparanada2020.Mensagem_de_Modo_de_uso
                    nifDaEmpresa01 = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_NIF_da_empresa
                    EmailDaEmpresa01 = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_EmailDaEmpresa
                    TelefoneDaEmpresa01 = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_TelefoneDaEmpresa
                    EnderecoDaempresa01 = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_EnderecoDaEmpresa
                    ProvinciaDaEmpresa01 = "Uíge - Angola"
                    NomeDaEmpresa44 = UCase(NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_NomeDaEmpresa)
                    EnderecoLogotipo01 = Application.StartupPath + "/Logonata.png"
                    EnderecoDeFundo = Application.StartupPath + "/Logonata.png"
                    InformacaoBancaria = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InformacaoBancaria

                Else
                    LegendaModoDeuso = ""
                    nifDaEmpresa01 = NÓS_SOMOS.Contribuinte
                    EmailDaEmpresa01 = NÓS_SOMOS.Email
                    TelefoneDaEmpresa01 = NÓS_SOMOS.Telefones
                    EnderecoDaempresa01 = EnderecoAGT.CRIAR_ENDERECO_DETALHADO(NÓS_SOMOS.NumeroDaPorta, NÓS_SOMOS.NomeDaRua, NÓS_SOMOS.City, "")
                    ProvinciaDaEmpresa01 = NÓS_SOMOS.Provincia + " - " + NÓS_SOMOS.Country_Name
                    NomeDaEmpresa44 = UCase(NÓS_SOMOS.Designacao)
                    EnderecoLogotipo01 = dalbenia.Pasta_de_Fotos_da_Empresa + "/Logo.png"
                    EnderecoDeFundo = dalbenia.Pasta_de_Fotos_da_Empresa + "/Fundo.png"
                End If


                Dim detalhedaVviagem As New DetalheViagemParaRelatorio
                ' Trip details fetched again on every row with the same sale code, so all rows get
                ' the same ticket blocks.
                detalhedaVviagem = DetalheViagemParaRelatorio.BUSCAR_UM_DETALHE_DE_VIAGEM(Codigo_da_Venda50)

                Dim DadosPassangeiro, DadosDoTarifas, DadosDoViagem, AgenciaVendedora, DataEhoraDaVenda As String

                DadosPassangeiro = "DADOS DO PASSANGEIRO" + vbNewLine + "Nome: " + detalhedaVviagem.NomePassangeiro + vbNewLine
                Dim AADocu As String
                ' The certificate text in brackets on its own line closes the passenger block.
                AADocu = vbNewLine + "[" + TT01.InfoCertificadoAGT + "]"


                DadosDoTarifas = "B. I Nº: " + detalhedaVviagem.BilheteIdentidade + vbNewLine + "Telefone: " + detalhedaVviagem.Telefone + AADocu

                TT01.BlocoDadosPassangeiro = DadosPassangeiro + DadosDoTarifas

                TT01.BlocoLinhaDaViagem = "Linha: " + detalhedaVviagem.LinhaDaViagem

                Dim PrecoDin, ModoDepagamento As String
                ' Tariff and total both show the amount due; the boarding fee and the payment
                ' method are fixed texts.
                PrecoDin = "Tarifa: " + TT01.GlobalValorLiquidoTexto + vbNewLine + "Taxa de embarque: " + "0,00 AOA" + vbNewLine
                ModoDepagamento = "Total: " + TT01.GlobalValorLiquidoTexto + vbNewLine + "Forma de Pagamento: " + "Numerário"

                TT01.BlocoPrecos = PrecoDin + ModoDepagamento


                Dim PontoDeParta, PontoDeChegada, DataDeEmbarque, HoraDePartida, DiaDaSemana01 As String


                PontoDeParta = "Origem: " + detalhedaVviagem.NomeAgenciaOrigem + vbNewLine
                PontoDeChegada = "Destino: " + detalhedaVviagem.NomeAgenciaChegada + vbNewLine

                DataDeEmbarque = "Embarque: " & detalhedaVviagem.DataPartida & vbNewLine
                HoraDePartida = "Hora de Partida: " & detalhedaVviagem.HoraPartida & vbNewLine

                DiaDaSemana01 = "Dia de semana: " + detalhedaVviagem.DiaDeSemana + vbNewLine
                Dim NumeroDasssento01, Obser01 As String
                NumeroDasssento01 = "Assento nº: " + detalhedaVviagem.NomeDoAssento + vbNewLine
                Obser01 = "Observações: " + detalhedaVviagem.Observacoes

                ' Seven-line trip block: origin, destination, boarding date, departure time,
                ' weekday, seat and observations, each but the last ended by a break.
                TT01.BlocoDadosDaViagem = PontoDeParta + PontoDeChegada + DataDeEmbarque + HoraDePartida + DiaDaSemana01 + NumeroDasssento01 + Obser01

                Dim NumeroDoBilhete As String
                NumeroDoBilhete = vbNewLine + "Bilhete nº: " + detalhedaVviagem.NomeDoBilhete + vbNewLine
                ' Agency name, then the ticket number between line breaks, then the issuer's full
                ' name.
                AgenciaVendedora = "Agencia: " + detalhedaVviagem.NomeAgenciaOrigem + NumeroDoBilhete
                DataEhoraDaVenda = "Emissor: " + TT01.NomeCompletoDoUsuario

                TT01.BlocoDadosDaAgencia = AgenciaVendedora + DataEhoraDaVenda


                ' Same text as DataHoraVenda, date and time on one line.
                TT01.BlocoDataHora = TT01.DataHoraVenda

                ' Reuses the variable for the detailed address converted from XML, which feeds the
                ' delivery narrative.
                enderecoDoCliente01 = EnderecoAGT.CONVERTER_DE_XML_PARA_ENDERECO_DETALHADO(servicoParaRelatorio11.MoradaDoCLiente)

                TT01.NarrativaDataEntrega = ModuloRelatorio11.CRIAR_NARRACAO_DA_FACTURA(servicoParaRelatorio11.DataVenda, servicoParaRelatorio11.DataEntregaProduto, enderecoDoCliente01, servicoParaRelatorio11.FizemosEntregaAoDomicilio, EhoConsFianal)

                Dim myfr As New ContaBancariaINF(dalbenia.String_de_Conexao)

                myfr = NÓS_GOSTAMOS.DE_BANCOS

                InformacaoBancaria = myfr.DadosDasContas
                Dim nomesDosBancos, numerosdeconta, IBAN11 As String
                nomesDosBancos = ""
                numerosdeconta = ""
                IBAN11 = ""
                Dim Segundos As String
                Dim ContadorAux As Integer
                ContadorAux = 0

                For Each rubrica In NÓS_GOSTAMOS.LISTA_DE_BANCOS

                    ContadorAux = ContadorAux + 1
                    Segundos = vbNewLine

                    If ContadorAux = 1 Then
                        Segundos = ""

                    End If

                    nomesDosBancos = nomesDosBancos + Segundos + rubrica.Apelido_do_Banco01
                    numerosdeconta = numerosdeconta + Segundos + rubrica.Numero_de_Conta01
                    IBAN11 = IBAN11 + Segundos + rubrica.IBAN01

                Next


                TT01.LegendaModoDeUso = LegendaModoDeuso
                TT01.NifDaEmpresa = nifDaEmpresa01
                TT01.EmailDaEmpresa = EmailDaEmpresa01
                TT01.DadoTelefonico = TelefoneDaEmpresa01
                TT01.EnderecoDaEmpresa = EnderecoDaempresa01
                TT01.NomeDaEmpresa = NomeDaEmpresa44
                TT01.LogoDaEmpresa = EnderecoLogotipo01
                TT01.FotoDoFundo = EnderecoDeFundo

                Dim nifDaEmpresafp As String
                Dim EnderecoDaEmpresafp As String

                Dim QuintasDaempresa As String
                Dim emaildaempresafp As String
                Dim telmodaempresafp As String
                'Novo 2019
                nifDaEmpresafp = "NIF: " + TT01.NifDaEmpresa + vbNewLine
                EnderecoDaEmpresafp = TT01.EnderecoDaEmpresa + vbNewLine
                QuintasDaempresa = ProvinciaDaEmpresa01 + vbNewLine
                emaildaempresafp = "Email: " + TT01.EmailDaEmpresa + vbNewLine
                telmodaempresafp = "Tel: " + TT01.DadoTelefonico

                ' Header parts are joined in fixed order; the province line comes from whichever
                ' training-mode branch ran.
                TT01.CabecalhoDoRelatorio = nifDaEmpresafp & EnderecoDaEmpresafp & QuintasDaempresa & emaildaempresafp & telmodaempresafp


                TT01.DataDeAgora = Left(Now.Date, 10)


                TT01.MostrarLogo = NÓS_GOSTAMOS.DE_EXPOSICAO.MostrarLogo_nafactura_pequena

                TT01.RodapeDespedida1 = NÓS_GOSTAMOS.DE_EXPOSICAO.ComentarioRodapeFactura

                ' Under the test setting the row is marked pro-forma and shows the caller's model
                ' name; otherwise both stay empty.
                If NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste Then
                    TT01.TextoDeProformidade = "FACTURA PRÓ-FORMA"

                    TT01.TextoModeloFactura = Modelo_da_factura50

                Else
                    TT01.TextoDeProformidade = ""

                    TT01.TextoModeloFactura = ""
                End If

                ' Added only after every field is set; the caller receives rows in reader order.
                Lista01.Add(TT01)

            End While

            ' Returning inside the Try still runs the Finally, so the connection closes before the
            ' list reaches the caller.
            Return Lista01
            Finally
            Conexao01.Close()
            End Try


        Else
            Dim ListaInvazia As New List(Of FacturinhasBilheteRELATORIO)

            ' Passes False for the words flag, the dollar flag and the warranty flag, so a
            ' local-currency sample leaves the words and dollar legend and value empty.
            ListaInvazia = LISTAR_SERVICOS_DE_UMA_VENDA_TESTE(Via50, Numero_da_via50, False, False, Motrar_Expressao_de_segunda_via50, Modelo_da_factura50, CodigoDaMoedaPadrao50, False)

            Return ListaInvazia
        End If
    End Function


    ''' <summary>
    ''' Produces two fixed sample rows through the same field-by-field steps as the database path,
    ''' for previewing a layout without a real sale. The header is fetched for sale code "0" with
    ''' VendaParaRelatorio11, and only prices, names and a few client fields are hard-coded.
    ''' Mostrar_Valor_por_Extenso50 and Mostrar_Valor_Em_Dolar50 choose the words and dollar legend
    ''' for local-currency samples.
    ''' </summary>
    Public Shared Function LISTAR_SERVICOS_DE_UMA_VENDA_TESTE(ByVal Via50 As String,
                                                Numero_da_via50 As Int32,
                                                Mostrar_Valor_por_Extenso50 As Boolean,
                                                Mostrar_Valor_Em_Dolar50 As Boolean,
                                                Motrar_Expressao_de_segunda_via50 As Boolean,
                                                Modelo_da_factura50 As String,
                                               CodigoDaMoedaPadrao50 As String, Optional Mostrar_texto_de_garantia50 As Boolean = False) As List(Of FacturinhasBilheteRELATORIO)


        Dim Codigo_da_Venda50 As String = "0"

        Dim servicoParaRelatorio11 As New VendaParaRelatorio11


        ' Header lookup for code "0"; its totals, currency, dates and annulment data flow into the
        ' sample rows just as a real header would.
        servicoParaRelatorio11 = servicoParaRelatorio11.BUSCAR_UMA_VENDA(Codigo_da_Venda50)

        Dim EhoConsFianal As Boolean
        ' Fixed False, so the final-consumer override below does not run for samples.
        EhoConsFianal = False

        Dim ApenidoDaMoeda01 As String
        ApenidoDaMoeda01 = NÓS_GOSTAMOS.DE_ESTADO.ApelidoDaMoeda
        Dim MostrarCodigoMotivoIsencao11 As Boolean

        MostrarCodigoMotivoIsencao11 = NÓS_GOSTAMOS.DE_PROGRAMADOR.MostrarCodigoMotivoIsencao

        Dim Lista01 As New List(Of FacturinhasBilheteRELATORIO)
        Dim Auxiliar01Numeracao As Integer

        Dim AuxTotalServicos As Integer

        Dim AuxTotalServ As Double = 0
        Dim AuxTotalServNaoTrib As Double = 0
        Dim ValorFinal As Double

        Dim AuxTrib As Double = 0
        Dim AuxNAoTrib As Double = 0


#Region "Garantia"
        Dim DataHoraGarantia As Date

        Dim TempoGarantia As String
#End Region


        ' Runs exactly twice: the counter is raised first, so the rows are numbered 1 and 2.
        While Auxiliar01Numeracao < 2 'loop For buscar todos servicos

            Auxiliar01Numeracao = Auxiliar01Numeracao + 1


            Dim TT01 As New FacturinhasBilheteRELATORIO

            TT01.Numeracao = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Auxiliar01Numeracao, 3)

            Dim CodigoDoProduto11 As String
            Dim PrecoUnitario44, InprtoDeConsumo11, TaxaDoIva22, DescontoComercial11 As Double
            Dim TempoGarantia11, Quantidade11 As Int32

            ' Defaults for every row, then replaced per row below.
            CodigoDoProduto11 = "0"
            PrecoUnitario44 = 2000
            Quantidade11 = 3

            InprtoDeConsumo11 = 100
            TaxaDoIva22 = 200

            Dim NomeDoproduto01 As String
            NomeDoproduto01 = "Nome do produto"
            Dim IdUnidade As String
            Dim NomeUnidade11 As String = "Un"

            Dim MotivoDeIceNcao, CodigoDoMotiv As String
            MotivoDeIceNcao = "Motivo de isenção"
            CodigoDoMotiv = "M00"
            TempoGarantia11 = 7

            TT01.CambioDoDolarTexto = CodigoDoMotiv


            '.................Valores de teste..................
            If Auxiliar01Numeracao = 1 Then
                ' Row 1: 120000 × 1 with tax 6000 gives 126000 per unit and in total. Row 2: 5000
                ' × 4 with tax 250 gives 5250 per unit and 21000 in total. Both rates are 5, so
                ' the M00 exemption data is cleared later.
                NomeDoproduto01 = "Desktop HP (Teste)"
                PrecoUnitario44 = 120000
                Quantidade11 = 1
                InprtoDeConsumo11 = 6000
                TaxaDoIva22 = 5

            ElseIf Auxiliar01Numeracao = 2 Then
                NomeDoproduto01 = "HP Deskjet 1510 (este)"
                PrecoUnitario44 = 5000
                Quantidade11 = 4

                InprtoDeConsumo11 = 250

                TaxaDoIva22 = 5


            End If

            '.................fim do teste..................

            TT01.InfoAnulamento = TT01.InfoAnulamento


            TT01.NomeProduto = NomeDoproduto01
            TT01.NomeUnidade = NomeUnidade11


            TT01.MotivoIsencao = MotivoDeIceNcao
            TT01.CodigoDoMotIsencao = CodigoDoMotiv
            Dim auxXXX As String
            auxXXX = ""
            If MostrarCodigoMotivoIsencao11 Then
                auxXXX = "[" + TT01.CodigoDoMotIsencao + "]-"

            End If


            TT01.MotivoIsencaoComposto = auxXXX + TT01.MotivoIsencao


            TT01.CodigoProduto = CodigoDoProduto11
            TT01.PUnitarioSemDescontado = PrecoUnitario44
            TT01.QtdProduto = Quantidade11

            TT01.TaxaDoIVA = TaxaDoIva22


            Dim DescontoComercialPercentual11 As Double
            TT01.ImpostoConsumoUnitario = InprtoDeConsumo11
            ' DescontoComercial11 receives no value in this method, so it keeps the Double default
            ' 0 and the sample prices stay undiscounted.
            TT01.DescontoComercialUnitario = DescontoComercial11

            DescontoComercialPercentual11 = 0


            TT01.DescontoComercialUnitarioPercentual = DEFINIR_PRECISAO_DECIMAL(DescontoComercialPercentual11, 3)


            'Preços unitarios
            TT01.PUnitarioComDescontoSemIc = TT01.PUnitarioSemDescontado - TT01.DescontoComercialUnitario
            TT01.PUnitarioComDescontoComIC = TT01.PUnitarioComDescontoSemIc + TT01.ImpostoConsumoUnitario


            'Preços globais
            TT01.PTotalSemDesconto = TT01.PUnitarioSemDescontado * TT01.QtdProduto
            TT01.DescontoComercialTotal = TT01.DescontoComercialUnitario * TT01.QtdProduto
            TT01.PTotalComDescontoSemIC = TT01.PUnitarioComDescontoSemIc * TT01.QtdProduto
            TT01.ImpostoConsumoTotal = TT01.ImpostoConsumoUnitario * TT01.QtdProduto
            TT01.PTotalComDescontoComIC = TT01.PUnitarioComDescontoComIC * TT01.QtdProduto

            '......................................................................CAMPO DE TEXTOS UNITARIOS..................................................

            '                                        CAMPO DE TEXTOS UNITARIOS

            '................................CAMPO DE TEXTOS UNITARIOS..................................................

            'Preços Esplanados Unitarios
            TT01.PUintarioSemDescontoSemIcTexto = COLOCAR_NO_FORMATO_CLIENTE(TT01.PUnitarioSemDescontado, False, CodigoDaMoedaPadrao50, 4)

            TT01.DescontoComercialUnitarioTexto = COLOCAR_NO_FORMATO_CLIENTE(TT01.DescontoComercialUnitario, False, CodigoDaMoedaPadrao50, 4)
            TT01.DescontoComercialUnitarioPercentualTexto = COLOCAR_NO_FORMATO_CLIENTE(TT01.DescontoComercialUnitarioPercentual, False, CodigoDaMoedaPadrao50, 4)
            TT01.PUintarioComDescontoSemIcTexto = COLOCAR_NO_FORMATO_CLIENTE(TT01.PUnitarioComDescontoSemIc, False, CodigoDaMoedaPadrao50, 4)
            TT01.PUintarioComDescontoComIcTexto = COLOCAR_NO_FORMATO_CLIENTE(TT01.PUnitarioComDescontoComIC, False, CodigoDaMoedaPadrao50, 4)


            ' Sample quantity text passes an empty unit code.
            TT01.QtdProdutoTexto = COLOCAR_NO_FORMATO_CLIENTE(TT01.QtdProduto, True, "", 4)

            'Preços Espanados GLOBAIS
            TT01.PTotalSemDescontoTexto = COLOCAR_NO_FORMATO_CLIENTE(TT01.PTotalSemDesconto, False, CodigoDaMoedaPadrao50, 4)
            TT01.DescontoComercialTotalTexto = COLOCAR_NO_FORMATO_CLIENTE(TT01.DescontoComercialTotal, False, CodigoDaMoedaPadrao50, 4)
            TT01.PTotalComDescontoSemIcTexto = COLOCAR_NO_FORMATO_CLIENTE(TT01.PTotalComDescontoSemIC, False, CodigoDaMoedaPadrao50, 4)
            TT01.PTotalComDescontoComIcTexto = COLOCAR_NO_FORMATO_CLIENTE(TT01.PTotalComDescontoComIC, False, CodigoDaMoedaPadrao50, 4)


            'Somatoria global
            AuxTotalServ = AuxTotalServ + DEFINIR_PRECISAO_DECIMAL(TT01.PTotalSemDesconto, 2)
            AuxTotalServNaoTrib = AuxTotalServNaoTrib + DEFINIR_PRECISAO_DECIMAL(TT01.PTotalComDescontoSemIC, 2)

            ' These sums are declared inside the loop without initializers; VB keeps such a
            ' local's value between passes, so they still accumulate across the two rows. The
            ' total with discount and tax reaches 126000 + 21000 = 147000 on row 2.
            Dim ValorSomatorioCrusadoDesconto As Double
            ValorSomatorioCrusadoDesconto = ValorSomatorioCrusadoDesconto + DEFINIR_PRECISAO_DECIMAL(TT01.DescontoComercialTotal, 2)


            Dim ValorSomatorioCrusadoDescontoComercia As Double
            ValorSomatorioCrusadoDescontoComercia = DEFINIR_PRECISAO_DECIMAL(servicoParaRelatorio11.Valor_Desconto_Financeiro, 2)

            Dim ValorSomatorioCrusadoIva As Double
            ValorSomatorioCrusadoIva = ValorSomatorioCrusadoDesconto + ValorSomatorioCrusadoDescontoComercia

            Dim ValorSomatorioCrusadoTriburavel, ValorSomatorioCrusadoNaotrb As Double
            ValorSomatorioCrusadoTriburavel = ValorSomatorioCrusadoTriburavel + DEFINIR_PRECISAO_DECIMAL(TT01.PTotalComDescontoComIC, 2)

            Dim ValorSomatorioCrusadoImpostos As Double
            ValorSomatorioCrusadoImpostos = ValorSomatorioCrusadoImpostos + DEFINIR_PRECISAO_DECIMAL(TT01.ImpostoConsumoTotal, 2)


            Dim ValorSomatorioCrusadoLiquido As Double
            ValorSomatorioCrusadoLiquido = DEFINIR_PRECISAO_DECIMAL(ValorSomatorioCrusadoTriburavel - ValorSomatorioCrusadoDescontoComercia, 2)


            Dim ValorSomatorioCrusadoNAoImposto As Double
            ' Amount due is 147000 minus the financial discount and the advance found on the
            ' code-"0" header.
            ValorSomatorioCrusadoNAoImposto = DEFINIR_PRECISAO_DECIMAL(ValorSomatorioCrusadoLiquido - servicoParaRelatorio11.Valor_Adiantado, 2)


            '01 Imprimis texto Preços globais

            TT01.GlobalTotalSemDescontoTexto = COLOCAR_NO_FORMATO_CLIENTE(AuxTotalServ, False, CodigoDaMoedaPadrao50, 4)
            TT01.GlobalDescontoComercialTexto = COLOCAR_NO_FORMATO_CLIENTE(ValorSomatorioCrusadoDesconto, False, CodigoDaMoedaPadrao50, 4)
            TT01.GlobalTotalComDescontoSemIcTexto = COLOCAR_NO_FORMATO_CLIENTE(AuxTotalServNaoTrib, False, CodigoDaMoedaPadrao50, 4)

            TT01.GlobalImpostoConsumoTexto = COLOCAR_NO_FORMATO_CLIENTE(ValorSomatorioCrusadoImpostos, False, CodigoDaMoedaPadrao50, 4)
            TT01.GlobalTotalComDescontoComIcTexto = COLOCAR_NO_FORMATO_CLIENTE(ValorSomatorioCrusadoTriburavel, False, CodigoDaMoedaPadrao50, 4)

            TT01.GlobalDescontoFinanceiroTexto = COLOCAR_NO_FORMATO_CLIENTE(ValorSomatorioCrusadoDescontoComercia, False, CodigoDaMoedaPadrao50, 4)
            TT01.GlobalValorAdiantadoTexto = COLOCAR_NO_FORMATO_CLIENTE(servicoParaRelatorio11.Valor_Adiantado, False, CodigoDaMoedaPadrao50, 4)
            TT01.GlobalValorLiquidoSemAdiantaTexto = COLOCAR_NO_FORMATO_CLIENTE(ValorSomatorioCrusadoLiquido, False, CodigoDaMoedaPadrao50, 4)
            TT01.GlobalValorLiquidoTexto = COLOCAR_NO_FORMATO_CLIENTE(ValorSomatorioCrusadoNAoImposto, False, CodigoDaMoedaPadrao50, 4)

            TT01.GlobalDescontoTodosTexto = COLOCAR_NO_FORMATO_CLIENTE(ValorSomatorioCrusadoIva, False, CodigoDaMoedaPadrao50, 4)
            TT01.GlobalValorPagoTexto = COLOCAR_NO_FORMATO_CLIENTE(servicoParaRelatorio11.Valor_JaLiquidado, False, CodigoDaMoedaPadrao50, 4)
            TT01.GlobalValorApagarAprazoTexto = COLOCAR_NO_FORMATO_CLIENTE(servicoParaRelatorio11.Valor_a_prazo, False, CodigoDaMoedaPadrao50, 4)

            TT01.CodigoDaMoedaDoDocumento = servicoParaRelatorio11.CodigoDaMoedaDoDocumento

            Dim ValorSomatorioCrusadoImpostos2 As Double
            Dim ValorSomatorioCrusadoImpostos3 As Double

            Dim totaloslistados1 As Integer
            Dim totaloslistado2 As Integer
            Dim totaloslistado3 As Integer
            Dim ValorSomatorioCrusadoNAoImposto11 As Double

            totaloslistados1 = ModuloRelatorio11.Numero_de_Produtos_por_pagina_01_Geral
            totaloslistado2 = ModuloRelatorio11.Numero_de_Produtos_por_pagina_02_Geral
            totaloslistado3 = ModuloRelatorio11.Numero_de_Produtos_por_pagina_03_Geral

            If Auxiliar01Numeracao <= (totaloslistados1) Then
                ValorSomatorioCrusadoImpostos2 = ValorSomatorioCrusadoImpostos2 + TT01.PTotalComDescontoComIC

            ElseIf Auxiliar01Numeracao > (totaloslistados1) And Auxiliar01Numeracao <= (totaloslistado2) Then
                ValorSomatorioCrusadoImpostos3 = ValorSomatorioCrusadoImpostos3 + TT01.PTotalComDescontoComIC

            ElseIf Auxiliar01Numeracao > (totaloslistado2) And Auxiliar01Numeracao <= (totaloslistado3) Then

                ValorSomatorioCrusadoNAoImposto11 = ValorSomatorioCrusadoNAoImposto11 + TT01.PTotalComDescontoComIC


            Else


            End If

            Dim moedaa004 As New Lanrobex.Moeda(dalbenia.String_de_Conexao)


            TT01.CambioDoDolar = servicoParaRelatorio11.TaxaDeCambio
            If Not servicoParaRelatorio11.VendaEmMoedaEstrangeira Then
                TT01.CambioDoDolar = moedaa004.BUSCAR_TAXA_POR_CODIGO("USD")
            End If

            TT01.CambioDoDolarTexto = COLOCAR_NO_FORMATO_CLIENTE(TT01.CambioDoDolar, False, "", 4)


            TT01.GlobalTotalGeralEmDolar = DEFINIR_PRECISAO_DECIMAL(ValorSomatorioCrusadoNAoImposto / TT01.CambioDoDolar, 2)
            TT01.GlobalTotalGeralEmDolarTexto = COLOCAR_NO_FORMATO_CLIENTE(TT01.GlobalTotalGeralEmDolar, False, servicoParaRelatorio11.CodigoDaMoedaEstrangeira, 4)
            TT01.GlobalTotalGeralEmDolarTextoLegenda = "Contra valor (" + servicoParaRelatorio11.CodigoDaMoedaEstrangeira + "):"


            TT01.GlobalValorEntregueAOA = servicoParaRelatorio11.ValorEntregueAOA
            TT01.GlobalValorEntregueAOATexto = COLOCAR_NO_FORMATO_CLIENTE(TT01.GlobalValorEntregueAOA, False, CodigoDaMoedaPadrao50, 4)
            TT01.GlobalValorEntregueUSD = servicoParaRelatorio11.ValorEntregueUSD
            TT01.GlobalValorEntregueUSDTexto = COLOCAR_NO_FORMATO_CLIENTE(TT01.GlobalValorEntregueUSD, False, CodigoDaMoedaPadrao50, 4)


            TT01.GlobalTrocoAOA = TT01.GlobalValorEntregueAOA - ValorSomatorioCrusadoNAoImposto
            If TT01.GlobalTrocoAOA < 0 Then
                TT01.GlobalTrocoAOA = 0
            End If
            TT01.GlobalTrocoAOATexto = COLOCAR_NO_FORMATO_CLIENTE(TT01.GlobalTrocoAOA, False, servicoParaRelatorio11.CodigoDaMoedaPadrao, 4)
            TT01.GlobalTrocoUSD = TT01.GlobalValorEntregueUSD - TT01.GlobalTotalGeralEmDolar
            TT01.GlobalTrocoUSDTexto = COLOCAR_NO_FORMATO_CLIENTE(TT01.GlobalTrocoUSD, False, servicoParaRelatorio11.CodigoDaMoedaPadrao, 4)


            TT01.GlobalRetencaoNaFonte = servicoParaRelatorio11.RetencaoNaFonte
            TT01.GlobalRetencaoNaFonteTexto = COLOCAR_NO_FORMATO_CLIENTE(TT01.GlobalRetencaoNaFonte, False, servicoParaRelatorio11.CodigoDaMoedaPadrao, 4)


            'Novas alterações 2020
            TT01.GlobalAdiantadoAdiantado = servicoParaRelatorio11.Valor_Adiantado
            TT01.GlobalAdiantadoAdiantadoTexto = COLOCAR_NO_FORMATO_CLIENTE(TT01.GlobalAdiantadoAdiantado, False, servicoParaRelatorio11.CodigoDaMoedaPadrao, 4)


            TT01.GlobalPagoAgora = servicoParaRelatorio11.Valor_JaLiquidado
            TT01.GlobalPagoAgoraTexto = TT01.GlobalPagoAgora


            TT01.GlobalAprazo = servicoParaRelatorio11.Valor_a_prazo
            TT01.GlobalAprazoTexto = TT01.GlobalAprazo


            Dim TextoPorExtenso01 As New NumeroPorExtensoRELATORIO
            TT01.GlobalPorExtensoTextoAOA = TextoPorExtenso01.CONVERTER_PARA_EXTENSO(ValorSomatorioCrusadoNAoImposto, servicoParaRelatorio11.CodigoDaMoedaPadrao)
            TT01.GlobalPorExtensoTextoUSD = TextoPorExtenso01.CONVERTER_PARA_EXTENSO(TT01.GlobalTotalGeralEmDolar, servicoParaRelatorio11.CodigoDaMoedaDoDocumento)

            TT01.InfoDolarLegenda = "Moeda do documento: " + "AOA"
            If UCase(servicoParaRelatorio11.CodigoDaMoedaDoDocumento) <> "AOA" Then

                Dim TAXA As String
                TAXA = COLOCAR_NO_FORMATO_CLIENTE(TT01.CambioDoDolar, False, "", 4)


                Dim POTENCIANDO01 As String

                ' Here the rate line reads "1,00 ", the default code, " = ", the rate and then the
                ' document code, the reverse order of the database path.
                POTENCIANDO01 = "1,00 " + servicoParaRelatorio11.CodigoDaMoedaPadrao + " = "
                Dim ExpressaoDaPotencia02 As String
                ExpressaoDaPotencia02 = POTENCIANDO01 + TAXA + servicoParaRelatorio11.CodigoDaMoedaDoDocumento


                TT01.InfoDolarLegenda = "Moeda padrão:" + vbNewLine + "Moeda do documento:" + vbNewLine + "Câmbio da moeda:"
                TT01.InfoDolarValor = "AOA" + vbNewLine + servicoParaRelatorio11.CodigoDaMoedaDoDocumento + vbNewLine + ExpressaoDaPotencia02



            Else
                TT01.InfoDolarLegenda = "Moeda padrão:" + vbNewLine +
                    "Moeda do documento:"
                TT01.InfoDolarValor = "AOA" + vbNewLine +
                   "AOA"

            End If
            TT01.ApelidoDaMoedaPadrao = ApenidoDaMoeda01


            TT01.InfoMoedaAndCambio = "Moeda: " + "AOA" + vbNewLine + "Câmbio: " + "10.000"

            TT01.GlobalPorExtensoTextoPADRAO = TT01.GlobalPorExtensoTextoUSD + "."
            TT01.GlobalTrocoPADRAOTexto = COLOCAR_NO_FORMATO_CLIENTE(TT01.GlobalTrocoUSD, False, servicoParaRelatorio11.CodigoDaMoedaEstrangeira, 4)

            If Not servicoParaRelatorio11.VendaEmMoedaEstrangeira Then
                'SE FOR EM CRUSADO
                TT01.GlobalTotalGeralEmDolarTextoLegenda = "Contra valor (" + "USD" + "):"
                TT01.GlobalTotalGeralEmDolarTexto = COLOCAR_NO_FORMATO_CLIENTE(TT01.GlobalTotalGeralEmDolar, False, "USD", 4)
                TT01.GlobalPorExtensoTextoPADRAO = TT01.GlobalPorExtensoTextoAOA + "."
                TT01.GlobalTrocoPADRAOTexto = COLOCAR_NO_FORMATO_CLIENTE(TT01.GlobalTrocoAOA, False, servicoParaRelatorio11.CodigoDaMoedaPadrao, 4)

                Dim auxCambio1 As String
                auxCambio1 = COLOCAR_NO_FORMATO_CLIENTE(TT01.CambioDoDolar, True, "AOA", 4)
                Dim auxCambio As String
                auxCambio = COLOCAR_NO_FORMATO_CLIENTE(TT01.CambioDoDolar, False, "", 4)
                Dim auxCambio2 As String
                auxCambio2 = "1,00 " + "USD" + " = " + auxCambio1
                TT01.InfoCambioDoDolarGeral = "Câmbio (USD):" + auxCambio + "." + "        Isto é, " + auxCambio2


                TT01.InfoMoedaAndCambio = "Moeda: " + "AOA"
                TT01.GlobalValorLiquidoDuploTexto = "" + TT01.GlobalValorLiquidoTexto
                TT01.GlobalValorLiquidoDuploLegenda = "Total à pagar (" + TT01.ApelidoDaMoedaPadrao + "):"

            Else

                Dim auxCambio1 As String
                auxCambio1 = COLOCAR_NO_FORMATO_CLIENTE(TT01.CambioDoDolar, True, "AOA", 4)
                Dim auxCambio As String
                auxCambio = COLOCAR_NO_FORMATO_CLIENTE(TT01.CambioDoDolar, False, "", 4)
                Dim auxCambio2 As String
                auxCambio2 = "1,00 " + "USD" + " = " + auxCambio1
                TT01.InfoCambioDoDolarGeral = "Câmbio (USD):" + auxCambio + "." + "        Isto é, " + auxCambio2


                TT01.InfoMoedaAndCambio = "Moeda: " + servicoParaRelatorio11.CodigoDaMoedaEstrangeira + vbNewLine + "Câmbio: " + auxCambio


                TT01.GlobalValorLiquidoDuploTexto = TT01.GlobalValorLiquidoTexto + vbNewLine + TT01.GlobalTotalGeralEmDolarTexto

                TT01.GlobalValorLiquidoDuploLegenda = "Total à pagar (" + TT01.ApelidoDaMoedaPadrao +
                    "):" + vbNewLine + "Total à pagar (" + servicoParaRelatorio11.CodigoDaMoedaEstrangeira + "):"

            End If
            If Not servicoParaRelatorio11.VendaEmMoedaEstrangeira Then
                'SE FOR EM CRUSADO
                TT01.InfoCambioDoDolarGeral = ""
            End If

            Dim horaVenda11, MinutoVenda11, SegundoVenda11 As String

            horaVenda11 = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(servicoParaRelatorio11.Hora_Venda, 2)
            MinutoVenda11 = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(servicoParaRelatorio11.Minuto_Venda, 2)
            SegundoVenda11 = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(servicoParaRelatorio11.Segundo, 2)
            TT01.HoraVenda = horaVenda11 + ":" + MinutoVenda11 + ":" + SegundoVenda11
            TT01.DataVenda = FORMATAR_DATA_DD_MM_AAAA_SEPARADOR_TRACO(servicoParaRelatorio11.DataVenda)

            TT01.DataHoraVenda = TT01.DataVenda + " " + TT01.HoraVenda

            'Novo
            TT01.DataHoraDuasLinhas = "Data:" + TT01.DataVenda + vbNewLine + "Hora:" + TT01.HoraVenda

            ' Sample rows carry the code "0" regardless of the header.
            TT01.CodigoDaVenda = "0"

            TT01.NumeroDaFacturaAGT = servicoParaRelatorio11.NumeroDaFacturaAGT


            TT01.OrigemDoDocumento = servicoParaRelatorio11.OrigemDoDocumento

            If TT01.TaxaDoIVA > 0 Or UCase(TT01.CodigoDoMotIsencao) = "IVA" Or UCase(TT01.CodigoDoMotIsencao = "NENHUM") Then

                TT01.CodigoDoMotIsencao = ""
                TT01.CodigoDoMotIsencaoSufixado = ""  'sUFIXO A ADICIONAR
                TT01.MotivoIsencaoComposto = ""
                TT01.MotivoIsencao = ""

            Else

            End If

            'GARANTIA

            DataHoraGarantia = servicoParaRelatorio11.DataVenda.AddDays(TempoGarantia11)
            TT01.DataFimGarantia = DataHoraGarantia
            TT01.TempoDeGarantiaEmMeses = TempoGarantia11 & " dias"


            Dim aux1 As String

            ' Sample receipt text uses separators of two spaces, a bar and two spaces, and puts
            ' the unit price with tax after the quantity.
            aux1 = TT01.Numeracao + "  |  " + TT01.NomeProdutoComIsencao + vbNewLine


            Dim aux2 As String

            aux2 = TT01.QtdProduto & "(" & TT01.NomeUnidade & ")" & " X " & TT01.PUintarioComDescontoComIcTexto


            Dim aux3 As String
            aux3 = "  " + "!" + "  " & TT01.TaxaDoIVA & "%" & "   |   "

            Dim aux4 As String
            aux4 = TT01.PTotalComDescontoComIcTexto

            Dim rodape11 As String
            rodape11 = ""
            TT01.FactPeqDescicao = aux1 & aux2 & aux3 & aux4 & TT01.CodigoDoMotIsencaoSufixado


            Dim torotalTriburavel As Double = 0
            Dim totalDoceasNAo As Double = 0
            ValorFinal = TT01.PUnitarioComDescontoSemIc

            If TT01.ImpostoConsumoUnitario > 0 Then
                torotalTriburavel = TT01.PTotalComDescontoSemIC

            Else
                totalDoceasNAo = TT01.PTotalComDescontoSemIC
            End If


            TT01.ValorTributavel = torotalTriburavel
            TT01.ValorNaoTributavel = totalDoceasNAo
            AuxTrib = AuxTrib + torotalTriburavel
            ' Here the non-taxable figure takes only this row's value while the taxable one
            ' accumulates; with both sample taxes above 0 the non-taxable figure is 0 on each row.
            AuxNAoTrib = totalDoceasNAo

            TT01.TotalTributavel = AuxTrib
            TT01.TotalNaoTributavel = AuxNAoTrib

            TT01.GlobalTotalTributavelTexto = COLOCAR_NO_FORMATO_CLIENTE(AuxTrib, True, CodigoDaMoedaPadrao50, 4)
            TT01.GlobalTotalNaoTributavelTexto = COLOCAR_NO_FORMATO_CLIENTE(AuxNAoTrib, True, CodigoDaMoedaPadrao50, 4)


            If servicoParaRelatorio11.OrigemDoDocumento = "I" Then
                TT01.OrigemNarracao = "Documento integrado e produzido noutra aplicação."

            ElseIf servicoParaRelatorio11.OrigemDoDocumento = "M" Then

                TT01.OrigemNarracao = "Documento proveniente de recuperação ou emissão manual"

            Else
                TT01.OrigemNarracao = ""
            End If
            TT01.InfoAnulamento = ""

            TT01.EstadoDeAnulado = "N"

            If servicoParaRelatorio11.EstaAnulado Then
                TT01.EstadoDeAnulado = "A"

                Dim UsuarioDaultimamudanca As String
                UsuarioDaultimamudanca = servicoParaRelatorio11.UsuarioUltimaModificacao
                If servicoParaRelatorio11.UsuarioUltimaModificacao = "0" Then
                    UsuarioDaultimamudanca = "Administrador"
                End If


                Dim dataString As String
                dataString = DE_DATA_COMPLETA_SAFT_PARA_DATA_COMPLETA_CLIENTE_DD_MM_AAAA(servicoParaRelatorio11.DataUltimaModificacao)
                Dim auxAG1, auxAG2 As String
                auxAG1 = "DOCUMENTO ANULADO!" + vbNewLine + "Utilizador: " + UsuarioDaultimamudanca
                auxAG2 = vbNewLine + "Data: " + dataString + vbNewLine + "Motivo: " + servicoParaRelatorio11.MotivoUltimaModificacao

                TT01.InfoAnulamento = auxAG1 & auxAG2

            End If

            AuxTotalServicos = AuxTotalServicos + 1


            Dim ValorDeImposto As String
            ValorDeImposto = ""


            If servicoParaRelatorio11.ValorTributavel < servicoParaRelatorio11.Valor_Total_Com_imposto Then

                ValorDeImposto = "Existem alguns produtos sujeitos ao imposto outros não."

            Else

                ValorDeImposto = "Todos produtos estão isentos ao imposto."

            End If


            TT01.ObservacaoDeImpostos01 = "OBS:" + ValorDeImposto

            TT01.InfDe2Via = ""


            If Left(Via50, 1) = "2" And Motrar_Expressao_de_segunda_via50 Then
                If Numero_da_via50 = 1 Then
                    TT01.InfDe2Via = "2ª Via (Em conformidade com o original)"
                Else


                    TT01.InfDe2Via = "2ª Via-Duplicado (Em conformidade com o Original)"

                End If


            Else
                If Numero_da_via50 = 1 Then
                    TT01.InfDe2Via = "ORIGINAL"
                Else
                    TT01.InfDe2Via = "DUPLICADO"

                End If

            End If

            Dim aux21 As String
            Dim aux22 As String

            Dim auxNarr01, AuxNarr02 As String

            If servicoParaRelatorio11.TipoDeEmissao = "FT" Then


                aux21 = "São " & TT01.GlobalPorExtensoTextoPADRAO.Replace(".", ";")
                aux22 = " a liquidar até " & "" & "."

                TT01.NarrativaDaFactura = aux21 & aux22


            ElseIf servicoParaRelatorio11.TipoDeEmissao = "FR" Then

                aux21 = "Recebemos, referente ao pagamento da Factura/Recibo nº " & TT01.NumeroDaFacturaAGT
                aux22 = ", o valor de " & TT01.GlobalPorExtensoTextoPADRAO & ""

                TT01.NarrativaDaFactura = aux21 & aux22

            ElseIf servicoParaRelatorio11.TipoDeEmissao = "VD" Then

                auxNarr01 = "Recebemos, referente ao pagamento do documento " & TT01.NumeroDaFacturaAGT
                AuxNarr02 = ", o valor de " & TT01.GlobalPorExtensoTextoPADRAO & ". Através das seguintes formas de pagamento:"

                TT01.NarrativaDaFactura = auxNarr01 & AuxNarr02

            Else
                Dim aux31, aux32 As String
                aux31 = "Exª(s) Sr(s).(as)"
                aux32 = "...."
                TT01.NarrativaDaFactura = ""

            End If

            Dim LegendaMai As String
            LegendaMai = ""

            Dim EXTN11 As String
            EXTN11 = ""

            If servicoParaRelatorio11.VendaEmMoedaEstrangeira Then


                LegendaMai = "TOTAL POR EXTENSO:" + vbNewLine + "TOTAL EM DÓLAR:"
                EXTN11 = TT01.GlobalPorExtensoTextoAOA + vbNewLine + TT01.GlobalTotalGeralEmDolarTexto

            Else

                ' Local-currency samples: words only when just the words flag is set, dollar text
                ' only when just the dollar flag is set, and nothing when both or neither are set.
                If Mostrar_Valor_por_Extenso50 And Not Mostrar_Valor_Em_Dolar50 Then
                    LegendaMai = LegendaMai & "TOTAL POR EXTENSO:"
                    EXTN11 = TT01.GlobalPorExtensoTextoAOA


                ElseIf Not Mostrar_Valor_por_Extenso50 And Mostrar_Valor_Em_Dolar50 Then
                    LegendaMai = "TOTAL EM DÓLAR:"
                    EXTN11 = TT01.GlobalTotalGeralEmDolarTexto


                Else
                    LegendaMai = ""
                    EXTN11 = ""


                End If
            End If


            'Dados de teste
            servicoParaRelatorio11.TelefoneDoCliente = "923000000"

            ' Sample client data written onto the fetched header: a nine-character phone passes
            ' the length check and a fourteen-character NIF passes the NIF checks, so both print
            ' as given.
            servicoParaRelatorio11.NifDoCliente = "000000000XX000"

            TT01.TextoLegendaPorExtensoComDolar = LegendaMai

            TT01.TextoValorPorExtensoComDolar = EXTN11

            Dim Titulo11, NifDoCliente11, NifDoCliente22, Telefone11, Telefone22 As String

            Titulo11 = "Exmo (s) Sr.(s) " & vbNewLine & UCase(servicoParaRelatorio11.Nome_Cliente)

            NifDoCliente11 = vbNewLine & "NIF: " & servicoParaRelatorio11.NifDoCliente

            NifDoCliente22 = vbNewLine & "NIF: " & servicoParaRelatorio11.NifDoCliente
            Telefone11 = vbNewLine & "TEL: " & servicoParaRelatorio11.TelefoneDoCliente

            If servicoParaRelatorio11.TelefoneDoCliente.Length < 8 Then
                Telefone11 = ""

            End If
            Dim NIF_ConsumidorFinal As String


            NIF_ConsumidorFinal = NÓS_GOSTAMOS.DE_PROGRAMADOR.NIF_ConsumidorFinalFacturas
            Dim Acao_da_compra01 As Boolean
            Acao_da_compra01 = NÓS_GOSTAMOS.DE_PROGRAMADOR.NifDoCompradorEhoDoConsumidorFinal
            If UCase(servicoParaRelatorio11.NifDoCliente) = "VAZIO" Or servicoParaRelatorio11.NifDoCliente.Length < 4 Or servicoParaRelatorio11.NifDoCliente = "999999999" Then


                If Acao_da_compra01 Then
                    NifDoCliente11 = vbNewLine & "NIF: " & NIF_ConsumidorFinal

                    NifDoCliente22 = "" & "NIF: " & NIF_ConsumidorFinal
                Else

                    NifDoCliente11 = vbNewLine & "NIF: "


                    NifDoCliente22 = "" & "NIF: "
                End If

            End If

            'Endereço do cliente

            Dim Endereço44 As String
            ' Fixed sample address; it also feeds the delivery narrative below.
            Endereço44 = "Cidade Exemplo, Rua Principal, 01"
            Dim Endereço55 As String

            Endereço55 = vbNewLine + Endereço44


            'Fim Endereço do cliente

            If EhoConsFianal Then

                NifDoCliente11 = vbNewLine & "NIF: " & NIF_ConsumidorFinal
                Endereço55 = ""
                NifDoCliente22 = "" & "NIF: " & NIF_ConsumidorFinal
            End If

            ' The sample long block is a greeting, the plain name and the NIF line only.
            TT01.InfDoClienteM1 = "Exmo(s) Senhor(s)" + vbNewLine + servicoParaRelatorio11.Nome_Cliente + vbNewLine + NifDoCliente22
            TT01.InfDoClienteM2 = "Cliente: " & servicoParaRelatorio11.Nome_Cliente & vbNewLine & NifDoCliente22
            TT01.ObservacaoDoRegimeDoIva = NÓS_GOSTAMOS.DE_EMPRESA2.Regime_do_IVA
            TT01.NomeCliente = servicoParaRelatorio11.Nome_Cliente

            If UCase(TT01.NomeCliente = "SN") Then
                TT01.NomeCliente = "Consumidor Final"
            End If


            Dim enderecoDoCliente01 As String
            enderecoDoCliente01 = "FFFFFFFFFFFFFFFFFFF"

            If UCase(enderecoDoCliente01) <> "VAZIO" Then
                TT01.InfEnderecoDetalhaCli = enderecoDoCliente01
            Else
                TT01.InfEnderecoDetalhaCli = "----"


            End If


            If TT01.TaxaDoIVA > 0 Then
                TT01.TaxaDoIVAString = FormatNumber(TT01.TaxaDoIVA, 2) + ""

            Else
                TT01.TaxaDoIVAString = "0,00"

            End If


            Dim nomeProduto11, Preco71, Preco81 As String

            nomeProduto11 = TT01.NomeProduto & vbNewLine

            Preco71 = TT01.QtdProduto & "(Un)" + " x " + TT01.PUintarioComDescontoComIcTexto

            ' The sample detail ends with the total without tax.
            Preco81 = "      " + TT01.PTotalComDescontoSemIcTexto
            Dim CriandoDetalhe As String
            CriandoDetalhe = nomeProduto11 + Preco71 + Preco81


            TT01.AuxNomeProdutoDetalhadoFP = CriandoDetalhe
            TT01.CaminhoLogo1 = dalbenia.Caminho_completo_da_foto_do_Logotipo

            TT01.RodapePublicidadeJALNEVAN = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeSIGE
            TT01.InfoCertificadoAGT = "" & servicoParaRelatorio11.QuatroDigitosDoHash & "-" & NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeAGT

            TT01.NomeCompletoDoUsuario = NOME_COMPLETO
            TT01.NomeDeUsuario = USER_NAME

            'Factuas peuenas
            Dim EnderecoDaempresa01, ProvinciaDaEmpresa01, EmailDaEmpresa01, TelefoneDaEmpresa01 As String
            Dim EnderecoLogotipo01, EnderecoDeFundo As String

            EnderecoLogotipo01 = ""
            EnderecoDeFundo = ""

            Dim LegendaModoDeuso As String
            LegendaModoDeuso = ""

            Dim NomeDaEmpresa44 As String
            NomeDaEmpresa44 = ""

            EmailDaEmpresa01 = NÓS_SOMOS.Email
            TelefoneDaEmpresa01 = NÓS_SOMOS.Telefones
            ' The sample header takes the company's stored Endereco directly and skips the
            ' training-mode choice.
            EnderecoDaempresa01 = NÓS_SOMOS.Endereco
            ProvinciaDaEmpresa01 = NÓS_SOMOS.Provincia + " - " + NÓS_SOMOS.Country_Name
            NomeDaEmpresa44 = UCase(NÓS_SOMOS.Designacao)
            EnderecoLogotipo01 = dalbenia.Pasta_de_Fotos_da_Empresa + "/Logo.png"
            EnderecoDeFundo = dalbenia.Pasta_de_Fotos_da_Empresa + "/Fundo.png"


            ' Delivery narrative built with the fixed sample address.
            TT01.NarrativaDataEntrega = ModuloRelatorio11.CRIAR_NARRACAO_DA_FACTURA(servicoParaRelatorio11.DataVenda, servicoParaRelatorio11.DataEntregaProduto, Endereço44, servicoParaRelatorio11.FizemosEntregaAoDomicilio, EhoConsFianal)

            Dim myfr As New ContaBancariaINF(dalbenia.String_de_Conexao)

            myfr = NÓS_GOSTAMOS.DE_BANCOS

            Dim AA23 As String
            AA23 = myfr.DadosDasContas

            Dim nomesDosBancos, numerosdeconta, IBAN11 As String
            nomesDosBancos = ""
            numerosdeconta = ""
            IBAN11 = ""
            Dim Segundos As String
            Dim ContadorAux As Integer
            ContadorAux = 0

            For Each rubrica In NÓS_GOSTAMOS.LISTA_DE_BANCOS

                ContadorAux = ContadorAux + 1
                Segundos = vbNewLine

                If ContadorAux = 1 Then
                    Segundos = ""

                End If

                nomesDosBancos = nomesDosBancos + Segundos + rubrica.Apelido_do_Banco01
                numerosdeconta = numerosdeconta + Segundos + rubrica.Numero_de_Conta01
                IBAN11 = IBAN11 + Segundos + rubrica.IBAN01

            Next


            TT01.LegendaModoDeUso = LegendaModoDeuso
            TT01.NifDaEmpresa = NÓS_SOMOS.Contribuinte
            TT01.EmailDaEmpresa = EmailDaEmpresa01
            TT01.DadoTelefonico = TelefoneDaEmpresa01
            TT01.EnderecoDaEmpresa = EnderecoDaempresa01
            TT01.NomeDaEmpresa = NomeDaEmpresa44
            TT01.LogoDaEmpresa = EnderecoLogotipo01
            TT01.FotoDoFundo = EnderecoDeFundo

            Dim nifDaEmpresafp As String
            Dim EnderecoDaEmpresafp As String

            Dim QuintasDaempresa As String
            Dim emaildaempresafp As String
            Dim telmodaempresafp As String
            'Novo 2019
            nifDaEmpresafp = "NIF: " + TT01.NifDaEmpresa + vbNewLine
            EnderecoDaEmpresafp = TT01.EnderecoDaEmpresa + vbNewLine
            QuintasDaempresa = ProvinciaDaEmpresa01 + vbNewLine
            emaildaempresafp = "Email: " + TT01.EmailDaEmpresa + vbNewLine
            telmodaempresafp = "Tel: " + TT01.DadoTelefonico

            TT01.CabecalhoDoRelatorio = nifDaEmpresafp & EnderecoDaEmpresafp & QuintasDaempresa & emaildaempresafp & telmodaempresafp


            TT01.DataDeAgora = Left(Now.Date, 10)


            ' Fixed farewell text instead of the ComentarioRodapeFactura setting.
            TT01.RodapeDespedida1 = "Obrigado pela vossa Prferência." + vbNewLine + "Volte sempre"

            If NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste Then
                TT01.TextoDeProformidade = "FACTURA PRÓ-FORMA"

                TT01.TextoModeloFactura = Modelo_da_factura50

            Else
                TT01.TextoDeProformidade = ""

                TT01.TextoModeloFactura = ""
            End If

            Lista01.Add(TT01)

        End While


        ' Two rows in numbering order, the second carrying the accumulated sample totals.
        Return Lista01

    End Function

End Class
