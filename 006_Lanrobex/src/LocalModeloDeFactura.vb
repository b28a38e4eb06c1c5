' Reads and writes rows of the TbModelos table through OleDb, and the same class also serves as
' the object that holds one model row. Each shared method opens its own connection from
' Criar_stringde_conexao_Local, runs one SQL statement with positional ? parameters, and closes
' the connection after reading the result. Deletion is a flag: excluir sets Excluido to True, and
' the name and alias listings keep only rows where Excluido = False. LISTAR_TODOS and
' LISTAR_MODELOS_DESTE_TAMANHO fetch only model codes, then call BUSCAR_UM_IMPOSTO_POR_CODIGO once
' per code to load each full object. Null string arguments are bound as empty strings.
Option Strict Off
Imports System.Data.OleDb

Public Class LocalModeloDeFactura

    ''' <summary>
    ''' Inserts one model row with Excluido fixed to False in the SQL text. It returns True whenever
    ''' the statement runs without an exception; a database error reaches the caller after the
    ''' Finally has closed the connection.
    ''' </summary>
    Public Shared Function ADICIONAR(ByVal CodigoTamanho50 As String, ByVal CodigoTipo50 As String, ByVal CodigoModelo50 As String, ByVal Designacao50 As String, ByVal Apelido50 As String, ByVal Comentario80 As String) As Boolean

        Dim vKon As New OleDbConnection
        Dim vcmd As New OleDbCommand

        Dim vsql As String

        Dim vcamposAInserir As String
        Dim vvaloresAInserir As String

        vKon.ConnectionString = Criar_stringde_conexao_Local()

        vKon.Open()

        Dim vdata_criacao As Date = Now().Date.Date

        vcamposAInserir = _
            "CodigoTamanho, " & _
            "CodigoTipoDocumento, " & _
            "CodigoModelo, " & _
            "Designacao, " & _
            "Apelido, " & _
            "Comentario, " & _
            "Excluido"


        vvaloresAInserir = _
                "?, " & _
                "?, " & _
                "?, " & _
                "?, " & _
                "?, " & _
                "?, " & _
                "False"


        ' The result is "INSERT INTO TbModelos (CodigoTamanho, CodigoTipoDocumento, CodigoModelo,
        ' Designacao, Apelido, Comentario, Excluido) VALUES (?, ?, ?, ?, ?, ?, False)", which has
        ' six placeholders for the six parameters below.
        vsql = "INSERT INTO TbModelos (" & vcamposAInserir & ") VALUES (" & vvaloresAInserir & ")"

        vcmd.CommandText = vsql
        vcmd.CommandType = CommandType.Text
        vcmd.Connection = vKon
        ' OleDb binds ? placeholders by the order in which parameters are added, not by their
        ' names. These six lines must therefore follow the column order above. If(x, "") sends an
        ' empty string in place of Nothing.
        vcmd.Parameters.AddWithValue("@CodigoTamanho", If(CodigoTamanho50, ""))
        vcmd.Parameters.AddWithValue("@CodigoTipoDocumento", If(CodigoTipo50, ""))
        vcmd.Parameters.AddWithValue("@CodigoModelo", If(CodigoModelo50, ""))
        vcmd.Parameters.AddWithValue("@Designacao", If(Designacao50, ""))
        vcmd.Parameters.AddWithValue("@Apelido", If(Apelido50, ""))
        vcmd.Parameters.AddWithValue("@Comentario", If(Comentario80, ""))

        Dim vregisto As OleDbDataReader

        Try
        ' The reader is never read. Executing the command is what performs the insert.
        vregisto = vcmd.ExecuteReader
        Finally
        vKon.Close()
        End Try

        Return True

    End Function

    ''' <summary>
    ''' Updates the five editable columns of the row whose CodigoModelo matches, and leaves the key
    ''' itself unchanged. The model code comes first in this signature but third in ADICIONAR, so
    ''' callers must pass arguments in this method's own order.
    ''' </summary>
    Public Shared Function ACTUALIZAR(ByVal CodigoModelo50 As String, ByVal CodigoTamanho50 As String, ByVal CodigoTipo50 As String, ByVal Designacao50 As String, ByVal Apelido50 As String, ByVal Comentario80 As String) As Boolean

        Dim vKon As New OleDbConnection
        Dim vcmd As New OleDbCommand

        Dim vsql As String

        Dim vcamposAInserir As String
        Dim vcondicao As String

        vKon.ConnectionString = Criar_stringde_conexao_Local()

        vKon.Open()


        vcamposAInserir = _
            "CodigoTamanho = ?, " & _
            "CodigoTipoDocumento = ?, " & _
            "Designacao = ?, " & _
            "Apelido = ?, " & _
            "Comentario = ?"


        vcondicao = " WHERE CodigoModelo = ?"


        vsql = "UPDATE TbModelos SET " & _
                vcamposAInserir & _
                "" & _
                vcondicao & _
                ""

        vcmd.CommandText = vsql
        vcmd.CommandType = CommandType.Text
        vcmd.Connection = vKon
        vcmd.Parameters.AddWithValue("@CodigoTamanho", If(CodigoTamanho50, ""))
        vcmd.Parameters.AddWithValue("@CodigoTipoDocumento", If(CodigoTipo50, ""))
        vcmd.Parameters.AddWithValue("@Designacao", If(Designacao50, ""))
        vcmd.Parameters.AddWithValue("@Apelido", If(Apelido50, ""))
        vcmd.Parameters.AddWithValue("@Comentario", If(Comentario80, ""))
        ' The model code is added last because its ? is the last placeholder, in the WHERE clause.
        ' If it moved up, the code would be bound to CodigoTamanho instead.
        vcmd.Parameters.AddWithValue("@CodigoModelo", If(CodigoModelo50, ""))

        Dim vregisto As OleDbDataReader

        vregisto = vcmd.ExecuteReader
        ' For an UPDATE, RecordsAffected gives the number of rows changed. It is read before Close
        ' because the reader belongs to this connection.
        Dim vlinhasAfectadas As Integer = vregisto.RecordsAffected
        vKon.Close()

        ' True only for exactly one changed row. An unknown model code gives 0 and returns False,
        ' with nothing written.
        If vlinhasAfectadas = 1 Then


            Return True
        Else

            Return False
        End If

    End Function

    ''' <summary>
    ''' Flags as excluded every model whose CodigoTipoDocumento equals the argument; rows are not
    ''' removed. The flagged rows are still returned by LISTAR_TODOS, LISTAR_MODELOS_DESTE_TAMANHO
    ''' and the BUSCAR_ lookups, which do not filter on Excluido.
    ''' </summary>
    Public Shared Function excluir(ByVal CodigoTipo50 As String) As Boolean
        Dim vKon As New OleDbConnection
        Dim vcmd As New OleDbCommand

        Dim vsql As String

        vKon.ConnectionString = Criar_stringde_conexao_Local()
        vKon.Open()

        vsql = "UPDATE TbModelos SET Excluido = True WHERE CodigoTipoDocumento = ?"

        vcmd.CommandText = vsql
        vcmd.CommandType = CommandType.Text
        vcmd.Connection = vKon
        vcmd.Parameters.AddWithValue("@CodigoTipoDocumento", If(CodigoTipo50, ""))

        Dim vregisto As OleDbDataReader
        vregisto = vcmd.ExecuteReader

        Dim vlinhasAfectadas As Integer = vregisto.RecordsAffected
        vKon.Close()

        ' Example: if the type has three models, all three are flagged, RecordsAffected is 3, and
        ' the method returns False. It returns True only when exactly one model matched.
        If vlinhasAfectadas = 1 Then
            Return True
        Else
            Return False
        End If
    End Function

#Region "Buscar"

    ''' <summary>
    ''' Loads one full model by its code, using the first row returned. When no row matches, Read
    ''' returns False and reading vregisto(0) throws. The Finally still closes the connection.
    ''' </summary>
    Public Shared Function BUSCAR_UM_IMPOSTO_POR_CODIGO(ByVal CodigoModelo50 As String) As LocalModeloDeFactura

        Dim vKon As New OleDbConnection
        Dim vcmd As New OleDbCommand

        Dim vsql As String

        Dim vcamposASelecionar As String
        Dim vtabelaDeOndeVaiBuscar As String
        Dim vcondicao As String

        vKon.ConnectionString = Criar_stringde_conexao_Local()
        vKon.Open()

        vcamposASelecionar = _
            "CodigoTamanho, " & _
            "CodigoTipoDocumento, " & _
            "CodigoModelo, " & _
            "Designacao, " & _
            "Apelido, " & _
            "Comentario"

        vtabelaDeOndeVaiBuscar = "TbModelos"

        vcondicao = " where CodigoModelo = ?"

        vsql = "SELECT " & vcamposASelecionar & " FROM " & vtabelaDeOndeVaiBuscar & "" & vcondicao & ""

        vcmd.CommandText = vsql
        vcmd.CommandType = CommandType.Text
        vcmd.Connection = vKon
        vcmd.Parameters.AddWithValue("@CodigoModelo", If(CodigoModelo50, ""))

        Dim vregisto As OleDbDataReader
        Dim vModeloDeFacturaEncontrado As New LocalModeloDeFactura

        Try
        vregisto = vcmd.ExecuteReader

        vregisto.Read()

        ' Column indexes 0 to 5 follow the order of vcamposASelecionar. Option Strict Off lets
        ' each Object value be assigned to a String property without an explicit conversion.
        vModeloDeFacturaEncontrado.CodigoTamanho = vregisto(0)
        vModeloDeFacturaEncontrado.CodigoTipo = vregisto(1)
        vModeloDeFacturaEncontrado.CodigoModelo = vregisto(2)
        vModeloDeFacturaEncontrado.Designacao = vregisto(3)
        vModeloDeFacturaEncontrado.Apelido = vregisto(4)
        vModeloDeFacturaEncontrado.Comentario = vregisto(5)

        ' NomeTamanho and NomeTipo are not columns of TbModelos. They are resolved from the two
        ' codes just read, while this connection is still open.
        vModeloDeFacturaEncontrado.NomeTamanho = LocalTamanhoDeFactura.BUSCAR_NOME_POR_CODIGO(vModeloDeFacturaEncontrado.CodigoTamanho)
        vModeloDeFacturaEncontrado.NomeTipo = LocalTipoDeFactura.BUSCAR_NOME_POR_CODIGO(vModeloDeFacturaEncontrado.CodigoTipo)

        Finally
        vKon.Close()
        End Try

        Return vModeloDeFacturaEncontrado

    End Function

    ''' <summary>
    ''' Returns every model in TbModelos, including rows flagged Excluido, in whatever order the
    ''' provider returns them because there is no ORDER BY. It uses one query for the codes plus one
    ''' BUSCAR_UM_IMPOSTO_POR_CODIGO call for each code.
    ''' </summary>
    Public Shared Function LISTAR_TODOS() As List(Of LocalModeloDeFactura)

        Dim vKon As New OleDbConnection
        Dim vcmd As New OleDbCommand

        Dim vsql As String
        Dim vcamposASelecionar As String

        vKon.ConnectionString = Criar_stringde_conexao_Local()
        vKon.Open()

        vcamposASelecionar = _
                    "CodigoModelo"

        vsql = "SELECT " & vcamposASelecionar & " FROM TbModelos"

        vcmd.CommandText = vsql
        vcmd.CommandType = CommandType.Text
        vcmd.Connection = vKon

        Dim vregisto As OleDbDataReader

        vregisto = vcmd.ExecuteReader
        Dim vcontaVoltas As Integer = 0
        Dim vListaDeImpostos As New List(Of LocalModeloDeFactura)

        ' The outer reader stays open on vKon while each per-code call opens and closes its own
        ' connection.
        While vregisto.Read
            vcontaVoltas += 1

            ' A null CodigoModelo makes GetString throw, which ends the whole listing.
            Dim vCodigo As String = vregisto.GetString(0)

            Dim vImposto As New LocalModeloDeFactura

            vImposto = BUSCAR_UM_IMPOSTO_POR_CODIGO(vCodigo)

            vListaDeImpostos.Add(vImposto)

        End While

        vKon.Close()

        Return vListaDeImpostos

    End Function

    ''' <summary>
    ''' Same pattern as LISTAR_TODOS, limited to one CodigoTamanho. Excluded rows are included here
    ''' as well.
    ''' </summary>
    Public Shared Function LISTAR_MODELOS_DESTE_TAMANHO(ByVal CodigoTamanho50 As String) As List(Of LocalModeloDeFactura)

        Dim vKon As New OleDbConnection
        Dim vcmd As New OleDbCommand

        Dim vsql As String
        Dim vcamposASelecionar As String

        vKon.ConnectionString = Criar_stringde_conexao_Local()
        vKon.Open()

        vcamposASelecionar = "CodigoModelo"

        vsql = "SELECT " & vcamposASelecionar & " FROM TbModelos WHERE CodigoTamanho = ?"

        vcmd.CommandText = vsql
        vcmd.CommandType = CommandType.Text
        vcmd.Connection = vKon
        vcmd.Parameters.AddWithValue("@CodigoTamanho", If(CodigoTamanho50, ""))

        Dim vregisto As OleDbDataReader

        vregisto = vcmd.ExecuteReader
        Dim vcontaVoltas As Integer = 0
        Dim vListaDeImpostos As New List(Of LocalModeloDeFactura)

        While vregisto.Read
            vcontaVoltas += 1

            Dim vCodigo As String = vregisto.GetString(0)

            Dim vImposto As New LocalModeloDeFactura

            vImposto = BUSCAR_UM_IMPOSTO_POR_CODIGO(vCodigo)

            vListaDeImpostos.Add(vImposto)

        End While

        vKon.Close()

        Return vListaDeImpostos

    End Function

