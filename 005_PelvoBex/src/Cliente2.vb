''' <summary>
''' Loads client records from the tb01Clientes table through OleDb into Cliente2 objects.
''' BUSCAR_UM_CLIENTE_POR_CODIGO is the only method that reads the detail columns. Both list methods
''' first query just the codes of non-excluded clients, ordered by Designacao. They then call
''' BUSCAR_UM_CLIENTE_POR_CODIGO once per code, and each call opens its own connection while the
''' list's reader is still open. Every method builds its connection from the string held in
''' VARIAVEIS_DE_CONEXAO.dalbenia.
''' </summary>
Public Class Cliente2

    Public Property Numero As Integer 
    Public Property Codigo_Cliente As String
    Public Property Nome_Cliente As String
    Public Property NIF As String
    Public Property Limite_de_credito As Double


    Public Shared Function BUSCAR_UM_CLIENTE_POR_CODIGO(ByVal Codigo_doCliente50 As String) As Cliente2
        Dim cn As New OleDb.OleDbConnection
        Dim cmm As New OleDb.OleDbCommand

        cn.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        cn.Open()
        Try

        Dim st As String = ""
        Dim sql As String = ""
        Dim Properties_for_SELECT As String = "CodigoCliente, Designacao, Contribuinte, LimiteDeCredito"
        Dim conswhere As String = " WHERE CodigoCliente = ?"

        sql = "SELECT " & Properties_for_SELECT & " FROM tb01Clientes" & conswhere & ""

        cmm.CommandText = sql
        cmm.CommandType = CommandType.Text
        cmm.Connection = cn
        ' OleDb binds parameters by position, so the "?" name is ignored and only the order of
        ' additions matters. A Nothing code is sent as "", so the query looks for an empty code.
        cmm.Parameters.AddWithValue("?", If(Codigo_doCliente50, ""))

        Dim dr As OleDb.OleDbDataReader = cmm.ExecuteReader()

        ' A code with no match returns Nothing.
        If Not dr.Read() Then Return Nothing
        Dim Cliente2 As New Cliente2
        With Cliente2

            .Numero = 1

            ' Columns are read by their position in the SELECT list. GetString throws if the value
            ' is DBNull, while Item returns Object and is converted on assignment.
            .Codigo_Cliente = dr.GetString(0)
            .Nome_Cliente = dr.GetString(1)
            .NIF = dr.Item(2)
            .Limite_de_credito = dr.Item(3)

        End With

        st = ""
        sql = ""

        Return Cliente2
        Finally
            ' Finally closes the connection on every exit, including the early Return Nothing and
            ' any exception.
            cn.Close()
        End Try
    End Function

    Public Shared Function LISTAR_CLINTES(ByVal Entidade_cLIENTE_ou_FORNECEDOR_50 As String) As List(Of Cliente2)
        Dim cn As New OleDb.OleDbConnection
        Dim cmm As New OleDb.OleDbCommand

        cn.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao

        cn.Open()

        Dim sql As String = ""
        Dim conswhere As String = " WHERE Excluido = False"
        Dim consorderby As String = " ORDER BY Designacao ASC"

        sql = "SELECT CodigoCliente FROM tb01Clientes" & conswhere & "" & consorderby & ""

        cmm.CommandText = sql
        cmm.CommandType = CommandType.Text
        cmm.Connection = cn

        Dim dr As OleDb.OleDbDataReader = cmm.ExecuteReader()

        Dim Lista As New List(Of Cliente2)

        Dim X As Integer = 0

        While dr.Read() 'Enquanto está lendo dados

            Dim Cliente2 As New Cliente2

            ' The returned list follows the outer ORDER BY. If the lookup finds no match, Nothing
            ' is added as an entry.
            Cliente2 = BUSCAR_UM_CLIENTE_POR_CODIGO(dr.GetString(0))

            Lista.Add(Cliente2)

            X += 1

        End While

        cn.Close()

        Return Lista
    End Function
    Public Shared Function LISTAR_CLINTES_POR_NOME(ByVal Entidade_cLIENTE_ou_FORNECEDOR_50 As String, ByVal Nome50 As String) As List(Of Cliente2)
        Dim cn As New OleDb.OleDbConnection
        Dim cmm As New OleDb.OleDbCommand

        cn.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao

        cn.Open()

        Dim sql As String = ""
        Dim conswhere As String = " WHERE Excluido = False AND Designacao LIKE ?"
        Dim consorderby As String = " ORDER BY Designacao ASC"

        sql = "SELECT CodigoCliente FROM tb01Clientes" & conswhere & "" & consorderby & ""

        cmm.CommandText = sql
        cmm.CommandType = CommandType.Text
        cmm.Connection = cn
        ' The search term is wrapped in wildcards to match anywhere in the name. For example,
        ' "Silva" becomes "%Silva%". An empty or Nothing name gives "%%", which matches every
        ' non-excluded client.
        cmm.Parameters.AddWithValue("?", "%" & Nome50 & "%")

        Dim dr As OleDb.OleDbDataReader = cmm.ExecuteReader()

        Dim Lista As New List(Of Cliente2)

        Dim X As Integer = 0

        While dr.Read() 'Enquanto está lendo dados

            Dim Cliente2 As New Cliente2

            Cliente2 = BUSCAR_UM_CLIENTE_POR_CODIGO(dr.GetString(0))

            Lista.Add(Cliente2)

            X += 1

        End While

        cn.Close()

        Return Lista
    End Function

End Class
