' Stand-in for System.Data.OleDb.OleDbDataReader and OleDbDataAdapter (Mono has no OleDb). The
' reader holds the whole result, already in the types Access gives (MotorAccess.Carregar), and
' reads it through a DataTableReader. The typed reads convert as Visual Basic does (CInt, CDate,
' CStr...), so a column typed a little apart from the Access one still reads; Null still fails.
' Compiled as Friend into each part (stubs/OleDb/OleDb.targets).
Imports System.Data.Common

Namespace Global.System.Data.OleDb

    Friend Class OleDbDataReader
        Inherits DbDataReader

        Private ReadOnly Tabela As DataTable
        Private ReadOnly Leitor As DataTableReader
        Private ReadOnly Afectadas As Integer

        Friend Sub New(ByVal Tabela50 As DataTable, ByVal Afectadas50 As Integer)
            Tabela = Tabela50
            Leitor = Tabela50.CreateDataReader()
            Afectadas = Afectadas50
        End Sub

        Public Overrides ReadOnly Property RecordsAffected As Integer
            Get
                Return Afectadas
            End Get
        End Property

        Public Overrides ReadOnly Property Depth As Integer
            Get
                Return 0
            End Get
        End Property

        Public Overrides ReadOnly Property FieldCount As Integer
            Get
                Return Leitor.FieldCount
            End Get
        End Property

        Public Overrides ReadOnly Property HasRows As Boolean
            Get
                Return Leitor.HasRows
            End Get
        End Property

        Public Overrides ReadOnly Property IsClosed As Boolean
            Get
                Return Leitor.IsClosed
            End Get
        End Property

        Default Public Overrides ReadOnly Property Item(ByVal ordinal As Integer) As Object
            Get
                Return Leitor(ordinal)
            End Get
        End Property

        Default Public Overrides ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return Leitor(name)
            End Get
        End Property

        Public Overrides Function Read() As Boolean
            Return Leitor.Read()
        End Function

        Public Overrides Function NextResult() As Boolean
            ' Always False, because this stub holds a single table; the library's reader moves on
            ' to the next result of a batch when there is one.
            Return False
        End Function

        Public Overrides Sub Close()
            Leitor.Close()
        End Sub

        Public Overrides Function GetSchemaTable() As DataTable
            Return Leitor.GetSchemaTable()
        End Function

        ''' <summary>The name as the query gave it (the caption; two columns may share it).</summary>
        Public Overrides Function GetName(ByVal ordinal As Integer) As String
            Return Tabela.Columns(ordinal).Caption
        End Function

        Public Overrides Function GetOrdinal(ByVal name As String) As Integer
            Return Leitor.GetOrdinal(name)
        End Function

        Public Overrides Function GetDataTypeName(ByVal ordinal As Integer) As String
            Return Leitor.GetDataTypeName(ordinal)
        End Function

        Public Overrides Function GetFieldType(ByVal ordinal As Integer) As Type
            Return Leitor.GetFieldType(ordinal)
        End Function

        Public Overrides Function GetValue(ByVal ordinal As Integer) As Object
            Return Leitor.GetValue(ordinal)
        End Function

        Public Overrides Function GetValues(ByVal values As Object()) As Integer
            Return Leitor.GetValues(values)
        End Function

        Public Overrides Function IsDBNull(ByVal ordinal As Integer) As Boolean
            Return Leitor.IsDBNull(ordinal)
        End Function

        Public Overrides Function GetBoolean(ByVal ordinal As Integer) As Boolean
            Return CBool(Leitor.GetValue(ordinal))
        End Function

        Public Overrides Function GetByte(ByVal ordinal As Integer) As Byte
            Return CByte(Leitor.GetValue(ordinal))
        End Function

        Public Overrides Function GetBytes(ByVal ordinal As Integer, ByVal dataOffset As Long, ByVal buffer As Byte(), ByVal bufferOffset As Integer, ByVal length As Integer) As Long
            Return Leitor.GetBytes(ordinal, dataOffset, buffer, bufferOffset, length)
        End Function

        Public Overrides Function GetChar(ByVal ordinal As Integer) As Char
            Return CChar(Leitor.GetValue(ordinal))
        End Function

        Public Overrides Function GetChars(ByVal ordinal As Integer, ByVal dataOffset As Long, ByVal buffer As Char(), ByVal bufferOffset As Integer, ByVal length As Integer) As Long
            Return Leitor.GetChars(ordinal, dataOffset, buffer, bufferOffset, length)
        End Function

        Public Overrides Function GetDateTime(ByVal ordinal As Integer) As Date
            Return CDate(Leitor.GetValue(ordinal))
        End Function

        Public Overrides Function GetDecimal(ByVal ordinal As Integer) As Decimal
            Return CDec(Leitor.GetValue(ordinal))
        End Function

        Public Overrides Function GetDouble(ByVal ordinal As Integer) As Double
            Return CDbl(Leitor.GetValue(ordinal))
        End Function

        Public Overrides Function GetFloat(ByVal ordinal As Integer) As Single
            Return CSng(Leitor.GetValue(ordinal))
        End Function

        Public Overrides Function GetGuid(ByVal ordinal As Integer) As Guid
            Return Leitor.GetGuid(ordinal)
        End Function

        Public Overrides Function GetInt16(ByVal ordinal As Integer) As Short
            Return CShort(Leitor.GetValue(ordinal))
        End Function

        Public Overrides Function GetInt32(ByVal ordinal As Integer) As Integer
            Return CInt(Leitor.GetValue(ordinal))
        End Function

        Public Overrides Function GetInt64(ByVal ordinal As Integer) As Long
            Return CLng(Leitor.GetValue(ordinal))
        End Function

        Public Overrides Function GetString(ByVal ordinal As Integer) As String
            Return CStr(Leitor.GetValue(ordinal))
        End Function

        Public Overrides Function GetEnumerator() As IEnumerator
            Return DirectCast(Leitor, IEnumerable).GetEnumerator()
        End Function
    End Class

    Friend Class OleDbDataAdapter
        Inherits DbDataAdapter

        Public Sub New(ByVal selectCommand As OleDbCommand)
            Me.SelectCommand = selectCommand
        End Sub

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
            Me.New(New OleDbCommand(selectCommandText, selectConnection))
        End Sub
    End Class

End Namespace
