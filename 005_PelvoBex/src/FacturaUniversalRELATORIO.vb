' Turns the item lines of one sale or one service document into printable report rows of this
' class. The shared list function chooses a source by the activity text, asks that source for its
' lines, and copies each line's per-item and invoice-level values into a new row. While it loops,
' it grows CRLF-separated column texts of names, quantities, discounts, tax rates, prices and
' numbering codes, and stamps the texts collected so far onto each row, so the last row holds
' complete columns. Espacador77 is state outside the function: the function reads it on every row
' and empties it while no name has been collected. Fields the loop never assigns keep the
' constructor's filler text or the type's default value.
Imports Lanrobex
Imports Torvalor
Imports Torvalor.Converter

''' <summary>
''' One instance is one printable row. It holds per-item values copied from the sale or service
''' source, invoice-level values repeated on every row, and running column texts that list the items
''' up to and including this one.
''' </summary>
Public Class FacturaUniversalRELATORIO
    ''' <summary>
    ''' Gives the running-column properties and a few others a filler text, so a row built outside
    ''' the list function still prints something in them. Rows from
    ''' LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA overwrite many of these but not all, so some fillers
    ''' reach the report unchanged.
    ''' </summary>
    Sub New()
        ' The list function never assigns TotasReferencias, so every row it returns keeps this
        ' filler on both paths.
        TotasReferencias = "xxxxxxxxxxxxxxxxxxx"
        TodosNomes = "xxxxxxxxxxxxxxxxxxx"
        TodasQuantidades = "xxxxxxxxxxxxxxxxxxx"
        TodosPrecosUnitarios = "xxxxxxxxxxxxxxxxxxx"
        TodosPrecosTotais = "xxxxxxxxxxxxxxxxxxx"
        TodosDescontos = "xxxxxxxxxxxxxxxxxxx"
        TodosTaxasIva = "xxxxxxxxxxxxxxxxxxx"
        TodosTotaisFactura = "xxxxxxxxxxxxxxxxxxx"
        TodosTotaisFinais = "50.0000.000"
        TodosTotaisLegendas = "Total final"
        CoodigoProdutoManual = "Total final"
        TodosCoodigosProdutoManual = "Total final"
        ' Only service rows replace NomeServicoCoIsencao. Sale rows keep this filler, as they do
        ' for the two fields after it.
        NomeServicoCoIsencao = "kkkkkkkkkkkkkkk"
        ObservacaoGeralDaFactura = "kkkkkkkkkkkkkkk"
        NumeroDaFacturaAGTEXTERNO = "kkkkkkkkkkkkkkk"
    End Sub
    ''' <summary>
    ''' This field is initialised per instance, so every row built by the list function also
    ''' constructs a Moeda with the connection string.
    ''' </summary>
    Dim zz As New Moeda(dalbenia.String_de_Conexao)
    ''' <summary>
    ''' Whichever of these auto-properties the list function sets are copied straight from the
    ''' source line. The exceptions are Numeracao, CoodigoProdutoManual,
    ''' GlobalValorLiquidoDuploTexto, NomeProduto on service rows, and the running columns.
    ''' </summary>
    Property NomeCliente As String
    Property CodigoDaVenda As String
    Property NumeroDaFacturaAGT As String
    Property DataVenda As String
    Property DataHoraVenda As String
    Property HoraVenda As String
    Property DataPrazoPgmto As String
    Property NomeDaEmpresa As String
    Property DataAssinatura As String
    Property DataDeAgora As String
    Property NomeCompletoDoUsuario As String
    Property NomeDoGerente As String
    Property NomeDeUsuario As String
    Property EstadoDeAnulado As String
    ''' <summary>
    ''' Integer and Double properties start at 0 and strings at Nothing. A field that the chosen
    ''' path does not copy therefore reads as 0 or Nothing, unless the constructor gave it a value.
    ''' </summary>
    Property PrazoDePagamento As Integer
    Property NumeroDePrestacoes As Integer
    Property PrazoTaxaDeJuros As Double
    ''' <summary>
    ''' Built from the per-call item counter through the converter with a length argument of 3. The
    ''' first item of each call uses counter 1, whichever document kind is read.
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
    Property InfDoClienteParaCabecalhoGrande As String
    Property InfDoClienteParaCabecalhoPequeno As String
    Property InfSobreDivida As String
    Property InfDe2Via As String
    Property InfoAnulamento As String
    Property InfEnderecoDetalhaCli As String
    Property BancosTodosApelidos As String
    Property BancosIbans As String
    Property BancosTodasContas As String
    Property DadoTelefonico As String
    Property LogoDaEmpresa As String
    Property FotoDoFundo As String
    Property CaminhoLogo1 As String
    Property ObservacaoDeImpostos01 As String
    Property AdiantamentoObservacao As String
    Property TempoDeGarantiaEmMeses As String
    Property DataFimGarantia As String
    Property NarrativaDaFactura As String
    Property NarrativaDataEntrega As String
    Property NarrativaNotaDeGarantia As String
    Property OrigemNarracao As String
    Property FactPeqDescicao As String
    Property AuxNomeProdutoDetalhadoFP As String
    Property InfoDolarLegenda As String
    Property InfoDolarValor As String
    Property InfoMoedaAndCambio As String
    Property LegendaModoDeUso As String
    Property AuxCorDoModeloDaFactura As String
    Property InfoCertificadoAGT As String
    Property RodapePublicidadeJALNEVAN As String
    Property TextoModeloFactura As String
    Property InfoCambioDoDolarGeral As String
    Property RodapeDespedida1 As String
    Property TextoDeProformidade As String
    Property GlobalValorLiquidoDuploTexto2 As String
    Property GlobalValorLiquidoDuploLegenda2 As String
    Property OrigemDoDocumento As String
    Property TaxaDoIVA As Double
    Property TaxaDoIVAString As String
    Property MotivoIsencao As String
    Property MotivoIsencaoComposto As String
    Property CodigoDoMotIsencao As String
    Property CodigoDoMotIsencaoSufixado As String
    Property CodigoDaMoedaDoDocumento As String
    ''' <summary>
    ''' This group holds the unit values before discount, the discount, and the values after
    ''' discount without and with consumption tax. The list function copies each one from the source
    ''' without checking that they agree with one another.
    ''' </summary>
    Property PUnitarioSemDescontado As Double
    Property DescontoComercialUnitario As Double
    Property DescontoComercialUnitarioPercentual As Double
    Property DescontoComercialUnitarioPercentualTexto As String
    Property PUnitarioComDescontoSemIc As Double
    Property ImpostoConsumoUnitario As Double
    Property PUnitarioComDescontoComIC As Double
    Property PUintarioSemDescontoSemIcTexto As String
    Property DescontoComercialUnitarioTexto As String ' Esta propriedade é para desconto Unitario + o simbolo da moeda
    Property PUintarioComDescontoSemIcTexto As String
    Property PUintarioComDescontoComIcTexto As String
    Property ValorTributavel As Double
    Property ValorNaoTributavel As Double
    ''' <summary>
    ''' The Double is copied for the report, while the TodasQuantidades column is built from
    ''' QtdProdutoTexto.
    ''' </summary>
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
    Property TotalTributavel As Double
    Property TotalNaoTributavel As Double
    Property TextoLegendaPorExtensoComDolar As String
    Property TextoValorPorExtensoComDolar As String
    Property GlobalTotalSemDescontoTexto As String
    Property GlobalTotalComDescontoSemIcTexto As String
    Property GlobalTotalComDescontoComIcTexto As String
    Property GlobalValorLiquidoSemAdiantaTexto As String
    Property GlobalRetencaoNaFonte As Double
    Property GlobalRetencaoNaFonteTexto As String
    Property GlobalAdiantadoAdiantado As Double
    Property GlobalValorAdiantadoTexto As String
    Property GlobalAdiantadoAdiantadoTexto As String
    Property GlobalValorLiquidoTexto As String
    ''' <summary>
    ''' Unlike the other copied texts, this one gets Espacador77 appended when the row is built.
    ''' GlobalValorLiquidoDuploTexto2 is copied without it.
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
    Property GlobalPorExtensoTextoAOA As String
    Property GlobalPorExtensoTextoPADRAO As String
    Property ApelidoDaMoedaPadrao As String
    Property GlobalPorExtensoTextoUSD As String
    Property GlobalTotalGeralEmDolar As Double
    Property GlobalTotalGeralEmDolarTexto As String
    Property GlobalTotalGeralEmDolarTextoLegenda As String
    Property GlobalValorEntregueTexto As String
    Property GlobalValorEntregueAOA As Double
    Property GlobalValorEntregueAOATexto As String
    Property GlobalValorEntregueUSD As Double
    Property GlobalValorEntregueUSDTexto As String
    Property GlobalTrocoAOA As Double
    Property GlobalTrocoAOATexto As String
    Property GlobalTrocoUSD As Double
    Property GlobalTrocoUSDTexto As String
    Property GlobalTrocoPADRAOTexto As String
    ''' <summary>
    ''' Taken from each source line, not from the Mostrar_Valor_Em_Dolar50 argument. That argument
    ''' reaches the row only through the source call.
    ''' </summary>
    Property MostrarValorEmDolar As Boolean
    ''' <summary>
    ''' Page totals exist in numeric and text form side by side. Both are copied from the source, so
    ''' the two forms are not derived from each other here.
    ''' </summary>
    Property UniversalTotalDaPagina1 As Double
    Property CambioDoDolar As Double
    Property CambioDoDolarTexto As String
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
    ''' Running columns. Each returned row holds the entries of every item up to and including its
    ''' own, joined by CRLF, so the same text grows from row to row.
    ''' </summary>
    Property TotasReferencias As String
    Property TodosNomes As String
    Property TodasQuantidades As String
    Property TodosPrecosUnitarios As String
    Property TodosPrecosTotais As String
    Property TodosDescontos As String
    Property TodosTaxasIva As String
    Property TodosTotaisFactura As String
    Property TodosTotaisFinais As String
    Property TodosTotaisLegendas As String
    ''' <summary>
    ''' Receives Numeracao rather than CodigoProduto, so this column lists sequence numbers, not
    ''' product codes.
    ''' </summary>
    Property CoodigoProdutoManual As String
    Property TodosCoodigosProdutoManual As String
    Property NomeServicoCoIsencao As String
    Property ObservacaoGeralDaFactura As String
    Property NumeroDaFacturaAGTEXTERNO As String
    ''' <summary>
    ''' Free comment zones, copied from the source line on both paths.
    ''' </summary>
    Property ComentarioZona1 As String
    Property ComentarioZona2 As String
    ''' <summary>
    ''' Returns one row per item line in source order, or a single row when Monoregisto50 is true.
    ''' When the source has no items, the list comes back empty and Espacador77 is left untouched.
    ''' Mostrar_texto_de_garantia50 defaults to False when omitted.
    ''' </summary>
    Public Shared Function LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(Actividade_VD_PS50 As String, Codigo_da_Venda50 As String, Via50 As String, Numero_da_via50 As Integer, Mostrar_Valor_por_Extenso50 As Boolean, Mostrar_Valor_Em_Dolar50 As Boolean, Motrar_Expressao_de_segunda_via50 As Boolean,
                                                     Modelo_da_factura50 As String, CodigoDaMoedaPadrao50 As String, Monoregisto50 As Boolean,
                                                     Optional Mostrar_texto_de_garantia50 As Boolean = False) As List(Of FacturaUniversalRELATORIO)
        ' Counts items within the current call. Each branch sets it to 0 before its loop and adds
        ' 1 before building a row, so the first row uses 1.
        Dim Conta_quantos_produtos As Integer
        ' Passed only to the service source, as its leading argument. The sale source takes no
        ' such flag.
        Dim Vai_aparecer_o_nome As Boolean = False

        ' Result list. It stays empty when the source yields no lines, holds at most one row in
        ' single-row mode, and otherwise holds one row per line. A Nothing activity text compares
        ' like an empty string in Visual Basic, so it also takes the service path below.
        Dim TABELLA_temp As New List(Of FacturaUniversalRELATORIO)
        ' The comparison ignores case, so "vd" and "Venda" also take the sale path. Any other
        ' text, including an empty one, is treated as a service document.
        If UCase(Actividade_VD_PS50) <> "VD" And UCase(Actividade_VD_PS50) <> "VENDA" Then
            ' Holds the service lines. The source call passes the caller's arguments through in
            ' the same order as the sale path, with the extra flag first.
            Dim DireitoCarbon As New List(Of FactServicoRELATORIO)
            ' The first argument is always False, since that local is never reassigned in this
            ' function.
            DireitoCarbon = FactServicoRELATORIO.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(Vai_aparecer_o_nome, Codigo_da_Venda50, Via50, Numero_da_via50, Mostrar_Valor_por_Extenso50, Mostrar_Valor_Em_Dolar50, Motrar_Expressao_de_segunda_via50, Modelo_da_factura50, CodigoDaMoedaPadrao50, Mostrar_texto_de_garantia50)
            ' The counter and all running columns start empty on each call, so numbering and
            ' column text do not carry over from a previous invoice.
            Conta_quantos_produtos = 0
            Dim TodosNomesx As String = ""
            Dim TodasQuantidadesx As String = ""
            Dim TodosPUnit As String = ""
            Dim TodosPTota As String = ""
            Dim TodosDescs As String = ""
            Dim TodosTaxad As String = ""
            Dim TodosTotals As String = ""
            Dim TodosLengZd As String = ""
            Dim TodosCOPMX As String = ""
            ' Rows and running columns follow the order in which the service source returns its
            ' lines.
            For Each opi In DireitoCarbon
                ' Incremented before the row is built, so the first service line gets 1, the
                ' second 2, and so on.
                Conta_quantos_produtos += 1
                ' Each line gets its own instance, so no field leaks from one row into the next.
                ' Fields this loop does not assign keep the constructor's values.
                Dim FFFFactServ As New FacturaUniversalRELATORIO
                ' The counter restarts at 1 for every call and follows source order, so the
                ' numbering does not depend on product codes.
                FFFFactServ.Numeracao = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Conta_quantos_produtos, 3)
                ' From here down the row is filled by straight copies from the service line.
                ' Nothing is converted or recomputed, so formats and totals are whatever the
                ' source produced.
                FFFFactServ.BancosIbans = opi.BancosIbans
                FFFFactServ.ObservacaoDoRegimeDoIva = opi.ObservacaoDoRegimeDoIva
                FFFFactServ.CambioDoDolarTexto = opi.CambioDoDolarTexto
                FFFFactServ.InfoAnulamento = opi.InfoAnulamento
                ' Service lines put the service name into the product-name field, so both paths
                ' fill the same name column.
                FFFFactServ.NomeProduto = opi.NomeServico
                FFFFactServ.NomeUnidade = opi.NomeUnidade
                ' Exemption reason and code are copied per line, so rows with different VAT
                ' exemptions keep their own reasons.
                FFFFactServ.MotivoIsencao = opi.MotivoIsencao
                FFFFactServ.CodigoDoMotIsencao = opi.CodigoDoMotIsencao
                FFFFactServ.MotivoIsencaoComposto = opi.MotivoIsencaoComposto
                FFFFactServ.NomeServicoCoIsencao = opi.NomeServicoCoIsencao
                ' Kept on the row, but the code column built below uses Numeracao rather than this
                ' value.
                FFFFactServ.CodigoProduto = opi.CodigoProduto
                ' Numeric line values are copied without arithmetic. This function never checks
                ' that a total equals unit price times quantity.
                FFFFactServ.PUnitarioSemDescontado = opi.PUnitarioSemDescontado
                FFFFactServ.QtdProduto = opi.QtdProduto
                FFFFactServ.TaxaDoIVA = opi.TaxaDoIVA
                FFFFactServ.ImpostoConsumoUnitario = opi.ImpostoConsumoUnitario
                FFFFactServ.DescontoComercialUnitario = opi.DescontoComercialUnitario
                FFFFactServ.DescontoComercialUnitarioPercentual = opi.DescontoComercialUnitarioPercentual
                FFFFactServ.PUnitarioComDescontoSemIc = opi.PUnitarioComDescontoSemIc
                FFFFactServ.PUnitarioComDescontoComIC = opi.PUnitarioComDescontoComIC
                FFFFactServ.PTotalSemDesconto = opi.PTotalSemDesconto
                FFFFactServ.DescontoComercialTotal = opi.DescontoComercialTotal
                FFFFactServ.PTotalComDescontoSemIC = opi.PTotalComDescontoSemIC
                FFFFactServ.ImpostoConsumoTotal = opi.ImpostoConsumoTotal
                FFFFactServ.PTotalComDescontoComIC = opi.PTotalComDescontoComIC
                ' Text forms are copied separately from the numbers above and are not derived from
                ' them, so the printed figures are exactly the source's texts.
                FFFFactServ.PUintarioSemDescontoSemIcTexto = opi.PUintarioSemDescontoSemIcTexto
                FFFFactServ.DescontoComercialUnitarioTexto = opi.DescontoComercialUnitarioTexto
                FFFFactServ.DescontoComercialUnitarioPercentualTexto = opi.DescontoComercialUnitarioPercentualTexto
                FFFFactServ.PUintarioComDescontoSemIcTexto = opi.PUintarioComDescontoSemIcTexto
                FFFFactServ.PUintarioComDescontoComIcTexto = opi.PUintarioComDescontoComIcTexto

                FFFFactServ.QtdProdutoTexto = opi.QtdProdutoTexto
                FFFFactServ.PTotalSemDescontoTexto = opi.PTotalSemDescontoTexto
                FFFFactServ.DescontoComercialTotalTexto = opi.DescontoComercialTotalTexto
                FFFFactServ.PTotalComDescontoSemIcTexto = opi.PTotalComDescontoSemIcTexto
                FFFFactServ.PTotalComDescontoComIcTexto = opi.PTotalComDescontoComIcTexto

                FFFFactServ.GlobalTotalSemDescontoTexto = opi.GlobalTotalSemDescontoTexto
                FFFFactServ.GlobalDescontoComercialTexto = opi.GlobalDescontoComercialTexto
                FFFFactServ.GlobalTotalComDescontoSemIcTexto = opi.GlobalTotalComDescontoSemIcTexto
                FFFFactServ.GlobalImpostoConsumoTexto = opi.GlobalImpostoConsumoTexto
                FFFFactServ.GlobalTotalComDescontoComIcTexto = opi.GlobalTotalComDescontoComIcTexto
                FFFFactServ.GlobalDescontoFinanceiroTexto = opi.GlobalDescontoFinanceiroTexto
                FFFFactServ.GlobalValorAdiantadoTexto = opi.GlobalValorAdiantadoTexto
                FFFFactServ.GlobalValorLiquidoSemAdiantaTexto = opi.GlobalValorLiquidoSemAdiantaTexto
                FFFFactServ.GlobalValorLiquidoTexto = opi.GlobalValorLiquidoTexto
                FFFFactServ.GlobalDescontoTodosTexto = opi.GlobalDescontoTodosTexto
                FFFFactServ.GlobalValorPagoTexto = opi.GlobalValorPagoTexto
                FFFFactServ.GlobalValorApagarAprazoTexto = opi.GlobalValorApagarAprazoTexto
                FFFFactServ.CodigoDaMoedaDoDocumento = opi.CodigoDaMoedaDoDocumento
                ' Page totals for the first three pages, in number and text form, are taken from
                ' the source and not calculated here.
                FFFFactServ.UniversalTotalDaPagina1 = opi.UniversalTotalDaPagina1
                FFFFactServ.UniversalTotalDaPagina2 = opi.UniversalTotalDaPagina2
                FFFFactServ.UniversalTotalDaPagina3 = opi.UniversalTotalDaPagina3
                FFFFactServ.UniversalTotalDaPaginaAte2 = opi.UniversalTotalDaPaginaAte2
                FFFFactServ.UniversalTotalDaPaginaAte3 = opi.UniversalTotalDaPaginaAte3
                FFFFactServ.UniversalTotalDaPagina1Texto = opi.UniversalTotalDaPagina1Texto
                FFFFactServ.UniversalTotalDaPagina2Texto = opi.UniversalTotalDaPagina2Texto
                FFFFactServ.UniversalTotalDaPagina3Texto = opi.UniversalTotalDaPagina3Texto
                FFFFactServ.UniversalTotalDaPaginaAte2Texto = opi.UniversalTotalDaPaginaAte2Texto
                FFFFactServ.UniversalTotalDaPaginaAte3Texto = opi.UniversalTotalDaPaginaAte3Texto
                ' The exchange rate, the dollar total, and the amounts delivered and returned as
                ' change in each currency are copied as they come.
                FFFFactServ.CambioDoDolar = opi.CambioDoDolar
                FFFFactServ.CambioDoDolarTexto = opi.CambioDoDolarTexto
                FFFFactServ.GlobalTotalGeralEmDolar = opi.GlobalTotalGeralEmDolar
                FFFFactServ.GlobalTotalGeralEmDolarTexto = opi.GlobalTotalGeralEmDolarTexto
                FFFFactServ.GlobalTotalGeralEmDolarTextoLegenda = opi.GlobalTotalGeralEmDolarTextoLegenda
                FFFFactServ.GlobalValorEntregueAOA = opi.GlobalValorEntregueAOA
                FFFFactServ.GlobalValorEntregueAOATexto = opi.GlobalValorEntregueAOATexto
                FFFFactServ.GlobalValorEntregueUSD = opi.GlobalValorEntregueUSD
                FFFFactServ.GlobalValorEntregueUSDTexto = opi.GlobalValorEntregueUSDTexto
                FFFFactServ.GlobalTrocoAOA = opi.GlobalTrocoAOA
                FFFFactServ.GlobalTrocoAOATexto = opi.GlobalTrocoAOATexto
                FFFFactServ.GlobalTrocoUSD = opi.GlobalTrocoUSD
                FFFFactServ.GlobalTrocoUSDTexto = opi.GlobalTrocoUSDTexto
                FFFFactServ.GlobalValorLiquidoDuploTexto2 = opi.GlobalValorLiquidoDuploTexto2
                FFFFactServ.GlobalValorLiquidoDuploLegenda2 = opi.GlobalValorLiquidoDuploLegenda2
                FFFFactServ.GlobalRetencaoNaFonte = opi.GlobalRetencaoNaFonte
                FFFFactServ.GlobalRetencaoNaFonteTexto = opi.GlobalRetencaoNaFonteTexto
                FFFFactServ.GlobalAdiantadoAdiantado = opi.GlobalAdiantadoAdiantado
                FFFFactServ.GlobalAdiantadoAdiantadoTexto = opi.GlobalAdiantadoAdiantadoTexto
                FFFFactServ.GlobalPagoAgora = opi.GlobalPagoAgora
                FFFFactServ.GlobalPagoAgoraTexto = opi.GlobalPagoAgoraTexto
                FFFFactServ.GlobalAprazo = opi.GlobalAprazo
                FFFFactServ.GlobalAprazoTexto = opi.GlobalAprazoTexto
                ' Amounts written in words for each currency. This function does not read
                ' Mostrar_Valor_por_Extenso50 itself; that flag only reaches the source call.
                FFFFactServ.GlobalPorExtensoTextoAOA = opi.GlobalPorExtensoTextoAOA
                FFFFactServ.GlobalPorExtensoTextoUSD = opi.GlobalPorExtensoTextoUSD
                FFFFactServ.InfoDolarLegenda = opi.InfoDolarLegenda
                FFFFactServ.InfoDolarValor = opi.InfoDolarValor
                FFFFactServ.ApelidoDaMoedaPadrao = opi.ApelidoDaMoedaPadrao
                ' Only the service path copies this observation and the external invoice number
                ' below; sale rows keep the constructor text for both.
                FFFFactServ.ObservacaoGeralDaFactura = opi.ObservacaoGeralDaFactura
                FFFFactServ.InfoMoedaAndCambio = opi.InfoMoedaAndCambio
                FFFFactServ.GlobalPorExtensoTextoPADRAO = opi.GlobalPorExtensoTextoPADRAO
                FFFFactServ.GlobalTrocoPADRAOTexto = opi.GlobalTrocoPADRAOTexto
                FFFFactServ.GlobalTotalGeralEmDolarTextoLegenda = opi.GlobalTotalGeralEmDolarTextoLegenda
                FFFFactServ.GlobalTotalGeralEmDolarTexto = opi.GlobalTotalGeralEmDolarTexto
                FFFFactServ.GlobalPorExtensoTextoPADRAO = opi.GlobalPorExtensoTextoPADRAO
                FFFFactServ.GlobalTrocoPADRAOTexto = opi.GlobalTrocoPADRAOTexto
                FFFFactServ.InfoCambioDoDolarGeral = opi.InfoCambioDoDolarGeral
                FFFFactServ.InfoMoedaAndCambio = opi.InfoMoedaAndCambio
                ' Espacador77 is read here before its reset further down, so for the first item
                ' this text ends with whatever value the spacer held when the function was
                ' entered.
                FFFFactServ.GlobalValorLiquidoDuploTexto = opi.GlobalValorLiquidoDuploTexto & Espacador77
                ' The legend is copied unchanged, so only the value text above carries the spacer.
                FFFFactServ.GlobalValorLiquidoDuploLegenda = opi.GlobalValorLiquidoDuploLegenda
                ' Comes from the service line rather than directly from the
                ' Mostrar_Valor_Em_Dolar50 argument.
                FFFFactServ.MostrarValorEmDolar = opi.MostrarValorEmDolar
                FFFFactServ.NumeroDePrestacoes = opi.NumeroDePrestacoes
                FFFFactServ.PrazoDePagamento = opi.PrazoDePagamento
                ' Dates and times arrive as strings, so any formatting has already been done by
                ' the source.
                FFFFactServ.HoraVenda = opi.HoraVenda
                FFFFactServ.DataVenda = opi.DataVenda
                FFFFactServ.DataHoraVenda = opi.DataHoraVenda
                FFFFactServ.DataPrazoPgmto = opi.DataPrazoPgmto
                FFFFactServ.CodigoDaVenda = opi.CodigoDaVenda
                ' Document identity fields: sale code, certified number, external number and
                ' origin.
                FFFFactServ.NumeroDaFacturaAGT = opi.NumeroDaFacturaAGT
                FFFFactServ.NumeroDaFacturaAGTEXTERNO = opi.NumeroDaFacturaAGTEXTERNO
                FFFFactServ.OrigemDoDocumento = opi.OrigemDoDocumento
                FFFFactServ.CodigoDoMotIsencao = opi.CodigoDoMotIsencao
                FFFFactServ.CodigoDoMotIsencaoSufixado = opi.CodigoDoMotIsencaoSufixado
                FFFFactServ.MotivoIsencaoComposto = opi.MotivoIsencaoComposto
                FFFFactServ.MotivoIsencao = opi.MotivoIsencao
                ' Warranty end date and length are copied whatever the value of
                ' Mostrar_texto_de_garantia50, since that flag only reaches the source call.
                FFFFactServ.DataFimGarantia = opi.DataFimGarantia
                FFFFactServ.TempoDeGarantiaEmMeses = opi.TempoDeGarantiaEmMeses
                FFFFactServ.FactPeqDescicao = opi.FactPeqDescicao
                ' Taxable and non-taxable amounts, per line and in total, with their total texts.
                FFFFactServ.ValorTributavel = opi.ValorTributavel
                FFFFactServ.ValorNaoTributavel = opi.ValorNaoTributavel
                FFFFactServ.TotalTributavel = opi.TotalTributavel
                FFFFactServ.TotalNaoTributavel = opi.TotalNaoTributavel
                FFFFactServ.GlobalTotalTributavelTexto = opi.GlobalTotalTributavelTexto
                FFFFactServ.GlobalTotalNaoTributavelTexto = opi.GlobalTotalNaoTributavelTexto
                FFFFactServ.OrigemNarracao = opi.OrigemNarracao
                FFFFactServ.InfoAnulamento = opi.InfoAnulamento
                FFFFactServ.EstadoDeAnulado = opi.EstadoDeAnulado
                ' Tax note, payment term, interest rate, instalments and debt text for the payment
                ' section.
                FFFFactServ.ObservacaoDeImpostos01 = opi.ObservacaoDeImpostos01
                FFFFactServ.PrazoDePagamento = opi.PrazoDePagamento
                FFFFactServ.PrazoTaxaDeJuros = opi.PrazoTaxaDeJuros
                FFFFactServ.NumeroDePrestacoes = opi.NumeroDePrestacoes
                FFFFactServ.InfSobreDivida = opi.InfSobreDivida
                FFFFactServ.InfDe2Via = opi.InfDe2Via
                FFFFactServ.NarrativaDaFactura = opi.NarrativaDaFactura
                FFFFactServ.TextoLegendaPorExtensoComDolar = opi.TextoLegendaPorExtensoComDolar
                FFFFactServ.TextoValorPorExtensoComDolar = opi.TextoValorPorExtensoComDolar
                ' Customer blocks for the large and small header layouts, plus the customer name
                ' and detailed address.
                FFFFactServ.InfDoClienteParaCabecalhoGrande = opi.InfDoClienteParaCabecalhoGrande
                FFFFactServ.InfDoClienteParaCabecalhoPequeno = opi.InfDoClienteParaCabecalhoPequeno
                FFFFactServ.ObservacaoDoRegimeDoIva = opi.ObservacaoDoRegimeDoIva
                FFFFactServ.NomeCliente = opi.NomeCliente
                FFFFactServ.InfEnderecoDetalhaCli = opi.InfEnderecoDetalhaCli
                FFFFactServ.TaxaDoIVAString = opi.TaxaDoIVAString
                FFFFactServ.AuxNomeProdutoDetalhadoFP = opi.AuxNomeProdutoDetalhadoFP
                ' Logo path, advertising footer and certificate information used by the report
                ' layout.
                FFFFactServ.CaminhoLogo1 = opi.CaminhoLogo1
                FFFFactServ.RodapePublicidadeJALNEVAN = opi.RodapePublicidadeJALNEVAN
                FFFFactServ.InfoCertificadoAGT = opi.InfoCertificadoAGT
                ' Full name and user name, as recorded by the source.
                FFFFactServ.NomeCompletoDoUsuario = opi.NomeCompletoDoUsuario
                FFFFactServ.NomeDeUsuario = opi.NomeDeUsuario
                FFFFactServ.NarrativaDataEntrega = opi.NarrativaDataEntrega
                ' Bank aliases, accounts and IBANs arrive as prepared texts and are not combined
                ' here.
                FFFFactServ.BancosTodosApelidos = opi.BancosTodosApelidos
                FFFFactServ.BancosTodasContas = opi.BancosTodasContas
                FFFFactServ.BancosIbans = opi.BancosIbans
                FFFFactServ.LegendaModoDeUso = opi.LegendaModoDeUso
                ' Company identity block: tax number, e-mail, telephone, address, name, logo and
                ' background image.
                FFFFactServ.NifDaEmpresa = opi.NifDaEmpresa
                FFFFactServ.EmailDaEmpresa = opi.EmailDaEmpresa
                FFFFactServ.DadoTelefonico = opi.DadoTelefonico
                FFFFactServ.EnderecoDaEmpresa = opi.EnderecoDaEmpresa
                FFFFactServ.NomeDaEmpresa = opi.NomeDaEmpresa
                FFFFactServ.LogoDaEmpresa = opi.LogoDaEmpresa
                FFFFactServ.FotoDoFundo = opi.FotoDoFundo
                ' Report header and the company bank block, followed by the signature and
                ' current-date texts.
                FFFFactServ.CabecalhoDoRelatorio = opi.CabecalhoDoRelatorio
                FFFFactServ.InfBancariaDaEmpresa = opi.InfBancariaDaEmpresa
                FFFFactServ.DataAssinatura = opi.DataAssinatura
                FFFFactServ.DataDeAgora = opi.DataDeAgora
                ' Only the service path sets this footer; sale rows leave it unset.
                FFFFactServ.RodapeDespedida1 = opi.RodapeDespedida1
                ' Layout colour and model texts for the chosen invoice model.
                FFFFactServ.AuxCorDoModeloDaFactura = opi.AuxCorDoModeloDaFactura
                FFFFactServ.TextoDeProformidade = opi.TextoDeProformidade
                FFFFactServ.TextoModeloFactura = opi.TextoModeloFactura
                ' Free comment zones, copied last before the running columns are built.
                FFFFactServ.ComentarioZona1 = opi.ComentarioZona1
                FFFFactServ.ComentarioZona2 = opi.ComentarioZona2


                ' Must run after Numeracao is set. It makes the code column a list of sequence
                ' numbers instead of product codes.
                FFFFactServ.CoodigoProdutoManual = FFFFactServ.Numeracao

                '''''''''@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@
                Dim EspacoLineSutChariot As String = ""
                ' The line break is inserted only once a name has been collected, so the first
                ' entry of every column has no leading break. The test looks at names alone. While
                ' every name so far is empty, later entries are joined to earlier ones without a
                ' break, in all columns alike, so the columns stay in step. Espacador77 is reset
                ' to an empty string in that same state.
                If TodosNomesx <> "" Then
                    ' CRLF separator used between entries of every running column.
                    EspacoLineSutChariot = vbCrLf
                Else : Espacador77 = ""
                End If
                ' Each column gets exactly one entry per item, even when that entry is empty, so
                ' line k of every column belongs to the same item. Adding a column means appending
                ' to it here with the same separator.
                TodosNomesx = TodosNomesx & EspacoLineSutChariot & FFFFactServ.NomeProduto
                ' Quantity text of each line. An empty quantity still adds its separator, which
                ' keeps this column in step with the name column.
                TodasQuantidadesx = TodasQuantidadesx & EspacoLineSutChariot & FFFFactServ.QtdProdutoTexto
                ' The percentage text is used here. The discount amounts are not written into any
                ' running column.
                TodosDescs = TodosDescs & EspacoLineSutChariot & FFFFactServ.DescontoComercialUnitarioPercentualTexto
                ' The tax column uses the string form of the rate.
                TodosTaxad = TodosTaxad & EspacoLineSutChariot & FFFFactServ.TaxaDoIVAString

                ' Each entry is wrapped in Espacador77 on both sides, and the leading copy is
                ' written before the line break, so it ends the previous line. With "-" as spacer
                ' and entries 10 and 20, the text is "-10-" after the first item and "-10--" CRLF
                ' "20-" after the second. While the spacer is empty, the text is just the entries
                ' separated by CRLF.
                TodosPUnit = TodosPUnit & Espacador77 & EspacoLineSutChariot & FFFFactServ.PUintarioSemDescontoSemIcTexto & Espacador77

                ' Built the same way as the unit price column, but from the discounted total with
                ' consumption tax of each line.
                TodosPTota = TodosPTota & Espacador77 & EspacoLineSutChariot & FFFFactServ.PTotalComDescontoComIcTexto & Espacador77

                ' Sequence-number column. With three items it holds the Numeracao texts for
                ' counters 1, 2 and 3, one per line.
                TodosCOPMX = TodosCOPMX & EspacoLineSutChariot & FFFFactServ.CoodigoProdutoManual

                ' Replaced, not appended: built from the current row's six global texts in a fixed
                ' order. Espacador77 follows the first five only. With texts A to F and an empty
                ' spacer, the result is A to F on six CRLF-separated lines.
                TodosTotals = FFFFactServ.GlobalTotalSemDescontoTexto & Espacador77 & vbCrLf & FFFFactServ.GlobalDescontoComercialTexto & Espacador77 & vbCrLf & FFFFactServ.GlobalDescontoFinanceiroTexto & Espacador77 & vbCrLf & FFFFactServ.GlobalImpostoConsumoTexto & Espacador77 & vbCrLf & FFFFactServ.GlobalValorAdiantadoTexto & Espacador77 & vbCrLf & FFFFactServ.GlobalRetencaoNaFonteTexto
                TodosLengZd = "Total Líquido: " & vbCrLf & "Desconto comercial:" & vbCrLf & "Desconto financeiro:" & vbCrLf & "Total IVA:" & vbCrLf & "Adiantamentos:" & vbCrLf & "Retenção na fonte:"
                ' Row k receives the first k entries of every column. With items named A, B and C,
                ' row 1 gets A, row 2 gets A CRLF B, and row 3 gets A CRLF B CRLF C.
                FFFFactServ.TodosNomes = TodosNomesx
                FFFFactServ.TodasQuantidades = TodasQuantidadesx
                FFFFactServ.TodosDescontos = TodosDescs
                FFFFactServ.TodosTaxasIva = TodosTaxad
                ' Price columns include any Espacador77 copies. This function only ever assigns an
                ' empty string to the spacer, and it does so whenever no name has been collected
                ' yet.
                FFFFactServ.TodosPrecosUnitarios = TodosPUnit
                FFFFactServ.TodosPrecosTotais = TodosPTota
                ' Labels and totals are stamped on every row, so whichever row the report reads
                ' shows the same label layout.
                FFFFactServ.TodosTotaisLegendas = TodosLengZd
                FFFFactServ.TodosTotaisFactura = TodosTotals
                FFFFactServ.TodosCoodigosProdutoManual = TodosCOPMX

                ' In single-row mode the list is emptied before each add, so only the last item's
                ' row survives. Because the column texts are cumulative, that row still lists
                ' every item, while its per-item fields describe only the last one.
                If Monoregisto50 Then
                    ' Runs on every item, so the list never holds more than one row in this mode.
                    ' On the last item it keeps the row whose columns list every item.
                    TABELLA_temp.Clear()
                End If
                ' The row is added only after all running columns are set, so the returned row
                ' already holds its own entry.
                TABELLA_temp.Add(FFFFactServ)
            Next

        Else 'Actividade Venda

            ' Holds the sale lines returned for the given sale code.
            Dim Caixpaixx As New List(Of FactVendaRELATORIO)
            ' Takes the same arguments as the service call, except for the leading name flag.
            Caixpaixx = FactVendaRELATORIO.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(Codigo_da_Venda50, Via50, Numero_da_via50, Mostrar_Valor_por_Extenso50, Mostrar_Valor_Em_Dolar50, Motrar_Expressao_de_segunda_via50, Modelo_da_factura50, CodigoDaMoedaPadrao50, Mostrar_texto_de_garantia50)

            ' The same accumulators as in the service branch. They are declared again because each
            ' branch scopes its own locals.
            Dim TodosNomesx As String = ""
            Dim TodasQuantidadesx As String = ""
            Dim TodosPUnit As String = ""
            Dim TodosPTota As String = ""
            Dim TodosDescs As String = ""
            Dim TodosTaxad As String = ""
            Dim TodosTotals As String = ""
            Dim TodosLengZd As String = ""
            Dim TodosCOPMX As String = ""
            ' The numbering restarts at 1 for each call, matching the empty column texts declared
            ' above.
            Conta_quantos_produtos = 0
            ' Rows and running columns follow the order in which the sale source returns its
            ' lines.
            For Each opi In Caixpaixx
                ' Incremented before use, so the first sale line gets 1.
                Conta_quantos_produtos += 1
                ' One new row per sale line. Fields left unassigned keep the constructor values or
                ' the type defaults.
                Dim FFFFactServ As New FacturaUniversalRELATORIO
                ' Same numbering as on the service path, so both document kinds number their lines
                ' from 1 in source order.
                FFFFactServ.Numeracao = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Conta_quantos_produtos, 3)
                ' The copy order differs from the service branch. Every row field is independent,
                ' so order matters only where a field is assigned twice, and there the later copy
                ' wins.
                FFFFactServ.CodigoDoMotIsencao = opi.CodigoDoMotIsencao
                FFFFactServ.InfoAnulamento = opi.InfoAnulamento
                ' Taken from the sale line's product name. On the service path the same field
                ' receives the service name.
                FFFFactServ.NomeProduto = opi.NomeProduto
                FFFFactServ.NomeUnidade = opi.NomeUnidade
                FFFFactServ.MotivoIsencao = opi.MotivoIsencao
                FFFFactServ.MotivoIsencaoComposto = opi.MotivoIsencaoComposto
                ' Product code, kept for the report. The code column uses Numeracao instead.
                FFFFactServ.CodigoProduto = opi.CodigoProduto
                ' Numeric line values are copied as the sale source produced them, with no
                ' arithmetic here.
                FFFFactServ.PUnitarioSemDescontado = opi.PUnitarioSemDescontado
                FFFFactServ.QtdProduto = opi.QtdProduto
                FFFFactServ.TaxaDoIVA = opi.TaxaDoIVA
                FFFFactServ.ImpostoConsumoUnitario = opi.ImpostoConsumoUnitario
                FFFFactServ.DescontoComercialUnitario = opi.DescontoComercialUnitario
                FFFFactServ.DescontoComercialUnitarioPercentual = opi.DescontoComercialUnitarioPercentual
                FFFFactServ.PUnitarioComDescontoSemIc = opi.PUnitarioComDescontoSemIc
                FFFFactServ.PUnitarioComDescontoComIC = opi.PUnitarioComDescontoComIC
                FFFFactServ.PTotalSemDesconto = opi.PTotalSemDesconto
                FFFFactServ.DescontoComercialTotal = opi.DescontoComercialTotal
                FFFFactServ.PTotalComDescontoSemIC = opi.PTotalComDescontoSemIC
                FFFFactServ.ImpostoConsumoTotal = opi.ImpostoConsumoTotal
                FFFFactServ.PTotalComDescontoComIC = opi.PTotalComDescontoComIC
                ' Text forms are copied separately from the numbers, not derived from them.
                FFFFactServ.PUintarioSemDescontoSemIcTexto = opi.PUintarioSemDescontoSemIcTexto
                FFFFactServ.DescontoComercialUnitarioTexto = opi.DescontoComercialUnitarioTexto
                FFFFactServ.DescontoComercialUnitarioPercentualTexto = opi.DescontoComercialUnitarioPercentualTexto
                FFFFactServ.PUintarioComDescontoSemIcTexto = opi.PUintarioComDescontoSemIcTexto
                FFFFactServ.PUintarioComDescontoComIcTexto = opi.PUintarioComDescontoComIcTexto
                FFFFactServ.QtdProdutoTexto = opi.QtdProdutoTexto
                FFFFactServ.PTotalSemDescontoTexto = opi.PTotalSemDescontoTexto
                FFFFactServ.DescontoComercialTotalTexto = opi.DescontoComercialTotalTexto
                FFFFactServ.PTotalComDescontoSemIcTexto = opi.PTotalComDescontoSemIcTexto
                FFFFactServ.PTotalComDescontoComIcTexto = opi.PTotalComDescontoComIcTexto
                FFFFactServ.GlobalTotalSemDescontoTexto = opi.GlobalTotalSemDescontoTexto
                FFFFactServ.GlobalDescontoComercialTexto = opi.GlobalDescontoComercialTexto
                FFFFactServ.GlobalTotalComDescontoSemIcTexto = opi.GlobalTotalComDescontoSemIcTexto
                FFFFactServ.GlobalImpostoConsumoTexto = opi.GlobalImpostoConsumoTexto
                FFFFactServ.GlobalTotalComDescontoComIcTexto = opi.GlobalTotalComDescontoComIcTexto
                FFFFactServ.GlobalDescontoFinanceiroTexto = opi.GlobalDescontoFinanceiroTexto
                FFFFactServ.GlobalValorAdiantadoTexto = opi.GlobalValorAdiantadoTexto
                FFFFactServ.GlobalValorLiquidoSemAdiantaTexto = opi.GlobalValorLiquidoSemAdiantaTexto
                FFFFactServ.GlobalValorLiquidoTexto = opi.GlobalValorLiquidoTexto
                FFFFactServ.GlobalDescontoTodosTexto = opi.GlobalDescontoTodosTexto
                FFFFactServ.GlobalValorPagoTexto = opi.GlobalValorPagoTexto
                FFFFactServ.GlobalValorApagarAprazoTexto = opi.GlobalValorApagarAprazoTexto
                FFFFactServ.CodigoDaMoedaDoDocumento = opi.CodigoDaMoedaDoDocumento
                ' Page totals, in number and text form, are not recomputed here.
                FFFFactServ.UniversalTotalDaPagina1 = opi.UniversalTotalDaPagina1
                FFFFactServ.UniversalTotalDaPagina2 = opi.UniversalTotalDaPagina2
                FFFFactServ.UniversalTotalDaPagina3 = opi.UniversalTotalDaPagina3
                FFFFactServ.UniversalTotalDaPaginaAte2 = opi.UniversalTotalDaPaginaAte2
                FFFFactServ.UniversalTotalDaPaginaAte3 = opi.UniversalTotalDaPaginaAte3
                FFFFactServ.UniversalTotalDaPagina1Texto = opi.UniversalTotalDaPagina1Texto
                FFFFactServ.UniversalTotalDaPagina2Texto = opi.UniversalTotalDaPagina2Texto
                FFFFactServ.UniversalTotalDaPagina3Texto = opi.UniversalTotalDaPagina3Texto
                FFFFactServ.UniversalTotalDaPaginaAte2Texto = opi.UniversalTotalDaPaginaAte2Texto
                FFFFactServ.UniversalTotalDaPaginaAte3Texto = opi.UniversalTotalDaPaginaAte3Texto
                ' Set earlier than on the service path, but still after Numeracao at the top of
                ' the loop, which it depends on.
                FFFFactServ.CoodigoProdutoManual = FFFFactServ.Numeracao
                ' Exchange rate, dollar total, delivered amounts and change, per currency.
                FFFFactServ.CambioDoDolar = opi.CambioDoDolar
                FFFFactServ.CambioDoDolarTexto = opi.CambioDoDolarTexto
                FFFFactServ.GlobalTotalGeralEmDolar = opi.GlobalTotalGeralEmDolar
                FFFFactServ.GlobalTotalGeralEmDolarTexto = opi.GlobalTotalGeralEmDolarTexto
                FFFFactServ.GlobalTotalGeralEmDolarTextoLegenda = opi.GlobalTotalGeralEmDolarTextoLegenda
                FFFFactServ.GlobalValorEntregueAOA = opi.GlobalValorEntregueAOA
                FFFFactServ.GlobalValorEntregueAOATexto = opi.GlobalValorEntregueAOATexto
                FFFFactServ.GlobalValorEntregueUSD = opi.GlobalValorEntregueUSD
                FFFFactServ.GlobalValorEntregueUSDTexto = opi.GlobalValorEntregueUSDTexto
                FFFFactServ.GlobalTrocoAOA = opi.GlobalTrocoAOA
                FFFFactServ.GlobalTrocoAOATexto = opi.GlobalTrocoAOATexto
                FFFFactServ.GlobalTrocoUSD = opi.GlobalTrocoUSD
                FFFFactServ.GlobalTrocoUSDTexto = opi.GlobalTrocoUSDTexto
                ' Retention, advance, amount paid now and amount on credit, each with its text.
                FFFFactServ.GlobalRetencaoNaFonte = opi.GlobalRetencaoNaFonte
                FFFFactServ.GlobalRetencaoNaFonteTexto = opi.GlobalRetencaoNaFonteTexto
                FFFFactServ.GlobalAdiantadoAdiantado = opi.GlobalAdiantadoAdiantado
                FFFFactServ.GlobalAdiantadoAdiantadoTexto = opi.GlobalAdiantadoAdiantadoTexto
                FFFFactServ.GlobalPagoAgora = opi.GlobalPagoAgora
                FFFFactServ.GlobalPagoAgoraTexto = opi.GlobalPagoAgoraTexto
                FFFFactServ.GlobalAprazo = opi.GlobalAprazo
                FFFFactServ.GlobalAprazoTexto = opi.GlobalAprazoTexto
                ' Amounts in words, with the dollar legend and value.
                FFFFactServ.GlobalPorExtensoTextoAOA = opi.GlobalPorExtensoTextoAOA
                FFFFactServ.GlobalPorExtensoTextoUSD = opi.GlobalPorExtensoTextoUSD
                FFFFactServ.InfoDolarLegenda = opi.InfoDolarLegenda
                FFFFactServ.InfoDolarValor = opi.InfoDolarValor
                FFFFactServ.ApelidoDaMoedaPadrao = opi.ApelidoDaMoedaPadrao
                FFFFactServ.InfoMoedaAndCambio = opi.InfoMoedaAndCambio
                FFFFactServ.GlobalPorExtensoTextoPADRAO = opi.GlobalPorExtensoTextoPADRAO
                FFFFactServ.GlobalTrocoPADRAOTexto = opi.GlobalTrocoPADRAOTexto
                FFFFactServ.GlobalTotalGeralEmDolarTextoLegenda = opi.GlobalTotalGeralEmDolarTextoLegenda
                FFFFactServ.GlobalTotalGeralEmDolarTexto = opi.GlobalTotalGeralEmDolarTexto
                FFFFactServ.GlobalPorExtensoTextoPADRAO = opi.GlobalPorExtensoTextoPADRAO
                FFFFactServ.GlobalTrocoPADRAOTexto = opi.GlobalTrocoPADRAOTexto
                FFFFactServ.InfoCambioDoDolarGeral = opi.InfoCambioDoDolarGeral
                FFFFactServ.InfoMoedaAndCambio = opi.InfoMoedaAndCambio
                ' Espacador77 is read here before its reset further down, so for the first item it
                ' has the value it held on entry to the function.
                FFFFactServ.GlobalValorLiquidoDuploTexto = opi.GlobalValorLiquidoDuploTexto & Espacador77
                ' The legend is copied without the spacer.
                FFFFactServ.GlobalValorLiquidoDuploLegenda = opi.GlobalValorLiquidoDuploLegenda
                FFFFactServ.InfoCambioDoDolarGeral = opi.InfoCambioDoDolarGeral
                ' From the sale line, not directly from the Mostrar_Valor_Em_Dolar50 argument.
                FFFFactServ.MostrarValorEmDolar = opi.MostrarValorEmDolar
                FFFFactServ.NumeroDePrestacoes = opi.NumeroDePrestacoes
                FFFFactServ.PrazoDePagamento = opi.PrazoDePagamento
                ' Dates and times arrive as already formatted strings.
                FFFFactServ.HoraVenda = opi.HoraVenda
                FFFFactServ.DataVenda = opi.DataVenda
                FFFFactServ.DataHoraVenda = opi.DataHoraVenda
                FFFFactServ.DataPrazoPgmto = opi.DataPrazoPgmto
                ' Sale code, certified number and origin of the document.
                FFFFactServ.CodigoDaVenda = opi.CodigoDaVenda
                FFFFactServ.NumeroDaFacturaAGT = opi.NumeroDaFacturaAGT
                FFFFactServ.OrigemDoDocumento = opi.OrigemDoDocumento
                FFFFactServ.CodigoDoMotIsencao = opi.CodigoDoMotIsencao
                FFFFactServ.CodigoDoMotIsencaoSufixado = opi.CodigoDoMotIsencaoSufixado
                FFFFactServ.MotivoIsencaoComposto = opi.MotivoIsencaoComposto
                FFFFactServ.MotivoIsencao = opi.MotivoIsencao
                ' Warranty data is copied whether or not the warranty flag was passed as true.
                FFFFactServ.DataFimGarantia = opi.DataFimGarantia
                FFFFactServ.TempoDeGarantiaEmMeses = opi.TempoDeGarantiaEmMeses
                FFFFactServ.FactPeqDescicao = opi.FactPeqDescicao
                ' Taxable and non-taxable amounts, per line and in total.
                FFFFactServ.ValorTributavel = opi.ValorTributavel
                FFFFactServ.ValorNaoTributavel = opi.ValorNaoTributavel
                FFFFactServ.TotalTributavel = opi.TotalTributavel
                FFFFactServ.TotalNaoTributavel = opi.TotalNaoTributavel
                FFFFactServ.GlobalTotalTributavelTexto = opi.GlobalTotalTributavelTexto
                FFFFactServ.GlobalTotalNaoTributavelTexto = opi.GlobalTotalNaoTributavelTexto
                ' Narration origin, cancellation state, tax note and the payment-term fields.
                FFFFactServ.OrigemNarracao = opi.OrigemNarracao
                FFFFactServ.InfoAnulamento = opi.InfoAnulamento
                FFFFactServ.EstadoDeAnulado = opi.EstadoDeAnulado
                FFFFactServ.ObservacaoDeImpostos01 = opi.ObservacaoDeImpostos01
                FFFFactServ.InfSobreDivida = opi.InfSobreDivida
                FFFFactServ.PrazoDePagamento = opi.PrazoDePagamento
                FFFFactServ.PrazoTaxaDeJuros = opi.PrazoTaxaDeJuros
                FFFFactServ.NumeroDePrestacoes = opi.NumeroDePrestacoes
                FFFFactServ.InfDe2Via = opi.InfDe2Via
                ' User name and full name, as recorded by the source.
                FFFFactServ.NomeDeUsuario = opi.NomeDeUsuario
                FFFFactServ.NomeCompletoDoUsuario = opi.NomeCompletoDoUsuario
                FFFFactServ.NarrativaDaFactura = opi.NarrativaDaFactura
                FFFFactServ.TextoLegendaPorExtensoComDolar = opi.TextoLegendaPorExtensoComDolar
                FFFFactServ.TextoValorPorExtensoComDolar = opi.TextoValorPorExtensoComDolar
                ' Customer header blocks, name and detailed address.
                FFFFactServ.InfDoClienteParaCabecalhoGrande = opi.InfDoClienteParaCabecalhoGrande
                FFFFactServ.InfDoClienteParaCabecalhoPequeno = opi.InfDoClienteParaCabecalhoPequeno
                FFFFactServ.ObservacaoDoRegimeDoIva = opi.ObservacaoDoRegimeDoIva
                FFFFactServ.NomeCliente = opi.NomeCliente
                FFFFactServ.InfEnderecoDetalhaCli = opi.InfEnderecoDetalhaCli
                FFFFactServ.InfEnderecoDetalhaCli = opi.InfEnderecoDetalhaCli
                FFFFactServ.TaxaDoIVAString = opi.TaxaDoIVAString
                FFFFactServ.AuxNomeProdutoDetalhadoFP = opi.AuxNomeProdutoDetalhadoFP
                ' Logo path, advertising footer and certificate information.
                FFFFactServ.CaminhoLogo1 = opi.CaminhoLogo1
                FFFFactServ.RodapePublicidadeJALNEVAN = opi.RodapePublicidadeJALNEVAN
                FFFFactServ.InfoCertificadoAGT = opi.InfoCertificadoAGT
                FFFFactServ.NarrativaDataEntrega = opi.NarrativaDataEntrega
                ' Only the sale path copies this advance note; service rows leave it unset.
                FFFFactServ.AdiantamentoObservacao = opi.AdiantamentoObservacao
                ' Bank aliases, accounts and IBANs, as prepared texts.
                FFFFactServ.BancosTodosApelidos = opi.BancosTodosApelidos
                FFFFactServ.BancosTodasContas = opi.BancosTodasContas
                FFFFactServ.BancosIbans = opi.BancosIbans
                FFFFactServ.LegendaModoDeUso = opi.LegendaModoDeUso
                ' Company identity block, followed by the report header, bank block and date
                ' texts.
                FFFFactServ.NifDaEmpresa = opi.NifDaEmpresa
                FFFFactServ.EmailDaEmpresa = opi.EmailDaEmpresa
                FFFFactServ.DadoTelefonico = opi.DadoTelefonico
                FFFFactServ.EnderecoDaEmpresa = opi.EnderecoDaEmpresa
                FFFFactServ.NomeDaEmpresa = opi.NomeDaEmpresa
                FFFFactServ.LogoDaEmpresa = opi.LogoDaEmpresa
                FFFFactServ.FotoDoFundo = opi.FotoDoFundo
                FFFFactServ.CabecalhoDoRelatorio = opi.CabecalhoDoRelatorio
                FFFFactServ.InfBancariaDaEmpresa = opi.InfBancariaDaEmpresa
                FFFFactServ.DataAssinatura = opi.DataAssinatura
                FFFFactServ.DataDeAgora = opi.DataDeAgora
                ' Layout colour and model texts for the chosen invoice model.
                FFFFactServ.AuxCorDoModeloDaFactura = opi.AuxCorDoModeloDaFactura
                FFFFactServ.TextoDeProformidade = opi.TextoDeProformidade
                FFFFactServ.TextoModeloFactura = opi.TextoModeloFactura
                ' The second net-value text is copied without Espacador77, unlike
                ' GlobalValorLiquidoDuploTexto above.
                FFFFactServ.GlobalValorLiquidoDuploTexto2 = opi.GlobalValorLiquidoDuploTexto2
                FFFFactServ.GlobalValorLiquidoDuploLegenda2 = opi.GlobalValorLiquidoDuploLegenda2
                ' Free comment zones, copied last before the running columns.
                FFFFactServ.ComentarioZona1 = opi.ComentarioZona1
                FFFFactServ.ComentarioZona2 = opi.ComentarioZona2

                '''''''''@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@
                Dim EspacoLineSutChariot As String = ""
                ' Same separator rule as the service path: the break depends on names only, and
                ' Espacador77 is emptied while no name has been collected.
                If TodosNomesx <> "" Then
                    ' The same CRLF separator as on the service path.
                    EspacoLineSutChariot = vbCrLf
                Else : Espacador77 = ""
                End If
                ' Per-item columns, one entry per sale line, built in the same shape as in the
                ' service branch.
                TodosNomesx = TodosNomesx & EspacoLineSutChariot & FFFFactServ.NomeProduto
                TodasQuantidadesx = TodasQuantidadesx & EspacoLineSutChariot & FFFFactServ.QtdProdutoTexto
                TodosDescs = TodosDescs & EspacoLineSutChariot & FFFFactServ.DescontoComercialUnitarioPercentualTexto
                TodosTaxad = TodosTaxad & EspacoLineSutChariot & FFFFactServ.TaxaDoIVAString

                ' Unit and total price columns with spacer copies, built exactly as on the service
                ' path.
                TodosPUnit = TodosPUnit & Espacador77 & EspacoLineSutChariot & FFFFactServ.PUintarioSemDescontoSemIcTexto & Espacador77
                TodosPTota = TodosPTota & Espacador77 & EspacoLineSutChariot & FFFFactServ.PTotalComDescontoComIcTexto & Espacador77
                ' Sequence numbers, one per line, taken from Numeracao.
                TodosCOPMX = TodosCOPMX & EspacoLineSutChariot & FFFFactServ.CoodigoProdutoManual

                ' The six lines must stay in the same order and count as the six labels on the
                ' next line.
                TodosTotals = FFFFactServ.GlobalTotalSemDescontoTexto & Espacador77 & vbCrLf & FFFFactServ.GlobalDescontoComercialTexto & Espacador77 & vbCrLf & FFFFactServ.GlobalDescontoFinanceiroTexto & Espacador77 & vbCrLf & FFFFactServ.GlobalImpostoConsumoTexto & Espacador77 & vbCrLf & FFFFactServ.GlobalValorAdiantadoTexto & Espacador77 & vbCrLf & FFFFactServ.GlobalRetencaoNaFonteTexto
                TodosLengZd = "Total Líquido: " & vbCrLf & "Desconto comercial:" & vbCrLf & "Desconto financeiro:" & vbCrLf & "Total IVA:" & vbCrLf & "Adiantamentos:" & vbCrLf & "Retenção na fonte:"

                ' As on the service path, row k carries the first k entries of every running
                ' column.
                FFFFactServ.TodosNomes = TodosNomesx
                FFFFactServ.TodasQuantidades = TodasQuantidadesx
                FFFFactServ.TodosDescontos = TodosDescs
                FFFFactServ.TodosTaxasIva = TodosTaxad
                ' Price columns carry any spacer text as part of their entries.
                FFFFactServ.TodosPrecosUnitarios = TodosPUnit
                FFFFactServ.TodosPrecosTotais = TodosPTota
                FFFFactServ.TodosTotaisLegendas = TodosLengZd
                ' Each row gets the totals text rebuilt from its own copied global values.
                FFFFactServ.TodosTotaisFactura = TodosTotals
                FFFFactServ.TodosCoodigosProdutoManual = TodosCOPMX
                '''''''''@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@

                If Monoregisto50 Then
                    ' The same single-row rule as on the service path: the list is cleared on
                    ' every sale line, so only the row with complete columns remains.
                    TABELLA_temp.Clear()
                End If
                ' Added only after its columns are set, so the row already holds its own entry.
                TABELLA_temp.Add(FFFFactServ)
            Next
        End If
        ' Returns the list built by whichever branch ran. If a source call returned Nothing
        ' instead of a list, the For Each above would throw before this line is reached.
        Return TABELLA_temp
    End Function
End Class
