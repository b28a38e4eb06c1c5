' Reads and writes rows of the tb05CaixasIndividual table through OLE DB, one row per individual
' cash box that a user opens against a general box. Each method opens its own connection from the
' string given to the constructor, runs one query with positional ? parameters, and closes that
' connection. Lookup methods build CaixaIndividual objects from rows, or return the sentinel from
' CRIAR_CAIXA_VAZIA when nothing matches. ADICIONAR1 creates a box as open, FECHAR_MINHA_CAIXA or
' ENCERRAR_CAIXA_E_ACTUALIZAR_SALDO close it, and REABRIR reopens it after first reopening the
' general box through Caixa. Some filters use the Username column and others use UsuarioMesmo, and
' ADICIONAR1 writes the same value to both.
Imports System.Windows.Forms

Public Class CaixaIndividual

    ''' <summary>
    ''' Instance properties are filled only by the lookup methods and CRIAR_CAIXA_VAZIA; the query
    ''' methods never read them, so any instance with a connection string can serve as a gateway to
    ''' the table.
    ''' </summary>
    Property Numeracao_Caixa As Integer
    Property Codigo_Caixa As String
    Property CodigoCaixaIndividual As String
    Property Data_Registo As Date
    Property DataHoraRegisto As String
    ''' <summary>
    ''' Holds text, not a Date; at creation it is set to the same moment as DataHoraRegisto, and a
    ''' close overwrites it.
    ''' </summary>
    Property DataHoraFechamento As String
    ''' <summary>
    ''' Loaded from the UsuarioMesmo column, not from Username.
    ''' </summary>
    Property NomeDeUsuario As String
    Property EstaAberto As Boolean
    ''' <summary>
    ''' Set to True for objects built from a table row and to False for the sentinel from
    ''' CRIAR_CAIXA_VAZIA, so callers can test it instead of comparing codes with "Vazio".
    ''' </summary>
    Property Existe As Boolean
    Property ValorInicial As Double
    Property ValorFinal As Double
    ''' <summary>
    ''' Used by every method to open its connection, and copied into each CaixaIndividual that this
    ''' class creates.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ''' <summary>
    ''' Inserts a new open box and returns its individual code. Despite the local name Codigo_Caixa,
    ''' which shadows the property, the returned value is the formatted numbering, not the general
    ''' box code (IdCxGeral50).
    ''' </summary>
    Function ADICIONAR1(ByVal ValorInical50 As Double, ByVal DataCxGera50 As Date,
                        ByVal IdCxGeral50 As String, Username50 As String) As String

        Dim Codigo_Caixa As String = "Vazio"
        Dim rdata As OleDb.OleDbDataReader
        ' The next numbering comes from the Numeracao column of this table; the same number is
        ' stored in Numeracao and, after formatting to length 4, becomes CodigoCaixaIndividual.
        Dim NumeracaoCaixaIndividual As Integer = Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb05CaixasIndividual", "Numeracao")
        Codigo_Caixa = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(NumeracaoCaixaIndividual, 4)
        Dim colunas1, colunas2, colunas3, valores1, valores2, valores3 As String
        ' A new box starts with a final value of zero; ENCERRAR_CAIXA_E_ACTUALIZAR_SALDO writes
        ' the real one later.
        Dim ValorFinalInicialmente As Double = 0


        ''Execucao do Insert ''' 
        Dim ConexaoDB As New OleDb.OleDbConnection
        Dim ComandoConecado As New OleDb.OleDbCommand
        ConexaoDB.ConnectionString = String_de_conexao_local80
        ConexaoDB.Open()


        ' A single timestamp is captured so that DataHoraRegisto and the placeholder
        ' DataHoraFechamento get the identical value.
        Dim dataHoraRegisto = Now

        colunas1 = "Numeracao, CodigoCaixa, CodigoCaixaIndividual, DataRegistoDiario,"
        colunas2 = "DataHoraRegisto, Username, ValorInicial, ValorFinal,"
        colunas3 = "EstaAberto, UsuarioMesmo, DataHoraFechamento"


        ' The Date argument and the timestamps are joined into the SQL as text in the current
        ' culture's date format, so the database must interpret that format for the stored dates
        ' to be right.
        valores1 = "" & NumeracaoCaixaIndividual & ", ?" _
                    & ", '" & Codigo_Caixa & "', '" & DataCxGera50 & "',"
        valores2 = "'" & dataHoraRegisto & "', ?, '" & ValorInical50 & "', '" & ValorFinalInicialmente & "',"
        ' The box is created already open (EstaAberto = True), with the opening time also written
        ' as the closing time until a real close replaces it.
        valores3 = "True, ?, '" & dataHoraRegisto & "'"

        Dim ColunasTodas As String = colunas1 + colunas2 + colunas3
        Dim ValoresTodos As String = valores1 + valores2 + valores3
        Dim Comando1 As String = "INSERT INTO tb05CaixasIndividual (" & ColunasTodas & ") VALUES (" & ValoresTodos & ")"

        ComandoConecado.CommandText = Comando1
        ComandoConecado.CommandType = CommandType.Text
        ComandoConecado.Connection = ConexaoDB
        ' OLE DB binds ? markers by position, so these three calls must stay in the order of the
        ' markers in the VALUES list: CodigoCaixa, then Username, then UsuarioMesmo. The same user
        ' name goes to both user columns.
        ComandoConecado.Parameters.AddWithValue("?", If(IdCxGeral50, ""))
        ComandoConecado.Parameters.AddWithValue("?", If(Username50, ""))
        ComandoConecado.Parameters.AddWithValue("?", If(Username50, ""))

        ' The INSERT runs through ExecuteReader; the number of inserted rows is not examined, so
        ' the code is returned whether or not a row was written.
        rdata = ComandoConecado.ExecuteReader()
        ConexaoDB.Close()


        Return Codigo_Caixa
    End Function

    ''' <summary>
    ''' Returns the full row for an individual code, or the empty sentinel when
    ''' ESTA_CAIXA_INDIVIDUAL_EXISTE reports no match. The existence check uses a separate
    ''' connection before this one opens.
    ''' </summary>
    Function BUSCAR_CAIXA_POR_CODIGO_CAIXA_INDIVIDUAL(ByVal CodigoCaixaIndividual50 As String) As Lanrobex.CaixaIndividual
        If ESTA_CAIXA_INDIVIDUAL_EXISTE(CodigoCaixaIndividual50) = True Then

            Dim ConexaoDB As New OleDb.OleDbConnection
            Dim ComandoConecado As New OleDb.OleDbCommand
            ConexaoDB.ConnectionString = String_de_conexao_local80
            ConexaoDB.Open()

            Dim Colunas1 As String = "Numeracao, CodigoCaixa, CodigoCaixaIndividual, DataRegistoDiario,"
            Dim Colunas2 As String = "DataHoraRegisto, UsuarioMesmo, ValorInicial, ValorFinal, EstaAberto, DataHoraFechamento"
            ' The order of columns in this list fixes the indexes 0 to 9 read below; adding or
            ' reordering a column means renumbering every rdata(n) assignment.
            Dim Colunas As String = Colunas1 & Colunas2

            Dim Filtro As String = " WHERE CodigoCaixaIndividual = ?"

            Dim query As String = "SELECT " & Colunas & " FROM tb05CaixasIndividual" & Filtro & ""

            Dim rdata As OleDb.OleDbDataReader
            ComandoConecado.CommandText = query
            ComandoConecado.CommandType = CommandType.Text
            ComandoConecado.Connection = ConexaoDB
            ComandoConecado.Parameters.AddWithValue("?", If(CodigoCaixaIndividual50, ""))
            rdata = ComandoConecado.ExecuteReader()

            ' Only the first matching row is read; if several rows share the code, the others are
            ' ignored.
            rdata.Read()
            Dim CaixaIndividual00 As New CaixaIndividual(String_de_conexao_local80)

            CaixaIndividual00.Numeracao_Caixa = rdata(0)
            CaixaIndividual00.Codigo_Caixa = rdata(1)
            CaixaIndividual00.CodigoCaixaIndividual = rdata(2)
            CaixaIndividual00.Data_Registo = rdata(3)
            CaixaIndividual00.DataHoraRegisto = rdata(4)
            CaixaIndividual00.NomeDeUsuario = rdata(5)
            CaixaIndividual00.ValorInicial = rdata(6)
            CaixaIndividual00.ValorFinal = rdata(7)
            ' The reader values are assigned without explicit conversion, so a null in any column
            ' (DataHoraFechamento, for example) would fail the implicit conversion to the property
            ' type.
            CaixaIndividual00.EstaAberto = rdata(8)
            CaixaIndividual00.DataHoraFechamento = rdata(9)
            CaixaIndividual00.Existe = True
            rdata.Close()
            ConexaoDB.Close()

            Return CaixaIndividual00
        Else
            ' The object constructed here is discarded right away; the result is the sentinel from
            ' CRIAR_CAIXA_VAZIA.
            Dim CaixaIndividual00 As New CaixaIndividual(String_de_conexao_local80)
            CaixaIndividual00 = CRIAR_CAIXA_VAZIA()
            Return CaixaIndividual00
        End If

    End Function

    ''' <summary>
    ''' Builds the "no box" sentinel: code "Vazio", zero values, not open and Existe False.
    ''' DataHoraRegisto receives today's midnight as text, and DataHoraFechamento is left as
    ''' Nothing.
    ''' </summary>
    Function CRIAR_CAIXA_VAZIA() As Lanrobex.CaixaIndividual
        Dim CaixaIndividual00 As New CaixaIndividual(String_de_conexao_local80)
        CaixaIndividual00.Numeracao_Caixa = 0
        CaixaIndividual00.Codigo_Caixa = "Vazio"
        CaixaIndividual00.CodigoCaixaIndividual = "Vazio"
        CaixaIndividual00.Data_Registo = Now.Date
        CaixaIndividual00.DataHoraRegisto = Now.Date
        CaixaIndividual00.NomeDeUsuario = ""
        CaixaIndividual00.ValorInicial = 0
        CaixaIndividual00.ValorFinal = 0
        CaixaIndividual00.EstaAberto = False
        CaixaIndividual00.Existe = False
        Return CaixaIndividual00
    End Function

    ''' <summary>
    ''' Returns the most recent box that a user opened on a given date, judged by the highest
    ''' Numeracao, or the sentinel when ESTE_USUARIO_JA_ABRIU_A_CAIXA_HOJE1 finds none. Both methods
    ''' filter on UsuarioMesmo.
    ''' </summary>
    Function BUSCAR_ULTIMA_DE_HOJE_CAIXA_POR_USERNAME_E_DATA1(ByVal UsuariomESMO50 As String, ByVal Data50 As Date) As Lanrobex.CaixaIndividual

        If ESTE_USUARIO_JA_ABRIU_A_CAIXA_HOJE1(UsuariomESMO50, Data50) = True Then
            Dim ConexaoDB As New OleDb.OleDbConnection
            Dim ComandoConecado As New OleDb.OleDbCommand
            ConexaoDB.ConnectionString = String_de_conexao_local80
            ConexaoDB.Open()
            Dim query As String
            ' Descending numbering makes the single row read below the newest one; for example, if
            ' boxes 12 and 15 match, box 15 is returned.
            Dim order_by As String = " ORDER BY Numeracao Desc"
            Dim Colunas1 As String = "Numeracao, CodigoCaixa, CodigoCaixaIndividual, DataRegistoDiario,"
            Dim Colunas2 As String = "DataHoraRegisto, UsuarioMesmo, ValorInicial, ValorFinal, EstaAberto, DataHoraFechamento"
            Dim Colunas As String = Colunas1 & Colunas2

            ' The user name is bound as a parameter and the date is inserted as culture-formatted
            ' text; CDATE on both sides compares them as dates rather than as strings.
            Dim Filtro As String = " WHERE UsuarioMesmo = ?" _
                                   & " " _
                                   & " AND CDATE(DataRegistoDiario) = CDATE('" & Data50 & "')"

            query = "SELECT " & Colunas & " FROM tb05CaixasIndividual" & Filtro & "" & order_by & ""
            ComandoConecado.CommandText = query
            ComandoConecado.CommandType = CommandType.Text
            ComandoConecado.Connection = ConexaoDB
            ComandoConecado.Parameters.AddWithValue("?", If(UsuariomESMO50, ""))

            Dim rdata As OleDb.OleDbDataReader = ComandoConecado.ExecuteReader()
            rdata.Read()
            Dim CaixaIndividual00 As New CaixaIndividual(String_de_conexao_local80)
            CaixaIndividual00.Numeracao_Caixa = rdata(0)
            CaixaIndividual00.Codigo_Caixa = rdata(1)
            CaixaIndividual00.CodigoCaixaIndividual = rdata(2)
            CaixaIndividual00.Data_Registo = rdata(3)
            CaixaIndividual00.DataHoraRegisto = rdata(4)
            CaixaIndividual00.NomeDeUsuario = rdata(5)
            CaixaIndividual00.ValorInicial = rdata(6)
            CaixaIndividual00.ValorFinal = rdata(7)
            CaixaIndividual00.EstaAberto = rdata(8)
            CaixaIndividual00.DataHoraFechamento = rdata(9)
            CaixaIndividual00.Existe = True
            rdata.Close()
            ConexaoDB.Close()
            Return CaixaIndividual00
        Else
            Dim CaixaIndividual00 As New CaixaIndividual(String_de_conexao_local80)
            CaixaIndividual00 = CRIAR_CAIXA_VAZIA()
            Return CaixaIndividual00
        End If

    End Function


    ''' <summary>
    ''' Lists every box by reading all codes and then loading each one through
    ''' BUSCAR_CAIXA_POR_CODIGO_CAIXA_INDIVIDUAL. Each row costs two more connections (existence
    ''' check and fetch) while this reader stays open.
    ''' </summary>
    Function LISTAR_TODAS_CAIXAS_INDIVIDUAIS() As List(Of Lanrobex.CaixaIndividual)
        Dim ConexaoDB As New OleDb.OleDbConnection
        Dim ComandoConecado As New OleDb.OleDbCommand
        ConexaoDB.ConnectionString = String_de_conexao_local80
        ConexaoDB.Open()

        Dim filtro = ""
        Dim query As String = "SELECT CodigoCaixaIndividual FROM tb05CaixasIndividual" & filtro & ""

        ComandoConecado.CommandText = query
        ComandoConecado.CommandType = CommandType.Text
        ComandoConecado.Connection = ConexaoDB

        Dim rdata As OleDb.OleDbDataReader = ComandoConecado.ExecuteReader()
        Dim lista_de_caixas As New List(Of CaixaIndividual)
        While rdata.Read
            Dim CaixaIndividual00 As New CaixaIndividual(String_de_conexao_local80)
            ' The instance built on the line above is replaced by the lookup result; because the
            ' codes come from the table itself, each entry is a loaded row rather than the
            ' sentinel.
            CaixaIndividual00 = BUSCAR_CAIXA_POR_CODIGO_CAIXA_INDIVIDUAL(rdata.GetString(0))
            lista_de_caixas.Add(CaixaIndividual00)
        End While

        ConexaoDB.Close()
        Return lista_de_caixas
    End Function

    Function LISTAR_TODAS_CAIXAS_INDIVIDUAIS_DESTA_DATA_E_UTILIZADOR(ByVal Username50 As String, ByVal Data50 As String) As List(Of Lanrobex.CaixaIndividual)
        Dim ConexaoDB As New OleDb.OleDbConnection
        Dim ComandoConecado As New OleDb.OleDbCommand
        ConexaoDB.ConnectionString = String_de_conexao_local80
        ConexaoDB.Open()

        Dim filtro As String
        Dim qdn_data = " WHERE CDATE(DataRegistoDiario) = CDATE(?)"
        Dim qdn_user = " AND Username = ?"
        If UCase(Username50) = "TODOS" Or UCase(Username50) = "TODAS" Then qdn_user = ""
        filtro = qdn_data & qdn_user


        Dim query As String = "SELECT CodigoCaixaIndividual FROM tb05CaixasIndividual" & filtro & ""

        ComandoConecado.CommandText = query
        ComandoConecado.CommandType = CommandType.Text
        ComandoConecado.Connection = ConexaoDB
        ComandoConecado.Parameters.AddWithValue("?", If(Data50, ""))
        If qdn_user <> "" Then ComandoConecado.Parameters.AddWithValue("?", If(Username50, ""))

        Dim rdata As OleDb.OleDbDataReader = ComandoConecado.ExecuteReader()
        Dim lista_de_caixas As New List(Of CaixaIndividual)
        While rdata.Read
            Dim CaixaIndividual00 As New CaixaIndividual(String_de_conexao_local80)

            CaixaIndividual00 = BUSCAR_CAIXA_POR_CODIGO_CAIXA_INDIVIDUAL(rdata.GetString(0))
            lista_de_caixas.Add(CaixaIndividual00)
        End While

        ConexaoDB.Close()
        Return lista_de_caixas
    End Function

    ''' <summary>
    ''' Counts the rows whose DataRegistoDiario is not null, which is every box created by
    ''' ADICIONAR1 since it always writes that column.
    ''' </summary>
    Function QUANTAS_CAIXAS_EXISTEM() As Integer
        Dim ConexaoDB As New OleDb.OleDbConnection
        Dim ComandoConecado As New OleDb.OleDbCommand
        ConexaoDB.ConnectionString = String_de_conexao_local80
        ConexaoDB.Open()

        Dim filtro = ""
        Dim query As String = "SELECT Count(DataRegistoDiario) FROM tb05CaixasIndividual" & filtro & ""

        ComandoConecado.CommandText = query
        ComandoConecado.CommandType = CommandType.Text
        ComandoConecado.Connection = ConexaoDB

        Dim rdata As OleDb.OleDbDataReader = ComandoConecado.ExecuteReader()
        rdata.Read()
        Dim numero As Integer = rdata.GetInt32(0)

        ConexaoDB.Close()
        Return numero
    End Function


    ''' <summary>
    ''' Returns True when the user, matched on the Username column, still has at least one open box
    ''' registered before today's date; boxes from today are not counted.
    ''' </summary>
    Function EXISTE_UMA_CAIXA_ABERTA_ANTES_DE_HOJE(ByVal NomeDeUsuario80 As String) As Boolean
        Dim hoje = Now.Date
        Dim ConexaoDB As New OleDb.OleDbConnection
        Dim ComandoConecado As New OleDb.OleDbCommand
        ConexaoDB.ConnectionString = String_de_conexao_local80
        ConexaoDB.Open()

        ' Today's midnight is joined as culture-formatted text and compared with CDATE; the strict
        ' < excludes today.
        Dim filtro As String = " WHERE CDATE(DataRegistoDiario) < CDATE('" & hoje & "') and EstaAberto = True and Username = ?"
        Dim query As String = "SELECT Count(DataRegistoDiario) FROM tb05CaixasIndividual" & filtro & ""

        ComandoConecado.CommandText = query
        ComandoConecado.CommandType = CommandType.Text
        ComandoConecado.Connection = ConexaoDB
        ComandoConecado.Parameters.AddWithValue("?", If(NomeDeUsuario80, ""))

        Dim rdata As OleDb.OleDbDataReader = ComandoConecado.ExecuteReader()
        rdata.Read()
        Dim numero As Integer = CInt(rdata(0))

        ConexaoDB.Close()
        If numero > 0 Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Returns the code of an open box for the user on the Username column. Without ORDER BY, the
    ''' row picked when several are open is up to the database. With none open, reading column 0
    ''' raises an exception, so callers need an open box to exist first.
    ''' </summary>
    Function BUSCAR_CODIGO_DA_CAIXA_ABERTA(ByVal NomeDeUsuario80 As String) As String
        Dim hoje = Now.Date
        Dim ConexaoDB As New OleDb.OleDbConnection
        Dim ComandoConecado As New OleDb.OleDbCommand
        ConexaoDB.ConnectionString = String_de_conexao_local80
        ConexaoDB.Open()
        Dim filtro As String = " WHERE EstaAberto = True and Username = ?"
        Dim query As String = "SELECT CodigoCaixaIndividual FROM tb05CaixasIndividual" & filtro & ""

        ComandoConecado.CommandText = query
        ComandoConecado.CommandType = CommandType.Text
        ComandoConecado.Connection = ConexaoDB
        ComandoConecado.Parameters.AddWithValue("?", If(NomeDeUsuario80, ""))

        Dim rdata As OleDb.OleDbDataReader = ComandoConecado.ExecuteReader()
        rdata.Read()
        Dim CodigoCaixaIndividual As String = rdata(0)
        ConexaoDB.Close()
        Return CodigoCaixaIndividual
    End Function

    ''' <summary>
    ''' Same query as BUSCAR_CODIGO_DA_CAIXA_ABERTA but returns the box's registration date, with
    ''' the same precondition that an open box exists for the user.
    ''' </summary>
    Function BUSCAR_DATA_DA_CAIXA_ABERTA(ByVal NomeDeUsuario80 As String) As Date
        Dim hoje = Now.Date
        Dim ConexaoDB As New OleDb.OleDbConnection
        Dim ComandoConecado As New OleDb.OleDbCommand
        ConexaoDB.ConnectionString = String_de_conexao_local80
        ConexaoDB.Open()
        Dim filtro As String = " WHERE EstaAberto = True and Username = ?"
        Dim query As String = "SELECT DataRegistoDiario FROM tb05CaixasIndividual" & filtro & ""

        ComandoConecado.CommandText = query
        ComandoConecado.CommandType = CommandType.Text
        ComandoConecado.Connection = ConexaoDB
        ComandoConecado.Parameters.AddWithValue("?", If(NomeDeUsuario80, ""))

        Dim rdata As OleDb.OleDbDataReader = ComandoConecado.ExecuteReader()
        rdata.Read()
        Dim DataRegistoDiario As Date = rdata(0)
        ConexaoDB.Close()
        Return DataRegistoDiario
    End Function

    ''' <summary>
    ''' Counts boxes for the user on the UsuarioMesmo column with a registration date equal to
    ''' Data50, and reports whether there is at least one. Closed boxes count too, so this answers
    ''' "opened that day", not "currently open".
    ''' </summary>
    Function ESTE_USUARIO_JA_ABRIU_A_CAIXA_HOJE1(ByVal Username50 As String, ByVal Data50 As Date) As Boolean
        Dim ConexaoDB As New OleDb.OleDbConnection
        Dim ComandoConecado As New OleDb.OleDbCommand
        ConexaoDB.ConnectionString = String_de_conexao_local80
        ConexaoDB.Open()

        Dim filtro As String = " WHERE UsuarioMesmo = ?" _
                                   & " " _
                                   & " AND CDATE(DataRegistoDiario) = CDATE('" & Data50 & "')"
        Dim query As String = "SELECT Count(DataRegistoDiario) FROM tb05CaixasIndividual" & filtro & ""

        ComandoConecado.CommandText = query
        ComandoConecado.CommandType = CommandType.Text
        ComandoConecado.Connection = ConexaoDB
        ComandoConecado.Parameters.AddWithValue("?", If(Username50, ""))

        Dim rdata As OleDb.OleDbDataReader = ComandoConecado.ExecuteReader()
        rdata.Read()
        Dim numero As Integer = rdata.GetInt32(0)

        ConexaoDB.Close()
        If numero > 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Reopens an individual box only after the general box reopens through Caixa.REABRIR_A_CAIXA.
    ''' The individual row is updated only in that case, and True is returned only when exactly one
    ''' row changed.
    ''' </summary>
    Function REABRIR(ByVal CodigoCaixaIndividual50 As String,
                     ByVal CodigoDaCaixaGeral50 As String) As Boolean
        Dim Caixa00 As New Caixa(String_de_conexao_local80)
        Dim REABERTURA = Caixa00.REABRIR_A_CAIXA(CodigoDaCaixaGeral50)

        ' Select Case on the Boolean result: any value other than True leads to the message box
        ' branch.
        Select Case REABERTURA
            Case True

                Dim ConexaoDB As New OleDb.OleDbConnection
                Dim ComandoConecado As New OleDb.OleDbCommand
                ConexaoDB.ConnectionString = String_de_conexao_local80
                ConexaoDB.Open()

                Dim set_up As String = "EstaAberto = True"

                Dim filtro As String = " WHERE CodigoCaixaIndividual = ?"
                Dim query As String = "UPDATE tb05CaixasIndividual SET " & set_up & "" & filtro & ""

                ComandoConecado.CommandText = query
                ComandoConecado.CommandType = CommandType.Text
                ComandoConecado.Connection = ConexaoDB
                ComandoConecado.Parameters.AddWithValue("?", If(CodigoCaixaIndividual50, ""))

                ' The UPDATE runs through ExecuteReader, and RecordsAffected gives the number of
                ' changed rows; it is read before the connection closes.
                Dim rdata As OleDb.OleDbDataReader = ComandoConecado.ExecuteReader()
                Dim linhas_afectadas As Integer = rdata.RecordsAffected
                ConexaoDB.Close()

                Select Case linhas_afectadas
                    Case 1

                        ' On success the general box reopen is requested a second time, on a fresh
                        ' Caixa instance, before True is returned.
                        Dim Caixa000 As New Caixa(String_de_conexao_local80)
                        Caixa000.REABRIR_A_CAIXA(CodigoDaCaixaGeral50)
                        Return True

                    Case Else
                        Return False
                End Select

            Case Else
                ' This message box is why the file imports Windows Forms; the method still returns
                ' False so callers can react.
                MessageBox.Show("Não foi possível reabrir a caixa geral")
                Return False
        End Select
    End Function


    ''' <summary>
    ''' Marks a box closed and stamps the current date and time as closing time, leaving ValorFinal
    ''' unchanged. Returns True only if exactly one row matched the code, so an unknown code (0
    ''' rows) or a duplicated code (2 or more rows) yields False.
    ''' </summary>
    Function FECHAR_MINHA_CAIXA(ByVal CodigoCaixaIndividual50 As String) As Boolean

        Dim DATA_HORA_FECHAMENTO = DateTime.Now

        Dim CaixaIndividuval00 As CaixaIndividual
        CaixaIndividuval00 = BUSCAR_CAIXA_POR_CODIGO_CAIXA_INDIVIDUAL(CodigoCaixaIndividual50)

        Dim ConexaoDB As New OleDb.OleDbConnection
        Dim ComandoConecado As New OleDb.OleDbCommand
        ConexaoDB.ConnectionString = String_de_conexao_local80
        ConexaoDB.Open()

        ' The closing time is joined as the full culture-formatted date-time text and converted by
        ' CDATE in the query.
        Dim set_up As String = "EstaAberto = False, DataHoraFechamento = CDATE('" & DATA_HORA_FECHAMENTO & "')"
        Dim filtro As String = " WHERE CodigoCaixaIndividual = ?"

        Dim query As String = "UPDATE tb05CaixasIndividual SET " & set_up & "" & filtro & ""

        ComandoConecado.CommandText = query
        ComandoConecado.CommandType = CommandType.Text
        ComandoConecado.Connection = ConexaoDB
        ComandoConecado.Parameters.AddWithValue("?", If(CodigoCaixaIndividual50, ""))

        Dim rdata As OleDb.OleDbDataReader = ComandoConecado.ExecuteReader()
        Dim linhas_afectadas As Integer = rdata.RecordsAffected
        ConexaoDB.Close()

        Select Case linhas_afectadas
            Case 1
                Return True
            Case Else
                Return False
        End Select

    End Function

    ''' <summary>
    ''' Closes a box and records its final value in one UPDATE. Only the code and Valor50 affect the
    ''' query; the same exactly-one-row rule as FECHAR_MINHA_CAIXA decides the result.
    ''' </summary>
    Function ENCERRAR_CAIXA_E_ACTUALIZAR_SALDO(ByVal Username50 As String, ByVal DataRegistoDiario80 As Date, ByVal CodigoCaixaIndividual50 As String, ByVal Valor50 As String) As Boolean
        ' Keeps the first ten characters of Now's text; in a culture whose date part is ten
        ' characters long, this drops the time, so the stored closing time is midnight of today.
        Dim data_bonita = Left(Now, 10)

        Dim ConexaoDB As New OleDb.OleDbConnection
        Dim ComandoConecado As New OleDb.OleDbCommand
        ConexaoDB.ConnectionString = String_de_conexao_local80
        ConexaoDB.Open()

        Dim set_up As String = "ValorFinal = ?, EstaAberto = False, DataHoraFechamento = CDATE('" & data_bonita & "')"


        Dim filtro As String = " WHERE CodigoCaixaIndividual = ?"

        Dim query As String = "UPDATE tb05CaixasIndividual SET " & set_up & "" & filtro & ""

        ComandoConecado.CommandText = query
        ComandoConecado.CommandType = CommandType.Text
        ComandoConecado.Connection = ConexaoDB
        ' The value marker comes before the code marker in the SQL, so the parameters are added in
        ' that order. Valor50 is passed as text and left to the database to convert for
        ' ValorFinal.
        ComandoConecado.Parameters.AddWithValue("?", If(Valor50, ""))
        ComandoConecado.Parameters.AddWithValue("?", If(CodigoCaixaIndividual50, ""))

        Dim rdata As OleDb.OleDbDataReader = ComandoConecado.ExecuteReader()
        Dim linhas_afectadas As Integer = rdata.RecordsAffected
        ConexaoDB.Close()

        Select Case linhas_afectadas
            Case 1
                Return True
            Case Else
                Return False
        End Select


    End Function

    ''' <summary>
    ''' Reports whether any row has the given code; a count of one or more returns True, so
    ''' duplicate codes still count as existing.
    ''' </summary>
    Function ESTA_CAIXA_INDIVIDUAL_EXISTE(ByVal CodigoCaixaIndividual50 As String) As Boolean
        Dim ConexaoDB As New OleDb.OleDbConnection
        Dim ComandoConecado As New OleDb.OleDbCommand
        ConexaoDB.ConnectionString = String_de_conexao_local80
        ConexaoDB.Open()

        Dim filtro As String = " WHERE CodigoCaixaIndividual = ?"
        Dim query As String = "SELECT COUNT(*)" & " FROM tb05CaixasIndividual" & filtro & ""

        ComandoConecado.CommandText = query
        ComandoConecado.CommandType = CommandType.Text
        ComandoConecado.Connection = ConexaoDB
        ComandoConecado.Parameters.AddWithValue("?", If(CodigoCaixaIndividual50, ""))

        Dim rdata As OleDb.OleDbDataReader = ComandoConecado.ExecuteReader()
        rdata.Read()
        Dim numero_de_utilizadores = rdata.GetInt32(0)

        ConexaoDB.Close()
        If numero_de_utilizadores < 1 Then
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Counts the boxes that the user, matched on the Username column, registered with today's
    ''' date, open or closed.
    ''' </summary>
    Function QUANTAS_CAIXAS_JA_ABRIRAM_HOJE(ByVal Username50 As String) As Integer
        Dim ConexaoDB As New OleDb.OleDbConnection
        Dim ComandoConecado As New OleDb.OleDbCommand
        Dim hoje = Now.Date
        ConexaoDB.ConnectionString = String_de_conexao_local80
        ConexaoDB.Open()

        ' Today is taken as midnight and compared through CDATE, so boxes registered at any time
        ' today match the same date.
        Dim filtro As String = " WHERE Username = ? AND CDATE(DataRegistoDiario) = CDATE('" & hoje & "')"
        Dim query As String = "SELECT COUNT(CodigoCaixaIndividual)" & " FROM tb05CaixasIndividual" & filtro & ""

        ComandoConecado.CommandText = query
        ComandoConecado.CommandType = CommandType.Text
        ComandoConecado.Connection = ConexaoDB
        ComandoConecado.Parameters.AddWithValue("?", If(Username50, ""))

        Dim rdata As OleDb.OleDbDataReader = ComandoConecado.ExecuteReader()
        rdata.Read()
        Dim numero_de_caixa_abertas = rdata.GetInt32(0)

        ConexaoDB.Close()
        Return numero_de_caixa_abertas
    End Function


    ''' <summary>
    ''' Reads the open flag of one box. The Boolean is returned through a String result type, so
    ''' callers receive its text form ("True" or "False") rather than a Boolean.
    ''' </summary>
    Function BUSCAR_ESTADO_DE_ABERTO_DA_CAIXA(ByVal CodigoCaixaIndividual50 As String) As String
        Dim ConexaoDB As New OleDb.OleDbConnection
        Dim ComandoConecado As New OleDb.OleDbCommand
        ConexaoDB.ConnectionString = String_de_conexao_local80
        ConexaoDB.Open()
        Dim filtro As String = " WHERE CodigoCaixaIndividual = ?"
        Dim query As String = "SELECT EstaAberto FROM tb05CaixasIndividual" & filtro & ""

        ComandoConecado.CommandText = query
        ComandoConecado.CommandType = CommandType.Text
        ComandoConecado.Connection = ConexaoDB
        ComandoConecado.Parameters.AddWithValue("?", If(CodigoCaixaIndividual50, ""))

        Dim rdata As OleDb.OleDbDataReader = ComandoConecado.ExecuteReader()
        ' Like the other single-value reads, this assumes the code exists; with no row, reading
        ' column 0 raises an exception.
        rdata.Read()
        Dim EstaAberto As Boolean = rdata(0)
        ConexaoDB.Close()
        Return (EstaAberto)

    End Function

    ''' <summary>
    ''' Returns the opening value of one box as a Double; a missing code raises an exception at the
    ''' read, as in the methods above.
    ''' </summary>
    Function buscar_valor_inicial_desta_caixa(ByVal IdCaixaIndividual50 As String) As Double
        Dim ConexaoDB As New OleDb.OleDbConnection
        Dim ComandoConecado As New OleDb.OleDbCommand
        ConexaoDB.ConnectionString = String_de_conexao_local80
        ConexaoDB.Open()
        Dim filtro As String = " WHERE CodigoCaixaIndividual = ?"
        Dim query As String = "SELECT ValorInicial FROM tb05CaixasIndividual" & filtro & ""

        ComandoConecado.CommandText = query
        ComandoConecado.CommandType = CommandType.Text
        ComandoConecado.Connection = ConexaoDB
        ComandoConecado.Parameters.AddWithValue("?", If(IdCaixaIndividual50, ""))

        Dim rdata As OleDb.OleDbDataReader = ComandoConecado.ExecuteReader()
        rdata.Read()
        Dim valor As Double = rdata(0)
        ConexaoDB.Close()
        Return (valor)
    End Function


    ''' <summary>
    ''' Returns the code of the newest box the user, matched on UsuarioMesmo, registered on a date
    ''' given as text. This is the same selection as
    ''' BUSCAR_ULTIMA_DE_HOJE_CAIXA_POR_USERNAME_E_DATA1 but without the existence check, so no
    ''' match raises an exception at the read.
    ''' </summary>
    Function BUSCAR_CODIGO_CAIXA_POR_DATA(ByVal Username50 As String, ByVal Data50 As String) As String
        Dim ConexaoDB As New OleDb.OleDbConnection
        Dim ComandoConecado As New OleDb.OleDbCommand
        ConexaoDB.ConnectionString = String_de_conexao_local80
        ConexaoDB.Open()
        Dim query As String
        Dim order_by As String = " ORDER BY Numeracao Desc"


        ' Data50 is parsed with CDate on the client and turned back into culture-formatted text,
        ' so any string that VB can parse as a date is normalized before the database's CDATE sees
        ' it; an unparsable string fails here before the query runs.
        Dim filtro As String = " WHERE UsuarioMesmo = ?" _
                                   & " AND CDATE(DataRegistoDiario) = CDATE('" & CDate(Data50) & "')"

        query = "SELECT CodigoCaixaIndividual FROM tb05CaixasIndividual" & filtro & "" & order_by & ""

        ComandoConecado.CommandText = query
        ComandoConecado.CommandType = CommandType.Text
        ComandoConecado.Connection = ConexaoDB
        ComandoConecado.Parameters.AddWithValue("?", If(Username50, ""))

        Dim rdata As OleDb.OleDbDataReader = ComandoConecado.ExecuteReader
        Dim CODIGO_CAIXA_INDIVIDUAL As String
        rdata.Read()
        CODIGO_CAIXA_INDIVIDUAL = rdata(0)
        ConexaoDB.Close()
        Return CODIGO_CAIXA_INDIVIDUAL

    End Function

End Class
