' Loads one sale from tb03VendasMercadoriaProf by its CodigoVenda into a report object, then
' derives totals, currency amounts and flags from the stored columns. BUSCAR_UMA_VENDA runs one
' parameterised SELECT and copies 39 columns by position into the properties. It then computes the
' untaxed part, totals with tax, the global discount, net amounts, change and settled amount in a
' fixed order, each rounded to 4 decimals by Converter.DEFINIR_PRECISAO_DECIMAL. The codes "0",
' empty or "VAZIO" skip the database and get a fixed sample from BUSCAR_UMA_VENDA_TESTE, which
' repeats the same derivation steps. Two smaller helpers read one named column of a sale or
' overwrite its two observation columns, each opening its own OleDb connection.
Imports System.Data.OleDb
Imports Torvalor
''' <summary>
''' Properties are plain holders filled by the shared loaders, and several are derived rather than
''' read, so setting one by hand updates nothing else; changing ValorTributavel, for instance,
''' leaves ValorNaoTributavel as it was.
''' </summary>
Public Class VendaProfParaRelatorio555
    Public Property Nome_Cliente As String
    Public Property CodigoCliente As String
    '--------------Data da Transacção---------------------
    Public Property DataVenda As Date
    ''' <summary>
    ''' Not a stored column: the loaders set it to DataVenda plus Prazo_em_dias.
    ''' </summary>
    Public Property DataPrazoFinalDivida As Date
    '---------------- Pessoa que fez a transacção---------
    Public Property Username As String
    Public Property Hora_Venda As Integer
    Public Property Minuto_Venda As Integer
    Public Property NumeroDaFacturaAGT As String
    Public Property NifDoCliente As String
    Public Property TelefoneDoCliente As String
    ''' <summary>
    ''' Empty when the stored reason is NENHUM in any letter case, otherwise the stored text.
    ''' </summary>
    Public Property Motivo_da_Isencao As String
    Public Property Nome_do_Atendente As String
    Public Property Valor_Total_Sem_imposto As Double
    Public Property ValorTributavel As Double
    ''' <summary>
    ''' Valor_Total_Sem_imposto minus ValorTributavel, e.g. 2000 − 200 = 1800.
    ''' </summary>
    Public Property ValorNaoTributavel As Double
    Public Property Valor_Total_IVA As Double
    Public Property Valor_Total_Com_imposto As Double
    Public Property Valor_Desconto_Comercial As Double
    Public Property Valor_Desconto_Financeiro As Double
    ''' <summary>
    ''' Commercial plus financial discount, subtracted from both net totals.
    ''' </summary>
    Public Property Valor_Desconto_Global As Double
    Public Property Valor_Liquido_sem_imposto As Double
    Public Property Valor_Liquido_Com_imposto As Double
    ''' <summary>
    ''' Net total with tax in words, produced by NumeroPorExtenso for the document's currency code.
    ''' </summary>
    Public Property Valor_Liquido_Extenso As String
    Public Property Valor_Caixa As Double
    Public Property Valor_Adiantado As Double
    Public Property Valor_Banco As Double
    ''' <summary>
    ''' Delivered amount in AOA; for a document in another currency it is the stored amount times
    ''' TaxaDeCambio.
    ''' </summary>
    Public Property ValorEntregueAOA As Double
    ''' <summary>
    ''' For a non-AOA document this holds the stored amount unchanged, even when that currency is
    ''' not USD; for AOA it is the AOA amount divided by TaxaDeCambio.
    ''' </summary>
    Public Property ValorEntregueUSD As Double
    ''' <summary>
    ''' ValorEntregueAOA minus Valor_Liquido_Com_imposto, so negative when less than the net total
    ''' was delivered.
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
    Public Property DataUltimaModificacao As String
    Public Property MotivoUltimaModificacao As String
    Public Property UsuarioUltimaModificacao As String
    Public Property EstadoDoDocumento As String
    ''' <summary>
    ''' True only when EstadoDoDocumento is "A" in any letter case.
    ''' </summary>
    Public Property EstaAnulado As Boolean
    Public Property Segundo As String
    ''' <summary>
    ''' Built from the stored XML column by CONVERTER_DE_XML_PARA_AGT; the sample loader leaves it
    ''' Nothing.
    ''' </summary>
    Public Property EnderecoDeDescarga As Lanrobex.EnderecoAGT
    Public Property CodigoDaMoedaDoDocumento As String
    ''' <summary>
    ''' The loaders always set this to AOA.
    ''' </summary>
    Public Property CodigoDaMoedaPadrao As String
    ''' <summary>
    ''' USD unless the document currency is not AOA, in which case it takes that currency's code.
    ''' </summary>
    Public Property CodigoDaMoedaEstrangeira As String
    Public Property TaxaDeCambio As Double

    Public Property RetencaoNaFonte As Double
    ''' <summary>
    ''' True whenever the document currency code, compared without case, is anything other than AOA.
    ''' </summary>
    Public Property VendaEmMoedaEstrangeira As Boolean
    ''' <summary>
    ''' True when the stored delivery place is ALI or ALÍ in any letter case.
    ''' </summary>
    Public Property FizemosEntregaAoDomicilio As Boolean
    ''' <summary>
    ''' Read from Observaca1 and Observaca2, the same columns that
    ''' ACTUALIZA_VALOR_DE_UMA_VARIAVEL_STRING overwrites.
    ''' </summary>
    Public Property ComentarioZona1 As String
    Public Property ComentarioZona2 As String


    ''' <summary>
    ''' Returns one column of one sale as text. NomeAtributo50 goes into the SELECT text as written,
    ''' so it must be an exact column name of tb03VendasMercadoriaProf; only the sale code is passed
    ''' as a parameter.
    ''' </summary>
    Public Shared Function BUSCAR_VALOR_DE_UM_ATRIBUTO_STRIN(IdVenda50 As String, NomeAtributo50 As String) As String

        Dim Conexao20 As OleDbConnection = New OleDbConnection()
        Dim comando20 As OleDbCommand = New OleDbCommand()
        Conexao20.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        Conexao20.Open()
        Dim where_Clausula As String = " WHERE CodigoVenda = ?"
        Dim Comand_text As String = "SELECT " & NomeAtributo50 & " FROM tb03VendasMercadoriaProf" & where_Clausula & ""
        comando20.CommandText = Comand_text
        comando20.CommandType = CommandType.Text
        comando20.Connection = Conexao20
        ' OleDb binds parameters by position, not by name. A Nothing code is sent as an empty
        ' string.
        comando20.Parameters.AddWithValue("?", If(IdVenda50, ""))
        Try
        Dim DR20 As OleDbDataReader = comando20.ExecuteReader()
        ' Reads the first column of the first row and converts it to String; a missing row or a
        ' NULL value gives an empty string.
        Return If(DR20.Read() AndAlso Not IsDBNull(DR20.Item(0)), DR20.Item(0), "")
        Finally
            ' Runs even when the read throws, but Open happens before the Try, so a failed Open
            ' never reaches it.
            Conexao20.Close()
        End Try
    End Function

    ''' <summary>
    ''' Overwrites both comment columns of one sale and reports whether exactly one row changed. A
    ''' Nothing comment is written as an empty string, so both columns are always replaced.
    ''' </summary>
    Public Shared Function ACTUALIZA_VALOR_DE_UMA_VARIAVEL_STRING(IdVenda50 As String, Coment1 As String, Coment2 As String) As Boolean
        Dim Conexao21 As OleDbConnection = New OleDbConnection()
        Dim comando21 As OleDbCommand = New OleDbCommand()
        Conexao21.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        Conexao21.Open()
        Dim set_Clausula As String = "Observaca1 = ?, Observaca2 = ?"
        Dim where_Clausula As String = " WHERE CodigoVenda = ?"
        Dim Comand_text As String = "UPDATE tb03VendasMercadoriaProf SET " & set_Clausula & "" & where_Clausula & ""
        comando21.CommandText = Comand_text
        comando21.CommandType = CommandType.Text
        comando21.Connection = Conexao21
        ' These three Adds must keep the order of the ? marks, with the two comments first and the
        ' sale code last; swapping them would bind the code to a comment column.
        comando21.Parameters.AddWithValue("?", If(Coment1, ""))
        comando21.Parameters.AddWithValue("?", If(Coment2, ""))
        comando21.Parameters.AddWithValue("?", If(IdVenda50, ""))
        Dim DR21 As OleDbDataReader = comando21.ExecuteReader()
        ' RecordsAffected carries the UPDATE's row count. It is 0 when no sale has that code,
        ' which gives False, and any count other than 1 also gives False.
        Dim Resultado As Integer = DR21.RecordsAffected
        Conexao21.Close()
        If Resultado = 1 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Reads the raw columns first and derives values afterwards, because each derived value uses
    ''' ones set earlier. The code must match an existing sale, since the Read result is not
    ''' checked.
    ''' </summary>
    Public Shared Function BUSCAR_UMA_VENDA(Codigo_da_Venda50 As String) As VendaProfParaRelatorio555
        Dim RETORNO As VendaProfParaRelatorio555
        ' Plain And evaluates all three tests. VB compares Nothing as equal to "", so a Nothing
        ' code also takes the sample path.
        If Codigo_da_Venda50 <> "0" And Codigo_da_Venda50 <> "" And UCase(Codigo_da_Venda50) <> "VAZIO" Then
            Dim Conexao20 As OleDbConnection = New OleDbConnection()
            Dim comando20 As OleDbCommand = New OleDbCommand()
            Conexao20.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
            Conexao20.Open()
            ' The five fragments are joined with no separator, so each one but the last must end
            ' with a comma. Their column order fixes Item indexes 0 to 38 below, and inserting a
            ' column shifts every later index.
            Dim CodigoCliente20 = "CodigoCliente, NomeCliente, ValorVenda, ValorTributaval, DataRegistoDiario,"
            Dim Prazo20 = "PrazoEmDias, Username, ValorCliente, ValorCaixa, ValorBanco,"
            Dim Fonte20 = "DescontoComercial, DescontoFinanceiro, ValorLiquidoEntregue, NumeroDePrestacoes, ImpostoDeConsumo,"
            Dim Geral20 = "Hora, Minuto, EstadoDoDocumento, ValorAdiantado, DataDaUltimaModificacao, MotivoDaAlteracaoDoEstado, UsernameDoModificador, Segundo, TipoDeEmissao, NifDoCliente, TelefoneDoCliente, CodigoDoDocumentoNoSaft,"
            Dim ObsGerais20 = "NomeCompletoDoUtilizador, MotivoDaIsencao, QuatroDigitosDoHash, DataDaEntrega, EnderecoDeDescargaXML, MoradaDoCliente, OrigemDoDocumento, CodigoMoeda, TaxaDeCambio, LocalDeEntregaDosprodutos, Observaca1, Observaca2"

            Dim Campos_da_Tabela As String = CodigoCliente20 & "" & Prazo20 & "" & Fonte20 & "" & Geral20 & "" & ObsGerais20
            Dim where_Clausula As String = " WHERE CodigoVenda = ?"
            Dim Comand_text As String = "SELECT " & Campos_da_Tabela & " FROM tb03VendasMercadoriaProf" & where_Clausula & ""
            comando20.CommandText = Comand_text
            comando20.CommandType = CommandType.Text
            comando20.Connection = Conexao20
            comando20.Parameters.AddWithValue("?", Codigo_da_Venda50)
            Try
            Dim DR20 As OleDbDataReader = comando20.ExecuteReader()
            DR20.Read()

            RETORNO = New VendaProfParaRelatorio555
            RETORNO.CodigoCliente = DR20.Item(0)
            RETORNO.Nome_Cliente = DR20.Item(1)

            RETORNO.Valor_Total_Sem_imposto = Converter.DEFINIR_PRECISAO_DECIMAL(DR20.Item(2), 4)
            RETORNO.ValorTributavel = Converter.DEFINIR_PRECISAO_DECIMAL(DR20.Item(3), 4)

            ' Computed from the two values already rounded above, e.g. 2000 − 200 = 1800.
            RETORNO.ValorNaoTributavel = Converter.DEFINIR_PRECISAO_DECIMAL(RETORNO.Valor_Total_Sem_imposto - RETORNO.ValorTributavel, 4)


            RETORNO.DataVenda = DR20.Item(4)
            RETORNO.Prazo_em_dias = DR20.Item(5)
            RETORNO.Username = DR20.Item(6)
            RETORNO.Valor_a_prazo = DR20.Item(7)
            RETORNO.Valor_Caixa = DR20.Item(8)
            RETORNO.Valor_Banco = DR20.Item(9)
            RETORNO.Valor_Desconto_Comercial = Converter.DEFINIR_PRECISAO_DECIMAL(DR20.Item(10), 4)
            ' Unlike the commercial discount, this value is not rounded here; only the sum in
            ' Valor_Desconto_Global is.
            RETORNO.Valor_Desconto_Financeiro = DR20.Item(11)


            ' Amount in the document's own currency. It is split into AOA and foreign amounts
            ' further down, once the currency code and rate are known.
            Dim ValorEntregue = Converter.DEFINIR_PRECISAO_DECIMAL(DR20.Item(12), 4)

            RETORNO.Numero_de_prestacoes = DR20.Item(13)
            RETORNO.Valor_Total_IVA = Converter.DEFINIR_PRECISAO_DECIMAL(DR20.Item(14), 4)
            RETORNO.Hora_Venda = DR20.Item(15)
            RETORNO.Minuto_Venda = DR20.Item(16)
            RETORNO.EstadoDoDocumento = DR20.Item(17)
            RETORNO.Valor_Adiantado = Converter.DEFINIR_PRECISAO_DECIMAL(DR20.Item(18), 4)
            RETORNO.DataUltimaModificacao = DR20.Item(19)
            RETORNO.MotivoUltimaModificacao = DR20.Item(20)
            RETORNO.UsuarioUltimaModificacao = DR20.Item(21)
            RETORNO.Segundo = DR20.Item(22)
            RETORNO.TipoDeEmissao = DR20.Item(23)
            RETORNO.NifDoCliente = DR20.Item(24)
            RETORNO.TelefoneDoCliente = DR20.Item(25)
            RETORNO.NumeroDaFacturaAGT = DR20.Item(26)

            RETORNO.Nome_do_Atendente = DR20.Item(27)


            ' Kept in a local so that NENHUM can be turned into an empty reason further down.
            Dim Motivo_Da_isencao As String = DR20.Item(28)
            RETORNO.QuatroDigitosDoHash = DR20.Item(29)

            RETORNO.DataEntregaProduto = DR20.Item(30)

            ' Left as Object so the XML converter receives the raw column value.
            Dim EnderecoAGT_XML As Object = DR20.Item(31)

            RETORNO.MoradaDoCLiente = DR20.Item(32)
            RETORNO.OrigemDoDocumento = DR20.Item(33)

            RETORNO.CodigoDaMoedaDoDocumento = DR20.Item(34)
            RETORNO.TaxaDeCambio = Converter.DEFINIR_PRECISAO_DECIMAL(DR20.Item(35), 4)


            ' Column 36 is LocalDeEntregaDosprodutos; only ALI or ALÍ counts as home delivery.
            Dim Fizemos_Entrega As String = DR20.Item(36)
            RETORNO.ComentarioZona1 = DR20.Item(37)
            RETORNO.ComentarioZona2 = DR20.Item(38)

            RETORNO.FizemosEntregaAoDomicilio = UCase(Fizemos_Entrega) = "ALI" Or UCase(Fizemos_Entrega) = "ALÍ"
            If UCase(RETORNO.EstadoDoDocumento) = "A" Then
                RETORNO.EstaAnulado = True
            Else
                RETORNO.EstaAnulado = False

            End If

            Dim EndDesc As New Lanrobex.EnderecoAGT
            ' The unused EndDesc instance plays no part here; the converter's result is what gets
            ' stored.
            RETORNO.EnderecoDeDescarga = Lanrobex.EnderecoAGT.CONVERTER_DE_XML_PARA_AGT(EnderecoAGT_XML)

            If UCase(Motivo_Da_isencao) <> "NENHUM" Then
                RETORNO.Motivo_da_Isencao = Motivo_Da_isencao
            Else
                RETORNO.Motivo_da_Isencao = ""  'Vazio
            End If
            RETORNO.CodigoDaMoedaPadrao = "AOA"
            RETORNO.CodigoDaMoedaEstrangeira = "USD"
            ' Example: a USD document with 100 delivered at rate 850 gives 85000 AOA and 100 USD,
            ' while an AOA document with 8500 delivered at rate 850 gives 8500 and 10.
            If UCase(RETORNO.CodigoDaMoedaDoDocumento) <> "AOA" Then
                RETORNO.ValorEntregueAOA = ValorEntregue * RETORNO.TaxaDeCambio
                RETORNO.ValorEntregueUSD = ValorEntregue
                RETORNO.CodigoDaMoedaEstrangeira = RETORNO.CodigoDaMoedaDoDocumento
                RETORNO.VendaEmMoedaEstrangeira = True
            Else
                RETORNO.ValorEntregueAOA = ValorEntregue
                RETORNO.ValorEntregueUSD = ValorEntregue / RETORNO.TaxaDeCambio
                RETORNO.VendaEmMoedaEstrangeira = False
            End If
            ' Example: a 30-day term on a sale dated the 1st gives a due date on the 31st.
            RETORNO.DataPrazoFinalDivida = RETORNO.DataVenda.AddDays(RETORNO.Prazo_em_dias)

            ' Order matters: this total needs IVA, the net totals need the global discount, and
            ' the change needs the net total. With 2000 untaxed and 200 IVA this gives 2200.
            RETORNO.Valor_Total_Com_imposto = Converter.DEFINIR_PRECISAO_DECIMAL(RETORNO.Valor_Total_Sem_imposto + RETORNO.Valor_Total_IVA, 4)
            ' Example: 10 commercial plus 100 financial gives 110.
            RETORNO.Valor_Desconto_Global = Converter.DEFINIR_PRECISAO_DECIMAL(RETORNO.Valor_Desconto_Comercial + RETORNO.Valor_Desconto_Financeiro, 4)
            ' The global discount is taken off both totals: 2200 − 110 = 2090 here, and 2000 − 110
            ' = 1890 on the next line.
            RETORNO.Valor_Liquido_Com_imposto = Converter.DEFINIR_PRECISAO_DECIMAL(RETORNO.Valor_Total_Com_imposto - RETORNO.Valor_Desconto_Global, 4)
            RETORNO.Valor_Liquido_sem_imposto = Converter.DEFINIR_PRECISAO_DECIMAL(RETORNO.Valor_Total_Sem_imposto - RETORNO.Valor_Desconto_Global, 4)


            ' Example: 20 delivered against a net total of 2090 gives −2070.
            RETORNO.ValorTrocoEmMoedaNacional = Converter.DEFINIR_PRECISAO_DECIMAL(RETORNO.ValorEntregueAOA - RETORNO.Valor_Liquido_Com_imposto, 4)
            ' Delivered minus the change given back: when less than the net total was delivered,
            ' only what was delivered is settled, e.g. 20 delivered against 2090 settles 20.
            RETORNO.Valor_JaLiquidado = Converter.DEFINIR_PRECISAO_DECIMAL(RETORNO.ValorEntregueAOA - Math.Max(RETORNO.ValorTrocoEmMoedaNacional, 0), 4)
            Dim Extenso As New NumeroPorExtenso
            ' The words are built from the net total with tax, after discounts, in the document's
            ' currency.
            RETORNO.Valor_Liquido_Extenso = Extenso.CONVERTER_PARA_EXTENSO_AOA_USD_EUR(RETORNO.Valor_Liquido_Com_imposto, RETORNO.CodigoDaMoedaDoDocumento)


            Return RETORNO
            Finally
                Conexao20.Close()
            End Try
        Else
            Dim RetornoTeste As New VendaProfParaRelatorio555
            RetornoTeste = BUSCAR_UMA_VENDA_TESTE(Codigo_da_Venda50)
            Return RetornoTeste
        End If

    End Function
    ''' <summary>
    ''' Builds a fixed sample sale without any database access, running the same derivation sequence
    ''' as BUSCAR_UMA_VENDA so a report can be filled with known numbers.
    ''' </summary>
    Private Shared Function BUSCAR_UMA_VENDA_TESTE(ByVal Codigo_TipoDoc50 As String) As VendaProfParaRelatorio555
        Dim RETORNO As New VendaProfParaRelatorio555

        RETORNO.CodigoCliente = "0"
        RETORNO.Nome_Cliente = "Carlos Teste Domingos"


        RETORNO.Valor_Total_Sem_imposto = Converter.DEFINIR_PRECISAO_DECIMAL(2000, 4)
        Dim ValorDoImposto = Converter.DEFINIR_PRECISAO_DECIMAL(200, 4)
        ' The taxable value is set to 200, so ValorNaoTributavel comes out at 2000 − 200 = 1800.
        RETORNO.ValorTributavel = ValorDoImposto

        RETORNO.ValorNaoTributavel = Converter.DEFINIR_PRECISAO_DECIMAL(RETORNO.Valor_Total_Sem_imposto - RETORNO.ValorTributavel, 4)

        RETORNO.DataVenda = Now.Date.Date
        RETORNO.Prazo_em_dias = 1
        RETORNO.Valor_a_prazo = 200
        RETORNO.Valor_Caixa = 2000
        RETORNO.Valor_Banco = 0
        RETORNO.Valor_Desconto_Comercial = Converter.DEFINIR_PRECISAO_DECIMAL(10, 4)
        RETORNO.Valor_Desconto_Financeiro = 100

        Dim ValorEntregue = Converter.DEFINIR_PRECISAO_DECIMAL(20, 4)

        RETORNO.Numero_de_prestacoes = 1
        RETORNO.Valor_Total_IVA = Converter.DEFINIR_PRECISAO_DECIMAL(200, 4)
        RETORNO.Hora_Venda = 10
        RETORNO.Minuto_Venda = 14
        ' The integer 18 becomes the text "18", so the sample is never flagged as annulled.
        RETORNO.EstadoDoDocumento = 18
        RETORNO.Valor_Adiantado = Converter.DEFINIR_PRECISAO_DECIMAL(0, 4)
        RETORNO.DataUltimaModificacao = Now.Date
        RETORNO.MotivoUltimaModificacao = "ddddddddddddd"
        RETORNO.UsuarioUltimaModificacao = "0"
        ' Stored as the text "10", because Segundo is a String.
        RETORNO.Segundo = 10
        RETORNO.TipoDeEmissao = "FR"
        RETORNO.NifDoCliente = "0000000000"
        RETORNO.TelefoneDoCliente = "00000000000"
        RETORNO.NumeroDaFacturaAGT = "FR 2022/001"

        RETORNO.Nome_do_Atendente = "xxxxxxxxxxxxxxxxxxxxx"
        Dim Motivo_Da_isencao = "xxxxxxxxxxxxx"
        RETORNO.QuatroDigitosDoHash = "1234"

        RETORNO.DataEntregaProduto = Now.Date

        ' This placeholder is never passed to the XML converter.
        Dim EnderecoAGT_XML As Object = "Vazio"

        RETORNO.MoradaDoCLiente = "xxxxxxxxxxxxxx"
        RETORNO.OrigemDoDocumento = "M"

        RETORNO.CodigoDaMoedaDoDocumento = "AOA"
        RETORNO.TaxaDeCambio = Converter.DEFINIR_PRECISAO_DECIMAL(1, 4)


        Dim Fizemos_Entrega = "xxxxxxxxxxxxxxxx"

        ' The placeholder text matches neither ALI nor ALÍ, so home delivery is False.
        RETORNO.FizemosEntregaAoDomicilio = UCase(Fizemos_Entrega) = "ALI" Or UCase(Fizemos_Entrega) = "ALÍ"
        If UCase(RETORNO.EstadoDoDocumento) = "A" Then
            RETORNO.EstaAnulado = True
        Else
            RETORNO.EstaAnulado = False

        End If
        RETORNO.ComentarioZona1 = "Comentário para Zona 1"
        RETORNO.ComentarioZona2 = "Comentário para Zona 2"

        ' The placeholder reason is not NENHUM, so it is kept as the exemption reason.
        If UCase(Motivo_Da_isencao) <> "NENHUM" Then
            RETORNO.Motivo_da_Isencao = Motivo_Da_isencao
        Else
            RETORNO.Motivo_da_Isencao = ""  'Vazio
        End If
        RETORNO.CodigoDaMoedaPadrao = "AOA"
        RETORNO.CodigoDaMoedaEstrangeira = "USD"
        If UCase(RETORNO.CodigoDaMoedaDoDocumento) <> "AOA" Then
            RETORNO.ValorEntregueAOA = ValorEntregue * RETORNO.TaxaDeCambio
            RETORNO.ValorEntregueUSD = ValorEntregue
            RETORNO.CodigoDaMoedaEstrangeira = RETORNO.CodigoDaMoedaDoDocumento
            RETORNO.VendaEmMoedaEstrangeira = True
        Else
            ' With AOA as the currency and a rate of 1, both delivered amounts are 20.
            RETORNO.ValorEntregueAOA = ValorEntregue
            RETORNO.ValorEntregueUSD = ValorEntregue / RETORNO.TaxaDeCambio
            RETORNO.VendaEmMoedaEstrangeira = False
        End If
        RETORNO.DataPrazoFinalDivida = RETORNO.DataVenda.AddDays(RETORNO.Prazo_em_dias)

        RETORNO.Valor_Total_Com_imposto = Converter.DEFINIR_PRECISAO_DECIMAL(RETORNO.Valor_Total_Sem_imposto + RETORNO.Valor_Total_IVA, 4)
        ' Same figures as the loader example: 10 + 100 = 110 of discount, leaving 2090 with tax
        ' and 1890 without.
        RETORNO.Valor_Desconto_Global = Converter.DEFINIR_PRECISAO_DECIMAL(RETORNO.Valor_Desconto_Comercial + RETORNO.Valor_Desconto_Financeiro, 4)
        RETORNO.Valor_Liquido_Com_imposto = Converter.DEFINIR_PRECISAO_DECIMAL(RETORNO.Valor_Total_Com_imposto - RETORNO.Valor_Desconto_Global, 4)
        RETORNO.Valor_Liquido_sem_imposto = Converter.DEFINIR_PRECISAO_DECIMAL(RETORNO.Valor_Total_Sem_imposto - RETORNO.Valor_Desconto_Global, 4)


        RETORNO.ValorTrocoEmMoedaNacional = Converter.DEFINIR_PRECISAO_DECIMAL(RETORNO.ValorEntregueAOA - RETORNO.Valor_Liquido_Com_imposto, 4)
        ' Here the change is not clamped at zero. With 20 delivered against 2090, the change is
        ' −2070 and the settled amount is 20 − (−2070) = 2090, not the 20 the database path gives.
        RETORNO.Valor_JaLiquidado = Converter.DEFINIR_PRECISAO_DECIMAL(RETORNO.ValorEntregueAOA - RETORNO.ValorTrocoEmMoedaNacional, 4)

        Dim Extenso As New NumeroPorExtenso
        ' Words for the 2090 net total in AOA.
        RETORNO.Valor_Liquido_Extenso = Extenso.CONVERTER_PARA_EXTENSO_AOA_USD_EUR(RETORNO.Valor_Liquido_Com_imposto, RETORNO.CodigoDaMoedaDoDocumento)

        Return RETORNO
    End Function
End Class
