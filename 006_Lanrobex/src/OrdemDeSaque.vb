' Maps rows of the table tb08OrdensDeSaque to OrdemDeSaque objects and back over OleDb, with each
' method opening its own connection from the string given to the constructor. A withdrawal order
' is created by ADICIONAR, either directly or through ADICIONAR_A_PARTIR_DE_UM_PRE_GASTO, which
' builds one from a PreGastos record. It is then edited by ACCTUALIZAR_VALORES, marked as paid by
' ASSINALAR_LANCAMENTO_NA_TESOURARIA, and finally either flagged Excluido or deleted. Reads go
' through BUSCAR_UMA_ORDEM_DE_SAQUE, which LISTAR_TODOS_GASTOS calls once for each code in the
' table. Every write reports success only when exactly one row was affected, so an unknown code
' gives False or "".
Imports System.Data.OleDb

''' <summary>
''' The class is both the record, through its properties, and the data-access object; every instance
''' holds the connection string, so an order returned by a query can run further queries itself.
''' </summary>
Public Class OrdemDeSaque
    Public Property Numeracao As Integer
    Public Property CodigoOrdemSaque As String
    Public Property TipoEntidade As String
    Public Property CodigoEntidade As String
    Public Property NomeEntidade As String
    ''' <summary>
    ''' The amount and the dates are kept as text, filled from the reader by implicit conversion and
    ''' written back through CStr.
    ''' </summary>
    Public Property ValorSaque As String
    Public Property DataRegisto As String
    Public Property Username As String
    Public Property ContaBancariaEntidade As String
    Public Property IbanEntidade As String
    Public Property DestinoDoSaque As String
    Public Property ObservacaoDeAnexos As String
    Public Property LancadoNaTesouraria As String
    Public Property LancadoNaContabilidade As String
    Public Property ListaDeDestinatariosXML As String
    Public Property ObservacaoGeral As String
    Public Property ObservacaoDeAnexosXML As String
    Public Property Executada As String
    Public Property DataExecussao As String
    Public Property UsernameExecutor As String
    ''' <summary>
    ''' Estado has no column of its own; BUSCAR_UMA_ORDEM_DE_SAQUE derives it from Executada.
    ''' </summary>
    Public Property Estado As String
    Public Property NomeDoRegistador As String
    Public Property NomeDoExecutor As String
    Public Property AnoEconomico As Integer
    ''' <summary>
    ''' Set once by the constructor and used by every method to open a fresh connection; it is also
    ''' handed to the OrdemDeSaque and PreGastos objects created here.
    ''' </summary>
    Private Property String_de_conexao_local80 As String
    Public Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ''' <summary>
    ''' Reads the row whose CodigoOrdemSaque equals the argument and copies its 21 selected columns
    ''' by position into a new OrdemDeSaque; when several rows share the code, only the first one
    ''' read is used.
    ''' </summary>
    Public Function BUSCAR_UMA_ORDEM_DE_SAQUE(ByVal CodigooOrdemDeSaque50 As String) As OrdemDeSaque
        Dim Conexao_Com_Banco As New OleDbConnection
        Dim Executor_De_SQL As New OleDbCommand
        Conexao_Com_Banco.ConnectionString = String_de_conexao_local80
        Conexao_Com_Banco.Open()

        ' Each piece ends with a comma except the last, so joining them with no separator gives a
        ' valid column list; this order fixes the reader indices used below, from 0 =
        ' CodigoOrdemSaque to 20 = AnoEconomico.
        Dim MDados1 As String = "CodigoOrdemSaque, TipoEntidade, CodigoEntidade, NomeEntidade,"
        Dim MDados2 As String = "ValordoSaque, DataRegistoDiario, Username, UsuarioMesmo, ContaBancariaDaEntidade, IbanDaEntidade,"
        Dim MDados3 As String = "FinalidadeDoSque, ObservacaoDeAnexos, LancadoNaTesouraria, LancadoNaContabilidade, ListaDeDestinatariosXML,"
        Dim MDados4 As String = "ObservacaoGeralTexto, ObservacaoGeralXML, Executada, DataExecussao,"
        Dim MDados5 As String = "UsuarioExecutor, AnoEconomico"
        Dim Camposss As String = MDados1 & MDados2 & MDados3 & MDados4 & MDados5

        Dim Condicao As String = " WHERE CodigoOrdemSaque = ?"
        Dim SQL As String = "SELECT " & Camposss & " FROM tb08OrdensDeSaque" & Condicao & ""
        Executor_De_SQL.CommandText = SQL
        Executor_De_SQL.CommandType = System.Data.CommandType.Text
        Executor_De_SQL.Connection = Conexao_Com_Banco
        ' Prefixing "" turns a Nothing argument into an empty string, so the parameter always
        ' receives a String; the same idiom is used for every text parameter in this class.
        Executor_De_SQL.Parameters.AddWithValue("@CodigoOrdemSaque", "" & CodigooOrdemDeSaque50)
        Dim MDadosRecebidos As OleDbDataReader
        MDadosRecebidos = Executor_De_SQL.ExecuteReader

        Try
        ' If no row matches, Read leaves no current row and the first column access below throws;
        ' the Finally still closes the connection.
        MDadosRecebidos.Read()
        Dim OrdemDeSaque80 As New OrdemDeSaque(String_de_conexao_local80)

        OrdemDeSaque80.CodigoOrdemSaque = MDadosRecebidos(0)
        OrdemDeSaque80.TipoEntidade = MDadosRecebidos(1)
        OrdemDeSaque80.CodigoEntidade = MDadosRecebidos(2)
        OrdemDeSaque80.NomeEntidade = MDadosRecebidos(3)
        OrdemDeSaque80.ValorSaque = MDadosRecebidos(4)
        OrdemDeSaque80.DataRegisto = MDadosRecebidos(5)
        ' Index 6 is the Username column, held only in this local; the Username property takes
        ' index 7, which is UsuarioMesmo.
        Dim _DR_ As String = MDadosRecebidos(6)
        OrdemDeSaque80.Username = MDadosRecebidos(7)
        OrdemDeSaque80.ContaBancariaEntidade = MDadosRecebidos(8)
        OrdemDeSaque80.IbanEntidade = MDadosRecebidos(9)
        ' DestinoDoSaque is filled from the FinalidadeDoSque column, the same column ADICIONAR
        ' fills from its Destino50 argument.
        OrdemDeSaque80.DestinoDoSaque = MDadosRecebidos(10)
        OrdemDeSaque80.ObservacaoDeAnexos = MDadosRecebidos(11)
        OrdemDeSaque80.LancadoNaTesouraria = MDadosRecebidos(12)
        OrdemDeSaque80.LancadoNaContabilidade = MDadosRecebidos(13)
        OrdemDeSaque80.ListaDeDestinatariosXML = MDadosRecebidos(14)
        OrdemDeSaque80.ObservacaoGeral = MDadosRecebidos(15)
        OrdemDeSaque80.ObservacaoDeAnexosXML = MDadosRecebidos(16)
        OrdemDeSaque80.Executada = MDadosRecebidos(17)
        OrdemDeSaque80.DataExecussao = MDadosRecebidos(18)
        OrdemDeSaque80.UsernameExecutor = MDadosRecebidos(19)

        ' AnoEconomico is the last selected column and the only one converted to Integer here.
        OrdemDeSaque80.AnoEconomico = MDadosRecebidos(20)

        ' A row whose Executada equals True becomes "Pago" and any other row becomes "Em curso";
        ' ASSINALAR_LANCAMENTO_NA_TESOURARIA is what sets Executada to True.
        If OrdemDeSaque80.Executada = True Then
            OrdemDeSaque80.Estado = "Pago"
        Else
            OrdemDeSaque80.Estado = "Em curso"
        End If

        Return OrdemDeSaque80
        Finally
            Conexao_Com_Banco.Close()
        End Try
    End Function

    ''' <summary>
    ''' Inserts a new order, not yet executed nor posted, and returns its code ("OS0" followed by the
    ''' new Numeracao), or "" when no row was inserted. The values are bound as ACCTUALIZAR_VALORES
    ''' binds them.
    ''' </summary>
    Public Function ADICIONAR(ByVal AnoEconomico50 As Integer, ByVal TipoEntidade50 As String, ByVal CodigoEntidade50 As String, ByVal NomeEntidade50 As String, ByVal Valor50 As Double, ByVal Data_Registo50 As Date, ByVal Username50 As String, ByVal UsuarioMesmo50 As String, ByVal Conta50 As String, ByVal Iban50 As String, ByVal Destino50 As String, ByVal ObsAnexos50 As String, ByVal ListaDeDestinatarios50 As Object, ByVal ObsGeral50 As String, ByVal ObsGeralXML50 As String) As String
        ' The number is taken before this method's connection opens, from the Numeracao column,
        ' and the code is "OS0" followed by it, so numbering 17 gives "OS017".
        Dim Numeracao As Integer = Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb08OrdensDeSaque", "Numeracao")
        Dim CodigoOrdemSaque50 As String = "OS0" & Numeracao

        Dim Conexao_Com_Banco As New OleDbConnection
        Dim Executor_De_SQL As New OleDbCommand
        Conexao_Com_Banco.ConnectionString = String_de_conexao_local80
        Conexao_Com_Banco.Open()

        ' There are 23 columns: the first 17 and DataExecussao take placeholders, while the four
        ' flags and UsuarioExecutor get literal values in Valores.
        Dim Sql_Campos1 As String = "Numeracao, CodigoOrdemSaque, AnoEconomico, TipoEntidade, CodigoEntidade, NomeEntidade,"
        Dim Sql_Campos2 As String = "ValordoSaque, DataRegistoDiario, Username, UsuarioMesmo, ContaBancariaDaEntidade, IbanDaEntidade,"
        Dim Sql_Campos3 As String = "FinalidadeDoSque, ObservacaoDeAnexos, ListaDeDestinatariosXML, ObservacaoGeralTexto, ObservacaoGeralXML,"
        Dim Sql_Campos4 As String = "LancadoNaTesouraria, LancadoNaContabilidade, Executada, Excluido, DataExecussao, UsuarioExecutor"
        Dim Campos As String = Sql_Campos1 & Sql_Campos2 & Sql_Campos3 & Sql_Campos4
        ' The order is not executed yet: its execution date is the registration date until
        ' ASSINALAR_LANCAMENTO_NA_TESOURARIA writes the real one.
        Dim Valores As String = "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, False, False, False, False, ?, ''"
        Dim SQL As String = "INSERT INTO tb08OrdensDeSaque (" & Campos & ") VALUES (" & Valores & ")"
        Executor_De_SQL.CommandText = SQL
        Executor_De_SQL.CommandType = System.Data.CommandType.Text
        Executor_De_SQL.Connection = Conexao_Com_Banco
        ' OleDb binds the ? placeholders by position, not by these @ names, so these 18 Add calls
        ' must stay in the same order as the placeholder columns of Campos.
        Executor_De_SQL.Parameters.AddWithValue("@Numeracao", Numeracao)
        Executor_De_SQL.Parameters.AddWithValue("@CodigoOrdemSaque", CodigoOrdemSaque50)
        Executor_De_SQL.Parameters.AddWithValue("@AnoEconomico", AnoEconomico50)
        Executor_De_SQL.Parameters.AddWithValue("@TipoEntidade", "" & TipoEntidade50)
        Executor_De_SQL.Parameters.AddWithValue("@CodigoEntidade", "" & CodigoEntidade50)
        Executor_De_SQL.Parameters.AddWithValue("@NomeEntidade", "" & NomeEntidade50)
        ' The amount and the registration date are bound as text produced by CStr, not as numeric
        ' or date parameters.
        Executor_De_SQL.Parameters.AddWithValue("@ValordoSaque", CStr(Valor50))
        Executor_De_SQL.Parameters.AddWithValue("@DataRegistoDiario", CStr(Data_Registo50))
        Executor_De_SQL.Parameters.AddWithValue("@Username", "" & Username50)
        Executor_De_SQL.Parameters.AddWithValue("@UsuarioMesmo", "" & UsuarioMesmo50)
        Executor_De_SQL.Parameters.AddWithValue("@ContaBancariaDaEntidade", "" & Conta50)
        Executor_De_SQL.Parameters.AddWithValue("@IbanDaEntidade", "" & Iban50)
        Executor_De_SQL.Parameters.AddWithValue("@FinalidadeDoSque", "" & Destino50)
        Executor_De_SQL.Parameters.AddWithValue("@ObservacaoDeAnexos", "" & ObsAnexos50)
        Executor_De_SQL.Parameters.AddWithValue("@ListaDeDestinatariosXML", "" & ListaDeDestinatarios50)
        Executor_De_SQL.Parameters.AddWithValue("@ObservacaoGeralTexto", "" & ObsGeral50)
        Executor_De_SQL.Parameters.AddWithValue("@ObservacaoGeralXML", "" & ObsGeralXML50)
        Executor_De_SQL.Parameters.AddWithValue("@DataExecussao", CStr(Data_Registo50))
        Dim MDadosRecebidos As OleDbDataReader
        ' The INSERT runs through ExecuteReader, and RecordsAffected gives the number of inserted
        ' rows, which is 1 on success.
        MDadosRecebidos = Executor_De_SQL.ExecuteReader
        Dim RA As Integer = MDadosRecebidos.RecordsAffected

        Conexao_Com_Banco.Close()

        ' Any count other than 1 yields "", which callers such as
        ' ADICIONAR_A_PARTIR_DE_UM_PRE_GASTO test for.
        If RA = 1 Then
            Return CodigoOrdemSaque50
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' Loads the pre-expense through BUSCAR_UMA_VENDA and inserts an order with fixed "Orçamento"
    ''' entity data, the pre-expense's Valor as the amount and its Descricao as the purpose. Only
    ''' when the insert succeeds does it call AUTORIZAR_PAGAMENTO1 on the same code. The new code is
    ''' returned only when both steps succeed; if authorisation fails, the inserted order stays in
    ''' the table.
    ''' </summary>
    Public Function ADICIONAR_A_PARTIR_DE_UM_PRE_GASTO(ByVal CodigoPreGasto50 As String, ByVal Username50 As String, ByVal UsuarioMesmo50 As String) As String

        Dim PreGastos80 As New PreGastos(String_de_conexao_local80)
        Dim PreGastos81 As New PreGastos(String_de_conexao_local80)

        PreGastos81 = PreGastos80.BUSCAR_UMA_VENDA(CodigoPreGasto50)
        Dim Criado_na_hora As Date
        ' The registration date is today with a zero time, and the economic year is the current
        ' calendar year, so an order created on 5 March of year Y records year Y.
        Criado_na_hora = (Now.Date)
        Dim NovoCodigo As String
        Dim ValorIndicado As Double = PreGastos81.Valor
        Dim AnoActual As Integer = Now.Year
        Dim TipoEntidadeClt As String = "Orçamento"
        Dim CodigoEntidadeClt As String = "0"
        Dim NomeEntidadeClt As String = "Orçamento"
        Dim ContaBancaria As String = "Orçamento"
        Dim NIB As String = "Orçamento"
        Dim Destino As String = PreGastos81.Descricao
        Dim Obs_De_Anexos As String = "Vazio"
        Dim ListaDestinatarios As String = "Vazio"
        Dim ObsGeral As String = "Vazio"
        Dim ObsDeAnexos As String = "Vazio"

        ' The arguments follow ADICIONAR's parameter order, so ObsDeAnexos ("Vazio") lands in
        ' ObsGeralXML50 and Obs_De_Anexos in ObsAnexos50.
        NovoCodigo = ADICIONAR(AnoActual, TipoEntidadeClt, CodigoEntidadeClt, NomeEntidadeClt, ValorIndicado, Criado_na_hora, Username50, UsuarioMesmo50, ContaBancaria, NIB, Destino, Obs_De_Anexos, ListaDestinatarios, ObsGeral, ObsDeAnexos)
        If NovoCodigo <> "" Then
            Dim ABD As Boolean = PreGastos80.AUTORIZAR_PAGAMENTO1(CodigoPreGasto50)
            If ABD = True Then
                Return NovoCodigo
            Else
                Return ""
            End If
        Else

            Return False
        End If
    End Function

    ''' <summary>
    ''' Overwrites the 14 editable columns of the row matching CodigoSaque50 and leaves the
    ''' numbering, code, year, posting flags and execution data unchanged; it returns True only when
    ''' exactly one row was updated.
    ''' </summary>
    Public Function ACCTUALIZAR_VALORES(ByVal CodigoSaque50 As String, ByVal TipoEntidade50 As String, ByVal CodigoEntidade50 As String, ByVal NomeEntidade50 As String, ByVal Valor50 As Double, ByVal Data_Registo50 As Date, ByVal Username50 As String, ByVal UsuarioMesmo50 As String, ByVal Conta50 As String, ByVal Iban50 As String, ByVal Destino50 As String, ByVal ObsAnexos50 As String, ByVal ListaDeDestinatarios50 As Object, ByVal ObsGeral50 As String, ByVal ObsGeralXML50 As String) As Boolean
        Dim Conexao_Com_Banco As New OleDbConnection
        Dim Executor_De_SQL As New OleDbCommand
        Conexao_Com_Banco.ConnectionString = String_de_conexao_local80
        Conexao_Com_Banco.Open()

        Dim Sql_Valores1 As String = "TipoEntidade = ?, CodigoEntidade = ?, NomeEntidade = ?,"
        Dim Sql_Valores2 As String = "ValordoSaque = ?, DataRegistoDiario = ?, Username = ?,"
        Dim Sql_Valores3 As String = "UsuarioMesmo = ?, ContaBancariaDaEntidade = ?, IbanDaEntidade = ?,"
        Dim Sql_Valores4 As String = "FinalidadeDoSque = ?, ObservacaoDeAnexos = ?, ListaDeDestinatariosXML = ?,"
        Dim Sql_Valores5 As String = "ObservacaoGeralTexto = ?, ObservacaoGeralXML = ?"

        Dim CodigoDePagamento51 As String = ""
        ' CodigoDePagamento51 is empty, so the concatenation ends with the ObservacaoGeralXML
        ' assignment and no trailing comma.
        Dim Campos As String = Sql_Valores1 & Sql_Valores2 & Sql_Valores3 & Sql_Valores4 & Sql_Valores5 & CodigoDePagamento51
        Dim SQL As String = "UPDATE tb08OrdensDeSaque SET " & Campos & " WHERE CodigoOrdemSaque = ?"
        Executor_De_SQL.CommandText = SQL
        Executor_De_SQL.CommandType = System.Data.CommandType.Text
        Executor_De_SQL.Connection = Conexao_Com_Banco
        Executor_De_SQL.Parameters.AddWithValue("@TipoEntidade", "" & TipoEntidade50)
        Executor_De_SQL.Parameters.AddWithValue("@CodigoEntidade", "" & CodigoEntidade50)
        Executor_De_SQL.Parameters.AddWithValue("@NomeEntidade", "" & NomeEntidade50)
        Executor_De_SQL.Parameters.AddWithValue("@ValordoSaque", CStr(Valor50))
        Executor_De_SQL.Parameters.AddWithValue("@DataRegistoDiario", CStr(Data_Registo50))
        Executor_De_SQL.Parameters.AddWithValue("@Username", "" & Username50)
        Executor_De_SQL.Parameters.AddWithValue("@UsuarioMesmo", "" & UsuarioMesmo50)
        Executor_De_SQL.Parameters.AddWithValue("@ContaBancariaDaEntidade", "" & Conta50)
        Executor_De_SQL.Parameters.AddWithValue("@IbanDaEntidade", "" & Iban50)
        Executor_De_SQL.Parameters.AddWithValue("@FinalidadeDoSque", "" & Destino50)
        Executor_De_SQL.Parameters.AddWithValue("@ObservacaoDeAnexos", "" & ObsAnexos50)
        Executor_De_SQL.Parameters.AddWithValue("@ListaDeDestinatariosXML", "" & ListaDeDestinatarios50)
        Executor_De_SQL.Parameters.AddWithValue("@ObservacaoGeralTexto", "" & ObsGeral50)
        Executor_De_SQL.Parameters.AddWithValue("@ObservacaoGeralXML", "" & ObsGeralXML50)
        ' The WHERE placeholder comes last in the SQL, so its parameter must be added after the 14
        ' SET values.
        Executor_De_SQL.Parameters.AddWithValue("@CodigoOrdemSaque", "" & CodigoSaque50)
        Dim MDadosRecebidos As OleDbDataReader
        MDadosRecebidos = Executor_De_SQL.ExecuteReader
        Dim RA As Integer = MDadosRecebidos.RecordsAffected

        Conexao_Com_Banco.Close()

        If RA = 1 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Marks the order as deleted by setting Excluido, keeping the row in the table;
    ''' BUSCAR_UMA_ORDEM_DE_SAQUE and LISTAR_TODOS_GASTOS do not filter on this flag.
    ''' </summary>
    Public Function EXCLUIR_PARA_RECICLAGEM1(ByVal Codigo_Gasto50 As String) As Boolean
        Dim Conexao_Com_Banco As New OleDbConnection
        Dim Executor_De_SQL As New OleDbCommand
        Conexao_Com_Banco.ConnectionString = String_de_conexao_local80
        Conexao_Com_Banco.Open()

        Dim Sql_Excluido As String = "Excluido = True"

        Dim SQL As String = "UPDATE tb08OrdensDeSaque SET " & Sql_Excluido & " WHERE CodigoOrdemSaque = ?"
        Executor_De_SQL.CommandText = SQL
        Executor_De_SQL.CommandType = System.Data.CommandType.Text
        Executor_De_SQL.Connection = Conexao_Com_Banco
        Executor_De_SQL.Parameters.AddWithValue("@CodigoOrdemSaque", "" & Codigo_Gasto50)
        Dim MDadosRecebidos As OleDbDataReader
        MDadosRecebidos = Executor_De_SQL.ExecuteReader
        Dim RA As Integer = MDadosRecebidos.RecordsAffected

        Conexao_Com_Banco.Close()

        If RA = 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Marks the order as posted in the treasury and executed, recording the current date and time
    ''' and the executing user. After this, BUSCAR_UMA_ORDEM_DE_SAQUE reports Estado "Pago".
    ''' LancadoNaContabilidade is left as it was.
    ''' </summary>
    Public Function ASSINALAR_LANCAMENTO_NA_TESOURARIA(ByVal Codigo_Gasto50 As String, ByVal UsuarioMesmo80 As String) As Boolean
        Dim DatadaHoraDeHoje As Date = Now
        Dim Conexao_Com_Banco As New OleDbConnection
        Dim Executor_De_SQL As New OleDbCommand
        Conexao_Com_Banco.ConnectionString = String_de_conexao_local80
        Conexao_Com_Banco.Open()

        Dim Sql_Lancado As String = "LancadoNaTesouraria = True, Executada = True,"
        ' The date is bound as text, and CDATE in the SQL converts it back into a date value for
        ' the column.
        Dim DataExecussao As String = "DataExecussao = CDATE(?), UsuarioExecutor = ?"

        Dim Campos As String = Sql_Lancado & DataExecussao

        Dim SQL As String = "UPDATE tb08OrdensDeSaque SET " & Campos & " WHERE CodigoOrdemSaque = ?"
        Executor_De_SQL.CommandText = SQL
        Executor_De_SQL.CommandType = System.Data.CommandType.Text
        Executor_De_SQL.Connection = Conexao_Com_Banco
        ' These parameters follow the placeholder order in the SQL: date, user, then the order
        ' code in the WHERE clause.
        Executor_De_SQL.Parameters.AddWithValue("@DataExecussao", CStr(DatadaHoraDeHoje))
        Executor_De_SQL.Parameters.AddWithValue("@UsuarioExecutor", "" & UsuarioMesmo80)
        Executor_De_SQL.Parameters.AddWithValue("@CodigoOrdemSaque", "" & Codigo_Gasto50)
        Dim MDadosRecebidos As OleDbDataReader
        MDadosRecebidos = Executor_De_SQL.ExecuteReader
        Dim RA As Integer = MDadosRecebidos.RecordsAffected

        Conexao_Com_Banco.Close()

        If RA = 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Removes the row for good, whether or not it was flagged Excluido earlier; it returns True
    ''' only when exactly one row was deleted.
    ''' </summary>
    Public Function EXCLUIR_PARA_DEFINITIVAMENTE(ByVal Codigo_Gasto50 As String) As Boolean
        Dim Conexao_Com_Banco As New OleDbConnection
        Dim Executor_De_SQL As New OleDbCommand
        Conexao_Com_Banco.ConnectionString = String_de_conexao_local80
        Conexao_Com_Banco.Open()

        Dim Sql_Excluido As String = "Excluido = True"

        Dim SQL As String = "DELETE FROM tb08OrdensDeSaque WHERE CodigoOrdemSaque = ?"
        Executor_De_SQL.CommandText = SQL
        Executor_De_SQL.CommandType = System.Data.CommandType.Text
        Executor_De_SQL.Connection = Conexao_Com_Banco
        Executor_De_SQL.Parameters.AddWithValue("@CodigoOrdemSaque", "" & Codigo_Gasto50)
        Dim MDadosRecebidos As OleDbDataReader
        MDadosRecebidos = Executor_De_SQL.ExecuteReader
        Dim RA As Integer = MDadosRecebidos.RecordsAffected

        Conexao_Com_Banco.Close()

        If RA = 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Selects every CodigoOrdemSaque with no filter, so orders flagged Excluido are included. For
    ''' each code it then runs BUSCAR_UMA_ORDEM_DE_SAQUE, which opens a second connection while this
    ''' reader is still open. A table of N orders therefore costs N + 1 queries.
    ''' </summary>
    Public Function LISTAR_TODOS_GASTOS(ByVal Operacao50 As String, ByVal Ano50 As Integer, ByVal Mes50 As Integer) As List(Of OrdemDeSaque)
        Dim Conexao_Com_Banco As New OleDbConnection
        Dim Executor_De_SQL As New OleDbCommand
        Conexao_Com_Banco.ConnectionString = String_de_conexao_local80
        Conexao_Com_Banco.Open()

        Dim Lista_De_Campos1 As String 'Selecao de campos
        Dim Lista_De_Campos2 As String
        Dim Lista_De_Campos3 As String
        Dim Lista_De_Campos4 As String
        Dim Lista_De_Campos5 As String
        Dim Lista_De_Campos_Final As String = Lista_De_Campos1 & Lista_De_Campos2 & Lista_De_Campos3 & Lista_De_Campos4 & Lista_De_Campos5

        Dim Condicao As String = ""

        Dim SQL As String = "SELECT CodigoOrdemSaque FROM tb08OrdensDeSaque"
        Executor_De_SQL.CommandText = SQL
        Executor_De_SQL.CommandType = System.Data.CommandType.Text
        Executor_De_SQL.Connection = Conexao_Com_Banco
        Dim MDadosRecebidos As OleDbDataReader
        MDadosRecebidos = Executor_De_SQL.ExecuteReader
        Dim Lista_De_Colecoes_de_Fornecedores51 As New List(Of OrdemDeSaque)
        Dim N As Integer = 0
        While MDadosRecebidos.Read = True
            N = N + 1

            Dim CodigoFoirecedor As String
            ' GetString requires CodigoOrdemSaque to be a text column, and a null code would throw
            ' here.
            CodigoFoirecedor = MDadosRecebidos.GetString(0)

            Dim FD As New OrdemDeSaque(String_de_conexao_local80)
            ' Each lookup fetches the row by code, so when two rows share a code, both list
            ' entries hold the first row read for it.
            FD = BUSCAR_UMA_ORDEM_DE_SAQUE(CodigoFoirecedor)
            Lista_De_Colecoes_de_Fornecedores51.Add(FD)
        End While
        Conexao_Com_Banco.Close()

        Return Lista_De_Colecoes_de_Fornecedores51
    End Function

    ''' <summary>
    ''' Returns the Efectivado value of the first row whose CodigoCategoriaGasto equals the
    ''' argument, converted to Boolean. When no row matches, reading column 0 throws, and the
    ''' Finally still closes the connection.
    ''' </summary>
    Public Function ESTE_CUSTO_PROPOSTO_FOI_EFECTIVADO(ByVal CodigoCompra50 As String) As Boolean
        Dim Conexao_Com_Banco As New OleDbConnection
        Dim Executor_De_SQL As New OleDbCommand
        Conexao_Com_Banco.ConnectionString = String_de_conexao_local80
        Conexao_Com_Banco.Open()

        Dim Condicao As String = " WHERE CodigoCategoriaGasto = ?"


        Dim SQL As String = "SELECT Efectivado FROM tb08OrdensDeSaque" & Condicao & ""
        Executor_De_SQL.CommandText = SQL
        Executor_De_SQL.CommandType = System.Data.CommandType.Text
        Executor_De_SQL.Connection = Conexao_Com_Banco
        Executor_De_SQL.Parameters.AddWithValue("@CodigoCategoriaGasto", "" & CodigoCompra50)
        Dim MDadosRecebidos As OleDbDataReader
        MDadosRecebidos = Executor_De_SQL.ExecuteReader
        Try
        MDadosRecebidos.Read()

        Dim ED As Boolean = MDadosRecebidos(0)

        Return ED
        Finally
            Conexao_Com_Banco.Close()
        End Try
    End Function


End Class
