' Keeps installment rows in table tb13PrestacoesPorPagar through OleDb. ADICIONAR_TODAS_PRESTACOES
' reads one kilapi record, splits its total and its term into equal installments, and inserts each
' one through ADICIONAR_RECEBIMENTO. BUSCAR_UMA_PRESTACAO reads one installment back and fills in
' the supplier name and activity from other classes. EFECTUAR_RECEBIMENTO_DE_PRESTACAO marks an
' installment paid only after ESTA_PRETACAO_ESTA_PAGA reports it unpaid. An instance holds only a
' connection string: each query opens and closes its own connection, and the work is done on fresh
' instances built with that same string.
Imports System.Data.OleDb
Imports Torvalor
Public Class PrestacoesDePagamentosNossosKilapi
    Public Property Numero_venda As Integer
    Public Property Codigo_Venda As String
    Public Property Codigo_Fornecedor As String
    Public Property Nome_Fornecedor As String
    Public Property PrecoTotal As String
    Public Property ValorEntregue As Double
    Public Property Data_Inicio As Date
    Public Property Data_Fim As Date
    Public Property UsernameE As String
    Public Property UsernameR As String
    Public Property Esta_Pago As Boolean
    Public Property Id_Prestacao As String
    Public Property Id_Kilapi As String
    Public Property ValorDaPrestacao As Double
    Public Property Actividade As String

    ''' <summary>
    ''' Connection string given to every OleDbConnection this instance opens and to each helper
    ''' object it creates.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    Public Sub New(String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub
    ''' <summary>
    ''' Loads the row whose CodigoPrestacao matches into a new instance; the supplier name and
    ''' Actividade come from two further lookups made after this connection is closed.
    ''' </summary>
    Public Function BUSCAR_UMA_PRESTACAO(ByVal Codigo_da_Prestacao50 As String) As PrestacoesDePagamentosNossosKilapi
        Dim prestacaoParaRetornar As PrestacoesDePagamentosNossosKilapi
        Dim StringDAPRESTACAO As String
        Dim strsklNoRow As String
        Dim ConexaoDb As New OleDbConnection
        Dim ComandoDb As New OleDbCommand
        ConexaoDb.ConnectionString = String_de_conexao_local80
        ConexaoDb.Open()
        '///////////////////////////////////SELECT COMMAND///////////////////////////////////////
        strsklNoRow = "CodigoPrestacao, CodigoKilapiRecebido, CodigoFornecedor, ValorDaPrestacao, Pago, UsernameRecebe, DataPagamento, DataInicio, DataFim"
        Dim StringApartirDeOnde As String = " where CodigoPrestacao = ?"
        StringDAPRESTACAO = "SELECT " & strsklNoRow & " FROM tb13PrestacoesPorPagar" & StringApartirDeOnde & ""
        ComandoDb.CommandText = StringDAPRESTACAO
        ComandoDb.CommandType = CommandType.Text
        ComandoDb.Connection = ConexaoDb
        ' OleDb ignores the @ name and binds by position to the single ?; a null code is sent as
        ' an empty string.
        ComandoDb.Parameters.AddWithValue("@CodigoPrestacao", If(Codigo_da_Prestacao50, ""))
        Dim RegistoLido As OleDbDataReader = ComandoDb.ExecuteReader

        Try
        ' When no row matches, or a read column is null, the Get calls throw; Finally still closes
        ' the connection and the exception reaches the caller.
        RegistoLido.Read()
        prestacaoParaRetornar = New PrestacoesDePagamentosNossosKilapi(String_de_conexao_local80)
        prestacaoParaRetornar.Id_Prestacao = RegistoLido.GetString(0)
        prestacaoParaRetornar.Id_Kilapi = RegistoLido.GetString(1)
        prestacaoParaRetornar.Codigo_Fornecedor = RegistoLido.GetString(2)
        prestacaoParaRetornar.ValorDaPrestacao = RegistoLido.GetDouble(3)
        prestacaoParaRetornar.Esta_Pago = RegistoLido.GetBoolean(4)
        ' Ordinals 7 and 8 are DataInicio and DataFim only by their place in the SELECT list
        ' above, so reordering that list changes what these reads get.
        prestacaoParaRetornar.Data_Inicio = RegistoLido.GetDateTime(7)
        prestacaoParaRetornar.Data_Fim = RegistoLido.GetDateTime(8)
        Finally
            ConexaoDb.Close()
        End Try

        ' The code is first looked up as a Fornecedor; if that throws, it is retried as a Cliente,
        ' and an exception from the retry propagates.
        Try
            Dim clienteTemporario As New Cliente(String_de_conexao_local80, "Fornecedor")
            prestacaoParaRetornar.Nome_Fornecedor = clienteTemporario.BUSCAR_NOME_DE_UM_CLIENTE_POR_CODIGO(prestacaoParaRetornar.Codigo_Fornecedor)
        Catch ex As Exception
            Dim clienteTemporario As New Cliente(String_de_conexao_local80, "Cliente")
            prestacaoParaRetornar.Nome_Fornecedor = clienteTemporario.BUSCAR_NOME_DE_UM_CLIENTE_POR_CODIGO(prestacaoParaRetornar.Codigo_Fornecedor)
        End Try

        Dim kilapiTemporarioComp As New KilapiRecebidoxxxxxxxxxxxxxxxx(String_de_conexao_local80)
        Dim kilapiTemporario As New KilapiRecebidoxxxxxxxxxxxxxxxx(String_de_conexao_local80)

        ' Actividade is copied from Tipo_Actividade of the kilapi record this installment belongs
        ' to.
        kilapiTemporario = kilapiTemporarioComp.BUSCAR_UM_KILAPI(prestacaoParaRetornar.Id_Kilapi)
        prestacaoParaRetornar.Actividade = kilapiTemporario.Tipo_Actividade

        Return prestacaoParaRetornar
    End Function
    'BUSCAR_PRESTACOES, kilapi_de_recebimento
    Public Function ADICIONAR_RECEBIMENTO(Codigo_kilapi50 As String, CodigoCliente50 As String, Valor_da_Prestacao50 As Double, Data_Registo50 As Date, Data_Inicio50 As Date, Data_Fim50 As Date, Username50 As String) As Boolean
        ' Numeracao also builds the code: 7 gives "Pgkp007", 12 gives "Pgkp0012".
        Dim Numeracao As Integer = Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb13PrestacoesPorPagar", "Numeracao")
        Dim CodigoPrestacao As String = "Pgkp00" & Numeracao
        Dim strValues As String
        Dim strColumns As String
        Dim StringDoComando As String
        Dim strsklNoRow As String
        Dim ConexaoDb As New OleDbConnection
        Dim ComandoDb As New OleDbCommand


        ConexaoDb.ConnectionString = String_de_conexao_local80
        ConexaoDb.Open()
        strsklNoRow = "Numeracao, CodigoPrestacao, CodigoKilapiRecebido, CodigoFornecedor, "
        strsklNoRow &= "ValorDaPrestacao, DataRegistoDiario, UsernameEntrega, DataPagamento, DataInicio, DataFim"
        Dim strSQL1 = "" & Numeracao & ", '" & CodigoPrestacao & "', "
        ' These two ? and the one in strSQL3 bind by position, so the AddWithValue calls must stay
        ' in the order kilapi code, supplier code, username.
        Dim strSQL2 = "?, ?, '" & Valor_da_Prestacao50 & "', "
        ' Dates and the value go in as culture-formatted text; Data_Registo50 fills both
        ' DataRegistoDiario and DataPagamento.
        Dim strSQL3 = "cdate('" & Data_Registo50 & "'), ?, cdate('" & Data_Registo50 & "'), cdate('" & Data_Inicio50 & "'), cdate('" & Data_Fim50 & "')"
        Dim strSQL4 = ""
        strColumns = strsklNoRow ' folha1
        strValues = strSQL1 & strSQL2 & strSQL3 & strSQL4 ' tudo
        StringDoComando = "INSERT INTO tb13PrestacoesPorPagar (" & strColumns & ") VALUES (" & strValues & ")"
        ComandoDb.CommandText = StringDoComando
        ComandoDb.CommandType = CommandType.Text
        ComandoDb.Connection = ConexaoDb
        ComandoDb.Parameters.AddWithValue("@CodigoKilapiRecebido", If(Codigo_kilapi50, ""))
        ComandoDb.Parameters.AddWithValue("@CodigoFornecedor", If(CodigoCliente50, ""))
        ComandoDb.Parameters.AddWithValue("@UsernameEntrega", If(Username50, ""))
        Dim RegistoLido As OleDbDataReader = ComandoDb.ExecuteReader
        ConexaoDb.Close()
        Return True
    End Function
    'BUSCAR_PRESTACOES, kilapi_de_recebimento
    Public Sub ADICIONAR_TODAS_PRESTACOES(ByVal Codigo_do_Kilapi50 As String, ByVal Username50 As String)
        Dim META_DIAS As Integer
        Dim KilapiRecebidoTempDados As New KilapiRecebidoxxxxxxxxxxxxxxxx(String_de_conexao_local80)
        Dim KilapiRecebidoTemp As New KilapiRecebidoxxxxxxxxxxxxxxxx(String_de_conexao_local80)
        KilapiRecebidoTemp = KilapiRecebidoTempDados.BUSCAR_UM_KILAPI(Codigo_do_Kilapi50)
        Dim taxa_De_juros As Double = KilapiRecebidoTemp.Taxa_Juros

        Dim data_de_Rec_Del_Kil As Date = KilapiRecebidoTemp.Data_Registo
        Dim CODIGO_DE_SHOPPE_DEL_KIL As String = KilapiRecebidoTemp.Codigo_Fornecedor
        Dim CODIGO_DE_KILAPI_RECEBIDO As String = Codigo_do_Kilapi50
        Dim total_de_Kilaopi_Forn As Double = KilapiRecebidoTemp.Total_Divida

        Dim numeroDePresta As Integer = KilapiRecebidoTemp.NumeroPrestacoes
        Dim PrazoDoKila As Integer = KilapiRecebidoTemp.Prazo_em_Dias

        ' Integer assignment rounds the quotient half to even: 90 days over 4 installments is
        ' 22.5, stored as 22. Zero installments give an infinite or NaN quotient, and the
        ' conversion throws OverflowException.
        META_DIAS = PrazoDoKila / numeroDePresta

        ' Each installment is the total divided by the count, with no interest added; it is held
        ' as text and turned back into a Double on each pass, e.g. 1000 over 4 gives 250.
        Dim TOTAL_DELA_PRESTACAO_SEM_JUROS As String = total_de_Kilaopi_Forn / numeroDePresta

        Dim CONTADOR_DE_DIAS As Integer = 0

        Dim PAGo_EM As Date
        Dim PRAzO_EM As Date
        ' Each window starts where the previous one ended: with 22 days and 4 installments they
        ' run from day 0 to 22, 22 to 44, 44 to 66 and 66 to 88.
        For x = 1 To numeroDePresta
            PAGo_EM = data_de_Rec_Del_Kil.AddDays(CONTADOR_DE_DIAS)
            CONTADOR_DE_DIAS = CONTADOR_DE_DIAS + META_DIAS
            PRAzO_EM = data_de_Rec_Del_Kil.AddDays(CONTADOR_DE_DIAS)

            Dim VALOR_DEL_PRES As Double
            VALOR_DEL_PRES = TOTAL_DELA_PRESTACAO_SEM_JUROS

            Dim QUANTO_JA_PAGOU As Double = 0

            ' PAGo_EM and PRAzO_EM become DataInicio and DataFim of the inserted row.
            Dim PREST As New PrestacoesDePagamentosNossosKilapi(String_de_conexao_local80)
            Dim prestacao_Adicionada = PREST.ADICIONAR_RECEBIMENTO(CODIGO_DE_KILAPI_RECEBIDO, CODIGO_DE_SHOPPE_DEL_KIL, VALOR_DEL_PRES, data_de_Rec_Del_Kil, PAGo_EM, PRAzO_EM, Username50)
        Next
    End Sub
    ''' <summary>
    ''' Returns True only when exactly one row changed; an installment that is already paid shows an
    ''' error box and returns False without touching the table.
    ''' </summary>
    Public Function EFECTUAR_RECEBIMENTO_DE_PRESTACAO(Codigo_Prestacao50 As String, Data_Pagamento50 As Date, Username_Receptor50 As String) As Boolean
        Dim StringDoComando As String
        Dim ConexaoDb As New OleDbConnection
        Dim strUpdate As String
        Dim ComandoDb As New OleDbCommand
        Dim strWhere As String
        Dim StringFinalDoComandoUpdate As String
        Dim ObjectoDeLeituaDbseReader As OleDbDataReader
        Dim QuantasLinhasForamMudadas As Integer
        Dim presta_temporaria As New PrestacoesDePagamentosNossosKilapi(String_de_conexao_local80)
        ' The paid check runs first on its own connection; a code with no row makes that check
        ' throw before any update.
        Dim Esta_Paga As Boolean = presta_temporaria.ESTA_PRETACAO_ESTA_PAGA(Codigo_Prestacao50)
        If Esta_Paga = False Then
            ConexaoDb = New OleDbConnection
            ComandoDb = New OleDbCommand
            ConexaoDb.ConnectionString = String_de_conexao_local80
            ConexaoDb.Open()
            strWhere = "CodigoPrestacao = ?"
            strUpdate = "Pago = True, UsernameRecebe = ?, DataPagamento = cdate('" & Data_Pagamento50 & "')"
            StringFinalDoComandoUpdate = "UPDATE tb13PrestacoesPorPagar SET " & strUpdate & " WHERE " & strWhere & ""
            ComandoDb.CommandText = StringFinalDoComandoUpdate
            ComandoDb.CommandType = CommandType.Text
            ComandoDb.Connection = ConexaoDb
            ' Bound by position: the ? for UsernameRecebe comes before the one in WHERE, so these
            ' two calls must keep this order.
            ComandoDb.Parameters.AddWithValue("@UsernameRecebe", If(Username_Receptor50, ""))
            ComandoDb.Parameters.AddWithValue("@CodigoPrestacao", If(Codigo_Prestacao50, ""))
            ObjectoDeLeituaDbseReader = ComandoDb.ExecuteReader
            ' RecordsAffected is read before the reader and the connection are closed.
            QuantasLinhasForamMudadas = ObjectoDeLeituaDbseReader.RecordsAffected
            ObjectoDeLeituaDbseReader.Close()
            ConexaoDb.Close()

            If QuantasLinhasForamMudadas = 1 Then
                Return True
            Else
                Return False
            End If

        Else
            MessageBox.Show("ESTA PRESTAÇÃO JÁ FOI AGA", "JALNEVAN SOFT/Verificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If

    End Function
    ''' <summary>
    ''' Returns Pago from the first row with this code; with no such row, or a null Pago, GetBoolean
    ''' throws.
    ''' </summary>
    Public Function ESTA_PRETACAO_ESTA_PAGA(Codigo_da_Prestacao50 As String) As Boolean
        Dim EstadoEmBruto As Boolean
        Dim strsql As String
        Dim ConexaoDb As New OleDbConnection
        Dim ComandoDb As New OleDbCommand
        ConexaoDb.ConnectionString = String_de_conexao_local80
        ConexaoDb.Open()
        '///////////////////////////////////SELECT COMMAND///////////////////////////////////////
        Dim StringApartirDeOnde As String = " where CodigoPrestacao = ?"

        strsql = "SELECT " & "Pago" & " FROM tb13PrestacoesPorPagar" & StringApartirDeOnde & ""
        ComandoDb.CommandText = strsql
        ComandoDb.CommandType = CommandType.Text
        ComandoDb.Connection = ConexaoDb
        ComandoDb.Parameters.AddWithValue("@CodigoPrestacao", If(Codigo_da_Prestacao50, ""))
        Dim RegistoLido As OleDbDataReader = ComandoDb.ExecuteReader

        RegistoLido.Read()
        EstadoEmBruto = RegistoLido.GetBoolean(0)
        ConexaoDb.Close()
        Return EstadoEmBruto
    End Function
End Class