#End Region

#Region "Listar Nomes"

    ''' <summary>
    ''' Designacao of each non-excluded model, with no ordering and with duplicates kept.
    ''' </summary>
    Public Shared Function LISTAR_TODOS_NOMES() As List(Of String)

        Dim vKon As New OleDbConnection
        Dim vcmd As New OleDbCommand

        Dim vsql As String
        Dim vcampoASelecionar As String

        vKon.ConnectionString = Criar_stringde_conexao_Local()
        vKon.Open()

        Dim vcondicao As String = " where Excluido = False"

        vcampoASelecionar = ("SELECT Designacao FROM TbModelos" & vcondicao & "")


        vsql = vcampoASelecionar

        vcmd.CommandText = vsql
        vcmd.CommandType = CommandType.Text
        vcmd.Connection = vKon

        Dim vregisto As OleDbDataReader

        vregisto = vcmd.ExecuteReader

        Dim vListaDeDesignacoes As New List(Of String)

        While vregisto.Read

            Dim vDesignacao As String = vregisto.GetString(0)


            vListaDeDesignacoes.Add(vDesignacao)

        End While

        vKon.Close()

        Return vListaDeDesignacoes

    End Function


    ''' <summary>
    ''' Apelido of each non-excluded model, with no ordering and with duplicates kept.
    ''' </summary>
    Public Shared Function LISTAR_TODOS_APELIDOS() As List(Of String)

        Dim vKon As New OleDbConnection
        Dim vcmd As New OleDbCommand

        Dim vsql As String
        Dim vcampoASelecionar As String

        vKon.ConnectionString = Criar_stringde_conexao_Local()
        vKon.Open()

        Dim vcondicao As String = " where Excluido = False"

        vcampoASelecionar = ("SELECT Apelido FROM TbModelos" & vcondicao & "")


        vsql = vcampoASelecionar

        vcmd.CommandText = vsql
        vcmd.CommandType = CommandType.Text
        vcmd.Connection = vKon

        Dim vregisto As OleDbDataReader

        vregisto = vcmd.ExecuteReader

        Dim vListaDeApelidos As New List(Of String)

        While vregisto.Read

            Dim vApelido As String = vregisto.GetString(0)


            vListaDeApelidos.Add(vApelido)

        End While

        vKon.Close()

        Return vListaDeApelidos

    End Function


    ''' <summary>
    ''' Designacao values of non-excluded models that match both a document type and a size. The
    ''' type code is bound to the first ? and the size code to the second, so the two AddWithValue
    ''' calls must stay in this order.
    ''' </summary>
    Public Shared Function LISTAR_NOMES_DESTE_TIPO_E_TAMANHO(ByVal CodigoDocumento50 As String, ByVal CodigoTamanho50 As String) As List(Of String)

        Dim vKon As New OleDbConnection
        Dim vcmd As New OleDbCommand

        Dim vsql As String
        Dim vcamposASelecionar As String

        vKon.ConnectionString = Criar_stringde_conexao_Local()
        vKon.Open()

        Dim vcondicao As String = " where CodigoTipoDocumento = ? and CodigoTamanho = ? and Excluido = False"

        vcamposASelecionar = _
                    ("SELECT Designacao FROM TbModelos" & vcondicao & "")

        vsql = vcamposASelecionar

        vcmd.CommandText = vsql
        vcmd.CommandType = CommandType.Text
        vcmd.Connection = vKon
        vcmd.Parameters.AddWithValue("@CodigoTipoDocumento", If(CodigoDocumento50, ""))
        vcmd.Parameters.AddWithValue("@CodigoTamanho", If(CodigoTamanho50, ""))

        Dim vregisto As OleDbDataReader

        vregisto = vcmd.ExecuteReader

        Dim vListaDeDesignacoes As New List(Of String)

        While vregisto.Read

            Dim vDesignacao As String = vregisto.GetString(0)

            vListaDeDesignacoes.Add(vDesignacao)

        End While

        vKon.Close()

        Return vListaDeDesignacoes

    End Function

    ''' <summary>
    ''' This is the only listing with ORDER BY, so these aliases come back sorted by the Ordem
    ''' column. ADICIONAR never sets Ordem.
    ''' </summary>
    Public Shared Function LISTAR_APELIDOS_DESTE_TIPO_E_TAMANHO(ByVal CodigoDocumento50 As String, ByVal CodigoTamanho50 As String) As List(Of String)

        Dim vKon As New OleDbConnection
        Dim vcmd As New OleDbCommand

        Dim vsql As String
        Dim vcamposASelecionar As String

        vKon.ConnectionString = Criar_stringde_conexao_Local()
        vKon.Open()

        Dim vcondicao As String = " where CodigoTipoDocumento = ? and CodigoTamanho = ? and Excluido = False"

        vcamposASelecionar = _
                    "SELECT Apelido FROM TbModelos" & vcondicao & " ORDER BY Ordem"

        vsql = vcamposASelecionar

        vcmd.CommandText = vsql
        vcmd.CommandType = CommandType.Text
        vcmd.Connection = vKon
        ' Parameter order matches the WHERE clause: document type first, then size.
        vcmd.Parameters.AddWithValue("@CodigoTipoDocumento", If(CodigoDocumento50, ""))
        vcmd.Parameters.AddWithValue("@CodigoTamanho", If(CodigoTamanho50, ""))

        Dim vregisto As OleDbDataReader

        vregisto = vcmd.ExecuteReader

        Dim vListaDeApelidos As New List(Of String)

        While vregisto.Read

            Dim vApelido As String = vregisto.GetString(0)

            vListaDeApelidos.Add(vApelido)

        End While

        vKon.Close()

        Return vListaDeApelidos

    End Function

    ''' <summary>
    ''' Apelido of each non-excluded model of one size, in provider order.
    ''' </summary>
    Public Shared Function LISTAR_TODOS_APELIDOS_DESTE_TAMANHO(ByVal CodigoTamanho50 As String) As List(Of String)

        Dim vKon As New OleDbConnection
        Dim vcmd As New OleDbCommand

        Dim vsql As String
        Dim vcamposASelecionar As String

        vKon.ConnectionString = Criar_stringde_conexao_Local()
        vKon.Open()

        Dim vcondicao As String = " where CodigoTamanho = ? and Excluido = False"

        vcamposASelecionar = _
                    ("SELECT Apelido FROM TbModelos" & vcondicao & "")

        vsql = vcamposASelecionar

        vcmd.CommandText = vsql
        vcmd.CommandType = CommandType.Text
        vcmd.Connection = vKon
        vcmd.Parameters.AddWithValue("@CodigoTamanho", If(CodigoTamanho50, ""))

        Dim vregisto As OleDbDataReader

        vregisto = vcmd.ExecuteReader

        Dim vListaDeApelidos As New List(Of String)

        While vregisto.Read

            Dim vApelido As String = vregisto.GetString(0)

            vListaDeApelidos.Add(vApelido)

        End While

        vKon.Close()

        Return vListaDeApelidos

    End Function

