' Turns a stored sale into invoice report rows. The public builder loads the sale header through
' VendaParaRelatorio, reads the detail lines from tb03DetalheVendaMercadorias over OleDb, and
' makes one FactVendaRELATORIO per line. Each row carries its own line amounts plus document-wide
' texts: totals, exchange data, customer and company headers, bank data, and copy or cancellation
' notes. Totals accumulate across the loop, so the last row holds the complete ones. A sale code
' of "0", empty or "VAZIO" goes instead to a private builder that makes two fixed sample rows.
Imports System.Data.OleDb
Imports Torvalor
Imports Lanrobex
''' <summary>
''' Each instance is one row of the invoice report: one detail line of the sale plus a copy of every
''' document-level text the layout needs. Many amounts are held twice, as a Double used in the
''' arithmetic and as a *Texto string that is already formatted for printing. The shared builders
''' below create every instance and fill it once per row.
''' </summary>
Public Class FactVendaRELATORIO
    Public Property NomeCliente As String
    Public Property CodigoDaVenda As String
    Public Property NumeroDaFacturaAGT As String
    Public Property DataVenda As String
    Public Property DataHoraVenda As String
    Public Property HoraVenda As String
    Public Property DataPrazoPgmto As String
    Public Property DataFimDegarantia As String
    Public Property NomeDaEmpresa As String
    Public Property DataAssinatura As String

    Public Property DataDeAgora As String
    Public Property NomeCompletoDoUsuario As String
    Public Property NomeDoGerente As String
    Public Property NomeDeUsuario As String
    Public Property EstadoDeAnulado As String

    ''' <summary>
    ''' Payment term in days, copied from the sale's Prazo_em_dias. The credit block in the builders
    ''' resets it to 0 whenever the sale's Valor_a_prazo is not above zero, so a sale paid in full
    ''' shows a zero term.
    ''' </summary>
    Public Property PrazoDePagamento As Integer
    Public Property NumeroDePrestacoes As Integer
    ''' <summary>
    ''' Interest rate for the credit block. Both builders set it to 0 on every row, in both branches
    ''' of the credit check, so the rate and interest lines of InfSobreDivida are always formatted
    ''' from a zero value.
    ''' </summary>
    Public Property PrazoTaxaDeJuros As Double

    ''' <summary>
    ''' Position of the row inside the document, counted from 1 in the order the rows are read.
    ''' Converter turns it into text with a length argument of 3. It starts the compact description
    ''' in FactPeqDescicao.
    ''' </summary>
    Public Property Numeracao As String
    Public Property CodigoProduto As String
    Public Property NomeProduto As String

    Public Property NifDaEmpresa As String
    Public Property EnderecoDaEmpresa As String
    Public Property EmailDaEmpresa As String

    Public Property TituloDoRelatorio As String
    Public Property CabecalhoDoRelatorio As String
    Public Property GlobalTransportadosDaPaginaPagina1 As String
    Public Property GlobalTransportadosDaPaginaPagina2 As String
    Public Property GlobalaTransportarPapraPagina2 As String
    Public Property GlobalaTransportarPapraPagina3 As String
    Public Property ObservacaoDoRegimeDoIva As String

    Public Property InfBancariaDaEmpresa As String
    Public Property InfDoClienteParaCabecalhoGrande As String
    Public Property InfDoClienteParaCabecalhoPequeno As String
    Public Property InfSobreDivida As String
    Public Property InfDe2Via As String
    Public Property InfoAnulamento As String
    Public Property InfEnderecoDetalhaCli As String

    Public Property BancosTodosApelidos As String
    Public Property BancosIbans As String
    Public Property BancosTodasContas As String
    Public Property DadoTelefonico As String
    Public Property LogoDaEmpresa As String
    Public Property FotoDoFundo As String
    Public Property CaminhoLogo1 As String
    Public Property ObservacaoDeImpostos01 As String
    Public Property AdiantamentoObservacao As String
    ''' <summary>
    ''' Holds the guarantee count followed by " dias"; a guarantee of 7 gives "7 dias". It is the
    ''' same day count that AddDays adds to the sale date to fill DataFimGarantia.
    ''' </summary>
    Public Property TempoDeGarantiaEmMeses As String
    ''' <summary>
    ''' Set from a Date value, so the implicit Date-to-String conversion uses the current culture's
    ''' default date format. DataVenda instead goes through the dd-mm-yyyy helper.
    ''' </summary>
    Public Property DataFimGarantia As String
    Public Property NarrativaDaFactura As String
    Public Property NarrativaDataEntrega As String
    Public Property NarrativaNotaDeGarantia As String
    Public Property OrigemNarracao As String
    ''' <summary>
    ''' Compact description for the small layout, in three lines. The first holds the number and the
    ''' name. The second holds the quantity, the unit price after discount, the rate and the unit
    ''' price with consumption tax. The third holds the line total followed by " AOA".
    ''' </summary>
    Public Property FactPeqDescicao As String
    Public Property AuxNomeProdutoDetalhadoFP As String
    Public Property InfoDolarLegenda As String
    Public Property InfoDolarValor As String
    Public Property InfoMoedaAndCambio As String
    Public Property LegendaModoDeUso As String
    Public Property AuxCorDoModeloDaFactura As String
    Public Property InfoCertificadoAGT As String
    Public Property RodapePublicidadeJALNEVAN As String
    Public Property TextoModeloFactura As String
    Public Property InfoCambioDoDolarGeral As String
    Dim zz As New Lanrobex.Moeda(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Public Property RodapeDespedida1 As String
    Public Property TextoDeProformidade As String
    Public Property OrigemDoDocumento As String
    Public Property TaxaDoIVA As Double
    Public Property TaxaDoIVAString As String
    Public Property MotivoIsencao As String
    Public Property MotivoIsencaoComposto As String
    Public Property CodigoDoMotIsencao As String
    Public Property CodigoDoMotIsencaoSufixado As String
    Public Property CodigoDaMoedaDoDocumento As String
    ''' <summary>
    ''' Unit prices form a chain. The price before discount minus DescontoComercialUnitario, an
    ''' amount and not a percentage, gives PUnitarioComDescontoSemIc. Adding ImpostoConsumoUnitario
    ''' to that gives PUnitarioComDescontoComIC. Each line total is its unit value times QtdProduto.
    ''' </summary>
    Public Property PUnitarioSemDescontado As Double
    Public Property DescontoComercialUnitario As Double
    Public Property DescontoComercialUnitarioPercentual As Double
    Public Property DescontoComercialUnitarioPercentualTexto As String
    Public Property PUnitarioComDescontoSemIc As Double
    Public Property ImpostoConsumoUnitario As Double
    Public Property PUnitarioComDescontoComIC As Double
    Public Property PUintarioSemDescontoSemIcTexto As String
    Public Property DescontoComercialUnitarioTexto As String
    Public Property PUintarioComDescontoSemIcTexto As String
    Public Property PUintarioComDescontoComIcTexto As String
    ''' <summary>
    ''' Line amount after discount and before consumption tax. It goes into exactly one of
    ''' ValorTributavel or ValorNaoTributavel, depending on whether the unit consumption tax is
    ''' above zero; the other stays 0.
    ''' </summary>
    Public Property ValorTributavel As Double
    Public Property ValorNaoTributavel As Double
    Public Property QtdProduto As Double
    Public Property QtdProdutoTexto As String
    Public Property NomeUnidade As String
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
    ''' In the database builder these are running sums of the taxable and non-taxable line amounts
    ''' up to and including this row. Only the last row of the list therefore holds the figures for
    ''' the whole document.
    ''' </summary>
    Public Property TotalTributavel As Double
    Public Property TotalNaoTributavel As Double
    Public Property TextoLegendaPorExtensoComDolar As String
    Public Property TextoValorPorExtensoComDolar As String
    Public Property GlobalTotalSemDescontoTexto As String
    Public Property GlobalTotalComDescontoSemIcTexto As String
    Public Property GlobalTotalComDescontoComIcTexto As String
    Public Property GlobalValorLiquidoSemAdiantaTexto As String
    Public Property GlobalRetencaoNaFonte As Double
    Public Property GlobalRetencaoNaFonteTexto As String
    Public Property GlobalAdiantadoAdiantado As Double
    Public Property GlobalValorAdiantadoTexto As String
    Public Property GlobalAdiantadoAdiantadoTexto As String
    Public Property GlobalValorLiquidoTexto As String
    Public Property GlobalValorLiquidoDuploTexto As String
    Public Property GlobalValorLiquidoDuploTexto2 As String
    Public Property GlobalValorLiquidoDuploLegenda As String
    Public Property GlobalValorLiquidoDuploLegenda2 As String
    Public Property GlobalPagoAgora As Double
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
    Public Property GlobalPorExtensoTextoAOA As String
    Public Property GlobalPorExtensoTextoPADRAO As String
    Public Property ApelidoDaMoedaPadrao As String
    Public Property GlobalPorExtensoTextoUSD As String
    Public Property GlobalTotalGeralEmDolar As Double
    Public Property GlobalTotalGeralEmDolarTexto As String
    Public Property GlobalTotalGeralEmDolarTextoLegenda As String
    Public Property GlobalValorEntregueTexto As String
    Public Property GlobalValorEntregueAOA As Double
    Public Property GlobalValorEntregueAOATexto As String
    Public Property GlobalValorEntregueUSD As Double
    Public Property GlobalValorEntregueUSDTexto As String
    ''' <summary>
    ''' Change in local currency: the amount delivered in AOA minus the net value. It goes negative
    ''' when less than the net was delivered; nothing delivered against a net of 12500 gives -12500.
    ''' </summary>
    Public Property GlobalTrocoAOA As Double
    Public Property GlobalTrocoAOATexto As String
    Public Property GlobalTrocoUSD As Double
    Public Property GlobalTrocoUSDTexto As String
    Public Property GlobalTrocoPADRAOTexto As String
    Public Property MostrarValorEmDolar As Boolean
    ''' <summary>
    ''' Page totals: sums of line totals with consumption tax for the rows that fall on page 1, 2 or
    ''' 3 under the ModuloRelatorio thresholds. The Ate2 and Ate3 values add the earlier pages to
    ''' carry the total forward. Like the other totals, they are running values per row.
    ''' </summary>
    Public Property UniversalTotalDaPagina1 As Double
    ''' <summary>
    ''' Rate used to turn the net value into the foreign amount. Foreign-currency sales use the
    ''' sale's own TaxaDeCambio; any other sale uses a USD rate looked up through Moeda when the row
    ''' is built.
    ''' </summary>
    Public Property CambioDoDolar As Double
    Public Property CambioDoDolarTexto As String
    Public Property UniversalTotalDaPagina2 As Double
    Public Property UniversalTotalDaPagina3 As Double
    Public Property UniversalTotalDaPaginaAte2 As Double
    Public Property UniversalTotalDaPaginaAte3 As Double
    Public Property UniversalTotalDaPagina1Texto As String
    Public Property UniversalTotalDaPagina2Texto As String
    Public Property UniversalTotalDaPagina3Texto As String
    Public Property UniversalTotalDaPaginaAte2Texto As String
    Public Property UniversalTotalDaPaginaAte3Texto As String
    Public Property ComentarioZona1 As String
    Public Property ComentarioZona2 As String

#Region "Metodo para carregar todos produtos para serem inseridos no modelo da factura"
    ''' <summary>
    ''' Returns one FactVendaRELATORIO per detail row of the given sale, and an empty list when the
    ''' sale has no detail rows. Via50 and Numero_da_via50 choose the copy label. The two Mostrar
    ''' flags choose the amount-in-words and dollar captions. Modelo_da_factura50 is copied only in
    ''' test mode. CodigoDaMoedaPadrao50 is the currency code handed to the formatter for line
    ''' amounts and totals.
    ''' </summary>
    Public Shared Function LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(Codigo_da_Venda50 As String, Via50 As String, Numero_da_via50 As Integer, Mostrar_Valor_por_Extenso50 As Boolean, Mostrar_Valor_Em_Dolar50 As Boolean,
                                                              Motrar_Expressao_de_segunda_via50 As Boolean, Modelo_da_factura50 As String, CodigoDaMoedaPadrao50 As String,
                                                              Optional Mostrar_texto_de_garantia50 As Boolean = False) As List(Of FactVendaRELATORIO)

        ' "0" and "" are compared exactly, while "VAZIO" is compared after UCase, so "vazio" also
        ' takes the sample path. A Nothing code compares equal to "" under VB string rules and
        ' goes there too. The operator is And, so all three comparisons are always evaluated.
        If Codigo_da_Venda50 <> "0" And Codigo_da_Venda50 <> "" And UCase(Codigo_da_Venda50) <> "VAZIO" Then

            Dim venda As New VendaParaRelatorio
            ' The sale header supplies everything that is not per line: customer, dates, advance,
            ' financial discount, exchange data, cancellation state, and the amounts already paid
            ' or on credit. Every row reads from this one object.
            venda = VendaParaRelatorio.BUSCAR_UMA_VENDA(Codigo_da_Venda50)

            ' A sale counts as final-consumer when the customer name is "CONSUMIDOR FINAL" in any
            ' letter case, or when the customer code is "0". The flag later forces the configured
            ' final-consumer NIF into both customer headers, drops the customer address, and is
            ' passed on to the delivery narrative.
            Dim AEmpresaEhOConsumidorFinal As Boolean = UCase(venda.Nome_Cliente) = "CONSUMIDOR FINAL" Or venda.CodigoCliente = "0"
            Dim ApelidoDaMoedaPadrao11 As String = NÓS_GOSTAMOS.DE_ESTADO.ApelidoDaMoeda
            Dim MostrarCodigoMotivoIsencao44 As Boolean = NÓS_GOSTAMOS.DE_PROGRAMADOR.MostrarCodigoMotivoIsencao

            ' Caption for the net value, chosen from the document type. It starts the net-value
            ' legends, for example "<caption> (<currency nickname>):" for a local-currency sale.
            Dim Legenda_Valor_Liquido As String = VendaParaRelatorio.BUSCAR_EXPRESSAO(venda.TipoDeEmissao)

            'Composição do codigo sql
            Dim CodigoSql1_verifica_se_existe_pontos As String
            Dim CodigoSql2_verifica_se_existe_pontos As String
            Dim CodigoSql3_verifica_se_existe_pontos As String
            Dim CodigoSql4_verifica_se_existe_pontos As String
            Dim CodigoSql5_verifica_se_existe_pontos As String
            Dim comandoSQL_verifica_se_existe_pontos As String

            Dim ConexãoAberta_verifica_se_existe_pontos As New OleDbConnection
            Dim ComandoAberto_verifica_se_existe_pontos As New OleDbCommand
            ConexãoAberta_verifica_se_existe_pontos.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
            ' The connection must stay open for the whole While loop, because the reader streams
            ' rows from it. It is closed when the loop ends or when an exception leaves it.
            ConexãoAberta_verifica_se_existe_pontos.Open()
            ' Open sits before Try, so a failed Open throws without reaching Finally. Once the
            ' connection is open, any exception from the query or from a conversion inside the
            ' loop still runs Close in Finally. The list returned from inside Try reaches the
            ' caller only after Finally has run.
            Try

            CodigoSql1_verifica_se_existe_pontos = "CodigoProduto, PrecoUnitario,"
            CodigoSql2_verifica_se_existe_pontos = "Quantidade, ImpostoDeConsumo, TaxaDoImpostoDeConsumo, DesignacaoDoProduto, NomeUnidadeProduto,"
            CodigoSql3_verifica_se_existe_pontos = "MotivoDaIsensao, CodigoMotivo, DescontoComercial, TempoDeGarantia, TaxaDoDesconto"
            ' The loop reads columns by position, so their order here must match: 0 CodigoProduto,
            ' 1 PrecoUnitario, 2 Quantidade, 3 ImpostoDeConsumo, 4 TaxaDoImpostoDeConsumo, 5
            ' DesignacaoDoProduto, 6 NomeUnidadeProduto, 7 MotivoDaIsensao, 8 CodigoMotivo, 9
            ' DescontoComercial, 10 TempoDeGarantia, 11 TaxaDoDesconto. Inserting or moving a
            ' column shifts every index after it. The first two pieces end with a comma, so plain
            ' concatenation still gives a valid list.
            CodigoSql4_verifica_se_existe_pontos = CodigoSql1_verifica_se_existe_pontos & CodigoSql2_verifica_se_existe_pontos & CodigoSql3_verifica_se_existe_pontos
            ' The statement has no ORDER BY, so line numbering and page bucketing follow whatever
            ' order the provider returns the rows in.
            CodigoSql5_verifica_se_existe_pontos = " " & "WHERE CodigoVenda = ?"
            comandoSQL_verifica_se_existe_pontos = "SELECT " & CodigoSql4_verifica_se_existe_pontos & " FROM tb03DetalheVendaMercadorias" & CodigoSql5_verifica_se_existe_pontos & ""

            ComandoAberto_verifica_se_existe_pontos.CommandText = comandoSQL_verifica_se_existe_pontos
            ComandoAberto_verifica_se_existe_pontos.CommandType = CommandType.Text
            ComandoAberto_verifica_se_existe_pontos.Connection = ConexãoAberta_verifica_se_existe_pontos
            ' OleDb binds parameters by position to the ? placeholders, so the "@CodigoVenda" name
            ' plays no part in matching. Any added placeholder needs its own AddWithValue call in
            ' the same order. The value goes in as a String.
            ComandoAberto_verifica_se_existe_pontos.Parameters.AddWithValue("@CodigoVenda", Codigo_da_Venda50)

            '********************************************************************************
            Dim leitor_verifica_se_existe_pontos As OleDbDataReader = ComandoAberto_verifica_se_existe_pontos.ExecuteReader
            '********************************************************************************

            Dim ListaDeDetalhe As New List(Of FactVendaRELATORIO)


            ' ContadorDeLinhas counts rows read so far. It is the only source for Numeracao and
            ' for the page-threshold checks.
            Dim ContadorDeLinhas As Integer = 0
            Dim PrecoUnitario As Double = 0

            Dim ContagemDeItens As Integer = 0
            Dim AuxPTotalSemDesconto As Double = 0
            Dim auxPtotalComdescontoEmQueDoidaTributavel As Double = 0
            Dim AuxPTotaComdescontoEmQueDoidaNaoTributavel As Double = 0
            Dim AuxNomeProduto As String = ""

            Dim Pagina1 As Double = 0
            Dim Pagina2 As Double = 0
            Dim Pagina3 As Double = 0


            ' These accumulators live outside the loop, so after each row they hold the totals of
            ' all rows read so far. The Global* texts written onto a row therefore show partial
            ' totals on early rows; only the last row's texts cover the whole document. If the
            ' reader returns no rows, the loop never runs and an empty list is returned.
            Dim Global_total_ComIvaComdesconto_e_ComOutrosImpositos As Double = 0
            Dim TotalDescontoComercial As Double = 0
            Dim totalDesconto_Prompcional As Double = 0
            Dim DescontoFimanceiro_Comercial_Promocional As Double = 0
            Dim Total_SemIvaComDesconto As Double = 0
            Dim TotalImpostoDeConsumo As Double = 0
            Dim GlobalValorLiquidoSemAdiantado As Double = 0
            Dim Valor_Liquido As Double = 0

            'linha
            While leitor_verifica_se_existe_pontos.Read
                ' Incremented before anything else, so the first row is numbered 1 and is tested
                ' against the page-1 threshold as row 1.
                ContadorDeLinhas = ContadorDeLinhas + 1
                Dim Objeto = New FactVendaRELATORIO
                ' Initial values for three text properties, with the Integer 0 turned into the
                ' text "0". Each one is assigned again later in the same iteration: the
                ' amount-in-words text, the net-value legend in both currency branches, and the
                ' company header.
                Objeto.GlobalPorExtensoTextoPADRAO = "---"
                Objeto.GlobalValorLiquidoDuploLegenda = 0
                Objeto.CabecalhoDoRelatorio = 0

                Objeto.ComentarioZona1 = venda.ComentarioZona1
                Objeto.ComentarioZona2 = venda.ComentarioZona2
                Objeto.AdiantamentoObservacao = venda.ComentarioZona2
                Objeto.Numeracao = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(ContadorDeLinhas, 3)

                ' Each reader value is converted implicitly to the declared type. A database NULL
                ' arrives as DBNull, which VB cannot convert to String, Double or Integer. A NULL
                ' in any column read here therefore throws and ends the report for the whole sale,
                ' with only the Close in Finally left to run.
                Dim CodigoProduto As String = leitor_verifica_se_existe_pontos(0)
                Dim PUnitarioSemDesconto As Double = leitor_verifica_se_existe_pontos(1)
                Dim QuantidadeDoProduto As Double = leitor_verifica_se_existe_pontos(2)


                Dim ImpostoDeConsumo As Double = leitor_verifica_se_existe_pontos(3)

                Dim TaxaDoImpostoDeConsumo As Double = leitor_verifica_se_existe_pontos(4)

                Dim DesignacaoOuNomeDoPRoduto As String = leitor_verifica_se_existe_pontos(5)

                ' The unit name is set to "Un" for every row. It feeds QtdProdutoTexto and the
                ' compact description in FactPeqDescicao.
                Dim NomeUnidDoProduto As String = "Un"

                Dim MotivoDeIsencao As String = leitor_verifica_se_existe_pontos(7)

                ' The exemption code is stored on the row straight away, because the product-name
                ' suffix just below and the exemption clearing further down both test it. "IVA" is
                ' the one value that the suffix step leaves out.
                Objeto.CodigoDoMotIsencao = leitor_verifica_se_existe_pontos(8)

                Dim DescontoComercialUnitario As Double = leitor_verifica_se_existe_pontos(9)

                'Algoritmo de tempo de garantia

                Dim TempoDeGarantia As Integer = leitor_verifica_se_existe_pontos(10)

                Objeto.InfoAnulamento = Objeto.InfoAnulamento

                Objeto.NomeProduto = DesignacaoOuNomeDoPRoduto
                Objeto.NomeUnidade = NomeUnidDoProduto
                Objeto.MotivoIsencao = MotivoDeIsencao
                Dim AuxCodigoMotivo As String = ""
                ' For any code other than "IVA", in any letter case, " [code]" is appended to the
                ' product name; name "Cabo" with code "M00" becomes "Cabo [M00]". This runs before
                ' the exemption fields are cleared further down. A row with a positive rate but a
                ' code other than "IVA" therefore still shows the bracketed code in NomeProduto
                ' and in both compact descriptions.
                If UCase(Objeto.CodigoDoMotIsencao) <> "IVA" Then
                    AuxCodigoMotivo = " [" & Objeto.CodigoDoMotIsencao & "]"
                    Objeto.NomeProduto = Objeto.NomeProduto & AuxCodigoMotivo

                End If

                ' MotivoIsencaoComposto joins the bracket text directly to the reason with no
                ' separator: " [M00]" and "Isento" give " [M00]Isento". For an "IVA" code the
                ' prefix is empty, so only the reason remains until the clearing step runs.
                Objeto.MotivoIsencaoComposto = AuxCodigoMotivo & Objeto.MotivoIsencao

                Objeto.CodigoProduto = CodigoProduto
                Objeto.PUnitarioSemDescontado = PUnitarioSemDesconto
                Objeto.QtdProduto = QuantidadeDoProduto
                ' Ordinal 4 (TaxaDoImpostoDeConsumo) becomes the printed rate in TaxaDoIVA.
                ' Ordinal 3 (ImpostoDeConsumo) is the per-unit tax amount added to the price. The
                ' taxable split below tests the amount; the exemption clearing tests the rate.
                Objeto.TaxaDoIVA = TaxaDoImpostoDeConsumo
                Objeto.ImpostoConsumoUnitario = ImpostoDeConsumo
                Objeto.DescontoComercialUnitario = DescontoComercialUnitario
                Dim aux_desconto_do_produto_promocional As Double = leitor_verifica_se_existe_pontos(11)
                ' Only the percentage property and its text come from TaxaDoDesconto, passed
                ' through DEFINIR_PRECISAO_DECIMAL with 3. The price arithmetic uses the absolute
                ' DescontoComercialUnitario from ordinal 9, so changing the percentage alone
                ' changes no amount.
                Objeto.DescontoComercialUnitarioPercentual = Converter.DEFINIR_PRECISAO_DECIMAL(aux_desconto_do_produto_promocional, 3)

                ' Worked example with price 1000, unit discount 100, unit tax 90 and quantity 3.
                ' The unit price after discount is 900 and 990 with tax. The line totals are 3000
                ' gross, 300 discount, 2700 before tax, 270 tax and 2970 with tax.
                Objeto.PUnitarioComDescontoSemIc = Objeto.PUnitarioSemDescontado - Objeto.DescontoComercialUnitario
                Objeto.PUnitarioComDescontoComIC = Objeto.PUnitarioComDescontoSemIc + Objeto.ImpostoConsumoUnitario
                Objeto.PTotalSemDesconto = Objeto.PUnitarioSemDescontado * Objeto.QtdProduto
                Objeto.DescontoComercialTotal = Objeto.DescontoComercialUnitario * Objeto.QtdProduto
                Objeto.PTotalComDescontoSemIC = Objeto.PUnitarioComDescontoSemIc * Objeto.QtdProduto
                Objeto.ImpostoConsumoTotal = Objeto.ImpostoConsumoUnitario * Objeto.QtdProduto
                Objeto.PTotalComDescontoComIC = Objeto.PUnitarioComDescontoComIC * Objeto.QtdProduto

                ' Every amount is formatted with CodigoDaMoedaPadrao50 and a last argument of 4.
                ' The quantity is the exception: it passes True and the unit name where the
                ' currency code would go.
                Objeto.PUintarioSemDescontoSemIcTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objeto.PUnitarioSemDescontado, False, CodigoDaMoedaPadrao50, 4)
                Objeto.DescontoComercialUnitarioTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objeto.DescontoComercialUnitario, False, CodigoDaMoedaPadrao50, 4)
                Objeto.DescontoComercialUnitarioPercentualTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objeto.DescontoComercialUnitarioPercentual, False, CodigoDaMoedaPadrao50, 4)
                Objeto.PUintarioComDescontoSemIcTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objeto.PUnitarioComDescontoSemIc, False, CodigoDaMoedaPadrao50, 4)
                Objeto.PUintarioComDescontoComIcTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objeto.PUnitarioComDescontoComIC, False, CodigoDaMoedaPadrao50, 4)
                Objeto.QtdProdutoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objeto.QtdProduto, True, Objeto.NomeUnidade, 4)
                Objeto.PTotalSemDescontoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objeto.PTotalSemDesconto, False, CodigoDaMoedaPadrao50, 4)
                Objeto.DescontoComercialTotalTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objeto.DescontoComercialTotal, False, CodigoDaMoedaPadrao50, 4)
                Objeto.PTotalComDescontoSemIcTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objeto.PTotalComDescontoSemIC, False, CodigoDaMoedaPadrao50, 4)
                Objeto.PTotalComDescontoComIcTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objeto.PTotalComDescontoComIC, False, CodigoDaMoedaPadrao50, 4)

                'calculos para os totais
                TotalDescontoComercial += Converter.DEFINIR_PRECISAO_DECIMAL(Objeto.PTotalSemDesconto, 2)
                ' TotalDescontoComercial, just above, adds each line's total before discount
                ' (PTotalSemDesconto) and feeds GlobalTotalSemDescontoTexto. This sum adds the
                ' totals after discount and before tax. Every line value passes through
                ' DEFINIR_PRECISAO_DECIMAL with 2 before it is added, so any precision change
                ' applies per line rather than to the sum.
                Total_SemIvaComDesconto += Converter.DEFINIR_PRECISAO_DECIMAL(Objeto.PTotalComDescontoSemIC, 2)
                'calculando descontos
                DescontoFimanceiro_Comercial_Promocional += Converter.DEFINIR_PRECISAO_DECIMAL(Objeto.DescontoComercialTotal, 2)
                ' This is assigned, not added. The financial discount is a document-level amount
                ' from the sale header, so every row receives the same value. It is subtracted
                ' once from the running total, and Desconto_Tudo adds it to the running line
                ' discounts.
                totalDesconto_Prompcional = Converter.DEFINIR_PRECISAO_DECIMAL(venda.Valor_Desconto_Financeiro, 2)
                'FIM-calculando descontos
                Dim Desconto_Tudo As Double = DescontoFimanceiro_Comercial_Promocional + totalDesconto_Prompcional

                Global_total_ComIvaComdesconto_e_ComOutrosImpositos += Converter.DEFINIR_PRECISAO_DECIMAL(Objeto.PTotalComDescontoComIC, 2)
                TotalImpostoDeConsumo += Converter.DEFINIR_PRECISAO_DECIMAL(Objeto.ImpostoConsumoTotal, 2)
                ' Net before advance is the running total with tax minus the financial discount.
                ' For example, lines of 10000 and 5000 with a financial discount of 500 give 9500
                ' after the first row and 14500 after the second.
                GlobalValorLiquidoSemAdiantado = Converter.DEFINIR_PRECISAO_DECIMAL(Global_total_ComIvaComdesconto_e_ComOutrosImpositos - totalDesconto_Prompcional, 2)

                ' The sale's advance is then subtracted. With an advance of 2000, the example
                ' above gives 7500 on the first row and 12500 on the last. This value drives the
                ' change, the foreign amount and the amount in words.
                Valor_Liquido = Converter.DEFINIR_PRECISAO_DECIMAL(GlobalValorLiquidoSemAdiantado - venda.Valor_Adiantado, 2)


                'textos de totais
                Objeto.GlobalTotalSemDescontoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(TotalDescontoComercial, False, CodigoDaMoedaPadrao50, 4)
                ' All these texts are written on every row from the running values at that point.
                ' Values taken straight from the sale header, such as the advance, amount paid and
                ' amount on credit, are the same on every row.
                Objeto.GlobalDescontoComercialTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(DescontoFimanceiro_Comercial_Promocional, False, CodigoDaMoedaPadrao50, 4)
                Objeto.GlobalTotalComDescontoSemIcTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Total_SemIvaComDesconto, False, CodigoDaMoedaPadrao50, 4)
                Objeto.GlobalImpostoConsumoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(TotalImpostoDeConsumo, False, CodigoDaMoedaPadrao50, 4)
                Objeto.GlobalTotalComDescontoComIcTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Global_total_ComIvaComdesconto_e_ComOutrosImpositos, False, CodigoDaMoedaPadrao50, 4)
                Objeto.GlobalDescontoFinanceiroTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(totalDesconto_Prompcional, False, CodigoDaMoedaPadrao50, 4)
                Objeto.GlobalValorAdiantadoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(venda.Valor_Adiantado, False, CodigoDaMoedaPadrao50, 4)
                Objeto.GlobalValorLiquidoSemAdiantaTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(GlobalValorLiquidoSemAdiantado, False, CodigoDaMoedaPadrao50, 4)
                Objeto.GlobalValorLiquidoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Valor_Liquido, False, CodigoDaMoedaPadrao50, 4)
                Objeto.GlobalDescontoTodosTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Desconto_Tudo, False, CodigoDaMoedaPadrao50, 4)
                Objeto.GlobalValorPagoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(venda.Valor_JaLiquidado, False, CodigoDaMoedaPadrao50, 4)
                Objeto.GlobalValorApagarAprazoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(venda.Valor_a_prazo, False, CodigoDaMoedaPadrao50, 4)

                '##############################################################################################################################
                '##############################################################################################################################

                'INICIO -##############################################################################################################################
                'Aqui é pra adicionar o produto a visão de um dos possiveis 3 dichiames i

                Objeto.CodigoDaMoedaDoDocumento = venda.CodigoDaMoedaDoDocumento
                ' The three ModuloRelatorio limits are cumulative row numbers, not page sizes.
                ' With limits 10, 25 and 40, rows 1-10 go to page 1, rows 11-25 to page 2 and rows
                ' 26-40 to page 3. A row beyond the third limit is still added to the list but is
                ' counted in no page total.
                Dim numero_GERAL_de_produtos_Da_Pagina_X1 As Integer = ModuloRelatorio.Numero_de_Produtos_por_pagina_01_Geral
                Dim numero_GERAL_de_produtos_Da_Pagina_X2 As Integer = ModuloRelatorio.Numero_de_Produtos_por_pagina_02_Geral
                Dim numero_GERAL_de_produtos_Da_Pagina_X3 As Integer = ModuloRelatorio.Numero_de_Produtos_por_pagina_03_Geral
                'variavel
                If ContadorDeLinhas <= numero_GERAL_de_produtos_Da_Pagina_X1 Then
                    Pagina1 += Objeto.PTotalComDescontoComIC
                ElseIf ContadorDeLinhas > numero_GERAL_de_produtos_Da_Pagina_X1 And ContadorDeLinhas <= numero_GERAL_de_produtos_Da_Pagina_X2 Then
                    Pagina2 += Objeto.PTotalComDescontoComIC
                ElseIf ContadorDeLinhas > numero_GERAL_de_produtos_Da_Pagina_X2 And ContadorDeLinhas <= numero_GERAL_de_produtos_Da_Pagina_X3 Then
                    Pagina3 += Objeto.PTotalComDescontoComIC

                End If

                'INICIO -##############################################################################################################################

                Objeto.UniversalTotalDaPagina1 = Converter.DEFINIR_PRECISAO_DECIMAL(Pagina1, 2)
                ' Page totals pass through DEFINIR_PRECISAO_DECIMAL with 2, and the Ate values add
                ' the already processed page totals; page totals of 9000 and 3000 give
                ' UniversalTotalDaPaginaAte2 of 12000. These are running values too, so a row on
                ' page 1 still shows 0 for page 2.
                Objeto.UniversalTotalDaPagina2 = Converter.DEFINIR_PRECISAO_DECIMAL(Pagina2, 2)
                Objeto.UniversalTotalDaPagina3 = Converter.DEFINIR_PRECISAO_DECIMAL(Pagina3, 2)
                Objeto.UniversalTotalDaPaginaAte2 = Converter.DEFINIR_PRECISAO_DECIMAL(Objeto.UniversalTotalDaPagina1 + Objeto.UniversalTotalDaPagina2, 2)
                Objeto.UniversalTotalDaPaginaAte3 = Converter.DEFINIR_PRECISAO_DECIMAL(Objeto.UniversalTotalDaPagina1 + Objeto.UniversalTotalDaPagina2 + Objeto.UniversalTotalDaPagina3, 2)


                ' Page totals are formatted with an empty currency code, while line amounts and
                ' document totals pass CodigoDaMoedaPadrao50.
                Objeto.UniversalTotalDaPagina1Texto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objeto.UniversalTotalDaPagina1, False, "", 4)
                Objeto.UniversalTotalDaPagina2Texto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objeto.UniversalTotalDaPagina2, False, "", 4)
                Objeto.UniversalTotalDaPagina3Texto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objeto.UniversalTotalDaPagina3, False, "", 4)
                Objeto.UniversalTotalDaPaginaAte2Texto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objeto.UniversalTotalDaPaginaAte2, False, "", 4)
                Objeto.UniversalTotalDaPaginaAte3Texto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objeto.UniversalTotalDaPaginaAte3, False, "", 4)

                '====================================================================================
                '---BUSCAR TAXA DA MOEDA
                '====================================================================================
                Dim am As New Lanrobex.Moeda(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
                ' The rate starts as the sale's own TaxaDeCambio. For a local-currency sale it is
                ' replaced by the USD rate from a Moeda built with the connection string. That
                ' lookup runs once per detail row, so every row of such a sale repeats it.
                Objeto.CambioDoDolar = venda.TaxaDeCambio
                If venda.VendaEmMoedaEstrangeira = False Then
                    Objeto.CambioDoDolar = am.BUSCAR_TAXA_POR_CODIGO("USD")


                End If

                ' The rate text also feeds the exchange lines built below, which format the same
                ' rate again with the arguments they need.
                Objeto.CambioDoDolarTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objeto.CambioDoDolar, False, "", 4)


                '============================================================================
                'Aqui é onde se adiciona globais

                '====================================================================================================
                'Nesta secção vamos colocar todos os elementos do resumo ao 1º bloco de texto através do for each
                '====================================================================================================
                Objeto.GlobalTotalGeralEmDolar = Converter.DEFINIR_PRECISAO_DECIMAL(Valor_Liquido / Objeto.CambioDoDolar, 2)
                Objeto.GlobalTotalGeralEmDolarTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objeto.GlobalTotalGeralEmDolar, False, venda.CodigoDaMoedaEstrangeira, 4)
                ' This legend names the sale's foreign currency code. For a local-currency sale it
                ' is replaced by the fixed "(USD)" legend further down.
                Objeto.GlobalTotalGeralEmDolarTextoLegenda = "Contra valor (" & venda.CodigoDaMoedaEstrangeira & "):"

                Objeto.GlobalValorEntregueAOA = venda.ValorEntregueAOA

                Objeto.GlobalValorEntregueAOATexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objeto.GlobalValorEntregueAOA, False, CodigoDaMoedaPadrao50, 4)

                Objeto.GlobalValorEntregueUSD = venda.ValorEntregueUSD

                Objeto.GlobalValorEntregueUSDTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objeto.GlobalValorEntregueUSD, False, CodigoDaMoedaPadrao50, 4)

                ' Example: 15000 delivered against a net value of 12500 leaves 2500 of change. The
                ' value is not clamped, so underpayment shows as a negative change.
                Objeto.GlobalTrocoAOA = Objeto.GlobalValorEntregueAOA - Valor_Liquido

                Objeto.GlobalTrocoAOATexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objeto.GlobalTrocoAOA, False, venda.CodigoDaMoedaPadrao, 4)

                ' Foreign-currency change equals the foreign amount delivered minus the foreign
                ' total computed above. A zero rate would carry Infinity into this difference.
                Objeto.GlobalTrocoUSD = Objeto.GlobalValorEntregueUSD - Objeto.GlobalTotalGeralEmDolar

                Objeto.GlobalTrocoUSDTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objeto.GlobalTrocoUSD, False, venda.CodigoDaMoedaPadrao, 4)

                Objeto.GlobalRetencaoNaFonte = venda.RetencaoNaFonte

                Objeto.GlobalRetencaoNaFonteTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objeto.GlobalRetencaoNaFonte, False, venda.CodigoDaMoedaPadrao, 4)

                Objeto.GlobalAdiantadoAdiantado = venda.Valor_Adiantado


                Objeto.GlobalAdiantadoAdiantadoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objeto.GlobalAdiantadoAdiantado, False, venda.CodigoDaMoedaPadrao, 4)

                Objeto.GlobalPagoAgora = venda.Valor_JaLiquidado
                ' These two texts are set by implicit Double-to-String conversion in the current
                ' culture. Unlike the other *Texto properties, they do not pass through
                ' COLOCAR_NO_FORMATO_CLIENTE.
                Objeto.GlobalPagoAgoraTexto = Objeto.GlobalPagoAgora
                Objeto.GlobalAprazo = venda.Valor_a_prazo
                Objeto.GlobalAprazoTexto = Objeto.GlobalAprazo


                Dim n As New NumeroPorExtenso

                ' Two amount-in-words texts are prepared: one from the net value in local
                ' currency, and one from the foreign amount using the document's currency code.
                ' The choice between them is made below, depending on whether the sale is in a
                ' foreign currency.
                Objeto.GlobalPorExtensoTextoAOA = n.CONVERTER_PARA_EXTENSO_AOA(Valor_Liquido)

                Objeto.GlobalPorExtensoTextoUSD = n.CONVERTER_PARA_EXTENSO_AOA_USD_EUR(Objeto.GlobalTotalGeralEmDolar, venda.CodigoDaMoedaDoDocumento)


                Objeto.InfoDolarLegenda = "Moeda do documento: " & "AOA"
                ' When the document currency is not AOA (any letter case), the legend and value
                ' become three lines: default currency, document currency and exchange. Otherwise
                ' they are two lines, both showing AOA. Legend and value are kept line for line so
                ' that the layout can place them side by side.
                If UCase(venda.CodigoDaMoedaDoDocumento) <> "AOA" Then
                    ' O Documento será designado em Dolares
                    Dim Objeto_Auxiliar_do_Dolar As String = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objeto.CambioDoDolar, False, "", 4)
                    Dim Objeto_Auxiliar_Cambio As String = "1,00 " & venda.CodigoDaMoedaDoDocumento & " = " & Objeto_Auxiliar_do_Dolar & venda.CodigoDaMoedaPadrao
                    Dim MOEDAS As String = Objeto_Auxiliar_Cambio & vbCrLf
                    Objeto.InfoDolarLegenda = "Moeda padrão:" & vbCrLf & "Moeda do documento:" & vbCrLf & "Câmbio da moeda:"
                    Objeto.InfoDolarValor = "AOA" & vbCrLf & venda.CodigoDaMoedaDoDocumento & vbCrLf & Objeto_Auxiliar_Cambio


                Else
                    'O documento Serái designado emKZ
                    Objeto.InfoDolarLegenda = "Moeda padrão:" & vbCrLf & "Moeda do documento:"
                    Objeto.InfoDolarValor = "AOA" & vbCrLf & "AOA"

                End If


                Objeto.ApelidoDaMoedaPadrao = ApelidoDaMoedaPadrao11

                Objeto.InfoMoedaAndCambio = "Moeda: " & "AOA" & vbCrLf & "Câmbio: " & "10.000"


                ' These defaults suit a foreign-currency sale: words for the foreign amount, and
                ' change in the foreign currency. For a local-currency sale the branch just below
                ' replaces both, so these values survive only when VendaEmMoedaEstrangeira is
                ' True.
                Objeto.GlobalPorExtensoTextoPADRAO = Objeto.GlobalPorExtensoTextoUSD & "."
                Objeto.GlobalTrocoPADRAOTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objeto.GlobalTrocoUSD, False, venda.CodigoDaMoedaEstrangeira, 4)
                If venda.VendaEmMoedaEstrangeira = False Then
                    'A emissão do documento é feita em AKZ 

                    Objeto.GlobalTotalGeralEmDolarTextoLegenda = "Contra valor (USD):"
                    ' Local-currency sale: the foreign amount is always presented as USD, the
                    ' words and change switch to the local values, and the net appears alone on
                    ' one line.
                    Objeto.GlobalTotalGeralEmDolarTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objeto.GlobalTotalGeralEmDolar, False, "USD", 4)
                    Objeto.GlobalPorExtensoTextoPADRAO = Objeto.GlobalPorExtensoTextoAOA & "."
                    Objeto.GlobalTrocoPADRAOTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objeto.GlobalTrocoAOA, False, venda.CodigoDaMoedaPadrao, 4)
                    Dim CambioDoDolarAux01 As String = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objeto.CambioDoDolar, True, "AOA", 4)
                    Dim CambioDoDolarAux02 As String = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objeto.CambioDoDolar, False, "", 4)
                    Dim VariavelAux01 As String = "1,00 " & "USD" & " = " & CambioDoDolarAux01

                    ' This exchange sentence is built in both branches, but it is cleared after
                    ' the If for every local-currency sale. Only foreign-currency sales keep it.
                    Objeto.InfoCambioDoDolarGeral = "Câmbio (USD):" & CambioDoDolarAux02 & ".        Isto é, " & VariavelAux01

                    Objeto.InfoMoedaAndCambio = "Moeda: " & "AOA"

                    ' Single-line net text for local sales. The foreign branch instead puts the
                    ' net and the foreign total on two lines, with a two-line legend to match.
                    Objeto.GlobalValorLiquidoDuploTexto = "" & Objeto.GlobalValorLiquidoTexto
                    Objeto.GlobalValorLiquidoDuploLegenda = Legenda_Valor_Liquido & " (" & Objeto.ApelidoDaMoedaPadrao & "):"

                Else
                    'A emissão do documento é feita em doçares

                    Dim CambioDoDolarAux01 As String = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objeto.CambioDoDolar, True, "AOA", 4)
                    Dim CambioDoDolarAux02 As String = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objeto.CambioDoDolar, False, "", 4)
                    Dim VariavelAux01 As String = "1,00 " & "USD" & " = " & CambioDoDolarAux01

                    Objeto.InfoCambioDoDolarGeral = "Câmbio (USD):" & CambioDoDolarAux02 & ".        Isto é, " & VariavelAux01

                    ' For a foreign-currency sale the currency line names the sale's foreign code
                    ' and shows the formatted rate, replacing the two-line default set earlier.
                    Objeto.InfoMoedaAndCambio = "Moeda: " & venda.CodigoDaMoedaEstrangeira & vbCrLf & "Câmbio: " & CambioDoDolarAux02

                    '#####################################################################
                    '#####################################################################
                    'Aqui não aparecece os valores de AKZ
                    Objeto.GlobalValorLiquidoDuploTexto = Objeto.GlobalValorLiquidoTexto & vbCrLf & Objeto.GlobalTotalGeralEmDolarTexto
                    ' The second legend line names the sale's foreign currency code, so legend and
                    ' value line up as two pairs.
                    Objeto.GlobalValorLiquidoDuploLegenda = Legenda_Valor_Liquido & " (" & Objeto.ApelidoDaMoedaPadrao & "):" & vbCrLf & "Total à pagar (" & venda.CodigoDaMoedaEstrangeira & "):"
                    '#####################################################################
                    '#####################################################################

                End If

                ' This second two-line pair is built for every row regardless of currency, with
                ' fixed AOA and USD captions. The layout can use it where both figures are always
                ' wanted.
                Objeto.GlobalValorLiquidoDuploTexto2 = "" & Objeto.GlobalValorLiquidoTexto & vbCrLf & Objeto.GlobalTotalGeralEmDolarTexto
                Objeto.GlobalValorLiquidoDuploLegenda2 = Legenda_Valor_Liquido & " (AOA):" & vbCrLf & "Contra Valor (USD):"


                ' This runs after both branches, so the exchange sentence reaches the report only
                ' for foreign-currency sales.
                If venda.VendaEmMoedaEstrangeira = False Then
                    Objeto.InfoCambioDoDolarGeral = ""

                End If


                Objeto.MostrarValorEmDolar = False
                ' When the dollar amount is not requested, its text and legend are cleared here.
                ' The two-line net texts above were built before this step, so they keep the
                ' dollar figure. The caption/value pair built later reads the cleared text and is
                ' affected.
                If Mostrar_Valor_Em_Dolar50 = False Then
                    Objeto.GlobalTotalGeralEmDolarTexto = ""
                    Objeto.GlobalTotalGeralEmDolarTextoLegenda = ""
                    Objeto.MostrarValorEmDolar = True
                End If

                Objeto.NumeroDePrestacoes = venda.Numero_de_prestacoes
                Objeto.PrazoDePagamento = venda.Prazo_em_dias

                ' Hour, minute and second each go through the same Converter helper with length 2.
                ' They are joined with ":" and then appended after the formatted date with a
                ' single space.
                Dim HoraTexto As String = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(venda.Hora_Venda, 2)
                Dim MinutoTexto As String = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(venda.Minuto_Venda, 2)
                Dim SegundoTexto As String = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(venda.Segundo, 2)


                Objeto.HoraVenda = HoraTexto & ":" & MinutoTexto & ":" & SegundoTexto
                Objeto.DataVenda = Converter.FORMATAR_DATA_DD_MM_AAAA_SEPARADOR_TRACO(venda.DataVenda)
                Objeto.DataHoraVenda = Objeto.DataVenda & " " & Objeto.HoraVenda
                ' The due date uses the same date helper as the sale date. The "FT" narrative
                ' quotes it as the settlement deadline.
                Objeto.DataPrazoPgmto = Converter.FORMATAR_DATA_DD_MM_AAAA_SEPARADOR_TRACO(venda.DataPrazoFinalDivida)

                Objeto.CodigoDaVenda = Codigo_da_Venda50
                Objeto.NumeroDaFacturaAGT = venda.NumeroDaFacturaAGT
                Objeto.OrigemDoDocumento = venda.OrigemDoDocumento
                'NOVO-01
                'SE estiver isento de imposto:
                'atribuir vaziou ao:
                'Codigo do motivo de isenção
                'motivo de isenção

                If Objeto.TaxaDoIVA > 0 Or UCase(Objeto.CodigoDoMotIsencao) = "IVA" Or UCase(Objeto.CodigoDoMotIsencao) = "NENHUM" Then
                    ' This clearing runs when the rate is above zero or the code is "IVA" or
                    ' "NENHUM" in any letter case. With rate 14 and code "M00" the fields are
                    ' cleared. With rate 0 and code "M02" they are kept and printed. The product
                    ' name already carries its suffix, so the clearing does not touch it.
                    Objeto.CodigoDoMotIsencao = ""
                    Objeto.CodigoDoMotIsencaoSufixado = ""
                    Objeto.MotivoIsencaoComposto = ""
                    Objeto.MotivoIsencao = ""
                Else

                End If
                Dim AuxObejcto_DataCriaco As Date = venda.DataVenda
                ' Guarantee end equals the sale date plus TempoDeGarantia days; a sale date of the
                ' 10th with a guarantee of 7 ends on the 17th of the same month. A guarantee of 0
                ' gives the sale date itself.
                Dim DataProcimoTempoDegarantiaAeventuar As Date = AuxObejcto_DataCriaco.AddDays(TempoDeGarantia)


                Objeto.DataFimGarantia = DataProcimoTempoDegarantiaAeventuar
                Objeto.TempoDeGarantiaEmMeses = TempoDeGarantia & " dias"

                ' QtdProduto and TaxaDoIVA are concatenated as Doubles, so they use the current
                ' culture's default number text; a quantity of 3 prints as "3". The money parts
                ' use the already formatted *Texto values.
                Dim PartePequenoDetalheDoProduto_String01 As String = Objeto.Numeracao & "    " & Objeto.NomeProduto & vbCrLf
                Dim PartePequenoDetalheDoProduto_String02 As String = Objeto.QtdProduto & "(" & Objeto.NomeUnidade & ")" & " X " & Objeto.PUintarioComDescontoSemIcTexto
                Dim PartePequenoDetalheDoProduto_String03 As String = "    " & Objeto.TaxaDoIVA & "%" & "    " & Objeto.PUintarioComDescontoComIcTexto & vbCrLf

                Dim PartePequenoDetalheDoProduto_String04 As String = Objeto.PTotalComDescontoComIcTexto & " AOA"

                Dim PartePequenoDetalheDoProduto_String05 As String = ""

                ' CodigoDoMotIsencaoSufixado is appended last. When the clearing step above did
                ' not set it, it is still Nothing, and & treats Nothing as an empty string.
                Objeto.FactPeqDescicao = PartePequenoDetalheDoProduto_String01 & PartePequenoDetalheDoProduto_String02 & PartePequenoDetalheDoProduto_String03 & PartePequenoDetalheDoProduto_String04 & Objeto.CodigoDoMotIsencaoSufixado

                Dim ValorTributavel As Double
                Dim ValorNaoTributavel As Double
                ' aqui verifica o tributável de quanto é tributável
                ValorTributavel = 0
                ValorNaoTributavel = 0
                'Aqui verificase Tem imposto
                AuxPTotalSemDesconto = Objeto.PUnitarioComDescontoSemIc
                ' The taxable split tests the per-unit tax amount, not the rate. A line with rate
                ' 14 but a unit tax of 0 is counted as non-taxable.
                If Objeto.ImpostoConsumoUnitario > 0 Then

                    ValorTributavel = Objeto.PTotalComDescontoSemIC
                Else
                    ValorNaoTributavel = Objeto.PTotalComDescontoSemIC
                End If

                Objeto.ValorTributavel = ValorTributavel
                Objeto.ValorNaoTributavel = ValorNaoTributavel

                ' Both running sums keep adding across rows, so the last row's TotalTributavel
                ' plus TotalNaoTributavel equals the sum of all totals after discount and before
                ' tax.
                auxPtotalComdescontoEmQueDoidaTributavel += ValorTributavel
                AuxPTotaComdescontoEmQueDoidaNaoTributavel += ValorNaoTributavel

                Objeto.TotalTributavel = auxPtotalComdescontoEmQueDoidaTributavel
                Objeto.TotalNaoTributavel = AuxPTotaComdescontoEmQueDoidaNaoTributavel

                'aplicar formatos 
                Objeto.GlobalTotalTributavelTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(auxPtotalComdescontoEmQueDoidaTributavel, True, CodigoDaMoedaPadrao50, 4)
                Objeto.GlobalTotalNaoTributavelTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(AuxPTotaComdescontoEmQueDoidaNaoTributavel, True, CodigoDaMoedaPadrao50, 4)
                '********************************************************************************
                If venda.OrigemDoDocumento = "I" Then
                    ' Origin codes are compared exactly: only "I" and "M" in upper case produce a
                    ' note. Any other value, including lower case, leaves OrigemNarracao empty.
                    Objeto.OrigemNarracao = "Documento integrado e produzido noutra aplicação."
                ElseIf venda.OrigemDoDocumento = "M" Then
                    Objeto.OrigemNarracao = "Documento proveniente de recuperação ou emissão manual"
                Else
                    Objeto.OrigemNarracao = ""
                End If
                '********************************************************************************

                Objeto.InfoAnulamento = ""
                ' EstadoDeAnulado is "N" unless the sale is cancelled, in which case it becomes
                ' "A" and InfoAnulamento holds a four-line notice.
                Objeto.EstadoDeAnulado = "N"
                If venda.EstaAnulado = True Then
                    'Vamos verificar se o Documento foi modificado
                    Objeto.EstadoDeAnulado = "A" 'Anulado
                    Dim US_autor_da_modificacao As String = venda.UsuarioUltimaModificacao
                    ' A last-modifying user of "0" is shown as "Administrador". Any other value is
                    ' printed as stored.
                    If venda.UsuarioUltimaModificacao = "0" Then
                        US_autor_da_modificacao = "Administrador"
                    End If
                    ' The modification date is passed through Converter's SAF-T-to-client
                    ' full-date helper before it is placed after "Data: ".
                    Dim MoifDataHoje As String = Converter.DE_DATA_COMPLETA_SAFT_PARA_DATA_COMPLETA_CLIENTE_DD_MM_AAAA(venda.DataUltimaModificacao)
                    Dim txt_Legenda_01 As String = "DOCUMENTO ANULADO!" & vbCrLf & "Utilizador: " & US_autor_da_modificacao
                    Dim txt_Legenda_02 As String = vbCrLf & "Data: " & MoifDataHoje & vbCrLf & "Motivo: " & venda.MotivoUltimaModificacao
                    Objeto.InfoAnulamento = txt_Legenda_01 & txt_Legenda_02
                End If

                ContagemDeItens += 1

                Dim BBB1 As String = ""

                ' This compares header-level totals of the sale, not the rows read here, so every
                ' row gets the same observation. The first wording applies whenever the sale's
                ' taxable value is below its total with tax.
                If venda.ValorTributavel < venda.Valor_Total_Com_imposto Then
                    BBB1 = "Existem alguns produtos sujeitos ao imposto outros não."
                Else
                    BBB1 = "Todos produtos estão isentos ao imposto."
                End If

                Objeto.ObservacaoDeImpostos01 = "OBS:" & BBB1


                ' The credit block is built only when part of the sale is on credit; otherwise the
                ' term, rate and instalment count are zeroed. In that case InfSobreDivida is never
                ' assigned and keeps its default Nothing.
                If venda.Valor_a_prazo > 0 Then
                    Objeto.PrazoDePagamento = venda.Prazo_em_dias
                    Objeto.PrazoTaxaDeJuros = 0
                    Objeto.NumeroDePrestacoes = venda.Numero_de_prestacoes

                    Dim VALORTEXTO As String = "PRAZOS DE PAGAMENTO" & vbCrLf & "Valor: " & Format(venda.Valor_a_prazo, "###,##.00 KZ")
                    Dim PRAZOTEXTO As String = "Prazo: " & Objeto.PrazoDePagamento & " dias"
                    Dim NPRESTACOESTEXTO = "Nº de prestações: " & Objeto.NumeroDePrestacoes
                    ' In a .NET custom format a "%" character multiplies the value by 100 before
                    ' display. Letters such as "KZ" that are not format characters are copied
                    ' literally. The rate here is always 0, so the multiplication changes nothing.
                    Dim TAXATEXTO As String = "Taxa de juros: " & Format(Objeto.PrazoTaxaDeJuros, "###,##.00 %")
                    Dim JUROSTEXTO As String = "Juros: " & Format(Objeto.PrazoTaxaDeJuros, "###,##.00 KZ")

                    Objeto.InfSobreDivida = VALORTEXTO & vbCrLf & PRAZOTEXTO & vbCrLf & NPRESTACOESTEXTO & vbCrLf & TAXATEXTO & vbCrLf & JUROSTEXTO
                Else
                    Objeto.PrazoDePagamento = 0
                    Objeto.PrazoTaxaDeJuros = 0
                    Objeto.NumeroDePrestacoes = 0
                End If


                'aqui a parte de expressao de 2 via e assinatura
                Objeto.NomeDeUsuario = venda.Username

                Objeto.InfDe2Via = ""
                ' The second-via wording needs both a Via50 whose first character is "2" and the
                ' flag set to True. Numero_da_via50 then picks the first copy (1) or the duplicate
                ' (any other number). Without both conditions the label is "ORIGINAL" for 1 and
                ' "DUPLICADO" for anything else. For example, Via50 "2ª", flag True and number 2
                ' give the duplicate second-via text.
                If Left(Via50, 1) = "2" And Motrar_Expressao_de_segunda_via50 = True Then

                    If Numero_da_via50 = 1 Then
                        Objeto.InfDe2Via = "2ª Via (Em conformidade com o original)"
                    Else
                        Objeto.InfDe2Via = "2ª Via-Duplicado (Em conformidade com o Original)"
                    End If

                Else
                    If Numero_da_via50 = 1 Then
                        Objeto.InfDe2Via = "ORIGINAL"
                    Else
                        Objeto.InfDe2Via = "DUPLICADO"
                    End If

                End If

                Objeto.NomeDeUsuario = venda.Username
                ' NomeDeUsuario is set again just above this line. The full name comes from the
                ' sale's attendant, not from the current session.
                Objeto.NomeCompletoDoUsuario = venda.Nome_do_Atendente


                ' The narrative depends on the exact document type. "FT" states the amount in
                ' words and the due date. "FR" and "VD" confirm a payment, and "VD" adds a lead-in
                ' to the payment methods. Any other type leaves the narrative empty.
                If venda.TipoDeEmissao = "FT" Then
                    ' The amount in words ends with the "." added earlier; Replace turns every "."
                    ' into ";", so "… kwanzas." becomes "… kwanzas;" before " a liquidar até" is
                    ' appended.
                    Dim AuxNarr01 As String = "São " & Objeto.GlobalPorExtensoTextoPADRAO.Replace(".", ";")
                    Dim AuxNarr02 As String = " a liquidar até " & Objeto.DataPrazoPgmto & "."
                    Objeto.NarrativaDaFactura = AuxNarr01 & AuxNarr02

                ElseIf venda.TipoDeEmissao = "FR" Then
                    Dim AuxNarr01 As String = "Recebemos, referente ao pagamento da Factura/Recibo nº " & Objeto.NumeroDaFacturaAGT
                    Dim AuxNarr02 As String = ", o valor de " & Objeto.GlobalPorExtensoTextoPADRAO & ""
                    Objeto.NarrativaDaFactura = AuxNarr01 & AuxNarr02

                ElseIf venda.TipoDeEmissao = "VD" Then
                    Dim AuxNarr01 As String = "Recebemos, referente ao pagamento do documento " & Objeto.NumeroDaFacturaAGT
                    Dim AuxNarr02 As String = ", o valor de " & Objeto.GlobalPorExtensoTextoPADRAO & ". Através das seguintes formas de pagamento:"
                    Objeto.NarrativaDaFactura = AuxNarr01 & AuxNarr02

                Else
                    Dim AuxNarr01 As String = ""
                    Dim AuxNarr02 As String = ""
                    Objeto.NarrativaDaFactura = ""
                End If

                Dim TextoLegenda_GlobalPorExtensoDolar = ""
                Dim TextoValor_GlobalPorExtensoDolar = ""

                ' A foreign-currency sale always gets both lines: the local amount in words and
                ' the foreign amount. The foreign line is empty when the dollar display was
                ' switched off above. The two Mostrar flags matter only for local-currency sales.
                If venda.VendaEmMoedaEstrangeira = True Then
                    TextoLegenda_GlobalPorExtensoDolar = "TOTAL POR EXTENSO:" & vbCrLf & "TOTAL EM DÓLAR:"
                    TextoValor_GlobalPorExtensoDolar = Objeto.GlobalPorExtensoTextoAOA & vbCrLf & Objeto.GlobalTotalGeralEmDolarTexto
                Else
                    ' For local sales, words alone appear when only the words flag is True, and
                    ' the dollar text alone when only the dollar flag is True. When both flags are
                    ' True, or both are False, caption and value are empty.
                    If Mostrar_Valor_por_Extenso50 = True And Mostrar_Valor_Em_Dolar50 = False Then
                        TextoLegenda_GlobalPorExtensoDolar += "TOTAL POR EXTENSO:"
                        TextoValor_GlobalPorExtensoDolar = Objeto.GlobalPorExtensoTextoAOA
                    ElseIf Mostrar_Valor_por_Extenso50 = False And Mostrar_Valor_Em_Dolar50 = True Then
                        TextoLegenda_GlobalPorExtensoDolar = "TOTAL EM DÓLAR:"
                        TextoValor_GlobalPorExtensoDolar = Objeto.GlobalTotalGeralEmDolarTexto
                    Else
                        TextoLegenda_GlobalPorExtensoDolar = ""
                        TextoValor_GlobalPorExtensoDolar = ""
                    End If
                End If


                Objeto.TextoLegendaPorExtensoComDolar = TextoLegenda_GlobalPorExtensoDolar
                Objeto.TextoValorPorExtensoComDolar = TextoValor_GlobalPorExtensoDolar

                ' The large customer header is built in four parts: greeting and upper-cased name,
                ' NIF, phone, and address. Each later part begins with its own line break, so any
                ' part can be blanked without leaving an empty line.
                Dim InfoDoClienteParaCabecalhoGrande0 As String = "Exmo (s) Sr.(s) " & vbCrLf & UCase(venda.Nome_Cliente)
                Dim InfoDoClienteParaCabecalhoGrande01 As String = vbCrLf & "NIF: " & venda.NifDoCliente
                Dim InfoDoClienteParaCabecalhoPequeno1 As String = vbCrLf & "NIF: " & venda.NifDoCliente
                Dim InfoDoClienteParaCabecalhoGrande02 As String = vbCrLf & "TEL: " & venda.TelefoneDoCliente

                ' TelefoneDoCliente must not be Nothing, since .Length is read directly. Numbers
                ' shorter than 8 characters, such as "92345", are left out of the header, while a
                ' 9-character number is kept.
                If venda.TelefoneDoCliente.Length < 8 Then
                    InfoDoClienteParaCabecalhoGrande02 = ""
                End If


                Dim Cf_NifDoConsumidorFinal As String = NÓS_GOSTAMOS.DE_PROGRAMADOR.NIF_ConsumidorFinalFacturas
                Dim Atribuir_Nif_do_Consumidor_Final_Nas_vendas As Boolean = NÓS_GOSTAMOS.DE_PROGRAMADOR.NifDoCompradorEhoDoConsumidorFinal

                ' The customer NIF counts as missing when it is "VAZIO" in any letter case,
                ' shorter than 6 characters, or exactly "999999999". Then the configured
                ' final-consumer NIF is used if the setting allows it; otherwise "NIF: " is
                ' printed with no number.
                If UCase(venda.NifDoCliente) = "VAZIO" Or venda.NifDoCliente.Length < 6 Or venda.NifDoCliente = "999999999" Then
                    If Atribuir_Nif_do_Consumidor_Final_Nas_vendas = True Then
                        InfoDoClienteParaCabecalhoGrande01 = vbCrLf & "NIF: " & Cf_NifDoConsumidorFinal
                        InfoDoClienteParaCabecalhoPequeno1 = "NIF: " & Cf_NifDoConsumidorFinal
                    Else
                        InfoDoClienteParaCabecalhoGrande01 = vbCrLf & "NIF: "
                        InfoDoClienteParaCabecalhoPequeno1 = "" & "NIF: "
                    End If
                End If

                ' The customer address is stored as XML on the sale. EnderecoAGT turns it into
                ' header text here; further down, a separate helper turns it into the detailed
                ' address used in the delivery narrative.
                Dim aux_EnderecoDOCliente00 As String = EnderecoAGT.CONVERTER_DE_XML_PARA_CABECALHO_DO_RELATORIO(venda.MoradaDoCLiente)

                Dim AuxEndereco As String = vbCrLf & aux_EnderecoDOCliente00

                ' For a final-consumer sale the configured NIF is written regardless of the
                ' substitution setting, and the address part is dropped from the large header.
                If AEmpresaEhOConsumidorFinal = True Then
                    InfoDoClienteParaCabecalhoGrande01 = vbCrLf & "NIF: " & Cf_NifDoConsumidorFinal
                    AuxEndereco = ""
                    InfoDoClienteParaCabecalhoPequeno1 = "NIF: " & Cf_NifDoConsumidorFinal

                End If


                Objeto.InfDoClienteParaCabecalhoGrande = InfoDoClienteParaCabecalhoGrande0 & InfoDoClienteParaCabecalhoGrande01 & InfoDoClienteParaCabecalhoGrande02 & AuxEndereco
                ' The customer's own NIF text starts with a line break, so a kept NIF leaves an
                ' empty line under "Cliente:". The substituted versions have no leading break and
                ' sit directly below the name.
                Objeto.InfDoClienteParaCabecalhoPequeno = "Cliente: " & venda.Nome_Cliente & vbCrLf & InfoDoClienteParaCabecalhoPequeno1
                Objeto.ObservacaoDoRegimeDoIva = NÓS_GOSTAMOS.DE_EMPRESA2.Regime_do_IVA


                Objeto.NomeCliente = venda.Nome_Cliente
                ' "SN" in any letter case becomes "Consumidor Final" only in NomeCliente. Both
                ' headers above were built earlier from the raw name, and the final-consumer flag
                ' does not test for "SN".
                If UCase(Objeto.NomeCliente) = "SN" Then
                    Objeto.NomeCliente = "Consumidor Final"

                End If


                'AredeAuxiliarDeEndereco
                Dim AuxEndereco05 As String = "" & venda.EnderecoDeDescarga.EnderecoCompleto

                ' The "" & prefix turns a Nothing EnderecoCompleto into an empty string, but
                ' EnderecoDeDescarga itself must exist. Only the text "VAZIO" is replaced by
                ' "----"; an empty address stays empty.
                If UCase(AuxEndereco05) <> "VAZIO" Then
                    Objeto.InfEnderecoDetalhaCli = AuxEndereco05
                Else
                    Objeto.InfEnderecoDetalhaCli = "----"
                End If

                'Colocar o Predefinido
                If Objeto.TaxaDoIVA > 0 Then
                    ' FormatNumber uses the current culture's separators, so a rate of 14 prints
                    ' as "14,00" or "14.00". Zero and negative rates get the fixed text "0,00".
                    Objeto.TaxaDoIVAString = FormatNumber(Objeto.TaxaDoIVA, 2) & ""
                Else
                    Objeto.TaxaDoIVAString = "0,00"
                End If

                ''*******************************************************************************************************************
                ''*******************************************************************************************************************
                Dim Kit01_aux01 As String = Objeto.NomeProduto & vbCrLf
                ' The unit is written as "(Un)" directly. The line ends with the total with tax,
                ' padded by six spaces after the unit price.
                Dim Kit01_aux02 As String = Objeto.QtdProduto & "(Un) x " & Objeto.PUintarioComDescontoComIcTexto
                Dim Kit01_aux03 As String = "      " & Objeto.PTotalComDescontoComIcTexto
                Dim aux_nome_produto As String
                aux_nome_produto = Kit01_aux01 & Kit01_aux02 & Kit01_aux03
                Objeto.AuxNomeProdutoDetalhadoFP = aux_nome_produto
                ''*******************************************************************************************************************
                ''*******************************************************************************************************************


                'aqui aiseriracaminho para todos os outros produtos da factura
                Objeto.CaminhoLogo1 = VARIAVEIS_DE_CONEXAO.dalbenia.Caminho_completo_da_foto_do_Logotipo

                Objeto.RodapePublicidadeJALNEVAN = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeSIGE
                ' The certificate line joins the sale's four hash characters, a hyphen, and the
                ' configured certificate text.
                Objeto.InfoCertificadoAGT = venda.QuatroDigitosDoHash & "-" & NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeAGT
                Dim Dados_DA_Empresa As String = ""
                Dim StringINF_03 As String = ""
                Dim CabecalhoDoRelatorio_03 As String = ""
                Dim DespedidaDoRelatorio_03 As String = ""
                Dim LogotiaDaEmpresa As String = ""
                Dim FotoDoFundoDaEmpresa As String = ""
                Dim DadosTelefonico As String = ""
                Dim CabecalhoNaianuxiliar As String = ""
                Dim LegendaModoDeUso As String = ""
                Dim StringINF_BANCO_03 As String = ""

                ' The usage-mode setting is compared after UCase. In "FORMAÇÃO" mode the company
                ' name, NIF, contacts, address and logo come from the DE_PROGRAMADOR settings and
                ' a fixed region text; otherwise they come from NÓS_SOMOS.
                If UCase(NÓS_GOSTAMOS.DE_EXPOSICAO.ModoDeUsoDoJALNEVAN) = "FORMAÇÃO" Then
                    LegendaModoDeUso = moduloparanada2020.Mensagem_de_Modo_de_uso
                    Dados_DA_Empresa = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_NIF_da_empresa
                    CabecalhoNaianuxiliar = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_EmailDaEmpresa
                    DadosTelefonico = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_TelefoneDaEmpresa
                    StringINF_03 = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_EnderecoDaEmpresa
                    CabecalhoDoRelatorio_03 = "Uíge - Angola"
                    DespedidaDoRelatorio_03 = UCase(NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_NomeDaEmpresa)
                    ' Training mode uses one image file from the application's startup folder for
                    ' both the logo and the background.
                    LogotiaDaEmpresa = Application.StartupPath & "/Logonata.png"
                    FotoDoFundoDaEmpresa = Application.StartupPath & "/Logonata.png"
                    StringINF_BANCO_03 = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InformacaoBancaria
                Else
                    LegendaModoDeUso = ""
                    Dados_DA_Empresa = NÓS_SOMOS.Contribuinte
                    CabecalhoNaianuxiliar = NÓS_SOMOS.Email
                    DadosTelefonico = NÓS_SOMOS.Telefones
                    ' Outside training mode the company address is composed from door number,
                    ' street and city, and the province and country form the line below it.
                    StringINF_03 = EnderecoAGT.CRIAR_ENDERECO_DETALHADO(NÓS_SOMOS.NumeroDaPorta, NÓS_SOMOS.NomeDaRua, NÓS_SOMOS.City, "")
                    CabecalhoDoRelatorio_03 = NÓS_SOMOS.Provincia & " - " & NÓS_SOMOS.Country_Name
                    DespedidaDoRelatorio_03 = UCase(NÓS_SOMOS.Designacao)
                    LogotiaDaEmpresa = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/Logo.png"
                    FotoDoFundoDaEmpresa = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/Fundo.png"
                End If

                Dim EnderecoDetalhadoDoCliente As String = EnderecoAGT.CONVERTER_DE_XML_PARA_ENDERECO_DETALHADO(venda.MoradaDoCLiente)
                ' The delivery narrative receives the sale and delivery dates, the detailed
                ' customer address, whether delivery to the customer's address took place, and the
                ' final-consumer flag. How these are worded is decided inside ModuloRelatorio.
                Objeto.NarrativaDataEntrega = ModuloRelatorio.CRIAR_NARRACAO_DA_FACTURA(venda.DataVenda, venda.DataEntregaProduto, EnderecoDetalhadoDoCliente, venda.FizemosEntregaAoDomicilio, AEmpresaEhOConsumidorFinal)


                Objeto.ComentarioZona1 = venda.ComentarioZona1


                Objeto.ComentarioZona2 = venda.ComentarioZona2

                Objeto.AdiantamentoObservacao = venda.ComentarioZona2

                ' The advance observation is first cleared, so it stays empty unless an advance
                ' exists. When it does, the note is built with the user text "Vazio" and today's
                ' date, together with the sale's advance amount, currency and both comment zones.
                Objeto.AdiantamentoObservacao = ""
                If venda.Valor_Adiantado > 0 Then
                    Dim UsuarioQAdiantamento As String = "Vazio"
                    Dim DataDoAdiantameno As Date = Now.Date


                    Objeto.AdiantamentoObservacao = ModuloRelatorio.CRIAR_OBSERVACAO_DE_ADIANTAMENTO_E_ORIGEM(UsuarioQAdiantamento, venda.Valor_Adiantado,
                                                        venda.CodigoDaMoedaDoDocumento, DataDoAdiantameno, Objeto.ComentarioZona1, Objeto.ComentarioZona2)
                End If

                Dim Objeto_DOBANCO As New ContaBancariaINF(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

                ' The freshly constructed ContaBancariaINF is replaced by the shared DE_BANCOS
                ' instance, so the bank text below is whatever that shared object holds.
                Objeto_DOBANCO = NÓS_GOSTAMOS.DE_BANCOS

                ' This runs after the mode branch, so the bank block always comes from DE_BANCOS,
                ' even in training mode where a bank text was set above.
                StringINF_BANCO_03 = Objeto_DOBANCO.DadosDasContas

                Dim Apelidos_dosbancos01 As String = ""
                Dim NRsdConta_dosbancos01 As String = ""
                Dim IBANs_dosbancos01 As String = ""
                Dim j As Integer = 0
                ' Each bank adds one line to three parallel texts, and the line break is placed
                ' before every entry except the first. Banks "A" and "B" give "A" & vbCrLf & "B"
                ' with no trailing break, and an empty list gives three empty strings.
                For Each Banco In NÓS_GOSTAMOS.LISTA_DE_BANCOS
                    j = j + 1
                    Dim F As String = vbCrLf
                    If j = 1 Then
                        F = ""
                    End If
                    Apelidos_dosbancos01 = Apelidos_dosbancos01 & F & Banco.Apelido_do_Banco01
                    NRsdConta_dosbancos01 = NRsdConta_dosbancos01 & F & Banco.Numero_de_Conta01
                    IBANs_dosbancos01 = IBANs_dosbancos01 & F & Banco.IBAN01
                Next
                Objeto.BancosTodosApelidos = Apelidos_dosbancos01
                Objeto.BancosTodasContas = NRsdConta_dosbancos01
                Objeto.BancosIbans = IBANs_dosbancos01

                Objeto.LegendaModoDeUso = LegendaModoDeUso
                Objeto.NifDaEmpresa = Dados_DA_Empresa
                Objeto.EmailDaEmpresa = CabecalhoNaianuxiliar
                Objeto.DadoTelefonico = DadosTelefonico
                Objeto.EnderecoDaEmpresa = StringINF_03
                Objeto.NomeDaEmpresa = DespedidaDoRelatorio_03
                Objeto.LogoDaEmpresa = LogotiaDaEmpresa
                Objeto.FotoDoFundo = FotoDoFundoDaEmpresa

                Dim CabecalhoNaianANTES01 As String = "NIF: " & Objeto.NifDaEmpresa & vbCrLf
                Dim CabecalhoNaianANTES02 As String = Objeto.EnderecoDaEmpresa & vbCrLf
                Dim CabecalhoNaianANTES03 As String = CabecalhoDoRelatorio_03 & vbCrLf
                Dim CabecalhoNaianANTES04 As String = "Email: " & Objeto.EmailDaEmpresa & vbCrLf
                Dim CabecalhoNaianANTES05 As String = "Tel: " & Objeto.DadoTelefonico

                ' The company header has five lines: NIF, address, region, email and phone. It
                ' replaces the placeholder set at the start of the row.
                Objeto.CabecalhoDoRelatorio = CabecalhoNaianANTES01 & CabecalhoNaianANTES02 & CabecalhoNaianANTES03 & CabecalhoNaianANTES04 & CabecalhoNaianANTES05

                Objeto.InfBancariaDaEmpresa = StringINF_BANCO_03

                Dim DataDeAgoraDia As String = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
                Dim DataDeAgoraMes As String = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Month, 2)


                ' The signature date uses the current clock, not the sale date: upper-cased city,
                ' two-digit day, the text Soldevan returns for the month number, and the
                ' four-digit year.
                Objeto.DataAssinatura = UCase(NÓS_SOMOS.City) & ", AOS " & DataDeAgoraDia & " DE " & Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month) & " DE " & Now.Year
                ' Now.Date is converted to a string in the current culture before Left takes 10
                ' characters. Whether that is exactly the date depends on the culture's short-date
                ' pattern.
                Objeto.DataDeAgora = Left(Now.Date, 10)
                Objeto.RodapeDespedida1 = "Obrigado pela vossa Prferência." & vbCrLf & "Volte sempre"

                Objeto.AuxCorDoModeloDaFactura = "Red"

                ' In test mode every row is stamped as pro forma and carries the model name passed
                ' in. Otherwise both texts are empty.
                If NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste = True Then
                    Objeto.TextoDeProformidade = "FACTURA PRÓ-FORMA"
                    Objeto.TextoModeloFactura = Modelo_da_factura50
                Else
                    Objeto.TextoDeProformidade = ""
                    Objeto.TextoModeloFactura = ""
                End If
                ' The row is added only after every field is set. An exception partway through a
                ' row therefore adds nothing for that row and ends the whole method.
                ListaDeDetalhe.Add(Objeto)
            End While
            Return ListaDeDetalhe
            Finally
                ConexãoAberta_verifica_se_existe_pontos.Close()
            End Try
        Else
            Dim ListaDeDetalhe As New List(Of FactVendaRELATORIO)
            ' The sample builder receives the same arguments. It ignores the code it was given and
            ' always loads sale "0" for header data.
            ListaDeDetalhe = LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA_TESTE(Codigo_da_Venda50, Via50, Numero_da_via50, Mostrar_Valor_por_Extenso50, Mostrar_Valor_Em_Dolar50,
                                                              Motrar_Expressao_de_segunda_via50, Modelo_da_factura50, CodigoDaMoedaPadrao50, Mostrar_texto_de_garantia50)


            Return ListaDeDetalhe

        End If

    End Function
#End Region

    ''' <summary>
    ''' Builds a two-row sample document for use without real detail lines. Header data comes from
    ''' sale "0", the line values are fixed in code, and each row then goes through the same
    ''' computation steps as the database builder. Company details always come from NÓS_SOMOS, and
    ''' user names come from EU2.
    ''' </summary>
    Private Shared Function LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA_TESTE(Codigo_da_Venda50 As String, Via50 As String, Numero_da_via50 As Integer, Mostrar_Valor_por_Extenso50 As Boolean, Mostrar_Valor_Em_Dolar50 As Boolean,
                                                              Motrar_Expressao_de_segunda_via50 As Boolean, Modelo_da_factura50 As String, CodigoDaMoedaPadrao50 As String,
                                                              Optional Mostrar_texto_de_garantia50 As Boolean = False) As List(Of FactVendaRELATORIO)


        Dim venda As New VendaParaRelatorio
        ' Whatever sale "0" returns supplies the dates, advance, financial discount, exchange data
        ' and document type that shape the sample totals and wording.
        venda = VendaParaRelatorio.BUSCAR_UMA_VENDA("0")


        ' The final-consumer flag is fixed as False here, so the final-consumer NIF and address
        ' overrides further down never apply to the sample rows.
        Dim AEmpresaEhOConsumidorFinal As Boolean = False

        Dim ApelidoDaMoedaPadrao11 As String = NÓS_GOSTAMOS.DE_ESTADO.ApelidoDaMoeda

        Dim MostrarCodigoMotivoIsencao44 As Boolean = NÓS_GOSTAMOS.DE_PROGRAMADOR.MostrarCodigoMotivoIsencao
        Dim ListaDeDetalhe As New List(Of FactVendaRELATORIO)

        Dim Legenda_Valor_Liquido As String = VendaParaRelatorio.BUSCAR_EXPRESSAO(venda.TipoDeEmissao)
        Dim ContadorDeLinhas As Integer = 0
        Dim PrecoUnitario As Double = 0
        Dim ContagemDeItens As Integer = 0
        Dim AuxPTotalSemDesconto As Double = 0
        Dim auxPtotalComdescontoEmQueDoidaTributavel As Double = 0
        Dim AuxPTotaComdescontoEmQueDoidaNaoTributavel As Double = 0
        Dim AuxNomeProduto As String = ""
        Dim Pagina1 As Double = 0
        Dim Pagina2 As Double = 0
        Dim Pagina3 As Double = 0


        Dim Global_total_ComIvaComdesconto_e_ComOutrosImpositos As Double = 0
        Dim TotalDescontoComercial As Double = 0
        Dim totalDesconto_Prompcional As Double = 0
        Dim DescontoFimanceiro_Comercial_Promocional As Double = 0
        Dim Total_SemIvaComDesconto As Double = 0
        Dim TotalImpostoDeConsumo As Double = 0
        Dim GlobalValorLiquidoSemAdiantado As Double = 0
        Dim Valor_Liquido As Double = 0

        ' Exactly two rows are produced; the running totals and page totals behave as in the
        ' database builder across these two rows.
        For i As Integer = 1 To 2
            'começo
            ContadorDeLinhas = ContadorDeLinhas + 1
            Dim Objeto = New FactVendaRELATORIO
            Objeto.Numeracao = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(ContadorDeLinhas, 3)
            'Dados do Produto encontrados

            Dim CodigoProduto As String = "0"
            Dim PUnitarioSemDesconto As Double = 2000
            Dim QuantidadeDoProduto As Integer = 3
            Dim TaxaDoImpostoDeConsumo As Double = 100
            Dim ImpostoDeConsumo As Double = 200


            Dim DesignacaoOuNomeDoPRoduto As String = "Nome do produto"

            Dim NomeUnidDoProduto As String = "Un"
            Dim MotivoDeIsencao As String = "Motivo de isenção"

            Dim CodigoDoMotivoDeIsencao As String = "M00"

            Dim DescontoComercialUnitario As Double = 0
            Dim TempoDeGarantia As Integer = 7

            ' Each pass replaces the default values just above with its own name, price, quantity
            ' and the two tax figures. Rows 1 and 2 therefore carry different products.
            If i = 1 Then

                DesignacaoOuNomeDoPRoduto = "Desktop HP (Teste)"
                PUnitarioSemDesconto = 120000
                QuantidadeDoProduto = 1
                TaxaDoImpostoDeConsumo = 6000
                ImpostoDeConsumo = 5

            ElseIf i = 2 Then
                DesignacaoOuNomeDoPRoduto = "HP Deskjet 1510 (este)"
                PUnitarioSemDesconto = 5000

                QuantidadeDoProduto = 4

                TaxaDoImpostoDeConsumo = 250

                ImpostoDeConsumo = 5

            End If

            Objeto.CambioDoDolarTexto = CodigoDoMotivoDeIsencao
            Objeto.InfoAnulamento = Objeto.InfoAnulamento

            Objeto.NomeProduto = DesignacaoOuNomeDoPRoduto
            Objeto.NomeUnidade = NomeUnidDoProduto
            Objeto.MotivoIsencao = MotivoDeIsencao
            Objeto.CodigoDoMotIsencao = CodigoDoMotivoDeIsencao

            Dim AuxCodigoMotivo As String = ""
            If MostrarCodigoMotivoIsencao44 = True Then
                AuxCodigoMotivo = "[" & Objeto.CodigoDoMotIsencao & "]-"
            End If

            Objeto.MotivoIsencaoComposto = AuxCodigoMotivo & Objeto.MotivoIsencao

            Objeto.CodigoProduto = CodigoProduto
            Objeto.PUnitarioSemDescontado = PUnitarioSemDesconto
            Objeto.QtdProduto = QuantidadeDoProduto
            ' TaxaDoIVA receives the local named ImpostoDeConsumo, and ImpostoConsumoUnitario
            ' receives the local named TaxaDoImpostoDeConsumo. In the sample rows the printed rate
            ' is therefore 5, and the per-unit tax amounts are 6000 and 250.
            Objeto.TaxaDoIVA = ImpostoDeConsumo
            Objeto.ImpostoConsumoUnitario = TaxaDoImpostoDeConsumo
            Objeto.DescontoComercialUnitario = DescontoComercialUnitario
            Dim aux_desconto_do_produto_promocional As Double = 0
            Objeto.DescontoComercialUnitarioPercentual = Converter.DEFINIR_PRECISAO_DECIMAL(aux_desconto_do_produto_promocional, 3)


            ' Worked sample: row 1 is 120000 × 1 with tax 6000, giving 126000. Row 2 is 5000 × 4
            ' with tax 250 per unit, giving a unit price of 5250, a total of 21000 and tax of
            ' 1000. After both rows the total with tax is 147000, before tax 140000, and tax 7000.
            Objeto.PUnitarioComDescontoSemIc = Objeto.PUnitarioSemDescontado - Objeto.DescontoComercialUnitario
            Objeto.PUnitarioComDescontoComIC = Objeto.PUnitarioComDescontoSemIc + Objeto.ImpostoConsumoUnitario
            Objeto.PTotalSemDesconto = Objeto.PUnitarioSemDescontado * Objeto.QtdProduto
            Objeto.DescontoComercialTotal = Objeto.DescontoComercialUnitario * Objeto.QtdProduto
            Objeto.PTotalComDescontoSemIC = Objeto.PUnitarioComDescontoSemIc * Objeto.QtdProduto
            Objeto.ImpostoConsumoTotal = Objeto.ImpostoConsumoUnitario * Objeto.QtdProduto
            Objeto.PTotalComDescontoComIC = Objeto.PUnitarioComDescontoComIC * Objeto.QtdProduto

            Objeto.PUintarioSemDescontoSemIcTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objeto.PUnitarioSemDescontado, False, CodigoDaMoedaPadrao50, 4)
            Objeto.DescontoComercialUnitarioTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objeto.DescontoComercialUnitario, False, CodigoDaMoedaPadrao50, 4)
            Objeto.DescontoComercialUnitarioPercentualTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objeto.DescontoComercialUnitarioPercentual, False, CodigoDaMoedaPadrao50, 4)
            Objeto.PUintarioComDescontoSemIcTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objeto.PUnitarioComDescontoSemIc, False, CodigoDaMoedaPadrao50, 4)
            Objeto.PUintarioComDescontoComIcTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objeto.PUnitarioComDescontoComIC, False, CodigoDaMoedaPadrao50, 4)
            Objeto.QtdProdutoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objeto.QtdProduto, True, Objeto.NomeUnidade, 4)
            Objeto.PTotalSemDescontoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objeto.PTotalSemDesconto, False, CodigoDaMoedaPadrao50, 4)
            Objeto.DescontoComercialTotalTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objeto.DescontoComercialTotal, False, CodigoDaMoedaPadrao50, 4)
            Objeto.PTotalComDescontoSemIcTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objeto.PTotalComDescontoSemIC, False, CodigoDaMoedaPadrao50, 4)
            Objeto.PTotalComDescontoComIcTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objeto.PTotalComDescontoComIC, False, CodigoDaMoedaPadrao50, 4)
            'calculos para os totais
            TotalDescontoComercial += Converter.DEFINIR_PRECISAO_DECIMAL(Objeto.PTotalSemDesconto, 2)
            Total_SemIvaComDesconto += Converter.DEFINIR_PRECISAO_DECIMAL(Objeto.PTotalComDescontoSemIC, 2)
            'calculando descontos
            DescontoFimanceiro_Comercial_Promocional += Converter.DEFINIR_PRECISAO_DECIMAL(Objeto.DescontoComercialTotal, 2)
            totalDesconto_Prompcional = Converter.DEFINIR_PRECISAO_DECIMAL(venda.Valor_Desconto_Financeiro, 2)
            'FIM-calculando descontos
            Dim Desconto_Tudo As Double = DescontoFimanceiro_Comercial_Promocional + totalDesconto_Prompcional

            Global_total_ComIvaComdesconto_e_ComOutrosImpositos += Converter.DEFINIR_PRECISAO_DECIMAL(Objeto.PTotalComDescontoComIC, 2)
            TotalImpostoDeConsumo += Converter.DEFINIR_PRECISAO_DECIMAL(Objeto.ImpostoConsumoTotal, 2)
            GlobalValorLiquidoSemAdiantado = Converter.DEFINIR_PRECISAO_DECIMAL(Global_total_ComIvaComdesconto_e_ComOutrosImpositos - totalDesconto_Prompcional, 2)

            Valor_Liquido = Converter.DEFINIR_PRECISAO_DECIMAL(GlobalValorLiquidoSemAdiantado - venda.Valor_Adiantado, 2)


            'textos de totais
            Objeto.GlobalTotalSemDescontoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(TotalDescontoComercial, False, CodigoDaMoedaPadrao50, 4)
            Objeto.GlobalDescontoComercialTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(DescontoFimanceiro_Comercial_Promocional, False, CodigoDaMoedaPadrao50, 4)
            Objeto.GlobalTotalComDescontoSemIcTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Total_SemIvaComDesconto, False, CodigoDaMoedaPadrao50, 4)
            Objeto.GlobalImpostoConsumoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(TotalImpostoDeConsumo, False, CodigoDaMoedaPadrao50, 4)
            Objeto.GlobalTotalComDescontoComIcTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Global_total_ComIvaComdesconto_e_ComOutrosImpositos, False, CodigoDaMoedaPadrao50, 4)
            Objeto.GlobalDescontoFinanceiroTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(totalDesconto_Prompcional, False, CodigoDaMoedaPadrao50, 4)
            Objeto.GlobalValorAdiantadoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(venda.Valor_Adiantado, False, CodigoDaMoedaPadrao50, 4)
            Objeto.GlobalValorLiquidoSemAdiantaTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(GlobalValorLiquidoSemAdiantado, False, CodigoDaMoedaPadrao50, 4)
            Objeto.GlobalValorLiquidoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Valor_Liquido, False, CodigoDaMoedaPadrao50, 4)
            Objeto.GlobalDescontoTodosTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Desconto_Tudo, False, CodigoDaMoedaPadrao50, 4)
            Objeto.GlobalValorPagoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(venda.Valor_JaLiquidado, False, CodigoDaMoedaPadrao50, 4)
            Objeto.GlobalValorApagarAprazoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(venda.Valor_a_prazo, False, CodigoDaMoedaPadrao50, 4)
            '##############################################################################################################################
            '##############################################################################################################################

            'INICIO -##############################################################################################################################
            'Aqui é pra adicionar o produto a visão de um dos possiveis 3 dichiames i

            Objeto.CodigoDaMoedaDoDocumento = venda.CodigoDaMoedaDoDocumento
            Dim numero_GERAL_de_produtos_Da_Pagina_X1 As Integer = ModuloRelatorio.Numero_de_Produtos_por_pagina_01_Geral
            Dim numero_GERAL_de_produtos_Da_Pagina_X2 As Integer = ModuloRelatorio.Numero_de_Produtos_por_pagina_02_Geral
            Dim numero_GERAL_de_produtos_Da_Pagina_X3 As Integer = ModuloRelatorio.Numero_de_Produtos_por_pagina_03_Geral
            'variavel
            If ContadorDeLinhas <= numero_GERAL_de_produtos_Da_Pagina_X1 Then
                ' Both sample rows land on page 1 whenever the first ModuloRelatorio limit is at
                ' least 2; page 1 then ends at 147000 and pages 2 and 3 stay at 0.
                Pagina1 += Objeto.PTotalComDescontoComIC
            ElseIf ContadorDeLinhas > numero_GERAL_de_produtos_Da_Pagina_X1 And ContadorDeLinhas <= numero_GERAL_de_produtos_Da_Pagina_X2 Then
                Pagina2 += Objeto.PTotalComDescontoComIC
            ElseIf ContadorDeLinhas > numero_GERAL_de_produtos_Da_Pagina_X2 And ContadorDeLinhas <= numero_GERAL_de_produtos_Da_Pagina_X3 Then
                Pagina3 += Objeto.PTotalComDescontoComIC

            End If

            'INICIO -##############################################################################################################################

            Objeto.ComentarioZona1 = venda.ComentarioZona1
            Objeto.ComentarioZona2 = venda.ComentarioZona2


            Objeto.UniversalTotalDaPagina1 = Converter.DEFINIR_PRECISAO_DECIMAL(Pagina1, 2)
            Objeto.UniversalTotalDaPagina2 = Converter.DEFINIR_PRECISAO_DECIMAL(Pagina2, 2)
            Objeto.UniversalTotalDaPagina3 = Converter.DEFINIR_PRECISAO_DECIMAL(Pagina3, 2)
            Objeto.UniversalTotalDaPaginaAte2 = Converter.DEFINIR_PRECISAO_DECIMAL(Objeto.UniversalTotalDaPagina1 + Objeto.UniversalTotalDaPagina2, 2)
            Objeto.UniversalTotalDaPaginaAte3 = Converter.DEFINIR_PRECISAO_DECIMAL(Objeto.UniversalTotalDaPagina1 + Objeto.UniversalTotalDaPagina2 + Objeto.UniversalTotalDaPagina3, 2)


            Objeto.UniversalTotalDaPagina1Texto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objeto.UniversalTotalDaPagina1, False, "", 4)
            Objeto.UniversalTotalDaPagina2Texto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objeto.UniversalTotalDaPagina2, False, "", 4)
            Objeto.UniversalTotalDaPagina3Texto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objeto.UniversalTotalDaPagina3, False, "", 4)
            Objeto.UniversalTotalDaPaginaAte2Texto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objeto.UniversalTotalDaPaginaAte2, False, "", 4)
            Objeto.UniversalTotalDaPaginaAte3Texto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objeto.UniversalTotalDaPaginaAte3, False, "", 4)


            '====================================================================================
            '---BUSCAR TAXA DA MOEDA
            '====================================================================================
            Dim am As New Lanrobex.Moeda(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            Objeto.CambioDoDolar = venda.TaxaDeCambio
            If venda.VendaEmMoedaEstrangeira = False Then
                Objeto.CambioDoDolar = am.BUSCAR_TAXA_POR_CODIGO("USD")


            End If

            Objeto.CambioDoDolarTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objeto.CambioDoDolar, False, "", 4)


            '============================================================================
            '====================================================================================================
            'Nesta secção vamos colocar todos os elementos do resumo ao 1º bloco de texto através do for each
            '====================================================================================================
            Objeto.GlobalTotalGeralEmDolar = Converter.DEFINIR_PRECISAO_DECIMAL(Valor_Liquido / Objeto.CambioDoDolar, 2)
            Objeto.GlobalTotalGeralEmDolarTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objeto.GlobalTotalGeralEmDolar, False, venda.CodigoDaMoedaEstrangeira, 4)
            Objeto.GlobalTotalGeralEmDolarTextoLegenda = "Contra valor (" & venda.CodigoDaMoedaEstrangeira & "):"

            Objeto.GlobalValorEntregueAOA = venda.ValorEntregueAOA

            Objeto.GlobalValorEntregueAOATexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objeto.GlobalValorEntregueAOA, False, CodigoDaMoedaPadrao50, 4)

            Objeto.GlobalValorEntregueUSD = venda.ValorEntregueUSD

            Objeto.GlobalValorEntregueUSDTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objeto.GlobalValorEntregueUSD, False, CodigoDaMoedaPadrao50, 4)

            Objeto.GlobalTrocoAOA = Objeto.GlobalValorEntregueAOA - Valor_Liquido

            Objeto.GlobalTrocoAOATexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objeto.GlobalTrocoAOA, False, venda.CodigoDaMoedaPadrao, 4)

            Objeto.GlobalTrocoUSD = Objeto.GlobalValorEntregueUSD - Objeto.GlobalTotalGeralEmDolar

            Objeto.GlobalTrocoUSDTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objeto.GlobalTrocoUSD, False, venda.CodigoDaMoedaPadrao, 4)

            Objeto.GlobalRetencaoNaFonte = venda.RetencaoNaFonte

            Objeto.GlobalRetencaoNaFonteTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objeto.GlobalRetencaoNaFonte, False, venda.CodigoDaMoedaPadrao, 4)

            Objeto.GlobalAdiantadoAdiantado = venda.Valor_Adiantado


            Objeto.GlobalAdiantadoAdiantadoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objeto.GlobalAdiantadoAdiantado, False, venda.CodigoDaMoedaPadrao, 4)

            Objeto.GlobalPagoAgora = venda.Valor_JaLiquidado
            Objeto.GlobalPagoAgoraTexto = Objeto.GlobalPagoAgora
            Objeto.GlobalAprazo = venda.Valor_a_prazo
            Objeto.GlobalAprazoTexto = Objeto.GlobalAprazo


            Dim n As New NumeroPorExtenso

            Objeto.GlobalPorExtensoTextoAOA = n.CONVERTER_PARA_EXTENSO_AOA(Valor_Liquido)

            Objeto.GlobalPorExtensoTextoUSD = n.CONVERTER_PARA_EXTENSO_AOA_USD_EUR(Objeto.GlobalTotalGeralEmDolar, venda.CodigoDaMoedaDoDocumento)


            Objeto.InfoDolarLegenda = "Moeda do documento: " & "AOA"
            If UCase(venda.CodigoDaMoedaDoDocumento) <> "AOA" Then
                ' O Documento será designado em Dolares
                Dim Objeto_Auxiliar_do_Dolar As String = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objeto.CambioDoDolar, False, "", 4)
                ' The exchange text puts the currency codes the other way round from the database
                ' builder: "1,00 <default currency> = " followed by the rate and the document
                ' currency code.
                Dim Objeto_Auxiliar_Cambio As String = "1,00 " & venda.CodigoDaMoedaPadrao & " = " & Objeto_Auxiliar_do_Dolar & venda.CodigoDaMoedaDoDocumento
                Dim MOEDAS As String = Objeto_Auxiliar_Cambio & vbCrLf
                Objeto.InfoDolarLegenda = "Moeda padrão:" & vbCrLf & "Moeda do documento:" & vbCrLf & "Câmbio da moeda:"
                Objeto.InfoDolarValor = "AOA" & vbCrLf & venda.CodigoDaMoedaDoDocumento & vbCrLf & Objeto_Auxiliar_Cambio
            Else
                'O documento Serái designado emKZ
                Objeto.InfoDolarLegenda = "Moeda padrão:" & vbCrLf & "Moeda do documento:"
                Objeto.InfoDolarValor = "AOA" & vbCrLf & "AOA"

            End If


            Objeto.ApelidoDaMoedaPadrao = ApelidoDaMoedaPadrao11

            Objeto.ComentarioZona1 = venda.ComentarioZona1
            Objeto.ComentarioZona2 = venda.ComentarioZona2


            ' Here the advance observation is "OBS: " followed by comment zone 1, whatever the
            ' advance amount; no advance note is built.
            Objeto.AdiantamentoObservacao = "OBS: " & Objeto.ComentarioZona1
            Objeto.InfoMoedaAndCambio = "Moeda: " & "AOA" & vbCrLf & "Câmbio: " & "10.000"


            Objeto.GlobalPorExtensoTextoPADRAO = Objeto.GlobalPorExtensoTextoUSD & "."
            Objeto.GlobalTrocoPADRAOTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objeto.GlobalTrocoUSD, False, venda.CodigoDaMoedaEstrangeira, 4)
            If venda.VendaEmMoedaEstrangeira = False Then
                'A emissão do documento é feita em AKZ 

                Objeto.GlobalTotalGeralEmDolarTextoLegenda = "Contra valor (USD):"
                Objeto.GlobalTotalGeralEmDolarTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objeto.GlobalTotalGeralEmDolar, False, "USD", 4)
                Objeto.GlobalPorExtensoTextoPADRAO = Objeto.GlobalPorExtensoTextoAOA & "."
                Objeto.GlobalTrocoPADRAOTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objeto.GlobalTrocoAOA, False, venda.CodigoDaMoedaPadrao, 4)
                Dim CambioDoDolarAux01 As String = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objeto.CambioDoDolar, True, "AOA", 4)
                Dim CambioDoDolarAux02 As String = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objeto.CambioDoDolar, False, "", 4)
                Dim VariavelAux01 As String = "1,00 " & "USD" & " = " & CambioDoDolarAux01

                Objeto.InfoCambioDoDolarGeral = "Câmbio (USD):" & CambioDoDolarAux02 & ".        Isto é, " & VariavelAux01

                Objeto.InfoMoedaAndCambio = "Moeda: " & "AOA"

                Objeto.GlobalValorLiquidoDuploTexto = "" & Objeto.GlobalValorLiquidoTexto
                Objeto.GlobalValorLiquidoDuploLegenda = Legenda_Valor_Liquido & " (" & Objeto.ApelidoDaMoedaPadrao & "):"


            Else
                'A emissão do documento é feita em doçares

                Dim CambioDoDolarAux01 As String = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objeto.CambioDoDolar, True, "AOA", 4)
                Dim CambioDoDolarAux02 As String = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objeto.CambioDoDolar, False, "", 4)
                Dim VariavelAux01 As String = "1,00 " & "USD" & " = " & CambioDoDolarAux01

                Objeto.InfoCambioDoDolarGeral = "Câmbio (USD):" & CambioDoDolarAux02 & ".        Isto é, " & VariavelAux01

                Objeto.InfoMoedaAndCambio = "Moeda: " & venda.CodigoDaMoedaEstrangeira & vbCrLf & "Câmbio: " & CambioDoDolarAux02


                '#####################################################################
                '#####################################################################
                'Aqui não aparecece os valores de AKZ
                Objeto.GlobalValorLiquidoDuploTexto = Objeto.GlobalValorLiquidoTexto & vbCrLf & Objeto.GlobalTotalGeralEmDolarTexto
                Objeto.GlobalValorLiquidoDuploLegenda = Legenda_Valor_Liquido & " (" & Objeto.ApelidoDaMoedaPadrao & "):" & vbCrLf & "Total à pagar (" & venda.CodigoDaMoedaEstrangeira & "):"
                '#####################################################################
                '#####################################################################

            End If

            Objeto.GlobalValorLiquidoDuploTexto2 = "" & Objeto.GlobalValorLiquidoTexto & vbCrLf & Objeto.GlobalTotalGeralEmDolarTexto
            Objeto.GlobalValorLiquidoDuploLegenda2 = Legenda_Valor_Liquido & " (AOA):" & vbCrLf & "Contra Valor (USD):"


            If venda.VendaEmMoedaEstrangeira = False Then
                Objeto.InfoCambioDoDolarGeral = ""

            End If


            Objeto.MostrarValorEmDolar = False
            If Mostrar_Valor_Em_Dolar50 = False Then
                Objeto.GlobalTotalGeralEmDolarTexto = ""
                Objeto.GlobalTotalGeralEmDolarTextoLegenda = ""
                Objeto.MostrarValorEmDolar = True
            End If

            Objeto.NumeroDePrestacoes = venda.Numero_de_prestacoes
            Objeto.PrazoDePagamento = venda.Prazo_em_dias

            Dim HoraTexto As String = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(venda.Hora_Venda, 2)
            Dim MinutoTexto As String = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(venda.Minuto_Venda, 2)
            Dim SegundoTexto As String = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(venda.Segundo, 2)


            Objeto.HoraVenda = HoraTexto & ":" & MinutoTexto & ":" & SegundoTexto
            Objeto.DataVenda = Converter.FORMATAR_DATA_DD_MM_AAAA_SEPARADOR_TRACO(venda.DataVenda)
            Objeto.DataHoraVenda = Objeto.DataVenda & " " & Objeto.HoraVenda
            Objeto.DataPrazoPgmto = Converter.FORMATAR_DATA_DD_MM_AAAA_SEPARADOR_TRACO(venda.DataPrazoFinalDivida)

            Objeto.CodigoDaVenda = "0"
            Objeto.NumeroDaFacturaAGT = venda.NumeroDaFacturaAGT
            Objeto.OrigemDoDocumento = venda.OrigemDoDocumento
            'NOVO-01
            'SE estiver isento de imposto:
            'atribuir vaziou ao:
            'Codigo do motivo de isenção
            'motivo de isenção

            If Objeto.TaxaDoIVA > 0 Or UCase(Objeto.CodigoDoMotIsencao) = "IVA" Or UCase(Objeto.CodigoDoMotIsencao = "NENHUM") Then
                ' Both sample rows carry a rate of 5 in TaxaDoIVA, so the first operand of the
                ' condition alone clears the exemption code and reason on each row.
                Objeto.CodigoDoMotIsencao = ""
                Objeto.CodigoDoMotIsencaoSufixado = ""
                Objeto.MotivoIsencaoComposto = ""
                Objeto.MotivoIsencao = ""
            Else

            End If
            Dim AuxObejcto_DataCriaco As Date = venda.DataVenda
            Dim DataProcimoTempoDegarantiaAeventuar As Date = AuxObejcto_DataCriaco.AddDays(TempoDeGarantia)


            Objeto.DataFimGarantia = DataProcimoTempoDegarantiaAeventuar
            Objeto.TempoDeGarantiaEmMeses = TempoDeGarantia & " dias"

            Dim PartePequenoDetalheDoProduto_String01 As String = Objeto.Numeracao & "    " & Objeto.NomeProduto & vbCrLf
            Dim PartePequenoDetalheDoProduto_String02 As String = Objeto.QtdProduto & "(" & Objeto.NomeUnidade & ")" & " X " & Objeto.PUintarioComDescontoSemIcTexto
            Dim PartePequenoDetalheDoProduto_String03 As String = "    " & Objeto.TaxaDoIVA & "%" & "    " & Objeto.PUintarioComDescontoComIcTexto & vbCrLf

            Dim PartePequenoDetalheDoProduto_String04 As String = Objeto.PTotalComDescontoComIcTexto & " AOA"

            Dim PartePequenoDetalheDoProduto_String05 As String = ""

            Objeto.FactPeqDescicao = PartePequenoDetalheDoProduto_String01 & PartePequenoDetalheDoProduto_String02 & PartePequenoDetalheDoProduto_String03 & PartePequenoDetalheDoProduto_String04 & Objeto.CodigoDoMotIsencaoSufixado

            Dim ValorTributavel As Double
            Dim ValorNaoTributavel As Double
            ' aqui verifica o tributável de quanto é tributável
            ValorTributavel = 0
            ValorNaoTributavel = 0
            'Aqui verificase Tem imposto
            AuxPTotalSemDesconto = Objeto.PUnitarioComDescontoSemIc
            ' Both sample rows have a positive per-unit tax, so both count as taxable, with 120000
            ' and 20000 before tax; the taxable total reaches 140000 on the second row.
            If Objeto.ImpostoConsumoUnitario > 0 Then

                ValorTributavel = Objeto.PTotalComDescontoSemIC
            Else
                ValorNaoTributavel = Objeto.PTotalComDescontoSemIC
            End If

            Objeto.ValorTributavel = ValorTributavel
            Objeto.ValorNaoTributavel = ValorNaoTributavel

            auxPtotalComdescontoEmQueDoidaTributavel += ValorTributavel
            AuxPTotaComdescontoEmQueDoidaNaoTributavel = ValorNaoTributavel

            Objeto.TotalTributavel = auxPtotalComdescontoEmQueDoidaTributavel
            Objeto.TotalNaoTributavel = AuxPTotaComdescontoEmQueDoidaNaoTributavel

            'aplicar formatos 
            Objeto.GlobalTotalTributavelTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(auxPtotalComdescontoEmQueDoidaTributavel, True, CodigoDaMoedaPadrao50, 4)
            Objeto.GlobalTotalNaoTributavelTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(AuxPTotaComdescontoEmQueDoidaNaoTributavel, True, CodigoDaMoedaPadrao50, 4)
            '********************************************************************************
            If venda.OrigemDoDocumento = "I" Then
                Objeto.OrigemNarracao = "Documento integrado e produzido noutra aplicação."
            ElseIf venda.OrigemDoDocumento = "M" Then
                Objeto.OrigemNarracao = "Documento proveniente de recuperação ou emissão manual"
            Else
                Objeto.OrigemNarracao = ""
            End If
            '********************************************************************************

            Objeto.InfoAnulamento = ""
            Objeto.EstadoDeAnulado = "N"
            If venda.EstaAnulado = True Then
                'Vamos verificar se o Documento foi modificado
                Objeto.EstadoDeAnulado = "A" 'Anulado
                Dim US_autor_da_modificacao As String = venda.UsuarioUltimaModificacao
                If venda.UsuarioUltimaModificacao = "0" Then
                    US_autor_da_modificacao = "Administrador"
                End If
                Dim MoifDataHoje As String = Converter.DE_DATA_COMPLETA_SAFT_PARA_DATA_COMPLETA_CLIENTE_DD_MM_AAAA(venda.DataUltimaModificacao)
                Dim txt_Legenda_01 As String = "DOCUMENTO ANULADO!" & vbCrLf & "Utilizador: " & US_autor_da_modificacao
                Dim txt_Legenda_02 As String = vbCrLf & "Data: " & MoifDataHoje & vbCrLf & "Motivo: " & venda.MotivoUltimaModificacao
                Objeto.InfoAnulamento = txt_Legenda_01 & txt_Legenda_02
            End If

            ContagemDeItens += 1

            Dim BBB1 As String = ""

            If venda.ValorTributavel < venda.Valor_Total_Com_imposto Then
                BBB1 = "Existem alguns produtos sujeitos ao imposto outros não."
            Else
                BBB1 = "Todos produtos estão isentos ao imposto."
            End If

            Objeto.ObservacaoDeImpostos01 = "OBS:" & BBB1


            If venda.Valor_a_prazo > 0 Then
                Objeto.PrazoDePagamento = venda.Prazo_em_dias
                Objeto.PrazoTaxaDeJuros = 0
                Objeto.NumeroDePrestacoes = venda.Numero_de_prestacoes

                Dim VALORTEXTO As String = "PRAZOS DE PAGAMENTO" & vbCrLf & "Valor: " & Format(venda.Valor_a_prazo, "###,##.00 KZ")
                Dim PRAZOTEXTO As String = "Prazo: " & Objeto.PrazoDePagamento & " dias"
                Dim NPRESTACOESTEXTO = "Nº de prestações: " & Objeto.NumeroDePrestacoes
                Dim TAXATEXTO As String = "Taxa de juros: " & Format(Objeto.PrazoTaxaDeJuros, "###,##.00 %")
                Dim JUROSTEXTO As String = "Juros: " & Format(Objeto.PrazoTaxaDeJuros, "###,##.00 KZ")

                Objeto.InfSobreDivida = VALORTEXTO & vbCrLf & PRAZOTEXTO & vbCrLf & NPRESTACOESTEXTO & vbCrLf & TAXATEXTO & vbCrLf & JUROSTEXTO
            Else
                Objeto.PrazoDePagamento = 0
                Objeto.PrazoTaxaDeJuros = 0
                Objeto.NumeroDePrestacoes = 0
            End If


            'aqui a parte de expressao de 2 via e assinatura
            Objeto.InfDe2Via = ""
            If Left(Via50, 1) = "2" And Motrar_Expressao_de_segunda_via50 = True Then

                If Numero_da_via50 = 1 Then
                    Objeto.InfDe2Via = "2ª Via (Em conformidade com o original)"
                Else
                    Objeto.InfDe2Via = "2ª Via-Duplicado (Em conformidade com o Original)"
                End If

            Else
                If Numero_da_via50 = 1 Then
                    Objeto.InfDe2Via = "ORIGINAL"
                Else
                    Objeto.InfDe2Via = "DUPLICADO"
                End If

            End If


            If venda.TipoDeEmissao = "FT" Then
                Dim AuxNarr01 As String = "São " & Objeto.GlobalPorExtensoTextoPADRAO.Replace(".", ";")
                Dim AuxNarr02 As String = " a liquidar até " & Objeto.DataPrazoPgmto & "."
                Objeto.NarrativaDaFactura = AuxNarr01 & AuxNarr02

            ElseIf venda.TipoDeEmissao = "FR" Then
                Dim AuxNarr01 As String = "Recebemos, referente ao pagamento da Factura/Recibo nº " & Objeto.NumeroDaFacturaAGT
                Dim AuxNarr02 As String = ", o valor de " & Objeto.GlobalPorExtensoTextoPADRAO & ""
                Objeto.NarrativaDaFactura = AuxNarr01 & AuxNarr02

            ElseIf venda.TipoDeEmissao = "VD" Then
                Dim AuxNarr01 As String = "Recebemos, referente ao pagamento do documento " & Objeto.NumeroDaFacturaAGT
                Dim AuxNarr02 As String = ", o valor de " & Objeto.GlobalPorExtensoTextoPADRAO & ". Através das seguintes formas de pagamento:"
                Objeto.NarrativaDaFactura = AuxNarr01 & AuxNarr02

            Else
                Dim AuxNarr01 As String = ""
                Dim AuxNarr02 As String = ""
                Objeto.NarrativaDaFactura = ""
            End If

            Dim TextoLegenda_GlobalPorExtensoDolar = ""
            Dim TextoValor_GlobalPorExtensoDolar = ""

            If venda.VendaEmMoedaEstrangeira = True Then
                TextoLegenda_GlobalPorExtensoDolar = "TOTAL POR EXTENSO:" & vbCrLf & "TOTAL EM DÓLAR:"
                TextoValor_GlobalPorExtensoDolar = Objeto.GlobalPorExtensoTextoAOA & vbCrLf & Objeto.GlobalTotalGeralEmDolarTexto
            Else
                If Mostrar_Valor_por_Extenso50 = True And Mostrar_Valor_Em_Dolar50 = False Then
                    TextoLegenda_GlobalPorExtensoDolar += "TOTAL POR EXTENSO:"
                    TextoValor_GlobalPorExtensoDolar = Objeto.GlobalPorExtensoTextoAOA
                ElseIf Mostrar_Valor_por_Extenso50 = False And Mostrar_Valor_Em_Dolar50 = True Then
                    TextoLegenda_GlobalPorExtensoDolar = "TOTAL EM DÓLAR:"
                    TextoValor_GlobalPorExtensoDolar = Objeto.GlobalTotalGeralEmDolarTexto
                Else
                    TextoLegenda_GlobalPorExtensoDolar = ""
                    TextoValor_GlobalPorExtensoDolar = ""
                End If
            End If
            ' The phone and NIF are written onto the loaded sale object itself before the header
            ' is built. The 9-character phone passes the length check, and the 14-character NIF
            ' passes every missing-NIF test, so both appear on each sample row.
            venda.TelefoneDoCliente = "900000001"
            venda.NifDoCliente = "000000000AA000"

            Objeto.TextoLegendaPorExtensoComDolar = TextoLegenda_GlobalPorExtensoDolar
            Objeto.TextoValorPorExtensoComDolar = TextoValor_GlobalPorExtensoDolar


            Dim InfoDoClienteParaCabecalhoGrande0 As String = "Exmo (s) Sr.(s) " & vbCrLf & UCase(venda.Nome_Cliente)
            Dim InfoDoClienteParaCabecalhoGrande01 As String = vbCrLf & "NIF: " & venda.NifDoCliente
            Dim InfoDoClienteParaCabecalhoPequeno1 As String = vbCrLf & "NIF: " & venda.NifDoCliente
            Dim InfoDoClienteParaCabecalhoGrande02 As String = vbCrLf & "TEL: " & venda.TelefoneDoCliente

            If venda.TelefoneDoCliente.Length < 8 Then
                InfoDoClienteParaCabecalhoGrande02 = ""
            End If


            Dim Cf_NifDoConsumidorFinal As String = NÓS_GOSTAMOS.DE_PROGRAMADOR.NIF_ConsumidorFinalFacturas
            Dim Atribuir_Nif_do_Consumidor_Final_Nas_vendas As Boolean = NÓS_GOSTAMOS.DE_PROGRAMADOR.NifDoCompradorEhoDoConsumidorFinal

            ' The length threshold here is 4 characters, not the 6 used by the database builder.
            If UCase(venda.NifDoCliente) = "VAZIO" Or venda.NifDoCliente.Length < 4 Or venda.NifDoCliente = "999999999" Then
                If Atribuir_Nif_do_Consumidor_Final_Nas_vendas = True Then
                    InfoDoClienteParaCabecalhoGrande01 = vbCrLf & "NIF: " & Cf_NifDoConsumidorFinal
                    InfoDoClienteParaCabecalhoPequeno1 = "NIF: " & Cf_NifDoConsumidorFinal
                Else
                    InfoDoClienteParaCabecalhoGrande01 = vbCrLf & "NIF: "
                    InfoDoClienteParaCabecalhoPequeno1 = "" & "NIF: "
                End If
            End If

            ' A fixed address text stands in for the XML address in both the large header and the
            ' delivery narrative.
            Dim AuxEndereco00 As String = "Avenida Exemplo, 10, Cidade Exemplo"
            Dim AuxEndereco As String = vbCrLf & AuxEndereco00

            If AEmpresaEhOConsumidorFinal = True Then
                InfoDoClienteParaCabecalhoGrande01 = vbCrLf & "NIF: " & Cf_NifDoConsumidorFinal
                AuxEndereco = ""
                InfoDoClienteParaCabecalhoPequeno1 = "NIF: " & Cf_NifDoConsumidorFinal

            End If


            Objeto.InfDoClienteParaCabecalhoGrande = InfoDoClienteParaCabecalhoGrande0 & InfoDoClienteParaCabecalhoGrande01 & InfoDoClienteParaCabecalhoGrande02 & AuxEndereco
            Objeto.InfDoClienteParaCabecalhoPequeno = "Cliente: " & venda.Nome_Cliente & vbCrLf & InfoDoClienteParaCabecalhoPequeno1
            Objeto.ObservacaoDoRegimeDoIva = NÓS_GOSTAMOS.DE_EMPRESA2.Regime_do_IVA


            Objeto.NomeCliente = venda.Nome_Cliente
            If UCase(Objeto.NomeCliente = "SN") Then
                Objeto.NomeCliente = "Consumidor Final"

            End If


            'AredeAuxiliarDeEndereco
            Dim AuxEndereco05 As String = "FFFFFFFFFFFFFFFFFFF"

            If UCase(AuxEndereco05) <> "VAZIO" Then
                Objeto.InfEnderecoDetalhaCli = AuxEndereco05
            Else
                Objeto.InfEnderecoDetalhaCli = "----"
            End If

            'Colocar o Predefinido
            If Objeto.TaxaDoIVA > 0 Then
                Objeto.TaxaDoIVAString = FormatNumber(Objeto.TaxaDoIVA, 2) & ""
            Else
                Objeto.TaxaDoIVAString = "0,00"
            End If

            ''*******************************************************************************************************************
            ''*******************************************************************************************************************
            Dim Kit01_aux01 As String = Objeto.NomeProduto & vbCrLf
            Dim Kit01_aux02 As String = Objeto.QtdProduto & "(Un) x " & Objeto.PUintarioComDescontoComIcTexto
            ' Unlike the database builder, the compact description here ends with the line total
            ' before consumption tax.
            Dim Kit01_aux03 As String = "      " & Objeto.PTotalComDescontoSemIcTexto
            Dim aux_nome_produto As String
            aux_nome_produto = Kit01_aux01 & Kit01_aux02 & Kit01_aux03
            Objeto.AuxNomeProdutoDetalhadoFP = aux_nome_produto
            ''*******************************************************************************************************************
            ''*******************************************************************************************************************


            'aqui aiseriracaminho para todos os outros produtos da factura
            Objeto.CaminhoLogo1 = VARIAVEIS_DE_CONEXAO.dalbenia.Caminho_completo_da_foto_do_Logotipo

            Objeto.RodapePublicidadeJALNEVAN = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeSIGE
            Objeto.InfoCertificadoAGT = venda.QuatroDigitosDoHash & "-" & NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeAGT
            ' User names come from EU2 rather than from the sale header. In the database builder
            ' they are the sale's Username and attendant name.
            Objeto.NomeCompletoDoUsuario = EU2.NOME_COMPLETO
            Objeto.NomeDeUsuario = EU2.USER_NAME
            Dim StringINF_03 As String = ""
            Dim CabecalhoDoRelatorio_03 As String = ""
            Dim DespedidaDoRelatorio_03 As String = ""
            Dim LogotiaDaEmpresa As String = ""
            Dim FotoDoFundoDaEmpresa As String = ""
            Dim DadosTelefonico As String = ""
            Dim CabecalhoNaianuxiliar As String = ""
            Dim LegendaModoDeUso As String = ""
            Dim StringINF_BANCO_03 As String = ""
            LegendaModoDeUso = ""
            ' The sample has no training-mode branch. Email, phones, address and region come
            ' straight from NÓS_SOMOS, and the company NIF is taken from NÓS_SOMOS.Contribuinte
            ' when the row is filled.
            CabecalhoNaianuxiliar = NÓS_SOMOS.Email
            DadosTelefonico = NÓS_SOMOS.Telefones

            StringINF_03 = NÓS_SOMOS.Endereco
            CabecalhoDoRelatorio_03 = NÓS_SOMOS.Provincia & " - " & NÓS_SOMOS.Country_Name
            DespedidaDoRelatorio_03 = UCase(NÓS_SOMOS.Designacao)
            LogotiaDaEmpresa = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/Logo.png"
            FotoDoFundoDaEmpresa = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/Fundo.png"

            ' The delivery narrative gets the fixed address and the False final-consumer flag,
            ' together with the loaded sale's dates and delivery flag.
            Objeto.NarrativaDataEntrega = ModuloRelatorio.CRIAR_NARRACAO_DA_FACTURA(venda.DataVenda, venda.DataEntregaProduto, AuxEndereco00, venda.FizemosEntregaAoDomicilio, AEmpresaEhOConsumidorFinal)


            Dim Objeto_DOBANCO As New ContaBancariaINF(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

            Objeto_DOBANCO = NÓS_GOSTAMOS.DE_BANCOS


            StringINF_BANCO_03 = Objeto_DOBANCO.DadosDasContas

            Dim Apelidos_dosbancos01 As String = ""
            Dim NRsdConta_dosbancos01 As String = ""
            Dim IBANs_dosbancos01 As String = ""
            Dim j As Integer = 0
            For Each Banco In NÓS_GOSTAMOS.LISTA_DE_BANCOS
                j = j + 1
                Dim F As String = vbCrLf
                If j = 1 Then
                    F = ""
                End If
                Apelidos_dosbancos01 = Apelidos_dosbancos01 & F & Banco.Apelido_do_Banco01
                NRsdConta_dosbancos01 = NRsdConta_dosbancos01 & F & Banco.Numero_de_Conta01
                IBANs_dosbancos01 = IBANs_dosbancos01 & F & Banco.IBAN01
            Next
            Objeto.BancosTodosApelidos = Apelidos_dosbancos01
            Objeto.BancosTodasContas = NRsdConta_dosbancos01
            Objeto.BancosIbans = IBANs_dosbancos01

            Objeto.LegendaModoDeUso = LegendaModoDeUso
            Objeto.NifDaEmpresa = NÓS_SOMOS.Contribuinte
            Objeto.EmailDaEmpresa = CabecalhoNaianuxiliar
            Objeto.DadoTelefonico = DadosTelefonico
            Objeto.EnderecoDaEmpresa = StringINF_03
            Objeto.NomeDaEmpresa = DespedidaDoRelatorio_03
            Objeto.LogoDaEmpresa = LogotiaDaEmpresa
            Objeto.FotoDoFundo = FotoDoFundoDaEmpresa

            Dim CabecalhoNaianANTES01 As String = "NIF: " & Objeto.NifDaEmpresa & vbCrLf
            Dim CabecalhoNaianANTES02 As String = Objeto.EnderecoDaEmpresa & vbCrLf
            Dim CabecalhoNaianANTES03 As String = CabecalhoDoRelatorio_03 & vbCrLf
            Dim CabecalhoNaianANTES04 As String = "Email: " & Objeto.EmailDaEmpresa & vbCrLf
            Dim CabecalhoNaianANTES05 As String = "Tel: " & Objeto.DadoTelefonico

            Objeto.CabecalhoDoRelatorio = CabecalhoNaianANTES01 & CabecalhoNaianANTES02 & CabecalhoNaianANTES03 & CabecalhoNaianANTES04 & CabecalhoNaianANTES05

            Objeto.InfBancariaDaEmpresa = StringINF_BANCO_03

            Dim DataDeAgoraDia As String = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
            Dim DataDeAgoraMes As String = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Month, 2)

            Objeto.DataAssinatura = UCase(NÓS_SOMOS.City) & ", AOS " & DataDeAgoraDia & " DE " & Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month) & " DE " & Now.Year
            Objeto.DataDeAgora = Left(Now.Date, 10)
            Objeto.RodapeDespedida1 = "Obrigado pela vossa Prferência." & vbCrLf & "Volte sempre"

            Objeto.AuxCorDoModeloDaFactura = "Red"

            If NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste = True Then
                Objeto.TextoDeProformidade = "FACTURA PRÓ-FORMA"
                Objeto.TextoModeloFactura = Modelo_da_factura50
            Else
                Objeto.TextoDeProformidade = ""
                Objeto.TextoModeloFactura = ""
            End If

            ListaDeDetalhe.Add(Objeto)
        Next

        ' The list always holds exactly two rows, in loop order, unless an exception ends the
        ' method first.
        Return ListaDeDetalhe
    End Function
End Class
