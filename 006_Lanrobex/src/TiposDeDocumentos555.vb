' Reads and writes rows of the tb100TiposDocAGT document-type table over OleDb. Each instance
' holds the connection string given to its constructor and, when a read method returns it, the
' column values of one row. Every method opens its own connection from that string, runs SQL with
' positional ? placeholders and closes the connection, so the methods need no call order and share
' no open connection. Writers judge success from the rows-affected count, deletion only sets
' Excluido, and the full listing hides flagged rows. System.Windows.Forms is imported only for the
' error box in ACTUALIZAR_UMA_SERIE.
Imports System.Windows.Forms

Public Class TiposDeDocumentos555
#Region "Proprieades"
    ''' <summary>
    ''' BUSCAR_UM_SERVICO_POR_CODIGO and LISTAR_TODOS_TIPOS_DE_DOCUMENTO fill these from the
    ''' selected columns. Nothing in this class assigns Numero, so returned instances leave it at 0.
    ''' </summary>
    Public Property Numero As Int32
    ''' <summary>
    ''' Holds CodigoTipoDocumento, the text key that every WHERE clause here matches on. When
    ''' ADICIONAR creates a row, the key is "td" followed by its Numeracao.
    ''' </summary>
    Public Property Codigo_Tipo As String
    ''' <summary>
    ''' Mapped from the Designacao column, which BUSCAR_CODIGO_DE_UM_SERVICO_POR_NOME searches on.
    ''' </summary>
    Public Property Nome As String
    Public Property Apelido As String
    Public Property Modulo As String
    Public Property Comentario As String
    Public Property Codigo_da_serie_Aplicacao As String
    Public Property Codigo_da_serie_Manual As String
    Public Property Codigo_da_serie_Integrado As String

    ''' <summary>
    ''' Every OleDbConnection this instance opens uses this string. Read methods pass it to each
    ''' object they build, so those objects can run queries as well.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    ''' <summary>
    ''' Whitelist for LISTAR_UM_ATRIBUTO_STRING: the column name spliced into its SQL always comes
    ''' from this array and never straight from the caller's text.
    ''' </summary>
    Private Shared ReadOnly Colunas_da_tabela As String() = {"Numeracao", "CodigoTipoDocumento", "Designacao", "Apelido", "Modulo", "Comentario", "Excluido", "CodigoSerieAplicacao", "CodigoSerieManual", "CodigoSerieIntegrado", "ModeloDaFactura"}

#End Region
    ''' <summary>
    ''' Only stores the string and opens no connection, so a bad string fails at the first Open
    ''' inside a method.
    ''' </summary>
    Public Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub

