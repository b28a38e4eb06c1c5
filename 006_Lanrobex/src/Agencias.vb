''' <summary>
''' Holds one row of the tb09Agencias table and also reads and writes that table over OleDb, using
''' the connection string passed to the constructor. Each method opens its own connection, runs one
''' text command whose values are bound to positional "?" parameters, and closes the connection. The
''' list methods first read agency codes and then call BUSCAR_UMA_CATEGORIA_POR_CODIGO once per code
''' to build full objects. Deletion only sets the Excluido flag: the list methods filter on it,
''' while the single-row lookups and the existence check do not.
''' </summary>
Public Class Agencias
    Public Property NumeroOrdem As Integer
    Public Property CodigoCategoria As String
    Public Property CodigoMunicipio As String
    Public Property Designacao As String
    Public Property Endereco As String
    Public Property Telefone As String
    Public Property Comentario As String
    ''' <summary>
    ''' Mirrors the Excluido column, which EXCLUIR sets to True and ADICIONAR1 writes as False.
    ''' </summary>
    Public Property FoiExcluido As Boolean

    ''' <summary>
    ''' BUSCAR_UMA_CATEGORIA_POR_CODIGO fills this with the municipality code, not with a name read
    ''' from another table.
    ''' </summary>
    Public Property NomeMunicipio As String

    Public Property NomeDoResponsavelDabase As String
    ''' <summary>
    ''' Every query in the class uses this connection string, and each Agencias built by a lookup
    ''' receives the same string.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ''' <summary>
    ''' Returns the first row whose CodigoAgencia equals the given code, including rows marked as
    ''' deleted. CodigoCategoria receives the CodigoAgencia column.
    ''' </summary>
    Function BUSCAR_UMA_CATEGORIA_POR_CODIGO(ByVal CodigoAgencia50 As String) As Agencias
        Dim SQL As String
        Dim CampoNota As String
        Dim ConexaoComBaseDeDados As New OleDb.OleDbConnection
        Dim ComandoSQL As New OleDb.OleDbCommand

        ConexaoComBaseDeDados.ConnectionString = String_de_conexao_local80
        ConexaoComBaseDeDados.Open()

        CampoNota = "CodigoMunicipio, CodigoAgencia, Designacao, Endereco, Telefone, Comentario, Excluido, NomeDoResponsavel"
        SQL = "SELECT " & CampoNota & " FROM tb09Agencias WHERE CodigoAgencia = ?"

        ComandoSQL.CommandText = SQL
        ComandoSQL.CommandType = CommandType.Text
        ComandoSQL.Connection = ConexaoComBaseDeDados
        ' OleDb binds parameters by position, not by name, so "?" is only a label. A Nothing
        ' argument is sent as an empty string.
        ComandoSQL.Parameters.AddWithValue("?", If(CodigoAgencia50, ""))
        Dim TestMyDataReader As OleDb.OleDbDataReader
        TestMyDataReader = ComandoSQL.ExecuteReader
        ' Only the first row is read. If the code matches no row, there is no current row and the
        ' Item reads below throw.
        TestMyDataReader.Read()

        Dim NOTA As New Agencias(String_de_conexao_local80)
        ' The Item indexes 0 to 7 follow the column order in CampoNota, so reordering that string
        ' would shift every field. Each Object value is converted implicitly to the property's
        ' type.
        NOTA.CodigoMunicipio = TestMyDataReader.Item(0)
        NOTA.CodigoCategoria = TestMyDataReader.Item(1)
        NOTA.Designacao = TestMyDataReader.Item(2)
        NOTA.Endereco = TestMyDataReader.Item(3)
        NOTA.Telefone = TestMyDataReader.Item(4)
        NOTA.Comentario = TestMyDataReader.Item(5)
        NOTA.FoiExcluido = TestMyDataReader.Item(6)
        NOTA.NomeDoResponsavelDabase = TestMyDataReader.Item(7)
        NOTA.NomeMunicipio = NOTA.CodigoMunicipio

        ConexaoComBaseDeDados.Close()

        Return NOTA
    End Function

    ''' <summary>
    ''' Inserts a new active agency and returns the code it generated. The code is "CAT0" followed
    ''' by the number from Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO: 7 gives "CAT07" and 12 gives
    ''' "CAT012".
    ''' </summary>
    Function ADICIONAR1(ByVal Designacao50 As String, ByVal IdMunicipio50 As String, ByVal Endereco50 As String, ByVal Telefone50 As String, ByVal Comentario50 As String, ByVal NomeResponsavel50 As String) As String
        Dim SQL As String
        Dim CampoNota As String
        Dim ValoresParaInserir As String, Aux1 As String, Aux2 As String

        Dim NumeroDeNumeracao As Integer = Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb09Agencias", "Numeracao")
        Dim codigo40 As String = "CAT0" & NumeroDeNumeracao

        Dim ConexaoComBaseDeDados As New OleDb.OleDbConnection
        Dim ComandoSQL As New OleDb.OleDbCommand

        ConexaoComBaseDeDados.ConnectionString = String_de_conexao_local80
        ConexaoComBaseDeDados.Open()

        CampoNota = "Numeracao, CodigoMunicipio, CodigoAgencia, Designacao, NomeDoResponsavel, Endereco, Telefone, Comentario, Excluido"

        Aux1 = "" & NumeroDeNumeracao & ", ?, ?, ?, ?,"
        Aux2 = "?, ?, ?, False"

        ValoresParaInserir = Aux1 & Aux2
        SQL = "INSERT INTO tb09Agencias (" & CampoNota & ") VALUES (" & ValoresParaInserir & ")"

        ComandoSQL.CommandText = SQL
        ComandoSQL.CommandType = CommandType.Text
        ComandoSQL.Connection = ConexaoComBaseDeDados
        ' These Add calls must follow the column order in CampoNota (municipality, code,
        ' designation, responsible person, address, phone, comment), which differs from the order
        ' of the method's arguments.
        ComandoSQL.Parameters.AddWithValue("?", If(IdMunicipio50, ""))
        ComandoSQL.Parameters.AddWithValue("?", codigo40)
        ComandoSQL.Parameters.AddWithValue("?", If(Designacao50, ""))
        ComandoSQL.Parameters.AddWithValue("?", If(NomeResponsavel50, ""))
        ComandoSQL.Parameters.AddWithValue("?", If(Endereco50, ""))
        ComandoSQL.Parameters.AddWithValue("?", If(Telefone50, ""))
        ComandoSQL.Parameters.AddWithValue("?", If(Comentario50, ""))
        Dim TestMyDataReader As OleDb.OleDbDataReader
        ' The INSERT runs when ExecuteReader is called.
        TestMyDataReader = ComandoSQL.ExecuteReader
        ConexaoComBaseDeDados.Close()

        Return codigo40
    End Function

    ''' <summary>
    ''' Rewrites every editable column of the agency with the given code but leaves Excluido
    ''' unchanged. Returns True only when exactly one row changed. An unknown code (0 rows) and a
    ''' code shared by several rows both return False, and in the second case all of those rows have
    ''' already been updated.
    ''' </summary>
    Function ACTUALIZAR1(ByVal IdAgencia50 As String, ByVal Designacao50 As String, ByVal IdMunicipio50 As String, ByVal Endereco50 As String, ByVal Telefone50 As String, ByVal Comentario50 As String, ByVal NomeResponsavel50 As String) As Boolean
        Dim SQL As String

        Dim ConexaoComBaseDeDados As New OleDb.OleDbConnection
        Dim ComandoSQL As New OleDb.OleDbCommand

        ConexaoComBaseDeDados.ConnectionString = String_de_conexao_local80
        ConexaoComBaseDeDados.Open()

        SQL = "UPDATE tb09Agencias SET Designacao = ?, NomeDoResponsavel = ?, CodigoMunicipio = ?, Endereco = ?, Telefone = ?, Comentario = ? WHERE CodigoAgencia = ?"

        ComandoSQL.CommandText = SQL
        ComandoSQL.CommandType = CommandType.Text
        ComandoSQL.Connection = ConexaoComBaseDeDados
        ' The parameters follow the order of the SET list, and the agency code goes last for the
        ' WHERE clause.
        ComandoSQL.Parameters.AddWithValue("?", If(Designacao50, ""))
        ComandoSQL.Parameters.AddWithValue("?", If(NomeResponsavel50, ""))
        ComandoSQL.Parameters.AddWithValue("?", If(IdMunicipio50, ""))
        ComandoSQL.Parameters.AddWithValue("?", If(Endereco50, ""))
        ComandoSQL.Parameters.AddWithValue("?", If(Telefone50, ""))
        ComandoSQL.Parameters.AddWithValue("?", If(Comentario50, ""))
        ComandoSQL.Parameters.AddWithValue("?", If(IdAgencia50, ""))
        Dim TestMyDataReader As OleDb.OleDbDataReader
        TestMyDataReader = ComandoSQL.ExecuteReader
        Dim resultado As Integer
        ' For an UPDATE, RecordsAffected reports how many rows changed. It is read before the
        ' connection is closed.
        resultado = TestMyDataReader.RecordsAffected
        ConexaoComBaseDeDados.Close()

        If resultado = 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Soft delete: the row stays in the table with Excluido = True. The list methods then skip it,
    ''' but the code and name lookups still find it. Like ACTUALIZAR1, it returns True only when
    ''' exactly one row was marked.
    ''' </summary>
    Function EXCLUIR(ByVal CodigoAgencia50 As String) As Boolean
        Dim SQL As String
        Dim ConexaoComBaseDeDados As New OleDb.OleDbConnection
        Dim ComandoSQL As New OleDb.OleDbCommand

        ConexaoComBaseDeDados.ConnectionString = String_de_conexao_local80
        ConexaoComBaseDeDados.Open()

        SQL = "UPDATE tb09Agencias SET Excluido = True WHERE CodigoAgencia = ?"

        ComandoSQL.CommandText = SQL
        ComandoSQL.CommandType = CommandType.Text
        ComandoSQL.Connection = ConexaoComBaseDeDados
        ComandoSQL.Parameters.AddWithValue("?", If(CodigoAgencia50, ""))
        Dim TestMyDataReader As OleDb.OleDbDataReader
        TestMyDataReader = ComandoSQL.ExecuteReader
        Dim resultado As Integer
        resultado = TestMyDataReader.RecordsAffected
        ConexaoComBaseDeDados.Close()

        If resultado = 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    Function BUSCAR_NOME_DA_AGENCIA(ByVal CodigoAgencia50 As String) As String
        ' Visual Basic compares Nothing as equal to "", so Nothing, an empty string and "vazio" in
        ' any letter case all skip the query and return the fixed message.
        If UCase(CodigoAgencia50) <> "VAZIO" And UCase(CodigoAgencia50) <> "" Then
            Dim SQL As String
            Dim ConexaoComBaseDeDados As New OleDb.OleDbConnection
            Dim ComandoSQL As New OleDb.OleDbCommand
            Dim NomeDaNota As String

            ConexaoComBaseDeDados.ConnectionString = String_de_conexao_local80
            ConexaoComBaseDeDados.Open()

            SQL = "SELECT Designacao FROM tb09Agencias WHERE CodigoAgencia = ?"

            ComandoSQL.CommandText = SQL
            ComandoSQL.CommandType = CommandType.Text
            ComandoSQL.Connection = ConexaoComBaseDeDados
            ComandoSQL.Parameters.AddWithValue("?", If(CodigoAgencia50, ""))
            Dim TestMyDataReader As OleDb.OleDbDataReader
            TestMyDataReader = ComandoSQL.ExecuteReader
            TestMyDataReader.Read()

            ' GetString throws if no row matched or if Designacao is null.
            NomeDaNota = TestMyDataReader.GetString(0)
            ConexaoComBaseDeDados.Close()

            Return NomeDaNota
        Else
            Return "Nome da base Não definida"
        End If
    End Function

    ''' <summary>
    ''' Reverse lookup by exact designation. Deleted rows are included, and if several agencies
    ''' share a name, the code from the first row returned wins.
    ''' </summary>
    Function BUSCAR_CODIGO_DE_UMA_AGENCIA_POR_NOME1(ByVal NomeAgencia50 As String) As String
        Dim SQL As String
        Dim ConexaoComBaseDeDados As New OleDb.OleDbConnection
        Dim ComandoSQL As New OleDb.OleDbCommand
        Dim NomeDaNota As String

        ConexaoComBaseDeDados.ConnectionString = String_de_conexao_local80
        ConexaoComBaseDeDados.Open()

        SQL = "SELECT CodigoAgencia FROM tb09Agencias WHERE Designacao = ?"

        ComandoSQL.CommandText = SQL
        ComandoSQL.CommandType = CommandType.Text
        ComandoSQL.Connection = ConexaoComBaseDeDados
        ComandoSQL.Parameters.AddWithValue("?", If(NomeAgencia50, ""))
        Dim TestMyDataReader As OleDb.OleDbDataReader
        TestMyDataReader = ComandoSQL.ExecuteReader
        TestMyDataReader.Read()

        NomeDaNota = TestMyDataReader.GetString(0)
        ConexaoComBaseDeDados.Close()

        Return NomeDaNota
    End Function

  
    ''' <summary>
    ''' Counts agencies whose Designacao exactly equals the argument, including deleted ones. The
    ''' result is the text "True" or "False" from CStr, not a Boolean, so callers must compare
    ''' strings.
    ''' </summary>
    Function ESTA_CATEGORIA_JA_EXISTE(ByVal Nome_do_Produto50 As String) As String
        Dim SQL As String
        Dim ConexaoComBaseDeDados As New OleDb.OleDbConnection
        Dim ComandoSQL As New OleDb.OleDbCommand

        ConexaoComBaseDeDados.ConnectionString = String_de_conexao_local80
        ConexaoComBaseDeDados.Open()

        Dim Condicao1 As String, condicao As String

        Condicao1 = " WHERE Designacao = ?"
        condicao = "SELECT COUNT(CodigoAgencia) FROM tb09Agencias" & Condicao1 & ""

        SQL = condicao

        ComandoSQL.CommandText = SQL
        ComandoSQL.CommandType = CommandType.Text
        ComandoSQL.Connection = ConexaoComBaseDeDados
        ComandoSQL.Parameters.AddWithValue("?", If(Nome_do_Produto50, ""))
        Dim TestMyDataReader As OleDb.OleDbDataReader
        TestMyDataReader = ComandoSQL.ExecuteReader
        TestMyDataReader.Read()

        Dim i As Integer
        i = TestMyDataReader.GetInt32(0)

        ConexaoComBaseDeDados.Close()
        ' For example, a count of 2 gives "True" and a count of 0 gives "False".
        Return CStr(i > 0)
    End Function

    ''' <summary>
    ''' Lists active agencies sorted by Designacao in two steps: it reads only their codes, then
    ''' loads each one fully. For n agencies this makes n + 1 queries.
    ''' </summary>
    Function LISTAR_TODAS_CATEGORIAS() As List(Of Agencias)
        Dim SQL As String
        Dim CampoNota As String
        Dim ConexaoComBaseDeDados As New OleDb.OleDbConnection
        Dim ComandoSQL As New OleDb.OleDbCommand
        Dim ListaDeNotas As List(Of Agencias)
        Dim NotaI As Agencias
        Dim condicao As String

        ConexaoComBaseDeDados.ConnectionString = String_de_conexao_local80
        ConexaoComBaseDeDados.Open()

        condicao = " WHERE Excluido = False"
        CampoNota = "CodigoAgencia"
        SQL = "SELECT " & CampoNota & " FROM tb09Agencias" & condicao & " ORDER BY Designacao"
        ComandoSQL.CommandText = SQL
        ComandoSQL.CommandType = CommandType.Text
        ComandoSQL.Connection = ConexaoComBaseDeDados
        Dim TestMyDataReader As OleDb.OleDbDataReader
        TestMyDataReader = ComandoSQL.ExecuteReader
        ListaDeNotas = New List(Of Agencias)

        Dim identidade As Integer
        identidade = 1

        Dim CODIGONOTA As String

        Do While TestMyDataReader.Read()

            NotaI = New Agencias(String_de_conexao_local80)

            CODIGONOTA = TestMyDataReader.GetString(0)

            ' Each lookup opens a second connection while this reader is still open on the first.
            ' The list keeps the ORDER BY order of the codes.
            NotaI = BUSCAR_UMA_CATEGORIA_POR_CODIGO(CODIGONOTA)
            ListaDeNotas.Add(NotaI)


        Loop

        ConexaoComBaseDeDados.Close()

        Return ListaDeNotas
    End Function
    ''' <summary>
    ''' Same two-step listing as LISTAR_TODAS_CATEGORIAS, limited to active agencies whose
    ''' designation contains the argument.
    ''' </summary>
    Function LISTAR_TODAS_CATEGORIAS_por_nome(ByVal Nome50 As String) As List(Of Agencias)
        Dim SQL As String
        Dim CampoNota As String
        Dim ConexaoComBaseDeDados As New OleDb.OleDbConnection
        Dim ComandoSQL As New OleDb.OleDbCommand
        Dim ListaDeNotas As List(Of Agencias)
        Dim NotaI As Agencias
        Dim condicao As String

        ConexaoComBaseDeDados.ConnectionString = String_de_conexao_local80
        ConexaoComBaseDeDados.Open()

        condicao = " WHERE Excluido = False and Designacao Like ?"
        CampoNota = "CodigoAgencia"
        SQL = "SELECT " & CampoNota & " FROM tb09Agencias" & condicao & "  ORDER BY Designacao"
        ComandoSQL.CommandText = SQL
        ComandoSQL.CommandType = CommandType.Text
        ComandoSQL.Connection = ConexaoComBaseDeDados
        ' The argument is wrapped in % wildcards for a substring match: "Sul" becomes "%Sul%".
        ' Nothing concatenates as "", giving "%%", which matches every non-null designation.
        ComandoSQL.Parameters.AddWithValue("?", "%" & Nome50 & "%")
        Dim TestMyDataReader As OleDb.OleDbDataReader
        TestMyDataReader = ComandoSQL.ExecuteReader
        ListaDeNotas = New List(Of Agencias)

        Dim identidade As Integer
        identidade = 1

        Dim CODIGONOTA As String

        Do While TestMyDataReader.Read()

            NotaI = New Agencias(String_de_conexao_local80)

            CODIGONOTA = TestMyDataReader.GetString(0)

            NotaI = BUSCAR_UMA_CATEGORIA_POR_CODIGO(CODIGONOTA)
            ListaDeNotas.Add(NotaI)


        Loop

        ConexaoComBaseDeDados.Close()

        Return ListaDeNotas
    End Function


    ''' <summary>
    ''' Returns only the designations of active agencies, sorted. Unlike the other list methods, it
    ''' makes a single query and builds no Agencias objects.
    ''' </summary>
    Function LISTAR_NOMES_DE_BASES() As List(Of String)
        Dim SQL As String
        Dim ConexaoComBaseDeDados As New OleDb.OleDbConnection
        Dim ComandoSQL As New OleDb.OleDbCommand
        Dim ListaDeBases As List(Of String)
        Dim xml As String
        Dim condicao As String

        ConexaoComBaseDeDados.ConnectionString = String_de_conexao_local80
        ConexaoComBaseDeDados.Open()
        condicao = " where Excluido = False"
        SQL = "SELECT Designacao FROM tb09Agencias" & condicao & " ORDER BY Designacao"
        ComandoSQL.CommandText = SQL
        ComandoSQL.CommandType = CommandType.Text
        ComandoSQL.Connection = ConexaoComBaseDeDados
        Dim TestMyDataReader As OleDb.OleDbDataReader
        TestMyDataReader = ComandoSQL.ExecuteReader
        ListaDeBases = New List(Of String)

        Do While TestMyDataReader.Read()
            ' GetString throws if any active row has a null Designacao.
            xml = TestMyDataReader.GetString(0)

            ListaDeBases.Add(xml)
        Loop

        ConexaoComBaseDeDados.Close()
        Return ListaDeBases

    End Function

    
End Class
