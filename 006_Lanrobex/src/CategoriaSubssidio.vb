''' <summary>
''' Maintains subsidy categories in tb02CategoriasDeSubssidio: it creates them with a generated
''' code, updates and soft-deletes them, lists them, and looks up single fields by code or by name.
''' Each method opens its own OleDb connection from the string given to the constructor and closes
''' it before a normal return, and the objects it builds carry that same string. Deleting only sets
''' Excluido, so the list methods hide such rows while the lookups by code or name still find them.
''' Text values go through positional ? parameters, while numbers and booleans are written into the
''' SQL as literals.
''' </summary>
Public Class CategoriaSubssidio
    Property NumeroOrdem As Integer
    Property Codigo As String
    Property Designacao As String
    ''' <summary>
    ''' Filled from the Impostavel column by the list method and by the single-row lookup.
    ''' </summary>
    Property Descontavel As Boolean
    Property Valor_Minimo As Double
    Property Unidade_Tempo As String
    ''' <summary>
    ''' Only BUSCAR_UMA_CATEGORIA_DE_SUBSSIDIO sets this; LISTAR_SUBSSIDIOS_RESUMIDAMENTE leaves it
    ''' Nothing.
    ''' </summary>
    Property Comentario As String

    '********************************************************************************************************************
    Private Property String_de_conexao_local80 As String
    ''' <summary>
    ''' The connection string is copied into every object that the list and lookup methods build.
    ''' </summary>
    Public Sub New(ByVal String_de_conexao_local50 As String)
        '******************************************************************************************************************** 
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub
    ''' <summary>
    ''' Inserts one category and returns its generated code. The number from
    ''' Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO fills Numeracao and also forms the code, "Cats0"
    ''' followed by the number: 7 gives "Cats07" and 12 gives "Cats012". Impostavel50 is stored as
    ''' the text given, and BUSCAR_IMPOSTABILIDADE_POR_CODIGO later compares that text with "Sim".
    ''' </summary>
    Public Function ADICIONAR(ByVal Designacao50 As String, ByVal Impostavel50 As String, ByVal Valor_Minimo50 As Double, ByVal Unidade_de_Tempo50 As String, ByVal Comentario50 As String) As String

        Dim Codigo_AGT As String
        '*************************************************************************************************************************
        Dim Nova_posicao As Integer = Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb02CategoriasDeSubssidio", "Numeracao")
        '*************************************************************************************************************************
        Codigo_AGT = "Cats0" + CStr(Nova_posicao)
        '*************************************************************************************************************************

        '*************************************************************************************************************************
        Dim Conexao As New System.Data.OleDb.OleDbConnection
        Dim Comando As New System.Data.OleDb.OleDbCommand
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        Dim Campos As String = "Numeracao, CodigoCategoriaSubssidio, Designacao, Impostavel, ValorMinimo, UnidadeDeTempo, Comentario"

        Dim Numeracao As String = "" + CStr(Nova_posicao)
        Dim Codigo_C_Subs As String = ", '" + Codigo_AGT + "'"
        Dim Design As String = ", ?"
        Dim imposto As String = ", ?,"
        ' ValorMinimo is written as a quoted literal built by CStr, which follows the current
        ' culture: 2.5 becomes '2.5' or '2,5' depending on the decimal separator.
        Dim Valor_min As String = "'" + CStr(Valor_Minimo50) + "', "
        Dim Unidade_tempo As String = "?, "
        Dim Coment As String = "?"


        ' With number 7 and Valor_Minimo50 150, the list reads 7, 'Cats07', ?, ?,'150', ?, ? and
        ' its four ? marks take Designacao, Impostavel, UnidadeDeTempo and Comentario in that
        ' order.
        Dim Valores As String = Numeracao + Codigo_C_Subs + Design + imposto + Valor_min + Unidade_tempo + Coment

        Dim Valores1 As String = "" + Valores + ""

        Dim Comando_SQL As String = "INSERT INTO tb02CategoriasDeSubssidio (" + Campos + ") VALUES (" + Valores1 + ")"

        Comando.CommandText = Comando_SQL
        ' OleDb binds by position, so these four calls must stay in the order of the ? marks; null
        ' arguments become empty strings.
        Comando.Parameters.AddWithValue("@Designacao", If(Designacao50, ""))
        Comando.Parameters.AddWithValue("@Impostavel", If(Impostavel50, ""))
        Comando.Parameters.AddWithValue("@UnidadeDeTempo", If(Unidade_de_Tempo50, ""))
        Comando.Parameters.AddWithValue("@Comentario", If(Comentario50, ""))
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Try
            ' ExecuteReader runs the INSERT, and the reader itself is never read. The Finally
            ' closes the connection even when the insert raises, and in that case the error
            ' propagates and no code is returned.
            Dim trabalhadores As System.Data.OleDb.OleDbDataReader = Comando.ExecuteReader
        Finally
            Conexao.Close()
        End Try
        Return Codigo_AGT
    End Function

    '*************************************************************************************************************************

    Public Function ACTUALIZAR(ByVal CodigoCategoriaSubssidio50 As String, ByVal Designacao50 As String, ByVal Impostavel50 As Boolean, ByVal Valor_Minimo50 As Double, ByVal Unidade_de_Tempo50 As String, ByVal Comentario50 As String) As Boolean
        Dim Conexao As New System.Data.OleDb.OleDbConnection
        Dim Comando As New System.Data.OleDb.OleDbCommand
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()

        ' CStr of a Boolean yields True or False, which goes unquoted into the SET list. With True
        ' and 150 the text reads Designacao = ?, Impostavel = True,ValorMinimo = '150',
        ' UnidadeDeTempo = ?,Comentario = ?
        Dim Design As String = "Designacao = ?, " + "Impostavel = " + CStr(Impostavel50) + ","
        Dim Valor_min As String = "ValorMinimo = '" + CStr(Valor_Minimo50) + "', "
        Dim Unidade_tempo As String = "UnidadeDeTempo = ?,"
        Dim Coment As String = "Comentario = ?"

        Dim Actualizacoes_extra2 As String = "" + Design + Valor_min + Unidade_tempo + Coment

        Dim Comando_SQL As String = "UPDATE tb02CategoriasDeSubssidio SET " + Actualizacoes_extra2 + " WHERE CodigoCategoriaSubssidio = ?"

        Comando.CommandText = Comando_SQL
        ' The three text values are added in the order their ? marks appear in SET, and the code
        ' for the WHERE clause comes last.
        Comando.Parameters.AddWithValue("@Designacao", If(Designacao50, ""))
        Comando.Parameters.AddWithValue("@UnidadeDeTempo", If(Unidade_de_Tempo50, ""))
        Comando.Parameters.AddWithValue("@Comentario", If(Comentario50, ""))
        Comando.Parameters.AddWithValue("@CodigoCategoriaSubssidio", If(CodigoCategoriaSubssidio50, ""))
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Dim Permito_Actualizar As System.Data.OleDb.OleDbDataReader = Comando.ExecuteReader
        ' RecordsAffected is read from the reader of the UPDATE before the connection is closed.
        Dim Linhas_actalizadas_1 As Integer = Permito_Actualizar.RecordsAffected

        Conexao.Close()

        If Linhas_actalizadas_1 = 1 Then
            Return True
        Else
            Return False
        End If

    End Function
    ''' <summary>
    ''' Soft delete: sets Excluido to True and returns True only when exactly one row matched the
    ''' code. The row stays in the table, so the lookups by code or name still return it while the
    ''' list methods skip it.
    ''' </summary>
    Public Function EXCLUIR(ByVal Codigo_Categoria_Subssidio50 As String) As Boolean

        Dim Conexao As New System.Data.OleDb.OleDbConnection
        Dim Comando As New System.Data.OleDb.OleDbCommand
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()

        Dim Comando_SQL As String = "UPDATE tb02CategoriasDeSubssidio SET Excluido = True WHERE CodigoCategoriaSubssidio = ?"

        Comando.CommandText = Comando_SQL
        Comando.Parameters.AddWithValue("@CodigoCategoriaSubssidio", If(Codigo_Categoria_Subssidio50, ""))
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Dim trabalhadores As System.Data.OleDb.OleDbDataReader = Comando.ExecuteReader
        Dim Linhas_actualizadas_1 As Integer = trabalhadores.RecordsAffected

        Conexao.Close()
        If Linhas_actualizadas_1 = 1 Then
            Return True
        Else
            Return False
        End If

    End Function
    '**************************************************************************************
    Public Function LISTAR_SUBSSIDIOS_RESUMIDAMENTE() As List(Of CategoriaSubssidio)
        Dim Conexao As New System.Data.OleDb.OleDbConnection
        Dim Comando As New System.Data.OleDb.OleDbCommand
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        Dim Campos_Basicos As String = "CodigoCategoriaSubssidio, Designacao, Impostavel, ValorMinimo, UnidadeDeTempo, Comentario"
        Comando.CommandText = "SELECT " + Campos_Basicos + " FROM tb02CategoriasDeSubssidio where Excluido = False"
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Dim Dados As System.Data.OleDb.OleDbDataReader = Comando.ExecuteReader
        '**********************************************************************************
        Dim Lista_de_clientes As New List(Of CategoriaSubssidio)
        While Dados.Read = True
            Dim Cliente As New CategoriaSubssidio(String_de_conexao_local80)

            Cliente.Codigo = Dados.GetString(0)
            Cliente.Designacao = Dados.GetString(1)
            Cliente.Descontavel = CBool(Dados(2))
            ' GetDouble and GetString need ValorMinimo stored as a double and UnidadeDeTempo as
            ' text; a null in either column raises.
            Cliente.Valor_Minimo = Dados.GetDouble(3)
            Cliente.Unidade_Tempo = Dados.GetString(4)

            '********************************************************************************************************
            '*****************    Adicionar a estructura as linhas continuas  ***************************************
            '********************************************************************************************************
            Lista_de_clientes.Add(Cliente)
        End While
        '*************************************************************************
        Conexao.Close()
        '*************************************************************************
        Return Lista_de_clientes

    End Function
    ''' <summary>
    ''' Returns the names of all categories not marked excluded. There is no ORDER BY, so they come
    ''' in the order the provider returns them.
    ''' </summary>
    Public Function LISTAR_NOMES_DE_TODOS_SUBSSIDIOS() As List(Of String)

        Dim Conexao As New System.Data.OleDb.OleDbConnection
        Dim Comando As New System.Data.OleDb.OleDbCommand
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()

        Comando.CommandText = "SELECT Designacao FROM tb02CategoriasDeSubssidio where Excluido = False"
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Dim Dados As System.Data.OleDb.OleDbDataReader = Comando.ExecuteReader
        '**********************************************************************************
        Dim Lista_de_Subssidios As New List(Of String)
        While Dados.Read = True

            Lista_de_Subssidios.Add(Dados.GetString(0))

        End While
        '*************************************************************************
        Conexao.Close()
        '*************************************************************************
        Return Lista_de_Subssidios

    End Function
    Public Function LISTAR_NOMES_DE_TODOS_SUBSSIDIOS_actualizaveis() As List(Of String)

        Dim Conexao As New System.Data.OleDb.OleDbConnection
        Dim Comando As New System.Data.OleDb.OleDbCommand
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()

        ' Same filter as LISTAR_NOMES_DE_TODOS_SUBSSIDIOS, and it also leaves out the rows whose
        ' codes are 'DES' and 'HEX'.
        Dim Condicao As String = " where Excluido = False and CodigoCategoriaSubssidio <> 'DES' and CodigoCategoriaSubssidio <> 'HEX'"
        Comando.CommandText = "SELECT Designacao FROM tb02CategoriasDeSubssidio" + Condicao + ""
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Dim Dados As System.Data.OleDb.OleDbDataReader = Comando.ExecuteReader
        '**********************************************************************************
        Dim Lista_de_Subssidios As New List(Of String)
        While Dados.Read = True

            Lista_de_Subssidios.Add(Dados.GetString(0))
            '*****************************************************************************************************
        End While
        '*************************************************************************
        Conexao.Close()
        '*************************************************************************
        Return Lista_de_Subssidios

    End Function

    ''' <summary>
    ''' Loads every field of the row with the given code, whether it is excluded or not. The Read
    ''' result is not checked, so the code must exist, because GetString raises when there is no
    ''' row. All six columns are read here, so Comentario must hold text.
    ''' </summary>
    Public Function BUSCAR_UMA_CATEGORIA_DE_SUBSSIDIO(ByVal Codigo_Cat_Subssidio50 As String) As CategoriaSubssidio
        Dim Conexao As New System.Data.OleDb.OleDbConnection
        Dim Comando As New System.Data.OleDb.OleDbCommand
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        Dim Campos_Basicos As String = "CodigoCategoriaSubssidio, Designacao, Impostavel, ValorMinimo, UnidadeDeTempo, Comentario"
        Comando.CommandText = "SELECT " + Campos_Basicos + " FROM tb02CategoriasDeSubssidio WHERE CodigoCategoriaSubssidio = ?"
        Comando.Parameters.AddWithValue("@CodigoCategoriaSubssidio", If(Codigo_Cat_Subssidio50, ""))
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Dim Dados As System.Data.OleDb.OleDbDataReader = Comando.ExecuteReader
        Dados.Read()

        Dim Subssidio As New CategoriaSubssidio(String_de_conexao_local80)
        Subssidio.Codigo = Dados.GetString(0)
        Subssidio.Designacao = Dados.GetString(1)
        Subssidio.Descontavel = CBool(Dados(2))
        Subssidio.Valor_Minimo = Dados.GetDouble(3)
        Subssidio.Unidade_Tempo = Dados.GetString(4)
        Subssidio.Comentario = Dados.GetString(5)

        Conexao.Close()
        Return Subssidio
    End Function
    ''' <summary>
    ''' Returns the code of the first row whose Designacao equals the text, the reverse of
    ''' BUSCAR_NOME_DE_UM_SUBSSIDIO. Excluded rows are matched too, and a name with no row makes
    ''' GetString raise.
    ''' </summary>
    Public Function BUSCAR_CODIGO_DA_CATEGORIA_DE_UM_SUBSSIDIO(ByVal Desiganacao50 As String) As String
        Dim Conexao As New System.Data.OleDb.OleDbConnection
        Dim Comando As New System.Data.OleDb.OleDbCommand
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        Dim Campos_Basicos As String = "CodigoCategoriaSubssidio"
        Comando.CommandText = "SELECT " + Campos_Basicos + " FROM tb02CategoriasDeSubssidio WHERE Designacao = ?"
        Comando.Parameters.AddWithValue("@Designacao", If(Desiganacao50, ""))
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Dim Dados As System.Data.OleDb.OleDbDataReader = Comando.ExecuteReader
        Dados.Read()

        Dim Codigo_Categoria_de_Subssidio As String = Dados.GetString(0)


        Conexao.Close()
        Return Codigo_Categoria_de_Subssidio
    End Function

    ''' <summary>
    ''' Returns UnidadeDeTempo for the first row whose Designacao matches, excluded rows included.
    ''' BUSCAR_UNIDADE_DE_TEMPO_DE_UM_SUBSSIDIO_POR_DESIGNACAO runs this same query.
    ''' </summary>
    Public Function BUSCAR_TEMPO_POR_DESIGNACAO(ByVal Desiganacao50 As String) As String
        Dim Conexao As New System.Data.OleDb.OleDbConnection
        Dim Comando As New System.Data.OleDb.OleDbCommand
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        Dim Campos_Basicos As String = "UnidadeDeTempo"
        Comando.CommandText = "SELECT " + Campos_Basicos + " FROM tb02CategoriasDeSubssidio WHERE Designacao = ?"
        Comando.Parameters.AddWithValue("@Designacao", If(Desiganacao50, ""))
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Dim Dados As System.Data.OleDb.OleDbDataReader = Comando.ExecuteReader
        Dados.Read()

        Dim Unidade_de_Tempo As String = Dados.GetString(0)

        Conexao.Close()
        Return Unidade_de_Tempo
    End Function
    ''' <summary>
    ''' Looks up the time unit by code instead of by name. A code with no row makes GetString raise.
    ''' </summary>
    Public Function BUSCAR_TEMPO_POR_CODIGO(ByVal Codigo_Categoria_Subssidio50 As String) As String
        Dim Conexao As New System.Data.OleDb.OleDbConnection
        Dim Comando As New System.Data.OleDb.OleDbCommand
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        Dim Campos_Basicos As String = "UnidadeDeTempo"
        Comando.CommandText = "SELECT " + Campos_Basicos + " FROM tb02CategoriasDeSubssidio WHERE CodigoCategoriaSubssidio = ?"
        Comando.Parameters.AddWithValue("@CodigoCategoriaSubssidio", If(Codigo_Categoria_Subssidio50, ""))
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Dim Dados As System.Data.OleDb.OleDbDataReader = Comando.ExecuteReader
        Dados.Read()

        Dim Unidade_de_Tempo As String = Dados.GetString(0)


        Conexao.Close()
        Return Unidade_de_Tempo
    End Function

    ''' <summary>
    ''' Reads Impostavel as text and returns True only when it equals "Sim", so any other stored
    ''' value gives False. Passing "Sim" as Impostavel50 to ADICIONAR is what makes this return
    ''' True.
    ''' </summary>
    Public Function BUSCAR_IMPOSTABILIDADE_POR_CODIGO(ByVal Codigo_Categoria_Subssidio50 As String) As Boolean
        Dim Conexao As New System.Data.OleDb.OleDbConnection
        Dim Comando As New System.Data.OleDb.OleDbCommand
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        Dim Campos_Basicos As String = "Impostavel"
        Comando.CommandText = "SELECT " + Campos_Basicos + " FROM tb02CategoriasDeSubssidio WHERE CodigoCategoriaSubssidio = ?"
        Comando.Parameters.AddWithValue("@CodigoCategoriaSubssidio", If(Codigo_Categoria_Subssidio50, ""))
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Dim Dados As System.Data.OleDb.OleDbDataReader = Comando.ExecuteReader
        Dados.Read()

        ' GetString requires this column to hold text; a null raises.
        Dim Impostavel_ou_nao As String = Dados.GetString(0)

        Conexao.Close()

        If Impostavel_ou_nao = "Sim" Then
            Return True
        Else
            Return False
        End If


    End Function

    ''' <summary>
    ''' Despite the variable name, this returns UnidadeDeTempo and not a code; the query is
    ''' identical to BUSCAR_TEMPO_POR_DESIGNACAO.
    ''' </summary>
    Public Function BUSCAR_UNIDADE_DE_TEMPO_DE_UM_SUBSSIDIO_POR_DESIGNACAO(ByVal Desiganacao50 As String) As String
        Dim Conexao As New System.Data.OleDb.OleDbConnection
        Dim Comando As New System.Data.OleDb.OleDbCommand
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        Dim Campos_Basicos As String = "UnidadeDeTempo"
        Comando.CommandText = "SELECT " + Campos_Basicos + " FROM tb02CategoriasDeSubssidio WHERE Designacao = ?"
        Comando.Parameters.AddWithValue("@Designacao", If(Desiganacao50, ""))
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Dim Dados As System.Data.OleDb.OleDbDataReader = Comando.ExecuteReader
        Dados.Read()

        Dim Codigo_de_Subssidio As String = Dados.GetString(0)

        Conexao.Close()
        Return Codigo_de_Subssidio
    End Function

    ''' <summary>
    ''' Returns Designacao for the row with the given code, whether it is excluded or not; a code
    ''' with no row makes GetString raise.
    ''' </summary>
    Public Function BUSCAR_NOME_DE_UM_SUBSSIDIO(ByVal Codigo_da_categoria50 As String) As String
        Dim Conexao As New System.Data.OleDb.OleDbConnection
        Dim Comando As New System.Data.OleDb.OleDbCommand
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        Dim Campos_Basicos As String = "Designacao"
        Comando.CommandText = "SELECT " + Campos_Basicos + " FROM tb02CategoriasDeSubssidio WHERE CodigoCategoriaSubssidio = ?"
        Comando.Parameters.AddWithValue("@CodigoCategoriaSubssidio", If(Codigo_da_categoria50, ""))
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Dim Dados As System.Data.OleDb.OleDbDataReader = Comando.ExecuteReader
        Dados.Read()

        Dim Desiganacao As String = Dados.GetString(0)

        Conexao.Close()
        Return Desiganacao
    End Function

End Class
