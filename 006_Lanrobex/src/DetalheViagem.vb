' Reads, inserts, updates and soft-deletes rows of the Access-style table tb09DetalhesDaViagem
' through OleDb, one row per passenger seat on a trip. Each instance keeps only a connection
' string, and every method opens its own connection, runs one parameterized command and closes it
' again. ADICIONAR builds a row from a trip fetched through Viagem plus the caller's passenger
' data. The list methods first collect CodigoDetalheViagem keys and then load each full row
' through BUSCAR_UMA_CATEGORIA_POR_CODIGOxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxx, so every listed row
' costs one extra query. OleDb binds the ? markers by position, so each method adds its parameters
' in the same order as its markers.
Imports System.Data.OleDb
Imports Torvalor
Public Class DetalheViagem
    ''' <summary>
    ''' The properties below mirror the columns of one row. NomeDoBilhete is filled from column
    ''' ApelidoDoBilhete and BilheteIdentidade from column Bi, so the property names differ from the
    ''' columns they carry.
    ''' </summary>
    Public Property CodigoViagem As String
    Public Property CodigoVendaServico As String
    ' Relacao das Tabelas 
    Public Property CodigoDetalheViagem As String
    Public Property NomeDoAssento As String
    Public Property LinhaDaViagem As String

    Public Property NomeAgenciaOrigem As String
    Public Property NomeAgenciaChegada As String
    Public Property DataPartida As Date
    Public Property HoraPartida As String
    Public Property HoraChegada As String
    Public Property Telefone As String
    Public Property DiaDeSemana As String
    Public Property Observacoes As String
    Public Property NomeDoBilhete As String
    Public Property BilheteIdentidade As String
    Public Property NomePassangeiro As String

    ''' <summary>
    ''' Passed on to every DetalheViagem and Viagem this class creates, so they all reach the same
    ''' database.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    ''' <summary>
    ''' Only stores the connection string; no connection is opened until a method runs.
    ''' </summary>
    Public Sub New(String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ''' <summary>
    ''' Loads the single row whose CodigoDetalheViagem equals the argument into a new DetalheViagem.
    ''' Values are read by column position, so the order in Campos1 to Campos4 must match the
    ''' indexes 0 to 16 below.
    ''' </summary>
    Public Function BUSCAR_UMA_CATEGORIA_POR_CODIGOxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxx(CodigoDetalhe50 As String) As DetalheViagem

        Dim Comandos_a_Executar0 As OleDbConnection = New OleDbConnection()
        Dim Comando0 As OleDbCommand = New OleDbCommand()
        Comandos_a_Executar0.ConnectionString = String_de_conexao_local80
        Comandos_a_Executar0.Open()

        ' The pieces join without spaces, for example "NomeDoAssento,LinhaDaViagem", which is
        ' still a valid column list.
        Dim Campos1 As String = "Numeracao, CodigoViagem, CodigoVendaServico, CodigoDetalheViagem, NomeDoAssento,"
        Dim Campos2 As String = "LinhaDaViagem, NomeAgenciaOrigem, NomeAgenciaChegada, DataPartida,"
        Dim Campos3 As String = "HoraPartida, HoraChegada, Telefone, DiaDeSemana,"
        Dim Campos4 As String = "Observacoes, ApelidoDoBilhete, Bi, NomePassangeiro"

        Dim Sequencia_SQL As String = Campos1 & Campos2 & Campos3 & Campos4

        Dim ComandoSQL1 As String = "SELECT " & Sequencia_SQL & " FROM tb09DetalhesDaViagem WHERE CodigoDetalheViagem = ?"
        Comando0.CommandText = ComandoSQL1
        ' A Nothing code is replaced by an empty string, so the query then matches only rows whose
        ' code is empty.
        Comando0.Parameters.AddWithValue("@CodigoDetalheViagem", If(CodigoDetalhe50, ""))
        Comando0.CommandType = CommandType.Text
        Comando0.Connection = Comandos_a_Executar0

        ' The Finally block closes the connection even when reading or converting a column throws.
        Try
        Dim resultado0 As OleDbDataReader = Comando0.ExecuteReader()
        ' If no row matches, Read returns False and the first column access below throws, so
        ' callers get an exception rather than Nothing.
        resultado0.Read()

        Dim R As New DetalheViagem(String_de_conexao_local80)

        ' Column 0, Numeracao, is read and converted but not copied into the returned object.
        Dim Numeracao_a_retornar = CInt(resultado0(0))
        ' A DBNull column value cannot be converted to String or Date, so a row with empty columns
        ' makes these assignments throw.
        R.CodigoViagem = CStr(resultado0(1))
        R.CodigoVendaServico = resultado0(2)
        R.CodigoDetalheViagem = resultado0(3)
        R.NomeDoAssento = resultado0(4)
        R.LinhaDaViagem = resultado0(5)
        R.NomeAgenciaOrigem = resultado0(6)
        R.NomeAgenciaChegada = resultado0(7)
        R.DataPartida = resultado0(8)
        R.HoraPartida = resultado0(9)
        R.HoraChegada = resultado0(10)
        R.Telefone = resultado0(11)
        R.DiaDeSemana = resultado0(12)
        R.Observacoes = resultado0(13)
        R.NomeDoBilhete = resultado0(14)
        R.BilheteIdentidade = resultado0(15)
        R.NomePassangeiro = resultado0(16)

        Return R
        Finally
            Comandos_a_Executar0.Close()
        End Try
    End Function
    ''' <summary>
    ''' Builds and inserts one row for a passenger on trip IdViagem50 within sale IdVenda50. It
    ''' copies agencies, date and times from the trip, numbers the row, and returns True converted
    ''' to the String result type.
    ''' </summary>
    Public Function ADICIONAR(IdVenda50 As String, IdViagem50 As String,
                              NomePassangeiro50 As String, NomeAssento50 As String,
                              BilheteIdentidade50 As String, Telefone50 As String, Observacoes50 As String) As String

        Dim Viagem0 As New Viagem(String_de_conexao_local80)
        Dim Viagem_Resultado As Viagem
        Viagem_Resultado = New Viagem(String_de_conexao_local80)

        ' Replaces the Viagem created just above with the one returned by the lookup. Its
        ' agencies, date and times fill the route columns.
        Viagem_Resultado = Viagem0.BUSCAR_UMA_VIAGEM(IdViagem50)
        ' Route text is departure and arrival agency joined by " - ". For example, agencies
        ' "Luanda" and "Huambo" give "Luanda - Huambo".
        Dim LinhaDaViagem = Viagem_Resultado.NomeAgenciaPartida & " - " & Viagem_Resultado.NomeAgenciaChegada
        Dim NomeAgenciaOrigem = Viagem_Resultado.NomeAgenciaPartida
        Dim NomeAgenciaChegada = Viagem_Resultado.NomeAgenciaChegada
        Dim DataPartida = CDate(Viagem_Resultado.DataHoraPartida)
        Dim HoraPartida = Viagem_Resultado.HoraPartida
        Dim HoraChegada = Viagem_Resultado.HoraChegada
        Dim Telefone = Telefone50
        ' The weekday name comes from the departure date, so it stays consistent with DataPartida.
        Dim DiaDeSemana = Converter.DATA_APARA_NOME_DO_DIA_DE_SEMANA(DataPartida)
        Dim Observacoes = Observacoes50
        Dim NomeAssento = NomeAssento50

        ' Numero0 comes from a separate query on the same table. It is used three times below:
        ' written directly into the SQL as the Numeracao value, suffixed to "DET0" to form the row
        ' code, and formatted with length 3 for ApelidoDoBilhete.
        Dim Numero0 As Integer = Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb09DetalhesDaViagem", "Numeracao")
        ' For example, Numero0 = 12 gives the code "DET012". This string is stored in
        ' CodigoDetalheViagem and is the key that BUSCAR_UMA_CATEGORIA_POR_CODIGO and EXCLUIR look
        ' up.
        Dim NomeDoBilhete = "DET0" & Numero0

        Dim Comandos_a_Executar0 As OleDbConnection = New OleDbConnection()
        Dim Comando0 As OleDbCommand = New OleDbCommand()
        Comandos_a_Executar0.ConnectionString = String_de_conexao_local80
        Comandos_a_Executar0.Open()

        Dim NumeroConvertido0 = Numeros.CONVERTER_NUMERO_INTEIRO_EM_STRING_E_DEFINIR_O_COMPRIMENTO(Numero0, 3)

        Dim Campos1 As String = "Numeracao, CodigoViagem, CodigoVendaServico, CodigoDetalheViagem, NomeDoAssento,"
        Dim Campos2 As String = "LinhaDaViagem, NomeAgenciaOrigem, NomeAgenciaChegada, DataPartida,"
        Dim Campos3 As String = "HoraPartida, HoraChegada, Telefone, DiaDeSemana,"
        Dim Campos4 As String = "Observacoes, ApelidoDoBilhete, Bi, NomePassangeiro"

        Dim Sequencia_SQL As String = Campos1 & Campos2 & Campos3 & Campos4

        ' Numeracao is an Integer written straight into the SQL text. The other 16 columns use ?
        ' markers: four in each of Valores1 to Valores4, matching the 16 parameters added below.
        Dim Valores1 As String = "" & Numero0 & ", ?, ?, ?, ?,"
        Dim Valores2 As String = "?, ?, ?, ?,"
        Dim Valores3 As String = "?, ?, ?, ?,"
        Dim Valores4 As String = "?, ?, ?, ?"

        Dim Sequencia_de_Valores As String = Valores1 & Valores2 & Valores3 & Valores4

        Dim ComandoSQL0 As String = "INSERT INTO tb09DetalhesDaViagem (" &
                                                              Sequencia_SQL &
                                                              ") VALUES (" &
                                                              Sequencia_de_Valores &
                                                              ")"
        Comando0.CommandText = ComandoSQL0
        ' These parameters are added in the same order as the columns after Numeracao. The names
        ' are only labels, since OleDb binds by position, so reordering these lines would shift
        ' values into the wrong columns.
        Comando0.Parameters.AddWithValue("@CodigoViagem", If(IdViagem50, ""))
        Comando0.Parameters.AddWithValue("@CodigoVendaServico", If(IdVenda50, ""))
        Comando0.Parameters.AddWithValue("@CodigoDetalheViagem", NomeDoBilhete)
        Comando0.Parameters.AddWithValue("@NomeDoAssento", If(NomeAssento, ""))
        Comando0.Parameters.AddWithValue("@LinhaDaViagem", LinhaDaViagem)
        Comando0.Parameters.AddWithValue("@NomeAgenciaOrigem", If(NomeAgenciaOrigem, ""))
        Comando0.Parameters.AddWithValue("@NomeAgenciaChegada", If(NomeAgenciaChegada, ""))
        ' The date is stored as text produced by CStr, which follows the current culture's date
        ' format.
        Comando0.Parameters.AddWithValue("@DataPartida", CStr(DataPartida))
        Comando0.Parameters.AddWithValue("@HoraPartida", If(HoraPartida, ""))
        Comando0.Parameters.AddWithValue("@HoraChegada", If(HoraChegada, ""))
        Comando0.Parameters.AddWithValue("@Telefone", If(Telefone, ""))
        Comando0.Parameters.AddWithValue("@DiaDeSemana", If(DiaDeSemana, ""))
        Comando0.Parameters.AddWithValue("@Observacoes", If(Observacoes, ""))
        Comando0.Parameters.AddWithValue("@ApelidoDoBilhete", If(NumeroConvertido0, ""))
        Comando0.Parameters.AddWithValue("@Bi", If(BilheteIdentidade50, ""))
        Comando0.Parameters.AddWithValue("@NomePassangeiro", If(NomePassangeiro50, ""))
        Comando0.CommandType = CommandType.Text
        Comando0.Connection = Comandos_a_Executar0

        ' The INSERT is run through ExecuteReader, and its result is not inspected. Success is
        ' assumed once no exception has occurred.
        Dim resultado0 As OleDbDataReader = Comando0.ExecuteReader()
        Comandos_a_Executar0.Close()
        Return True
    End Function

    ''' <summary>
    ''' Sets Designacao, CodigoMunicipio, Endereco, Telefone and Comentario on rows whose
    ''' CodigoAgencia matches IdAgencia50. The result is True only when exactly one row changed.
    ''' </summary>
    Public Function ACTUALIZAR1bbbbbbbbbbbbbbbbbbbb(IdAgencia50 As String, Designacao50 As String,
                            IdMunicipio50 As String, Endereco50 As String, Telefone50 As String,
                            Comentario50 As String) As Boolean

        Dim Comandos_a_Executar0 As OleDbConnection = New OleDbConnection()
        Dim Comando0 As OleDbCommand = New OleDbCommand()
        Comandos_a_Executar0.ConnectionString = String_de_conexao_local80
        Comandos_a_Executar0.Open()

        Dim ComandoSQL1 As String = "UPDATE tb09DetalhesDaViagem SET Designacao = ?, CodigoMunicipio = ?, Endereco = ?, Telefone = ?, Comentario = ? WHERE CodigoAgencia = ?"
        Comando0.CommandText = ComandoSQL1
        ' The five SET values come first and the key last, matching the order of the ? markers in
        ' the statement.
        Comando0.Parameters.AddWithValue("@Designacao", If(Designacao50, ""))
        Comando0.Parameters.AddWithValue("@CodigoMunicipio", If(IdMunicipio50, ""))
        Comando0.Parameters.AddWithValue("@Endereco", If(Endereco50, ""))
        Comando0.Parameters.AddWithValue("@Telefone", If(Telefone50, ""))
        Comando0.Parameters.AddWithValue("@Comentario", If(Comentario50, ""))
        Comando0.Parameters.AddWithValue("@CodigoAgencia", If(IdAgencia50, ""))
        Comando0.CommandType = CommandType.Text
        Comando0.Connection = Comandos_a_Executar0

        Dim resultado0 As OleDbDataReader = Comando0.ExecuteReader()
        ' RecordsAffected is read from the reader right after the command runs and before the
        ' connection closes. Zero rows or several rows both make the method return False.
        Dim LinhasProfetadas = resultado0.RecordsAffected
        Comandos_a_Executar0.Close()
        If LinhasProfetadas = 1 Then
            Return True
        End If
        Return False
    End Function
    ''' <summary>
    ''' Soft delete: sets the flag Excluido rather than removing the row, and the list methods
    ''' filter on Excluido = False. Returns True only when exactly one row was flagged.
    ''' </summary>
    Public Function EXCLUIRbbbbbbbbbbbbbbbbbbbbbbbbb(CodigoAgencia50 As String) As Boolean
        Dim Comandos_a_Executar0 As OleDbConnection = New OleDbConnection()
        Dim Comando0 As OleDbCommand = New OleDbCommand()
        Comandos_a_Executar0.ConnectionString = String_de_conexao_local80
        Comandos_a_Executar0.Open()

        Dim ComandoSQL1 As String = "UPDATE tb09DetalhesDaViagem SET Excluido = True WHERE CodigoDetalheViagem = ?"
        Comando0.CommandText = ComandoSQL1
        ' The parameter is labelled @CodigoAgencia, but it binds by position to the single ? in
        ' the statement, which compares against CodigoDetalheViagem.
        Comando0.Parameters.AddWithValue("@CodigoAgencia", If(CodigoAgencia50, ""))
        Comando0.CommandType = CommandType.Text
        Comando0.Connection = Comandos_a_Executar0

        Dim resultado0 As OleDbDataReader = Comando0.ExecuteReader()
        Dim LinhasProfetadas = resultado0.RecordsAffected
        Comandos_a_Executar0.Close()
        If LinhasProfetadas = 1 Then
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Returns Designacao from the first row whose CodigoAgencia matches. When no row matches, Read
    ''' returns False and GetString throws.
    ''' </summary>
    Public Function BUSCAR_NOME_DE_CATEGORIAbbbbbbbbbbbbbbbbbbbbbbbb(CodigoAgencia50 As String) As String
        Dim Comandos_a_Executar0 As OleDbConnection = New OleDbConnection()
        Dim Comando0 As OleDbCommand = New OleDbCommand()
        Comandos_a_Executar0.ConnectionString = String_de_conexao_local80
        Comandos_a_Executar0.Open()

        Dim ComandoSQL1 As String = "SELECT Designacao FROM tb09DetalhesDaViagem WHERE CodigoAgencia = ?"
        Comando0.CommandText = ComandoSQL1
        Comando0.Parameters.AddWithValue("@CodigoAgencia", If(CodigoAgencia50, ""))
        Comando0.CommandType = CommandType.Text
        Comando0.Connection = Comandos_a_Executar0

        Dim resultado0 As OleDbDataReader = Comando0.ExecuteReader()
        resultado0.Read()
        Dim Resultado = resultado0.GetString(0)

        Comandos_a_Executar0.Close()
        Return Resultado
    End Function
    ''' <summary>
    ''' Reverse lookup of the method above. It returns CodigoAgencia of the first row whose
    ''' Designacao equals the argument, and throws when none matches.
    ''' </summary>
    Public Function BUSCAR_CODIGO_DE_UMA_AGENCIA_POR_NOME1bbbbbbbbbbbbbbbbbbbbbbbb(NomeAgencia50 As String) As String
        Dim Comandos_a_Executar0 As OleDbConnection = New OleDbConnection()
        Dim Comando0 As OleDbCommand = New OleDbCommand()
        Comandos_a_Executar0.ConnectionString = String_de_conexao_local80
        Comandos_a_Executar0.Open()

        Dim ComandoSQL1 As String = "SELECT CodigoAgencia FROM tb09DetalhesDaViagem WHERE Designacao = ?"
        Comando0.CommandText = ComandoSQL1
        Comando0.Parameters.AddWithValue("@Designacao", If(NomeAgencia50, ""))
        Comando0.CommandType = CommandType.Text
        Comando0.Connection = Comandos_a_Executar0

        Dim resultado0 As OleDbDataReader = Comando0.ExecuteReader()
        resultado0.Read()
        Dim Resultado = resultado0.GetString(0)
        Comandos_a_Executar0.Close()
        Return Resultado
    End Function

    ''' <summary>
    ''' Returns the passenger name of the first row found for the trip. A trip with several
    ''' passengers yields only one name, and with no rows GetString throws.
    ''' </summary>
    Public Function BUSCAR_APELIDO_DO_CLIENTExxxxxxxxxxx(IdViagem0 As String) As String
        Dim Comandos_a_Executar0 As OleDbConnection = New OleDbConnection()
        Dim Comando0 As OleDbCommand = New OleDbCommand()
        Comandos_a_Executar0.ConnectionString = String_de_conexao_local80
        Comandos_a_Executar0.Open()

        Dim ComandoSQL1 As String = "SELECT NomePassangeiro FROM tb09DetalhesDaViagem WHERE CodigoViagem = ?"
        Comando0.CommandText = ComandoSQL1
        Comando0.Parameters.AddWithValue("@CodigoViagem", If(IdViagem0, ""))
        Comando0.CommandType = CommandType.Text
        Comando0.Connection = Comandos_a_Executar0

        Dim resultado0 As OleDbDataReader = Comando0.ExecuteReader()
        resultado0.Read()

        Dim Resultado = resultado0.GetString(0)

        Comandos_a_Executar0.Close()
        Return Resultado
    End Function

    ''' <summary>
    ''' Counts rows with the given Designacao and returns the Boolean test converted to String, so
    ''' the result is "True" or "False" rather than a Boolean.
    ''' </summary>
    Public Function ESTA_CATEGORIA_JA_EXISTEbbbbbbbbbbbbbbbbbbbbbbbbbbbb(Nome_do_Produto50 As String) As String
        Dim Comandos_a_Executar0 As OleDbConnection = New OleDbConnection()
        Dim Comando0 As OleDbCommand = New OleDbCommand()
        Comandos_a_Executar0.ConnectionString = String_de_conexao_local80
        Comandos_a_Executar0.Open()

        Dim condicao0 = " WHERE Designacao = ?"
        Dim ComandoSQL1 As String = "SELECT COUNT(CodigoAgencia) FROM tb09DetalhesDaViagem" & condicao0 & ""
        Comando0.CommandText = ComandoSQL1
        Comando0.Parameters.AddWithValue("@Designacao", If(Nome_do_Produto50, ""))
        Comando0.CommandType = CommandType.Text
        Comando0.Connection = Comandos_a_Executar0

        Dim resultado0 As OleDbDataReader = Comando0.ExecuteReader()
        resultado0.Read()
        Dim Resultado = resultado0.GetInt32(0)

        Comandos_a_Executar0.Close()
        Return CStr(Resultado > 0)
    End Function
    ''' <summary>
    ''' Lists every row not flagged Excluido, ordered by Designacao. Each key read here is passed to
    ''' BUSCAR_UMA_CATEGORIA_POR_CODIGO, which opens a second connection while this reader is still
    ''' open. With 50 rows that means 51 queries in total.
    ''' </summary>
    Public Function LISTAR_TODAS_CATEGORIASbbbbbbbbbbbbbbbbbbbbbb() As List(Of DetalheViagem)

        Dim Comandos_a_Executar0 As OleDbConnection = New OleDbConnection()
        Dim Comando0 As OleDbCommand = New OleDbCommand()
        Comandos_a_Executar0.ConnectionString = String_de_conexao_local80
        Comandos_a_Executar0.Open()

        Dim condicao0 = " WHERE Excluido = False"

        Dim Campos1 = "CodigoDetalheViagem"

        Dim ComandoSQL1 As String = "SELECT " & Campos1 & " FROM tb09DetalhesDaViagem" & condicao0 & " ORDER BY Designacao"
        Comando0.CommandText = ComandoSQL1
        Comando0.CommandType = CommandType.Text
        Comando0.Connection = Comandos_a_Executar0

        Dim resultado0 As OleDbDataReader = Comando0.ExecuteReader()

        Dim R As New List(Of DetalheViagem)

        Dim Contador0 As Integer = 1

        While resultado0.Read()
            Dim Dados = New DetalheViagem(String_de_conexao_local80)
            Dim Codigo = resultado0.GetString(0)
            ' The DetalheViagem created on the line above is replaced by the loaded one. A key
            ' with no matching row makes the whole listing throw.
            Dados = Me.BUSCAR_UMA_CATEGORIA_POR_CODIGOxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxx(Codigo)
            R.Add(Dados)
        End While
        Comandos_a_Executar0.Close()
        Return R
    End Function
    ''' <summary>
    ''' Same as the full listing, but keeps only rows whose Designacao contains Nome50.
    ''' </summary>
    Public Function LISTAR_TODAS_CATEGORIAS_por_nomebbbbbbbbbbbbbbbbbbbbbbbbb(Nome50 As String) As List(Of DetalheViagem)

        Dim Comandos_a_Executar0 As OleDbConnection = New OleDbConnection()
        Dim Comando0 As OleDbCommand = New OleDbCommand()
        Comandos_a_Executar0.ConnectionString = String_de_conexao_local80
        Comandos_a_Executar0.Open()

        Dim condicao0 = " WHERE Excluido = False and Designacao Like ?"

        Dim Campos1 = "CodigoDetalheViagem"

        Dim ComandoSQL1 As String = "SELECT " & Campos1 & " FROM tb09DetalhesDaViagem" & condicao0 & "  ORDER BY Designacao"
        Comando0.CommandText = ComandoSQL1
        ' The text is wrapped in % wildcards, so "Lu" becomes "%Lu%". A Nothing value concatenates
        ' as empty, giving "%%", which matches every non-null Designacao.
        Comando0.Parameters.AddWithValue("@Designacao", "%" & Nome50 & "%")
        Comando0.CommandType = CommandType.Text
        Comando0.Connection = Comandos_a_Executar0

        Dim resultado0 As OleDbDataReader = Comando0.ExecuteReader()

        Dim R As New List(Of DetalheViagem)
        Dim Contador0 As Integer = 1
        While resultado0.Read()
            Dim Dados = New DetalheViagem(String_de_conexao_local80)
            Dim Codigo = resultado0.GetString(0)
            Dados = Me.BUSCAR_UMA_CATEGORIA_POR_CODIGOxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxx(Codigo)
            R.Add(Dados)
        End While
        Comandos_a_Executar0.Close()
        Return R
    End Function

    ''' <summary>
    ''' Returns the Designacao of every row not flagged Excluido, sorted, without building
    ''' DetalheViagem objects. A DBNull Designacao makes GetString throw.
    ''' </summary>
    Public Function LISTAR_NOMES_DE_BASESbbbbbbbbbbbbbbbbbbbbbbbbbbbbbbb() As List(Of String)

        Dim Comandos_a_Executar0 As OleDbConnection = New OleDbConnection()
        Dim Comando0 As OleDbCommand = New OleDbCommand()
        Comandos_a_Executar0.ConnectionString = String_de_conexao_local80
        Comandos_a_Executar0.Open()
        Dim CondicoesSQL = " where Excluido = False"
        Dim ComandoSQL1 As String = "SELECT Designacao FROM tb09DetalhesDaViagem" + CondicoesSQL + " ORDER BY Designacao"
        Comando0.CommandText = ComandoSQL1
        Comando0.CommandType = CommandType.Text
        Comando0.Connection = Comandos_a_Executar0

        Dim resultado0 As OleDbDataReader = Comando0.ExecuteReader()

        Dim R As New List(Of String)

        While resultado0.Read()
            Dim temp = CStr(resultado0.GetString(0))
            R.Add(temp)
        End While
        Comandos_a_Executar0.Close()
        Return R
    End Function

End Class
