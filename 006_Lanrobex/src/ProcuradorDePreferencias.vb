' Reads and writes named settings kept in OLE DB tables, one table per value type. Doubles are in
' tb00PreferenciasGerais, integers in tbConfVariveisInteiras, booleans in tbConfVariveisBoleanas,
' text in tbConfVariaveisstring, longer text in tbConfVariaveisStringRich and dates in
' tbConfVariveisDatas, with rows keyed by Nome and some grouped by Grupo. The connection string
' given to the constructor is the only state. Every method opens its own OleDbConnection from it,
' runs one command and closes it, so the methods can be called in any order. Reads fall back to a
' default when a row is missing or unreadable, and writes return True only when at least one row
' is reported changed.
Imports System.Data.OleDb
Imports System.Windows.Forms
Public Class ProcuradorDePreferencias
    ''' <summary>
    ''' Connection string captured once by the constructor and reused by every method to open a
    ''' fresh connection.
    ''' </summary>
    Private Property String_de_conexao_local80 As String
    Sub New(ByVal String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub
    ''' <summary>
    ''' Looks up Valor for the given Nome and returns it as a Double, or 0 after showing a message
    ''' box when the row is absent or cannot be read as a Double.
    ''' </summary>
    Public Function BUSCAR_VALO_DE_UMA_PREFERENCIA_DOUBLE(Nome_da_Preferencia50 As String) As Double
        Dim Cnn As New OleDbConnection
        Dim Cmd As New OleDbCommand
        Cnn.ConnectionString = String_de_conexao_local80
        Cnn.Open()

        Dim Sql As String

        ' OLE DB binds parameters by position, not by name, so the single ? here takes the first
        ' value added below.
        Sql = "SELECT Valor FROM tb00PreferenciasGerais where Nome = ?"
        Sql = Sql
        Cmd.CommandText = Sql
        ' A Nothing name is replaced by an empty string so the parameter always carries a value;
        ' it then matches only a row whose Nome is empty.
        Cmd.Parameters.AddWithValue("?", If(Nome_da_Preferencia50, ""))
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Cnn

        Dim reader = Cmd.ExecuteReader()

        ' The Boolean from Read is ignored; when no row matches, the reader stays before any data
        ' and GetDouble below throws, which sends control to the Catch.
        reader.Read()

        Dim Number As Double = 0


        Try
            ' GetDouble does no conversion, so it succeeds only when the provider reports Valor as
            ' a Double; a NULL, another column type or a missing row all give 0 plus the message.
            Number = reader.GetDouble(0)
        Catch ex As Exception
            MessageBox.Show("A variável " & Nome_da_Preferencia50 & " não foi encontrada!")
            Number = 0
        End Try

        Cnn.Close()
        Return Number
    End Function

    ''' <summary>
    ''' Writes a new Double into tb00PreferenciasGerais and returns True when at least one row with
    ''' that Nome was reported changed.
    ''' </summary>
    Public Function ACTUALIZAR_PREFERENCIA_double(Nome_da_Constante50 As String, Novo_Valor50 As Double) As Boolean
        Dim Aultado As Boolean = False

        Dim Cnn As New OleDbConnection
        Dim Cmd As New OleDbCommand
        Cnn.ConnectionString = String_de_conexao_local80
        Cnn.Open()
        Dim Sql As String
        Sql = "UPDATE tb00PreferenciasGerais SET Valor= ? where Nome = ?"
        Cmd.CommandText = Sql
        ' Parameter order must follow the placeholders: value first, then name. The Double is sent
        ' as the text CStr produces, so the database side has to accept that text for Valor.
        Cmd.Parameters.AddWithValue("?", CStr(Novo_Valor50))
        Cmd.Parameters.AddWithValue("?", If(Nome_da_Constante50, ""))
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Cnn
        ' ExecuteReader is used on an UPDATE only to get RecordsAffected, the count of changed
        ' rows; it is read before the connection is closed.
        Dim DR As OleDbDataReader = Cmd.ExecuteReader()
        Dim linhas_afectadas As Integer = DR.RecordsAffected
        Cnn.Close()
        ' The empty branch leaves Aultado False when 0 rows changed; 1 or more, e.g. two rows
        ' sharing the same Nome, give True.
        If linhas_afectadas < 1 Then

        Else
            Aultado = True
        End If
        Return Aultado
    End Function
    ''' <summary>
    ''' Same steps as the Double update, but the Integer is bound directly rather than as text,
    ''' against the table that BUSCAR_VALO_DE_UMA_PREFERENCIA_INTEIRAS reads.
    ''' </summary>
    Public Function ACTUALIZAR_PREFERENCIA_Inteiras(Nome_da_Constante50 As String, Novo_Valor50 As Integer) As Boolean
        Dim Aultado As Boolean = False
        Dim Cnn As New OleDbConnection
        Dim Cmd As New OleDbCommand
        Cnn.ConnectionString = String_de_conexao_local80
        Cnn.Open()
        Dim Sql As String
        Sql = "UPDATE tbConfVariveisInteiras SET Valor= ? where Nome = ?"
        Cmd.CommandText = Sql
        Cmd.Parameters.AddWithValue("?", Novo_Valor50)
        Cmd.Parameters.AddWithValue("?", If(Nome_da_Constante50, ""))
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Cnn
        Dim DR As OleDbDataReader = Cmd.ExecuteReader()
        Dim linhas_afectadas As Integer = DR.RecordsAffected
        Cnn.Close()
        If linhas_afectadas < 1 Then
        Else
            Aultado = True
        End If
        Return Aultado
    End Function
    ''' <summary>
    ''' Reads a flag from tbConfVariveisBoleanas, returning False when no row matches.
    ''' </summary>
    Public Function BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana(Nome_da_Preferencia50 As String) As Boolean
        Dim Cnn As New OleDbConnection
        Dim Cmd As New OleDbCommand
        Cnn.ConnectionString = String_de_conexao_local80
        Cnn.Open()
        Dim Sql As String
        Sql = "SELECT Valor FROM tbConfVariveisBoleanas where Nome = ?"
        Sql = Sql
        Cmd.CommandText = Sql
        Cmd.Parameters.AddWithValue("?", If(Nome_da_Preferencia50, ""))
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Cnn
        Dim READER As OleDbDataReader = Cmd.ExecuteReader()
        ' With no matching row READER(0) throws, so the Catch below also covers a setting that
        ' does not exist.
        READER.Read()
        ' The field is converted to Boolean inside the Try, so text such as "True" is accepted and
        ' a value that cannot be converted gives False.
        Dim Valor As Boolean = False
        Try
            Valor = READER(0)
        Catch ex As Exception
            Valor = False
        End Try
        Cnn.Close()
        Return Valor
    End Function
    ''' <summary>
    ''' Reads text from tbConfVariaveisstring; "Vazio" comes back both when no row matches and when
    ''' Valor is NULL or not a string, so callers cannot tell those cases from a stored "Vazio".
    ''' </summary>
    Public Function BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING(Nome_da_Preferencia50 As String) As String
        Dim Cnn As New OleDbConnection
        Dim Cmd As New OleDbCommand
        Cnn.ConnectionString = String_de_conexao_local80
        Cnn.Open()
        Dim Sql As String
        Sql = "SELECT Valor FROM tbConfVariaveisstring where Nome = ?"
        Sql = Sql
        Cmd.CommandText = Sql
        Cmd.Parameters.AddWithValue("?", If(Nome_da_Preferencia50, ""))
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Cnn
        Dim READER As OleDbDataReader = Cmd.ExecuteReader()
        READER.Read()
        Dim Valor As String = "Vazio"
        Try
            Valor = READER.GetString(0)
        Catch ex As Exception
            Valor = "Vazio"
        End Try
        Cnn.Close()
        Return Valor
    End Function

    ''' <summary>
    ''' Counts rows in the named table whose Nome matches and returns True for one or more.
    ''' NomeTabela50 goes into the SQL text as written, so it must be the exact name of a table with
    ''' a Nome column; only the setting name is a parameter.
    ''' </summary>
    Public Function ESTA_VARIAVEL_EXISTE(NomeTabela50 As String, Nome_da_Preferencia50 As String) As Boolean
        Dim Cnn As New OleDbConnection
        Dim Cmd As New OleDbCommand
        Cnn.ConnectionString = String_de_conexao_local80
        Cnn.Open()
        Dim Sql As String
        Sql = "SELECT COUNT(Nome) FROM " & NomeTabela50 & " where Nome = ?"
        Sql = Sql
        Cmd.CommandText = Sql
        Cmd.Parameters.AddWithValue("?", If(Nome_da_Preferencia50, ""))
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Cnn
        Dim READER As OleDbDataReader = Cmd.ExecuteReader()
        ' COUNT yields exactly one row, so this Read finds a row even when nothing matches, and
        ' Item(0) is then 0.
        READER.Read()
        Dim Quantos As Integer = READER.Item(0)
        Cnn.Close()
        Return Quantos > 0
    End Function

    ''' <summary>
    ''' Returns Valor from tbConfVariaveisStringRich without converting it.
    ''' </summary>
    Public Function BUSCAR_VALO_DE_UMA_PREFERENCIA_OBJECTO(Nome_da_Preferencia50 As String) As Object
        Dim Cnn As New OleDbConnection
        Dim Cmd As New OleDbCommand
        Cnn.ConnectionString = String_de_conexao_local80
        Cnn.Open()
        Dim Sql As String
        Sql = "SELECT Valor FROM tbConfVariaveisStringRich where Nome = ?"
        Sql = Sql
        Cmd.CommandText = Sql
        Cmd.Parameters.AddWithValue("?", If(Nome_da_Preferencia50, ""))
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Cnn
        Dim READER As OleDbDataReader = Cmd.ExecuteReader()
        READER.Read()
        Dim Valor As Object = "Vazio"
        Try
            ' The indexer does not throw on NULL, so a NULL Valor comes back as DBNull.Value; only
            ' a missing row reaches the Catch and yields "Vazio".
            Valor = READER(0)
        Catch ex As Exception
            Valor = "Vazio"
        End Try
        Cnn.Close()
        Return Valor
    End Function
    ''' <summary>
    ''' Reads an Integer; GetInt32 needs the column to be a 32-bit integer, and a type mismatch,
    ''' NULL or missing row gives 0.
    ''' </summary>
    Public Function BUSCAR_VALO_DE_UMA_PREFERENCIA_INTEIRAS(Nome_da_Preferencia50 As String) As Integer
        Dim Cnn As New OleDbConnection
        Dim Cmd As New OleDbCommand
        Cnn.ConnectionString = String_de_conexao_local80
        Cnn.Open()
        Dim Sql As String
        Sql = "SELECT Valor FROM tbConfVariveisInteiras where Nome = ?"
        Sql = Sql
        Cmd.CommandText = Sql
        Cmd.Parameters.AddWithValue("?", If(Nome_da_Preferencia50, ""))
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Cnn
        Dim READER As OleDbDataReader = Cmd.ExecuteReader()
        READER.Read()
        Dim Valor As Integer = 0
        Try
            Valor = READER.GetInt32(0)
        Catch ex As Exception
            Valor = 0
        End Try
        Cnn.Close()
        Return Valor
    End Function
    ''' <summary>
    ''' Writes a Boolean flag and returns directly from each branch, with the same at-least-one-row
    ''' rule as the other updates.
    ''' </summary>
    Public Function ACTUALIZAR_PREFERENCIA_booleana(Nome_da_Constante50 As String, Novo_Valor50 As Boolean) As Boolean
        Dim Cnn As New OleDbConnection
        Dim Cmd As New OleDbCommand
        Cnn.ConnectionString = String_de_conexao_local80
        Cnn.Open()
        Dim Sql As String
        Sql = "UPDATE tbConfVariveisBoleanas SET Valor= ? where Nome = ?"
        Cmd.CommandText = Sql
        Cmd.Parameters.AddWithValue("?", Novo_Valor50)
        Cmd.Parameters.AddWithValue("?", If(Nome_da_Constante50, ""))
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Cnn
        Dim DR As OleDbDataReader = Cmd.ExecuteReader()
        Dim linhas_afectadas As Integer = DR.RecordsAffected
        Cnn.Close()
        If linhas_afectadas < 1 Then
            Return (False)
        Else
            Return (True)
        End If
    End Function
    ''' <summary>
    ''' Text update; a Nothing value is stored as an empty string.
    ''' </summary>
    Public Function ACTUALIZAR_PREFERENCIA_STRING(Nome_da_Constante50 As String, Novo_Valor50 As String) As Boolean
        Dim Aultado As Boolean = False
        Dim Cnn As New OleDbConnection
        Dim Cmd As New OleDbCommand
        Cnn.ConnectionString = String_de_conexao_local80
        Cnn.Open()
        Dim Sql As String
        Sql = "UPDATE tbConfVariaveisstring SET Valor= ? where Nome = ?"
        Cmd.CommandText = Sql
        Cmd.Parameters.AddWithValue("?", If(Novo_Valor50, ""))
        Cmd.Parameters.AddWithValue("?", If(Nome_da_Constante50, ""))
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Cnn
        Dim DR As OleDbDataReader = Cmd.ExecuteReader()
        Dim linhas_afectadas As Integer = DR.RecordsAffected
        Cnn.Close()
        If linhas_afectadas < 1 Then

        Else
            Aultado = True
        End If
        Return Aultado
    End Function
    ''' <summary>
    ''' Sets every row of one Grupo in tbConfVariaveisstring to the same text; e.g. a group of three
    ''' rows is changed in one statement and returns True, while a group with no rows returns False.
    ''' </summary>
    Public Function ZERRAR_GRUPO_DE_PREFERENCIAS_STRING(Nome_grupo50 As String, Novo_Valor50 As String) As Boolean
        Dim Aultado As Boolean = False
        Dim Cnn As New OleDbConnection
        Dim Cmd As New OleDbCommand
        Cnn.ConnectionString = String_de_conexao_local80
        Cnn.Open()
        Dim Sql As String
        Sql = "UPDATE tbConfVariaveisstring SET Valor= ? where Grupo = ?"
        Cmd.CommandText = Sql
        Cmd.Parameters.AddWithValue("?", If(Novo_Valor50, ""))
        Cmd.Parameters.AddWithValue("?", If(Nome_grupo50, ""))
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Cnn
        Dim DR As OleDbDataReader = Cmd.ExecuteReader()
        Dim linhas_afectadas As Integer = DR.RecordsAffected
        Cnn.Close()
        If linhas_afectadas < 1 Then

        Else
            Aultado = True
        End If
        Return Aultado
    End Function
    ''' <summary>
    ''' Writes to tbConfVariaveisStringRich, the table BUSCAR_VALO_DE_UMA_PREFERENCIA_OBJECTO reads.
    ''' </summary>
    Public Function ACTUALIZAR_PREFERENCIA_STRING_BIG(Nome_da_Constante50 As String, Novo_Valor50 As Object) As Boolean
        Dim Aultado As Boolean = False
        Dim Cnn As New OleDbConnection
        Dim Cmd As New OleDbCommand
        Cnn.ConnectionString = String_de_conexao_local80
        Cnn.Open()
        Dim Sql As String
        Sql = "UPDATE tbConfVariaveisStringRich SET Valor= ? where Nome = ?"
        Cmd.CommandText = Sql
        ' Concatenating with "" turns Nothing into "" and any other object into its string form,
        ' e.g. 12 becomes "12", before CStr.
        Cmd.Parameters.AddWithValue("?", CStr(Novo_Valor50 & ""))
        Cmd.Parameters.AddWithValue("?", If(Nome_da_Constante50, ""))
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Cnn
        Dim DR As OleDbDataReader = Cmd.ExecuteReader()
        Dim linhas_afectadas As Integer = DR.RecordsAffected
        Cnn.Close()
        If linhas_afectadas < 1 Then

        Else
            Aultado = True
        End If
        Return Aultado
    End Function
    ''' <summary>
    ''' Group-wide form of the rich-text update, matching rows by Grupo instead of Nome.
    ''' </summary>
    Public Function ZERRAR_PREFERENCIAS_BIG(Nome_grupo50 As String, Novo_Valor50 As Object) As Boolean
        Dim Aultado As Boolean = False
        Dim Cnn As New OleDbConnection
        Dim Cmd As New OleDbCommand
        Cnn.ConnectionString = String_de_conexao_local80
        Cnn.Open()
        Dim Sql As String
        Sql = "UPDATE tbConfVariaveisStringRich SET Valor= ? where Grupo = ?"
        Cmd.CommandText = Sql
        Cmd.Parameters.AddWithValue("?", CStr(Novo_Valor50 & ""))
        Cmd.Parameters.AddWithValue("?", If(Nome_grupo50, ""))
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Cnn
        Dim DR As OleDbDataReader = Cmd.ExecuteReader()
        Dim linhas_afectadas As Integer = DR.RecordsAffected
        Cnn.Close()
        If linhas_afectadas < 1 Then

        Else
            Aultado = True
        End If
        Return Aultado
    End Function

    ''' <summary>
    ''' Sets every boolean in group 'Inicializacao' to False; the group and value are fixed in the
    ''' SQL, so no parameters are bound.
    ''' </summary>
    Public Function ZERRAR_PREFERENCIAS_BOOLEANAS() As Boolean
        Dim Aultado As Boolean = False
        Dim Cnn As New OleDbConnection
        Dim Cmd As New OleDbCommand
        Cnn.ConnectionString = String_de_conexao_local80
        Cnn.Open()
        Dim Sql As String
        Sql = "UPDATE tbConfVariveisBoleanas SET Valor= False where Grupo = 'Inicializacao'"
        Cmd.CommandText = Sql
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Cnn
        Dim DR As OleDbDataReader = Cmd.ExecuteReader()
        Dim linhas_afectadas As Integer = DR.RecordsAffected
        Cnn.Close()
        If linhas_afectadas < 1 Then

        Else
            Aultado = True
        End If
        Return Aultado
    End Function

    ''' <summary>
    ''' Counterpart for group 'AutoActivas', setting each of its flags to True.
    ''' </summary>
    Public Function ZERRAR_PREFERENCIAS_BOOLEANAS_ACTIVAS1() As Boolean
        Dim Aultado As Boolean = False
        Dim Cnn As New OleDbConnection
        Dim Cmd As New OleDbCommand
        Cnn.ConnectionString = String_de_conexao_local80
        Cnn.Open()
        Dim Sql As String
        Sql = "UPDATE tbConfVariveisBoleanas SET Valor= True where Grupo = 'AutoActivas'"
        Cmd.CommandText = Sql
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Cnn
        Dim DR As OleDbDataReader = Cmd.ExecuteReader()
        Dim linhas_afectadas As Integer = DR.RecordsAffected
        Cnn.Close()
        If linhas_afectadas < 1 Then

        Else
            Aultado = True
        End If
        Return Aultado
    End Function
    ''' <summary>
    ''' Stamps every row of group 'Inicializacao' in tbConfVariveisDatas with the current date and
    ''' time.
    ''' </summary>
    Public Function ZERRAR_PREFERENCIAS_DATAS() As Boolean
        ' Now is read once, so all rows in the group get the same timestamp.
        Dim Novo_Valor As Date = Now
        Dim Aultado As Boolean = False
        Dim Cnn As New OleDbConnection
        Dim Cmd As New OleDbCommand
        Cnn.ConnectionString = String_de_conexao_local80
        Cnn.Open()
        Dim Sql As String
        Dim COND As String = " where Grupo = 'Inicializacao'"
        ' The Date is turned into text by string concatenation and parsed back by CDATE inside the
        ' SQL, so that text has to be in a form CDATE accepts.
        Sql = "UPDATE tbConfVariveisDatas SET Valor= CDATE('" & Novo_Valor & "')" & COND & ""
        Cmd.CommandText = Sql
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Cnn
        Dim DR As OleDbDataReader = Cmd.ExecuteReader()
        Dim linhas_afectadas As Integer = DR.RecordsAffected
        Cnn.Close()
        If linhas_afectadas < 1 Then

        Else
            Aultado = True
        End If
        Return Aultado
    End Function
End Class
