''' <summary>
''' Manages service categories in tb011CategoriaServicos over OleDb in the same way
''' CategoriaAutocarro manages bus categories. The connection string from the constructor is the
''' only state, and each method opens, uses and closes its own connection. There is no transport
''' type, so a record carries only number, code, designation, comment and the deleted flag. Deletion
''' is a flag update: the listings skip flagged rows, while lookups by code or designation, updates
''' and the existence count include them.
''' </summary>
Public Class CategoriaServico77
    Property Numeracao As Integer
    Property Codigo_Categoria As String
    Property Designacao As String
    Property Comentario As String
    Property EstadoServico As Boolean
    ''' <summary>
    ''' Connection string used for every connection this object opens; records built by the read
    ''' methods receive the same value.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    Sub New(ByVal String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub


    ''' <summary>
    ''' Inserts an active service category and returns its code. The number is fetched from
    ''' Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO for this table before the insert connection is opened.
    ''' </summary>
    Public Function ADICIONAR1(ByVal Designacao50 As String, ByVal Comentario50 As String) As String

        Dim Numeracao50 As Integer = Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb011CategoriaServicos", "Numeracao")
        ' Codes reuse the CAT0 prefix with this table's own numbering, so CAT03 may exist both
        ' here and in tb09CategoriaAutocarros as two different categories.
        Dim CodigoInterno As String = "CAT0" & Numeracao50

        Dim objecto_de_conexao As New OleDb.OleDbConnection
        Dim objecto_de_comando As New OleDb.OleDbCommand
        objecto_de_conexao.ConnectionString = Me.String_de_conexao_local80
        objecto_de_conexao.Open()

        '' abrir a conexao  ........

        Dim CamposLista As String = "Numeracao, CodigoCategoriaServico, Designacao, Comentario, Excluido"
        ' The number, the quoted code and False are placed directly in the SQL text; the two ?
        ' marks are left for the designation and the comment.
        Dim ValoresLista As String = "" & Numeracao50 & ", '" & CodigoInterno & "', ?," & " ?, " & "False"

        Dim comando As String = "INSERT INTO tb011CategoriaServicos (" & CamposLista & ") VALUES (" & ValoresLista & ")"


        objecto_de_comando.CommandText = comando
        objecto_de_comando.CommandType = CommandType.Text
        objecto_de_comando.Connection = objecto_de_conexao
        ' The ? markers are bound by position, so the designation must be added before the
        ' comment. Nothing becomes an empty string.
        objecto_de_comando.Parameters.AddWithValue("?", If(Designacao50, String.Empty))
        objecto_de_comando.Parameters.AddWithValue("?", If(Comentario50, String.Empty))

        Dim leitor_de_resultado As OleDb.OleDbDataReader

        ' The INSERT runs through ExecuteReader. The code is returned without checking how many
        ' rows were written.
        leitor_de_resultado = objecto_de_comando.ExecuteReader()

        objecto_de_conexao.Close()

        Return CodigoInterno
    End Function

    ''' <summary>
    ''' Updates the designation and comment for a code, including rows already flagged as deleted.
    ''' Returns True only if exactly one row matched.
    ''' </summary>
    Public Function ACTUALIZAR1(ByVal CodigoCategoria50 As String, ByVal Designacao50 As String, ByVal Comentario50 As String) As Boolean

        Dim objecto_de_conexao1 As New OleDb.OleDbConnection
        Dim objecto_de_comando1 As New OleDb.OleDbCommand
        objecto_de_conexao1.ConnectionString = Me.String_de_conexao_local80
        objecto_de_conexao1.Open()

        Dim comando1 As String = "UPDATE tb011CategoriaServicos SET Designacao = ?, Comentario = ? WHERE CodigoCategoriaServico = ?"

        objecto_de_comando1.CommandText = comando1
        objecto_de_comando1.CommandType = CommandType.Text
        objecto_de_comando1.Connection = objecto_de_conexao1
        objecto_de_comando1.Parameters.AddWithValue("?", If(Designacao50, String.Empty))
        objecto_de_comando1.Parameters.AddWithValue("?", If(Comentario50, String.Empty))
        ' The code's marker is in WHERE, after the two SET markers, so it must be bound third.
        objecto_de_comando1.Parameters.AddWithValue("?", If(CodigoCategoria50, String.Empty))
        Dim leitor_de_resultado1 As OleDb.OleDbDataReader

        leitor_de_resultado1 = objecto_de_comando1.ExecuteReader()

        Dim resultado_rows_affected1 As Integer = leitor_de_resultado1.RecordsAffected
        objecto_de_conexao1.Close()

        ' An unknown code gives 0 affected rows and a duplicated code gives 2, and both return
        ' False.
        If (resultado_rows_affected1 = 1) Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Marks a service category as deleted without removing it. The result is True only when
    ''' exactly one row carried the code.
    ''' </summary>
    Public Function EXCLUIR(ByVal Codigo_Categoria50 As String) As Boolean

        Dim objecto_de_conexao As New OleDb.OleDbConnection
        Dim objecto_de_comando As New OleDb.OleDbCommand
        objecto_de_conexao.ConnectionString = Me.String_de_conexao_local80
        objecto_de_conexao.Open()

        Dim comando As String = "UPDATE tb011CategoriaServicos SET Excluido = True WHERE CodigoCategoriaServico = ?"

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
    ''' Fetches one service category by code. EstadoServico is filled from Excluido, so True means
    ''' deleted, and Numeracao stays 0.
    ''' </summary>
    Public Function BUSCAR_UMA_CATEGORIA_POR_CODIGO(ByVal CodigoCategoria50 As String) As CategoriaServico77

        Dim objecto_de_conexao As New OleDb.OleDbConnection
        Dim objecto_de_comando As New OleDb.OleDbCommand
        objecto_de_conexao.ConnectionString = Me.String_de_conexao_local80
        objecto_de_conexao.Open()

        Dim CamposLista As String = "CodigoCategoriaServico, Designacao, Comentario, Excluido"

        Dim comando As String = "SELECT " & CamposLista & " FROM tb011CategoriaServicos WHERE CodigoCategoriaServico = ?"


        objecto_de_comando.CommandText = comando
        objecto_de_comando.CommandType = CommandType.Text
        objecto_de_comando.Connection = objecto_de_conexao
        objecto_de_comando.Parameters.AddWithValue("?", If(CodigoCategoria50, String.Empty))

        Dim leitor_de_resultado As OleDb.OleDbDataReader

        Dim NovaCategoria As New CategoriaServico77(Me.String_de_conexao_local80)
        Try
            leitor_de_resultado = objecto_de_comando.ExecuteReader()

            ' If the code matches nothing, Read returns False and GetString throws. Finally closes
            ' the connection before the exception reaches the caller.
            leitor_de_resultado.Read()

            ' Ordinals follow this class's shorter CamposLista, so Excluido is read at 3 here
            ' rather than 4. A null column makes the Get call throw.
            NovaCategoria.Codigo_Categoria = leitor_de_resultado.GetString(0)
            NovaCategoria.Designacao = leitor_de_resultado.GetString(1)
            NovaCategoria.Comentario = leitor_de_resultado.GetString(2)
            NovaCategoria.EstadoServico = leitor_de_resultado.GetBoolean(3)
        Finally
            objecto_de_conexao.Close()
        End Try

        Return NovaCategoria

    End Function

    ''' <summary>
    ''' Returns the designation for a code, including deleted rows.
    ''' </summary>
    Public Function BUSCAR_NOME_DE_CATEGORIA(ByVal CodigoCategoria50 As String) As String

        Dim objecto_de_conexao As New OleDb.OleDbConnection
        Dim objecto_de_comando As New OleDb.OleDbCommand
        objecto_de_conexao.ConnectionString = Me.String_de_conexao_local80
        objecto_de_conexao.Open()

        Dim comando As String = "SELECT Designacao FROM tb011CategoriaServicos WHERE CodigoCategoriaServico = ?"


        objecto_de_comando.CommandText = comando
        objecto_de_comando.CommandType = CommandType.Text
        objecto_de_comando.Connection = objecto_de_conexao
        objecto_de_comando.Parameters.AddWithValue("?", If(CodigoCategoria50, String.Empty))

        Dim leitor_de_resultado As OleDb.OleDbDataReader

        leitor_de_resultado = objecto_de_comando.ExecuteReader()

        ' When no row matches, Read returns False and GetString throws, so a name is returned only
        ' for a code that exists.
        leitor_de_resultado.Read()

        Dim NOvaCategoriaNome As String = leitor_de_resultado.GetString(0)

        objecto_de_conexao.Close()

        Return NOvaCategoriaNome

    End Function

    ''' <summary>
    ''' Finds the code for an exact designation, deleted rows included. If the designation is
    ''' repeated, the first row the reader yields wins, with no order set.
    ''' </summary>
    Public Function BUSCAR_CODIGO_DE_CATEGORIA(ByVal DesignacaoCategoria50 As String) As String

        Dim objecto_de_conexao As New OleDb.OleDbConnection
        Dim objecto_de_comando As New OleDb.OleDbCommand
        objecto_de_conexao.ConnectionString = Me.String_de_conexao_local80
        objecto_de_conexao.Open()

        Dim comando As String = "SELECT CodigoCategoriaServico FROM tb011CategoriaServicos WHERE Designacao = ?"


        objecto_de_comando.CommandText = comando
        objecto_de_comando.CommandType = CommandType.Text
        objecto_de_comando.Connection = objecto_de_conexao
        objecto_de_comando.Parameters.AddWithValue("?", If(DesignacaoCategoria50, String.Empty))

        Dim leitor_de_resultado As OleDb.OleDbDataReader

        leitor_de_resultado = objecto_de_comando.ExecuteReader()

        ' A designation with no row makes GetString throw instead of returning Nothing.
        leitor_de_resultado.Read()

        Dim NOvaCategoriaCodigo As String = leitor_de_resultado.GetString(0)

        objecto_de_conexao.Close()

        Return NOvaCategoriaCodigo

    End Function

    ''' <summary>
    ''' Counts all rows with this exact designation, whether deleted or not. The Boolean comparison
    ''' is returned through the String type as True or False.
    ''' </summary>
    Public Function ESTA_CATEGORIA_JA_EXISTE(ByVal Nome_do_Produto50 As String) As String

        Dim objecto_de_conexao As New OleDb.OleDbConnection
        Dim objecto_de_comando As New OleDb.OleDbCommand
        objecto_de_conexao.ConnectionString = Me.String_de_conexao_local80
        objecto_de_conexao.Open()

        Dim condicao_de_busca As String = " WHERE Designacao = ?"

        Dim comando As String = "SELECT COUNT(CodigoCategoriaServico) FROM tb011CategoriaServicos" & condicao_de_busca & ""

        objecto_de_comando.CommandText = comando
        objecto_de_comando.CommandType = CommandType.Text
        objecto_de_comando.Connection = objecto_de_conexao
        objecto_de_comando.Parameters.AddWithValue("?", If(Nome_do_Produto50, String.Empty))

        Dim leitor_de_resultado As OleDb.OleDbDataReader

        leitor_de_resultado = objecto_de_comando.ExecuteReader()

        leitor_de_resultado.Read()

        ' COUNT returns a single row even when nothing matches, and the value 0 then gives False.
        Dim existe As Integer = leitor_de_resultado.GetInt32(0)

        objecto_de_conexao.Close()

        Return existe > 0
    End Function

    ''' <summary>
    ''' Builds records for the categories not flagged as deleted, ordered by designation. Only the
    ''' code, designation and comment are read, so EstadoServico stays False.
    ''' </summary>
    Public Function LISTAR_TODAS_CATEGORIAS() As List(Of CategoriaServico77)

        Dim objecto_de_conexao As New OleDb.OleDbConnection
        Dim objecto_de_comando As New OleDb.OleDbCommand
        objecto_de_conexao.ConnectionString = Me.String_de_conexao_local80
        objecto_de_conexao.Open()

        Dim condicao_de_busca As String = " WHERE Excluido = False"

        Dim CamposLista As String = "CodigoCategoriaServico, Designacao, Comentario"
        objecto_de_comando.CommandText = "SELECT " & CamposLista & " FROM tb011CategoriaServicos" & condicao_de_busca & " ORDER BY Designacao"
        objecto_de_comando.CommandType = CommandType.Text
        objecto_de_comando.Connection = objecto_de_conexao

        Dim leitor_de_resultado As OleDb.OleDbDataReader

        leitor_de_resultado = objecto_de_comando.ExecuteReader()

        Dim listaDeObjeto As New List(Of CategoriaServico77)
        ' The counter gives each record its 1-based place in this result, so the first designation
        ' alphabetically gets Numeracao 1, whatever is stored in the table.
        Dim contador As Integer = 1
        While leitor_de_resultado.Read
            Dim NovoObjeto As New CategoriaServico77(Me.String_de_conexao_local80)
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
    ''' Like LISTAR_TODAS_CATEGORIAS, but keeps only designations that contain Nome50.
    ''' </summary>
    Public Function LISTAR_TODAS_CATEGORIAS_por_nome(ByVal Nome50 As String) As List(Of CategoriaServico77)

        Dim objecto_de_conexao As New OleDb.OleDbConnection
        Dim objecto_de_comando As New OleDb.OleDbCommand
        objecto_de_conexao.ConnectionString = Me.String_de_conexao_local80
        objecto_de_conexao.Open()

        Dim condicao_de_busca As String = " WHERE Excluido = False and Designacao Like ?"

        Dim CamposLista As String = "CodigoCategoriaServico, Designacao, Comentario"
        objecto_de_comando.CommandText = "SELECT " & CamposLista & " FROM tb011CategoriaServicos" & condicao_de_busca & "  ORDER BY Designacao"
        objecto_de_comando.CommandType = CommandType.Text
        objecto_de_comando.Connection = objecto_de_conexao
        ' The text is wrapped in % on both sides, so serv becomes %serv%. Nothing gives %%, which
        ' lists every active row with a non-null designation.
        objecto_de_comando.Parameters.AddWithValue("?", "%" & Nome50 & "%")

        Dim leitor_de_resultado As OleDb.OleDbDataReader

        leitor_de_resultado = objecto_de_comando.ExecuteReader()

        Dim listaDeObjeto As New List(Of CategoriaServico77)
        Dim contador As Integer = 1
        While leitor_de_resultado.Read
            Dim NovoObjeto As New CategoriaServico77(Me.String_de_conexao_local80)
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
    ''' Collects just the designations of active service categories in alphabetical order. Each one
    ''' can be turned back into a code with BUSCAR_CODIGO_DE_CATEGORIA.
    ''' </summary>
    Public Function LISTAR_NOME_DE_CATEGORIA_Activas() As List(Of String)

        Dim objecto_de_conexao As New OleDb.OleDbConnection
        Dim objecto_de_comando As New OleDb.OleDbCommand
        objecto_de_conexao.ConnectionString = Me.String_de_conexao_local80
        objecto_de_conexao.Open()

        Dim condicao_de_busca As String = " where Excluido = False"

        Dim comando As String = "SELECT Designacao FROM tb011CategoriaServicos" & condicao_de_busca & " ORDER BY Designacao"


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
