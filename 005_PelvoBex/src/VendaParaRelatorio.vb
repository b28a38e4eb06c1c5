''' <summary>
''' Holds one sale's header data in the shape a printed report needs, and reads it from the
''' tb03VendasMercadoria table through OleDb with the connection string in
''' VARIAVEIS_DE_CONEXAO.dalbenia. BUSCAR_UMA_VENDA is the main path: it selects one row by
''' CodigoVenda and copies the columns by position into a new instance. It then derives totals,
''' discounts, change, settled amount, due date and the amount in words; for the codes "0", empty or
''' "VAZIO" it builds a fixed sample sale through the same derivations instead. The two other
''' database functions read one column and write the two observation columns, each opening and
''' closing its own connection, and BUSCAR_EXPRESSAO picks the label printed next to the total.
''' </summary>
Public Class VendaParaRelatorio

    Public Property Nome_Cliente As String

    Public Property CodigoCliente As String

    ''' <summary>
    ''' Read from the DataRegistoDiario column and used as the base date for DataPrazoFinalDivida.
    ''' </summary>
    Public Property DataVenda As Date

    ''' <summary>
    ''' Never read from the table: BUSCAR_UMA_VENDA sets it to DataVenda plus Prazo_em_dias.
    ''' </summary>
    Public Property DataPrazoFinalDivida As Date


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
    ''' Not stored; Valor_Total_Sem_imposto minus ValorTributavel, e.g. 2000 - 200 = 1800 in the
    ''' sample sale.
    ''' </summary>
    Public Property ValorNaoTributavel As Double

    Public Property Valor_Total_IVA As Double

    Public Property Valor_Total_Com_imposto As Double

    Public Property Valor_Desconto_Comercial As Double

    Public Property Valor_Desconto_Financeiro As Double

    ''' <summary>
    ''' Sum of the commercial and financial discounts, subtracted from both gross totals to give the
    ''' two liquid values.
    ''' </summary>
    Public Property Valor_Desconto_Global As Double

    Public Property Valor_Liquido_sem_imposto As Double

    Public Property Valor_Liquido_Com_imposto As Double

    ''' <summary>
    ''' Valor_Liquido_Com_imposto written out in words for the document's currency.
    ''' </summary>
    Public Property Valor_Liquido_Extenso As String

    Public Property Valor_Caixa As Double

    Public Property Valor_Adiantado As Double

    Public Property Valor_Banco As Double

    ''' <summary>
    ''' This and ValorEntregueUSD both come from the ValorLiquidoEntregue column; which one is
    ''' multiplied or divided by TaxaDeCambio depends on the document currency.
    ''' </summary>
    Public Property ValorEntregueAOA As Double

    Public Property ValorEntregueUSD As Double

    ''' <summary>
    ''' ValorEntregueAOA minus Valor_Liquido_Com_imposto; negative when less was delivered than the
    ''' liquid total.
    ''' </summary>
    Public Property ValorTrocoEmMoedaNacional As Double

    Public Property Valor_JaLiquidado As Double

    Public Property Valor_a_prazo As Double

    Public Property Prazo_em_dias As Integer

    Public Property Numero_de_prestacoes As Integer

    Public Property TipoDeEmissao As String


    Public Property QuatroDigitosDoHash As String

    Public Property OrigemDoDocumento As String

    Public Property MoradaDoCLiente As String


    Public Property DataEntregaProduto As Date


    ''' <summary>
    ''' Holds the DataDaUltimaModificacao column converted to text; the sample branch stores
    ''' Now.Date the same way.
    ''' </summary>
    Public Property DataUltimaModificacao As String

    Public Property MotivoUltimaModificacao As String

    Public Property UsuarioUltimaModificacao As String


    Public Property EstadoDoDocumento As String

    ''' <summary>
    ''' True only when EstadoDoDocumento is "A" in any letter case.
    ''' </summary>
    Public Property EstaAnulado As Boolean

    Public Property Segundo As String

    Public Property EnderecoDeDescarga As Lanrobex.EnderecoAGT

    Public Property CodigoDaMoedaDoDocumento As String

    Public Property CodigoDaMoedaPadrao As String

    Public Property CodigoDaMoedaEstrangeira As String

    Public Property TaxaDeCambio As Double

    Public Property RetencaoNaFonte As Double

    Public Property VendaEmMoedaEstrangeira As Boolean ' Esta propriedade diz se a venda está em moeda estrangeira

    ''' <summary>
    ''' True when the delivery-place column reads "ALI" or "ALÍ", ignoring case.
    ''' </summary>
    Public Property FizemosEntregaAoDomicilio As Boolean

    Public Property ComentarioZona1 As String

    Public Property ComentarioZona2 As String


    ' /////////////////////////////////////////////////////////////////////
    ' /////////////////____CONSULTA_________///////////////////
    ' /////////////////////////////////////////////////////////////////////


    Public Shared Function BUSCAR_VALOR_DE_UM_ATRIBUTO_STRIN(IdVenda50 As String, NomeAtributo50 As String) As String

        ' Reads one column of one sale. The column name is concatenated into the SQL text because
        ' OleDb parameters bind only values; the sale code goes to the positional ? placeholder,
        ' and a Nothing code is sent as an empty string.
        Dim Conexao_com_a_Base_de_Dados As New System.Data.OleDb.OleDbConnection
        Dim Comando_SQL As New System.Data.OleDb.OleDbCommand

        Conexao_com_a_Base_de_Dados.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        Conexao_com_a_Base_de_Dados.Open()

        Dim ParteVariavel As String = " WHERE CodigoVenda = ?"
        Dim String_SQL As String = "SELECT " & NomeAtributo50 & " FROM tb03VendasMercadoria" & ParteVariavel & ""
        Comando_SQL.CommandText = String_SQL
        Comando_SQL.CommandType = CommandType.Text
        Comando_SQL.Connection = Conexao_com_a_Base_de_Dados
        Comando_SQL.Parameters.AddWithValue("?", If(IdVenda50, ""))

        Dim Reader As OleDb.OleDbDataReader
        Dim Texto1 As String
        Try
        Reader = Comando_SQL.ExecuteReader()

        Reader.Read()

        ' Only the first column of the first row is read; assigning it to a String converts it
        ' implicitly.
        Texto1 = Reader.Item(0)

        Finally
            ' Runs whether the read succeeds or throws, so the connection opened above is released
            ' in both cases.
            Conexao_com_a_Base_de_Dados.Close()
        End Try
        Return Texto1

    End Function

    ''' <summary>
    ''' Overwrites Observaca1 and Observaca2 of one sale and reports whether exactly one row
    ''' changed: no match and several matches both give False. Nothing arguments are written as
    ''' empty strings.
    ''' </summary>
    Public Shared Function ACTUALIZA_VALOR_DE_UMA_VARIAVEL_STRING(IdVenda50 As String, Coment1 As String, Coment2 As String) As Boolean

        Dim Conexao_com_a_Base_de_Dados As New System.Data.OleDb.OleDbConnection
        Dim Comando_SQL As New System.Data.OleDb.OleDbCommand

        Conexao_com_a_Base_de_Dados.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        Conexao_com_a_Base_de_Dados.Open()

        Dim ParteComum As String = "Observaca1 = ?, Observaca2 = ?"
        Dim ParteVariavel As String = " WHERE CodigoVenda = ?"

        Dim String_SQL As String = "UPDATE tb03VendasMercadoria SET " & ParteComum & "" & ParteVariavel & ""
        Comando_SQL.CommandText = String_SQL
        Comando_SQL.CommandType = CommandType.Text
        Comando_SQL.Connection = Conexao_com_a_Base_de_Dados
        ' OleDb binds ? placeholders by position, so these three additions must stay in the order
        ' of the SQL text: Observaca1, Observaca2, then CodigoVenda.
        Comando_SQL.Parameters.AddWithValue("?", If(Coment1, ""))
        Comando_SQL.Parameters.AddWithValue("?", If(Coment2, ""))
        Comando_SQL.Parameters.AddWithValue("?", If(IdVenda50, ""))

        Dim Reader As OleDb.OleDbDataReader
        Reader = Comando_SQL.ExecuteReader()
        ' RecordsAffected carries the UPDATE's row count; the reader itself returns no rows.
        Dim Num As Integer = Reader.RecordsAffected

        Conexao_com_a_Base_de_Dados.Close()
        If Num = 1 Then
            Return True
        End If

        Return False

    End Function

    ''' <summary>
    ''' Builds a report-ready sale from its code. The codes "0", empty, Nothing (VB compares Nothing
    ''' equal to "") and "VAZIO" in any case skip the database and return the fixed sample sale of
    ''' the Else branch.
    ''' </summary>
    Public Shared Function BUSCAR_UMA_VENDA(Codigo_da_Venda50 As String) As VendaParaRelatorio


        If Codigo_da_Venda50 <> "0" And Codigo_da_Venda50 <> "" And UCase(Codigo_da_Venda50) <> "VAZIO" Then

            Dim Conexao_com_a_Base_de_Dados As New System.Data.OleDb.OleDbConnection
            Dim Comando_SQL As New System.Data.OleDb.OleDbCommand

            Conexao_com_a_Base_de_Dados.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
            Conexao_com_a_Base_de_Dados.Open()

            ' The column order here fixes every Reader.Item index below, 0 to 38; inserting or
            ' moving a column means renumbering each read after it. Each part ends with a comma so
            ' the concatenation forms one list.
            Dim PC1 As String = "CodigoCliente, NomeCliente, ValorVenda, ValorTributaval, DataRegistoDiario,"
            Dim PC2 As String = "PrazoEmDias, Username, ValorCliente, ValorCaixa, ValorBanco,"
            Dim PC3 As String = "DescontoComercial, DescontoFinanceiro, ValorLiquidoEntregue, NumeroDePrestacoes, ImpostoDeConsumo,"
            Dim PC4 As String = "Hora, Minuto, EstadoDoDocumento, ValorAdiantado, DataDaUltimaModificacao, MotivoDaAlteracaoDoEstado, UsernameDoModificador, Segundo, TipoDeEmissao, NifDoCliente, TelefoneDoCliente, CodigoDoDocumentoNoSaft,"
            Dim PC5 As String = "NomeCompletoDoUtilizador, MotivoDaIsencao, QuatroDigitosDoHash, DataDaEntrega, EnderecoDeDescargaXML, MoradaDoCliente, OrigemDoDocumento, CodigoMoeda, TaxaDeCambio, LocalDeEntregaDosprodutos, Observaca1, Observaca2"
            Dim ParteComum As String = PC1 & PC2 & PC3 & PC4 & PC5
            Dim ParteVariavel As String = " WHERE CodigoVenda = ?"

            Dim String_SQL As String = "SELECT " & ParteComum & " FROM tb03VendasMercadoria" & ParteVariavel & ""
            Comando_SQL.CommandText = String_SQL
            Comando_SQL.CommandType = CommandType.Text
            Comando_SQL.Connection = Conexao_com_a_Base_de_Dados
            Comando_SQL.Parameters.AddWithValue("?", Codigo_da_Venda50)

            Dim Reader As OleDb.OleDbDataReader
            Try
            Reader = Comando_SQL.ExecuteReader()

            Reader.Read()

            Dim VendaXX As New VendaParaRelatorio
            VendaXX.CodigoCliente = Reader.Item(0)
            VendaXX.Nome_Cliente = Reader.Item(1)
            ' Most monetary columns pass through DEFINIR_PRECISAO_DECIMAL with 4 before totals are
            ' derived from them; a few, such as ValorCliente, ValorCaixa and ValorBanco, are
            ' assigned as read.
            VendaXX.Valor_Total_Sem_imposto = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(CDbl(Reader.Item(2)), 4)
            VendaXX.ValorTributavel = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(CDbl(Reader.Item(3)), 4)
            VendaXX.ValorNaoTributavel = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(VendaXX.Valor_Total_Sem_imposto - VendaXX.ValorTributavel, 4)

            VendaXX.DataVenda = Reader.Item(4)
            VendaXX.Prazo_em_dias = Reader.Item(5)
            VendaXX.Username = Reader.Item(6)
            VendaXX.Valor_a_prazo = Reader.Item(7)
            VendaXX.Valor_Caixa = Reader.Item(8)
            VendaXX.Valor_Banco = Reader.Item(9)
            VendaXX.Valor_Desconto_Comercial = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(CDbl(Reader.Item(10)), 4)
            VendaXX.Valor_Desconto_Financeiro = Reader.Item(11)
            ' Kept in a local because its currency depends on the document; it is resolved further
            ' down into ValorEntregueAOA and ValorEntregueUSD.
            Dim Valor_LiquidoEntregue As Double = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(CDbl(Reader.Item(12)), 4)
            VendaXX.Numero_de_prestacoes = Reader.Item(13)
            VendaXX.Valor_Total_IVA = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(CDbl(Reader.Item(14)), 4)

            VendaXX.Hora_Venda = Reader.Item(15)
            VendaXX.Minuto_Venda = Reader.Item(16)
            VendaXX.EstadoDoDocumento = Reader.Item(17)
            VendaXX.Valor_Adiantado = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(CDbl(Reader.Item(18)), 4)
            VendaXX.DataUltimaModificacao = Reader.Item(19)
            VendaXX.MotivoUltimaModificacao = Reader.Item(20)
            VendaXX.UsuarioUltimaModificacao = Reader.Item(21)
            VendaXX.Segundo = Reader.Item(22)
            VendaXX.TipoDeEmissao = Reader.Item(23)
            VendaXX.NifDoCliente = Reader.Item(24)
            VendaXX.TelefoneDoCliente = Reader.Item(25)
            VendaXX.NumeroDaFacturaAGT = Reader.Item(26)
            VendaXX.Nome_do_Atendente = Reader.Item(27)
            ' Temp7, Temp8 and Temp hold the exemption reason, the discharge-address XML and the
            ' delivery place, interpreted only after all columns are read.
            Dim Temp7 As String = Reader.Item(28)
            VendaXX.QuatroDigitosDoHash = Reader.Item(29)
            VendaXX.DataEntregaProduto = Reader.Item(30)
            Dim Temp8 As Object = Reader.Item(31)
            VendaXX.MoradaDoCLiente = Reader.Item(32)
            VendaXX.OrigemDoDocumento = Reader.Item(33)
            VendaXX.CodigoDaMoedaDoDocumento = Reader.Item(34)
            VendaXX.TaxaDeCambio = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(CDbl(Reader.Item(35)), 4)
            Dim Temp As String = Reader.Item(36)
            VendaXX.ComentarioZona1 = Reader.Item(37)
            VendaXX.ComentarioZona2 = Reader.Item(38)


            VendaXX.FizemosEntregaAoDomicilio = UCase(Temp) = "ALI" Or UCase(Temp) = "ALÍ"

            If UCase(VendaXX.EstadoDoDocumento) = "A" Then
                VendaXX.EstaAnulado = True
            Else
                VendaXX.EstaAnulado = False
            End If


            Dim EnderecoH As New Lanrobex.EnderecoAGT
            ' The observation columns store "VAZIO" or "." to mean no comment; both become empty
            ' strings for printing.
            If UCase(VendaXX.ComentarioZona1) = "VAZIO" Or UCase(VendaXX.ComentarioZona1) = "." Then
                VendaXX.ComentarioZona1 = ""
            End If


            If UCase(VendaXX.ComentarioZona2) = "VAZIO" Or UCase(VendaXX.ComentarioZona2) = "." Then
                VendaXX.ComentarioZona2 = ""
            End If


            ' The raw column object, not a string, is handed to EnderecoAGT for parsing from XML.
            VendaXX.EnderecoDeDescarga = Lanrobex.EnderecoAGT.CONVERTER_DE_XML_PARA_AGT(Temp8)

            ' A stored "NENHUM" means no exemption and prints as empty; any other text is kept as
            ' the reason.
            If UCase(Temp7) <> "NENHUM" Then
                VendaXX.Motivo_da_Isencao = Temp7
            Else
                VendaXX.Motivo_da_Isencao = ""
            End If

            ' Defaults assume an AOA sale with USD as the second currency; a foreign-currency
            ' document replaces the second code with its own.
            VendaXX.CodigoDaMoedaPadrao = "AOA"
            VendaXX.CodigoDaMoedaEstrangeira = "USD"

            ' Example: a USD document with rate 850 and 10 delivered gives ValorEntregueUSD = 10
            ' and ValorEntregueAOA = 8500; an AOA document with 8500 delivered at that rate gives
            ' 8500 and 10. For any other non-AOA code, such as EUR, ValorEntregueUSD holds the
            ' amount in that currency.
            If UCase(VendaXX.CodigoDaMoedaDoDocumento) <> "AOA" Then
                VendaXX.ValorEntregueAOA = Valor_LiquidoEntregue * VendaXX.TaxaDeCambio
                VendaXX.ValorEntregueUSD = Valor_LiquidoEntregue
                VendaXX.CodigoDaMoedaEstrangeira = VendaXX.CodigoDaMoedaDoDocumento
                VendaXX.VendaEmMoedaEstrangeira = True
            Else
                VendaXX.ValorEntregueAOA = Valor_LiquidoEntregue
                VendaXX.ValorEntregueUSD = Valor_LiquidoEntregue / VendaXX.TaxaDeCambio
                VendaXX.VendaEmMoedaEstrangeira = False
            End If

            ' A term of zero days makes the due date equal the sale date.
            VendaXX.DataPrazoFinalDivida = VendaXX.DataVenda.AddDays(VendaXX.Prazo_em_dias)
            ' Traced with the sample sale: total with tax 2000 + 200 = 2200, global discount 10 +
            ' 100 = 110, liquid with tax 2200 - 110 = 2090, liquid without tax 2000 - 110 = 1890.
            VendaXX.Valor_Total_Com_imposto = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(VendaXX.Valor_Total_Sem_imposto + VendaXX.Valor_Total_IVA, 4)
            VendaXX.Valor_Desconto_Global = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(VendaXX.Valor_Desconto_Comercial + VendaXX.Valor_Desconto_Financeiro, 4)
            VendaXX.Valor_Liquido_Com_imposto = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(VendaXX.Valor_Total_Com_imposto - VendaXX.Valor_Desconto_Global, 4)
            VendaXX.Valor_Liquido_sem_imposto = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(VendaXX.Valor_Total_Sem_imposto - VendaXX.Valor_Desconto_Global, 4)

            ' With the sample, 20 - 2090 = -2070; a negative value means no change is due because
            ' less was delivered than the liquid total.
            VendaXX.ValorTrocoEmMoedaNacional = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(VendaXX.ValorEntregueAOA - VendaXX.Valor_Liquido_Com_imposto, 4)
            ' Delivered minus the change given back: when less was delivered (an FT paid later),
            ' only what was delivered is settled. In the example, 20 - 0 = 20.
            VendaXX.Valor_JaLiquidado = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(VendaXX.ValorEntregueAOA - Math.Max(VendaXX.ValorTrocoEmMoedaNacional, 0), 4)

            Dim NumeroExtenso As New Torvalor.NumeroPorExtenso
            ' CDec converts for the words routine, which receives the document's currency code
            ' rather than the default AOA.
            VendaXX.Valor_Liquido_Extenso = NumeroExtenso.CONVERTER_PARA_EXTENSO_AOA_USD_EUR(CDec(VendaXX.Valor_Liquido_Com_imposto), VendaXX.CodigoDaMoedaDoDocumento)

            Return VendaXX
            Finally
                Conexao_com_a_Base_de_Dados.Close()
            End Try
        Else
            ' Sample sale with fixed values and today's date. Its derivation steps repeat those of
            ' the database branch line for line, so a change to one set of formulas is not seen by
            ' the other.
            Dim VendaXX As New VendaParaRelatorio

            VendaXX.CodigoCliente = "0"
            VendaXX.Nome_Cliente = "Cliente de Exemplo"
            VendaXX.Valor_Total_Sem_imposto = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(2000, 4)
            VendaXX.ValorTributavel = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(200, 4)
            VendaXX.ValorNaoTributavel = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(VendaXX.Valor_Total_Sem_imposto - VendaXX.ValorTributavel, 4)
            VendaXX.DataVenda = Now.Date
            VendaXX.Prazo_em_dias = 1
            VendaXX.Valor_a_prazo = 200
            VendaXX.Valor_Caixa = 2000
            VendaXX.Valor_Banco = 0
            VendaXX.Valor_Desconto_Comercial = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(10, 4)
            VendaXX.Valor_Desconto_Financeiro = 100
            Dim Valor_LiquidoEntregue As Double = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(20, 4)
            VendaXX.Numero_de_prestacoes = 1
            VendaXX.Valor_Total_IVA = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(200, 4)
            VendaXX.Hora_Venda = 10
            VendaXX.Minuto_Venda = 14
            ' The integer 18 becomes the string "18", which is not "A", so the sample is not
            ' annulled.
            VendaXX.EstadoDoDocumento = 18
            VendaXX.Valor_Adiantado = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(0, 4)
            VendaXX.DataUltimaModificacao = Now.Date
            VendaXX.MotivoUltimaModificacao = "ddddddddddddd"
            VendaXX.UsuarioUltimaModificacao = "0"
            VendaXX.ComentarioZona1 = "Comentário para Zona 1"
            VendaXX.ComentarioZona2 = "Comentário para Zona 2"
            VendaXX.Segundo = 10
            VendaXX.TipoDeEmissao = "FR"
            VendaXX.NifDoCliente = "0000000000"
            VendaXX.TelefoneDoCliente = "00000000000"
            VendaXX.NumeroDaFacturaAGT = "FR 2022/001"
            VendaXX.Nome_do_Atendente = "xxxxxxxxxxxxxxxxxxxxx"
            Dim Temp7 As String = "xxxxxxxxxxxxx"
            VendaXX.QuatroDigitosDoHash = "1234"
            VendaXX.DataEntregaProduto = Now.Date
            ' Unlike the database branch, Temp8 is never parsed here, so EnderecoDeDescarga is
            ' left unassigned, and the observation texts are not checked for placeholders.
            Dim Temp8 As Object = "Vazio"
            VendaXX.MoradaDoCLiente = "xxxxxxxxxxxxxx"
            VendaXX.OrigemDoDocumento = "M"
            VendaXX.CodigoDaMoedaDoDocumento = "AOA"
            ' A rate of 1 makes ValorEntregueUSD equal ValorEntregueAOA, 20 / 1 = 20, in the AOA
            ' branch below.
            VendaXX.TaxaDeCambio = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(1, 4)
            Dim Temp As String = "xxxxxxxxxxxxxxxx"


            VendaXX.FizemosEntregaAoDomicilio = UCase(Temp) = "ALI" Or UCase(Temp) = "ALÍ"

            If UCase(VendaXX.EstadoDoDocumento) = "A" Then
                VendaXX.EstaAnulado = True
            Else
                VendaXX.EstaAnulado = False
            End If

            If UCase(Temp7) <> "NENHUM" Then
                VendaXX.Motivo_da_Isencao = Temp7
            Else
                VendaXX.Motivo_da_Isencao = ""
            End If

            VendaXX.CodigoDaMoedaPadrao = "AOA"
            VendaXX.CodigoDaMoedaEstrangeira = "USD"

            If UCase(VendaXX.CodigoDaMoedaDoDocumento) <> "AOA" Then
                VendaXX.ValorEntregueAOA = Valor_LiquidoEntregue * VendaXX.TaxaDeCambio
                VendaXX.ValorEntregueUSD = Valor_LiquidoEntregue
                VendaXX.CodigoDaMoedaEstrangeira = VendaXX.CodigoDaMoedaDoDocumento
                VendaXX.VendaEmMoedaEstrangeira = True
            Else
                VendaXX.ValorEntregueAOA = Valor_LiquidoEntregue
                VendaXX.ValorEntregueUSD = Valor_LiquidoEntregue / VendaXX.TaxaDeCambio
                VendaXX.VendaEmMoedaEstrangeira = False
            End If

            VendaXX.DataPrazoFinalDivida = VendaXX.DataVenda.AddDays(VendaXX.Prazo_em_dias)
            VendaXX.Valor_Total_Com_imposto = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(VendaXX.Valor_Total_Sem_imposto + VendaXX.Valor_Total_IVA, 4)
            VendaXX.Valor_Desconto_Global = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(VendaXX.Valor_Desconto_Comercial + VendaXX.Valor_Desconto_Financeiro, 4)
            VendaXX.Valor_Liquido_Com_imposto = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(VendaXX.Valor_Total_Com_imposto - VendaXX.Valor_Desconto_Global, 4)
            VendaXX.Valor_Liquido_sem_imposto = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(VendaXX.Valor_Total_Sem_imposto - VendaXX.Valor_Desconto_Global, 4)

            VendaXX.ValorTrocoEmMoedaNacional = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(VendaXX.ValorEntregueAOA - VendaXX.Valor_Liquido_Com_imposto, 4)
            VendaXX.Valor_JaLiquidado = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(VendaXX.ValorEntregueAOA - Math.Max(VendaXX.ValorTrocoEmMoedaNacional, 0), 4)

            Dim NumeroExtenso As New Torvalor.NumeroPorExtenso
            VendaXX.Valor_Liquido_Extenso = NumeroExtenso.CONVERTER_PARA_EXTENSO_AOA_USD_EUR(CDec(VendaXX.Valor_Liquido_Com_imposto), VendaXX.CodigoDaMoedaDoDocumento)

            Return VendaXX
        End If

    End Function

    ''' <summary>
    ''' Returns "Total pago" for "FR" in any letter case and "Total à pagar" for every other value,
    ''' the empty string included.
    ''' </summary>
    Public Shared Function BUSCAR_EXPRESSAO(TipoDeDoc_FT_ou_FR50 As String) As String

        Dim ExpressaoAsRetornar As String

        ExpressaoAsRetornar = "Total à pagar"

        If UCase(TipoDeDoc_FT_ou_FR50) = "FR" Then

            ExpressaoAsRetornar = "Total pago"

        End If

        Return ExpressaoAsRetornar

    End Function

End Class
