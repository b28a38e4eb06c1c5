''' <summary>
''' Manages rows of tb100ActEncoAGT through OleDb: adding, changing the designation or the code,
''' soft-deleting, looking up single values and listing entries keyed by a code and a designation.
''' Each method opens its own connection from the string given to the constructor and closes it
''' before a normal return, so an instance keeps nothing open between calls. Deletion only sets
''' Excluido; the list methods filter on it, while the single-row lookups do not. Returned objects
''' carry the same connection string, so they can run further queries themselves.
''' </summary>
Public Class ActividadesEconomicas
    Public Property Numeracao As Integer

    Public Property Codigo_CAE As String
    Public Property Designacao As String
    Public Property Foi_excluido As Boolean

    ''' <summary>
    ''' Set once by the constructor and copied into every instance these methods create.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    Public Sub New(ByVal String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    Function ADICIONAR(ByVal Codigo_CAE50 As String, ByVal Designacao50 As String) As Boolean
        Dim sql16 As String
        Dim connection14 = New OleDb.OleDbConnection()
        Dim cmd15 = New OleDb.OleDbCommand()
        connection14.ConnectionString = String_de_conexao_local80
        connection14.Open()
        Dim Campos As String
        Campos = "CodigoDaActividadeEconomica, Designacao, Excluido"
        ' The literal False makes each new row start as not excluded, so it shows up in the
        ' listings.
        Dim Valores1 As String = "?, ?,"
        Dim Valores2 As String
        Valores2 = "False"
        Dim Valores As String = Valores1 & Valores2
        sql16 = "INSERT INTO tb100ActEncoAGT (" & Campos & ") " & "VALUES (" & Valores & ")"
        cmd15.CommandText = sql16
        cmd15.CommandType = CommandType.Text
        ' OleDb binds ? placeholders by position, not by name, so parameters must be added in the
        ' order the placeholders appear and the names are only labels; Nothing arguments become
        ' empty strings.
        cmd15.Parameters.AddWithValue("@Codigo", If(Codigo_CAE50, ""))
        cmd15.Parameters.AddWithValue("@Designacao", If(Designacao50, ""))
        cmd15.Connection = connection14
        Dim dr16 As OleDb.OleDbDataReader
        ' The reader is never read: True is returned whenever execution does not throw, and
        ' Finally closes the connection even when it does.
        Try
            dr16 = cmd15.ExecuteReader
        Finally
            connection14.Close()
        End Try
        Return True
    End Function

    Function ACTUALIZAR_DESIGNACAO(ByVal Codigo50 As String, ByVal Designacao50 As String) As Boolean
        Dim sql16 As String
        Dim connection14 = New OleDb.OleDbConnection()
        Dim cmd15 = New OleDb.OleDbCommand()
        connection14.ConnectionString = String_de_conexao_local80
        connection14.Open()
        Dim dr16 As OleDb.OleDbDataReader
        Dim id_gravado As Integer
        sql16 = "UPDATE tb100ActEncoAGT" _
            & " SET Designacao = ?" _
            & " WHERE CodigoDaActividadeEconomica = ?"
        cmd15.CommandText = sql16
        cmd15.CommandType = CommandType.Text
        ' Designation goes first and code second, matching SET before WHERE in the statement.
        cmd15.Parameters.AddWithValue("@Designacao", If(Designacao50, ""))
        cmd15.Parameters.AddWithValue("@Codigo", If(Codigo50, ""))
        cmd15.Connection = connection14
        dr16 = cmd15.ExecuteReader
        id_gravado = dr16.RecordsAffected
        connection14.Close()
        ' Only exactly one changed row counts as success; no match, or a code shared by several
        ' rows, gives False.
        If id_gravado = 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    Function ACTUALIZAR_CODIGO(ByVal Codigo50 As String, ByVal Designacao50 As String) As Boolean
        Dim sql16 As String
        Dim connection14 = New OleDb.OleDbConnection()
        Dim cmd15 = New OleDb.OleDbCommand()
        connection14.ConnectionString = String_de_conexao_local80
        connection14.Open()
        Dim dr16 As OleDb.OleDbDataReader
        Dim id_gravado As Integer
        ' Mirror of ACTUALIZAR_DESIGNACAO: the designation locates the row and the code is
        ' replaced, so here the designation acts as the key.
        sql16 = "UPDATE tb100ActEncoAGT" _
            & " SET CodigoDaActividadeEconomica = ?" _
            & " WHERE Designacao = ?"
        cmd15.CommandText = sql16
        cmd15.CommandType = CommandType.Text
        cmd15.Parameters.AddWithValue("@Codigo", If(Codigo50, ""))
        cmd15.Parameters.AddWithValue("@Designacao", If(Designacao50, ""))
        cmd15.Connection = connection14
        dr16 = cmd15.ExecuteReader
        id_gravado = dr16.RecordsAffected
        connection14.Close()
        If id_gravado = 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    Function EXCLUIR(ByVal Codigo_serie50 As String) As String
        Dim sql15 As String
        Dim connection14 = New OleDb.OleDbConnection()
        Dim cmd15 = New OleDb.OleDbCommand()
        connection14.ConnectionString = String_de_conexao_local80
        connection14.Open()
        ' Soft delete: the row stays in the table and only drops out of the queries that filter on
        ' Excluido = False.
        sql15 = "UPDATE tb100ActEncoAGT SET Excluido = True WHERE CodigoDaActividadeEconomica = ?"
        cmd15.CommandText = sql15
        cmd15.CommandType = CommandType.Text
        cmd15.Parameters.AddWithValue("@Codigo", If(Codigo_serie50, ""))
        cmd15.Connection = connection14
        Dim dr16 As OleDb.OleDbDataReader
        dr16 = cmd15.ExecuteReader
        connection14.Close()
        Dim ver As Integer
        ver = dr16.RecordsAffected
        ' Because the declared return type is String, the Boolean reaches the caller as "True" or
        ' "False".
        If ver = 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    Function BUSCAR_UMA_UNIDADE(ByVal Codigo50 As String) As ActividadesEconomicas
        Dim sql15 As String
        Dim resultado As ActividadesEconomicas
        Dim connection14 = New OleDb.OleDbConnection()
        Dim cmd15 = New OleDb.OleDbCommand()
        connection14.ConnectionString = String_de_conexao_local80
        connection14.Open()
        ' No Excluido filter, so an excluded row is still found and comes back with Foi_excluido
        ' True.
        sql15 = "SELECT Designacao, Excluido FROM tb100ActEncoAGT WHERE CodigoDaActividadeEconomica = ?"
        cmd15.CommandText = sql15
        cmd15.CommandType = CommandType.Text
        cmd15.Parameters.AddWithValue("@Codigo", If(Codigo50, ""))
        cmd15.Connection = connection14
        Dim dr16 As OleDb.OleDbDataReader
        dr16 = cmd15.ExecuteReader
        Try
            ' The result of Read is not checked, so the code must exist, since reading columns
            ' with no current row throws; Finally still closes the connection.
            dr16.Read()
            resultado = New ActividadesEconomicas(Me.String_de_conexao_local80)
            ' The code is taken from the argument rather than read back from the row.
            resultado.Codigo_CAE = Codigo50
            resultado.Designacao = dr16.GetString(0)
            resultado.Foi_excluido = dr16.GetBoolean(1)
        Finally
            connection14.Close()
        End Try
        Return resultado
    End Function
    Function Listar_Todas_Categorias() As List(Of ActividadesEconomicas)
        Dim sql15 As String
        Dim conection14 = New OleDb.OleDbConnection()
        Dim cmd15 = New OleDb.OleDbCommand()
        conection14.ConnectionString = String_de_conexao_local80
        conection14.Open()
        Dim Campos As String
        Campos = "CodigoDaActividadeEconomica, Designacao, Excluido"
        ' Only rows not excluded, sorted alphabetically by designation.
        sql15 = "SELECT " & Campos & " FROM tb100ActEncoAGT where Excluido = False ORDER BY Designacao"
        cmd15.CommandText = sql15
        cmd15.CommandType = CommandType.Text
        cmd15.Connection = conection14
        Dim dr16 As OleDb.OleDbDataReader
        dr16 = cmd15.ExecuteReader
        Dim lista8 As New List(Of ActividadesEconomicas)
        Dim o8 As ActividadesEconomicas
        Dim aux As Integer = 1
        Do While dr16.Read()
            o8 = New ActividadesEconomicas(Me.String_de_conexao_local80)
            o8.Codigo_CAE = dr16.GetString(0)
            o8.Designacao = dr16.GetString(1)
            o8.Foi_excluido = dr16.GetBoolean(2)
            lista8.Add(o8)
        Loop
        conection14.Close()
        Return lista8
    End Function

    Function Listar_Todas_Categorias_Por_Nome_Aproximado(ByVal Filtro_Nome50 As String) As List(Of ActividadesEconomicas)
        Dim sql15 As String
        Dim conection14 = New OleDb.OleDbConnection()
        Dim cmd15 = New OleDb.OleDbCommand()
        conection14.ConnectionString = String_de_conexao_local80
        conection14.Open()
        Dim filtro16 As String = " WHERE Designacao LIKE ? AND Excluido = False"
        Dim Campos As String
        Campos = "CodigoDaActividadeEconomica, Designacao, Excluido"
        sql15 = "SELECT " & Campos & " FROM tb100ActEncoAGT" & filtro16 & " ORDER BY Designacao"
        cmd15.CommandText = sql15
        cmd15.CommandType = CommandType.Text
        ' The filter is wrapped in % wildcards, so "agri" becomes "%agri%" and matches any
        ' designation containing it; an empty or Nothing filter gives "%%" and matches every
        ' non-excluded row.
        cmd15.Parameters.AddWithValue("@Filtro", "%" & Filtro_Nome50 & "%")
        cmd15.Connection = conection14
        Dim dr16 As OleDb.OleDbDataReader
        dr16 = cmd15.ExecuteReader
        Dim lista8 As New List(Of ActividadesEconomicas)
        Dim o8 As ActividadesEconomicas
        Dim aux As Integer = 1
        Do While dr16.Read()
            o8 = New ActividadesEconomicas(Me.String_de_conexao_local80)
            o8.Codigo_CAE = dr16.GetString(0)
            o8.Designacao = dr16.GetString(1)
            o8.Foi_excluido = dr16.GetBoolean(2)
            lista8.Add(o8)
        Loop
        conection14.Close()
        Return lista8
    End Function

    Function BUSCAR_CODIGO_DE_UMA_ACTIVIDADE(ByVal Designacao50 As String) As String
        Dim sql15 As String
        Dim resultado As String
        Dim connection14 = New OleDb.OleDbConnection()
        Dim cmd15 = New OleDb.OleDbCommand()
        connection14.ConnectionString = String_de_conexao_local80
        connection14.Open()
        ' If several rows share the designation, the first row the provider returns is used, and
        ' excluded rows are included.
        sql15 = "SELECT CodigoDaActividadeEconomica FROM tb100ActEncoAGT WHERE Designacao = ?"
        cmd15.CommandText = sql15
        cmd15.CommandType = CommandType.Text
        cmd15.Parameters.AddWithValue("@Designacao", If(Designacao50, ""))
        cmd15.Connection = connection14
        Dim dr16 As OleDb.OleDbDataReader
        dr16 = cmd15.ExecuteReader
        Try
            dr16.Read()
            resultado = dr16.GetString(0)
        Finally
            connection14.Close()
        End Try
        Return resultado
    End Function

    Function BUSCAR_NOME_DE_UMA_ACTIVIDADE11(ByVal Codigo_CAE50 As String) As String
        Dim sql15 As String
        Dim resultado As String
        Dim connection14 = New OleDb.OleDbConnection()
        Dim cmd15 = New OleDb.OleDbCommand()
        connection14.ConnectionString = String_de_conexao_local80
        connection14.Open()
        ' Same single-row pattern as BUSCAR_CODIGO_DE_UMA_ACTIVIDADE, keyed by code and with no
        ' Excluido filter, so the code must exist.
        sql15 = "SELECT Designacao FROM tb100ActEncoAGT WHERE CodigoDaActividadeEconomica = ?"
        cmd15.CommandText = sql15
        cmd15.CommandType = CommandType.Text
        cmd15.Parameters.AddWithValue("@Codigo", If(Codigo_CAE50, ""))
        cmd15.Connection = connection14
        Dim dr16 As OleDb.OleDbDataReader
        dr16 = cmd15.ExecuteReader
        Try
            dr16.Read()
            resultado = dr16.GetString(0)
        Finally
            connection14.Close()
        End Try
        Return resultado
    End Function

    Function LISTAR_NOME_DE_UNIDADE_DE_PRODUTO() As List(Of String)
        Dim sql10 As String
        Dim conection9 = New OleDb.OleDbConnection()
        Dim cmd10 = New OleDb.OleDbCommand()
        conection9.ConnectionString = String_de_conexao_local80
        conection9.Open()
        ' Same filter and order as Listar_Todas_Categorias, but only the designations are
        ' returned.
        sql10 = "SELECT Designacao FROM tb100ActEncoAGT WHERE Excluido = False ORDER BY Designacao"
        cmd10.CommandText = sql10
        cmd10.CommandType = CommandType.Text
        cmd10.Connection = conection9
        Dim dr11 As OleDb.OleDbDataReader
        dr11 = cmd10.ExecuteReader
        Dim lista9 As New List(Of String)
        Dim cat8 As String
        Do While dr11.Read()
            cat8 = dr11.GetString(0)
            lista9.Add(cat8)
        Loop
        conection9.Close()
        Return lista9
    End Function
End Class
