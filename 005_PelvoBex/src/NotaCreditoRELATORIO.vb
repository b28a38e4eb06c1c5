' Builds the rows of a credit-note report, one NotaCreditoRELATORIO per detail line of a
' contra-sale, each carrying the line's own prices and texts plus the document totals, company
' header, client block and footer. LISTAR_TODAS_CONTRA_VENDA loads the sale header once through
' ContraVendaParaRelatorio.BUSCAR_UMA_VENDA and reads the detail lines with a parameterised OleDb
' query. It adds each line's values to running sums held outside the loop, so every row's Global
' and page totals cover the rows up to and including itself, and the last row holds the full
' document figures. When the sale code is "0", empty or "VAZIO", it hands off to the private
' LISTAR_TODAS_CONTRA_VENDA_TESTE instead, which builds one fixed sample line from
' BUSCAR_UMA_VENDA_TESTE. Both paths read company, currency, page-size and mode settings from the
' shared NAVEGANDO, VARIAVEIS_DE_CONEXAO.dalbenia and ModuloRelatorio objects.
Imports Torvalor
Imports Lanrobex
Partial Public Class NotaCreditoRELATORIO

    ''' <summary>
    ''' This stores a connection string on the instance. The list methods below open their own
    ''' connection from VARIAVEIS_DE_CONEXAO.dalbenia instead.
    ''' </summary>
    Public Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub

