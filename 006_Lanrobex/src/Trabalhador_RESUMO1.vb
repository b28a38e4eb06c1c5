' Holds a short employee record (a running number, the employee code and the name) and loads lists
' of these records from tb02Funcionarios. An instance built with a connection string acts as the
' loader. Each row becomes a new instance carrying the same connection string, so any returned
' item can run the queries again. Numero is not read from the database; it counts rows from 1 in
' the order the reader returns them. Both list methods close their connection in a Finally block,
' even when a read throws.
Imports System.Data
Imports System.Data.OleDb
Imports System.Windows.Forms
Public Class Trabalhador_RESUMO1
    Private _Numero As Integer
    Private _ID As String
    Private _Nome As String
    Private _String_de_conexao_local80 As String
    Public Property Numero As Integer
        Get
            Return _Numero
        End Get
        Set(value As Integer)
            _Numero = value
        End Set
    End Property
    Public Property ID As String
        Get
            Return _ID
        End Get
        Set(value As String)
            _ID = value
        End Set
    End Property
    Public Property Nome As String
        Get
            Return _Nome
        End Get
        Set(value As String)
            _Nome = value
        End Set
    End Property
    Private Property String_de_conexao_local80 As String
        Get
            Return _String_de_conexao_local80
        End Get
        Set(value As String)
            _String_de_conexao_local80 = value
        End Set
    End Property
    Sub New(ByVal String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub
    ''' <summary>
    ''' With no WHERE or ORDER BY, every employee is returned in the provider's row order. A NULL
    ''' code or name makes GetString throw.
    ''' </summary>
    Public Function LISTAR_TODOS_FUNCIONARIOS_COM_TODOS_ATRIBUTOS() As Generic.List(Of Trabalhador_RESUMO1)
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Conexao.ConnectionString = Me.String_de_conexao_local80
        Conexao.Open()
        Try
        Dim SELECCIONAR_CAMPOS1 As String = "CodigoFuncionario, Nome"
        Dim Codigo_sql As String = "SELECT " & SELECCIONAR_CAMPOS1 & " FROM tb02Funcionarios"
        Comando.CommandText = Codigo_sql
        Comando.CommandType = System.Data.CommandType.Text
        Comando.Connection = Conexao
        Dim Leitor As OleDbDataReader = Comando.ExecuteReader()
        Dim Funcionarios As New List(Of Trabalhador_RESUMO1)
        Dim Numerador As Integer = 0
        Numerador = 0
        While Leitor.Read = True

            Numerador = Numerador + 1
            ' The child gets the loader's connection string, so it can list employees too.
            Dim Trabalador As New Trabalhador_RESUMO1(Me.String_de_conexao_local80)
            Trabalador.Numero = Numerador
            Trabalador.ID = Leitor.GetString(0)
            Trabalador.Nome = Leitor.GetString(1)
            Funcionarios.Add(Trabalador)
        End While
        Return Funcionarios
        Finally
            Conexao.Close()
        End Try
    End Function
    Public Function LISTAR_FUNCIONARIOS_POR_NOME(ByVal Nome50 As String) As Generic.List(Of Trabalhador_RESUMO1)
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Conexao.ConnectionString = Me.String_de_conexao_local80
        Conexao.Open()
        Try
        Dim Codigo_sql As String = "SELECT CodigoFuncionario, Nome FROM tb02Funcionarios WHERE Nome LIKE ?"
        Comando.CommandText = Codigo_sql
        Comando.CommandType = System.Data.CommandType.Text
        Comando.Connection = Conexao
        ' The value is wrapped in % wildcards for LIKE, so 'an' becomes '%an%' and matches names
        ' containing it anywhere. A Nothing argument gives '%%', which matches every non-null
        ' name.
        Comando.Parameters.AddWithValue("?", "%" & Nome50 & "%")
        Dim Leitor As OleDbDataReader = Comando.ExecuteReader()
        Dim Funcionarios As New List(Of Trabalhador_RESUMO1)
        Dim Numerador As Integer = 0
        ' Numbering starts again at 1 for each search, so Numero is a position within this result,
        ' not an identifier.
        While Leitor.Read = True
            Dim Trabalador As New Trabalhador_RESUMO1(Me.String_de_conexao_local80)
            Numerador = Numerador + 1
            Trabalador.Numero = Numerador
            Trabalador.ID = Leitor.GetString(0)
            Trabalador.Nome = Leitor.GetString(1)
            Funcionarios.Add(Trabalador)
        End While
        Return Funcionarios
        Finally
            Conexao.Close()
        End Try
    End Function
End Class
