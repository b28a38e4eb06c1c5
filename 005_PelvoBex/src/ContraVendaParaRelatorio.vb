' Loads one row of tb03ContraVendasMercadoria, chosen by its CodigoContraVenda, into a flat object
' of report properties. It then works out the totals, change, time string, currency split,
' annulled flag and amount in words from the stored values. BUSCAR_UMA_VENDA reads the row through
' OleDb. BUSCAR_UMA_VENDA_TESTE fills the same properties with fixed sample values and repeats the
' same derivation, except the delivery-address conversion. The derived properties are computed
' from the raw ones, so every raw field must be set before the calculation block runs. Each call
' returns a new instance and no state is shared between calls.
Imports Torvalor
Public Class ContraVendaParaRelatorio

    Public Property Nome_Cliente As String
    Public Property DataVenda As Date
    Public Property DataPrazoFinalDivida As Date
    Public Property Username As String
    ''' <summary>
    ''' Hora_Venda, Minuto_Venda and Segundo_Venda stay as separate integers and are only combined
    ''' into DataHoraDaVenda after loading.
    ''' </summary>
    Public Property Hora_Venda As Integer
    Public Property Minuto_Venda As Integer
    Public Property Segundo_Venda As Integer

    ''' <summary>
    ''' Filled from the CodigoDoDocumentoNoSaft column, not from the CodigoContraVenda key used to
    ''' find the row.
    ''' </summary>
    Public Property CodigoContraVendaAGT As String
    Public Property CodigotraVendaOrigemAGT As String
    Public Property DataDocOrigem As String

    ''' <summary>
    ''' Derived text in the form hour:minute:second, built from three parts that the Converter
    ''' helper makes two characters long.
    ''' </summary>
    Public Property DataHoraDaVenda As String


    Public Property NifDoCliente As String
    Public Property TelefoneDoCliente As String

    Public Property Motivo_da_Isencao As String

    Public Property Nome_do_Atendente As String
    ''' <summary>
    ''' Loaded from the ValorVenda column. It is the base for ValorNaoTributavel, the total with tax
    ''' and both net totals.
    ''' </summary>
    Public Property Valor_Total_Sem_imposto As Double
    Public Property ValorTributavel As Double
    ''' <summary>
    ''' Never read from the database: it is Valor_Total_Sem_imposto minus ValorTributavel, e.g.
    ''' 10000 - 8000 = 2000.
    ''' </summary>
    Public Property ValorNaoTributavel As Double

    ''' <summary>
    ''' Loaded from the ImpostoDeConsumo column.
    ''' </summary>
    Public Property Valor_Total_IVA As Double
    Public Property Valor_Total_Com_imposto As Double
    Public Property Valor_Desconto_Comercial As Double
    Public Property Valor_Desconto_Financeiro As Double
    ''' <summary>
    ''' Sum of the commercial and financial discounts. It is subtracted from both the with-tax and
    ''' the without-tax totals.
    ''' </summary>
    Public Property Valor_Desconto_Global As Double
    Public Property Valor_Liquido_sem_imposto As Double
    Public Property Valor_Liquido_Com_imposto As Double
    Public Property Valor_Liquido_Extenso As String

    Public Property Valor_Caixa As Double
    Public Property Valor_Adiantado As Double
    Public Property Valor_Banco As Double
    Public Property Valor_Entregue As Double
    ''' <summary>
    ''' Valor_Entregue minus the net total with tax, so it is negative when less was handed over
    ''' than the net total.
    ''' </summary>
    Public Property Valor_Troco As Double
    Public Property Valor_JaLiquidado As Double
    ''' <summary>
    ''' Loaded from the ValorCliente column.
    ''' </summary>
    Public Property Valor_a_prazo As Double
    Public Property Prazo_em_dias As Integer
    Public Property Numero_de_prestacoes As Integer

    Public Property TipoDeEmissao As String
    Public Property QuatroDigitosDoHash As String
    Public Property OrigemDoDocumento As String
    Public Property MoradaDoCLiente As String
    Public Property DataEntregaProduto As Date
    Public Property MotivoDaEmissao As String

    Public Property EstadoDoDocumento As String
    ''' <summary>
    ''' Set only from EstadoDoDocumento: True when the state is "A" in any letter case.
    ''' </summary>
    Public Property EstaAnulado As Boolean
    Public Property DataUltimaModificacao As String
    Public Property MotivoUltimaModificacao As String
    Public Property UsuarioUltimaModificacao As String
    ''' <summary>
    ''' Built from the EnderecoDeDescargaXML column by
    ''' Lanrobex.EnderecoAGT.CONVERTER_DE_XML_PARA_AGT.
    ''' </summary>
    Public Property EnderecoDeDescarga As Lanrobex.EnderecoAGT

    Public Property TipoDeNota As String
    '*** Dados para Venda em Moeda Estrangeira ***
    Public Property ValorEntregueAOA As Double
    ''' <summary>
    ''' When the document currency is not AOA, this holds the delivered amount in that currency
    ''' unchanged. Otherwise it is the AOA amount divided by TaxaDeCambio.
    ''' </summary>
    Public Property ValorEntregueUSD As Double


    Public Property CodigoDaMoedaDoDocumento As String
    Public Property CodigoDaMoedaPadrao As String
    ''' <summary>
    ''' Starts as "USD" but is replaced by the document's own currency code whenever that code is
    ''' not AOA.
    ''' </summary>
    Public Property CodigoDaMoedaEstrangeira As String
    Public Property TaxaDeCambio As Double
    Public Property VendaEmMoedaEstrangeira As Boolean


    ''' <summary>
    ''' Opens its own connection, reads the single matching row by column position, fills the raw
    ''' properties and then derives the rest. The reader and connection are closed in the Finally on
    ''' both success and failure.
    ''' </summary>
    Public Shared Function BUSCAR_UMA_VENDA(ByVal CodigoVenda50 As String) As ContraVendaParaRelatorio
        Dim ConexaoLocal As New OleDb.OleDbConnection
        Dim ComandoLocal As New OleDb.OleDbCommand
        ConexaoLocal.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        ' The connection is opened before the Try, so a failure to open leaves nothing for the
        ' Finally to close.
        ConexaoLocal.Open()
        Dim Leitor As OleDb.OleDbDataReader = Nothing
        Try
        Dim Colunas1, Colunas2, Colunas3, Colunas4, Colunas5 As String
        Colunas1 = "NomeCliente, ValorVenda, ValorTributaval, DataRegistoDiario,"
        Colunas2 = "PrazoEmDias, Username, ValorCliente, ValorCaixa, ValorBanco,"
        Colunas3 = "DescontoComercial, DescontoFinanceiro, ValorLiquidoEntregue, NumeroDePrestacoes, ImpostoDeConsumo,"
        Colunas4 = "Hora, Minuto, EstadoDoDocumento, ValorAdiantado, DataDaUltimaModificacao, MotivoDaAlteracaoDoEstado, UsernameDoModificador, Segundo, TipoDeEmissao, NifDoCliente, TelefoneDoCliente, CodigoDoDocumentoNoSaft,"
        Colunas5 = "NomeCompletoDoUtilizador, MotivoDaIsencao, QuatroDigitosDoHash, DataDaEntrega, EnderecoDeDescargaXML, MoradaDoCliente, OrigemDoDocumento, CodigoMoeda, TaxaDeCambio, CodigoVendaOrigemAGT, MotivoDaEmissao, TipoDeNota, DataDocumentoOrigem"
        ' Each of the first four pieces ends with a comma, so plain concatenation yields one valid
        ' column list. The GetValue indexes below depend on this exact order: adding or moving a
        ' column shifts every later index.
        Dim Colunas As String = Colunas1 & Colunas2 & Colunas3 & Colunas4 & Colunas5
        Dim CondicaoWhere = " WHERE CodigoContraVenda = ?"
        Dim Comando_completo_sem_tras As String = "SELECT " & Colunas & " FROM tb03ContraVendasMercadoria" & CondicaoWhere & ""

        ComandoLocal.CommandText = Comando_completo_sem_tras
        ComandoLocal.CommandType = CommandType.Text
        ComandoLocal.Connection = ConexaoLocal
        ' OleDb binds the ? placeholder by position, so the parameter name is not used for
        ' matching. A Nothing code is sent as an empty string.
        ComandoLocal.Parameters.AddWithValue("@CodigoContraVenda", If(CodigoVenda50, ""))
        Leitor = ComandoLocal.ExecuteReader
        ' The result of Read is not checked. When no row matches, the GetValue calls below throw,
        ' and the Finally still closes everything.
        Leitor.Read()
        Dim NovaVenda As New ContraVendaParaRelatorio
        Dim MotivoDaIsencao As String
        Dim EnderecoDeDescargaEmXML As Object
        Dim Hora, Minuto, Segundo As String
        ' A NULL column comes back as DBNull, and the implicit conversion into a String, Double,
        ' Integer or Date property throws.
        NovaVenda.Nome_Cliente = Leitor.GetValue(0)
        NovaVenda.Valor_Total_Sem_imposto = Leitor.GetValue(1)
        NovaVenda.ValorTributavel = Leitor.GetValue(2)
        NovaVenda.ValorNaoTributavel = NovaVenda.Valor_Total_Sem_imposto - NovaVenda.ValorTributavel
        NovaVenda.DataVenda = Leitor.GetValue(3)
        NovaVenda.Prazo_em_dias = Leitor.GetValue(4)
        NovaVenda.Username = Leitor.GetValue(5)
        NovaVenda.Valor_a_prazo = Leitor.GetValue(6)
        NovaVenda.Valor_Caixa = Leitor.GetValue(7)
        NovaVenda.Valor_Banco = Leitor.GetValue(8)
        NovaVenda.Valor_Desconto_Comercial = Leitor.GetValue(9)
        NovaVenda.Valor_Desconto_Financeiro = Leitor.GetValue(10)
        NovaVenda.Valor_Entregue = Leitor.GetValue(11)
        NovaVenda.Numero_de_prestacoes = Leitor.GetValue(12)
        NovaVenda.Valor_Total_IVA = Leitor.GetValue(13)
        NovaVenda.Hora_Venda = Leitor.GetValue(14)
        NovaVenda.Minuto_Venda = Leitor.GetValue(15)
        NovaVenda.EstadoDoDocumento = Leitor.GetValue(16)
        NovaVenda.Valor_Adiantado = Leitor.GetValue(17)
        NovaVenda.DataUltimaModificacao = Leitor.GetValue(18)
        NovaVenda.MotivoUltimaModificacao = Leitor.GetValue(19)
        NovaVenda.UsuarioUltimaModificacao = Leitor.GetValue(20)
        NovaVenda.Segundo_Venda = Leitor.GetValue(21)
        NovaVenda.TipoDeEmissao = Leitor.GetValue(22)
        NovaVenda.NifDoCliente = Leitor.GetValue(23)
        NovaVenda.TelefoneDoCliente = Leitor.GetValue(24)
        NovaVenda.CodigoContraVendaAGT = Leitor.GetValue(25)
        NovaVenda.Nome_do_Atendente = Leitor.GetValue(26)
        ' The exemption reason is held in a local until the "NENHUM" check below decides what the
        ' property receives.
        MotivoDaIsencao = Leitor.GetValue(27)
        NovaVenda.QuatroDigitosDoHash = Leitor.GetValue(28)
        NovaVenda.DataEntregaProduto = Leitor.GetValue(29)
        ' The XML is kept as Object so it can be passed untouched to the address converter after
        ' all columns are read.
        EnderecoDeDescargaEmXML = Leitor.GetValue(30)
        NovaVenda.MoradaDoCLiente = Leitor.GetValue(31)
        NovaVenda.OrigemDoDocumento = Leitor.GetValue(32)
        NovaVenda.CodigoDaMoedaDoDocumento = Leitor.GetValue(33)
        NovaVenda.TaxaDeCambio = Leitor.GetValue(34)
        NovaVenda.CodigotraVendaOrigemAGT = Leitor.GetValue(35)
        NovaVenda.MotivoDaEmissao = Leitor.GetValue(36)
        NovaVenda.TipoDeNota = Leitor.GetValue(37)
        NovaVenda.DataDocOrigem = Leitor.GetValue(38)


        Hora = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(NovaVenda.Hora_Venda, 2)
        Minuto = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(NovaVenda.Minuto_Venda, 2)
        Segundo = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(NovaVenda.Segundo_Venda, 2)
        NovaVenda.DataHoraDaVenda = "" & Hora & ":" & Minuto & ":" & Segundo & ""
        NovaVenda.CodigoDaMoedaPadrao = "AOA"
        NovaVenda.CodigoDaMoedaEstrangeira = "USD"


        ' The comparison ignores letter case. Example of the foreign branch: delivered 100 with a
        ' rate of 800 gives ValorEntregueAOA 80000 and ValorEntregueUSD 100.
        If UCase(NovaVenda.CodigoDaMoedaDoDocumento) <> "AOA" Then
            NovaVenda.ValorEntregueAOA = NovaVenda.Valor_Entregue * NovaVenda.TaxaDeCambio
            NovaVenda.ValorEntregueUSD = NovaVenda.Valor_Entregue
            NovaVenda.CodigoDaMoedaEstrangeira = NovaVenda.CodigoDaMoedaDoDocumento
            NovaVenda.VendaEmMoedaEstrangeira = True
        Else
            NovaVenda.ValorEntregueAOA = NovaVenda.Valor_Entregue
            ' Double division: a rate of zero gives Infinity, or NaN when the delivered amount is
            ' also zero, instead of raising an error.
            NovaVenda.ValorEntregueUSD = NovaVenda.Valor_Entregue / NovaVenda.TaxaDeCambio
            NovaVenda.VendaEmMoedaEstrangeira = False
        End If

        If UCase(NovaVenda.EstadoDoDocumento) = "A" Then
            NovaVenda.EstaAnulado = True
        Else
            NovaVenda.EstaAnulado = False
        End If

        Dim EnderecoDeDescarga As New Lanrobex.EnderecoAGT

        NovaVenda.EnderecoDeDescarga = Lanrobex.EnderecoAGT.CONVERTER_DE_XML_PARA_AGT(EnderecoDeDescargaEmXML)

        ' "NENHUM" in any letter case becomes an empty reason. Any other text is copied as it is.
        If UCase(MotivoDaIsencao) <> "NENHUM" Then
            NovaVenda.Motivo_da_Isencao = MotivoDaIsencao
        Else
            NovaVenda.Motivo_da_Isencao = ""
        End If
        ' The due date is the sale date plus Prazo_em_dias, so a term of 0 days gives the sale
        ' date itself.
        NovaVenda.DataPrazoFinalDivida = NovaVenda.DataVenda.AddDays(NovaVenda.Prazo_em_dias)
        NovaVenda.Valor_Total_Com_imposto = NovaVenda.Valor_Total_Sem_imposto + NovaVenda.Valor_Total_IVA
        NovaVenda.Valor_Desconto_Global = NovaVenda.Valor_Desconto_Comercial + NovaVenda.Valor_Desconto_Financeiro
        ' Example: 10000 without tax plus 500 IVA gives 10500. With discounts of 300 and 200, the
        ' global discount is 500, so the net with tax is 10000 and the net without tax is 9500.
        NovaVenda.Valor_Liquido_Com_imposto = NovaVenda.Valor_Total_Com_imposto - NovaVenda.Valor_Desconto_Global
        NovaVenda.Valor_Liquido_sem_imposto = NovaVenda.Valor_Total_Sem_imposto - NovaVenda.Valor_Desconto_Global
        NovaVenda.Valor_Troco = NovaVenda.Valor_Entregue - NovaVenda.Valor_Liquido_Com_imposto
        ' Algebraically this equals Valor_Liquido_Com_imposto, whatever amount was delivered.
        NovaVenda.Valor_JaLiquidado = NovaVenda.Valor_Entregue - NovaVenda.Valor_Troco

        Dim Extenso As New NumeroPorExtenso
        ' The amount in words comes from the net total with tax, after discounts.
        NovaVenda.Valor_Liquido_Extenso = Extenso.CONVERTER_PARA_EXTENSO_AOA(NovaVenda.Valor_Liquido_Com_imposto)
        Return NovaVenda
        Finally
            ' Leitor stays Nothing if the code fails before ExecuteReader, hence the check.
            If Leitor IsNot Nothing Then Leitor.Close()
            ConexaoLocal.Close()
        End Try
    End Function


    ''' <summary>
    ''' Needs no database: it fills the same properties with literal sample values, then runs the
    ''' same calculation steps as BUSCAR_UMA_VENDA, apart from the address conversion, so
    ''' EnderecoDeDescarga keeps its default.
    ''' </summary>
    Public Shared Function BUSCAR_UMA_VENDA_TESTE() As ContraVendaParaRelatorio
        Dim NovaVenda As New ContraVendaParaRelatorio
        NovaVenda.Nome_Cliente = "Carlos Exemplo"
        NovaVenda.Valor_Total_Sem_imposto = 10000
        NovaVenda.ValorTributavel = 10000
        NovaVenda.ValorNaoTributavel = NovaVenda.Valor_Total_Sem_imposto - NovaVenda.ValorTributavel
        NovaVenda.DataVenda = Now.Date.Date
        NovaVenda.Prazo_em_dias = 1
        NovaVenda.Valor_a_prazo = 1
        NovaVenda.Valor_Caixa = 1
        NovaVenda.Valor_Banco = 1
        NovaVenda.Valor_Desconto_Comercial = 0
        NovaVenda.Valor_Desconto_Financeiro = 0
        NovaVenda.Valor_Entregue = 0
        NovaVenda.Numero_de_prestacoes = 1
        NovaVenda.Valor_Total_IVA = 500
        NovaVenda.Hora_Venda = 10
        NovaVenda.Minuto_Venda = 22
        NovaVenda.EstadoDoDocumento = "N"
        NovaVenda.Valor_Adiantado = 0
        NovaVenda.DataUltimaModificacao = Now.Date.Date
        NovaVenda.MotivoUltimaModificacao = "xxxxxxx"
        NovaVenda.UsuarioUltimaModificacao = "cccccccccccccc"
        NovaVenda.Segundo_Venda = 20
        NovaVenda.TipoDeEmissao = "NC"
        NovaVenda.NifDoCliente = "000000000XX000"
        NovaVenda.TelefoneDoCliente = "900000000"
        NovaVenda.CodigoContraVendaAGT = "NC 2022/001"
        NovaVenda.Nome_do_Atendente = "Joana Exemplo"
        ' The integer 1 is implicitly converted to the string "1", which is not "NENHUM", so
        ' Motivo_da_Isencao ends up as "1".
        Dim MotivoDaIsencao As String = 1
        NovaVenda.QuatroDigitosDoHash = "kkbb"
        NovaVenda.DataEntregaProduto = Now.Date.Date
        Dim EnderecoDeDescargaEmXML As Object = "Vazio"
        NovaVenda.MoradaDoCLiente = "Cidade Exemplo, Rua Exemplo, 001"
        NovaVenda.OrigemDoDocumento = 1
        ' The currency code becomes "1", which is not "AOA". The foreign-currency branch therefore
        ' runs, setting CodigoDaMoedaEstrangeira to "1", VendaEmMoedaEstrangeira to True and both
        ' delivered amounts to 0.
        NovaVenda.CodigoDaMoedaDoDocumento = 1
        NovaVenda.TaxaDeCambio = 1
        NovaVenda.CodigotraVendaOrigemAGT = "FR 2022/001"
        NovaVenda.MotivoDaEmissao = "Devolução do poduto, em mau estado"
        NovaVenda.TipoDeNota = "0000"
        NovaVenda.DataDocOrigem = Now.Date.Date


        Dim Hora, Minuto, Segundo As String
        Hora = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(NovaVenda.Hora_Venda, 2)
        Minuto = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(NovaVenda.Minuto_Venda, 2)
        Segundo = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(NovaVenda.Segundo_Venda, 2)
        NovaVenda.DataHoraDaVenda = "" & Hora & ":" & Minuto & ":" & Segundo & ""
        NovaVenda.CodigoDaMoedaPadrao = "AOA"
        NovaVenda.CodigoDaMoedaEstrangeira = "USD"


        If UCase(NovaVenda.CodigoDaMoedaDoDocumento) <> "AOA" Then
            NovaVenda.ValorEntregueAOA = NovaVenda.Valor_Entregue * NovaVenda.TaxaDeCambio
            NovaVenda.ValorEntregueUSD = NovaVenda.Valor_Entregue
            NovaVenda.CodigoDaMoedaEstrangeira = NovaVenda.CodigoDaMoedaDoDocumento
            NovaVenda.VendaEmMoedaEstrangeira = True
        Else
            NovaVenda.ValorEntregueAOA = NovaVenda.Valor_Entregue
            NovaVenda.ValorEntregueUSD = NovaVenda.Valor_Entregue / NovaVenda.TaxaDeCambio
            NovaVenda.VendaEmMoedaEstrangeira = False
        End If

        ' EstadoDoDocumento is "N" here, so EstaAnulado is False.
        If UCase(NovaVenda.EstadoDoDocumento) = "A" Then
            NovaVenda.EstaAnulado = True
        Else
            NovaVenda.EstaAnulado = False
        End If

        Dim EnderecoDeDescarga As New Lanrobex.EnderecoAGT

        If UCase(MotivoDaIsencao) <> "NENHUM" Then
            NovaVenda.Motivo_da_Isencao = MotivoDaIsencao
        Else
            NovaVenda.Motivo_da_Isencao = ""
        End If
        ' With Prazo_em_dias 1, the due date is the day after today.
        NovaVenda.DataPrazoFinalDivida = NovaVenda.DataVenda.AddDays(NovaVenda.Prazo_em_dias)
        NovaVenda.Valor_Total_Com_imposto = NovaVenda.Valor_Total_Sem_imposto + NovaVenda.Valor_Total_IVA
        NovaVenda.Valor_Desconto_Global = NovaVenda.Valor_Desconto_Comercial + NovaVenda.Valor_Desconto_Financeiro
        NovaVenda.Valor_Liquido_Com_imposto = NovaVenda.Valor_Total_Com_imposto - NovaVenda.Valor_Desconto_Global
        NovaVenda.Valor_Liquido_sem_imposto = NovaVenda.Valor_Total_Sem_imposto - NovaVenda.Valor_Desconto_Global
        NovaVenda.Valor_Troco = NovaVenda.Valor_Entregue - NovaVenda.Valor_Liquido_Com_imposto
        ' Traced with these values: totals 10000 + 500 = 10500, no discounts, delivered 0, so
        ' Valor_Troco is -10500 and Valor_JaLiquidado is 10500.
        NovaVenda.Valor_JaLiquidado = NovaVenda.Valor_Entregue - NovaVenda.Valor_Troco

        Dim Extenso As New NumeroPorExtenso
        NovaVenda.Valor_Liquido_Extenso = Extenso.CONVERTER_PARA_EXTENSO_AOA(NovaVenda.Valor_Liquido_Com_imposto)
        Return NovaVenda
    End Function


End Class
