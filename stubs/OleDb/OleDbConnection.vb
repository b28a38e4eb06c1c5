' Stand-in for System.Data.OleDb.OleDbConnection, OleDbTransaction and OleDbSchemaGuid (Mono has
' no OleDb). The Access file named by Data Source is an SQLite file, opened with Mono.Data.Sqlite;
' an Excel workbook (Extended Properties=Excel ...) is only checked here and read by the command.
' Compiled as Friend into each part (stubs/OleDb/OleDb.targets).
Imports System.Data.Common
Imports System.IO
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    ''' <summary>
    ''' Opens the Data Source file as an SQLite database, or only checks that an Excel workbook
    ''' exists. It keeps the SQLite connection, the path and the Excel flag that OleDbCommand reads.
    ''' The shared constructor registers the Access functions before any connection is made.
    ''' </summary>
    Friend Class OleDbConnection
        Inherits DbConnection

        Friend Interna As SqliteConnection
        Friend Caminho As String
        Friend EhExcel As Boolean
        Private Estado As ConnectionState = ConnectionState.Closed

        Shared Sub New()
            MotorAccess.RegistarFuncoes()
        End Sub

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Public Overrides Property ConnectionString As String

        Public Overrides ReadOnly Property Database As String
            Get
                Return ""
            End Get
        End Property

        Public Overrides ReadOnly Property DataSource As String
            Get
                Return Caminho
            End Get
        End Property

        Public Overrides ReadOnly Property ServerVersion As String
            Get
                ' This is a fixed value, returned even while the connection is closed; the real
                ' class reports the provider's version and throws when the connection is closed.
                Return "12.0"
            End Get
        End Property

        Public Overrides ReadOnly Property State As ConnectionState
            Get
                Return Estado
            End Get
        End Property

        ''' <summary>
        ''' The Data Source path, with "\" read as "/", must name an existing file, as with Access.
        ''' </summary>
        Public Overrides Sub Open()
            If Estado = ConnectionState.Open Then Throw New InvalidOperationException("A ligação já está aberta.")
            Dim Partes As New DbConnectionStringBuilder With {.ConnectionString = ConnectionString}
            Caminho = CStr(If(Partes.ContainsKey("Data Source"), Partes("Data Source"), "")).Trim().Trim("'"c).Replace("\", "/")
            EhExcel = Partes.ContainsKey("Extended Properties") AndAlso CStr(Partes("Extended Properties")).IndexOf("Excel", StringComparison.OrdinalIgnoreCase) >= 0
            If Not File.Exists(Caminho) Then Throw New FileNotFoundException("Não foi possível encontrar o ficheiro '" & Caminho & "'.", Caminho)
            If Not EhExcel Then
                Interna = New SqliteConnection(New SqliteConnectionStringBuilder With {.DataSource = Caminho}.ConnectionString)
                SyncLock MotorAccess.TrincoDasFuncoes
                    Interna.Open()
                End SyncLock
            End If
            Estado = ConnectionState.Open
        End Sub

        Public Overrides Sub Close()
            If Interna IsNot Nothing Then Interna.Dispose()
            Interna = Nothing
            Estado = ConnectionState.Closed
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then Close()
            MyBase.Dispose(disposing)
        End Sub

        Public Overrides Sub ChangeDatabase(ByVal databaseName As String)
            Throw New NotSupportedException()
        End Sub

        Public Shadows Function BeginTransaction() As OleDbTransaction
            Return DirectCast(BeginDbTransaction(IsolationLevel.Unspecified), OleDbTransaction)
        End Function

        ''' <summary>
        ''' The isolation level is ignored here, where the real class passes it to the provider.
        ''' </summary>
        Protected Overrides Function BeginDbTransaction(ByVal isolationLevel As IsolationLevel) As DbTransaction
            Return New OleDbTransaction(Me, Interna.BeginTransaction())
        End Function

        Protected Overrides Function CreateDbCommand() As DbCommand
            Return New OleDbCommand("", Me)
        End Function

        ''' <summary>
        ''' Only OleDbSchemaGuid.Columns, restricted to one table (the third restriction): one row per
        ''' column with TABLE_NAME, COLUMN_NAME and ORDINAL_POSITION.
        ''' </summary>
        Public Function GetOleDbSchemaTable(ByVal schema As Guid, ByVal restrictions As Object()) As DataTable
            If schema <> OleDbSchemaGuid.Columns Then Throw New NotSupportedException(schema.ToString())
            Dim Tabela As String = CStr(restrictions(2))
            Dim Colunas As New DataTable("Columns")
            Colunas.Columns.Add("TABLE_NAME", GetType(String))
            Colunas.Columns.Add("COLUMN_NAME", GetType(String))
            Colunas.Columns.Add("ORDINAL_POSITION", GetType(Long))
            Using Comando As New SqliteCommand("PRAGMA table_info([" & Tabela & "])", Interna)
                Using Leitor = Comando.ExecuteReader()
                    While Leitor.Read()
                        Colunas.Rows.Add(Tabela, Leitor.GetString(1), Leitor.GetInt64(0) + 1)
                    End While
                End Using
            End Using
            Return Colunas
        End Function
    End Class

    Friend Class OleDbTransaction
        Inherits DbTransaction

        Private ReadOnly Ligacao As OleDbConnection
        Friend ReadOnly Interna As SqliteTransaction

        Friend Sub New(ByVal Ligacao50 As OleDbConnection, ByVal Interna50 As SqliteTransaction)
            Ligacao = Ligacao50
            Interna = Interna50
        End Sub

        Public Shadows ReadOnly Property Connection As OleDbConnection
            Get
                Return Ligacao
            End Get
        End Property

        Protected Overrides ReadOnly Property DbConnection As DbConnection
            Get
                Return Ligacao
            End Get
        End Property

        Public Overrides ReadOnly Property IsolationLevel As IsolationLevel
            Get
                Return Interna.IsolationLevel
            End Get
        End Property

        Public Overrides Sub Commit()
            Interna.Commit()
        End Sub

        Public Overrides Sub Rollback()
            Interna.Rollback()
        End Sub
    End Class

    Friend NotInheritable Class OleDbSchemaGuid
        Public Shared ReadOnly Columns As New Guid("c8b52214-5cf3-11ce-ade5-00aa0044773d")
    End Class

End Namespace
