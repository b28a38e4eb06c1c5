' Builds the rows of a credit-note report: for one sale document it returns a list with one
' NotaCreditoUniversalRELATORIO per detail line, each holding that line's prices, tax and discount
' as numbers and as formatted text, plus document-wide header, client, currency, page and footer
' texts. LISTAR_TODAS_CONTRA_VENDA loads the document header through
' ContraVendaParaRelatorio.BUSCAR_UMA_VENDA, reads the lines from
' tb03DetalheContraVendaMercadorias over OleDb and computes everything row by row. For an id of
' "0", empty or "VAZIO" it hands over to LISTAR_TODAS_CONTRA_VENDA_TESTE, which builds one sample
' row from BUSCAR_UMA_VENDA_TESTE and fixed values. Document totals are running sums, so each row
' holds the totals up to and including itself and the last row holds the whole document's. Both
' methods take their settings from NÓS_GOSTAMOS, NÓS_SOMOS, VARIAVEIS_DE_CONEXAO and
' ModuloRelatorio rather than from instance state.
Imports System.Data.OleDb
Imports Torvalor
Imports Lanrobex
''' <summary>
''' The class is both the row type bound by the report and the builder of those rows: the list
''' methods create a fresh instance for every line and fill it, so the instance they are called on
''' supplies nothing to the result and only receives the single property write done in the test
''' method.
''' </summary>
Public Class NotaCreditoUniversalRELATORIO
    ''' <summary>
    ''' Filled from the TaxaDoDesconto column after DEFINIR_PRECISAO_DECIMAL with 3; the matching
    ''' Texto property is that value formatted with the document's currency code and 4 as the last
    ''' argument, like the other money texts.
    ''' </summary>
    Public Property DescontoComercialUnitarioPercentual As Double
    Public Property DescontoComercialUnitarioPercentualTexto As String
    ''' <summary>
    ''' On the database path this is the bracketed exemption code (added only when the code is not
    ''' "IVA") followed by the exemption reason name, e.g. code "M10" and reason "Isento" give "
    ''' [M10]Isento"; it is emptied again when the line is taxed or the code is "IVA" or "NENHUM".
    ''' </summary>
    Public Property MotivoIsencaoComposto As String
    Public Property NumeroOrdem As String
    Public Property AnoFiscal As Integer
    Public Property CodigoCliente As String
    Public Property CodigoMotivo As String
    Public Property NomeDoMotivodeIsencao As String
    Public Property NomeCliente As String
    ''' <summary>
    ''' IdContraVenda echoes the id the caller passed, while IdContraVendaAGT and
    ''' CodigoVendaOrigemAGT are copied from the loaded header object and are the same on every row
    ''' of one document.
    ''' </summary>
    Public Property IdContraVendaAGT As String
    Public Property IdContraVenda As String
    Public Property EstadoDoDocumento As String
    Public Property ObservacaoDoRegimeDoIva As String
    Public Property RodapeDespedida1 As String
    Public Property NarrativaDaNota As String
    Public Property NomeProduto As String
    Public Property OperacaodaEmissao As String
    Public Property TituloDaOperacao As String
    ''' <summary>
    ''' The Perco/Preco chain per line is: PercoUnitarioSemDesconto from the table, minus
    ''' DescontoUnitario gives PercoUnitarioComDescontoSemImposto, plus ImpostoUnitario gives
    ''' PrecoUnitarioComImposto; each total is the matching unit value times Quantidade.
    ''' </summary>
    Public Property PercoUnitarioSemDesconto As Double
    Public Property PercoUnitarioSemDescontoTexto As String
    Public Property DescontoUnitario As Double
    Public Property DescontoUnitarioTexto As String
    Public Property PercoUnitarioComDescontoSemImposto As Double
    Public Property PercoUnitarioComDescontoSemImpostoTexto As String
    Public Property TaxaDoImposto As Double
    Public Property TaxaDoImpostoTexto As String
    Public Property ImpostoUnitario As Double
    ''' <summary>
    ''' Tax for the whole line, ImpostoUnitario times Quantidade; it feeds the document tax sum but
    ''' is never turned into text here.
    ''' </summary>
    Public Property ImpostoTotal As Double
    Public Property ImpostoUnitarioTexto As String
    Public Property PrecoUnitarioComImposto As Double
    Public Property PrecoUnitarioComImpostoTexto As String
    Public Property Quantidade As Double
    Public Property QuantidadeTexto As String
    Public Property DescontoTotal As Double
    Public Property DescontoTotalTexto As String
    Public Property PrecoTotalComImposto As Double
    Public Property PrecoTotalSemDesconto As Double
    Public Property PrecoTotalComImpostoTexto As String
    Public Property PrecoTotalSemImposto As Double
    Public Property PrecoTotalSemImpostoTexto As String
    ''' <summary>
    ''' Empty unless the header says the document is annulled; then it becomes a multi-line block
    ''' with the user, the date and the reason, and EstadoDeAnulado is set to "A", which otherwise
    ''' stays unassigned.
    ''' </summary>
    Public Property InfoAnulamento As String
    Public Property EstadoDeAnulado As String

    ''' <summary>
    ''' Date and time of the note come from the header fields DataVenda, Hora_Venda, Minuto_Venda
    ''' and Segundo_Venda; DataHoraEmissaDaNota is the date text, a space and the time text.
    ''' </summary>
    Public Property DataEmissaDaNota As String
    Public Property HoraEmissaDaNota As String
    Public Property DataHoraEmissaDaNota As String
    Public Property DataDocOrigem As String
    Public Property TituloDoRelatorio As String
    ''' <summary>
    ''' Four lines (NIF, address, email, phone) joined with vbCrLf and then uppercased as a whole,
    ''' so the company values themselves also appear in capitals.
    ''' </summary>
    Public Property CabecalhoDoRelatorio As String
    Public Property NomeDaEmpresa As String
    Public Property DataAssinatura As String
    Public Property NomeCompletoDoUsuario As String
    Public Property NomeDoGerente As String
    Public Property NomeDeUsuario As String
    ''' <summary>
    ''' Receives the model name passed by the caller only while
    ''' NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste is True, and an empty string otherwise.
    ''' </summary>
    Public Property TextoModeloFactura As String
    Public Property InfBancariaDaEmpresa As String
    ''' <summary>
    ''' InfDoCliente is the full client block with greeting, name, NIF line, optional phone and
    ''' address; FactPeqInfDoCliente is a two-line short form that always prints the raw
    ''' NifDoCliente, even where the full block substitutes it.
    ''' </summary>
    Public Property InfDoCliente As String
    Public Property FactPeqInfDoCliente As String
    Public Property InfSobreDivida As String
    Public Property InfDe2Via As String
    Public Property NifDaEmpresa As String
    Public Property EnderecoDaEmpresa As String
    Public Property DadoTelefonico As String
    Public Property EmailDaEmpresa As String
    ''' <summary>
    ''' Logo and background are file paths built by plain concatenation with "/", either under
    ''' Application.StartupPath in training mode or under the company photo folder otherwise.
    ''' </summary>
    Public Property LogoDaEmpresa As String
    Public Property FotoDoFundo As String
    Public Property ObservacaoDeImpostos01 As String
    Public Property RodapePublicidadeJALNEVAN As String
    Public Property AuxNomeProdutoDetalhadoFP As String
    ''' <summary>
    ''' Set to "Red" by both list methods for every row.
    ''' </summary>
    Public Property AuxCorDoModeloDaFactura As String
    ''' <summary>
    ''' Carries ArquivoDeLogo, which in training mode holds
    ''' Lanrobex.programador.Mensagem_de_Modo_de_uso and is empty in every other case.
    ''' </summary>
    Public Property LegendaModoDeUso As String
    Public Property CodigoDaMoeda As String

    ''' <summary>
    ''' Header hash digits, a hyphen, then the configured SIGE_InfoRodapeAGT footer text.
    ''' </summary>
    Public Property InfoCertificadoAGT As String
    Public Property CodigoVendaOrigemAGT As String


    ''' <summary>
    ''' Amount in words for the running sum of line totals with tax only, before financial discount
    ''' and advance payment are taken off; GlobalPorExtensoTextoAOA uses the net amount instead, so
    ''' the two can differ.
    ''' </summary>
    Public Property TotalPorExtenso As String
    Public Property TotalFinalLiquido As Double
    Public Property TotalFinalLiquidoTexto As String
    ''' <summary>
    ''' The "Duplo" pair holds one line (local amount and legend) for a sale in local currency and
    ''' two vbCrLf-separated lines (local then foreign) for a sale in a foreign currency.
    ''' </summary>
    Public Property GlobalValorLiquidoDuploTexto As String
    Public Property GlobalValorLiquidoDuploLegenda As String
    ''' <summary>
    ''' Net document value divided by CambioDoDolar; the text and legend are blanked when the caller
    ''' asks not to show the counter-value.
    ''' </summary>
    Public Property GlobalTotalGeralEmDolar As Double
    Public Property GlobalTotalGeralEmDolarTexto As String
    Public Property GlobalTotalGeralEmDolarTextoLegenda As String
    Public Property GlobalTotalSemDescontoTexto As String
    Public Property GlobalTotalComDescontoSemIcTexto As String
    Public Property GlobalTotalComDescontoComIcTexto As String
    Public Property GlobalValorLiquidoTexto As String
    Public Property GlobalImpostoConsumoTexto As String
    Public Property GlobalDescontoFinanceiroTexto As String
    Public Property GlobalDescontoComercialTexto As String
    Public Property GlobalDescontoTodosTexto As String
    ''' <summary>
    ''' GlobalPorExtensoTextoPADRAO is chosen from these: the USD/EUR wording plus "." by default,
    ''' replaced by the AOA wording plus "." when the sale is not in a foreign currency.
    ''' </summary>
    Public Property GlobalPorExtensoTextoAOA As String
    Public Property GlobalPorExtensoTextoUSD As String
    Public Property GlobalPorExtensoTextoPADRAO As String
    Public Property ApelidoDaMoedaPadrao As String
    ''' <summary>
    ''' Page subtotals of line totals with tax, split by row number against the ModuloRelatorio page
    ''' limits; the "Ate" values are the cumulative sums of page 1 to 2 and 1 to 3.
    ''' </summary>
    Public Property UniversalTotalDaPagina1 As Double
    Public Property UniversalTotalDaPagina2 As Double
    Public Property UniversalTotalDaPagina3 As Double
    Public Property UniversalTotalDaPaginaAte2 As Double
    Public Property UniversalTotalDaPaginaAte3 As Double
    ''' <summary>
    ''' CambioDoDolar may be replaced by the stored USD rate for local-currency sales, but
    ''' CambioDoDolarTexto is always formatted from the header's TaxaDeCambio before that
    ''' replacement.
    ''' </summary>
    Public Property CambioDoDolar As Double
    Public Property CambioDoDolarTexto As String
    Public Property InfoMoedaAndCambio As String
    Public Property UniversalTotalDaPagina1Texto As String
    Public Property UniversalTotalDaPagina2Texto As String
    Public Property UniversalTotalDaPagina3Texto As String
    Public Property UniversalTotalDaPaginaAte2Texto As String
    Public Property UniversalTotalDaPaginaAte3Texto As String

    ''' <summary>
    ''' Set to False on each row and switched to True only when the caller passes
    ''' Mostrar_Valor_Em_Dolar50 = False, the same case in which the dollar text and legend are
    ''' emptied.
    ''' </summary>
    Public Property MostrarValorEmDolar As Boolean
    ''' <summary>
    ''' Stored by the constructor; the two list methods open their connection with
    ''' VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao instead of this value.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    ''' <summary>
    ''' These properties keep their fixed initial texts; neither list method in this class assigns
    ''' them.
    ''' </summary>
    Public Property TotasReferencias As String = "xxxxxxxxxxxxxxxxxxx"
    Public Property TodosNomes As String = "xxxxxxxxxxxxxxxxxxx"
    Public Property TodasQuantidades As String = "xxxxxxxxxxxxxxxxxxx"
    Public Property TodosPrecosUnitarios As String = "xxxxxxxxxxxxxxxxxxx"
    Public Property TodosPrecosTotais As String = "xxxxxxxxxxxxxxxxxxx"
    Public Property TodosDescontos As String = "xxxxxxxxxxxxxxxxxxx"
    Public Property TodosTaxasIva As String = "xxxxxxxxxxxxxxxxxxx"
    Public Property TodosTotaisFactura As String = "xxxxxxxxxxxxxxxxxxx"
    Public Property TodosTotaisFinais As String = "50.0000.000"
    Public Property TodosTotaisLegendas As String = "Total final"
    Public Property CoodigoProdutoManual As String = "Total final"
    Public Property TodosCoodigosProdutoManual As String = "Total final"

    ''' <summary>
    ''' Every row object is created through this constructor, so a connection string must be
    ''' supplied even for rows that only hold computed values.
    ''' </summary>
    Sub New(String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub

#Region "LISTAR TUDO"

    ''' <summary>
    ''' Returns the report rows for one sale. Via50 and Motrar_Expressao_de_segunda_via50 choose the
    ''' copy label together with Numero_da_via50, Modelo_da_factura50 only shows in test mode,
    ''' Monoregisto50 keeps just the last row, and Mostrar_Valor_Em_Dolar50 controls the dollar
    ''' counter-value fields.
    ''' </summary>
    Public Function LISTAR_TODAS_CONTRA_VENDA(IdContraVenda50 As String, Via50 As Integer, Motrar_Expressao_de_segunda_via50 As Boolean, Modelo_da_factura50 As String, Numero_da_via50 As Integer,
                                     Monoregisto50 As String, Mostrar_Valor_Em_Dolar50 As Boolean) As List(Of NotaCreditoUniversalRELATORIO)

        ' All three tests must pass to read the database; "VAZIO" is matched case-insensitively,
        ' and because VB string comparison treats Nothing as an empty string, a Nothing id also
        ' falls through to the test data path.
        If IdContraVenda50 <> "0" And IdContraVenda50 <> "" And UCase(IdContraVenda50) <> "VAZIO" Then
            'ESTA CONDIÇÃO É PARA UMA VENDA.

            Dim cb As New ContaBancariaINF(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            Dim b As New Moeda(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            Dim c As New ContraVendaParaRelatorio
            ' The header object is read once and its fields are reused on every row; the code
            ' reads its members without a null check, so BUSCAR_UMA_VENDA must return an object
            ' for the id.
            c = ContraVendaParaRelatorio.BUSCAR_UMA_VENDA(IdContraVenda50)
            Dim apelidoDaMoeda = NÓS_GOSTAMOS.DE_ESTADO.ApelidoDaMoeda
            Dim Con1B As New OleDbConnection
            Dim Cmd1B As New OleDbCommand

            Dim bloco1 As String
            Dim bloco2 As String
            Dim Select_dados As String

            ' Column names are kept in variables only to assemble the SELECT list; the reader
            ' below addresses the columns by position, not by these names.
            Dim CampoContraVendaCode As String = "CodigoContraVenda"
            Dim CampoCodigoDoProduto As String = "CodigoProduto"
            Dim CampoPrecoDeCusto As String = "PrecoUnitario"

            Dim CampoQuantidade As String = "Quantidade"
            Dim CampoValorDoImposto As String = "ImpostoDeConsumo"
            Dim CampoPercentualDeImposto As String = "TaxaDoImpostoDeConsumo"
            Dim CampoNomeProduto As String = "DesignacaoDoProduto"

            Dim CampoDescontoUnitario As String = "DescontoComercial"
            Dim CampoCGarantia As String = "TempoDeGarantia"
            Dim CampoNomeMotivoIsencao As String = "MotivoDaIsensao"
            Dim CampoCodigoMotivoIsencao As String = "CodigoMotivo"

            Dim CampoCodigoDoImposto As String = "CodigoDoImposto"
            Dim CampoNomeDoImposto As String = "NomeDoImposto"
            Dim CampoCodigoCategoriaDoImposto As String = "CodigoCategoriaImposto"
            Dim CampoCodigoVendaOrigemDevolucao As String = "CodigoVendaOrigem"

            Dim CampoDescontoPercentual As String = "TaxaDoDesconto"


            Dim Item As String = ""

            ' Blocks 1 to 3 end with a comma and block 4 has none, so plain concatenation yields a
            ' valid column list of 16 columns, positions 0 to 15.
            bloco1 = CampoContraVendaCode & ", " & CampoCodigoDoProduto & ", " & CampoPrecoDeCusto & "," 'BLOCO1 VAI DESDE O CODIGO DA CONTRA VENDA ATÉ AO PREÇO UNITÁRIO
            bloco2 = CampoQuantidade & ", " & CampoValorDoImposto & ", " & CampoPercentualDeImposto & ", " _
                         & CampoNomeProduto & "," 'BLOCO2 VAI DESDE A QUANTIDADE ATÉ AO NOME DO PRODUTO
            Dim bloco3 As String = CampoDescontoUnitario & ", " & CampoCGarantia & ", " & CampoNomeMotivoIsencao & ", " & CampoCodigoMotivoIsencao & ", " _
                & CampoCodigoDoImposto & ", " & CampoNomeDoImposto & "," 'BLOCO3 VAI DO DESCONTO AO NOME DO IMPOSTO
            Dim bloco4 As String = CampoCodigoCategoriaDoImposto & ", " & CampoCodigoVendaOrigemDevolucao & "," & CampoDescontoPercentual 'BLOCO4
            Dim Colunas As String = bloco1 & bloco2 & bloco3 & bloco4

            ' OleDb uses positional "?" placeholders, so this single placeholder is bound to the
            ' first and only parameter added below.
            Item = " WHERE " & CampoContraVendaCode & " = ?"

            Select_dados = "SELECT " & Colunas _
                & " FROM tb03DetalheContraVendaMercadorias" & Item
            Cmd1B.CommandText = Select_dados
            Cmd1B.CommandType = CommandType.Text
            Cmd1B.Connection = Con1B
            ' With OleDb the parameter name is not used for binding; only its order matters, so
            ' any extra parameter added before this one would shift the value.
            Cmd1B.Parameters.AddWithValue("CodigoContraVenda", IdContraVenda50)

            ' The connection string is assigned after the command is wired to the connection,
            ' which is fine because it is only needed when Open runs inside the Try.
            Con1B.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
            Dim Obj_Reader As OleDbDataReader = Nothing
            ' Opening, reading and the row loop all sit inside Try, so the Finally block releases
            ' the reader, command and connection whether the method returns normally or a read or
            ' conversion throws.
            Try
            Con1B.Open()

            Obj_Reader = Cmd1B.ExecuteReader()

            Dim Lista_de_registos_de_todas_contra_vendas As New List(Of NotaCreditoUniversalRELATORIO)
            Dim Contador As Integer = 0
            ' Page accumulators start at 0 and only grow; each row copies their current values, so
            ' later rows show the page sums reached so far.
            Dim AcumularPagina1 As Double
            Dim AcumularPagina2 As Double
            Dim AcumularPagina3 As Double

            Dim IllProductCode As String
            Dim IIProductDescription As String

            Dim IICustomsInformation As String
            Dim IATaxType As Object
            Dim IATaxCode As String

            Dim IITempoDeGarantia As Integer

            Dim IIValorDescontoUnitarioTxt As Double ' VALOR DE DESCONTO
            Dim ValorDoDescontoTotal As Double

            Dim IdentificadorDoImposto As String

            Dim TotalSemDesconto As Double = 0
            Dim TotalComDescontoFinanceiro As Double = 0

            Dim valor_total_aux1 As Double = 0
            ' These Double locals share their names with String properties of the class; inside
            ' the method the bare name means the local, and IRC.Name is needed to reach the row's
            ' text property.
            Dim GlobalTotalComDescontoSemIcTexto As Double = 0
            Dim GlobalTotalComDescontoComIcTexto As Double = 0
            Dim GlobalValorLiquidoTexto As Double = 0

            ' The header's financial discount is a single document-level amount: it is taken once
            ' here and subtracted from the cumulative total on every row, not once per line.
            Dim GlobalDescontoFinanceiroTexto As Double = c.Valor_Desconto_Financeiro
            Dim GlobalDescontoComercialTexto As Double = 0
            Dim GlobalDescontoTodosTexto As Double = 0
            Dim GlobalImpostoConsumoTexto As Double = 0

            ' One row object per detail record; if the query returns no rows, the loop body never
            ' runs and an empty list is returned.
            While Obj_Reader.Read()

                ' Contador is 1-based, so the first line gets order number 1 and page limits are
                ' compared against 1, 2, 3 and so on.
                Contador += 1

                Dim IRC As New NotaCreditoUniversalRELATORIO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
                IRC.DataDocOrigem = ""
                IRC.NumeroOrdem = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Contador, 2)
                IRC.IdContraVenda = IdContraVenda50
                IRC.IdContraVendaAGT = c.CodigoContraVendaAGT
                IRC.CodigoVendaOrigemAGT = c.CodigotraVendaOrigemAGT

                'Variaveis de ligação a tabela
                IllProductCode = Obj_Reader(0)
                ' Reads go by position in the SELECT list: 0 CodigoContraVenda into
                ' IllProductCode, 1 CodigoProduto into IIProductDescription, 2 PrecoUnitario, 3
                ' Quantidade, 4 ImpostoDeConsumo, 5 TaxaDoImpostoDeConsumo, 6 DesignacaoDoProduto,
                ' 7 DescontoComercial, 8 TempoDeGarantia, 9 MotivoDaIsensao, 10 CodigoMotivo, 11
                ' CodigoDoImposto, 12 NomeDoImposto, 13 CodigoCategoriaImposto, 14
                ' CodigoVendaOrigem, 15 TaxaDoDesconto. A NULL value cannot be converted to Double
                ' or String and raises an exception here.
                IIProductDescription = Obj_Reader(1)
                IRC.PercoUnitarioSemDesconto = Obj_Reader(2)
                IRC.Quantidade = Obj_Reader(3)
                IRC.ImpostoUnitario = Obj_Reader(4)
                IRC.TaxaDoImposto = Obj_Reader(5)
                IRC.NomeProduto = Obj_Reader(6)
                IRC.DescontoUnitario = Obj_Reader(7)
                IITempoDeGarantia = Obj_Reader(8)
                IRC.NomeDoMotivodeIsencao = Obj_Reader(9)
                IRC.CodigoMotivo = Obj_Reader(10)
                IATaxType = Obj_Reader(11)
                IATaxCode = Obj_Reader(12)
                IICustomsInformation = Obj_Reader(13)
                IdentificadorDoImposto = Obj_Reader(14)
                ' The TaxaDoDesconto value feeds both DescontoComercialUnitarioPercentual and
                ' DescontoUnitarioTexto below; the discount used in the price arithmetic is
                ' DescontoUnitario from DescontoComercial.
                ValorDoDescontoTotal = Obj_Reader(15)

                'CÁLCULO DE VALOR DE IMPORTO POR LINHA
                IRC.ImpostoTotal = IRC.ImpostoUnitario * IRC.Quantidade

                'CÁLCULO DE VALOR DE DESCONTO POR LINHA
                IIValorDescontoUnitarioTxt = Converter.DEFINIR_PRECISAO_DECIMAL(
                    IRC.DescontoUnitario * IRC.Quantidade, 4)

                ' Example: a TaxaDoDesconto of 10 gives DescontoComercialUnitarioPercentual 10,
                ' and its text is formatted with the document's currency code like the money
                ' fields.
                IRC.DescontoComercialUnitarioPercentual = Converter.DEFINIR_PRECISAO_DECIMAL(ValorDoDescontoTotal, 3)

                Dim RepresentacaoIsencao As String = ""
                ' Any code other than "IVA" (case-insensitive) is appended to the product name,
                ' e.g. "Cadeira" with code "M10" becomes "Cadeira [M10]"; this runs before the
                ' later clearing of exemption fields, so that clearing does not remove the tag
                ' from NomeProduto.
                If UCase(IRC.CodigoMotivo) <> "IVA" Then
                    RepresentacaoIsencao = " [" & IRC.CodigoMotivo & "]"
                    IRC.NomeProduto = IRC.NomeProduto & RepresentacaoIsencao
                End If

                IRC.MotivoIsencaoComposto = RepresentacaoIsencao & IRC.NomeDoMotivodeIsencao
                ' The percentage is formatted with the document's currency code, exactly like the
                ' money amounts.
                IRC.DescontoComercialUnitarioPercentualTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(
                    IRC.DescontoComercialUnitarioPercentual, False, c.CodigoDaMoedaDoDocumento, 4)

                IRC.CodigoDaMoeda = c.CodigoDaMoedaDoDocumento
                IRC.NomeCliente = c.Nome_Cliente

                ' Example: price 1000, discount 100, unit tax 90, quantity 3 give unit net 900,
                ' unit with tax 990, PrecoTotalSemDesconto 3000, PrecoTotalSemImposto 2700,
                ' PrecoTotalComImposto 2970 and ImpostoTotal 270; the line discount total is 100 ×
                ' 3 = 300.
                IRC.PercoUnitarioComDescontoSemImposto = IRC.PercoUnitarioSemDesconto - IRC.DescontoUnitario
                IRC.PrecoUnitarioComImposto = IRC.PercoUnitarioComDescontoSemImposto + IRC.ImpostoUnitario

                IRC.PrecoTotalSemDesconto = IRC.PercoUnitarioSemDesconto * IRC.Quantidade 'OD
                IRC.PrecoTotalSemImposto = IRC.PercoUnitarioComDescontoSemImposto * IRC.Quantidade 'IBD + IBB
                IRC.PrecoTotalComImposto = IRC.PrecoUnitarioComImposto * IRC.Quantidade

                'MANIPULANDO DATAS E HORA##############################################################################
                IRC.DataEmissaDaNota = Converter.FORMATAR_DATA_DD_MM_AAAA_SEPARADOR_TRACO(c.DataVenda)
                ' Hour, minute and second come from separate header fields, each passed with
                ' length 2, and are then joined with ":" into the time text.
                Dim var6 = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(c.Hora_Venda, 2)
                Dim var7 = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(c.Minuto_Venda, 2)
                Dim var8 = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(c.Segundo_Venda, 2)

                IRC.HoraEmissaDaNota = var6 & ":" & var7 & ":" & var8
                IRC.DataHoraEmissaDaNota = IRC.DataEmissaDaNota & " " & IRC.HoraEmissaDaNota
                '################################################################################################################################

                'CÁLCULO DOS VALORES DE FACTURA##################################################################################################
                valor_total_aux1 += IRC.PrecoTotalComImposto
                ' valor_total_aux1 is never reset inside the loop, so for two lines of 2970 and
                ' 1000 the second row gets TotalFinalLiquido 3970 and its amount in words.
                Dim mR As New NumeroPorExtenso
                IRC.TotalFinalLiquido = valor_total_aux1
                IRC.TotalPorExtenso = mR.CONVERTER_PARA_EXTENSO_AOA(valor_total_aux1)
                IRC.TotalFinalLiquidoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(
                    IRC.TotalFinalLiquido, False, c.CodigoDaMoedaDoDocumento, 4)

                ' The value stored here is replaced by the net figure computed in the totals block
                ' below before anything reads it.
                GlobalValorLiquidoTexto = IRC.TotalFinalLiquido


                '################################################################################################################################
                'CONVERSÃO PARA TEXTO DOS CAMPOS
                IRC.PercoUnitarioSemDescontoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(
                    IRC.PercoUnitarioSemDesconto, False, c.CodigoDaMoedaDoDocumento, 4)
                ' The text shows the TaxaDoDesconto column value, not DescontoUnitario, so the
                ' printed discount and the discount used in the price arithmetic come from
                ' different columns.
                IRC.DescontoUnitarioTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(
                    ValorDoDescontoTotal, False, c.CodigoDaMoedaDoDocumento, 4)
                IRC.PercoUnitarioComDescontoSemImpostoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(
                    IRC.PercoUnitarioComDescontoSemImposto, False, c.CodigoDaMoedaDoDocumento, 4)
                ' The tax rate is formatted with an empty currency code, so it carries no currency
                ' label.
                IRC.TaxaDoImpostoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(IRC.TaxaDoImposto, False, "", 4)
                IRC.ImpostoUnitarioTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(
                    IRC.ImpostoUnitario, False, c.CodigoDaMoedaDoDocumento, 4)
                IRC.PrecoUnitarioComImpostoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(
                    IRC.PrecoUnitarioComImposto, False, c.CodigoDaMoedaDoDocumento, 4)

                ' Quantity is the only value formatted with True and the unit label "Un"; the ""
                ' prefix turns the result into a plain string copy.
                Dim QuantidadeTexto As String = Converter.COLOCAR_NO_FORMATO_CLIENTE(
                    IRC.Quantidade, True, "Un", 4)
                IRC.QuantidadeTexto = "" & QuantidadeTexto
                IRC.PrecoTotalSemImpostoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(
                    IRC.PrecoTotalSemImposto, False, c.CodigoDaMoedaDoDocumento, 4)
                IRC.PrecoTotalComImpostoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(
                    IRC.PrecoTotalComImposto, False, c.CodigoDaMoedaDoDocumento, 4)


                '#########################################################################################################################
                IRC.PrecoTotalSemImposto = IRC.PercoUnitarioComDescontoSemImposto * IRC.Quantidade

                'CÁLCULO DOS VALORES DE FACTURA ############################# #############################################################################################################
                TotalSemDesconto += Converter.DEFINIR_PRECISAO_DECIMAL(IRC.PrecoTotalSemDesconto, 2)
                ' Each line value goes through DEFINIR_PRECISAO_DECIMAL with 2 before it is added,
                ' so the document sums are built from per-line values at 2 places rather than from
                ' the raw products.
                GlobalTotalComDescontoSemIcTexto += Converter.DEFINIR_PRECISAO_DECIMAL(IRC.PrecoTotalSemImposto, 2)
                GlobalDescontoComercialTexto += Converter.DEFINIR_PRECISAO_DECIMAL(IIValorDescontoUnitarioTxt, 2)
                GlobalImpostoConsumoTexto += Converter.DEFINIR_PRECISAO_DECIMAL(IRC.ImpostoTotal, 2)
                ' All discounts shown equal the cumulative commercial discount plus the document's
                ' single financial discount, recomputed on every row.
                GlobalDescontoTodosTexto = GlobalDescontoComercialTexto + GlobalDescontoFinanceiroTexto

                GlobalTotalComDescontoComIcTexto = GlobalTotalComDescontoSemIcTexto + GlobalImpostoConsumoTexto
                TotalComDescontoFinanceiro = Converter.DEFINIR_PRECISAO_DECIMAL(GlobalTotalComDescontoComIcTexto - GlobalDescontoFinanceiroTexto, 2)
                GlobalValorLiquidoTexto = Converter.DEFINIR_PRECISAO_DECIMAL(TotalComDescontoFinanceiro - c.Valor_Adiantado, 2)

                '#######################################################################################################################################################
                ''SE A FACTURA É EM MOEDA ESTRANGEIRA
                IRC.CambioDoDolar = c.TaxaDeCambio
                ' Starts from the header rate; for a local-currency sale the rate is then replaced
                ' by the stored USD rate, while this text keeps the header rate.
                IRC.CambioDoDolarTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(c.TaxaDeCambio, False, "", 4)
                If c.VendaEmMoedaEstrangeira = False Then

                    IRC.CambioDoDolar = b.BUSCAR_TAXA_POR_CODIGO("USD")
                End If
                ' Example: a net value of 10500 with a rate of 500 gives 21; both operands are
                ' Double, so a rate of 0 yields infinity or NaN rather than an exception at the
                ' division.
                IRC.GlobalTotalGeralEmDolar = Converter.DEFINIR_PRECISAO_DECIMAL(GlobalValorLiquidoTexto / IRC.CambioDoDolar, 2)

                IRC.GlobalTotalGeralEmDolarTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(
                    IRC.GlobalTotalGeralEmDolar, False, c.CodigoDaMoedaEstrangeira, 4)

                ' Every document total is formatted with the document's currency code; the dollar
                ' counter-value is the only one formatted with the foreign currency code.
                IRC.GlobalTotalSemDescontoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(
                    TotalSemDesconto, False, c.CodigoDaMoedaDoDocumento, 4)
                IRC.GlobalTotalComDescontoSemIcTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(
                    GlobalTotalComDescontoSemIcTexto, False, c.CodigoDaMoedaDoDocumento, 4)
                IRC.GlobalTotalComDescontoComIcTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(
                    GlobalTotalComDescontoComIcTexto, False, c.CodigoDaMoedaDoDocumento, 4)
                IRC.GlobalValorLiquidoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(
                    GlobalValorLiquidoTexto, False, c.CodigoDaMoedaDoDocumento, 4)
                IRC.GlobalImpostoConsumoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(
                    GlobalImpostoConsumoTexto, False, c.CodigoDaMoedaDoDocumento, 4)
                IRC.GlobalDescontoFinanceiroTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(
                    GlobalDescontoFinanceiroTexto, False, c.CodigoDaMoedaDoDocumento, 4)
                IRC.GlobalDescontoComercialTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(
                    GlobalDescontoComercialTexto, False, c.CodigoDaMoedaDoDocumento, 4)
                IRC.GlobalDescontoTodosTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(
                    GlobalDescontoTodosTexto, False, c.CodigoDaMoedaDoDocumento, 4)

                Dim mKz As New NumeroPorExtenso

                'FACTURA ##########################################################################################
                IRC.GlobalPorExtensoTextoAOA = mKz.CONVERTER_PARA_EXTENSO_AOA(
                    GlobalValorLiquidoTexto)

                ' The words for the dollar counter-value use the amount computed just above but
                ' the document's currency code, not CodigoDaMoedaEstrangeira.
                IRC.GlobalPorExtensoTextoUSD = mKz.CONVERTER_PARA_EXTENSO_AOA_USD_EUR(
                    IRC.GlobalTotalGeralEmDolar, c.CodigoDaMoedaDoDocumento)

                ' Recomputes the same counter-value from the same inputs; its text is then
                ' overwritten again with "USD" in the local-currency branch.
                IRC.GlobalTotalGeralEmDolar = Converter.DEFINIR_PRECISAO_DECIMAL(GlobalValorLiquidoTexto / IRC.CambioDoDolar, 2)
                IRC.GlobalTotalGeralEmDolarTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(IRC.GlobalTotalGeralEmDolar, False, c.CodigoDaMoedaEstrangeira, 4)
                IRC.GlobalTotalGeralEmDolarTextoLegenda = "Contra valor (" & c.CodigoDaMoedaEstrangeira & "):"
                IRC.ApelidoDaMoedaPadrao = apelidoDaMoeda

                ' Default wording for a foreign-currency sale; the branch below replaces it with
                ' the AOA wording when the sale is in local currency.
                IRC.GlobalPorExtensoTextoPADRAO = IRC.GlobalPorExtensoTextoUSD & "."

                'SE A FACTURA NÃO FOR EM DOLAR
                If c.VendaEmMoedaEstrangeira = False Then

                    ' Local-currency sale: the counter-value is labelled and formatted as USD, the
                    ' currency info reads "Moeda: AOA", and the payable total has a single line.
                    IRC.GlobalTotalGeralEmDolarTextoLegenda = "Contra valor (USD):"
                    IRC.GlobalTotalGeralEmDolarTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(IRC.GlobalTotalGeralEmDolar, False, "USD", 4)

                    IRC.GlobalPorExtensoTextoPADRAO = IRC.GlobalPorExtensoTextoAOA & "."

                    Dim X0 = Converter.COLOCAR_NO_FORMATO_CLIENTE(IRC.CambioDoDolar, True, "AOA", 4)
                    Dim X1 = Converter.COLOCAR_NO_FORMATO_CLIENTE(IRC.CambioDoDolar, False, "", 4)
                    Dim X2 = "1,00 USD" & " = " & X0
                    IRC.InfoMoedaAndCambio = "Moeda: " & "AOA"
                    IRC.GlobalValorLiquidoDuploTexto = "" & IRC.GlobalValorLiquidoTexto
                    IRC.GlobalValorLiquidoDuploLegenda = "Total à pagar (" & IRC.ApelidoDaMoedaPadrao & "):"
                Else
                    'OPERAÇÃO OPERAÇÃO DE CÁLCULOS DE CÂMBIO
                    Dim X0 = Converter.COLOCAR_NO_FORMATO_CLIENTE(IRC.CambioDoDolar, True, "AOA", 4)
                    Dim X1 = Converter.COLOCAR_NO_FORMATO_CLIENTE(IRC.CambioDoDolar, False, "", 4)
                    Dim X2 = "1,00 USD" & " = " & X0
                    ' Foreign-currency sale: the currency block shows the foreign code and the
                    ' rate text on two lines, and the payable total and its legend show the local
                    ' amount above the foreign one.
                    IRC.InfoMoedaAndCambio = "Moeda: " & c.CodigoDaMoedaEstrangeira & vbCrLf & "Câmbio: " & X1
                    IRC.GlobalValorLiquidoDuploTexto = IRC.GlobalValorLiquidoTexto & vbCrLf & IRC.GlobalTotalGeralEmDolarTexto
                    IRC.GlobalValorLiquidoDuploLegenda = "Total à pagar (" & IRC.ApelidoDaMoedaPadrao & "):" & vbCrLf &
                        "Total à pagar (" & c.CodigoDaMoedaEstrangeira & "):"

                End If

                '##############################################################################################################################################
                IRC.DataDocOrigem = Converter.FORMATAR_DATA_DD_MM_AAAA_SEPARADOR_TRACO(c.DataDocOrigem)

                '###########################################################################################################################################################
                ''MOVIMENTAÇÃO DE VALORES AUXILIARES POR PÁGINA
                Dim Numero_de_Produtos_por_pagina_02 As Integer ' Definição do perímetro da segunda página
                Dim Numero_de_Produtos_por_pagina_01 As Integer ' Definição do perímetro da primeira página
                Dim Numero_de_Produtos_por_pagina_03 As Integer ' Definição do perímetro da terceira página


                ' The three limits are compared directly with the running line number, so they act
                ' as cumulative row boundaries, e.g. 10, 25 and 40 mean rows 1–10, 11–25 and
                ' 26–40.
                Numero_de_Produtos_por_pagina_01 = ModuloRelatorio.Numero_de_Produtos_por_pagina_01_Geral
                Numero_de_Produtos_por_pagina_02 = ModuloRelatorio.Numero_de_Produtos_por_pagina_02_Geral
                Numero_de_Produtos_por_pagina_03 = ModuloRelatorio.Numero_de_Produtos_por_pagina_03_Geral

                ' With limits 10, 25 and 40, row 12 adds to page 2 and row 41 matches no branch,
                ' so lines past the third limit are left out of every page sum.
                If Contador <= Numero_de_Produtos_por_pagina_01 Then

                    AcumularPagina1 += IRC.PrecoTotalComImposto

                ElseIf Contador > Numero_de_Produtos_por_pagina_01 And Contador <= Numero_de_Produtos_por_pagina_02 Then

                    AcumularPagina2 += IRC.PrecoTotalComImposto

                ElseIf Contador > Numero_de_Produtos_por_pagina_02 And Contador <= Numero_de_Produtos_por_pagina_03 Then

                    AcumularPagina3 += IRC.PrecoTotalComImposto

                End If

                ' The "Ate" totals add the already processed page sums, e.g. page sums 5000, 3000
                ' and 0 give 8000 up to page 2 and 8000 up to page 3.
                IRC.UniversalTotalDaPagina1 = Converter.DEFINIR_PRECISAO_DECIMAL(AcumularPagina1, 2)
                IRC.UniversalTotalDaPagina2 = Converter.DEFINIR_PRECISAO_DECIMAL(AcumularPagina2, 2)
                IRC.UniversalTotalDaPagina3 = Converter.DEFINIR_PRECISAO_DECIMAL(AcumularPagina3, 2)
                IRC.UniversalTotalDaPaginaAte2 = Converter.DEFINIR_PRECISAO_DECIMAL(
                                    IRC.UniversalTotalDaPagina1 + IRC.UniversalTotalDaPagina2, 2)
                IRC.UniversalTotalDaPaginaAte3 = Converter.DEFINIR_PRECISAO_DECIMAL(
                                    IRC.UniversalTotalDaPagina1 + IRC.UniversalTotalDaPagina2 + IRC.UniversalTotalDaPagina3, 2)
                IRC.UniversalTotalDaPagina1Texto = Converter.COLOCAR_NO_FORMATO_CLIENTE(
                                    IRC.UniversalTotalDaPagina1, False, "", 4)
                IRC.UniversalTotalDaPagina2Texto = Converter.COLOCAR_NO_FORMATO_CLIENTE(
                                    IRC.UniversalTotalDaPagina2, False, "", 4)
                IRC.UniversalTotalDaPagina3Texto = Converter.COLOCAR_NO_FORMATO_CLIENTE(
                                    IRC.UniversalTotalDaPagina3, False, "", 4)
                IRC.UniversalTotalDaPaginaAte2Texto = Converter.COLOCAR_NO_FORMATO_CLIENTE(
                                    IRC.UniversalTotalDaPaginaAte2, False, "", 4)
                IRC.UniversalTotalDaPaginaAte3Texto = Converter.COLOCAR_NO_FORMATO_CLIENTE(
                                    IRC.UniversalTotalDaPaginaAte3, False, "", 4)

                '###########################################################################################################################################################################
                'DEFINIÇÃO DOS CAMPOS BASICOS DA FACTURA
                Dim ARC As String = "anular"
                ' Full annulment is the default; only a header TipoDeNota of "PARCIAL"
                ' (case-insensitive) switches the wording to rectification, and that verb also
                ' goes into the narrative text.
                IRC.OperacaodaEmissao = "ANULAÇÃO"
                IRC.TituloDaOperacao = "Documento de origem:"
                If UCase(c.TipoDeNota) = "PARCIAL" Then
                    ARC = "rectificar"
                    IRC.OperacaodaEmissao = "RECTIFICAÇÃO"
                    IRC.TituloDaOperacao = "Documento de Origem:"
                End If

                ' Via50 is an Integer, so Left converts it to text and checks its first digit;
                ' e.g. Via50 = 2 with the flag True and Numero_da_via50 = 2 gives "2ª
                ' Via-Duplicado (Em conformidade com o Original)", while Via50 = 1 gives
                ' "ORIGINAL" or "DUPLICADO".
                If Left(Via50, 1) = "2" And Motrar_Expressao_de_segunda_via50 = True Then
                    If Numero_da_via50 = 1 Then
                        IRC.InfDe2Via = "2ª Via (Em conformidade com o original)"
                    Else
                        IRC.InfDe2Via = "2ª Via-Duplicado (Em conformidade com o Original)"
                    End If
                Else
                    If Numero_da_via50 = 1 Then
                        IRC.InfDe2Via = "ORIGINAL"
                    Else
                        IRC.InfDe2Via = "DUPLICADO"
                    End If
                End If


                Dim mRC As New NumeroPorExtenso

                ' Example: a partial note for origin document "FT A/12" with reason "Erro"
                ' produces "Servimo-nos da presente nota de Crédito para rectificar o seguinte
                ' documento: FT A/12." followed by a new line with "MOTIVO: Erro.".
                Dim Bloco1NC As String = "Servimo-nos da presente nota de Crédito para " & ARC & " o seguinte "
                Dim Bloco2NC As String = "documento: " & c.CodigotraVendaOrigemAGT & "." &
                    vbCrLf & "MOTIVO: " & c.MotivoDaEmissao & "."

                Dim NarrativaNC As String = Bloco1NC & Bloco2NC

                IRC.NarrativaDaNota = NarrativaNC

                '###########################################################################################################################################################################
                'DEFINIÇÃO DOS CAMPOS GERAIS DA EMPRESA

                Dim NifDaEmpresa As String = ""
                Dim EnderecoDaEmpresa As String = ""
                Dim InfBancariaDaEmpresa As String = ""
                Dim EmailDaEmpresa As String = ""
                Dim FotoDoFundo As String = ""
                Dim DadoTelefonico As String = ""
                Dim LogoDaEmpresa As String = ""
                Dim NomeDaEmpresa As String = ""
                Dim ArquivoDeLogo As String = ""

                ' In training mode ("FORMAÇÃO", case-insensitive) the company identity comes from
                ' the NÓS_GOSTAMOS.DE_PROGRAMADOR values and a logo beside the executable; in
                ' every other mode it comes from NÓS_SOMOS and the company photo folder.
                If UCase(NÓS_GOSTAMOS.DE_EXPOSICAO.ModoDeUsoDoJALNEVAN) = "FORMAÇÃO" Then
                    ArquivoDeLogo = Lanrobex.programador.Mensagem_de_Modo_de_uso
                    NifDaEmpresa = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_NIF_da_empresa
                    EmailDaEmpresa = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_EmailDaEmpresa
                    DadoTelefonico = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_TelefoneDaEmpresa
                    EnderecoDaEmpresa = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_EnderecoDaEmpresa
                    NomeDaEmpresa = UCase(NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_NomeDaEmpresa)
                    LogoDaEmpresa = Application.StartupPath & "/Logonata.png"
                    FotoDoFundo = Application.StartupPath & "/Logonata.png"
                    InfBancariaDaEmpresa = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InformacaoBancaria
                Else
                    ArquivoDeLogo = ""
                    NifDaEmpresa = NÓS_SOMOS.Contribuinte
                    EmailDaEmpresa = NÓS_SOMOS.Email
                    DadoTelefonico = NÓS_SOMOS.Telefones
                    EnderecoDaEmpresa = NÓS_SOMOS.Sede
                    NomeDaEmpresa = UCase(NÓS_SOMOS.Designacao)
                    LogoDaEmpresa = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/Logo.png"
                    FotoDoFundo = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/Fundo.png"
                    ' Replaces the ContaBancariaINF built at the start of the method, so the bank
                    ' text comes from the shared NÓS_GOSTAMOS.DE_BANCOS object.
                    cb = NÓS_GOSTAMOS.DE_BANCOS
                    InfBancariaDaEmpresa = cb.DadosDasContas
                End If

                IRC.LegendaModoDeUso = ArquivoDeLogo
                IRC.NifDaEmpresa = NifDaEmpresa
                IRC.EmailDaEmpresa = EmailDaEmpresa
                IRC.DadoTelefonico = DadoTelefonico
                IRC.EnderecoDaEmpresa = EnderecoDaEmpresa
                IRC.NomeDaEmpresa = NomeDaEmpresa
                IRC.LogoDaEmpresa = LogoDaEmpresa
                IRC.FotoDoFundo = FotoDoFundo

                ' The header is built from the values just copied into the row, so it follows
                ' whichever branch, training or normal, was taken above.
                Dim X11 = "NIF: " & IRC.NifDaEmpresa & vbCrLf
                Dim X22 = "ENDEREÇO: " & IRC.EnderecoDaEmpresa & vbCrLf
                Dim X33 = "EMAIL: " & IRC.EmailDaEmpresa & vbCrLf
                Dim X44 = "TELEFONE: " & IRC.DadoTelefonico
                IRC.CabecalhoDoRelatorio = UCase(X11 & X22 & X33 & X44)
                IRC.InfBancariaDaEmpresa = InfBancariaDaEmpresa

                '###########################################################################################################################################################################
                'DEFINIÇÃO DOS CAMPOS GERAIS DO CLIENTE 
                'INF DO CLIENTE
                IRC.EstadoDoDocumento = c.EstadoDoDocumento
                IRC.InfoAnulamento = ""

                ' Annulment data comes from the header's last-modification fields, so the user,
                ' date and reason shown are those of the most recent change recorded there.
                If c.EstaAnulado = True Then
                    IRC.EstadoDeAnulado = "A"
                    Dim UsuarioQueAnulou As String = c.UsuarioUltimaModificacao
                    ' A stored user value of "0" is shown as "Administrador" rather than as the
                    ' raw value.
                    If c.UsuarioUltimaModificacao = "0" Then
                        UsuarioQueAnulou = "Administrador"
                    End If

                    ' The stored modification date goes through
                    ' DE_DATA_COMPLETA_SAFT_PARA_DATA_COMPLETA_CLIENTE_DD_MM_AAAA before it is
                    ' printed.
                    Dim Data = Converter.DE_DATA_COMPLETA_SAFT_PARA_DATA_COMPLETA_CLIENTE_DD_MM_AAAA(c.DataUltimaModificacao)

                    Dim IRCb1 = "DOCUMENTO ANULADO!" & vbCrLf & "Utilizador: " & UsuarioQueAnulou
                    Dim IRCb2 = vbCrLf & "Data: " & Data & vbCrLf & "Motivo: " & c.MotivoUltimaModificacao
                    IRC.InfoAnulamento = IRCb1 & IRCb2
                End If

                ' A taxed line, or a code of "IVA" or "NENHUM", clears the exemption code and the
                ' composite reason so no exemption text prints for that row.
                If IRC.TaxaDoImposto > 0 Or UCase(IRC.CodigoMotivo) = "IVA" Or UCase(IRC.CodigoMotivo) = "NENHUM" Then
                    IRC.CodigoMotivo = ""
                    IRC.MotivoIsencaoComposto = ""
                    IRC.MotivoIsencaoComposto = ""
                End If

                Dim IBC1 = "Exmo (s) Sr.(s) " & vbCrLf
                Dim IBC2 = "" & UCase(c.Nome_Cliente) & vbCrLf
                Dim IBC3 = "NIF: " & c.NifDoCliente
                Dim IBC4 = vbCrLf & "TEL: " & c.TelefoneDoCliente
                ' Phone numbers shorter than 8 characters drop the whole TEL line; Length is read
                ' directly, so TelefoneDoCliente and NifDoCliente must not be Nothing.
                If c.TelefoneDoCliente.Length < 8 Then
                    IBC4 = ""
                End If

                Dim NifConsumidorFinalParaAhFactura = NÓS_GOSTAMOS.DE_PROGRAMADOR.NIF_ConsumidorFinalFacturas
                Dim NifDoComprador_ehNif_ConsumidorFinal = NÓS_GOSTAMOS.DE_PROGRAMADOR.NifDoCompradorEhoDoConsumidorFinal

                ' A NIF of "VAZIO", "999999999" or under 6 characters is printed as the configured
                ' final-consumer NIF when NifDoCompradorEhoDoConsumidorFinal is True, and as a
                ' bare "NIF:" otherwise.
                If UCase(c.NifDoCliente) = "VAZIO" Or c.NifDoCliente = "999999999" Or c.NifDoCliente.Length < 6 Then
                    If NifDoComprador_ehNif_ConsumidorFinal = True Then
                        IBC3 = "NIF: " & NifConsumidorFinalParaAhFactura
                    Else
                        IBC3 = "NIF:"
                    End If

                End If

                ' The client's stored address goes through
                ' EnderecoAGT.CONVERTER_DE_XML_PARA_CABECALHO_DO_RELATORIO and is placed on its
                ' own line after the NIF and phone lines.
                Dim CabeçalhoAmorada = vbCrLf & EnderecoAGT.CONVERTER_DE_XML_PARA_CABECALHO_DO_RELATORIO(c.MoradaDoCLiente)

                ' A client named "CONSUMIDOR FINAL" overrides the NIF rules above and drops the
                ' address line entirely.
                If UCase(c.Nome_Cliente) = "CONSUMIDOR FINAL" Then
                    IBC3 = "NIF: Consumidor Final"
                    CabeçalhoAmorada = ""
                End If
                IRC.InfDoCliente = IBC1 & IBC2 & IBC3 & IBC4 & CabeçalhoAmorada
                IRC.FactPeqInfDoCliente = "Cliente: " & c.Nome_Cliente & vbCrLf &
                    "NIF: " & c.NifDoCliente

                'MOSTRAR CONTRA VALOR EM DOLAR OU NÃO
                IRC.MostrarValorEmDolar = False
                ' Passing False empties the dollar text and legend on every row, so the report
                ' shows no counter-value even though it was computed.
                If Mostrar_Valor_Em_Dolar50 = False Then
                    IRC.GlobalTotalGeralEmDolarTexto = ""
                    IRC.GlobalTotalGeralEmDolarTextoLegenda = ""
                    IRC.MostrarValorEmDolar = True
                End If

                'RODAPE###################################################################################
                Dim DiaCompleto = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
                Dim MesCompleto = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Month, 2)

                ' The signature date is the system date at print time, not the date of the note.
                ' The month is written as a name taken from Soldevan.
                IRC.DataAssinatura = "UÍGE, AOS " & DiaCompleto & " DE " & Torvalor.Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month) & " DE " & Now.Year

                ' The closing text is fixed and the same for every row.
                IRC.RodapeDespedida1 = "Obrigado pela vossa Prferência." & vbCrLf & "Volte sempre"

                IRC.RodapePublicidadeJALNEVAN = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeSIGE
                ' The hash digits come from the sale header, while the text after the hyphen is a
                ' program-wide setting.
                IRC.InfoCertificadoAGT = c.QuatroDigitosDoHash & "-" & NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeAGT
                IRC.NomeDeUsuario = c.Username
                IRC.NomeCompletoDoUsuario = c.Nome_do_Atendente


                ' The VAT regime note is read from NÓS_GOSTAMOS.DE_EMPRESA2 and is identical on
                ' all rows.
                IRC.ObservacaoDoRegimeDoIva = NÓS_GOSTAMOS.DE_EMPRESA2.Regime_do_IVA

                'AGORA A PARTE DA ESCOLHA DO MODELO E DA IMPRESSÃO ELECTRÓNICA DA FACTURA
                IRC.AuxCorDoModeloDaFactura = "Red"
                If NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste = True Then
                    IRC.TextoModeloFactura = Modelo_da_factura50
                Else
                    IRC.TextoModeloFactura = ""
                End If

                ' When Monoregisto50 compares equal to True, the list is emptied before each add,
                ' so only the last row survives and, because totals are cumulative, it still
                ' carries the full document totals.
                If Monoregisto50 = True Then Lista_de_registos_de_todas_contra_vendas.Clear()
                Lista_de_registos_de_todas_contra_vendas.Add(IRC)

            End While
            ' The reader and the connection are closed after the last row has been read, or when
            ' reading stops with an error.
            Return Lista_de_registos_de_todas_contra_vendas
            Finally
                ' The reader is closed before the connection; it may still be Nothing if Open or
                ' ExecuteReader threw, hence the check, while Close on a connection that never
                ' opened is harmless.
                If Obj_Reader IsNot Nothing Then Obj_Reader.Close()
                Con1B.Close()
                Cmd1B.Dispose()
                Con1B.Dispose()
            End Try
        Else
            ' Monoregisto50 is not forwarded, which makes no difference because the test method
            ' produces only one row.
            Dim Lista_de_registos_de_todas_contra_vendas As New List(Of NotaCreditoUniversalRELATORIO)
            Lista_de_registos_de_todas_contra_vendas = LISTAR_TODAS_CONTRA_VENDA_TESTE(Via50, Motrar_Expressao_de_segunda_via50, Modelo_da_factura50,
                                                                          Numero_da_via50, Mostrar_Valor_Em_Dolar50)
            Return Lista_de_registos_de_todas_contra_vendas
        End If


    End Function

    ''' <summary>
    ''' Produces a single sample row from BUSCAR_UMA_VENDA_TESTE and fixed line values, using the
    ''' same arithmetic, currency, page and text rules as the database path but without opening a
    ''' connection of its own.
    ''' </summary>
    Public Function LISTAR_TODAS_CONTRA_VENDA_TESTE(Via50 As Integer, Motrar_Expressao_de_segunda_via50 As Boolean, Modelo_da_factura50 As String, Numero_da_via50 As Integer,
                                     Mostrar_Valor_Em_Dolar50 As Boolean) As List(Of NotaCreditoUniversalRELATORIO)

        Dim cb As New ContaBancariaINF(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim b As New Moeda(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)


        ' Only the test path reads this flag; the database path decides on the exemption tag from
        ' the code alone.
        Dim MostrarCodigoMotivoIsencao As Boolean = NÓS_GOSTAMOS.DE_PROGRAMADOR.MostrarCodigoMotivoIsencao

        Dim c As New ContraVendaParaRelatorio
        ' The sample header supplies client, dates, currency and annulment data exactly as a real
        ' header would, so all header-driven branches still run on its values.
        c = ContraVendaParaRelatorio.BUSCAR_UMA_VENDA_TESTE()

        Dim apelidoDaMoeda = NÓS_GOSTAMOS.DE_ESTADO.ApelidoDaMoeda

        Dim Lista_de_registos_de_todas_contra_vendas As New List(Of NotaCreditoUniversalRELATORIO)
        Dim Contador As Integer = 0

        Dim IllProductCode As String
        Dim IIProductDescription As String

        Dim IICustomsInformation As String
        Dim IATaxType As String
        Dim IATaxCode As String

        Dim IITempoDeGarantia As Integer

        Dim IIValorDescontoUnitarioTxt As Double ' VALOR DE DESCONTO
        Dim ValorDoDescontoTotal As Double

        Dim IdentificadorDoImposto As String

        Dim TotalSemDesconto As Double = 0
        Dim TotalComDescontoFinanceiro As Double = 0

        Dim valor_total_aux1 As Double = 0
        Dim GlobalTotalComDescontoSemIcTexto As Double = 0
        Dim GlobalTotalComDescontoComIcTexto As Double = 0
        Dim GlobalValorLiquidoTexto As Double = 0

        Dim GlobalDescontoFinanceiroTexto As Double = c.Valor_Desconto_Financeiro
        Dim GlobalDescontoComercialTexto As Double = 0
        Dim GlobalDescontoTodosTexto As Double = 0
        Dim GlobalImpostoConsumoTexto As Double = 0

        Dim AcumularPagina1TESTE As Double
        Dim AcumularPagina2TESTE As Double
        Dim AcumularPagina3TESTE As Double

        ' The condition lets the loop body run exactly once, with Contador = 1.
        While Contador < 1

            Contador += 1

            Dim IRC As New NotaCreditoUniversalRELATORIO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            IRC.DataDocOrigem = ""
            IRC.NumeroOrdem = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Contador, 2)
            IRC.IdContraVenda = "00"
            IRC.IdContraVendaAGT = c.CodigoContraVendaAGT
            IRC.CodigoVendaOrigemAGT = c.CodigotraVendaOrigemAGT

            'Variaveis de ligação a tabela
            IllProductCode = "0"
            IIProductDescription = "0"
            ' Sample line: price 10000, quantity 1, unit tax 500, no discount, giving a unit price
            ' with tax of 10500, a line total with tax of 10500 and a tax total of 500.
            IRC.PercoUnitarioSemDesconto = 10000
            IRC.Quantidade = 1
            IRC.ImpostoUnitario = 500
            IRC.TaxaDoImposto = 5
            IRC.NomeProduto = "Motinor LCD 60PL"
            IRC.DescontoUnitario = 0
            IITempoDeGarantia = 7
            IRC.NomeDoMotivodeIsencao = "Nome do motivo de isenção"
            IRC.CodigoMotivo = "M00"
            IATaxType = "0"
            IATaxCode = "IVA"
            IICustomsInformation = "IVA"
            IdentificadorDoImposto = "0"
            ValorDoDescontoTotal = 0
            ' Me is needed because a local Double with the same name hides the property; this
            ' writes "000" on the instance the method was called on, not on the row being built.
            Me.GlobalValorLiquidoTexto = "000"

            'CÁLCULO DE VALOR DE IMPORTO POR LINHA
            IRC.ImpostoTotal = IRC.ImpostoUnitario * IRC.Quantidade

            'CÁLCULO DE VALOR DE DESCONTO POR LINHA
            IIValorDescontoUnitarioTxt = Converter.DEFINIR_PRECISAO_DECIMAL(
                IRC.DescontoUnitario * IRC.Quantidade, 4)
            IRC.DescontoComercialUnitarioPercentual = Converter.DEFINIR_PRECISAO_DECIMAL(ValorDoDescontoTotal, 3)

            Dim RepresentacaoIsencao As String = ""
            ' With the flag set, the composite becomes "[M00]-Nome do motivo de isenção" for the
            ' sample; unlike the database path, the product name is not modified.
            If MostrarCodigoMotivoIsencao = True Then
                RepresentacaoIsencao = "[" & IRC.CodigoMotivo & "]-"
            End If

            IRC.MotivoIsencaoComposto = RepresentacaoIsencao & IRC.NomeDoMotivodeIsencao
            IRC.DescontoComercialUnitarioPercentualTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(
                IRC.DescontoComercialUnitarioPercentual, False, c.CodigoDaMoedaDoDocumento, 4)

            IRC.CodigoDaMoeda = c.CodigoDaMoedaDoDocumento
            IRC.NomeCliente = c.Nome_Cliente

            IRC.PercoUnitarioComDescontoSemImposto = IRC.PercoUnitarioSemDesconto - IRC.DescontoUnitario
            IRC.PrecoUnitarioComImposto = IRC.PercoUnitarioComDescontoSemImposto + IRC.ImpostoUnitario

            IRC.PrecoTotalSemDesconto = IRC.PercoUnitarioSemDesconto * IRC.Quantidade 'OD
            IRC.PrecoTotalSemImposto = IRC.PercoUnitarioComDescontoSemImposto * IRC.Quantidade 'IBD + IBB
            IRC.PrecoTotalComImposto = IRC.PrecoUnitarioComImposto * IRC.Quantidade

            'MANIPULANDO DATAS E HORA##############################################################################
            IRC.DataEmissaDaNota = Converter.FORMATAR_DATA_DD_MM_AAAA_SEPARADOR_TRACO(c.DataVenda)
            Dim var6 = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(c.Hora_Venda, 2)
            Dim var7 = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(c.Minuto_Venda, 2)
            Dim var8 = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(c.Segundo_Venda, 2)

            IRC.HoraEmissaDaNota = var6 & ":" & var7 & ":" & var8
            IRC.DataHoraEmissaDaNota = IRC.DataEmissaDaNota & " " & IRC.HoraEmissaDaNota
            '################################################################################################################################

            'CÁLCULO DOS VALORES DE FACTURA##################################################################################################
            valor_total_aux1 += IRC.PrecoTotalComImposto
            Dim mR As New NumeroPorExtenso
            IRC.TotalFinalLiquido = valor_total_aux1
            IRC.TotalPorExtenso = mR.CONVERTER_PARA_EXTENSO_AOA(valor_total_aux1)
            IRC.TotalFinalLiquidoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(
                IRC.TotalFinalLiquido, False, c.CodigoDaMoedaDoDocumento, 4)

            GlobalValorLiquidoTexto = IRC.TotalFinalLiquido


            '################################################################################################################################
            'CONVERSÃO PARA TEXTO DOS CAMPOS
            IRC.PercoUnitarioSemDescontoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(
                IRC.PercoUnitarioSemDesconto, False, c.CodigoDaMoedaDoDocumento, 4)
            IRC.DescontoUnitarioTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(
                ValorDoDescontoTotal, False, c.CodigoDaMoedaDoDocumento, 4)
            IRC.PercoUnitarioComDescontoSemImpostoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(
                IRC.PercoUnitarioComDescontoSemImposto, False, c.CodigoDaMoedaDoDocumento, 4)
            IRC.TaxaDoImpostoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(IRC.TaxaDoImposto, False, "", 4)
            IRC.ImpostoUnitarioTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(
                IRC.ImpostoUnitario, False, c.CodigoDaMoedaDoDocumento, 4)
            IRC.PrecoUnitarioComImpostoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(
                IRC.PrecoUnitarioComImposto, False, c.CodigoDaMoedaDoDocumento, 4)

            Dim QuantidadeTexto As String = Converter.COLOCAR_NO_FORMATO_CLIENTE(
                IRC.Quantidade, True, "Un", 4)
            IRC.QuantidadeTexto = "" & QuantidadeTexto
            IRC.PrecoTotalSemImpostoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(
                IRC.PrecoTotalSemImposto, False, c.CodigoDaMoedaDoDocumento, 4)
            IRC.PrecoTotalComImpostoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(
                IRC.PrecoTotalComImposto, False, c.CodigoDaMoedaDoDocumento, 4)


            '#########################################################################################################################
            IRC.PrecoTotalSemImposto = IRC.PercoUnitarioComDescontoSemImposto * IRC.Quantidade

            'CÁLCULO DOS VALORES DE FACTURA ############################# #############################################################################################################
            TotalSemDesconto += Converter.DEFINIR_PRECISAO_DECIMAL(IRC.PrecoTotalSemDesconto, 2)
            GlobalTotalComDescontoSemIcTexto += Converter.DEFINIR_PRECISAO_DECIMAL(IRC.PrecoTotalSemImposto, 2)
            GlobalDescontoComercialTexto += Converter.DEFINIR_PRECISAO_DECIMAL(IIValorDescontoUnitarioTxt, 2)
            GlobalImpostoConsumoTexto += Converter.DEFINIR_PRECISAO_DECIMAL(IRC.ImpostoTotal, 2)
            GlobalDescontoTodosTexto = GlobalDescontoComercialTexto + GlobalDescontoFinanceiroTexto

            GlobalTotalComDescontoComIcTexto = GlobalTotalComDescontoSemIcTexto + GlobalImpostoConsumoTexto
            TotalComDescontoFinanceiro = Converter.DEFINIR_PRECISAO_DECIMAL(GlobalTotalComDescontoComIcTexto - GlobalDescontoFinanceiroTexto, 2)
            GlobalValorLiquidoTexto = Converter.DEFINIR_PRECISAO_DECIMAL(TotalComDescontoFinanceiro - c.Valor_Adiantado, 2)

            '#######################################################################################################################################################
            ''SE A FACTURA É EM MOEDA ESTRANGEIRA
            IRC.CambioDoDolar = c.TaxaDeCambio
            IRC.CambioDoDolarTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(c.TaxaDeCambio, False, "", 4)
            If c.VendaEmMoedaEstrangeira = False Then

                IRC.CambioDoDolar = b.BUSCAR_TAXA_POR_CODIGO("USD")
            End If
            IRC.GlobalTotalGeralEmDolar = Converter.DEFINIR_PRECISAO_DECIMAL(GlobalValorLiquidoTexto / IRC.CambioDoDolar, 2)

            IRC.GlobalTotalGeralEmDolarTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(
                IRC.GlobalTotalGeralEmDolar, False, c.CodigoDaMoedaEstrangeira, 4)

            IRC.GlobalTotalSemDescontoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(
                TotalSemDesconto, False, c.CodigoDaMoedaDoDocumento, 4)
            IRC.GlobalTotalComDescontoSemIcTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(
                GlobalTotalComDescontoSemIcTexto, False, c.CodigoDaMoedaDoDocumento, 4)
            IRC.GlobalTotalComDescontoComIcTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(
                GlobalTotalComDescontoComIcTexto, False, c.CodigoDaMoedaDoDocumento, 4)
            IRC.GlobalValorLiquidoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(
                GlobalValorLiquidoTexto, False, c.CodigoDaMoedaDoDocumento, 4)
            IRC.GlobalImpostoConsumoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(
                GlobalImpostoConsumoTexto, False, c.CodigoDaMoedaDoDocumento, 4)
            IRC.GlobalDescontoFinanceiroTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(
                GlobalDescontoFinanceiroTexto, False, c.CodigoDaMoedaDoDocumento, 4)
            IRC.GlobalDescontoComercialTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(
                GlobalDescontoComercialTexto, False, c.CodigoDaMoedaDoDocumento, 4)
            IRC.GlobalDescontoTodosTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(
                GlobalDescontoTodosTexto, False, c.CodigoDaMoedaDoDocumento, 4)

            Dim mKz As New NumeroPorExtenso

            'FACTURA ##########################################################################################
            IRC.GlobalPorExtensoTextoAOA = mKz.CONVERTER_PARA_EXTENSO_AOA(
                GlobalValorLiquidoTexto)

            IRC.GlobalPorExtensoTextoUSD = mKz.CONVERTER_PARA_EXTENSO_AOA_USD_EUR(
                IRC.GlobalTotalGeralEmDolar, c.CodigoDaMoedaDoDocumento)

            IRC.GlobalTotalGeralEmDolar = Converter.DEFINIR_PRECISAO_DECIMAL(GlobalValorLiquidoTexto / IRC.CambioDoDolar, 2)
            IRC.GlobalTotalGeralEmDolarTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(IRC.GlobalTotalGeralEmDolar, False, c.CodigoDaMoedaEstrangeira, 4)
            IRC.GlobalTotalGeralEmDolarTextoLegenda = "Contra valor (" & c.CodigoDaMoedaEstrangeira & "):"
            IRC.ApelidoDaMoedaPadrao = apelidoDaMoeda

            IRC.GlobalPorExtensoTextoPADRAO = IRC.GlobalPorExtensoTextoUSD & "."

            'SE A FACTURA NÃO FOR EM DOLAR
            If c.VendaEmMoedaEstrangeira = False Then

                IRC.GlobalTotalGeralEmDolarTextoLegenda = "Contra valor (USD):"
                IRC.GlobalTotalGeralEmDolarTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(IRC.GlobalTotalGeralEmDolar, False, "USD", 4)

                IRC.GlobalPorExtensoTextoPADRAO = IRC.GlobalPorExtensoTextoAOA & "."

                Dim X0 = Converter.COLOCAR_NO_FORMATO_CLIENTE(IRC.CambioDoDolar, True, "AOA", 4)
                Dim X1 = Converter.COLOCAR_NO_FORMATO_CLIENTE(IRC.CambioDoDolar, False, "", 4)
                Dim X2 = "1,00 USD" & " = " & X0
                IRC.InfoMoedaAndCambio = "Moeda: " & "AOA"
                IRC.GlobalValorLiquidoDuploTexto = "" & IRC.GlobalValorLiquidoTexto
                IRC.GlobalValorLiquidoDuploLegenda = "Total à pagar (" & IRC.ApelidoDaMoedaPadrao & "):"
            Else
                'OPERAÇÃO OPERAÇÃO DE CÁLCULOS DE CÂMBIO
                Dim X0 = Converter.COLOCAR_NO_FORMATO_CLIENTE(IRC.CambioDoDolar, True, "AOA", 4)
                Dim X1 = Converter.COLOCAR_NO_FORMATO_CLIENTE(IRC.CambioDoDolar, False, "", 4)
                Dim X2 = "1,00 USD" & " = " & X0
                IRC.InfoMoedaAndCambio = "Moeda: " & c.CodigoDaMoedaEstrangeira & vbCrLf & "Câmbio: " & X1
                IRC.GlobalValorLiquidoDuploTexto = IRC.GlobalValorLiquidoTexto & vbCrLf & IRC.GlobalTotalGeralEmDolarTexto
                IRC.GlobalValorLiquidoDuploLegenda = "Total à pagar (" & IRC.ApelidoDaMoedaPadrao & "):" & vbCrLf &
                    "Total à pagar (" & c.CodigoDaMoedaEstrangeira & "):"

            End If

            '##############################################################################################################################################
            IRC.DataDocOrigem = Converter.FORMATAR_DATA_DD_MM_AAAA_SEPARADOR_TRACO(c.DataDocOrigem)

            '###########################################################################################################################################################
            ''MOVIMENTAÇÃO DE VALORES AUXILIARES POR PÁGINA
            Dim Numero_de_Produtos_por_pagina_02 As Integer ' Definição do perímetro da segunda página
            Dim Numero_de_Produtos_por_pagina_01 As Integer ' Definição do perímetro da primeira página
            Dim Numero_de_Produtos_por_pagina_03 As Integer ' Definição do perímetro da terceira página


            Numero_de_Produtos_por_pagina_01 = ModuloRelatorio.Numero_de_Produtos_por_pagina_01_Geral
            Numero_de_Produtos_por_pagina_02 = ModuloRelatorio.Numero_de_Produtos_por_pagina_02_Geral
            Numero_de_Produtos_por_pagina_03 = ModuloRelatorio.Numero_de_Produtos_por_pagina_03_Geral

            If Contador <= Numero_de_Produtos_por_pagina_01 Then

                AcumularPagina1TESTE += IRC.PrecoTotalComImposto

            ElseIf Contador > Numero_de_Produtos_por_pagina_01 And Contador <= Numero_de_Produtos_por_pagina_02 Then

                AcumularPagina2TESTE += IRC.PrecoTotalComImposto

            ElseIf Contador > Numero_de_Produtos_por_pagina_02 And Contador <= Numero_de_Produtos_por_pagina_03 Then

                AcumularPagina3TESTE += IRC.PrecoTotalComImposto

            End If

            IRC.UniversalTotalDaPagina1 = Converter.DEFINIR_PRECISAO_DECIMAL(AcumularPagina1TESTE, 2)
            IRC.UniversalTotalDaPagina2 = Converter.DEFINIR_PRECISAO_DECIMAL(AcumularPagina2TESTE, 2)
            IRC.UniversalTotalDaPagina3 = Converter.DEFINIR_PRECISAO_DECIMAL(AcumularPagina3TESTE, 2)
            IRC.UniversalTotalDaPaginaAte2 = Converter.DEFINIR_PRECISAO_DECIMAL(
                                IRC.UniversalTotalDaPagina1 + IRC.UniversalTotalDaPagina2, 2)
            IRC.UniversalTotalDaPaginaAte3 = Converter.DEFINIR_PRECISAO_DECIMAL(
                                IRC.UniversalTotalDaPagina1 + IRC.UniversalTotalDaPagina2 + IRC.UniversalTotalDaPagina3, 2)
            IRC.UniversalTotalDaPagina1Texto = Converter.COLOCAR_NO_FORMATO_CLIENTE(
                                IRC.UniversalTotalDaPagina1, False, "", 4)
            IRC.UniversalTotalDaPagina2Texto = Converter.COLOCAR_NO_FORMATO_CLIENTE(
                                IRC.UniversalTotalDaPagina2, False, "", 4)
            IRC.UniversalTotalDaPagina3Texto = Converter.COLOCAR_NO_FORMATO_CLIENTE(
                                IRC.UniversalTotalDaPagina3, False, "", 4)
            IRC.UniversalTotalDaPaginaAte2Texto = Converter.COLOCAR_NO_FORMATO_CLIENTE(
                                IRC.UniversalTotalDaPaginaAte2, False, "", 4)
            IRC.UniversalTotalDaPaginaAte3Texto = Converter.COLOCAR_NO_FORMATO_CLIENTE(
                                IRC.UniversalTotalDaPaginaAte3, False, "", 4)

            '###########################################################################################################################################################################
            'DEFINIÇÃO DOS CAMPOS BASICOS DA FACTURA
            Dim ARC As String = "anular"
            IRC.OperacaodaEmissao = "ANULAÇÃO"
            IRC.TituloDaOperacao = "Documento de origem:"
            If UCase(c.TipoDeNota) = "PARCIAL" Then
                ARC = "rectificar"
                IRC.OperacaodaEmissao = "RECTIFICAÇÃO"
                IRC.TituloDaOperacao = "Documento de Origem:"
            End If

            If Left(Via50, 1) = "2" And Motrar_Expressao_de_segunda_via50 = True Then
                If Numero_da_via50 = 1 Then
                    IRC.InfDe2Via = "2ª Via (Em conformidade com o original)"
                Else
                    IRC.InfDe2Via = "2ª Via-Duplicado (Em conformidade com o Original)"
                End If
            Else
                If Numero_da_via50 = 1 Then
                    IRC.InfDe2Via = "ORIGINAL"
                Else
                    IRC.InfDe2Via = "DUPLICADO"
                End If
            End If


            Dim mRC As New NumeroPorExtenso

            Dim Bloco1NC As String = "Servimo-nos da presente nota de Crédito para " & ARC & " o seguinte "
            Dim Bloco2NC As String = "documento: " & c.CodigotraVendaOrigemAGT & "." &
                vbCrLf & "MOTIVO: " & c.MotivoDaEmissao & "."

            Dim NarrativaNC As String = Bloco1NC & Bloco2NC

            IRC.NarrativaDaNota = NarrativaNC

            '###########################################################################################################################################################################
            'DEFINIÇÃO DOS CAMPOS GERAIS DA EMPRESA

            Dim NifDaEmpresa As String = ""
            Dim EnderecoDaEmpresa As String = ""
            Dim InfBancariaDaEmpresa As String = ""
            Dim EmailDaEmpresa As String = ""
            Dim FotoDoFundo As String = ""
            Dim DadoTelefonico As String = ""
            Dim LogoDaEmpresa As String = ""
            Dim NomeDaEmpresa As String = ""
            Dim ArquivoDeLogo As String = ""

            ' The test path always uses the normal company identity from NÓS_SOMOS; the
            ' training-mode branch of the database path has no counterpart here.
            ArquivoDeLogo = ""
            NifDaEmpresa = NÓS_SOMOS.Contribuinte
            EmailDaEmpresa = NÓS_SOMOS.Email
            DadoTelefonico = NÓS_SOMOS.Telefones
            EnderecoDaEmpresa = NÓS_SOMOS.Sede
            NomeDaEmpresa = UCase(NÓS_SOMOS.Designacao)
            LogoDaEmpresa = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/Logo.png"
            FotoDoFundo = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/Fundo.png"
            cb = NÓS_GOSTAMOS.DE_BANCOS
            InfBancariaDaEmpresa = cb.DadosDasContas

            IRC.LegendaModoDeUso = ArquivoDeLogo
            IRC.NifDaEmpresa = NifDaEmpresa
            IRC.EmailDaEmpresa = EmailDaEmpresa
            IRC.DadoTelefonico = DadoTelefonico
            IRC.EnderecoDaEmpresa = EnderecoDaEmpresa
            IRC.NomeDaEmpresa = NomeDaEmpresa
            IRC.LogoDaEmpresa = LogoDaEmpresa
            IRC.FotoDoFundo = FotoDoFundo

            Dim X11 = "NIF: " & IRC.NifDaEmpresa & vbCrLf
            Dim X22 = "ENDEREÇO: " & IRC.EnderecoDaEmpresa & vbCrLf
            Dim X33 = "EMAIL: " & IRC.EmailDaEmpresa & vbCrLf
            Dim X44 = "TELEFONE: " & IRC.DadoTelefonico
            IRC.CabecalhoDoRelatorio = UCase(X11 & X22 & X33 & X44)
            IRC.InfBancariaDaEmpresa = InfBancariaDaEmpresa

            '###########################################################################################################################################################################
            'DEFINIÇÃO DOS CAMPOS GERAIS DO CLIENTE 
            'INF DO CLIENTE
            IRC.EstadoDoDocumento = c.EstadoDoDocumento
            IRC.InfoAnulamento = ""

            If c.EstaAnulado = True Then
                IRC.EstadoDeAnulado = "A"
                Dim UsuarioQueAnulou As String = c.UsuarioUltimaModificacao
                If c.UsuarioUltimaModificacao = "0" Then
                    UsuarioQueAnulou = "Administrador"
                End If

                Dim Data = Converter.DE_DATA_COMPLETA_SAFT_PARA_DATA_COMPLETA_CLIENTE_DD_MM_AAAA(c.DataUltimaModificacao)

                Dim IRCb1 = "DOCUMENTO ANULADO!" & vbCrLf & "Utilizador: " & UsuarioQueAnulou
                Dim IRCb2 = vbCrLf & "Data: " & Data & vbCrLf & "Motivo: " & c.MotivoUltimaModificacao
                IRC.InfoAnulamento = IRCb1 & IRCb2
            End If

            ' The sample line has TaxaDoImposto 5, so the first test already holds and the
            ' exemption code and composite are emptied for the sample row.
            If IRC.TaxaDoImposto > 0 Or UCase(IRC.CodigoMotivo) = "IVA" Or UCase(IRC.CodigoMotivo = "NENHUM") Then
                IRC.CodigoMotivo = ""
                IRC.MotivoIsencaoComposto = ""
                IRC.MotivoIsencaoComposto = ""
            End If

            Dim IBC1 = "Exmo (s) Sr.(s) " & vbCrLf
            Dim IBC2 = "" & UCase(c.Nome_Cliente) & vbCrLf
            Dim IBC3 = "NIF: " & c.NifDoCliente
            Dim IBC4 = vbCrLf & "TEL: " & c.TelefoneDoCliente
            If c.TelefoneDoCliente.Length < 8 Then
                IBC4 = ""
            End If

            Dim NifConsumidorFinalParaAhFactura = NÓS_GOSTAMOS.DE_PROGRAMADOR.NIF_ConsumidorFinalFacturas
            Dim NifDoComprador_ehNif_ConsumidorFinal = NÓS_GOSTAMOS.DE_PROGRAMADOR.NifDoCompradorEhoDoConsumidorFinal

            If UCase(c.NifDoCliente) = "VAZIO" Or c.NifDoCliente = "999999999" Or c.NifDoCliente.Length < 6 Then
                If NifDoComprador_ehNif_ConsumidorFinal = True Then
                    IBC3 = "NIF: " & NifConsumidorFinalParaAhFactura
                Else
                    IBC3 = "NIF:"
                End If

            End If

            ' A fixed sample address stands where the database path converts the client's stored
            ' address.
            Dim Cabecalho_da_amorada = vbCrLf & "Cidade Exemplo, Rua Principal, 001"


            If UCase(c.Nome_Cliente) = "CONSUMIDOR FINAL" Then

                IBC3 = "NIF: Consumidor Final"
                Cabecalho_da_amorada = "" ' CLARO QUE PARA O RECUMIDOR FINAL NÃO SE PODE DEFENIR A AMORADA POIS EM CADA VENDA ESTARÃO PESSOAS DIFERENTES.

            End If

            IRC.InfDoCliente = IBC1 & IBC2 & IBC3 & IBC4 & Cabecalho_da_amorada
            IRC.FactPeqInfDoCliente = "Cliente: " & c.Nome_Cliente & vbCrLf &
                "NIF: " & c.NifDoCliente

            'MOSTRAR CONTRA VALOR EM DOLAR OU NÃO
            IRC.MostrarValorEmDolar = False
            If Mostrar_Valor_Em_Dolar50 = False Then
                IRC.GlobalTotalGeralEmDolarTexto = ""
                IRC.GlobalTotalGeralEmDolarTextoLegenda = ""
                IRC.MostrarValorEmDolar = True
            End If

            'RODAPE###################################################################################
            Dim DiaCompleto = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
            Dim MesCompleto = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Month, 2)

            IRC.DataAssinatura = "UÍGE, AOS " & DiaCompleto & " DE " & Torvalor.Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month) & " DE " & Now.Year

            IRC.RodapeDespedida1 = "Obrigado pela vossa Prferência." & vbCrLf & "Volte sempre"

            IRC.RodapePublicidadeJALNEVAN = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeSIGE
            IRC.InfoCertificadoAGT = c.QuatroDigitosDoHash & "-" & NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeAGT
            ' The user name comes from EU2.NOME_COMPLETO instead of the header, and NomeDeUsuario
            ' is left unassigned on this path.
            IRC.NomeCompletoDoUsuario = EU2.NOME_COMPLETO


            IRC.ObservacaoDoRegimeDoIva = NÓS_GOSTAMOS.DE_EMPRESA2.Regime_do_IVA

            'AGORA A PARTE DA ESCOLHA DO MODELO E DA IMPRESSÃO ELECTRÓNICA DA FACTURA
            IRC.AuxCorDoModeloDaFactura = "Red"
            If NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste = True Then
                IRC.TextoModeloFactura = Modelo_da_factura50
            Else
                IRC.TextoModeloFactura = ""
            End If

            Lista_de_registos_de_todas_contra_vendas.Add(IRC)
        End While
        ' The returned list always holds one row, since the loop adds exactly once.
        Return Lista_de_registos_de_todas_contra_vendas

    End Function

#End Region

End Class
