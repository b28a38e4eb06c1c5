' Creates and reads pages of a time-sheet book, one row per registered date in
' tb02PaginaLivroDePontos, over OleDb using the connection string given to the constructor.
' Creating a page works out the next number and a page code, inserts the row, then walks the
' employee list from Funcionario and, for each employee, adds a signature row and a default
' interval tied to that page code. Each read method opens its own connection, runs one query with
' positional ? parameters, reads the result and closes. Dates go in as strings and are compared
' with CDATE on both sides. The lookups that return a code or a remark first run a count check and
' return "Vazio" unless exactly one page matches.
Imports System.Data.OleDb
Public Class PaginaDoLivroDePontos
    Property NumeroOrdem As Integer
    Property Codigo_Pagina As String
    Property Data As Date
    Property Username_Responsavel As String
    ''' <summary>
    ''' Each method builds a new OleDbConnection from this string, and every page object returned by
    ''' the readers gets the same string, so it can run further queries against the same database.
    ''' </summary>
    Private Property String_de_conexao_local80 As String
    '------------------------------Construtor
    Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub
#Region " CRIAR"
    Function ADICIONAR_PAGINA_NO_LIVRO(ByVal DataRegisto50 As Date, ByVal Username50 As String, ByVal UsuarioMesmo50 As String, ByVal Historico50 As String, ByVal HoraE50 As Integer, ByVal MinutoE50 As Integer,
                                       ByVal HoraS50 As Integer, ByVal MinutoS50 As Integer, ByVal AutoTempoExtra50 As Boolean, ByVal ColectarINSS50 As Boolean, ByVal TipoCalculoSalarial50 As String) As Boolean
        Dim Funcionario1 As New Funcionario(String_de_conexao_local80)
        Dim HoraE, MinutoE, HoraS, MinutoS As Integer
        Dim DiferencaEmMi As Integer
        ' The new page number comes from Torvalor.Buscas over the Numeracao column of this same
        ' table, and it is also the first value inserted below.
        Dim NumeracaoDaPagina As Integer = Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb02PaginaLivroDePontos", "Numeracao")
        Dim numeraEexto As String = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(NumeracaoDaPagina, 3)
        ' The year part comes from Now, not from DataRegisto50, so a page registered for a date in
        ' another year still carries the current year in its code.
        Dim Codigo_Pagina As String = CStr(Now.Year) & "/" & numeraEexto
        '------------------------------Conexao
        Dim Connection1 As New OleDb.OleDbConnection
        Dim Command1 As New OleDb.OleDbCommand
        Dim sql As String ' Uma string para guardar o comando em SQL
        '------------------------------Conexao
        Connection1.ConnectionString = String_de_conexao_local80
        Connection1.Open()
        '-------------------------------
        Dim FUNCIONARIO2 As New Funcionario(String_de_conexao_local80)
        '-------------------------------sql string 1
        Dim sql_1, sql_2, sql_3, sql_4 As String
        sql_1 = "Numeracao, CodigoPaginaLivro, "
        sql_2 = "DataRegisto, Username, Historico, UsuarioMesmo"
        ' Numeracao and the page code are written straight into the SQL text, while the other four
        ' columns use ? markers.
        sql_3 = "" & NumeracaoDaPagina & ", '" & Codigo_Pagina & "',"
        sql_4 = "?, ?, ?, ?"
        Dim sql_valores As String = sql_3 & sql_4
        '-------------------------------sql string 2
        sql = "INSERT INTO tb02PaginaLivroDePontos (" & sql_1 & sql_2 & ") VALUES (" & sql_valores & ")"
        '-------------------------------
        Command1.CommandText = sql
        Command1.CommandType = CommandType.Text
        Command1.Connection = Connection1
        ' OleDb binds ? by position, not by name, so these four AddWithValue calls must stay in
        ' the same order as the columns in sql_2. The date goes in as CStr text, which follows the
        ' current culture's date format.
        Command1.Parameters.AddWithValue("@DataRegisto", CStr(DataRegisto50))
        ' If(x, "") turns a Nothing argument into an empty string, so the parameter always has a
        ' value.
        Command1.Parameters.AddWithValue("@Username", If(Username50, ""))
        Command1.Parameters.AddWithValue("@Historico", If(Historico50, ""))
        Command1.Parameters.AddWithValue("@UsuarioMesmo", If(UsuarioMesmo50, ""))
        ' ExecuteReader is what runs the INSERT here. The page row is written before the loop
        ' below adds the rows keyed by Codigo_Pagina.
        Dim DataReader As OleDbDataReader = Command1.ExecuteReader()
        '-------------------------------Criar um intervalo da coluna funcionarios para esta linha criada
        Dim ListadeFuncionario = FUNCIONARIO2.LISTAR_TODOS_FUNCIONARIOS_COM_TODOS_ATRIBUTOS(ColectarINSS50, TipoCalculoSalarial50)

        HoraE = HoraE50
        MinutoE = MinutoE50
        HoraS = HoraS50
        MinutoS = MinutoS50
        DiferencaEmMi = Torvalor.Tempo.DIFERENCA_DE_TEMPO_ENTRE_DUAS_HORAS_DO_MESMO_DIA(HoraE, MinutoE, HoraS, MinutoS, "M")
        ' For each listed employee, one signature is added with the same entry and exit times and
        ' one default interval is added with AutoTempoExtra50. Both objects are new per iteration
        ' and reuse this class's connection string.
        For Each item In ListadeFuncionario
            Dim Make_A_New_SIGNATURE1 As New AssinaturaDoLivroDePontos(String_de_conexao_local80)
            ' This call takes the hours before the minutes (HoraE, HoraS, MinutoE, MinutoS),
            ' unlike the time-difference call above, so keep that order if the arguments change.
            Make_A_New_SIGNATURE1.ADICIONAR_ASSINATURA(item.Codigo_Funcionario, item.CodigoCategoria, Codigo_Pagina, DataRegisto50, Username50, UsuarioMesmo50, HoraE, HoraS, MinutoE, MinutoS)
            Dim Intervalo_do_Funcionario1 As New IntervalosDoFuncionario(String_de_conexao_local80)
            Intervalo_do_Funcionario1.ADICIONAR_INTERVALO_PADRAO(item.Codigo_Funcionario, Codigo_Pagina, AutoTempoExtra50)
        Next
        Connection1.Close()
        ' The result is always True when the method returns; any database error surfaces as an
        ' exception instead.
        Return (True)
    End Function
