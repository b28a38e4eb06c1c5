' Keeps a log of database backup copies in an OLE DB table named BackUp, and makes, finds and
' restores those copies as files on disk. Each query method opens its own connection from the
' string given to the constructor, runs one command and closes the connection again. A server
' backup first copies the database file to a chosen folder and may make a second copy in an
' alternative folder. Only after that is a row written to the log, numbered one above the current
' maximum. Restoring swaps the live database file for a chosen copy, and a system variable marks
' whether a backup is pending.
Imports System
Imports System.Data
Imports System.Data.OleDb
Imports System.Windows.Forms
Imports VB = Microsoft.VisualBasic

''' <summary>
''' Each instance is both a data holder for one BackUp row and a gateway to the table; rows returned
''' by the read methods are new instances built with the same connection string.
''' </summary>
Public Class CopiasSigenatica

#Region "Creating the Properties"


    ''' <summary>
    ''' Filled from CodigoCopia, which ADICIONAR1 builds as the literal prefix Cats0 followed by the
    ''' row number.
    ''' </summary>
    Public Property Codigo As String
    Public Property Descricao As String
    Public Property Nome_do_Ficheiro As String

    ''' <summary>
    ''' Filled from the DataCopia column; the backup methods store the day only, with no time part.
    ''' </summary>
    Public Property DataRegisto As Date

    ''' <summary>
    ''' Hour of the day, 0 to 23, taken from Now when the copy was made; Minuto below holds the
    ''' minute, 0 to 59.
    ''' </summary>
    public property Hora As Integer

    Public Property Minuto As Integer

    Public Property Usuario As String

    ''' <summary>
    ''' Read from the NumeroRestauros column; none of the methods shown here write that column.
    ''' </summary>
    Public Property NumeroRestauros As Integer


    ''' <summary>
    ''' Holds CInt of a stored Boolean, so True becomes -1 and False becomes 0, not 1 and 0.
    ''' </summary>
    Public Property Eh_Externo As Integer



    ''' <summary>
    ''' Set once by the constructor and reused by every query method and by every instance those
    ''' methods create.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

#End Region

