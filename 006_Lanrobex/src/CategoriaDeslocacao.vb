' Reads and writes travel categories in the tb02CategoriaDeslocacoes table through OLE DB; each
' row holds a designation, a comment and a numeric value. Every method opens its own connection
' from the string given to the constructor and closes it before returning, so instances share only
' that string. Deletion is soft: EXCLUIR sets Excluido to True. The list methods and
' LISTAR_NOME_DE_CATEGORIA filter on Excluido = False, while the single-row lookups do not filter
' it. Instances built by the read methods are data holders, filled from the reader columns in the
' order each SELECT names them.
Imports System.Data.SqlClient
Imports Torvalor
Imports System.Math
Imports System.Data.OleDb
Public Class CategoriaDeslocacao

    ''' <summary>
    ''' In the list methods this holds the row's 1-based position in the returned list, not the
    ''' stored Numeracao column; objects from Busca_uma_Categoria leave it at 0.
    ''' </summary>
    Public Property Numeracao As Integer

    ' Properties Parte Model
    Public Property Codigo_Categoria As String
    Public Property Designacao As String
    Public Property Comentario As String
    Public Property Valor As Double

    ''' <summary>
    ''' Connection string used by every method. Only the constructor sets it, and the read methods
    ''' pass it on to each instance they create.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    Public Sub New(String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ' Métodos Parte Controler

    Public Function ADICIONAR(Designacao50 As String, Comentario50 As String, Valor50 As Double) As String
        '*********** INSERIR CATEGORIA ************

        'Obtendo o código mais recente.
        Dim proximonumerCategoriaDeslocacao As Integer = BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb02CategoriaDeslocacoes", "Numeracao")

        'Obtendo o código mais recente
        Dim proximoCodigoCategoriaDeslocacao As String = "CatD0" & proximonumerCategoriaDeslocacao


        ' By this point BUSCAR_NOVA_NUMERACAO has given the number n for the Numeracao column, and
        ' the code is "CatD0" followed by n: 7 gives "CatD07" and 12 gives "CatD012". The
        ' condition is constant, so the insert block always runs.
        If 1 > 0 Then

            Dim ObjConexaoSQL As New OleDbConnection
            Dim ObjCommandoSQL As New OleDbCommand

            ObjConexaoSQL.ConnectionString = String_de_conexao_local80
            ObjConexaoSQL.Open()
            ' The Try starts after Open, so an Open failure propagates before any Finally is set
            ' up; once the connection is open, Finally closes it even when the insert throws.
            Try

            Dim StringSQL_cat, Campos, ConteudoaCampos As String
            Dim ValidadeDeInsercao As Boolean = False

            ' Column order here must match the value order in ConteudoaCampos, because the INSERT
            ' pairs them by position.
            Campos = "Numeracao, " & _
                                "CodigoCategoriaDeslocacao, " & _
                                "Designacao, " & _
                                "Comentario, " & _
                                "Valor"

            ' Numeracao and the code are written straight into the SQL text. The three ? marks are
            ' OLE DB positional parameters, bound in the order the AddWithValue calls below add
            ' them and not by their names, so they must stay in the order designation, comment,
            ' value.
            ConteudoaCampos = "" & proximonumerCategoriaDeslocacao & ", " & _
            "'" & proximoCodigoCategoriaDeslocacao & "', " & _
            "?," & _
            " ?, " & _
            "?"

            StringSQL_cat = "INSERT INTO tb02CategoriaDeslocacoes (" & Campos & ") VALUES (" & ConteudoaCampos & ")"

            ObjCommandoSQL.CommandText = StringSQL_cat
            ObjCommandoSQL.CommandType = CommandType.Text
            ObjCommandoSQL.Connection = ObjConexaoSQL
            ' The If operator stores a Nothing designation or comment as an empty string instead
            ' of a NULL.
            ObjCommandoSQL.Parameters.AddWithValue("?", If(Designacao50, ""))
            ObjCommandoSQL.Parameters.AddWithValue("?", If(Comentario50, ""))
            ObjCommandoSQL.Parameters.AddWithValue("?", Valor50)
            ' ExecuteReader is what runs the INSERT; the returned reader is never read.
            Dim ObjDataReader As OleDbDataReader = ObjCommandoSQL.ExecuteReader

            Finally
            ObjConexaoSQL.Close()
            End Try


        End If

        ' The generated code, for example "CatD07", is the key that ACTUALIZAR, EXCLUIR and the
        ' lookups take. It is computed before the insert.
        Return proximoCodigoCategoriaDeslocacao

    End Function

    ''' <summary>
    ''' Overwrites the designation, comment and value of the row with the given code. It returns
    ''' True only when exactly one row changed, so an unknown code gives False.
    ''' </summary>
    Public Function ACTUALIZAR(CodigoCategoria50 As String, Designacao50 As String, Comentario50 As String, Valor50 As Double) As Boolean

        'Abrir Conexão SQL
        Dim ObjConexaoSQL As New OleDbConnection
        Dim ObjCommandoSQL As New OleDbCommand

        ObjConexaoSQL.ConnectionString = String_de_conexao_local80
        ObjConexaoSQL.Open()

        Dim ObjDataReader As OleDbDataReader

        Dim StringSQL As String

        ' Parameters must be added in placeholder order: the three SET values first, then the code
        ' for the WHERE clause last.
        StringSQL = "UPDATE tb02CategoriaDeslocacoes SET Designacao = ?, Comentario = ?, Valor = ? WHERE CodigoCategoriaDeslocacao = ?"
        ObjCommandoSQL.CommandText = StringSQL
        ObjCommandoSQL.CommandType = CommandType.Text
        ObjCommandoSQL.Connection = ObjConexaoSQL
        ObjCommandoSQL.Parameters.AddWithValue("?", If(Designacao50, ""))
        ObjCommandoSQL.Parameters.AddWithValue("?", If(Comentario50, ""))
        ObjCommandoSQL.Parameters.AddWithValue("?", Valor50)
        ObjCommandoSQL.Parameters.AddWithValue("?", If(CodigoCategoria50, ""))
        ObjDataReader = ObjCommandoSQL.ExecuteReader()

        ObjConexaoSQL.Close()
        Dim Success As Integer = ObjDataReader.RecordsAffected

        ' The test is for exactly one row. If a code matched two rows, both would be updated and
        ' the result would still be False.
        If Success = 1 Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Soft delete. The row stays in the table with Excluido = True, which hides it from the list
    ''' methods but not from Busca_uma_Categoria or the BUSCAR lookups. It returns True only when
    ''' exactly one row was flagged.
    ''' </summary>
    Public Function EXCLUIR(Codigo_Categoria_Deslocacao50 As String) As Boolean

        'Abrir Conexão SQL
        Dim ObjConexaoSQL As New OleDbConnection
        Dim ObjCommandoSQL As New OleDbCommand

        ObjConexaoSQL.ConnectionString = String_de_conexao_local80
        ObjConexaoSQL.Open()

        Dim StringSQL As String

        StringSQL = "UPDATE tb02CategoriaDeslocacoes SET Excluido = True WHERE CodigoCategoriaDeslocacao = ?"

        ObjCommandoSQL.CommandText = StringSQL
        ObjCommandoSQL.CommandType = CommandType.Text
        ObjCommandoSQL.Connection = ObjConexaoSQL
        ObjCommandoSQL.Parameters.AddWithValue("?", If(Codigo_Categoria_Deslocacao50, ""))
        Dim ObjDataReader As OleDbDataReader = ObjCommandoSQL.ExecuteReader()
        Dim Success As Integer = ObjDataReader.RecordsAffected
        ObjConexaoSQL.Close()
        If Success = 1 Then
            Return True
        Else
            Return False
        End If


    End Function

    ''' <summary>
    ''' Returns a new instance filled from the first row with the given code, whether or not it is
    ''' soft-deleted. Columns are read by index, so they follow the order in Campos, and Numeracao
    ''' stays unset.
    ''' </summary>
    Public Function Busca_uma_Categoria(CodigoCategoria50 As String) As CategoriaDeslocacao

        '********* Busca infornações de uma Categoria ******************

        'Abrir Conexão SQL
        Dim ObjConexaoSQL As New OleDbConnection
        Dim ObjCommandoSQL As New OleDbCommand

        ObjConexaoSQL.ConnectionString = String_de_conexao_local80
        ObjConexaoSQL.Open()

        Dim ObjDataReader As OleDbDataReader

        Dim StringSQL, Campos As String

        Campos = "CodigoCategoriaDeslocacao, " & _
                 "Designacao, " & _
                 "Comentario, " & _
                 "Valor"

        StringSQL = "SELECT " & Campos & " FROM tb02CategoriaDeslocacoes WHERE CodigoCategoriaDeslocacao = ?"

        ObjCommandoSQL.CommandText = StringSQL
        ObjCommandoSQL.CommandType = CommandType.Text
        ObjCommandoSQL.Connection = ObjConexaoSQL
        ObjCommandoSQL.Parameters.AddWithValue("?", If(CodigoCategoria50, ""))
        ObjDataReader = ObjCommandoSQL.ExecuteReader()


        Try
        ' The result of Read is not checked. With no matching row the Get calls throw
        ' InvalidOperationException, and a NULL Comentario makes GetString throw; in either case
        ' Finally still closes the connection.
        ObjDataReader.Read()


        Dim Categoria As New CategoriaDeslocacao(String_de_conexao_local80)
        Categoria.Codigo_Categoria = ObjDataReader.GetString(0)
        Categoria.Designacao = ObjDataReader.GetString(1)
        Categoria.Comentario = ObjDataReader.GetString(2)
        ' GetDouble does no conversion, so the Valor column must come back from the provider as a
        ' double.
        Categoria.Valor = ObjDataReader.GetDouble(3)


        Return Categoria
        Finally
        ObjConexaoSQL.Close()
        End Try


    End Function


    ''' <summary>
    ''' Returns the designation stored for the code, soft-deleted rows included. Only the first
    ''' matching row is read, and an unknown code throws from GetString.
    ''' </summary>
    Public Function BUSCAR_NOME_DE_CATEGORIA(CodigoCategoria50 As String) As String

        'Abrir Conexão SQL
        Dim ObjConexaoSQL As New OleDbConnection
        Dim ObjCommandoSQL As New OleDbCommand

        ObjConexaoSQL.ConnectionString = String_de_conexao_local80
        ObjConexaoSQL.Open()


        Dim StringSQL As String


        StringSQL = "SELECT Designacao FROM tb02CategoriaDeslocacoes WHERE CodigoCategoriaDeslocacao = ?"

        ObjCommandoSQL.CommandText = StringSQL
        ObjCommandoSQL.CommandType = CommandType.Text
        ObjCommandoSQL.Connection = ObjConexaoSQL
        ObjCommandoSQL.Parameters.AddWithValue("?", If(CodigoCategoria50, ""))
        Dim ObjDataReader1 As OleDbDataReader = ObjCommandoSQL.ExecuteReader()

        Try
        ObjDataReader1.Read()
        Dim Nome_de_Categoria As String = ObjDataReader1.GetString(0)


        ' Assigning to the function name sets the return value, and Finally closes the connection
        ' before the caller receives it.
        BUSCAR_NOME_DE_CATEGORIA = Nome_de_Categoria
        Finally
        ObjConexaoSQL.Close()
        End Try
    End Function

    ''' <summary>
    ''' Returns the Valor for the code. It uses the same first-row, unchecked Read pattern as the
    ''' other lookups, so an unknown code throws instead of returning 0.
    ''' </summary>
    Public Function BUSCAR_VALOR_POR_DESLOCACAO_DA_CATEGORIA(CodigoCategoria50 As String) As Double

        'Abrir Conexão SQL
        Dim ObjConexaoSQL As New OleDbConnection
        Dim ObjCommandoSQL As New OleDbCommand

        ObjConexaoSQL.ConnectionString = String_de_conexao_local80
        ObjConexaoSQL.Open()


        Dim StringSQL As String


        StringSQL = "SELECT Valor FROM tb02CategoriaDeslocacoes WHERE CodigoCategoriaDeslocacao = ?"

        ObjCommandoSQL.CommandText = StringSQL
        ObjCommandoSQL.CommandType = CommandType.Text
        ObjCommandoSQL.Connection = ObjConexaoSQL
        ObjCommandoSQL.Parameters.AddWithValue("?", If(CodigoCategoria50, ""))
        Dim ObjDataReader1 As OleDbDataReader = ObjCommandoSQL.ExecuteReader()

        Try
        ObjDataReader1.Read()
        Dim Deslocacao As String = ObjDataReader1.GetDouble(0)


        BUSCAR_VALOR_POR_DESLOCACAO_DA_CATEGORIA = Deslocacao
        Finally
        ObjConexaoSQL.Close()
        End Try
    End Function

    ''' <summary>
    ''' Maps a designation back to its code, for example one taken from LISTAR_NOME_DE_CATEGORIA. If
    ''' several rows share the designation, soft-deleted ones included, only the first row the
    ''' reader returns is used.
    ''' </summary>
    Public Function BUSCAR_CODIGO_DE_CATEGORIA_POR_DESIGNACAO(DesignacaoCategoria50 As String) As String

        'Abrir Conexão SQL
        Dim ObjConexaoSQL As New OleDbConnection
        Dim ObjCommandoSQL As New OleDbCommand

        ObjConexaoSQL.ConnectionString = String_de_conexao_local80
        ObjConexaoSQL.Open()


        Dim StringSQL As String


        StringSQL = "SELECT CodigoCategoriaDeslocacao FROM tb02CategoriaDeslocacoes WHERE Designacao = ?"

        ObjCommandoSQL.CommandText = StringSQL
        ObjCommandoSQL.CommandType = CommandType.Text
        ObjCommandoSQL.Connection = ObjConexaoSQL
        ObjCommandoSQL.Parameters.AddWithValue("?", If(DesignacaoCategoria50, ""))
        Dim ObjDataReader1 As OleDbDataReader = ObjCommandoSQL.ExecuteReader()

        Try
        ObjDataReader1.Read()
        Dim Codigo_de_Categoria As String = ObjDataReader1.GetString(0)


        BUSCAR_CODIGO_DE_CATEGORIA_POR_DESIGNACAO = Codigo_de_Categoria
        Finally
        ObjConexaoSQL.Close()
        End Try
    End Function

    ''' <summary>
    ''' Builds CategoriaDeslocacaoRESUMO1 summaries for all non-deleted rows, sorted by designation.
    ''' The code column is not selected, so the summaries carry no key for ACTUALIZAR or EXCLUIR.
    ''' </summary>
    Public Function Listar_Todas_Categorias_Resumido() As List(Of CategoriaDeslocacaoRESUMO1)


        Dim ObjConexaoSQL As New OleDbConnection
        Dim ObjCommandoSQL As New OleDbCommand

        ObjConexaoSQL.ConnectionString = String_de_conexao_local80
        ObjConexaoSQL.Open()
        ObjCommandoSQL.CommandText = "SELECT Designacao, Comentario, Valor FROM tb02CategoriaDeslocacoes where Excluido = False ORDER BY Designacao"
        ObjCommandoSQL.CommandType = CommandType.Text
        ObjCommandoSQL.Connection = ObjConexaoSQL
        Dim ObjDataReader As OleDbDataReader = ObjCommandoSQL.ExecuteReader()

        Dim ListaDeCatgorias As New List(Of CategoriaDeslocacaoRESUMO1)()
        ' The counter starts at 1 for each call and follows ORDER BY order: the third designation
        ' gets 3. It is renumbered every time, so it does not identify a row across calls.
        Dim Numeracao As Integer = 1


        Dim objCatDeslocacao As CategoriaDeslocacaoRESUMO1

        ' If there are no rows, or every row is deleted, the loop never runs and the caller gets
        ' an empty list, not Nothing.
        While ObjDataReader.Read()

            objCatDeslocacao = New CategoriaDeslocacaoRESUMO1()

            objCatDeslocacao.Numeracao = Numeracao
            objCatDeslocacao.Designacao = ObjDataReader.GetString(0)
            objCatDeslocacao.Comentario = ObjDataReader.GetString(1)
            objCatDeslocacao.Valor = ObjDataReader.GetDouble(2)


            Numeracao = Numeracao + 1


            ListaDeCatgorias.Add(objCatDeslocacao)

        End While


        ObjConexaoSQL.Close()

        Return ListaDeCatgorias
    End Function
    ''' <summary>
    ''' Essa função tem suas propriedades instanciadas de forma detalhada, e deve ser 
    ''' usada para fazer uma lista detalhada.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Listar_Todas_Categorias_Detalhadas() As List(Of CategoriaDeslocacao)


        ' Unlike the summary list, each item here is a full CategoriaDeslocacao with its code and
        ' the caller's connection string, so an item can itself call ACTUALIZAR or EXCLUIR with
        ' its Codigo_Categoria.
        Dim ObjConexaoSQL As New OleDbConnection
        Dim ObjCommandoSQL As New OleDbCommand

        ObjConexaoSQL.ConnectionString = String_de_conexao_local80
        ObjConexaoSQL.Open()
        ObjCommandoSQL.CommandText = "SELECT CodigoCategoriaDeslocacao, Designacao, Comentario, Valor FROM tb02CategoriaDeslocacoes where Excluido = False ORDER BY Designacao"
        ObjCommandoSQL.CommandType = CommandType.Text
        ObjCommandoSQL.Connection = ObjConexaoSQL
        Dim ObjDataReader As OleDbDataReader = ObjCommandoSQL.ExecuteReader()

        Dim ListaDeCatgorias As New List(Of CategoriaDeslocacao)()
        Dim Numeracao As Integer = 1


        Dim objCatDeslocacao As CategoriaDeslocacao

        While ObjDataReader.Read()

            objCatDeslocacao = New CategoriaDeslocacao(String_de_conexao_local80)

            objCatDeslocacao.Numeracao = Numeracao
            objCatDeslocacao.Codigo_Categoria = ObjDataReader.GetString(0)
            objCatDeslocacao.Designacao = ObjDataReader.GetString(1)
            objCatDeslocacao.Comentario = ObjDataReader.GetString(2)
            objCatDeslocacao.Valor = ObjDataReader.GetDouble(3)


            Numeracao = Numeracao + 1


            ListaDeCatgorias.Add(objCatDeslocacao)

        End While


        ObjConexaoSQL.Close()

        Return ListaDeCatgorias
    End Function

    ''' <summary>
    ''' Has the same shape as Listar_Todas_Categorias_Resumido but filters designations by
    ''' substring. There is no ORDER BY, so the row order is whatever the database returns.
    ''' </summary>
    Public Function Listar_Todas_Categorias_Por_Nome_Aproximado(Filtro_Nome_Categoria50 As String) As List(Of CategoriaDeslocacaoRESUMO1)


        Dim ObjConexaoSQL As New OleDbConnection
        Dim ObjCommandoSQL As New OleDbCommand

        ObjConexaoSQL.ConnectionString = String_de_conexao_local80
        ObjConexaoSQL.Open()
        ObjCommandoSQL.CommandText = "SELECT Designacao, Comentario, Valor FROM tb02CategoriaDeslocacoes WHERE Excluido = False and Designacao LIKE ?"
        ' The % wrapping turns the filter into a contains-match: "lis" becomes "%lis%". A Nothing
        ' or empty filter becomes "%%", which matches every non-deleted row whose designation is
        ' not NULL.
        ObjCommandoSQL.Parameters.AddWithValue("?", "%" & Filtro_Nome_Categoria50 & "%")
        ObjCommandoSQL.CommandType = CommandType.Text
        ObjCommandoSQL.Connection = ObjConexaoSQL
        Dim ObjDataReader As OleDbDataReader = ObjCommandoSQL.ExecuteReader()

        Dim ListaDeCategorias As New List(Of CategoriaDeslocacaoRESUMO1)()
        Dim Numeracao As Integer = 1


        Dim objCatDeslocacao As CategoriaDeslocacaoRESUMO1

        While ObjDataReader.Read()

            objCatDeslocacao = New CategoriaDeslocacaoRESUMO1()

            ' Valor is read from the third selected column.
            objCatDeslocacao.Numeracao = Numeracao
            objCatDeslocacao.Designacao = ObjDataReader.GetString(0)
            objCatDeslocacao.Comentario = ObjDataReader.GetString(1)
            objCatDeslocacao.Valor = ObjDataReader.GetDouble(2)


            Numeracao = Numeracao + 1


            ListaDeCategorias.Add(objCatDeslocacao)

        End While


        ObjConexaoSQL.Close()

        Return ListaDeCategorias
    End Function

    ''' <summary>
    ''' Returns the designations of non-deleted rows in database order, since there is no ORDER BY.
    ''' Each entry can be passed to BUSCAR_CODIGO_DE_CATEGORIA_POR_DESIGNACAO to get its code.
    ''' </summary>
    Public Function LISTAR_NOME_DE_CATEGORIA() As List(Of String)

        'Abrir Conexão SQL
        Dim ObjConexaoSQL As New OleDbConnection
        Dim ObjCommandoSQL As New OleDbCommand

        ObjConexaoSQL.ConnectionString = String_de_conexao_local80
        ObjConexaoSQL.Open()


        Dim StringSQL As String


        StringSQL = "SELECT Designacao FROM tb02CategoriaDeslocacoes where Excluido = False"

        ObjCommandoSQL.CommandText = StringSQL
        ObjCommandoSQL.CommandType = CommandType.Text
        ObjCommandoSQL.Connection = ObjConexaoSQL
        Dim ObjDataReader1 As OleDbDataReader = ObjCommandoSQL.ExecuteReader()

        Dim LisTODOSnome As New List(Of String)
        While ObjDataReader1.Read = True
            Dim nome As String = ObjDataReader1.GetString(0)
            LisTODOSnome.Add(nome)
        End While

        ObjConexaoSQL.Close()

        LISTAR_NOME_DE_CATEGORIA = LisTODOSnome
    End Function

End Class