#Region "Gestão de listas"
    ''' <summary>
    ''' Returns the report rows for one contra-sale, or an empty list when it has no detail lines.
    ''' Via50 and Motrar_Expressao_de_segunda_via50 together decide the second-copy wording.
    ''' Numero_da_via50 picks the original or duplicate text. Modelo_da_factura50 appears only in
    ''' test mode. When Mostrar_Valor_Em_Dolar50 is False, the dollar counter-value texts are
    ''' blanked.
    ''' </summary>
    Public Function LISTAR_TODAS_CONTRA_VENDA(ByVal Codigo_da_Venda50 As String, ByVal Via50 As Integer,
                                              ByVal Motrar_Expressao_de_segunda_via50 As Boolean,
                                              ByVal Modelo_da_factura50 As String, ByVal Numero_da_via50 As Integer,
                                              ByVal Mostrar_Valor_Em_Dolar50 As Boolean) As List(Of NotaCreditoRELATORIO)

        ' Three sale codes count as "no sale" and go to the sample path: "0", "" and "VAZIO" in
        ' any letter case. Any other value is treated as a real CodigoContraVenda.
        If Codigo_da_Venda50 <> "0" And Codigo_da_Venda50 <> "" And
            UCase(Codigo_da_Venda50) <> "VAZIO" Then

            ' In the non-training branch this instance is replaced by
            ' NAVEGANDO.NÓS_GOSTAMOS.DE_BANCOS before DadosDasContas is read. The training branch
            ' takes bank data from program settings and does not read it.
            Dim ContaBancariaII As New ContaBancariaINF(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            ' Used only to fetch the current USD rate when the sale was not made in a foreign
            ' currency.
            Dim MoedaObjc As New Moeda(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            Dim ContraVendaRegistada As New ContraVendaParaRelatorio 'Média Scope
            ' The header record is fetched once and shared by every row. It supplies the client,
            ' document currency, dates, financial discount, advance, exchange rate, note type and
            ' annulment data.
            ContraVendaRegistada = ContraVendaParaRelatorio.BUSCAR_UMA_VENDA(Codigo_da_Venda50)
            ' This currency nickname goes into the "Total à pagar" legend of every row.
            Dim ApelidodaMoeda As String = NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO.ApelidoDaMoeda
            'Conexão remota
            Dim Ligacao2 As New OleDb.OleDbConnection
            Dim objCommand As New OleDb.OleDbCommand
            Dim Condicao As String
            Dim StringDeConexao As String = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
            Dim SQLString As String  'Command
            'Fim da conexão remota
            Ligacao2.ConnectionString = StringDeConexao
            ' The connection is opened before the Try, so a failure to open throws without
            ' reaching Finally. Once open, Finally closes it whether the rows are read fully or an
            ' exception escapes mid-loop.
            Ligacao2.Open()
            Try

            Dim CampoPequeno, CampoLongo, Campo_condicional, Campo_Composto, Sql_final As String
            ' The fragments are joined with no separator, so each one except the last must end
            ' with a comma. The reader indices below depend on this exact column order.
            CampoPequeno = "CodigoContraVenda, CodigoProduto, PrecoUnitario,"
            CampoLongo = "Quantidade, ImpostoDeConsumo, TaxaDoImpostoDeConsumo, DesignacaoDoProduto,"
            Campo_condicional = "DescontoComercial, TempoDeGarantia, MotivoDaIsensao, CodigoMotivo, CodigoDoImposto, NomeDoImposto,"
            Campo_Composto = "CodigoCategoriaImposto, CodigoVendaOrigem,TaxaDoDesconto"
            Sql_final = ""
            ' OleDb binds "?" placeholders by position, not by name. The single parameter added
            ' below fills this one placeholder, and its "@CodigoContraVenda" name plays no part in
            ' the match.
            Condicao = " WHERE CodigoContraVenda = ?"
            ' Resulting column positions: 0 CodigoContraVenda, 1 CodigoProduto, 2 PrecoUnitario, 3
            ' Quantidade, 4 ImpostoDeConsumo, 5 TaxaDoImpostoDeConsumo, 6 DesignacaoDoProduto, 7
            ' DescontoComercial, 8 TempoDeGarantia, 9 MotivoDaIsensao, 10 CodigoMotivo, 11
            ' CodigoDoImposto, 12 NomeDoImposto, 13 CodigoCategoriaImposto, 14 CodigoVendaOrigem,
            ' 15 TaxaDoDesconto.
            SQLString = "SELECT " & CampoPequeno & CampoLongo & Campo_condicional & Campo_Composto & Sql_final & " FROM tb03DetalheContraVendaMercadorias" & Condicao & ""
            objCommand.CommandText = SQLString
            objCommand.CommandType = CommandType.Text
            objCommand.Connection = Ligacao2
            objCommand.Parameters.AddWithValue("@CodigoContraVenda", Codigo_da_Venda50)
            ' Each successful Read produces exactly one report row, in the order the database
            ' returns the detail lines.
            Dim leitor As OleDb.OleDbDataReader = objCommand.ExecuteReader
            Dim LISTA_DE_RECIBOS As New List(Of NotaCreditoRELATORIO)
            ' The line counter is 1-based. It drives both the printed order number and the
            ' assignment of lines to page totals.
            Dim contador_de_linhas As Integer = 0
            Dim somador As Double = 0 'Somador para Valor Liquido
            Dim Contador_Bruto As Integer = 0 'Contador para calcular Valor Bruto

            Dim Soma_de_Desconto_Comercial As Double = 0
            ' The financial discount is a document-level amount taken from the header. It is never
            ' summed per line, but it is subtracted again each time the totals are recomputed.
            Dim Somador_de_Desconto_Financeiro As Double = ContraVendaRegistada.Valor_Desconto_Financeiro
            '************************************************************************************
            Dim Somador_Valor_Sem_Desconto As Double = 0
            Dim Somador_sem_imposto As Double = 0
            Dim Somador_De_Imposto_Consumo As Double = 0
            Dim Somador_Valor_Liquido_Apos_Desconto As Double = 0
            Dim somador_Valor_Liquido_Apos_Financeiro As Double = 0
            Dim somadorDesconcontoComercial As Double = 0
            Dim somadorImposto As Double = 0
            ' These three page totals live outside the loop, so they accumulate across rows rather
            ' than restarting for each line.
            Dim UniversalTotalDaPagina1 As Double = 0
            Dim UniversalTotalDaPagina2 As Double = 0
            Dim UniversalTotalDaPagina3 As Double = 0
            '******************************************************************************

            While leitor.Read

                ' Incremented before use, so the first line gets count 1.
                contador_de_linhas = contador_de_linhas + 1
                ' A fresh row object is created for each detail line and filled field by field
                ' below.
                Dim Nota_recibo As New NotaCreditoRELATORIO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)


                ' Cleared here and set from the header's origin-document date after the totals are
                ' built.
                Nota_recibo.DataDocOrigem = ""
                Nota_recibo.NumeroOrdem = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(contador_de_linhas, 2)
                Nota_recibo.IdContraVenda = Codigo_da_Venda50
                Nota_recibo.IdContraVendaAGT = ContraVendaRegistada.CodigoContraVendaAGT
                Nota_recibo.CodigoVendaOrigemAGT = ContraVendaRegistada.CodigotraVendaOrigemAGT

                Dim CodigoDoProdutoObjecto As String = leitor(0)
                Dim DesignacaoDoProduto As String = leitor(1)
                ' The reader values convert implicitly to the target types. A NULL in any column
                ' assigned to a String, Double or Integer raises an InvalidCastException, because
                ' DBNull does not convert to those types; only position 11 goes into an Object.
                Nota_recibo.PercoUnitarioSemDesconto = leitor(2)
                Nota_recibo.Quantidade = leitor(3) 'Quantidade
                Nota_recibo.ImpostoUnitario = leitor(4) 'Imposto de Consumo
                Nota_recibo.TaxaDoImposto = leitor(5) 'Taxa do Imposto Unitario
                Nota_recibo.NomeProduto = leitor(6) 'Designação do Produto
                ' Position 7 is DescontoComercial, an amount per unit that is subtracted from the
                ' unit price below. It is not a percentage.
                Nota_recibo.DescontoUnitario = leitor(7) 'Valor do Desconto Unitario 
                Dim Em_fase_de_teste As Integer = leitor(8)
                Nota_recibo.NomeDoMotivodeIsencao = leitor(9) '"MotivoDaIsensao"
                Nota_recibo.CodigoMotivo = leitor(10) '"CodigoMotivo"
                Dim Codigo_do_imposto As Object = leitor(11) '"CodigoDoImposto"
                Dim Nome_do_imposto As String = leitor(12) '"NomeDoImposto"
                Dim Codigo_Categoria_Imposto As String = leitor(13) '"CodigoCategoriaImposto"
                Dim Codigo_da_venda_origem As String = leitor(14) '"CodigoVendaOrigem"
                ' Position 15 is the commercial discount rate. It feeds both the percentage field
                ' and the displayed unit-discount text.
                Dim Taxa_do_Desconto_comercial As Double = leitor(15) '"TaxaDoDesconto"
                '***********************************************************************************************

                Nota_recibo.ImpostoTotal = Nota_recibo.ImpostoUnitario * Nota_recibo.Quantidade
                ' The line's total discount amount is the unit discount times the quantity, at
                ' precision 4. Its 2-decimal form is added to the document's commercial-discount
                ' sum further down.
                Dim Desconto_total As Double = Converter.DEFINIR_PRECISAO_DECIMAL(Nota_recibo.DescontoUnitario * Nota_recibo.Quantidade, 4)
                Nota_recibo.DescontoComercialUnitarioPercentual = Converter.DEFINIR_PRECISAO_DECIMAL(Taxa_do_Desconto_comercial, 3)
                Dim Codigo_do_motivo_composto As String = ""

                ' A motive code other than "IVA" (any case) is appended in brackets to the product
                ' name. For example, code "M07" turns "Cabo" into "Cabo [M07]". The bracket text
                ' is also kept for MotivoIsencaoComposto.
                If UCase(Nota_recibo.CodigoMotivo) <> "IVA" Then

                    Codigo_do_motivo_composto = " [" & Nota_recibo.CodigoMotivo & "]"

                    Nota_recibo.NomeProduto = Nota_recibo.NomeProduto + Codigo_do_motivo_composto

                End If

                ' Gives " [M07]" followed by the exemption name, or the name alone for "IVA". The
                ' tax-rate check near the end of the loop may clear it again.
                Nota_recibo.MotivoIsencaoComposto = Codigo_do_motivo_composto & Nota_recibo.NomeDoMotivodeIsencao

                ' The percentage is formatted with the document currency code at precision 4, like
                ' the money fields.
                Nota_recibo.DescontoComercialUnitarioPercentualTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Nota_recibo.DescontoComercialUnitarioPercentual, False, ContraVendaRegistada.CodigoDaMoedaDoDocumento, 4)

                Nota_recibo.CodigoDaMoeda = ContraVendaRegistada.CodigoDaMoedaDoDocumento
                Nota_recibo.NomeCliente = ContraVendaRegistada.Nome_Cliente


                ' Price chain per line. For unit price 1000, unit discount 100, unit tax 126 and
                ' quantity 2: net unit price is 900 and unit price with tax is 1026. The total
                ' without discount is 2000, without tax 1800, and with tax 2052.
                Nota_recibo.PercoUnitarioComDescontoSemImposto = Nota_recibo.PercoUnitarioSemDesconto - Nota_recibo.DescontoUnitario 'Atribuição importante

                Nota_recibo.PrecoUnitarioComImposto = Nota_recibo.PercoUnitarioComDescontoSemImposto + Nota_recibo.ImpostoUnitario
                Nota_recibo.PrecoTotalSemDesconto = Nota_recibo.PercoUnitarioSemDesconto * Nota_recibo.Quantidade ' Atribuição importante

                Nota_recibo.PrecoTotalSemImposto = Nota_recibo.PercoUnitarioComDescontoSemImposto * Nota_recibo.Quantidade
                Nota_recibo.PrecoTotalComImposto = Nota_recibo.PrecoUnitarioComImposto * Nota_recibo.Quantidade


                ' Date and time come from the header, so every row of the note shows the same
                ' emission stamp.
                Nota_recibo.DataEmissaDaNota = Converter.FORMATAR_DATA_DD_MM_AAAA_SEPARADOR_TRACO(ContraVendaRegistada.DataVenda)

                ' Hour, minute and second are each formatted to length 2 before being joined with
                ' colons.
                Dim Hora_de_recibo As String = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(ContraVendaRegistada.Hora_Venda, 2)
                Dim Minuto_de_recibo As String = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(ContraVendaRegistada.Minuto_Venda, 2)
                Dim Segundo_de_recibo As String = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(ContraVendaRegistada.Segundo_Venda, 2)
                Nota_recibo.HoraEmissaDaNota = Hora_de_recibo & ":" & Minuto_de_recibo & ":" & Segundo_de_recibo
                Nota_recibo.DataHoraEmissaDaNota = Nota_recibo.DataEmissaDaNota & " " & Nota_recibo.HoraEmissaDaNota
                ' A running sum of line totals with tax. TotalFinalLiquido therefore equals the
                ' whole-document sum only on the last row.
                somador = somador + Nota_recibo.PrecoTotalComImposto

                ' A new converter is created for each row to write the running sum in words.
                Dim Conversor As New NumeroPorExtenso
                Nota_recibo.TotalFinalLiquido = somador
                Nota_recibo.TotalPorExtenso = Conversor.CONVERTER_PARA_EXTENSO_AOA(somador)
                Nota_recibo.TotalFinalLiquidoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Nota_recibo.TotalFinalLiquido, False, ContraVendaRegistada.CodigoDaMoedaDoDocumento, 4)
                Somador_Valor_Liquido_Apos_Desconto = Nota_recibo.TotalFinalLiquido
                'Para alocar o Desconto Comercial
                Nota_recibo.PercoUnitarioSemDescontoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Nota_recibo.PercoUnitarioSemDesconto, False, ContraVendaRegistada.CodigoDaMoedaDoDocumento, 4)
                ' The unit-discount text is built from the percentage rate read from
                ' TaxaDoDesconto, while DescontoUnitario holds the amount that was subtracted from
                ' the price.
                Nota_recibo.DescontoUnitarioTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Taxa_do_Desconto_comercial, False, ContraVendaRegistada.CodigoDaMoedaDoDocumento, 4)
                'Para alocar o Desconto Comercial
                Nota_recibo.PercoUnitarioComDescontoSemImpostoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Nota_recibo.PercoUnitarioComDescontoSemImposto, False, ContraVendaRegistada.CodigoDaMoedaDoDocumento, 4)
                ' The tax rate is formatted with an empty currency code, so no currency label is
                ' attached.
                Nota_recibo.TaxaDoImpostoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Nota_recibo.TaxaDoImposto, False, "", 4)
                Nota_recibo.ImpostoUnitarioTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Nota_recibo.ImpostoUnitario, False, ContraVendaRegistada.CodigoDaMoedaDoDocumento, 4)
                Nota_recibo.PrecoUnitarioComImpostoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Nota_recibo.PrecoUnitarioComImposto, False, ContraVendaRegistada.CodigoDaMoedaDoDocumento, 4)
                ' The True flag and "Un" are passed so the quantity is formatted as a measured
                ' amount rather than money.
                Dim Quantidade_e_medida As String = Converter.COLOCAR_NO_FORMATO_CLIENTE(Nota_recibo.Quantidade, True, "Un", 4)
                Nota_recibo.QuantidadeTexto = "" & Quantidade_e_medida
                Nota_recibo.PrecoTotalSemImpostoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Nota_recibo.PrecoTotalSemImposto, False, ContraVendaRegistada.CodigoDaMoedaDoDocumento, 4)
                Nota_recibo.PrecoTotalComImpostoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Nota_recibo.PrecoTotalComImposto, False, ContraVendaRegistada.CodigoDaMoedaDoDocumento, 4)
                Nota_recibo.PrecoTotalSemImposto = Nota_recibo.PercoUnitarioComDescontoSemImposto * Nota_recibo.Quantidade

                'Início com valores para declaração compacta
                Somador_Valor_Sem_Desconto = Somador_Valor_Sem_Desconto + Converter.DEFINIR_PRECISAO_DECIMAL(Nota_recibo.PrecoTotalSemDesconto, 2)
                Somador_sem_imposto = Somador_sem_imposto + Converter.DEFINIR_PRECISAO_DECIMAL(Nota_recibo.PrecoTotalSemImposto, 2)
                Soma_de_Desconto_Comercial = Soma_de_Desconto_Comercial + Converter.DEFINIR_PRECISAO_DECIMAL(Desconto_total, 2)
                Somador_De_Imposto_Consumo = Somador_De_Imposto_Consumo + Converter.DEFINIR_PRECISAO_DECIMAL(Nota_recibo.ImpostoTotal, 2)
                ' The combined discount is the commercial sum so far plus the header's financial
                ' discount.
                somadorDesconcontoComercial = Soma_de_Desconto_Comercial + Somador_de_Desconto_Financeiro
                ' Lines with 1800 and 500 net and 252 and 70 tax give Somador_sem_imposto 2300,
                ' tax 322 and 2622 here. With a financial discount of 100, somadorImposto becomes
                ' 2522. An advance of 500 then leaves a net of 2022 on the next line.
                somador_Valor_Liquido_Apos_Financeiro = Somador_sem_imposto + Somador_De_Imposto_Consumo
                somadorImposto = Converter.DEFINIR_PRECISAO_DECIMAL(somador_Valor_Liquido_Apos_Financeiro - Somador_de_Desconto_Financeiro, 2)
                Somador_Valor_Liquido_Apos_Desconto = Converter.DEFINIR_PRECISAO_DECIMAL(somadorImposto - ContraVendaRegistada.Valor_Adiantado, 2)
                ' CambioDoDolarTexto is formatted from the header's rate before the replacement
                ' below, so for a local-currency sale it still shows the header rate while
                ' CambioDoDolar holds the current USD rate.
                Nota_recibo.CambioDoDolar = ContraVendaRegistada.TaxaDeCambio
                Nota_recibo.CambioDoDolarTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(ContraVendaRegistada.TaxaDeCambio, False, "", 4)
                ' A sale not made in a foreign currency takes the current USD rate from Moeda
                ' instead of the rate stored with the sale.
                If ContraVendaRegistada.VendaEmMoedaEstrangeira = False Then Nota_recibo.CambioDoDolar = MoedaObjc.BUSCAR_TAXA_POR_CODIGO("USD")
                ' The counter-value is net divided by rate at precision 2. For example, 2022 at a
                ' rate of 800 gives 2.5275 before precision is applied. A rate of 0 yields an
                ' infinite or NaN Double rather than an exception.
                Nota_recibo.GlobalTotalGeralEmDolar = Converter.DEFINIR_PRECISAO_DECIMAL(Somador_Valor_Liquido_Apos_Desconto / Nota_recibo.CambioDoDolar, 2)
                Nota_recibo.GlobalTotalGeralEmDolarTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Nota_recibo.GlobalTotalGeralEmDolar, False, ContraVendaRegistada.CodigoDaMoedaEstrangeira, 4)

                ' All the Global texts are rewritten on every row from the running sums. Earlier
                ' rows carry partial totals and the last row carries the full ones.
                Nota_recibo.GlobalTotalSemDescontoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Somador_Valor_Sem_Desconto, False, ContraVendaRegistada.CodigoDaMoedaDoDocumento, 4)
                Nota_recibo.GlobalTotalComDescontoSemIcTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Somador_sem_imposto, False, ContraVendaRegistada.CodigoDaMoedaDoDocumento, 4)
                Nota_recibo.GlobalTotalComDescontoComIcTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(somador_Valor_Liquido_Apos_Financeiro, False, ContraVendaRegistada.CodigoDaMoedaDoDocumento, 4)
                Nota_recibo.GlobalValorLiquidoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Somador_Valor_Liquido_Apos_Desconto, False, ContraVendaRegistada.CodigoDaMoedaDoDocumento, 4)

                Nota_recibo.GlobalImpostoConsumoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Somador_De_Imposto_Consumo, False, ContraVendaRegistada.CodigoDaMoedaDoDocumento, 4)
                Nota_recibo.GlobalDescontoFinanceiroTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Somador_de_Desconto_Financeiro, False, ContraVendaRegistada.CodigoDaMoedaDoDocumento, 4)
                Nota_recibo.GlobalDescontoComercialTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Soma_de_Desconto_Comercial, False, ContraVendaRegistada.CodigoDaMoedaDoDocumento, 4)
                Nota_recibo.GlobalDescontoTodosTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(somadorDesconcontoComercial, False, ContraVendaRegistada.CodigoDaMoedaDoDocumento, 4)

                Dim ConversorII As New NumeroPorExtenso
                ' The net is written in words in the local currency, and the dollar counter-value
                ' in words as USD. The standard wording defaults to the USD text until the branch
                ' below decides.
                Nota_recibo.GlobalPorExtensoTextoAOA = ConversorII.CONVERTER_PARA_EXTENSO_AOA(Somador_Valor_Liquido_Apos_Desconto)
                Nota_recibo.GlobalPorExtensoTextoUSD = ConversorII.CONVERTER_PARA_EXTENSO_AOA_USD_EUR(Nota_recibo.GlobalTotalGeralEmDolar, "USD")
                Nota_recibo.GlobalTotalGeralEmDolar = Converter.DEFINIR_PRECISAO_DECIMAL(Somador_Valor_Liquido_Apos_Desconto / Nota_recibo.CambioDoDolar, 2)
                Nota_recibo.GlobalTotalGeralEmDolarTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Nota_recibo.GlobalTotalGeralEmDolar, False, ContraVendaRegistada.CodigoDaMoedaEstrangeira, 4)
                ' The default legend names the header's foreign currency code. A local-currency
                ' sale overrides it with "USD" below.
                Nota_recibo.GlobalTotalGeralEmDolarTextoLegenda = "Contra valor (" & ContraVendaRegistada.CodigoDaMoedaEstrangeira & "):"
                Nota_recibo.ApelidoDaMoedaPadrao = ApelidodaMoeda
                Nota_recibo.GlobalPorExtensoTextoPADRAO = Nota_recibo.GlobalPorExtensoTextoUSD & "."
                ' For a local-currency sale the note shows one total, the AOA wording, "Moeda:
                ' AOA" and a USD counter-value. A foreign-currency sale shows the currency and
                ' rate, and both totals on two lines with matching two-line legends.
                If ContraVendaRegistada.VendaEmMoedaEstrangeira = False Then
                    Nota_recibo.GlobalTotalGeralEmDolarTextoLegenda = "Contra valor (" & "USD" & "):"
                    Nota_recibo.GlobalTotalGeralEmDolarTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Nota_recibo.GlobalTotalGeralEmDolar, False, "USD", 4)
                    Nota_recibo.GlobalPorExtensoTextoPADRAO = Nota_recibo.GlobalPorExtensoTextoAOA & "."
                    Dim InfoCambio As String = Converter.COLOCAR_NO_FORMATO_CLIENTE(Nota_recibo.CambioDoDolar, True, "AOA", 4)
                    Dim InfoCambio2 As String = Converter.COLOCAR_NO_FORMATO_CLIENTE(Nota_recibo.CambioDoDolar, False, "", 4)
                    Dim InfoTotal As String = "1,00 USD" & " =" & " " & InfoCambio
                    Nota_recibo.InfoMoedaAndCambio = "Moeda: " & "AOA"

                    Nota_recibo.GlobalValorLiquidoDuploTexto = "" & Nota_recibo.GlobalValorLiquidoTexto
                    Nota_recibo.GlobalValorLiquidoDuploLegenda = "Total à pagar (" & Nota_recibo.ApelidoDaMoedaPadrao & "):"
                Else
                    Dim InfoCambio As String = Converter.COLOCAR_NO_FORMATO_CLIENTE(Nota_recibo.CambioDoDolar, True, "AOA", 4)
                    Dim InfoCambio2 As String = Converter.COLOCAR_NO_FORMATO_CLIENTE(Nota_recibo.CambioDoDolar, False, "", 4)
                    Dim InfoTotal As String = "1,00 USD" & " =" & " " & InfoCambio
                    ' The rate is formatted without a currency label so it reads as a bare number
                    ' after "Câmbio:".
                    Nota_recibo.InfoMoedaAndCambio = "Moeda: " & ContraVendaRegistada.CodigoDaMoedaEstrangeira & vbCrLf & "Câmbio: " & InfoCambio2
                    Nota_recibo.GlobalValorLiquidoDuploTexto = "" & Nota_recibo.GlobalValorLiquidoTexto & vbCrLf & Nota_recibo.GlobalTotalGeralEmDolarTexto
                    Nota_recibo.GlobalValorLiquidoDuploLegenda = "Total à pagar (" & Nota_recibo.ApelidoDaMoedaPadrao & "):" & vbCrLf & "Total à pagar (" & ContraVendaRegistada.CodigoDaMoedaEstrangeira & "):"
                End If

                'Fim com valores para declaração compacta
                Nota_recibo.DataDocOrigem = Converter.FORMATAR_DATA_DD_MM_AAAA_SEPARADOR_TRACO(ContraVendaRegistada.DataDocOrigem)

                ' The three page sizes act as cumulative row limits. With 10, 25 and 40, rows 1–10
                ' add to page 1, rows 11–25 to page 2 and rows 26–40 to page 3. Rows past the
                ' third limit add to no page total.
                Dim Numero_de_Produtos_por_pagina_01 As Integer = ModuloRelatorio.Numero_de_Produtos_por_pagina_01_Geral
                Dim Numero_de_Produtos_por_pagina_02 As Integer = ModuloRelatorio.Numero_de_Produtos_por_pagina_02_Geral
                Dim Numero_de_Produtos_por_pagina_03 As Integer = ModuloRelatorio.Numero_de_Produtos_por_pagina_03_Geral

                If contador_de_linhas <= Numero_de_Produtos_por_pagina_01 Then

                    UniversalTotalDaPagina1 = UniversalTotalDaPagina1 + Nota_recibo.PrecoTotalComImposto

                ElseIf contador_de_linhas > Numero_de_Produtos_por_pagina_01 And contador_de_linhas <= Numero_de_Produtos_por_pagina_02 Then
                    UniversalTotalDaPagina2 = UniversalTotalDaPagina2 + Nota_recibo.PrecoTotalComImposto
                ElseIf contador_de_linhas > Numero_de_Produtos_por_pagina_02 And contador_de_linhas <= Numero_de_Produtos_por_pagina_03 Then
                    UniversalTotalDaPagina3 = UniversalTotalDaPagina3 + Nota_recibo.PrecoTotalComImposto
                End If


                ' Every row receives the page totals accumulated so far, each at precision 2. Ate2
                ' and Ate3 are carried sums: pages 1–2, and pages 1–3.
                Nota_recibo.UniversalTotalDaPagina1 = Converter.DEFINIR_PRECISAO_DECIMAL(UniversalTotalDaPagina1, 2)
                Nota_recibo.UniversalTotalDaPagina2 = Converter.DEFINIR_PRECISAO_DECIMAL(UniversalTotalDaPagina2, 2)
                Nota_recibo.UniversalTotalDaPagina3 = Converter.DEFINIR_PRECISAO_DECIMAL(UniversalTotalDaPagina3, 2)

                Nota_recibo.UniversalTotalDaPaginaAte2 = Converter.DEFINIR_PRECISAO_DECIMAL(Nota_recibo.UniversalTotalDaPagina1 + Nota_recibo.UniversalTotalDaPagina2, 2)
                Nota_recibo.UniversalTotalDaPaginaAte3 = Converter.DEFINIR_PRECISAO_DECIMAL(Nota_recibo.UniversalTotalDaPagina1 + Nota_recibo.UniversalTotalDaPagina2 + Nota_recibo.UniversalTotalDaPagina3, 2)

                ' Page totals are formatted with an empty currency code.
                Nota_recibo.UniversalTotalDaPagina1Texto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Nota_recibo.UniversalTotalDaPagina1, False, "", 4)
                Nota_recibo.UniversalTotalDaPagina2Texto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Nota_recibo.UniversalTotalDaPagina2, False, "", 4)
                Nota_recibo.UniversalTotalDaPagina3Texto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Nota_recibo.UniversalTotalDaPagina3, False, "", 4)
                Nota_recibo.UniversalTotalDaPaginaAte2Texto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Nota_recibo.UniversalTotalDaPaginaAte2, False, "", 4)
                Nota_recibo.UniversalTotalDaPaginaAte3Texto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Nota_recibo.UniversalTotalDaPaginaAte3, False, "", 4)

                ' Annulment wording is the default. Only a header note type of "PARCIAL" (any
                ' case) switches the note to rectification wording.
                Dim TituloAtomico As String = "anular"
                Nota_recibo.OperacaodaEmissao = "ANULAÇÃO"
                Nota_recibo.TituloDaOperacao = "Documento de origem:"
                If UCase(ContraVendaRegistada.TipoDeNota) = "PARCIAL" Then
                    TituloAtomico = "rectificar"
                    Nota_recibo.OperacaodaEmissao = "RECTIFICAÇÃO"
                    Nota_recibo.TituloDaOperacao = "Documento de Origem:"

                End If

                ' Via50 is an Integer, so Left converts it to text and compares the first digit.
                ' Any via starting with 2 (2, 20, 21…) counts as a second copy when the flag is
                ' True. Otherwise Numero_da_via50 = 1 gives "ORIGINAL" and any other number gives
                ' "DUPLICADO".
                If Left(Via50, 1) = "2" And Motrar_Expressao_de_segunda_via50 = True Then
                    If Numero_da_via50 = 1 Then
                        Nota_recibo.InfDe2Via = "2ª Via (Em conformidade com o original)"
                    Else
                        Nota_recibo.InfDe2Via = "2ª Via-Duplicado (Em conformidade com o Original)"
                    End If
                Else

                    If Numero_da_via50 = 1 Then
                        Nota_recibo.InfDe2Via = "ORIGINAL"
                    Else
                        Nota_recibo.InfDe2Via = "DUPLICADO"
                    End If

                End If

                Dim ConversorIII As New NumeroPorExtenso
                ' The narrative reads "...para anular o seguinte documento: <origin AGT code>."
                ' followed by a new line and "MOTIVO: <reason>.", with "rectificar" replacing
                ' "anular" for partial notes.
                Dim ParteUm As String = "Servimo-nos da presente nota de Crédito para " & TituloAtomico & " o seguinte "
                Dim ParteDois As String = "documento: " & ContraVendaRegistada.CodigotraVendaOrigemAGT & "." & vbCrLf & "MOTIVO: " & ContraVendaRegistada.MotivoDaEmissao & "."
                Dim NarrativaFinal As String = ParteUm & ParteDois
                Nota_recibo.NarrativaDaNota = NarrativaFinal
                Dim CodigoFiscalDaEmpresa As String = ""
                Dim NomeCompletoDaEmpresa As String = ""
                Dim InfoImagemCorpoRelatorio As String = ""
                Dim CaminhoCompletoDaLogoMarca As String = ""
                Dim EnderecoDaEmpresa As String = ""
                Dim EmailDaEmpresa As String = ""
                Dim Telefones As String = ""
                Dim LegendaDoModoDeUso As String = ""
                Dim DadosBancriosDestaNOta As String = ""

                ' In training mode ("FORMAÇÃO" in any case), the company identity, bank text and a
                ' usage-mode legend come from program-level settings, and both images point to a
                ' file in the startup folder. Otherwise the real company data, the pictures
                ' folder's Logo.png and Fundo.png, and the bank object from DE_BANCOS are used.
                If UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_EXPOSICAO.ModoDeUsoDoJALNEVAN) = "FORMAÇÃO" Then  'Condição passiva
                    LegendaDoModoDeUso = AGORAMEMOLocal.Mensagem_de_Modo_de_uso

                    CodigoFiscalDaEmpresa = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_NIF_da_empresa
                    EmailDaEmpresa = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_EmailDaEmpresa
                    Telefones = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_TelefoneDaEmpresa
                    EnderecoDaEmpresa = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_EnderecoDaEmpresa
                    NomeCompletoDaEmpresa = UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_NomeDaEmpresa)
                    CaminhoCompletoDaLogoMarca = Application.StartupPath & "/Logonata.png"
                    InfoImagemCorpoRelatorio = Application.StartupPath & "/Logonata.png"
                    DadosBancriosDestaNOta = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InformacaoBancaria

                Else
                    LegendaDoModoDeUso = ""

                    CodigoFiscalDaEmpresa = NAVEGANDO.NÓS_SOMOS.Contribuinte
                    EmailDaEmpresa = NAVEGANDO.NÓS_SOMOS.Email
                    Telefones = NAVEGANDO.NÓS_SOMOS.Telefones
                    EnderecoDaEmpresa = NAVEGANDO.NÓS_SOMOS.Sede
                    NomeCompletoDaEmpresa = UCase(NAVEGANDO.NÓS_SOMOS.Designacao)
                    CaminhoCompletoDaLogoMarca = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/Logo.png"
                    InfoImagemCorpoRelatorio = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/Fundo.png"
                    ' The locally created bank object is replaced by the shared one before its
                    ' account text is read.
                    ContaBancariaII = NAVEGANDO.NÓS_GOSTAMOS.DE_BANCOS
                    DadosBancriosDestaNOta = ContaBancariaII.DadosDasContas

                End If
                Nota_recibo.LegendaModoDeUso = LegendaDoModoDeUso
                Nota_recibo.NifDaEmpresa = CodigoFiscalDaEmpresa
                Nota_recibo.EmailDaEmpresa = EmailDaEmpresa
                Nota_recibo.DadoTelefonico = Telefones
                Nota_recibo.EnderecoDaEmpresa = EnderecoDaEmpresa
                Nota_recibo.NomeDaEmpresa = NomeCompletoDaEmpresa
                Nota_recibo.LogoDaEmpresa = CaminhoCompletoDaLogoMarca
                Nota_recibo.FotoDoFundo = InfoImagemCorpoRelatorio

                Dim NIF As String = "NIF: " & Nota_recibo.NifDaEmpresa & vbCrLf
                Dim ENDER As String = "ENDEREÇO: " & Nota_recibo.EnderecoDaEmpresa & vbCrLf
                Dim EMAIL_LOCAL As String = "EMAIL: " & Nota_recibo.EmailDaEmpresa & vbCrLf
                Dim Telefone As String = "TELEFONE: " & Nota_recibo.DadoTelefonico
                ' The whole header is upper-cased, email and address included. The telephone line
                ' is last and has no trailing line break.
                Nota_recibo.CabecalhoDoRelatorio = UCase(NIF & ENDER & EMAIL_LOCAL & Telefone)
                Nota_recibo.InfBancariaDaEmpresa = DadosBancriosDestaNOta
                Nota_recibo.EstadoDoDocumento = ContraVendaRegistada.EstadoDoDocumento
                Nota_recibo.InfoAnulamento = ""

                ' For an annulled document, user "0" is shown as "Administrador". CDate throws if
                ' DataUltimaModificacao cannot be read as a date, which aborts the whole list.
                If ContraVendaRegistada.EstaAnulado = True Then

                    Nota_recibo.EstadoDeAnulado = "A"

                    Dim Local_Name_esta_ca As String = ContraVendaRegistada.UsuarioUltimaModificacao

                    If ContraVendaRegistada.UsuarioUltimaModificacao = "0" Then
                        Local_Name_esta_ca = "Administrador"
                    End If

                    Dim Data_Emissao_da_Visao_cliente_estao_da As String = Converter.DE_DATA_COMPLETA_SAFT_PARA_DATA_COMPLETA_CLIENTE_DD_MM_AAAA(CDate(ContraVendaRegistada.DataUltimaModificacao))

                    Dim Cabecalho_de_anulado As String = "DOCUMENTO ANULADO!" & vbCrLf & "Utilizador: " & Local_Name_esta_ca
                    Dim corpo_de_anulado_002 As String = vbCrLf & "Data: " & Data_Emissao_da_Visao_cliente_estao_da & vbCrLf & "Motivo: " & ContraVendaRegistada.MotivoUltimaModificacao
                    Nota_recibo.InfoAnulamento = Cabecalho_de_anulado & corpo_de_anulado_002

                End If

                ' A taxed line, or one whose code is "IVA" or "NENHUM", loses its exemption code
                ' and composite text here. The bracket already appended to NomeProduto is not
                ' removed by this step.
                If Nota_recibo.TaxaDoImposto > 0 Or UCase(Nota_recibo.CodigoMotivo) = "IVA" Or UCase(Nota_recibo.CodigoMotivo) = "NENHUM" Then
                    Nota_recibo.CodigoMotivo = ""
                    Nota_recibo.MotivoIsencaoComposto = ""
                    Nota_recibo.MotivoIsencaoComposto = ""
                End If
                Dim NomeDoCliente As String = "Exmo (s) Sr.(s) " & vbCrLf
                Dim Nome_Cliente_de_recibo = "" & UCase(ContraVendaRegistada.Nome_Cliente) & vbCrLf
                Dim NIFCliente = "NIF: " & ContraVendaRegistada.NifDoCliente
                Dim Telefone_de_Cliente = vbCrLf & "TEL: " & ContraVendaRegistada.TelefoneDoCliente
                ' A client telephone shorter than 8 characters is left out of the client block
                ' entirely.
                If ContraVendaRegistada.TelefoneDoCliente.Length < 8 Then

                    Telefone_de_Cliente = ""

                End If

                Dim NumeroDeConsumidorFinal As String = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.NIF_ConsumidorFinalFacturas

                Dim NifDosclientesOuConsumidorFinal As Boolean = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.NifDoCompradorEhoDoConsumidorFinal

                ' "VAZIO", "999999999" or any NIF shorter than 6 characters is replaced by the
                ' configured final-consumer number, or by a bare "NIF:", depending on the program
                ' setting.
                If UCase(ContraVendaRegistada.NifDoCliente) = "VAZIO" Or ContraVendaRegistada.NifDoCliente = "999999999" Or
                    ContraVendaRegistada.NifDoCliente.Length < 6 Then

                    If NifDosclientesOuConsumidorFinal = True Then
                        NIFCliente = "NIF: " & NumeroDeConsumidorFinal
                    Else
                        NIFCliente = "NIF:"

                    End If
                End If
                Dim searchMORADA As String = "xxxxxxxxxxxxxxxxxxxxxxx"
                ' The address comes from EnderecoAGT's XML-to-header conversion of the stored
                ' client address, preceded by a line break.
                Dim Morada_de_Cliente = vbCrLf & EnderecoAGT.CONVERTER_DE_XML_PARA_CABECALHO_DO_RELATORIO(ContraVendaRegistada.MoradaDoCLiente)
                ' A client named "CONSUMIDOR FINAL" (any case) overrides the NIF text and drops
                ' the address, whatever the NIF checks above decided.
                If UCase(ContraVendaRegistada.Nome_Cliente) = "CONSUMIDOR FINAL" Then
                    NIFCliente = "NIF: Consumidor Final"
                    Morada_de_Cliente = ""
                End If
                Nota_recibo.InfDoCliente = NomeDoCliente & Nome_Cliente_de_recibo & NIFCliente & Telefone_de_Cliente & Morada_de_Cliente
                ' The short client block uses the raw stored NIF, without the substitutions
                ' applied to the full block.
                Nota_recibo.FactPeqInfDoCliente = "Cliente: " & ContraVendaRegistada.Nome_Cliente & vbCrLf & "NIF: " & ContraVendaRegistada.NifDoCliente
                ' MostrarValorEmDolar ends True exactly when the caller passes False, and in that
                ' case both dollar texts are blanked.
                Nota_recibo.MostrarValorEmDolar = False
                If Mostrar_Valor_Em_Dolar50 = False Then
                    Nota_recibo.GlobalTotalGeralEmDolarTexto = ""
                    Nota_recibo.GlobalTotalGeralEmDolarTextoLegenda = ""
                    Nota_recibo.MostrarValorEmDolar = True

                End If

                ' The signature line uses the current clock, not the document date. The day is
                ' formatted to length 2 and the month name comes from Soldevan.
                Dim DiaDaEmissaoDoRecibo As String = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
                Dim NomeDoMesDeEmissaoDoRecibo As String = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Month, 2)
                Nota_recibo.DataAssinatura = "UÍGE, AOS " & DiaDaEmissaoDoRecibo & " DE " & Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month) & " DE " & Now.Year
                'Para o Rodapé
                Nota_recibo.RodapeDespedida1 = "Obrigado pela vossa Prferência." & vbCrLf &
                    "Volte sempre"
                Dim NomeDoGerenteTemp As String = ""

                Dim texto_rodape_JALNEVAN_temp As String = ""
                Nota_recibo.RodapePublicidadeJALNEVAN = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeSIGE

                ' The certificate footer joins the header's four hash digits and the program's
                ' footer text with a hyphen.
                Nota_recibo.InfoCertificadoAGT = ContraVendaRegistada.QuatroDigitosDoHash & "-" & NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeAGT

                ' The user name and the attendant's full name come from the sale header, not from
                ' the current session.
                Nota_recibo.NomeDeUsuario = ContraVendaRegistada.Username
                Nota_recibo.NomeCompletoDoUsuario = ContraVendaRegistada.Nome_do_Atendente
                Nota_recibo.ObservacaoDoRegimeDoIva = NAVEGANDO.NÓS_GOSTAMOS.DE_EMPRESA2.Regime_do_IVA
                Nota_recibo.AuxCorDoModeloDaFactura = "Red"
                ' The model name is printed only while the program's test flag is on; otherwise
                ' the field is empty.
                If NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste = True Then
                    Nota_recibo.TextoModeloFactura = Modelo_da_factura50
                Else
                    Nota_recibo.TextoModeloFactura = ""
                End If


                ' Rows are added in reader order, so list position matches the printed order
                ' number.
                LISTA_DE_RECIBOS.Add(Nota_recibo)
            End While


            ' Returning from inside the Try still runs the Finally, so the connection is closed
            ' before the caller gets the list.
            Return LISTA_DE_RECIBOS
            Finally
                Ligacao2.Close()
            End Try
        Else

            Dim LISTA_De_CONTRA_VENDA_TEM As New List(Of NotaCreditoRELATORIO)
            ' The same arguments are passed through, so via, model and dollar options behave the
            ' same on the sample note.
            LISTA_De_CONTRA_VENDA_TEM = LISTAR_TODAS_CONTRA_VENDA_TESTE(Codigo_da_Venda50, Via50, Motrar_Expressao_de_segunda_via50, Modelo_da_factura50, Numero_da_via50, Mostrar_Valor_Em_Dolar50)
            Return LISTA_De_CONTRA_VENDA_TEM
        End If


    End Function
    ''' <summary>
    ''' Builds a one-row sample credit note with fixed product values on top of the header returned
    ''' by BUSCAR_UMA_VENDA_TESTE. IdContraVenda50 is only copied into IdContraVenda. Unlike the
    ''' main path, it has no training-mode branch and never appends the motive code to the product
    ''' name. It also uses a fixed client address and takes the user's full name from
    ''' EU2.NOME_COMPLETO.
    ''' </summary>
    Private Function LISTAR_TODAS_CONTRA_VENDA_TESTE(ByVal IdContraVenda50 As String, ByVal Via50 As Integer,
                                                    ByVal Motrar_Expressao_de_segunda_via50 As Boolean,
                                                    ByVal Modelo_da_factura50 As String, ByVal Numero_da_via50 As Integer,
                                                    ByVal Mostrar_Valor_Em_Dolar50 As Boolean) As List(Of NotaCreditoRELATORIO)

        Dim ContaBancariaII As New ContaBancariaINF(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim MoedaObjc As New Moeda(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        ' This setting decides whether the motive code prefixes the exemption text on the sample
        ' row.
        Dim ApresentarImposto As Boolean = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.MostrarCodigoMotivoIsencao
        Dim ContraVenda As New ContraVendaParaRelatorio   'Média Scope
        ' The sample header supplies currency, dates, client, financial discount, advance and
        ' annulment data exactly as a real header would.
        ContraVenda = ContraVendaParaRelatorio.BUSCAR_UMA_VENDA_TESTE
        Dim ApelidodaMoeda As String = NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO.ApelidoDaMoeda
        Dim ListaDeContraVenda As New List(Of NotaCreditoRELATORIO)
        Dim contador_de_linhas As Integer = 0
        ' The names differ from the main path, but the roles match. Desconto_fin is the header's
        ' financial discount. Desconto_global is commercial plus financial. ValorBrutoRecibo is
        ' the total with tax. Somador_Global_Liquido is after the financial discount.
        ' Valor_liquido is after the advance.
        Dim Desconto_fin, Desconto_comercial, Desconto_global, Valor_liquido, ValorBrutoRecibo, Somador_Global_Liquido As Double

        Dim somador As Double = 0
        Dim Contador_Bruto As Integer = 0
        Dim Somador_Valor_Sem_Desconto As Double = 0
        Dim Somador_sem_imposto As Double = 0
        Dim Somador_De_Imposto_Consumo As Double = 0
        Desconto_fin = ContraVenda.Valor_Desconto_Financeiro
        Desconto_global = 0
        Desconto_comercial = 0
        Valor_liquido = 0
        ValorBrutoRecibo = 0
        Somador_Global_Liquido = 0
        Dim UniversalTotalDaPagina1 As Double = 0
        Dim UniversalTotalDaPagina2 As Double = 0
        Dim UniversalTotalDaPagina3 As Double = 0
        '******************************************************************************


        While contador_de_linhas < 1

            ' The loop condition allows a single pass, so the returned list always holds exactly
            ' one row numbered 1.
            contador_de_linhas = contador_de_linhas + 1
            Dim Nota_recibo As New NotaCreditoRELATORIO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

            Nota_recibo.DataDocOrigem = ""
            Nota_recibo.NumeroOrdem = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(contador_de_linhas, 2)
            Nota_recibo.IdContraVenda = IdContraVenda50
            Nota_recibo.IdContraVendaAGT = ContraVenda.CodigoContraVendaAGT
            Nota_recibo.CodigoVendaOrigemAGT = ContraVenda.CodigotraVendaOrigemAGT

            Dim CodigoDoProdutoObjecto As String = "0"
            Dim DesignacaoDoProduto As String = "0"
            ' Fixed sample figures: unit price 10000, quantity 1, unit tax 500 at rate 5, no
            ' discount.
            Nota_recibo.PercoUnitarioSemDesconto = 10000
            Nota_recibo.Quantidade = 1
            Nota_recibo.ImpostoUnitario = 500
            Nota_recibo.TaxaDoImposto = 5
            Nota_recibo.NomeProduto = "Motinor LCD 60PL"
            Nota_recibo.DescontoUnitario = 0
            Dim Em_fase_de_teste As Integer = 7
            Nota_recibo.NomeDoMotivodeIsencao = "Nome do motivo de isenção"
            Nota_recibo.CodigoMotivo = "M00"
            Dim Codigo_do_imposto As String = "0"
            Dim Nome_do_imposto As String = "IVA"
            Dim Codigo_Categoria_Imposto As String = "IVA"
            Dim Codigo_da_venda_origem As String = "0"
            Dim Taxa_do_Desconto_comercial As Double = 0
            ' This assignment writes to the instance the method runs on, not to Nota_recibo. The
            ' row's own GlobalValorLiquidoTexto is set later from Valor_liquido.
            GlobalValorLiquidoTexto = "000"

            Nota_recibo.ImpostoTotal = Nota_recibo.ImpostoUnitario * Nota_recibo.Quantidade
            Dim Desconto_total As Double = Converter.DEFINIR_PRECISAO_DECIMAL(Nota_recibo.DescontoUnitario * Nota_recibo.Quantidade, 4)
            Nota_recibo.DescontoComercialUnitarioPercentual = Converter.DEFINIR_PRECISAO_DECIMAL(Taxa_do_Desconto_comercial, 3)
            Dim Codigo_do_motivo_composto As String = ""


            ' With the setting on, the text becomes "[M00]-" followed by the exemption name. It is
            ' cleared again further down because the sample tax rate is above 0.
            If ApresentarImposto = True Then
                Codigo_do_motivo_composto = "[" & Nota_recibo.CodigoMotivo & "]-"
            End If


            Nota_recibo.MotivoIsencaoComposto = Codigo_do_motivo_composto & Nota_recibo.NomeDoMotivodeIsencao

            Nota_recibo.DescontoComercialUnitarioPercentualTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Nota_recibo.DescontoComercialUnitarioPercentual, False, ContraVenda.CodigoDaMoedaDoDocumento, 4)

            Nota_recibo.CodigoDaMoeda = ContraVenda.CodigoDaMoedaDoDocumento
            Nota_recibo.NomeCliente = ContraVenda.Nome_Cliente

            ' For the sample: 10000 − 0 gives 10000 without tax, 10500 with tax, and the same
            ' 10500 for the line total with tax, since the quantity is 1.
            Nota_recibo.PercoUnitarioComDescontoSemImposto = Nota_recibo.PercoUnitarioSemDesconto - Nota_recibo.DescontoUnitario

            Nota_recibo.PrecoUnitarioComImposto = Nota_recibo.PercoUnitarioComDescontoSemImposto + Nota_recibo.ImpostoUnitario
            Nota_recibo.PrecoTotalSemDesconto = Nota_recibo.PercoUnitarioSemDesconto * Nota_recibo.Quantidade

            Nota_recibo.PrecoTotalSemImposto = Nota_recibo.PercoUnitarioComDescontoSemImposto * Nota_recibo.Quantidade
            Nota_recibo.PrecoTotalComImposto = Nota_recibo.PrecoUnitarioComImposto * Nota_recibo.Quantidade


            Nota_recibo.DataEmissaDaNota = Converter.FORMATAR_DATA_DD_MM_AAAA_SEPARADOR_TRACO(ContraVenda.DataVenda)

            Dim Hora_de_recibo As String = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(ContraVenda.Hora_Venda, 2)
            Dim Minuto_de_recibo As String = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(ContraVenda.Minuto_Venda, 2)
            Dim Segundo_de_recibo As String = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(ContraVenda.Segundo_Venda, 2)
            Nota_recibo.HoraEmissaDaNota = Hora_de_recibo & ":" & Minuto_de_recibo & ":" & Segundo_de_recibo
            Nota_recibo.DataHoraEmissaDaNota = Nota_recibo.DataEmissaDaNota & " " & Nota_recibo.HoraEmissaDaNota
            ' After the single pass, the running sum and TotalFinalLiquido are both 10500.
            somador = somador + Nota_recibo.PrecoTotalComImposto
            Dim Conversor As New NumeroPorExtenso
            Nota_recibo.TotalFinalLiquido = somador
            Nota_recibo.TotalPorExtenso = Conversor.CONVERTER_PARA_EXTENSO_AOA(somador)
            Nota_recibo.TotalFinalLiquidoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Nota_recibo.TotalFinalLiquido, False, ContraVenda.CodigoDaMoedaDoDocumento, 4)

            Valor_liquido = Nota_recibo.TotalFinalLiquido
            Nota_recibo.PercoUnitarioSemDescontoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Nota_recibo.PercoUnitarioSemDesconto, False, ContraVenda.CodigoDaMoedaDoDocumento, 4)
            Nota_recibo.DescontoUnitarioTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Taxa_do_Desconto_comercial, False, ContraVenda.CodigoDaMoedaDoDocumento, 4)
            Nota_recibo.PercoUnitarioComDescontoSemImpostoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Nota_recibo.PercoUnitarioComDescontoSemImposto, False, ContraVenda.CodigoDaMoedaDoDocumento, 4)
            Nota_recibo.TaxaDoImpostoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Nota_recibo.TaxaDoImposto, False, "", 4)
            Nota_recibo.ImpostoUnitarioTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Nota_recibo.ImpostoUnitario, False, ContraVenda.CodigoDaMoedaDoDocumento, 4)
            Nota_recibo.PrecoUnitarioComImpostoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Nota_recibo.PrecoUnitarioComImposto, False, ContraVenda.CodigoDaMoedaDoDocumento, 4)
            Dim Quantidade_e_medida As String = Converter.COLOCAR_NO_FORMATO_CLIENTE(Nota_recibo.Quantidade, True, "Un", 4)
            Nota_recibo.QuantidadeTexto = "" & Quantidade_e_medida
            Nota_recibo.PrecoTotalSemImpostoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Nota_recibo.PrecoTotalSemImposto, False, ContraVenda.CodigoDaMoedaDoDocumento, 4)
            Nota_recibo.PrecoTotalComImpostoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Nota_recibo.PrecoTotalComImposto, False, ContraVenda.CodigoDaMoedaDoDocumento, 4)
            Nota_recibo.PrecoTotalSemImposto = Nota_recibo.PercoUnitarioComDescontoSemImposto * Nota_recibo.Quantidade

            'Início com valores para declaração compacta
            Somador_Valor_Sem_Desconto = Somador_Valor_Sem_Desconto + Converter.DEFINIR_PRECISAO_DECIMAL(Nota_recibo.PrecoTotalSemDesconto, 2)
            Somador_sem_imposto = Somador_sem_imposto + Converter.DEFINIR_PRECISAO_DECIMAL(Nota_recibo.PrecoTotalSemImposto, 2)
            Desconto_comercial = Desconto_comercial + Converter.DEFINIR_PRECISAO_DECIMAL(Desconto_total, 2)
            Somador_De_Imposto_Consumo = Somador_De_Imposto_Consumo + Converter.DEFINIR_PRECISAO_DECIMAL(Nota_recibo.ImpostoTotal, 2)
            ' ValorBrutoRecibo is 10000 + 500 = 10500. The header's financial discount and then
            ' its advance are subtracted, each result at precision 2.
            Desconto_global = Desconto_comercial + Desconto_fin
            ValorBrutoRecibo = Somador_sem_imposto + Somador_De_Imposto_Consumo
            Somador_Global_Liquido = Converter.DEFINIR_PRECISAO_DECIMAL(ValorBrutoRecibo - Desconto_fin, 2)
            Valor_liquido = Converter.DEFINIR_PRECISAO_DECIMAL(Somador_Global_Liquido - ContraVenda.Valor_Adiantado, 2)
            Nota_recibo.CambioDoDolar = ContraVenda.TaxaDeCambio
            Nota_recibo.CambioDoDolarTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(ContraVenda.TaxaDeCambio, False, "", 4)
            ' As in the main path, a local-currency sample replaces the header rate with the
            ' current USD rate, after CambioDoDolarTexto has already been formatted.
            If ContraVenda.VendaEmMoedaEstrangeira = False Then Nota_recibo.CambioDoDolar = MoedaObjc.BUSCAR_TAXA_POR_CODIGO("USD")
            Nota_recibo.GlobalTotalGeralEmDolar = Converter.DEFINIR_PRECISAO_DECIMAL(Valor_liquido / Nota_recibo.CambioDoDolar, 2)
            Nota_recibo.GlobalTotalGeralEmDolarTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Nota_recibo.GlobalTotalGeralEmDolar, False, ContraVenda.CodigoDaMoedaEstrangeira, 4)

            Nota_recibo.GlobalTotalSemDescontoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Somador_Valor_Sem_Desconto, False, ContraVenda.CodigoDaMoedaDoDocumento, 4)
            Nota_recibo.GlobalTotalComDescontoSemIcTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Somador_sem_imposto, False, ContraVenda.CodigoDaMoedaDoDocumento, 4)
            Nota_recibo.GlobalTotalComDescontoComIcTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(ValorBrutoRecibo, False, ContraVenda.CodigoDaMoedaDoDocumento, 4)
            Nota_recibo.GlobalValorLiquidoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Valor_liquido, False, ContraVenda.CodigoDaMoedaDoDocumento, 4)

            Nota_recibo.GlobalImpostoConsumoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Somador_De_Imposto_Consumo, False, ContraVenda.CodigoDaMoedaDoDocumento, 4)
            Nota_recibo.GlobalDescontoFinanceiroTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Desconto_fin, False, ContraVenda.CodigoDaMoedaDoDocumento, 4)
            Nota_recibo.GlobalDescontoComercialTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Desconto_comercial, False, ContraVenda.CodigoDaMoedaDoDocumento, 4)
            Nota_recibo.GlobalDescontoTodosTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Desconto_global, False, ContraVenda.CodigoDaMoedaDoDocumento, 4)

            Dim ConversorII As New NumeroPorExtenso
            Nota_recibo.GlobalPorExtensoTextoAOA = ConversorII.CONVERTER_PARA_EXTENSO_AOA(Valor_liquido)
            Nota_recibo.GlobalPorExtensoTextoUSD = ConversorII.CONVERTER_PARA_EXTENSO_AOA_USD_EUR(Nota_recibo.GlobalTotalGeralEmDolar, "USD")
            Nota_recibo.GlobalTotalGeralEmDolar = Converter.DEFINIR_PRECISAO_DECIMAL(Valor_liquido / Nota_recibo.CambioDoDolar, 2)
            Nota_recibo.GlobalTotalGeralEmDolarTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Nota_recibo.GlobalTotalGeralEmDolar, False, ContraVenda.CodigoDaMoedaEstrangeira, 4)
            Nota_recibo.GlobalTotalGeralEmDolarTextoLegenda = "Contra valor (" & ContraVenda.CodigoDaMoedaEstrangeira & "):"
            Nota_recibo.ApelidoDaMoedaPadrao = ApelidodaMoeda
            Nota_recibo.GlobalPorExtensoTextoPADRAO = Nota_recibo.GlobalPorExtensoTextoUSD & "."
            ' Same local-versus-foreign currency presentation as the main path, driven by the
            ' sample header's VendaEmMoedaEstrangeira flag.
            If ContraVenda.VendaEmMoedaEstrangeira = False Then
                Nota_recibo.GlobalTotalGeralEmDolarTextoLegenda = "Contra valor (" & "USD" & "):"
                Nota_recibo.GlobalTotalGeralEmDolarTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Nota_recibo.GlobalTotalGeralEmDolar, False, "USD", 4)
                Nota_recibo.GlobalPorExtensoTextoPADRAO = Nota_recibo.GlobalPorExtensoTextoAOA & "."
                Dim InfoCambio As String = Converter.COLOCAR_NO_FORMATO_CLIENTE(Nota_recibo.CambioDoDolar, True, "AOA", 4)
                Dim InfoCambio2 As String = Converter.COLOCAR_NO_FORMATO_CLIENTE(Nota_recibo.CambioDoDolar, False, "", 4)
                Dim InfoTotal As String = "1,00 USD" & " =" & " " & InfoCambio
                Nota_recibo.InfoMoedaAndCambio = "Moeda: " & "AOA"

                Nota_recibo.GlobalValorLiquidoDuploTexto = "" & Nota_recibo.GlobalValorLiquidoTexto
                Nota_recibo.GlobalValorLiquidoDuploLegenda = "Total à pagar (" & Nota_recibo.ApelidoDaMoedaPadrao & "):"
            Else
                Dim InfoCambio As String = Converter.COLOCAR_NO_FORMATO_CLIENTE(Nota_recibo.CambioDoDolar, True, "AOA", 4)
                Dim InfoCambio2 As String = Converter.COLOCAR_NO_FORMATO_CLIENTE(Nota_recibo.CambioDoDolar, False, "", 4)
                Dim InfoTotal As String = "1,00 USD" & " =" & " " & InfoCambio
                Nota_recibo.InfoMoedaAndCambio = "Moeda: " & ContraVenda.CodigoDaMoedaEstrangeira & vbCrLf & "Câmbio: " & InfoCambio2
                Nota_recibo.GlobalValorLiquidoDuploTexto = "" & Nota_recibo.GlobalValorLiquidoTexto & vbCrLf & Nota_recibo.GlobalTotalGeralEmDolarTexto
                Nota_recibo.GlobalValorLiquidoDuploLegenda = "Total à pagar (" & Nota_recibo.ApelidoDaMoedaPadrao & "):" & vbCrLf & "Total à pagar (" & ContraVenda.CodigoDaMoedaEstrangeira & "):"
            End If

            'Fim com valores para declaração compacta
            Nota_recibo.DataDocOrigem = Converter.FORMATAR_DATA_DD_MM_AAAA_SEPARADOR_TRACO(ContraVenda.DataDocOrigem)

            Dim Numero_de_Produtos_por_pagina_01 As Integer = ModuloRelatorio.Numero_de_Produtos_por_pagina_01_Geral
            Dim Numero_de_Produtos_por_pagina_02 As Integer = ModuloRelatorio.Numero_de_Produtos_por_pagina_02_Geral
            Dim Numero_de_Produtos_por_pagina_03 As Integer = ModuloRelatorio.Numero_de_Produtos_por_pagina_03_Geral

            ' With one row, only page 1 receives the 10500, provided the first page size is at
            ' least 1.
            If contador_de_linhas <= Numero_de_Produtos_por_pagina_01 Then

                UniversalTotalDaPagina1 = UniversalTotalDaPagina1 + Nota_recibo.PrecoTotalComImposto

            ElseIf contador_de_linhas > Numero_de_Produtos_por_pagina_01 And contador_de_linhas <= Numero_de_Produtos_por_pagina_02 Then
                UniversalTotalDaPagina2 = UniversalTotalDaPagina2 + Nota_recibo.PrecoTotalComImposto
            ElseIf contador_de_linhas > Numero_de_Produtos_por_pagina_02 And contador_de_linhas <= Numero_de_Produtos_por_pagina_03 Then
                UniversalTotalDaPagina3 = UniversalTotalDaPagina3 + Nota_recibo.PrecoTotalComImposto
            End If


            Nota_recibo.UniversalTotalDaPagina1 = Converter.DEFINIR_PRECISAO_DECIMAL(UniversalTotalDaPagina1, 2)
            Nota_recibo.UniversalTotalDaPagina2 = Converter.DEFINIR_PRECISAO_DECIMAL(UniversalTotalDaPagina2, 2)
            Nota_recibo.UniversalTotalDaPagina3 = Converter.DEFINIR_PRECISAO_DECIMAL(UniversalTotalDaPagina3, 2)

            Nota_recibo.UniversalTotalDaPaginaAte2 = Converter.DEFINIR_PRECISAO_DECIMAL(Nota_recibo.UniversalTotalDaPagina1 + Nota_recibo.UniversalTotalDaPagina2, 2)
            Nota_recibo.UniversalTotalDaPaginaAte3 = Converter.DEFINIR_PRECISAO_DECIMAL(Nota_recibo.UniversalTotalDaPagina1 + Nota_recibo.UniversalTotalDaPagina2 + Nota_recibo.UniversalTotalDaPagina3, 2)

            Nota_recibo.UniversalTotalDaPagina1Texto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Nota_recibo.UniversalTotalDaPagina1, False, "", 4)
            Nota_recibo.UniversalTotalDaPagina2Texto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Nota_recibo.UniversalTotalDaPagina2, False, "", 4)
            Nota_recibo.UniversalTotalDaPagina3Texto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Nota_recibo.UniversalTotalDaPagina3, False, "", 4)
            Nota_recibo.UniversalTotalDaPaginaAte2Texto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Nota_recibo.UniversalTotalDaPaginaAte2, False, "", 4)
            Nota_recibo.UniversalTotalDaPaginaAte3Texto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Nota_recibo.UniversalTotalDaPaginaAte3, False, "", 4)

            Dim TituloAtomico As String = "anular"
            Nota_recibo.OperacaodaEmissao = "ANULAÇÃO"
            Nota_recibo.TituloDaOperacao = "Documento de origem:"
            If UCase(ContraVenda.TipoDeNota) = "PARCIAL" Then
                TituloAtomico = "rectificar"
                Nota_recibo.OperacaodaEmissao = "RECTIFICAÇÃO"
                Nota_recibo.TituloDaOperacao = "Documento de Origem:"

            End If

            If Left(Via50, 1) = "2" And Motrar_Expressao_de_segunda_via50 = True Then
                If Numero_da_via50 = 1 Then
                    Nota_recibo.InfDe2Via = "2ª Via (Em conformidade com o original)"
                Else
                    Nota_recibo.InfDe2Via = "2ª Via-Duplicado (Em conformidade com o Original)"
                End If
            Else

                If Numero_da_via50 = 1 Then
                    Nota_recibo.InfDe2Via = "ORIGINAL"
                Else
                    Nota_recibo.InfDe2Via = "DUPLICADO"
                End If

            End If

            Dim ConversorIII As New NumeroPorExtenso
            Dim ParteUm As String = "Servimo-nos da presente nota de Crédito para " & TituloAtomico & " o seguinte "
            Dim ParteDois As String = "documento: " & ContraVenda.CodigotraVendaOrigemAGT & "." & vbCrLf & "MOTIVO: " & ContraVenda.MotivoDaEmissao & "."
            Dim NarrativaFinal As String = ParteUm & ParteDois
            Nota_recibo.NarrativaDaNota = NarrativaFinal
            Dim CodigoFiscalDaEmpresa As String = ""
            Dim CidadeDaEmpresa As String = ""
            Dim NomeCompletoDaEmpresa As String = ""
            Dim InfoImagemCorpoRelatorio As String = ""
            Dim CaminhoCompletoDaLogoMarca As String = ""
            Dim EnderecoDaEmpresa As String = ""
            Dim EmailDaEmpresa As String = ""
            Dim Telefones As String = ""
            Dim CodigoUsuario As String = ""
            Dim DadoBancario As String = ""
            Dim DadosBancriosDestaNOta As String = ""
            ' Company identity always comes from NAVEGANDO.NÓS_SOMOS here, with no training-mode
            ' alternative.
            CodigoFiscalDaEmpresa = NAVEGANDO.NÓS_SOMOS.Contribuinte
            EmailDaEmpresa = NAVEGANDO.NÓS_SOMOS.Email
            Telefones = NAVEGANDO.NÓS_SOMOS.Telefones
            EnderecoDaEmpresa = NAVEGANDO.NÓS_SOMOS.Sede
            NomeCompletoDaEmpresa = UCase(NAVEGANDO.NÓS_SOMOS.Designacao)
            CaminhoCompletoDaLogoMarca = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/Logo.png"
            InfoImagemCorpoRelatorio = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/Fundo.png"
            ContaBancariaII = NAVEGANDO.NÓS_GOSTAMOS.DE_BANCOS
            DadosBancriosDestaNOta = ContaBancariaII.DadosDasContas

            ' DadoBancario is never filled, so the usage-mode legend on the sample is always
            ' empty.
            Nota_recibo.LegendaModoDeUso = DadoBancario
            Nota_recibo.NifDaEmpresa = CodigoFiscalDaEmpresa
            Nota_recibo.EmailDaEmpresa = EmailDaEmpresa
            Nota_recibo.DadoTelefonico = Telefones
            Nota_recibo.EnderecoDaEmpresa = EnderecoDaEmpresa
            Nota_recibo.NomeDaEmpresa = NomeCompletoDaEmpresa
            Nota_recibo.LogoDaEmpresa = CaminhoCompletoDaLogoMarca
            Nota_recibo.FotoDoFundo = InfoImagemCorpoRelatorio

            Dim NIF As String = "NIF: " & Nota_recibo.NifDaEmpresa & vbCrLf
            Dim ENDER As String = "ENDEREÇO: " & Nota_recibo.EnderecoDaEmpresa & vbCrLf
            Dim EMAIL_LOCAL As String = "EMAIL: " & Nota_recibo.EmailDaEmpresa & vbCrLf
            Dim Telefone As String = "TELEFONE: " & Nota_recibo.DadoTelefonico
            Nota_recibo.CabecalhoDoRelatorio = UCase(NIF & ENDER & EMAIL_LOCAL & Telefone)
            Nota_recibo.InfBancariaDaEmpresa = DadosBancriosDestaNOta
            Nota_recibo.EstadoDoDocumento = ContraVenda.EstadoDoDocumento
            Nota_recibo.InfoAnulamento = ""

            ' The annulment block follows the same rules as the main path, including
            ' "Administrador" for user "0" and CDate on the last-modification date.
            If ContraVenda.EstaAnulado = True Then

                Nota_recibo.EstadoDeAnulado = "A"

                Dim Local_Name_esta_ca As String = ContraVenda.UsuarioUltimaModificacao

                If ContraVenda.UsuarioUltimaModificacao = "0" Then
                    Local_Name_esta_ca = "Administrador"
                End If

                Dim Data_Emissao_da_Visao_cliente_estao_da As String = Converter.DE_DATA_COMPLETA_SAFT_PARA_DATA_COMPLETA_CLIENTE_DD_MM_AAAA(CDate(ContraVenda.DataUltimaModificacao))

                Dim Cabecalho_de_anulado As String = "DOCUMENTO ANULADO!" & vbCrLf & "Utilizador: " & Local_Name_esta_ca
                Dim corpo_de_anulado_002 As String = vbCrLf & "Data: " & Data_Emissao_da_Visao_cliente_estao_da & vbCrLf & "Motivo: " & ContraVenda.MotivoUltimaModificacao
                Nota_recibo.InfoAnulamento = Cabecalho_de_anulado & corpo_de_anulado_002

            End If

            ' The sample tax rate is 5, so this condition always holds here: the motive code and
            ' composite exemption text end up empty.
            If Nota_recibo.TaxaDoImposto > 0 Or UCase(Nota_recibo.CodigoMotivo) = "IVA" Or UCase(Nota_recibo.CodigoMotivo) = "NENHUM" Then
                Nota_recibo.CodigoMotivo = ""
                Nota_recibo.MotivoIsencaoComposto = ""
                Nota_recibo.MotivoIsencaoComposto = ""
            End If
            Dim NomeDoCliente As String = "Exmo (s) Sr.(s) " & vbCrLf
            Dim Nome_Cliente_de_recibo = "" & UCase(ContraVenda.Nome_Cliente) & vbCrLf
            Dim NIFCliente = "NIF: " & ContraVenda.NifDoCliente
            Dim Telefone_de_Cliente = vbCrLf & "TEL: " & ContraVenda.TelefoneDoCliente
            If ContraVenda.TelefoneDoCliente.Length < 8 Then

                Telefone_de_Cliente = ""

            End If

            Dim NumeroDeConsumidorFinal As String = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.NIF_ConsumidorFinalFacturas

            Dim NifDosclientesOuConsumidorFinal As Boolean = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.NifDoCompradorEhoDoConsumidorFinal

            ' Same NIF substitution rules as the main path, applied to the sample header's client
            ' NIF.
            If UCase(ContraVenda.NifDoCliente) = "VAZIO" Or ContraVenda.NifDoCliente = "999999999" Or
                ContraVenda.NifDoCliente.Length < 6 Then

                If NifDosclientesOuConsumidorFinal = True Then
                    NIFCliente = "NIF: " & NumeroDeConsumidorFinal
                Else
                    NIFCliente = "NIF:"

                End If
            End If
            Dim searchMORADA As String = "Cidade Exemplo, Rua Principal, 001"
            ' The address is a fixed text here rather than a conversion of the header's
            ' MoradaDoCLiente. A "CONSUMIDOR FINAL" client still drops it.
            Dim Morada_de_Cliente = vbCrLf & "Cidade Exemplo, Rua Principal, 001"
            If UCase(ContraVenda.Nome_Cliente) = "CONSUMIDOR FINAL" Then
                NIFCliente = "NIF: Consumidor Final"
                Morada_de_Cliente = ""
            End If
            Nota_recibo.InfDoCliente = NomeDoCliente & Nome_Cliente_de_recibo & NIFCliente & Telefone_de_Cliente & Morada_de_Cliente
            Nota_recibo.FactPeqInfDoCliente = "Cliente: " & ContraVenda.Nome_Cliente & vbCrLf & "NIF: " & ContraVenda.NifDoCliente
            Nota_recibo.MostrarValorEmDolar = False
            If Mostrar_Valor_Em_Dolar50 = False Then
                Nota_recibo.GlobalTotalGeralEmDolarTexto = ""
                Nota_recibo.GlobalTotalGeralEmDolarTextoLegenda = ""
                Nota_recibo.MostrarValorEmDolar = True

            End If

            Dim DiaDaEmissaoDoRecibo As String = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
            Dim NomeDoMesDeEmissaoDoRecibo As String = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Month, 2)
            Nota_recibo.DataAssinatura = "UÍGE, AOS " & DiaDaEmissaoDoRecibo & " DE " & Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month) & " DE " & Now.Year
            'Para o Rodapé
            Nota_recibo.RodapeDespedida1 = "Obrigado pela vossa Prferência." & vbCrLf &
                "Volte sempre"
            Dim NomeDoGerenteTemp As String = ""

            Dim texto_rodape_JALNEVAN_temp As String = ""
            Nota_recibo.RodapePublicidadeJALNEVAN = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeSIGE

            Nota_recibo.InfoCertificadoAGT = ContraVenda.QuatroDigitosDoHash & "-" & NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeAGT

            ' Only the full name is set. NomeDeUsuario stays at whatever the constructor leaves,
            ' since the sample header's Username is not copied.
            Nota_recibo.NomeCompletoDoUsuario = EU2.NOME_COMPLETO
            Nota_recibo.ObservacaoDoRegimeDoIva = NAVEGANDO.NÓS_GOSTAMOS.DE_EMPRESA2.Regime_do_IVA
            Nota_recibo.AuxCorDoModeloDaFactura = "Red"
            If NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste = True Then
                Nota_recibo.TextoModeloFactura = Modelo_da_factura50
            Else
                Nota_recibo.TextoModeloFactura = ""
            End If

            ListaDeContraVenda.Add(Nota_recibo)

        End While

        ' No connection is opened on this path, so there is nothing to close before returning.
        Return ListaDeContraVenda

    End Function


#End Region

End Class
