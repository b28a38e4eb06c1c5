' Turns the lines of one sale into flat report rows of this same class, each row carrying every
' header, line, total and footer value an invoice layout reads. The shared listing function picks
' one of two line loaders from the activity code, walks the lines it returns in order, copies each
' line object's properties onto a new row and numbers the row from a running counter. While
' walking, it grows text columns that join the values of all lines seen so far with line breaks,
' so each row holds those columns up to and including its own line. A caller can keep every row or
' only the last one, which then carries the complete columns.
Imports Torvalor
Imports Ionic.Zip
Imports System.Drawing.Imaging
Imports System
Imports System.Data.SqlClient
Imports System.Collections.Generic
Imports Torvalor.AmoedaConversor
Imports Torvalor.DiasEmTodalidade
Imports Torvalor.Conversor_de_Moeda_Monetario
Imports Lanrobex.Tema_do_Sistema
Imports Lanrobex.Moeda
Imports Lanrobex.Valor_Formadatado_Texto
Imports Lanrobex.SusbString
Imports Lanrobex.User_rolladorDaPessoa
Imports Lanrobex.EntidadeDeBanco
Imports Lanrobex.Configuracoes_Pasta
Imports Lanrobex.Configuracoes_Ficheiro_INI
Imports Lanrobex.PessoaRelator


