''' <summary>
''' Keeps bus categories in the tb09CategoriaAutocarros table through OleDb, and each instance
''' serves both as a data record and as the object that runs the SQL. The connection string given to
''' the constructor is the only shared state. Every method opens its own connection from it, runs
''' its SQL command and closes it, so the methods can be called in any order. Rows are never
''' removed: EXCLUIR sets the Excluido flag, the three listing methods hide flagged rows, and the
''' lookups, the update and the existence count do not filter on it. Records built by the read
''' methods receive the same connection string so they can make further calls themselves.
''' </summary>
Public Class CategoriaAutocarro
    Property Numeracao As Integer
    Property Codigo_Categoria As String
    Property Designacao As String
    Property TipoDeTransporte As String
    Property Comentario As String
    Property EstadoServico As Boolean
    ''' <summary>
    ''' Connection string for every OleDbConnection this object opens. It is set only by the
    ''' constructor and is passed on to each record that the read methods build.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    Sub New(ByVal String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ''' <summary>
    ''' Inserts an active row and returns its generated code. The number comes from
    ''' Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO on this table's Numeracao column. It is stored both as
    ''' Numeracao and inside the code, and is fetched before the insert's own connection is opened.
    ''' </summary>
    Public Function ADICIONAR1(ByVal Designacao50 As String, ByVal Tipo50 As String, ByVal Comentario50 As String) As String

        Dim Numeracao50 As Integer = Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb09CategoriaAutocarros", "Numeracao")
        ' The code is CAT0 followed by the number with no padding, so 7 gives CAT07 and 12 gives
        ' CAT012.
        Dim CodigoInterno As String = "CAT0" & Numeracao50

        Dim objecto_de_conexao As New OleDb.OleDbConnection
        Dim objecto_de_comando As New OleDb.OleDbCommand
        objecto_de_conexao.ConnectionString = Me.String_de_conexao_local80
        objecto_de_conexao.Open()

        '' abrir a conexao  ........

        Dim CamposLista As String = "Numeracao, CodigoCategoriaAutocarro, Designacao, TipoDeTransporte, Comentario, Excluido"
        ' Numeracao, the quoted code and False for Excluido are written straight into the SQL
        ' text. Only the three caller-supplied values travel as parameters, filling the ? marks
        ' from left to right.
        Dim ValoresLista As String = "" & Numeracao50 & ", '" & CodigoInterno & "', ?, ?," & " ?, " & "False"

        Dim comando As String = "INSERT INTO tb09CategoriaAutocarros (" & CamposLista & ") VALUES (" & ValoresLista & ")"


        objecto_de_comando.CommandText = comando
        objecto_de_comando.CommandType = CommandType.Text
        objecto_de_comando.Connection = objecto_de_conexao
        ' OleDb binds ? markers by position and ignores the names, so these three calls must stay
        ' in the order Designacao, TipoDeTransporte, Comentario used in the column list. A Nothing
        ' argument is stored as an empty string.
        objecto_de_comando.Parameters.AddWithValue("?", If(Designacao50, String.Empty))
        objecto_de_comando.Parameters.AddWithValue("?", If(Tipo50, String.Empty))
        objecto_de_comando.Parameters.AddWithValue("?", If(Comentario50, String.Empty))

        Dim leitor_de_resultado As OleDb.OleDbDataReader

        ' The insert is sent through ExecuteReader, and the reader it returns is not read. The
        ' generated code is returned without checking the row count.
        leitor_de_resultado = objecto_de_comando.ExecuteReader()

        objecto_de_conexao.Close()

        Return CodigoInterno
    End Function

    ''' <summary>
    ''' Rewrites the designation, transport type and comment of the row whose
    ''' CodigoCategoriaAutocarro matches. The code and Excluido are left as they are, and rows
    ''' already flagged as deleted are updated too.
    ''' </summary>
    Public Function ACTUALIZAR1(ByVal CodigoCategoria50 As String, ByVal Designacao50 As String, Tipo50 As String, ByVal Comentario50 As String) As Boolean

        Dim objecto_de_conexao1 As New OleDb.OleDbConnection
        Dim objecto_de_comando1 As New OleDb.OleDbCommand
        objecto_de_conexao1.ConnectionString = Me.String_de_conexao_local80
        objecto_de_conexao1.Open()

        Dim condicao_de_busca1 As String = " WHERE CodigoCategoriaAutocarro = ?"

        Dim CampoValor As String = " Designacao = ?, TipoDeTransporte = ?, Comentario = ?"
        Dim comando1 As String = "UPDATE tb09CategoriaAutocarros SET" & CampoValor & "" & condicao_de_busca1 & ""

        objecto_de_comando1.CommandText = comando1
        objecto_de_comando1.CommandType = CommandType.Text
        objecto_de_comando1.Connection = objecto_de_conexao1
        objecto_de_comando1.Parameters.AddWithValue("?", If(Designacao50, String.Empty))
        objecto_de_comando1.Parameters.AddWithValue("?", If(Tipo50, String.Empty))
        objecto_de_comando1.Parameters.AddWithValue("?", If(Comentario50, String.Empty))
        ' The code is added last because its ? sits in the WHERE clause, after the three markers
        ' in SET.
        objecto_de_comando1.Parameters.AddWithValue("?", If(CodigoCategoria50, String.Empty))
        Dim leitor_de_resultado1 As OleDb.OleDbDataReader

        leitor_de_resultado1 = objecto_de_comando1.ExecuteReader()

        ' RecordsAffected holds the UPDATE's row count and is read before the connection is
        ' closed.
        Dim resultado_rows_affected1 As Integer = leitor_de_resultado1.RecordsAffected
        objecto_de_conexao1.Close()

        ' Only exactly one row counts as success. An unknown code gives 0 and False; a code stored
        ' twice gives 2 and also False, even though both rows were changed.
        If (resultado_rows_affected1 = 1) Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Soft-deletes a category by setting Excluido to True. The row stays in the table and can
    ''' still be fetched by code or designation. Returns True only when exactly one row matched the
    ''' code.
    ''' </summary>
    Public Function EXCLUIR(ByVal Codigo_Categoria50 As String) As Boolean

        Dim objecto_de_conexao As New OleDb.OleDbConnection
        Dim objecto_de_comando As New OleDb.OleDbCommand
        objecto_de_conexao.ConnectionString = Me.String_de_conexao_local80
        objecto_de_conexao.Open()

        Dim comando As String = "UPDATE tb09CategoriaAutocarros SET Excluido = True WHERE CodigoCategoriaAutocarro = ?"

        objecto_de_comando.CommandText = comando
        objecto_de_comando.CommandType = CommandType.Text
        objecto_de_comando.Connection = objecto_de_conexao
        objecto_de_comando.Parameters.AddWithValue("?", If(Codigo_Categoria50, String.Empty))

        Dim leitor_de_resultado As OleDb.OleDbDataReader

        leitor_de_resultado = objecto_de_comando.ExecuteReader()

        Dim resultado_rows_affected As Integer = leitor_de_resultado.RecordsAffected

        objecto_de_conexao.Close()

        If (resultado_rows_affected = 1) Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Loads one category by code into a new object. EstadoServico receives the Excluido column, so
    ''' True here means deleted, and Numeracao is left at 0.
    ''' </summary>
    Public Function BUSCAR_UMA_CATEGORIA_POR_CODIGO(ByVal CodigoCategoria50 As String) As CategoriaAutocarro

        Dim objecto_de_conexao As New OleDb.OleDbConnection
        Dim objecto_de_comando As New OleDb.OleDbCommand
        objecto_de_conexao.ConnectionString = Me.String_de_conexao_local80
        objecto_de_conexao.Open()

        Dim CamposLista As String = "CodigoCategoriaAutocarro, Designacao, TipoDeTransporte, Comentario, Excluido"

        Dim comando As String = "SELECT " & CamposLista & " FROM tb09CategoriaAutocarros WHERE CodigoCategoriaAutocarro = ?"


        objecto_de_comando.CommandText = comando
        objecto_de_comando.CommandType = CommandType.Text
        objecto_de_comando.Connection = objecto_de_conexao
        objecto_de_comando.Parameters.AddWithValue("?", If(CodigoCategoria50, String.Empty))

        Dim leitor_de_resultado As OleDb.OleDbDataReader

        Dim NovaCategoria As New CategoriaAutocarro(Me.String_de_conexao_local80)
        Try
            leitor_de_resultado = objecto_de_comando.ExecuteReader()

            ' When no row matches, Read returns False and the first GetString throws. The Finally
            ' block still closes the connection, and the exception reaches the caller.
            leitor_de_resultado.Read()

            ' The ordinals follow CamposLista. A null in any of these columns makes GetString or
            ' GetBoolean throw.
            NovaCategoria.Codigo_Categoria = leitor_de_resultado.GetString(0)
            NovaCategoria.Designacao = leitor_de_resultado.GetString(1)
            NovaCategoria.TipoDeTransporte = leitor_de_resultado.GetString(2)
            NovaCategoria.Comentario = leitor_de_resultado.GetString(3)
            NovaCategoria.EstadoServico = leitor_de_resultado.GetBoolean(4)
        Finally
            objecto_de_conexao.Close()
        End Try

        Return NovaCategoria

    End Function

    ''' <summary>
    ''' Returns the designation for a code, whether deleted or not. A missing code makes GetString
    ''' throw after Finally has closed the connection, so this method never returns Nothing.
    ''' </summary>
    Public Function BUSCAR_NOME_DE_CATEGORIA(ByVal CodigoCategoria50 As String) As String

        Dim objecto_de_conexao As New OleDb.OleDbConnection
        Dim objecto_de_comando As New OleDb.OleDbCommand
        objecto_de_conexao.ConnectionString = Me.String_de_conexao_local80
        objecto_de_conexao.Open()

        Dim comando As String = "SELECT Designacao FROM tb09CategoriaAutocarros WHERE CodigoCategoriaAutocarro = ?"


        objecto_de_comando.CommandText = comando
        objecto_de_comando.CommandType = CommandType.Text
        objecto_de_comando.Connection = objecto_de_conexao
        objecto_de_comando.Parameters.AddWithValue("?", If(CodigoCategoria50, String.Empty))

        Dim leitor_de_resultado As OleDb.OleDbDataReader

        Dim NOvaCategoriaNome As String = Nothing
        Try
            leitor_de_resultado = objecto_de_comando.ExecuteReader()

            leitor_de_resultado.Read()

            NOvaCategoriaNome = leitor_de_resultado.GetString(0)
        Finally
            objecto_de_conexao.Close()
        End Try

        Return NOvaCategoriaNome

    End Function

    ''' <summary>
    ''' The reverse of BUSCAR_NOME_DE_CATEGORIA: it matches the designation exactly as the database
    ''' compares text and includes deleted rows. If several rows share the designation, it uses
    ''' whichever row the reader yields first, since no order is set.
    ''' </summary>
    Public Function BUSCAR_CODIGO_DE_CATEGORIA(ByVal DesignacaoCategoria50 As String) As String

        Dim objecto_de_conexao As New OleDb.OleDbConnection
        Dim objecto_de_comando As New OleDb.OleDbCommand
        objecto_de_conexao.ConnectionString = Me.String_de_conexao_local80
        objecto_de_conexao.Open()

        Dim comando As String = "SELECT CodigoCategoriaAutocarro FROM tb09CategoriaAutocarros WHERE Designacao = ?"


        objecto_de_comando.CommandText = comando
        objecto_de_comando.CommandType = CommandType.Text
        objecto_de_comando.Connection = objecto_de_conexao
        objecto_de_comando.Parameters.AddWithValue("?", If(DesignacaoCategoria50, String.Empty))

        Dim leitor_de_resultado As OleDb.OleDbDataReader

        Dim NOvoCodigoCategoria As String = Nothing
        Try
            leitor_de_resultado = objecto_de_comando.ExecuteReader()

            leitor_de_resultado.Read()

            NOvoCodigoCategoria = leitor_de_resultado.GetString(0)
        Finally
            objecto_de_conexao.Close()
        End Try

        Return NOvoCodigoCategoria

    End Function

    ''' <summary>
    ''' Counts the rows with exactly this designation, deleted ones included, so a soft-deleted name
    ''' still counts as existing. Through the String return type, the comparison reaches the caller
    ''' as the text True or False.
    ''' </summary>
    Public Function ESTA_CATEGORIA_JA_EXISTE(ByVal Nome_do_Produto50 As String) As String

        Dim objecto_de_conexao As New OleDb.OleDbConnection
        Dim objecto_de_comando As New OleDb.OleDbCommand
        objecto_de_conexao.ConnectionString = Me.String_de_conexao_local80
        objecto_de_conexao.Open()

        Dim condicao_de_busca As String = " WHERE Designacao = ?"

        Dim comando As String = "SELECT COUNT(CodigoCategoriaAutocarro) FROM tb09CategoriaAutocarros" & condicao_de_busca & ""

        objecto_de_comando.CommandText = comando
        objecto_de_comando.CommandType = CommandType.Text
        objecto_de_comando.Connection = objecto_de_conexao
        objecto_de_comando.Parameters.AddWithValue("?", If(Nome_do_Produto50, String.Empty))

        Dim leitor_de_resultado As OleDb.OleDbDataReader

        leitor_de_resultado = objecto_de_comando.ExecuteReader()

        leitor_de_resultado.Read()

        ' COUNT always yields one row, so Read always finds a row here; no matches gives 0 and
        ' therefore False.
        Dim existe As Integer = leitor_de_resultado.GetInt32(0)

        objecto_de_conexao.Close()

        Return existe > 0
    End Function

    ''' <summary>
    ''' Lists the categories not flagged as deleted, sorted by designation. Only the code,
    ''' designation and comment are filled; TipoDeTransporte stays Nothing and EstadoServico stays
    ''' False.
    ''' </summary>
    Public Function LISTAR_TODAS_CATEGORIAS() As List(Of CategoriaAutocarro)

        Dim objecto_de_conexao As New OleDb.OleDbConnection
        Dim objecto_de_comando As New OleDb.OleDbCommand
        objecto_de_conexao.ConnectionString = Me.String_de_conexao_local80
        objecto_de_conexao.Open()

        Dim condicao_de_busca As String = " WHERE Excluido = False"

        Dim CamposLista As String = "CodigoCategoriaAutocarro, Designacao, Comentario"
        objecto_de_comando.CommandText = "SELECT " & CamposLista & " FROM tb09CategoriaAutocarros" & condicao_de_busca & " ORDER BY Designacao"
        objecto_de_comando.CommandType = CommandType.Text
        objecto_de_comando.Connection = objecto_de_conexao

        Dim leitor_de_resultado As OleDb.OleDbDataReader

        leitor_de_resultado = objecto_de_comando.ExecuteReader()

        Dim listaDeObjeto As New List(Of CategoriaAutocarro)
        ' Numeracao in each item is its 1-based position in this sorted result, not the stored
        ' Numeracao column; for example, the third row read gets 3.
        Dim contador As Integer = 1
        While leitor_de_resultado.Read
            Dim NovoObjeto As New CategoriaAutocarro(Me.String_de_conexao_local80)
            NovoObjeto.Numeracao = contador
            NovoObjeto.Codigo_Categoria = leitor_de_resultado.GetString(0)
            NovoObjeto.Designacao = leitor_de_resultado.GetString(1)
            NovoObjeto.Comentario = leitor_de_resultado.GetString(2)
            contador += 1
            listaDeObjeto.Add(NovoObjeto)
        End While

        objecto_de_conexao.Close()

        Return listaDeObjeto

    End Function

    ''' <summary>
    ''' The same listing, narrowed to designations that contain Nome50 anywhere. The % wildcards are
    ''' added here, so callers pass plain text.
    ''' </summary>
    Public Function LISTAR_TODAS_CATEGORIAS_por_nome(ByVal Nome50 As String) As List(Of CategoriaAutocarro)

        Dim objecto_de_conexao As New OleDb.OleDbConnection
        Dim objecto_de_comando As New OleDb.OleDbCommand
        objecto_de_conexao.ConnectionString = Me.String_de_conexao_local80
        objecto_de_conexao.Open()

        Dim condicao_de_busca As String = " WHERE Excluido = False and Designacao Like ?"

        Dim CamposLista As String = "CodigoCategoriaAutocarro, Designacao, Comentario"
        objecto_de_comando.CommandText = "SELECT " & CamposLista & " FROM tb09CategoriaAutocarros" & condicao_de_busca & "  ORDER BY Designacao"
        objecto_de_comando.CommandType = CommandType.Text
        objecto_de_comando.Connection = objecto_de_conexao
        ' Nome50 is not defaulted the way the other parameters are. Nothing concatenates to %%,
        ' which matches every non-null designation, and bus becomes %bus%. A % typed inside Nome50
        ' also acts as a wildcard.
        objecto_de_comando.Parameters.AddWithValue("?", "%" & Nome50 & "%")

        Dim leitor_de_resultado As OleDb.OleDbDataReader

        leitor_de_resultado = objecto_de_comando.ExecuteReader()

        Dim listaDeObjeto As New List(Of CategoriaAutocarro)
        Dim contador As Integer = 1
        While leitor_de_resultado.Read
            Dim NovoObjeto As New CategoriaAutocarro(Me.String_de_conexao_local80)
            NovoObjeto.Numeracao = contador
            NovoObjeto.Codigo_Categoria = leitor_de_resultado.GetString(0)
            NovoObjeto.Designacao = leitor_de_resultado.GetString(1)
            NovoObjeto.Comentario = leitor_de_resultado.GetString(2)
            contador += 1
            listaDeObjeto.Add(NovoObjeto)
        End While

        objecto_de_conexao.Close()

        Return listaDeObjeto
    End Function

    ''' <summary>
    ''' Returns only the designations of rows not flagged as deleted, sorted.
    ''' BUSCAR_CODIGO_DE_CATEGORIA maps a chosen name back to its code.
    ''' </summary>
    Public Function LISTAR_NOME_DE_CATEGORIA_Activas() As List(Of String)

        Dim objecto_de_conexao As New OleDb.OleDbConnection
        Dim objecto_de_comando As New OleDb.OleDbCommand
        objecto_de_conexao.ConnectionString = Me.String_de_conexao_local80
        objecto_de_conexao.Open()

        Dim condicao_de_busca As String = " where Excluido = False"

        Dim comando As String = "SELECT Designacao FROM tb09CategoriaAutocarros" & condicao_de_busca & " ORDER BY Designacao"


        objecto_de_comando.CommandText = comando
        objecto_de_comando.CommandType = CommandType.Text
        objecto_de_comando.Connection = objecto_de_conexao

        Dim leitor_de_resultado As OleDb.OleDbDataReader

        leitor_de_resultado = objecto_de_comando.ExecuteReader()

        Dim listaDeObjeto As New List(Of String)
        While leitor_de_resultado.Read
            Dim NovoObjeto As String
            NovoObjeto = leitor_de_resultado.GetString(0)
            listaDeObjeto.Add(NovoObjeto)
        End While

        objecto_de_conexao.Close()

        Return listaDeObjeto
    End Function

End Class
