''' <summary>
''' Holds one printable row of a delivery-note report and builds the list of such rows for one sale.
''' LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA picks a source by the activity code and asks
''' FactServicoRELATORIO or FactVendaRELATORIO for their rows. It copies each source row's line
''' amounts, document totals, customer data and company data into a new instance of this class.
''' While copying it joins names, quantities, discounts, IVA rates, prices and product codes into
''' newline-separated column strings, so a report can print the whole item table from a single
''' record. With Monoregisto50 set, only the final record, which carries every line, is returned.
''' </summary>
Public Class NotaEntregaUniversalRELATORIO

    Public Property NomeCliente As String
    Public Property CodigoDaVenda As String
    Public Property NumeroDaFacturaAGT As String
    Public Property NumeroDaFacturaAGTEXTERNO As String
    Public Property DataVenda As String
    Public Property DataHoraVenda As String
    Public Property HoraVenda As String
    Public Property DataPrazoPgmto As String
    Public Property NomeDaEmpresa As String
    Public Property DataAssinatura As String
    Public Property DataDeAgora As String
    Public Property NomeCompletoDoUsuario As String
    Public Property NomeDoGerente As String
    Public Property NomeDeUsuario As String
    Public Property EstadoDeAnulado As String
    Public Property PrazoDePagamento As Integer
    Public Property NumeroDePrestacoes As Integer
    Public Property PrazoTaxaDeJuros As Double
    ''' <summary>
    ''' Set by the builder from a one-based counter that restarts at 1 in each branch. The row's
    ''' position in the source list decides it, not any value stored with the sale.
    ''' </summary>
    Public Property Numeracao As String
    Public Property CodigoProduto As String
    Public Property NomeServico As String
    Public Property NifDaEmpresa As String
    Public Property EnderecoDaEmpresa As String
    Public Property EmailDaEmpresa As String
    Public Property TituloDoRelatorio As String
    Public Property CabecalhoDoRelatorio As String
    ''' <summary>
    ''' No statement in the builder assigns these four carried-forward page fields. Rows it produces
    ''' leave them Nothing unless the caller fills them afterwards.
    ''' </summary>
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
    Public Property MostrarValorEmDolar As Boolean
    Public Property TempoDeGarantiaEmMeses As String
    Public Property DataFimGarantia As String

    Public Property NarrativaDaFactura As String
    Public Property NarrativaDataEntrega As String
    Public Property NarrativaNotaDeGarantia As String
    Public Property OrigemNarracao As String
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

    ''' <summary>
    ''' This field initializer runs on every New NotaEntregaUniversalRELATORIO. Because the builder
    ''' creates one instance per source row, it also constructs one Lanrobex.Moeda from
    ''' dalbenia.String_de_Conexao per row.
    ''' </summary>
    Dim zz As New Lanrobex.Moeda(dalbenia.String_de_Conexao)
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
    ''' Unit price chain: price before discount, then commercial discount as an amount and as a
    ''' percent, then price after discount without and with consumption tax. The builder copies
    ''' every number and its formatted Texto twin straight from the source row and recomputes none
    ''' of them.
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

    Public Property ValorTributavel As Double
    Public Property ValorNaoTributavel As Double
    Public Property QtdProduto As Double
    ''' <summary>
    ''' QtdProdutoTexto, not the numeric QtdProduto, is what the builder appends to
    ''' TodasQuantidades. Any rounding or unit formatting therefore comes from the source's text.
    ''' </summary>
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
    Public Property GlobalValorLiquidoDuploLegenda As String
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
    Public Property GlobalTrocoAOA As Double
    Public Property GlobalTrocoAOATexto As String
    Public Property GlobalTrocoUSD As Double
    Public Property GlobalTrocoUSDTexto As String
    Public Property GlobalTrocoPADRAOTexto As String
    ''' <summary>
    ''' Page subtotals and running totals are copied exactly as the source computed them. Nothing in
    ''' this class splits items into pages or sums them.
    ''' </summary>
    Public Property UniversalTotalDaPagina1 As Double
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

    Public Property NomeServicoCoIsencao As String
    Public Property MostrarObservacaoGeral As String


    Public Property ObservacaoDoPreDocumento As String
    Public Property ObservacaoGeralDaFactura As String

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
    ''' Returns a new list, which is empty when the chosen source yields no rows. Every argument
    ''' except Actividade_VD_PS50 and Monoregisto50 is forwarded unchanged to the chosen source
    ''' listing, which does the reading and formatting. This method only maps fields and builds the
    ''' joined columns. Mostrar_texto_de_garantia50 defaults to False when omitted and reaches both
    ''' sources in the same position.
    ''' </summary>
    Public Shared Function LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(Actividade_VD_PS50 As String, Codigo_da_Venda50 As String, Via50 As String, Numero_da_via50 As Integer, Mostrar_Valor_por_Extenso50 As Boolean, Mostrar_Valor_Em_Dolar50 As Boolean, Motrar_Expressao_de_segunda_via50 As Boolean, Modelo_da_factura50 As String, CodigoDaMoedaPadrao50 As String, Monoregisto50 As Boolean, Optional Mostrar_texto_de_garantia50 As Boolean = False) As List(Of NotaEntregaUniversalRELATORIO)
        ' Created on each call and returned even when empty. Monoregisto50 decides whether it ends
        ' with one entry per source row or with only the last row.
        Dim LIsta_de_produtos As New List(Of NotaEntregaUniversalRELATORIO)

        ' The test is case-insensitive. Any code whose upper-case form is not "VD" takes this
        ' service branch, because the first clause alone is already true for it. That includes
        ' "VENDA", "PS" and the empty string. Only "VD", "vd", "Vd" or "vD" reach the
        ' FactVendaRELATORIO branch below. Example: "Venda" becomes "VENDA", which differs from
        ' "VD", so service rows are listed.
        If UCase(Actividade_VD_PS50) <> "VD" Or UCase(Actividade_VD_PS50) = "VENDA" Then
            Dim Torvalor75 As New List(Of FactServicoRELATORIO)
            ' Fetches the service rows. The leading False is an extra argument of
            ' FactServicoRELATORIO's listing. The remaining arguments are forwarded in the same
            ' order the sale branch uses.
            Torvalor75 = FactServicoRELATORIO.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(False, Codigo_da_Venda50, Via50, Numero_da_via50, Mostrar_Valor_por_Extenso50, Mostrar_Valor_Em_Dolar50, Motrar_Expressao_de_segunda_via50, Modelo_da_factura50, CodigoDaMoedaPadrao50, Mostrar_texto_de_garantia50)

            ' Incremented at the top of each pass before it is used, so the first row is numbered
            ' from 1 and the last from the source row count.
            Dim Contador As Integer = 0

            Dim TodosNomes_str As String = ""
            Dim TodasQuantidades_str As String = ""
            Dim TodosDescontos_str As String = ""
            Dim TodosTaxasIva_str As String = ""
            Dim TodosPrecosUnitarios_str As String = ""
            Dim TodosPrecosTotais_str As String = ""


            ' Unlike the column accumulators, the totals and legend strings are rebuilt from
            ' scratch on every pass. Each row carries its own five totals, and the last row's
            ' values are what a single-record result shows.
            Dim TodosTotaisLegendas_str As String = ""
            Dim TodosTotaisFactura_str As String = ""
            Dim TodosTotaisFinais_str As String = ""
            Dim CoodigoProdutoManual_str As String = ""

            ' One NotaEntregaUniversalRELATORIO is made per service row, in the order the source
            ' list returns them, and that order sets both Numeracao and the line order in the
            ' joined columns.
            For Each MP As FactServicoRELATORIO In Torvalor75

                Contador = Contador + 1
                Dim Fq75 As New NotaEntregaUniversalRELATORIO


                ' Contador and the length 3 go to the shared converter, so the row's number
                ' follows its loop position.
                Fq75.Numeracao = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Contador, 3)
                Fq75.BancosIbans = MP.BancosIbans
                Fq75.ObservacaoDoRegimeDoIva = MP.ObservacaoDoRegimeDoIva
                Fq75.CambioDoDolarTexto = MP.CambioDoDolarTexto
                Fq75.InfoAnulamento = MP.InfoAnulamento
                Fq75.NomeServico = MP.NomeServico
                Fq75.NomeUnidade = MP.NomeUnidade

                Fq75.MotivoIsencao = MP.MotivoIsencao
                Fq75.CodigoDoMotIsencao = MP.CodigoDoMotIsencao
                Fq75.MotivoIsencaoComposto = MP.MotivoIsencaoComposto

                ' NomeServicoCoIsencao, NumeroDaFacturaAGTEXTERNO, ObservacaoGeralDaFactura and
                ' RodapeDespedida1 are copied only in this branch. Rows built from sale data leave
                ' them Nothing, so a report reading them prints nothing for "VD" documents.
                Fq75.NomeServicoCoIsencao = MP.NomeServicoCoIsencao

                Fq75.CodigoProduto = MP.CodigoProduto
                Fq75.PUnitarioSemDescontado = MP.PUnitarioSemDescontado
                Fq75.QtdProduto = MP.QtdProduto
                Fq75.TaxaDoIVA = MP.TaxaDoIVA
                Fq75.ImpostoConsumoUnitario = MP.ImpostoConsumoUnitario
                Fq75.DescontoComercialUnitario = MP.DescontoComercialUnitario
                Fq75.DescontoComercialUnitarioPercentual = MP.DescontoComercialUnitarioPercentual
                Fq75.PUnitarioComDescontoSemIc = MP.PUnitarioComDescontoSemIc
                Fq75.PUnitarioComDescontoComIC = MP.PUnitarioComDescontoComIC
                Fq75.PTotalSemDesconto = MP.PTotalSemDesconto
                Fq75.DescontoComercialTotal = MP.DescontoComercialTotal
                Fq75.PTotalComDescontoSemIC = MP.PTotalComDescontoSemIC
                Fq75.ImpostoConsumoTotal = MP.ImpostoConsumoTotal
                Fq75.PTotalComDescontoComIC = MP.PTotalComDescontoComIC

                Fq75.PUintarioSemDescontoSemIcTexto = MP.PUintarioSemDescontoSemIcTexto
                Fq75.DescontoComercialUnitarioTexto = MP.DescontoComercialUnitarioTexto
                Fq75.DescontoComercialUnitarioPercentualTexto = MP.DescontoComercialUnitarioPercentualTexto
                Fq75.PUintarioComDescontoSemIcTexto = MP.PUintarioComDescontoSemIcTexto
                Fq75.PUintarioComDescontoComIcTexto = MP.PUintarioComDescontoComIcTexto
                Fq75.QtdProdutoTexto = MP.QtdProdutoTexto
                Fq75.PTotalSemDescontoTexto = MP.PTotalSemDescontoTexto
                Fq75.DescontoComercialTotalTexto = MP.DescontoComercialTotalTexto

                Fq75.PTotalComDescontoSemIcTexto = MP.PTotalComDescontoSemIcTexto
                Fq75.PTotalComDescontoComIcTexto = MP.PTotalComDescontoComIcTexto

                Fq75.GlobalTotalSemDescontoTexto = MP.GlobalTotalSemDescontoTexto
                Fq75.GlobalDescontoComercialTexto = MP.GlobalDescontoComercialTexto
                Fq75.GlobalTotalComDescontoSemIcTexto = MP.GlobalTotalComDescontoSemIcTexto
                Fq75.GlobalImpostoConsumoTexto = MP.GlobalImpostoConsumoTexto
                Fq75.GlobalTotalComDescontoComIcTexto = MP.GlobalTotalComDescontoComIcTexto
                Fq75.GlobalDescontoFinanceiroTexto = MP.GlobalDescontoFinanceiroTexto
                Fq75.GlobalValorAdiantadoTexto = MP.GlobalValorAdiantadoTexto
                Fq75.GlobalValorLiquidoSemAdiantaTexto = MP.GlobalValorLiquidoSemAdiantaTexto
                Fq75.GlobalValorLiquidoTexto = MP.GlobalValorLiquidoTexto
                Fq75.GlobalDescontoTodosTexto = MP.GlobalDescontoTodosTexto
                Fq75.GlobalValorPagoTexto = MP.GlobalValorPagoTexto
                Fq75.GlobalValorApagarAprazoTexto = MP.GlobalValorApagarAprazoTexto
                Fq75.CodigoDaMoedaDoDocumento = MP.CodigoDaMoedaDoDocumento

                ' Page and running totals pass through as numbers and texts. The report decides
                ' which of them to show on which page.
                Fq75.UniversalTotalDaPagina1 = MP.UniversalTotalDaPagina1
                Fq75.UniversalTotalDaPagina2 = MP.UniversalTotalDaPagina2
                Fq75.UniversalTotalDaPagina3 = MP.UniversalTotalDaPagina3
                Fq75.UniversalTotalDaPaginaAte2 = MP.UniversalTotalDaPaginaAte2
                Fq75.UniversalTotalDaPaginaAte3 = MP.UniversalTotalDaPaginaAte3
                Fq75.UniversalTotalDaPagina1Texto = MP.UniversalTotalDaPagina1Texto
                Fq75.UniversalTotalDaPagina2Texto = MP.UniversalTotalDaPagina2Texto
                Fq75.UniversalTotalDaPagina3Texto = MP.UniversalTotalDaPagina3Texto
                Fq75.UniversalTotalDaPaginaAte2Texto = MP.UniversalTotalDaPaginaAte2Texto
                Fq75.UniversalTotalDaPaginaAte3Texto = MP.UniversalTotalDaPaginaAte3Texto

                Fq75.CambioDoDolar = MP.CambioDoDolar
                Fq75.CambioDoDolarTexto = MP.CambioDoDolarTexto
                Fq75.GlobalTotalGeralEmDolar = MP.GlobalTotalGeralEmDolar
                Fq75.GlobalTotalGeralEmDolarTexto = MP.GlobalTotalGeralEmDolarTexto
                Fq75.GlobalTotalGeralEmDolarTextoLegenda = MP.GlobalTotalGeralEmDolarTextoLegenda

                ' Cash handed over and change, in AOA and in USD, plus their texts, copied for the
                ' report footer. No conversion between the currencies happens here.
                Fq75.GlobalValorEntregueAOA = MP.GlobalValorEntregueAOA
                Fq75.GlobalValorEntregueAOATexto = MP.GlobalValorEntregueAOATexto
                Fq75.GlobalValorEntregueUSD = MP.GlobalValorEntregueUSD
                Fq75.GlobalValorEntregueUSDTexto = MP.GlobalValorEntregueUSDTexto
                Fq75.GlobalTrocoAOA = MP.GlobalTrocoAOA
                Fq75.GlobalTrocoAOATexto = MP.GlobalTrocoAOATexto
                Fq75.GlobalTrocoUSD = MP.GlobalTrocoUSD
                Fq75.GlobalTrocoUSDTexto = MP.GlobalTrocoUSDTexto

                Fq75.GlobalRetencaoNaFonte = MP.GlobalRetencaoNaFonte
                Fq75.GlobalRetencaoNaFonteTexto = MP.GlobalRetencaoNaFonteTexto
                Fq75.GlobalAdiantadoAdiantado = MP.GlobalAdiantadoAdiantado
                Fq75.GlobalAdiantadoAdiantadoTexto = MP.GlobalAdiantadoAdiantadoTexto
                Fq75.GlobalPagoAgora = MP.GlobalPagoAgora
                Fq75.GlobalPagoAgoraTexto = MP.GlobalPagoAgoraTexto
                Fq75.GlobalAprazo = MP.GlobalAprazo
                Fq75.GlobalAprazoTexto = MP.GlobalAprazoTexto

                Fq75.GlobalPorExtensoTextoAOA = MP.GlobalPorExtensoTextoAOA
                Fq75.GlobalPorExtensoTextoUSD = MP.GlobalPorExtensoTextoUSD
                Fq75.InfoDolarLegenda = MP.InfoDolarLegenda
                Fq75.InfoDolarValor = MP.InfoDolarValor
                Fq75.ApelidoDaMoedaPadrao = MP.ApelidoDaMoedaPadrao
                Fq75.ObservacaoGeralDaFactura = MP.ObservacaoGeralDaFactura
                Fq75.InfoMoedaAndCambio = MP.InfoMoedaAndCambio

                Fq75.GlobalPorExtensoTextoPADRAO = MP.GlobalPorExtensoTextoPADRAO
                Fq75.GlobalTrocoPADRAOTexto = MP.GlobalTrocoPADRAOTexto
                Fq75.GlobalTotalGeralEmDolarTextoLegenda = MP.GlobalTotalGeralEmDolarTextoLegenda
                Fq75.GlobalTotalGeralEmDolarTexto = MP.GlobalTotalGeralEmDolarTexto

                Fq75.GlobalPorExtensoTextoPADRAO = MP.GlobalPorExtensoTextoPADRAO
                Fq75.GlobalTrocoPADRAOTexto = MP.GlobalTrocoPADRAOTexto
                Fq75.InfoCambioDoDolarGeral = MP.InfoCambioDoDolarGeral
                Fq75.InfoMoedaAndCambio = MP.InfoMoedaAndCambio
                Fq75.GlobalValorLiquidoDuploTexto = MP.GlobalValorLiquidoDuploTexto
                Fq75.GlobalValorLiquidoDuploLegenda = MP.GlobalValorLiquidoDuploLegenda

                Fq75.MostrarValorEmDolar = MP.MostrarValorEmDolar
                Fq75.NumeroDePrestacoes = MP.NumeroDePrestacoes
                Fq75.PrazoDePagamento = MP.PrazoDePagamento
                Fq75.HoraVenda = MP.HoraVenda
                Fq75.DataVenda = MP.DataVenda
                Fq75.DataHoraVenda = MP.DataHoraVenda
                Fq75.DataPrazoPgmto = MP.DataPrazoPgmto
                Fq75.CodigoDaVenda = MP.CodigoDaVenda
                Fq75.NumeroDaFacturaAGT = MP.NumeroDaFacturaAGT
                Fq75.NumeroDaFacturaAGTEXTERNO = MP.NumeroDaFacturaAGTEXTERNO
                Fq75.OrigemDoDocumento = MP.OrigemDoDocumento

                Fq75.CodigoDoMotIsencao = MP.CodigoDoMotIsencao
                Fq75.CodigoDoMotIsencaoSufixado = MP.CodigoDoMotIsencaoSufixado

                Fq75.MotivoIsencaoComposto = MP.MotivoIsencaoComposto
                Fq75.MotivoIsencao = MP.MotivoIsencao

                Fq75.DataFimGarantia = MP.DataFimGarantia
                Fq75.TempoDeGarantiaEmMeses = MP.TempoDeGarantiaEmMeses
                Fq75.FactPeqDescicao = MP.FactPeqDescicao

                Fq75.ValorTributavel = MP.ValorTributavel
                Fq75.ValorNaoTributavel = MP.ValorNaoTributavel
                Fq75.TotalTributavel = MP.TotalTributavel
                Fq75.TotalNaoTributavel = MP.TotalNaoTributavel

                Fq75.GlobalTotalTributavelTexto = MP.GlobalTotalTributavelTexto
                Fq75.GlobalTotalNaoTributavelTexto = MP.GlobalTotalNaoTributavelTexto
                Fq75.OrigemNarracao = MP.OrigemNarracao


                Fq75.InfoAnulamento = MP.InfoAnulamento
                Fq75.EstadoDeAnulado = MP.EstadoDeAnulado


                Fq75.ObservacaoDeImpostos01 = MP.ObservacaoDeImpostos01
                Fq75.PrazoDePagamento = MP.PrazoDePagamento
                Fq75.PrazoTaxaDeJuros = MP.PrazoTaxaDeJuros
                Fq75.NumeroDePrestacoes = MP.NumeroDePrestacoes
                Fq75.InfSobreDivida = MP.InfSobreDivida
                Fq75.InfDe2Via = MP.InfDe2Via

                Fq75.NarrativaDaFactura = MP.NarrativaDaFactura

                Fq75.TextoLegendaPorExtensoComDolar = MP.TextoLegendaPorExtensoComDolar
                Fq75.TextoValorPorExtensoComDolar = MP.TextoValorPorExtensoComDolar

                Fq75.InfDoClienteParaCabecalhoGrande = MP.InfDoClienteParaCabecalhoGrande
                Fq75.InfDoClienteParaCabecalhoPequeno = MP.InfDoClienteParaCabecalhoPequeno
                Fq75.ObservacaoDoRegimeDoIva = MP.ObservacaoDoRegimeDoIva
                Fq75.NomeCliente = MP.NomeCliente
                Fq75.InfEnderecoDetalhaCli = MP.InfEnderecoDetalhaCli

                Fq75.TaxaDoIVAString = MP.TaxaDoIVAString
                Fq75.AuxNomeProdutoDetalhadoFP = MP.AuxNomeProdutoDetalhadoFP
                Fq75.CaminhoLogo1 = MP.CaminhoLogo1
                Fq75.RodapePublicidadeJALNEVAN = MP.RodapePublicidadeJALNEVAN
                Fq75.InfoCertificadoAGT = MP.InfoCertificadoAGT


                Fq75.NomeCompletoDoUsuario = MP.NomeCompletoDoUsuario
                Fq75.NomeDeUsuario = MP.NomeDeUsuario
                Fq75.NarrativaDataEntrega = MP.NarrativaDataEntrega
                Fq75.BancosTodosApelidos = MP.BancosTodosApelidos
                Fq75.BancosTodasContas = MP.BancosTodasContas
                Fq75.BancosIbans = MP.BancosIbans
                Fq75.LegendaModoDeUso = MP.LegendaModoDeUso
                Fq75.NifDaEmpresa = MP.NifDaEmpresa
                Fq75.EmailDaEmpresa = MP.EmailDaEmpresa
                Fq75.DadoTelefonico = MP.DadoTelefonico

                Fq75.EnderecoDaEmpresa = MP.EnderecoDaEmpresa
                Fq75.NomeDaEmpresa = MP.NomeDaEmpresa
                Fq75.LogoDaEmpresa = MP.LogoDaEmpresa
                Fq75.FotoDoFundo = MP.FotoDoFundo
                Fq75.CabecalhoDoRelatorio = MP.CabecalhoDoRelatorio

                Fq75.InfBancariaDaEmpresa = MP.InfBancariaDaEmpresa
                Fq75.DataAssinatura = MP.DataAssinatura
                Fq75.DataDeAgora = MP.DataDeAgora
                Fq75.RodapeDespedida1 = MP.RodapeDespedida1
                Fq75.AuxCorDoModeloDaFactura = MP.AuxCorDoModeloDaFactura
                Fq75.TextoDeProformidade = MP.TextoDeProformidade
                Fq75.TextoModeloFactura = MP.TextoModeloFactura

                Fq75.CoodigoProdutoManual = Fq75.CodigoProduto

                Dim simbolo70 As String = ""

                If TodosNomes_str <> "" Then
                    simbolo70 = vbCrLf

                End If

                TodosNomes_str = TodosNomes_str & simbolo70 & Fq75.NomeServico
                TodasQuantidades_str = TodasQuantidades_str & simbolo70 & Fq75.QtdProdutoTexto
                TodosDescontos_str = TodosDescontos_str & simbolo70 & Fq75.DescontoComercialUnitarioPercentualTexto
                TodosTaxasIva_str = TodosTaxasIva_str & simbolo70 & Fq75.TaxaDoIVAString
                TodosPrecosUnitarios_str = TodosPrecosUnitarios_str & simbolo70 & Fq75.PUintarioSemDescontoSemIcTexto
                TodosPrecosTotais_str = TodosPrecosTotais_str & simbolo70 & Fq75.PTotalComDescontoComIcTexto

                CoodigoProdutoManual_str = CoodigoProdutoManual_str & simbolo70 & Fq75.CoodigoProdutoManual

                TodosTotaisFinais_str = "kkkkkkkkkkkk"


                ' Five values, one per line, in this order: total without discount, commercial
                ' discount, financial discount, consumption-tax total, advance. The legend string
                ' built next lists its labels in the same order. Reordering one without the other
                ' puts the labels against the wrong amounts.
                TodosTotaisFactura_str = Fq75.GlobalTotalSemDescontoTexto & vbCrLf & Fq75.GlobalDescontoComercialTexto & vbCrLf & Fq75.GlobalDescontoFinanceiroTexto & vbCrLf & Fq75.GlobalImpostoConsumoTexto & vbCrLf & Fq75.GlobalValorAdiantadoTexto

                ' Fixed labels, five lines joined by four vbCrLf. The line count matches the value
                ' string above, so the two can be printed as paired columns.
                TodosTotaisLegendas_str = "Total Líquido: " & vbCrLf & "Desconto comercial:" & vbCrLf & "Desconto financeiro:" & vbCrLf & "Total IVA:" & vbCrLf & "Adiantamentos:"


                ' Copies the accumulators as they stand after this row. Strings are immutable and
                ' each append creates a new one, so later passes never change what earlier rows
                ' already hold.
                Fq75.TodosNomes = TodosNomes_str
                Fq75.TodasQuantidades = TodasQuantidades_str
                Fq75.TodosDescontos = TodosDescontos_str
                Fq75.TodosTaxasIva = TodosTaxasIva_str
                Fq75.TodosPrecosUnitarios = TodosPrecosUnitarios_str
                Fq75.TodosPrecosTotais = TodosPrecosTotais_str

                Fq75.TodosTotaisLegendas = TodosTotaisLegendas_str
                Fq75.TodosTotaisFactura = TodosTotaisFactura_str

                Fq75.TodosCoodigosProdutoManual = CoodigoProdutoManual_str


                If Monoregisto50 = True Then

                    LIsta_de_produtos.Clear()
                End If

                LIsta_de_produtos.Add(Fq75)


            Next
        Else

            ' Sale branch. It uses the same mapping for FactVendaRELATORIO rows, and this listing
            ' takes no leading flag before the sale code.
            Dim Torvalor75 As New List(Of FactVendaRELATORIO)
            Torvalor75 = FactVendaRELATORIO.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(Codigo_da_Venda50, Via50, Numero_da_via50, Mostrar_Valor_por_Extenso50, Mostrar_Valor_Em_Dolar50, Motrar_Expressao_de_segunda_via50, Modelo_da_factura50, CodigoDaMoedaPadrao50, Mostrar_texto_de_garantia50)
            Dim TodosNomes_str As String = ""
            Dim TodasQuantidades_str As String = ""
            Dim TodosDescontos_str As String = ""
            Dim TodosTaxasIva_str As String = ""
            Dim TodosPrecosUnitarios_str As String = ""
            Dim TodosPrecosTotais_str As String = ""


            Dim TodosTotaisLegendas_str As String = ""
            Dim TodosTotaisFactura_str As String = ""
            Dim TodosTotaisFinais_str As String = ""
            Dim CoodigoProdutoManual_str As String = ""

            ' Separate counter for this branch, again incremented before use, so numbering starts
            ' at 1.
            Dim Contador As Integer = 0

            For Each MP As FactVendaRELATORIO In Torvalor75

                Contador = Contador + 1
                Dim Fq75 As New NotaEntregaUniversalRELATORIO


                Fq75.Numeracao = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Contador, 3)
                Fq75.CodigoDoMotIsencao = MP.CodigoDoMotIsencao
                Fq75.InfoAnulamento = MP.InfoAnulamento
                Fq75.NomeServico = MP.NomeProduto
                Fq75.NomeUnidade = MP.NomeUnidade
                Fq75.MotivoIsencao = MP.MotivoIsencao
                Fq75.MotivoIsencaoComposto = MP.MotivoIsencaoComposto
                Fq75.CodigoProduto = MP.CodigoProduto
                Fq75.PUnitarioSemDescontado = MP.PUnitarioSemDescontado
                Fq75.QtdProduto = MP.QtdProduto
                Fq75.TaxaDoIVA = MP.TaxaDoIVA
                Fq75.ImpostoConsumoUnitario = MP.ImpostoConsumoUnitario
                Fq75.DescontoComercialUnitario = MP.DescontoComercialUnitario
                Fq75.DescontoComercialUnitarioPercentual = MP.DescontoComercialUnitarioPercentual
                Fq75.PUnitarioComDescontoSemIc = MP.PUnitarioComDescontoSemIc
                Fq75.PUnitarioComDescontoComIC = MP.PUnitarioComDescontoComIC
                Fq75.PTotalSemDesconto = MP.PTotalSemDesconto
                Fq75.DescontoComercialTotal = MP.DescontoComercialTotal
                Fq75.PTotalComDescontoSemIC = MP.PTotalComDescontoSemIC
                Fq75.ImpostoConsumoTotal = MP.ImpostoConsumoTotal
                Fq75.PTotalComDescontoComIC = MP.PTotalComDescontoComIC

                Fq75.PUintarioSemDescontoSemIcTexto = MP.PUintarioSemDescontoSemIcTexto
                Fq75.DescontoComercialUnitarioTexto = MP.DescontoComercialUnitarioTexto
                Fq75.DescontoComercialUnitarioPercentualTexto = MP.DescontoComercialUnitarioPercentualTexto
                Fq75.PUintarioComDescontoSemIcTexto = MP.PUintarioComDescontoSemIcTexto
                Fq75.PUintarioComDescontoComIcTexto = MP.PUintarioComDescontoComIcTexto
                Fq75.QtdProdutoTexto = MP.QtdProdutoTexto
                Fq75.PTotalSemDescontoTexto = MP.PTotalSemDescontoTexto
                Fq75.DescontoComercialTotalTexto = MP.DescontoComercialTotalTexto
                Fq75.PTotalComDescontoSemIcTexto = MP.PTotalComDescontoSemIcTexto
                Fq75.PTotalComDescontoComIcTexto = MP.PTotalComDescontoComIcTexto

                Fq75.GlobalTotalSemDescontoTexto = MP.GlobalTotalSemDescontoTexto
                Fq75.GlobalDescontoComercialTexto = MP.GlobalDescontoComercialTexto
                Fq75.GlobalTotalComDescontoSemIcTexto = MP.GlobalTotalComDescontoSemIcTexto
                Fq75.GlobalImpostoConsumoTexto = MP.GlobalImpostoConsumoTexto
                Fq75.GlobalTotalComDescontoComIcTexto = MP.GlobalTotalComDescontoComIcTexto
                Fq75.GlobalDescontoFinanceiroTexto = MP.GlobalDescontoFinanceiroTexto
                Fq75.GlobalValorAdiantadoTexto = MP.GlobalValorAdiantadoTexto
                Fq75.GlobalValorLiquidoSemAdiantaTexto = MP.GlobalValorLiquidoSemAdiantaTexto
                Fq75.GlobalValorLiquidoTexto = MP.GlobalValorLiquidoTexto
                Fq75.GlobalDescontoTodosTexto = MP.GlobalDescontoTodosTexto
                Fq75.GlobalValorPagoTexto = MP.GlobalValorPagoTexto
                Fq75.GlobalValorApagarAprazoTexto = MP.GlobalValorApagarAprazoTexto
                Fq75.CodigoDaMoedaDoDocumento = MP.CodigoDaMoedaDoDocumento

                Fq75.UniversalTotalDaPagina1 = MP.UniversalTotalDaPagina1
                Fq75.UniversalTotalDaPagina2 = MP.UniversalTotalDaPagina2
                Fq75.UniversalTotalDaPagina3 = MP.UniversalTotalDaPagina3
                Fq75.UniversalTotalDaPaginaAte2 = MP.UniversalTotalDaPaginaAte2
                Fq75.UniversalTotalDaPaginaAte3 = MP.UniversalTotalDaPaginaAte3
                Fq75.UniversalTotalDaPagina1Texto = MP.UniversalTotalDaPagina1Texto
                Fq75.UniversalTotalDaPagina2Texto = MP.UniversalTotalDaPagina2Texto
                Fq75.UniversalTotalDaPagina3Texto = MP.UniversalTotalDaPagina3Texto
                Fq75.UniversalTotalDaPaginaAte2Texto = MP.UniversalTotalDaPaginaAte2Texto
                Fq75.UniversalTotalDaPaginaAte3Texto = MP.UniversalTotalDaPaginaAte3Texto
                Fq75.CoodigoProdutoManual = MP.CodigoProduto
                Fq75.CambioDoDolar = MP.CambioDoDolar
                Fq75.CambioDoDolarTexto = MP.CambioDoDolarTexto
                Fq75.GlobalTotalGeralEmDolar = MP.GlobalTotalGeralEmDolar
                Fq75.GlobalTotalGeralEmDolarTexto = MP.GlobalTotalGeralEmDolarTexto
                Fq75.GlobalTotalGeralEmDolarTextoLegenda = MP.GlobalTotalGeralEmDolarTextoLegenda

                Fq75.GlobalValorEntregueAOA = MP.GlobalValorEntregueAOA
                Fq75.GlobalValorEntregueAOATexto = MP.GlobalValorEntregueAOATexto
                Fq75.GlobalValorEntregueUSD = MP.GlobalValorEntregueUSD
                Fq75.GlobalValorEntregueUSDTexto = MP.GlobalValorEntregueUSDTexto
                Fq75.GlobalTrocoAOA = MP.GlobalTrocoAOA
                Fq75.GlobalTrocoAOATexto = MP.GlobalTrocoAOATexto
                Fq75.GlobalTrocoUSD = MP.GlobalTrocoUSD
                Fq75.GlobalTrocoUSDTexto = MP.GlobalTrocoUSDTexto

                Fq75.GlobalRetencaoNaFonte = MP.GlobalRetencaoNaFonte
                Fq75.GlobalRetencaoNaFonteTexto = MP.GlobalRetencaoNaFonteTexto
                Fq75.GlobalAdiantadoAdiantado = MP.GlobalAdiantadoAdiantado
                Fq75.GlobalAdiantadoAdiantadoTexto = MP.GlobalAdiantadoAdiantadoTexto

                Fq75.GlobalPagoAgora = MP.GlobalPagoAgora
                Fq75.GlobalPagoAgoraTexto = MP.GlobalPagoAgoraTexto
                Fq75.GlobalAprazo = MP.GlobalAprazo
                Fq75.GlobalAprazoTexto = MP.GlobalAprazoTexto
                Fq75.GlobalPorExtensoTextoAOA = MP.GlobalPorExtensoTextoAOA
                Fq75.GlobalPorExtensoTextoUSD = MP.GlobalPorExtensoTextoUSD
                Fq75.InfoDolarLegenda = MP.InfoDolarLegenda
                Fq75.InfoDolarValor = MP.InfoDolarValor
                Fq75.ApelidoDaMoedaPadrao = MP.ApelidoDaMoedaPadrao
                Fq75.InfoMoedaAndCambio = MP.InfoMoedaAndCambio

                Fq75.GlobalPorExtensoTextoPADRAO = MP.GlobalPorExtensoTextoPADRAO
                Fq75.GlobalTrocoPADRAOTexto = MP.GlobalTrocoPADRAOTexto
                Fq75.GlobalTotalGeralEmDolarTextoLegenda = MP.GlobalTotalGeralEmDolarTextoLegenda
                Fq75.GlobalTotalGeralEmDolarTexto = MP.GlobalTotalGeralEmDolarTexto

                Fq75.GlobalPorExtensoTextoPADRAO = MP.GlobalPorExtensoTextoPADRAO
                Fq75.GlobalTrocoPADRAOTexto = MP.GlobalTrocoPADRAOTexto
                Fq75.InfoCambioDoDolarGeral = MP.InfoCambioDoDolarGeral
                Fq75.InfoMoedaAndCambio = MP.InfoMoedaAndCambio
                Fq75.GlobalValorLiquidoDuploTexto = MP.GlobalValorLiquidoDuploTexto
                Fq75.GlobalValorLiquidoDuploLegenda = MP.GlobalValorLiquidoDuploLegenda

                Fq75.InfoCambioDoDolarGeral = MP.InfoCambioDoDolarGeral

                Fq75.MostrarValorEmDolar = MP.MostrarValorEmDolar
                Fq75.NumeroDePrestacoes = MP.NumeroDePrestacoes
                Fq75.PrazoDePagamento = MP.PrazoDePagamento
                Fq75.HoraVenda = MP.HoraVenda
                Fq75.DataVenda = MP.DataVenda
                Fq75.DataHoraVenda = MP.DataHoraVenda
                Fq75.DataPrazoPgmto = MP.DataPrazoPgmto
                Fq75.CodigoDaVenda = MP.CodigoDaVenda

                ' Only the internal AGT number is copied here. NumeroDaFacturaAGTEXTERNO stays
                ' Nothing on rows from this branch.
                Fq75.NumeroDaFacturaAGT = MP.NumeroDaFacturaAGT
                Fq75.OrigemDoDocumento = MP.OrigemDoDocumento

                Fq75.CodigoDoMotIsencao = MP.CodigoDoMotIsencao
                Fq75.CodigoDoMotIsencaoSufixado = MP.CodigoDoMotIsencaoSufixado

                Fq75.MotivoIsencaoComposto = MP.MotivoIsencaoComposto
                Fq75.MotivoIsencao = MP.MotivoIsencao

                Fq75.DataFimGarantia = MP.DataFimGarantia
                Fq75.TempoDeGarantiaEmMeses = MP.TempoDeGarantiaEmMeses
                Fq75.FactPeqDescicao = MP.FactPeqDescicao

                Fq75.ValorTributavel = MP.ValorTributavel
                Fq75.ValorNaoTributavel = MP.ValorNaoTributavel
                Fq75.TotalTributavel = MP.TotalTributavel
                Fq75.TotalNaoTributavel = MP.TotalNaoTributavel

                Fq75.GlobalTotalTributavelTexto = MP.GlobalTotalTributavelTexto
                Fq75.GlobalTotalNaoTributavelTexto = MP.GlobalTotalNaoTributavelTexto
                Fq75.OrigemNarracao = MP.OrigemNarracao

                Fq75.InfoAnulamento = MP.InfoAnulamento
                Fq75.EstadoDeAnulado = MP.EstadoDeAnulado

                Fq75.ObservacaoDeImpostos01 = MP.ObservacaoDeImpostos01
                Fq75.InfSobreDivida = MP.InfSobreDivida

                Fq75.PrazoDePagamento = MP.PrazoDePagamento
                Fq75.PrazoTaxaDeJuros = MP.PrazoTaxaDeJuros
                Fq75.NumeroDePrestacoes = MP.NumeroDePrestacoes
                Fq75.NomeDeUsuario = MP.NomeDeUsuario
                Fq75.InfDe2Via = MP.InfDe2Via
                Fq75.NomeDeUsuario = MP.NomeDeUsuario
                Fq75.NomeCompletoDoUsuario = MP.NomeCompletoDoUsuario
                Fq75.NarrativaDaFactura = MP.NarrativaDaFactura

                Fq75.TextoLegendaPorExtensoComDolar = MP.TextoLegendaPorExtensoComDolar
                Fq75.TextoValorPorExtensoComDolar = MP.TextoValorPorExtensoComDolar

                Fq75.InfDoClienteParaCabecalhoGrande = MP.InfDoClienteParaCabecalhoGrande
                Fq75.InfDoClienteParaCabecalhoPequeno = MP.InfDoClienteParaCabecalhoPequeno
                Fq75.ObservacaoDoRegimeDoIva = MP.ObservacaoDoRegimeDoIva
                Fq75.NomeCliente = MP.NomeCliente
                Fq75.InfEnderecoDetalhaCli = MP.InfEnderecoDetalhaCli

                Fq75.InfEnderecoDetalhaCli = MP.InfEnderecoDetalhaCli
                Fq75.TaxaDoIVAString = MP.TaxaDoIVAString
                Fq75.AuxNomeProdutoDetalhadoFP = MP.AuxNomeProdutoDetalhadoFP
                Fq75.CaminhoLogo1 = MP.CaminhoLogo1
                Fq75.RodapePublicidadeJALNEVAN = MP.RodapePublicidadeJALNEVAN
                Fq75.InfoCertificadoAGT = MP.InfoCertificadoAGT
                Fq75.NarrativaDataEntrega = MP.NarrativaDataEntrega
                ' AdiantamentoObservacao is copied only in this branch, so service rows leave it
                ' Nothing. RodapeDespedida1, in turn, is not copied here.
                Fq75.AdiantamentoObservacao = MP.AdiantamentoObservacao

                Fq75.BancosTodosApelidos = MP.BancosTodosApelidos
                Fq75.BancosTodasContas = MP.BancosTodasContas
                Fq75.BancosIbans = MP.BancosIbans
                Fq75.LegendaModoDeUso = MP.LegendaModoDeUso
                Fq75.NifDaEmpresa = MP.NifDaEmpresa
                Fq75.EmailDaEmpresa = MP.EmailDaEmpresa
                Fq75.DadoTelefonico = MP.DadoTelefonico

                Fq75.EnderecoDaEmpresa = MP.EnderecoDaEmpresa
                Fq75.NomeDaEmpresa = MP.NomeDaEmpresa
                Fq75.LogoDaEmpresa = MP.LogoDaEmpresa
                Fq75.FotoDoFundo = MP.FotoDoFundo
                Fq75.CabecalhoDoRelatorio = MP.CabecalhoDoRelatorio

                Fq75.InfBancariaDaEmpresa = MP.InfBancariaDaEmpresa
                Fq75.DataAssinatura = MP.DataAssinatura
                Fq75.DataDeAgora = MP.DataDeAgora

                Fq75.AuxCorDoModeloDaFactura = MP.AuxCorDoModeloDaFactura
                Fq75.TextoDeProformidade = MP.TextoDeProformidade
                Fq75.TextoModeloFactura = MP.TextoModeloFactura

                Dim simbolo70 As String = ""

                If TodosNomes_str <> "" Then
                    simbolo70 = vbCrLf

                End If

                TodosNomes_str = TodosNomes_str & simbolo70 & Fq75.NomeServico
                TodasQuantidades_str = TodasQuantidades_str & simbolo70 & Fq75.QtdProdutoTexto
                TodosDescontos_str = TodosDescontos_str & simbolo70 & Fq75.DescontoComercialUnitarioPercentualTexto
                TodosTaxasIva_str = TodosTaxasIva_str & simbolo70 & Fq75.TaxaDoIVAString
                TodosPrecosUnitarios_str = TodosPrecosUnitarios_str & simbolo70 & Fq75.PUintarioSemDescontoSemIcTexto
                TodosPrecosTotais_str = TodosPrecosTotais_str & simbolo70 & Fq75.PTotalComDescontoComIcTexto

                CoodigoProdutoManual_str = CoodigoProdutoManual_str & simbolo70 & Fq75.CoodigoProdutoManual

                TodosTotaisFinais_str = "kkkkkkkkkkkk"


                ' The same five document totals in the same order as the service branch, taken
                ' from this row's copied Global texts. They are rebuilt on every pass, not
                ' appended.
                TodosTotaisFactura_str = Fq75.GlobalTotalSemDescontoTexto & vbCrLf & Fq75.GlobalDescontoComercialTexto & vbCrLf & Fq75.GlobalDescontoFinanceiroTexto & vbCrLf & Fq75.GlobalImpostoConsumoTexto & vbCrLf & Fq75.GlobalValorAdiantadoTexto

                ' Labels in the same five-line order as the totals string, so each label sits on
                ' the line of its value.
                TodosTotaisLegendas_str = "Total Líquido: " & vbCrLf & "Desconto comercial:" & vbCrLf & "Desconto financeiro:" & vbCrLf & "Total IVA:" & vbCrLf & "Adiantamentos:"


                ' These are the accumulated values after this row. Earlier rows keep their shorter
                ' versions, because each append produced a new string.
                Fq75.TodosNomes = TodosNomes_str
                Fq75.TodasQuantidades = TodasQuantidades_str
                Fq75.TodosDescontos = TodosDescontos_str
                Fq75.TodosTaxasIva = TodosTaxasIva_str
                Fq75.TodosPrecosUnitarios = TodosPrecosUnitarios_str
                Fq75.TodosPrecosTotais = TodosPrecosTotais_str

                Fq75.TodosTotaisLegendas = TodosTotaisLegendas_str
                Fq75.TodosTotaisFactura = TodosTotaisFactura_str

                Fq75.TodosCoodigosProdutoManual = CoodigoProdutoManual_str


                ' Same single-record rule as the service branch. With Monoregisto50 True the
                ' returned list holds only the last sale row, which carries every item line. With
                ' False, every row is kept in source order.
                If Monoregisto50 = True Then

                    LIsta_de_produtos.Clear()
                End If

                LIsta_de_produtos.Add(Fq75)


            Next
        End If


        ' Whichever branch ran, the caller gets rows in source order: either one per item, or a
        ' single last row holding all item lines.
        Return LIsta_de_produtos
    End Function

End Class
