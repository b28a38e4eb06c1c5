''' <summary>
''' Holds a bank record's fields and does the data access on tb12Bancos through the connection
''' string given to the constructor. Each method opens its own OleDb connection, runs one statement
''' with positional ? parameters and then closes it. ADICIONAR derives the next Numeracao and a code
''' prefixed b0, and that code is the key used by ACTUALIZAR, EXCLUIR and the lookups. EXCLUIR only
''' flags rows with Excluido. Listar_Todos_Bancos and LISTAR_NOME_DE_BANCOS filter flagged rows out,
''' while the other queries do not. Listings return BancoRESUMO rows numbered by their position in
''' the list.
''' </summary>
Public Class Banco
    Public Property Numeracao As Integer
    Public Property Codigo_Categoria As String
    Public Property Designacao As String
    Public Property Abreviatura As String
    ''' <summary>
    ''' The connection string is captured once in the constructor. Every method opens a fresh
    ''' connection with it, and Busca_um_Banco passes it on to the Banco it returns.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    Public Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    Public Function ADICIONAR(ByVal Designacao50 As String, ByVal Abreviatura50 As String) As String

        Dim Nova_Numeracao As Integer = Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb12Bancos", "Numeracao")
        ' The code is b0 followed by the new number with no padding, so 7 gives b07 and 12 gives
        ' b012.
        Dim CodigoDoBanco As String = "b0" & Nova_Numeracao

        Dim Conexão As New Data.OleDb.OleDbConnection
        Dim Comando As New Data.OleDb.OleDbCommand
        Dim Leitor As Data.OleDb.OleDbDataReader
        Dim SQL13 As String

        Conexão.ConnectionString = String_de_conexao_local80
        Conexão.Open()
        Dim Campos As String
        Campos = "Numeracao, CodigoDoBanco, Designacao, Abreviatura"

        Dim Valores201 As String
        Dim Valores_zona As String
        Dim Valores As String

        ' Numeracao and the code are written into the SQL as literals, the code in single quotes.
        ' The two ? markers are filled by the parameters below, in the order Designacao then
        ' Abreviatura.
        Valores201 = "" & Nova_Numeracao & ", '" & CodigoDoBanco & "', ?,"

        Valores_zona = " ?"
        Valores = Valores201 & Valores_zona

        SQL13 = "INSERT INTO tb12Bancos (" & Campos & ") VALUES (" & Valores & ")"
        Comando.CommandText = SQL13
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexão
        ' A null designation or abbreviation is stored as an empty string instead of failing the
        ' parameter.
        Comando.Parameters.AddWithValue("@Designacao", If(Designacao50, ""))
        Comando.Parameters.AddWithValue("@Abreviatura", If(Abreviatura50, ""))

        Leitor = Comando.ExecuteReader()

        Conexão.Close()

        Return CodigoDoBanco
    End Function

    Public Function ACTUALIZAR(ByVal Codigo_Banco50 As String, ByVal Designacao50 As String, ByVal Abreviatura50 As String) As Boolean
        Dim Conexão As New Data.OleDb.OleDbConnection
        Dim Comando As New Data.OleDb.OleDbCommand
        Dim Leitor As Data.OleDb.OleDbDataReader
        Dim SQL13 As String

        Conexão.ConnectionString = String_de_conexao_local80

        Dim NumeroDeLinhas As Integer

        Conexão.Open()
        SQL13 = "UPDATE tb12Bancos SET Designacao = ?, Abreviatura = ? WHERE CodigoDoBanco = ?"
        Comando.CommandText = SQL13
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexão
        ' OleDb ignores these names and binds by position. This order must therefore match SET
        ' Designacao, SET Abreviatura, WHERE CodigoDoBanco; swapping the lines would write values
        ' into the wrong columns.
        Comando.Parameters.AddWithValue("@Designacao", If(Designacao50, ""))
        Comando.Parameters.AddWithValue("@Abreviatura", If(Abreviatura50, ""))
        Comando.Parameters.AddWithValue("@CodigoDoBanco", If(Codigo_Banco50, ""))

        Leitor = Comando.ExecuteReader()

        NumeroDeLinhas = Leitor.RecordsAffected
        Conexão.Close()


        ' Success means exactly one updated row. An unknown code gives 0 rows and returns False.
        If NumeroDeLinhas = 1 Then
            Return True
        Else
            Return False
        End If

    End Function

    Public Function EXCLUIR(ByVal Codigo_Banco50 As String) As Boolean
        Dim Conexão As New Data.OleDb.OleDbConnection
        Dim Comando As New Data.OleDb.OleDbCommand
        Dim Leitor As Data.OleDb.OleDbDataReader
        Dim SQL13 As String

        Conexão.ConnectionString = String_de_conexao_local80

        Dim NumeroDeLinhas As Integer

        Conexão.Open()
        ' The row is kept and only flagged, so its code stays in the table and Busca_um_Banco and
        ' the name and code lookups still find it.
        SQL13 = "UPDATE tb12Bancos SET Excluido = True WHERE CodigoDoBanco = ?"
        Comando.CommandText = SQL13
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexão
        Comando.Parameters.AddWithValue("@CodigoDoBanco", If(Codigo_Banco50, ""))

        Leitor = Comando.ExecuteReader()

        NumeroDeLinhas = Leitor.RecordsAffected
        Conexão.Close()


        If NumeroDeLinhas = 1 Then
            Return True
        Else
            Return False
        End If


    End Function

    Public Function Busca_um_Banco(ByVal Codigo_Banco50 As String) As Banco

        Dim Conexão As New Data.OleDb.OleDbConnection
        Dim Comando As New Data.OleDb.OleDbCommand
        Dim Leitor As Data.OleDb.OleDbDataReader
        Dim SQL13 As String

        ' The result is a new Banco on the same connection string. Numeracao is not read and stays
        ' 0, and the bank code goes into Codigo_Categoria.
        Dim Resultado As New Banco(String_de_conexao_local80)

        Conexão.ConnectionString = String_de_conexao_local80
        Conexão.Open()

        SQL13 = "SELECT CodigoDoBanco, Designacao, Abreviatura FROM tb12Bancos WHERE CodigoDoBanco = ?"

        Comando.CommandText = SQL13
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexão
        Comando.Parameters.AddWithValue("@CodigoDoBanco", If(Codigo_Banco50, ""))

        Try
            Leitor = Comando.ExecuteReader()
            ' If no row matches, Read returns False and GetString throws, as it also does for a
            ' NULL column. The Finally block still closes the connection before the exception
            ' propagates.
            Leitor.Read()

            Resultado.Codigo_Categoria = Leitor.GetString(0)
            Resultado.Designacao = Leitor.GetString(1)
            Resultado.Abreviatura = Leitor.GetString(2)


        Finally
            Conexão.Close()
        End Try

        Return Resultado

    End Function

    Public Function BUSCAR_NOME_DE_UM_BANCO(ByVal Codigo_Banco50 As String) As String

        Dim Conexão As New Data.OleDb.OleDbConnection
        Dim Comando As New Data.OleDb.OleDbCommand
        Dim Leitor As Data.OleDb.OleDbDataReader
        Dim SQL13 As String

        Dim Resposta As String

        Conexão.ConnectionString = String_de_conexao_local80
        Conexão.Open()

        SQL13 = "SELECT Designacao FROM tb12Bancos WHERE CodigoDoBanco = ?"

        Comando.CommandText = SQL13
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexão
        Comando.Parameters.AddWithValue("@CodigoDoBanco", If(Codigo_Banco50, ""))

        Try
            Leitor = Comando.ExecuteReader()
            ' With no match, GetString throws. If a code appears in more than one row, the first
            ' row the reader returns supplies the name.
            Leitor.Read()


            Resposta = Leitor.GetString(0)

        Finally
            Conexão.Close()
        End Try

        Return Resposta


    End Function

    Public Function BUSCAR_CODIGO_DE_UM_BANCO(ByVal DesignacaoCategoria50 As String) As String

        Dim Conexão As New Data.OleDb.OleDbConnection
        Dim Comando As New Data.OleDb.OleDbCommand
        Dim Leitor As Data.OleDb.OleDbDataReader
        Dim SQL13 As String

        Dim Resposta As String

        Conexão.ConnectionString = String_de_conexao_local80
        Conexão.Open()

        SQL13 = "SELECT CodigoDoBanco FROM tb12Bancos WHERE Designacao = ?"

        Comando.CommandText = SQL13
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexão
        Comando.Parameters.AddWithValue("@Designacao", If(DesignacaoCategoria50, ""))

        Try
            Leitor = Comando.ExecuteReader()
            ' Nothing here requires Designacao to be unique, so when names repeat, the first row
            ' returned decides the code.
            Leitor.Read()


            Resposta = Leitor.GetString(0)

        Finally
            Conexão.Close()
        End Try

        Return Resposta


    End Function

    Public Function Listar_Todos_Bancos() As List(Of BancoRESUMO)

        Dim Conexão As New Data.OleDb.OleDbConnection
        Dim Comando As New Data.OleDb.OleDbCommand
        Dim Leitor As Data.OleDb.OleDbDataReader
        Dim SQL13 As String
        Conexão.ConnectionString = String_de_conexao_local80
        Conexão.Open()

        SQL13 = "SELECT CodigoDoBanco, Designacao, Abreviatura FROM tb12Bancos wHERE Excluido = False ORDER BY Designacao"

        Comando.CommandText = SQL13
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexão

        Leitor = Comando.ExecuteReader()

        Dim Resultado As New List(Of BancoRESUMO)
        Dim Ano As New BancoRESUMO
        ' Numeracao on each BancoRESUMO is its 1-based position in this alphabetical list, not the
        ' stored Numeracao column; three rows are numbered 1, 2 and 3.
        Dim IdentificadorNumerico As Integer = 1
        While Leitor.Read = True
            ' A fresh object is needed for each row. Reusing the single instance created above
            ' would leave every list entry pointing at the last row read.
            Ano = New BancoRESUMO
            Ano.Numeracao = IdentificadorNumerico
            Ano.CodigoBanco = Leitor.GetString(0)
            Ano.Designacao1 = Leitor.GetString(1)
            Ano.Abreviatura = Leitor.GetString(2)

            IdentificadorNumerico += 1
            Resultado.Add(Ano)

        End While

        Conexão.Close()

        Return Resultado


    End Function

    Public Function Listar_Todos_Bnacos_Por_Nome_Aproximado(ByVal Filtro_Nome_Nome50 As String) As List(Of BancoRESUMO)

        Dim Conexão As New Data.OleDb.OleDbConnection
        Dim Comando As New Data.OleDb.OleDbCommand
        Dim Leitor As Data.OleDb.OleDbDataReader

        Conexão.ConnectionString = String_de_conexao_local80
        Conexão.Open()

        ' Matches the filter anywhere in either the name or the abbreviation. There is no Excluido
        ' filter and no ORDER BY, so flagged banks appear and rows come in the provider's order.
        Comando.CommandText = "SELECT CodigoDoBanco, Designacao, Abreviatura FROM tb12Bancos WHERE Designacao LIKE ? or Abreviatura LIKE ?"
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexão
        ' Each ? needs its own parameter, so the same pattern is added twice. A filter of ab
        ' becomes %ab%, and a null filter becomes %%, which matches every non-null value.
        Comando.Parameters.AddWithValue("@FiltroDesignacao", "%" & Filtro_Nome_Nome50 & "%")
        Comando.Parameters.AddWithValue("@FiltroAbreviatura", "%" & Filtro_Nome_Nome50 & "%")

        Leitor = Comando.ExecuteReader()

        Dim Resultado As New List(Of BancoRESUMO)
        Dim Ano As New BancoRESUMO
        Dim IdentificadorNumerico As Integer = 1
        While Leitor.Read = True
            Ano = New BancoRESUMO
            Ano.Numeracao = IdentificadorNumerico
            Ano.CodigoBanco = Leitor.GetString(0)
            Ano.Designacao1 = Leitor.GetString(1)
            Ano.Abreviatura = Leitor.GetString(2)

            IdentificadorNumerico += 1
            Resultado.Add(Ano)

        End While

        Conexão.Close()

        Return Resultado


    End Function

    Public Function LISTAR_NOME_DE_BANCOS() As List(Of String)

        Dim Conexão As New Data.OleDb.OleDbConnection
        Dim Comando As New Data.OleDb.OleDbCommand
        Dim Leitor As Data.OleDb.OleDbDataReader
        Dim SQL13 As String

        Conexão.ConnectionString = String_de_conexao_local80
        Conexão.Open()
        Dim Filtro_sql As String
        ' Only banks not flagged by EXCLUIR are returned, in the provider's order because there is
        ' no ORDER BY.
        Dim Filtro_idUtilizador As String = " WHERE Excluido = False"


        Filtro_sql = Filtro_idUtilizador

        SQL13 = "SELECT Designacao FROM tb12Bancos" & Filtro_sql & ""

        Comando.CommandText = SQL13
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexão

        Leitor = Comando.ExecuteReader()

        Dim Resultado As New List(Of String)
        Dim Resposta As String
        While Leitor.Read = True
            Resposta = Leitor.GetString(0)
            Resultado.Add(Resposta)

        End While

        Conexão.Close()

        Return Resultado

    End Function

End Class
