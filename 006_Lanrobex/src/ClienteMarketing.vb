''' <summary>
''' Builds marketing follow-up records for clients. Each record joins a client's code, name and
''' Telefone1 from tb01Clientes with the last contact date returned by Relacionamento, then works
''' out the next contact date and a countdown text. LISTAR_CLIENTES reads every client code and
''' hands each one to BUSCAR_UM_UM_GASTO, which opens its own connection, so there is one extra
''' query per client. The connection string given to the constructor is passed on to every record
''' and helper the methods create.
''' </summary>
Public Class ClienteMarketing

#Region "PROPRIEDADES"

    Public Property CodigoCliente As String
    Public Property NomeCliente As String
    Public Property Situacao As String
    Public Property DataUltimaconversa As Date
    Public Property DataproximaConversa As Date
    Public Property DiasRestantes As Integer
    Public Property Telefone As String

    ''' <summary>
    ''' Connection string from the constructor. Every query here uses it, and it is copied into each
    ''' ClienteMarketing and Relacionamento the methods build.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

#End Region

#Region "CONSTRUTOR"

    Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub

#End Region

#Region "METODOS DA CLASSE"

    ''' <summary>
    ''' Loads one client by code and computes its contact schedule, with Intervalo50 as the number
    ''' of days between contacts. The first row is read without testing Read's result, so the code
    ''' expects the client to exist, and all three columns are read as strings.
    ''' </summary>
    Function BUSCAR_UM_UM_GASTO(ByVal CodigoCliente50 As String, ByVal Intervalo50 As Integer) As ClienteMarketing
        Dim Quantidade_de_dias As Integer

        Dim Conexao As New OleDb.OleDbConnection
        Dim Comando As New OleDb.OleDbCommand

        Dim Quando_gastou As Date

        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        Try
        '
        '
        Dim ChaveSelecao As String = "CodigoCliente, Designacao, Telefone1"
        '
        Dim Ordem As String = ""
        '
        Dim Limite As String = ""
        '
        Dim ParametrosDaPesquisa As String = ChaveSelecao & Ordem & Limite
        '
        '
        Dim Condicao As String = " WHERE CodigoCliente = ?"
        '
        Dim SQL_statement As String = "SELECT " & ParametrosDaPesquisa & " FROM tb01Clientes" & Condicao & ""
        '
        Comando.CommandText = SQL_statement
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        ' OleDb binds ? marks by position, so the parameter name is only a label. A null code is
        ' sent as an empty string.
        Comando.Parameters.AddWithValue("@CodigoCliente", If(CodigoCliente50, ""))
        '
        Dim Resultado As OleDb.OleDbDataReader = Comando.ExecuteReader

        Resultado.Read()

        Dim cliente As New ClienteMarketing(String_de_conexao_local80)
        cliente.CodigoCliente = Resultado.GetString(0)
        cliente.NomeCliente = Resultado.GetString(1)
        cliente.Telefone = Resultado.GetString(2)

        '
        With cliente
            ' find the date of the last contact with the client
            ' calculate the next contact date
            ' calculate days remaining and display

            Dim relacionado As New Relacionamento(String_de_conexao_local80)
            .DataUltimaconversa = relacionado.BUSCAR_ULTIMA_DATA_DE_CONTACTO(cliente.CodigoCliente)
            .DataproximaConversa = .DataUltimaconversa.AddDays(Intervalo50)
            ' DateDiff with DateInterval.Day counts calendar-day boundaries from today to the next
            ' contact date. For example, a last contact 10 days ago with Intervalo50 = 30 gives
            ' 20, so Situacao becomes "Faltam 20 dias".
            Quantidade_de_dias = DateDiff(DateInterval.Day, Now.Date, .DataproximaConversa)
            .DiasRestantes = Quantidade_de_dias
            '
            If Quantidade_de_dias <= 0 Then
                .Situacao = "Data vencida"
                .DiasRestantes = 0
            Else
                .Situacao = "Faltam " & .DiasRestantes & " dias"
            End If
        End With

            Return cliente
        Finally
            Conexao.Close()
        End Try
    End Function

    ''' <summary>
    ''' Returns one computed ClienteMarketing per row of tb01Clientes, in the order the reader
    ''' yields the codes. The same interval is used for every client.
    ''' </summary>
    Function LISTAR_CLIENTES(ByVal Intervalo50 As Integer) As List(Of ClienteMarketing)

        Dim Conexao As New OleDb.OleDbConnection
        Dim Comando As New OleDb.OleDbCommand

        Dim Lista As New List(Of ClienteMarketing)
        '
        '
        '
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        Try
        '
        '
        Dim ChaveSelecao As String = ""
        '
        Dim SQL_statement As String = "SELECT CodigoCliente FROM tb01Clientes"
        '
        Comando.CommandText = SQL_statement
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        '
        Dim Resultado As OleDb.OleDbDataReader = Comando.ExecuteReader
        '
        '
        Dim Contador As Integer = 0
        Dim Pessoa As ClienteMarketing
        '
        Dim CodigoCliente As String
        '
        While Resultado.Read
            Contador += 1
            CodigoCliente = Resultado.GetString(0)
            '
            Pessoa = New ClienteMarketing(String_de_conexao_local80)
            ' Each record is built by a separate query through BUSCAR_UM_UM_GASTO while this
            ' reader is still open on its own connection.
            Pessoa = BUSCAR_UM_UM_GASTO(CodigoCliente, Intervalo50)
            Lista.Add(Pessoa)
            '
        End While
        '
        Finally
            Conexao.Close()
        End Try
        '
        Return Lista
        '
    End Function
#End Region
    '
End Class
