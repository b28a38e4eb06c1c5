' Stores and queries employee holiday periods in the tb02Ferias table through OLE DB, and each
' instance holds the connection string its constructor receives. Every method opens its own
' connection, builds a SQL statement, binds values to positional ? markers and closes the
' connection again on the normal path. The update and delete methods run through ExecuteReader and
' read RecordsAffected, and exactly one affected row counts as success. Records read back become
' new FeriasFuncionario objects, with the employee name filled in by a Funcionario lookup.
Imports System.Windows.Forms

Public Class FeriasFuncionario
    Property Numero As Integer
    Property Codigo_Feria As String
    Property Codigo_Funcionario As String
    Property Nome_Funcionario As String
    Property Data_Inicio As Date
    Property Data_Fim As Date
    Property Comentario As String
    Property Suspensas As Boolean

    ''' <summary>
    ''' Set once by the constructor and used by every method, including for the FeriasFuncionario
    ''' objects that the queries create.
    ''' </summary>
    Private Property String_de_conexao_local80 As String


    Public Sub New(String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ''' <summary>
    ''' Inserts one holiday for an employee and returns its code. The number comes from
    ''' Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO over tb02Ferias.Numeracao and gets the prefix "Fer0",
    ''' so number 12 gives "Fer012". New records always start unsuspended.
    ''' </summary>
    Public Function ADICIONAR_FERIA(CodigoFuncionario50 As String, Data_Inicio50 As Date, Data_Fim50 As Date, Comentario50 As String, username50 As String, UsuarioMesmo50 As String) As String

        Dim Nova_numeracao As Integer = Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb02Ferias", "Numeracao")
        Dim Codigo_Feria As String = "Fer0" & Nova_numeracao
        Dim The_Sql As String
        Dim Con1 As OleDb.OleDbConnection = New OleDb.OleDbConnection
        Dim Cmd1 As OleDb.OleDbCommand = New OleDb.OleDbCommand
        Con1.ConnectionString = String_de_conexao_local80
        Con1.Open()
        Try

        Dim suspensa As Boolean
        suspensa = False

        Dim Nomes_dos_campos_em_Sql As String
        Nomes_dos_campos_em_Sql = "Numeracao, CodigoFeria, CodigoFuncionario, DataInicio, DataFim, Comentario, Username, Suspensa, UsuarioMesmo"


        ' The number and code go into the SQL text directly rather than being bound. The remaining
        ' markers follow in column order.
        Dim Antes_do_valores As String = "" & Nova_numeracao & ", '" & Codigo_Feria & "', ?, ?, ?, "

        ' Concatenating the Boolean writes the word False into the SQL as the Suspensa value.
        Dim Depois_do_valores As String = "?, ?, " & suspensa & ", ?"

        Dim Conjunto_com_valores As String = Antes_do_valores & Depois_do_valores

        The_Sql = "INSERT INTO tb02Ferias (" & Nomes_dos_campos_em_Sql & ") VALUES (" & Conjunto_com_valores & ")"

        Cmd1.CommandText = The_Sql
        Cmd1.CommandType = CommandType.Text
        Cmd1.Connection = Con1
        ' OLE DB binds ? markers by position, not by name, so these six calls must keep the order
        ' of the markers in VALUES: employee code, start date, end date, comment, username,
        ' UsuarioMesmo. A Nothing string argument is sent as an empty string.
        Cmd1.Parameters.AddWithValue("?", If(CodigoFuncionario50, ""))
        Cmd1.Parameters.Add("?", OleDb.OleDbType.Date).Value = Data_Inicio50
        Cmd1.Parameters.Add("?", OleDb.OleDbType.Date).Value = Data_Fim50
        Cmd1.Parameters.AddWithValue("?", If(Comentario50, ""))
        Cmd1.Parameters.AddWithValue("?", If(username50, ""))
        Cmd1.Parameters.AddWithValue("?", If(UsuarioMesmo50, ""))
        Dim Dr1 As OleDb.OleDbDataReader = Cmd1.ExecuteReader
        Finally
        ' Closing in Finally releases the connection even when the insert throws.
        Con1.Close()
        End Try


        Return Codigo_Feria
    End Function

    ''' <summary>
    ''' Updates the dates, comment and username of the holiday whose CodigoFeria matches. It returns
    ''' True only when exactly one row changed, so an unknown code (0 rows) gives False.
    ''' </summary>
    Public Function ACTUALIZAR(Codigo_Feria50 As String, Data_Inicio50 As Date, Data_Fim50 As Date, Comentario50 As String, username50 As String) As Boolean

        Dim The_Sql As String
        Dim Con1 As OleDb.OleDbConnection = New OleDb.OleDbConnection
        Dim Cmd1 As OleDb.OleDbCommand = New OleDb.OleDbCommand
        Con1.ConnectionString = String_de_conexao_local80
        Con1.Open()

        Dim Meio_1, Meio_2, Meio_3, Meio_4 As String
        ' The dates are turned into text in the current culture's date format and parsed again by
        ' cdate inside the SQL, so the database must read that format the same way.
        Meio_1 = "DataInicio = cdate('" & Data_Inicio50 & "'), DataFim = cdate('" & Data_Fim50 & "'),"
        Meio_2 = "Comentario = ?, Username = ?"
        Meio_3 = ""
        Meio_4 = ""
        Dim O_Que_vai_no_meio As String = Meio_1 & Meio_2 & Meio_3 & Meio_4

        The_Sql = "UPDATE tb02Ferias SET " & O_Que_vai_no_meio & " WHERE CodigoFeria = ?"

        Cmd1.CommandText = The_Sql
        Cmd1.CommandType = CommandType.Text
        Cmd1.Connection = Con1
        ' Bound in marker order: Comentario, then Username, then the CodigoFeria of the WHERE
        ' clause.
        Cmd1.Parameters.AddWithValue("?", If(Comentario50, ""))
        Cmd1.Parameters.AddWithValue("?", If(username50, ""))
        Cmd1.Parameters.AddWithValue("?", If(Codigo_Feria50, ""))
        Dim Dr1 As OleDb.OleDbDataReader = Cmd1.ExecuteReader
        Dim Id_Record As Integer = Dr1.RecordsAffected
        Con1.Close()


        If Id_Record = 1 Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Sets or clears the Suspensa flag by concatenating True or False into the SQL. The result is
    ''' True only when exactly one row was updated.
    ''' </summary>
    Public Function ACTUALIZAR_Estado_De_suspensao(Codigo_Feria50 As String, Suspender50 As Boolean) As Boolean

        Dim The_Sql As String
        Dim Con1 As OleDb.OleDbConnection = New OleDb.OleDbConnection
        Dim Cmd1 As OleDb.OleDbCommand = New OleDb.OleDbCommand
        Con1.ConnectionString = String_de_conexao_local80
        Con1.Open()
        The_Sql = "UPDATE tb02Ferias SET Suspensa = " & Suspender50 & " WHERE CodigoFeria = ?"

        Cmd1.CommandText = The_Sql
        Cmd1.CommandType = CommandType.Text
        Cmd1.Connection = Con1
        Cmd1.Parameters.AddWithValue("?", If(Codigo_Feria50, ""))
        Dim Dr1 As OleDb.OleDbDataReader = Cmd1.ExecuteReader
        Dim Id_Record As Integer = Dr1.RecordsAffected
        Con1.Close()


        If Id_Record = 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Deletes by CodigoFeria and reports the outcome in a message box instead of returning it.
    ''' Anything other than exactly one deleted row is shown as a failure, and the connection stays
    ''' open while the box is displayed.
    ''' </summary>
    Public Sub EXCLUIR(Codigo_Feria50 As String)

        Dim The_Sql As String
        Dim Con1 As OleDb.OleDbConnection = New OleDb.OleDbConnection
        Dim Cmd1 As OleDb.OleDbCommand = New OleDb.OleDbCommand
        Con1.ConnectionString = String_de_conexao_local80
        Con1.Open()
        The_Sql = "DELETE FROM tb02Ferias WHERE CodigoFeria = ?"

        Cmd1.CommandText = The_Sql
        Cmd1.CommandType = CommandType.Text
        Cmd1.Connection = Con1
        Cmd1.Parameters.AddWithValue("?", If(Codigo_Feria50, ""))
        Dim Dr1 As OleDb.OleDbDataReader = Cmd1.ExecuteReader
        Dim Id_Record As Integer = Dr1.RecordsAffected
        If Id_Record = 1 Then
            MessageBox.Show("Excluído!")
        Else
            MessageBox.Show("Falha ao tentar Excluir!")
        End If
        Con1.Close()

    End Sub


    ''' <summary>
    ''' The argument is matched against CodigoFeria. Returns Nothing when no row matches, and
    ''' otherwise builds the result from the first row only.
    ''' </summary>
    Public Function BUSCAR_UMA_FERIAS(Codigo_Funcao_Funcionario50 As String) As FeriasFuncionario

        Dim New_Funcionario As Funcionario = New Funcionario(String_de_conexao_local80)

        Dim Con1 As OleDb.OleDbConnection = New OleDb.OleDbConnection
        Dim Cmd1 As OleDb.OleDbCommand = New OleDb.OleDbCommand
        Con1.ConnectionString = String_de_conexao_local80
        Con1.Open()
        Dim Nomes_dos_campos_em_Sql, Antes_do_valores, Conjunto_com_valores As String

        Nomes_dos_campos_em_Sql = "CodigoFeria, CodigoFuncionario, DataInicio, DataFim, Comentario, Suspensa"

        Antes_do_valores = ""
        Conjunto_com_valores = Nomes_dos_campos_em_Sql & Antes_do_valores

        Dim The_Sql As String
        The_Sql = "SELECT " & Conjunto_com_valores & " FROM tb02Ferias WHERE CodigoFeria = ?"
        The_Sql = The_Sql
        Cmd1.CommandText = The_Sql
        Cmd1.CommandType = CommandType.Text
        Cmd1.Connection = Con1
        Cmd1.Parameters.AddWithValue("?", If(Codigo_Funcao_Funcionario50, ""))
        Dim Dr1 As OleDb.OleDbDataReader = Cmd1.ExecuteReader
        If Not Dr1.Read() Then
            Con1.Close()
            Return Nothing
        End If

        Dim Ferias As New FeriasFuncionario(String_de_conexao_local80)
        ' Numero is the list position set by LISTAR_FERIAS_DE_FUNCIONARIOS_RESUMIDOS, so a single
        ' loaded record gets 0 here.
        Ferias.Numero = Nothing
        ' The indexes follow the column order of the SELECT list. GetString and GetBoolean throw
        ' when a column holds NULL, so a record with no Comentario, for example, cannot be loaded.
        Ferias.Codigo_Feria = Dr1.GetString(0)
        Ferias.Codigo_Funcionario = Dr1.GetString(1)
        Ferias.Data_Inicio = Dr1.GetDateTime(2)
        Ferias.Data_Fim = Dr1.GetDateTime(3)
        Ferias.Comentario = Dr1.GetString(4)
        Ferias.Suspensas = Dr1.GetBoolean(5)
        ' The name lookup runs while this connection and its reader are still open.
        Ferias.Nome_Funcionario = New_Funcionario.BUSCAR_NOME_DE_UM_FUNCIONARIO_por_codigo_funcionario(Ferias.Codigo_Funcionario)

        Con1.Close()

        Return Ferias
    End Function


    ''' <summary>
    ''' Returns every holiday of one employee, or an empty list when none match. Numero counts from
    ''' 0 in the order the reader returns rows, and the SQL has no ORDER BY, so the third row read
    ''' gets 2 whatever its dates.
    ''' </summary>
    Public Function LISTAR_FERIAS_DE_FUNCIONARIOS_RESUMIDOS(Codigo_Funcionario50 As String) As List(Of FeriasFuncionario)

        Dim Con1 As OleDb.OleDbConnection = New OleDb.OleDbConnection
        Dim Cmd1 As OleDb.OleDbCommand = New OleDb.OleDbCommand
        Con1.ConnectionString = String_de_conexao_local80
        Con1.Open()
        Dim Nomes_dos_campos_em_Sql, Antes_do_valores, Conjunto_com_valores As String

        Nomes_dos_campos_em_Sql = "CodigoFeria, CodigoFuncionario, DataInicio, DataFim, Comentario, Suspensa"

        Antes_do_valores = ""
        Conjunto_com_valores = Nomes_dos_campos_em_Sql & Antes_do_valores
        Dim The_Sql As String
        The_Sql = "SELECT " & Conjunto_com_valores & " FROM tb02Ferias WHERE CodigoFuncionario = ?"
        The_Sql = The_Sql
        Cmd1.CommandText = The_Sql
        Cmd1.CommandType = CommandType.Text
        Cmd1.Connection = Con1
        Cmd1.Parameters.AddWithValue("?", If(Codigo_Funcionario50, ""))
        Dim Dr1 As OleDb.OleDbDataReader = Cmd1.ExecuteReader
        Dim List_Ferias As New List(Of FeriasFuncionario)
        Dim Numero As Integer = 0
        ' One Funcionario instance serves the name lookup for every row.
        Dim New_Funcionario As New Funcionario(String_de_conexao_local80)


        While Dr1.Read
            Dim Ferias As New FeriasFuncionario(String_de_conexao_local80)
            Ferias.Numero = Numero
            Ferias.Codigo_Feria = Dr1.GetString(0)
            Dim Codigo_Funcionario As String = Dr1.GetString(1)
            Ferias.Data_Inicio = Dr1.GetDateTime(2)
            Ferias.Data_Fim = Dr1.GetDateTime(3)
            Ferias.Comentario = Dr1.GetString(4)
            Ferias.Suspensas = Dr1.GetBoolean(5)

            Ferias.Nome_Funcionario = New_Funcionario.BUSCAR_NOME_DE_UM_FUNCIONARIO_por_codigo_funcionario(Codigo_Funcionario)

            List_Ferias.Add(Ferias)
            Numero = Numero + 1
        End While
        Con1.Close()
        Return List_Ferias
    End Function


    ''' <summary>
    ''' Returns True when at least one unsuspended holiday of the employee covers the given moment,
    ''' both ends inclusive. For a holiday from 1 to 10 March, 10 March at midnight gives a count of
    ''' 1 and True, and 11 March gives 0 and False.
    ''' </summary>
    Public Function ESTE_FUNCIONARIO_ESTA_DE_FERIA_HOJE(Codigo_Funcao_Funcionario50 As String, Data_Actual50 As DateTime) As Boolean

        Dim Con1 As OleDb.OleDbConnection = New OleDb.OleDbConnection
        Dim Cmd1 As OleDb.OleDbCommand = New OleDb.OleDbCommand
        Con1.ConnectionString = String_de_conexao_local80
        Con1.Open()
        ' Data_Actual50 is written into the SQL as text in the current culture's format, including
        ' any time part, and CDATE parses it again. For example, 10 March at 09:00 is later than a
        ' DataFim of 10 March at midnight, so that last day does not match.
        Dim Parte1 As String = "CDATE(DataInicio) <= CDATE('" & Data_Actual50 & "') and CDATE(DataFim) >= CDATE('" & Data_Actual50 & "') and Suspensa = False and CodigoFuncionario = ?"

        Dim The_Sql As String = "SELECT COUNT(CodigoFeria) FROM tb02Ferias WHERE " & Parte1 & ""
        The_Sql = The_Sql
        Cmd1.CommandText = The_Sql
        Cmd1.CommandType = CommandType.Text
        Cmd1.Connection = Con1
        Cmd1.Parameters.AddWithValue("?", If(Codigo_Funcao_Funcionario50, ""))
        Dim Dr1 As OleDb.OleDbDataReader = Cmd1.ExecuteReader
        ' COUNT always returns exactly one row, so Read is not checked before GetInt32.
        Dr1.Read()

        Dim Colunas_encontradas As Integer = Dr1.GetInt32(0)

        Con1.Close()

        If Colunas_encontradas >= 1 Then
            Return True
        Else
            Return False
        End If

    End Function


End Class
