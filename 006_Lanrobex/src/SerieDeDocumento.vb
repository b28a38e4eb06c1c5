' Reads and writes document series rows in tb100SerieDeDocumentos (plus link counts from
' tb100TiposDocAGT and tb100DocumentosSaft) through OLE DB. The only state shared between calls is
' the connection string given to the constructor; each method opens its own connection, runs one
' command, and closes it. OLE DB "?" marks are positional, so each method adds parameters in the
' same order the marks appear in its SQL. ADICIONAR33 checks that a code is free, inserts the row,
' then hands the code to PADRONIZAR_UMA_SERIE, which first clears the default flag for that code's
' origin. The list methods call BUSCAR_UMA_SERIE once per row found, and it in turn calls
' QUANTOS_IPOS_DE_DOC_ESTAO_LIGADOS to fill Ligacoes.
Imports System.Data.OleDb
Imports System.Text
Imports Torvalor

''' <summary>
''' An instance is both a gateway to the series table and a holder for one series' values; only
''' BUSCAR_UMA_SERIE fills the public properties, and every other method ignores them.
''' </summary>
Public Class SerieDeDocumento
    ''' <summary>
    ''' Row key used by ACTUALIZAR1 and the Numeracao-excluding checks; BUSCAR_UMA_SERIE does not
    ''' read it and sets it to 0.
    ''' </summary>
    Public Property Numeracao As Integer
    Public Property Codigo_Serie As String
    Public Property Comentarios As String
    Public Property Periodicidade As Integer
    ''' <summary>
    ''' Foi_excluido mirrors the Excluido column and Foi_descontinuado mirrors EstaDepreciado; both
    ''' are flags that leave the row in the table.
    ''' </summary>
    Public Property Foi_excluido As Boolean
    Public Property Data_Inicio As Date
    Public Property Data_Fim As Date
    Public Property Modo_de_uso As String
    Public Property Foi_descontinuado As Boolean
    ''' <summary>
    ''' Number of tb100TiposDocAGT rows that name this code in any of their three series columns.
    ''' </summary>
    Public Property Ligacoes As Integer

    'Variaveis auxiliares
    Private Property String_de_conexao_local80 As String

    ''' <summary>
    ''' Only stores the string; no connection is opened until a method runs.
    ''' </summary>
    Public Sub New(ByVal String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ''' <summary>
    ''' Returns the CodigoSerie (not the Designacao) of the row flagged EhPadrao for the given
    ''' origin; deprecated and excluded rows are not filtered out here.
    ''' </summary>
    Function BUSCAR_NOME_DASERIE_PADRAO23(ByVal Origem_P_ou_I_ou_M As String) As String
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand

        'Abrir conexao de comandos
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()

        Dim filtro = " WHERE EhPadrao = True AND OrigemDoDocumento = ?"


        Dim Query As String = "SELECT CodigoSerie" & " FROM tb100SerieDeDocumentos" & filtro & ""
        Comando.CommandText = Query
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        ' A Nothing origin is bound as an empty string, so it matches only rows whose origin is
        ' empty.
        Comando.Parameters.AddWithValue("?", If(Origem_P_ou_I_ou_M, ""))
        Dim Ler_Dados As OleDbDataReader = Comando.ExecuteReader

        Dim Resultado As String
        Try
            ' The result of Read is not tested; with no default row, GetString raises an
            ' exception, and the Finally block still closes the connection before it propagates.
            Ler_Dados.Read()

            Resultado = Ler_Dados.GetString(0)
        Finally
            'Fechar ligacao
            Conexao.Close()
        End Try

        Return Resultado
    End Function
    ''' <summary>
    ''' Unlike BUSCAR_NOME_DASERIE_PADRAO23, this also requires EstaDepreciado = False. COUNT always
    ''' yields one row, so Read succeeds even when nothing matches; one or more matches give True.
    ''' </summary>
    Function EXISTE_UMA_SERIE_PADRAO_EM_DIA23(ByVal Origem_P_ou_I_ou_M As String) As Boolean
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand

        'Abrir conexao de comandos
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()

        Dim filtro = " WHERE EhPadrao = True AND EstaDepreciado = False AND OrigemDoDocumento = ?"


        Dim Query As String = "SELECT COUNT(CodigoSerie)" & " FROM tb100SerieDeDocumentos" & filtro & ""
        Comando.CommandText = Query
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("?", If(Origem_P_ou_I_ou_M, ""))
        Dim Ler_Dados As OleDbDataReader = Comando.ExecuteReader

        Ler_Dados.Read()

        Dim NumeroDeSeriePadrao As Integer = Ler_Dados.GetInt32(0)

        'Fechar ligacao
        Conexao.Close()

        Return NumeroDeSeriePadrao > 0

    End Function

    ''' <summary>
    ''' Declared As String, so the Boolean results reach the caller as "True" or "False". Only when
    ''' the UPDATE changes exactly one row does it go on to TiposDeDocumentos; a code matching no
    ''' row returns "False" and leaves document types untouched.
    ''' </summary>
    Function DESCONTINUAR_UMA_SERIE(ByVal Codigo_serie50 As String) As String
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand

        'Abrir conexao de comandos
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()

        Dim filtro = " WHERE CodigoSerie = ?"


        Dim Query As String = "UPDATE tb100SerieDeDocumentos SET EstaDepreciado = True" & filtro & ""
        Comando.CommandText = Query
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("?", If(Codigo_serie50, ""))
        ' ExecuteReader is used for the UPDATE only to get RecordsAffected below; no rows are
        ' read.
        Dim Ler_Dados As OleDbDataReader = Comando.ExecuteReader

        'Fechar ligacao
        Conexao.Close()

        Dim recordsAffected As Integer = Ler_Dados.RecordsAffected

        If recordsAffected = 1 Then

            'Despadronizar a serie actual em todos os documentos
            '--------------------------------------------------------
            Dim TiposDeDoc As New TiposDeDocumentos(String_de_conexao_local80)

            ' The outcome is decided by this call: True if it succeeds, otherwise a message box
            ' and False.
            Dim DesadronizarSerieActualDeCadaTD As Boolean = TiposDeDoc.DEPRECIAR_SERIE_ACTUAL_DE_TODOS_DOCUMENTO()

            If DesadronizarSerieActualDeCadaTD = True Then
                Return True
            Else
                MessageBox.Show("Não foi possível apagas todas as séries na tabela Tipos de Documentos")
                Return False
            End If
        Else
            Return False
        End If

    End Function
    ''' <summary>
    ''' Marks every series except the one coded '0' as deprecated and returns how many rows changed.
    ''' EhPadrao and the document-type links are left as they are.
    ''' </summary>
    Function DESCONTINUAR_TUDO23() As Integer
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand

        'Abrir conexao de comandos
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()

        Dim filtro = " WHERE CodigoSerie <> '0'"


        Dim Query As String = "UPDATE tb100SerieDeDocumentos SET EstaDepreciado = True" & filtro & ""
        Comando.CommandText = Query
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Dim Ler_Dados As OleDbDataReader = Comando.ExecuteReader

        'Fechar ligacao
        Conexao.Close()

        Dim recordsAffected As Integer = Ler_Dados.RecordsAffected
        Return recordsAffected
    End Function

    ''' <summary>
    ''' Reads the Designacao column for a code. A missing row or a null Designacao makes GetString
    ''' raise an exception.
    ''' </summary>
    Function BUSCAR_NOME_POR_CODIGO(ByVal CodigoDaSerie50 As String) As String
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand

        'Abrir conexao de comandos
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()

        Dim Query As String = "SELECT Designacao FROM tb100SerieDeDocumentos WHERE CodigoSerie = ?"
        Comando.CommandText = Query
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("?", If(CodigoDaSerie50, ""))
        Dim Ler_Dados As OleDbDataReader = Comando.ExecuteReader

        Ler_Dados.Read()
        Dim Designacao As String = Ler_Dados.GetString(0)

        'Fechar ligacao
        Conexao.Close()

        Return Designacao
    End Function

    ''' <summary>
    ''' Builds candidates by appending Converter.DE_NUMERO_PARA_LETRA(i) to the year for i = 1, 2,
    ''' 3, and so on, and returns the first one ESTA_SERIE_AINDA_NAO_EXISTE reports as unused. For
    ''' example, if the candidates for i = 1 and 2 are taken and the one for i = 3 is free, three
    ''' queries run and the third candidate is returned.
    ''' </summary>
    Function BUSCAR_SUGESTAO_DE_SERIE(ByVal AnoActual50 As Integer) As String
        'Verificar a série actual originando uma sugestão não listada
        Dim Não_esta_sugestao_toda_tentada = True
        Dim i = 1
        ' Holds the year as text, but every exit from the loop overwrites it with a free
        ' candidate.
        Dim Sugestao As String = AnoActual50

        While (Não_esta_sugestao_toda_tentada)
            Dim Tentativa As String
            Dim Letra As String = Converter.DE_NUMERO_PARA_LETRA(i)
            Tentativa = AnoActual50 & Letra
            ' The True value stored here means the candidate code is unused, not that it is
            ' deprecated.
            Dim ESTA_DEPRECIADA = ESTA_SERIE_AINDA_NAO_EXISTE(Tentativa)
            If ESTA_DEPRECIADA = True Then
                Sugestao = Tentativa
                Não_esta_sugestao_toda_tentada = False
            End If
            i = i + 1

        End While

        Return Sugestao
    End Function

    ''' <summary>
    ''' Designacao50 becomes the stored CodigoSerie, with an "F" prefix when the mode is training.
    ''' Returns True only if the insert is followed by a successful PADRONIZAR_UMA_SERIE, so every
    ''' series added here becomes the default for its origin.
    ''' </summary>
    Function ADICIONAR33(ByVal Designacao50 As String, ByVal Comentario50 As String, ByVal Periodicidade50 As Integer,
                         ByVal DataInicio50 As Date, ByVal DataFim50 As Date, ByVal Modo_de_Uso50 As String, ByVal Origem_P_ou_M_I50 As Char) As Boolean

        ' A second instance built on the same connection string; its checks behave the same as
        ' calling them on Me.
        Dim SerieDoc As New SerieDeDocumento(String_de_conexao_local80)

        Dim NomeDaSerie = Designacao50

        ' UCase makes the test case-insensitive, so "formação" also matches; the accented letters
        ' must still match.
        If UCase(Modo_de_Uso50) = "FORMAÇÃO" Then
            NomeDaSerie = "F" & Designacao50
        End If

        ' The check uses the code that is stored, so a training series is checked under its
        ' "F"-prefixed code.
        If SerieDoc.ESTA_SERIE_AINDA_NAO_EXISTE(NomeDaSerie) = True Then

            'BUSCAR NUMERACAO
            '=========================
            Dim Numeracao As Integer = Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb100SerieDeDocumentos", "Numeracao")

            'Abrir conexao de comandos
            '==================================
            Dim Conexao As New OleDbConnection
            ' The numbering is fetched before this connection opens, so it is computed on a
            ' separate round trip from the insert.
            Dim Comando As New OleDbCommand

            Conexao.ConnectionString = String_de_conexao_local80
            Conexao.Open()

            'Definir dados para guardar
            '==========================

            'Dados fixos:
            Dim EspecificarColunas As String = "Numeracao, CodigoSerie, Comentario, Excluido, Periodicidade, DataInicio, DataFim, ModoDeUso, EstaDepreciado, OrigemDoDocumento"
            ' Numeracao and Excluido = False go into the SQL as literals; the two "?" marks take
            ' CodigoSerie and Comentario.
            Dim Dados_Fixos As String = "" & Numeracao & ", ?, ?, False, "
            ' The dates are turned into text with the current culture's date format and quoted, so
            ' the database must be able to parse that format. The two "?" marks here take
            ' ModoDeUso and OrigemDoDocumento.
            Dim Dados_Fixos2 As String = "" & Periodicidade50 & ",'" & DataInicio50 & "', '" & DataFim50 & "', ?, False, ?"


            Dim DadosAGuardar As String = Dados_Fixos & Dados_Fixos2


            Dim Query As String = "INSERT INTO tb100SerieDeDocumentos (" & EspecificarColunas & ") VALUES (" & DadosAGuardar & ")"
            Comando.CommandText = Query
            Comando.CommandType = CommandType.Text
            Comando.Connection = Conexao
            ' These four parameters fill the four "?" marks in order: code, comment, mode, origin.
            Comando.Parameters.AddWithValue("?", If(NomeDaSerie, ""))
            Comando.Parameters.AddWithValue("?", If(Comentario50, ""))
            Comando.Parameters.AddWithValue("?", If(Modo_de_Uso50, ""))
            ' The Char becomes a one-character string for OrigemDoDocumento.
            Comando.Parameters.AddWithValue("?", CStr(Origem_P_ou_M_I50))

            Dim Ler_Dados As OleDbDataReader = Comando.ExecuteReader
            Conexao.Close()


            ' Runs on a new connection after the insert is closed, so the new row is already
            ' visible when the default flag is moved to it.
            Dim PadronizarEstaSerie As Boolean = PADRONIZAR_UMA_SERIE(NomeDaSerie)

            If PadronizarEstaSerie = True Then

                Return True

            Else

                Return False

            End If

        Else
            ' Shown with programador.Nome_do_Aplicativo as the caption; the method then returns
            ' False without touching the table.
            MessageBox.Show("Esta série já existe!", programador.Nome_do_Aplicativo, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If

    End Function

    ''' <summary>
    ''' Generates a code, inserts a row starting today, and returns the code. Unlike ADICIONAR33, it
    ''' does not add the training prefix and does not call PADRONIZAR_UMA_SERIE, so the new row is
    ''' not made default.
    ''' </summary>
    Function GERAR_E_ADICIONAR_UMA_SERIE(ByVal Comentario50 As String, ByVal Periodicidade50 As Integer,
                                ByVal Origem_P_ou_M_I50 As Char, ByVal ModoDeUsoDoJalnevan50 As String) As String

        Dim SerieDoc As New SerieDeDocumento(String_de_conexao_local80)

        ' The start is today's date at midnight, and the end is Periodicidade50 months later;
        ' AddMonths clamps to the month's last day, so 31 January plus 1 month gives the end of
        ' February.
        Dim dataInicio, dataFim As Date
        'Definir data inicio
        dataInicio = Now.Date
        'Definir data do fim
        dataFim = dataInicio.AddMonths(Periodicidade50)
        '--------------------------

        'BUSCAR NUMERACAO
        '=========================
        Dim Numeracao As Integer = Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb100SerieDeDocumentos", "Numeracao")

        'Definir nome da serie
        '-----------------------------
        Dim NomeDaSerie As String = Now.Year & Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Numeracao, 2)
        ' The origin character is appended whenever the suffixed code is unused, whether or not
        ' the plain year-plus-number code is taken.
        If SerieDoc.ESTA_SERIE_AINDA_NAO_EXISTE(NomeDaSerie & Origem_P_ou_M_I50) = True Then
            ' The origin character is appended as text; for example, if the year and numbering
            ' give a code "X" and origin 'P', the stored code is "XP" when "XP" is unused.
            NomeDaSerie = NomeDaSerie & Origem_P_ou_M_I50
        End If

        'Abrir conexao de comandos
        '==================================
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand

        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()

        'Definir dados para guardar
        '==========================

        'Dados fixos:
        Dim EspecificarColunas1 As String = "Numeracao, CodigoSerie, Comentario, Excluido, Periodicidade,"
        Dim EspecificarColunas2 As String = "DataInicio, DataFim, ModoDeUso, EstaDepreciado, OrigemDoDocumento"

        ' The first list ends in a comma, so the join gives "Periodicidade,DataInicio" and keeps a
        ' valid column list.
        Dim EspecificarColunas As String = EspecificarColunas1 & EspecificarColunas2

        Dim Dados_Fixos1 As String = "" & Numeracao & ", ?, ?, False,"
        ' As in ADICIONAR33, the dates are inlined as culture-formatted text between quotes.
        Dim Dados_Fixos2 As String = "" & Periodicidade50 & ",'" & dataInicio & "', '" & dataFim & "', ?, False, ?"

        Dim Dados_Fixos As String = Dados_Fixos1 & Dados_Fixos2


        Dim Query As String = "INSERT INTO tb100SerieDeDocumentos (" & EspecificarColunas & ") VALUES (" & Dados_Fixos & ")"
        Comando.CommandText = Query
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        ' Parameter order matches the four "?" marks: code, comment, mode, origin.
        Comando.Parameters.AddWithValue("?", If(NomeDaSerie, ""))
        Comando.Parameters.AddWithValue("?", If(Comentario50, ""))
        Comando.Parameters.AddWithValue("?", If(ModoDeUsoDoJalnevan50, ""))
        Comando.Parameters.AddWithValue("?", CStr(Origem_P_ou_M_I50))

        Dim Ler_Dados As OleDbDataReader = Comando.ExecuteReader
        Conexao.Close()


        ' Returns the code actually written, with or without the origin suffix.
        Return NomeDaSerie

    End Function


    ''' <summary>
    ''' Updates the row with the given Numeracao, including its CodigoSerie, so it can rename a
    ''' series. No uniqueness check is made here, and EhPadrao, EstaDepreciado, Excluido and
    ''' OrigemDoDocumento are left unchanged. Returns True only when exactly one row changed.
    ''' </summary>
    Function ACTUALIZAR1(ByVal Numeracao50 As Integer, ByVal Codigo_e_Nome_Serie50 As String, ByVal Comentario50 As String,
                         ByVal Periodicidade50 As Integer, ByVal DataInicio50 As Date, ByVal DataFim50 As Date, ByVal Modo_de_Uso50 As String) As Boolean
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()

        ' Three "?" marks, for CodigoSerie, Comentario and ModoDeUso in that order, are filled by
        ' the three parameters below; Periodicidade and the dates are inlined.
        Dim Query_colunas1 As String = "CodigoSerie = ?, Comentario = ?,"
        Dim Query_Colunas2 As String = "Periodicidade = " & Periodicidade50 & ", DataInicio = '" & DataInicio50 & "',"
        Dim Query_Colunas3 As String = "DataFim = '" & DataFim50 & "', ModoDeUso = ?"

        Dim Query_Colunas As String = Query_colunas1 & Query_Colunas2 & Query_Colunas3

        ' The Numeracao is inlined as an integer literal; a number matching no row gives a count
        ' of 0 and a False result.
        Dim Query As String = "UPDATE tb100SerieDeDocumentos SET " & Query_Colunas & " WHERE Numeracao = " & Numeracao50 & ""
        Comando.CommandText = Query
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("?", If(Codigo_e_Nome_Serie50, ""))
        Comando.Parameters.AddWithValue("?", If(Comentario50, ""))
        Comando.Parameters.AddWithValue("?", If(Modo_de_Uso50, ""))
        Dim Ler_Dados As OleDbDataReader = Comando.ExecuteReader
        ' RecordsAffected is read before the connection is closed.
        Dim recordsAffected As Integer = Ler_Dados.RecordsAffected
        Conexao.Close()

        If recordsAffected = 1 Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' The subquery finds the origin of the given code, and EhPadrao is cleared on every row of
    ''' that origin, the given code included. If the code matches no row, the subquery is empty and
    ''' nothing changes. The row count from ExecuteNonQuery is ignored, so the result is True
    ''' whenever no exception is raised.
    ''' </summary>
    Private Function DESPADRONIZAR_SERIES_DA_MESMA_ORIGEM(ByVal CodigoSerie50 As String) As Boolean
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()

        Dim Filtro As String = " WHERE OrigemDoDocumento IN (SELECT OrigemDoDocumento FROM tb100SerieDeDocumentos WHERE CodigoSerie = ?)"
        Comando.CommandText = "UPDATE tb100SerieDeDocumentos SET EhPadrao = False" & Filtro
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("?", If(CodigoSerie50, ""))
        Comando.ExecuteNonQuery()
        Conexao.Close()

        Return True
    End Function
    ''' <summary>
    ''' Clears EhPadrao on every series of this code's origin, then sets it on this code. After
    ''' success exactly one series of that origin is default, and defaults of other origins are
    ''' kept. The two updates run separately, so if the code matches no row, no series is changed.
    ''' </summary>
    Function PADRONIZAR_UMA_SERIE(ByVal CodigoSerie50 As String) As Boolean


        ' The value kept here is never tested; this step can fail only by raising an exception.
        Dim DespadronizarSeriesDaOrigem = DESPADRONIZAR_SERIES_DA_MESMA_ORIGEM(CodigoSerie50)


        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()

        Dim Dados As String = "EhPadrao = True"
        Dim Filtro As String = " WHERE CodigoSerie = ?"
        Dim Query As String = "UPDATE tb100SerieDeDocumentos SET " & Dados & "" & Filtro & ""
        Comando.CommandText = Query
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("?", If(CodigoSerie50, ""))
        Dim Ler_Dados As OleDbDataReader = Comando.ExecuteReader
        Dim recordsAffected As Integer = Ler_Dados.RecordsAffected
        Conexao.Close()

        ' If two rows share the code, both are flagged default, but the count of 2 makes the
        ' method return False.
        If recordsAffected = 1 Then
            Return True
        Else
            Return False
        End If

    End Function


    ''' <summary>
    ''' Deleting only sets the Excluido flag; the row stays, so ESTA_SERIE_AINDA_NAO_EXISTE still
    ''' counts it and the code cannot be reused. The result reaches the caller as "True" or "False"
    ''' text, and EhPadrao is not cleared.
    ''' </summary>
    Function EXCLUIR(ByVal Codigo_serie50 As String) As String
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand

        'Abrir conexao de comandos
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()

        Dim Query As String = "UPDATE tb100SerieDeDocumentos SET Excluido = True WHERE CodigoSerie = ?"
        Comando.CommandText = Query
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("?", If(Codigo_serie50, ""))
        Dim Ler_Dados As OleDbDataReader = Comando.ExecuteReader

        'Fechar ligacao
        Conexao.Close()

        Dim recordsAffected As Integer = Ler_Dados.RecordsAffected

        If recordsAffected = 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Loads the first row with the code into a new instance. Columns 3 to 7 are assigned through
    ''' late-bound conversion from the reader's objects. If no row exists, GetString raises an
    ''' exception and the Finally block closes the connection.
    ''' </summary>
    Function BUSCAR_UMA_SERIE(ByVal CodigoDaSerie50 As String) As SerieDeDocumento
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand

        'Abrir conexao de comandos
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()

        'Definir dados
        Dim Dados1 As String = "CodigoSerie, Comentario, Excluido, Periodicidade,"
        Dim Dados2 As String = "DataInicio, DataFim, ModoDeUso, EstaDepreciado"

        Dim Dados As String = Dados1 & Dados2

        Dim Query As String = "SELECT " & Dados & " FROM tb100SerieDeDocumentos WHERE CodigoSerie = ?"
        Comando.CommandText = Query
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("?", If(CodigoDaSerie50, ""))
        Dim Ler_Dados As OleDbDataReader = Comando.ExecuteReader


        'Fazer as atribuicoes
        '====================================================================
        Dim SerieResultante As New SerieDeDocumento(String_de_conexao_local80)
        Try
            Ler_Dados.Read()
            ' Numeracao is not in the SELECT list, so an object built here does not carry the row
            ' key that ACTUALIZAR1 needs.
            SerieResultante.Numeracao = 0
            SerieResultante.Codigo_Serie = Ler_Dados.GetString(0)
            SerieResultante.Comentarios = Ler_Dados.GetString(1)
            SerieResultante.Foi_excluido = Ler_Dados.GetBoolean(2)
            SerieResultante.Periodicidade = Ler_Dados(3)
            SerieResultante.Data_Inicio = Ler_Dados(4)
            SerieResultante.Data_Fim = Ler_Dados(5)
            SerieResultante.Modo_de_uso = Ler_Dados(6)
            SerieResultante.Foi_descontinuado = Ler_Dados(7)
            ' Opens a second connection while this one is still open.
            SerieResultante.Ligacoes = QUANTOS_IPOS_DE_DOC_ESTAO_LIGADOS(SerieResultante.Codigo_Serie)
        Finally
            'Fechar ligacao
            Conexao.Close()
        End Try

        Return SerieResultante
    End Function

    ''' <summary>
    ''' With Mostrar_Depreciados50 False, the result holds every non-excluded, non-deprecated series
    ''' of any mode, and Modo50 is ignored. With True, it holds the non-excluded series of mode
    ''' Modo50, deprecated ones included. Each row found costs a BUSCAR_UMA_SERIE call, which opens
    ''' two more connections; 5 rows mean 11 connections in all.
    ''' </summary>
    Function LISTAR_TODAS_SERIES(ByVal Modo50 As String, ByVal Mostrar_Depreciados50 As Boolean) As List(Of SerieDeDocumento)
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand

        'Abrir conexao de comandos
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()

        'Filtros
        Dim Filtro = " where Excluido = False and EstaDepreciado = False"
        If Mostrar_Depreciados50 = True Then
            Filtro = " where ModoDeUso = ? and Excluido = False"
        End If

        'Definir dados
        Dim Dados As String = "CodigoSerie, Comentario, Excluido, Periodicidade, DataInicio, DataFim, ModoDeUso, EstaDepreciado"
        Dim Query As String = "SELECT " & Dados & " FROM tb100SerieDeDocumentos" & Filtro & ""
        Comando.CommandText = Query
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        ' The parameter is added only for the filter that contains a "?" mark; the other filter
        ' has no placeholder.
        If Mostrar_Depreciados50 = True Then
            Comando.Parameters.AddWithValue("?", If(Modo50, ""))
        End If
        Dim Ler_Dados As OleDbDataReader = Comando.ExecuteReader

        Dim ListaResultante As New List(Of SerieDeDocumento)
        Dim i = 1
        While Ler_Dados.Read()
            Dim CodigoSerie = Ler_Dados.GetString(0)

            Dim SerieResultante As New SerieDeDocumento(String_de_conexao_local80)

            'Para obter as outras propriedades
            SerieResultante = BUSCAR_UMA_SERIE(CodigoSerie)

            'Adicionar a lista
            ListaResultante.Add(SerieResultante)

        End While

        'Fechar ligacao
        Conexao.Close()

        Return ListaResultante
    End Function
    ''' <summary>
    ''' Matches Designacao anywhere in the text, because the filter is wrapped in "%" on both sides;
    ''' wildcard characters in the input also act as wildcards. Deprecated series are included. As
    ''' in LISTAR_TODAS_SERIES, each match is reloaded through BUSCAR_UMA_SERIE.
    ''' </summary>
    Function LISTAR_POR_NOME(ByVal Modo50 As String, ByVal Filtro_Nome50 As String) As List(Of SerieDeDocumento)
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand

        'Abrir conexao de comandos
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()

        'Definir dados
        Dim Dados As String = "CodigoSerie, Comentario, Excluido, Periodicidade, DataInicio, DataFim, ModoDeUso, EstaDepreciado"
        Dim Filtro As String = " WHERE Designacao LIKE ? AND Excluido = False and ModoDeUso = ?"
        Dim Query As String = "SELECT " & Dados & " FROM tb100SerieDeDocumentos" & Filtro & ""
        Comando.CommandText = Query
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        ' A Nothing filter concatenates as empty, giving "%%", which matches every non-null
        ' Designacao.
        Comando.Parameters.AddWithValue("?", "%" & Filtro_Nome50 & "%")
        Comando.Parameters.AddWithValue("?", If(Modo50, ""))
        Dim Ler_Dados As OleDbDataReader = Comando.ExecuteReader

        Dim ListaResultante As New List(Of SerieDeDocumento)
        Dim i = 1
        While Ler_Dados.Read()
            Dim CodigoSerie = Ler_Dados.GetString(0)

            Dim SerieResultante As New SerieDeDocumento(String_de_conexao_local80)

            'Para obter as outras propriedades
            SerieResultante = BUSCAR_UMA_SERIE(CodigoSerie)

            'Adicionar a lista
            ListaResultante.Add(SerieResultante)

        End While

        'Fechar ligacao
        Conexao.Close()

        Return ListaResultante
    End Function

    ''' <summary>
    ''' Counts every row with the code, excluded and deprecated ones included, and returns True only
    ''' when the count is 0.
    ''' </summary>
    Function ESTA_SERIE_AINDA_NAO_EXISTE(ByVal Nome_e_Id_serie50 As String) As Boolean

        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand

        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()

        Dim filtro As String = " WHERE CodigoSerie = ?"

        Dim Query As String = "SELECT COUNT(CodigoSerie)" & " FROM tb100SerieDeDocumentos" & filtro & ""
        Comando.CommandText = Query
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("?", If(Nome_e_Id_serie50, ""))

        Dim Ler_Dados As OleDbDataReader = Comando.ExecuteReader
        Ler_Dados.Read()
        Dim Quantidade As Integer = Ler_Dados.GetInt32(0)

        'Fechar ligacao
        Conexao.Close()

        If Quantidade <= 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Counts rows that use the code but have a different Numeracao. True means the row with that
    ''' Numeracao may keep or take the code. Example: row 7 alone holding "X" gives True for (7,
    ''' "X"); a row 9 also holding "X" makes it False.
    ''' </summary>
    Function UMA_SERIE_COMO_ESTA_NAO_EXISTE(ByVal Numeracao50 As Integer, ByVal Nome_e_Id_serie50 As String) As Boolean

        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand

        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()

        ' The Numeracao is inlined as an integer literal, while the code goes through the "?"
        ' parameter.
        Dim filtro As String = " WHERE CodigoSerie = ? AND Numeracao <> " & Numeracao50 & ""

        Dim Query As String = "SELECT COUNT(CodigoSerie)" & " FROM tb100SerieDeDocumentos" & filtro & ""
        Comando.CommandText = Query
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("?", If(Nome_e_Id_serie50, ""))

        Dim Ler_Dados As OleDbDataReader = Comando.ExecuteReader
        Ler_Dados.Read()
        Dim Quantidade As Integer = Ler_Dados.GetInt32(0)

        'Fechar ligacao
        Conexao.Close()

        If Quantidade <= 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Runs the same query as UMA_SERIE_COMO_ESTA_NAO_EXISTE and returns the same result for the
    ''' same arguments.
    ''' </summary>
    Function UMA_SERIE_COMO_ESTA_NAO_EXISTE_ALEM_DESTA(ByVal Numeracao50 As Integer, ByVal Nome_e_Id_serie50 As String) As Boolean

        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand

        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()

        Dim filtro As String = " WHERE CodigoSerie = ? AND Numeracao <> " & Numeracao50 & ""

        Dim Query As String = "SELECT COUNT(CodigoSerie)" & " FROM tb100SerieDeDocumentos" & filtro & ""
        Comando.CommandText = Query
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("?", If(Nome_e_Id_serie50, ""))

        Dim Ler_Dados As OleDbDataReader = Comando.ExecuteReader
        Ler_Dados.Read()
        Dim Quantidade As Integer = Ler_Dados.GetInt32(0)

        'Fechar ligacao
        Conexao.Close()

        If Quantidade <= 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' True when at least one row with the code is neither excluded nor deprecated.
    ''' </summary>
    Function ESTA_SERIE_ESTA_EM_DIA(ByVal Id_serie50 As String) As Boolean

        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand

        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()

        Dim filtro As String = " WHERE CodigoSerie = ? AND Excluido = False And EstaDepreciado = False"


        Dim Query As String = "SELECT COUNT(CodigoSerie)" & " FROM tb100SerieDeDocumentos" & filtro & ""
        Comando.CommandText = Query
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("?", If(Id_serie50, ""))

        Dim Ler_Dados As OleDbDataReader = Comando.ExecuteReader
        Ler_Dados.Read()
        Dim Quantidade As Integer = Ler_Dados.GetInt32(0)

        'Fechar ligacao
        Conexao.Close()

        If Quantidade > 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Counts document-type rows whose application, manual or integrated series column equals the
    ''' code. The OR counts a row once, even if it names the code in several columns.
    ''' </summary>
    Function QUANTOS_IPOS_DE_DOC_ESTAO_LIGADOS(ByVal Id_serie50 As String) As Integer

        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand

        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()

        Dim Filtro As String = " WHERE CodigoSerieAplicacao = ? or CodigoSerieManual = ? or CodigoSerieIntegrado = ?"

        Dim Query As String = "SELECT COUNT(CodigoTipoDocumento)" & " FROM tb100TiposDocAGT" & Filtro & ""
        Comando.CommandText = Query
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        ' The same value is bound three times, because each positional "?" mark needs its own
        ' parameter.
        Comando.Parameters.AddWithValue("?", If(Id_serie50, ""))
        Comando.Parameters.AddWithValue("?", If(Id_serie50, ""))
        Comando.Parameters.AddWithValue("?", If(Id_serie50, ""))

        Dim Ler_Dados As OleDbDataReader = Comando.ExecuteReader
        Ler_Dados.Read()
        Dim Quantidade As Integer = Ler_Dados.GetInt32(0)

        'Fechar ligacao
        Conexao.Close()

        Return Quantidade
    End Function
    ''' <summary>
    ''' Counts rows in tb100DocumentosSaft whose CodigoDaSerie equals the code; COUNT(CodigoSerie)
    ''' skips rows whose CodigoSerie is null.
    ''' </summary>
    Function QUANTAS_FACTURAS_TEM(ByVal Id_serie50 As String) As Integer

        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand

        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()

        Dim Query As String = "SELECT count(CodigoSerie) FROM tb100DocumentosSaft WHERE CodigoDaSerie = ?"
        Comando.CommandText = Query
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("?", If(Id_serie50, ""))

        Dim Ler_Dados As OleDbDataReader = Comando.ExecuteReader
        Ler_Dados.Read()
        Dim Quantidade As Integer = Ler_Dados.GetInt32(0)

        'Fechar ligacao
        Conexao.Close()

        Return Quantidade
    End Function

    ''' <summary>
    ''' Returns only the codes of the non-excluded, non-deprecated series of one mode and origin,
    ''' with no extra lookups per row. There is no ORDER BY, so the order is whatever the provider
    ''' returns.
    ''' </summary>
    Function LISTAR_CODIGO_DE_SERIES(ByVal Modo50 As String, ByVal OrigemDoDocumento_P_ou_M_ou_I50 As String) As List(Of String)
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand

        'Abrir conexao de comandos
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()

        Dim Filtro As String = " WHERE Excluido = False and EstaDepreciado = False and ModoDeUso = ? and OrigemDoDocumento = ?"
        Dim Query As String = "SELECT CodigoSerie" & " FROM tb100SerieDeDocumentos" & Filtro & ""
        Comando.CommandText = Query
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        ' The parameters follow the filter's order: mode first, then origin.
        Comando.Parameters.AddWithValue("?", If(Modo50, ""))
        Comando.Parameters.AddWithValue("?", If(OrigemDoDocumento_P_ou_M_ou_I50, ""))
        Dim Ler_Dados As OleDbDataReader = Comando.ExecuteReader

        Dim ListaResultante As New List(Of String)
        While Ler_Dados.Read()
            Dim CodigoSerie = Ler_Dados.GetString(0)

            ListaResultante.Add(CodigoSerie)

        End While

        'Fechar ligacao
        Conexao.Close()

        Return ListaResultante
    End Function

End Class
