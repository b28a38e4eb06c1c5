''' <summary>
''' Records, checks, deletes and lists per-employee payroll processing rows in
''' tb02ProcessamentoSalarialPessoal, each linked by code to a gross run in
''' tb02ProcessamentoSalarialBruto that is identified by fiscal year and month. The constructor
''' stores the OleDb connection string, and every method opens its own connection with it. PROCESSAR
''' first calls O_SALARIO_DESTE_FUNCIONARIO_FOI_PORCESSADO for the employee, year and month. It
''' inserts a row only when that returns False, and otherwise shows a message box.
''' LISTAR_PROCESSAMENTO_DE_SALARIOS turns the rows of one gross run into
''' ProcessamentoSalarialPessoalRESUMO items and resolves employee names through Funcionario.
''' </summary>
Public Class ProcessamentoSalarialPessoal

    Public Property Numero As Integer
    Public Property Codigo_Feria As String
    Public Property Ano As String
    Public Property Mes As DateTime
    Public Property Data As DateTime
    Public Property Comentario As String

    Private Property String_de_conexao_local80 As String

    'Construtor
    Public Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    Public Sub PROCESSAR(ByVal Codigo_Processamento_Bruto50 As String, ByVal Codigo_Funcionario50 As String, ByVal Data_Processamento50 As DateTime,
                         ByVal Ano50 As Integer, ByVal Mes50 As Integer, ByVal username50 As String)

        Dim Numeracao, Codigo_Processamento, Campos, Valores As String

        ' The duplicate check uses Ano50 and Mes50 to find the gross run, not
        ' Codigo_Processamento_Bruto50.
        If O_SALARIO_DESTE_FUNCIONARIO_FOI_PORCESSADO(Codigo_Funcionario50, Ano50, Mes50) = False Then

            'Obter Numeracao
            Dim Nova_Numeracao As Integer = Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb02ProcessamentoSalarialPessoal", "Numeracao")
            ' For example, a new number 7 gives the code "Procs07", which is stored as
            ' CodigoProcessamentoSalarialPessoal while the bare 7 goes into Numeracao.
            Numeracao = "Procs0" & Nova_Numeracao

            Dim conexao As New OleDb.OleDbConnection
            Dim comando As New OleDb.OleDbCommand
            conexao.ConnectionString = String_de_conexao_local80
            conexao.Open()

            Campos = "Numeracao, CodigoProcessamentoSalarialBruto, CodigoProcessamentoSalarialPessoal, CodigoFuncionario, DataProcessamento, Username"

            ' Nova_Numeracao is written into the SQL text as a literal, and the other five values
            ' are ? placeholders.
            Valores = "" & Nova_Numeracao & ", ?, ?, ?, ?, ?"

            Dim strSQL As String = "INSERT INTO tb02ProcessamentoSalarialPessoal (" & Campos & ") VALUES (" & Valores & ")"
            comando.CommandText = strSQL
            comando.CommandType = CommandType.Text
            comando.Connection = conexao
            ' OleDb binds ? placeholders by position, so these five AddWithValue calls must stay
            ' in the same order as the columns after Numeracao in Campos; Nothing strings are sent
            ' as empty strings.
            comando.Parameters.AddWithValue("?", If(Codigo_Processamento_Bruto50, ""))
            comando.Parameters.AddWithValue("?", Numeracao)
            comando.Parameters.AddWithValue("?", If(Codigo_Funcionario50, ""))
            ' The date is sent as the text that CStr produces, so its format follows the current
            ' culture.
            comando.Parameters.AddWithValue("?", CStr(Data_Processamento50))
            comando.Parameters.AddWithValue("?", If(username50, ""))
            Dim leitor As OleDb.OleDbDataReader = comando.ExecuteReader()
            conexao.Close()
        Else
            MessageBox.Show("O salário deste funcionário já foi processado!")
        End If

    End Sub

    Public Sub Eliminar_Processamento_Salarial_de_todos_Funcionarios(ByVal Ano50 As Integer, ByVal Mes50 As Integer)
        Dim conexao As New OleDb.OleDbConnection
        Dim comando As New OleDb.OleDbCommand
        conexao.ConnectionString = String_de_conexao_local80
        conexao.Open()

        ' Removes every personal row whose gross code belongs to any gross run of the given fiscal
        ' year and month, so all employees of that period are cleared in one statement.
        Dim strSQL As String = "DELETE FROM tb02ProcessamentoSalarialPessoal WHERE CodigoProcessamentoSalarialBruto IN " _
            & "(SELECT CodigoProcessamentoSalarialBruto " _
            & "FROM tb02ProcessamentoSalarialBruto " _
            & "WHERE AnoEconomico = ? AND Mes = ?)"
        comando.CommandText = strSQL
        comando.CommandType = CommandType.Text
        comando.Connection = conexao
        comando.Parameters.AddWithValue("?", Ano50)
        comando.Parameters.AddWithValue("?", Mes50)
        Dim leitor As OleDb.OleDbDataReader = comando.ExecuteReader()
        MessageBox.Show("Conta Excluída")
        conexao.Close()
    End Sub


    Public Function O_SALARIO_DESTE_FUNCIONARIO_FOI_PORCESSADO(ByVal Codigo_Funcionario50 As String, ByVal Ano_economico50 As Integer, ByVal Mes50 As Integer) As Boolean

        Dim Sql_text, condicao, condicao2, comando_SQL, resultado As String

        Dim conexao As New OleDb.OleDbConnection
        Dim comando As New OleDb.OleDbCommand
        conexao.ConnectionString = String_de_conexao_local80
        conexao.Open()

        ' Year and month are concatenated into the subquery as numbers, while the employee code is
        ' a bound parameter; the = comparison expects the subquery to yield a single gross code.
        condicao = "CodigoProcessamentoSalarialBruto= " _
            & "(SELECT CodigoProcessamentoSalarialBruto " _
            & "FROM tb02ProcessamentoSalarialBruto " _
            & "WHERE AnoEconomico = " & Ano_economico50 _
            & " AND Mes = " & Mes50 & ")"

        condicao2 = (" AND CodigoFuncionario = ?")

        Sql_text = (condicao & condicao2 & "")

        comando_SQL = "SELECT Count(*) FROM tb02ProcessamentoSalarialPessoal WHERE " & Sql_text & ""
        comando_SQL = comando_SQL
        comando.CommandText = comando_SQL
        comando.CommandType = CommandType.Text
        comando.Connection = conexao
        comando.Parameters.AddWithValue("?", If(Codigo_Funcionario50, ""))

        Dim leitor As OleDb.OleDbDataReader
        leitor = comando.ExecuteReader
        leitor.Read()
        ' Count(*) without grouping returns exactly one row, so one Read is enough; a count of 1
        ' or more means the employee was already processed.
        resultado = leitor.GetInt32(0)

        conexao.Close()

        If resultado >= 1 Then
            Return True
        Else
            Return False
        End If

    End Function

    Public Function LISTAR_PROCESSAMENTO_DE_SALARIOS(ByVal CodigoProcessamentoBruto50 As String) As List(Of ProcessamentoSalarialPessoalRESUMO)

        Dim Classe_funcionario As New Funcionario(String_de_conexao_local80)


        Dim Codigo_Funcionario, Sql_text, CampoSQL_DB, Contras_Barra50, comando_SQL As String
        Dim conexao As New OleDb.OleDbConnection
        Dim comando As New OleDb.OleDbCommand
        conexao.ConnectionString = String_de_conexao_local80
        conexao.Open()

        CampoSQL_DB = "CodigoProcessamentoSalarialBruto, CodigoProcessamentoSalarialPessoal, CodigoFuncionario, Dataprocessamento"
        Contras_Barra50 = ""

        Sql_text = CampoSQL_DB & Contras_Barra50

        comando_SQL = "SELECT " & Sql_text & " FROM tb02ProcessamentoSalarialPessoal WHERE CodigoProcessamentoSalarialBruto = ?"
        comando_SQL = comando_SQL
        comando.CommandText = comando_SQL
        comando.CommandType = CommandType.Text
        comando.Connection = conexao
        comando.Parameters.AddWithValue("?", If(CodigoProcessamentoBruto50, ""))

        Dim leitor As OleDb.OleDbDataReader
        leitor = comando.ExecuteReader

        Dim Lista As New List(Of ProcessamentoSalarialPessoalRESUMO)
        ' n gives each item a zero-based position in read order, which is unrelated to the stored
        ' Numeracao.
        Dim n As Integer = 0

        While leitor.Read() = True
            Dim Objecto_M As New ProcessamentoSalarialPessoalRESUMO
            Objecto_M.Numero = n

            ' Column indexes 0 to 3 follow the order in CampoSQL_DB; GetString and GetDateTime
            ' throw on a NULL value, so every listed row needs all four columns filled.
            Objecto_M.CodigoProcessamento = leitor.GetString(0)
            Objecto_M.Id = leitor.GetString(1)
            Codigo_Funcionario = leitor.GetString(2)
            ' Each row triggers a separate name lookup by employee code through Funcionario.
            Objecto_M.Funcionário = Classe_funcionario.BUSCAR_NOME_DE_UM_FUNCIONARIO_por_codigo_funcionario(Codigo_Funcionario)
            Objecto_M.Data_Processamento = leitor.GetDateTime(3)
            Lista.Add(Objecto_M)
            n += 1
        End While
        conexao.Close()
        Return (Lista)
    End Function

End Class
