Imports Microsoft.VisualBasic
Imports System
''' <summary>
'''Classe auxiliar: Nota_de_Credito_RELATORIO 
'''</summary>
''' <remarks></remarks>
Partial Public Class NotaCreditoRELATORIO
#Region "Atributos"
    Public Property DescontoComercialUnitarioPercentual As Double

    Public Property DescontoComercialUnitarioPercentualTexto As String

    Public Property MotivoIsencaoComposto As String

    Public Property NumeroOrdem As String

    Public Property AnoFiscal As Integer

    Public Property CodigoCliente As String

    Public Property CodigoMotivo As String

    Public Property NomeDoMotivodeIsencao As String

    Public Property NomeCliente As String

    Public Property IdContraVendaAGT As String

    Public Property IdContraVenda As String

    Public Property EstadoDoDocumento As String

    Public Property ObservacaoDoRegimeDoIva As String

    Public Property RodapeDespedida1 As String

    Public Property NarrativaDaNota As String


    Public Property NomeProduto As String

    Public Property OperacaodaEmissao As String

    Public Property TituloDaOperacao As String


    'Campo para relatório
    Public Property PercoUnitarioSemDesconto As Double

    Public Property PercoUnitarioSemDescontoTexto As String

    'Pode ser desconto comercial ou financeriro

    Public Property DescontoUnitario As Double

    Public Property DescontoUnitarioTexto As String

    Public Property PercoUnitarioComDescontoSemImposto As Double

    Public Property PercoUnitarioComDescontoSemImpostoTexto As String

    'Impostos à Taxa Total com o código do imposto. Exemplo: IVA/14%
    Public Property TaxaDoImposto As Double

    Public Property TaxaDoImpostoTexto As String

    Public Property ImpostoUnitario As Double

    Public Property ImpostoTotal As Double 'Campo para relatório. É igual a: Imposto Unitario X Quantidade

    Public Property ImpostoUnitarioTexto As String


    Public Property PrecoUnitarioComImposto As Double

    Public Property PrecoUnitarioComImpostoTexto As String

    Public Property Quantidade As Double

    Public Property QuantidadeTexto As String

    Public Property DescontoTotal As Double 'Campo para relatório] É Igual a: DescontoUnitario X Quantidade

    Public Property DescontoTotalTexto As String

    Public Property PrecoTotalComImposto As Double 'É igual a: PrecoUnitarioComImposto X Quantidade

    Public Property PrecoTotalSemDesconto As Double 'É igual a: PercoUnitarioSemDesconto * Quantidade

    Public Property PrecoTotalComImpostoTexto As String

    Public Property PrecoTotalSemImposto As Double 'É igual a: (PercoUnitarioComDescontoSemImposto * Quatidade)

    Public Property PrecoTotalSemImpostoTexto As String

    Public Property InfoAnulamento As String

    Public Property EstadoDeAnulado As String


    Public Property DataEmissaDaNota As String

    Public Property HoraEmissaDaNota As String

    Public Property DataHoraEmissaDaNota As String

    Public Property DataDocOrigem As String
    '--------------------------------------------
    'Campos para o cabeçale da página
    Public Property TituloDoRelatorio As String

    Public Property CabecalhoDoRelatorio As String

    Public Property NomeDaEmpresa As String

    Public Property DataAssinatura As String

    '--------------------------------------------
    'Campos para rodapé da página
    Public Property NomeCompletoDoUsuario As String

    Public Property NomeDoGerente As String

    Public Property NomeDeUsuario As String

    'Texto do Modelo da factura
    Public Property TextoModeloFactura As String
    '--------------------------------------------


    Public Property InfBancariaDaEmpresa As String


    Public Property InfDoCliente As String

    Public Property FactPeqInfDoCliente As String

    Public Property InfSobreDivida As String

    Public Property InfDe2Via As String

    Public Property NifDaEmpresa As String

    Public Property EnderecoDaEmpresa As String

    Public Property DadoTelefonico As String

    Public Property EmailDaEmpresa As String

    Public Property LogoDaEmpresa As String

    Public Property FotoDoFundo As String

    Public Property ObservacaoDeImpostos01 As String

    Public Property RodapePublicidadeJALNEVAN As String

    '-----------------------------------------------
    'Campos auxiliares
    Public Property AuxNomeProdutoDetalhadoFP As String

    Public Property AuxCorDoModeloDaFactura As String

    Public Property LegendaModoDeUso As String
    '--------------------------------------------

    'Moeda
    Public Property CodigoDaMoeda As String

    'Campo AGT
    Public Property InfoCertificadoAGT As String

    Public Property CodigoVendaOrigemAGT As String

    Public Property TotalPorExtenso As String

    Public Property TotalFinalLiquido As Double

    Public Property TotalFinalLiquidoTexto As String

    Public Property GlobalValorLiquidoDuploTexto As String

    Public Property GlobalValorLiquidoDuploLegenda As String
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

    Public Property GlobalPorExtensoTextoAOA As String

    Public Property GlobalPorExtensoTextoUSD As String

    Public Property GlobalPorExtensoTextoPADRAO As String

    Public Property ApelidoDaMoedaPadrao As String

    Public Property UniversalTotalDaPagina1 As Double

    Public Property UniversalTotalDaPagina2 As Double

    Public Property UniversalTotalDaPagina3 As Double

    Public Property UniversalTotalDaPaginaAte2 As Double

    Public Property UniversalTotalDaPaginaAte3 As Double

    'Câmbio
    Public Property CambioDoDolar As Double

    Public Property CambioDoDolarTexto As String

    Public Property InfoMoedaAndCambio As String

    Public Property UniversalTotalDaPagina1Texto As String

    Public Property UniversalTotalDaPagina2Texto As String

    Public Property UniversalTotalDaPagina3Texto As String

    Public Property UniversalTotalDaPaginaAte2Texto As String

    Public Property UniversalTotalDaPaginaAte3Texto As String

    Public Property MostrarValorEmDolar As Boolean

    'Conexão
    Private Property String_de_conexao_local80 As String

#End Region

End Class
