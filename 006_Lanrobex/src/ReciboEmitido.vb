' Reads and writes rows of the tb100RecibosDePagamento table through OleDb, and also serves as the
' in-memory record for one such row. Each instance keeps the connection string it was built with,
' and every method opens and closes its own connection with it. Reads map the selected columns to
' properties by position, and writes bind values to positional "?" placeholders, so text and
' parameter order must stay aligned. A receipt starts as a placeholder row from ADD_INICIALIZADO,
' keyed by the code it returns. ACTUALIZAR11 fills that row in, then posts to Gastos, marks the
' treasury flag and walks the receipt's detail rows. The annulment methods later mark the row with
' state 'A' instead of removing it.
Imports System.Data.OleDb
Imports System.Windows.Forms
Imports Torvalor

''' <summary>
''' Methods that return records build new ReciboEmitido instances with the same connection string,
''' so a returned record can call these methods itself.
''' </summary>
Public Class ReciboEmitido

    Public Property NumeroOrnem As Integer
    Public Property CodigoRecibo As String
    Public Property CodigoCliente As String
    Public Property CodigoTipoDocumento As String
    Public Property ValorRecibo As Double
    Public Property ValorCaixa As Double
    Public Property ValorBanco As Double
    Public Property DescontoFinanceiro As Double
    Public Property DataRegistoDiario As Date
    Public Property Username As String
    Public Property AnoFiscal As Integer
    Public Property EstadoDoDocumento As String
    Public Property DataHoraEstadoDoc As DateTime
    Public Property MotivoDaAlteracao As String
    Public Property LancadaNaTesouraria As Boolean
    Public Property LancadaNaContabilidade As Boolean
    ''' <summary>
    ''' ADD_INICIALIZADO stores '1234' here for a new placeholder row, and ACTUALIZAR11 leaves it
    ''' unchanged.
    ''' </summary>
    Public Property QuatroDigitosDoHash As String
    Public Property FormasDePagamento As String
    ''' <summary>
    ''' Written False by ADD_INICIALIZADO and True by ACTUALIZAR11. APAGAR_MESMO deletes a row only
    ''' while this is False.
    ''' </summary>
    Public Property EmitidoMesmo As Boolean
    Public Property IdentificacaoTransacao As String
    Public Property OrigemDoDocumento As String
    Public Property CodigoDocAGT As String
    Public Property Descricao As String
    Public Property CodigoVendaOuPS As String
    Public Property NomeCliente As String
    Public Property NifCliente As String
    Public Property Telefone As String
    Public Property CodigoMoeda As String
    Public Property TaxaCambio As Double
    Public Property ValorMoedaEstrangeira As Double

    ''' <summary>
    ''' Set only by the constructor, used by every method to open connections, and passed to every
    ''' helper object those methods create.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    ''' <summary>
    ''' Only stores the string; no connection is opened until a method runs.
    ''' </summary>
    Sub New(String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ''' <summary>
    ''' Selects 27 columns for one CodigoRecibo and copies the first row into a new ReciboEmitido.
    ''' If no row matches, Read returns False and the first Item access throws, and the Finally
    ''' still closes the connection.
    ''' </summary>
    Public Function BUSCAR_UM_PAGAMENTO(Codigo_Recibo50 As String) As ReciboEmitido



        Dim ConnLocal As New OleDbConnection
        Dim cmdLocal As New OleDbCommand
        ConnLocal.ConnectionString = String_de_conexao_local80
        ConnLocal.Open()

        'DEFINIR AS COLUNAS
        Dim campos1 = "DS.CodigoCliente, DS.CodigoRecibo, DS.CodigoTipoDocumento,"
        Dim campos2 = "DS.ValorRecibo, DS.ValorCaixa, DS.ValorBanco, DS.DescontoFinanceiro,"
        Dim campos3 = "DS.DataRegistoDiario, DS.Username, DS.AnoFiscal, DS.EstadoDoDocumento,"
        Dim campos4 = "DS.DataHoraEstadoDoc, DS.MotivoDaAlteracao, DS.LancadaNaTesouraria, DS.LancadaNaContabilidade,"
        Dim campos5 = "DS.QuatroDigitosDoHash, DS.FormasDePagamento, DS.EmitidoMesmo, DS.IdentificacaoTransacao,"
        Dim campos6 = "DS.OrigemDoDocumento, DS.CodigoDocAGT, DS.CodigoVendaOuPs, DS.NomeDoCliente, DS.NifDoCliente, DS.TelefoneCliente, DS.CodigoMoeda, DS.TaxaDeCambio"

        ' Every piece except the last ends with a comma, and the pieces are joined with no
        ' separator. A new column must keep that comma, and it shifts every Item index after it in
        ' the mapping below.
        Dim Colunas = campos1 + campos2 + campos3 + campos4 + campos5 + campos6
        ' Empty join slot placed between the FROM table and the WHERE filter, so the query reads
        ' the single aliased table.
        Dim Luga_de_juncao = ""

        Dim Filtro = " where DS.CodigoRecibo = ?"

        'DEFINIR O LUGAR
        Dim Lugar = "tb100RecibosDePagamento as DS"
        Dim cmdTEXT = "SELECT " & Colunas & " FROM " & Lugar & Luga_de_juncao & Filtro & ""
        Dim TXTsoma As Double
        cmdLocal.CommandText = cmdTEXT
        ' OleDb matches parameters by position and ignores the "?" name. A Nothing code becomes
        ' "", so the query then looks for an empty CodigoRecibo instead of failing on a null
        ' value.
        cmdLocal.Parameters.AddWithValue("?", If(Codigo_Recibo50, ""))
        cmdLocal.CommandType = CommandType.Text
        cmdLocal.Connection = ConnLocal
        Try
        Dim drLocal As OleDbDataReader = cmdLocal.ExecuteReader()
        TXTsoma = 0
        drLocal.Read()
        Dim Aux As New ReciboEmitido(String_de_conexao_local80)

        ' Each Item returns Object, and VB converts it to the property's type on assignment. A
        ' DBNull in a column mapped to String, Double, Date or Boolean throws an
        ' InvalidCastException. Ordinal 0 is CodigoCliente and ordinal 26 is TaxaDeCambio,
        ' following the order of campos1..campos6.
        Aux.CodigoCliente = drLocal.Item(0)
        Aux.CodigoRecibo = drLocal.Item(1)
        Aux.CodigoTipoDocumento = drLocal.Item(2)
        Aux.ValorRecibo = drLocal.Item(3)
        Aux.ValorCaixa = drLocal.Item(4)
        Aux.ValorBanco = drLocal.Item(5)
        Aux.DescontoFinanceiro = drLocal.Item(6)
        Aux.DataRegistoDiario = drLocal.Item(7)
        Aux.Username = drLocal.Item(8)
        Aux.AnoFiscal = drLocal.Item(9)
        Aux.EstadoDoDocumento = drLocal.Item(10)
        Aux.DataHoraEstadoDoc = drLocal.Item(11)
        Aux.MotivoDaAlteracao = drLocal.Item(12)
        Aux.LancadaNaTesouraria = drLocal.Item(13)
        Aux.LancadaNaContabilidade = drLocal.Item(14)
        Aux.QuatroDigitosDoHash = drLocal.Item(15)
        Aux.FormasDePagamento = drLocal.Item(16)
        Aux.EmitidoMesmo = drLocal.Item(17)
        Aux.IdentificacaoTransacao = drLocal.Item(18)
        Aux.OrigemDoDocumento = drLocal.Item(19)
        Aux.CodigoDocAGT = drLocal.Item(20)
        Aux.CodigoVendaOuPS = drLocal.Item(21)
        Aux.NomeCliente = drLocal.Item(22)
        Aux.NifCliente = drLocal.Item(23)
        Aux.Telefone = drLocal.Item(24)
        Aux.CodigoMoeda = drLocal.Item(25)
        Aux.TaxaCambio = drLocal.Item(26)

        Return Aux
        Finally
            ConnLocal.Close()
        End Try

    End Function

    ''' <summary>
    ''' Uses the same columns and mapping as BUSCAR_UM_PAGAMENTO, but finds the row by sale code and
    ''' day. The first argument binds to CodigoVendaOuPs, whatever its name says. When several
    ''' receipts match, the first row the reader returns is used, since the query has no ORDER BY.
    ''' When none match, Item(0) throws before the connection is closed.
    ''' </summary>
    Public Function BUSCAR_UM_PAGAMENTO_por_venda_agt(Codigo_Recibo50 As String, DataRegistoDiario50 As Date) As ReciboEmitido



        Dim ConnLocal As New OleDbConnection
        Dim cmdLocal As New OleDbCommand
        ConnLocal.ConnectionString = String_de_conexao_local80
        ConnLocal.Open()

        'DEFINIR AS COLUNAS
        Dim campos1 = "DS.CodigoCliente, DS.CodigoRecibo, DS.CodigoTipoDocumento,"
        Dim campos2 = "DS.ValorRecibo, DS.ValorCaixa, DS.ValorBanco, DS.DescontoFinanceiro,"
        Dim campos3 = "DS.DataRegistoDiario, DS.Username, DS.AnoFiscal, DS.EstadoDoDocumento,"
        Dim campos4 = "DS.DataHoraEstadoDoc, DS.MotivoDaAlteracao, DS.LancadaNaTesouraria, DS.LancadaNaContabilidade,"
        Dim campos5 = "DS.QuatroDigitosDoHash, DS.FormasDePagamento, DS.EmitidoMesmo, DS.IdentificacaoTransacao,"
        Dim campos6 = "DS.OrigemDoDocumento, DS.CodigoDocAGT, DS.CodigoVendaOuPs, DS.NomeDoCliente, DS.NifDoCliente, DS.TelefoneCliente, DS.CodigoMoeda, DS.TaxaDeCambio"

        Dim Colunas = campos1 + campos2 + campos3 + campos4 + campos5 + campos6
        Dim Luga_de_juncao = ""

        ' The date is not a parameter. CStr turns it into text in the current culture's short date
        ' format, and the database's CDATE parses that text back, so both sides must read the same
        ' format. The single "?" is the sale code.
        Dim Filtro = " where DS.CodigoVendaOuPs = ? AND DS.DataRegistoDiario = CDATE('" + CStr(DataRegistoDiario50) + "')"

        'DEFINIR O LUGAR
        Dim Lugar = "tb100RecibosDePagamento as DS"
        Dim cmdTEXT = "SELECT " & Colunas & " FROM " & Lugar & Luga_de_juncao & Filtro & ""
        Dim TXTsoma As Double
        cmdLocal.CommandText = cmdTEXT
        cmdLocal.Parameters.AddWithValue("?", If(Codigo_Recibo50, ""))
        cmdLocal.CommandType = CommandType.Text
        cmdLocal.Connection = ConnLocal
        Dim drLocal As OleDbDataReader = cmdLocal.ExecuteReader()
        TXTsoma = 0
        drLocal.Read()
        Dim Aux As New ReciboEmitido(String_de_conexao_local80)

        Aux.CodigoCliente = drLocal.Item(0)
        Aux.CodigoRecibo = drLocal.Item(1)
        Aux.CodigoTipoDocumento = drLocal.Item(2)
        Aux.ValorRecibo = drLocal.Item(3)
        Aux.ValorCaixa = drLocal.Item(4)
        Aux.ValorBanco = drLocal.Item(5)
        Aux.DescontoFinanceiro = drLocal.Item(6)
        Aux.DataRegistoDiario = drLocal.Item(7)
        Aux.Username = drLocal.Item(8)
        Aux.AnoFiscal = drLocal.Item(9)
        Aux.EstadoDoDocumento = drLocal.Item(10)
        Aux.DataHoraEstadoDoc = drLocal.Item(11)
        Aux.MotivoDaAlteracao = drLocal.Item(12)
        Aux.LancadaNaTesouraria = drLocal.Item(13)
        Aux.LancadaNaContabilidade = drLocal.Item(14)
        Aux.QuatroDigitosDoHash = drLocal.Item(15)
        Aux.FormasDePagamento = drLocal.Item(16)
        Aux.EmitidoMesmo = drLocal.Item(17)
        Aux.IdentificacaoTransacao = drLocal.Item(18)
        Aux.OrigemDoDocumento = drLocal.Item(19)
        Aux.CodigoDocAGT = drLocal.Item(20)
        Aux.CodigoVendaOuPS = drLocal.Item(21)
        Aux.NomeCliente = drLocal.Item(22)
        Aux.NifCliente = drLocal.Item(23)
        Aux.Telefone = drLocal.Item(24)
        Aux.CodigoMoeda = drLocal.Item(25)
        Aux.TaxaCambio = drLocal.Item(26)

        ConnLocal.Close()
        Return Aux

    End Function
    ''' <summary>
    ''' Never touches the database and ignores its argument. It returns fixed sample values, with
    ''' dates taken from Now. Now.Date has a midnight time, so DataHoraEstadoDoc carries no clock
    ''' time.
    ''' </summary>
    Public Function BUSCAR_UM_PAGAMENTO_TESTE(Codigo_Recibo50 As String) As ReciboEmitido

        Dim TXTsoma As Double
        TXTsoma = 0
        Dim Aux As New ReciboEmitido(String_de_conexao_local80)
        Aux.CodigoCliente = "0"
        Aux.CodigoRecibo = "0"
        Aux.CodigoTipoDocumento = "RC"
        Aux.ValorRecibo = 3000
        Aux.ValorCaixa = 200
        Aux.ValorBanco = 200
        Aux.DescontoFinanceiro = 10
        Aux.DataRegistoDiario = Now.Date.Date
        Aux.Username = "0"
        Aux.AnoFiscal = Now.Year
        Aux.EstadoDoDocumento = "N"
        Aux.DataHoraEstadoDoc = Now.Date
        Aux.MotivoDaAlteracao = "xxxxxxxxxxxxxxxx"
        Aux.LancadaNaTesouraria = False
        Aux.LancadaNaContabilidade = False
        Aux.QuatroDigitosDoHash = "dfre"
        Aux.FormasDePagamento = "Vazio"
        Aux.EmitidoMesmo = True
        Aux.IdentificacaoTransacao = "G"
        Aux.OrigemDoDocumento = "M"
        Aux.CodigoDocAGT = "RC 2022/001"
        Aux.CodigoVendaOuPS = "FT 2022001"
        Aux.NomeCliente = "Cliente Exemplo"
        Aux.NifCliente = "999999999"
        Aux.Telefone = "000000000"
        Aux.CodigoMoeda = "AOA"
        Aux.TaxaCambio = 1
        Return Aux

    End Function
    ''' <summary>
    ''' Reads only CodigoDocAGT for one receipt. GetString needs a non-null text value, and it
    ''' throws when no row matched, because Read's result is not checked.
    ''' </summary>
    Public Function BUSCAR_CODIGO_AGT_POR_CODIGO_RECIBO(Codigo_Recibo50 As String) As String

        Dim ConnLocal As New OleDbConnection
        Dim cmdLocal As New OleDbCommand
        ConnLocal.ConnectionString = String_de_conexao_local80
        ConnLocal.Open()
        Dim cmdTEXT = "SELECT CodigoDocAGT FROM tb100RecibosDePagamento WHERE CodigoRecibo = ?"
        cmdLocal.CommandText = cmdTEXT
        cmdLocal.Parameters.AddWithValue("?", If(Codigo_Recibo50, ""))
        cmdLocal.CommandType = CommandType.Text
        cmdLocal.Connection = ConnLocal
        Dim drLocal As OleDbDataReader = cmdLocal.ExecuteReader()
        drLocal.Read()
        Dim Aux As String = drLocal.GetString(0)
        ConnLocal.Close()
        Return Aux

    End Function


    '------------- Listar -------------

    Public Function LISTAR_VENDAS(Filtro_aliase_DS_sem_where50) As List(Of ReciboEmitido)

        Dim ConnLocal As New OleDbConnection
        Dim cmdLocal As New OleDbCommand
        ConnLocal.ConnectionString = String_de_conexao_local80
        ConnLocal.Open()

        'Definir colunas
        Dim campos2 = "DS.CodigoRecibo, DS.CodigoTipoDocumento,"
        Dim campos3 = "DS.ValorRecibo, DS.ValorCaixa, DS.ValorBanco, DS.DescontoFinanceiro,"
        Dim campos4 = "DS.DataRegistoDiario, DS.Username, DS.AnoFiscal, DS.EstadoDoDocumento,"
        Dim campos5 = "DS.DataHoraEstadoDoc, DS.MotivoDaAlteracao, DS.LancadaNaTesouraria, DS.LancadaNaContabilidade,"
        Dim campos6 = "DS.QuatroDigitosDoHash, DS.FormasDePagamento, DS.EmitidoMesmo, DS.IdentificacaoTransacao,"
        Dim campos7 = "DS.OrigemDoDocumento, DS.CodigoDocAGT, DS.CodigoVendaOuPs, DS.NomeDoCliente, DS.NifDoCliente, DS.TelefoneCliente, DS.CodigoMoeda, DS.TaxaDeCambio"

        ' CodigoCliente is not selected here, so every ordinal is one lower than in
        ' BUSCAR_UM_PAGAMENTO: CodigoRecibo is 0 and TaxaDeCambio is 25. CodigoCliente stays
        ' Nothing in the listed objects.
        Dim Colunas = campos2 + campos3 + campos4 + campos5 + campos6 + campos7

        'Criar filtro de sql
        Dim Filtro = ""
        If Filtro_aliase_DS_sem_where50 <> "" Then
            Filtro = " WHERE " & Filtro_aliase_DS_sem_where50
        End If

        Dim cmdTEXT = "SELECT " & Colunas & " FROM tb100RecibosDePagamento AS DS" & Filtro & ""
        Dim TXTsoma As Double
        cmdLocal.CommandText = cmdTEXT
        cmdLocal.CommandType = CommandType.Text
        cmdLocal.Connection = ConnLocal
        Dim drLocal As OleDbDataReader = cmdLocal.ExecuteReader()
        TXTsoma = 0
        'Retornar
        Dim Retorno As New List(Of ReciboEmitido)
        Dim i As Integer = 0
        ' Builds one new object per row, in reader order. With no rows the method returns an empty
        ' list, not Nothing.
        While drLocal.Read()
            Dim Aux As New ReciboEmitido(String_de_conexao_local80)
            '        Ex: Aux.Var = drLocal.Item(coluna que variável deve ter informação)
            Aux.CodigoRecibo = drLocal.Item(0)
            Aux.CodigoTipoDocumento = drLocal.Item(1)
            Aux.ValorRecibo = drLocal.Item(2)
            Aux.ValorCaixa = drLocal.Item(3)
            Aux.ValorBanco = drLocal.Item(4)
            Aux.DescontoFinanceiro = drLocal.Item(5)
            Aux.DataRegistoDiario = drLocal.Item(6)
            Aux.Username = drLocal.Item(7)
            Aux.AnoFiscal = drLocal.Item(8)
            Aux.EstadoDoDocumento = drLocal.Item(9)
            Aux.DataHoraEstadoDoc = drLocal.Item(10)
            Aux.MotivoDaAlteracao = drLocal.Item(11)
            Aux.LancadaNaTesouraria = drLocal.Item(12)
            Aux.LancadaNaContabilidade = drLocal.Item(13)
            Aux.QuatroDigitosDoHash = drLocal.Item(14)
            Aux.FormasDePagamento = drLocal.Item(15)
            Aux.EmitidoMesmo = drLocal.Item(16)
            Aux.IdentificacaoTransacao = drLocal.Item(17)
            Aux.OrigemDoDocumento = drLocal.Item(18)
            Aux.CodigoDocAGT = drLocal.Item(19)
            Aux.CodigoVendaOuPS = drLocal.Item(20)
            Aux.NomeCliente = drLocal.Item(21)
            Aux.NifCliente = drLocal.Item(22)
            Aux.Telefone = drLocal.Item(23)
            Aux.CodigoMoeda = drLocal.Item(24)
            Aux.TaxaCambio = drLocal.Item(25)

            Retorno.Add(Aux)

        End While
        ConnLocal.Close()

        Return Retorno

    End Function

    '------------------------- Adicionar ----------------------------

    Public Function ADD_INICIALIZADO(Codigo_Cli50 As String, CodigoCaixa50 As String, CodigoCaixaIndividual50 As String, Ano50 As Integer, Username50 As String, UsuarioMesmo50 As String, EhPadrao50 As Boolean) As String

        'Criar conexăo
        Dim Connerccao As Boolean = False, Erro_existe As Boolean = False
        Dim numeros As Integer
        'Definir os campos da BD
        Dim nums As String
        Dim Campos As String, Valores As String
        Dim Total As String, COLUNAS As String
        Dim DataHoraLocal As String, EstadoDocumento As String, Motivo As String
        Dim Preffixo As String
        ' ======= Valores das Colunas
        'Definir preffixo
        Preffixo = "Bpcd"
        'Definir Datas e Horas
        DataHoraLocal = Converter.COLOCATR_ESTA_DATA_EM_TEMPO_COMPLETO_SAFT(Now.Date.Date, Now.Hour, Now.Minute, Now.Second)
        'Estado
        EstadoDocumento = "Normal"
        'Motivo da Alteraçăo
        Motivo = "Inicialização da venda"
        '0 no Valor da Venda Oficial
        'Pois primeiro, esta venda năo é oficial
        'Depois, na Etapa de Pagamento, será incrementado o seu valor
        'Determinada a cada pagamento
        numeros = Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb100RecibosDePagamento", "Numeracao")

        ' With the number 17, nums becomes "0017". The same number also goes unquoted into the
        ' Numeracao column.
        nums = "00" & numeros

        Dim CodigoTipoDoc As String = "RC"
        Dim ConnLocal As New OleDbConnection
        Dim cmdLocal As New OleDbCommand
        ' When EhPadrao50 is True, the code is "0" for every call, while Numeracao still gets the
        ' new number. Repeated default rows then share CodigoRecibo "0", and lookups by that code
        ' can match more than one of them.
        If EhPadrao50 = True Then
            nums = "0"
        End If
        Dim Origem_Documento = "Vazio"
        Dim DataRegistoDiario = Now.Date.Date

        ConnLocal.ConnectionString = String_de_conexao_local80
        ConnLocal.Open()

        'Definir Variáveis
        Dim L25 As String = "0"
        Dim ValorDoCliente As Double = 0
        Dim ValorVazio = "Vazio"


        COLUNAS = "Numeracao, CodigoCliente, CodigoRecibo, CodigoCaixa,"
        COLUNAS = COLUNAS + "CodigoTipoDocumento, ValorRecibo, ValorCaixa, ValorBanco, ValorCliente,"
        COLUNAS = COLUNAS + "DescontoFinanceiro, DataRegistoDiario, Username, AnoFiscal,"
        COLUNAS = COLUNAS + "EstadoDoDocumento, DataHoraEstadoDoc, MotivoDaAlteracao, LancadaNaTesouraria, LancadaNaContabilidade, QuatroDigitosDoHash,"
        COLUNAS = COLUNAS + "FormasDePagamento, EmitidoMesmo, IdentificacaoTransacao, OrigemDoDocumento, CodigoDocAGT, CodigoVendaOuPs, NomeDoCliente, NifDoCliente, TelefoneCliente, UsuarioMesmo, CodigoCaixaIndividual, ValorRetencaoNaFonte"


        ' Values in order: Numeracao, ? client, quoted code, ? caixa. Then the type 'RC', the
        ' amounts ValorRecibo, ValorCaixa, ValorBanco and ValorCliente, DescontoFinanceiro '0',
        ' the day, ? username, and the fiscal year.
        Campos = CStr(numeros) & ", ?, '" & nums & "', ?,"
        Campos = Campos + "'" & CodigoTipoDoc & "', '0', '0', '0', 0,"

        ' The Date is turned into text by string concatenation using the current culture. The
        ' database then converts that quoted text to the column's type.
        Campos = Campos + "'0', '" & DataRegistoDiario & "', "
        Campos = Campos + "?, " + CStr(Ano50) + ","

        ' The placeholder gets state 'A', motive 'Registo inicial', both Lancada flags False and
        ' hash '1234'. The next line sets EmitidoMesmo False, which keeps the row deletable by
        ' APAGAR_MESMO until ACTUALIZAR11 sets it True.
        Campos = Campos + "'A', '" & DataHoraLocal & "', 'Registo inicial', False, False, '1234',"
        Campos = Campos + "'" & ValorVazio & "', False, '" & ValorVazio & "', '" & ValorVazio & "', "
        ' CodigoDocAGT, CodigoVendaOuPs and the client name, NIF and phone all start as 'Vazio'.
        ' The last two "?" are UsuarioMesmo and CodigoCaixaIndividual, and ValorRetencaoNaFonte is
        ' '0'.
        Campos = Campos + "'" & Origem_Documento & "', '" & ValorVazio & "', '" & ValorVazio & "', '" & ValorVazio & "', '" & ValorVazio & "', ?, ?, '0'"


        Valores = Campos
        Total = "INSERT INTO tb100RecibosDePagamento (" & COLUNAS & ") VALUES (" & Valores & ")"

        cmdLocal.CommandText = Total
        cmdLocal.Parameters.AddWithValue("?", If(Codigo_Cli50, ""))
        cmdLocal.Parameters.AddWithValue("?", If(CodigoCaixa50, ""))
        cmdLocal.Parameters.AddWithValue("?", If(Username50, ""))
        cmdLocal.Parameters.AddWithValue("?", If(UsuarioMesmo50, ""))
        cmdLocal.Parameters.AddWithValue("?", If(CodigoCaixaIndividual50, ""))
        cmdLocal.CommandType = CommandType.Text
        cmdLocal.Connection = ConnLocal
        ' ExecuteReader runs the INSERT. No rows are read from it, and closing the connection ends
        ' the reader.
        Dim drLocal As OleDbDataReader = cmdLocal.ExecuteReader()


        ConnLocal.Close()
        Return nums

    End Function


    ''' <summary>
    ''' Sets LancadaNaTesouraria for one receipt code. Returns True only when exactly one row
    ''' changed. An unknown code gives 0 and returns False. Duplicate codes give a count above 1 and
    ''' also return False, even though every matching row was updated.
    ''' </summary>
    Public Function activar_ou_desactivar_lancamento_na_tesouraria(Codigo_Pagmt50 As String, Lancado50 As Boolean) As Boolean

        Dim ConnLocal As New OleDbConnection
        Dim cmdLocal As New OleDbCommand
        ConnLocal.ConnectionString = String_de_conexao_local80
        ConnLocal.Open()
        ' CStr of a Boolean gives "True" or "False", and these are inserted as unquoted SQL
        ' boolean literals. Only the receipt code is bound.
        Dim cmdTEXT = "UPDATE tb100RecibosDePagamento SET LancadaNaTesouraria = " + CStr(Lancado50) + " WHERE CodigoRecibo = ?"

        cmdLocal.CommandText = cmdTEXT
        cmdLocal.Parameters.AddWithValue("?", If(Codigo_Pagmt50, ""))
        cmdLocal.CommandType = CommandType.Text
        cmdLocal.Connection = ConnLocal
        Dim drLocal As OleDbDataReader = cmdLocal.ExecuteReader()
        Dim N_de_linhas_Afectadas = drLocal.RecordsAffected


        ConnLocal.Close()

        If N_de_linhas_Afectadas = 1 Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Writes the sale or document code into CodigoVendaOuPs. BUSCAR_UM_PAGAMENTO_por_venda_agt and
    ''' EXISTE_UM_RECIBO_ESTA_FACTURA_AGT filter on that column. The new value is bound first and
    ''' the key second, matching the placeholder order.
    ''' </summary>
    Public Function ACTUALIZAR_CODIGO_DOCUMENTO_DE_ORIGEM_AGT(Codigo_Pagmt50 As String, iDvENDAagt50 As String) As Boolean

        Dim ConnLocal As New OleDbConnection
        Dim cmdLocal As New OleDbCommand
        ConnLocal.ConnectionString = String_de_conexao_local80
        ConnLocal.Open()
        Dim cmdTEXT = "UPDATE tb100RecibosDePagamento SET CodigoVendaOuPs = ? WHERE CodigoRecibo = ?"

        cmdLocal.CommandText = cmdTEXT
        cmdLocal.Parameters.AddWithValue("?", If(iDvENDAagt50, ""))
        cmdLocal.Parameters.AddWithValue("?", If(Codigo_Pagmt50, ""))
        cmdLocal.CommandType = CommandType.Text
        cmdLocal.Connection = ConnLocal
        Dim drLocal As OleDbDataReader = cmdLocal.ExecuteReader()
        Dim N_de_linhas_Afectadas = drLocal.RecordsAffected


        ConnLocal.Close()

        If N_de_linhas_Afectadas = 1 Then
            Return True
        Else
            Return False
        End If

    End Function


    '------------------------- Actualizar ----------------------------

    Public Function ACTUALIZAR11(IdRecibo50 As String, IdReciboAGT50 As String, ActividadeOrigem50 As String, Codigo_Cli50 As String, Codigo_Caixa50 As String, CodigoCaixaInd50 As String, IdDocAGT50 As String, Valor50 As Double, Caixa50 As Double, Banco50 As Double, Desconto50 As Double, FormaPagamento50 As String, IdCli50 As String, Id_Caixa50 As String, Nome_Cli50 As String, NifCli50 As String, Telefone50 As String, Eh_metade_de_Pagamento50 As Boolean, Valor_da_Metade50 As Double, TodoPagamentoSeralancado50 As Boolean, Username50 As String, UsuarioMesmo50 As String, CodigoMoeda50 As String, TaxaMoeda50 As Double) As Boolean

        Dim ConnLocal As New OleDbConnection
        Dim cmdLocal As New OleDbCommand
        ConnLocal.ConnectionString = String_de_conexao_local80
        ConnLocal.Open()

        ' The state set here is 'N', which replaces the 'A' that ADD_INICIALIZADO wrote into the
        ' placeholder.
        Dim TesPgto50 As Double = 0

        '2) Buscar o objecto por ID
        Dim Estado_Do_doc As String = "N"
        Dim objecto_jalnevan_local As ReciboEmitido

        '3) Alterar o Objecto
        '3.1) Alterar Diversos
        Dim colunas1 = "CodigoCliente = ?, " + "ValorRecibo = '" + CStr(Valor50) + "', " + "ValorCaixa = '" + CStr(Caixa50) + "',"
        ' DescontoFinanceiro is joined with &, which applies the same culture-based conversion as
        ' CStr.
        Dim colunas2 = "ValorBanco = '" + CStr(Banco50) + "', " + "DescontoFinanceiro = '" & Desconto50 & "', " + "EstadoDoDocumento = '" + Estado_Do_doc + "',"
        Dim colunas3 = "FormasDePagamento = ?,"
        ' Setting EmitidoMesmo to True is what removes the row from APAGAR_MESMO's reach.
        Dim colunas4 = "EmitidoMesmo = True, CodigoDocAGT = ?, NomeDoCliente = ?,"
        Dim colunas5 = "NifDoCliente = ?, TelefoneCliente = ?, CodigoMoeda = ?, TaxaDeCambio = '" + CStr(TaxaMoeda50) + "'"

        '3.6) Definir criterio
        Dim Criterio = " WHERE CodigoRecibo = ?"
        Dim Criterio_luga_juncao = ""
        Dim Criterio_ajuste = Criterio + Criterio_luga_juncao

        Dim Codigo_e_texto_da_coluna11 = colunas1 + colunas2 + colunas3 + colunas4 + colunas5
        Dim cmdTEXT = "UPDATE tb100RecibosDePagamento SET " & Codigo_e_texto_da_coluna11 + "" & Criterio_ajuste + ""

        cmdLocal.CommandText = cmdTEXT
        ' Eight parameters for eight "?" in text order: CodigoCliente, FormasDePagamento,
        ' CodigoDocAGT, NomeDoCliente, NifDoCliente, TelefoneCliente, CodigoMoeda, and then the
        ' CodigoRecibo key. Adding a bound column anywhere means adding its parameter in the same
        ' position.
        cmdLocal.Parameters.AddWithValue("?", If(Codigo_Cli50, ""))
        cmdLocal.Parameters.AddWithValue("?", If(FormaPagamento50, ""))
        cmdLocal.Parameters.AddWithValue("?", If(IdDocAGT50, ""))
        cmdLocal.Parameters.AddWithValue("?", If(Nome_Cli50, ""))
        cmdLocal.Parameters.AddWithValue("?", If(NifCli50, ""))
        cmdLocal.Parameters.AddWithValue("?", If(Telefone50, ""))
        cmdLocal.Parameters.AddWithValue("?", If(CodigoMoeda50, ""))
        cmdLocal.Parameters.AddWithValue("?", If(IdRecibo50, ""))
        cmdLocal.CommandType = CommandType.Text
        cmdLocal.Connection = ConnLocal
        Dim drLocal As OleDbDataReader = cmdLocal.ExecuteReader()
        Dim N_de_linhas_Afectadas = drLocal.RecordsAffected

        ' The receipt connection is closed before the related work. Each later step opens its own
        ' connection through its own object.
        ConnLocal.Close()


        '------------------------- OPERAÇÕES AS BD'S RELACIONADOS --------------------------
        objecto_jalnevan_local = New ReciboEmitido(String_de_conexao_local80)
        ' The treasury entry is written only when exactly one receipt row was updated.
        If TodoPagamentoSeralancado50 = True AndAlso N_de_linhas_Afectadas = 1 Then
            '(1) Escrever na tesouraria da Sigënata
            Dim Codigo_Cli = Codigo_Cli50
            Dim Origem_Gasto = "Venda"
            Dim CatGasto = "Receita"
            Dim Valor = Valor50
            ' IdDocAGT50 is embedded in the text. A value of "ABC 1" gives "Pelo pagamento nº (ABC
            ' 1)".
            Dim Descricao = "Pelo pagamento nº (" + IdDocAGT50 + ")"
            Dim DataRegisto As Date = Now.Date


            Dim Lancadp_tesouraria_2110 As Boolean = False

            Dim objecto_jalnevan_local_gasto = New Gastos(String_de_conexao_local80)
            Dim Codigo_documento_agt_2026 As String = "0"
            ' Passes the full Valor50 together with the Banco50 and Caixa50 parts, the caixa codes
            ' and the AGT document code, and a receipt category with origin "Venda".
            objecto_jalnevan_local_gasto.ADICIONAR(Codigo_Caixa50, CodigoCaixaInd50, Codigo_Cli, IdDocAGT50, Valor, DataRegisto, Username50, Banco50, Caixa50, Descricao, Origem_Gasto, CatGasto, False, Lancadp_tesouraria_2110, Codigo_documento_agt_2026)

            ' Sets LancadaNaTesouraria True on this receipt row after the Gastos call, using
            ' another connection.
            objecto_jalnevan_local.activar_ou_desactivar_lancamento_na_tesouraria(IdRecibo50, True)
        End If

        ' (2) Actualizar o detalhe
        If N_de_linhas_Afectadas = 1 Then
            'Buscar este detalhe
            Dim NovoConnLocal_especial = New OleDbConnection
            Dim NovoCmdLocal_especial = New OleDbCommand
            NovoConnLocal_especial.ConnectionString = String_de_conexao_local80
            NovoConnLocal_especial.Open()


            ' Read by ordinal below. 0 is the detail code, 1 (DescontoFinanceiro) goes into
            ' Valor_Liquidado, 2 is the remaining debt, 3 is the amount paid this time, 4 is the
            ' sale code, 5 is the installment number and 6 is CodigoDoKilapiDado.
            Dim Codigo_vendas_colunas = "CodigoReciboDetalhe, DescontoFinanceiro, ValorDaDivida, ValorPagoDestaVez, CodigoDaVendaOuPS, NumeroDaPrestacao, CodigoDoKilapiDado"
            Dim Codigo_sem_where_19 = " where CodigoRecibo = ?"
            Dim NovaCmdTxt_especial = "SELECT " & Codigo_vendas_colunas & " FROM tb100RecibosDePagamentoDetalhes" & Codigo_sem_where_19 & ""

            NovoCmdLocal_especial.CommandText = NovaCmdTxt_especial
            NovoCmdLocal_especial.Parameters.AddWithValue("?", If(IdRecibo50, ""))
            NovoCmdLocal_especial.CommandType = CommandType.Text
            NovoCmdLocal_especial.Connection = NovoConnLocal_especial
            Dim NovoDrLocal_especial As OleDbDataReader = NovoCmdLocal_especial.ExecuteReader()


            'VALORES SUPLEMENTES
            Dim DataEsteMes As String = Now.Date
            'FOR-EACH
            Dim Codigo_DoRecibo As String
            Dim Codigo_VendaOuPS As String
            Dim NDaPrestacao As String
            Dim Valor_Liquidado As Double
            Dim CodigoKiDado As String
            Dim Valor_da_divida_restante As Double
            Dim Valor_da_divida_pago_desta_vez As Double
            ' When the receipt has no detail rows, the loop body never runs and the method still
            ' returns True.
            While NovoDrLocal_especial.Read()

                Codigo_DoRecibo = NovoDrLocal_especial(0)
                Valor_Liquidado = NovoDrLocal_especial(1)
                Valor_da_divida_restante = NovoDrLocal_especial(2)
                Valor_da_divida_pago_desta_vez = NovoDrLocal_especial(3)
                Codigo_VendaOuPS = NovoDrLocal_especial(4)
                NDaPrestacao = NovoDrLocal_especial(5)
                CodigoKiDado = NovoDrLocal_especial(6)

                'Proceder alterações deste detalhe
                Dim objecto_jalnevan_detalhe As New ReciboEmitidoDetalhe(String_de_conexao_local80)
                ' In half-payment mode, every detail row's paid amount is replaced by the same
                ' Valor_da_Metade50. A row read with 1000 paid and a half value of 400 passes 400
                ' to ACTUALIZAR_VALOR_LIQUIDADO and to the installment call. A modal message box
                ' appears for each row, so the loop waits on the user once per detail.
                If Eh_metade_de_Pagamento50 = True Then
                    '1) actualizar o valor em número
                    Valor_da_divida_pago_desta_vez = Valor_da_Metade50
                    Dim Alterou_valor_pago = objecto_jalnevan_detalhe.ACTUALIZAR_VALOR_LIQUIDADO(Codigo_DoRecibo, Valor_da_Metade50)
                    If Alterou_valor_pago = True Then

                        Dim saldo11 As Double = Valor_da_divida_pago_desta_vez
                        Dim mencoes_mensagem = "A DÍVIDA FOI PAGA PARCIALMENTE!"
                        Dim instrucao = "Confira os detalhes, à seguir...!"
                        Dim Total_Oficial_fatura = mencoes_mensagem + Chr(13) + Chr(10) + instrucao
                        MessageBox.Show(Total_Oficial_fatura, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        'Notificação de erro
                        Dim mncms As String = "Não foi possível actualizar o valor pago!"
                        MessageBox.Show(mncms, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    End If

                End If


                'Objecto-Proforma
                Dim objProforma_P1 As New KilapiDadoPgmto(String_de_conexao_local80)


                ' Runs for every detail row, whether or not the half-payment update above
                ' succeeded, with the amount left in Valor_da_divida_pago_desta_vez.
                Dim OK_Add_P1 = objProforma_P1.ADICIONAR_UMA_PRESTACAO11(CodigoKiDado, IdRecibo50, IdReciboAGT50, ActividadeOrigem50, Valor_da_divida_pago_desta_vez, Valor_Liquidado, DataEsteMes, NDaPrestacao, Username50, UsuarioMesmo50)

            End While

            ' Closing the connection also ends the open detail reader.
            NovoConnLocal_especial.Close()
            Return True
        Else
            MessageBox.Show("Não foi possível confirmar actualizar o recibo!")
            Return False
        End If


    End Function

    ''' <summary>
    ''' Marks a receipt as annulled by setting state 'A' and storing the motive, and keeps the row.
    ''' ADD_INICIALIZADO also writes 'A' into new placeholders, so only EmitidoMesmo tells an
    ''' annulled receipt (True) from an unfinished placeholder (False). Returns True only when
    ''' exactly one row changed.
    ''' </summary>
    Public Function ASSINALAR_O_ANULAMENTO_DE_RECIBO(CodigoReciboSige50 As String, Motivo50 As String) As Boolean

        Dim ConnLocal As New OleDbConnection
        Dim cmdLocal As New OleDbCommand
        ConnLocal.ConnectionString = String_de_conexao_local80
        ConnLocal.Open()
        Dim Codigo_e_texto_da_coluna11 = "EstadoDoDocumento = 'A', MotivoDaAlteracao = ?"
        Dim cmdTEXT = "UPDATE tb100RecibosDePagamento SET " & Codigo_e_texto_da_coluna11 + " WHERE CodigoRecibo = ?"

        cmdLocal.CommandText = cmdTEXT
        cmdLocal.Parameters.AddWithValue("?", If(Motivo50, ""))
        cmdLocal.Parameters.AddWithValue("?", If(CodigoReciboSige50, ""))
        cmdLocal.CommandType = CommandType.Text
        cmdLocal.Connection = ConnLocal
        Dim drLocal As OleDbDataReader = cmdLocal.ExecuteReader()
        Dim N_de_linhas_Afectadas = drLocal.RecordsAffected

        ConnLocal.Close()

        If N_de_linhas_Afectadas = 1 Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Annuls in a fixed order. First the receipt row is marked 'A'. Then, whatever that step
    ''' returned, any paid installment for the receipt and AGT code is marked annulled, or a message
    ''' says none exists. Only when the receipt row was marked is the AGT-side record updated. The
    ''' return value reflects the receipt row update alone.
    ''' </summary>
    Public Function ANULAR_COMPLETAMENTE_O_RECIBO(CodigoReciboSige50 As String, CodigoAGT50 As String, Motivo50 As String, Username50 As String, UsuarioMesmo50 As String, Controlar_Data_Expiracao50 As Boolean) As Boolean

        'Preparar actualizações ao detalhes
        'Buscar os Dados da Proforma
        Dim objecto_detalhe As New ProformaDetalhes555(String_de_conexao_local80)
        'Actualizar o Estado
        'Assinalar o Cancelamento na Proforma
        Dim objecto_local As New ReciboEmitido(String_de_conexao_local80)
        'Preparar actualizações ao detalhes
        Dim objecto_ReciboAGT As New RecibosEmitidosAGT(String_de_conexao_local80)
        'Assinalar o Cancelamento
        Dim Resultado_p1 = objecto_local.ASSINALAR_O_ANULAMENTO_DE_RECIBO(CodigoReciboSige50, Motivo50)

        Dim objPrestacao As New KilapiDadoPgmto(String_de_conexao_local80)
        'Anular os dados com o mesmo Serial em Algum prestaçăo
        If objPrestacao.EXISTE_PRESTACAO_PAGA_DESTE_DOCUMENTO(CodigoReciboSige50, CodigoAGT50) = True Then
            ' The AGT code is embedded in the installment's annulment motive.
            Dim Mgens = "Anulação do recibo [" + CodigoAGT50 + "] referente à esta parcela"
            Dim Resulto2 = objPrestacao.ASSINALAR_O_ANULAMENTO_DA_PRESTACAO(CodigoReciboSige50, CodigoAGT50, Mgens)
        Else
            MessageBox.Show("Não encontramos Parcela de pagamento associado à este recibo")
        End If


        'Actualizar o estado na AGT
        If Resultado_p1 = True Then
            ' Runs only after a successful receipt update, so the AGT-side annulment never happens
            ' for a receipt code that matched no single row.
            objecto_ReciboAGT.ACTUALIZAR_E_ANULAR_RECIBO_NA_AGT(CodigoAGT50, Motivo50, Username50)
            Return True
        Else
            Return False
        End If


    End Function


    ''' <summary>
    ''' Removes a receipt row only while EmitidoMesmo is still False, that is, a placeholder not yet
    ''' completed by ACTUALIZAR11. For an emitted receipt 0 rows match, nothing is deleted and False
    ''' is returned. True means exactly one row was deleted.
    ''' </summary>
    Public Function APAGAR_MESMO(Codigo_Recibo50 As String) As Boolean

        Dim ConnLocal As New OleDbConnection
        Dim cmdLocal As New OleDbCommand
        ConnLocal.ConnectionString = String_de_conexao_local80
        ConnLocal.Open()
        'DEFINIR CRITERIOS

        Dim Criterio = " WHERE CodigoRecibo = ? and EmitidoMesmo = False"

        Dim cmdTEXT = "DELETE FROM tb100RecibosDePagamento" & Criterio & ""
        cmdLocal.CommandText = cmdTEXT
        cmdLocal.Parameters.AddWithValue("?", If(Codigo_Recibo50, ""))
        cmdLocal.CommandType = CommandType.Text
        cmdLocal.Connection = ConnLocal
        Dim drLocal As OleDbDataReader = cmdLocal.ExecuteReader()
        Dim N_de_linhas_Afectadas = drLocal.RecordsAffected

        ConnLocal.Close()

        If N_de_linhas_Afectadas = 1 Then
            Return True
        Else
            Return False
        End If


    End Function

    ''' <summary>
    ''' Filters only on CodigoRecibo. COUNT always yields exactly one row, so Read always finds a
    ''' value, which is 0 when nothing matches. The result is True for one or more matches.
    ''' </summary>
    Public Function ESTE_RECIBO_EXISTE(IdServico50 As String, DataRegistoDiario50 As String) As Boolean

        'Conexăo
        Dim ConnECS As New OleDbConnection
        Dim CmdECS As New OleDbCommand
        ConnECS.ConnectionString = String_de_conexao_local80
        ConnECS.Open()

        'Executar a accçăo
        Dim cmdTxt = "SELECT COUNT(CodigoRecibo) FROM tb100RecibosDePagamento WHERE CodigoRecibo = ?"
        CmdECS.CommandText = cmdTxt
        CmdECS.Parameters.AddWithValue("?", If(IdServico50, ""))
        CmdECS.CommandType = CommandType.Text
        CmdECS.Connection = ConnECS
        Dim dr As OleDbDataReader = CmdECS.ExecuteReader()

        dr.Read()
        Dim Produtos_Sistema As Integer = dr.GetInt32(0)

        'Fechar Conexao
        ConnECS.Close()

        'Retornar o resultado
        Return Produtos_Sistema > 0


    End Function

    ''' <summary>
    ''' Uses the same two conditions as BUSCAR_UM_PAGAMENTO_por_venda_agt: the sale code, bound, and
    ''' the day, embedded as culture-formatted text for CDATE. A True result means that lookup will
    ''' find a row. COUNT always returns one row, so Read here always has a value.
    ''' </summary>
    Public Function EXISTE_UM_RECIBO_ESTA_FACTURA_AGT(IdFacturaAGT50 As String, DataRegistoDiario50 As Date) As Boolean

        'Conexăo
        Dim ConnECS As New OleDbConnection
        Dim CmdECS As New OleDbCommand
        ConnECS.ConnectionString = String_de_conexao_local80
        ConnECS.Open()

        'Executar a accçăo
        Dim cmdTxt = "SELECT COUNT(CodigoRecibo) FROM tb100RecibosDePagamento WHERE DataRegistoDiario = CDATE('" + CStr(DataRegistoDiario50) + "')" + " AND CodigoVendaOuPs = ?"
        CmdECS.CommandText = cmdTxt
        CmdECS.Parameters.AddWithValue("?", If(IdFacturaAGT50, ""))
        CmdECS.CommandType = CommandType.Text
        CmdECS.Connection = ConnECS
        Dim dr As OleDbDataReader = CmdECS.ExecuteReader()

        dr.Read()
        Dim Produtos_Sistema As Integer = dr.GetInt32(0)

        'Fechar Conexao
        ConnECS.Close()

        'Retornar o resultado
        Return Produtos_Sistema > 0


    End Function
End Class