#Region "Methods"


    ''' <summary>
    ''' No connection is opened here; each method opens and closes its own.
    ''' </summary>
    Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50

    End Sub



    ''' <summary>
    ''' Returns one above the highest Numeracao in BackUp. On an empty table MAX yields NULL,
    ''' GetInt32 throws, the catch sets 0 and the result is 1; with a maximum of 41 the result is
    ''' 42.
    ''' </summary>
    Public Function Pegar_Numeracao_Nova1() As Integer
        Dim Id_INT As Integer
        Dim Sql_Quary_String As String
        Dim Db_Jalnevan_Connection As System.Data.OleDb.OleDbConnection = New System.Data.OleDb.OleDbConnection
        Dim Db_Jalnevan_Command As System.Data.OleDb.OleDbCommand = New System.Data.OleDb.OleDbCommand

        'abre a ligação

        Db_Jalnevan_Connection.ConnectionString = String_de_conexao_local80
        Db_Jalnevan_Connection.Open()

        'cria um comando

        Sql_Quary_String = "SELECT MAX(Numeracao) FROM BackUp"


        Db_Jalnevan_Command.CommandText = Sql_Quary_String
        Db_Jalnevan_Command.CommandType = Data.CommandType.Text

        ' dar ao comando de conexao

        Db_Jalnevan_Command.Connection = Db_Jalnevan_Connection

        'cria um reader

        Dim reader As System.Data.OleDb.OleDbDataReader = Db_Jalnevan_Command.ExecuteReader()

        'fazer a leitura da base de dados

        reader.Read()

        'retorna a pergunta

        Try

            ' Read is not checked because an aggregate query always returns exactly one row; only
            ' a NULL value reaches the catch below.
            Id_INT = reader.GetInt32(0)

        Catch ex1 As Exception

            Id_INT = 0
        End Try

        Db_Jalnevan_Connection.Close()

        ' The number is read on its own connection, before the caller inserts anything, so it is
        ' not reserved in the table.
        Pegar_Numeracao_Nova1 = Id_INT + 1

    End Function
    ''' <summary>
    ''' Inserts one log row and returns True whenever no exception is raised, so failure reaches the
    ''' caller only as an exception. DataCompra50 is a String, so a Date passed by the caller is
    ''' turned into text first.
    ''' </summary>
    Public Function ADICIONAR1(ByVal Descricao50 As String,
                        ByVal Nome_do_Ficheiro50 As String,
                        ByVal DataCompra50 As String,
                        ByVal HoraCompra50 As Integer,
                        ByVal Minuto50 As Integer,
                        ByVal Username50 As String,
                        ByVal Eh_Externo50 As Boolean
                        ) As Boolean

        Dim Numeracao_inova As Integer
        ' This same number also forms the copy code, e.g. 42 gives Cats042.
        Numeracao_inova = Pegar_Numeracao_Nova1()

        Dim Codigo_da_Copia As String
        Codigo_da_Copia = "Cats0" & Numeracao_inova

        ' executar um comando

        Dim sql_quary_string As String
        Dim Db_Jalnevan_Connection As System.Data.OleDb.OleDbConnection = New System.Data.OleDb.OleDbConnection
        Dim Db_Jalnevan_Command As System.Data.OleDb.OleDbCommand = New System.Data.OleDb.OleDbCommand

        'abre a ligação

        Db_Jalnevan_Connection.ConnectionString = String_de_conexao_local80
        Db_Jalnevan_Connection.Open()

        'cria um comando

        Dim Nomes_de_todas_Abas As String
        Dim Valores_para_todas_abas As String
        Dim Valores_para_cada_aba As String
        Dim InicioDosValores As String
        Dim FimDosValores As String


        ' The column order here must match the value order built below, value for value.
        Nomes_de_todas_Abas = "Numeracao, CodigoCopia, Descricao, NomeFicheiro, DataCopia, HoraCopia, MinutoCopia, Username, EhCopiaExterna"

        ' OleDb placeholders are positional: the four ? marks, in order, take Descricao,
        ' NomeFicheiro, DataCopia and Username, which is the order of the AddWithValue calls
        ' further down.
        InicioDosValores = "" &
        Numeracao_inova & ", " &
        "'" & Codigo_da_Copia & "', " &
        "?, " &
        "?,"

        ' Hour and minute are written as numeric literals, so only the text fields go through
        ' parameters.
        Valores_para_cada_aba = "?, " &
                                    HoraCompra50 & ", "

        ' Concatenating a Boolean gives the text True or False, which the SQL reads as a Boolean
        ' literal.
        FimDosValores = "" & Minuto50 & ", " &
        "?, " &
        Eh_Externo50 & ""


        Valores_para_todas_abas = "" & InicioDosValores & Valores_para_cada_aba & FimDosValores & ""



        ' With number 42, hour 14 and minute 5 this gives VALUES (42, 'Cats042', ?, ?,?, 14, 5, ?,
        ' True) for an external copy.
        sql_quary_string = "INSERT INTO BackUp (" & Nomes_de_todas_Abas & ") VALUES (" & Valores_para_todas_abas & ")"

        Db_Jalnevan_Command.CommandText = sql_quary_string
        Db_Jalnevan_Command.CommandType = Data.CommandType.Text

        ' The @ names are ignored by OleDb; only the order of the calls counts. Nothing becomes an
        ' empty string, so no parameter is ever null.
        Db_Jalnevan_Command.Parameters.AddWithValue("@Descricao", If(Descricao50, ""))
        Db_Jalnevan_Command.Parameters.AddWithValue("@NomeFicheiro", If(Nome_do_Ficheiro50, ""))
        Db_Jalnevan_Command.Parameters.AddWithValue("@DataCopia", If(DataCompra50, ""))
        Db_Jalnevan_Command.Parameters.AddWithValue("@Username", If(Username50, ""))

        ' dar ao comando de conexao

        Db_Jalnevan_Command.Connection = Db_Jalnevan_Connection

        'cria um reader

        Dim reader As System.Data.OleDb.OleDbDataReader

        ' The Finally closes the connection whether or not the INSERT throws, and a thrown
        ' exception still propagates to the caller.
        Try
            reader = Db_Jalnevan_Command.ExecuteReader()
        Finally
            'fechar a conexao
            Db_Jalnevan_Connection.Close()
        End Try

        'retorna o feedback

        ADICIONAR1 = True

    End Function

    ''' <summary>
    ''' Despite its name, this sets only Descricao, on the row whose CodigoCopia matches. It returns
    ''' True only when exactly one row changed, so both zero and several matches give False.
    ''' </summary>
    Function ACTUALIZAR_Numero_de_restauros(ByVal Codigo_Copia50 As String, Descricao50 As String) As Boolean

        Dim sql_quary_string As String

        Dim Db_Jalnevan_Connection As System.Data.OleDb.OleDbConnection = New System.Data.OleDb.OleDbConnection
        Dim Db_Jalnevan_Command As System.Data.OleDb.OleDbCommand = New System.Data.OleDb.OleDbCommand

        'abre a ligação

        Db_Jalnevan_Connection.ConnectionString = String_de_conexao_local80
        Db_Jalnevan_Connection.Open()

        'cria um comando


        sql_quary_string = "UPDATE BackUp " &
        "SET Descricao = ? " &
        "WHERE CodigoCopia = ?"


        Db_Jalnevan_Command.CommandText = sql_quary_string
        Db_Jalnevan_Command.CommandType = Data.CommandType.Text

        ' Added in the same order as the two ? marks: new description first, then the code.
        Db_Jalnevan_Command.Parameters.AddWithValue("@Descricao", If(Descricao50, ""))
        Db_Jalnevan_Command.Parameters.AddWithValue("@CodigoCopia", If(Codigo_Copia50, ""))

        ' dar ao comando de conexao

        Db_Jalnevan_Command.Connection = Db_Jalnevan_Connection

        'cria um reader

        Dim reader As System.Data.OleDb.OleDbDataReader = Db_Jalnevan_Command.ExecuteReader()

        ' RecordsAffected of the reader carries the UPDATE count that decides the result.
        Dim NumeroDelinhasAfectadas As Integer = reader.RecordsAffected


        'fechar a conexao

        Db_Jalnevan_Connection.Close()

        'retorna

        If NumeroDelinhasAfectadas = 1 Then
            Return True
        End If

        Return False

    End Function

    ''' <summary>
    ''' Returns one row as a new instance. If no row matches, Read returns False, the first
    ''' GetString throws, the Finally closes the connection and the exception reaches the caller.
    ''' </summary>
    Function Buscar_uma_copia(ByVal Id_Copia50 As String) As CopiasSigenatica


        'epecificaa o nome das abas

        Dim StringPart1 As String

        Dim Aba_Lista As String
        Dim sql_quary_string As String

        Dim Copia_para_devolucao As CopiasSigenatica

        Dim Db_Jalnevan_Connection As System.Data.OleDb.OleDbConnection = New System.Data.OleDb.OleDbConnection
        Dim Db_Jalnevan_Command As System.Data.OleDb.OleDbCommand = New System.Data.OleDb.OleDbCommand

        'abre a ligação

        Db_Jalnevan_Connection.ConnectionString = String_de_conexao_local80
        Db_Jalnevan_Connection.Open()

        'cria um comando


        Aba_Lista = "CodigoCopia, Descricao, NomeFicheiro, DataCopia, HoraCopia, MinutoCopia, Username, NumeroRestauros, EhCopiaExterna"

        ' The column order in Aba_Lista fixes the ordinals 0 to 8 used by the Get calls below.
        sql_quary_string = "SELECT " & Aba_Lista & " FROM BackUp WHERE CodigoCopia = ?"


        Db_Jalnevan_Command.CommandText = sql_quary_string
        Db_Jalnevan_Command.CommandType = Data.CommandType.Text

        Db_Jalnevan_Command.Parameters.AddWithValue("@CodigoCopia", If(Id_Copia50, ""))

        ' dar ao comando de conexao

        Db_Jalnevan_Command.Connection = Db_Jalnevan_Connection

        'cria um reader

        Try
        ' GetString, GetDateTime and GetInt32 throw on a NULL column, so every listed column must
        ' hold a value for this lookup to succeed.
        Dim reader As System.Data.OleDb.OleDbDataReader = Db_Jalnevan_Command.ExecuteReader()

        'fazer a leitura da base de dados
        reader.Read()

        'retorna a pergunta


        'declara o ojecto do conteudo
        Copia_para_devolucao = New CopiasSigenatica(String_de_conexao_local80)

        Copia_para_devolucao.Codigo = reader.GetString(0)

        Copia_para_devolucao.Descricao = reader.GetString(1)

        Copia_para_devolucao.Nome_do_Ficheiro = reader.GetString(2)

        Copia_para_devolucao.DataRegisto = reader.GetDateTime(3)

        Copia_para_devolucao.Hora = reader.GetInt32(4)

        Copia_para_devolucao.Minuto = reader.GetInt32(5)

        Copia_para_devolucao.Usuario = reader.GetString(6)

        Copia_para_devolucao.NumeroRestauros = reader.GetInt32(7)

        ' CInt of True gives -1 here, as noted on Eh_Externo.
        Copia_para_devolucao.Eh_Externo = CInt(reader.GetBoolean(8))


        Finally
        'fecha a connexao com a base de dados
        Db_Jalnevan_Connection.Close()
        End Try

        'rtorna

        Buscar_uma_copia = Copia_para_devolucao

    End Function

    ''' <summary>
    ''' Counts the rows in BackUp. COUNT returns 0 on an empty table, so the catch only matters if
    ''' the value cannot be turned into an Integer.
    ''' </summary>
    Function QUANTOS_BACK_UP_EXISTEM() As Integer


        Dim sql_quary_string As String
        Dim Db_Jalnevan_Connection As System.Data.OleDb.OleDbConnection = New System.Data.OleDb.OleDbConnection
        Dim Db_Jalnevan_Command As System.Data.OleDb.OleDbCommand = New System.Data.OleDb.OleDbCommand

        'abre a ligação

        Db_Jalnevan_Connection.ConnectionString = String_de_conexao_local80
        Db_Jalnevan_Connection.Open()

        'cria um comando

        sql_quary_string = "SELECT COUNT(Numeracao) FROM BackUp"


        Db_Jalnevan_Command.CommandText = sql_quary_string
        Db_Jalnevan_Command.CommandType = Data.CommandType.Text

        ' dar ao comando de conexao

        Db_Jalnevan_Command.Connection = Db_Jalnevan_Connection

        'cria um reader

        Dim reader As System.Data.OleDb.OleDbDataReader = Db_Jalnevan_Command.ExecuteReader()

        'fazer a leitura da base de dados

        reader.Read()

        'retorna a pergunta

        Dim NumeroDasivas As Integer

        Try
            ' Item returns an Object, and VB converts it to Integer on assignment.
            NumeroDasivas = reader.Item(0)
        Catch ex As Exception
            NumeroDasivas = 0
        End Try

        'fecha a conexao

        Db_Jalnevan_Connection.Close()

        'retorna

        Return NumeroDasivas


    End Function

    ''' <summary>
    ''' True when at least one row has a DataCopia equal to the given date. Both sides pass through
    ''' CDATE, so the stored value and the parameter are compared as dates.
    ''' </summary>
    Public Function ja_houve_back_up_hoje(ByVal Data50 As Date) As Boolean

        Dim sql_quary_string As String
        Dim Db_Jalnevan_Connection As System.Data.OleDb.OleDbConnection = New System.Data.OleDb.OleDbConnection
        Dim Db_Jalnevan_Command As System.Data.OleDb.OleDbCommand = New System.Data.OleDb.OleDbCommand

        Dim NumeroDelinhas As Integer

        'abre a ligação

        Db_Jalnevan_Connection.ConnectionString = String_de_conexao_local80
        Db_Jalnevan_Connection.Open()

        'cria um comando

        sql_quary_string = "SELECT COUNT(Numeracao) FROM BackUp where CDATE(DataCopia) = CDATE(?)"


        ' The date goes in as text through CStr, using the current culture's format, and CDATE in
        ' the query parses it back.
        Db_Jalnevan_Command.CommandText = sql_quary_string
        Db_Jalnevan_Command.CommandType = Data.CommandType.Text

        ' A Date with no time part converts to date-only text, which matches the day-only values
        ' the backup methods store.
        Db_Jalnevan_Command.Parameters.AddWithValue("@Data", CStr(Data50))

        ' dar ao comando de conexao

        Db_Jalnevan_Command.Connection = Db_Jalnevan_Connection

        'cria um reader

        Dim reader As System.Data.OleDb.OleDbDataReader = Db_Jalnevan_Command.ExecuteReader()

        'fazer a leitura da base de dados

        reader.Read()

        'retorna a pergunta

        Try
            ' Any failure to read or convert the count is treated as zero, which gives False.
            NumeroDelinhas = reader.Item(0)


        Catch ex1 As Exception

            NumeroDelinhas = 0

        End Try

        'fecha a conexao

        Db_Jalnevan_Connection.Close()

        'retorna


        Return If(NumeroDelinhas > 0, True, False)

    End Function

    ''' <summary>
    ''' Gives the date the next copy is due. That is the date of the highest-numbered copy plus
    ''' Dias_para_Back_up50 days, or a past date when no copy exists.
    ''' </summary>
    Function BUSCAR_DATA_PROXIMA_COPIA(ByVal Dias_para_Back_up50 As Integer) As Date


        ' Verificar se existe um back up anterior
        ' Procurar Qual o mais recente
        ' Procurar qual a sua data
        ' Somar acrecsimos de dispos
        ' Returna a nova data

        Dim Proxima_Data_de_copia As Date

        Dim Numero_de_BKUP As Integer

        ' The count is taken on a separate connection before the date is read.
        Numero_de_BKUP = QUANTOS_BACK_UP_EXISTEM()

        If Numero_de_BKUP > 0 Then

            Dim Data_da_ultima_BKUP As Date
            Dim sql_quary_string As String
            Dim Db_Jalnevan_Connection As System.Data.OleDb.OleDbConnection = New System.Data.OleDb.OleDbConnection
            Dim Db_Jalnevan_Command As System.Data.OleDb.OleDbCommand = New System.Data.OleDb.OleDbCommand

            'abre a ligação

            Db_Jalnevan_Connection.ConnectionString = String_de_conexao_local80
            Db_Jalnevan_Connection.Open()

            'cria um comando

            Dim Ultima_copia As String

            ' The latest copy is the one with the highest Numeracao, not the latest DataCopia, so
            ' the two can differ if rows are numbered out of date order.
            Ultima_copia = " WHERE Numeracao = (SELECT MAX(Numeracao) FROM BackUp)"


            sql_quary_string = "SELECT DataCopia FROM BackUp" & Ultima_copia & ""


            Db_Jalnevan_Command.CommandText = sql_quary_string
            Db_Jalnevan_Command.CommandType = Data.CommandType.Text

            ' dar ao comando de conexao

            Db_Jalnevan_Command.Connection = Db_Jalnevan_Connection

            'cria um reader

            Dim reader As System.Data.OleDb.OleDbDataReader

            reader = Db_Jalnevan_Command.ExecuteReader()

            'fazer a leitura da base de dados

            reader.Read()

            'retorna a pergunta

            Data_da_ultima_BKUP = reader.Item(0)

            ' Example: a last copy dated some day D with an interval of 7 gives D plus 7 days; a
            ' negative interval moves the date back.
            Proxima_Data_de_copia = Data_da_ultima_BKUP.AddDays(Dias_para_Back_up50)

            Db_Jalnevan_Connection.Close()

            Return Proxima_Data_de_copia


        Else


            ' With no copies the result is two days before today, so any check against today
            ' already finds it past.
            Proxima_Data_de_copia = Now.Date.AddDays(-2)

            Return Proxima_Data_de_copia
        End If

    End Function

    ''' <summary>
    ''' Despite its name, this lists every BackUp row, newest DataCopia first, as new instances. An
    ''' empty table gives an empty list, not Nothing.
    ''' </summary>
    Function LISTAR_SUBSSIDIOS_RESUMIDAMENTE() As List(Of CopiasSigenatica)


        'epecificaa o nome das abas

        Dim StringPart1 As String

        Dim Aba_Lista As String
        Dim sql_quary_string As String

        Dim Copia_para_devolucao As CopiasSigenatica

        Dim Db_Jalnevan_Connection As System.Data.OleDb.OleDbConnection = New System.Data.OleDb.OleDbConnection
        Dim Db_Jalnevan_Command As System.Data.OleDb.OleDbCommand = New System.Data.OleDb.OleDbCommand

        'abre a ligação

        Db_Jalnevan_Connection.ConnectionString = String_de_conexao_local80
        Db_Jalnevan_Connection.Open()

        'cria um comando

        Aba_Lista = "CodigoCopia, Descricao, NomeFicheiro, DataCopia, HoraCopia, MinutoCopia, Username, NumeroRestauros, EhCopiaExterna"

        ' Rows with the same DataCopia come back in no set order among themselves.
        sql_quary_string = "SELECT " & Aba_Lista & " FROM BackUp ORDER BY DataCopia DESC"


        Db_Jalnevan_Command.CommandText = sql_quary_string
        Db_Jalnevan_Command.CommandType = Data.CommandType.Text

        ' dar ao comando de conexao

        Db_Jalnevan_Command.Connection = Db_Jalnevan_Connection

        'cria um reader

        Dim reader As System.Data.OleDb.OleDbDataReader = Db_Jalnevan_Command.ExecuteReader()

        'fazer a leitura da base de dados


        Dim lista_para_devolucao As List(Of CopiasSigenatica)

        lista_para_devolucao = New List(Of CopiasSigenatica)

        Try
        ' A NULL in any column makes its Get call throw. The Finally then closes the connection,
        ' and the list built so far is never returned.
        Do While reader.Read()


            Copia_para_devolucao = New CopiasSigenatica(String_de_conexao_local80)

            'CodigoCopia, Descricao, NomeFicheiro, DataCopia, HoraCopia, MinutoCopia, Username, NumeroRestauros, EhCopiaExterna

            Copia_para_devolucao.Codigo = reader.GetString(0)

            Copia_para_devolucao.Descricao = reader.GetString(1)

            Copia_para_devolucao.Nome_do_Ficheiro = reader.GetString(2)

            Copia_para_devolucao.DataRegisto = reader.GetDateTime(3)

            Copia_para_devolucao.Hora = reader.GetInt32(4)

            Copia_para_devolucao.Minuto = reader.GetInt32(5)

            Copia_para_devolucao.Usuario = reader.GetString(6)

            Copia_para_devolucao.NumeroRestauros = reader.GetInt32(7)

            ' As in Buscar_uma_copia, True is stored here as -1.
            Copia_para_devolucao.Eh_Externo = CInt(reader.GetBoolean(8))

            lista_para_devolucao.Add(Copia_para_devolucao)

        Loop

        Finally
        'fechar a connexao
        Db_Jalnevan_Connection.Close()
        End Try

        'rtorna

        LISTAR_SUBSSIDIOS_RESUMIDAMENTE = lista_para_devolucao

    End Function

    ''' <summary>
    ''' Marks a backup as pending by saving the given name in the system variable BacUpEmCurso. It
    ''' returns whatever the save call reports.
    ''' </summary>
    Public Shared Function EMCOMENDAR_BACK_UP(ByVal Nome_do_ficheiro_pasta50 As String) As Boolean


        Dim Foi_Guardado As Boolean

        Foi_Guardado = Aplicacao.ACTUALIZAR_UMA_VARIAVEL_STRING_DO_SISTEMA("BacUpEmCurso", Nome_do_ficheiro_pasta50)

        Return Foi_Guardado

    End Function
    ''' <summary>
    ''' Reads the same BacUpEmCurso variable written by EMCOMENDAR_BACK_UP.
    ''' </summary>
    Public Shared Function exite_back_up_em_curso() As Boolean

        Dim Valor_do_contexto As String
        Valor_do_contexto = Aplicacao.BUSCAR_VALOR_DE_UMA_VARIAVEL_DO_SISTEMA("BacUpEmCurso")

        ' Nenhum, Vazio, an empty string or a single space all mean nothing is pending. Nothing
        ' also compares equal to an empty string in VB, so it gives False as well; any other text
        ' gives True.
        If Valor_do_contexto = "Nenhum" Or Valor_do_contexto = "Vazio" Or Valor_do_contexto = "" Or Valor_do_contexto = " " Then
            Return False
        Else
            Return True
        End If

    End Function



    ''' <summary>
    ''' Copies the database file to a folder and returns True only if that folder exists. The
    ''' alternative copy is then tried, and its result is ignored. A log row is written, and a
    ''' success message is shown when asked for.
    ''' </summary>
    Public Function EXECTAR_UM_BACK_UP_DO_SERVIDOR33(Descricao50 As String,
                                               Eh_Copia_Externa50 As Boolean,
                                               Mostrar_Mensagem50 As Boolean,
                                               Username50 As String,
                                               CaminhoCompletoDoBanco80 As String,
                                               Pastadedestino50 As String,
                                               PastadedestinoAlternativo_VAZIO_por_Defeito50 As String) As Boolean

        Dim PastaDestino As String

        ' External copies ignore Pastadedestino50 and ask the user for the folder.
        If Eh_Copia_Externa50 = True Then

            Dim FolderBrowserDialog1 As FolderBrowserDialog

            FolderBrowserDialog1 = New FolderBrowserDialog

            FolderBrowserDialog1.ShowNewFolderButton = True
            FolderBrowserDialog1.RootFolder = Environment.SpecialFolder.Desktop
            FolderBrowserDialog1.Description = "Seleccione a pasta onde será salava a cópia de segurança"

            ' The dialog result is not checked. A cancelled dialog with no selection leaves
            ' SelectedPath empty, DirectoryExists then fails and the method returns False.
            FolderBrowserDialog1.ShowDialog()

            PastaDestino = FolderBrowserDialog1.SelectedPath

        Else

            PastaDestino = Pastadedestino50
        End If

        Dim Origem_Completa As String
        Origem_Completa = CaminhoCompletoDoBanco80

        Dim Destino_completo As String

        Dim Mysql_feedback As Integer

        Dim Ficheiro_existe As Boolean

        Dim Nome_Completo_Original As String

        ' Despite the variable's name, this checks for a folder, not a file.
        Ficheiro_existe = My.Computer.FileSystem.DirectoryExists(PastaDestino)

        If Ficheiro_existe = True Then

            Dim Hora_Intena As Integer

            Hora_Intena = Now.Hour

            Dim Minuto_Interno As Integer

            Minuto_Interno = Now.Minute

            Dim Segundo_Interno As Integer

            Segundo_Interno = Now.Second

            Dim Data_Interna_Da_Compra As Date

            Data_Interna_Da_Compra = Now.Date.Date

            Dim Data_String As String

            ' The parts are not zero-padded, so 9:05:07 gives the ending _9_5_7 and different
            ' times can produce names of different lengths.
            Data_String = "" & Now.Year & "_" & Now.Month & "_" & Now.Day & "_" & Hora_Intena & "_" & Minuto_Interno & "_" & Segundo_Interno & ""

            Dim Extesao_Reduzida As String

            Extesao_Reduzida = AGORAMEMO.Extensao_do_ficheiro_de_Back_up

            Dim Nome_do_Ficheiro As String

            ' The extension comes from AGORAMEMO, and the same naming scheme is used for the
            ' alternative copy.
            Nome_do_Ficheiro = "jalnevanCS_" & Data_String & "." & Extesao_Reduzida

            ' The path is joined with a forward slash. CopyFile is called without overwrite, so a
            ' name already in the folder, such as a second copy made in the same second, makes it
            ' throw before anything is logged.
            Nome_Completo_Original = PastaDestino & "/" & Nome_do_Ficheiro

            Dim Folder_owner As System.IO.FileInfo

            'Esquema de duplicação de cópia de dados

            'entradas:  Origem, e Nome do destino

            My.Computer.FileSystem.CopyFile(Origem_Completa,
                                                Nome_Completo_Original)

            'Se existir uma pasta alternativa definida,
            'passa a fazer uma cópia ALTERNATIVA!

            EXECTAR_UM_BACK_UP_ALTERNATIVO(Eh_Copia_Externa50, Mostrar_Mensagem50, Origem_Completa, PastadedestinoAlternativo_VAZIO_por_Defeito50)


            ' The log keeps only the file name, not the folder. DataCopia gets today's date with
            ' no time, and the second is not stored.
            ADICIONAR1(Descricao50,
                       Nome_do_Ficheiro,
                       Data_Interna_Da_Compra,
                       Hora_Intena,
                       Minuto_Interno,
                       Username50,
                       Eh_Copia_Externa50)


            ' The message appears only after the copy and the log row have both succeeded.
            If Mostrar_Mensagem50 = True Then

                Dim Menagem As String

                Menagem = String.Concat(
                                        "PARABÉNS!" & vbNewLine,
                                        "A CÓPIA SE SEGURANÇA CONCLUU COM ÊXITO.")

                System.Windows.Forms.MessageBox.Show(Menagem, "JALNEVAN/Notificação", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Asterisk)

            End If

            Return True

        Else

            ' No message is shown when the folder is missing; the caller only sees False.
            Return False

        End If

    End Function


    ''' <summary>
    ''' Makes the optional second copy. It returns True when there is nothing to do, True after a
    ''' successful copy, and False with an error message when a custom folder is set but missing.
    ''' </summary>
    Public Function EXECTAR_UM_BACK_UP_ALTERNATIVO(EhExerna50 As Boolean,
                                               Mostrar_Mensagem50 As Boolean,
                                               Origem_Completa50 As String,
                                               PastaDeDestinoCompleto50 As String) As Boolean

        Dim O_local_de_destino_é_valido As Boolean

        Dim Se_a_pasta_de_backa_é_valida As Boolean

        Dim A_pastadeDestino_é_valida As Boolean

        ' The words SISTEMA, LOCAL and VAZIO, in any case, mean no alternative folder. Any other
        ' text, including an empty string, is treated as a folder path.
        A_pastadeDestino_é_valida = Not (UCase(PastaDeDestinoCompleto50) = "SISTEMA" Or
            UCase(PastaDeDestinoCompleto50) = "LOCAL" Or
                  UCase(PastaDeDestinoCompleto50) = "VAZIO")

        ' External copies never get an alternative copy, so they take the outer Else and return
        ' True.
        If (A_pastadeDestino_é_valida And Not EhExerna50) = True Then

            Dim Destino_Comlpeto_PErsonalizad As String

            Destino_Comlpeto_PErsonalizad = PastaDeDestinoCompleto50

            ' An empty path fails this check, so an empty setting shows the missing-folder error
            ' instead of being skipped.
            Se_a_pasta_de_backa_é_valida = My.Computer.FileSystem.DirectoryExists(Destino_Comlpeto_PErsonalizad)

            If Se_a_pasta_de_backa_é_valida = True Then

                Dim Texto_da_ultima_Copia As String

                Dim Nome_completo_Do_Novo_Back_UP As String
                Dim Nome_do_ficheiro_de_Back_Up As String
                Dim Menagem_de_parabéns As String
                Dim Nome_Completo_Original As String

                Dim Hora_Intena As Integer

                Hora_Intena = Now.Hour

                Dim Minuto_Interno As Integer

                Minuto_Interno = Now.Minute

                Dim Segundo_Interno As Integer

                Segundo_Interno = Now.Second

                Dim Data_Interna_Da_Compra As Date

                Data_Interna_Da_Compra = Now.Date.Date

                Dim Data_String As String

                Data_String = "" & Now.Year & "_" & Now.Month & "_" & Now.Day & "_" & Hora_Intena & "_" & Minuto_Interno & "_" & Segundo_Interno & ""

                Dim Extesao_Reduzida As String

                Extesao_Reduzida = AGORAMEMO.Extensao_do_ficheiro_de_Back_up

                Dim Nome_do_Ficheiro As String

                Nome_do_Ficheiro = "jalnevanCS_" & Data_String & "." & Extesao_Reduzida

                ' Same naming and slash joining as the primary copy, with the time read again from
                ' Now. CopyFile also throws here if the name already exists.
                Nome_Completo_Original = Destino_Comlpeto_PErsonalizad & "/" & Nome_do_Ficheiro

                Dim Folder_owner As System.IO.FileInfo

                'Esquema de duplicação de cópia de dados

                'entradas:  Origem, e Nome do destino

                My.Computer.FileSystem.CopyFile(Origem_Completa50,
                                                Nome_Completo_Original)


                ' This message is shown on its own, before the caller's own success message.
                If Mostrar_Mensagem50 = True Then


                    Menagem_de_parabéns = String.Concat(
                                            "PARABÉNS!" & vbNewLine,
                                            "A CÓPIA SE SEGURANÇA ALTERNATIVA FOI REALIZADA.")

                    System.Windows.Forms.MessageBox.Show(Menagem_de_parabéns, "JALNEVAN/Notificação", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Asterisk)


                End If

                ' True tells the caller only that this copy was made; the primary copy method
                ' ignores the value anyway.
                Return True


            Else

                Dim Notificacao_de_erro As String

                Dim PArte01 As String
                Dim PArte02 As String
                Dim PArte03 As String
                Dim PArte04 As String
                Dim PArte05 As String
                Dim PArte06 As String
                Dim PArte07 As String
                Dim PArte08 As String


                PArte01 = String.Concat("LAMENTAMOS!" & vbNewLine,
                                            "Mas, a cópia de segurança personalizada não foi realizada.")

                PArte02 = String.Concat("MOTIVO:" & vbNewLine, Environment.NewLine)

                PArte03 = String.Concat("O local de cópias foi definido. Mas, a respectiva pasta!")
                PArte04 = String.Concat("já não existe")
                PArte05 = String.Concat("")

                PArte06 = String.Concat("SOLUÇÃO:" & vbNewLine, Environment.NewLine)

                PArte07 = String.Concat("Ir nas definições de Seguranças e definir a psta" & vbNewLine)
                PArte08 = String.Concat("de cópias de segurança.")

                Notificacao_de_erro = String.Concat(PArte01, PArte02, PArte03, PArte04, PArte05, PArte06, PArte07, PArte08)

                MessageBox.Show(Notificacao_de_erro, "JALNEVAN/Notificação",
                                                MessageBoxButtons.OK,
                                                MessageBoxIcon.Error)

                ' False here means a folder was set but does not exist, after the user has seen
                ' the reason.
                Return False

            End If

        Else

            ' Reached when no alternative folder is set or the copy is external, so skipping
            ' counts as success.
            Return True


        End If

    End Function

    ''' <summary>
    ''' Replaces the live database file, at the server folder plus the configured database name,
    ''' with the given copy. The source is checked first, so a path that does not exist never
    ''' deletes the live file, and it is copied beside the live file before that is deleted, so a
    ''' copy that fails leaves the live file in place. Restores are not logged here.
    ''' </summary>
    Public Shared Function EXECUTAR_UM_RESTAURO_DO_SERVIDOR(ByVal Ficheiro_de_origem50 As String) As Boolean


        ' Veirfica se o ficheiro existe nesta unidade

        Dim Caminho80 As System.IO.FileInfo
        ' Full path of the live database, built from the server folder and the database name with
        ' a forward slash.
        Dim Caminho_competo_do_banco80 As String

        Caminho_competo_do_banco80 = Aplicacao.BUSCAR_CAMINHO_DO_SERVIDOR() & "/" & Moduloteste.NomeDoBancDeDadosCompleto1

        Dim Existe As Boolean

        ' If the source file is missing, nothing on disk is touched.
        Existe = My.Computer.FileSystem.FileExists(Ficheiro_de_origem50)

        If Existe = True Then

            Dim Testao_da_databases As Boolean

            ' Overwrite is True, so a staging file left by an earlier failed restore is replaced,
            ' not a cause of failure.
            My.Computer.FileSystem.CopyFile(Ficheiro_de_origem50, Caminho_competo_do_banco80 & ".restauro", True)

            ' teste para ver se o ficheiro já existe
            ' Se existir, eliminar

            Testao_da_databases = My.Computer.FileSystem.FileExists(Caminho_competo_do_banco80)


            ' When the live file is missing, the message below is shown and the restore still goes
            ' on, so the copy simply becomes the new live file.
            If Testao_da_databases = True Then

                ' The old file must be gone before MoveFile, which does not overwrite. If it is
                ' still there, MoveFile throws after the message below.
                My.Computer.FileSystem.DeleteFile(Caminho_competo_do_banco80)

            Else

                MessageBox.Show("Falha: The Old file where not founded!")

            End If

            ' Checked again so that a file that could not be removed is reported before the move.
            Testao_da_databases = My.Computer.FileSystem.FileExists(Caminho_competo_do_banco80)

            If Testao_da_databases = True Then

                MessageBox.Show("Falha: The Old file where not deleted!")

            End If


            'Esquema de duplicação de cópia de dados

            'entradas:  Origem, e Nome do destino

            My.Computer.FileSystem.MoveFile(Caminho_competo_do_banco80 & ".restauro",
                                                Caminho_competo_do_banco80)

            ' True is returned only after the move; any failure along the way throws, so False
            ' comes only from a missing source.
            EXECUTAR_UM_RESTAURO_DO_SERVIDOR = True

        Else

            ' A missing source gives this message and False, and the live file is left untouched.
            MessageBox.Show("O Ficheiro de restauro especificado, é inválido!")

            EXECUTAR_UM_RESTAURO_DO_SERVIDOR = False

        End If

    End Function


#End Region

End Class
