''' <summary>
''' Carries the data of a completed sale as auto-implemented properties with no logic of their own.
''' Calling code sets and reads every value, including the totals, and nothing here keeps those
''' values consistent with each other.
''' </summary>
Public Class FinalizacaoDeVenda

    Public Property CodigoVenda As String

    Public Property CodigoCliente As String

    Public Property NomeCliente As String

    Public Property EnderecoCargaXML As String
    Public Property EnderecoDescargaXML As String

    Public Property CodigoTipoDoc As String
    Public Property CaeAGT As String
    Public Property Serie As String

    Public Property EhPrestacaoDeServico50 As Boolean

    Public Property Username As String

    ''' <summary>
    ''' DateTime is a value type, so an unset date holds DateTime.MinValue rather than Nothing.
    ''' </summary>
    Public Property DataVenda As DateTime
    Public Property DataHoraVenda As DateTime
    Public Property DataDataEntrega As DateTime

    Public Property FormasDePagamentoJalnevan As String
    ''' <summary>
    ''' Typed as Object, so any value fits, and members used on it are resolved only at run time or
    ''' need a cast.
    ''' </summary>
    Public Property FormasDePagamentoAgtXML As Object

    Public Property MoedaXML As String

    Public Property AcordosXML As String

    Public Property OrderReferencesXML50 As String
    Public Property ReferencesXML50 As String

    Public Property EhProForma50 As Boolean

    Public Property TelefoneCliente As String

    Public Property NIF As String

    Public Property Dalbenia_NsabiYeto50 As String

    ''' <summary>
    ''' The totals are Double, so binary rounding applies, and none is derived from another here.
    ''' </summary>
    Public Property TotalBrutoSemDescontoComercial As Double
    Public Property TotalDescontoComercial As Double
    Public Property TotalDescontoFinanceiro As Double


    Public Property TotalBrutoComDescontoComercial As Double

    Public Property TotalIVA As Double
    Public Property TotalBrutoComIVA As Double

    Public Property TotalAdiantamentos As Double

    Public Property TotalRetencaoNaFonte As Double
    Public Property TotalPorPagar As Double

    Public Property Debito As Double
    Public Property Credito As Double
    Public Property Valortributavel As Double

    Public Property ValorCaixa As Double
    Public Property ValorBanco As Double
    Public Property ValorCliente As Double
    Public Property ValorEntregue As Double

    Public Property TaxaJuros As Double
    Public Property CMV As Double

    ''' <summary>
    ''' Unset Integer properties read as 0.
    ''' </summary>
    Public Property PrazoEmDias As Integer
    Public Property NumeroPrestacoes As Integer

    Public Property CodigocaixaGeral As String
    Public Property CodigocaixaIndividual As String

    Public Property CodigoMoeda50 As String
    ''' <summary>
    ''' Unlike the Double amounts, this rate is held as String and must be parsed before arithmetic.
    ''' </summary>
    Public Property TaxaCambio50 As String
    Public Property LocalDeEntregaDosProdutosJalnevan80 As String

    Public Property MoradaDoClienteXML80 As String

End Class
