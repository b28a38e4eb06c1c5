' Loads one order row from the tb03Encomendas table through OLE DB and turns it into a flat object
' of report values, deriving totals, net amounts, change, currency amounts, due date and the
' amount in words. Each shared function opens its own connection from
' VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, runs one command filtered by CodigoVenda and
' then closes the connection, so calls share no state beyond the database itself.
' ACTUALIZA_VALOR_DE_UMA_VARIAVEL_STRING writes the Aux1 and Aux2 columns, which BUSCAR_UMA_VENDA
' later reads back into ComentarioZona1 and ComentarioZona2. BUSCAR_UMA_VENDA_TESTE fills the same
' object with fixed sample values and repeats most of the derivation without touching the
' database.
Imports System.Data.OleDb
Imports Torvalor

Public Class EncomendaParaRelatorio444

    Public Property Nome_Cliente As String
    Public Property CodigoCliente As String
    Public Property DataVenda As Date
    Public Property DataPrazoFinalDivida As Date
    Public Property Username As String
    Public Property Hora_Venda As Integer
    Public Property Minuto_Venda As Integer
    Public Property NumeroDaFacturaAGT As String
    Public Property NifDoCliente As String
    Public Property TelefoneDoCliente As String
    Public Property Motivo_da_Isencao As String
    Public Property Nome_do_Atendente As String

    'VALORES MONETÁRIOS
    Public Property Valor_Total_Sem_imposto As Double
    ''' <summary>
    ''' ValorTributavel and ValorNaoTributavel split Valor_Total_Sem_imposto: both builders compute
    ''' the non-taxable part as total minus taxable, e.g. 2000 − 200 = 1800, and never read it from
    ''' the database.
    ''' </summary>
    Public Property ValorTributavel As Double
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
    Public Property ValorEntregueAOA As Double
    ''' <summary>
    ''' For an AOA document this is the AOA amount divided by TaxaDeCambio; for any other currency
    ''' it is the stored amount in that currency, and CodigoDaMoedaEstrangeira then names that
    ''' currency instead of USD.
    ''' </summary>
    Public Property ValorEntregueUSD As Double
    ''' <summary>
    ''' ValorEntregueAOA minus Valor_Liquido_Com_imposto, so it drops below zero when less is handed
    ''' over than the net total; the sample sale gives 20 − 2090 = −2070.
    ''' </summary>
    Public Property ValorTrocoEmMoedaNacional As Double
    ''' <summary>
    ''' Derived differently by the two builders: bank plus cash for a database sale, handed-over
    ''' amount minus change for the sample.
    ''' </summary>
    Public Property Valor_JaLiquidado As Double
    Public Property Valor_a_prazo As Double
    Public Property Prazo_em_dias As Integer
    Public Property Numero_de_prestacoes As Integer
    Public Property TipoDeEmissao As String
    Public Property QuatroDigitosDoHash As String
    Public Property OrigemDoDocumento As String
    Public Property MoradaDoCLiente As String
    Public Property DataEntregaProduto As DateTime

    ''' <summary>
    ''' Kept as text: BUSCAR_UMA_VENDA passes the stored value through CStr, and the sample assigns
    ''' a Date that converts implicitly.
    ''' </summary>
    Public Property DataUltimaModificacao As String
    Public Property MotivoUltimaModificacao As String
    Public Property UsuarioUltimaModificacao As String
    Public Property EstadoDoDocumento As String
    ''' <summary>
    ''' True only when EstadoDoDocumento is "A", in either letter case.
    ''' </summary>
    Public Property EstaAnulado As Boolean

    ''' <summary>
    ''' A String, unlike the Integer hour and minute; the sample assigns the number 10, which
    ''' converts implicitly.
    ''' </summary>
    Public Property Segundo As String
    Public Property EnderecoDeDescarga As Lanrobex.EnderecoAGT

    Public Property CodigoDaMoedaDoDocumento As String
    Public Property CodigoDaMoedaPadrao As String
    ''' <summary>
    ''' Starts as "USD" and is replaced by the document's own currency code whenever that code is
    ''' not AOA.
    ''' </summary>
    Public Property CodigoDaMoedaEstrangeira As String
    Public Property TaxaDeCambio As Double
    Public Property RetencaoNaFonte As Double
    Public Property VendaEmMoedaEstrangeira As Boolean

    Public Property FizemosEntregaAoDomicilio As Boolean
    ''' <summary>
    ''' Filled from the Aux1 and Aux2 columns, the same ones that
    ''' ACTUALIZA_VALOR_DE_UMA_VARIAVEL_STRING writes.
    ''' </summary>
    Public Property ComentarioZona1 As String
    Public Property ComentarioZona2 As String

    ''' <summary>
    ''' Returns one column of the order whose CodigoVenda equals IdVenda50. The column name is
    ''' joined into the SQL text, so it must be a valid column of tb03Encomendas. The order code
    ''' goes in as a parameter, with Nothing sent as an empty string. Only the first matching row is
    ''' read. With no match, or a DBNull value that cannot convert to String, the read raises an
    ''' exception. The Finally still closes the connection.
    ''' </summary>
    Public Shared Function BUSCAR_VALOR_DE_UM_ATRIBUTO_STRIN(ByVal IdVenda50 As String, ByVal NomeAtributo50 As String) As String
        Dim ResultString As String
        Dim ManipularBaseDeDados As New OleDbConnection
        Dim ManipularTabela As New OleDbCommand
        Dim Sql_temp As String
        ManipularBaseDeDados.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        ManipularBaseDeDados.Open()

        Dim Condicao As String = " WHERE CodigoVenda = ?"
        Sql_temp = "SELECT " & NomeAtributo50 & " FROM tb03Encomendas" & Condicao & ""
        ManipularTabela.CommandText = Sql_temp
        ManipularTabela.CommandType = CommandType.Text
        ManipularTabela.Connection = ManipularBaseDeDados
        ' OLE DB binds "?" placeholders by position, not by name, so the name given here is only a
        ' label.
        ManipularTabela.Parameters.AddWithValue("@CodigoVenda", If(IdVenda50, ""))
        Try
        Using DR As OleDbDataReader = ManipularTabela.ExecuteReader
        DR.Read()
        ResultString = DR.Item(0)
        End Using
        Finally
        ManipularBaseDeDados.Close()
        End Try
        Return ResultString
    End Function


    ''' <summary>
    ''' Stores Coment1 and Coment2 in Aux1 and Aux2 of the order whose CodigoVenda is IdEncomenda50,
    ''' with Nothing stored as an empty string. It returns True only when exactly one row changed.
    ''' No match, or several rows sharing the code, gives False.
    ''' </summary>
    Public Shared Function ACTUALIZA_VALOR_DE_UMA_VARIAVEL_STRING(ByVal IdEncomenda50 As String, ByVal Coment1 As String, ByVal Coment2 As String) As Boolean
        Dim ManipularBaseDeDados As New OleDbConnection
        Dim ManipularTabela As New OleDbCommand
        Dim Sql, ValoresParaActualizar As String

        ManipularBaseDeDados.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        ManipularBaseDeDados.Open()
        ValoresParaActualizar = "Aux1 = ?, Aux2 = ?"
        Dim Condicao As String = " WHERE CodigoVenda = ?"
        Sql = "UPDATE tb03Encomendas SET " & ValoresParaActualizar & "" & Condicao & ""
        ManipularTabela.CommandText = Sql
        ManipularTabela.CommandType = CommandType.Text
        ManipularTabela.Connection = ManipularBaseDeDados
        ' These three parameters must stay in this order, two for SET and then one for WHERE,
        ' because OLE DB matches them to the placeholders by position.
        ManipularTabela.Parameters.AddWithValue("@Aux1", If(Coment1, ""))
        ManipularTabela.Parameters.AddWithValue("@Aux2", If(Coment2, ""))
        ManipularTabela.Parameters.AddWithValue("@CodigoVenda", If(IdEncomenda50, ""))
        ' ExecuteReader runs the UPDATE, and RecordsAffected on the returned reader reports how
        ' many rows it changed.
        Dim DR As OleDbDataReader = ManipularTabela.ExecuteReader
        Dim Linhas As Integer = DR.RecordsAffected
        ManipularBaseDeDados.Close()
        If Linhas = 1 Then
            Return True
        Else
            Return False
        End If
    End Function


    ''' <summary>
    ''' Reads one order by its code and builds the report object from it. Every value is fetched by
    ''' column position, so the list built from D1 to D5 and the DR.Item indexes 0 to 38 must change
    ''' together. Inserting a column shifts every index after it. The debt due date is the sale date
    ''' plus Prazo_em_dias, e.g. 30 days.
    ''' </summary>
    Public Shared Function BUSCAR_UMA_VENDA(ByVal CodigoVenda50 As String) As EncomendaParaRelatorio444
        Dim ManipularBaseDeDados As New OleDbConnection
        Dim ManipularTabela As New OleDbCommand
        Dim EncomendaEquivalente As EncomendaParaRelatorio444
        Dim D1, D2, D3, D4, D5, Atributos, Sql_temp As String
        ManipularBaseDeDados.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        ManipularBaseDeDados.Open()

        ' D1 to D4 each end with a comma and D5 does not, so joining them with no separator yields
        ' one valid column list.
        D1 = "CodigoCliente, NomeCliente, ValorVenda, ValorTributaval, DataRegistoDiario,"
        D2 = "PrazoEmDias, Username, ValorCliente, ValorCaixa, ValorBanco,"
        D3 = "DescontoComercial, DescontoFinanceiro, ValorLiquidoEntregue, NumeroDePrestacoes, ImpostoDeConsumo,"
        D4 = "Hora, Minuto, EstadoDoDocumento, ValorAdiantado, DataDaUltimaModificacao, MotivoDaAlteracaoDoEstado, UsernameDoModificador, Segundo, TipoDeEmissao, NifDoCliente, TelefoneDoCliente, CodigoDoDocumentoNoSaft,"
        D5 = "NomeCompletoDoUtilizador, MotivoDaIsencao, QuatroDigitosDoHash, DataDaEntrega, EnderecoDeDescargaXML, MoradaDoCliente, OrigemDoDocumento, CodigoMoeda, TaxaDeCambio, LocalDeEntregaDosprodutos, Aux1, Aux2"
        Atributos = D1 & D2 & D3 & D4 & D5
        Dim CondicaoA As String = " WHERE CodigoVenda = ?"
        Sql_temp = "SELECT " & Atributos & " FROM tb03Encomendas" & CondicaoA & ""
        ManipularTabela.CommandText = Sql_temp
        ManipularTabela.CommandType = CommandType.Text
        ManipularTabela.Connection = ManipularBaseDeDados
        ManipularTabela.Parameters.AddWithValue("@CodigoVenda", If(CodigoVenda50, ""))
        Try
        Using DR As OleDbDataReader = ManipularTabela.ExecuteReader

        ' The result of Read is not checked, so a code with no matching row makes the first item
        ' access throw.
        DR.Read()
        EncomendaEquivalente = New EncomendaParaRelatorio444
        ' The untyped assignments rely on implicit conversion from Object, so a DBNull in any of
        ' these columns raises an exception instead of yielding an empty value.
        EncomendaEquivalente.CodigoCliente = DR.Item(0)
        EncomendaEquivalente.Nome_Cliente = DR.Item(1)
        EncomendaEquivalente.Valor_Total_Sem_imposto = Converter.DEFINIR_PRECISAO_DECIMAL(DR.Item(2), 4)
        EncomendaEquivalente.ValorTributavel = Converter.DEFINIR_PRECISAO_DECIMAL(DR.Item(3), 4)
        EncomendaEquivalente.ValorNaoTributavel = Converter.DEFINIR_PRECISAO_DECIMAL(EncomendaEquivalente.Valor_Total_Sem_imposto - EncomendaEquivalente.ValorTributavel, 4)
        EncomendaEquivalente.DataVenda = CDate(DR.Item(4))
        EncomendaEquivalente.Prazo_em_dias = CInt(DR.Item(5))
        EncomendaEquivalente.Username = DR.Item(6)
        ' The ValorCliente column is what fills Valor_a_prazo.
        EncomendaEquivalente.Valor_a_prazo = CDbl(DR.Item(7))
        EncomendaEquivalente.Valor_Caixa = CDbl(DR.Item(8))
        EncomendaEquivalente.Valor_Banco = CDbl(DR.Item(9))
        ' The settled amount is bank plus cash, e.g. 1500 + 500 = 2000; it goes through
        ' DEFINIR_PRECISAO_DECIMAL only near the end.
        Dim Valor_JaLiquidado As Double = EncomendaEquivalente.Valor_Banco + EncomendaEquivalente.Valor_Caixa
        EncomendaEquivalente.Valor_Desconto_Comercial = Converter.DEFINIR_PRECISAO_DECIMAL(DR.Item(10), 4)
        EncomendaEquivalente.Valor_Desconto_Financeiro = CDbl(DR.Item(11))
        ' Despite its name, this variable holds the ValorLiquidoEntregue column, which the
        ' currency branch below turns into the handed-over amounts.
        Dim TotalDescontoGeral As Double = Converter.DEFINIR_PRECISAO_DECIMAL(DR.Item(12), 4)
        EncomendaEquivalente.Numero_de_prestacoes = CInt(DR.Item(13))
        EncomendaEquivalente.Valor_Total_IVA = Converter.DEFINIR_PRECISAO_DECIMAL(DR.Item(14), 4)
        EncomendaEquivalente.Hora_Venda = CInt(DR.Item(15))
        EncomendaEquivalente.Minuto_Venda = CInt(DR.Item(16))
        EncomendaEquivalente.EstadoDoDocumento = CStr(DR.Item(17))
        EncomendaEquivalente.Valor_Adiantado = Converter.DEFINIR_PRECISAO_DECIMAL(DR.Item(18), 4)
        EncomendaEquivalente.DataUltimaModificacao = CStr(DR.Item(19))
        EncomendaEquivalente.MotivoUltimaModificacao = DR.Item(20)
        EncomendaEquivalente.UsuarioUltimaModificacao = DR.Item(21)
        EncomendaEquivalente.Segundo = DR.Item(22)
        EncomendaEquivalente.TipoDeEmissao = DR.Item(23)
        EncomendaEquivalente.NifDoCliente = DR.Item(24)
        EncomendaEquivalente.TelefoneDoCliente = DR.Item(25)

        EncomendaEquivalente.NumeroDaFacturaAGT = DR.Item(26)

        EncomendaEquivalente.Nome_do_Atendente = CStr(DR.Item(27))

        Dim MotivoAisencaoIva As String = DR.Item(28)

        EncomendaEquivalente.QuatroDigitosDoHash = DR.Item(29)
        EncomendaEquivalente.DataEntregaProduto = CDate(DR.Item(30))

        Dim ObjectoAGT As Object = DR.Item(31)
        EncomendaEquivalente.MoradaDoCLiente = DR.Item(32)
        EncomendaEquivalente.OrigemDoDocumento = CStr(DR.Item(33))
        EncomendaEquivalente.CodigoDaMoedaDoDocumento = CStr(DR.Item(34))
        EncomendaEquivalente.TaxaDeCambio = Converter.DEFINIR_PRECISAO_DECIMAL(DR.Item(35), 4)
        ' The delivery place is not stored; it is only compared with ALI below.
        Dim LocalDeEntrega As String = DR.Item(36)
        EncomendaEquivalente.ComentarioZona1 = DR.Item(37)
        EncomendaEquivalente.ComentarioZona2 = DR.Item(38)

        'Só enviamos, caso isto seja verdadeiro
        EncomendaEquivalente.FizemosEntregaAoDomicilio = UCase(LocalDeEntrega) = "ALI" Or UCase(LocalDeEntrega) = "ALÍ"

        'Só faz sentido, enviar que o documento está anulado se o mesmo não foi emitido
        If (UCase(EncomendaEquivalente.EstadoDoDocumento) = "A") Then
            EncomendaEquivalente.EstaAnulado = True
        Else
            EncomendaEquivalente.EstaAnulado = False
        End If


        Dim EnderecoAGTEntrega As New Lanrobex.EnderecoAGT
        ' The unloading address is built from the raw EnderecoDeDescargaXML value, passed on as an
        ' Object without conversion.
        EncomendaEquivalente.EnderecoDeDescarga = Lanrobex.EnderecoAGT.CONVERTER_DE_XML_PARA_AGT(ObjectoAGT)

        'Verificar o motivo de isenção, só enviamos, caso esteja preenchido
        If (UCase(MotivoAisencaoIva) <> "NENHUM") Then
            ' The comparison ignores letter case, so "Nenhum" or "nenhum" also yields an empty
            ' reason.
            EncomendaEquivalente.Motivo_da_Isencao = MotivoAisencaoIva
        Else
            EncomendaEquivalente.Motivo_da_Isencao = ""
        End If


        ' Both codes are fixed first, so the currency test below can replace only the foreign one.
        EncomendaEquivalente.CodigoDaMoedaPadrao = "AOA"
        EncomendaEquivalente.CodigoDaMoedaEstrangeira = "USD"

        'Garante que o valor pago é sempre enviado em Kwanza, se este cambio for diferente em AOA
        If (UCase(EncomendaEquivalente.CodigoDaMoedaDoDocumento) <> "AOA") Then

            ' For a foreign-currency document the stored amount is in that currency. For example,
            ' 10 handed over at a rate of 900 gives 9000 AOA, and the document's code then
            ' replaces USD.
            EncomendaEquivalente.ValorEntregueAOA = TotalDescontoGeral * EncomendaEquivalente.TaxaDeCambio
            EncomendaEquivalente.ValorEntregueUSD = TotalDescontoGeral

            EncomendaEquivalente.CodigoDaMoedaEstrangeira = EncomendaEquivalente.CodigoDaMoedaDoDocumento

            EncomendaEquivalente.VendaEmMoedaEstrangeira = True
        Else
            EncomendaEquivalente.ValorEntregueAOA = TotalDescontoGeral
            ' For an AOA document the foreign amount is the AOA amount divided by the rate, e.g.
            ' 9000 / 900 = 10. A rate of zero yields an infinite or NaN Double rather than an
            ' exception.
            EncomendaEquivalente.ValorEntregueUSD = TotalDescontoGeral / EncomendaEquivalente.TaxaDeCambio

            EncomendaEquivalente.VendaEmMoedaEstrangeira = False

        End If

        'Existe dívida neste produto
        EncomendaEquivalente.DataPrazoFinalDivida = EncomendaEquivalente.DataVenda.AddDays(EncomendaEquivalente.Prazo_em_dias)

        ' The gross total with tax is the pre-tax total plus VAT, and the global discount is
        ' commercial plus financial; with the sample figures that is 2000 + 200 = 2200 and 10 +
        ' 100 = 110.
        EncomendaEquivalente.Valor_Total_Com_imposto = Converter.DEFINIR_PRECISAO_DECIMAL(EncomendaEquivalente.Valor_Total_Sem_imposto + EncomendaEquivalente.Valor_Total_IVA, 4)
        EncomendaEquivalente.Valor_Desconto_Global = Converter.DEFINIR_PRECISAO_DECIMAL(EncomendaEquivalente.Valor_Desconto_Comercial + EncomendaEquivalente.Valor_Desconto_Financeiro, 4)

        'Valor de desconto global já inclui o imposto de consumo

        EncomendaEquivalente.Valor_Liquido_Com_imposto = Converter.DEFINIR_PRECISAO_DECIMAL(EncomendaEquivalente.Valor_Total_Com_imposto - EncomendaEquivalente.Valor_Desconto_Global, 4)
        ' The same global discount is taken from both totals, so the sample's net values are 2200
        ' − 110 = 2090 and 2000 − 110 = 1890, differing by the 200 of VAT.
        EncomendaEquivalente.Valor_Liquido_sem_imposto = Converter.DEFINIR_PRECISAO_DECIMAL(EncomendaEquivalente.Valor_Total_Sem_imposto - EncomendaEquivalente.Valor_Desconto_Global, 4)

        ' The change needs both the AOA amount from the currency branch and the net total with
        ' tax, so it must come after both.
        EncomendaEquivalente.ValorTrocoEmMoedaNacional = Converter.DEFINIR_PRECISAO_DECIMAL(EncomendaEquivalente.ValorEntregueAOA - EncomendaEquivalente.Valor_Liquido_Com_imposto, 4)

        EncomendaEquivalente.Valor_JaLiquidado = Converter.DEFINIR_PRECISAO_DECIMAL(Valor_JaLiquidado, 4)


        Dim Numero_Extenso As New NumeroPorExtenso
        ' The amount in words is built from Valor_Liquido_Com_imposto, the net amount after
        ' discounts.
        EncomendaEquivalente.Valor_Liquido_Extenso = Numero_Extenso.CONVERTER_PARA_EXTENSO_AOA(EncomendaEquivalente.Valor_Liquido_Com_imposto)

        End Using
        Finally
        ManipularBaseDeDados.Close()
        End Try

        ' If anything inside the Using block threw, the exception propagates after the connection
        ' closes and nothing is returned.
        Return EncomendaEquivalente
    End Function

    ''' <summary>
    ''' Builds an order from fixed sample values without any database access. It then applies the
    ''' same flags, currency branch and totals as BUSCAR_UMA_VENDA. The only derivation that differs
    ''' is Valor_JaLiquidado, taken as the handed-over amount minus change rather than bank plus
    ''' cash.
    ''' </summary>
    Public Shared Function BUSCAR_UMA_VENDA_TESTE(ByVal Codigo_TipoDoc50 As String) As EncomendaParaRelatorio444
        Dim EncomendaTeste As New EncomendaParaRelatorio444
        EncomendaTeste.CodigoCliente = "0"
        EncomendaTeste.Nome_Cliente = "Cliente Exemplo de Teste"

        EncomendaTeste.Valor_Total_Sem_imposto = Converter.DEFINIR_PRECISAO_DECIMAL(2000, 4)
        EncomendaTeste.ValorTributavel = Converter.DEFINIR_PRECISAO_DECIMAL(200, 4)
        EncomendaTeste.ValorNaoTributavel = Converter.DEFINIR_PRECISAO_DECIMAL(EncomendaTeste.Valor_Total_Sem_imposto - EncomendaTeste.ValorTributavel, 4)


        EncomendaTeste.DataVenda = Now.Date.Date
        EncomendaTeste.Prazo_em_dias = 1
        EncomendaTeste.Valor_a_prazo = 200
        EncomendaTeste.Valor_Caixa = 2000
        EncomendaTeste.Valor_Banco = 0
        EncomendaTeste.Valor_Desconto_Comercial = Converter.DEFINIR_PRECISAO_DECIMAL(10, 4)
        EncomendaTeste.Valor_Desconto_Financeiro = 100
        Dim TotalDescontoGeral As Double = Converter.DEFINIR_PRECISAO_DECIMAL(20, 4)
        EncomendaTeste.Numero_de_prestacoes = 1
        EncomendaTeste.Valor_Total_IVA = Converter.DEFINIR_PRECISAO_DECIMAL(200, 4)

        EncomendaTeste.Hora_Venda = 10
        EncomendaTeste.Minuto_Venda = 14
        ' The number 18 becomes the string "18", so the annulled check below yields False.
        EncomendaTeste.EstadoDoDocumento = 18
        EncomendaTeste.Valor_Adiantado = Converter.DEFINIR_PRECISAO_DECIMAL(0, 4)

        EncomendaTeste.DataUltimaModificacao = Now.Date
        EncomendaTeste.MotivoUltimaModificacao = "ddddddddddddd"
        EncomendaTeste.UsuarioUltimaModificacao = "0"

        EncomendaTeste.Segundo = 10

        EncomendaTeste.TipoDeEmissao = "FR"
        EncomendaTeste.NifDoCliente = "000000000XX000"
        EncomendaTeste.TelefoneDoCliente = "900000000"

        EncomendaTeste.NumeroDaFacturaAGT = "FR 2022/001"


        EncomendaTeste.Nome_do_Atendente = "xxxxxxxxxxxxxxxxxxxxx"


        ' This reason is not "NENHUM", so the sample keeps it as Motivo_da_Isencao.
        Dim MotivoAisencaoIva As String = "xxxxxxxxxxxxx"

        EncomendaTeste.QuatroDigitosDoHash = "1234"
        EncomendaTeste.DataEntregaProduto = Now.Date
        Dim ObjectoAGT As Object = "Vazio"
        EncomendaTeste.MoradaDoCLiente = "Cidade Exemplo, Bairro Exemplo, Rua A"
        EncomendaTeste.OrigemDoDocumento = "M"
        EncomendaTeste.CodigoDaMoedaDoDocumento = "AOA"
        EncomendaTeste.TaxaDeCambio = Converter.DEFINIR_PRECISAO_DECIMAL(1, 4)
        ' The place is an address rather than ALI, so FizemosEntregaAoDomicilio ends up False in
        ' the sample.
        Dim LocalDeEntrega As String = "Cidade Exemplo, Bairro Exemplo, Rua A"

        'Só enviamos, caso isto seja verdadeiro
        EncomendaTeste.FizemosEntregaAoDomicilio = UCase(LocalDeEntrega) = "ALI" Or UCase(LocalDeEntrega) = "ALÍ"


        'Só faz sentido, enviar que o documento está anulado se o mesmo não foi emitido
        If (UCase(EncomendaTeste.EstadoDoDocumento) = "A") Then
            EncomendaTeste.EstaAnulado = True
        Else
            EncomendaTeste.EstaAnulado = False
        End If

        'Verificar o motivo de isenção, só enviamos, caso esteja preenchido
        If (UCase(MotivoAisencaoIva) <> "NENHUM") Then
            EncomendaTeste.Motivo_da_Isencao = MotivoAisencaoIva
        Else
            EncomendaTeste.Motivo_da_Isencao = ""
        End If


        EncomendaTeste.CodigoDaMoedaPadrao = "AOA"
        EncomendaTeste.CodigoDaMoedaEstrangeira = "USD"

        'Garante que o valor pago é sempre enviado em Kwanza, se este cambio for diferente em AOA
        If (UCase(EncomendaTeste.CodigoDaMoedaDoDocumento) <> "AOA") Then

            EncomendaTeste.ValorEntregueAOA = TotalDescontoGeral * EncomendaTeste.TaxaDeCambio
            EncomendaTeste.ValorEntregueUSD = TotalDescontoGeral

            EncomendaTeste.CodigoDaMoedaEstrangeira = EncomendaTeste.CodigoDaMoedaDoDocumento

            EncomendaTeste.VendaEmMoedaEstrangeira = True
        Else
            EncomendaTeste.ValorEntregueAOA = TotalDescontoGeral
            ' With AOA at a rate of 1 the sample takes this branch, so 20 handed over also gives
            ' 20 in ValorEntregueUSD.
            EncomendaTeste.ValorEntregueUSD = TotalDescontoGeral / EncomendaTeste.TaxaDeCambio

            EncomendaTeste.VendaEmMoedaEstrangeira = False

        End If

        'Existe dívida neste produto
        EncomendaTeste.DataPrazoFinalDivida = EncomendaTeste.DataVenda.AddDays(EncomendaTeste.Prazo_em_dias)

        EncomendaTeste.Valor_Total_Com_imposto = Converter.DEFINIR_PRECISAO_DECIMAL(EncomendaTeste.Valor_Total_Sem_imposto + EncomendaTeste.Valor_Total_IVA, 4)
        EncomendaTeste.Valor_Desconto_Global = Converter.DEFINIR_PRECISAO_DECIMAL(EncomendaTeste.Valor_Desconto_Comercial + EncomendaTeste.Valor_Desconto_Financeiro, 4)

        'Valor de desconto global já inclui o imposto de consumo

        EncomendaTeste.Valor_Liquido_Com_imposto = Converter.DEFINIR_PRECISAO_DECIMAL(EncomendaTeste.Valor_Total_Com_imposto - EncomendaTeste.Valor_Desconto_Global, 4)
        EncomendaTeste.Valor_Liquido_sem_imposto = Converter.DEFINIR_PRECISAO_DECIMAL(EncomendaTeste.Valor_Total_Sem_imposto - EncomendaTeste.Valor_Desconto_Global, 4)

        EncomendaTeste.ValorTrocoEmMoedaNacional = Converter.DEFINIR_PRECISAO_DECIMAL(EncomendaTeste.ValorEntregueAOA - EncomendaTeste.Valor_Liquido_Com_imposto, 4)

        ' Handed-over minus change, 20 − (−2070) = 2090, which equals the net total with tax
        ' rather than the 2000 + 0 of cash plus bank.
        EncomendaTeste.Valor_JaLiquidado = Converter.DEFINIR_PRECISAO_DECIMAL(EncomendaTeste.ValorEntregueAOA - EncomendaTeste.ValorTrocoEmMoedaNacional, 4)


        Dim Numero_Extenso As New NumeroPorExtenso
        ' As for a database sale, the words are built from the net total with tax, here 2090.
        EncomendaTeste.Valor_Liquido_Extenso = Numero_Extenso.CONVERTER_PARA_EXTENSO_AOA(EncomendaTeste.Valor_Liquido_Com_imposto)

        Return EncomendaTeste
    End Function

End Class
