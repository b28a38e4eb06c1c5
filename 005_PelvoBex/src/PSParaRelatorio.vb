' Loads one sale row from tb011VendasServicos through OleDb and turns it into a flat object of
' report values, deriving totals, discounts, currency amounts, change and the amount in words from
' the stored columns. BUSCAR_UMA_VENDA opens the connection, runs a one-parameter SELECT, reads
' the first row by column position and closes the connection in its Finally block. The order of
' names in the concatenated field strings fixes the ordinal index each value is read from, so the
' two must change together. BUSCAR_UMA_VENDA_TESTE_DE_FACTURA builds a VendaParaRelatorio from
' fixed sample values and touches no database.
Imports System.Data.OleDb
Public Class PSParaRelatorio
    Public Property Nome_Cliente As String
    Public Property CodigoCliente As String
    Public Property DataVenda As DateTime
    Public Property DataPrazoFinalDivida As DateTime
    Public Property Username As String
    Public Property Hora_Venda As Integer
    Public Property Minuto_Venda As Integer
    Public Property NumeroDaFacturaAGT As String
    Public Property NifDoCliente As String
    Public Property TelefoneDoCliente As String
    Public Property Motivo_da_Isencao As String
    Public Property Nome_do_Atendente As String
    Public Property Valor_Total_Sem_imposto As Double
    Public Property ValorTributavel As Double
    ''' <summary>
    ''' Not stored in the table; derived as Valor_Total_Sem_imposto minus ValorTributavel.
    ''' </summary>
    Public Property ValorNaoTributavel As Double
    Public Property Valor_Total_IVA As Double
    Public Property Valor_Total_Com_imposto As Double
    Public Property Valor_Desconto_Comercial As Double
    Public Property Valor_Desconto_Financeiro As Double
    Public Property Valor_Desconto_Global As Double
    Public Property Valor_Liquido_sem_imposto As Double
    Public Property Valor_Liquido_Com_imposto As Double
    Public Property Valor_Liquido_Extenso As String
    Public Property Valor_Caixa As Double
    Public Property Valor_Adiantado As Double
    Public Property Valor_Banco As Double
    ''' <summary>
    ''' Amount handed over, expressed in national currency; converted with TaxaDeCambio when the
    ''' document currency is not AOA.
    ''' </summary>
    Public Property ValorEntregueAOA As Double
    ''' <summary>
    ''' Despite the name, this holds the handed-over amount in the document's own currency when that
    ''' currency is not AOA, and the AOA amount divided by the rate otherwise.
    ''' </summary>
    Public Property ValorEntregueUSD As Double
    Public Property ValorTrocoEmMoedaNacional As Double
    Public Property Valor_JaLiquidado As Double
    Public Property Valor_a_prazo As Double
    Public Property Prazo_em_dias As Integer
    Public Property Numero_de_prestacoes As Integer
    Public Property TipoDeEmissao As String
    Public Property QuatroDigitosDoHash As String
    Public Property OrigemDoDocumento As String
    Public Property MoradaDoCLiente As String
    Public Property DataEntregaProduto As DateTime
    Public Property DataUltimaModificacao As String
    Public Property MotivoUltimaModificacao As String
    Public Property UsuarioUltimaModificacao As String
    Public Property EstadoDoDocumento As String
    ''' <summary>
    ''' True only when EstadoDoDocumento is "A", compared case-insensitively.
    ''' </summary>
    Public Property EstaAnulado As Boolean
    Public Property EnderecoDeDescarga As Lanrobex.EnderecoAGT
    Public Property CodigoDaMoedaDoDocumento As String
    ''' <summary>
    ''' Both currency codes start as "AOA"; only CodigoDaMoedaEstrangeira is replaced, by the
    ''' document currency, when that is not AOA.
    ''' </summary>
    Public Property CodigoDaMoedaPadrao As String
    Public Property CodigoDaMoedaEstrangeira As String
    Public Property TaxaDeCambio As Double
    Public Property RetencaoNaFonte As Double
    Public Property VendaEmMoedaEstrangeira As Boolean
    Public Property FizemosEntregaAoDomicilio As Boolean

    ''' <summary>
    ''' Every selected column must hold a value, because CStr, CDbl and CDate raise
    ''' InvalidCastException on DBNull.
    ''' </summary>
    Public Shared Function BUSCAR_UMA_VENDA(CodigoVenda50 As String) As PSParaRelatorio
        Dim conexao As New OleDbConnection
        Dim comando As New OleDbCommand

        conexao.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        conexao.Open()
        Try

        ' Each fragment except the last ends with a comma so plain concatenation yields a valid
        ' list; indexes run CodigoCliente 0 to DataRegistoDiario 4, PrazoEmDias 5 to 8,
        ' DescontoComercial 9 to 13, Hora 14 to CodigoDoDocumentoNoSaft 24,
        ' NomeCompletoDoUtilizador 25 to LocalDeEntregaDosprodutos 34.
        Dim Camposvenda As String = "CodigoCliente, NomeCliente, ValorVenda, ValorTributaval, DataRegistoDiario,"
        Dim camposPagamemnto As String = "PrazoEmDias, ValorCliente, ValorCaixa, ValorBanco,"
        Dim Camposdesconto As String = "DescontoComercial, DescontoFinanceiro, ValorLiquidoEntregue, NumeroDePrestacoes, ImpostoDeConsumo,"
        Dim CamposTipoDeDocumento As String = _
            "Hora, Minuto, EstadoDoDocumento, ValorAdiantado, DataDaUltimaModificacao, MotivoDaAlteracaoDoEstado, UsernameDoModificador, TipoDeEmissao, NifDoCliente, TelefoneDoCliente, CodigoDoDocumentoNoSaft,"
        Dim UTILIZADOR As String = "NomeCompletoDoUtilizador, MotivoDaIsencao, QuatroDigitosDoHash, DataDaEntrega, EnderecoDeDescargaXML, MoradaDoCliente, OrigemDoDocumento, CodigoMoeda, TaxaDeCambio, LocalDeEntregaDosprodutos"

        Dim Querry As String = Camposvenda & camposPagamemnto & Camposdesconto & CamposTipoDeDocumento & UTILIZADOR

        ' OleDb binds "?" placeholders by position, so the name given to the parameter below is
        ' only a label.
        Dim condición As String = " WHERE CodigoVendaServico = ?"

        Dim Caminho As String = "SELECT " & Querry & " FROM tb011VendasServicos" & condición & ""

        comando.CommandText = Caminho
        comando.CommandType = CommandType.Text
        comando.Connection = conexao
        ' A Nothing code is replaced by an empty string before binding.
        comando.Parameters.AddWithValue("@CodigoVendaServico", If(CodigoVenda50, ""))

        Dim ListadeCliente = comando.ExecuteReader
        ' Only the first matching row is read; any further rows are ignored.
        ListadeCliente.Read()

        Dim ps As New PSParaRelatorio

        ps.CodigoCliente = CStr(ListadeCliente(0))
        ps.Nome_Cliente = CStr(ListadeCliente(1))
        ps.Valor_Total_Sem_imposto = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(CDbl(ListadeCliente(2)), 4)
        ps.ValorTributavel = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(CDbl(ListadeCliente(3)), 4)
        ' Example: total 1000 and taxable 800 give a non-taxable value of 200.
        ps.ValorNaoTributavel = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(ps.Valor_Total_Sem_imposto - ps.ValorTributavel, 4)
        ps.DataVenda = CDate(ListadeCliente(4))
        ps.Prazo_em_dias = CInt(ListadeCliente(5))
        ps.Valor_a_prazo = CDbl(ListadeCliente(6))
        ps.Valor_Caixa = CDbl(ListadeCliente(7))
        ps.Valor_Banco = CDbl(ListadeCliente(8))
        ps.Valor_Desconto_Comercial = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(CDbl(ListadeCliente(9)), 4)
        ps.Valor_Desconto_Financeiro = CDbl(ListadeCliente(10))

        Dim ValorVendidonaMoedadoCliente As Double
        ' Treated as the amount in the document's currency; it feeds the AOA and foreign-currency
        ' amounts chosen below.
        ValorVendidonaMoedadoCliente = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(CDbl(ListadeCliente(11)), 4)

        ps.Numero_de_prestacoes = CInt(ListadeCliente(12))
        ps.Valor_Total_IVA = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(CDbl(ListadeCliente(13)), 4)
        ps.Hora_Venda = CInt(ListadeCliente(14))
        ps.Minuto_Venda = CInt(ListadeCliente(15))
        ps.EstadoDoDocumento = CStr(ListadeCliente(16))
        ps.Valor_Adiantado = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(CDbl(ListadeCliente(17)), 4)
        ps.DataUltimaModificacao = CStr(ListadeCliente(18))
        ps.MotivoUltimaModificacao = CStr(ListadeCliente(19))
        ps.UsuarioUltimaModificacao = CStr(ListadeCliente(20))
        ps.TipoDeEmissao = CStr(ListadeCliente(21))
        ps.NifDoCliente = CStr(ListadeCliente(22))
        ps.TelefoneDoCliente = CStr(ListadeCliente(23))
        ps.NumeroDaFacturaAGT = CStr(ListadeCliente(24))
        ps.Nome_do_Atendente = CStr(ListadeCliente(25))

        Dim Motivo_da_Isencao_HHM As String
        ' Kept local so the placeholder text "NENHUM" can be mapped to an empty reason before it
        ' is stored.
        Motivo_da_Isencao_HHM = CStr(ListadeCliente(26))

        ps.QuatroDigitosDoHash = CStr(ListadeCliente(27))
        ps.DataEntregaProduto = CDate(ListadeCliente(28))
        ' Kept as Object and handed to CONVERTER_DE_XML_PARA_AGT, which builds EnderecoDeDescarga.
        Dim EnderecoDeDescargaHHM As Object = ListadeCliente(29)
        ps.MoradaDoCLiente = CStr(ListadeCliente(30))
        ps.OrigemDoDocumento = CStr(ListadeCliente(31))
        ps.CodigoDaMoedaDoDocumento = CStr(ListadeCliente(32))
        ps.TaxaDeCambio = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(CDbl(ListadeCliente(33)), 4)

        Dim modalidade As String = CStr(ListadeCliente(34))
        ' Both the unaccented and the accented spelling count as home delivery; UCase makes the
        ' match case-insensitive.
        ps.FizemosEntregaAoDomicilio = UCase(modalidade) = "ALI" Or _
        UCase(modalidade) = "ALÍ"

        If UCase(ps.EstadoDoDocumento) = "A" Then
            ps.EstaAnulado = True
        Else
            ps.EstaAnulado = False
        End If

        Dim Moradaprovincia As New Lanrobex.EnderecoAGT

        ps.EnderecoDeDescarga = Lanrobex.EnderecoAGT.CONVERTER_DE_XML_PARA_AGT(EnderecoDeDescargaHHM)

        ' Example: "Nenhum" or "NENHUM" becomes an empty reason; any other text is kept as read.
        If UCase(Motivo_da_Isencao_HHM) <> "NENHUM" Then
            ps.Motivo_da_Isencao = Motivo_da_Isencao_HHM
        Else
            ps.Motivo_da_Isencao = ""
        End If

        ps.CodigoDaMoedaPadrao = "AOA"
        ps.CodigoDaMoedaEstrangeira = "AOA"

        ' Example: document in USD, 100 handed over, rate 900 gives 90000 AOA and 100 in the
        ' foreign field. With an AOA document, 90000 at rate 900 gives 100; a rate of 0 gives
        ' Infinity or NaN, not an exception, since this is Double division.
        If UCase(ps.CodigoDaMoedaDoDocumento) <> "AOA" Then
            ps.ValorEntregueAOA = ValorVendidonaMoedadoCliente * ps.TaxaDeCambio
            ps.ValorEntregueUSD = ValorVendidonaMoedadoCliente
            ps.CodigoDaMoedaEstrangeira = ps.CodigoDaMoedaDoDocumento
            ps.VendaEmMoedaEstrangeira = True
        Else
            ps.ValorEntregueAOA = ValorVendidonaMoedadoCliente
            ps.ValorEntregueUSD = ValorVendidonaMoedadoCliente / ps.TaxaDeCambio
            ps.VendaEmMoedaEstrangeira = False
        End If

        ' Example: a 30-day term moves the debt deadline 30 days past DataVenda; a term of 0
        ' leaves it on the sale date.
        ps.DataPrazoFinalDivida = ps.DataVenda.AddDays(ps.Prazo_em_dias)

        ' Example: total 1000, IVA 140, commercial discount 50, financial 0 give 1140 with tax,
        ' global discount 50, net 1090 with tax and 950 without; the same global discount is taken
        ' from both totals.
        ps.Valor_Total_Com_imposto = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(ps.Valor_Total_Sem_imposto + ps.Valor_Total_IVA, 4)
        ps.Valor_Desconto_Global = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(ps.Valor_Desconto_Comercial + ps.Valor_Desconto_Financeiro, 4)
        ps.Valor_Liquido_Com_imposto = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(ps.Valor_Total_Com_imposto - ps.Valor_Desconto_Global, 4)
        ps.Valor_Liquido_sem_imposto = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(ps.Valor_Total_Sem_imposto - ps.Valor_Desconto_Global, 4)

        ' Example: 1200 AOA handed over against a net 1090 gives change 110 and 1090 already
        ' settled; 1000 handed over gives change -90, and the settled amount still comes out at
        ' 1090.
        ps.ValorTrocoEmMoedaNacional = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(ps.ValorEntregueAOA - ps.Valor_Liquido_Com_imposto, 4)
        ps.Valor_JaLiquidado = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(ps.ValorEntregueAOA - ps.ValorTrocoEmMoedaNacional, 4)

        Dim extenso As New Torvalor.NumeroPorExtenso
        ' Converted to Decimal because the words are produced from the net amount with tax.
        ps.Valor_Liquido_Extenso = extenso.CONVERTER_PARA_EXTENSO_AOA(CDec(ps.Valor_Liquido_Com_imposto))

        Return ps
        Finally
            ' Runs whether the mapping succeeds or throws; Open sits before Try, so a failed Open
            ' never reaches this Close.
            conexao.Close()
        End Try
    End Function
    ''' <summary>
    ''' Fills a VendaParaRelatorio rather than this class with constant sample values; the argument
    ''' becomes TipoDeEmissao and the prefix of NumeroDaFacturaAGT, which reads as the code, a
    ''' space, the current year and "/32".
    ''' </summary>
    Public Shared Function BUSCAR_UMA_VENDA_TESTE_DE_FACTURA(Codigo_TipoDoc50 As String) As VendaParaRelatorio
        Dim VE As New VendaParaRelatorio

        VE.Nome_Cliente = "Joana Pereira Santos"
        VE.Valor_Total_Sem_imposto = 7777
        VE.ValorTributavel = 7777
        ' Both operands are 7777, so this is always 0.
        VE.ValorNaoTributavel = VE.Valor_Total_Sem_imposto - VE.ValorTributavel
        VE.DataVenda = Now.Date
        VE.Prazo_em_dias = 0
        VE.Valor_a_prazo = 0
        VE.Valor_Caixa = 7777
        VE.Valor_Banco = 7777
        VE.Valor_Desconto_Comercial = 7777
        VE.Valor_Desconto_Financeiro = 0
        VE.ValorEntregueAOA = 7777
        VE.Numero_de_prestacoes = 0
        VE.Valor_Total_IVA = 7777
        VE.Hora_Venda = 10
        VE.Minuto_Venda = 20
        VE.Valor_Adiantado = 0
        VE.TipoDeEmissao = Codigo_TipoDoc50
        VE.NifDoCliente = "00000000ZZ000"
        VE.TelefoneDoCliente = "900000000"
        VE.NumeroDaFacturaAGT = Codigo_TipoDoc50 & " " & Now.Year & "/32"
        VE.Nome_do_Atendente = "Carlos Tavares Lopes"
        Dim Motivo_da_Isencao_HHM As String = "xxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxx"
        VE.QuatroDigitosDoHash = "0/fr"
        VE.DataEntregaProduto = Now.Date

        Dim Moradaprovincia As New Lanrobex.EnderecoAGT
        Return VE
    End Function
End Class