#End Region

    ''' <summary>
    ''' The subquery finds the model's CodigoTamanho, and the outer query returns it only if that
    ''' code also exists in TbTamanhos. Otherwise Read returns False, GetString throws, and the
    ''' Finally closes the connection.
    ''' </summary>
    Public Shared Function BUSCAR_CODIGO_TAMANHO_PELO_CODIGO_MODELO(ByVal CodigomODELO50 As String) As String

        Dim vCodigo As String

        Dim vKon As New OleDbConnection
        Dim vcmd As New OleDbCommand

        Dim vsql As String

        vKon.ConnectionString = Criar_stringde_conexao_Local()
        vKon.Open()

        Dim vcondicao As String

        vcondicao = " WHERE CodigoTamanho = (select CodigoTamanho from TbModelos WHERE CodigoModelo = ?)"

        vsql = "SELECT CodigoTamanho FROM TbTamanhos" & vcondicao & ""

        vcmd.CommandText = vsql
        vcmd.CommandType = CommandType.Text
        vcmd.Connection = vKon
        vcmd.Parameters.AddWithValue("@CodigoModelo", If(CodigomODELO50, ""))

        Dim vregisto As OleDbDataReader

        Try
        vregisto = vcmd.ExecuteReader

        vregisto.Read()

        vCodigo = vregisto.GetString(0)

        Finally
        vKon.Close()
        End Try

        Return vCodigo
    End Function

    ''' <summary>
    ''' Designacao of the first row with this model code. If nothing matches, Read returns False and
    ''' GetString throws.
    ''' </summary>
    Public Shared Function BUSCAR_NOME_POR_CODIGO(ByVal Codigo50 As String) As String

        Dim vNome As String

        Dim vKon As New OleDbConnection
        Dim vcmd As New OleDbCommand

        Dim vsql As String

        vKon.ConnectionString = Criar_stringde_conexao_Local()
        vKon.Open()

        vsql = "SELECT Designacao FROM TbModelos WHERE CodigoModelo = ?"

        vcmd.CommandText = vsql
        vcmd.CommandType = CommandType.Text
        vcmd.Connection = vKon
        vcmd.Parameters.AddWithValue("@CodigoModelo", If(Codigo50, ""))

        Dim vregisto As OleDbDataReader

        vregisto = vcmd.ExecuteReader

        vregisto.Read()

        vNome = vregisto.GetString(0)

        vKon.Close()

        Return vNome
    End Function
    ''' <summary>
    ''' Apelido of the first row with this model code. It behaves like BUSCAR_NOME_POR_CODIGO when
    ''' nothing matches.
    ''' </summary>
    Public Shared Function BUSCAR_APELIDO_POR_CODIGO(ByVal Codigo50 As String) As String

        Dim vApelido As String

        Dim vKon As New OleDbConnection
        Dim vcmd As New OleDbCommand

        Dim vsql As String

        vKon.ConnectionString = Criar_stringde_conexao_Local()
        vKon.Open()

        vsql = "SELECT Apelido FROM TbModelos WHERE CodigoModelo = ?"

        vcmd.CommandText = vsql
        vcmd.CommandType = CommandType.Text
        vcmd.Connection = vKon
        vcmd.Parameters.AddWithValue("@CodigoModelo", If(Codigo50, ""))

        Dim vregisto As OleDbDataReader

        vregisto = vcmd.ExecuteReader

        vregisto.Read()

        vApelido = vregisto.GetString(0)

        vKon.Close()

        Return vApelido
    End Function

    ''' <summary>
    ''' Reverse lookup from Designacao to code. If several rows share the same Designacao, the first
    ''' row the provider returns wins, and excluded rows are not skipped.
    ''' </summary>
    Public Shared Function BUSCAR_CODIGO_POR_NOME(ByVal Nome50 As String) As String

        Dim vCodigo As String

        Dim vKon As New OleDbConnection
        Dim vcmd As New OleDbCommand

        Dim vsql As String

        vKon.ConnectionString = Criar_stringde_conexao_Local()
        vKon.Open()

        vsql = "SELECT CodigoModelo FROM TbModelos WHERE Designacao = ?"

        vcmd.CommandText = vsql
        vcmd.CommandType = CommandType.Text
        vcmd.Connection = vKon
        vcmd.Parameters.AddWithValue("@Designacao", If(Nome50, ""))

        Dim vregisto As OleDbDataReader

        vregisto = vcmd.ExecuteReader

        vregisto.Read()

        vCodigo = vregisto.GetString(0)

        vKon.Close()

        Return vCodigo
    End Function
    ''' <summary>
    ''' Despite the name, this returns the CodigoModelo column of the first row whose Apelido equals
    ''' the argument, not an Apelido value.
    ''' </summary>
    Public Shared Function BUSCAR_APELIDO_POR_NOME(ByVal Nome50 As String) As String

        Dim vApelido As String

        Dim vKon As New OleDbConnection
        Dim vcmd As New OleDbCommand

        Dim vsql As String

        vKon.ConnectionString = Criar_stringde_conexao_Local()
        vKon.Open()

        vsql = "SELECT CodigoModelo FROM TbModelos WHERE Apelido = ?"

        vcmd.CommandText = vsql
        vcmd.CommandType = CommandType.Text
        vcmd.Connection = vKon
        vcmd.Parameters.AddWithValue("@Apelido", If(Nome50, ""))

        Dim vregisto As OleDbDataReader

        vregisto = vcmd.ExecuteReader

        vregisto.Read()

        vApelido = vregisto.GetString(0)

        vKon.Close()

        Return vApelido
    End Function

    ''' <summary>
    ''' CodigoTamanho, CodigoModelo, Designacao, Comentario and Apelido hold the same-named
    ''' TbModelos columns. NomeTamanho is set only by BUSCAR_UM_IMPOSTO_POR_CODIGO.
    ''' </summary>
    Public Property CodigoTamanho As String
    Public Property CodigoModelo As String
    Public Property Designacao As String
    Public Property NomeTamanho As String
    Public Property Comentario As String
    Public Property Apelido As String

    ''' <summary>
    ''' CodigoTipo holds the CodigoTipoDocumento column. NomeTipo, like NomeTamanho, is set only
    ''' when a model is loaded through BUSCAR_UM_IMPOSTO_POR_CODIGO.
    ''' </summary>
    Public Property CodigoTipo As String
    Public Property NomeTipo As String

End Class
