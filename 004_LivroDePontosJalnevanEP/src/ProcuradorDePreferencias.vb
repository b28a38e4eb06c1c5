''' <summary>
''' Reads and writes named preference values kept in four database tables through OleDb, with one
''' table per value type: doubles in tb00PreferenciasGerais, integers in tbConfVariveisInteiras,
''' booleans in tbConfVariveisBoleanas and strings in tbConfVariaveisstring. Each shared method
''' opens its own connection from String_de_Conexao, runs one parameterized statement keyed on Nome,
''' and closes that connection, so calls share no state and need no set order. The lookups return
''' the Valor of the first matching row, and the updates return True when at least one row changed.
''' A value must be read back with the method for the same type, because each read and update pair
''' targets only its own table.
''' </summary>
Public Class ProcuradorDePreferencias

    ''' <summary>
    ''' Returns the double Valor stored under the given name in tb00PreferenciasGerais.
    ''' </summary>
    Public Shared Function BUSCAR_VALO_DE_UMA_PREFERENCIA_DOUBLE(ByVal Nome_da_Preferencia50 As String) As Double
        Dim BD_Connection As New OleDb.OleDbConnection
        Dim Comando As New OleDb.OleDbCommand
        Dim select_clause As String
        Dim reader As OleDb.OleDbDataReader
        Dim Resultado As Double

        'Abrir conexao com banco de dados
        BD_Connection.ConnectionString = String_de_Conexao
        BD_Connection.Open()

        'Retorna resultado da consulta
        select_clause = "SELECT Valor FROM tb00PreferenciasGerais where Nome = ?"
        Comando.CommandText = select_clause
        Comando.CommandType = CommandType.Text
        Comando.Connection = BD_Connection
        ' The OleDb provider fills the ? placeholders by position, not by the "@Nome" label, so
        ' this single parameter fills the single ?. A name of Nothing is sent as an empty string.
        Comando.Parameters.AddWithValue("@Nome", If(Nome_da_Preferencia50, String.Empty))

        'Executa comando
        Try
        reader = Comando.ExecuteReader()
        ' Only the first matching row is read. If no row matches, Read returns False and GetDouble
        ' throws, but the Finally block still closes the connection before the exception
        ' propagates.
        reader.Read()
        ' GetDouble does not convert, so Valor must come back as a double. Any other column type
        ' raises InvalidCastException.
        Resultado = reader.GetDouble(0)
        Finally
            BD_Connection.Close()
        End Try

        Return Resultado
    End Function

    ''' <summary>
    ''' Writes a double into tb00PreferenciasGerais, the same table that
    ''' BUSCAR_VALO_DE_UMA_PREFERENCIA_DOUBLE reads.
    ''' </summary>
    Public Shared Function ACTUALIZAR_PREFERENCIA_double(ByVal Nome_da_Constante50 As String, ByVal Novo_Valor50 As Double) As Boolean
        Dim Resultado As Boolean = False

        'Conexao
        Dim BD_Connection As New OleDb.OleDbConnection
        Dim Comando As New OleDb.OleDbCommand
        BD_Connection.ConnectionString = String_de_Conexao
        BD_Connection.Open()

        'Formula Query
        Dim Update_QUERY As String
        Update_QUERY = "UPDATE tb00PreferenciasGerais SET Valor= ? where Nome = ?"

        'Executa comando
        Comando.CommandText = Update_QUERY
        Comando.CommandType = CommandType.Text
        Comando.Connection = BD_Connection
        ' Parameters must be added in the order of the ? marks, with Valor before Nome. If these
        ' two lines were swapped, the number would be matched against Nome in the WHERE clause.
        Comando.Parameters.AddWithValue("@Valor", Novo_Valor50)
        Comando.Parameters.AddWithValue("@Nome", If(Nome_da_Constante50, String.Empty))

        ' ExecuteReader runs the UPDATE here so that RecordsAffected can report how many rows the
        ' statement changed.
        Dim reader As OleDb.OleDbDataReader = Comando.ExecuteReader()
        Dim Casos_Afectados As Integer
        Casos_Afectados = reader.RecordsAffected()

        BD_Connection.Close()

        ' The result is True for one or more changed rows. A name found once gives 1 and True,
        ' while an unknown name gives 0 and False, because an update never inserts a missing
        ' preference.
        If Not Casos_Afectados < 1 Then
            'Update Bem feito
            Resultado = True
        End If

        'Retorna Resultado
        Return Resultado
    End Function
    ''' <summary>
    ''' Integer counterpart that writes to tbConfVariveisInteiras, the table
    ''' BUSCAR_VALO_DE_UMA_PREFERENCIA_INTEIRAS reads.
    ''' </summary>
    Public Shared Function ACTUALIZAR_PREFERENCIA_Inteiras(ByVal Nome_da_Constante50 As String, ByVal Novo_Valor50 As Integer) As Boolean
        Dim Resultado As Boolean = False

        'Conexao
        Dim BD_Connection As New OleDb.OleDbConnection
        Dim Comando As New OleDb.OleDbCommand
        BD_Connection.ConnectionString = String_de_Conexao
        BD_Connection.Open()

        'Formula Query
        Dim Update_QUERY As String
        Update_QUERY = "UPDATE tbConfVariveisInteiras SET Valor= ? where Nome = ?"

        'Executa comando
        Comando.CommandText = Update_QUERY
        Comando.CommandType = CommandType.Text
        Comando.Connection = BD_Connection
        ' Keeps the same positional order as the double update, with Valor first and Nome second.
        Comando.Parameters.AddWithValue("@Valor", Novo_Valor50)
        Comando.Parameters.AddWithValue("@Nome", If(Nome_da_Constante50, String.Empty))

        Dim reader As OleDb.OleDbDataReader = Comando.ExecuteReader()
        Dim Casos_Afectados As Integer
        Casos_Afectados = reader.RecordsAffected()

        BD_Connection.Close()

        If Not Casos_Afectados < 1 Then
            'Update Bem feito
            Resultado = True
        End If

        'Retorna Resultado
        Return Resultado
    End Function


    ''' <summary>
    ''' Returns the boolean Valor for a name from tbConfVariveisBoleanas, and fails the same way as
    ''' the double lookup when the name is absent.
    ''' </summary>
    Public Shared Function BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana1(ByVal Nome_da_Preferencia50 As String) As Boolean
        Dim BD_Connection As New OleDb.OleDbConnection
        Dim Comando As New OleDb.OleDbCommand
        Dim select_clause As String
        Dim reader As OleDb.OleDbDataReader
        ' Resultado is a String, so the Boolean from GetBoolean is held as text such as "True" and
        ' converted back to True when the function returns its Boolean.
        Dim Resultado As String

        'Abrir conexao com banco de dados
        BD_Connection.ConnectionString = String_de_Conexao
        BD_Connection.Open()

        'Retorna resultado da consulta
        select_clause = "SELECT Valor FROM tbConfVariveisBoleanas where Nome = ?"
        Comando.CommandText = select_clause
        Comando.CommandType = CommandType.Text
        Comando.Connection = BD_Connection
        Comando.Parameters.AddWithValue("@Nome", If(Nome_da_Preferencia50, String.Empty))

        'Executa comando
        Try
        reader = Comando.ExecuteReader()
        reader.Read()
        Resultado = reader.GetBoolean(0)
        Finally
            BD_Connection.Close()
        End Try

        Return Resultado
    End Function

    ''' <summary>
    ''' Returns the string Valor for a name from tbConfVariaveisstring. GetString throws if that
    ''' Valor is a database null.
    ''' </summary>
    Public Shared Function BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING(ByVal Nome_da_Preferencia50 As String) As String
        Dim BD_Connection As New OleDb.OleDbConnection
        Dim Comando As New OleDb.OleDbCommand
        Dim select_clause As String
        Dim reader As OleDb.OleDbDataReader
        Dim Resultado As String

        'Abrir conexao com banco de dados
        BD_Connection.ConnectionString = String_de_Conexao
        BD_Connection.Open()

        'Retorna resultado da consulta
        select_clause = "SELECT Valor FROM tbConfVariaveisstring where Nome = ?"
        Comando.CommandText = select_clause
        Comando.CommandType = CommandType.Text
        Comando.Connection = BD_Connection
        Comando.Parameters.AddWithValue("@Nome", If(Nome_da_Preferencia50, String.Empty))

        'Executa comando
        Try
        reader = Comando.ExecuteReader()
        reader.Read()
        Resultado = reader.GetString(0)
        Finally
            BD_Connection.Close()
        End Try

        Return Resultado
    End Function

    ''' <summary>
    ''' Returns the integer Valor for a name from tbConfVariveisInteiras, the table that
    ''' ACTUALIZAR_PREFERENCIA_Inteiras writes.
    ''' </summary>
    Public Shared Function BUSCAR_VALO_DE_UMA_PREFERENCIA_INTEIRAS(ByVal Nome_da_Preferencia50 As String) As Integer
        Dim BD_Connection As New OleDb.OleDbConnection
        Dim Comando As New OleDb.OleDbCommand
        Dim select_clause As String
        Dim reader As OleDb.OleDbDataReader
        Dim Resultado As Integer

        'Abrir conexao com banco de dados
        BD_Connection.ConnectionString = String_de_Conexao
        BD_Connection.Open()

        'Retorna resultado da consulta
        select_clause = "SELECT Valor FROM tbConfVariveisInteiras where Nome = ?"
        Comando.CommandText = select_clause
        Comando.CommandType = CommandType.Text
        Comando.Connection = BD_Connection
        Comando.Parameters.AddWithValue("@Nome", If(Nome_da_Preferencia50, String.Empty))

        'Executa comando
        Try
        reader = Comando.ExecuteReader()
        reader.Read()
        ' GetInt32 requires a 32-bit integer column. A value stored as another numeric type raises
        ' an exception instead of being converted.
        Resultado = reader.GetInt32(0)
        Finally
            BD_Connection.Close()
        End Try

        Return Resultado
    End Function

    ''' <summary>
    ''' Boolean update that follows the same rules as the other updates but returns straight from
    ''' each branch. For example, 0 affected rows gives False.
    ''' </summary>
    Public Shared Function ACTUALIZAR_PREFERENCIA_booleana(ByVal Nome_da_Constante50 As String, ByVal Novo_Valor50 As Boolean) As Boolean
        'Conexao
        Dim BD_Connection As New OleDb.OleDbConnection
        Dim Comando As New OleDb.OleDbCommand
        BD_Connection.ConnectionString = String_de_Conexao
        BD_Connection.Open()

        'Formula Query
        Dim Update_QUERY As String
        Update_QUERY = "UPDATE tbConfVariveisBoleanas SET Valor= ? where Nome = ?"

        'Executa comando
        Comando.CommandText = Update_QUERY
        Comando.CommandType = CommandType.Text
        Comando.Connection = BD_Connection
        ' The Boolean goes in as the first positional parameter to match the first ? after SET.
        Comando.Parameters.AddWithValue("@Valor", Novo_Valor50)
        Comando.Parameters.AddWithValue("@Nome", If(Nome_da_Constante50, String.Empty))

        Dim reader As OleDb.OleDbDataReader = Comando.ExecuteReader()
        Dim Casos_Afectados As Integer
        Casos_Afectados = reader.RecordsAffected()

        BD_Connection.Close()

        If Not Casos_Afectados < 1 Then
            'Update Bem feito
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Writes a string Valor into tbConfVariaveisstring, the table the string lookup reads.
    ''' </summary>
    Public Shared Function ACTUALIZAR_PREFERENCIA_STRING(ByVal Nome_da_Constante50 As String, ByVal Novo_Valor50 As String) As Boolean
        Dim Resultado As Boolean = False

        'Conexao
        Dim BD_Connection As New OleDb.OleDbConnection
        Dim Comando As New OleDb.OleDbCommand
        BD_Connection.ConnectionString = String_de_Conexao
        BD_Connection.Open()


        'Formula Query
        Dim Update_QUERY As String
        Update_QUERY = "UPDATE tbConfVariaveisstring SET Valor= ? where Nome = ?"

        'Executa comando
        Comando.CommandText = Update_QUERY
        Comando.CommandType = CommandType.Text
        Comando.Connection = BD_Connection
        ' A value of Nothing is stored as an empty string rather than a database null, so
        ' BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING can still read it with GetString.
        Comando.Parameters.AddWithValue("@Valor", If(Novo_Valor50, String.Empty))
        Comando.Parameters.AddWithValue("@Nome", If(Nome_da_Constante50, String.Empty))

        Dim reader As OleDb.OleDbDataReader = Comando.ExecuteReader()
        Dim Casos_Afectados As Integer
        Casos_Afectados = reader.RecordsAffected()

        BD_Connection.Close()

        ' As in the other updates, a count of 1 or more means the named row existed and was
        ' changed.
        If Not Casos_Afectados < 1 Then
            'Update Bem feito
            Resultado = True
        End If

        'Retorna Resultado
        Return Resultado
    End Function
End Class
