''' <summary>
''' Loads sales-of-goods records from the tb03VendasMercadoria table through OleDb and exposes them
''' as plain properties. BUSCAR_UMA_VENDA_DE_MERCADORIA23 reads one row by its sale code, copies its
''' columns by position into a new VendaOK and derives totals such as the tax-inclusive value and
''' the cash-plus-bank value. LISTAR_VENDAS_DE_UM_PERIODO selects only the sale codes whose
''' daily-register date falls in a range and passes each code to
''' VendaUniversalOK.CONVERTER_DOCUMENTO_PARA_VENDA_UNIVERSAL, collecting the results. Both methods
''' open their own connection from VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao and close it in a
''' Finally block, so the two methods share no connection.
''' </summary>
Public Class VendaOK

    Public Property Numero_venda As Integer
    Public Property Codigo_Venda As String
    Public Property Codigo_Cliente As String
    Public Property DataVenda As Date
    Public Property DataUltimaModificacao As Date
    Public Property Username As String
    Public Property UsernameUltimaModificacao As String
    Public Property AnoEconomico As Integer
    Public Property ValorVendaComImposto As Double
    Public Property ValorLiquido As Double
    Public Property Valor_Liquido_Extenso As String
    Public Property ValorDescontoComercial As Double
    Public Property ValorDescontoFinanceiro As Double
    Public Property ValorDescontoTotal As Double
    Public Property Valor_JaLiquidado As Double = 0
    Public Property ValorCliente As Double = 0
    Public Property ValorCaixa As Double
    Public Property ValorBanco As Double
    Public Property Data_de_entrega_da_mercadoria As Date
    Public Property Foi_Confirmada As Boolean
    Public Property Foi_Rectificada As Boolean
    Public Property ValorVendaSemImposto As Double
    Public Property Valor_Adiantado_na_encomenda As Double
    Public Property ValorImposto As Double
    Public Property Valor_adiantado As Double
    Public Property Hora_Venda As Integer
    Public Property Minuto_Venda As Integer
    Public Property CMV As Double
    Public Property CodigovendaAGT As String
    Public Property ValorTributavel As Double
    Public Property NifDoCliente As String
    Public Property TelefoneDoCliente As String
    Public Property Estado_do_documento As String
    Public Property Lancado_na_tesouraria As Boolean
    Public Property Lancado_na_Contabilidade As Boolean
    Public Property Codigo_Encomenda As String
    Public Property Motivo_da_modificacao As String
    Public Property Codigo_de_barras As String
    Public Property segundo As Integer
    Public Property Tipo_de_documento As String
    Public Property Valor_Residual As Double
    Public Property Quatro_digitos_da_assinatura As String
    Public Property OrigemDoDocumento As String
    Public Property CodigoMoeda As String
    ''' <summary>
    ''' Declared as String but filled with a Boolean comparison result, so it holds the text "True"
    ''' or "False".
    ''' </summary>
    Public Property FoiAnulado As String
    Public Property TaxaMoeda As Double
    Public Property ValorMoedaExtrangeira As Double
    Public Property CodigoCAE As String
    Public Property CodigoCAENata As String
    Public Property EstadoDeRectificacao As String

    Public Shared Function BUSCAR_UMA_VENDA_DE_MERCADORIA23(Codigo_da_Venda50 As String) As VendaOK

        Dim Conex As New OleDb.OleDbConnection
        Dim Cmd As New OleDb.OleDbCommand

        Dim StringFinal As String

        Dim ColunasTb00 As String
        Dim ColunasTb01 As String
        Dim ColunasTb02 As String
        Dim ColunasTb03 As String
        Dim ColunasTb04 As String
        Dim ColunasTb05 As String
        Dim ColunasTb06 As String
        Dim ColunasTb07 As String
        Dim ColunasTodas As String
        Dim onde As String
        Dim Reader As OleDb.OleDbDataReader

        Dim Data_de_Lancamento As String

        Dim Ano As Integer

        Dim Nome_Cliente As String
        Dim Universal As VendaOK

        Dim Valorcliente As Double

        Dim Pago As Double

        Dim NYCX As String


        ' The connection is opened before the Try, so if Open fails there is nothing for Finally
        ' to close and the exception goes straight to the caller.
        Conex.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        Conex.Open()
        Try

        ' The order of names in these fragments fixes the ordinal of every Reader(n) below;
        ' adding, removing or moving a column shifts all later indexes. Each fragment but the last
        ' ends with a comma so the concatenation forms one valid column list.
        ColunasTb00 = "CodigoVenda, CodigoCliente, NomeCliente, ValorVenda, ValorTributaval,"
        ColunasTb01 = "DataRegistoDiario, PrazoEmDias, Username, ValorCliente, ValorCaixa,"
        ColunasTb02 = "ValorBanco, DescontoComercial, DescontoFinanceiro, AnoEconomico, ValorLiquidoEntregue,"
        ColunasTb03 = "TaxaJuros, NumeroDePrestacoes, Confirmada, CMV, ImpostoDeConsumo,"
        ColunasTb04 = "Hora, Minuto, EstadoDoDocumento, LancadaNaTesouraria, LancadaNaContabilidade, CodigoEncomenda,"
        ColunasTb05 = "ValorAdiantado, DataDaUltimaModificacao, MotivoDaAlteracaoDoEstado, UsernameDoModificador, CodigoDeBarrasDaVenda,"
        ColunasTb06 = "Segundo, TipoDeEmissao, ValorAindaNaoLiquidado, NifDoCliente, TelefoneDoCliente,"
        ColunasTb07 = "CodigoDoDocumentoNoSaft, DataEnvioDaMercadoria, EnderecoDeCargaXML, EnderecoDeDescargaXML, MoradaDoCliente, OrigemDoDocumento, CodigoMoeda, TaxaDeCambio, CodigoActividadeEconomicaAGT, CaeNata, EstadoDeRectificacaoPorNC, FoiRectificada"
        ColunasTodas = ColunasTb00 & ColunasTb01 & ColunasTb02 & ColunasTb03 _
                 & ColunasTb04 & ColunasTb05 & ColunasTb06 & ColunasTb07

        ' OleDb binds the ? placeholder by position, so the name given to the parameter below is
        ' only a label; a Nothing code is sent as an empty string.
        onde = " WHERE CodigoVenda = ?"

        StringFinal = "SELECT " & ColunasTodas & " FROM tb03VendasMercadoria" & onde & ""

        Cmd.CommandText = StringFinal
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Conex
        Cmd.Parameters.AddWithValue("@CodigoVenda", If(Codigo_da_Venda50, String.Empty))

        Reader = Cmd.ExecuteReader ' 02 avança almento pode imprimir

        ' Only the first matching row is read. When no row has this code, Nothing is returned.
        If Not Reader.Read() Then Return Nothing ' 03 avança registo seguido dentro da tabela

        Universal = New VendaOK

        Universal.Numero_venda = 1
        ' Each value is converted implicitly to the property type; a DBNull in any of these
        ' columns makes the conversion throw, and Finally still closes the connection.
        Universal.Codigo_Venda = Reader(0)
        Universal.Codigo_Cliente = Reader(1)
        Nome_Cliente = Reader(2)
        Universal.ValorVendaSemImposto = Reader(3)
        Universal.ValorTributavel = Reader(4)
        Universal.DataVenda = Reader(5)
        Data_de_Lancamento = Reader(6)
        Universal.Username = Reader(7)
        Universal.ValorCliente = Reader(8)
        Universal.ValorCaixa = Reader(9)
        Universal.ValorBanco = Reader(10)
        Universal.ValorDescontoComercial = Reader(11)
        Universal.ValorDescontoFinanceiro = Reader(12)
        ' ValorDescontoTotal holds commercial plus financial discount, e.g. 10 + 5
        ' = 15.
        Universal.ValorDescontoTotal = Universal.ValorDescontoComercial + Universal.ValorDescontoFinanceiro
        Universal.AnoEconomico = Reader(13)
        Pago = Reader(14)
        NYCX = Reader(15)
        Ano = Reader(16)

        Universal.Foi_Confirmada = Reader(17)
        Universal.CMV = Reader(18)
        Universal.ValorImposto = Reader(19)
        ' The tax-inclusive total is rebuilt from the stored values, e.g. ValorVenda 100 plus
        ' ImpostoDeConsumo 14 gives 114.
        Universal.ValorVendaComImposto = Universal.ValorVendaSemImposto + Universal.ValorImposto
        ' ValorLiquido is the sum of the cash and bank amounts, e.g. 60 + 40 = 100, and does not
        ' come from the ValorLiquidoEntregue column.
        Universal.ValorLiquido = Universal.ValorCaixa + Universal.ValorBanco
        Universal.Hora_Venda = Reader(20)
        Universal.Minuto_Venda = Reader(21)
        Universal.Estado_do_documento = Reader(22)
        Universal.Lancado_na_tesouraria = Reader(23)
        Universal.Lancado_na_Contabilidade = Reader(24)
        Universal.Codigo_Encomenda = Reader(25)

        Universal.Valor_adiantado = Reader(26)
        Universal.DataUltimaModificacao = Reader(27)
        Universal.Motivo_da_modificacao = Reader(28)
        Universal.UsernameUltimaModificacao = Reader(29)
        Universal.Codigo_de_barras = Reader(30)
        Universal.segundo = Reader(31)
        Universal.Tipo_de_documento = Reader(32)
        Universal.Valor_Residual = Reader(33)
        Universal.NifDoCliente = Reader(34)
        Universal.TelefoneDoCliente = Reader(35)
        Universal.CodigovendaAGT = Reader(36)

        Universal.Data_de_entrega_da_mercadoria = Reader(37)
        Dim CodigoDeBarras1 As String = Reader(38)
        Dim Email As String = Reader(39)
        Dim MoradaDeEntrega As String = Reader(40)
        Universal.OrigemDoDocumento = Reader(41)
        Universal.CodigoMoeda = Reader(42)
        Universal.TaxaMoeda = Reader(43)
        Universal.CodigoCAE = Reader(44)
        Universal.CodigoCAENata = Reader(45)
        ' Upper-casing here makes the rectification test below insensitive to the case stored in
        ' the table.
        Universal.EstadoDeRectificacao = UCase(Reader(46))
        ' A document state of "A" in either case marks the sale as annulled.
        Universal.FoiAnulado = UCase(Universal.Estado_do_documento) = "A"
        ' Foi_Rectificada is set from the rectification status
        ' test.
        Universal.Foi_Rectificada = UCase(Universal.EstadoDeRectificacao) = "T"

        Valorcliente = Pago - Universal.ValorLiquido
        Dim num = New Torvalor.NumeroPorExtenso

        ' Returning inside the Try still runs Finally, so the connection is closed on both the
        ' success path and the no-row path.
        Return Universal
        Finally
            Conex.Close()
        End Try

    End Function

    Public Shared Function LISTAR_VENDAS_DE_UM_PERIODO(Data_Inicio50 As Date, Data_Fim50 As Date) As List(Of VendaUniversalOK)

        Dim Conex As New OleDb.OleDbConnection
        Dim Cmd As New OleDb.OleDbCommand
        Dim SELECT_SQL As String
        Dim ColunasTb00 As String
        Dim onde As String
        Dim Reader As OleDb.OleDbDataReader
        Dim Lista As List(Of VendaUniversalOK)
        Dim x As String
        Dim Universal As VendaUniversalOK

        Conex.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        Conex.Open()
        Try

        ColunasTb00 = "CodigoVenda"

        ' Both the stored DataRegistoDiario text and the two date arguments are passed through
        ' CDATE, and BETWEEN includes both ends, so a sale registered on Data_Fim50 itself is
        ' listed. Rows whose code is '0' are excluded.
        onde = " WHERE CodigoVenda <> '0' and (CDATE(DataRegistoDiario) BETWEEN CDATE('" & Data_Inicio50 & "') AND CDATE('" & _
               Data_Fim50 & "'))"

        SELECT_SQL = "SELECT " & ColunasTb00 & " FROM tb03VendasMercadoria" & _
                            onde & ""
        Cmd.CommandText = SELECT_SQL
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Conex

        Reader = Cmd.ExecuteReader ' 02 avança almento pode imprimir
        Lista = New List(Of VendaUniversalOK)

        ' One conversion call is made per row while this reader still holds the connection open;
        ' only the code and the fixed "VD" argument are passed on.
        While Reader.Read() ' 03 avança registo seguido dentro da tabela
            x = Reader(0)
            Universal = New VendaUniversalOK
            Universal = VendaUniversalOK.CONVERTER_DOCUMENTO_PARA_VENDA_UNIVERSAL(x, "VD")
            Lista.Add(Universal)

        End While

        ' A period with no matching rows yields an empty list, not Nothing.
        Return Lista
        Finally
            Conex.Close()
        End Try

    End Function

End Class