Public Class FacturaProformaUniversalRELATORIO

    ''' <summary>
    ''' New takes no arguments and sets nothing itself. A fresh row therefore holds only the field
    ''' initializers below and the type defaults of the other properties: Nothing for strings
    ''' without an initializer, 0 for numbers and False for Booleans. The listing loops start from
    ''' that state and overwrite what they need.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' This initializer runs on every New, including each row created in the listing loops below. A
    ''' document with N lines therefore constructs N Moeda objects from the connection string.
    ''' </summary>
    Dim zz As New Lanrobex.Moeda(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    'ESTA FICHA SERVIRA PARA QUALQUER TIPO DE RELATORIO

    'aqui esta local onde estão as coisas que fazem parte do relatorio 

    Public Property NomeCliente As String
    ''' <summary>
    ''' The sale code, invoice number and the date and time values are kept as strings and copied
    ''' verbatim from the loaders. Nothing here parses or formats them, so their shape is whatever
    ''' the loader produced.
    ''' </summary>
    Public Property CodigoDaVenda As String
    Public Property NumeroDaFacturaAGT As String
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
    ''' <summary>
    ''' This flag is filled from the loader line's own property, not from the
    ''' Mostrar_Valor_Em_Dolar50 argument. The argument only reaches the loader, so the value on the
    ''' row depends on what the loader stored.
    ''' </summary>
    Public Property MostrarValorEmDolar As Boolean
    ''' <summary>
    ''' Payment term, instalment count and interest rate arrive as numbers from the loader and are
    ''' stored unformatted. No text counterpart for them is declared in this class.
    ''' </summary>
    Public Property PrazoDePagamento As Integer
    Public Property NumeroDePrestacoes As Integer
    Public Property PrazoTaxaDeJuros As Double
    ''' <summary>
    ''' Numeracao is the one per-line value produced here rather than copied. The listing loops
    ''' build it from their running counter and then reuse it for CoodigoProdutoManual.
    ''' </summary>
    Public Property Numeracao As String

    ''' <summary>
    ''' CodigoProduto keeps the loader's code, while the manual code column receives Numeracao
    ''' instead, so the two can differ on the same row.
    ''' </summary>
    Public Property CodigoProduto As String
    Public Property NomeProduto As String


    ''' <summary>
    ''' Company identity and contact fields are copied from each loader line onto every row in both
    ''' branches, so a layout can bind them from any row it prints.
    ''' </summary>
    Public Property NifDaEmpresa As String
    Public Property EnderecoDaEmpresa As String
    Public Property EmailDaEmpresa As String
    Public Property TituloDoRelatorio As String

    ''' <summary>
    ''' CabecalhoDoRelatorio is copied from the loader line, so any header text is composed there
    ''' and not in this class.
    ''' </summary>
    Public Property CabecalhoDoRelatorio As String
    Public Property GlobalTransportadosDaPaginaPagina1 As String
    Public Property GlobalTransportadosDaPaginaPagina2 As String
    Public Property GlobalaTransportarPapraPagina2 As String
    Public Property GlobalaTransportarPapraPagina3 As String

    ''' <summary>
    ''' These Inf and Observacao fields hold prepared text blocks taken whole from the loader. The
    ''' row does not join, wrap or trim them.
    ''' </summary>
    Public Property ObservacaoDoRegimeDoIva As String
    Public Property InfBancariaDaEmpresa As String
    ''' <summary>
    ''' Two client blocks, one for a large and one for a small header, are copied onto every row in
    ''' both branches. A layout picks the one it needs.
    ''' </summary>
    Public Property InfDoClienteParaCabecalhoGrande As String
    Public Property InfDoClienteParaCabecalhoPequeno As String
    Public Property InfSobreDivida As String
    ''' <summary>
    ''' InfDe2Via comes from the loader, which receives Via50, Numero_da_via50 and
    ''' Motrar_Expressao_de_segunda_via50. This class never reads those three arguments itself.
    ''' </summary>
    Public Property InfDe2Via As String
    Public Property InfoAnulamento As String
    Public Property InfEnderecoDetalhaCli As String

    ''' <summary>
    ''' Bank nicknames, IBANs and account numbers are one string each, so several banks can only
    ''' appear as text the loader has already combined.
    ''' </summary>
    Public Property BancosTodosApelidos As String
    Public Property BancosIbans As String
    Public Property BancosTodasContas As String
    Public Property DadoTelefonico As String
    ''' <summary>
    ''' Logo, background and logo path are plain strings. The row carries them as text, and no image
    ''' is loaded in this file.
    ''' </summary>
    Public Property LogoDaEmpresa As String
    Public Property FotoDoFundo As String
    Public Property CaminhoLogo1 As String
    Public Property ObservacaoDeImpostos01 As String
    ''' <summary>
    ''' Warranty months and end date are copied whatever the value of Mostrar_texto_de_garantia50.
    ''' That argument only reaches the loaders, so any hiding of warranty text happens there.
    ''' </summary>
    Public Property TempoDeGarantiaEmMeses As String
    Public Property DataFimGarantia As String

    ''' <summary>
    ''' NarrativaDaFactura, NarrativaDataEntrega and OrigemNarracao are copied in both branches.
    ''' Their wording is decided by the loader.
    ''' </summary>
    Public Property NarrativaDaFactura As String
    Public Property NarrativaDataEntrega As String
    Public Property NarrativaNotaDeGarantia As String
    Public Property OrigemNarracao As String

    Public Property FactPeqDescicao As String

    ''' <summary>
    ''' The dollar legend, dollar value and currency-and-rate texts are produced by the loader,
    ''' which receives CodigoDaMoedaPadrao50 and the dollar flag. The row only carries them.
    ''' </summary>
    Public Property AuxNomeProdutoDetalhadoFP As String
    Public Property InfoDolarLegenda As String
    Public Property InfoDolarValor As String
    Public Property InfoMoedaAndCambio As String

    Public Property LegendaModoDeUso As String
    ''' <summary>
    ''' The colour value for the layout is a string supplied by the loader. The loaders are the only
    ''' code here that receive Modelo_da_factura50.
    ''' </summary>
    Public Property AuxCorDoModeloDaFactura As String
    Public Property InfoCertificadoAGT As String
    Public Property RodapePublicidadeJALNEVAN As String
    Public Property TextoModeloFactura As String

    ''' <summary>
    ''' General exchange-rate text, farewell footer and proforma text are copied in both branches
    ''' after the numeric and total fields. None of them is read back inside the loops.
    ''' </summary>
    Public Property InfoCambioDoDolarGeral As String
    Public Property RodapeDespedida1 As String
    Public Property TextoDeProformidade As String


    ''' <summary>
    ''' OrigemDoDocumento is copied unchanged. The activity code that picks the branch is never
    ''' stored on the row, so this field is the only origin value the layout sees.
    ''' </summary>
    Public Property OrigemDoDocumento As String


    'CONSIGNAÇAO 

    Public Property TaxaDoIVA As Double
    ''' <summary>
    ''' TaxaDoIVA is the numeric rate and this is its text. The combined rates column is built from
    ''' the text form, so changing only the number on a row does not change what that column prints.
    ''' </summary>
    Public Property TaxaDoIVAString As String

    ''' <summary>
    ''' Exemption reason, composite reason and the plain and suffixed codes are all kept on the row,
    ''' copied unchanged from the loader.
    ''' </summary>
    Public Property MotivoIsencao As String
    Public Property MotivoIsencaoComposto As String

    Public Property CodigoDoMotIsencao As String
    Public Property CodigoDoMotIsencaoSufixado As String

    ''' <summary>
    ''' The document currency code is copied from the loader line. This class never compares it with
    ''' CodigoDaMoedaPadrao50.
    ''' </summary>
    Public Property CodigoDaMoedaDoDocumento As String

    ''' <summary>
    ''' The unit price figures are Doubles precomputed by the loader. Nothing here recalculates or
    ''' cross-checks them, so a change to discount or consumption tax rules belongs in the loaders.
    ''' </summary>
    Public Property PUnitarioSemDescontado As Double
    Public Property DescontoComercialUnitario As Double
    Public Property DescontoComercialUnitarioPercentual As Double
    Public Property DescontoComercialUnitarioPercentualTexto As String
    Public Property PUnitarioComDescontoSemIc As Double
    Public Property ImpostoConsumoUnitario As Double
    Public Property PUnitarioComDescontoComIC As Double


    ''' <summary>
    ''' These are the formatted counterparts of the unit Doubles above. They are copied from the
    ''' loader rather than formatted here, so their number format is set by the loader.
    ''' </summary>
    Public Property PUintarioSemDescontoSemIcTexto As String
    Public Property DescontoComercialUnitarioTexto As String
    Public Property PUintarioComDescontoSemIcTexto As String
    Public Property PUintarioComDescontoComIcTexto As String


    ''' <summary>
    ''' Taxable and non-taxable amounts exist per line and as totals. Both pairs are copied from
    ''' each line object in both branches.
    ''' </summary>
    Public Property ValorTributavel As Double
    Public Property ValorNaoTributavel As Double

    ''' <summary>
    ''' QtdProduto is the numeric quantity. The combined quantities column joins QtdProdutoTexto
    ''' instead, so it shows the loader's text form.
    ''' </summary>
    Public Property QtdProduto As Double
    Public Property QtdProdutoTexto As String
    Public Property NomeUnidade As String

    ''' <summary>
    ''' Line totals before and after discount and consumption tax are kept as Doubles. Only
    ''' PTotalComDescontoComIcTexto from the text group reaches a combined column.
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
    ''' TotalTributavel and TotalNaoTributavel are copied from every line object. The loops never
    ''' sum them, so any summing is done by the loader.
    ''' </summary>
    Public Property TotalTributavel As Double
    Public Property TotalNaoTributavel As Double

    ''' <summary>
    ''' The amount-in-words texts with dollar values are copied unchanged. They do not take part in
    ''' the concatenations.
    ''' </summary>
    Public Property TextoLegendaPorExtensoComDolar As String
    Public Property TextoValorPorExtensoComDolar As String

    'AQUI E GLOBAL NA VENDA 

    Public Property GlobalTotalSemDescontoTexto As String
    ''' <summary>
    ''' These formatted document totals are single fields. GlobalTotalSemDescontoTexto is also the
    ''' first value in the five-entry totals block built in each loop.
    ''' </summary>
    Public Property GlobalTotalComDescontoSemIcTexto As String
    Public Property GlobalTotalComDescontoComIcTexto As String
    Public Property GlobalValorLiquidoSemAdiantaTexto As String

    ''' <summary>
    ''' Retention at source and its text are copied in both branches, but neither enters the totals
    ''' block built from the Global texts.
    ''' </summary>
    Public Property GlobalRetencaoNaFonte As Double
    Public Property GlobalRetencaoNaFonteTexto As String


    ''' <summary>
    ''' The advance values here are separate from GlobalValorAdiantadoTexto, which is the fifth
    ''' value of the totals block.
    ''' </summary>
    Public Property GlobalAdiantadoAdiantado As Double
    Public Property GlobalValorAdiantadoTexto As String
    Public Property GlobalAdiantadoAdiantadoTexto As String



    ''' <summary>
    ''' The net amount texts and both Duplo fields are text only. Their amounts are decided by the
    ''' loader.
    ''' </summary>
    Public Property GlobalValorLiquidoTexto As String 'DISTO DESCONTANDO O QUE FOI ADIANTADO E TAMBEM O 
    Public Property GlobalValorLiquidoDuploTexto As String 'DISTO DESCONTANDO O QUE FOI ADIANTADO E TAMBEM O 
    Public Property GlobalValorLiquidoDuploLegenda As String
    'IMPOSTO DEPOIS DE POR O PAGAMENTO DESCONTCAMOS O QUE FOI PAGO AO CONTADO

    Public Property GlobalPagoAgora As Double
    ''' <summary>
    ''' Amounts paid now and on credit come as a number and a text each. GlobalValorPagoTexto and
    ''' GlobalValorApagarAprazoTexto are further text fields, also copied from the loader.
    ''' </summary>
    Public Property GlobalPagoAgoraTexto As String
    Public Property GlobalValorPagoTexto As String


    Public Property GlobalAprazo As Double
    Public Property GlobalAprazoTexto As String
    Public Property GlobalValorApagarAprazoTexto As String

    ''' <summary>
    ''' GlobalDescontoComercialTexto, GlobalDescontoFinanceiroTexto and GlobalImpostoConsumoTexto
    ''' are the second, third and fourth values of the totals block.
    ''' </summary>
    Public Property GlobalImpostoConsumoTexto As String
    Public Property GlobalDescontoFinanceiroTexto As String
    Public Property GlobalDescontoComercialTexto As String
    Public Property GlobalDescontoTodosTexto As String
    Public Property GlobalTotalTributavelTexto As String
    Public Property GlobalTotalNaoTributavelTexto As String

    ''' <summary>
    ''' Amounts in words exist for AOA, for the default currency and for USD. All three and
    ''' ApelidoDaMoedaPadrao are copied from the loader.
    ''' </summary>
    Public Property GlobalPorExtensoTextoAOA As String


    Public Property GlobalPorExtensoTextoPADRAO As String
    Public Property ApelidoDaMoedaPadrao As String
    Public Property GlobalPorExtensoTextoUSD As String

    ''' <summary>
    ''' The dollar total comes as a number, a text and a legend. All three are copied, some of them
    ''' twice, from the same source property.
    ''' </summary>
    Public Property GlobalTotalGeralEmDolar As Double
    Public Property GlobalTotalGeralEmDolarTexto As String
    Public Property GlobalTotalGeralEmDolarTextoLegenda As String

    Public Property GlobalValorEntregueTexto As String
    ''' <summary>
    ''' Cash handed over and change are kept per currency as number and text pairs, all copied from
    ''' the loader line.
    ''' </summary>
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
    ''' Page totals, running page totals and the dollar rate are copied as the loader set them. The
    ''' row does not count lines per page, so any page split they reflect comes from the loader.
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

    ''' <summary>
    ''' The second Duplo text and legend pair is copied in both branches. No other code in this file
    ''' reads them.
    ''' </summary>
    Public Property GlobalValorLiquidoDuploTexto2 As String 'DISTO DESCONTANDO O QUE FOI ADIANTADO E TAMBEM O 
    Public Property GlobalValorLiquidoDuploLegenda2 As String

    ''' <summary>
    ''' These initial values apply to any row made with New. They stay on returned rows for every
    ''' property the listing function does not assign.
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
    ''' NomeServicoCoIsencao, ObservacaoGeralDaFactura and NumeroDaFacturaAGTEXTERNO keep these
    ''' initial values on rows from the product branch, which leaves them unassigned.
    ''' </summary>
    Public Property NomeServicoCoIsencao As String = "kkkk"
    Public Property ObservacaoGeralDaFactura As String = "kkkk"
    Public Property NumeroDaFacturaAGTEXTERNO As String = "kkkkk"
    ''' <summary>
    ''' The two comment zones are copied from the loader in both branches, right after
    ''' CoodigoProdutoManual is set.
    ''' </summary>
    Public Property ComentarioZona1 As String
    Public Property ComentarioZona2 As String


    ''' <summary>
    ''' Returns the report rows for one sale. Actividade_VD_PS50 chooses the source. "VD" or
    ''' "VENDA", in any letter case, read product lines. Any other value, including an empty string,
    ''' reads service lines. With MonoRegisto50 True the result holds at most one row, the last one,
    ''' which carries the combined columns for every line. With False there is one row per line. A
    ''' sale with no lines gives an empty list in both modes. The display flags are passed through
    ''' to the line loader unchanged.
    ''' </summary>
    Public Shared Function LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(Actividade_VD_PS50 As String, Codigo_da_Venda50 As String, Via50 As String, Numero_da_via50 As Integer, Mostrar_Valor_por_Extenso50 As Boolean, Mostrar_Valor_Em_Dolar50 As Boolean, Motrar_Expressao_de_segunda_via50 As Boolean, Modelo_da_factura50 As String, CodigoDaMoedaPadrao50 As String, MonoRegisto50 As Boolean, Optional Mostrar_texto_de_garantia50 As Boolean = False) As List(Of FacturaProformaUniversalRELATORIO)
        ' The result list is local, so repeated calls share no rows. Both branches add to this
        ' same list, and it is the only object returned.
        Dim _List As New List(Of FacturaProformaUniversalRELATORIO)


        ' This test is an exclusion, not a match on a service code. Any activity code other than
        ' these two falls into the service branch unless it is added here.
        If UCase(Actividade_VD_PS50) <> "VD" And UCase(Actividade_VD_PS50) <> "VENDA" Then
            ' Some examples of the test above: "vd" and "Venda" go to the product branch because
            ' UCase folds case first. " VD" with a space, "V" and "PS" come here because the value
            ' is not trimmed.
            Dim ListaDeProdutosDaVendaServico As New List(Of FactServicoRELATORIO)

            ' The service loader takes a leading True that the product loader does not.
            ' MonoRegisto50 is passed to neither loader, so the single-row reduction happens only
            ' in this method. The empty list created on the line above is replaced by this result.
            ListaDeProdutosDaVendaServico = FactServicoRELATORIO.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(True, Codigo_da_Venda50, Via50, Numero_da_via50, Mostrar_Valor_por_Extenso50, Mostrar_Valor_Em_Dolar50, Motrar_Expressao_de_segunda_via50, Modelo_da_factura50, CodigoDaMoedaPadrao50, Mostrar_texto_de_garantia50)
            ' The counter starts at 0 and is raised before use, so numbering starts at 1 on every
            ' call. It keeps counting even when single-row mode clears the list.
            Dim CONTAGEM As Integer = 0
            ' Each accumulator starts empty on every call and exists only in this branch. The
            ' first line therefore never gets a leading break.
            Dim TODOS_OS_NOMES As String = ""
            Dim TODAS_AS_QUANTIDADES As String = ""
            Dim TODOS_OS_DESCONTOSPberc As String = ""
            Dim TODAS_AS_TAXAS_IVA As String = ""

            Dim TODOS_PRECOSUNI As String = ""
            Dim TODOS_PRECOSTOTAIS As String = ""
            ' These two are overwritten on each pass rather than appended. After the loop they
            ' hold the block built from the last line's texts.
            Dim TODAS_LEGENDASTOTAIS_FINAIS As String = ""
            Dim TODOS_TOTAIS_FINAIS As String = ""
            Dim TODOS_COODIGOS_MANU As String = ""

            ' For Each over a Nothing list raises a NullReferenceException, so the loader must
            ' return a list object, even an empty one.
            For Each AuxilarVendaProduto As FactServicoRELATORIO In ListaDeProdutosDaVendaServico
                'antes de adicionar vamos concatenar os nomes 
                CONTAGEM = CONTAGEM + 1

                ' A new row per line keeps per-line values from leaking between rows. Only the
                ' accumulators carry information from one line to the next.
                Dim NovaVendaRELATORIO As New FacturaProformaUniversalRELATORIO

                ' Numeracao comes from the loop counter, not from the source line. It follows the
                ' order in which the loader returned the lines.
                NovaVendaRELATORIO.Numeracao = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(CONTAGEM, 3)

                NovaVendaRELATORIO.BancosIbans = AuxilarVendaProduto.BancosIbans
                NovaVendaRELATORIO.ObservacaoDoRegimeDoIva = AuxilarVendaProduto.ObservacaoDoRegimeDoIva
                NovaVendaRELATORIO.CambioDoDolarTexto = AuxilarVendaProduto.CambioDoDolarTexto

                NovaVendaRELATORIO.InfoAnulamento = AuxilarVendaProduto.InfoAnulamento


                ' The service name goes into NomeProduto so the report reads one name field for
                ' both kinds of line. The combined names column below uses NomeServicoCoIsencao
                ' instead.
                NovaVendaRELATORIO.NomeProduto = AuxilarVendaProduto.NomeServico
                ' NomeUnidade is copied but not joined into any combined column, so the unit
                ' appears only as a single-line field.
                NovaVendaRELATORIO.NomeUnidade = AuxilarVendaProduto.NomeUnidade
                NovaVendaRELATORIO.MotivoIsencao = AuxilarVendaProduto.MotivoIsencao


                NovaVendaRELATORIO.CodigoDoMotIsencao = AuxilarVendaProduto.CodigoDoMotIsencao
                NovaVendaRELATORIO.MotivoIsencaoComposto = AuxilarVendaProduto.MotivoIsencaoComposto
                NovaVendaRELATORIO.NomeServicoCoIsencao = AuxilarVendaProduto.NomeServicoCoIsencao

                NovaVendaRELATORIO.CodigoProduto = AuxilarVendaProduto.CodigoProduto

                ' The numeric line values are copied one to one. No arithmetic happens in this
                ' loop, so a wrong amount on the report traces back to the loader.
                NovaVendaRELATORIO.PUnitarioSemDescontado = AuxilarVendaProduto.PUnitarioSemDescontado

                NovaVendaRELATORIO.QtdProduto = AuxilarVendaProduto.QtdProduto

                NovaVendaRELATORIO.TaxaDoIVA = AuxilarVendaProduto.TaxaDoIVA
                NovaVendaRELATORIO.ImpostoConsumoUnitario = AuxilarVendaProduto.ImpostoConsumoUnitario

                NovaVendaRELATORIO.DescontoComercialUnitario = AuxilarVendaProduto.DescontoComercialUnitario
                NovaVendaRELATORIO.DescontoComercialUnitarioPercentual = AuxilarVendaProduto.DescontoComercialUnitarioPercentual

                NovaVendaRELATORIO.PUnitarioComDescontoSemIc = AuxilarVendaProduto.PUnitarioComDescontoSemIc
                NovaVendaRELATORIO.PUnitarioComDescontoComIC = AuxilarVendaProduto.PUnitarioComDescontoComIC

                NovaVendaRELATORIO.PTotalSemDesconto = AuxilarVendaProduto.PTotalSemDesconto
                NovaVendaRELATORIO.DescontoComercialTotal = AuxilarVendaProduto.DescontoComercialTotal
                NovaVendaRELATORIO.PTotalComDescontoSemIC = AuxilarVendaProduto.PTotalComDescontoSemIC
                NovaVendaRELATORIO.ImpostoConsumoTotal = AuxilarVendaProduto.ImpostoConsumoTotal
                NovaVendaRELATORIO.PTotalComDescontoComIC = AuxilarVendaProduto.PTotalComDescontoComIC


                ' The text forms must be copied before the concatenation below, because it reads
                ' them from NovaVendaRELATORIO and not from the loader line. Moved below it, they
                ' would be joined as Nothing, which concatenates as an empty string.
                NovaVendaRELATORIO.PUintarioSemDescontoSemIcTexto = AuxilarVendaProduto.PUintarioSemDescontoSemIcTexto

                NovaVendaRELATORIO.DescontoComercialUnitarioTexto = AuxilarVendaProduto.DescontoComercialUnitarioTexto
                NovaVendaRELATORIO.DescontoComercialUnitarioPercentualTexto = AuxilarVendaProduto.DescontoComercialUnitarioPercentualTexto

                NovaVendaRELATORIO.PUintarioComDescontoSemIcTexto = AuxilarVendaProduto.PUintarioComDescontoSemIcTexto
                NovaVendaRELATORIO.PUintarioComDescontoComIcTexto = AuxilarVendaProduto.PUintarioComDescontoComIcTexto

                NovaVendaRELATORIO.QtdProdutoTexto = AuxilarVendaProduto.QtdProdutoTexto

                NovaVendaRELATORIO.PTotalSemDescontoTexto = AuxilarVendaProduto.PTotalSemDescontoTexto
                NovaVendaRELATORIO.DescontoComercialTotalTexto = AuxilarVendaProduto.DescontoComercialTotalTexto

                NovaVendaRELATORIO.PTotalComDescontoSemIcTexto = AuxilarVendaProduto.PTotalComDescontoSemIcTexto
                NovaVendaRELATORIO.PTotalComDescontoComIcTexto = AuxilarVendaProduto.PTotalComDescontoComIcTexto

                ' Document totals are copied from each line object. The totals block reads five of
                ' them back from this row, so these assignments must also stay above that block.
                NovaVendaRELATORIO.GlobalTotalSemDescontoTexto = AuxilarVendaProduto.GlobalTotalSemDescontoTexto
                NovaVendaRELATORIO.GlobalDescontoComercialTexto = AuxilarVendaProduto.GlobalDescontoComercialTexto
                NovaVendaRELATORIO.GlobalTotalComDescontoSemIcTexto = AuxilarVendaProduto.GlobalTotalComDescontoSemIcTexto
                NovaVendaRELATORIO.GlobalImpostoConsumoTexto = AuxilarVendaProduto.GlobalImpostoConsumoTexto
                NovaVendaRELATORIO.GlobalTotalComDescontoComIcTexto = AuxilarVendaProduto.GlobalTotalComDescontoComIcTexto
                NovaVendaRELATORIO.GlobalDescontoFinanceiroTexto = AuxilarVendaProduto.GlobalDescontoFinanceiroTexto
                NovaVendaRELATORIO.GlobalValorAdiantadoTexto = AuxilarVendaProduto.GlobalValorAdiantadoTexto
                NovaVendaRELATORIO.GlobalValorLiquidoSemAdiantaTexto = AuxilarVendaProduto.GlobalValorLiquidoSemAdiantaTexto
                NovaVendaRELATORIO.GlobalValorLiquidoTexto = AuxilarVendaProduto.GlobalValorLiquidoTexto
                NovaVendaRELATORIO.GlobalDescontoTodosTexto = AuxilarVendaProduto.GlobalDescontoTodosTexto
                NovaVendaRELATORIO.GlobalValorPagoTexto = AuxilarVendaProduto.GlobalValorPagoTexto
                NovaVendaRELATORIO.GlobalValorApagarAprazoTexto = AuxilarVendaProduto.GlobalValorApagarAprazoTexto
                NovaVendaRELATORIO.GlobalValorLiquidoDuploTexto2 = AuxilarVendaProduto.GlobalValorLiquidoDuploTexto2
                NovaVendaRELATORIO.GlobalValorLiquidoDuploLegenda2 = AuxilarVendaProduto.GlobalValorLiquidoDuploLegenda2

                NovaVendaRELATORIO.CodigoDaMoedaDoDocumento = AuxilarVendaProduto.CodigoDaMoedaDoDocumento
                ' Page total values and their texts are copied in pairs. Only the texts are meant
                ' for display, and the Doubles are not summed here.
                NovaVendaRELATORIO.UniversalTotalDaPagina1 = AuxilarVendaProduto.UniversalTotalDaPagina1
                NovaVendaRELATORIO.UniversalTotalDaPagina2 = AuxilarVendaProduto.UniversalTotalDaPagina2
                NovaVendaRELATORIO.UniversalTotalDaPagina3 = AuxilarVendaProduto.UniversalTotalDaPagina3
                NovaVendaRELATORIO.UniversalTotalDaPaginaAte2 = AuxilarVendaProduto.UniversalTotalDaPaginaAte2
                NovaVendaRELATORIO.UniversalTotalDaPaginaAte3 = AuxilarVendaProduto.UniversalTotalDaPaginaAte3
                NovaVendaRELATORIO.UniversalTotalDaPagina1Texto = AuxilarVendaProduto.UniversalTotalDaPagina1Texto
                NovaVendaRELATORIO.UniversalTotalDaPagina2Texto = AuxilarVendaProduto.UniversalTotalDaPagina2Texto
                NovaVendaRELATORIO.UniversalTotalDaPagina3Texto = AuxilarVendaProduto.UniversalTotalDaPagina3Texto
                NovaVendaRELATORIO.UniversalTotalDaPaginaAte2Texto = AuxilarVendaProduto.UniversalTotalDaPaginaAte2Texto
                NovaVendaRELATORIO.UniversalTotalDaPaginaAte3Texto = AuxilarVendaProduto.UniversalTotalDaPaginaAte3Texto

                ' The dollar rate, dollar total and per-currency cash and change values are copied
                ' unchanged. None of them enters a combined column.
                NovaVendaRELATORIO.CambioDoDolar = AuxilarVendaProduto.CambioDoDolar
                NovaVendaRELATORIO.CambioDoDolarTexto = AuxilarVendaProduto.CambioDoDolarTexto
                NovaVendaRELATORIO.GlobalTotalGeralEmDolar = AuxilarVendaProduto.GlobalTotalGeralEmDolar
                NovaVendaRELATORIO.GlobalTotalGeralEmDolarTexto = AuxilarVendaProduto.GlobalTotalGeralEmDolarTexto
                NovaVendaRELATORIO.GlobalTotalGeralEmDolarTextoLegenda = AuxilarVendaProduto.GlobalTotalGeralEmDolarTextoLegenda
                NovaVendaRELATORIO.GlobalValorEntregueAOA = AuxilarVendaProduto.GlobalValorEntregueAOA
                NovaVendaRELATORIO.GlobalValorEntregueAOATexto = AuxilarVendaProduto.GlobalValorEntregueAOATexto
                NovaVendaRELATORIO.GlobalValorEntregueUSD = AuxilarVendaProduto.GlobalValorEntregueUSD
                NovaVendaRELATORIO.GlobalValorEntregueUSDTexto = AuxilarVendaProduto.GlobalValorEntregueUSDTexto
                NovaVendaRELATORIO.GlobalTrocoAOA = AuxilarVendaProduto.GlobalTrocoAOA
                NovaVendaRELATORIO.GlobalTrocoAOATexto = AuxilarVendaProduto.GlobalTrocoAOATexto
                NovaVendaRELATORIO.GlobalTrocoUSD = AuxilarVendaProduto.GlobalTrocoUSD
                NovaVendaRELATORIO.GlobalTrocoUSDTexto = AuxilarVendaProduto.GlobalTrocoUSDTexto
                ' CDbl raises an InvalidCastException if the source value cannot be converted to
                ' Double. The product branch assigns this field without a conversion.
                NovaVendaRELATORIO.GlobalRetencaoNaFonte = CDbl(AuxilarVendaProduto.GlobalRetencaoNaFonte)
                ' These texts feed no combined column. They are copied only for use as single
                ' fields.
                NovaVendaRELATORIO.GlobalRetencaoNaFonteTexto = AuxilarVendaProduto.GlobalRetencaoNaFonteTexto
                NovaVendaRELATORIO.GlobalAdiantadoAdiantado = AuxilarVendaProduto.GlobalAdiantadoAdiantado
                NovaVendaRELATORIO.GlobalAdiantadoAdiantadoTexto = AuxilarVendaProduto.GlobalAdiantadoAdiantadoTexto
                NovaVendaRELATORIO.GlobalPagoAgora = AuxilarVendaProduto.GlobalPagoAgora
                NovaVendaRELATORIO.GlobalPagoAgoraTexto = AuxilarVendaProduto.GlobalPagoAgoraTexto
                NovaVendaRELATORIO.GlobalAprazo = AuxilarVendaProduto.GlobalAprazo
                NovaVendaRELATORIO.GlobalAprazoTexto = AuxilarVendaProduto.GlobalAprazoTexto
                ' The amounts in words for AOA and USD are copied next to the default-currency
                ' version assigned a few lines below.
                NovaVendaRELATORIO.GlobalPorExtensoTextoAOA = AuxilarVendaProduto.GlobalPorExtensoTextoAOA
                NovaVendaRELATORIO.GlobalPorExtensoTextoUSD = AuxilarVendaProduto.GlobalPorExtensoTextoUSD
                NovaVendaRELATORIO.InfoDolarLegenda = AuxilarVendaProduto.InfoDolarLegenda
                NovaVendaRELATORIO.InfoDolarValor = AuxilarVendaProduto.InfoDolarValor
                NovaVendaRELATORIO.ApelidoDaMoedaPadrao = AuxilarVendaProduto.ApelidoDaMoedaPadrao
                NovaVendaRELATORIO.ObservacaoGeralDaFactura = AuxilarVendaProduto.ObservacaoGeralDaFactura

                ' From here to TextoModeloFactura the copies are header, footer, client and
                ' company data. Their order does not matter, except for TaxaDoIVAString, which the
                ' rates column reads later.
                NovaVendaRELATORIO.InfoMoedaAndCambio = AuxilarVendaProduto.InfoMoedaAndCambio
                NovaVendaRELATORIO.GlobalPorExtensoTextoPADRAO = AuxilarVendaProduto.GlobalPorExtensoTextoPADRAO
                NovaVendaRELATORIO.GlobalTrocoPADRAOTexto = AuxilarVendaProduto.GlobalTrocoPADRAOTexto
                NovaVendaRELATORIO.GlobalTotalGeralEmDolarTextoLegenda = AuxilarVendaProduto.GlobalTotalGeralEmDolarTextoLegenda
                NovaVendaRELATORIO.GlobalTotalGeralEmDolarTexto = AuxilarVendaProduto.GlobalTotalGeralEmDolarTexto
                NovaVendaRELATORIO.GlobalPorExtensoTextoPADRAO = AuxilarVendaProduto.GlobalPorExtensoTextoPADRAO
                NovaVendaRELATORIO.GlobalTrocoPADRAOTexto = AuxilarVendaProduto.GlobalTrocoPADRAOTexto
                NovaVendaRELATORIO.InfoCambioDoDolarGeral = AuxilarVendaProduto.InfoCambioDoDolarGeral
                NovaVendaRELATORIO.InfoMoedaAndCambio = AuxilarVendaProduto.InfoMoedaAndCambio
                NovaVendaRELATORIO.GlobalValorLiquidoDuploTexto = AuxilarVendaProduto.GlobalValorLiquidoDuploTexto
                NovaVendaRELATORIO.GlobalValorLiquidoDuploLegenda = AuxilarVendaProduto.GlobalValorLiquidoDuploLegenda
                NovaVendaRELATORIO.MostrarValorEmDolar = AuxilarVendaProduto.MostrarValorEmDolar
                NovaVendaRELATORIO.NumeroDePrestacoes = AuxilarVendaProduto.NumeroDePrestacoes
                NovaVendaRELATORIO.PrazoDePagamento = AuxilarVendaProduto.PrazoDePagamento
                NovaVendaRELATORIO.HoraVenda = AuxilarVendaProduto.HoraVenda
                NovaVendaRELATORIO.DataVenda = AuxilarVendaProduto.DataVenda
                NovaVendaRELATORIO.DataHoraVenda = AuxilarVendaProduto.DataHoraVenda
                NovaVendaRELATORIO.DataPrazoPgmto = AuxilarVendaProduto.DataPrazoPgmto
                NovaVendaRELATORIO.CodigoDaVenda = AuxilarVendaProduto.CodigoDaVenda
                NovaVendaRELATORIO.NumeroDaFacturaAGT = AuxilarVendaProduto.NumeroDaFacturaAGT
                NovaVendaRELATORIO.NumeroDaFacturaAGTEXTERNO = AuxilarVendaProduto.NumeroDaFacturaAGTEXTERNO
                NovaVendaRELATORIO.OrigemDoDocumento = AuxilarVendaProduto.OrigemDoDocumento
                NovaVendaRELATORIO.CodigoDoMotIsencao = AuxilarVendaProduto.CodigoDoMotIsencao
                NovaVendaRELATORIO.CodigoDoMotIsencaoSufixado = AuxilarVendaProduto.CodigoDoMotIsencaoSufixado
                NovaVendaRELATORIO.MotivoIsencaoComposto = AuxilarVendaProduto.MotivoIsencaoComposto
                NovaVendaRELATORIO.MotivoIsencao = AuxilarVendaProduto.MotivoIsencao
                NovaVendaRELATORIO.DataFimGarantia = AuxilarVendaProduto.DataFimGarantia
                NovaVendaRELATORIO.TempoDeGarantiaEmMeses = AuxilarVendaProduto.TempoDeGarantiaEmMeses
                NovaVendaRELATORIO.FactPeqDescicao = AuxilarVendaProduto.FactPeqDescicao
                NovaVendaRELATORIO.ValorTributavel = AuxilarVendaProduto.ValorTributavel
                NovaVendaRELATORIO.ValorNaoTributavel = AuxilarVendaProduto.ValorNaoTributavel
                NovaVendaRELATORIO.TotalTributavel = AuxilarVendaProduto.TotalTributavel
                NovaVendaRELATORIO.TotalNaoTributavel = AuxilarVendaProduto.TotalNaoTributavel
                NovaVendaRELATORIO.GlobalTotalTributavelTexto = AuxilarVendaProduto.GlobalTotalTributavelTexto
                NovaVendaRELATORIO.GlobalTotalNaoTributavelTexto = AuxilarVendaProduto.GlobalTotalNaoTributavelTexto
                NovaVendaRELATORIO.OrigemNarracao = AuxilarVendaProduto.OrigemNarracao
                NovaVendaRELATORIO.InfoAnulamento = AuxilarVendaProduto.InfoAnulamento
                NovaVendaRELATORIO.EstadoDeAnulado = AuxilarVendaProduto.EstadoDeAnulado
                NovaVendaRELATORIO.ObservacaoDeImpostos01 = AuxilarVendaProduto.ObservacaoDeImpostos01
                NovaVendaRELATORIO.PrazoDePagamento = AuxilarVendaProduto.PrazoDePagamento
                NovaVendaRELATORIO.PrazoTaxaDeJuros = AuxilarVendaProduto.PrazoTaxaDeJuros
                NovaVendaRELATORIO.NumeroDePrestacoes = AuxilarVendaProduto.NumeroDePrestacoes
                NovaVendaRELATORIO.InfSobreDivida = AuxilarVendaProduto.InfSobreDivida
                NovaVendaRELATORIO.InfDe2Via = AuxilarVendaProduto.InfDe2Via
                NovaVendaRELATORIO.NarrativaDaFactura = AuxilarVendaProduto.NarrativaDaFactura
                NovaVendaRELATORIO.TextoLegendaPorExtensoComDolar = AuxilarVendaProduto.TextoLegendaPorExtensoComDolar
                NovaVendaRELATORIO.TextoValorPorExtensoComDolar = AuxilarVendaProduto.TextoValorPorExtensoComDolar
                NovaVendaRELATORIO.InfDoClienteParaCabecalhoGrande = AuxilarVendaProduto.InfDoClienteParaCabecalhoGrande
                NovaVendaRELATORIO.InfDoClienteParaCabecalhoPequeno = AuxilarVendaProduto.InfDoClienteParaCabecalhoPequeno
                NovaVendaRELATORIO.ObservacaoDoRegimeDoIva = AuxilarVendaProduto.ObservacaoDoRegimeDoIva
                NovaVendaRELATORIO.NomeCliente = AuxilarVendaProduto.NomeCliente
                NovaVendaRELATORIO.InfEnderecoDetalhaCli = AuxilarVendaProduto.InfEnderecoDetalhaCli
                ' TaxaDoIVAString must be set before the concatenation, because the rates column
                ' reads it from this row. It is the only value in this stretch that the loop reads
                ' back.
                NovaVendaRELATORIO.TaxaDoIVAString = AuxilarVendaProduto.TaxaDoIVAString
                NovaVendaRELATORIO.AuxNomeProdutoDetalhadoFP = AuxilarVendaProduto.AuxNomeProdutoDetalhadoFP
                NovaVendaRELATORIO.CaminhoLogo1 = AuxilarVendaProduto.CaminhoLogo1
                NovaVendaRELATORIO.RodapePublicidadeJALNEVAN = AuxilarVendaProduto.RodapePublicidadeJALNEVAN
                NovaVendaRELATORIO.InfoCertificadoAGT = AuxilarVendaProduto.InfoCertificadoAGT
                NovaVendaRELATORIO.NomeCompletoDoUsuario = AuxilarVendaProduto.NomeCompletoDoUsuario
                NovaVendaRELATORIO.NomeDeUsuario = AuxilarVendaProduto.NomeDeUsuario
                NovaVendaRELATORIO.NarrativaDataEntrega = AuxilarVendaProduto.NarrativaDataEntrega
                NovaVendaRELATORIO.BancosTodosApelidos = AuxilarVendaProduto.BancosTodosApelidos
                NovaVendaRELATORIO.BancosTodasContas = AuxilarVendaProduto.BancosTodasContas
                NovaVendaRELATORIO.BancosIbans = AuxilarVendaProduto.BancosIbans
                NovaVendaRELATORIO.LegendaModoDeUso = AuxilarVendaProduto.LegendaModoDeUso
                NovaVendaRELATORIO.NifDaEmpresa = AuxilarVendaProduto.NifDaEmpresa
                NovaVendaRELATORIO.EmailDaEmpresa = AuxilarVendaProduto.EmailDaEmpresa
                NovaVendaRELATORIO.DadoTelefonico = AuxilarVendaProduto.DadoTelefonico
                NovaVendaRELATORIO.EnderecoDaEmpresa = AuxilarVendaProduto.EnderecoDaEmpresa
                NovaVendaRELATORIO.NomeDaEmpresa = AuxilarVendaProduto.NomeDaEmpresa
                NovaVendaRELATORIO.LogoDaEmpresa = AuxilarVendaProduto.LogoDaEmpresa
                NovaVendaRELATORIO.FotoDoFundo = AuxilarVendaProduto.FotoDoFundo
                NovaVendaRELATORIO.CabecalhoDoRelatorio = AuxilarVendaProduto.CabecalhoDoRelatorio
                NovaVendaRELATORIO.InfBancariaDaEmpresa = AuxilarVendaProduto.InfBancariaDaEmpresa
                NovaVendaRELATORIO.DataAssinatura = AuxilarVendaProduto.DataAssinatura
                NovaVendaRELATORIO.DataDeAgora = AuxilarVendaProduto.DataDeAgora
                NovaVendaRELATORIO.RodapeDespedida1 = AuxilarVendaProduto.RodapeDespedida1
                ' Model colour, proforma text and model text close the header and footer copies.
                ' They are the same kind of loader-supplied strings as the fields above.
                NovaVendaRELATORIO.AuxCorDoModeloDaFactura = AuxilarVendaProduto.AuxCorDoModeloDaFactura
                NovaVendaRELATORIO.TextoDeProformidade = AuxilarVendaProduto.TextoDeProformidade
                NovaVendaRELATORIO.TextoModeloFactura = AuxilarVendaProduto.TextoModeloFactura


                ' The manual code column shows the line number, replacing the "Total final"
                ' default. CodigoProduto keeps the code that came from the source line.
                NovaVendaRELATORIO.CoodigoProdutoManual = NovaVendaRELATORIO.Numeracao
                ' The comment zones are copied after the manual code. Nothing later in the loop
                ' reads them.
                NovaVendaRELATORIO.ComentarioZona1 = AuxilarVendaProduto.ComentarioZona1
                NovaVendaRELATORIO.ComentarioZona2 = AuxilarVendaProduto.ComentarioZona2


                '/////////////AGORA VAMOS FAZER TODAS AS CONCATENAÇOES 

                Dim Auxiliar As String = ""
                ' One separator decides the line break for all seven combined columns, so they
                ' stay aligned line by line. The break depends on the names column. While that
                ' column is still empty no CrLf is added, so every line needs a non-empty name for
                ' its values to start on a new line in each column.
                If TODOS_OS_NOMES <> "" Then
                    ' For the first line Auxiliar stays empty, so no column starts with a blank
                    ' entry. From the second line on, every append starts with CrLf.
                    Auxiliar = vbCrLf
                End If

                ' The combined names column takes NomeServicoCoIsencao, while the single-row name
                ' field above takes NomeServico.
                TODOS_OS_NOMES = TODOS_OS_NOMES & Auxiliar & AuxilarVendaProduto.NomeServicoCoIsencao
                ' Quantities use the row's text form, so the column shows exactly the string the
                ' loader produced for each line.
                TODAS_AS_QUANTIDADES = TODAS_AS_QUANTIDADES & Auxiliar & NovaVendaRELATORIO.QtdProdutoTexto
                ' The discount column takes the percentage text, not the discount amount.
                TODOS_OS_DESCONTOSPberc = TODOS_OS_DESCONTOSPberc & Auxiliar & NovaVendaRELATORIO.DescontoComercialUnitarioPercentualTexto
                ' Rates are joined as text with the same separator, so entry k of this column
                ' lines up with entry k of the names column.
                TODAS_AS_TAXAS_IVA = TODAS_AS_TAXAS_IVA & Auxiliar & NovaVendaRELATORIO.TaxaDoIVAString
                ' The unit price column is the price before discount and consumption tax. The
                ' total column on the next line is after both. A printed unit price times quantity
                ' therefore need not equal the printed line total.
                TODOS_PRECOSUNI = TODOS_PRECOSUNI & Auxiliar & NovaVendaRELATORIO.PUintarioSemDescontoSemIcTexto
                TODOS_PRECOSTOTAIS = TODOS_PRECOSTOTAIS & Auxiliar & NovaVendaRELATORIO.PTotalComDescontoComIcTexto

                ' The code column joins the same counter-based values as Numeracao, so its entries
                ' follow line order whatever CodigoProduto holds.
                TODOS_COODIGOS_MANU = TODOS_COODIGOS_MANU & Auxiliar & NovaVendaRELATORIO.CoodigoProdutoManual

                '///////////////////////TUDO QUE TERMINA POR Legendas e totais é para a pagina começa terminar por legendas 

                TODOS_TOTAIS_FINAIS = NovaVendaRELATORIO.GlobalTotalSemDescontoTexto & vbCrLf & NovaVendaRELATORIO.GlobalDescontoComercialTexto & vbCrLf & NovaVendaRELATORIO.GlobalDescontoFinanceiroTexto & vbCrLf & NovaVendaRELATORIO.GlobalImpostoConsumoTexto & vbCrLf & NovaVendaRELATORIO.GlobalValorAdiantadoTexto
                ' The five labels pair by position with the five values on the line above: Total
                ' Líquido with GlobalTotalSemDescontoTexto, Desconto comercial with
                ' GlobalDescontoComercialTexto, Desconto financeiro with
                ' GlobalDescontoFinanceiroTexto, Total IVA with GlobalImpostoConsumoTexto and
                ' Adiantamentos with GlobalValorAdiantadoTexto. Reordering one list without the
                ' other misaligns them.
                TODAS_LEGENDASTOTAIS_FINAIS = "Total Líquido: " & vbCrLf & "Desconto comercial:" & vbCrLf & "Desconto financeiro:" & vbCrLf & "Total IVA:" & vbCrLf & "Adiantamentos:"
                ' Assigning the accumulators after the concatenation is what makes this row
                ' include its own line. Moving these lines above the concatenation would leave
                ' each row one line short.
                NovaVendaRELATORIO.TodosNomes = TODOS_OS_NOMES
                NovaVendaRELATORIO.TodasQuantidades = TODAS_AS_QUANTIDADES
                NovaVendaRELATORIO.TodosDescontos = TODOS_OS_DESCONTOSPberc
                NovaVendaRELATORIO.TodosTaxasIva = TODAS_AS_TAXAS_IVA
                NovaVendaRELATORIO.TodosPrecosUnitarios = TODOS_PRECOSUNI
                NovaVendaRELATORIO.TodosPrecosTotais = TODOS_PRECOSTOTAIS
                ' The legends and the totals block have the same shape on every row: five entries
                ' separated by four CrLf.
                NovaVendaRELATORIO.TodosTotaisLegendas = TODAS_LEGENDASTOTAIS_FINAIS
                NovaVendaRELATORIO.TodosTotaisFactura = TODOS_TOTAIS_FINAIS
                NovaVendaRELATORIO.TodosCoodigosProdutoManual = TODOS_COODIGOS_MANU

                ' With three lines the list is cleared before the second and third Add, so it ends
                ' holding only the row built when CONTAGEM was 3.
                If MonoRegisto50 = True Then
                    _List.Clear()
                End If
                _List.Add(NovaVendaRELATORIO)

            Next

        Else


            ' This is the product branch. It repeats the row building of the service branch with
            ' these differences. The loader gets no leading flag. Names come from NomeProduto.
            ' Prices and totals are padded with Espacador77. NomeServicoCoIsencao,
            ' ObservacaoGeralDaFactura, NumeroDaFacturaAGTEXTERNO and InfSobreDivida are not
            ' copied.
            Dim ListaDeProdutosDaVenda As New List(Of FactVendaProfRELATORIO)
            ' The product loader takes nine arguments, one fewer than the service loader. The
            ' empty list created above is replaced by its result, and a Nothing result would make
            ' the loop below throw.
            ListaDeProdutosDaVenda = FactVendaProfRELATORIO.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(Codigo_da_Venda50, Via50, Numero_da_via50, Mostrar_Valor_por_Extenso50, Mostrar_Valor_Em_Dolar50, Motrar_Expressao_de_segunda_via50, Modelo_da_factura50, CodigoDaMoedaPadrao50, Mostrar_texto_de_garantia50)
            ' As in the service branch, numbering restarts at 1 on each call and keeps counting
            ' when single-row mode clears the list.
            Dim CONTAGEM As Integer = 0
            ' These accumulators are separate from the service ones and start empty. Only one
            ' branch runs per call, so they never mix.
            Dim TODOS_OS_NOMES As String = ""
            Dim TODAS_AS_QUANTIDADES As String = ""
            Dim TODOS_OS_DESCONTOSPberc As String = ""
            Dim TODAS_AS_TAXAS_IVA As String = ""

            Dim TODOS_PRECOSUNI As String = ""
            Dim TODOS_PRECOSTOTAIS As String = ""
            Dim TODAS_LEGENDASTOTAIS_FINAIS As String = ""
            Dim TODOS_TOTAIS_FINAIS As String = ""
            Dim TODOS_COODIGOS_MANU As String = ""


            ' Each product line yields one row, so before any single-row reduction the number of
            ' rows equals the loader's list count.
            For Each AuxilarVendaProduto As FactVendaProfRELATORIO In ListaDeProdutosDaVenda
                'antes de adicionar vamos concatenar os nomes 
                CONTAGEM = CONTAGEM + 1

                ' Each row is a fresh instance, so fields left unassigned in this branch hold the
                ' initial values declared on the class.
                Dim NovaVendaRELATORIO As New FacturaProformaUniversalRELATORIO

                ' The number is derived from the loop counter, so it follows the order of the
                ' loader's list, not any field of the product line.
                NovaVendaRELATORIO.Numeracao = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(CONTAGEM, 3)


                NovaVendaRELATORIO.InfoAnulamento = AuxilarVendaProduto.InfoAnulamento


                NovaVendaRELATORIO.NomeProduto = AuxilarVendaProduto.NomeProduto
                NovaVendaRELATORIO.NomeUnidade = AuxilarVendaProduto.NomeUnidade
                NovaVendaRELATORIO.MotivoIsencao = AuxilarVendaProduto.MotivoIsencao
                NovaVendaRELATORIO.CodigoDoMotIsencao = AuxilarVendaProduto.CodigoDoMotIsencao
                NovaVendaRELATORIO.MotivoIsencaoComposto = AuxilarVendaProduto.MotivoIsencaoComposto


                NovaVendaRELATORIO.CodigoProduto = AuxilarVendaProduto.CodigoProduto

                ' Numeric values are copied without conversion. Nothing here rounds or recomputes,
                ' so these Doubles reach the layout as the loader computed them.
                NovaVendaRELATORIO.PUnitarioSemDescontado = AuxilarVendaProduto.PUnitarioSemDescontado

                NovaVendaRELATORIO.QtdProduto = AuxilarVendaProduto.QtdProduto

                NovaVendaRELATORIO.TaxaDoIVA = AuxilarVendaProduto.TaxaDoIVA
                NovaVendaRELATORIO.ImpostoConsumoUnitario = AuxilarVendaProduto.ImpostoConsumoUnitario

                NovaVendaRELATORIO.DescontoComercialUnitario = AuxilarVendaProduto.DescontoComercialUnitario
                NovaVendaRELATORIO.DescontoComercialUnitarioPercentual = AuxilarVendaProduto.DescontoComercialUnitarioPercentual

                NovaVendaRELATORIO.PUnitarioComDescontoSemIc = AuxilarVendaProduto.PUnitarioComDescontoSemIc
                NovaVendaRELATORIO.PUnitarioComDescontoComIC = AuxilarVendaProduto.PUnitarioComDescontoComIC

                NovaVendaRELATORIO.PTotalSemDesconto = AuxilarVendaProduto.PTotalSemDesconto
                NovaVendaRELATORIO.DescontoComercialTotal = AuxilarVendaProduto.DescontoComercialTotal
                NovaVendaRELATORIO.PTotalComDescontoSemIC = AuxilarVendaProduto.PTotalComDescontoSemIC
                NovaVendaRELATORIO.ImpostoConsumoTotal = AuxilarVendaProduto.ImpostoConsumoTotal
                NovaVendaRELATORIO.PTotalComDescontoComIC = AuxilarVendaProduto.PTotalComDescontoComIC


                ' As in the service branch, the texts must be on the row before the concatenation,
                ' which reads QtdProdutoTexto, the percentage text and the two price texts from
                ' NovaVendaRELATORIO.
                NovaVendaRELATORIO.PUintarioSemDescontoSemIcTexto = AuxilarVendaProduto.PUintarioSemDescontoSemIcTexto

                NovaVendaRELATORIO.DescontoComercialUnitarioTexto = AuxilarVendaProduto.DescontoComercialUnitarioTexto
                NovaVendaRELATORIO.DescontoComercialUnitarioPercentualTexto = AuxilarVendaProduto.DescontoComercialUnitarioPercentualTexto

                NovaVendaRELATORIO.PUintarioComDescontoSemIcTexto = AuxilarVendaProduto.PUintarioComDescontoSemIcTexto
                NovaVendaRELATORIO.PUintarioComDescontoComIcTexto = AuxilarVendaProduto.PUintarioComDescontoComIcTexto

                NovaVendaRELATORIO.QtdProdutoTexto = AuxilarVendaProduto.QtdProdutoTexto

                NovaVendaRELATORIO.PTotalSemDescontoTexto = AuxilarVendaProduto.PTotalSemDescontoTexto
                NovaVendaRELATORIO.DescontoComercialTotalTexto = AuxilarVendaProduto.DescontoComercialTotalTexto

                NovaVendaRELATORIO.PTotalComDescontoSemIcTexto = AuxilarVendaProduto.PTotalComDescontoSemIcTexto
                NovaVendaRELATORIO.PTotalComDescontoComIcTexto = AuxilarVendaProduto.PTotalComDescontoComIcTexto

                ' The five Global texts that the totals block reads are among these. They must be
                ' assigned before that block is built further down.
                NovaVendaRELATORIO.GlobalTotalSemDescontoTexto = AuxilarVendaProduto.GlobalTotalSemDescontoTexto
                NovaVendaRELATORIO.GlobalDescontoComercialTexto = AuxilarVendaProduto.GlobalDescontoComercialTexto
                NovaVendaRELATORIO.GlobalTotalComDescontoSemIcTexto = AuxilarVendaProduto.GlobalTotalComDescontoSemIcTexto
                NovaVendaRELATORIO.GlobalImpostoConsumoTexto = AuxilarVendaProduto.GlobalImpostoConsumoTexto
                NovaVendaRELATORIO.GlobalTotalComDescontoComIcTexto = AuxilarVendaProduto.GlobalTotalComDescontoComIcTexto
                NovaVendaRELATORIO.GlobalDescontoFinanceiroTexto = AuxilarVendaProduto.GlobalDescontoFinanceiroTexto
                NovaVendaRELATORIO.GlobalValorAdiantadoTexto = AuxilarVendaProduto.GlobalValorAdiantadoTexto
                NovaVendaRELATORIO.GlobalValorLiquidoSemAdiantaTexto = AuxilarVendaProduto.GlobalValorLiquidoSemAdiantaTexto
                NovaVendaRELATORIO.GlobalValorLiquidoTexto = AuxilarVendaProduto.GlobalValorLiquidoTexto
                NovaVendaRELATORIO.GlobalDescontoTodosTexto = AuxilarVendaProduto.GlobalDescontoTodosTexto
                NovaVendaRELATORIO.GlobalValorPagoTexto = AuxilarVendaProduto.GlobalValorPagoTexto
                NovaVendaRELATORIO.GlobalValorApagarAprazoTexto = AuxilarVendaProduto.GlobalValorApagarAprazoTexto

                ' The currency code and the page totals are copied as in the service branch. Only
                ' their position among the assignments differs, and that has no effect.
                NovaVendaRELATORIO.CodigoDaMoedaDoDocumento = AuxilarVendaProduto.CodigoDaMoedaDoDocumento
                NovaVendaRELATORIO.UniversalTotalDaPagina1 = AuxilarVendaProduto.UniversalTotalDaPagina1
                NovaVendaRELATORIO.UniversalTotalDaPagina2 = AuxilarVendaProduto.UniversalTotalDaPagina2
                NovaVendaRELATORIO.UniversalTotalDaPagina3 = AuxilarVendaProduto.UniversalTotalDaPagina3
                NovaVendaRELATORIO.UniversalTotalDaPaginaAte2 = AuxilarVendaProduto.UniversalTotalDaPaginaAte2
                NovaVendaRELATORIO.UniversalTotalDaPaginaAte3 = AuxilarVendaProduto.UniversalTotalDaPaginaAte3
                NovaVendaRELATORIO.UniversalTotalDaPagina1Texto = AuxilarVendaProduto.UniversalTotalDaPagina1Texto
                NovaVendaRELATORIO.UniversalTotalDaPagina2Texto = AuxilarVendaProduto.UniversalTotalDaPagina2Texto
                NovaVendaRELATORIO.UniversalTotalDaPagina3Texto = AuxilarVendaProduto.UniversalTotalDaPagina3Texto
                NovaVendaRELATORIO.UniversalTotalDaPaginaAte2Texto = AuxilarVendaProduto.UniversalTotalDaPaginaAte2Texto
                NovaVendaRELATORIO.UniversalTotalDaPaginaAte3Texto = AuxilarVendaProduto.UniversalTotalDaPaginaAte3Texto
                ' The dollar rate, dollar totals and cash and change pairs are copied unchanged.
                ' The change text in USD is assigned a few lines further down.
                NovaVendaRELATORIO.CambioDoDolar = AuxilarVendaProduto.CambioDoDolar
                NovaVendaRELATORIO.CambioDoDolarTexto = AuxilarVendaProduto.CambioDoDolarTexto
                NovaVendaRELATORIO.GlobalTotalGeralEmDolar = AuxilarVendaProduto.GlobalTotalGeralEmDolar
                NovaVendaRELATORIO.GlobalTotalGeralEmDolarTexto = AuxilarVendaProduto.GlobalTotalGeralEmDolarTexto
                NovaVendaRELATORIO.GlobalTotalGeralEmDolarTextoLegenda = AuxilarVendaProduto.GlobalTotalGeralEmDolarTextoLegenda
                NovaVendaRELATORIO.GlobalValorEntregueAOA = AuxilarVendaProduto.GlobalValorEntregueAOA
                NovaVendaRELATORIO.GlobalValorEntregueAOATexto = AuxilarVendaProduto.GlobalValorEntregueAOATexto
                NovaVendaRELATORIO.GlobalValorEntregueUSD = AuxilarVendaProduto.GlobalValorEntregueUSD
                NovaVendaRELATORIO.GlobalValorEntregueUSDTexto = AuxilarVendaProduto.GlobalValorEntregueUSDTexto
                NovaVendaRELATORIO.GlobalTrocoAOA = AuxilarVendaProduto.GlobalTrocoAOA
                NovaVendaRELATORIO.GlobalTrocoAOATexto = AuxilarVendaProduto.GlobalTrocoAOATexto
                NovaVendaRELATORIO.GlobalTrocoUSD = AuxilarVendaProduto.GlobalTrocoUSD
                NovaVendaRELATORIO.GlobalValorLiquidoDuploTexto2 = AuxilarVendaProduto.GlobalValorLiquidoDuploTexto2
                NovaVendaRELATORIO.GlobalValorLiquidoDuploLegenda2 = AuxilarVendaProduto.GlobalValorLiquidoDuploLegenda2

                NovaVendaRELATORIO.GlobalTrocoUSDTexto = AuxilarVendaProduto.GlobalTrocoUSDTexto
                ' Retention is assigned as it comes and, as in the service branch, is not one of
                ' the five values in the totals block.
                NovaVendaRELATORIO.GlobalRetencaoNaFonte = AuxilarVendaProduto.GlobalRetencaoNaFonte
                NovaVendaRELATORIO.GlobalRetencaoNaFonteTexto = AuxilarVendaProduto.GlobalRetencaoNaFonteTexto
                NovaVendaRELATORIO.GlobalAdiantadoAdiantado = AuxilarVendaProduto.GlobalAdiantadoAdiantado
                NovaVendaRELATORIO.GlobalAdiantadoAdiantadoTexto = AuxilarVendaProduto.GlobalAdiantadoAdiantadoTexto
                NovaVendaRELATORIO.GlobalPagoAgora = AuxilarVendaProduto.GlobalPagoAgora
                NovaVendaRELATORIO.GlobalPagoAgoraTexto = AuxilarVendaProduto.GlobalPagoAgoraTexto
                NovaVendaRELATORIO.GlobalAprazo = AuxilarVendaProduto.GlobalAprazo
                NovaVendaRELATORIO.GlobalAprazoTexto = AuxilarVendaProduto.GlobalAprazoTexto
                ' The amounts in words for AOA, USD and the default currency are copied together
                ' here. None of them enters a joined column.
                NovaVendaRELATORIO.GlobalPorExtensoTextoAOA = AuxilarVendaProduto.GlobalPorExtensoTextoAOA
                NovaVendaRELATORIO.GlobalPorExtensoTextoUSD = AuxilarVendaProduto.GlobalPorExtensoTextoUSD
                NovaVendaRELATORIO.InfoDolarLegenda = AuxilarVendaProduto.InfoDolarLegenda
                NovaVendaRELATORIO.InfoDolarLegenda = AuxilarVendaProduto.InfoDolarLegenda
                NovaVendaRELATORIO.InfoDolarValor = AuxilarVendaProduto.InfoDolarValor
                NovaVendaRELATORIO.ApelidoDaMoedaPadrao = AuxilarVendaProduto.ApelidoDaMoedaPadrao
                NovaVendaRELATORIO.InfoMoedaAndCambio = AuxilarVendaProduto.InfoMoedaAndCambio
                NovaVendaRELATORIO.GlobalPorExtensoTextoPADRAO = AuxilarVendaProduto.GlobalPorExtensoTextoPADRAO
                NovaVendaRELATORIO.GlobalTrocoPADRAOTexto = AuxilarVendaProduto.GlobalTrocoPADRAOTexto
                NovaVendaRELATORIO.GlobalTotalGeralEmDolarTextoLegenda = AuxilarVendaProduto.GlobalTotalGeralEmDolarTextoLegenda
                NovaVendaRELATORIO.GlobalTotalGeralEmDolarTexto = AuxilarVendaProduto.GlobalTotalGeralEmDolarTexto
                NovaVendaRELATORIO.GlobalPorExtensoTextoPADRAO = AuxilarVendaProduto.GlobalPorExtensoTextoPADRAO
                NovaVendaRELATORIO.GlobalTrocoPADRAOTexto = AuxilarVendaProduto.GlobalTrocoPADRAOTexto
                NovaVendaRELATORIO.InfoCambioDoDolarGeral = AuxilarVendaProduto.InfoCambioDoDolarGeral
                NovaVendaRELATORIO.InfoMoedaAndCambio = AuxilarVendaProduto.InfoMoedaAndCambio
                NovaVendaRELATORIO.GlobalValorLiquidoDuploTexto = AuxilarVendaProduto.GlobalValorLiquidoDuploTexto
                NovaVendaRELATORIO.GlobalValorLiquidoDuploLegenda = AuxilarVendaProduto.GlobalValorLiquidoDuploLegenda
                NovaVendaRELATORIO.MostrarValorEmDolar = AuxilarVendaProduto.MostrarValorEmDolar
                NovaVendaRELATORIO.GlobalTotalGeralEmDolarTexto = AuxilarVendaProduto.GlobalTotalGeralEmDolarTexto
                NovaVendaRELATORIO.GlobalTotalGeralEmDolarTextoLegenda = AuxilarVendaProduto.GlobalTotalGeralEmDolarTextoLegenda
                NovaVendaRELATORIO.NumeroDePrestacoes = AuxilarVendaProduto.NumeroDePrestacoes
                NovaVendaRELATORIO.PrazoDePagamento = AuxilarVendaProduto.PrazoDePagamento
                NovaVendaRELATORIO.HoraVenda = AuxilarVendaProduto.HoraVenda
                NovaVendaRELATORIO.DataVenda = AuxilarVendaProduto.DataVenda
                NovaVendaRELATORIO.DataHoraVenda = AuxilarVendaProduto.DataHoraVenda
                NovaVendaRELATORIO.DataPrazoPgmto = AuxilarVendaProduto.DataPrazoPgmto
                NovaVendaRELATORIO.CodigoDaVenda = AuxilarVendaProduto.CodigoDaVenda
                ' Only the internal invoice number is copied in this branch. The external number
                ' keeps its class initial value.
                NovaVendaRELATORIO.NumeroDaFacturaAGT = AuxilarVendaProduto.NumeroDaFacturaAGT
                NovaVendaRELATORIO.OrigemDoDocumento = AuxilarVendaProduto.OrigemDoDocumento
                NovaVendaRELATORIO.CodigoDoMotIsencao = AuxilarVendaProduto.CodigoDoMotIsencao
                NovaVendaRELATORIO.CodigoDoMotIsencaoSufixado = AuxilarVendaProduto.CodigoDoMotIsencaoSufixado
                NovaVendaRELATORIO.MotivoIsencaoComposto = AuxilarVendaProduto.MotivoIsencaoComposto
                NovaVendaRELATORIO.MotivoIsencao = AuxilarVendaProduto.MotivoIsencao
                NovaVendaRELATORIO.DataFimGarantia = AuxilarVendaProduto.DataFimGarantia
                NovaVendaRELATORIO.TempoDeGarantiaEmMeses = AuxilarVendaProduto.TempoDeGarantiaEmMeses
                NovaVendaRELATORIO.FactPeqDescicao = AuxilarVendaProduto.FactPeqDescicao
                NovaVendaRELATORIO.ValorTributavel = AuxilarVendaProduto.ValorTributavel
                NovaVendaRELATORIO.ValorNaoTributavel = AuxilarVendaProduto.ValorNaoTributavel
                NovaVendaRELATORIO.TotalTributavel = AuxilarVendaProduto.TotalTributavel
                NovaVendaRELATORIO.TotalNaoTributavel = AuxilarVendaProduto.TotalNaoTributavel
                NovaVendaRELATORIO.GlobalTotalTributavelTexto = AuxilarVendaProduto.GlobalTotalTributavelTexto
                NovaVendaRELATORIO.GlobalTotalNaoTributavelTexto = AuxilarVendaProduto.GlobalTotalNaoTributavelTexto
                NovaVendaRELATORIO.OrigemNarracao = AuxilarVendaProduto.OrigemNarracao
                NovaVendaRELATORIO.OrigemNarracao = AuxilarVendaProduto.OrigemNarracao
                NovaVendaRELATORIO.OrigemNarracao = AuxilarVendaProduto.OrigemNarracao
                NovaVendaRELATORIO.InfoAnulamento = AuxilarVendaProduto.InfoAnulamento
                NovaVendaRELATORIO.EstadoDeAnulado = AuxilarVendaProduto.EstadoDeAnulado
                NovaVendaRELATORIO.ObservacaoDeImpostos01 = AuxilarVendaProduto.ObservacaoDeImpostos01
                NovaVendaRELATORIO.PrazoDePagamento = AuxilarVendaProduto.PrazoDePagamento
                NovaVendaRELATORIO.PrazoTaxaDeJuros = AuxilarVendaProduto.PrazoTaxaDeJuros
                NovaVendaRELATORIO.NumeroDePrestacoes = AuxilarVendaProduto.NumeroDePrestacoes
                ' InfDe2Via and the narrative are copied from the product line. The loader decided
                ' their content from the via arguments passed to it.
                NovaVendaRELATORIO.InfDe2Via = AuxilarVendaProduto.InfDe2Via
                NovaVendaRELATORIO.NarrativaDaFactura = AuxilarVendaProduto.NarrativaDaFactura
                NovaVendaRELATORIO.TextoLegendaPorExtensoComDolar = AuxilarVendaProduto.TextoLegendaPorExtensoComDolar
                NovaVendaRELATORIO.TextoValorPorExtensoComDolar = AuxilarVendaProduto.TextoValorPorExtensoComDolar
                NovaVendaRELATORIO.InfDoClienteParaCabecalhoGrande = AuxilarVendaProduto.InfDoClienteParaCabecalhoGrande
                NovaVendaRELATORIO.InfDoClienteParaCabecalhoPequeno = AuxilarVendaProduto.InfDoClienteParaCabecalhoPequeno
                NovaVendaRELATORIO.ObservacaoDoRegimeDoIva = AuxilarVendaProduto.ObservacaoDoRegimeDoIva
                NovaVendaRELATORIO.NomeCliente = AuxilarVendaProduto.NomeCliente
                NovaVendaRELATORIO.InfEnderecoDetalhaCli = AuxilarVendaProduto.InfEnderecoDetalhaCli
                ' TaxaDoIVAString is assigned here and read back by the rates column, so it must
                ' stay above the concatenation.
                NovaVendaRELATORIO.TaxaDoIVAString = AuxilarVendaProduto.TaxaDoIVAString
                NovaVendaRELATORIO.AuxNomeProdutoDetalhadoFP = AuxilarVendaProduto.AuxNomeProdutoDetalhadoFP
                NovaVendaRELATORIO.CaminhoLogo1 = AuxilarVendaProduto.CaminhoLogo1
                NovaVendaRELATORIO.RodapePublicidadeJALNEVAN = AuxilarVendaProduto.RodapePublicidadeJALNEVAN
                NovaVendaRELATORIO.InfoCertificadoAGT = AuxilarVendaProduto.InfoCertificadoAGT
                NovaVendaRELATORIO.NomeCompletoDoUsuario = AuxilarVendaProduto.NomeCompletoDoUsuario
                NovaVendaRELATORIO.NomeDeUsuario = AuxilarVendaProduto.NomeDeUsuario
                NovaVendaRELATORIO.NarrativaDataEntrega = AuxilarVendaProduto.NarrativaDataEntrega
                NovaVendaRELATORIO.BancosTodosApelidos = AuxilarVendaProduto.BancosTodosApelidos
                NovaVendaRELATORIO.BancosTodasContas = AuxilarVendaProduto.BancosTodasContas
                NovaVendaRELATORIO.BancosIbans = AuxilarVendaProduto.BancosIbans
                NovaVendaRELATORIO.LegendaModoDeUso = AuxilarVendaProduto.LegendaModoDeUso
                NovaVendaRELATORIO.NifDaEmpresa = AuxilarVendaProduto.NifDaEmpresa
                NovaVendaRELATORIO.EmailDaEmpresa = AuxilarVendaProduto.EmailDaEmpresa
                NovaVendaRELATORIO.DadoTelefonico = AuxilarVendaProduto.DadoTelefonico
                NovaVendaRELATORIO.EnderecoDaEmpresa = AuxilarVendaProduto.EnderecoDaEmpresa
                NovaVendaRELATORIO.NomeDaEmpresa = AuxilarVendaProduto.NomeDaEmpresa
                NovaVendaRELATORIO.LogoDaEmpresa = AuxilarVendaProduto.LogoDaEmpresa
                NovaVendaRELATORIO.FotoDoFundo = AuxilarVendaProduto.FotoDoFundo
                NovaVendaRELATORIO.CabecalhoDoRelatorio = AuxilarVendaProduto.CabecalhoDoRelatorio
                NovaVendaRELATORIO.InfBancariaDaEmpresa = AuxilarVendaProduto.InfBancariaDaEmpresa
                NovaVendaRELATORIO.DataAssinatura = AuxilarVendaProduto.DataAssinatura
                NovaVendaRELATORIO.DataDeAgora = AuxilarVendaProduto.DataDeAgora
                NovaVendaRELATORIO.RodapeDespedida1 = AuxilarVendaProduto.RodapeDespedida1
                NovaVendaRELATORIO.AuxCorDoModeloDaFactura = AuxilarVendaProduto.AuxCorDoModeloDaFactura
                NovaVendaRELATORIO.TextoDeProformidade = AuxilarVendaProduto.TextoDeProformidade
                ' The header and footer copies end here. No field among them is read back later in
                ' the loop.
                NovaVendaRELATORIO.TextoModeloFactura = AuxilarVendaProduto.TextoModeloFactura


                ' The line number replaces the "Total final" default in the manual code column.
                ' CodigoProduto still holds the code from the source line.
                NovaVendaRELATORIO.CoodigoProdutoManual = NovaVendaRELATORIO.Numeracao
                ' The comment zones are copied after the manual code, as in the service branch.
                NovaVendaRELATORIO.ComentarioZona1 = AuxilarVendaProduto.ComentarioZona1
                NovaVendaRELATORIO.ComentarioZona2 = AuxilarVendaProduto.ComentarioZona2


                '/////////////AGORA VAMOS FAZER TODAS AS CONCATENAÇOES 

                Dim Auxiliar As String = ""
                ' The same rule as the service branch applies. The break for every column depends
                ' on the names column being non-empty, so a line with an empty name leaves the
                ' next line's values joined to it in every column.
                If TODOS_OS_NOMES <> "" Then
                    Auxiliar = vbCrLf
                End If

                ' The combined names column here uses NomeProduto. No exemption text is combined
                ' with it, unlike the service branch.
                TODOS_OS_NOMES = TODOS_OS_NOMES & Auxiliar & AuxilarVendaProduto.NomeProduto
                ' The quantity, discount and rate columns get no Espacador77 padding, so only the
                ' two price columns and the totals block differ in layout between the branches.
                TODAS_AS_QUANTIDADES = TODAS_AS_QUANTIDADES & Auxiliar & NovaVendaRELATORIO.QtdProdutoTexto
                TODOS_OS_DESCONTOSPberc = TODOS_OS_DESCONTOSPberc & Auxiliar & NovaVendaRELATORIO.DescontoComercialUnitarioPercentualTexto
                TODAS_AS_TAXAS_IVA = TODAS_AS_TAXAS_IVA & Auxiliar & NovaVendaRELATORIO.TaxaDoIVAString
                ' Espacador77 is added before the separator and again after each price, so the
                ' first entry also starts with it. With prices P1 and P2 the column becomes E P1 E
                ' E CrLf P2 E, where E is Espacador77. The service branch adds no padding, so the
                ' two layouts format their price columns differently.
                TODOS_PRECOSUNI = TODOS_PRECOSUNI & Espacador77 & Auxiliar & NovaVendaRELATORIO.PUintarioSemDescontoSemIcTexto & Espacador77
                TODOS_PRECOSTOTAIS = TODOS_PRECOSTOTAIS & Espacador77 & Auxiliar & NovaVendaRELATORIO.PTotalComDescontoComIcTexto & Espacador77

                ' The code column gets no Espacador77 padding, unlike the two price columns above.
                TODOS_COODIGOS_MANU = TODOS_COODIGOS_MANU & Auxiliar & NovaVendaRELATORIO.CoodigoProdutoManual

                '///////////////////////TUDO QUE TERMINA POR Legendas e totais é para a pagina começa terminar por legendas 

                TODOS_TOTAIS_FINAIS = NovaVendaRELATORIO.GlobalTotalSemDescontoTexto & Espacador77 & vbCrLf & NovaVendaRELATORIO.GlobalDescontoComercialTexto & Espacador77 & vbCrLf & NovaVendaRELATORIO.GlobalDescontoFinanceiroTexto & Espacador77 & vbCrLf & NovaVendaRELATORIO.GlobalImpostoConsumoTexto & Espacador77 & vbCrLf & NovaVendaRELATORIO.GlobalValorAdiantadoTexto & Espacador77
                ' The legends are the same five labels as in the service branch and carry no
                ' padding. In the block above, each value has Espacador77 before its CrLf, and the
                ' last value is followed by it too.
                TODAS_LEGENDASTOTAIS_FINAIS = "Total Líquido: " & vbCrLf & "Desconto comercial:" & vbCrLf & "Desconto financeiro:" & vbCrLf & "Total IVA:" & vbCrLf & "Adiantamentos:"
                ' The joined columns are copied after padding, so in this branch each price entry
                ' and each totals value ends with Espacador77.
                NovaVendaRELATORIO.TodosNomes = TODOS_OS_NOMES
                NovaVendaRELATORIO.TodasQuantidades = TODAS_AS_QUANTIDADES
                NovaVendaRELATORIO.TodosDescontos = TODOS_OS_DESCONTOSPberc
                NovaVendaRELATORIO.TodosTaxasIva = TODAS_AS_TAXAS_IVA
                NovaVendaRELATORIO.TodosPrecosUnitarios = TODOS_PRECOSUNI
                NovaVendaRELATORIO.TodosPrecosTotais = TODOS_PRECOSTOTAIS
                NovaVendaRELATORIO.TodosTotaisLegendas = TODAS_LEGENDASTOTAIS_FINAIS
                NovaVendaRELATORIO.TodosTotaisFactura = TODOS_TOTAIS_FINAIS
                NovaVendaRELATORIO.TodosCoodigosProdutoManual = TODOS_COODIGOS_MANU

                ' Clearing before each Add leaves only the last line's row. Its combined columns
                ' already hold every product line, and its single-line fields describe only the
                ' last product.
                If MonoRegisto50 = True Then
                    _List.Clear()
                End If
                ' Add runs after any Clear, so single-row mode never leaves the list empty once
                ' the loop has run at least once.
                _List.Add(NovaVendaRELATORIO)
            Next

        End If




        ' The row count is the number of lines, or 1 when MonoRegisto50 is True and there is at
        ' least one line, or 0 when the loader returns no lines.
        Return _List
    End Function

End Class