#End Region
#Region " LEITURA"
    ''' <summary>
    ''' Counts the pages whose registered date equals Data50. The result is True only for exactly
    ''' one match, so both zero and duplicate pages for the date give False.
    ''' </summary>
    Function EXISTE_UMA_PAGINA_PARA_HOJE(ByVal Data50 As Date) As Boolean
        Dim Connection1 As New OleDb.OleDbConnection
        Dim Command1 As New OleDb.OleDbCommand
        Dim sql As String ' Uma string para guardar o comando em SQL
        Connection1.ConnectionString = String_de_conexao_local80
        Connection1.Open()
        '-------------------------------
        Dim sql_linha As String = "CDATE(DataRegisto) = CDATE(?)"
        sql = "SELECT COUNT(DataRegisto) FROM tb02PaginaLivroDePontos WHERE " & sql_linha & ""
        Command1.CommandText = sql
        Command1.CommandType = CommandType.Text
        Command1.Connection = Connection1
        Command1.Parameters.AddWithValue("@Data", CStr(Data50))
        Dim myReader1 As OleDbDataReader = Command1.ExecuteReader()
        myReader1.Read()
        Dim RESULTADO As Integer
        ' COUNT always returns a single row, so Read finds a row even when nothing matches and the
        ' value is then 0.
        RESULTADO = myReader1.GetInt32(0)
        Connection1.Close()
        Return (RESULTADO = 1)
    End Function
    ''' <summary>
    ''' Same exactly-one count as the date check, but keyed on CodigoPaginaLivro.
    ''' </summary>
    Function EXISTE_UMA_PAGINA_deste_codigo(ByVal CodigoPagina50 As String) As Boolean
        Dim Connection1 As New OleDb.OleDbConnection
        Dim Command1 As New OleDb.OleDbCommand
        Dim sql As String ' Uma string para guardar o comando em SQL
        Connection1.ConnectionString = String_de_conexao_local80
        Connection1.Open()
        '-------------------------------
        Dim sql_linha As String = "CodigoPaginaLivro = ?"
        sql = "SELECT COUNT(DataRegisto) FROM tb02PaginaLivroDePontos WHERE " & sql_linha & ""
        Command1.CommandText = sql
        Command1.CommandType = CommandType.Text
        Command1.Connection = Connection1
        Command1.Parameters.AddWithValue("@CodigoPaginaLivro", If(CodigoPagina50, ""))
        Dim myReader1 As OleDbDataReader = Command1.ExecuteReader()
        myReader1.Read()
        Dim RESULTADO As Integer
        RESULTADO = myReader1.GetInt32(0)
        Connection1.Close()
        Return (RESULTADO = 1)
    End Function
    ''' <summary>
    ''' Returns the Historico text of the page with this code, or "Vazio" when the count check does
    ''' not find exactly one page.
    ''' </summary>
    Function BUSCAR_OBSERVACAO_DESTA_PAGINA(ByVal CodigoPagina50 As String) As String
        If EXISTE_UMA_PAGINA_deste_codigo(CodigoPagina50) = True Then
            Dim Connection1 As New OleDb.OleDbConnection
            Dim Command1 As New OleDb.OleDbCommand
            Dim sql As String ' Uma string para guardar o comando em SQL

            Connection1.ConnectionString = String_de_conexao_local80 ' Atribu o Caminho a String de conexao
            Connection1.Open() ' Tenta abrir a ligacao localizada no caminho definido

            '-------------------------------
            Dim sql_linha As String = "CodigoPaginaLivro = ?"
            sql = "SELECT Historico FROM tb02PaginaLivroDePontos where " & sql_linha & ""

            Command1.CommandText = sql ' Atribu a string do comando a conexao actual
            Command1.CommandType = CommandType.Text
            Command1.Connection = Connection1 ' Atribui a ligacao ao commando
            Command1.Parameters.AddWithValue("@CodigoPaginaLivro", If(CodigoPagina50, ""))

            Dim myReader1 As OleDbDataReader = Command1.ExecuteReader()
            myReader1.Read()
            ' GetString needs Historico to hold a non-null value in that row.
            Dim numero As String = myReader1.GetString(0) ' Devolve o valor que esta no index 0 da ligação

            Connection1.Close() ' Fecha a ligacao
            Return (numero)
        Else
            Return ("Vazio")
        End If
    End Function
    ''' <summary>
    ''' Loads the page registered on Data50 into a new object. Only the first row read is used; if
    ''' no row matches, Read returns False and the Get calls throw, but the Finally block still
    ''' closes the connection.
    ''' </summary>
    Function BUSCAR_UMA_PAGINA_DO_LIVRO(ByVal Data50 As Date) As PaginaDoLivroDePontos 'funcao
        Dim Connection1 As New OleDb.OleDbConnection
        Dim Command1 As New OleDb.OleDbCommand
        Dim sql As String ' Uma string para guardar o comando em SQL

        Connection1.ConnectionString = String_de_conexao_local80 ' Atribu o Caminho a String de conexao
        Connection1.Open() ' Tenta abrir a ligacao localizada no caminho definido

        '-------------------------------
        Dim sql_linha As String = "CDATE(DataRegisto) = CDATE(?)"
        ' DataRegisto is selected through CDATE so that column 2 comes back as a date value for
        ' GetDateTime.
        sql = "SELECT Numeracao, CodigoPaginaLivro, CDATE(DataRegisto), Username FROM tb02PaginaLivroDePontos WHERE " & sql_linha & ""

        Command1.CommandText = sql ' Atribu a string do comando a conexao actual
        Command1.CommandType = CommandType.Text
        Command1.Connection = Connection1 ' Atribui a ligacao ao commando
        Command1.Parameters.AddWithValue("@Data", CStr(Data50))

        Dim myReader1 As OleDbDataReader = Command1.ExecuteReader()
        ' The object is created before reading so it is the one filled and returned, and it
        ' carries this instance's connection string.
        Dim objeto As New PaginaDoLivroDePontos(String_de_conexao_local80)
        Try
            myReader1.Read()

            objeto.NumeroOrdem = myReader1.GetInt32(0) ' Devolve o valor que esta no index 0 da ligação
            objeto.Codigo_Pagina = myReader1.GetString(1)
            objeto.Data = myReader1.GetDateTime(2)
            objeto.Username_Responsavel = myReader1.GetString(3)
        Finally
            Connection1.Close() ' Fecha a ligacao
        End Try
        Return (objeto)
    End Function
    ''' <summary>
    ''' Returns every page whose date falls between the two bounds, with both ends included, or an
    ''' empty list when none match. There is no ORDER BY, so the list follows the order in which the
    ''' database returns the rows.
    ''' </summary>
    Function LISTAR_PAGINAS_DESTE_PERIODO(ByVal Data_Inicial50 As Date, ByVal Data_Final50 As Date) As List(Of PaginaDoLivroDePontos) 'funcao
        Dim Connection1 As New OleDb.OleDbConnection
        Dim Command1 As New OleDb.OleDbCommand
        Dim sql As String ' Uma string para guardar o comando em SQL

        Connection1.ConnectionString = String_de_conexao_local80 ' Atribu o Caminho a String de conexao
        Connection1.Open() ' Tenta abrir a ligacao localizada no caminho definido

        '-------------------------------
        Dim sql_linha As String = "CDATE(DataRegisto) >= CDATE(?) and CDATE(DataRegisto) <= CDATE(?)"
        sql = "SELECT Numeracao, CodigoPaginaLivro, CDATE(DataRegisto), Username FROM tb02PaginaLivroDePontos WHERE " & sql_linha & ""

        Command1.CommandText = sql ' Atribu a string do comando a conexao actual
        Command1.CommandType = CommandType.Text
        Command1.Connection = Connection1 ' Atribui a ligacao ao commando
        Command1.Parameters.AddWithValue("@DataInicial", CStr(Data_Inicial50))
        ' These two parameters are bound by position: the first fills the >= bound and the second
        ' fills the <= bound.
        Command1.Parameters.AddWithValue("@DataFinal", CStr(Data_Final50))

        Dim myReader1 As OleDbDataReader = Command1.ExecuteReader()

        Dim Lista As New List(Of PaginaDoLivroDePontos)
        Do While myReader1.Read

            Dim objeto As New PaginaDoLivroDePontos(String_de_conexao_local80)
            objeto.NumeroOrdem = myReader1.GetInt32(0) ' Devolve o valor que esta no index 0 da ligação
            objeto.Codigo_Pagina = myReader1.GetString(1)
            objeto.Data = myReader1.GetDateTime(2)
            objeto.Username_Responsavel = myReader1.GetString(3)
            Lista.Add(objeto)
        Loop

        Connection1.Close() ' Fecha a ligacao
        Return (Lista)
    End Function
    ''' <summary>
    ''' Runs the same exactly-one count as EXISTE_UMA_PAGINA_PARA_HOJE. This is the version that
    ''' BUSCAR_CODIGO_DE_UMA_PAGINA_DO_LIVRO_DESTA_DATA calls.
    ''' </summary>
    Function EISTE_UMA_PAGINA_PARA_HOJE(ByVal Data50 As Date) As Boolean
        Dim Connection1 As New OleDb.OleDbConnection
        Dim Command1 As New OleDb.OleDbCommand
        Dim sql As String ' Uma string para guardar o comando em SQL

        Connection1.ConnectionString = String_de_conexao_local80
        Connection1.Open()

        '-------------------------------
        Dim sql_linha As String = "CDATE(DataRegisto) = CDATE(?)"
        sql = "SELECT COUNT(DataRegisto) FROM tb02PaginaLivroDePontos WHERE " & sql_linha & ""

        Command1.CommandText = sql
        Command1.CommandType = CommandType.Text
        Command1.Connection = Connection1
        Command1.Parameters.AddWithValue("@Data", CStr(Data50))

        Dim myReader1 As OleDbDataReader = Command1.ExecuteReader()
        myReader1.Read()
        Dim RESULTADO As Integer
        RESULTADO = myReader1.GetInt32(0)

        Connection1.Close()
        Return (RESULTADO = 1)
    End Function
    ''' <summary>
    ''' Returns the page code registered for Data50, or "Vazio" when the count check finds zero or
    ''' more than one page. The guard makes sure Read has a row before GetString is called.
    ''' </summary>
    Function BUSCAR_CODIGO_DE_UMA_PAGINA_DO_LIVRO_DESTA_DATA(ByVal Data50 As Date) As String 'funcao
        If EISTE_UMA_PAGINA_PARA_HOJE(Data50) = True Then
            Dim Connection1 As New OleDb.OleDbConnection
            Dim Command1 As New OleDb.OleDbCommand
            Dim sql As String ' Uma string para guardar o comando em SQL

            Connection1.ConnectionString = String_de_conexao_local80 ' Atribu o Caminho a String de conexao
            Connection1.Open() ' Tenta abrir a ligacao localizada no caminho definido

            '-------------------------------
            Dim sql_linha As String = "CDATE(DataRegisto) = CDATE(?)"
            sql = "SELECT CodigoPaginaLivro FROM tb02PaginaLivroDePontos where " & sql_linha & ""

            Command1.CommandText = sql ' Atribu a string do comando a conexao actual
            Command1.CommandType = CommandType.Text
            Command1.Connection = Connection1 ' Atribui a ligacao ao commando
            Command1.Parameters.AddWithValue("@Data", CStr(Data50))

            Dim myReader1 As OleDbDataReader = Command1.ExecuteReader()
            myReader1.Read()

            ' GetString reads CodigoPaginaLivro, which is stored as text such as the year/number
            ' code built in ADICIONAR_PAGINA_NO_LIVRO.
            Dim objeto As String = myReader1.GetString(0)
            Connection1.Close() ' Fecha a ligacao
            Return (objeto)
        Else
            Return ("Vazio")
        End If
    End Function
#End Region
#Region " ESCRITA"

#End Region
End Class
