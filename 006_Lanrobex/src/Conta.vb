' Manages chart-of-accounts rows in tb09Contas through OleDb: insert, update, delete, single-row
' lookups and per-class lists. It also resolves the name of an account code at any level by
' counting the dots in the code. Each method opens its own connection from the string stored at
' construction and ends with a Close call. Instances double as row objects whose four properties
' are filled by the lookups. ADD, Actualiar and the delete method report to the user through
' MessageBox. Text values travel as positional "?" parameters, and numbers are concatenated into
' the SQL.
Imports System
Imports System.Data
Imports System.Data.OleDb
Imports System.Windows.Forms
Imports Torvalor
Public Class Conta
    ''' <summary>
    ''' Typed as String although filled from an integer column, so a class read as 3 is stored as
    ''' the text "3" by implicit conversion.
    ''' </summary>
    Public Property Classe_ As String
    Public Property Conta_ As Integer
    Public Property Designacao As String
    Public Property Natureza As String
    ''' <summary>
    ''' Private and set only in the constructor; every method and every Conta created by the lookups
    ''' uses this same string.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub
    ''' <summary>
    ''' Gets the next Numeracao, inserts one row and shows the success message once the statement
    ''' has run without an exception.
    ''' </summary>
    Public Sub ADD(ByVal Classe50 As Integer, ByVal Conta50 As Integer, ByVal Designacao50 As String,
                   ByVal Natureza50 As String)
        Dim Campos, Comandosql, Valores As String
        Dim Numeracao As Integer

        ' Asks the Buscas helper for a new value of the Numeracao column of tb09Contas before the
        ' row is built.
        Numeracao = Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb09Contas", "Numeracao")
        Dim conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        conexao.ConnectionString = String_de_conexao_local80
        conexao.Open()
        Campos = "Numeracao, Classe, Conta, Designacao, Natureza"
        ' Numbers are joined into the text and the two strings stay as placeholders. For example,
        ' Numeracao 12, class 6 and account 62 give "12, 6, 62, ?, ?".
        Valores = "" & _
                 "" & Numeracao & ", " & Classe50 & ", " & Conta50 & ", " & _
                        "?, " &
                        "?" & ""
        Comandosql = "INSERT INTO tb09Contas (" & Campos & ") VALUES (" & Valores & ")"
        Comando.CommandText = Comandosql
        Comando.CommandType = CommandType.Text
        Comando.Connection = conexao
        ' OleDb binds "?" parameters by position, not by name, so Designacao must be added before
        ' Natureza to match the column list. A Nothing value is sent as an empty string.
        Comando.Parameters.AddWithValue("?", If(Designacao50, ""))
        Comando.Parameters.AddWithValue("?", If(Natureza50, ""))
        Dim leitor As OleDbDataReader = Comando.ExecuteReader
        MessageBox.Show("Conta adicionada com sucesso")
        conexao.Close()
    End Sub

    ''' <summary>
    ''' Finds the row by account number, which it never changes, and rewrites the class, designation
    ''' and name. Success means exactly one affected row; zero rows, meaning no such account, or
    ''' more than one row shows the failure message.
    ''' </summary>
    Public Sub Actualiar(ByVal Classe50 As Integer, ByVal Conta50 As Integer, ByVal Designacao50 As String,
                   ByVal Natureza50 As String)
        Dim Campos, Comandosql, Valores As String
        Dim rowsaff As Integer


        Dim conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        conexao.ConnectionString = String_de_conexao_local80
        conexao.Open()

        ' For class 6 this gives "Classe = '6', Designacao = ?, Natureza = ?", and the two
        ' parameters below fill it in order.
        Campos = "Classe = '" & Classe50 & "', Designacao = ?" & _
                ", Natureza = ?"
        Valores = "Conta = " & Conta50 & ""

        Comandosql = "UPDATE tb09Contas SET " & Campos & " WHERE " & Valores & ""
        Comando.CommandText = Comandosql
        Comando.CommandType = CommandType.Text
        Comando.Connection = conexao
        Comando.Parameters.AddWithValue("?", If(Designacao50, ""))
        Comando.Parameters.AddWithValue("?", If(Natureza50, ""))

        Dim leitor As OleDbDataReader = Comando.ExecuteReader
        ' RecordsAffected on the reader gives the UPDATE's row count, which decides the message
        ' shown below.
        rowsaff = leitor.RecordsAffected

        If (rowsaff = 1) Then
            MessageBox.Show("ACTUALIZADO!")
        Else
            MessageBox.Show("Falha ao tentar Actualizar!")
        End If

        conexao.Close()
    End Sub
    ''' <summary>
    ''' Deletes every row with this account number and shows the message after the statement runs,
    ''' whatever the number of rows removed.
    ''' </summary>
    Public Sub Eliminar_Produto_por_Codigo(ByVal Conta80 As Integer)
        Dim conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        conexao.ConnectionString = String_de_conexao_local80
        conexao.Open()

        Comando.CommandText = "DELETE FROM tb09Contas WHERE Conta = " & Conta80 & ""
        Comando.CommandType = CommandType.Text
        Comando.Connection = conexao
        Dim leitor As OleDbDataReader = Comando.ExecuteReader
        MessageBox.Show("Conta Excluída")
        conexao.Close()
    End Sub

    ''' <summary>
    ''' Reads only the first matching row. If none matches, Read returns False and the Get calls
    ''' throw, but the Finally block still closes the connection.
    ''' </summary>
    Public Function BUSCAR_UMA_CONTA(ByVal Conta50 As Integer) As Conta
        Dim SQL As String
        Dim conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        conexao.ConnectionString = String_de_conexao_local80
        conexao.Open()

        SQL = "SELECT Classe, Conta, Designacao, Natureza FROM tb09Contas WHERE Conta = " & Conta50 & ""
        Comando.CommandText = SQL
        Comando.CommandType = CommandType.Text
        Comando.Connection = conexao
        Dim leitor As OleDbDataReader = Comando.ExecuteReader
        Try
            leitor.Read()
            Dim pf As New Conta(String_de_conexao_local80)
            ' GetInt32 needs an integer column; the value is stored in the String property as
            ' text.
            pf.Classe_ = leitor.GetInt32(0)
            pf.Conta_ = leitor.GetInt32(1)
            pf.Designacao = leitor.GetString(2)
            pf.Natureza = leitor.GetString(3)
            Return pf
        Finally
            conexao.Close()
        End Try
    End Function

    ''' <summary>
    ''' Returns the account number of the first row whose designation matches exactly. With
    ''' duplicate designations, the row the provider returns first wins. No match makes GetInt32
    ''' throw after a False Read.
    ''' </summary>
    Public Function BUSCAR_CONTA_DE_UMA_CONTA_POR_DESIGNACAO(ByVal DESIGNACAO50 As String) As Integer
        Dim SQL As String
        Dim conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        conexao.ConnectionString = String_de_conexao_local80
        conexao.Open()

        SQL = "SELECT Conta FROM tb09Contas WHERE Designacao = ?"
        Comando.CommandText = SQL
        Comando.CommandType = CommandType.Text
        Comando.Connection = conexao
        Comando.Parameters.AddWithValue("?", If(DESIGNACAO50, ""))
        Dim leitor As OleDbDataReader = Comando.ExecuteReader
        Try
            leitor.Read()
            Dim pf As New Conta(String_de_conexao_local80)
            Dim NumeroDaConta As Integer
            NumeroDaConta = leitor.GetInt32(0)

            Return NumeroDaConta
        Finally
            conexao.Close()
        End Try
    End Function
    ''' <summary>
    ''' Reads the first matching row without checking Read's result, so an unknown account number
    ''' makes GetString throw.
    ''' </summary>
    Public Function BUSCAR_DESIGNACAO_DE_UMA_CONTA_POR_CONTA(ByVal Conta50 As Integer) As String
        Dim SQL As String
        Dim conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        conexao.ConnectionString = String_de_conexao_local80
        conexao.Open()

        SQL = "SELECT Designacao FROM tb09Contas WHERE Conta = " & Conta50 & ""
        Comando.CommandText = SQL
        Comando.CommandType = CommandType.Text
        Comando.Connection = conexao
        Dim leitor As OleDbDataReader = Comando.ExecuteReader
        leitor.Read()
        Dim pf As New Conta(String_de_conexao_local80)
        Dim Designacao As String
        Designacao = leitor.GetString(0)

        conexao.Close()
        Return Designacao
    End Function

    Public Function BUSCAR_DESIGNACAO_DE_UMA_CONTA_de_qualquer_nivel_POR_CONTA(ByVal Conta50 As String) As String
        ' This initial query stays in use only when the code has four or more dots, and then
        ' compares the Designacao column with the code text itself.
        Dim SQL As String = "SELECT Designacao FROM tb09Contas WHERE Designacao = ?"
        Dim QuantidadeDePontos As Integer = 0
        For Each letra As Char In Conta50
            If letra = "." Then
                QuantidadeDePontos = QuantidadeDePontos + 1
            End If
        Next

        If QuantidadeDePontos = 0 Then
            SQL = "SELECT Designacao FROM tb09Contas WHERE Conta = ?"
        ElseIf QuantidadeDePontos = 1 Then
            SQL = "SELECT Designacao FROM tb09SubcontasPai WHERE SubContaPai = ?"
        ElseIf QuantidadeDePontos = 2 Then
            SQL = "SELECT Designacao FROM tb09SubcontasFilho WHERE SubcontaFilho = ?"
        ElseIf QuantidadeDePontos = 3 Then
            SQL = "SELECT Designacao FROM tb09SubcontasNeto WHERE SubcontaNeto = ?"
        End If

        Dim conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        conexao.ConnectionString = String_de_conexao_local80
        conexao.Open()

        Comando.CommandText = SQL
        Comando.CommandType = CommandType.Text
        Comando.Connection = conexao
        If QuantidadeDePontos = 0 Then
            ' The top-level Conta column is numeric, so "62" is converted to 62; a code with no
            ' dots that is not a number makes CInt throw. Codes with dots are sent as text.
            Comando.Parameters.AddWithValue("?", CInt(Conta50))
        Else
            Comando.Parameters.AddWithValue("?", Conta50)
        End If
        Dim leitor As OleDbDataReader = Comando.ExecuteReader
        Dim Existe As Boolean = leitor.Read()
        Dim pf As New Conta(String_de_conexao_local80)
        ' This value is returned for four or more dots and for a code that is not in the chart.
        Dim Designacao As String = "Nome não identificado"
        ' When no row was found this branch does nothing, so the default text survives; every
        ' found level reads column 0 the same way.
        If Not Existe Then
        ElseIf QuantidadeDePontos = 0 Then
            Designacao = leitor.GetString(0)
        ElseIf QuantidadeDePontos = 1 Then
            Designacao = leitor.GetString(0)
        ElseIf QuantidadeDePontos = 2 Then
            Designacao = leitor.GetString(0)
        ElseIf QuantidadeDePontos = 3 Then
            Designacao = leitor.GetString(0)
        End If

        conexao.Close()
        Return Designacao
    End Function

    ''' <summary>
    ''' Builds one Conta per row of the class, each sharing this connection string. A class with no
    ''' accounts gives an empty list, not Nothing.
    ''' </summary>
    Public Function LISTAR_TODAS_CONTAS_DE_UMA_CLASSE(ByVal Classe50 As Integer) As List(Of Conta)
        Dim SQL As String
        Dim conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        conexao.ConnectionString = String_de_conexao_local80
        conexao.Open()

        SQL = "SELECT Classe, Conta, Designacao, Natureza FROM tb09Contas WHERE Classe = " & Classe50 & ""
        Comando.CommandText = SQL
        Comando.CommandType = CommandType.Text
        Comando.Connection = conexao
        Dim leitor As OleDbDataReader = Comando.ExecuteReader
        Dim Conta_buscada As New List(Of Conta)
        Dim contar As Integer = 1

        While leitor.Read
            contar = contar + 1
            Dim pf As New Conta(String_de_conexao_local80)
            pf.Classe_ = leitor.GetInt32(0)
            pf.Conta_ = leitor.GetInt32(1)
            pf.Designacao = leitor.GetString(2)
            pf.Natureza = leitor.GetString(3)
            Conta_buscada.Add(pf)
        End While

        conexao.Close()
        Return Conta_buscada
    End Function

    ''' <summary>
    ''' Returns only the integer account numbers of the class, in the order the database returns
    ''' them, since the query has no ORDER BY.
    ''' </summary>
    Public Function LISTAR_CONTAS_STRING(ByVal Classe50 As Integer) As List(Of Integer)
        Dim SQL As String
        Dim conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        conexao.ConnectionString = String_de_conexao_local80
        conexao.Open()

        SQL = "SELECT Conta FROM tb09Contas WHERE Classe = " & Classe50 & ""
        Comando.CommandText = SQL
        Comando.CommandType = CommandType.Text
        Comando.Connection = conexao
        Dim leitor As OleDbDataReader = Comando.ExecuteReader
        Dim Contas As New List(Of Integer)
        Dim contar As Integer = 1
        While leitor.Read()
            Contas.Add(leitor.GetInt32(0))
        End While
        conexao.Close()
        Return Contas
    End Function

    ''' <summary>
    ''' Returns the designations of the class in the same unordered way. GetString throws on a NULL
    ''' designation.
    ''' </summary>
    Public Function LISTAR_NOMES_DE_CONTAS(ByVal Classe50 As Integer) As List(Of String)
        Dim SQL As String
        Dim conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        conexao.ConnectionString = String_de_conexao_local80
        conexao.Open()

        SQL = "SELECT Designacao FROM tb09Contas WHERE Classe = " & Classe50 & ""
        Comando.CommandText = SQL
        Comando.CommandType = CommandType.Text
        Comando.Connection = conexao
        Dim leitor As OleDbDataReader = Comando.ExecuteReader
        Dim Contas As New List(Of String)
        Dim contar As Integer = 1
        While leitor.Read()
            Contas.Add(leitor.GetString(0))
        End While
        conexao.Close()
        Return Contas
    End Function
End Class
