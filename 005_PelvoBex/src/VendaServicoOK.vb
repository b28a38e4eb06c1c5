''' <summary>
''' Holds one service sale as a set of properties and loads it from the tb011VendasServicos table
''' through OleDb. BUSCAR_UMA_VENDA_DE_SERVICO23 selects one row by its code, copies the columns
''' into properties by position and then derives totals, discount sums and paid amounts from them.
''' LISTAR_VENDAS_DE_UM_PERIODO selects only the codes of sales whose register date falls in a
''' range. It hands each code to VendaUniversalOK for conversion, so its result is a list of
''' VendaUniversalOK rather than of this class. Both methods take the connection string from
''' VARIAVEIS_DE_CONEXAO.dalbenia and close the connection in a Finally block.
''' </summary>
Public Class VendaServicoOK

    Public Shared Function BUSCAR_UMA_VENDA_DE_SERVICO23(ByVal CodigoVenda50 As String) As VendaServicoOK

        Dim LigacaoBD As New OleDb.OleDbConnection
        Dim ComandoBD As New OleDb.OleDbCommand
        Dim StringComCondicaoDeBusca As String
        Dim Frase_SQL, StringDosCampos1, StringDosCampos2 As String
        Dim StringDosCampos3, StringDosCampos4 As String
        Dim StringDosCampos6, StringDosCampos7, StringDosCampos8 As String
        Dim StringDosCampos9, StringDosCampos10, StringDosCampos11 As String
        Dim StringDosCampos12, StringDosCampos13, StringDosCampos14 As String
        Dim StringDosCampos21 As String
        Dim CodigoDoModificador, Motivo_Modificacao As String
        Dim NifDoCliente, TelefoneDoCliente, MoradaDoCliente, EnderecoDeCargaDele As String
        Dim EnderecoDeDescargaDele, OrderReferencesAGT, ReferencesAGT, LocalDeEntregaDosProdutos As String
        Dim Comentario1, Comentario2, Comentario3, Comentario4 As String
        Dim DataDaUltimaModificacao As Date
        Dim CodigoTipoProjecto, CodigoProjecto As String
        Dim NOME_DO_CLIENTE_QUE_COMPROU As String
        Dim CodigoDeBarrasDaVenda As String
        Dim Tabula As Integer
        Dim NumeroDePrestacoes As Integer
        Dim Confirmada As Boolean
        Dim ValorCMV As Double

        Dim VendaBuscada As VendaServicoOK

        Dim ValorLiquidoDaVenda As Double
        Dim ValorDoOrcamento As Double

        Dim ValorTotalDaVenda, ValorRestante As String
        Dim ObjectoNumeroPorExtenso As Torvalor.NumeroPorExtenso

        'O primeiro passo e' criar um objecto da Classe de Ligacao
        LigacaoBD.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao

        ' The connection is opened before Try, so a failed Open throws without reaching the
        ' Finally. From here on every exit closes it, including the early Return Nothing and any
        ' exception.
        LigacaoBD.Open()
        Try

        'Agora vamos criar a instrucao SQL
        StringDosCampos1 = "CodigoVendaServico, CodigoCliente, NomeCliente, ValorVenda, ValorTributaval,"
        StringDosCampos6 = "DataRegistoDiario, PrazoEmDias, Username, ValorCliente, ValorCaixa, ValorBanco,"
        StringDosCampos7 = "DescontoComercial, DescontoFinanceiro, AnoEconomico, ValorLiquidoEntregue, TaxaJuros,"
        StringDosCampos8 = "NumeroDePrestacoes, Confirmada, CMV, ImpostoDeConsumo, Hora, Minuto,"
        StringDosCampos9 = "MaoDeObra, CodigoCategoriaServico, EstadoDoDocumento, ComentarioZona1, ComentarioZona2,"
        StringDosCampos10 = "ComentarioZona3, ComentarioZona4, LancadaNaTesouraria, LancadaNaContabilidade, CodigoEncomenda,"
        StringDosCampos11 = "ValorAdiantado, DataDaUltimaModificacao, MotivoDaAlteracaoDoEstado, UsernameDoModificador, CodigoDeBarrasDaVenda,"
        StringDosCampos12 = "Segundo, TipoDeEmissao, ValorAindaNaoLiquidado, NifDoCliente, TelefoneDoCliente,"
        StringDosCampos13 = "CodigoDoDocumentoNoSaft, DataEnvioDaMercadoria, EnderecoDeCargaXML, EnderecoDeDescargaXML, MoradaDoCliente,"
        StringDosCampos2 = "OrigemDoDocumento, CodigoMoeda, TaxaDeCambio, OrderReferencesAGT, ReferencesAGT,"
        StringDosCampos3 = "CodigoActividadeEconomicaAGT, CaeNata, LocalDeEntregaDosprodutos, EstadoDeRectificacaoPorNC, UsuarioMesmo,"
        StringDosCampos14 = "CodigoTipoProjecto, CodigoProjecto, CodigoDaPreFactura,"
        StringDosCampos21 = "CodigoDaPreFacturaAGT"


        ' The fragments are joined in this order, not in their numeric order: StringDosCampos2 and
        ' 3 follow 13 and give columns 47 to 56, and 14 and 21 give 57 to 60, 61 columns in all.
        ' Every fragment ends with a comma except StringDosCampos21, which keeps the list valid.
        ' The Item indices below depend on this exact order, so adding or moving a field shifts
        ' them.
        StringDosCampos4 = StringDosCampos1 & StringDosCampos6 & StringDosCampos7 _
            & StringDosCampos8 & StringDosCampos9 & StringDosCampos10 & StringDosCampos11 _
            & StringDosCampos12 & StringDosCampos13 & StringDosCampos2 & StringDosCampos3 _
            & StringDosCampos14 & StringDosCampos21

        StringComCondicaoDeBusca = " WHERE CodigoVendaServico = ?"


        Frase_SQL = "SELECT " & StringDosCampos4 & " FROM tb011VendasServicos" & StringComCondicaoDeBusca & ""

        ComandoBD.CommandText = Frase_SQL
        ComandoBD.CommandType = CommandType.Text
        ComandoBD.Connection = LigacaoBD
        ' OleDb fills the ? placeholder by position, not by the name given here, so this single
        ' parameter supplies the WHERE condition.
        ComandoBD.Parameters.AddWithValue("@CodigoVendaServico", CodigoVenda50)

        Dim LeitorDeDados20 As OleDb.OleDbDataReader

        LeitorDeDados20 = ComandoBD.ExecuteReader()

        'Agora vou ler o primeiro registo da tabela
        ' With no row for this code, Nothing is returned.
        If Not LeitorDeDados20.Read() Then Return Nothing

        VendaBuscada = New VendaServicoOK
        ValorLiquidoDaVenda = 0

        ' Numero_venda is not a selected column, so this loader always sets it to 0.
        VendaBuscada.Numero_venda = 0
        ' Item values are assigned with implicit conversion to each target's type. A DBNull in any
        ' column read here makes that conversion throw, and the Finally still closes the
        ' connection.
        VendaBuscada.CodigoVenda = LeitorDeDados20.Item(0)
        VendaBuscada.CodigoCliente = LeitorDeDados20.Item(1)

        NOME_DO_CLIENTE_QUE_COMPROU = LeitorDeDados20.Item(2)

        VendaBuscada.ValorVendaSemImposto = LeitorDeDados20.Item(3)
        VendaBuscada.ValorTributavel = LeitorDeDados20.Item(4)

        ' DataVenda comes from DataRegistoDiario, the same column the period listing filters on.
        VendaBuscada.DataVenda = LeitorDeDados20.Item(5)
        Tabula = LeitorDeDados20.Item(6)

        VendaBuscada.Username = LeitorDeDados20.Item(7)


        VendaBuscada.ValorCliente = LeitorDeDados20.Item(8)
        VendaBuscada.ValorCaixa = LeitorDeDados20.Item(9)

        VendaBuscada.ValorBanco = LeitorDeDados20.Item(10)

        VendaBuscada.ValorDescontoComercial = LeitorDeDados20.Item(11)
        VendaBuscada.ValorDescontoFinanceiro = LeitorDeDados20.Item(12)
        ' Sum of both discounts; for example, 50 commercial plus 20 financial gives 70.
        VendaBuscada.ValorDescontoTotal = VendaBuscada.ValorDescontoComercial + VendaBuscada.ValorDescontoFinanceiro

        VendaBuscada.AnoEconomico = LeitorDeDados20.Item(13)

        ' Column 14 is ValorLiquidoEntregue. It is kept as ValorDoOrcamento and is later compared
        ' with the computed net value.
        ValorDoOrcamento = LeitorDeDados20.Item(14)
        VendaBuscada.Taxa_de_Juros = LeitorDeDados20.Item(15)

        ' Reads go by index, so taking columns 20 and 21 before 16 to 19 changes nothing.
        VendaBuscada.Hora_Venda = LeitorDeDados20.Item(20)
        VendaBuscada.Minuto_Venda = LeitorDeDados20.Item(21)

        NumeroDePrestacoes = LeitorDeDados20.Item(16)

        Confirmada = LeitorDeDados20.Item(17)
        ValorCMV = LeitorDeDados20.Item(18)

        VendaBuscada.ValorImposto = LeitorDeDados20.Item(19)

        ' Cash plus bank; for example, 600 + 400 = 1000. The same sum is stored again in
        ' Valor_JaLiquidado at the end.
        VendaBuscada.ValorPagoAvista = VendaBuscada.ValorCaixa + VendaBuscada.ValorBanco

        VendaBuscada.Valor_Mao_de_Obra = LeitorDeDados20.Item(22)

        ValorTotalDaVenda = LeitorDeDados20.Item(23)

        VendaBuscada.Estado_do_documento = LeitorDeDados20.Item(24)

        ' UCase makes the test case-insensitive, so a state of "a" or "A" marks the sale as
        ' annulled and any other state leaves it False.
        VendaBuscada.FoiAnulada = UCase(VendaBuscada.Estado_do_documento) = "A"

        Comentario1 = LeitorDeDados20.Item(25)
        Comentario2 = LeitorDeDados20.Item(26)
        Comentario3 = LeitorDeDados20.Item(27)
        Comentario4 = LeitorDeDados20.Item(28)

        VendaBuscada.Lancado_na_tesouraria = LeitorDeDados20.Item(29)
        VendaBuscada.Lancado_na_Contabilidade = LeitorDeDados20.Item(30)

        VendaBuscada.Codigo_Encomenda = LeitorDeDados20.Item(31)

        VendaBuscada.Valor_adiantado = LeitorDeDados20.Item(32)

        DataDaUltimaModificacao = LeitorDeDados20.Item(33)
        Motivo_Modificacao = LeitorDeDados20.Item(34)
        CodigoDoModificador = LeitorDeDados20.Item(35)
        CodigoDeBarrasDaVenda = LeitorDeDados20.Item(36)

        VendaBuscada.segundo = LeitorDeDados20.Item(37)
        VendaBuscada.Tipo_de_documento = LeitorDeDados20.Item(38)
        ' Valor_Residual is loaded from ValorAindaNaoLiquidado, and Tipo_de_documento just above
        ' it from TipoDeEmissao.
        VendaBuscada.Valor_Residual = LeitorDeDados20.Item(39)

        NifDoCliente = LeitorDeDados20.Item(40)
        TelefoneDoCliente = LeitorDeDados20.Item(41)

        ' NumeroDaFacturaAGT is read from CodigoDoDocumentoNoSaft, and the delivery date from
        ' DataEnvioDaMercadoria.
        VendaBuscada.NumeroDaFacturaAGT = LeitorDeDados20.Item(42)
        VendaBuscada.Data_de_entrega_da_mercadoria = LeitorDeDados20.Item(43)

        EnderecoDeCargaDele = LeitorDeDados20.Item(44)
        EnderecoDeDescargaDele = LeitorDeDados20.Item(45)
        MoradaDoCliente = LeitorDeDados20.Item(46)

        VendaBuscada.OrigemDocumento = LeitorDeDados20.Item(47)
        VendaBuscada.CodigoMoeda = LeitorDeDados20.Item(48)
        VendaBuscada.TaxaMoeda = LeitorDeDados20.Item(49)

        OrderReferencesAGT = LeitorDeDados20.Item(50)
        ReferencesAGT = LeitorDeDados20.Item(51)

        VendaBuscada.CaeAGT = LeitorDeDados20.Item(52)
        VendaBuscada.CaeNata = LeitorDeDados20.Item(53)

        LocalDeEntregaDosProdutos = LeitorDeDados20.Item(54)

        VendaBuscada.EstadoDeRectificacao = LeitorDeDados20.Item(55)

        VendaBuscada.UsuarioMesmo = LeitorDeDados20.Item(56)

        CodigoTipoProjecto = LeitorDeDados20.Item(57)
        CodigoProjecto = LeitorDeDados20.Item(58)

        ' Columns 59 and 60 are CodigoDaPreFactura and CodigoDaPreFacturaAGT.
        VendaBuscada.CodigoVendaProformaMae = LeitorDeDados20.Item(59)
        VendaBuscada.CodigoVendaProformaMaeAGT = LeitorDeDados20.Item(60)

        ' The commercial discount comes off before tax is added. For example, 1000 without tax
        ' less a 50 commercial discount plus 140 tax gives 1090.
        VendaBuscada.Valor_Total_Com_imposto = VendaBuscada.ValorVendaSemImposto - VendaBuscada.ValorDescontoComercial + VendaBuscada.ValorImposto

        ' The financial discount comes off after tax. For example, 1090 - 20 = 1070.
        VendaBuscada.ValorLiquido = VendaBuscada.Valor_Total_Com_imposto - VendaBuscada.ValorDescontoFinanceiro

        ' Overwrites the value read from column 47, so every loaded sale carries "P", the same as
        ' the property's default.
        VendaBuscada.OrigemDocumento = "P"
        VendaBuscada.Valor_JaLiquidado = VendaBuscada.ValorCaixa + VendaBuscada.ValorBanco
        ' Column 14 minus the computed net value, for example 1100 - 1070 = 30, kept in a String
        ' variable.
        ValorRestante = ValorDoOrcamento - VendaBuscada.ValorLiquido
        ObjectoNumeroPorExtenso = New Torvalor.NumeroPorExtenso

        Finally
            ' Runs on every path after Open, including when no row was found.
            LigacaoBD.Close()
        End Try

        Return VendaBuscada

    End Function

    ''' <summary>
    ''' Returns an empty list when no row falls in the range. Each element is built from its code by
    ''' VendaUniversalOK.CONVERTER_DOCUMENTO_PARA_VENDA_UNIVERSAL, so the full sale is loaded there
    ''' and not by this query.
    ''' </summary>
    Public Shared Function LISTAR_VENDAS_DE_UM_PERIODO(ByVal Data_Inicio50 As Date, ByVal Data_Fim50 As Date) As List(Of VendaUniversalOK)

        Dim LigacaoBD As New OleDb.OleDbConnection
        Dim ComandoBD As New OleDb.OleDbCommand
        Dim Frase_SQL, StringDosCampos1 As String
        Dim CodigoDaVenda As String
        Dim CodigosDasVendas As New List(Of VendaUniversalOK)
        Dim VendaBuscada As VendaUniversalOK

        Dim REGRA_DE_BUSCA As String

        'O primeiro passo e' criar um objecto da Classe de Ligacao
        LigacaoBD.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        LigacaoBD.Open()
        Try

        'Agora vamos criar a instrucao SQL
        StringDosCampos1 = "CodigoVendaServico"

        ' CDATE turns the stored value into a date before the comparison, and BETWEEN includes
        ' both limits.
        REGRA_DE_BUSCA = " WHERE CDATE(DataRegistoDiario) BETWEEN ? AND ?"
        Frase_SQL = "SELECT " & StringDosCampos1 & " FROM tb011VendasServicos" & REGRA_DE_BUSCA & ""

        ComandoBD.CommandText = Frase_SQL
        ComandoBD.CommandType = CommandType.Text
        ComandoBD.Connection = LigacaoBD
        ' The two placeholders are filled by position, so the start date must be added before the
        ' end date.
        ComandoBD.Parameters.Add("@DataInicio", OleDb.OleDbType.Date).Value = Data_Inicio50
        ComandoBD.Parameters.Add("@DataFim", OleDb.OleDbType.Date).Value = Data_Fim50

        Dim LeitorDeDados20 As OleDb.OleDbDataReader
        LeitorDeDados20 = ComandoBD.ExecuteReader()

        While LeitorDeDados20.Read()

            CodigoDaVenda = LeitorDeDados20.Item(0)

            VendaBuscada = New VendaUniversalOK

            ' Each code is converted with the fixed type code "PS" while this reader's connection
            ' is still open. The list keeps the results in the order the reader returns them.
            VendaBuscada = VendaUniversalOK.CONVERTER_DOCUMENTO_PARA_VENDA_UNIVERSAL(CodigoDaVenda, "PS")

            CodigosDasVendas.Add(VendaBuscada)

        End While
        Finally
            LigacaoBD.Close()
        End Try

        Return CodigosDasVendas

    End Function

    ''' <summary>
    ''' Auto-properties with no logic of their own. BUSCAR_UMA_VENDA_DE_SERVICO23 fills most of
    ''' them, but it does not set Valor_das_pecas, Valor_dos_outros_servicos,
    ''' Valor_do_Orcamento_total or IdTipoDocumento.
    ''' </summary>
    Public Property Numero_venda() As Integer
    Public Property CodigoVenda() As String
    Public Property CodigoCliente() As String
    Public Property DataVenda() As Date
    Public Property Username() As String
    ''' <summary>
    ''' Set by the loader as the value without tax, minus the commercial discount, plus tax.
    ''' </summary>
    Public Property Valor_Total_Com_imposto() As Double
    ''' <summary>
    ''' Set by the loader as Valor_Total_Com_imposto minus the financial discount.
    ''' </summary>
    Public Property ValorLiquido() As Double
    Public Property Valor_das_pecas() As Double
    Public Property Valor_dos_outros_servicos() As Double
    Public Property Valor_do_Orcamento_total() As Double
    Public Property Valor_Mao_de_Obra() As Double


    Public Property ValorImposto() As Double
    Public Property ValorDescontoComercial() As Double
    Public Property ValorDescontoFinanceiro() As Double
    ''' <summary>
    ''' Derived rather than read from a column: the loader stores the sum of the two discounts here.
    ''' </summary>
    Public Property ValorDescontoTotal() As Double
    ''' <summary>
    ''' Starts at 0, and the loader sets it to cash plus bank.
    ''' </summary>
    Public Property Valor_JaLiquidado() As Double = 0
    Public Property ValorCliente() As Double

    Public Property ValorVendaSemImposto() As Double

    Public Property CodigoVendaProformaMae() As String
    Public Property CodigoVendaProformaMaeAGT() As String

    ''' <summary>
    ''' Defaults to "P", and the loader sets "P" again after reading column 47.
    ''' </summary>
    Public Property OrigemDocumento() As String = "P"
    Public Property CaeAGT() As String
    Public Property CaeNata() As String
    Public Property IdTipoDocumento() As String
    Public Property UsuarioMesmo() As String


    ''' <summary>
    ''' Derived by the loader as ValorCaixa plus ValorBanco.
    ''' </summary>
    Public Property ValorPagoAvista() As Double
    Public Property ValorTributavel() As Double
    Public Property ValorCaixa() As Double
    Public Property ValorBanco() As Double

    Public Property AnoEconomico() As Integer
    Public Property Taxa_de_Juros() As Double
    Public Property Hora_Venda() As Integer
    Public Property Minuto_Venda() As Integer
    Public Property Estado_do_documento() As String
    ''' <summary>
    ''' Derived by the loader from Estado_do_documento rather than read from a column.
    ''' </summary>
    Public Property FoiAnulada() As Boolean

    Public Property Lancado_na_tesouraria() As Boolean
    Public Property Lancado_na_Contabilidade() As Boolean
    Public Property Codigo_Encomenda() As String
    Public Property Valor_adiantado() As Double
    Public Property segundo() As Integer
    Public Property Tipo_de_documento() As String
    Public Property NumeroDaFacturaAGT() As String
    Public Property Data_de_entrega_da_mercadoria() As Date
    Public Property CodigoMoeda() As String
    Public Property TaxaMoeda() As Double
    Public Property EstadoDeRectificacao() As String

    ''' <summary>
    ''' Loaded from the ValorAindaNaoLiquidado column.
    ''' </summary>
    Public Property Valor_Residual() As Double

End Class
