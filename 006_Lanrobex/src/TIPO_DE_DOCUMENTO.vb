' Two classes store and read the rows of two OleDb tables: LocalTamanhoDeFactura works on
' TbTamanhos and LocalTipoDeFactura works on TbTiposDocumentos. Each shared function opens its own
' connection from Criar_stringde_conexao_Local, runs one SQL statement with positional "?"
' parameters, copies the result, and closes the connection. Rows are never physically removed.
' Removal sets Excluido to True, and the name and nickname lists filter on Excluido = False, while
' the lookups by code, name or nickname ignore that flag. Size rows point to a document type
' through their CodigoTipoDocumento column, and two size queries filter on that column.
Imports System.Data.OleDb
Imports Lanrobex.ModuloAplicacao
''' <summary>
''' One instance holds one TbTamanhos row in four string properties. Instances are filled only by
''' BUSCAR_UM_IMPOSTO_POR_CODIGO, and LISTAR_TODOS fills them through it.
''' </summary>
Public Class LocalTamanhoDeFactura

    ''' <summary>
    ''' This is the key value that every update, soft delete and lookup in this class matches with
    ''' "WHERE CodigoTamanho = ?".
    ''' </summary>
    Property CodigoTamanho As String
    Property Designacao As String
    Property Comentario As String
    Property Apelido As String


    ''' <summary>
    ''' Inserts one size row with Excluido set to False. The result does not count inserted rows.
    ''' The function returns True whenever ExecuteReader raises no exception, and any database error
    ''' reaches the caller after the Finally block closes the connection.
    ''' </summary>
    Public Shared Function ADICIONAR1(CodigoTamanho50 As String, Designacao50 As String, Apelido50 As String, Comentario80 As String) As Boolean
        Dim Cabecalho As String
        Dim ComandoSql As String
        Dim Conexao As New OleDb.OleDbConnection
        Dim Comando As New OleDb.OleDbCommand

        Conexao.ConnectionString = Criar_stringde_conexao_Local()
        Conexao.Open()

        Dim DataCriacao As Date = Now.Date.Date

        Cabecalho = "CodigoTamanho, Designacao, Apelido, Comentario, Excluido"
        ' The Excluido literal False is written into the SQL text, not passed as a parameter. A
        ' new row therefore shows up at once in LISTAR_TODOS_NOMES and LISTAR_TODOS_APELIDOS.
        Dim DadosParaInserir As String = "?, ?, ?, ?, False"
        ComandoSql = "INSERT INTO TbTamanhos (" & Cabecalho & ") VALUES (" & DadosParaInserir & ")"

        Comando.CommandText = ComandoSql
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        ' OleDb binds "?" markers by position, so these four calls must follow the column order in
        ' Cabecalho. If(x, "") turns a Nothing argument into an empty string, so these columns
        ' receive "" and not NULL.
        Comando.Parameters.AddWithValue("?", If(CodigoTamanho50, ""))
        Comando.Parameters.AddWithValue("?", If(Designacao50, ""))
        Comando.Parameters.AddWithValue("?", If(Apelido50, ""))
        Comando.Parameters.AddWithValue("?", If(Comentario80, ""))

        Dim LeitorDeDados As OleDbDataReader

        Try
            LeitorDeDados = Comando.ExecuteReader()
        Finally
            Conexao.Close()
        End Try
        Return True

    End Function

    ''' <summary>
    ''' Rewrites Designacao, Apelido and Comentario of the row whose CodigoTamanho matches. The
    ''' function returns True only when exactly one row was affected. An unknown code gives 0 and
    ''' returns False, and a code shared by two rows gives 2 and also returns False even though both
    ''' rows changed.
    ''' </summary>
    Public Shared Function ACTUALIZAR(CodigoTamanho50 As String, Designacao50 As String, Apelido50 As String, Comentario80 As String) As Boolean
        Dim ComandoSql, Campos, Where As String
        Dim Conexao As New OleDb.OleDbConnection
        Dim Comando As New OleDb.OleDbCommand


        Conexao.ConnectionString = Criar_stringde_conexao_Local()
        Conexao.Open()

        Campos = "Designacao = ?, Apelido = ?, Comentario = ?"
        Where = " WHERE CodigoTamanho = ?"

        ComandoSql = "UPDATE TbTamanhos SET " & Campos & "" & Where & ""

        Comando.CommandText = ComandoSql
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        ' The three SET values come first and the key comes last, matching the marker order in
        ' "SET ... WHERE". With the key added first, the code would be written into Designacao and
        ' the WHERE clause would compare against the comment.
        Comando.Parameters.AddWithValue("?", If(Designacao50, ""))
        Comando.Parameters.AddWithValue("?", If(Apelido50, ""))
        Comando.Parameters.AddWithValue("?", If(Comentario80, ""))
        Comando.Parameters.AddWithValue("?", If(CodigoTamanho50, ""))

        Dim LeitorDeDados As OleDbDataReader

        LeitorDeDados = Comando.ExecuteReader()

        ' The affected-row count is taken from the reader before the connection is closed, and it
        ' is the only value the caller's True/False result depends on.
        Dim ContarResultados As Integer = LeitorDeDados.RecordsAffected
        Conexao.Close()

        If ContarResultados = 1 Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Soft delete. The row stays in TbTamanhos with Excluido set to True, so the BUSCAR_* lookups
    ''' and LISTAR_TODOS still return it. Only the name and nickname lists hide it. The result
    ''' follows the same exactly-one-row rule as ACTUALIZAR.
    ''' </summary>
    Public Shared Function EXCLUIR(CodigoTipo50 As String) As Boolean
        Dim ComandoSql As String
        Dim Conexao As New OleDb.OleDbConnection
        Dim Comando As New OleDb.OleDbCommand


        Conexao.ConnectionString = Criar_stringde_conexao_Local()
        Conexao.Open()
        ComandoSql = "UPDATE TbTamanhos SET Excluido = True WHERE CodigoTamanho = ?"
        Comando.CommandText = ComandoSql
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("?", If(CodigoTipo50, ""))

        Dim LeitorDeDados As OleDbDataReader

        LeitorDeDados = Comando.ExecuteReader()

        Dim ContarResultados As Integer = LeitorDeDados.RecordsAffected
        Conexao.Close()

        If ContarResultados = 1 Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Loads one size row by code into a new LocalTamanhoDeFactura, whatever its Excluido flag. If
    ''' no row matches, Read returns False and reading column 0 throws. The Finally block still
    ''' closes the connection and the exception reaches the caller.
    ''' </summary>
    Public Shared Function BUSCAR_UM_IMPOSTO_POR_CODIGO(CodigotAMANHO50 As String) As LocalTamanhoDeFactura

        Dim Conexao As New OleDb.OleDbConnection
        Dim Comando As New OleDb.OleDbCommand
        Dim Cabecalho, CabecalhoTabelas, CabecalhoWhere As String
        Dim ComandoSql As String
        Conexao.ConnectionString = Criar_stringde_conexao_Local()
        Conexao.Open()

        ' The order of these columns fixes the indexes 0 to 3 that are read below, so a column
        ' inserted here shifts every assignment after it.
        Cabecalho = "CodigoTamanho, Designacao, Apelido, Comentario"
        CabecalhoTabelas = "TbTamanhos"
        CabecalhoWhere = " where CodigoTamanho = ?"

        ComandoSql = "SELECT " & Cabecalho & " FROM " & CabecalhoTabelas & "" & CabecalhoWhere & ""

        Comando.CommandText = ComandoSql
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("?", If(CodigotAMANHO50, ""))

        Dim LeitorDeDados As OleDbDataReader

        Dim ObjDepartamento As New LocalTamanhoDeFactura
        Try
            LeitorDeDados = Comando.ExecuteReader()
            LeitorDeDados.Read()
            ' Each field value is converted implicitly to String. Rows written by ADICIONAR1 hold
            ' "" rather than NULL in these columns.
            ObjDepartamento.CodigoTamanho = LeitorDeDados(0)
            ObjDepartamento.Designacao = LeitorDeDados(1)
            ObjDepartamento.Apelido = LeitorDeDados(2)
            ObjDepartamento.Comentario = LeitorDeDados(3)
        Finally
            Conexao.Close()
        End Try
        Return ObjDepartamento

    End Function

    ''' <summary>
    ''' Builds full objects for every TbTamanhos row, including soft-deleted ones. It reads only the
    ''' codes, then calls BUSCAR_UM_IMPOSTO_POR_CODIGO for each code. Each of those calls opens a
    ''' second connection while this reader is still open. For example, 10 rows cost 1 listing query
    ''' plus 10 lookups, 11 queries in all. An empty table returns an empty list.
    ''' </summary>
    Public Shared Function LISTAR_TODOS() As List(Of LocalTamanhoDeFactura)
        Dim Conexao As New OleDb.OleDbConnection
        Dim Comando As New OleDb.OleDbCommand

        Dim Cabecalho As String
        Dim ComandoSql As String

        Conexao.ConnectionString = Criar_stringde_conexao_Local()
        Conexao.Open()
        Cabecalho = "CodigoTamanho"
        ComandoSql = "SELECT " & Cabecalho & " FROM TbTamanhos"
        Comando.CommandText = ComandoSql
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Dim LeitorDeDados As OleDbDataReader
        Dim Lista As New List(Of LocalTamanhoDeFactura)
        Dim VariavelAuxiliar As Integer = 0
        Try
            LeitorDeDados = Comando.ExecuteReader()
            While LeitorDeDados.Read
                VariavelAuxiliar += 1
                ' GetString requires column 0 to hold text. A NULL code would throw here, and the
                ' Finally block would then close the outer connection.
                Dim CodigoTipoDocumento As String = LeitorDeDados.GetString(0)

                Dim ObjImposto As New LocalTamanhoDeFactura
                ObjImposto = BUSCAR_UM_IMPOSTO_POR_CODIGO(CodigoTipoDocumento)
                ' Objects are added in the order the database returns the codes. There is no ORDER
                ' BY, so callers should not rely on any sort.
                Lista.Add(ObjImposto)
            End While


        Finally
            Conexao.Close()
        End Try
        Return Lista
    End Function
    ''' <summary>
    ''' Returns the Designacao of each size that has not been soft-deleted, in the order the
    ''' database returns them. Duplicate names are kept, and an empty or fully excluded table gives
    ''' an empty list.
    ''' </summary>
    Public Shared Function LISTAR_TODOS_NOMES() As List(Of String)

        Dim Conexao As New OleDb.OleDbConnection
        Dim Comando As New OleDb.OleDbCommand

        Dim ComandoSql As String

        Conexao.ConnectionString = Criar_stringde_conexao_Local()
        Conexao.Open()
        Dim CabecalhoWhere As String = " where Excluido = False"
        ComandoSql = "SELECT Designacao FROM TbTamanhos" & CabecalhoWhere & ""
        Comando.CommandText = ComandoSql
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Dim LeitorDeDados As OleDbDataReader
        LeitorDeDados = Comando.ExecuteReader()
        Dim Lista As New List(Of String)
        While LeitorDeDados.Read
            Lista.Add(LeitorDeDados.GetString(0))
        End While
        Conexao.Close()
        Return Lista
    End Function

    ''' <summary>
    ''' Same pattern as LISTAR_TODOS_NOMES but for the Apelido column. Only rows with Excluido =
    ''' False are returned, with no sorting and no removal of duplicates.
    ''' </summary>
    Public Shared Function LISTAR_TODOS_APELIDOS() As List(Of String)

        Dim Conexao As New OleDb.OleDbConnection
        Dim Comando As New OleDb.OleDbCommand

        Dim ComandoSql As String

        Conexao.ConnectionString = Criar_stringde_conexao_Local()
        Conexao.Open()
        Dim CabecalhoWhere As String = " where Excluido = False"
        ComandoSql = "SELECT Apelido FROM TbTamanhos" & CabecalhoWhere & ""
        Comando.CommandText = ComandoSql
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Dim LeitorDeDados As OleDbDataReader
        LeitorDeDados = Comando.ExecuteReader()
        Dim Lista As New List(Of String)
        While LeitorDeDados.Read
            Lista.Add(LeitorDeDados.GetString(0))
        End While
        Conexao.Close()
        Return Lista
    End Function

    ''' <summary>
    ''' Returns the nicknames of active sizes linked to one document type through
    ''' TbTamanhos.CodigoTipoDocumento. Both conditions must hold, so a soft-deleted size of that
    ''' type is left out. A Nothing argument is sent as "" and matches only rows whose type code is
    ''' empty.
    ''' </summary>
    Public Shared Function LISTAR_TODOS_APELIDOS_DESTE_TIPO_DE_DOCUMENTO(CodigoTipoDocumento50 As String) As List(Of String)

        Dim Conexao As New OleDb.OleDbConnection
        Dim Comando As New OleDb.OleDbCommand

        Dim ComandoSql As String

        Conexao.ConnectionString = Criar_stringde_conexao_Local()
        Conexao.Open()
        Dim CabecalhoWhere As String = " where Excluido = False and CodigoTipoDocumento= ?"
        ComandoSql = "SELECT Apelido FROM TbTamanhos" & CabecalhoWhere & ""
        Comando.CommandText = ComandoSql
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("?", If(CodigoTipoDocumento50, ""))
        Dim LeitorDeDados As OleDbDataReader
        LeitorDeDados = Comando.ExecuteReader()
        Dim Lista As New List(Of String)
        While LeitorDeDados.Read
            Lista.Add(LeitorDeDados.GetString(0))
        End While
        Conexao.Close()
        Return Lista
    End Function

    ''' <summary>
    ''' Looks up a size's Designacao by its code, without checking Excluido. If no row matches, Read
    ''' returns False and GetString throws. The Finally block closes the connection before the
    ''' exception reaches the caller.
    ''' </summary>
    Public Shared Function BUSCAR_NOME_POR_CODIGO(Codigo50 As String) As String
        Dim Conexao As New OleDb.OleDbConnection
        Dim Comando As New OleDb.OleDbCommand
        Dim Designacao As String
        Conexao.ConnectionString = Criar_stringde_conexao_Local()
        Conexao.Open()
        Dim ComandoSql As String = "SELECT Designacao FROM TbTamanhos WHERE CodigoTamanho = ?"
        Comando.CommandText = ComandoSql
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("?", If(Codigo50, ""))
        Try
            Dim LeitorDeDados As OleDbDataReader = Comando.ExecuteReader()
            LeitorDeDados.Read()
            Designacao = LeitorDeDados.GetString(0)
        Finally
            Conexao.Close()
        End Try
        Return Designacao
    End Function

    ''' <summary>
    ''' Same lookup as BUSCAR_NOME_POR_CODIGO but returns Apelido. The local named Designacao holds
    ''' the nickname here. A code with no row makes GetString throw after the failed Read.
    ''' </summary>
    Public Shared Function BUSCAR_APELIDO_POR_CODIGO(Codigo50 As String) As String
        Dim Conexao As New OleDb.OleDbConnection
        Dim Comando As New OleDb.OleDbCommand
        Dim Designacao As String
        Conexao.ConnectionString = Criar_stringde_conexao_Local()
        Conexao.Open()

        Dim ComandoSql As String = "SELECT Apelido FROM TbTamanhos WHERE CodigoTamanho = ?"
        Comando.CommandText = ComandoSql
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("?", If(Codigo50, ""))
        Dim LeitorDeDados As OleDbDataReader = Comando.ExecuteReader()
        LeitorDeDados.Read()
        Designacao = LeitorDeDados.GetString(0)
        Conexao.Close()
        Return Designacao
    End Function

    ''' <summary>
    ''' Reverse lookup from Designacao to CodigoTamanho. The local Designacao holds the code. If
    ''' several rows share a name, soft-deleted ones included, the first row the database returns
    ''' decides the result. An unknown name throws at GetString.
    ''' </summary>
    Public Shared Function BUSCAR_CODIGO_POR_NOME(Nome50 As String) As String
        Dim Conexao As New OleDb.OleDbConnection
        Dim Comando As New OleDb.OleDbCommand
        Dim Designacao As String
        Conexao.ConnectionString = Criar_stringde_conexao_Local()
        Conexao.Open()
        Dim ComandoSql As String = "SELECT CodigoTamanho FROM TbTamanhos WHERE Designacao = ?"
        Comando.CommandText = ComandoSql
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("?", If(Nome50, ""))
        Dim LeitorDeDados As OleDbDataReader = Comando.ExecuteReader()
        LeitorDeDados.Read()
        Designacao = LeitorDeDados.GetString(0)
        Conexao.Close()
        Return Designacao
    End Function

    ''' <summary>
    ''' Finds the code of the size with the given nickname inside one document type. The parameter
    ''' order in the signature (type, then nickname) differs from the marker order in the WHERE
    ''' clause (nickname, then type). That is why Apelido50 is bound before IdTipoDoc50 below.
    ''' </summary>
    Public Shared Function BUSCAR_CODIGO_POR_APELIDO(IdTipoDoc50 As String, Apelido50 As String) As String
        Dim Conexao As New OleDb.OleDbConnection
        Dim Comando As New OleDb.OleDbCommand
        Dim Designacao As String
        Conexao.ConnectionString = Criar_stringde_conexao_Local()
        Conexao.Open()
        Dim CabecalhoWhere As String = " WHERE Apelido = ? AND CodigoTipoDocumento = ?"
        Dim ComandoSql As String = "SELECT CodigoTamanho FROM TbTamanhos" & CabecalhoWhere & ""
        Comando.CommandText = ComandoSql
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        ' These two calls must stay in this order to match "Apelido = ? AND CodigoTipoDocumento =
        ' ?". Reversing them would compare the nickname against the type code.
        Comando.Parameters.AddWithValue("?", If(Apelido50, ""))
        Comando.Parameters.AddWithValue("?", If(IdTipoDoc50, ""))
        Dim LeitorDeDados As OleDbDataReader = Comando.ExecuteReader()
        LeitorDeDados.Read()
        Designacao = LeitorDeDados.GetString(0)
        Conexao.Close()
        Return Designacao
    End Function


End Class
''' <summary>
''' Mirrors LocalTamanhoDeFactura for TbTiposDocumentos, keyed by CodigoTipoDocumento. That key is
''' the value the size queries use in TbTamanhos.CodigoTipoDocumento.
''' </summary>
Public Class LocalTipoDeFactura

    Property CodigoTipoDocumento As String
    Property Designacao As String
    Property Comentario As String
    Property Apelido As String

    ''' <summary>
    ''' Inserts one document type with Excluido set to False and binds the four values in the order
    ''' listed in Cabecalho. Nothing arguments become "". The function returns True whenever no
    ''' exception occurs, and the Finally block closes the connection on both paths.
    ''' </summary>
    Public Shared Function ADICIONAR(CodigoTipo50 As String, Designacao50 As String, Apelido50 As String, Comentario80 As String) As Boolean
        Dim Cabecalho As String
        Dim ComandoSql As String
        Dim Conexao As New OleDb.OleDbConnection
        Dim Comando As New OleDb.OleDbCommand

        Conexao.ConnectionString = Criar_stringde_conexao_Local()
        Conexao.Open()

        Dim DataCriacao As Date = Now.Date.Date

        Cabecalho = "CodigoTipoDocumento, Designacao, Apelido, Comentario, Excluido"
        Dim DadosParaInserir As String = "?, ?, ?, ?, False"
        ComandoSql = "INSERT INTO TbTiposDocumentos (" & Cabecalho & ") VALUES (" & DadosParaInserir & ")"

        Comando.CommandText = ComandoSql
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("?", If(CodigoTipo50, ""))
        Comando.Parameters.AddWithValue("?", If(Designacao50, ""))
        Comando.Parameters.AddWithValue("?", If(Apelido50, ""))
        Comando.Parameters.AddWithValue("?", If(Comentario80, ""))

        Dim LeitorDeDados As OleDbDataReader

        Try
            LeitorDeDados = Comando.ExecuteReader()
        Finally
            Conexao.Close()
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Updates the three descriptive columns of one document type. The key is bound last to match
    ''' the WHERE marker. The function returns True only when exactly one row was affected, so an
    ''' unknown code returns False.
    ''' </summary>
    Public Shared Function ACTUALIZAR(CodigoTipo50 As String, Designacao50 As String, Apelido50 As String, Comentario80 As String) As Boolean
        Dim ComandoSql, Campos, Where As String
        Dim Conexao As New OleDb.OleDbConnection
        Dim Comando As New OleDb.OleDbCommand


        Conexao.ConnectionString = Criar_stringde_conexao_Local()
        Conexao.Open()

        Campos = "Designacao = ?, Apelido = ?, Comentario = ?"
        Where = " WHERE CodigoTipoDocumento = ?"

        ComandoSql = "UPDATE TbTiposDocumentos SET " & Campos & "" & Where & ""
        Comando.CommandText = ComandoSql
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("?", If(Designacao50, ""))
        Comando.Parameters.AddWithValue("?", If(Apelido50, ""))
        Comando.Parameters.AddWithValue("?", If(Comentario80, ""))
        ' Binding the key last is required by the positional binding of OleDb. Its place follows
        ' the marker order in the SQL, not the order of the method's parameters.
        Comando.Parameters.AddWithValue("?", If(CodigoTipo50, ""))

        Dim LeitorDeDados As OleDbDataReader

        LeitorDeDados = Comando.ExecuteReader()

        Dim ContarResultados As Integer = LeitorDeDados.RecordsAffected
        Conexao.Close()

        If ContarResultados = 1 Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Soft-deletes a document type by setting Excluido to True, and it only ever sets True. No
    ''' function here sets the flag back to False. The result is True only when exactly one row
    ''' matched the code.
    ''' </summary>
    Public Shared Function DESACTIVAR_DESACTIVAR(CodigoTipo50 As String) As Boolean
        Dim ComandoSql As String
        Dim Conexao As New OleDb.OleDbConnection
        Dim Comando As New OleDb.OleDbCommand


        Conexao.ConnectionString = Criar_stringde_conexao_Local()
        Conexao.Open()
        ComandoSql = "UPDATE TbTiposDocumentos SET Excluido = True WHERE CodigoTipoDocumento = ?"
        Comando.CommandText = ComandoSql
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("?", If(CodigoTipo50, ""))

        Dim LeitorDeDados As OleDbDataReader

        LeitorDeDados = Comando.ExecuteReader()

        Dim ContarResultados As Integer = LeitorDeDados.RecordsAffected
        Conexao.Close()

        If ContarResultados = 1 Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Loads one document type by code, soft-deleted or not, into a new LocalTipoDeFactura. The
    ''' column indexes 0 to 3 follow the order in Cabecalho. A missing code makes the read after the
    ''' failed Read throw, and the Finally block still closes the connection.
    ''' </summary>
    Public Shared Function BUSCAR_UM_IMPOSTO_POR_CODIGO(CodigoTipo50 As String) As LocalTipoDeFactura

        Dim Conexao As New OleDb.OleDbConnection
        Dim Comando As New OleDb.OleDbCommand
        Dim Cabecalho, CabecalhoTabelas, CabecalhoWhere As String
        Dim ComandoSql As String
        Conexao.ConnectionString = Criar_stringde_conexao_Local()
        Conexao.Open()

        Cabecalho = "CodigoTipoDocumento, Designacao, Apelido, Comentario"
        CabecalhoTabelas = "TbTiposDocumentos"
        CabecalhoWhere = " where CodigoTipoDocumento = ?"

        ComandoSql = "SELECT " & Cabecalho & " FROM " & CabecalhoTabelas & "" & CabecalhoWhere & ""

        Comando.CommandText = ComandoSql
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("?", If(CodigoTipo50, ""))

        Dim LeitorDeDados As OleDbDataReader

        Dim ObjDepartamento As New LocalTipoDeFactura
        Try
            LeitorDeDados = Comando.ExecuteReader()
            LeitorDeDados.Read()
            ObjDepartamento.CodigoTipoDocumento = LeitorDeDados(0)
            ObjDepartamento.Designacao = LeitorDeDados(1)
            ObjDepartamento.Apelido = LeitorDeDados(2)
            ObjDepartamento.Comentario = LeitorDeDados(3)
        Finally
            Conexao.Close()
        End Try
        Return ObjDepartamento

    End Function

    ''' <summary>
    ''' Reads every document type code, including excluded ones, then fetches each full row through
    ''' BUSCAR_UM_IMPOSTO_POR_CODIGO on a separate connection while this reader stays open. N rows
    ''' cost N + 1 queries, and an empty table gives an empty list.
    ''' </summary>
    Public Shared Function LISTAR_TODOS() As List(Of LocalTipoDeFactura)
        Dim Conexao As New OleDb.OleDbConnection
        Dim Comando As New OleDb.OleDbCommand

        Dim Cabecalho As String
        Dim ComandoSql As String

        Conexao.ConnectionString = Criar_stringde_conexao_Local()
        Conexao.Open()
        Cabecalho = "CodigoTipoDocumento"
        ComandoSql = "SELECT " & Cabecalho & " FROM TbTiposDocumentos"
        Comando.CommandText = ComandoSql
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Dim LeitorDeDados As OleDbDataReader
        Dim Lista As New List(Of LocalTipoDeFactura)
        Dim VariavelAuxiliar As Integer = 0
        Try
            LeitorDeDados = Comando.ExecuteReader()
            While LeitorDeDados.Read
                VariavelAuxiliar += 1
                Dim CodigoTipoDocumento As String = LeitorDeDados.GetString(0)

                Dim ObjImposto As New LocalTipoDeFactura
                ObjImposto = BUSCAR_UM_IMPOSTO_POR_CODIGO(CodigoTipoDocumento)
                Lista.Add(ObjImposto)
            End While


        Finally
            Conexao.Close()
        End Try
        Return Lista
    End Function

    ''' <summary>
    ''' Returns the designations of active document types in database order. Duplicates are kept and
    ''' no rows gives an empty list.
    ''' </summary>
    Public Shared Function LISTAR_TODOS_NOMES() As List(Of String)

        Dim Conexao As New OleDb.OleDbConnection
        Dim Comando As New OleDb.OleDbCommand

        Dim ComandoSql As String

        Conexao.ConnectionString = Criar_stringde_conexao_Local()
        Conexao.Open()
        Dim CabecalhoWhere As String = " where Excluido = False"
        ComandoSql = "SELECT Designacao FROM TbTiposDocumentos" & CabecalhoWhere & ""
        Comando.CommandText = ComandoSql
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Dim LeitorDeDados As OleDbDataReader
        LeitorDeDados = Comando.ExecuteReader()
        Dim Lista As New List(Of String)
        While LeitorDeDados.Read
            Lista.Add(LeitorDeDados.GetString(0))
        End While
        Conexao.Close()
        Return Lista
    End Function

    ''' <summary>
    ''' Returns the nicknames of active document types. Unlike the size version, it takes no filter
    ''' argument, because document types are not grouped under another key.
    ''' </summary>
    Public Shared Function LISTAR_TODOS_Apelidos() As List(Of String)

        Dim Conexao As New OleDb.OleDbConnection
        Dim Comando As New OleDb.OleDbCommand

        Dim ComandoSql As String

        Conexao.ConnectionString = Criar_stringde_conexao_Local()
        Conexao.Open()
        Dim CabecalhoWhere As String = " where Excluido = False"
        ComandoSql = "SELECT Apelido FROM TbTiposDocumentos" & CabecalhoWhere & ""
        Comando.CommandText = ComandoSql
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Dim LeitorDeDados As OleDbDataReader
        LeitorDeDados = Comando.ExecuteReader()
        Dim Lista As New List(Of String)
        While LeitorDeDados.Read
            Lista.Add(LeitorDeDados.GetString(0))
        End While
        Conexao.Close()
        Return Lista
    End Function
    ''' <summary>
    ''' Looks up a document type's Designacao by code, without checking Excluido. No match makes
    ''' GetString throw after Read returns False, and the Finally block closes the connection.
    ''' </summary>
    Public Shared Function BUSCAR_NOME_POR_CODIGO(Codigo50 As String) As String
        Dim Conexao As New OleDb.OleDbConnection
        Dim Comando As New OleDb.OleDbCommand
        Dim Designacao As String
        Conexao.ConnectionString = Criar_stringde_conexao_Local()
        Conexao.Open()
        Dim ComandoSql As String = "SELECT Designacao FROM TbTiposDocumentos WHERE CodigoTipoDocumento = ?"
        Comando.CommandText = ComandoSql
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("?", If(Codigo50, ""))
        Try
            Dim LeitorDeDados As OleDbDataReader = Comando.ExecuteReader()
            LeitorDeDados.Read()
            Designacao = LeitorDeDados.GetString(0)
        Finally
            Conexao.Close()
        End Try
        Return Designacao
    End Function

    ''' <summary>
    ''' Returns Apelido for a document type code, even for soft-deleted rows. An unknown code throws
    ''' at GetString.
    ''' </summary>
    Public Shared Function BUSCAR_APELIDO_POR_CODIGO(Codigo50 As String) As String
        Dim Conexao As New OleDb.OleDbConnection
        Dim Comando As New OleDb.OleDbCommand
        Dim Designacao As String
        Conexao.ConnectionString = Criar_stringde_conexao_Local()
        Conexao.Open()

        Dim ComandoSql As String = "SELECT Apelido FROM TbTiposDocumentos WHERE CodigoTipoDocumento = ?"
        Comando.CommandText = ComandoSql
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("?", If(Codigo50, ""))
        Dim LeitorDeDados As OleDbDataReader = Comando.ExecuteReader()
        LeitorDeDados.Read()
        Designacao = LeitorDeDados.GetString(0)
        Conexao.Close()
        Return Designacao
    End Function

    ''' <summary>
    ''' Reverse lookup from designation to code over all rows. When names repeat, the first row the
    ''' database returns wins, and a name not found throws.
    ''' </summary>
    Public Shared Function BUSCAR_CODIGO_POR_NOME(Nome50 As String) As String
        Dim Conexao As New OleDb.OleDbConnection
        Dim Comando As New OleDb.OleDbCommand
        Dim Designacao As String
        Conexao.ConnectionString = Criar_stringde_conexao_Local()
        Conexao.Open()
        Dim ComandoSql As String = "SELECT CodigoTipoDocumento FROM TbTiposDocumentos WHERE Designacao = ?"
        Comando.CommandText = ComandoSql
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("?", If(Nome50, ""))
        Dim LeitorDeDados As OleDbDataReader = Comando.ExecuteReader()
        LeitorDeDados.Read()
        Designacao = LeitorDeDados.GetString(0)
        Conexao.Close()
        Return Designacao
    End Function

    ''' <summary>
    ''' Maps a nickname to its document type code using only Apelido. Unlike the size version there
    ''' is no second key, so a nickname shared by two types, including a soft-deleted one, yields
    ''' whichever row the database returns first.
    ''' </summary>
    Public Shared Function BUSCAR_CODIGO_POR_APELIDO(Apelido50 As String) As String
        Dim Conexao As New OleDb.OleDbConnection
        Dim Comando As New OleDb.OleDbCommand
        Dim Designacao As String
        Conexao.ConnectionString = Criar_stringde_conexao_Local()
        Conexao.Open()
        Dim ComandoSql As String = "SELECT CodigoTipoDocumento FROM TbTiposDocumentos WHERE Apelido = ?"
        Comando.CommandText = ComandoSql
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("?", If(Apelido50, ""))
        Dim LeitorDeDados As OleDbDataReader = Comando.ExecuteReader()
        LeitorDeDados.Read()
        Designacao = LeitorDeDados.GetString(0)
        Conexao.Close()
        Return Designacao
    End Function

End Class
