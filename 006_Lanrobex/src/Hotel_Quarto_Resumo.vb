''' <summary>
''' Lists the rooms of one category as short records holding code, designation and state, read from
''' tb04Quartos through OLE DB. The connection string given to the constructor is the only shared
''' state. The single query method opens its own connection, binds the category code to its one "?"
''' placeholder and builds a new instance per row, each with the same connection string.
''' </summary>
Public Class Hotel_Quarto_Resumo

    Public Property Id As String
    Public Property DESIGNAÇÃO As String
    Public Property ESTADO As String

    Private Property String_de_conexao_local80 As String
    Public Sub New(ByVal String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50

    End Sub

    ''' <summary>
    ''' A category code with no rooms gives an empty list; a null code is matched as an empty
    ''' string.
    ''' </summary>
    Public Function LISTAR_QUARTOS(ByVal Codigo_Categoria_Quarto50 As String) As List(Of Hotel_Quarto_Resumo)
        Dim OleDbConnection As New System.Data.OleDb.OleDbConnection
        Dim OleDbCommand As New System.Data.OleDb.OleDbCommand
        Dim SQL As String
        Dim Condicao As String
        Dim Condicao_campos As String
        Dim Condicao_valores As String
        Dim Campos_a_Buscar As String

        OleDbConnection.ConnectionString = Me.String_de_conexao_local80
        OleDbConnection.Open()
        Condicao = "CodigoCategoriaQuarto = ?"
        Condicao_campos = "CodigoQuarto, Designacao, Estado"
        Condicao_valores = ""
        Campos_a_Buscar = Condicao_campos & Condicao_valores
        SQL = "SELECT " & Campos_a_Buscar & " FROM tb04Quartos WHERE " & Condicao & ""
        SQL = SQL

        OleDbCommand.CommandText = SQL
        OleDbCommand.CommandType = CommandType.Text
        OleDbCommand.Connection = OleDbConnection
        OleDbCommand.Parameters.AddWithValue("@CodigoCategoriaQuarto", If(Codigo_Categoria_Quarto50, ""))

        Dim ListadeQuartos As New List(Of Hotel_Quarto_Resumo)
        Try
        ' Using disposes the reader before Finally closes the connection. Finally also runs when a
        ' read throws, for example on a DBNull column.
        Using OleDbDataReader As OleDb.OleDbDataReader = OleDbCommand.ExecuteReader()

        While OleDbDataReader.Read

            Dim Hotel_Quarto_Resumo As New Hotel_Quarto_Resumo(String_de_conexao_local80)
            ' Id receives CodigoQuarto, the room code.
            Hotel_Quarto_Resumo.Id = OleDbDataReader.GetString(0)
            Hotel_Quarto_Resumo.DESIGNAÇÃO = OleDbDataReader.GetString(1)
            Hotel_Quarto_Resumo.ESTADO = OleDbDataReader.GetString(2)
            ListadeQuartos.Add(Hotel_Quarto_Resumo)

        End While
        End Using
        Finally
            OleDbConnection.Close()
        End Try

        Return ListadeQuartos
    End Function

End Class
