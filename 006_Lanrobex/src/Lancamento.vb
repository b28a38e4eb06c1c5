' Writes and reads ledger entries in tb05Lancamentos over OLE DB, each row being one debit or
' credit against one account code and linked to a movement code. LANCAR_VALOR_NUMA_CONTA takes a
' fresh number from Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO, builds the entry code from it and
' inserts one row dated today. LISTAR_LANCAMENTOS_DE_UM_MOVIMENTO reads a movement's entries back
' into new Lancamento objects. Queries use only the connection string given to the constructor,
' which is handed on to each object the class creates, and each method opens and closes its own
' connection.
Imports System.Data
Imports System.Data.OleDb
Public Class Lancamento
    'aqui ponho as propriedades
    Public Property Id As String

    Public Property Conta As String

    Public Property Debito As Double

    Public Property Credito As Double

    Public Property Data As String

    ''' <summary>
    ''' Set once by the constructor and passed to the Lancamento objects built while listing, so
    ''' they point at the same database.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    Public Sub New(ByVal String_de_conexao_local50 As String)

        String_de_conexao_local80 = String_de_conexao_local50
    End Sub
    'ate aqui vai a propriedade

    '-------------------------------------------------------------FUNCAO LANCAR VALOR EM UMA CONTA---------------------------------------|
    Public Sub LANCAR_VALOR_NUMA_CONTA(ByVal CodigoConta50 As String,
                                       ByVal Codigo_Movimento50 As String,
                                       ByVal Debito50 As Double,
                                       ByVal Credito50 As Double)
        'verificar se existe apenas um valor
        If Debito50 = 0 Xor Credito50 = 0 Then
            ' Reached only when exactly one side is zero. A debit of 250 with a credit of 0
            ' inserts a row, while 0/0 or 250/100 writes nothing and raises no error, so the
            ' caller gets no signal that the entry was skipped.
            Dim CodigoLancamento As String
            Dim DataUSADAesta As Date = Now.Date
            Dim Comando_SQL_INSERT_INTO As String
            Dim NovaNumeracao As Integer
            Dim Sql_para_inserir_o_registo As String
            Dim Comando_SQL_final As String


            NovaNumeracao = Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb05Lancamentos", "Numeracao")
            ' Nothing is padded beyond the fixed "Lmt0" prefix: number 7 gives "Lmt07" and number
            ' 123 gives "Lmt0123".
            CodigoLancamento = "Lmt0" & NovaNumeracao


            '------------------------------------------------------------------------------------------------------------------------------
            Dim Conexao_SQL As New OleDbConnection
            Dim Comando_SQL As New OleDbCommand
            Conexao_SQL.ConnectionString = String_de_conexao_local80
            ' The connection opens before the Try, so if Open fails the exception leaves the
            ' method and Finally has nothing to close.
            Conexao_SQL.Open()
            Try

            'DEPOIS INSIRO ISTO NO LANCAMENTO
            Comando_SQL_INSERT_INTO = "Numeracao, CodigoMovimento, CodigoLancamento, CodigoConta, Debito, Credito, DataRegistoDiario"


            Sql_para_inserir_o_registo = ""
            ' The suffix is empty, so the column list stays the seven names above, matched one to
            ' one by the placeholders below.
            Comando_SQL_final = Comando_SQL_INSERT_INTO & Sql_para_inserir_o_registo

            Dim VALORES_que_ALTERAM As String
            Dim VALORES_que_ALTERAM_TABELA_2 As String
            Dim VALORES_que_ALTERAM_TABELA_1 As String

            VALORES_que_ALTERAM_TABELA_1 = "?, ?, ?, ?, ?,"
            VALORES_que_ALTERAM_TABELA_2 = " ?, ?"

            ' The two parts join into seven placeholders, "?, ?, ?, ?, ?, ?, ?", one per column.
            VALORES_que_ALTERAM = VALORES_que_ALTERAM_TABELA_1 & VALORES_que_ALTERAM_TABELA_2

            Dim Sql_INERIR_final As String
            Sql_INERIR_final = "INSERT INTO tb05Lancamentos (" & Comando_SQL_final & ") VALUES (" & VALORES_que_ALTERAM & ")"

            Comando_SQL.CommandText = Sql_INERIR_final
            ' OLE DB binds ? placeholders by position, not by name, so these seven Add calls must
            ' stay in the column order from Numeracao through DataRegistoDiario.
            Comando_SQL.Parameters.AddWithValue("?", NovaNumeracao)
            ' A Nothing movement code is stored as an empty string rather than as a null; the
            ' account code below is handled the same way.
            Comando_SQL.Parameters.AddWithValue("?", If(Codigo_Movimento50, String.Empty))
            Comando_SQL.Parameters.AddWithValue("?", CodigoLancamento)
            Comando_SQL.Parameters.AddWithValue("?", If(CodigoConta50, String.Empty))
            Comando_SQL.Parameters.AddWithValue("?", Debito50)
            Comando_SQL.Parameters.AddWithValue("?", Credito50)
            ' Typed as Date so the provider sends a date value; Now.Date carries midnight as its
            ' time part.
            Comando_SQL.Parameters.Add("?", OleDbType.Date).Value = DataUSADAesta
            Comando_SQL.CommandType = CommandType.Text
            Comando_SQL.Connection = Conexao_SQL

            ' The INSERT runs through ExecuteReader, and the returned reader is never read.
            Dim resultado As OleDbDataReader = Comando_SQL.ExecuteReader

            Finally
            'Fechaste na sexta-feira 08 de agosto de 2014
            Conexao_SQL.Close()
            End Try

        End If
    End Sub
    '--------------------------------------------------------------FUNCAO LISTAR LANCAMENTOS DE UM MOVIMENTO----------------------------------|
    Public Function LISTAR_LANCAMENTOS_DE_UM_MOVIMENTO(ByVal Codigo_do_Movimento50 As String) As List(Of Lancamento)

        Dim Conexao_SQL As New OleDbConnection
        Dim Comando_SQL As New OleDbCommand
        Conexao_SQL.ConnectionString = String_de_conexao_local80
        Conexao_SQL.Open()
        ' Declared as Nothing before the Try so Finally can tell whether ExecuteReader ever
        ' returned a reader.
        Dim Resultado As OleDbDataReader = Nothing
        Try

        Dim Condicao As String = "CodigoMovimento = ?"
        Dim Campos_distintos As String = "CodigoLancamento, CodigoConta, Debito, Credito"
        ' Builds "SELECT CodigoLancamento, CodigoConta, Debito, Credito FROM tb05Lancamentos WHERE
        ' CodigoMovimento = ?". This column order fixes the indexes 0 to 3 used in the loop.
        Dim Sql_final As String = "SELECT " & Campos_distintos & " FROM tb05Lancamentos WHERE " & Condicao & ""


        Comando_SQL.CommandText = Sql_final
        Comando_SQL.Parameters.AddWithValue("?", If(Codigo_do_Movimento50, String.Empty))
        Comando_SQL.CommandType = CommandType.Text
        Comando_SQL.Connection = Conexao_SQL
        Resultado = Comando_SQL.ExecuteReader

        Dim LISTA As New List(Of Lancamento)
        While Resultado.Read = True
            ' Each row gets its own object carrying the same connection string, so the returned
            ' entries can run queries themselves.
            Dim Temp_lancamento As New Lancamento(String_de_conexao_local80)
            ' GetString and GetDouble need a non-null value of that type in the column, so a null
            ' code or amount raises an exception.
            Temp_lancamento.Id = Resultado.GetString(0)
            Temp_lancamento.Conta = Resultado.GetString(1)
            ' Data is not read from the table. Every entry gets today's date converted to text,
            ' not its stored DataRegistoDiario.
            Temp_lancamento.Data = Now.Date
            Temp_lancamento.Debito = Resultado.GetDouble(2)
            Temp_lancamento.Credito = Resultado.GetDouble(3)

            LISTA.Add(Temp_lancamento)

        End While

        ' The list is empty when the movement has no entries, and the Finally block still runs
        ' after this Return.
        Return LISTA
        Finally
            If Resultado IsNot Nothing Then Resultado.Close()
            Conexao_SQL.Close()
        End Try
    End Function
    
End Class
