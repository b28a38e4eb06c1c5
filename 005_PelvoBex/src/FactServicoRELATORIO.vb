' Builds the rows behind a printed service invoice: one FactServicoRELATORIO per service line,
' each holding that line's prices plus the document's header, customer, company, currency and
' running totals. LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA loads the sale header with
' VendaServicoParaRelatorio.BUSCAR_UMA_VENDA, reads the detail rows from one of two tables through
' OleDb, and fills one object per row in read order while local accumulators grow. Totals are
' copied into every row as they grow, so a row holds sums up to and including itself and only the
' last row holds whole-document figures. An empty, "0" or "VAZIO" sale code reads no detail rows
' and returns the two fixed rows of the private _TESTE builder instead.
Imports System.Data.OleDb
Imports Torvalor
''' <summary>
''' Flat value holder the report binds to: each public property is one printable field, and many
''' numeric properties have a …Texto twin produced by Converter.COLOCAR_NO_FORMATO_CLIENTE from the
''' number just computed. The two shared builders create one instance per service line, so header,
''' company, customer and total fields are repeated on every instance, and the running totals on an
''' instance reflect only the lines read before and including it.
''' </summary>
Public Class FactServicoRELATORIO


    'PROPRIEDADES A PASSAR PARA OS RELATORIOS

    ''' <summary>Obter atributto do objecto</summary>
    Public Property NomeCliente As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property CodigoDaVenda As String

    ''' <summary>
    ''' AGT document number copied from the sale header; the narratives and the external number
    ''' below are built from it.
    ''' </summary>
    Public Property NumeroDaFacturaAGT As String
    ''' <summary>
    ''' In the live builder this is the upper-cased pro-forma name, " Nº " and the AGT number; the
    ''' fixed-row builder stores the bare AGT number.
    ''' </summary>
    Public Property NumeroDaFacturaAGTEXTERNO As String
    ''' <summary>
    ''' Text, not a Date: the sale date formatted by Converter, to which DataHoraVenda appends a
    ''' space and the time.
    ''' </summary>
    Public Property DataVenda As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property DataHoraVenda As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property HoraVenda As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property DataPrazoPgmto As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property NomeDaEmpresa As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property DataAssinatura As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property DataDeAgora As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property NomeCompletoDoUsuario As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property NomeDoGerente As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property NomeDeUsuario As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property EstadoDeAnulado As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property PrazoDePagamento As Integer

    ''' <summary>Obter atributto do objecto</summary>
    Public Property NumeroDePrestacoes As Integer

    ''' <summary>Obter atributto do objecto</summary>
    Public Property PrazoTaxaDeJuros As Double

    ''' <summary>Obter atributto do objecto</summary>
    Public Property Numeracao As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property CodigoProduto As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property NomeServico As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property NifDaEmpresa As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property EnderecoDaEmpresa As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property EmailDaEmpresa As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property TituloDoRelatorio As String


    ''' <summary>Obter atributto do objecto</summary>
    Public Property CabecalhoDoRelatorio As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property GlobalTransportadosDaPaginaPagina1 As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property GlobalTransportadosDaPaginaPagina2 As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property GlobalaTransportarPapraPagina2 As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property GlobalaTransportarPapraPagina3 As String


    ''' <summary>Obter atributto do objecto</summary>
    Public Property ObservacaoDoRegimeDoIva As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property InfBancariaDaEmpresa As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property InfDoClienteParaCabecalhoGrande As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property InfDoClienteParaCabecalhoPequeno As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property InfSobreDivida As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property InfDe2Via As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property InfoAnulamento As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property InfEnderecoDetalhaCli As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property BancosTodosApelidos As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property BancosIbans As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property BancosTodasContas As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property DadoTelefonico As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property GlobalValorLiquidoDuploTexto2 As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property GlobalValorLiquidoDuploLegenda2 As String
    ''' <summary>Obter atributto do objecto</summary>
    Public Property LogoDaEmpresa As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property FotoDoFundo As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property CaminhoLogo1 As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property ObservacaoDeImpostos01 As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property MostrarValorEmDolar As Boolean

    ''' <summary>Obter atributto do objecto</summary>
    Public Property TempoDeGarantiaEmMeses As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property DataFimGarantia As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property NarrativaDaFactura As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property NarrativaDataEntrega As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property NarrativaNotaDeGarantia As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property OrigemNarracao As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property FactPeqDescicao As String


    ''' <summary>Obter atributto do objecto</summary>
    Public Property AuxNomeProdutoDetalhadoFP As String


    ''' <summary>Obter atributto do objecto</summary>
    Public Property InfoDolarLegenda As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property InfoDolarValor As String


    ''' <summary>Obter atributto do objecto</summary>
    Public Property InfoMoedaAndCambio As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property LegendaModoDeUso As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property AuxCorDoModeloDaFactura As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property InfoCertificadoAGT As String


    ''' <summary>Obter atributto do objecto</summary>
    Public Property RodapePublicidadeJALNEVAN As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property TextoModeloFactura As String


    '-- Informação sobre moeda ------

    ''' <summary>Obter atributto do objecto</summary>
    Public Property InfoCambioDoDolarGeral As String

    ''' <summary>
    ''' Every construction of this class, including each row object built in the loops below,
    ''' creates one Lanrobex.Moeda with the shared connection string.
    ''' </summary>
    Private zz As New Lanrobex.Moeda(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)


    ''' <summary>Obter atributto do objecto</summary>
    Public Property RodapeDespedida1 As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property TextoDeProformidade As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property OrigemDoDocumento As String


    ''' <summary>Obter atributto do objecto</summary>
    Public Property TaxaDoIVA As Double

    ''' <summary>Obter atributto do objecto</summary>
    Public Property TaxaDoIVAString As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property MotivoIsencao As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property MotivoIsencaoComposto As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property CodigoDoMotIsencao As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property CodigoDoMotIsencaoSufixado As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property CodigoDaMoedaDoDocumento As String


    ''' <summary>Obter atributto do objecto</summary>
    Public Property PUnitarioSemDescontado As Double

    ''' <summary>Obter atributto do objecto</summary>
    Public Property DescontoComercialUnitario As Double

    ''' <summary>Obter atributto do objecto</summary>
    Public Property DescontoComercialUnitarioPercentual As Double


    ''' <summary>Obter atributto do objecto</summary>
    Public Property DescontoComercialUnitarioPercentualTexto As String


    ''' <summary>Obter atributto do objecto</summary>
    Public Property PUnitarioComDescontoSemIc As Double

    ''' <summary>Obter atributto do objecto</summary>
    Public Property ImpostoConsumoUnitario As Double

    ''' <summary>Obter atributto do objecto</summary>
    Public Property PUnitarioComDescontoComIC As Double

    ''' <summary>Obter atributto do objecto</summary>
    Public Property PUintarioSemDescontoSemIcTexto As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property DescontoComercialUnitarioTexto As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property PUintarioComDescontoSemIcTexto As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property PUintarioComDescontoComIcTexto As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property ValorTributavel As Double

    ''' <summary>Obter atributto do objecto</summary>
    Public Property ValorNaoTributavel As Double

    ''' <summary>Obter atributto do objecto</summary>
    Public Property QtdProduto As Double

    ''' <summary>Obter atributto do objecto</summary>
    Public Property QtdProdutoTexto As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property NomeUnidade As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property PTotalSemDesconto As Double

    ''' <summary>Obter atributto do objecto</summary>
    Public Property DescontoComercialTotal As Double

    ''' <summary>Obter atributto do objecto</summary>
    Public Property DescontoComercialTotalTexto As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property PTotalComDescontoSemIC As Double

    ''' <summary>Obter atributto do objecto</summary>
    Public Property ImpostoConsumoTotal As Double

    ''' <summary>Obter atributto do objecto</summary>
    Public Property PTotalComDescontoComIC As Double

    ''' <summary>Obter atributto do objecto</summary>
    Public Property PTotalSemDescontoTexto As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property PTotalComDescontoSemIcTexto As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property PTotalComDescontoComIcTexto As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property TotalTributavel As Double

    ''' <summary>Obter atributto do objecto</summary>
    Public Property TotalNaoTributavel As Double

    ''' <summary>Obter atributto do objecto</summary>
    Public Property TextoLegendaPorExtensoComDolar As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property TextoValorPorExtensoComDolar As String

    'DADOS GLOBAIS
    ''' <summary>Obter atributto do objecto</summary>
    Public Property GlobalTotalSemDescontoTexto As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property GlobalTotalComDescontoSemIcTexto As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property GlobalTotalComDescontoComIcTexto As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property GlobalValorLiquidoSemAdiantaTexto As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property GlobalAdiantadoAdiantado As Double


    ''' <summary>Obter atributto do objecto</summary>
    Public Property GlobalValorAdiantadoTexto As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property GlobalAdiantadoAdiantadoTexto As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property GlobalValorLiquidoTexto As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property GlobalValorLiquidoDuploTexto As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property GlobalValorLiquidoDuploLegenda As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property GlobalPagoAgora As Double


    ''' <summary>Obter atributto do objecto</summary>
    Public Property GlobalPagoAgoraTexto As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property GlobalValorPagoTexto As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property GlobalAprazo As Double

    ''' <summary>Obter atributto do objecto</summary>
    Public Property GlobalAprazoTexto As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property GlobalValorApagarAprazoTexto As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property GlobalImpostoConsumoTexto As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property GlobalDescontoFinanceiroTexto As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property GlobalDescontoComercialTexto As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property GlobalDescontoTodosTexto As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property GlobalTotalTributavelTexto As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property GlobalTotalNaoTributavelTexto As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property GlobalPorExtensoTextoAOA As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property GlobalPorExtensoTextoPADRAO As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property ApelidoDaMoedaPadrao As String


    ''' <summary>Obter atributto do objecto</summary>
    Public Property GlobalPorExtensoTextoUSD As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property GlobalTotalGeralEmDolar As Double

    ''' <summary>Obter atributto do objecto</summary>
    Public Property GlobalTotalGeralEmDolarTexto As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property GlobalTotalGeralEmDolarTextoLegenda As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property GlobalValorEntregueTexto As String


    ''' <summary>Obter atributto do objecto</summary>
    Public Property GlobalValorEntregueAOA As Double
    ''' <summary>Obter atributto do objecto</summary>
    Public Property GlobalValorEntregueAOATexto As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property GlobalValorEntregueUSD As Double

    ''' <summary>Obter atributto do objecto</summary>
    Public Property GlobalValorEntregueUSDTexto As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property GlobalTrocoAOA As Double

    ''' <summary>Obter atributto do objecto</summary>
    Public Property GlobalTrocoAOATexto As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property GlobalTrocoUSD As Double

    ''' <summary>Obter atributto do objecto</summary>
    Public Property GlobalTrocoUSDTexto As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property GlobalTrocoPADRAOTexto As String
    ''' <summary>Obter atributto do objecto</summary>
    Public Property GlobalRetencaoNaFonte As String
    ''' <summary>Obter atributto do objecto</summary>
    Public Property GlobalRetencaoNaFonteTexto As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property UniversalTotalDaPagina1 As Double

    'informações gerais sobre o cambnio
    ''' <summary>Obter atributto do objecto</summary>
    Public Property CambioDoDolar As Double

    ''' <summary>Obter atributto do objecto</summary>
    Public Property CambioDoDolarTexto As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property UniversalTotalDaPagina2 As Double

    ''' <summary>Obter atributto do objecto</summary>
    Public Property UniversalTotalDaPagina3 As Double

    ''' <summary>Obter atributto do objecto</summary>
    Public Property UniversalTotalDaPaginaAte2 As Double

    ''' <summary>Obter atributto do objecto</summary>
    Public Property UniversalTotalDaPaginaAte3 As Double

    ''' <summary>Obter atributto do objecto</summary>
    Public Property UniversalTotalDaPagina1Texto As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property UniversalTotalDaPagina2Texto As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property UniversalTotalDaPagina3Texto As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property UniversalTotalDaPaginaAte2Texto As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property UniversalTotalDaPaginaAte3Texto As String


    ''' <summary>Obter atributto do objecto</summary>
    Public Property NomeServicoCoIsencao As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property MostrarObservacaoGeral As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property ObservacaoDoPreDocumento As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property ObservacaoGeralDaFactura As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property ComentarioZona1 As String

    ''' <summary>Obter atributto do objecto</summary>
    Public Property ComentarioZona2 As String



    'METODO DE ACESSO A PRODUTOS SERVICOS DE UMA DETERMINADA VENDA
    ''' <summary>Obter lista de produtos de uma venda</summary>
    Public Shared Function LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(EhProforma50 As Boolean, Codigo_da_Venda50 As String, Via50 As String, Numero_da_via50 As Integer, Mostrar_Valor_por_Extenso50 As Boolean, Mostrar_Valor_Em_Dolar50 As Boolean, Motrar_Expressao_de_segunda_via50 As Boolean, Modelo_da_factura50 As String, CodigoDaMoedaPadrao50 As String, Optional Mostrar_texto_de_garantia50 As Boolean = False) As List(Of FactServicoRELATORIO)


        'Esta é uma solução político conjuntural
        'muito vaga  que so foi possivel encontrar 
        'porque estou iludido 
        'desorientado e sem paciencia pra estudar algo mais profundo
        'realmente é uma abapalhadela esta solucão.
        'deixemos ser assim porque precisamos de factura na empresa urgentemente.

        Dim Verificador As Boolean = Codigo_da_Venda50 <> "0" And Codigo_da_Venda50 <> "" And UCase(Codigo_da_Venda50) <> "VAZIO"
        ' Verificador is True only for a code that is neither "0", empty nor "VAZIO" in any letter
        ' case, and `And` evaluates all three comparisons. Such a code reads real detail rows from
        ' the database; every other code goes to the Else branch at the end, which hands the same
        ' arguments to the private builder and returns its two fixed rows without opening a
        ' connection for details.
        If Verificador Then
            'a Primeira Active é a moeda que se usa na base de dados
            'a Segunda Active é a moeda do documento

            Dim Nomedatabelaproforma As String
            ' The pro-forma flag chooses one of two detail tables; since one query text serves
            ' both, both must expose every column named below. The table name is one of two
            ' literals, so concatenating it into the SQL adds no caller text, and the same flag
            ' goes to BUSCAR_UMA_VENDA so header and lines come from the same kind of document.
            If EhProforma50 = True Then
                Nomedatabelaproforma = "tb011DetalheServicosRealizadosProf"
            Else
                Nomedatabelaproforma = "tb011DetalheServicosRealizados"
            End If


            Dim obj2 As New VendaServicoParaRelatorio
            ' obj2 is the single source for every document-level value copied onto the rows:
            ' customer, dates, exchange rate, financial discount, advance, withholding, payment
            ' terms, cancellation and document type. It is read before the connection below is
            ' created, so a failure here leaves no connection open.
            obj2 = VendaServicoParaRelatorio.BUSCAR_UMA_VENDA(Codigo_da_Venda50, EhProforma50)

            ' The customer counts as final consumer when the stored name is "CONSUMIDOR FINAL" in
            ' any case or the customer code is "0". The test reads the raw name, so a customer
            ' stored as "SN", renamed to "Consumidor Final" further down, does not set it. The
            ' flag later forces the configured consumer NIF into both client headers, removes the
            ' address line and is passed to the delivery narrative.
            Dim EhCFinal As Boolean = UCase(obj2.Nome_Cliente) = "CONSUMIDOR FINAL" Or obj2.CodigoCliente = "0"
            Dim ApelidoDaMoedaPadrao As String = NÓS_GOSTAMOS.DE_ESTADO.ApelidoDaMoeda

            ' Read once for the whole document; when set, each row's composed exemption reason
            ' gets its code in brackets in front, as "[M00]-reason".
            Dim MostrarMotivo As Boolean = NÓS_GOSTAMOS.DE_PROGRAMADOR.MostrarCodigoMotivoIsencao

            ' Label for the document type, looked up once; it starts the net-total legends built
            ' in the currency branches, as ExpressaoNaFact & " (" & alias & "):".
            Dim ExpressaoNaFact As String = VendaServicoParaRelatorio.BUSCAR_EXPRESSAO(obj2.TipoDeEmissao)


            Dim conexao As New OleDbConnection
            Dim comando As New OleDbCommand


            ' definir a variavel de conecao
            conexao.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao

            ' Open runs before the Try, so a failed open propagates with nothing to clean up. Once
            ' open, the Finally at the end closes the connection whether the method returns the
            ' list or a read or conversion throws mid-loop.
            conexao.Open()
            Try


            Dim name01 As String
            Dim name02 As String
            Dim name03 As String
            Dim name04 As String
            ' Column order is a contract with the loop: values are read by position as leitor(0)
            ' to leitor(11), so adding, removing or reordering a name here shifts every index
            ' below. Every fragment except the last ends with a comma, which is what makes the
            ' concatenated list valid without extra separators.
            name01 = "CodigoServico, PrecoUnitario,"
            name02 = "Quantidade, ImpostoDeConsumo, TaxaDoImpostoDeConsumo, DesignacaoDoServico, NomeUnidadeProduto,"
            name03 = "MotivoDaIsensao, CodigoMotivo, DescontoComercial, TempoDeGarantia, TaxaDoDesconto"

            name04 = name01 + name02 + name03


            Dim CondicaoWhere As String
            CondicaoWhere = " WHERE CodigoVendaServico = ?"

            Dim instrucaoSql As String
            ' The WHERE uses the OleDb positional placeholder "?", so the value added below binds
            ' by position and the "@CodigoVendaServico" name is not matched. With no ORDER BY, the
            ' order the provider returns is the order used for row numbering and page split.
            instrucaoSql = "SELECT " & name04 & " FROM " & Nomedatabelaproforma & "" & CondicaoWhere & ""

            comando.CommandText = instrucaoSql
            comando.CommandType = CommandType.Text
            comando.Connection = conexao
            comando.Parameters.AddWithValue("@CodigoVendaServico", Codigo_da_Venda50)

            Dim leitor As OleDbDataReader
            leitor = comando.ExecuteReader

            ' One object per detail row is appended here; the list is returned as built, with no
            ' sorting or grouping.
            Dim conjunto_produto As New List(Of FactServicoRELATORIO)

            Dim contador As Integer = 0
            Dim Rectangulo1 As Double = 0
            Dim ContadorTributavel7 As Integer = 0

            Dim TotalTributavel As Double = 0
            Dim TotalNaoTributavel As Double = 0
            Dim TotalNaoTributavelTextoIsentoTexto As Double = 0
            Dim TotalTributavelTextoTributavel As String = ""

            ' Page totals for at most three printed pages, summed from each line's total with IC;
            ' lines past the third page limit join none of them.
            Dim TotalDaPagina1 As Double = 0
            Dim TotalDaPagina2 As Double = 0
            Dim TotalDaPagina3 As Double = 0

            ' These accumulators live across loop passes. After the last row they equal the
            ' document totals, while the snapshots stored on earlier rows hold partial sums.
            Dim TotalGeralSemDesconto As Double = 0
            Dim TotalComDescontoSemIc As Double = 0
            Dim TotalDeDescontoComercial As Double = 0
            Dim TotalDeDescontoFinanceiro As Double = 0
            Dim TotalDeDesconto As Double = 0
            Dim TotalDoIc As Double = 0
            Dim TotalComDescontocomIc As Double = 0
            Dim GeralliquidoSemAdiantamento As Double = 0
            Dim TotalLiquido As Double = 0




            ' Each Read yields one row object. With no detail rows the body never runs and an
            ' empty list is returned, so no header, company or total data reaches the report from
            ' this call.
            While leitor.Read
                ' 1-based position of the row in read order; it feeds the printed numbering and
                ' the page buckets.
                contador = contador + 1

                Dim Objecto_produto As New FactServicoRELATORIO

                Objecto_produto.BancosIbans = ""
                Objecto_produto.GlobalPorExtensoTextoAOA = ""

                ' Numeração do serviço
                Objecto_produto.Numeracao = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(contador, 3)

                ' Reader values go into typed locals by implicit conversion, so a NULL in any of
                ' these columns raises InvalidCastException; the Finally still closes the
                ' connection and no list is returned.
                Dim Auxcodigoproduto As String = leitor(0)
                Dim AuxPreco1 As Double = leitor(1)
                Dim AuxQuantidade As Double = leitor(2)
                Dim AuxImpostoDeConsumo As Double = leitor(3)
                Dim AuxTaxaIva As Double = leitor(4)
                Dim AuxDesignacao As String = leitor(5)

                Dim nomeDoDescontoCompleto As String = ""

                Dim AuxMotivoIsncao As String
                Dim AuxCodigoMotivoIsencao As String

                AuxMotivoIsncao = leitor(7)
                AuxCodigoMotivoIsencao = leitor(8)
                Dim AuxDesconto As Double = leitor(9)
                ' Warranty length in days; it is added to the sale date for DataFimGarantia and
                ' printed as "<n> dias".
                Dim AuxTempoDeGarantiaEmDias As Integer = leitor(10)

                Objecto_produto.CambioDoDolarTexto = AuxCodigoMotivoIsencao
                Objecto_produto.GlobalValorLiquidoDuploTexto = AuxCodigoMotivoIsencao
                Objecto_produto.InfoAnulamento = Objecto_produto.InfoAnulamento


                ' ATRIBUI }O DOS ITENS -----------------------------------------------==

                Objecto_produto.NomeServico = AuxDesignacao
                Objecto_produto.NomeUnidade = nomeDoDescontoCompleto
                Objecto_produto.MotivoIsencao = AuxMotivoIsncao
                Objecto_produto.CodigoDoMotIsencao = AuxCodigoMotivoIsencao

                ' With MostrarMotivo on and code "M00", MotivoIsencaoComposto becomes "[M00]-"
                ' followed by the reason; with it off, only the reason. Taxed lines have this
                ' cleared again further down.
                Dim bag As String = ""
                If MostrarMotivo = True Then
                    bag = "[" & Objecto_produto.CodigoDoMotIsencao & "]-"
                End If

                Objecto_produto.MotivoIsencaoComposto = bag & Objecto_produto.MotivoIsencao


                ' Only lines with an IVA rate of zero or less can carry the exemption code in the
                ' printed name, and only when the company regime upper-cased is exactly "REGIME
                ' GERAL" or "REGIME SIMPLIFICADO". Example: name "Instalação" with code "M00"
                ' becomes "Instalação [M00]". Any other regime, or a positive rate, keeps the
                ' plain name.
                If AuxTaxaIva <= 0 Then

                    Dim CasosValidosDeAparecerParaIndicacaoDoMotivoDeIsencao As String = UCase(NÓS_GOSTAMOS.DE_EMPRESA2.Regime_do_IVA)

                    If CasosValidosDeAparecerParaIndicacaoDoMotivoDeIsencao = "REGIME GERAL" Or CasosValidosDeAparecerParaIndicacaoDoMotivoDeIsencao = "REGIME SIMPLIFICADO" Then
                        Objecto_produto.NomeServicoCoIsencao = Objecto_produto.NomeServico & " [" & Objecto_produto.CodigoDoMotIsencao & "]"
                    Else
                        Objecto_produto.NomeServicoCoIsencao = Objecto_produto.NomeServico
                    End If

                Else
                    Objecto_produto.NomeServicoCoIsencao = Objecto_produto.NomeServico
                End If


                ' The two comment zones belong to the sale header and are repeated unchanged on
                ' every row.
                Objecto_produto.ComentarioZona1 = obj2.ComentarioZona1
                Objecto_produto.ComentarioZona2 = obj2.ComentarioZona2


                Objecto_produto.CodigoProduto = Auxcodigoproduto

                Objecto_produto.PUnitarioSemDescontado = AuxPreco1
                ' Quantity is kept to two decimals before it is stored, and every line total below
                ' multiplies by this stored value rather than the raw column value.
                Objecto_produto.QtdProduto = Converter.DEFINIR_PRECISAO_DECIMAL(AuxQuantidade, 2)
                Objecto_produto.TaxaDoIVA = AuxTaxaIva
                Objecto_produto.ImpostoConsumoUnitario = AuxImpostoDeConsumo
                Objecto_produto.DescontoComercialUnitario = AuxDesconto

                ' The percentage discount, read from position 11, is kept to three decimals and
                ' only displayed; the arithmetic below uses the per-unit money discount read from
                ' position 9.
                Dim DesconurPercente As Double = leitor(11)
                Objecto_produto.DescontoComercialUnitarioPercentual = Converter.DEFINIR_PRECISAO_DECIMAL(DesconurPercente, 3)

                ' Unit price chain: list price minus unit discount gives the price before IC, and
                ' adding the unit IC gives the price with IC. Second fixed line of the _TESTE
                ' builder: 5000 − 0 = 5000, then 5000 + 250 = 5250.
                Objecto_produto.PUnitarioComDescontoSemIc = Objecto_produto.PUnitarioSemDescontado - Objecto_produto.DescontoComercialUnitario
                Objecto_produto.PUnitarioComDescontoComIC = Objecto_produto.PUnitarioComDescontoSemIc + Objecto_produto.ImpostoConsumoUnitario


                ' Each line total is its unit figure times quantity, so per line: total without
                ' discount − discount total = total before IC, and total before IC + IC total =
                ' total with IC. With quantity 4 the line above gives 20000, 0, 20000, 1000 and
                ' 21000.
                Objecto_produto.PTotalSemDesconto = Objecto_produto.PUnitarioSemDescontado * Objecto_produto.QtdProduto
                Objecto_produto.DescontoComercialTotal = Objecto_produto.DescontoComercialUnitario * Objecto_produto.QtdProduto
                Objecto_produto.PTotalComDescontoSemIC = Objecto_produto.PUnitarioComDescontoSemIc * Objecto_produto.QtdProduto
                Objecto_produto.ImpostoConsumoTotal = Objecto_produto.ImpostoConsumoUnitario * Objecto_produto.QtdProduto
                Objecto_produto.PTotalComDescontoComIC = Objecto_produto.PUnitarioComDescontoComIC * Objecto_produto.QtdProduto

                ' The text twins are formatted from the values just computed, all with the
                ' caller's default currency code and the same last argument; only the quantity
                ' text passes True and the unit name in place of a currency code.
                Objecto_produto.PUintarioSemDescontoSemIcTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objecto_produto.PUnitarioSemDescontado, False, CodigoDaMoedaPadrao50, 4)
                Objecto_produto.DescontoComercialUnitarioTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objecto_produto.DescontoComercialUnitario, False, CodigoDaMoedaPadrao50, 4)

                Objecto_produto.DescontoComercialUnitarioPercentualTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objecto_produto.DescontoComercialUnitarioPercentual, False, CodigoDaMoedaPadrao50, 4)


                Objecto_produto.PUintarioComDescontoSemIcTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objecto_produto.PUnitarioComDescontoSemIc, False, CodigoDaMoedaPadrao50, 4)
                Objecto_produto.PUintarioComDescontoComIcTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objecto_produto.PUnitarioComDescontoComIC, False, CodigoDaMoedaPadrao50, 4)
                Objecto_produto.QtdProdutoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objecto_produto.QtdProduto, True, Objecto_produto.NomeUnidade, 4)

                Objecto_produto.PTotalSemDescontoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objecto_produto.PTotalSemDesconto, False, CodigoDaMoedaPadrao50, 4)
                Objecto_produto.DescontoComercialTotalTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objecto_produto.DescontoComercialTotal, False, CodigoDaMoedaPadrao50, 4)
                Objecto_produto.PTotalComDescontoSemIcTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objecto_produto.PTotalComDescontoSemIC, False, CodigoDaMoedaPadrao50, 4)
                Objecto_produto.PTotalComDescontoComIcTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objecto_produto.PTotalComDescontoComIC, False, CodigoDaMoedaPadrao50, 4)


                'definindo 
                TotalGeralSemDesconto += Converter.DEFINIR_PRECISAO_DECIMAL(Objecto_produto.PTotalSemDesconto, 2)
                TotalComDescontoSemIc += Converter.DEFINIR_PRECISAO_DECIMAL(Objecto_produto.PTotalComDescontoSemIC, 2)
                TotalDeDescontoComercial += Converter.DEFINIR_PRECISAO_DECIMAL(Objecto_produto.DescontoComercialTotal, 2)
                ' The financial discount is a document value assigned on every pass, not summed,
                ' so it is subtracted once however many lines exist. TotalDeDesconto is therefore
                ' the commercial discount so far plus the whole financial discount.
                TotalDeDescontoFinanceiro = Converter.DEFINIR_PRECISAO_DECIMAL(obj2.Valor_Desconto_Financeiro, 2)
                TotalDeDesconto = TotalDeDescontoComercial + TotalDeDescontoFinanceiro
                TotalComDescontocomIc += Converter.DEFINIR_PRECISAO_DECIMAL(Objecto_produto.PTotalComDescontoComIC, 2)
                TotalDoIc += Converter.DEFINIR_PRECISAO_DECIMAL(Objecto_produto.ImpostoConsumoTotal, 2)

                Objecto_produto.GlobalRetencaoNaFonte = obj2.RetencaoNaFonte
                Objecto_produto.GlobalRetencaoNaFonteTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objecto_produto.GlobalRetencaoNaFonte, False, CodigoDaMoedaPadrao50, 4)

                ' Net before advance is the total with IC so far minus the financial discount and
                ' the withholding; net payable also subtracts the advance already paid. Example:
                ' 147000 with IC, a 2000 financial discount, no withholding and a 45000 advance
                ' give 145000, then 100000. On early rows the partial sum can be smaller than
                ' these deductions, giving negative snapshots.
                GeralliquidoSemAdiantamento = Converter.DEFINIR_PRECISAO_DECIMAL(TotalComDescontocomIc - TotalDeDescontoFinanceiro - Objecto_produto.GlobalRetencaoNaFonte, 2)
                TotalLiquido = Converter.DEFINIR_PRECISAO_DECIMAL(GeralliquidoSemAdiantamento - obj2.Valor_Adiantado, 2)


                ' Formatted snapshots of the running totals: on row n they cover rows 1 to n, so
                ' only the last row's copies match the whole document.
                Objecto_produto.GlobalTotalSemDescontoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(TotalGeralSemDesconto, False, CodigoDaMoedaPadrao50, 4)
                Objecto_produto.GlobalDescontoComercialTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(TotalDeDescontoComercial, False, CodigoDaMoedaPadrao50, 4)
                Objecto_produto.GlobalTotalComDescontoSemIcTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(TotalComDescontoSemIc, False, CodigoDaMoedaPadrao50, 4)
                Objecto_produto.GlobalImpostoConsumoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(TotalDoIc, False, CodigoDaMoedaPadrao50, 4)
                Objecto_produto.GlobalTotalComDescontoComIcTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(TotalComDescontocomIc, False, CodigoDaMoedaPadrao50, 4)
                Objecto_produto.GlobalDescontoFinanceiroTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(TotalDeDescontoFinanceiro, False, CodigoDaMoedaPadrao50, 4)
                Objecto_produto.GlobalValorAdiantadoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(obj2.Valor_Adiantado, False, CodigoDaMoedaPadrao50, 4)
                Objecto_produto.GlobalValorLiquidoSemAdiantaTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(GeralliquidoSemAdiantamento, False, CodigoDaMoedaPadrao50, 4)
                Objecto_produto.GlobalValorLiquidoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(TotalLiquido, False, CodigoDaMoedaPadrao50, 4)
                Objecto_produto.GlobalDescontoTodosTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(TotalDeDesconto, False, CodigoDaMoedaPadrao50, 4)
                Objecto_produto.GlobalValorPagoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(obj2.Valor_JaLiquidado, False, CodigoDaMoedaPadrao50, 4)
                Objecto_produto.GlobalValorApagarAprazoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(obj2.Valor_a_prazo, False, CodigoDaMoedaPadrao50, 4)

                Objecto_produto.CodigoDaMoedaDoDocumento = obj2.CodigoDaMoedaDoDocumento

                ' The limits are compared with the running row number, so they are cumulative: the
                ' second limit is the last row number of page 2, not the size of page 2. With
                ' limits 10, 25 and 40, rows 1–10 add to page 1, rows 11–25 to page 2, rows 26–40
                ' to page 3, and row 41 onward to none.
                Dim NumeroDeProdutossPorPaginada1 As Integer = ModuloRelatorio.Numero_de_Produtos_por_pagina_01_Geral
                Dim NumeroDeProdutossPorPaginada2 As Integer = ModuloRelatorio.Numero_de_Produtos_por_pagina_02_Geral
                Dim NumeroDeProdutossPorPaginada3 As Integer = ModuloRelatorio.Numero_de_Produtos_por_pagina_03_Geral


                If contador <= NumeroDeProdutossPorPaginada1 Then
                    TotalDaPagina1 += Objecto_produto.PTotalComDescontoComIC
                ElseIf contador > NumeroDeProdutossPorPaginada1 And contador <= NumeroDeProdutossPorPaginada2 Then
                    TotalDaPagina2 += Objecto_produto.PTotalComDescontoComIC
                ElseIf contador > NumeroDeProdutossPorPaginada2 And contador <= NumeroDeProdutossPorPaginada3 Then
                    TotalDaPagina3 += Objecto_produto.PTotalComDescontoComIC
                Else

                End If

                ' Page totals are stored at two decimals, and the "Ate" values add those stored
                ' figures: page 1 = 126000 and page 2 = 21000 give Ate2 = 147000, and Ate3 adds
                ' page 3 too. Their texts are formatted with an empty currency code.
                Objecto_produto.UniversalTotalDaPagina1 = Converter.DEFINIR_PRECISAO_DECIMAL(TotalDaPagina1, 2)
                Objecto_produto.UniversalTotalDaPagina2 = Converter.DEFINIR_PRECISAO_DECIMAL(TotalDaPagina2, 2)
                Objecto_produto.UniversalTotalDaPagina3 = Converter.DEFINIR_PRECISAO_DECIMAL(TotalDaPagina3, 2)
                Objecto_produto.UniversalTotalDaPaginaAte2 = Converter.DEFINIR_PRECISAO_DECIMAL(Objecto_produto.UniversalTotalDaPagina1 + Objecto_produto.UniversalTotalDaPagina2, 2)
                Objecto_produto.UniversalTotalDaPaginaAte3 = Converter.DEFINIR_PRECISAO_DECIMAL(Objecto_produto.UniversalTotalDaPagina1 + Objecto_produto.UniversalTotalDaPagina2 + Objecto_produto.UniversalTotalDaPagina3, 2)

                Objecto_produto.UniversalTotalDaPagina1Texto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objecto_produto.UniversalTotalDaPagina1, False, "", 4)
                Objecto_produto.UniversalTotalDaPagina2Texto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objecto_produto.UniversalTotalDaPagina2, False, "", 4)
                Objecto_produto.UniversalTotalDaPagina3Texto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objecto_produto.UniversalTotalDaPagina3, False, "", 4)
                Objecto_produto.UniversalTotalDaPaginaAte2Texto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objecto_produto.UniversalTotalDaPaginaAte2, False, "", 4)
                Objecto_produto.UniversalTotalDaPaginaAte3Texto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objecto_produto.UniversalTotalDaPaginaAte3, False, "", 4)


                Dim Moeda As New Lanrobex.Moeda(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

                'definindo a moeda estrangeira do documento 
                Objecto_produto.CambioDoDolar = obj2.TaxaDeCambio


                If obj2.VendaEmMoedaEstrangeira = False Then
                    Objecto_produto.CambioDoDolar = Moeda.BUSCAR_TAXA_POR_CODIGO("USD")
                End If


                Objecto_produto.CambioDoDolarTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objecto_produto.CambioDoDolar, False, "", 4)


                ' Counter-value is net payable divided by the rate, kept to two decimals: 147000
                ' at a rate of 800 gives 183.75. Both operands are Double, so a zero rate yields
                ' infinity, or NaN with a zero total, instead of an exception.
                Objecto_produto.GlobalTotalGeralEmDolar = Converter.DEFINIR_PRECISAO_DECIMAL(TotalLiquido / Objecto_produto.CambioDoDolar, 2)
                ' This text and its legend use the sale's foreign currency code; the
                ' local-currency branch below relabels both as USD.
                Objecto_produto.GlobalTotalGeralEmDolarTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objecto_produto.GlobalTotalGeralEmDolar, False, obj2.CodigoDaMoedaEstrangeira, 4)
                Objecto_produto.GlobalTotalGeralEmDolarTextoLegenda = "Contra valor (" & obj2.CodigoDaMoedaEstrangeira & "):"

                Objecto_produto.GlobalValorEntregueAOA = obj2.ValorEntregueAOA
                Objecto_produto.GlobalValorEntregueAOATexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objecto_produto.GlobalValorEntregueAOA, False, CodigoDaMoedaPadrao50, 4)
                Objecto_produto.GlobalValorEntregueUSD = obj2.ValorEntregueUSD
                Objecto_produto.GlobalValorEntregueUSDTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objecto_produto.GlobalValorEntregueUSD, False, CodigoDaMoedaPadrao50, 4)

                ' Change in local currency is the amount handed over minus net payable: 150000
                ' against 147000 gives 3000, and a shortfall shows as a negative amount. The USD
                ' change subtracts the counter-value from the USD handed over in the same way.
                Objecto_produto.GlobalTrocoAOA = Objecto_produto.GlobalValorEntregueAOA - TotalLiquido
                Objecto_produto.GlobalTrocoAOATexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objecto_produto.GlobalTrocoAOA, False, obj2.CodigoDaMoedaPadrao, 4)
                Objecto_produto.GlobalTrocoUSD = Objecto_produto.GlobalValorEntregueUSD - Objecto_produto.GlobalTotalGeralEmDolar
                Objecto_produto.GlobalTrocoUSDTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objecto_produto.GlobalTrocoUSD, False, obj2.CodigoDaMoedaPadrao, 4)

                Objecto_produto.GlobalRetencaoNaFonte = obj2.RetencaoNaFonte
                Objecto_produto.GlobalRetencaoNaFonteTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objecto_produto.GlobalRetencaoNaFonte, False, obj2.CodigoDaMoedaPadrao, 4)

                ' The advance and the amounts paid now and on term are document values repeated on
                ' each row, unlike the running totals above.
                Objecto_produto.GlobalAdiantadoAdiantado = obj2.Valor_Adiantado
                Objecto_produto.GlobalAdiantadoAdiantadoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objecto_produto.GlobalAdiantadoAdiantado, False, obj2.CodigoDaMoedaPadrao, 4)

                Objecto_produto.GlobalPagoAgora = obj2.Valor_JaLiquidado
                ' These two texts are the Doubles converted implicitly with the current culture,
                ' without the Converter formatting used for the other amounts.
                Objecto_produto.GlobalPagoAgoraTexto = (Objecto_produto.GlobalPagoAgora)
                Objecto_produto.GlobalAprazo = obj2.Valor_a_prazo
                Objecto_produto.GlobalAprazoTexto = (Objecto_produto.GlobalAprazo)


                Dim ConversorPorExtensoaCliente As New NumeroPorExtenso

                ' Both amount-in-words texts are built on every row from the running net payable;
                ' which one becomes the standard in-words text depends on VendaEmMoedaEstrangeira
                ' below.
                Objecto_produto.GlobalPorExtensoTextoAOA = ConversorPorExtensoaCliente.CONVERTER_PARA_EXTENSO_AOA(TotalLiquido)
                Objecto_produto.GlobalPorExtensoTextoUSD = ConversorPorExtensoaCliente.CONVERTER_PARA_EXTENSO_AOA_USD_EUR(Objecto_produto.GlobalTotalGeralEmDolar, obj2.CodigoDaMoedaDoDocumento)

                'se a moeda padrão for AOA
                Objecto_produto.InfoDolarLegenda = "Moeda do documento: AOA"

                ' Legend and value are separate strings meant to line up line by line, so a line
                ' added to one needs a matching line in the other. A document currency other than
                ' AOA, in any case, gives three pairs: default currency, document currency and a
                ' "1,00 CODE = rate" line; otherwise two pairs, both showing "AOA".
                If UCase(obj2.CodigoDaMoedaDoDocumento) <> "AOA" Then
                    Dim MontanteDoCAmbioPorExtenso As String = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objecto_produto.CambioDoDolar, False, "", 4)


                    Dim PrimeiroValor As String = "1,00 " & obj2.CodigoDaMoedaDoDocumento & " = " & MontanteDoCAmbioPorExtenso & obj2.CodigoDaMoedaPadrao

                    Dim PimeiraLinha As String = PrimeiroValor & vbCrLf


                    Objecto_produto.InfoDolarLegenda = "Moeda padrão:" & vbCrLf & "Moeda do documento:" & vbCrLf & "Câmbio da moeda:"
                    Objecto_produto.InfoDolarValor = "AOA" & vbCrLf & obj2.CodigoDaMoedaDoDocumento & vbCrLf & PrimeiroValor

                Else

                    Objecto_produto.InfoDolarLegenda = "Moeda padrão:" & vbCrLf & "Moeda do documento:"
                    Objecto_produto.InfoDolarValor = "AOA" & vbCrLf & "AOA"

                End If

                Objecto_produto.ApelidoDaMoedaPadrao = ApelidoDaMoedaPadrao

                ' The general observation depends on the document type, the sale's own observation
                ' and the AGT code of the originating document.
                Objecto_produto.ObservacaoGeralDaFactura = ModuloRelatorio.CRIA_OBSERVACAO(obj2.TipoDeEmissao, obj2.ObservacaoGeralDaFactura1, obj2.CodigoDocumentoDeOrigemAGT)

                Objecto_produto.InfoMoedaAndCambio = "Moeda: " & "AOA" & vbCrLf & "Câmbio: 10.000"

                ' Defaults for a foreign-currency sale: the standard in-words text is the foreign
                ' one with a final ".", and the standard change is the USD change formatted with
                ' the foreign code. The local-currency branch below replaces both.
                Objecto_produto.GlobalPorExtensoTextoPADRAO = Objecto_produto.GlobalPorExtensoTextoUSD & "."
                Objecto_produto.GlobalTrocoPADRAOTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objecto_produto.GlobalTrocoUSD, False, obj2.CodigoDaMoedaEstrangeira, 4)



                ' Local-currency sale: the counter-value is labelled and formatted as USD, the
                ' in-words and change texts switch to the AOA ones, the currency line is just
                ' "Moeda: AOA", and the doubled net-total text collapses to the single AOA amount
                ' with a legend built from ExpressaoNaFact and the currency alias.
                If obj2.VendaEmMoedaEstrangeira = False Then
                    Objecto_produto.GlobalTotalGeralEmDolarTextoLegenda = "Contra valor (USD):"
                    Objecto_produto.GlobalTotalGeralEmDolarTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objecto_produto.GlobalTotalGeralEmDolar, False, "USD", 4)

                    Objecto_produto.GlobalPorExtensoTextoPADRAO = Objecto_produto.GlobalPorExtensoTextoAOA & "."
                    Objecto_produto.GlobalTrocoPADRAOTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objecto_produto.GlobalTrocoAOA, False, obj2.CodigoDaMoedaPadrao, 4)

                    Dim CambioEmAOATexto As String = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objecto_produto.CambioDoDolar, True, "AOA", 4)

                    Dim CambioEmDolarTexto As String = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objecto_produto.CambioDoDolar, False, "", 4)

                    Dim PrimeiroValor As String
                    PrimeiroValor = "1,00 USD" & " = " & CambioEmAOATexto
                    Objecto_produto.InfoCambioDoDolarGeral = "Câmbio (USD):" & CambioEmDolarTexto & ".        Isto é, " & PrimeiroValor
                    Objecto_produto.InfoMoedaAndCambio = "Moeda: " & "AOA"
                    Objecto_produto.GlobalValorLiquidoDuploTexto = Objecto_produto.GlobalValorLiquidoTexto
                    Objecto_produto.GlobalValorLiquidoDuploLegenda = ExpressaoNaFact & " (" & Objecto_produto.ApelidoDaMoedaPadrao & "):"
                Else

                    Dim CambioEmAOATexto As String = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objecto_produto.CambioDoDolar, True, "AOA", 4)

                    Dim CambioEmDolarTexto As String = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objecto_produto.CambioDoDolar, False, "", 4)

                    Dim PrimeiroValor As String
                    PrimeiroValor = "1,00 USD" & " = " & CambioEmAOATexto
                    Objecto_produto.InfoCambioDoDolarGeral = "Câmbio (USD):" & CambioEmDolarTexto & ".        Isto é, " & PrimeiroValor

                    ' Foreign-currency sale: the currency line names the foreign code and the
                    ' rate, and the doubled net-total text and its legend each become two lines,
                    ' default-currency amount then foreign total, each padded with Espacador77 so
                    ' values and labels stay aligned.
                    Objecto_produto.InfoMoedaAndCambio = "Moeda: " & obj2.CodigoDaMoedaEstrangeira & vbCrLf & "Câmbio: " & CambioEmDolarTexto


                    Objecto_produto.GlobalValorLiquidoDuploTexto = Objecto_produto.GlobalValorLiquidoTexto & MuduloFTUniversal.Espacador77 & vbNewLine & Objecto_produto.GlobalTotalGeralEmDolarTexto & MuduloFTUniversal.Espacador77


                    Objecto_produto.GlobalValorLiquidoDuploLegenda = ExpressaoNaFact & " (" & Objecto_produto.ApelidoDaMoedaPadrao & "):" & MuduloFTUniversal.Espacador77 & vbCrLf & "Total à pagar (" & obj2.CodigoDaMoedaEstrangeira & "):" & MuduloFTUniversal.Espacador77
                End If


                ' This second pair is built the same way for every sale, with fixed "(AOA)" and
                ' "(USD)" labels, whatever the document currency.
                Objecto_produto.GlobalValorLiquidoDuploTexto2 = Objecto_produto.GlobalValorLiquidoTexto & MuduloFTUniversal.Espacador77 & vbCrLf & Objecto_produto.GlobalTotalGeralEmDolarTexto & MuduloFTUniversal.Espacador77


                Objecto_produto.GlobalValorLiquidoDuploLegenda2 = ExpressaoNaFact & " (AOA):" & MuduloFTUniversal.Espacador77 & vbCrLf & "Contra Valor (USD):" & MuduloFTUniversal.Espacador77


                ' For a local-currency sale the general exchange line is emptied, so it prints
                ' only on foreign-currency sales.
                If obj2.VendaEmMoedaEstrangeira = False Then
                    Objecto_produto.InfoCambioDoDolarGeral = ""
                End If


                ' When the caller turns the dollar value off, its text and legend are blanked and
                ' MostrarValorEmDolar ends True; in every other case the flag stays False and the
                ' texts keep what the branches above set.
                Objecto_produto.MostrarValorEmDolar = False

                If Mostrar_Valor_Em_Dolar50 = False Then
                    Objecto_produto.GlobalTotalGeralEmDolarTexto = ""
                    Objecto_produto.GlobalTotalGeralEmDolarTextoLegenda = ""
                    Objecto_produto.MostrarValorEmDolar = True
                End If


                ' precisamos saber os prazos e os juros de mora
                Objecto_produto.NumeroDePrestacoes = obj2.Numero_de_prestacoes
                Objecto_produto.PrazoDePagamento = obj2.Prazo_em_dias

                ' precisamos formatar a hora que foi efectuada
                Dim HoraEmNumero As String = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(obj2.Hora_Venda, 2)
                Dim MinutoEmNumero As String = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(obj2.Minuto_Venda, 2)


                Dim SegundoEmNumero As String = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(obj2.Segundo, 2)


                ' horaVenda

                Objecto_produto.HoraVenda = HoraEmNumero & ":" & MinutoEmNumero & ":" & SegundoEmNumero


                ' dataVenda

                Objecto_produto.DataVenda = Converter.FORMATAR_DATA_DD_MM_AAAA_SEPARADOR_TRACO(obj2.DataVenda)


                Objecto_produto.DataHoraVenda = Objecto_produto.DataVenda & " " & Objecto_produto.HoraVenda

                'dataprazo pagamento


                Objecto_produto.DataPrazoPgmto = Converter.FORMATAR_DATA_DD_MM_AAAA_SEPARADOR_TRACO(obj2.DataPrazoFinalDivida)

                ' codigo da venda 
                Objecto_produto.CodigoDaVenda = Codigo_da_Venda50

                ' numero da factura AGT
                Objecto_produto.NumeroDaFacturaAGT = obj2.NumeroDaFacturaAGT


                Dim Nomedadocumentoexterno As String
                ' Example: a pro-forma name "proforma" and AGT number "PP 1/1" give "PROFORMA Nº
                ' PP 1/1".
                Nomedadocumentoexterno = UCase(NÓS_GOSTAMOS.DE_FACTURAS_de_PS.NomeDaProforma)

                Objecto_produto.NumeroDaFacturaAGTEXTERNO = Nomedadocumentoexterno & " Nº " & Objecto_produto.NumeroDaFacturaAGT

                ' origem do documento
                Objecto_produto.OrigemDoDocumento = obj2.OrigemDoDocumento


                ' Exemption fields are blanked when the line is taxed or its code is "IVA" or
                ' "NENHUM" in any case; `Or` evaluates all three tests. MotivoIsencaoComposto was
                ' composed earlier from the raw code, so this step is what stops a taxed line from
                ' printing a reason.
                If Objecto_produto.TaxaDoIVA > 0 Or UCase(Objecto_produto.CodigoDoMotIsencao) = "IVA" Or UCase(Objecto_produto.CodigoDoMotIsencao) = "NENHUM" Then
                    Objecto_produto.CodigoDoMotIsencao = ""
                    Objecto_produto.CodigoDoMotIsencaoSufixado = ""
                    Objecto_produto.MotivoIsencaoComposto = ""
                    Objecto_produto.MotivoIsencao = ""
                Else

                End If

                ' Warranty end is the sale date plus the warranty days read for this line;
                ' assigning the Date to the String property formats it with the current culture.
                Dim datadetal As Date = obj2.DataVenda

                Dim DataFinalDaGarantia As Date = datadetal.AddDays(AuxTempoDeGarantiaEmDias)


                Objecto_produto.DataFimGarantia = DataFinalDaGarantia
                Objecto_produto.TempoDeGarantiaEmMeses = AuxTempoDeGarantiaEmDias & " dias"


                ' Compact multi-line text for a small-format layout: row number and name;
                ' quantity, unit in parentheses and unit price before IC; IVA rate and unit price
                ' with IC; then the line total followed by " AOA" and the suffixed exemption code.
                ' The currency word here is the literal "AOA", not the document currency.
                Dim linhaNumerosNome As String = Objecto_produto.Numeracao & "    " & Objecto_produto.NomeServico & vbCrLf

                Dim linhaQuantidade As String = Objecto_produto.QtdProduto & "(" & Objecto_produto.NomeUnidade & ")" & " X " & Objecto_produto.PUintarioComDescontoSemIcTexto

                Dim linhaTaxaPreco As String = "    " & Objecto_produto.TaxaDoIVA & "%    " & Objecto_produto.PUintarioComDescontoComIcTexto & vbCrLf

                Dim linhaTotal As String = Objecto_produto.PTotalComDescontoComIcTexto & " " & "AOA"

                Dim LinhaMotívoTodo As String

                LinhaMotívoTodo = ""
                Objecto_produto.FactPeqDescicao = linhaNumerosNome & linhaQuantidade & linhaTaxaPreco & linhaTotal & Objecto_produto.CodigoDoMotIsencaoSufixado

                Dim somadortributavel5 As Double = 0
                Dim somadorNao5 As Double = 0

                TotalNaoTributavelTextoIsentoTexto = Objecto_produto.PUnitarioComDescontoSemIc
                ' Taxable versus non-taxable is decided by the unit consumption tax, not by
                ' TaxaDoIVA. A line with 250 IC per unit counts its discounted total without IC as
                ' taxable, e.g. 4 × 5000 = 20000. TotalTributavel and TotalNaoTributavel both
                ' accumulate across rows.
                If Objecto_produto.ImpostoConsumoUnitario > 0 Then

                    somadortributavel5 = Objecto_produto.PTotalComDescontoSemIC
                Else
                    somadorNao5 = Objecto_produto.PTotalComDescontoSemIC
                End If


                ' Each row stores its own taxable and non-taxable share plus the running totals of
                ' both; a line lands wholly in one of them, never split.
                Objecto_produto.ValorTributavel = somadortributavel5
                Objecto_produto.ValorNaoTributavel = somadorNao5

                TotalTributavel = TotalTributavel + somadortributavel5
                TotalNaoTributavel = TotalNaoTributavel + somadorNao5

                Objecto_produto.TotalTributavel = TotalTributavel
                Objecto_produto.TotalNaoTributavel = TotalNaoTributavel


                Objecto_produto.GlobalTotalTributavelTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(TotalTributavel, True, CodigoDaMoedaPadrao50, 4)
                Objecto_produto.GlobalTotalNaoTributavelTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(TotalNaoTributavel, True, CodigoDaMoedaPadrao50, 4)

                ' Origin "I" and "M" get a printed explanation; any other origin leaves
                ' OrigemNarracao empty.
                If obj2.OrigemDoDocumento = "I" Then
                    Objecto_produto.OrigemNarracao = "Documento integrado e produzido noutra aplicação."
                ElseIf obj2.OrigemDoDocumento = "M" Then
                    Objecto_produto.OrigemNarracao = "Documento proveniente de recuperação ou emissão manual"
                Else
                    Objecto_produto.OrigemNarracao = ""
                End If

                ' Every row starts as not cancelled ("N", empty notice). A cancelled sale sets "A"
                ' and a notice with the user, the modification date converted from the stored
                ' full-date text, and the reason; a user stored as "0" is printed as
                ' "Administrador".
                Objecto_produto.InfoAnulamento = ""
                Objecto_produto.EstadoDeAnulado = "N"

                If obj2.EstaAnulado = True Then
                    Objecto_produto.EstadoDeAnulado = "A"
                    Dim Nomedecquemasnulou As String
                    Nomedecquemasnulou = obj2.UsuarioUltimaModificacao

                    If obj2.UsuarioUltimaModificacao = "0" Then
                        Nomedecquemasnulou = "Administrador"
                    End If

                    Dim DAtaHhora As String = Converter.DE_DATA_COMPLETA_SAFT_PARA_DATA_COMPLETA_CLIENTE_DD_MM_AAAA(obj2.DataUltimaModificacao)

                    Dim linha1 As String = "DOCUMENTO ANULADO!" & vbNewLine & "Utilizador: " & Nomedecquemasnulou
                    Dim linha2 As String = vbNewLine & "Data: " & DAtaHhora & vbNewLine & "Motivo: " & obj2.MotivoUltimaModificacao
                    Objecto_produto.InfoAnulamento = linha1 & linha2

                End If


                ContadorTributavel7 = ContadorTributavel7 + 1


                Dim ObsImposto As String = ""
                ' The tax note compares two totals from the sale header, not the lines read here:
                ' taxable below total with tax gives the mixed sentence, anything else the
                ' all-exempt sentence, and it is the same on every row.
                If obj2.ValorTributavel < obj2.Valor_Total_Com_imposto Then
                    ObsImposto = "Existem alguns produtos sujeitos ao imposto outros não."
                Else
                    ObsImposto = "Todos produtos estão isentos ao imposto."
                End If


                Objecto_produto.ObservacaoDeImpostos01 = "OBS:" & ObsImposto


                ' The credit block is built only when an amount is payable on term. The interest
                ' rate is set to 0 here, so the rate and interest lines always show a zero figure;
                ' "%" in the rate pattern would scale any value by 100. With nothing on term,
                ' term, rate and instalments are all zeroed, replacing the copies made earlier.
                If obj2.Valor_a_prazo > 0 Then

                    Objecto_produto.PrazoDePagamento = obj2.Prazo_em_dias
                    Objecto_produto.PrazoTaxaDeJuros = 0
                    Objecto_produto.NumeroDePrestacoes = obj2.Numero_de_prestacoes

                    Dim primeiraline As String = "PRAZOS DE PAGAMENTO" & vbNewLine & "Valor: " &
            Format(obj2.Valor_a_prazo, "###,##.00 KZ")
                    Dim segundaline As String = "Prazo: " & Objecto_produto.PrazoDePagamento & " dias"

                    Dim terceiraline As String = "Nº de prestações: " & Objecto_produto.NumeroDePrestacoes
                    Dim quartalinha As String = "Taxa de juros: " & Format(Objecto_produto.PrazoTaxaDeJuros, "###,##.00 %")
                    Dim quintalinha As String = "Juros: " & Format(Objecto_produto.PrazoTaxaDeJuros, "###,##.00 KZ")

                    Objecto_produto.InfSobreDivida = primeiraline & vbCrLf & segundaline & vbCrLf & terceiraline & vbCrLf & quartalinha & vbCrLf & quintalinha

                Else


                    Objecto_produto.PrazoDePagamento = 0
                    Objecto_produto.PrazoTaxaDeJuros = 0
                    Objecto_produto.NumeroDePrestacoes = 0

                End If

                'esta informação comsela do documento original e cópia

                Objecto_produto.InfDe2Via = ""

                ' Four outcomes: a via starting with "2" with the second-via option on gives the
                ' conformity text, in its original form for via number 1 and its duplicate form
                ' otherwise; in all other cases the text is "ORIGINAL" for via 1 and "DUPLICADO"
                ' for any other number, including 0.
                If Left(Via50, 1) = "2" And Motrar_Expressao_de_segunda_via50 = True Then
                    If Numero_da_via50 = 1 Then
                        Objecto_produto.InfDe2Via = "2ª Via (Em conformidade com o original)"
                    Else
                        Objecto_produto.InfDe2Via = "2ª Via-Duplicado (Em conformidade com o Original)"
                    End If

                Else
                    If Numero_da_via50 = 1 Then
                        Objecto_produto.InfDe2Via = "ORIGINAL"
                    Else
                        Objecto_produto.InfDe2Via = "DUPLICADO"
                    End If
                End If

                'narrativa 

                If obj2.TipoDeEmissao = "FT" Then

                    ' The standard in-words text ends with the "." appended earlier, and Replace
                    ' turns every "." into ";", so the sentence reads "São <amount in words>; a
                    ' liquidar até <due date>.". Any full stop inside the words text is replaced
                    ' as well.
                    Dim texto1Nar As String = "São " & Objecto_produto.GlobalPorExtensoTextoPADRAO.Replace(".", ";")
                    Dim texto2nar As String = " a liquidar até " & Objecto_produto.DataPrazoPgmto & "."

                    Objecto_produto.NarrativaDaFactura = texto1Nar & texto2nar

                ElseIf obj2.TipoDeEmissao = "FR" Then

                    ' FR and VD sentences name the AGT number and the amount in words; VD ends by
                    ' introducing the payment methods. Any other document type leaves the
                    ' narrative empty.
                    Dim texto1Nar As String = "Recebemos, referente ao pagamento da Factura/Recibo nº " & Objecto_produto.NumeroDaFacturaAGT
                    Dim texto2Nar As String = ", o valor de " & Objecto_produto.GlobalPorExtensoTextoPADRAO & ""

                    Objecto_produto.NarrativaDaFactura = texto1Nar & texto2Nar

                ElseIf obj2.TipoDeEmissao = "VD" Then

                    Dim texto1Nar As String = "Recebemos, referente ao pagamento do documento " & Objecto_produto.NumeroDaFacturaAGT
                    Dim texto2Nar As String = ", o valor de " & Objecto_produto.GlobalPorExtensoTextoPADRAO & ". Através das seguintes formas de pagamento:"

                    Objecto_produto.NarrativaDaFactura = texto1Nar & texto2Nar

                Else

                    Dim texto1Nar As String = ""

                    Dim texto2Nar As String = ""

                    Objecto_produto.NarrativaDaFactura = ""

                End If

                'parametros de impressaõ

                ' escolher entre por ectexnso ou por dolares

                Dim ChavedoTolexDoDolar As String = ""
                Dim TextoTolexDoDolar As String = ""
                ' Foreign-currency sales always get both captions and both values on two lines.
                ' For local sales, words only when words are on and dollar off, dollar only when
                ' words are off and dollar on; both on or both off leave caption and value empty.
                If obj2.VendaEmMoedaEstrangeira = True Then

                    ChavedoTolexDoDolar = "TOTAL POR EXTENSO:" & vbCrLf & "TOTAL EM DÓLAR:"
                    TextoTolexDoDolar = Objecto_produto.GlobalPorExtensoTextoAOA & vbCrLf & Objecto_produto.GlobalTotalGeralEmDolarTexto
                Else


                    If Mostrar_Valor_por_Extenso50 = True And Mostrar_Valor_Em_Dolar50 = False Then
                        ChavedoTolexDoDolar = ChavedoTolexDoDolar & "TOTAL POR EXTENSO:"
                        TextoTolexDoDolar = Objecto_produto.GlobalPorExtensoTextoAOA

                    ElseIf Mostrar_Valor_por_Extenso50 = False And Mostrar_Valor_Em_Dolar50 = True Then
                        ChavedoTolexDoDolar = "TOTAL EM DÓLAR:"
                        TextoTolexDoDolar = Objecto_produto.GlobalTotalGeralEmDolarTexto
                    Else
                        ChavedoTolexDoDolar = ""
                        TextoTolexDoDolar = ""

                    End If

                End If

                Objecto_produto.TextoLegendaPorExtensoComDolar = ChavedoTolexDoDolar
                Objecto_produto.TextoValorPorExtensoComDolar = TextoTolexDoDolar


                Dim InfoCliente As String
                Dim InfoClienteNIF As String
                Dim InfoClienteNIF1 As String
                Dim InfoClienteTel As String
                Dim InfoclienteMoradaParaSi As String

                ' Big header: greeting, upper-cased name, then NIF, telephone and address parts
                ' that each begin with a line break, so an omitted part leaves no blank line.
                ' Small header: "Cliente:" with the name as stored and the NIF on the next line.
                InfoCliente = "Exmo (s) Sr.(s) " & vbNewLine & UCase(obj2.Nome_Cliente)
                InfoClienteNIF = vbNewLine & "NIF: " & obj2.NifDoCliente
                InfoClienteNIF1 = "NIF: " & obj2.NifDoCliente
                InfoClienteTel = vbNewLine & "TEL: " & obj2.TelefoneDoCliente



                ' Phones shorter than 8 characters are left out of the big header; the length is
                ' read directly, so a Nothing phone throws here.
                If obj2.TelefoneDoCliente.Length < 8 Then
                    InfoClienteTel = ""
                End If

                Dim NifCOnumidorFinal As String
                NifCOnumidorFinal = NÓS_GOSTAMOS.DE_PROGRAMADOR.NIF_ConsumidorFinalFacturas

                Dim EhIgualAofComprador As Boolean = NÓS_GOSTAMOS.DE_PROGRAMADOR.NifDoCompradorEhoDoConsumidorFinal

                ' A NIF of "VAZIO" in any case, shorter than 4 characters or exactly "999999999"
                ' counts as missing: it becomes the configured final-consumer NIF when
                ' NifDoCompradorEhoDoConsumidorFinal is set, otherwise only the "NIF: " caption
                ' prints. `Or` evaluates all three tests, so a Nothing NIF throws on .Length.
                If UCase(obj2.NifDoCliente) = "VAZIO" Or obj2.NifDoCliente.Length < 4 Or obj2.NifDoCliente = "999999999" Then
                    If EhIgualAofComprador = True Then
                        InfoClienteNIF = vbNewLine & "NIF: " & NifCOnumidorFinal
                        InfoClienteNIF1 = "NIF: " & NifCOnumidorFinal
                    Else

                        InfoClienteNIF = vbNewLine & "NIF: "
                        InfoClienteNIF1 = "NIF: "
                    End If

                End If


                ' The customer's address is stored as XML and converted into header lines by
                ' Lanrobex.EnderecoAGT.
                Dim InfocliMorada As String = Lanrobex.EnderecoAGT.CONVERTER_DE_XML_PARA_CABECALHO_DO_RELATORIO(obj2.MoradaDoCLiente)


                InfoclienteMoradaParaSi = vbNewLine & InfocliMorada

                ' A final consumer overrides everything above: both headers get the configured
                ' consumer NIF and the address line is removed, whatever NIF the sale holds.
                If EhCFinal = True Then
                    InfoClienteNIF = vbNewLine & "NIF: " & NifCOnumidorFinal
                    InfoclienteMoradaParaSi = ""
                    InfoClienteNIF1 = "NIF: " & NifCOnumidorFinal
                End If

                Objecto_produto.InfDoClienteParaCabecalhoGrande = InfoCliente & InfoClienteNIF & InfoClienteTel & InfoclienteMoradaParaSi

                Objecto_produto.InfDoClienteParaCabecalhoPequeno = "Cliente: " & obj2.Nome_Cliente + vbCrLf + InfoClienteNIF1


                Objecto_produto.ObservacaoDoRegimeDoIva = NÓS_GOSTAMOS.DE_EMPRESA2.Regime_do_IVA

                Objecto_produto.NomeCliente = obj2.Nome_Cliente

                ' Only the printed name changes; EhCFinal was fixed from the original name at the
                ' start.
                If UCase(Objecto_produto.NomeCliente) = "SN" Then
                    Objecto_produto.NomeCliente = "Consumidor Final"
                End If

                Dim EnderecoDoCliente As String = obj2.EnderecoDeDescarga.EnderecoCompleto


                ' The detailed address comes from the sale's unloading address; the literal
                ' "VAZIO" in any case prints as "----".
                If UCase(EnderecoDoCliente) <> "VAZIO" Then
                    Objecto_produto.InfEnderecoDetalhaCli = EnderecoDoCliente
                Else
                    Objecto_produto.InfEnderecoDetalhaCli = "----"
                End If


                ' Positive rates go through FormatNumber with two decimals, so 14 prints as
                ' "14,00" or "14.00" depending on the culture; zero or negative rates print the
                ' literal "0,00".
                If Objecto_produto.TaxaDoIVA > 0 Then
                    Objecto_produto.TaxaDoIVAString = FormatNumber(Objecto_produto.TaxaDoIVA, 2) & ""
                Else
                    Objecto_produto.TaxaDoIVAString = "0,00"
                End If

                Dim Produto1 As String
                Dim Produto2 As String
                Dim Produto3 As String
                Dim Produto4 As String

                Produto1 = Objecto_produto.NomeServico & vbNewLine
                ' The detailed name always says "(Un)". It shows the unit price with IC and the
                ' line total with IC.
                Produto2 = Objecto_produto.QtdProduto & "(Un)" & " x " & Objecto_produto.PUintarioComDescontoComIcTexto

                Produto3 = "      " & Objecto_produto.PTotalComDescontoComIcTexto


                Produto4 = Produto1 & Produto2 & Produto3


                Objecto_produto.AuxNomeProdutoDetalhadoFP = Produto4


                'Logo da empresa

                Objecto_produto.CaminhoLogo1 = VARIAVEIS_DE_CONEXAO.dalbenia.Caminho_completo_da_foto_do_Logotipo

                Objecto_produto.RodapePublicidadeJALNEVAN = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeSIGE

                ' Certificate footer: the four hash digits stored on the sale, a hyphen, then the
                ' configured AGT footer text.
                Objecto_produto.InfoCertificadoAGT = obj2.QuatroDigitosDoHash & "-" & NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeAGT


                ' Attendant's full name and username come from the sale header, not from whoever
                ' prints.
                Objecto_produto.NomeCompletoDoUsuario = obj2.Nome_do_Atendente

                Objecto_produto.NomeDeUsuario = obj2.Username

                Dim NifDaEmpresa1 As String = ""
                Dim Enderecoempresa1 As String = ""
                Dim Empresaprovincia1 As String = ""
                Dim Nomedaempresa1 As String = ""
                Dim CaminhoDoLogo1 As String = ""
                Dim FotoDeFundo As String = ""
                Dim Telefonesempresa1 As String = ""
                Dim EmailEmpresa1 As String = ""
                Dim ModoDeUsoJalnevan As String = ""
                Dim DadosBancarios As String = ""

                ' When the usage mode upper-cased is "FORMAÇÃO", company identity and contacts
                ' come from the programmer settings, the province line is a literal, and logo and
                ' background both point to the same image in the application folder. Otherwise
                ' they come from NÓS_SOMOS and the company photo folder, with an empty mode
                ' caption.
                If UCase(NÓS_GOSTAMOS.DE_EXPOSICAO.ModoDeUsoDoJALNEVAN) = "FORMAÇÃO" Then

                    ModoDeUsoJalnevan = moduloparanada2020.Mensagem_de_Modo_de_uso

                    NifDaEmpresa1 = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_NIF_da_empresa
                    EmailEmpresa1 = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_EmailDaEmpresa
                    Telefonesempresa1 = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_TelefoneDaEmpresa
                    Enderecoempresa1 = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_EnderecoDaEmpresa
                    Empresaprovincia1 = "Uíge - Angola"

                    Nomedaempresa1 = UCase(NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_NomeDaEmpresa)

                    CaminhoDoLogo1 = Application.StartupPath & "/Logonata.png"

                    FotoDeFundo = Application.StartupPath & "/Logonata.png"

                    ' Configuração dos dados bancarios

                    DadosBancarios = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InformacaoBancaria

                Else

                    ModoDeUsoJalnevan = ""

                    'dados bancarios
                    NifDaEmpresa1 = NÓS_SOMOS.Contribuinte

                    EmailEmpresa1 = NÓS_SOMOS.Email
                    Telefonesempresa1 = NÓS_SOMOS.Telefones
                    ' Company address is built from door number, street and city with an empty
                    ' fourth argument; the province line is "Provincia - Country_Name".
                    Enderecoempresa1 = Lanrobex.EnderecoAGT.CRIAR_ENDERECO_DETALHADO(NÓS_SOMOS.NumeroDaPorta, NÓS_SOMOS.NomeDaRua, NÓS_SOMOS.City, "")
                    Empresaprovincia1 = NÓS_SOMOS.Provincia & " - " & NÓS_SOMOS.Country_Name
                    Nomedaempresa1 = UCase(NÓS_SOMOS.Designacao)


                    CaminhoDoLogo1 = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/Logo.png"

                    FotoDeFundo = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/Fundo.png"

                End If


                Dim EnderecoCoverteinXML As String
                EnderecoCoverteinXML = Lanrobex.EnderecoAGT.CONVERTER_DE_XML_PARA_ENDERECO_DETALHADO(obj2.MoradaDoCLiente)

                ' The delivery narrative receives sale date, delivery date, the detailed customer
                ' address converted from the stored XML, the home-delivery flag and the
                ' final-consumer flag.
                Objecto_produto.NarrativaDataEntrega = ModuloRelatorio.CRIAR_NARRACAO_DA_FACTURA(obj2.DataVenda, obj2.DataEntregaProduto, EnderecoCoverteinXML, obj2.FizemosEntregaAoDomicilio, EhCFinal)

                Dim ContaBancariaJalnevan As New Lanrobex.ContaBancariaINF(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

                ContaBancariaJalnevan = NÓS_GOSTAMOS.DE_BANCOS

                ' The printed bank block comes from DE_BANCOS.DadosDasContas in both usage modes.
                DadosBancarios = ContaBancariaJalnevan.DadosDasContas


                Dim Nome01 As String = ""
                Dim Conta01 As String = ""
                Dim IBAN01 As String = ""

                Dim NumeroDosDados As Integer = 0



                ' Names, account numbers and IBANs are joined in list order with a line break
                ' before every entry except the first: banks "A" and "B" give "A", a line break,
                ' "B". An empty list leaves all three texts empty, so the three columns stay
                ' aligned line by line.
                For Each objecto_banco As Lanrobex.ContaBancariaINF In NÓS_GOSTAMOS.LISTA_DE_BANCOS

                    NumeroDosDados = NumeroDosDados + 1

                    Dim QQ As String = ""


                    Dim OutroSeparador As String() = New String() {vbCrLf}
                    QQ = OutroSeparador(0)

                    If NumeroDosDados = 1 Then
                        QQ = ""
                    End If


                    Nome01 = Nome01 & QQ & objecto_banco.Apelido_do_Banco01
                    Conta01 = Conta01 & QQ & objecto_banco.Numero_de_Conta01
                    IBAN01 = IBAN01 & QQ & objecto_banco.IBAN01
                Next


                Objecto_produto.BancosTodosApelidos = Nome01
                Objecto_produto.BancosTodasContas = Conta01
                Objecto_produto.BancosIbans = IBAN01


                Objecto_produto.LegendaModoDeUso = ModoDeUsoJalnevan
                Objecto_produto.NifDaEmpresa = NifDaEmpresa1
                Objecto_produto.EmailDaEmpresa = EmailEmpresa1
                Objecto_produto.DadoTelefonico = Telefonesempresa1
                Objecto_produto.EnderecoDaEmpresa = Enderecoempresa1
                Objecto_produto.NomeDaEmpresa = Nomedaempresa1


                Objecto_produto.LogoDaEmpresa = CaminhoDoLogo1
                Objecto_produto.FotoDoFundo = FotoDeFundo


                ' Company header of five lines: "NIF: …", address, province line, "Email: …" and
                ' "Tel: …"; only the last has no trailing line break.
                Dim impresso1 As String = "NIF: " & Objecto_produto.NifDaEmpresa & vbCrLf
                Dim Impresso2 As String = Objecto_produto.EnderecoDaEmpresa & vbCrLf

                Dim Impresso3 As String = Empresaprovincia1 & vbCrLf
                Dim Fcabecalho1 As String = "Email: " & Objecto_produto.EmailDaEmpresa & vbCrLf
                Dim Fcabecalho2 As String = "Tel: " & Objecto_produto.DadoTelefonico

                Objecto_produto.CabecalhoDoRelatorio = impresso1 & Impresso2 & Impresso3 & Fcabecalho1 & Fcabecalho2

                Objecto_produto.InfBancariaDaEmpresa = DadosBancarios


                ' eXiste uma tabela com as moedas que especifica o tipo de moeda


                'extenso

                Dim dia43 As String
                ' Two-character day from the machine clock, used in the signature line below.
                dia43 = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
                Dim Mes22 As String

                Mes22 = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Month, 2)

                ' The signature line uses the machine clock at print time, not the sale date. It
                ' combines the company city in upper case, the two-digit day and the month name
                ' returned by Soldevan.
                Objecto_produto.DataAssinatura = UCase(NÓS_SOMOS.City) & ", AOS " & dia43 & " DE " & Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month) & " DE " & Now.Year

                ' The Date is converted to text with the current culture and cut to its first ten
                ' characters, so under a dd/MM/yyyy culture only the date part remains and the
                ' result depends on regional settings.
                Objecto_produto.DataDeAgora = Left(Now.Date, 10)

                ' Fixed closing footer, identical on every row.
                Objecto_produto.RodapeDespedida1 = "Obrigado pela vossa Prferência." & vbCrLf & "Volte sempre"

                'cor do modelo
                Objecto_produto.AuxCorDoModeloDaFactura = "Red"

                ' With the programmer test flag on, every row gets the pro-forma caption and the
                ' caller's model name; otherwise both are empty. The colour field above is the
                ' literal "Red" on every row.
                If NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste Then
                    Objecto_produto.TextoDeProformidade = "FACTURA PRÓ-FORMA"
                    Objecto_produto.TextoModeloFactura = Modelo_da_factura50
                Else
                    Objecto_produto.TextoDeProformidade = ""
                    Objecto_produto.TextoModeloFactura = ""
                End If


                ' The row is appended only after every field is set, so an exception on any row
                ' means no list is returned at all.
                conjunto_produto.Add(Objecto_produto)

            End While


            ' Returning inside Try still runs the Finally, which closes the connection before the
            ' caller gets the list.
            Return conjunto_produto
            Finally
                conexao.Close()
            End Try

        Else

            Dim CONJUNTO20 As New List(Of FactServicoRELATORIO)
            ' All arguments are passed through unchanged; the code itself is not forwarded,
            ' because the fixed-row builder always asks for sale "0".
            CONJUNTO20 = LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA_TESTE(EhProforma50, Codigo_da_Venda50, Via50, Numero_da_via50, Mostrar_Valor_por_Extenso50, Mostrar_Valor_Em_Dolar50, Motrar_Expressao_de_segunda_via50, Modelo_da_factura50, CodigoDaMoedaPadrao50, Mostrar_texto_de_garantia50)

            Return CONJUNTO20

        End If

    End Function


    'METODO PRIVADODE TESTE 
    Private Shared Function LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA_TESTE(EhProforma50 As Boolean, Codigo_da_Venda50 As String, Via50 As String, Numero_da_via50 As Integer, Mostrar_Valor_por_Extenso50 As Boolean, Mostrar_Valor_Em_Dolar50 As Boolean, Motrar_Expressao_de_segunda_via50 As Boolean, Modelo_da_factura50 As String, CodigoDaMoedaPadrao50 As String, Optional Mostrar_texto_de_garantia50 As Boolean = False) As List(Of FactServicoRELATORIO)

        'a Primeira Active é a moeda que se usa na base de dados
        'a Segunda Active é a moeda do documento

        Dim Nomedatabelaproforma As String
        ' Produces rows of the same shape as the live builder without reading detail rows: two
        ' literal service lines go through the same price, total, currency and text steps, while
        ' document data comes from BUSCAR_UMA_VENDA with code "0" and company data from the shared
        ' settings.
        If EhProforma50 = True Then
            Nomedatabelaproforma = "tb011DetalheServicosRealizadosProf"
        Else
            Nomedatabelaproforma = "tb011DetalheServicosRealizados"
        End If


        Dim obj2 As New VendaServicoParaRelatorio
        ' Header read with code "0" and the caller's pro-forma flag; whatever that lookup returns
        ' supplies dates, rate, advance, discounts and document type for these rows.
        obj2 = VendaServicoParaRelatorio.BUSCAR_UMA_VENDA("0", EhProforma50)


        ' Fixed False, so these rows always print the customer's own NIF and address lines.
        Dim EhCFinal As Boolean = False
        Dim ApelidoDaMoedaPadrao As String = NÓS_GOSTAMOS.DE_ESTADO.ApelidoDaMoeda


        Dim MostrarMotivo As Boolean = NÓS_GOSTAMOS.DE_PROGRAMADOR.MostrarCodigoMotivoIsencao


        Dim ExpressaoNaFact As String = VendaServicoParaRelatorio.BUSCAR_EXPRESSAO(obj2.TipoDeEmissao)


        Dim conjunto_produto As New List(Of FactServicoRELATORIO)

        Dim contador As Integer = 0
        Dim Rectangulo1 As Double = 0
        Dim ContadorTributavel7 As Integer = 0

        Dim TotalTributavel As Double = 0
        Dim TotalNaoTributavel As Double = 0
        Dim TotalNaoTributavelTextoIsentoTexto As Double = 0
        Dim TotalTributavelTextoTributavel As String = ""

        Dim TotalDaPagina1 As Double = 0
        Dim TotalDaPagina2 As Double = 0
        Dim TotalDaPagina3 As Double = 0

        Dim TotalGeralSemDesconto As Double = 0
        Dim TotalComDescontoSemIc As Double = 0
        Dim TotalDeDescontoComercial As Double = 0
        Dim TotalDeDescontoFinanceiro As Double = 0
        Dim TotalDeDesconto As Double = 0
        Dim TotalDoIc As Double = 0
        Dim TotalComDescontocomIc As Double = 0
        Dim GeralliquidoSemAdiantamento As Double = 0
        Dim TotalLiquido As Double = 0

        ' Exactly two passes, with contador 1 and 2; the defaults declared next are replaced by
        ' the If below on both passes.
        While contador < 2
            contador = contador + 1

            Dim Objecto_produto As New FactServicoRELATORIO

            ' Numeração do serviço
            Objecto_produto.Numeracao = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(contador, 3)

            Dim Auxcodigoproduto As String = "0"
            Dim AuxPreco1 As Double = 2000
            Dim AuxQuantidade As Integer = 3
            Dim AuxImpostoDeConsumo As Double = 100
            Dim AuxTaxaIva As Double = 200
            Dim AuxDesignacao As String = "Nome do produto"

            Dim nomeDoDescontoCompleto As String = "Un"

            Dim AuxMotivoIsncao As String = "Motivo de isenção"
            Dim AuxCodigoMotivoIsencao As String = "M00"

            Dim AuxDesconto As Double = 0
            Dim AuxTempoDeGarantiaEmDias As Integer = 7


            If contador = 1 Then
                AuxDesignacao = "Desktop HP (Teste)"
                AuxPreco1 = 120000
                AuxQuantidade = 1
                AuxImpostoDeConsumo = 6000
                AuxTaxaIva = 5
            ElseIf contador = 2 Then
                AuxDesignacao = "HP Deskjet 1510 (este)"
                AuxPreco1 = 5000
                AuxQuantidade = 4
                AuxImpostoDeConsumo = 250
                AuxTaxaIva = 5
            End If

            Objecto_produto.CambioDoDolarTexto = AuxCodigoMotivoIsencao
            Objecto_produto.InfoAnulamento = Objecto_produto.InfoAnulamento


            ' ATRIBUI }O DOS ITENS -----------------------------------------------==

            Objecto_produto.NomeServico = AuxDesignacao
            Objecto_produto.NomeUnidade = nomeDoDescontoCompleto
            Objecto_produto.MotivoIsencao = AuxMotivoIsncao
            Objecto_produto.CodigoDoMotIsencao = AuxCodigoMotivoIsencao

            Dim bag As String = ""
            If MostrarMotivo = True Then
                bag = "[" & Objecto_produto.CodigoDoMotIsencao & "]-"
            End If

            Objecto_produto.MotivoIsencaoComposto = bag & Objecto_produto.MotivoIsencao


            Objecto_produto.CodigoProduto = Auxcodigoproduto
            Objecto_produto.PUnitarioSemDescontado = AuxPreco1
            ' Quantity here is the integer literal, stored without the two-decimal step the live
            ' builder applies.
            Objecto_produto.QtdProduto = AuxQuantidade
            Objecto_produto.TaxaDoIVA = AuxTaxaIva
            Objecto_produto.ImpostoConsumoUnitario = AuxImpostoDeConsumo
            Objecto_produto.DescontoComercialUnitario = AuxDesconto

            Dim DesconurPercente As Double = 0
            Objecto_produto.DescontoComercialUnitarioPercentual = Converter.DEFINIR_PRECISAO_DECIMAL(DesconurPercente, 3)

            Objecto_produto.PUnitarioComDescontoSemIc = Objecto_produto.PUnitarioSemDescontado - Objecto_produto.DescontoComercialUnitario
            Objecto_produto.PUnitarioComDescontoComIC = Objecto_produto.PUnitarioComDescontoSemIc + Objecto_produto.ImpostoConsumoUnitario


            Objecto_produto.PTotalSemDesconto = Objecto_produto.PUnitarioSemDescontado * Objecto_produto.QtdProduto
            Objecto_produto.DescontoComercialTotal = Objecto_produto.DescontoComercialUnitario * Objecto_produto.QtdProduto
            Objecto_produto.PTotalComDescontoSemIC = Objecto_produto.PUnitarioComDescontoSemIc * Objecto_produto.QtdProduto
            Objecto_produto.ImpostoConsumoTotal = Objecto_produto.ImpostoConsumoUnitario * Objecto_produto.QtdProduto
            Objecto_produto.PTotalComDescontoComIC = Objecto_produto.PUnitarioComDescontoComIC * Objecto_produto.QtdProduto

            Objecto_produto.PUintarioSemDescontoSemIcTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objecto_produto.PUnitarioSemDescontado, False, CodigoDaMoedaPadrao50, 4)
            Objecto_produto.DescontoComercialUnitarioTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objecto_produto.DescontoComercialUnitario, False, CodigoDaMoedaPadrao50, 4)
            Objecto_produto.DescontoComercialUnitarioPercentualTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objecto_produto.DescontoComercialUnitarioPercentual, False, CodigoDaMoedaPadrao50, 4)


            Objecto_produto.PUintarioComDescontoSemIcTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objecto_produto.PUnitarioComDescontoSemIc, False, CodigoDaMoedaPadrao50, 4)
            Objecto_produto.PUintarioComDescontoComIcTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objecto_produto.PUnitarioComDescontoComIC, False, CodigoDaMoedaPadrao50, 4)
            Objecto_produto.QtdProdutoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objecto_produto.QtdProduto, True, Objecto_produto.NomeUnidade, 4)

            Objecto_produto.PTotalSemDescontoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objecto_produto.PTotalSemDesconto, False, CodigoDaMoedaPadrao50, 4)
            Objecto_produto.DescontoComercialTotalTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objecto_produto.DescontoComercialTotal, False, CodigoDaMoedaPadrao50, 4)
            Objecto_produto.PTotalComDescontoSemIcTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objecto_produto.PTotalComDescontoSemIC, False, CodigoDaMoedaPadrao50, 4)
            Objecto_produto.PTotalComDescontoComIcTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objecto_produto.PTotalComDescontoComIC, False, CodigoDaMoedaPadrao50, 4)


            'definindo 
            TotalGeralSemDesconto += Converter.DEFINIR_PRECISAO_DECIMAL(Objecto_produto.PTotalSemDesconto, 2)
            TotalComDescontoSemIc += Converter.DEFINIR_PRECISAO_DECIMAL(Objecto_produto.PTotalComDescontoSemIC, 2)
            TotalDeDescontoComercial += Converter.DEFINIR_PRECISAO_DECIMAL(Objecto_produto.DescontoComercialTotal, 2)
            TotalDeDescontoFinanceiro = Converter.DEFINIR_PRECISAO_DECIMAL(obj2.Valor_Desconto_Financeiro, 2)
            TotalDeDesconto = TotalDeDescontoComercial + TotalDeDescontoFinanceiro
            TotalComDescontocomIc += Converter.DEFINIR_PRECISAO_DECIMAL(Objecto_produto.PTotalComDescontoComIC, 2)
            TotalDoIc += Converter.DEFINIR_PRECISAO_DECIMAL(Objecto_produto.ImpostoConsumoTotal, 2)

            ' Here net before advance subtracts only the financial discount; withholding is shown
            ' but not deducted. With no discount or advance on the header, net payable after pass
            ' 2 is 147000.
            GeralliquidoSemAdiantamento = Converter.DEFINIR_PRECISAO_DECIMAL(TotalComDescontocomIc - TotalDeDescontoFinanceiro, 2)
            TotalLiquido = Converter.DEFINIR_PRECISAO_DECIMAL(GeralliquidoSemAdiantamento - obj2.Valor_Adiantado, 2)


            Objecto_produto.GlobalTotalSemDescontoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(TotalGeralSemDesconto, False, CodigoDaMoedaPadrao50, 4)
            Objecto_produto.GlobalDescontoComercialTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(TotalDeDescontoComercial, False, CodigoDaMoedaPadrao50, 4)
            Objecto_produto.GlobalTotalComDescontoSemIcTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(TotalComDescontoSemIc, False, CodigoDaMoedaPadrao50, 4)
            Objecto_produto.GlobalImpostoConsumoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(TotalDoIc, False, CodigoDaMoedaPadrao50, 4)
            Objecto_produto.GlobalTotalComDescontoComIcTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(TotalComDescontocomIc, False, CodigoDaMoedaPadrao50, 4)
            Objecto_produto.GlobalDescontoFinanceiroTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(TotalDeDescontoFinanceiro, False, CodigoDaMoedaPadrao50, 4)
            Objecto_produto.GlobalValorAdiantadoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(obj2.Valor_Adiantado, False, CodigoDaMoedaPadrao50, 4)
            Objecto_produto.GlobalValorLiquidoSemAdiantaTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(GeralliquidoSemAdiantamento, False, CodigoDaMoedaPadrao50, 4)
            Objecto_produto.GlobalValorLiquidoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(TotalLiquido, False, CodigoDaMoedaPadrao50, 4)
            Objecto_produto.GlobalDescontoTodosTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(TotalDeDesconto, False, CodigoDaMoedaPadrao50, 4)
            Objecto_produto.GlobalValorPagoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(obj2.Valor_JaLiquidado, False, CodigoDaMoedaPadrao50, 4)
            Objecto_produto.GlobalValorApagarAprazoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(obj2.Valor_a_prazo, False, CodigoDaMoedaPadrao50, 4)

            Objecto_produto.CodigoDaMoedaDoDocumento = obj2.CodigoDaMoedaDoDocumento

            Dim NumeroDeProdutossPorPaginada1 As Integer = ModuloRelatorio.Numero_de_Produtos_por_pagina_01_Geral
            Dim NumeroDeProdutossPorPaginada2 As Integer = ModuloRelatorio.Numero_de_Produtos_por_pagina_02_Geral
            Dim NumeroDeProdutossPorPaginada3 As Integer = ModuloRelatorio.Numero_de_Produtos_por_pagina_03_Geral


            ' With a first page limit of 2 or more both lines fall on page 1, so
            ' UniversalTotalDaPagina1 reads 126000 after pass 1 and 147000 after pass 2.
            If contador <= NumeroDeProdutossPorPaginada1 Then
                TotalDaPagina1 += Objecto_produto.PTotalComDescontoComIC
            ElseIf contador > NumeroDeProdutossPorPaginada1 And contador <= NumeroDeProdutossPorPaginada2 Then
                TotalDaPagina2 += Objecto_produto.PTotalComDescontoComIC
            ElseIf contador > NumeroDeProdutossPorPaginada2 And contador <= NumeroDeProdutossPorPaginada3 Then
                TotalDaPagina3 += Objecto_produto.PTotalComDescontoComIC
            Else

            End If

            Objecto_produto.UniversalTotalDaPagina1 = Converter.DEFINIR_PRECISAO_DECIMAL(TotalDaPagina1, 2)
            Objecto_produto.UniversalTotalDaPagina2 = Converter.DEFINIR_PRECISAO_DECIMAL(TotalDaPagina2, 2)
            Objecto_produto.UniversalTotalDaPagina3 = Converter.DEFINIR_PRECISAO_DECIMAL(TotalDaPagina3, 2)
            Objecto_produto.UniversalTotalDaPaginaAte2 = Converter.DEFINIR_PRECISAO_DECIMAL(Objecto_produto.UniversalTotalDaPagina1 + Objecto_produto.UniversalTotalDaPagina2, 2)
            Objecto_produto.UniversalTotalDaPaginaAte3 = Converter.DEFINIR_PRECISAO_DECIMAL(Objecto_produto.UniversalTotalDaPagina1 + Objecto_produto.UniversalTotalDaPagina2 + Objecto_produto.UniversalTotalDaPagina3, 2)

            Objecto_produto.UniversalTotalDaPagina1Texto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objecto_produto.UniversalTotalDaPagina1, False, "", 4)
            Objecto_produto.UniversalTotalDaPagina2Texto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objecto_produto.UniversalTotalDaPagina2, False, "", 4)
            Objecto_produto.UniversalTotalDaPagina3Texto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objecto_produto.UniversalTotalDaPagina3, False, "", 4)
            Objecto_produto.UniversalTotalDaPaginaAte2Texto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objecto_produto.UniversalTotalDaPaginaAte2, False, "", 4)
            Objecto_produto.UniversalTotalDaPaginaAte3Texto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objecto_produto.UniversalTotalDaPaginaAte3, False, "", 4)


            Dim Moeda As New Lanrobex.Moeda(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

            'definindo a moeda estrangeira do documento 
            Objecto_produto.CambioDoDolar = obj2.TaxaDeCambio


            If obj2.VendaEmMoedaEstrangeira = False Then
                Objecto_produto.CambioDoDolar = Moeda.BUSCAR_TAXA_POR_CODIGO("USD")
            End If


            Objecto_produto.CambioDoDolarTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objecto_produto.CambioDoDolar, False, "", 4)


            ' At a rate of 800, net payable 147000 gives a counter-value of 183.75; a zero rate
            ' gives infinity as in the live builder.
            Objecto_produto.GlobalTotalGeralEmDolar = Converter.DEFINIR_PRECISAO_DECIMAL(TotalLiquido / Objecto_produto.CambioDoDolar, 2)
            Objecto_produto.GlobalTotalGeralEmDolarTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objecto_produto.GlobalTotalGeralEmDolar, False, obj2.CodigoDaMoedaEstrangeira, 4)
            Objecto_produto.GlobalTotalGeralEmDolarTextoLegenda = "Contra valor (" & obj2.CodigoDaMoedaEstrangeira & "):"

            Objecto_produto.GlobalValorEntregueAOA = obj2.ValorEntregueAOA
            Objecto_produto.GlobalValorEntregueAOATexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objecto_produto.GlobalValorEntregueAOA, False, CodigoDaMoedaPadrao50, 4)
            Objecto_produto.GlobalValorEntregueUSD = obj2.ValorEntregueUSD
            Objecto_produto.GlobalValorEntregueUSDTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objecto_produto.GlobalValorEntregueUSD, False, CodigoDaMoedaPadrao50, 4)

            Objecto_produto.GlobalTrocoAOA = Objecto_produto.GlobalValorEntregueAOA - TotalLiquido
            Objecto_produto.GlobalTrocoAOATexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objecto_produto.GlobalTrocoAOA, False, obj2.CodigoDaMoedaPadrao, 4)
            Objecto_produto.GlobalTrocoUSD = Objecto_produto.GlobalValorEntregueUSD - Objecto_produto.GlobalTotalGeralEmDolar
            Objecto_produto.GlobalTrocoUSDTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objecto_produto.GlobalTrocoUSD, False, obj2.CodigoDaMoedaPadrao, 4)

            Objecto_produto.GlobalRetencaoNaFonte = obj2.RetencaoNaFonte
            Objecto_produto.GlobalRetencaoNaFonteTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objecto_produto.GlobalRetencaoNaFonte, False, obj2.CodigoDaMoedaPadrao, 4)

            Objecto_produto.GlobalAdiantadoAdiantado = obj2.Valor_Adiantado
            Objecto_produto.GlobalAdiantadoAdiantadoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objecto_produto.GlobalAdiantadoAdiantado, False, obj2.CodigoDaMoedaPadrao, 4)

            Objecto_produto.GlobalPagoAgora = obj2.Valor_JaLiquidado
            Objecto_produto.GlobalPagoAgoraTexto = (Objecto_produto.GlobalPagoAgora)
            Objecto_produto.GlobalAprazo = obj2.Valor_a_prazo
            Objecto_produto.GlobalAprazoTexto = (Objecto_produto.GlobalAprazo)


            Dim ConversorPorExtensoaCliente As New NumeroPorExtenso

            Objecto_produto.GlobalPorExtensoTextoAOA = ConversorPorExtensoaCliente.CONVERTER_PARA_EXTENSO_AOA(TotalLiquido)
            Objecto_produto.GlobalPorExtensoTextoUSD = ConversorPorExtensoaCliente.CONVERTER_PARA_EXTENSO_AOA_USD_EUR(Objecto_produto.GlobalTotalGeralEmDolar, obj2.CodigoDaMoedaDoDocumento)

            'se a moeda padrão for AOA
            Objecto_produto.InfoDolarLegenda = "Moeda do documento: AOA"

            If UCase(obj2.CodigoDaMoedaDoDocumento) <> "AOA" Then
                Dim MontanteDoCAmbioPorExtenso As String = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objecto_produto.CambioDoDolar, False, "", 4)


                Dim PrimeiroValor As String = "1,00 " & obj2.CodigoDaMoedaPadrao & " = " & MontanteDoCAmbioPorExtenso & obj2.CodigoDaMoedaDoDocumento

                Dim PimeiraLinha As String = PrimeiroValor & vbCrLf


                Objecto_produto.InfoDolarLegenda = "Moeda padrão:" & vbCrLf & "Moeda do documento:" & vbCrLf & "Câmbio da moeda:"
                Objecto_produto.InfoDolarValor = "AOA" & vbCrLf & obj2.CodigoDaMoedaDoDocumento & vbCrLf & PrimeiroValor

            Else

                Objecto_produto.InfoDolarLegenda = "Moeda padrão:" & vbCrLf & "Moeda do documento:"
                Objecto_produto.InfoDolarValor = "AOA" & vbCrLf & "AOA"

            End If

            Objecto_produto.ApelidoDaMoedaPadrao = ApelidoDaMoedaPadrao

            Objecto_produto.InfoMoedaAndCambio = "Moeda: " & "AOA" & vbCrLf & "Câmbio: 10.000"

            Objecto_produto.GlobalPorExtensoTextoPADRAO = Objecto_produto.GlobalPorExtensoTextoUSD & "."
            Objecto_produto.GlobalTrocoPADRAOTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objecto_produto.GlobalTrocoUSD, False, obj2.CodigoDaMoedaEstrangeira, 4)



            If obj2.VendaEmMoedaEstrangeira = False Then
                Objecto_produto.GlobalTotalGeralEmDolarTextoLegenda = "Contra valor (USD):"
                Objecto_produto.GlobalTotalGeralEmDolarTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objecto_produto.GlobalTotalGeralEmDolar, False, "USD", 4)

                Objecto_produto.GlobalPorExtensoTextoPADRAO = Objecto_produto.GlobalPorExtensoTextoAOA & "."
                Objecto_produto.GlobalTrocoPADRAOTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objecto_produto.GlobalTrocoAOA, False, obj2.CodigoDaMoedaPadrao, 4)

                Dim CambioEmAOATexto As String = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objecto_produto.CambioDoDolar, True, "AOA", 4)

                Dim CambioEmDolarTexto As String = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objecto_produto.CambioDoDolar, False, "", 4)

                Dim PrimeiroValor As String
                PrimeiroValor = "1,00 USD" & " = " & CambioEmAOATexto
                Objecto_produto.InfoCambioDoDolarGeral = "Câmbio (USD):" & CambioEmDolarTexto & ".        Isto é, " & PrimeiroValor
                Objecto_produto.InfoMoedaAndCambio = "Moeda: " & "AOA"
                Objecto_produto.GlobalValorLiquidoDuploTexto = Objecto_produto.GlobalValorLiquidoTexto
                Objecto_produto.GlobalValorLiquidoDuploLegenda = ExpressaoNaFact & " (" & Objecto_produto.ApelidoDaMoedaPadrao & "):"
            Else

                Dim CambioEmAOATexto As String = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objecto_produto.CambioDoDolar, True, "AOA", 4)

                Dim CambioEmDolarTexto As String = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objecto_produto.CambioDoDolar, False, "", 4)

                Dim PrimeiroValor As String
                PrimeiroValor = "1,00 USD" & " = " & CambioEmAOATexto
                Objecto_produto.InfoCambioDoDolarGeral = "Câmbio (USD):" & CambioEmDolarTexto & ".        Isto é, " & PrimeiroValor

                Objecto_produto.InfoMoedaAndCambio = "Moeda: " & obj2.CodigoDaMoedaEstrangeira & vbCrLf & "Câmbio: " & CambioEmDolarTexto


                ' Doubled net-total lines are joined without Espacador77 padding here.
                Objecto_produto.GlobalValorLiquidoDuploTexto = Objecto_produto.GlobalValorLiquidoTexto & vbCrLf & Objecto_produto.GlobalTotalGeralEmDolarTexto


                Objecto_produto.GlobalValorLiquidoDuploLegenda = ExpressaoNaFact & " (" & Objecto_produto.ApelidoDaMoedaPadrao & "):" & vbCrLf & "Total à pagar (" & obj2.CodigoDaMoedaEstrangeira & "):"
            End If


            Objecto_produto.GlobalValorLiquidoDuploTexto2 = Objecto_produto.GlobalValorLiquidoTexto & vbCrLf & Objecto_produto.GlobalTotalGeralEmDolarTexto


            Objecto_produto.GlobalValorLiquidoDuploLegenda2 = ExpressaoNaFact & " (AOA):" & vbCrLf & "Contra Valor (USD):"


            If obj2.VendaEmMoedaEstrangeira = False Then
                Objecto_produto.InfoCambioDoDolarGeral = ""
            End If


            Objecto_produto.MostrarValorEmDolar = False

            If Mostrar_Valor_Em_Dolar50 = False Then
                Objecto_produto.GlobalTotalGeralEmDolarTexto = ""
                Objecto_produto.GlobalTotalGeralEmDolarTextoLegenda = ""
                Objecto_produto.MostrarValorEmDolar = True
            End If


            ' precisamos saber os prazos e os juros de mora
            Objecto_produto.NumeroDePrestacoes = obj2.Numero_de_prestacoes
            Objecto_produto.PrazoDePagamento = obj2.Prazo_em_dias

            ' precisamos formatar a hora que foi efectuada
            Dim HoraEmNumero As String = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(obj2.Hora_Venda, 2)
            Dim MinutoEmNumero As String = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(obj2.Minuto_Venda, 2)


            Dim SegundoEmNumero As String = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(obj2.Segundo, 2)


            ' horaVenda

            Objecto_produto.HoraVenda = HoraEmNumero & ":" & MinutoEmNumero & ":" & SegundoEmNumero


            ' dataVenda

            Objecto_produto.DataVenda = Converter.FORMATAR_DATA_DD_MM_AAAA_SEPARADOR_TRACO(obj2.DataVenda)


            Objecto_produto.DataHoraVenda = Objecto_produto.DataVenda & " " & Objecto_produto.HoraVenda

            'dataprazo pagamento


            Objecto_produto.DataPrazoPgmto = Converter.FORMATAR_DATA_DD_MM_AAAA_SEPARADOR_TRACO(obj2.DataPrazoFinalDivida)

            ' codigo da venda 
            Objecto_produto.CodigoDaVenda = "0"

            ' numero da factura AGT
            Objecto_produto.NumeroDaFacturaAGT = obj2.NumeroDaFacturaAGT


            ' origem do documento
            Objecto_produto.OrigemDoDocumento = obj2.OrigemDoDocumento


            ' External number is the bare AGT number, without the pro-forma prefix.
            Objecto_produto.NumeroDaFacturaAGTEXTERNO = obj2.NumeroDaFacturaAGT

            If Objecto_produto.TaxaDoIVA > 0 Or UCase(Objecto_produto.CodigoDoMotIsencao) = "IVA" Or UCase(Objecto_produto.CodigoDoMotIsencao = "NENHUM") Then
                Objecto_produto.CodigoDoMotIsencao = ""
                Objecto_produto.CodigoDoMotIsencaoSufixado = ""
                Objecto_produto.MotivoIsencaoComposto = ""
                Objecto_produto.MotivoIsencao = ""
            Else

            End If

            Dim datadetal As Date = obj2.DataVenda

            Dim DataFinalDaGarantia As Date = datadetal.AddDays(AuxTempoDeGarantiaEmDias)


            ' Both lines carry 7 days, so the warranty end is the header's sale date plus 7 and
            ' the text reads "7 dias".
            Objecto_produto.DataFimGarantia = DataFinalDaGarantia
            Objecto_produto.TempoDeGarantiaEmMeses = AuxTempoDeGarantiaEmDias & " dias"


            Dim linhaNumerosNome As String = Objecto_produto.Numeracao & "    " & Objecto_produto.NomeServico & vbCrLf

            Dim linhaQuantidade As String = Objecto_produto.QtdProduto & "(" & Objecto_produto.NomeUnidade & ")" & " X " & Objecto_produto.PUintarioComDescontoSemIcTexto

            Dim linhaTaxaPreco As String = "    " & Objecto_produto.TaxaDoIVA & "%    " & Objecto_produto.PUintarioComDescontoComIcTexto & vbCrLf

            Dim linhaTotal As String = Objecto_produto.PTotalComDescontoComIcTexto & " " & "AOA"

            Dim LinhaMotívoTodo As String

            LinhaMotívoTodo = ""
            Objecto_produto.FactPeqDescicao = linhaNumerosNome & linhaQuantidade & linhaTaxaPreco & linhaTotal & Objecto_produto.CodigoDoMotIsencaoSufixado

            Dim somadortributavel5 As Double = 0
            Dim somadorNao5 As Double = 0

            TotalNaoTributavelTextoIsentoTexto = Objecto_produto.PUnitarioComDescontoSemIc
            ' Both lines have IC above zero, so both count as taxable: ValorTributavel is 120000
            ' on row 1 and 20000 on row 2, and the running taxable total reaches 140000.
            If Objecto_produto.ImpostoConsumoUnitario > 0 Then

                somadortributavel5 = Objecto_produto.PTotalComDescontoSemIC
            Else
                somadorNao5 = Objecto_produto.PTotalComDescontoSemIC
            End If


            Objecto_produto.ValorTributavel = somadortributavel5
            Objecto_produto.ValorNaoTributavel = somadorNao5

            TotalTributavel = TotalTributavel + somadortributavel5
            TotalNaoTributavel = somadorNao5

            Objecto_produto.TotalTributavel = TotalTributavel
            Objecto_produto.TotalNaoTributavel = TotalNaoTributavel


            Objecto_produto.GlobalTotalTributavelTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(TotalTributavel, True, CodigoDaMoedaPadrao50, 4)
            Objecto_produto.GlobalTotalNaoTributavelTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(TotalNaoTributavel, True, CodigoDaMoedaPadrao50, 4)

            If obj2.OrigemDoDocumento = "I" Then
                Objecto_produto.OrigemNarracao = "Documento integrado e produzido noutra aplicação."
            ElseIf obj2.OrigemDoDocumento = "M" Then
                Objecto_produto.OrigemNarracao = "Documento proveniente de recuperação ou emissão manual"
            Else
                Objecto_produto.OrigemNarracao = ""
            End If

            Objecto_produto.InfoAnulamento = ""
            Objecto_produto.EstadoDeAnulado = "N"

            If obj2.EstaAnulado = True Then
                Objecto_produto.EstadoDeAnulado = "A"
                Dim Nomedecquemasnulou As String
                Nomedecquemasnulou = obj2.UsuarioUltimaModificacao

                If obj2.UsuarioUltimaModificacao = "0" Then
                    Nomedecquemasnulou = "Administrador"
                End If

                Dim DAtaHhora As String = Converter.DE_DATA_COMPLETA_SAFT_PARA_DATA_COMPLETA_CLIENTE_DD_MM_AAAA(obj2.DataUltimaModificacao)

                Dim linha1 As String = "DOCUMENTO ANULADO!" & vbNewLine & "Utilizador: " & Nomedecquemasnulou
                Dim linha2 As String = vbNewLine & "Data: " & DAtaHhora & vbNewLine & "Motivo: " & obj2.MotivoUltimaModificacao
                Objecto_produto.InfoAnulamento = linha1 & linha2

            End If


            ContadorTributavel7 = ContadorTributavel7 + 1


            Dim ObsImposto As String = ""
            ' Same header-level comparison as in the live builder, driven by whatever the header
            ' for "0" holds.
            If obj2.ValorTributavel < obj2.Valor_Total_Com_imposto Then
                ObsImposto = "Existem alguns produtos sujeitos ao imposto outros não."
            Else
                ObsImposto = "Todos produtos estão isentos ao imposto."
            End If


            Objecto_produto.ObservacaoDeImpostos01 = "OBS:" & ObsImposto


            If obj2.Valor_a_prazo > 0 Then

                Objecto_produto.PrazoDePagamento = obj2.Prazo_em_dias
                Objecto_produto.PrazoTaxaDeJuros = 0
                Objecto_produto.NumeroDePrestacoes = obj2.Numero_de_prestacoes

                Dim primeiraline As String = "PRAZOS DE PAGAMENTO" & vbNewLine & "Valor: " &
        Format(obj2.Valor_a_prazo, "###,##.00 KZ")
                Dim segundaline As String = "Prazo: " & Objecto_produto.PrazoDePagamento & " dias"

                Dim terceiraline As String = "Nº de prestações: " & Objecto_produto.NumeroDePrestacoes
                Dim quartalinha As String = "Taxa de juros: " & Format(Objecto_produto.PrazoTaxaDeJuros, "###,##.00 %")
                Dim quintalinha As String = "Juros: " & Format(Objecto_produto.PrazoTaxaDeJuros, "###,##.00 KZ")

                Objecto_produto.InfSobreDivida = primeiraline & vbCrLf & segundaline & vbCrLf & terceiraline & vbCrLf & quartalinha & vbCrLf & quintalinha

            Else


                Objecto_produto.PrazoDePagamento = 0
                Objecto_produto.PrazoTaxaDeJuros = 0
                Objecto_produto.NumeroDePrestacoes = 0

            End If

            'esta informação comsela do documento original e cópia

            Objecto_produto.InfDe2Via = ""

            ' Via text follows the same four outcomes as the live builder.
            If Left(Via50, 1) = "2" And Motrar_Expressao_de_segunda_via50 = True Then
                If Numero_da_via50 = 1 Then
                    Objecto_produto.InfDe2Via = "2ª Via (Em conformidade com o original)"
                Else
                    Objecto_produto.InfDe2Via = "2ª Via-Duplicado (Em conformidade com o Original)"
                End If

            Else
                If Numero_da_via50 = 1 Then
                    Objecto_produto.InfDe2Via = "ORIGINAL"
                Else
                    Objecto_produto.InfDe2Via = "DUPLICADO"
                End If
            End If

            'narrativa 

            If obj2.TipoDeEmissao = "FT" Then

                ' Narrative per document type as in the live builder, using the header's type and
                ' AGT number.
                Dim texto1Nar As String = "São " & Objecto_produto.GlobalPorExtensoTextoPADRAO.Replace(".", ";")
                Dim texto2nar As String = " a liquidar até " & Objecto_produto.DataPrazoPgmto & "."

                Objecto_produto.NarrativaDaFactura = texto1Nar & texto2nar

            ElseIf obj2.TipoDeEmissao = "FR" Then

                Dim texto1Nar As String = "Recebemos, referente ao pagamento da Factura/Recibo nº " & Objecto_produto.NumeroDaFacturaAGT
                Dim texto2Nar As String = ", o valor de " & Objecto_produto.GlobalPorExtensoTextoPADRAO & ""

                Objecto_produto.NarrativaDaFactura = texto1Nar & texto2Nar

            ElseIf obj2.TipoDeEmissao = "VD" Then

                Dim texto1Nar As String = "Recebemos, referente ao pagamento do documento " & Objecto_produto.NumeroDaFacturaAGT
                Dim texto2Nar As String = ", o valor de " & Objecto_produto.GlobalPorExtensoTextoPADRAO & ". Através das seguintes formas de pagamento:"

                Objecto_produto.NarrativaDaFactura = texto1Nar & texto2Nar

            Else

                Dim texto1Nar As String = ""

                Dim texto2Nar As String = ""

                Objecto_produto.NarrativaDaFactura = ""

            End If

            'parametros de impressaõ

            ' escolher entre por ectexnso ou por dolares

            Dim ChavedoTolexDoDolar As String = ""
            Dim TextoTolexDoDolar As String = ""
            ' Caption and value choice for words and dollar follows the live builder's rules.
            If obj2.VendaEmMoedaEstrangeira = True Then

                ChavedoTolexDoDolar = "TOTAL POR EXTENSO:" & vbCrLf & "TOTAL EM DÓLAR:"
                TextoTolexDoDolar = Objecto_produto.GlobalPorExtensoTextoAOA & vbCrLf & Objecto_produto.GlobalTotalGeralEmDolarTexto
            Else


                If Mostrar_Valor_por_Extenso50 = True And Mostrar_Valor_Em_Dolar50 = False Then
                    ChavedoTolexDoDolar = ChavedoTolexDoDolar & "TOTAL POR EXTENSO:"
                    TextoTolexDoDolar = Objecto_produto.GlobalPorExtensoTextoAOA

                ElseIf Mostrar_Valor_por_Extenso50 = False And Mostrar_Valor_Em_Dolar50 = True Then
                    ChavedoTolexDoDolar = "TOTAL EM DÓLAR:"
                    TextoTolexDoDolar = Objecto_produto.GlobalTotalGeralEmDolarTexto
                Else
                    ChavedoTolexDoDolar = ""
                    TextoTolexDoDolar = ""

                End If

            End If

            ' para efeitos de teste 
            obj2.TelefoneDoCliente = "900000000"
            ' Literal phone and NIF are written onto obj2 before the client headers read them: the
            ' 9-character phone keeps the TEL line, and the 14-character NIF is long enough to
            ' print as is.
            obj2.NifDoCliente = "000000000XX000"

            Objecto_produto.TextoLegendaPorExtensoComDolar = ChavedoTolexDoDolar
            Objecto_produto.TextoValorPorExtensoComDolar = TextoTolexDoDolar

            Dim InfoCliente As String
            Dim InfoClienteNIF As String
            Dim InfoClienteNIF1 As String
            Dim InfoClienteTel As String
            Dim InfoclienteMoradaParaSi As String

            InfoCliente = "Exmo (s) Sr.(s) " & vbNewLine & UCase(obj2.Nome_Cliente)
            InfoClienteNIF = vbNewLine & "NIF: " & obj2.NifDoCliente
            InfoClienteNIF1 = vbNewLine & "NIF: " & obj2.NifDoCliente
            InfoClienteTel = vbNewLine & "TEL: " & obj2.TelefoneDoCliente



            If obj2.TelefoneDoCliente.Length < 8 Then
                InfoClienteTel = ""
            End If

            Dim NifCOnumidorFinal As String
            NifCOnumidorFinal = NÓS_GOSTAMOS.DE_PROGRAMADOR.NIF_ConsumidorFinalFacturas

            Dim EhIgualAofComprador As Boolean = NÓS_GOSTAMOS.DE_PROGRAMADOR.NifDoCompradorEhoDoConsumidorFinal

            If UCase(obj2.NifDoCliente) = "VAZIO" Or obj2.NifDoCliente.Length < 4 Or obj2.NifDoCliente = "999999999" Then
                If EhIgualAofComprador = True Then
                    InfoClienteNIF = vbNewLine & "NIF: " & NifCOnumidorFinal
                    InfoClienteNIF1 = "NIF: " & NifCOnumidorFinal
                Else

                    InfoClienteNIF = vbNewLine & "NIF: "
                    InfoClienteNIF1 = "NIF: "
                End If

            End If


            Dim InfocliMorada As String
            ' Literal address in place of the XML conversion the live builder uses for the big
            ' header.
            InfocliMorada = "Cidade Exemplo, Rua Exemplo, 01"


            InfoclienteMoradaParaSi = vbNewLine & InfocliMorada

            If EhCFinal = True Then
                InfoClienteNIF = vbNewLine & "NIF: " & NifCOnumidorFinal
                InfoclienteMoradaParaSi = ""
                InfoClienteNIF1 = "NIF: " & NifCOnumidorFinal
            End If

            Objecto_produto.InfDoClienteParaCabecalhoGrande = InfoCliente & InfoClienteNIF & InfoClienteTel & InfoclienteMoradaParaSi

            Objecto_produto.InfDoClienteParaCabecalhoPequeno = "Cliente: " & obj2.Nome_Cliente + vbCrLf + InfoClienteNIF1


            Objecto_produto.ObservacaoDoRegimeDoIva = NÓS_GOSTAMOS.DE_EMPRESA2.Regime_do_IVA

            Objecto_produto.NomeCliente = obj2.Nome_Cliente

            If UCase(Objecto_produto.NomeCliente = "SN") Then
                Objecto_produto.NomeCliente = "Consumidor Final"
            End If

            ' The detailed address starts empty, which is not "VAZIO", so InfEnderecoDetalhaCli
            ' ends empty rather than "----".
            Dim EnderecoDoCliente As String = ""


            If UCase(EnderecoDoCliente) <> "VAZIO" Then
                Objecto_produto.InfEnderecoDetalhaCli = EnderecoDoCliente
            Else
                Objecto_produto.InfEnderecoDetalhaCli = "----"
            End If


            If Objecto_produto.TaxaDoIVA > 0 Then
                ' Both lines have rate 5, so this prints as "5,00" or "5.00" depending on the
                ' culture.
                Objecto_produto.TaxaDoIVAString = FormatNumber(Objecto_produto.TaxaDoIVA, 2) & ""
            Else
                Objecto_produto.TaxaDoIVAString = "0,00"
            End If

            Dim Produto1 As String
            Dim Produto2 As String
            Dim Produto3 As String
            Dim Produto4 As String

            Produto1 = Objecto_produto.NomeServico & vbNewLine
            Produto2 = Objecto_produto.QtdProduto & "(Un)" & " x " & Objecto_produto.PUintarioComDescontoComIcTexto

            Produto3 = "      " & Objecto_produto.PTotalComDescontoSemIcTexto


            Produto4 = Produto1 & Produto2 & Produto3


            Objecto_produto.AuxNomeProdutoDetalhadoFP = Produto4


            'Logo da empresa

            Objecto_produto.CaminhoLogo1 = VARIAVEIS_DE_CONEXAO.dalbenia.Caminho_completo_da_foto_do_Logotipo

            Objecto_produto.RodapePublicidadeJALNEVAN = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeSIGE

            Objecto_produto.InfoCertificadoAGT = obj2.QuatroDigitosDoHash & "-" & NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeAGT


            ' User names come from EU2 here, not from the sale header.
            Objecto_produto.NomeCompletoDoUsuario = EU2.NOME_COMPLETO

            Objecto_produto.NomeDeUsuario = EU2.USER_NAME

            Dim Enderecoempresa1 As String = ""
            Dim Empresaprovincia1 As String = ""
            Dim Nomedaempresa1 As String = ""
            Dim CaminhoDoLogo1 As String = ""
            Dim FotoDeFundo As String = ""
            Dim Telefonesempresa1 As String = ""
            Dim EmailEmpresa1 As String = ""
            Dim ModoDeUsoJalnevan As String = ""
            Dim DadosBancarios As String = ""

            ModoDeUsoJalnevan = ""

            'dados bancarios
            EmailEmpresa1 = NÓS_SOMOS.Email
            Telefonesempresa1 = NÓS_SOMOS.Telefones
            ' Company address is taken directly from NÓS_SOMOS.Endereco and the NIF from
            ' Contribuinte below; there is no usage-mode branch in this builder.
            Enderecoempresa1 = NÓS_SOMOS.Endereco
            Empresaprovincia1 = NÓS_SOMOS.Provincia & " - " & NÓS_SOMOS.Country_Name
            Nomedaempresa1 = UCase(NÓS_SOMOS.Designacao)


            CaminhoDoLogo1 = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/Logo.png"

            FotoDeFundo = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/Fundo.png"


            Dim EnderecoCoverteinXML As String
            EnderecoCoverteinXML = Lanrobex.EnderecoAGT.CONVERTER_DE_XML_PARA_ENDERECO_DETALHADO(obj2.MoradaDoCLiente)

            Objecto_produto.NarrativaDataEntrega = ModuloRelatorio.CRIAR_NARRACAO_DA_FACTURA(obj2.DataVenda, obj2.DataEntregaProduto, EnderecoCoverteinXML, obj2.FizemosEntregaAoDomicilio, EhCFinal)

            Dim ContaBancariaJalnevan As New Lanrobex.ContaBancariaINF(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

            ContaBancariaJalnevan = NÓS_GOSTAMOS.DE_BANCOS

            ' Bank block from DE_BANCOS.DadosDasContas, as in the live builder.
            DadosBancarios = ContaBancariaJalnevan.DadosDasContas


            Dim Nome01 As String = ""
            Dim Conta01 As String = ""
            Dim IBAN01 As String = ""

            Dim NumeroDosDados As Integer = 0

            ' Bank lists are joined in list order with a line break before every entry after the
            ' first, exactly as in the live builder.
            For Each objecto_banco As Lanrobex.ContaBancariaINF In NÓS_GOSTAMOS.LISTA_DE_BANCOS

                NumeroDosDados = NumeroDosDados + 1

                Dim QQ As String = ""


                Dim OutroSeparador As String() = New String() {vbCrLf}
                QQ = OutroSeparador(0)

                If NumeroDosDados = 1 Then
                    QQ = ""
                End If


                Nome01 = Nome01 & QQ & objecto_banco.Apelido_do_Banco01
                Conta01 = Conta01 & QQ & objecto_banco.Numero_de_Conta01
                IBAN01 = IBAN01 & QQ & objecto_banco.IBAN01
            Next


            Objecto_produto.BancosTodosApelidos = Nome01
            Objecto_produto.BancosTodasContas = Conta01
            Objecto_produto.BancosIbans = IBAN01


            Objecto_produto.LegendaModoDeUso = ModoDeUsoJalnevan
            Objecto_produto.NifDaEmpresa = NÓS_SOMOS.Contribuinte
            Objecto_produto.EmailDaEmpresa = EmailEmpresa1
            Objecto_produto.DadoTelefonico = Telefonesempresa1
            Objecto_produto.EnderecoDaEmpresa = Enderecoempresa1
            Objecto_produto.NomeDaEmpresa = Nomedaempresa1


            Objecto_produto.LogoDaEmpresa = CaminhoDoLogo1
            Objecto_produto.FotoDoFundo = FotoDeFundo


            ' Same five-line company header: NIF, address, province line, email and telephone.
            Dim impresso1 As String = "NIF: " & Objecto_produto.NifDaEmpresa & vbCrLf
            Dim Impresso2 As String = Objecto_produto.EnderecoDaEmpresa & vbCrLf

            Dim Impresso3 As String = Empresaprovincia1 & vbCrLf
            Dim Fcabecalho1 As String = "Email: " & Objecto_produto.EmailDaEmpresa & vbCrLf
            Dim Fcabecalho2 As String = "Tel: " & Objecto_produto.DadoTelefonico

            Objecto_produto.CabecalhoDoRelatorio = impresso1 & Impresso2 & Impresso3 & Fcabecalho1 & Fcabecalho2

            Objecto_produto.InfBancariaDaEmpresa = DadosBancarios


            ' eXiste uma tabela com as moedas que especifica o tipo de moeda


            'extenso

            Dim dia43 As String
            dia43 = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
            Dim Mes22 As String

            Mes22 = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Month, 2)

            ' The signature line uses the machine clock at build time, combined with the company
            ' city upper-cased and the month name from Soldevan.
            Objecto_produto.DataAssinatura = UCase(NÓS_SOMOS.City) & ", AOS " & dia43 & " DE " & Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month) & " DE " & Now.Year

            ' Culture-dependent current date text cut to ten characters, as in the live builder.
            Objecto_produto.DataDeAgora = Left(Now.Date, 10)

            Objecto_produto.RodapeDespedida1 = "Obrigado pela vossa Prferência." & vbCrLf & "Volte sempre"

            'cor do modelo
            Objecto_produto.AuxCorDoModeloDaFactura = "Red"


            ' Pro-forma caption and model name follow the programmer test flag, as in the live
            ' builder.
            If NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste Then
                Objecto_produto.TextoDeProformidade = "FACTURA PRÓ-FORMA"
                Objecto_produto.TextoModeloFactura = Modelo_da_factura50
            Else
                Objecto_produto.TextoDeProformidade = ""
                Objecto_produto.TextoModeloFactura = ""
            End If


            conjunto_produto.Add(Objecto_produto)

        End While


        ' Always returns exactly two rows, whatever arguments were given.
        Return conjunto_produto

    End Function


End Class
