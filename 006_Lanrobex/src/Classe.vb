' Reads the class table tb09Classes through OLE DB. It maps a numeric Classe code to its
' Designacao text and back, and lists either column ordered by Classe. Each method opens its own
' connection from the constructor's connection string and closes it before returning, so an
' instance holds no open resource between calls. The two lookups read only the first row of their
' result. The two listings both sort by Classe, so with distinct Classe values the same index in
' each list refers to the same row.
Imports System.Data.OleDb

Public Class Classe

    ''' <summary>
    ''' Set once in the constructor and used to open a fresh connection in every method.
    ''' </summary>
    Private Property String_de_conexao_local80 As String


    Public Sub New(String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ''' <summary>
    ''' Returns the Designacao for a class code; the integer is concatenated into the SQL text, so
    ''' Classe 3 gives "... WHERE Classe = 3".
    ''' </summary>
    Public Function BUSCAR_DESIGNACAO_DA_CLASSE_POR_CLASSE(Classe50 As Integer) As String
        Dim varContaConn80 As New OleDbConnection
        Dim varContaCommand80 As New OleDbCommand
        Dim varContaDataReader80 As OleDbDataReader
        Dim Novo_codigo_da_conta80 As Integer
        Dim ComandoSQL80 As String
        varContaConn80.ConnectionString = Me.String_de_conexao_local80
        ' Open runs before the Try, so a failed Open propagates without reaching the Finally; once
        ' the connection is open, the Finally closes it on return or exception.
        varContaConn80.Open()
        Try

        ComandoSQL80 = "SELECT Designacao FROM tb09Classes WHERE Classe = " & Classe50 & ""

        varContaCommand80.CommandText = ComandoSQL80
        varContaCommand80.CommandType = CommandType.Text
        varContaCommand80.Connection = varContaConn80

        varContaDataReader80 = varContaCommand80.ExecuteReader

        ' The Read result is not checked: when no row matches, GetString below throws, and the
        ' Finally still closes the connection. GetString also throws when Designacao is DBNull.
        varContaDataReader80.Read()


        Dim ContaDoClienteActual80 As Conta = New Conta(Me.String_de_conexao_local80)

        Dim Codigo_da_conta_do_banco80 As String
        Codigo_da_conta_do_banco80 = varContaDataReader80.GetString(0)

        Return Codigo_da_conta_do_banco80
        Finally
        varContaConn80.Close()
        End Try

    End Function


    ''' <summary>
    ''' Looks up the code for a designation using a positional OLE DB parameter; a Nothing argument
    ''' is sent as an empty string, so it matches only rows whose Designacao is empty.
    ''' </summary>
    Public Function BUSCAR_CLASSE_POR_DESIGNACAO(Designacao50 As String) As String
        Dim varContaConn80 As New OleDbConnection
        Dim varContaCommand80 As New OleDbCommand
        Dim varContaDataReader80 As OleDbDataReader
        Dim Novo_codigo_da_conta80 As Integer
        Dim ComandoSQL80 As String
        varContaConn80.ConnectionString = Me.String_de_conexao_local80
        varContaConn80.Open()
        Try

        ComandoSQL80 = "SELECT Classe FROM tb09Classes WHERE Designacao = ?"

        varContaCommand80.CommandText = ComandoSQL80
        varContaCommand80.CommandType = CommandType.Text
        varContaCommand80.Connection = varContaConn80
        varContaCommand80.Parameters.AddWithValue("?", If(Designacao50, String.Empty))

        varContaDataReader80 = varContaCommand80.ExecuteReader

        varContaDataReader80.Read()


        Dim ContaDoClienteActual80 As Conta = New Conta(Me.String_de_conexao_local80)

        Dim Codigo_da_conta_do_banco80 As String
        ' GetInt32 reads the integer code, and assigning it to the String variable converts it, so
        ' code 3 is returned as "3"; with no matching row this call throws.
        Codigo_da_conta_do_banco80 = varContaDataReader80.GetInt32(0)

        Return Codigo_da_conta_do_banco80
        Finally
        varContaConn80.Close()
        End Try

    End Function

    ''' <summary>
    ''' Returns every class code in ascending order; an empty table gives an empty list.
    ''' </summary>
    Public Function LISTAR_CLASSES() As List(Of Integer)

        Dim varContaConn80 As New OleDbConnection
        Dim varContaCommand80 As New OleDbCommand
        Dim varContaDataReader80 As OleDbDataReader
        Dim Novo_codigo_da_conta80 As Integer
        Dim ComandoSQL80 As String
        varContaConn80.ConnectionString = Me.String_de_conexao_local80
        varContaConn80.Open()

        ComandoSQL80 = "SELECT Classe FROM tb09Classes ORDER BY CLASSE"

        varContaCommand80.CommandText = ComandoSQL80
        varContaCommand80.CommandType = CommandType.Text
        varContaCommand80.Connection = varContaConn80

        varContaDataReader80 = varContaCommand80.ExecuteReader


        Dim Lista_de_classes80 As New List(Of Integer)

        Dim clases As Integer = 1

        While varContaDataReader80.Read


            Lista_de_classes80.Add(varContaDataReader80.GetInt32(0))

        End While

        ' The connection is closed only after all rows are copied into the list, because the
        ' reader needs it open while reading.
        varContaConn80.Close()

        Return Lista_de_classes80

    End Function
    ''' <summary>
    ''' Returns the designations sorted by Classe, in the same order as LISTAR_CLASSES; GetString
    ''' throws if any Designacao is DBNull.
    ''' </summary>
    Public Function LISTAR_NOMES_DE_CLASSES() As List(Of String)

        Dim varContaConn80 As New OleDbConnection
        Dim varContaCommand80 As New OleDbCommand
        Dim varContaDataReader80 As OleDbDataReader
        Dim Novo_codigo_da_conta80 As Integer
        Dim ComandoSQL80 As String
        varContaConn80.ConnectionString = Me.String_de_conexao_local80
        varContaConn80.Open()
        Try

        ComandoSQL80 = "SELECT Designacao FROM tb09Classes ORDER BY CLASSE"

        varContaCommand80.CommandText = ComandoSQL80
        varContaCommand80.CommandType = CommandType.Text
        varContaCommand80.Connection = varContaConn80

        varContaDataReader80 = varContaCommand80.ExecuteReader


        Dim Lista_de_classes80 As New List(Of String)

        Dim clases As Integer = 1

        While varContaDataReader80.Read


            Lista_de_classes80.Add(varContaDataReader80.GetString(0))

        End While

        ' The list is fully built before Return, and the Finally closes the connection after the
        ' return value is set.
        Return Lista_de_classes80
        Finally
        varContaConn80.Close()
        End Try

    End Function

End Class
