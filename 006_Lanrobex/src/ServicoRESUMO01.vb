' Lists services from tb07Servicos as summary rows, each holding a running number, the service
' code, the designation and a category name looked up through CategoriaServico. Both listing
' methods open an OleDb connection with the constructor's string, read rows in reader order and
' close the connection in Finally, whether reading returns or throws. The filtered method adds
' only a parameterised LIKE condition on Designacao. The class is both query holder and row type,
' so each row gets the same connection string.
Imports System.Data.OleDb

Public Class ServicoRESUMO01
    Public Property Nº As Integer
    Public Property ID As String
    Public Property DESIGNAÇÃO As String
    Public Property Categoria As String

    Private Property String_de_conexao_local80 As String
    Sub New(String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub


    ''' <summary>
    ''' Nº starts at 1 and follows the order the reader returns, because the query has no ORDER BY,
    ''' so it is a display position and not a database key.
    ''' </summary>
    Function LISTAR_TODOS_PRODUTOS() As List(Of ServicoRESUMO01)
        ' The category name is fetched with one lookup per row, so listing N services makes N
        ' extra calls.
        Dim sRepositorio As New CategoriaServico(String_de_conexao_local80)

        Dim Conexão = New OleDbConnection
        Dim COMANDO = New OleDbCommand

        Conexão.ConnectionString = String_de_conexao_local80
        ' Open sits before Try, so if opening throws there is nothing for Finally to close.
        Conexão.Open()

        Dim p1 As String = "CodigoCategoriaServico, CodigoServico, Designacao, Comentario"
        Dim p2 As String = ""
        Dim p3 As String = p1 & p2

        Try
        Dim Sql01 As String = "SELECT " & p3 & " FROM tb07Servicos"

        COMANDO.CommandText = Sql01
        COMANDO.CommandType = CommandType.Text
        COMANDO.Connection = Conexão

        Dim R As OleDbDataReader
        R = COMANDO.ExecuteReader

        Dim lista As New List(Of ServicoRESUMO01)
        Dim Ordem As Integer = 0
        While R.Read

            Ordem = Ordem + 1

            Dim Objecto = New ServicoRESUMO01(String_de_conexao_local80)
            Objecto.Nº = Ordem

            ' Column 0 is CodigoCategoriaServico, kept only as the key for the category lookup;
            ' GetString throws on a NULL value, which ends the whole listing.
            Dim Linha As String = R.GetString(0)

            Objecto.ID = R.GetString(1)
            Objecto.DESIGNAÇÃO = R.GetString(2)

            Objecto.Categoria = sRepositorio.BUSCAR_NOME_DE_CATEGORIA(Linha)

            lista.Add(Objecto)
        End While

        Return lista
        Finally
            Conexão.Close()
        End Try
    End Function
    Function LISTAR_TODOS_PRODUTOS_POR_NOME(DesignacaoFiltro50 As String) As List(Of ServicoRESUMO01)
        Dim sRepositorio As New CategoriaServico(String_de_conexao_local80)

        Dim Conexão = New OleDbConnection
        Dim COMANDO = New OleDbCommand

        Conexão.ConnectionString = String_de_conexao_local80
        Conexão.Open()

        Dim p1 As String = "CodigoCategoriaServico, CodigoServico, Designacao, Comentario"
        Dim p2 As String = ""
        Dim p3 As String = p1 & p2

        Try
        Dim Sql01 As String = "SELECT " & p3 & " FROM tb07Servicos WHERE Designacao LIKE ?"

        COMANDO.CommandText = Sql01
        ' OleDb binds ? by position, not by name, and the % wrapping gives a substring match; an
        ' empty or Nothing filter becomes "%%" and matches every row with a non-null designation.
        COMANDO.Parameters.AddWithValue("?", "%" & DesignacaoFiltro50 & "%")
        COMANDO.CommandType = CommandType.Text
        COMANDO.Connection = Conexão

        Dim R As OleDbDataReader
        R = COMANDO.ExecuteReader

        Dim lista As New List(Of ServicoRESUMO01)
        Dim Ordem As Integer = 0
        While R.Read
            Ordem = Ordem + 1

            Dim Objecto = New ServicoRESUMO01(String_de_conexao_local80)
            Objecto.Nº = Ordem

            Dim Linha As String = R.GetString(0)

            Objecto.ID = R.GetString(1)
            Objecto.DESIGNAÇÃO = R.GetString(2)

            Objecto.Categoria = sRepositorio.BUSCAR_NOME_DE_CATEGORIA(Linha)

            lista.Add(Objecto)
        End While

        Return lista
        Finally
            Conexão.Close()
        End Try
    End Function

End Class
