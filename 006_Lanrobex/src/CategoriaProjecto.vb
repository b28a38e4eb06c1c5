' Manages project categories in tb14CategoriaProjecto over OLE DB with one connection per call.
' Each method opens a connection from the constructor's string, runs one statement with positional
' ? parameters, and closes it. ADICIONAR1 builds the code from BUSCAR_NOVA_NUMERACAO and writes
' Excluido = False explicitly. EXCLUIR only flags Excluido, so the list methods hide a deleted
' category while the code and name lookups and the count still see it. Returned instances are data
' holders that carry the same connection string.
Imports System.Data.SqlClient
Imports Torvalor
Imports System.Math
Imports System.Data.OleDb
Public Class CategoriaProjecto

    ''' <summary>
    ''' The 1-based position in the list built by LISTAR_TODAS_CATEGORIAS or
    ''' LISTAR_TODAS_CATEGORIAS_por_nome; it stays 0 in objects from
    ''' BUSCAR_UMA_CATEGORIA_POR_CODIGO.
    ''' </summary>
    Public Property Numeracao As Integer

    ' Properties Parte Model
    Public Property Codigo_Categoria As String
    Public Property Designacao As String
    Public Property Comentario As String
    ''' <summary>
    ''' Only BUSCAR_UMA_CATEGORIA_POR_CODIGO sets this, from the Excluido column, so True means the
    ''' category is soft-deleted. The list methods leave it False.
    ''' </summary>
    Public Property EstadoServico As Boolean

    ''' <summary>
    ''' Connection string shared by all methods. The constructor sets it, and it is handed on to
    ''' each instance the read methods create.
    ''' </summary>
    Private Property String_de_conexao_local80 As String
    Public Sub New(String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ' Métodos Parte Controler

#Region "ADICIONAR ACTUALIZAR EXCLUIR LISTAR BUSCAR"

    ''' <summary>
    ''' Inserts a category and returns its generated code. The number n from BUSCAR_NOVA_NUMERACAO
    ''' on the Numeracao column gives "CAT0" followed by n: 3 gives "CAT03" and 15 gives "CAT015".
    ''' </summary>
    Public Function ADICIONAR1(Designacao50 As String, Comentario50 As String) As String
        '*********** INSERIR CATEGORIA ************

        'Obtendo o código mais recente.
        Dim Numeracao_Moeda As Integer = BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb14CategoriaProjecto", "Numeracao")

        'Obtendo o código mais recente
        Dim CODIGO_Moeda As String = "CAT0" & Numeracao_Moeda


        ' The condition is constant, so the insert below always runs.
        If 1 > 0 Then

            Dim ObjConexaoSQL As New OleDbConnection
            Dim ObjCommandoSQL As New OleDbCommand

            ObjConexaoSQL.ConnectionString = String_de_conexao_local80
            ObjConexaoSQL.Open()
            Dim StringSQL_moeda, Campos, ConteudoaCampos As String
            Dim ValidadeDeInsercao As Boolean = False

            ' There are five columns, and the VALUES list below must give five values in the same
            ' order.
            Campos = "Numeracao, " & _
                                 "CodigoCategoriaProjecto, " & _
                                 "Designacao, " & _
                                 "Comentario, " & _
                                 "Excluido"

            ' Concatenating the Boolean False gives the text False, so the statement ends with ?,
            ' ?, False). Designacao and Comentario are the two positional ? parameters, bound in
            ' the order they are added below.
            ConteudoaCampos = "" & Numeracao_Moeda & ", " & _
            "'" & CODIGO_Moeda & "', " & _
            "?," & _
            " ?, " & _
            "" & False & ""

            StringSQL_moeda = "INSERT INTO tb14CategoriaProjecto (" & Campos & ") VALUES (" & ConteudoaCampos & ")"

            ObjCommandoSQL.CommandText = StringSQL_moeda
            ObjCommandoSQL.CommandType = CommandType.Text
            ObjCommandoSQL.Connection = ObjConexaoSQL
            ObjCommandoSQL.Parameters.AddWithValue("?", If(Designacao50, ""))
            ObjCommandoSQL.Parameters.AddWithValue("?", If(Comentario50, ""))
            ' ExecuteReader runs the INSERT; the reader's rows are not used.
            Dim ObjDataReader As OleDbDataReader = ObjCommandoSQL.ExecuteReader

            ObjConexaoSQL.Close()


        End If

        ' The returned code is the key the other methods take; it is computed before the insert.
        Return CODIGO_Moeda

    End Function


    ''' <summary>
    ''' Updates the designation and comment for the code. Parameters go in the order designation,
    ''' comment, code, matching the placeholders. It returns True only when exactly one row changed,
    ''' so an unknown code gives False.
    ''' </summary>
    Public Function ACTUALIZAR1(CodigoCategoria50 As String, Designacao50 As String, Comentario50 As String) As Boolean

        'Abrir Conexão SQL
        Dim ObjConexaoSQL As New OleDbConnection
        Dim ObjCommandoSQL As New OleDbCommand
        ObjConexaoSQL.ConnectionString = String_de_conexao_local80
        ObjConexaoSQL.Open()

        Dim ObjDataReader As OleDbDataReader

        Dim StringSQL As String
        StringSQL = "UPDATE tb14CategoriaProjecto SET Designacao = ?, Comentario = ? WHERE CodigoCategoriaProjecto = ?"

        ObjCommandoSQL.CommandText = StringSQL
        ObjCommandoSQL.CommandType = CommandType.Text
        ObjCommandoSQL.Connection = ObjConexaoSQL
        ObjCommandoSQL.Parameters.AddWithValue("?", If(Designacao50, ""))
        ObjCommandoSQL.Parameters.AddWithValue("?", If(Comentario50, ""))
        ObjCommandoSQL.Parameters.AddWithValue("?", If(CodigoCategoria50, ""))
        ObjDataReader = ObjCommandoSQL.ExecuteReader()

        Dim ResultadoDeActualizacao As Integer = ObjDataReader.RecordsAffected
        ObjConexaoSQL.Close()

        If ResultadoDeActualizacao = 1 Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Soft delete that sets Excluido to True, so the category leaves the list methods but stays
    ''' reachable by code or name. It returns True only when exactly one row was flagged.
    ''' </summary>
    Public Function EXCLUIR(Codigo_Categoria50 As String) As Boolean

        'Abrir Conexão SQL
        Dim ObjConexaoSQL As New OleDbConnection
        Dim ObjCommandoSQL As New OleDbCommand

        ObjConexaoSQL.ConnectionString = String_de_conexao_local80
        ObjConexaoSQL.Open()

        Dim StringSQL As String

        StringSQL = "UPDATE tb14CategoriaProjecto SET Excluido = True WHERE CodigoCategoriaProjecto = ?"

        ObjCommandoSQL.CommandText = StringSQL
        ObjCommandoSQL.CommandType = CommandType.Text
        ObjCommandoSQL.Connection = ObjConexaoSQL
        ObjCommandoSQL.Parameters.AddWithValue("?", If(Codigo_Categoria50, ""))
        Dim ObjDataReader As OleDbDataReader = ObjCommandoSQL.ExecuteReader()
        Dim ResultadoDeActualizacao As Integer = ObjDataReader.RecordsAffected
        ObjConexaoSQL.Close()
        If ResultadoDeActualizacao = 1 Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Fills a new instance from the first row with the code, deleted or not. The fourth column is
    ''' Excluido, read with GetBoolean into EstadoServico.
    ''' </summary>
    Public Function BUSCAR_UMA_CATEGORIA_POR_CODIGO(CodigoCategoria50 As String) As CategoriaProjecto

        '********* Busca infornações de uma Categoria ******************

        'Abrir Conexão SQL
        Dim ObjConexaoSQL As New OleDbConnection
        Dim ObjCommandoSQL As New OleDbCommand

        ObjConexaoSQL.ConnectionString = String_de_conexao_local80
        ObjConexaoSQL.Open()

        Dim ObjDataReader As OleDbDataReader

        Dim StringSQL, Campos As String

        Campos = "CodigoCategoriaProjecto, " & _
                 "Designacao, " & _
                 "Comentario, " & _
                 "Excluido"

        StringSQL = "SELECT " & Campos & " FROM tb14CategoriaProjecto WHERE CodigoCategoriaProjecto = ?"

        ObjCommandoSQL.CommandText = StringSQL
        ObjCommandoSQL.CommandType = CommandType.Text
        ObjCommandoSQL.Connection = ObjConexaoSQL
        ObjCommandoSQL.Parameters.AddWithValue("?", If(CodigoCategoria50, ""))
        ObjDataReader = ObjCommandoSQL.ExecuteReader()


        Try
        ' The result of Read is ignored, so an unknown code makes the first GetString throw.
        ' Finally still closes the connection on that path.
        ObjDataReader.Read()


        Dim Categoria As New CategoriaProjecto(String_de_conexao_local80)
        Categoria.Codigo_Categoria = ObjDataReader.GetString(0)
        Categoria.Designacao = ObjDataReader.GetString(1)
        Categoria.Comentario = ObjDataReader.GetString(2)
        Categoria.EstadoServico = ObjDataReader.GetBoolean(3)

        Return Categoria
        Finally
        ObjConexaoSQL.Close()
        End Try

    End Function
    ''' <summary>
    ''' Returns the designation for the code from the first matching row, soft-deleted rows
    ''' included. With no match, GetString throws after the unchecked Read.
    ''' </summary>
    Public Function BUSCAR_NOME_DE_CATEGORIA(CodigoCategoria50 As String) As String

        'Abrir Conexão SQL
        Dim ObjConexaoSQL As New OleDbConnection
        Dim ObjCommandoSQL As New OleDbCommand

        ObjConexaoSQL.ConnectionString = String_de_conexao_local80
        ObjConexaoSQL.Open()

        'Guardar o nome numa variável
        Dim StringSQL As String
        Dim ObjDataReader1 As OleDbDataReader

        StringSQL = "SELECT Designacao FROM tb14CategoriaProjecto WHERE CodigoCategoriaProjecto = ?"

        ObjCommandoSQL.CommandText = StringSQL
        ObjCommandoSQL.CommandType = CommandType.Text
        ObjCommandoSQL.Connection = ObjConexaoSQL
        ObjCommandoSQL.Parameters.AddWithValue("?", If(CodigoCategoria50, ""))
        ObjDataReader1 = ObjCommandoSQL.ExecuteReader()


        'guardando o valor 
        Try
        ObjDataReader1.Read()
        Dim Nome_de_Categoria As String = ObjDataReader1.GetString(0)

        BUSCAR_NOME_DE_CATEGORIA = Nome_de_Categoria
        Finally
        ObjConexaoSQL.Close()
        End Try
    End Function
    ''' <summary>
    ''' Reverse lookup from designation to code. When designations repeat, only the first row the
    ''' reader returns is used, even if that row is soft-deleted.
    ''' </summary>
    Public Function BUSCAR_CODIGO_DE_CATEGORIA(DesignacaoCategoria50 As String) As String

        'Abrir Conexão SQL
        Dim ObjConexaoSQL As New OleDbConnection
        Dim ObjCommandoSQL As New OleDbCommand

        ObjConexaoSQL.ConnectionString = String_de_conexao_local80
        ObjConexaoSQL.Open()

        'Guardar o nome numa variável
        Dim StringSQL As String
        Dim ObjDataReader1 As OleDbDataReader

        StringSQL = "SELECT CodigoCategoriaProjecto FROM tb14CategoriaProjecto WHERE Designacao = ?"

        ObjCommandoSQL.CommandText = StringSQL
        ObjCommandoSQL.CommandType = CommandType.Text
        ObjCommandoSQL.Connection = ObjConexaoSQL
        ObjCommandoSQL.Parameters.AddWithValue("?", If(DesignacaoCategoria50, ""))
        ObjDataReader1 = ObjCommandoSQL.ExecuteReader()


        'guardando o valor 
        Try
        ObjDataReader1.Read()
        Dim Codigo_de_Categoria As String = ObjDataReader1.GetString(0)

        BUSCAR_CODIGO_DE_CATEGORIA = Codigo_de_Categoria
        Finally
        ObjConexaoSQL.Close()
        End Try
    End Function

    ''' <summary>
    ''' Counts rows in tb14CategoriaProjecto that carry the given code, deleted rows included. Only
    ''' this table is queried, so the result counts category rows with that code rather than
    ''' projects.
    ''' </summary>
    Public Function QUANTOS_PROJECTOS_TEM_ESSA_CATEGORIA(CodigoCategoria50 As String) As Integer
        'Abrir Conexão SQL
        Dim ObjConexaoSQL As New OleDbConnection
        Dim ObjCommandoSQL As New OleDbCommand

        ObjConexaoSQL.ConnectionString = String_de_conexao_local80
        ObjConexaoSQL.Open()

        Dim StringSQL As String
        Dim ObjDataReader1 As OleDbDataReader

        StringSQL = "SELECT count(CodigoCategoriaProjecto) FROM tb14CategoriaProjecto WHERE CodigoCategoriaProjecto = ?"

        ObjCommandoSQL.CommandText = StringSQL
        ObjCommandoSQL.CommandType = CommandType.Text
        ObjCommandoSQL.Connection = ObjConexaoSQL
        ObjCommandoSQL.Parameters.AddWithValue("?", If(CodigoCategoria50, ""))
        ObjDataReader1 = ObjCommandoSQL.ExecuteReader()


        'guardando o valor 
        ObjDataReader1.Read()
        ' COUNT always yields exactly one row, so the unchecked Read succeeds even for an unknown
        ' code, which gives 0.
        Dim vez As Integer = ObjDataReader1.GetInt32(0)

        ObjConexaoSQL.Close()

        QUANTOS_PROJECTOS_TEM_ESSA_CATEGORIA = vez
    End Function
    ''' <summary>
    ''' Returns non-deleted categories sorted by designation and numbered from 1 in that order.
    ''' Excluido is not selected, so EstadoServico stays False on every item.
    ''' </summary>
    Public Function LISTAR_TODAS_CATEGORIAS() As List(Of CategoriaProjecto)

        'Abrir Conexão SQL
        Dim ObjConexaoSQL As New OleDbConnection
        Dim ObjCommandoSQL As New OleDbCommand

        ObjConexaoSQL.ConnectionString = String_de_conexao_local80
        ObjConexaoSQL.Open()


        Dim StringSQL, CondicaoSQL, CamposDesejadosSQL As String

        CondicaoSQL = " WHERE Excluido = False"
        CamposDesejadosSQL = "CodigoCategoriaProjecto, Designacao, Comentario"

        StringSQL = "SELECT " & CamposDesejadosSQL & " FROM tb14CategoriaProjecto" & CondicaoSQL & " ORDER BY Designacao"

        ObjCommandoSQL.CommandText = StringSQL
        ObjCommandoSQL.CommandType = CommandType.Text
        ObjCommandoSQL.Connection = ObjConexaoSQL

        Dim ObjDataReader As OleDbDataReader = ObjCommandoSQL.ExecuteReader()


        Dim ListaDeCatgorias As New List(Of CategoriaProjecto)()
        Dim Numeracao As Integer = 1
        While ObjDataReader.Read()
            Dim objCategoria As New CategoriaProjecto(String_de_conexao_local80)
            objCategoria.Numeracao = Numeracao
            objCategoria.Codigo_Categoria = ObjDataReader.GetString(0)
            objCategoria.Designacao = ObjDataReader.GetString(1)
            objCategoria.Comentario = ObjDataReader.GetString(2)

            Numeracao = Numeracao + 1
            ListaDeCatgorias.Add(objCategoria)
        End While

        ObjConexaoSQL.Close()

        LISTAR_TODAS_CATEGORIAS = ListaDeCatgorias

    End Function
    ''' <summary>
    ''' Works like LISTAR_TODAS_CATEGORIAS with a contains-filter on designation.
    ''' </summary>
    Public Function LISTAR_TODAS_CATEGORIAS_por_nome(Nome50 As String) As List(Of CategoriaProjecto)

        'Abrir Conexão SQL
        Dim ObjConexaoSQL As New OleDbConnection
        Dim ObjCommandoSQL As New OleDbCommand

        ObjConexaoSQL.ConnectionString = String_de_conexao_local80
        ObjConexaoSQL.Open()


        Dim StringSQL, CondicaoSQL, CamposDesejadosSQL As String

        CondicaoSQL = " WHERE Excluido = False and Designacao Like ?"
        CamposDesejadosSQL = "CodigoCategoriaProjecto, Designacao, Comentario"

        StringSQL = "SELECT " & CamposDesejadosSQL & " FROM tb14CategoriaProjecto" & CondicaoSQL & "  ORDER BY Designacao"

        ObjCommandoSQL.CommandText = StringSQL
        ObjCommandoSQL.CommandType = CommandType.Text
        ObjCommandoSQL.Connection = ObjConexaoSQL
        ' Wrapping the name in % makes a substring match: "Proj" becomes "%Proj%". A Nothing name
        ' gives "%%", which keeps every non-deleted row with a designation.
        ObjCommandoSQL.Parameters.AddWithValue("?", "%" & Nome50 & "%")

        Dim ObjDataReader As OleDbDataReader = ObjCommandoSQL.ExecuteReader()


        Dim ListaDeCatgorias As New List(Of CategoriaProjecto)()
        Dim Numeracao As Integer = 1
        While ObjDataReader.Read()
            Dim objCategoria As New CategoriaProjecto(String_de_conexao_local80)
            objCategoria.Numeracao = Numeracao
            objCategoria.Codigo_Categoria = ObjDataReader.GetString(0)
            objCategoria.Designacao = ObjDataReader.GetString(1)
            objCategoria.Comentario = ObjDataReader.GetString(2)

            Numeracao = Numeracao + 1
            ListaDeCatgorias.Add(objCategoria)
        End While

        ObjConexaoSQL.Close()

        LISTAR_TODAS_CATEGORIAS_por_nome = ListaDeCatgorias

    End Function

    ''' <summary>
    ''' Returns the designations of non-deleted categories sorted by designation, so the order is
    ''' stable between calls.
    ''' </summary>
    Public Function LISTAR_NOME_DE_CATEGORIA_Activas() As List(Of String)

        'Abrir Conexão SQL
        Dim ObjConexaoSQL As New OleDbConnection
        Dim ObjCommandoSQL As New OleDbCommand

        ObjConexaoSQL.ConnectionString = String_de_conexao_local80
        ObjConexaoSQL.Open()


        Dim StringSQL, CondicaoSQL As String

        CondicaoSQL = " where Excluido = False"

        StringSQL = "SELECT Designacao FROM tb14CategoriaProjecto" & CondicaoSQL & " ORDER BY Designacao"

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

        LISTAR_NOME_DE_CATEGORIA_Activas = LisTODOSnome
    End Function
#End Region

End Class
