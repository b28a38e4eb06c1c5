' Reads and writes service-category rows in the tb011CategoriaServicos table through OLE DB. Each
' instance serves both as a data record (its public properties) and as a gateway bound to the
' connection string given to its constructor. Every method opens its own connection from that
' string, runs one command with positional ? parameters and closes the connection before
' returning, so no connection state carries over between calls. New rows take a number from
' Buscas.BUSCAR_NOVA_NUMERACAO and a code built from it. Deletion only sets Excluido: the listing
' methods skip such rows, while the lookups by code or name and the existence check still see
' them.
Imports System.Data.OleDb
Imports Torvalor

Public Class CategoriaServico
    ''' <summary>
    ''' In listed objects this is the 1-based position in the result order, set only by the listing
    ''' methods; it is not read from the table's Numeracao column, and
    ''' BUSCAR_UMA_CATEGORIA_POR_CODIGO leaves it at 0.
    ''' </summary>
    Public Property Numeracao As Integer
    Public Property Codigo_Categoria As String
    Public Property Designacao As String
    Public Property Comentario As String
    ''' <summary>
    ''' Filled from the Excluido column by BUSCAR_UMA_CATEGORIA_POR_CODIGO, so True here means the
    ''' row has been marked excluded by EXCLUIR.
    ''' </summary>
    Public Property EstadoServico As Boolean

    ''' <summary>
    ''' Set once by the constructor and handed to every CategoriaServico that the lookup and listing
    ''' methods create, so those objects can run the same queries.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    Public Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ''' <summary>
    ''' Inserts a new, non-excluded category and returns its generated code, which the other methods
    ''' use as the row key.
    ''' </summary>
    Public Function ADICIONAR1(ByVal Designacao50 As String,
                               ByVal Comentario50 As String) As String

        Dim String_SQL As String

        Dim Numeracao80 As Integer
        Dim Codigo_de_Categoria_a_Adicionar As String

        Dim Objecto_de_conexao As OleDbConnection
        Dim Comando_de_acesso As OleDbCommand
        Dim Campos_de_categoria As String
        Dim Valores_de_categoria As String

        Dim Objecto_para_ler_dados As OleDbDataReader
        Dim campos_primeiro_item As String
        Dim Campos_restantes_item As String
        Dim campos_e_valores_de_item As String

        ' The table and column names tell the helper which numbering to continue; its result feeds
        ' both the Numeracao column and the code.
        Numeracao80 = Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb011CategoriaServicos", "Numeracao")

        ' The code is "CAT0" followed by the number with no padding, so 7 gives "CAT07" and 12
        ' gives "CAT012".
        Codigo_de_Categoria_a_Adicionar = "CAT0" & Numeracao80

        Objecto_de_conexao = New OleDbConnection
        Comando_de_acesso = New OleDbCommand

        Objecto_de_conexao.ConnectionString = String_de_conexao_local80

        Objecto_de_conexao.Open()

        Campos_de_categoria = "Numeracao, CodigoCategoriaServico, Designacao, Comentario, Excluido"

        ' Number and code are placed into the SQL text directly, while Designacao and Comentario
        ' go through the two ? placeholders; Excluido starts as False so the row shows up in the
        ' listings at once.
        campos_primeiro_item = Numeracao80 & ", '" & Codigo_de_Categoria_a_Adicionar & "', ?,"
        Campos_restantes_item = " ?, False"
        campos_e_valores_de_item = campos_primeiro_item & Campos_restantes_item
        String_SQL = "INSERT INTO tb011CategoriaServicos (" & Campos_de_categoria & ") VALUES (" & campos_e_valores_de_item & ")"

        With Comando_de_acesso
            .CommandText = String_SQL
            .CommandType = CommandType.Text
            .Connection = Objecto_de_conexao
            ' OLE DB binds ? placeholders by position, not by name, so these AddWithValue calls
            ' must follow the placeholder order. A Nothing argument is stored as empty text, which
            ' keeps the later GetString reads from meeting a null.
            .Parameters.AddWithValue("?", If(Designacao50, ""))
            .Parameters.AddWithValue("?", If(Comentario50, ""))
            Objecto_para_ler_dados = .ExecuteReader
        End With

        Objecto_de_conexao.Close()

        Return Codigo_de_Categoria_a_Adicionar
    End Function

    ''' <summary>
    ''' Rewrites Designacao and Comentario of the row whose code matches, and reports whether
    ''' exactly one row changed.
    ''' </summary>
    Public Function ACTUALIZAR1(ByVal CodigoCategoria50 As String, _
                                ByVal Designacao50 As String, _
                                ByVal Comentario50 As String) As Boolean

        Dim Objecto_de_conexao As OleDbConnection
        Dim Comando_de_acesso As OleDbCommand
        Dim String_SQL As String

        Dim Objecto_para_ler_dados As OleDbDataReader
        Dim Numero_de_itens_Afectados As Integer

        Objecto_de_conexao = New OleDbConnection
        Comando_de_acesso = New OleDbCommand

        Objecto_de_conexao.ConnectionString = String_de_conexao_local80
        Objecto_de_conexao.Open()
        String_SQL = "UPDATE tb011CategoriaServicos " & _
                     "SET Designacao = ?, Comentario = ? " & _
                     "WHERE CodigoCategoriaServico = ?"
        With Comando_de_acesso
            .CommandText = String_SQL
            .CommandType = CommandType.Text
            .Connection = Objecto_de_conexao
            .Parameters.AddWithValue("?", If(Designacao50, ""))
            .Parameters.AddWithValue("?", If(Comentario50, ""))
            ' Added last because the code placeholder comes last in the statement, after the two
            ' SET placeholders.
            .Parameters.AddWithValue("?", If(CodigoCategoria50, ""))

            Objecto_para_ler_dados = .ExecuteReader

            ' For an UPDATE run through ExecuteReader, RecordsAffected gives the count of changed
            ' rows.
            Numero_de_itens_Afectados = Objecto_para_ler_dados.RecordsAffected
        End With

        Objecto_de_conexao.Close()

        ' Only a count of exactly 1 counts as success: an unknown code gives 0 and returns False,
        ' and so would 2 if two rows shared a code.
        If (Numero_de_itens_Afectados = 1) Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Marks a category as excluded instead of removing it, so the row stays for lookups by code
    ''' but drops out of the three listing methods. It returns True only when exactly one row was
    ''' marked.
    ''' </summary>
    Public Function EXCLUIR(ByVal Codigo_Categoria50 As String) As Boolean
        Dim Objecto_de_conexao As OleDbConnection
        Dim Comando_de_acesso As OleDbCommand
        Dim String_SQL As String

        Dim Objecto_para_ler_dados As OleDbDataReader
        Dim Numero_de_itens_Afectados As Integer
        Objecto_de_conexao = New OleDbConnection
        Comando_de_acesso = New OleDbCommand

        Objecto_de_conexao.ConnectionString = String_de_conexao_local80
        Objecto_de_conexao.Open()
        String_SQL = "UPDATE tb011CategoriaServicos" & _
                     " SET Excluido = True WHERE CodigoCategoriaServico = ?"
        With Comando_de_acesso
            .CommandText = String_SQL
            .CommandType = CommandType.Text
            .Connection = Objecto_de_conexao
            .Parameters.AddWithValue("?", If(Codigo_Categoria50, ""))
            Objecto_para_ler_dados = .ExecuteReader

            Numero_de_itens_Afectados = Objecto_para_ler_dados.RecordsAffected
        End With
        Objecto_de_conexao.Close()

        If (Numero_de_itens_Afectados = 1) Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Builds a new CategoriaServico from the row with the given code, whether or not it is
    ''' excluded. Numeracao is left unset on the result.
    ''' </summary>
    Public Function BUSCAR_UMA_CATEGORIA_POR_CODIGO(ByVal CodigoCategoria50 As String) As CategoriaServico

        Dim Objecto_de_conexao As OleDbConnection
        Dim Comando_de_acesso As OleDbCommand
        Dim Campos_de_categoria_de_servico As String
        Dim String_SQL As String

        Dim Objecto_para_ler_dados As OleDbDataReader
        Dim Categoria_de_servico As CategoriaServico

        Objecto_de_conexao = New OleDbConnection
        Comando_de_acesso = New OleDbCommand

        Objecto_de_conexao.ConnectionString = String_de_conexao_local80
        Objecto_de_conexao.Open()

        Campos_de_categoria_de_servico = "CodigoCategoriaServico, Designacao, Comentario, Excluido"
        String_SQL = "SELECT " & Campos_de_categoria_de_servico & " FROM tb011CategoriaServicos " & _
                      "WHERE CodigoCategoriaServico = ?"

        With Comando_de_acesso
            .CommandText = String_SQL
            .CommandType = CommandType.Text
            .Connection = Objecto_de_conexao
            .Parameters.AddWithValue("?", If(CodigoCategoria50, ""))
            Objecto_para_ler_dados = .ExecuteReader
        End With

        Try
        ' The result of Read is not checked. When no row matches, the following GetString call
        ' throws, and the Finally block still closes the connection before the exception leaves
        ' the method.
        Objecto_para_ler_dados.Read()


        Categoria_de_servico = New CategoriaServico(String_de_conexao_local80)

        Categoria_de_servico.Codigo_Categoria = Objecto_para_ler_dados.GetString(0)

        Categoria_de_servico.Designacao = Objecto_para_ler_dados.GetString(1)
        Categoria_de_servico.Comentario = Objecto_para_ler_dados.GetString(2)
        ' Column 3 is Excluido in the SELECT list, so the field ordinals here must stay in step
        ' with Campos_de_categoria_de_servico.
        Categoria_de_servico.EstadoServico = Objecto_para_ler_dados.GetBoolean(3)
        Finally
        Objecto_de_conexao.Close()
        End Try
        Return Categoria_de_servico

    End Function

    ''' <summary>
    ''' Returns the Designacao of the row with this code. A missing code makes GetString throw after
    ''' Read finds nothing, and the connection is closed in Finally.
    ''' </summary>
    Public Function BUSCAR_NOME_DE_CATEGORIA(ByVal CodigoCategoria50 As String) As String

        Dim Objecto_de_conexao As OleDbConnection
        Dim Comando_de_acesso As OleDbCommand
        Dim String_SQL As String

        Dim Objecto_para_ler_dados As OleDbDataReader
        Dim Nome_categoria As String

        Objecto_de_conexao = New OleDbConnection
        Comando_de_acesso = New OleDbCommand

        Objecto_de_conexao.ConnectionString = String_de_conexao_local80
        Objecto_de_conexao.Open()
        String_SQL = "SELECT Designacao FROM tb011CategoriaServicos" & _
                      " WHERE CodigoCategoriaServico = ?"
        With Comando_de_acesso
            .CommandText = String_SQL
            .CommandType = CommandType.Text
            .Connection = Objecto_de_conexao
            .Parameters.AddWithValue("?", If(CodigoCategoria50, ""))
            Objecto_para_ler_dados = .ExecuteReader
        End With

        Try
        Objecto_para_ler_dados.Read()


        Nome_categoria = Objecto_para_ler_dados.GetString(0)

        Finally
        Objecto_de_conexao.Close()
        End Try
        Return Nome_categoria

    End Function

    ''' <summary>
    ''' Reverse lookup by Designacao. If several rows, excluded ones included, share the name, only
    ''' the first row the provider returns is read. If none match, the GetString call throws.
    ''' </summary>
    Public Function BUSCAR_CODIGO_DE_CATEGORIA1(ByVal DesignacaoCategoria50 As String) As String

        Dim Objecto_de_conexao As OleDbConnection
        Dim Comando_de_acesso As OleDbCommand
        Dim String_SQL As String

        Dim Objecto_para_ler_dados As OleDbDataReader
        Dim Codigo_de_categoria As String

        Objecto_de_conexao = New OleDbConnection
        Comando_de_acesso = New OleDbCommand

        Objecto_de_conexao.ConnectionString = String_de_conexao_local80
        Objecto_de_conexao.Open()
        String_SQL = "SELECT CodigoCategoriaServico FROM tb011CategoriaServicos" & _
                      " WHERE Designacao = ?"
        With Comando_de_acesso
            .CommandText = String_SQL
            .CommandType = CommandType.Text
            .Connection = Objecto_de_conexao
            .Parameters.AddWithValue("?", If(DesignacaoCategoria50, ""))
            Objecto_para_ler_dados = .ExecuteReader
        End With

        Try
        Objecto_para_ler_dados.Read()


        Codigo_de_categoria = Objecto_para_ler_dados.GetString(0)

        Finally
        Objecto_de_conexao.Close()
        End Try
        Return Codigo_de_categoria

    End Function

    ''' <summary>
    ''' Counts rows with exactly this Designacao, excluded rows included, so a name taken by an
    ''' excluded category still counts as existing. The Boolean comparison comes back as the text
    ''' "True" or "False".
    ''' </summary>
    Public Function ESTA_CATEGORIA_JA_EXISTE(ByVal Nome_do_Produto50 As String) As String

        Dim Objecto_de_conexao As OleDbConnection
        Dim Comando_de_acesso As OleDbCommand
        Dim String_SQL As String

        Dim Objecto_para_ler_dados As OleDbDataReader
        Dim Numero_de_produtos_encontrados As Integer
        Dim Condicao As String

        Objecto_de_conexao = New OleDbConnection
        Comando_de_acesso = New OleDbCommand

        Objecto_de_conexao.ConnectionString = String_de_conexao_local80
        Objecto_de_conexao.Open()

        Condicao = " WHERE Designacao = ?"

        String_SQL = "SELECT COUNT(CodigoCategoriaServico) FROM tb011CategoriaServicos" & Condicao & ""

        With Comando_de_acesso
            .CommandText = String_SQL
            .CommandType = CommandType.Text
            .Connection = Objecto_de_conexao
            .Parameters.AddWithValue("?", If(Nome_do_Produto50, ""))
            Objecto_para_ler_dados = .ExecuteReader
        End With
        ' A COUNT query yields one row even when nothing matches, so this Read always finds data
        ' and GetInt32 reads 0 in that case.
        Objecto_para_ler_dados.Read()

        Numero_de_produtos_encontrados = Objecto_para_ler_dados.GetInt32(0)

        Objecto_de_conexao.Close()

        Return (Numero_de_produtos_encontrados > 0)


    End Function

    ''' <summary>
    ''' Returns all non-excluded categories sorted by Designacao, numbering them 1, 2, 3… in that
    ''' order. An empty table gives an empty list, never Nothing.
    ''' </summary>
    Public Function LISTAR_TODAS_CATEGORIAS() As List(Of CategoriaServico)

        Dim Objecto_de_conexao As OleDbConnection
        Dim Comando_de_acesso As OleDbCommand
        Dim Condicao As String
        Dim String_SQL As String
        Dim Campos_de_categoria_de_servico As String

        Dim Objecto_para_ler_dados As OleDbDataReader
        Dim Lista_de_Categorias As List(Of CategoriaServico)
        Dim Numeracao As Integer
        Dim Categoria_de_servico As CategoriaServico

        Objecto_de_conexao = New OleDbConnection
        Comando_de_acesso = New OleDbCommand

        Objecto_de_conexao.ConnectionString = String_de_conexao_local80
        Objecto_de_conexao.Open()

        Condicao = " WHERE Excluido = False"
        Campos_de_categoria_de_servico = "CodigoCategoriaServico, Designacao, Comentario"

        String_SQL = "SELECT " & Campos_de_categoria_de_servico & " FROM tb011CategoriaServicos" _
                    & Condicao & " ORDER BY Designacao"

        With Comando_de_acesso
            .CommandText = String_SQL
            .CommandType = CommandType.Text
            .Connection = Objecto_de_conexao
            Objecto_para_ler_dados = .ExecuteReader
        End With

        Lista_de_Categorias = New List(Of CategoriaServico)
        ' The counter restarts at 1 on every call, so positions reflect this result only and shift
        ' when categories are added or excluded.
        Numeracao = 1

        While (Objecto_para_ler_dados.Read)

            Categoria_de_servico = New CategoriaServico(String_de_conexao_local80)
            Categoria_de_servico.Numeracao = Numeracao
            Categoria_de_servico.Codigo_Categoria = Objecto_para_ler_dados.GetString(0)
            Categoria_de_servico.Designacao = Objecto_para_ler_dados.GetString(1)
            Categoria_de_servico.Comentario = Objecto_para_ler_dados.GetString(2)
            Numeracao = Numeracao + 1
            Lista_de_Categorias.Add(Categoria_de_servico)
        End While

        Objecto_de_conexao.Close()
        Return Lista_de_Categorias
    End Function

    ''' <summary>
    ''' Same as LISTAR_TODAS_CATEGORIAS but keeps only designations containing Nome50, with
    ''' numbering again starting at 1 in name order.
    ''' </summary>
    Public Function LISTAR_TODAS_CATEGORIAS_por_nome(ByVal Nome50 As String) As List(Of CategoriaServico)

        Dim Objecto_de_conexao As OleDbConnection
        Dim Comando_de_acesso As OleDbCommand
        Dim Condicao As String
        Dim String_SQL As String
        Dim Campos_de_categoria_de_servico As String

        Dim Objecto_para_ler_dados As OleDbDataReader
        Dim Lista_de_Categorias As List(Of CategoriaServico)
        Dim Numeracao As Integer
        Dim Categoria_de_servico As CategoriaServico

        Objecto_de_conexao = New OleDbConnection
        Comando_de_acesso = New OleDbCommand

        Objecto_de_conexao.ConnectionString = String_de_conexao_local80
        Objecto_de_conexao.Open()

        Condicao = " WHERE Excluido = False and Designacao Like ?"
        Campos_de_categoria_de_servico = "CodigoCategoriaServico, Designacao, Comentario"

        String_SQL = "SELECT " & Campos_de_categoria_de_servico & " FROM tb011CategoriaServicos" _
                    & Condicao & "  ORDER BY Designacao"

        With Comando_de_acesso
            .CommandText = String_SQL
            .CommandType = CommandType.Text
            .Connection = Objecto_de_conexao
            ' The search text is wrapped in % wildcards, so "lav" becomes "%lav%" and matches any
            ' designation containing it. A Nothing or empty Nome50 becomes "%%", which returns
            ' every non-excluded category.
            .Parameters.AddWithValue("?", "%" & Nome50 & "%")
            Objecto_para_ler_dados = .ExecuteReader
        End With

        Lista_de_Categorias = New List(Of CategoriaServico)
        Numeracao = 1

        While (Objecto_para_ler_dados.Read)

            Categoria_de_servico = New CategoriaServico(String_de_conexao_local80)
            Categoria_de_servico.Numeracao = Numeracao
            Categoria_de_servico.Codigo_Categoria = Objecto_para_ler_dados.GetString(0)
            Categoria_de_servico.Designacao = Objecto_para_ler_dados.GetString(1)
            Categoria_de_servico.Comentario = Objecto_para_ler_dados.GetString(2)
            Numeracao = Numeracao + 1
            Lista_de_Categorias.Add(Categoria_de_servico)
        End While

        Objecto_de_conexao.Close()
        Return Lista_de_Categorias
    End Function

    ''' <summary>
    ''' Returns only the designations of non-excluded categories, in name order.
    ''' </summary>
    Public Function LISTAR_NOME_DE_CATEGORIA_Activas() As List(Of String)

        Dim Objecto_de_conexao As OleDbConnection
        Dim Comando_de_acesso As OleDbCommand
        Dim String_SQL As String

        Dim Objecto_para_ler_dados As OleDbDataReader
        Dim Lista_de_Categorias As List(Of String)
        Dim Nome_de_Categoria As String
        Dim Condicao As String

        Objecto_de_conexao = New OleDbConnection
        Comando_de_acesso = New OleDbCommand

        Objecto_de_conexao.ConnectionString = String_de_conexao_local80
        Objecto_de_conexao.Open()
        Condicao = " where Excluido = False"
        String_SQL = "SELECT Designacao FROM tb011CategoriaServicos" & Condicao & _
                     " ORDER BY Designacao"

        With Comando_de_acesso
            .CommandText = String_SQL
            .CommandType = CommandType.Text
            .Connection = Objecto_de_conexao
            Objecto_para_ler_dados = .ExecuteReader
        End With
        Lista_de_Categorias = New List(Of String)
        While (Objecto_para_ler_dados.Read)

            Nome_de_Categoria = Objecto_para_ler_dados.GetString(0)
            Lista_de_Categorias.Add(Nome_de_Categoria)

        End While
        Objecto_de_conexao.Close()
        Return Lista_de_Categorias
    End Function
End Class