#Region "METODOS"
    Public Function BUSCAR_CODIGO_DA_SERIE_POR_CODIGO_TIPO_DOCUMENTO(ByVal CodigoTipoDocumento50 As String, ByVal Origem_P_ou_M_ou_I50 As String) As String
        Dim CodigoEspecificoDaSerie40 As String
        Dim BDConexao As New OleDb.OleDbConnection
        Dim CMD As New OleDb.OleDbCommand
        Dim leitor As OleDb.OleDbDataReader
        '________________________________________
        BDConexao.ConnectionString = String_de_conexao_local80
        BDConexao.Open()
        '_________________________________________
        CodigoEspecificoDaSerie40 = ""
        ' The origin is upper-cased first, as in ACTUALIZAR_UMA_SERIE, so "p" matches "P"; any
        ' other value falls through to the application column.
        Origem_P_ou_M_ou_I50 = UCase(Origem_P_ou_M_ou_I50)
        If Origem_P_ou_M_ou_I50 = "P" Then
            CodigoEspecificoDaSerie40 = "CodigoSerieAplicacao"
        ElseIf Origem_P_ou_M_ou_I50 = "M" Then
            CodigoEspecificoDaSerie40 = "CodigoSerieManual"
        ElseIf Origem_P_ou_M_ou_I50 = "I" Then
            CodigoEspecificoDaSerie40 = "CodigoSerieIntegrado"
        Else
            CodigoEspecificoDaSerie40 = "CodigoSerieAplicacao"
        End If
        '_______________________________________
        Dim F10 As String = "SELECT "
        ' Placeholders can only carry values, so the column name is concatenated into the SQL. It
        ' is always one of the three literals chosen above.
        Dim F20 As String = CodigoEspecificoDaSerie40
        Dim F30 As String = " FROM tb100TiposDocAGT WHERE CodigoTipoDocumento = ?"
        Dim Formulacao40 As String = F10 & F20 & F30
        '___________________________
        CMD.CommandText = Formulacao40
        CMD.CommandType = CommandType.Text
        CMD.Connection = BDConexao
        ' OleDb binds ? placeholders by position and ignores the parameter name, so the name is
        ' only a label. A Nothing code is sent as an empty string.
        CMD.Parameters.AddWithValue("@CodigoTipoDocumento", If(CodigoTipoDocumento50, ""))
        '______
        leitor = CMD.ExecuteReader()
        Dim Resultado40 As String
        Try
            ' The Boolean from Read is not checked. With no matching row, or a DBNull value,
            ' GetString raises an exception, and the Finally still closes the connection before it
            ' propagates.
            leitor.Read()
            Resultado40 = leitor.GetString(0)
        Finally
            BDConexao.Close()
        End Try
        Return Resultado40
    End Function



    ''' <summary>
    ''' Overwrites all three series codes of one document type in a single UPDATE. It returns True
    ''' only when exactly one row changed, so an unknown code (0 rows) and a duplicated key (2 rows)
    ''' both give False.
    ''' </summary>
    Public Function ACTUALIZAR_SO_O_CODIGO_DA_SERIE_DO_TIPO_DE_DOCUMENTO(ByVal CodigoTipoDocumento50 As String, ByVal Serie_Aplicacao50 As String, ByVal Serie_Manual50 As String, ByVal Serie_Integrado50 As String) As Boolean
        Dim BDConexao As New OleDb.OleDbConnection
        Dim CMD As New OleDb.OleDbCommand
        Dim leitor As OleDb.OleDbDataReader
        Dim RecordsAffect As Integer
        '___________________________________________________________
        BDConexao.ConnectionString = String_de_conexao_local80
        BDConexao.Open()
        '__________________________________________________________
        Dim Condicao As String = " WHERE CodigoTipoDocumento = ?"
        '______________________________________________________________________________________
        Dim Formulacao40 As String = "UPDATE tb100TiposDocAGT SET CodigoSerieAplicacao = ?, CodigoSerieManual = ?, CodigoSerieIntegrado = ?" & Condicao & ""
        '_______________________________________
        CMD.CommandText = Formulacao40
        CMD.CommandType = CommandType.Text
        CMD.Connection = BDConexao
        ' Parameters are added in placeholder order, three SET values and then the WHERE key.
        ' Swapping them would write the key into a series column.
        CMD.Parameters.AddWithValue("@CodigoSerieAplicacao", If(Serie_Aplicacao50, ""))
        CMD.Parameters.AddWithValue("@CodigoSerieManual", If(Serie_Manual50, ""))
        CMD.Parameters.AddWithValue("@CodigoSerieIntegrado", If(Serie_Integrado50, ""))
        CMD.Parameters.AddWithValue("@CodigoTipoDocumento", If(CodigoTipoDocumento50, ""))
        '_____________________________________
        leitor = CMD.ExecuteReader()
        ' The UPDATE runs through ExecuteReader, and RecordsAffected then gives the number of rows
        ' it changed.
        RecordsAffect = leitor.RecordsAffected
        BDConexao.Close()
        '_______________________________________________
        If RecordsAffect = 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Inserts a new document type with Excluido set to False and returns its generated code.
    ''' Numeracao comes from Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO, which is called before this
    ''' method opens its own connection.
    ''' </summary>
    Public Function ADICIONAR(ByVal Serie_Aplicacao50 As String, ByVal Serie_Manual50 As String, ByVal Serie_Integrado50 As String, ByVal Designacao50 As String, ByVal Apelido50 As String, ByVal Modulo50 As String, ByVal Comentario50 As String, Modelo_da_Factura50 As String) As String
        Dim Numeracao30 As Int32
        Dim CodigoTipoDocumento30 As String
        ' The code that follows is "td" joined to this number, e.g. 42 gives "td42", so the key
        ' tracks Numeracao.
        Numeracao30 = Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb100TiposDocAGT", "Numeracao")
        '______________________________________
        CodigoTipoDocumento30 = "td" & Numeracao30
        '______________________________________
        Dim BDConexao As New OleDb.OleDbConnection
        Dim CMD As New OleDb.OleDbCommand
        Dim leitor As OleDb.OleDbDataReader
        '________________________________________
        BDConexao.ConnectionString = String_de_conexao_local80
        BDConexao.Open()
        '_______________________________________
        Dim F10 As String = "Numeracao, CodigoTipoDocumento, Designacao, Apelido, Modulo, Comentario, Excluido, CodigoSerieAplicacao, CodigoSerieManual, CodigoSerieIntegrado, ModeloDaFactura"
        '_________________________________________
        Dim F20 As String
        Dim F30 As String
        Dim f35 As String
        Dim F40 As String
        '_______________________________________
        F20 = "" & Numeracao30 & ", ?, ?, ?,"
        ' Numeracao goes into the SQL as a literal and Excluido as False, which leaves nine
        ' placeholders: code, designation, nickname, module, comment, the three series and the
        ' invoice model. The nine parameters below are added in exactly that order.
        F30 = "?, ?, False, ?, ?, ?, ?"
        f35 = ""
        F40 = F20 & F30 & f35
        '_____________________________________
        Dim txtsql As String = "INSERT INTO tb100TiposDocAGT (" & F10 & ") VALUES (" & F40 & ")"
        '______________________________
        CMD.CommandText = txtsql
        CMD.CommandType = CommandType.Text
        CMD.Connection = BDConexao
        CMD.Parameters.AddWithValue("@CodigoTipoDocumento", If(CodigoTipoDocumento30, ""))
        CMD.Parameters.AddWithValue("@Designacao", If(Designacao50, ""))
        CMD.Parameters.AddWithValue("@Apelido", If(Apelido50, ""))
        CMD.Parameters.AddWithValue("@Modulo", If(Modulo50, ""))
        CMD.Parameters.AddWithValue("@Comentario", If(Comentario50, ""))
        CMD.Parameters.AddWithValue("@CodigoSerieAplicacao", If(Serie_Aplicacao50, ""))
        CMD.Parameters.AddWithValue("@CodigoSerieManual", If(Serie_Manual50, ""))
        CMD.Parameters.AddWithValue("@CodigoSerieIntegrado", If(Serie_Integrado50, ""))
        CMD.Parameters.AddWithValue("@ModeloDaFactura", If(Modelo_da_Factura50, ""))
        '_____________________________________________
        leitor = CMD.ExecuteReader()
        ' The reader is not inspected, so the new code is returned whenever ExecuteReader does not
        ' throw.
        BDConexao.Close()
        Return CodigoTipoDocumento30
    End Function

    ''' <summary>
    ''' Rewrites every editable column of one document type, keyed by Codigo_Tipo50, and leaves
    ''' Numeracao, CodigoTipoDocumento and Excluido unchanged. It returns True only when exactly one
    ''' row changed.
    ''' </summary>
    Public Function Actualiar(ByVal Serie_Aplicacao50 As String, ByVal Serie_Manual50 As String, ByVal Serie_Integrado50 As String, ByVal Codigo_Tipo50 As String, ByVal Designacao50 As String, ByVal Apelido50 As String, ByVal Modulo50 As String, ByVal Comentario50 As String, Modelo_da_Factura50 As String) As Boolean
        Dim BDConexao As New OleDb.OleDbConnection
        Dim CMD As New OleDb.OleDbCommand
        Dim leitor As OleDb.OleDbDataReader
        Dim RecordsAffect As Integer
        'Actualizar
        BDConexao.ConnectionString = String_de_conexao_local80
        BDConexao.Open()
        '__________________________
        Dim F1 As String = "Designacao = ?, Apelido = ?,"
        Dim F2 As String = "Modulo = ?, Comentario = ?, CodigoSerieAplicacao = ?, CodigoSerieManual = ?, CodigoSerieIntegrado = ?, ModeloDaFactura = ?"
        Dim F3 As String = F1 & F2
        Dim F4 As String = "UPDATE tb100TiposDocAGT SET " & F3 & " WHERE CodigoTipoDocumento = ?"
        '____________________________________
        CMD.CommandText = F4
        CMD.CommandType = CommandType.Text
        CMD.Connection = BDConexao
        ' The signature lists the series first, but the SQL puts them after Comentario. Parameters
        ' therefore follow the SQL order, with the key last, because OleDb matches them by
        ' position.
        CMD.Parameters.AddWithValue("@Designacao", If(Designacao50, ""))
        CMD.Parameters.AddWithValue("@Apelido", If(Apelido50, ""))
        CMD.Parameters.AddWithValue("@Modulo", If(Modulo50, ""))
        CMD.Parameters.AddWithValue("@Comentario", If(Comentario50, ""))
        CMD.Parameters.AddWithValue("@CodigoSerieAplicacao", If(Serie_Aplicacao50, ""))
        CMD.Parameters.AddWithValue("@CodigoSerieManual", If(Serie_Manual50, ""))
        CMD.Parameters.AddWithValue("@CodigoSerieIntegrado", If(Serie_Integrado50, ""))
        CMD.Parameters.AddWithValue("@ModeloDaFactura", If(Modelo_da_Factura50, ""))
        CMD.Parameters.AddWithValue("@CodigoTipoDocumento", If(Codigo_Tipo50, ""))
        '______-
        leitor = CMD.ExecuteReader()
        RecordsAffect = leitor.RecordsAffected
        BDConexao.Close()
        If RecordsAffect = 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Sets only one of the three series columns, chosen by the origin letter after upper-casing,
    ''' e.g. "m" writes CodigoSerieManual. It returns True only when exactly one row changed.
    ''' </summary>
    Public Function ACTUALIZAR_UMA_SERIE(ByVal IdTipoDoc50 As String, ByVal Origem_P_M_I50 As String, ByVal ValorSerie50 As String) As Boolean
        Dim NomeCampoDestino30 As String
        Dim TxtSQL As String
        NomeCampoDestino30 = ""
        '______________________
        If UCase(Origem_P_M_I50) = "P" Then
            NomeCampoDestino30 = "CodigoSerieAplicacao"
        ElseIf UCase(Origem_P_M_I50) = "M" Then
            NomeCampoDestino30 = "CodigoSerieManual"
        ElseIf UCase(Origem_P_M_I50) = "I" Then
            NomeCampoDestino30 = "CodigoSerieIntegrado"
        Else
            ' An unknown letter still writes the application column, but first shows a modal error
            ' box that blocks until the user clicks OK.
            NomeCampoDestino30 = "CodigoSerieAplicacao"
            Dim Texto40 As String = "A origem (Aplicação/Manual/Integrado) não foi definida" & (ControlChars.NewLine) & "Contacte o desenvolvedor da aplicação!"
            MessageBox.Show(Texto40, "Notificação", (MessageBoxButtons.OK), (MessageBoxIcon.Error))
        End If
        '___________________________
        Dim BDConexao As New OleDb.OleDbConnection
        Dim CMD As New OleDb.OleDbCommand
        Dim leitor As OleDb.OleDbDataReader
        Dim RecordsAffect As Integer
        '___________________________________________________________
        BDConexao.ConnectionString = String_de_conexao_local80
        BDConexao.Open()
        Dim condicao As String
        condicao = " WHERE CodigoTipoDocumento = ?"
        Dim F1 As String = "UPDATE tb100TiposDocAGT SET "
        Dim F2 As String = ""
        ' Only the chosen column name is concatenated. The value and the key go in as the first
        ' and second parameters.
        Dim F3 As String = NomeCampoDestino30 & " = ?"
        Dim F4 As String = F2 & F3
        '___________________________________________________
        TxtSQL = F1 & F4 & "" & condicao & ""
        '_______________________________________
        CMD.CommandText = TxtSQL
        CMD.CommandType = CommandType.Text
        CMD.Connection = BDConexao
        CMD.Parameters.AddWithValue("@ValorSerie", If(ValorSerie50, ""))
        CMD.Parameters.AddWithValue("@CodigoTipoDocumento", If(IdTipoDoc50, ""))
        '_____________________________________
        leitor = CMD.ExecuteReader()
        RecordsAffect = leitor.RecordsAffected
        BDConexao.Close()
        '_______________________________________________
        If RecordsAffect = 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' This UPDATE has no WHERE clause, so it changes every row in the table, deleted ones
    ''' included. The application series gets the parameter, and the manual and integrated series
    ''' both get the literal text '0'.
    ''' </summary>
    Public Function ATRIBUIR_SERIE_A_TODOS_DOCUMENTOS_so_P(ByVal Serie_Aplicacao50 As String) As Boolean
        Dim BDConexao As New OleDb.OleDbConnection
        Dim CMD As New OleDb.OleDbCommand
        Dim leitor As OleDb.OleDbDataReader
        Dim RecordsAffect As Integer
        '________
        Dim txtError34 As String = "0"
        '_______________________________________
        BDConexao.ConnectionString = String_de_conexao_local80
        BDConexao.Open()
        ' txtError34 is embedded as a quoted literal, so the application series is the only
        ' placeholder and only one parameter is added.
        Dim A1 As String = "CodigoSerieAplicacao = ?, CodigoSerieManual = '" & txtError34 & "',"
        Dim A2 As String = "CodigoSerieIntegrado = '" & txtError34 & "'"
        Dim A3 As String = A1 & A2
        Dim TxtSQL As String = "UPDATE tb100TiposDocAGT SET " & A3 & ""
        '____________________________
        CMD.CommandText = TxtSQL
        CMD.CommandType = CommandType.Text
        CMD.Connection = BDConexao
        CMD.Parameters.AddWithValue("@CodigoSerieAplicacao", If(Serie_Aplicacao50, ""))
        'Vai Executar
        leitor = CMD.ExecuteReader()
        ' Unlike the single-row updates, any positive count means success, because every row is
        ' meant to change. An empty table gives False.
        RecordsAffect = leitor.RecordsAffected
        BDConexao.Close()
        '_______________________________________________
        If RecordsAffect > 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Soft delete: the row stays in the table with Excluido set to True.
    ''' LISTAR_TODOS_TIPOS_DE_DOCUMENTO then stops returning it, while the lookups by code or by
    ''' name still find it.
    ''' </summary>
    Public Function EXCLUIR(ByVal Codigo_Tipo50 As String) As Boolean
        Dim BDConexao As New OleDb.OleDbConnection
        Dim CMD As New OleDb.OleDbCommand
        Dim leitor As OleDb.OleDbDataReader
        Dim RecordsAffect As Integer
        '____________________________________________________
        BDConexao.ConnectionString = String_de_conexao_local80
        BDConexao.Open()
        '__________________________
        Dim F As String = "UPDATE tb100TiposDocAGT SET Excluido = True WHERE CodigoTipoDocumento = ?"
        '__________________________________
        CMD.CommandText = F
        CMD.CommandType = CommandType.Text
        CMD.Connection = BDConexao
        CMD.Parameters.AddWithValue("@CodigoTipoDocumento", If(Codigo_Tipo50, ""))
        '_______________________
        leitor = CMD.ExecuteReader()
        RecordsAffect = leitor.RecordsAffected
        BDConexao.Close()
        '____________________
        If RecordsAffect = 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Returns the CodigoTipoDocumento of the first row whose Designacao equals the given name. If
    ''' several rows share that name, the database decides which one comes first.
    ''' </summary>
    Public Function BUSCAR_CODIGO_DE_UM_SERVICO_POR_NOME(ByVal Nome_Produto50 As String) As String
        Dim BDConexao As New OleDb.OleDbConnection
        Dim CMD As New OleDb.OleDbCommand
        Dim leitor As OleDb.OleDbDataReader
        '_______________________________________-
        BDConexao.ConnectionString = String_de_conexao_local80
        BDConexao.Open()
        Dim FL As String
        FL = "SELECT CodigoTipoDocumento FROM tb100TiposDocAGT WHERE Designacao = ?"
        '______________________
        CMD.CommandText = FL
        CMD.CommandType = CommandType.Text
        CMD.Connection = BDConexao
        CMD.Parameters.AddWithValue("@Designacao", If(Nome_Produto50, ""))
        'Vai Executar
        leitor = CMD.ExecuteReader()
        Dim Cod As String
        Try
            ' With no match, or a DBNull value, the GetString that follows throws, and the Finally
            ' closes the connection.
            leitor.Read()
            Cod = leitor.GetString(0)
        Finally
            BDConexao.Close()
        End Try
        '_______________________________________
        Return Cod
    End Function

    ''' <summary>
    ''' Builds a new instance with the same connection string from the row that has the given code.
    ''' Numeracao and ModeloDaFactura are not selected, so those values are not set.
    ''' </summary>
    Public Function BUSCAR_UM_SERVICO_POR_CODIGO(ByVal Codigo_do_Servico50 As String) As TiposDeDocumentos555
        Dim BDConexao As New OleDb.OleDbConnection
        Dim CMD As New OleDb.OleDbCommand
        Dim leitor As OleDb.OleDbDataReader
        '_____________________________________
        BDConexao.ConnectionString = String_de_conexao_local80
        BDConexao.Open()
        Dim T1, T2, T3 As String
        T1 = "TD.CodigoTipoDocumento, TD.Designacao, TD.Apelido,"
        T2 = "TD.Modulo, TD.Comentario, TD.CodigoSerieAplicacao, TD.CodigoSerieManual, TD.CodigoSerieIntegrado"
        T3 = T1 & T2
        Dim F3, F4 As String
        F4 = ""
        F3 = "TD.CodigoTipoDocumento = ?"
        Dim B234 As String
        B234 = "tb100TiposDocAGT AS TD"
        Dim FL As String = "SELECT " & T3 & " FROM " & B234 & " where " & F3 & "" & F4 & ""
        '__________________________________-
        CMD.CommandText = FL
        CMD.CommandType = CommandType.Text
        CMD.Connection = BDConexao
        CMD.Parameters.AddWithValue("@CodigoTipoDocumento", If(Codigo_do_Servico50, ""))
        'executar
        leitor = CMD.ExecuteReader()
        '_______________________________________
        Dim Fic70 As New TiposDeDocumentos555(String_de_conexao_local80)
        Try
            ' If no row matches, the first GetString throws, so the caller never receives a
            ' half-filled object.
            leitor.Read()
            Fic70.Codigo_Tipo = leitor.GetString(0)
            Fic70.Nome = leitor.GetString(1)
            Fic70.Apelido = leitor.GetString(2)
            Fic70.Modulo = leitor.GetString(3)
            Fic70.Comentario = leitor.GetString(4)
            Fic70.Codigo_da_serie_Aplicacao = leitor.GetString(5)
            Fic70.Codigo_da_serie_Manual = leitor.GetString(6)
            Fic70.Codigo_da_serie_Integrado = leitor.GetString(7)
        Finally
            BDConexao.Close()
        End Try
        '_______________________________________
        Return Fic70
    End Function

    ''' <summary>
    ''' Returns every row not flagged Excluido. When So_quero_ver_os_sem_serie_em_dia50 is True,
    ''' only rows whose series are not all up to date are kept.
    ''' </summary>
    Public Function LISTAR_TODOS_TIPOS_DE_DOCUMENTO(ByVal So_quero_ver_os_sem_serie_em_dia50 As Boolean, ByVal UsaManual50 As Boolean, ByVal UsaIntegrado50 As Boolean) As List(Of TiposDeDocumentos555)
        ' TP is used only for the series check. That check opens a second connection for each row
        ' while this reader is still open.
        Dim TP As New TiposDeDocumentos555(String_de_conexao_local80)
        Dim BDConexao As New OleDb.OleDbConnection
        Dim CMD As New OleDb.OleDbCommand
        Dim leitor As OleDb.OleDbDataReader
        BDConexao.ConnectionString = String_de_conexao_local80
        BDConexao.Open()
        Dim T1, T2, T3 As String
        T1 = "TD.CodigoTipoDocumento, TD.Designacao, TD.Apelido,"
        T2 = "TD.Modulo, TD.Comentario, TD.CodigoSerieAplicacao, TD.CodigoSerieManual, TD.CodigoSerieIntegrado"
        T3 = T1 & T2
        Dim F44 As String
        Dim B33 As String
        B33 = "tb100TiposDocAGT AS TD"
        F44 = "" & "TD.Excluido = False" & ""
        Dim FL As String = "SELECT " & T3 & " FROM " & B33 & " where " & F44 & ""
        '__________________________________-
        CMD.CommandText = FL
        CMD.CommandType = CommandType.Text
        CMD.Connection = BDConexao
        'executar
        leitor = CMD.ExecuteReader()
        Dim Lista As New List(Of TiposDeDocumentos555)
        ' Counts the rows read, not the rows added to the list.
        Dim Contaigem As Integer = 0
        Try
        Do While leitor.Read = True
            Contaigem += 1
            '___________________________________________________________________________
            Dim Fic As New TiposDeDocumentos555(String_de_conexao_local80)
            Fic.Codigo_Tipo = leitor.GetString(0)
            Fic.Nome = leitor.GetString(1)
            Fic.Apelido = leitor.GetString(2)
            Fic.Modulo = leitor.GetString(3)
            Fic.Comentario = leitor.GetString(4)
            Fic.Codigo_da_serie_Aplicacao = leitor.GetString(5)
            Fic.Codigo_da_serie_Manual = leitor.GetString(6)
            Fic.Codigo_da_serie_Integrado = leitor.GetString(7)
            '_____________________________________________________________________________________

            Dim sdc As Boolean
            ' The check runs for every row, even when the filter flag is False and its result is
            ' ignored. With the flag True, a row whose check returns True is skipped.
            sdc = TP.ESTE_DOCUMENTO_TEM_TODAS_SERIES_EM_DIA1(Fic.Codigo_Tipo, UsaManual50, UsaIntegrado50)
            If So_quero_ver_os_sem_serie_em_dia50 = False Then
                Lista.Add(Fic)
            ElseIf Not sdc Then
                Lista.Add(Fic)
            End If

        Loop
        Finally
            BDConexao.Close()
        End Try
        Return Lista
    End Function

    ''' <summary>
    ''' Works the other way from BUSCAR_CODIGO_DE_UM_SERVICO_POR_NOME: it returns the Designacao for
    ''' a code, and it throws the same way when no row matches.
    ''' </summary>
    Public Function BUSCAR_NOME_DE_UM_SERVICO(ByVal Codigo_Tipo50 As String) As String
        Dim BDConexao As New OleDb.OleDbConnection
        Dim CMD As New OleDb.OleDbCommand
        Dim leitor As OleDb.OleDbDataReader
        '_______________________________________-
        BDConexao.ConnectionString = String_de_conexao_local80
        BDConexao.Open()
        Dim FL As String
        FL = "SELECT Designacao FROM tb100TiposDocAGT WHERE CodigoTipoDocumento = ?"
        '______________________
        CMD.CommandText = FL
        CMD.CommandType = CommandType.Text
        CMD.Connection = BDConexao
        CMD.Parameters.AddWithValue("@CodigoTipoDocumento", If(Codigo_Tipo50, ""))
        'Vai Executar
        leitor = CMD.ExecuteReader()
        Dim Nome As String
        Try
            leitor.Read()
            Nome = leitor.GetString(0)
        Finally
            BDConexao.Close()
        End Try
        '_______________________________________
        Return Nome
    End Function

    ''' <summary>
    ''' Reports whether a document type's series are current. The application series always counts,
    ''' and the manual and integrated series count only when their Usa flag is True.
    ''' </summary>
    Public Function ESTE_DOCUMENTO_TEM_TODAS_SERIES_EM_DIA1(ByVal Id_tipo_Doc50 As String, ByVal UsaSerieManual50 As Boolean, ByVal UsaSerieIntegral50 As Boolean) As Boolean
        Dim Result As Boolean
        Dim Serie20 As New SerieDeDocumento(String_de_conexao_local80)
        Dim BDConexao As New OleDb.OleDbConnection
        Dim CMD As New OleDb.OleDbCommand
        Dim leitor As OleDb.OleDbDataReader
        BDConexao.ConnectionString = String_de_conexao_local80
        BDConexao.Open()
        '________________________________________
        Dim F As String
        Dim T As String
        F = "CodigoSerieAplicacao, CodigoSerieManual, CodigoSerieIntegrado"
        T = "tb100TiposDocAGT"
        Dim F30 As String = "CodigoTipoDocumento = ?"
        Dim FL As String = "SELECT " & F & " FROM " & T & " where " & F30 & ""
        '__________________________________-
        CMD.CommandText = FL
        CMD.CommandType = CommandType.Text
        CMD.Connection = BDConexao
        CMD.Parameters.AddWithValue("@CodigoTipoDocumento", If(Id_tipo_Doc50, ""))
        'Vai Executar
        leitor = CMD.ExecuteReader()
        'ID da Serie/
        Dim Codigo_Apli_30 As String
        Dim Codigo_Manu_30 As String
        Dim Codigo_Inte_30 As String
        Try
            leitor.Read()
            ' All three codes are read and the connection is closed before SerieDeDocumento is
            ' asked about them.
            Codigo_Apli_30 = leitor.GetString(0)
            Codigo_Manu_30 = leitor.GetString(1)
            Codigo_Inte_30 = leitor.GetString(2)
        Finally
            BDConexao.Close()
        End Try
        Dim S1, S2, S3 As Boolean
        S1 = Serie20.ESTA_SERIE_ESTA_EM_DIA(Codigo_Apli_30)
        ' VB's Or does not short-circuit, so ESTA_SERIE_ESTA_EM_DIA runs for all three codes even
        ' when a flag makes its result irrelevant. Example: application current, manual not
        ' current with UsaSerieManual50 False, and integrated current gives True And True And
        ' True, so True.
        S2 = Serie20.ESTA_SERIE_ESTA_EM_DIA(Codigo_Manu_30) Or (UsaSerieManual50 = False)
        S3 = Serie20.ESTA_SERIE_ESTA_EM_DIA(Codigo_Inte_30) Or (UsaSerieIntegral50 = False)
        '_______________________________________
        Result = S1 And S2 And S3
        Return Result
    End Function

    ''' <summary>
    ''' Returns the distinct values of one named column across all rows, deleted ones included.
    ''' </summary>
    Public Function LISTAR_UM_ATRIBUTO_STRING(ByVal Atributo50 As String) As List(Of String)
        Dim NomeColuna30 As String = Nothing
        For Each Coluna As String In Colunas_da_tabela
            ' The match trims the input and ignores case, and the array's own spelling is kept,
            ' e.g. " apelido " becomes Apelido. An unknown name throws ArgumentException before
            ' any connection opens.
            If String.Equals(Coluna, If(Atributo50, "").Trim(), StringComparison.OrdinalIgnoreCase) Then
                NomeColuna30 = Coluna
                Exit For
            End If
        Next
        If NomeColuna30 Is Nothing Then
            Throw New ArgumentException("Atributo desconhecido: " & Atributo50, "Atributo50")
        End If
        Dim BDConexao As New OleDb.OleDbConnection
        Dim CMD As New OleDb.OleDbCommand
        Dim leitor As OleDb.OleDbDataReader
        'OPEN
        BDConexao.ConnectionString = String_de_conexao_local80
        BDConexao.Open()
        '_____________________________
        Dim FL As String
        ' The column name can be concatenated here because it was taken from Colunas_da_tabela.
        FL = "SELECT distiNct " & NomeColuna30 & " FROM tb100TiposDocAGT"
        'Vai Fazer os comando
        CMD.CommandText = FL
        CMD.CommandType = CommandType.Text
        CMD.Connection = BDConexao
        'Vai Executar
        leitor = CMD.ExecuteReader()
        '_______________________________
        Dim Lista As New List(Of String)
        Dim E As String
        Do While (leitor.Read())
            ' Item returns an Object, and assigning it to a String converts non-text columns, e.g.
            ' a Numeracao of 3 becomes "3" and Excluido becomes "True" or "False".
            E = leitor.Item(0)
            Lista.Add(E)
        Loop
        BDConexao.Close()
        '__________________________________________-
        Return Lista
    End Function

#End Region

End Class
