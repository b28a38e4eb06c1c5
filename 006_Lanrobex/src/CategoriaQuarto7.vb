''' <summary>
''' Stores and reads room categories in table tb17CategoriaQuartos through OleDb. The same class
''' also serves as the record type that those reads return. The constructor keeps a connection
''' string, and every method uses it to open its own connection, run one parameterized command and
''' close the connection again. ADICIONAR1 creates rows with a generated code, ACTUALIZAR1 edits a
''' row by that code, and EXCLUIR only flags a row as Excluido. The three listing methods hide
''' flagged rows, while the lookups by code or name still see them.
''' </summary>
Public Class CategoriaQuarto7

    ''' <summary>
    ''' Filled only by the two list methods, with the row's 1-based position in Designacao order
    ''' rather than the stored Numeracao column.
    ''' </summary>
    Public Property Numeracao As Integer

    Public Property Codigo_Categoria As String

    Public Property Designacao As String

    Public Property DescricaoResumo As String

    Public Property Comentario As String

    ''' <summary>
    ''' Filled only by BUSCAR_UMA_CATEGORIA_POR_CODIGO, from the Excluido column, so True marks a
    ''' category that EXCLUIR has flagged.
    ''' </summary>
    Public Property EstadoServico As Boolean

    ''' <summary>
    ''' Connection string given to the constructor; each method opens a fresh OleDbConnection with
    ''' it, and objects built by the lookups receive the same string.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

#Region "Instanciando o construtor do objecto de gestao de Preco na camada de negocio de dados"

    Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub

#End Region


#Region "Funções de gestão de dados no banco de Dados"

    Public Function ADICIONAR1(ByVal Designacao50 As String, _
                               ByVal Comentario50 As String, _
                               ByVal DescricaoResumo50 As String) As String


        Dim Numeracao As Integer

        ' The stored Numeracao comes from this helper, which is called with the table and column
        ' name. The code is "CAT0" followed by that number, so 7 gives "CAT07" and 12 gives
        ' "CAT012".
        Numeracao = Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb17CategoriaQuartos", "Numeracao")
        Dim codigo As String
        codigo = "CAT0" & Numeracao

        Dim conexao As New OleDb.OleDbConnection
        Dim comando As New OleDb.OleDbCommand
        conexao.ConnectionString = String_de_conexao_local80
        conexao.Open()


        Dim Colunas As String
        Colunas = "Numeracao, CodigoCategoriaQuarto, Designacao, DescricaoParaLegenda, Comentario, Excluido"

        ' Numeracao and the code are built here rather than supplied by the caller, so they go
        ' into the SQL text directly. The three caller strings go through ? placeholders, and new
        ' rows always start with Excluido False.
        Dim Valores As String

        Valores = "" & Numeracao & ", '" & codigo & "', ?," _
                & " ?, ?, False"

        Dim sql As String
        sql = "INSERT INTO tb17CategoriaQuartos (" & Colunas & ") VALUES (" & Valores & ")"


        comando.CommandText = sql
        comando.CommandType = CommandType.Text
        comando.Connection = conexao
        ' OleDb binds ? placeholders by the order in which parameters are added, not by their
        ' names, so these must follow the column order Designacao, DescricaoParaLegenda,
        ' Comentario. Nothing becomes an empty string, so rows written here never hold null in
        ' these columns, which the GetString reads elsewhere depend on.
        comando.Parameters.AddWithValue("@Designacao", If(Designacao50, ""))
        comando.Parameters.AddWithValue("@DescricaoParaLegenda", If(DescricaoResumo50, ""))
        comando.Parameters.AddWithValue("@Comentario", If(Comentario50, ""))

        ' The method returns the generated code, which is the key that ACTUALIZAR1, EXCLUIR and
        ' BUSCAR_UMA_CATEGORIA_POR_CODIGO take.
        Dim registo As OleDb.OleDbDataReader = comando.ExecuteReader
        conexao.Close()

        Return codigo
    End Function

    Public Function ACTUALIZAR1(ByVal CodigoCategoria50 As String,
                          ByVal Designacao50 As String,
                          ByVal DescricaoResumo50 As String,
                          ByVal Comentario50 As String) As Boolean


        Dim conexao As New OleDb.OleDbConnection
        Dim comando As New OleDb.OleDbCommand

        conexao.ConnectionString = String_de_conexao_local80
        conexao.Open()
        Dim condiçao As String
        condiçao = " WHERE CodigoCategoriaQuarto = ?"

        Dim campos2 As String
        campos2 = " Designacao = ?," _
                & " DescricaoParaLegenda = ?," _
                & " Comentario = ?"


        Dim sql As String
        sql = "UPDATE tb17CategoriaQuartos SET" & campos2 & "" & condiçao & ""

        comando.CommandText = sql
        comando.CommandType = CommandType.Text
        comando.Connection = conexao
        ' The three SET values are added first and the WHERE code last, matching the placeholder
        ' order in the text.
        comando.Parameters.AddWithValue("@Designacao", If(Designacao50, ""))
        comando.Parameters.AddWithValue("@DescricaoParaLegenda", If(DescricaoResumo50, ""))
        comando.Parameters.AddWithValue("@Comentario", If(Comentario50, ""))
        comando.Parameters.AddWithValue("@CodigoCategoriaQuarto", If(CodigoCategoria50, ""))

        Dim registo As OleDb.OleDbDataReader = comando.ExecuteReader
        Dim actualizados As Integer = registo.RecordsAffected
        conexao.Close()
        ' Returns True only when exactly one row changed. An unknown code gives 0, and two rows
        ' sharing a code give 2; both return False, even though the second case did update rows.
        If actualizados = 1 Then
            Return True
        Else
            Return False
        End If

    End Function

    Public Function EXCLUIR(ByVal Codigo_Categoria50 As String) As Boolean

        Dim conexao As New OleDb.OleDbConnection
        Dim comando As New OleDb.OleDbCommand

        conexao.ConnectionString = String_de_conexao_local80
        conexao.Open()

        Dim sql As String
        ' Deletion is a flag, so the row stays in the table. It disappears from the three listing
        ' methods, but the lookups by code or name still return it and ESTA_CATEGORIA_JA_EXISTE
        ' still counts it.
        sql = "UPDATE tb17CategoriaQuartos SET Excluido = True WHERE CodigoCategoriaQuarto = ?"

        comando.CommandText = sql
        comando.CommandType = CommandType.Text
        comando.Connection = conexao
        comando.Parameters.AddWithValue("@CodigoCategoriaQuarto", If(Codigo_Categoria50, ""))

        Dim registo As OleDb.OleDbDataReader = comando.ExecuteReader
        Dim actualizados As Integer = registo.RecordsAffected
        conexao.Close()
        ' Same rule as ACTUALIZAR1: only a single affected row counts as success.
        If actualizados = 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    Public Function BUSCAR_UMA_CATEGORIA_POR_CODIGO(ByVal CodigoCategoria50 As String) As CategoriaQuarto7

        Dim conexao As New OleDb.OleDbConnection
        Dim comando As New OleDb.OleDbCommand
        conexao.ConnectionString = String_de_conexao_local80
        conexao.Open()



        Dim Colunas As String
        Colunas = "CodigoCategoriaQuarto, Designacao, DescricaoParaLegenda, Comentario, Excluido"

        Dim sql As String
        sql = "SELECT " & Colunas & " FROM tb17CategoriaQuartos WHERE CodigoCategoriaQuarto = ?"

        comando.CommandText = sql
        comando.CommandType = CommandType.Text
        comando.Connection = conexao
        comando.Parameters.AddWithValue("@CodigoCategoriaQuarto", If(CodigoCategoria50, ""))

        Dim registo As OleDb.OleDbDataReader = comando.ExecuteReader


        ' Only the first matching row is read. If no row matches, Read returns False and GetString
        ' throws; the Finally block still closes the connection before the exception leaves.
        Try
        registo.Read()
        ' Numeracao is left at 0 on this object, and EstadoServico reflects Excluido.
        Dim Categoria_encontrada As New CategoriaQuarto7(String_de_conexao_local80)

        Categoria_encontrada.Codigo_Categoria = registo.GetString(0)
        Categoria_encontrada.Designacao = registo.GetString(1)
        Categoria_encontrada.DescricaoResumo = registo.GetString(2)
        Categoria_encontrada.Comentario = registo.GetString(3)
        Categoria_encontrada.EstadoServico = registo.GetBoolean(4)


        Return Categoria_encontrada
        Finally
            conexao.Close()
        End Try

    End Function

    Public Function BUSCAR_NOME_DE_CATEGORIA(ByVal CodigoCategoria50 As String) As String

        Dim conexao As New OleDb.OleDbConnection
        Dim comando As New OleDb.OleDbCommand
        conexao.ConnectionString = String_de_conexao_local80
        conexao.Open()


        Dim sql As String
        sql = "SELECT Designacao FROM tb17CategoriaQuartos WHERE CodigoCategoriaQuarto = ?"

        comando.CommandText = sql
        comando.CommandType = CommandType.Text
        comando.Connection = conexao
        comando.Parameters.AddWithValue("@CodigoCategoriaQuarto", If(CodigoCategoria50, ""))

        Dim registo As OleDb.OleDbDataReader = comando.ExecuteReader


        Try
        ' As in the lookup above, the first match wins, and a missing code makes GetString throw
        ' while Finally closes the connection.
        registo.Read()
        Dim Numeclatura_Encontrada As String
        Numeclatura_Encontrada = registo.GetString(0)


        Return Numeclatura_Encontrada
        Finally
            conexao.Close()
        End Try

    End Function

    Public Function BUSCAR_CODIGO_DE_CATEGORIA(ByVal DesignacaoCategoria50 As String) As String

        Dim conexao As New OleDb.OleDbConnection
        Dim comando As New OleDb.OleDbCommand
        conexao.ConnectionString = String_de_conexao_local80
        conexao.Open()


        Dim sql As String
        ' Goes the other way, from display name to code. The match on Designacao is exact, and if
        ' several rows share a name, only the first one read is returned.
        sql = "SELECT CodigoCategoriaQuarto FROM tb17CategoriaQuartos WHERE Designacao = ?"

        comando.CommandText = sql
        comando.CommandType = CommandType.Text
        comando.Connection = conexao
        comando.Parameters.AddWithValue("@Designacao", If(DesignacaoCategoria50, ""))

        Dim registo As OleDb.OleDbDataReader = comando.ExecuteReader


        Try
        registo.Read()
        Dim CodigoNumeclatura_Encontrada As String
        CodigoNumeclatura_Encontrada = registo.GetString(0)


        Return CodigoNumeclatura_Encontrada
        Finally
            conexao.Close()
        End Try

    End Function

    Public Function ESTA_CATEGORIA_JA_EXISTE(ByVal Nome_do_Produto50 As String) As String

        Dim conexao As New OleDb.OleDbConnection
        Dim comando As New OleDb.OleDbCommand

        conexao.ConnectionString = String_de_conexao_local80
        conexao.Open()


        Dim condiçao As String
        condiçao = " WHERE Designacao = ?"

        Dim sql As String
        ' Counts rows with this exact Designacao, flagged ones included, so a name used by a
        ' deleted category still counts as existing.
        sql = "SELECT COUNT(CodigoCategoriaQuarto) FROM tb17CategoriaQuartos" & condiçao & ""

        comando.CommandText = sql
        comando.CommandType = CommandType.Text
        comando.Connection = conexao
        comando.Parameters.AddWithValue("@Designacao", If(Nome_do_Produto50, ""))

        Dim registo As OleDb.OleDbDataReader = comando.ExecuteReader

        ' COUNT always yields one row, so Read succeeds even when nothing matches, and the count
        ' is then 0.
        registo.Read()

        Dim contador As Integer = registo.GetInt32(0)
        conexao.Close()


        Return contador > 0

    End Function

    Public Function LISTAR_TODAS_CATEGORIAS() As List(Of CategoriaQuarto7)

        Dim conexao As New OleDb.OleDbConnection
        Dim comando As New OleDb.OleDbCommand

        conexao.ConnectionString = String_de_conexao_local80
        conexao.Open()

        Dim condiçao As String
        condiçao = " WHERE Excluido = False"

        Dim Campos As String
        Campos = "CodigoCategoriaQuarto, Designacao, Comentario"


        ' Returns only rows with Excluido = False, sorted by Designacao. DescricaoResumo and
        ' EstadoServico stay at their defaults on each returned object.
        comando.CommandText = "SELECT " & Campos & " FROM tb17CategoriaQuartos" & condiçao & " ORDER BY Designacao"
        comando.CommandType = CommandType.Text
        comando.Connection = conexao

        Dim registo As OleDb.OleDbDataReader
        registo = comando.ExecuteReader

        Dim Lista_de_Categorias_encontrado As New List(Of CategoriaQuarto7)


        Dim numeracao As Integer
        ' Numeracao restarts at 1 on every call and follows the sort order, so it is a position
        ' that shifts as categories are added or flagged.
        numeracao = 1

        While (registo.Read) = True
            Dim Categoria_encontrada As New CategoriaQuarto7(String_de_conexao_local80)
            Categoria_encontrada.Numeracao = numeracao
            Categoria_encontrada.Codigo_Categoria = registo.GetString(0)
            Categoria_encontrada.Designacao = registo.GetString(1)
            Categoria_encontrada.Comentario = registo.GetString(2)
            numeracao += 1
            Lista_de_Categorias_encontrado.Add(Categoria_encontrada)
        End While
        conexao.Close()

        Return Lista_de_Categorias_encontrado


    End Function

    Public Function LISTAR_TODAS_CATEGORIAS_por_nome(ByVal Nome50 As String) As List(Of CategoriaQuarto7)

        Dim conexao As New OleDb.OleDbConnection
        Dim comando As New OleDb.OleDbCommand

        conexao.ConnectionString = String_de_conexao_local80
        conexao.Open()

        Dim condiçao As String
        condiçao = " WHERE Excluido = False and Designacao Like ?"

        Dim Campos As String
        Campos = "CodigoCategoriaQuarto, Designacao, Comentario"


        comando.CommandText = "SELECT " & Campos & " FROM tb17CategoriaQuartos" & condiçao & "  ORDER BY Designacao"
        comando.CommandType = CommandType.Text
        comando.Connection = conexao
        ' The name is wrapped in % so that it matches anywhere in Designacao; for example, "Suite"
        ' becomes "%Suite%". A Nothing name concatenates as an empty string, giving "%%", which
        ' matches every active row.
        comando.Parameters.AddWithValue("@Designacao", "%" & Nome50 & "%")

        Dim registo As OleDb.OleDbDataReader
        registo = comando.ExecuteReader

        Dim Lista_de_Categorias_encontrado As New List(Of CategoriaQuarto7)


        Dim numeracao As Integer
        numeracao = 1

        While (registo.Read) = True
            Dim Categoria_encontrada As New CategoriaQuarto7(String_de_conexao_local80)
            Categoria_encontrada.Numeracao = numeracao
            Categoria_encontrada.Codigo_Categoria = registo.GetString(0)
            Categoria_encontrada.Designacao = registo.GetString(1)
            Categoria_encontrada.Comentario = registo.GetString(2)
            numeracao += 1
            Lista_de_Categorias_encontrado.Add(Categoria_encontrada)
        End While
        conexao.Close()

        Return Lista_de_Categorias_encontrado


    End Function

    Public Function LISTAR_NOME_DE_CATEGORIA_Activas() As List(Of String)

        Dim conexao As New OleDb.OleDbConnection
        Dim comando As New OleDb.OleDbCommand
        conexao.ConnectionString = String_de_conexao_local80
        conexao.Open()

        Dim condiçao As String
        condiçao = " where Excluido = False"

        Dim sql As String
        ' Returns only the names of active categories, in alphabetical order;
        ' BUSCAR_CODIGO_DE_CATEGORIA can turn such a name back into its code.
        sql = "SELECT Designacao FROM tb17CategoriaQuartos" & condiçao & " ORDER BY Designacao"

        comando.CommandText = sql
        comando.CommandType = CommandType.Text
        comando.Connection = conexao

        Dim registo As OleDb.OleDbDataReader = comando.ExecuteReader

        Dim Categorias As New List(Of String)

        Dim Designacao As String

        While registo.Read
            Designacao = registo.GetString(0)

            Categorias.Add(Designacao)
        End While

        conexao.Close()
        Return Categorias

    End Function
#End Region

End Class
