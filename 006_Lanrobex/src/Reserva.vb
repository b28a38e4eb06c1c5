' Reserva is both the record for one room reservation and the data-access helper that reads and
' writes the tb17Reservas table through OLE DB, using the connection string passed to its
' constructor. Each method opens its own connection, runs one command whose "?" placeholders are
' bound by position in the order the parameters are added, and closes it again.
' LISTAR_TODAS_RESERVAS gets matching reservation codes and builds each full record through
' BUSCAR_UMA_RESERVA_POR_CODIGO. ADICIONAR_UMA_RESERVA numbers and inserts a row, then asks
' Quarto14 to mark the room. EXISTE_UMA_SERERVA_NESTA_DATA counts overlapping bookings and, on a
' hit, reuses its own filter text in BUSCAR_UMA_RESERVA_RESUMIDA to fetch the clashing booking.
' The bulk delete methods count rows first and report success only if the delete removes exactly
' that many.
Imports System.Windows.Forms

Public Class Reserva

    Public Property NumeroOrdem As Integer

    Public Property CodigoQuarto As String
    Public Property CodigoCategoriaQuarto As String
    Public Property CodigoServicoGeral As String
    Public Property CodigoServicoQuarto As String
    Public Property CodigoReserva As String
    Public Property CodigoCliente As String
    Public Property Designacao As String
    Public Property NomeCategoria As String
    Public Property Comentario As String

    Public Property PrecoTotalDaReserva As Double
    Public Property ValorAdiantado As Double
    Public Property FoiExcluido As Boolean

    ''' <summary>
    ''' Holds the raw one-letter value of the EstadoDaReserva column, while EstadoFormatadoPT holds
    ''' the word derived from it in BUSCAR_UMA_RESERVA_POR_CODIGO.
    ''' </summary>
    Public Property EstadoDaReservaPT As String
    Public Property EstadoFormatadoPT As String

    Public Property NomeServico As String
    Public Property NomeCliente As String

    Public Property DataHoraEntrada As Date
    Public Property DataHoraSaida As Date
    Public Property TempoEmHoras As Double
    Public Property DataRegisto As Date
    Public Property DataHoraRegisto As Date
    Public Property NomeQuarto As String
    Public Property CodigoVendaAGT As String

    ''' <summary>
    ''' Set only by the constructor and read by every query method, so the instance cannot reach the
    ''' database unless it was built with a working connection string.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    ''' <summary>
    ''' Every Reserva that a lookup creates gets this same string, so returned records can run
    ''' further queries against the same database.
    ''' </summary>
    Public Sub New(String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ''' <summary>
    ''' Joins the reservation with its client, room service and room, then fills a new Reserva from
    ''' the first row only. If no row matches, or any of the three joined rows is missing, Read
    ''' finds nothing and the field reads throw. The Finally block closes the connection on success
    ''' and on any exception.
    ''' </summary>
    Public Function BUSCAR_UMA_RESERVA_POR_CODIGO(IdReserva50 As String) As Reserva

        Dim _OleDbConnection As New OleDb.OleDbConnection
        Dim _OleDbCommand As New OleDb.OleDbCommand

        _OleDbConnection.ConnectionString = Me.String_de_conexao_local80
        _OleDbConnection.Open()
        Try

        Dim select_1 As String
        Dim select_2 As String
        Dim select_3 As String
        Dim select_4 As String
        Dim select_5 As String
        Dim select_6 As String
        Dim select_7 As String
        Dim select_8 As String
        Dim select_9 As String

        ' The column order across these fragments sets the reader positions 0 to 20 used below, so
        ' inserting or reordering a column shifts every Item(n) assignment.
        select_1 = "S.CodigoQuarto, S.CodigoServicoDoQuarto, S.CodigoCliente, S.DataRegisto,"
        select_2 = "S.DataHoraRegisto, S.TempoEmHoras, S.DataHoraEntrada, S.DataHoraSaida,"
        select_3 = "S.CodigoDocumentoAGT, S.EstadoDaReserva, S.ValorTotal, S.ValorAdiantado, S.Comentario, S.Excluido,"
        ' Every fragment except the last non-empty one ends with a comma, so the joined text forms
        ' a valid column list. A new fragment must keep that pattern.
        select_4 = ""

        select_5 = "C.Designacao,"

        select_6 = "D.CodigoCategoriaQuarto, D.CodigoServico, D.DesignacaoDoServico, D.PrecoDeVendaSemIva, D.TempoEmHoras,"
        select_7 = "Q.Designacao"

        select_8 = select_1 & select_2 & select_3 & select_4 & select_5 & select_6 & select_7

        Dim where_1 As String
        Dim where_2 As String
        Dim where_3 As String

        ' The joins are written as WHERE equalities, so they act as inner joins: a reservation
        ' missing its client, room service or room produces no row.
        where_1 = "S.CodigoCliente = C.CodigoCliente"
        where_2 = " AND S.CodigoServicoDoQuarto = D.CodigoServicoDoQuarto AND S.CodigoQuarto = Q.CodigoQuarto"
        ' This is the only placeholder in the query, and the reservation code is bound to it
        ' below.
        where_3 = " AND S.CodigoReserva = ?"

        Dim where_4 As String
        where_4 = " WHERE " & where_1 & where_2 & where_3


        select_9 = "SELECT " & select_8 & " FROM tb17Reservas AS S, tb01Clientes AS C, tb17ServicosDoQuarto AS D, tb17Quartos as Q" & where_4 & ""
        _OleDbCommand.CommandText = select_9
        _OleDbCommand.CommandType = CommandType.Text
        _OleDbCommand.Connection = _OleDbConnection
        _OleDbCommand.Parameters.AddWithValue("?", IdReserva50)
        Dim _OleDbDataReader As OleDb.OleDbDataReader
        _OleDbDataReader = _OleDbCommand.ExecuteReader
        ' The result of Read is not checked. With an empty result the first Item call below
        ' throws, and the Finally still closes the connection.
        _OleDbDataReader.Read()


        ' The returned object is a new instance carrying the same connection string, not this
        ' helper instance.
        Dim Reserva As New Reserva(Me.String_de_conexao_local80)


        Reserva.CodigoReserva = IdReserva50
        ' Item returns Object and each assignment relies on VB's implicit conversion. A NULL in
        ' any selected column arrives as DBNull, which fails to convert to String, Date, Double or
        ' Boolean.
        Reserva.CodigoQuarto = _OleDbDataReader.Item(0)
        Reserva.CodigoServicoQuarto = _OleDbDataReader.Item(1)
        Reserva.CodigoCliente = _OleDbDataReader.Item(2)
        Reserva.DataRegisto = _OleDbDataReader.Item(3)
        Reserva.DataHoraRegisto = _OleDbDataReader.Item(4)
        Reserva.TempoEmHoras = _OleDbDataReader.Item(5)
        Reserva.DataHoraEntrada = _OleDbDataReader.Item(6)
        Reserva.DataHoraSaida = _OleDbDataReader.Item(7)
        Reserva.CodigoVendaAGT = _OleDbDataReader.Item(8)
        Reserva.EstadoDaReservaPT = _OleDbDataReader.Item(9)
        Reserva.PrecoTotalDaReserva = _OleDbDataReader.Item(10)
        Reserva.ValorAdiantado = _OleDbDataReader.Item(11)
        Reserva.Comentario = _OleDbDataReader.Item(12)
        Reserva.FoiExcluido = _OleDbDataReader.Item(13)
        Reserva.NomeCliente = _OleDbDataReader.Item(14)
        Reserva.CodigoCategoriaQuarto = _OleDbDataReader.Item(15)
        Reserva.CodigoServicoGeral = _OleDbDataReader.Item(16)
        Reserva.NomeServico = _OleDbDataReader.Item(17)
        Dim TempoEmHorasDoServico As Double = _OleDbDataReader.Item(18)
        Dim Quantidade As Integer = _OleDbDataReader.Item(19)
        Reserva.NomeQuarto = _OleDbDataReader.Item(20)

        ' For example, "C" becomes "Cancelado". Any value other than P, C or E, including an empty
        ' string, falls through to "Expirado". New rows from ADICIONAR_UMA_RESERVA start as "P".
        If Reserva.EstadoDaReservaPT = "P" Then
            Reserva.EstadoFormatadoPT = "Pendente"
        ElseIf Reserva.EstadoDaReservaPT = "C" Then
            Reserva.EstadoFormatadoPT = "Cancelado"
        ElseIf Reserva.EstadoDaReservaPT = "E" Then
            Reserva.EstadoFormatadoPT = "Efectivado"
        Else
            Reserva.EstadoFormatadoPT = "Expirado"
        End If

        Return Reserva
        Finally
            _OleDbConnection.Close()
        End Try

    End Function

    ''' <summary>
    ''' Returns every reservation that is not soft-deleted, optionally limited to one room. The
    ''' codes are read first and each is then loaded by a separate BUSCAR_UMA_RESERVA_POR_CODIGO
    ''' call, so one list costs one query per reservation plus one.
    ''' </summary>
    Public Function LISTAR_TODAS_RESERVAS(IdQuarto50 As String) As List(Of Reserva)


        Dim where_1 As String
        where_1 = " WHERE Excluido = False AND CodigoQuarto = ?"
        If UCase(IdQuarto50) = "" Or UCase(IdQuarto50) = "TODOS" Or UCase(IdQuarto50) = "TUDO" Then where_1 = " WHERE Excluido = False"

        Using _OleDbConnection As New OleDb.OleDbConnection
        Dim _OleDbCommand As New OleDb.OleDbCommand

        Dim select_1 As String

        _OleDbConnection.ConnectionString = Me.String_de_conexao_local80
        _OleDbConnection.Open()
        select_1 = "SELECT CodigoReserva FROM tb17Reservas" & where_1 & ""
        _OleDbCommand.CommandText = select_1
        _OleDbCommand.CommandType = CommandType.Text
        _OleDbCommand.Connection = _OleDbConnection
        ' The parameter is added only when the filter still contains a placeholder, which keeps
        ' the number of bound values equal to the number of "?" in the text.
        If where_1.Contains("?") Then _OleDbCommand.Parameters.AddWithValue("?", IdQuarto50)
        Dim _OleDbDataReader As OleDb.OleDbDataReader
        _OleDbDataReader = _OleDbCommand.ExecuteReader
        Dim lista1 As List(Of Reserva)
        lista1 = New List(Of Reserva)
        Dim NumeroOrdem As Integer = 1

        ' This instance exists only to call the lookup. Each lookup opens a second connection
        ' while this reader stays open on the first one.
        Dim SERVICO As New Reserva(Me.String_de_conexao_local80)
        Do While _OleDbDataReader.Read
            Dim Reserva As New Reserva(Me.String_de_conexao_local80)
            ' The reservation code in column 0 is read with GetString, so it must be a text
            ' column. A reservation whose joined rows are missing makes the lookup throw and
            ' aborts the whole list.
            Dim IdServico As String = _OleDbDataReader.GetString(0) : Reserva = SERVICO.BUSCAR_UMA_RESERVA_POR_CODIGO(IdServico) : lista1.Add(Reserva)
        Loop
        ' The explicit Close covers the normal path, and the Using block disposes the connection
        ' if the loop throws.
        _OleDbConnection.Close()
        Return lista1


        End Using
    End Function

    ''' <summary>
    ''' Inserts a pending, non-deleted reservation with a newly generated code, then marks the room
    ''' as reserved through Quarto14 and returns the code. The insert is already done when the room
    ''' marking runs, so a failed marking does not undo it.
    ''' </summary>
    Public Function ADICIONAR_UMA_RESERVA(IdQuarto50 As String, IdIdServicoDoQuarto50 As String, _
                                                    IdCliente50 As String, TempoEmHorass50 As Double, _
                                                    DataHoraEntrada50 As Date, DataHoraSaida50 As Date, ValorTotal50 As Double, ValorAdiantado50 As Double, Quantidade50 As Integer) As String

        ' The value BUSCAR_NOVA_NUMERACAO gives for the Numeracao column of tb17Reservas is stored
        ' as Numeracao and also becomes the numeric part of the reservation code.
        Dim Pro_01 As Integer = Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO(Me.String_de_conexao_local80, "tb17Reservas", "Numeracao")
        Dim MomentoActual As Date = Now
        ' This is today's date at midnight and is stored as DataRegisto. MomentoActual keeps the
        ' full time for DataHoraRegisto, and MomentoActualLongTime is what the room marking
        ' receives.
        Dim MomentoActualLongDate As Date = Now.Date
        Dim MomentoActualLongTime As Date = Now
        Dim Pro_02 As String = Torvalor.Numeros.CONVERTER_NUMERO_INTEIRO_EM_STRING_E_DEFINIR_O_COMPRIMENTO(Pro_01, 6)
        ' The code is "RSV" followed by whatever the number conversion returns for Pro_01 with
        ' length 6. It is written into the row and returned to the caller.
        Dim Pro_Codigo As String = "RSV" & Pro_02


        Using _OleDbConnection As New OleDb.OleDbConnection
        Dim _OleDbCommand As New OleDb.OleDbCommand

        Dim Comando As String

        Dim valor1, valor2, valor3, valor4, valor5, valor6 As String

        Dim NumeracaoAGT As Integer = 1
        ' These fixed texts are what every new row gets in CodigoDocumentoAGT and Comentario,
        ' since the method takes neither as input.
        Dim CodigoDocumentoAGT As String = "Vazio"
        Dim Comentario As String = "Sem Comentario"

        _OleDbConnection.ConnectionString = Me.String_de_conexao_local80
        _OleDbConnection.Open()

        'Numeracao, 
        'CodigoQuarto, CodigoServicoDoQuarto, CodigoReserva, CodigoCliente, DataRegisto, DataHoraRegisto, 
        'TempoEmHoras, DataHoraEntrada, DataHoraSaida, CodigoDocumentoAGT, EstadoDaReserva, ValorTotal, 
        'ValorAdiantado, Comentario, Excluido, Quantidade


        Dim Campos001 As String
        Dim Campos002 As String
        Dim Campos003 As String
        Dim Campos004 As String
        Dim Campos005 As String
        Dim Campos006 As String
        ' The 17 column names here must stay in the same order as the 17 values assembled in
        ' valor1 to valor4.
        Campos001 = "Numeracao, CodigoQuarto, CodigoServicoDoQuarto, CodigoReserva,"
        Campos002 = "CodigoCliente, DataRegisto, DataHoraRegisto, TempoEmHoras,"
        Campos003 = "DataHoraEntrada, DataHoraSaida, CodigoDocumentoAGT,"
        Campos004 = "EstadoDaReserva, ValorTotal, ValorAdiantado, Comentario, Excluido, Quantidade"
        Campos005 = ""

        Campos006 = Campos001 & Campos002 & Campos003 & Campos004 & Campos005
        ' Only the room, room-service and client codes go through "?" placeholders, bound in that
        ' order below. The numbering and code are written directly into the SQL text.
        valor1 = "" & Pro_01 & ", ?, ?, '" & Pro_Codigo & "',"
        ' Dates and the hour count are embedded as quoted text produced by VB's default string
        ' conversion. Their written form therefore follows the machine's regional settings.
        valor2 = "?, '" & MomentoActualLongDate & "', '" & MomentoActual & "', '" & TempoEmHorass50 & "',"
        valor3 = "'" & DataHoraEntrada50 & "', '" & DataHoraSaida50 & "', '" & CodigoDocumentoAGT & "',"
        ' Every new reservation starts with state 'P' and Excluido False, so it counts in
        ' LISTAR_TODAS_RESERVAS and in overlap checks from the moment it is inserted.
        valor4 = "'P', '" & ValorTotal50 & "', '" & ValorAdiantado50 & "', '" & Comentario & "', " & "False, " & Quantidade50 & ""
        valor5 = ""
        valor6 = valor1 & valor2 & valor3 & valor4 & valor5
        Comando = "INSERT INTO tb17Reservas (" & Campos006 & ") VALUES (" & valor6 & ")"


        _OleDbCommand.CommandText = Comando
        _OleDbCommand.CommandType = CommandType.Text
        _OleDbCommand.Connection = _OleDbConnection
        _OleDbCommand.Parameters.AddWithValue("?", IdQuarto50)
        _OleDbCommand.Parameters.AddWithValue("?", IdIdServicoDoQuarto50)
        _OleDbCommand.Parameters.AddWithValue("?", IdCliente50)
        Dim _OleDbDataReader As OleDb.OleDbDataReader
        ' ExecuteReader is used for the INSERT, which runs the statement. The returned reader is
        ' not read.
        _OleDbDataReader = _OleDbCommand.ExecuteReader


        ' The connection is closed before the room marking, which Quarto14 performs with its own
        ' use of the connection string.
        _OleDbConnection.Close()

        Dim Quartinho As New Quarto14(Me.String_de_conexao_local80)
        ' The marking result is stored in a String and compared with True through VB's implicit
        ' conversion. On a mismatch the user sees a message box, but the new reservation code is
        ' still returned.
        Dim assinanado As String = Quartinho.ASSINALAR_OCUPACAO1(IdQuarto50, IdCliente50, MomentoActualLongTime, "Reservado")
        If assinanado <> True Then MessageBox.Show("A RESERVA do quarto não foi assinalada!")


        Return Pro_Codigo
        End Using
    End Function

    ''' <summary>
    ''' Sets seven columns on the rows of tb17Reservas whose CodigoQuarto equals IdAutocarro50. The
    ''' parameters are added in the same order as the placeholders: the six SET values in column
    ''' order, then the room code for the WHERE. The method returns True only when exactly one row
    ''' was changed; zero or several changed rows give False, but the update is not rolled back.
    ''' </summary>
    Public Function ACTUALIZAR_AUTOCARRO(IdCatAutocarro50 As String, IdAutocarro50 As String, Designacao50 As String, NumeroAssentos50 As String, Barcode50 As String, _
                                 Cor50 As String, Matricula50 As String, Comentario50 As String) As Boolean

        Using _OleDbConnection As New OleDb.OleDbConnection
        Dim _OleDbCommand As New OleDb.OleDbCommand
        Dim Pro_01 As String
        Dim Pro_02 As String
        Dim Pro_03 As String
        Dim Pro_04 As String
        Dim Pro_05 As String
        Dim Comando As String

        _OleDbConnection.ConnectionString = Me.String_de_conexao_local80
        _OleDbConnection.Open()


        Pro_01 = "CodigoCategoriaQuarto = ?, CodigoDeBarras = ?,"
        Pro_02 = "Designacao = ?, NumeroDeAssentos = ?,"
        Pro_03 = "Cor = ?, Matricula = ?, Comentario = ?"
        Pro_04 = "" : Pro_05 = Pro_01 & Pro_02 & Pro_03 & Pro_04
        Comando = "UPDATE tb17Reservas SET " & Pro_05 & " WHERE CodigoQuarto = ?"
        _OleDbCommand.CommandText = Comando
        _OleDbCommand.CommandType = CommandType.Text
        _OleDbCommand.Connection = _OleDbConnection
        _OleDbCommand.Parameters.AddWithValue("?", IdCatAutocarro50)
        _OleDbCommand.Parameters.AddWithValue("?", Barcode50)
        _OleDbCommand.Parameters.AddWithValue("?", Designacao50)
        _OleDbCommand.Parameters.AddWithValue("?", NumeroAssentos50)
        _OleDbCommand.Parameters.AddWithValue("?", Cor50)
        _OleDbCommand.Parameters.AddWithValue("?", Matricula50)
        _OleDbCommand.Parameters.AddWithValue("?", Comentario50)
        _OleDbCommand.Parameters.AddWithValue("?", IdAutocarro50)
        Dim _OleDbDataReader As OleDb.OleDbDataReader
        _OleDbDataReader = _OleDbCommand.ExecuteReader
        Dim Contador As Integer
        ' RecordsAffected reports how many rows the UPDATE touched, which drives the return value
        ' below.
        Contador = _OleDbDataReader.RecordsAffected


        _OleDbConnection.Close()

        If Contador = 1 Then Return True
        Return False

        End Using
    End Function

    ''' <summary>
    ''' Marks one reservation as deleted instead of removing it. After that it is left out of
    ''' LISTAR_TODAS_RESERVAS, of the overlap check, and of QUANTOS_autocarros_EXISTEM unless -1 is
    ''' passed. It is removed only by EXCLUIR_DEFINITIVAMENTE_TODOS_que_estao_na_reciclagem. Returns
    ''' True only when exactly one row was marked.
    ''' </summary>
    Public Function EXCLUIR_PARA_RECICLAGEM(IdReserva50 As String) As Boolean

        Using _OleDbConnection As New OleDb.OleDbConnection
        Dim _OleDbCommand As New OleDb.OleDbCommand
        Dim Comando As String

        _OleDbConnection.ConnectionString = Me.String_de_conexao_local80
        _OleDbConnection.Open()

        Comando = "UPDATE tb17Reservas SET Excluido = True WHERE CodigoReserva = ?"
        _OleDbCommand.CommandText = Comando
        _OleDbCommand.CommandType = CommandType.Text
        _OleDbCommand.Connection = _OleDbConnection
        _OleDbCommand.Parameters.AddWithValue("?", IdReserva50)
        Dim _OleDbDataReader As OleDb.OleDbDataReader
        _OleDbDataReader = _OleDbCommand.ExecuteReader
        Dim Contador As Integer
        Contador = _OleDbDataReader.RecordsAffected

        _OleDbConnection.Close()

        If Contador = 1 Then Return True
        Return False

        End Using
    End Function

    ''' <summary>
    ''' Physically removes the reservation with this code whether or not it is soft-deleted. Returns
    ''' True only if exactly one row was removed.
    ''' </summary>
    Public Function EXCLUIR_DEFINITIVAMENTE_POR_CODIGOxxxxx(IdAutocarro50 As String) As Boolean

        Using _OleDbConnection As New OleDb.OleDbConnection
        Dim _OleDbCommand As New OleDb.OleDbCommand
        Dim Comando As String

        _OleDbConnection.ConnectionString = Me.String_de_conexao_local80
        _OleDbConnection.Open()

        Comando = "DELETE FROM tb17Reservas WHERE CodigoReserva = ?"
        _OleDbCommand.CommandText = Comando
        _OleDbCommand.CommandType = CommandType.Text
        _OleDbCommand.Connection = _OleDbConnection
        _OleDbCommand.Parameters.AddWithValue("?", IdAutocarro50)
        Dim _OleDbDataReader As OleDb.OleDbDataReader
        _OleDbDataReader = _OleDbCommand.ExecuteReader
        Dim Contador As Integer
        Contador = _OleDbDataReader.RecordsAffected

        _OleDbConnection.Close()

        If Contador = 1 Then Return True
        Return False

        End Using
    End Function

    ''' <summary>
    ''' The count includes soft-deleted rows (argument -1) so that it matches a DELETE with no
    ''' WHERE. The count and the delete run on separate connections, so a row added or removed in
    ''' between makes them differ and the result False. For example, 5 counted and 5 deleted returns
    ''' True, and an empty table also returns True because 0 equals 0.
    ''' </summary>
    Public Function EXCLUIR_DEFINITIVAMENTE_TODOS() As Boolean

        'VAI AUXILIAR NA VERIFICAÇÃO DA ELIMINAÇÃO
        Dim NumeroneDeAutocarros_A_EXCLUIR As Integer = QUANTOS_autocarros_EXISTEM(-1)

        Using _OleDbConnection As New OleDb.OleDbConnection
        Dim _OleDbCommand As New OleDb.OleDbCommand
        Dim Comando As String

        _OleDbConnection.ConnectionString = Me.String_de_conexao_local80
        _OleDbConnection.Open()

        Comando = "DELETE FROM tb17Reservas"
        _OleDbCommand.CommandText = Comando
        _OleDbCommand.CommandType = CommandType.Text
        _OleDbCommand.Connection = _OleDbConnection
        Dim _OleDbDataReader As OleDb.OleDbDataReader
        _OleDbDataReader = _OleDbCommand.ExecuteReader
        Dim Contador As Integer
        Contador = _OleDbDataReader.RecordsAffected

        _OleDbConnection.Close()

        If Contador = NumeroneDeAutocarros_A_EXCLUIR Then Return True
        Return False

        End Using
    End Function

    ''' <summary>
    ''' This uses the same count-then-compare check as EXCLUIR_DEFINITIVAMENTE_TODOS, but only for
    ''' rows with Excluido True, using QUANTOS_autocarros_EXISTEM_NA_RECICLAGEM as the expected
    ''' number.
    ''' </summary>
    Public Function EXCLUIR_DEFINITIVAMENTE_TODOS_que_estao_na_reciclagem() As Boolean

        'VAI AUXILIAR NA VERIFICAÇÃO DA ELIMINAÇÃO
        Dim NumeroneDeAutocarros_A_EXCLUIR As Integer = QUANTOS_autocarros_EXISTEM_NA_RECICLAGEM()

        Using _OleDbConnection As New OleDb.OleDbConnection
        Dim _OleDbCommand As New OleDb.OleDbCommand
        Dim Comando As String

        _OleDbConnection.ConnectionString = Me.String_de_conexao_local80
        _OleDbConnection.Open()

        Comando = "DELETE FROM tb17Reservas WHERE Excluido = True"
        _OleDbCommand.CommandText = Comando
        _OleDbCommand.CommandType = CommandType.Text
        _OleDbCommand.Connection = _OleDbConnection
        Dim _OleDbDataReader As OleDb.OleDbDataReader
        _OleDbDataReader = _OleDbCommand.ExecuteReader
        Dim Contador As Integer
        Contador = _OleDbDataReader.RecordsAffected

        _OleDbConnection.Close()

        If Contador = NumeroneDeAutocarros_A_EXCLUIR Then Return True
        Return False

        End Using
    End Function

    ''' <summary>
    ''' Counts rows that have this CodigoDeBarras but a different CodigoQuarto, so a room compared
    ''' with itself is not counted. Any count above zero gives True. The barcode is added before the
    ''' code to match the placeholder order.
    ''' </summary>
    Public Function EXISTE_UM_AUTOCARRO_COM_ESTE_CODIGO_DE_BARRAS_ALEM_DESTE(CodigoProduto50 As String, Codigo_de_Barras50 As String) As Boolean

        Using _OleDbConnection As New OleDb.OleDbConnection
        Dim _OleDbCommand As New OleDb.OleDbCommand
        Dim Comando As String

        _OleDbConnection.ConnectionString = Me.String_de_conexao_local80
        _OleDbConnection.Open()

        Dim Where_1 As String
        Where_1 = " WHERE CodigoDeBarras = ? AND CodigoQuarto <> ?"
        Comando = "SELECT COUNT(CodigoServico) FROM tb17Reservas" & Where_1 & ""
        _OleDbCommand.CommandText = Comando
        _OleDbCommand.CommandType = CommandType.Text
        _OleDbCommand.Connection = _OleDbConnection
        _OleDbCommand.Parameters.AddWithValue("?", Codigo_de_Barras50)
        _OleDbCommand.Parameters.AddWithValue("?", CodigoProduto50)
        Dim _OleDbDataReader As OleDb.OleDbDataReader
        _OleDbDataReader = _OleDbCommand.ExecuteReader
        _OleDbDataReader.Read()
        Dim Contador As Integer
        Contador = _OleDbDataReader.GetInt32(0)

        _OleDbConnection.Close()

        Dim Return1 As Boolean
        Return1 = Contador > 0
        Return Return1


        End Using
    End Function

    ''' <summary>
    ''' The Boolean comparison is returned through a String result, so callers receive the text
    ''' "True" or "False".
    ''' </summary>
    Public Function JA_EXISTE_UM_AUTOCARRO_COM_ESTE_nome_Realmente1(NomeAutocarro50 As String) As String

        Using _OleDbConnection As New OleDb.OleDbConnection
        Dim _OleDbCommand As New OleDb.OleDbCommand
        Dim Comando As String

        _OleDbConnection.ConnectionString = Me.String_de_conexao_local80
        _OleDbConnection.Open()
        Dim Where_1 As String
        Where_1 = " WHERE Designacao = ?"
        Comando = "SELECT COUNT(CodigoQuarto) FROM tb17Reservas" & Where_1 & ""
        _OleDbCommand.CommandText = Comando
        _OleDbCommand.CommandType = CommandType.Text
        _OleDbCommand.Connection = _OleDbConnection
        _OleDbCommand.Parameters.AddWithValue("?", NomeAutocarro50)
        Dim _OleDbDataReader As OleDb.OleDbDataReader
        _OleDbDataReader = _OleDbCommand.ExecuteReader
        _OleDbDataReader.Read()
        Dim Contador As Integer
        Contador = _OleDbDataReader.GetInt32(0)

        _OleDbConnection.Close()

        Return Contador > 0

        End Using
    End Function

    ''' <summary>
    ''' Returns the CodigoQuarto of the first row whose Designacao matches. With no match, GetString
    ''' has no row to read and throws. With several matches, the first row the provider returns
    ''' wins.
    ''' </summary>
    Public Function BUSCAR_CODIGO_DE_UM_autocarro_POR_NOME(Nome_Produto50 As String) As String

        Using _OleDbConnection As New OleDb.OleDbConnection
        Dim _OleDbCommand As New OleDb.OleDbCommand
        Dim Comando_SQL As String

        _OleDbConnection.ConnectionString = Me.String_de_conexao_local80
        _OleDbConnection.Open()
        Comando_SQL = "SELECT CodigoQuarto FROM tb17Reservas WHERE Designacao = ?"
        _OleDbCommand.CommandText = Comando_SQL
        _OleDbCommand.CommandType = CommandType.Text
        _OleDbCommand.Connection = _OleDbConnection
        _OleDbCommand.Parameters.AddWithValue("?", Nome_Produto50)
        Dim _OleDbDataReader As OleDb.OleDbDataReader
        _OleDbDataReader = _OleDbCommand.ExecuteReader
        _OleDbDataReader.Read()
        Dim Codigo_autocarro As String
        Codigo_autocarro = _OleDbDataReader.GetString(0)
        _OleDbConnection.Close()

        Return Codigo_autocarro

        End Using
    End Function

    ''' <summary>
    ''' Returns CodigoQuarto from the first row whose NumeroDeAssentos equals the argument,
    ''' converted implicitly to Integer. With no matching row, the read throws.
    ''' </summary>
    Public Function BUSCAR_lotacao_DE_UM_autocarro(IdAutocarro50 As String) As Integer

        Using _OleDbConnection As New OleDb.OleDbConnection
        Dim _OleDbCommand As New OleDb.OleDbCommand
        Dim Comando_SQL As String

        _OleDbConnection.ConnectionString = Me.String_de_conexao_local80
        _OleDbConnection.Open()
        Comando_SQL = "SELECT CodigoQuarto FROM tb17Reservas WHERE NumeroDeAssentos = ?"
        _OleDbCommand.CommandText = Comando_SQL
        _OleDbCommand.CommandType = CommandType.Text
        _OleDbCommand.Connection = _OleDbConnection
        _OleDbCommand.Parameters.AddWithValue("?", IdAutocarro50)
        Dim _OleDbDataReader As OleDb.OleDbDataReader
        _OleDbDataReader = _OleDbCommand.ExecuteReader
        _OleDbDataReader.Read()
        Dim Codigo_autocarro As Integer
        Codigo_autocarro = _OleDbDataReader.Item(0)
        _OleDbConnection.Close()

        Return Codigo_autocarro

        End Using
    End Function

    ''' <summary>
    ''' Returns how many rows of tb17Reservas have the given CodigoCategoriaQuarto, including
    ''' soft-deleted ones, because Excluido is not filtered.
    ''' </summary>
    Public Function QUANTOS_CARROS_TEM_ESTA_CATEGORIA(IdCategoria50 As String) As Integer

        Using _OleDbConnection As New OleDb.OleDbConnection
        Dim _OleDbCommand As New OleDb.OleDbCommand
        Dim Comando As String

        _OleDbConnection.ConnectionString = Me.String_de_conexao_local80
        _OleDbConnection.Open()
        Dim Where_1 As String
        Where_1 = " where CodigoCategoriaQuarto = ?" : Comando = "SELECT Count(CodigoCategoriaQuarto) FROM tb17Reservas" & Where_1 & ""
        Comando = Comando
        _OleDbCommand.CommandText = Comando
        _OleDbCommand.CommandType = CommandType.Text
        _OleDbCommand.Connection = _OleDbConnection
        _OleDbCommand.Parameters.AddWithValue("?", IdCategoria50)
        Dim _OleDbDataReader As OleDb.OleDbDataReader
        _OleDbDataReader = _OleDbCommand.ExecuteReader
        _OleDbDataReader.Read()
        Dim Contador As Integer
        Contador = _OleDbDataReader.GetInt32(0)

        _OleDbConnection.Close()

        Return Contador

        End Using
    End Function

    ''' <summary>
    ''' Passing -1 counts every row, including soft-deleted ones. Any other value counts only rows
    ''' with Excluido False. For example, with 3 active and 2 deleted rows, 0 returns 3 and -1
    ''' returns 5.
    ''' </summary>
    Public Function QUANTOS_autocarros_EXISTEM(IncluindoExcluidos50 As Integer) As Integer

        Using _OleDbConnection As New OleDb.OleDbConnection
        Dim _OleDbCommand As New OleDb.OleDbCommand
        Dim Comando As String

        _OleDbConnection.ConnectionString = Me.String_de_conexao_local80
        _OleDbConnection.Open()
        Dim Where_1 As String
        Where_1 = " where Excluido = False" : If IncluindoExcluidos50 = -1 Then Where_1 = ""
        Comando = "SELECT Count(CodigoReserva) FROM tb17Reservas" & Where_1 & ""
        Comando = Comando
        _OleDbCommand.CommandText = Comando
        _OleDbCommand.CommandType = CommandType.Text
        _OleDbCommand.Connection = _OleDbConnection
        Dim _OleDbDataReader As OleDb.OleDbDataReader

        _OleDbDataReader = _OleDbCommand.ExecuteReader
        _OleDbDataReader.Read()
        Dim Contador As Integer
        Contador = _OleDbDataReader.GetInt32(0)

        _OleDbConnection.Close()

        Return Contador

        End Using
    End Function

    ''' <summary>
    ''' Counts only soft-deleted rows. This is the expected total that
    ''' EXCLUIR_DEFINITIVAMENTE_TODOS_que_estao_na_reciclagem checks against.
    ''' </summary>
    Public Function QUANTOS_autocarros_EXISTEM_NA_RECICLAGEM() As Integer

        Using _OleDbConnection As New OleDb.OleDbConnection
        Dim _OleDbCommand As New OleDb.OleDbCommand
        Dim Comando As String

        _OleDbConnection.ConnectionString = Me.String_de_conexao_local80
        _OleDbConnection.Open()
        Dim Where_1 As String
        Where_1 = " where Excluido = True"
        Comando = "SELECT Count(CodigoReserva) FROM tb17Reservas" & Where_1 & ""
        Comando = Comando
        _OleDbCommand.CommandText = Comando
        _OleDbCommand.CommandType = CommandType.Text
        _OleDbCommand.Connection = _OleDbConnection
        Dim _OleDbDataReader As OleDb.OleDbDataReader

        _OleDbDataReader = _OleDbCommand.ExecuteReader
        _OleDbDataReader.Read()
        Dim Contador As Integer
        Contador = _OleDbDataReader.GetInt32(0)

        _OleDbConnection.Close()

        Return Contador

        End Using
    End Function

    ''' <summary>
    ''' True when another row with a different CodigoQuarto already uses this Designacao. Parameters
    ''' follow the placeholder order: name, then code.
    ''' </summary>
    Public Function EXISTE_UM_autocarro_COM_ESTE_NOME_ALEM_DESTE(NomeAutocarro50 As String, _
                                                                 IdAutocarro50 As String) As Boolean

        Using _OleDbConnection As New OleDb.OleDbConnection
        Dim _OleDbCommand As New OleDb.OleDbCommand
        Dim Comando As String

        _OleDbConnection.ConnectionString = Me.String_de_conexao_local80
        _OleDbConnection.Open()
        Dim Where_1 As String
        Where_1 = " WHERE Designacao = ? AND CodigoQuarto <> ?"
        Comando = "SELECT COUNT(CodigoReserva) FROM tb17Reservas" & Where_1 & ""
        _OleDbCommand.CommandText = Comando
        _OleDbCommand.CommandType = CommandType.Text
        _OleDbCommand.Connection = _OleDbConnection
        _OleDbCommand.Parameters.AddWithValue("?", NomeAutocarro50)
        _OleDbCommand.Parameters.AddWithValue("?", IdAutocarro50)
        Dim _OleDbDataReader As OleDb.OleDbDataReader
        _OleDbDataReader = _OleDbCommand.ExecuteReader
        _OleDbDataReader.Read()
        Dim Contador As Integer
        Contador = _OleDbDataReader.GetInt32(0)
        _OleDbConnection.Close()

        Return Contador > 0

        End Using
    End Function

    ''' <summary>
    ''' This works like EXISTE_UM_autocarro_COM_ESTE_NOME_ALEM_DESTE but also requires the same
    ''' CodigoCategoriaQuarto. The three values are bound in placeholder order: name, code,
    ''' category.
    ''' </summary>
    Public Function EXISTE_UM_SERVICO_DESTA_CATEGORIA_COM_ESTE_NOME_MAS_NAO_EH_ESTE( _
                                            NomeAutocarro50 As String, _
                                            IdAutocarro50 As String, _
                                            IdCategoria50 As String) As Boolean

        Using _OleDbConnection As New OleDb.OleDbConnection
        Dim _OleDbCommand As New OleDb.OleDbCommand
        Dim Comando As String

        _OleDbConnection.ConnectionString = Me.String_de_conexao_local80
        _OleDbConnection.Open()
        Dim _OleDbDataReader As OleDb.OleDbDataReader
        Comando = "SELECT COUNT(CodigoReserva) FROM tb17Reservas WHERE Designacao = ? " & _
                  "AND CodigoQuarto <> ? AND CodigoCategoriaQuarto = ?"
        _OleDbCommand.CommandText = Comando
        _OleDbCommand.CommandType = CommandType.Text
        _OleDbCommand.Connection = _OleDbConnection
        _OleDbCommand.Parameters.AddWithValue("?", NomeAutocarro50)
        _OleDbCommand.Parameters.AddWithValue("?", IdAutocarro50)
        _OleDbCommand.Parameters.AddWithValue("?", IdCategoria50)
        _OleDbDataReader = _OleDbCommand.ExecuteReader
        _OleDbDataReader.Read()
        Dim Contador As Integer
        Contador = _OleDbDataReader.GetInt32(0)
        _OleDbConnection.Close()

        Return Contador > 0

        End Using
    End Function


    ''' <summary>
    ''' Returns the client code, entry time, exit time and client name of the first reservation
    ''' matching a filter supplied by the caller. The filter text is appended straight after the
    ''' client join condition, so it must begin with " AND". Its "?" placeholders are filled from
    ''' Valores50 in order. With no matching row, the reads throw.
    ''' </summary>
    Public Function BUSCAR_UMA_RESERVA_RESUMIDA(Filtro_aliase_R_50 As String, ParamArray Valores50() As Object) As ReservaComDetalhes

        Using _OleDbConnection As New OleDb.OleDbConnection
        Dim _OleDbCommand As New OleDb.OleDbCommand

        _OleDbConnection.ConnectionString = Me.String_de_conexao_local80
        _OleDbConnection.Open()

        Dim select_1 As String
        Dim select_2 As String
        Dim select_3 As String
        Dim select_4 As String
        Dim select_5 As String

        select_1 = "R.CodigoCliente, R.DataHoraEntrada, R.DataHoraSaida,"
        select_2 = ""

        select_3 = "C.Designacao"
        select_4 = ""

        select_5 = select_1 & select_2 & select_3 & select_4

        Dim where_1 As String
        Dim where_2 As String

        where_1 = "R.CodigoCliente = C.CodigoCliente"
        ' The caller's fragment is inserted without any separator or checking. Whatever SQL it
        ' contains becomes part of the WHERE clause.
        where_2 = "" & Filtro_aliase_R_50 & ""
        Dim where_3 As String
        where_3 = " WHERE " & where_1 & where_2 & ""


        Dim _select_9 As String
        _select_9 = "SELECT " & select_5 & " FROM tb17Reservas AS R, tb01Clientes AS C" & where_3 & "" & ""
        _OleDbCommand.CommandText = _select_9
        _OleDbCommand.CommandType = CommandType.Text
        _OleDbCommand.Connection = _OleDbConnection
        ' Values are bound in the order given, so the caller must list them in the same order as
        ' the "?" placeholders in its fragment.
        For Each Valor50 As Object In Valores50 : _OleDbCommand.Parameters.AddWithValue("?", Valor50) : Next
        Dim _OleDbDataReader As OleDb.OleDbDataReader
        _OleDbDataReader = _OleDbCommand.ExecuteReader
        _OleDbDataReader.Read()

        ' Only four fields are filled here; the other ReservaComDetalhes fields keep their
        ' defaults.
        Dim Reserva As New ReservaComDetalhes()

        Reserva.CodigoCliente = _OleDbDataReader.Item(0)
        Reserva.DataHoraInicio = _OleDbDataReader.Item(1)
        Reserva.DataHoraFim = _OleDbDataReader.Item(2)
        Reserva.NomeCliente = _OleDbDataReader.Item(3)

        _OleDbConnection.Close()
        Return Reserva

        End Using
    End Function

    ''' <summary>
    ''' Checks whether any active, non-cancelled reservation for the room overlaps the requested
    ''' period. If one does, it returns that booking's client and times with a message; if not, it
    ''' returns a result marked as not occupied.
    ''' </summary>
    Public Function EXISTE_UMA_SERERVA_NESTA_DATA(IdQuarto50 As String, DataHorainicio50 As Date, DataHoraFim50 As Date) As ReservaComDetalhes
        'Reserva1 > Início = 26/09/2018 09:00 - Fim = 27/09/2018 10:00
        'Reserva2 > Início = 27/09/2018 06:00 - Fim = 28/09/2018 06:00

        Dim DataInicio As Date
        ' The requested period is shrunk by one minute at each end so that touching bookings do
        ' not clash. For example, with an existing booking from 09:00 to 10:00 and a request from
        ' 10:00 to 12:00, the tested times are 10:01 and 11:59. Neither falls inside 09:00–10:00,
        ' and 09:00 is not inside 10:01–11:59, so the count is 0.
        DataInicio = DataHorainicio50.AddMinutes(1)

        Dim DataFim As Date
        DataFim = DataHoraFim50.AddMinutes(-1)

        Using _OleDbConnection As New OleDb.OleDbConnection
        Dim _OleDbCommand As New OleDb.OleDbCommand

        _OleDbConnection.ConnectionString = Me.String_de_conexao_local80
        _OleDbConnection.Open()
        Dim where_1 As String
        Dim where_2 As String
        Dim where_3 As String
        Dim where_4 As String
        Dim _select_9 As String

        where_1 = " WHERE R.CodigoQuarto = ?"

        ' The overlap test has three alternatives: the shrunk start lies inside an existing
        ' booking, the shrunk end lies inside one, or an existing booking starts inside the shrunk
        ' period. Together these catch partial overlaps, containment in either direction, and
        ' exact matches. The first two embed the dates as text; the third uses the placeholders
        ' bound below.
        where_2 = " AND R.Excluido = False AND R.EstadoDaReserva <> 'C' AND (CDATE('" & DataInicio & "') BETWEEN CDATE(R.DataHoraEntrada) AND CDATE(R.DataHoraSaida)"
        where_3 = " OR CDATE('" & DataFim & "') BETWEEN CDATE(R.DataHoraEntrada) AND CDATE(R.DataHoraSaida) OR CDATE(R.DataHoraEntrada) BETWEEN CDATE(?) AND CDATE(?))"
        where_4 = where_1 & where_2 & where_3

        ' The room code and the two shrunk dates are bound in the order their placeholders appear:
        ' room first in where_1, then the two dates at the end of where_3.
        _select_9 = "SELECT COUNT(CodigoReserva) FROM tb17Reservas as R" & where_4 & ""
        _OleDbCommand.CommandText = _select_9
        _OleDbCommand.CommandType = CommandType.Text
        _OleDbCommand.Connection = _OleDbConnection
        _OleDbCommand.Parameters.AddWithValue("?", IdQuarto50)
        _OleDbCommand.Parameters.AddWithValue("?", DataInicio)
        _OleDbCommand.Parameters.AddWithValue("?", DataFim)
        Dim _OleDbDataReader As OleDb.OleDbDataReader
        _OleDbDataReader = _OleDbCommand.ExecuteReader
        _OleDbDataReader.Read()
        Dim Contador As Integer
        Contador = _OleDbDataReader.GetInt32(0)
        _OleDbConnection.Close()

        Dim Reserva As New ReservaComDetalhes
        ' On a clash, where_2 and where_3 are reused with the room test rewritten as " AND
        ' R.CodigoQuarto = ?", because BUSCAR_UMA_RESERVA_RESUMIDA already supplies its own WHERE.
        ' The same three values are passed in the same order. When several bookings overlap, only
        ' the first one returned is reported.
        If Contador > 0 Then

            Dim WhereDerivado As String

            WhereDerivado = " AND R.CodigoQuarto = ?" & where_2 & where_3

            Dim ReservaAuxiliar As New ReservaComDetalhes
            ReservaAuxiliar = BUSCAR_UMA_RESERVA_RESUMIDA(WhereDerivado, IdQuarto50, DataInicio, DataFim)
            Reserva.DataHoraInicio = ReservaAuxiliar.DataHoraInicio
            Reserva.DataHoraFim = ReservaAuxiliar.DataHoraFim
            Reserva.CodigoCliente = ReservaAuxiliar.CodigoCliente
            Reserva.NomeCliente = ReservaAuxiliar.NomeCliente
            Reserva.EstaOcupadoNesteMomento = True
            ' The message shows the clashing booking's client name and times using VB's default
            ' date formatting.
            Reserva.MensagemDeOcupacao = "EXISTE UM CLIENTE COM RESERVA NESTA HORA!" & vbCrLf & vbCrLf & "Nome do Cliente: " & Reserva.NomeCliente & vbCrLf & "Data de entrada: " & Reserva.DataHoraInicio & vbCrLf & "Data de saída: " & Reserva.DataHoraFim
        Else
            ' With no overlap, EstaOcupadoNesteMomento is False and the message states that nobody
            ' has booked. The client and time fields are fixed values, not read from the table.
            Reserva.DataHoraInicio = Now
            Reserva.DataHoraFim = Now
            Reserva.CodigoCliente = "0"
            Reserva.NomeCliente = "Nenhum"
            Reserva.EstaOcupadoNesteMomento = False
            Reserva.MensagemDeOcupacao = "Ninguém reservou nesta hora!"
        End If


        Return Reserva

        End Using
    End Function

    Public Function EXISTE_UMA_SERERVA_NESTA_DATA_CPOIA(IdQuarto50 As String, DataHorainicio50 As Date, DataHoraFim50 As Date) As ReservaComDetalhes

    End Function

    ''' <summary>
    ''' Returns the Designacao of the reservation with this code. With no match, GetString has no
    ''' row to read and throws, and a NULL Designacao also throws.
    ''' </summary>
    Public Function BUSCAR_NOME_DE_UM_autocarro(Codigo_Servico50 As String) As String

        Using _OleDbConnection As New OleDb.OleDbConnection
        Dim _OleDbCommand As New OleDb.OleDbCommand
        Dim Comando_SQL As String
        Dim Nome_autocarro As String
        _OleDbConnection.ConnectionString = Me.String_de_conexao_local80
        _OleDbConnection.Open()
        Comando_SQL = "SELECT Designacao FROM tb17Reservas WHERE CodigoReserva = ?"
        _OleDbCommand.CommandText = Comando_SQL
        _OleDbCommand.CommandType = CommandType.Text
        _OleDbCommand.Connection = _OleDbConnection
        _OleDbCommand.Parameters.AddWithValue("?", Codigo_Servico50)
        Dim _OleDbDataReader As OleDb.OleDbDataReader
        _OleDbDataReader = _OleDbCommand.ExecuteReader
        _OleDbDataReader.Read()
        Nome_autocarro = _OleDbDataReader.GetString(0)
        _OleDbConnection.Close()

        Return Nome_autocarro

        End Using
    End Function

    ''' <summary>
    ''' Lists every Designacao in the table, soft-deleted rows included, in the order the provider
    ''' returns them. A NULL value makes GetString throw and ends the listing.
    ''' </summary>
    Public Function LISTAR_TODOS_NOMES_DO_autocarro() As List(Of String)

        Using _OleDbConnection As New OleDb.OleDbConnection
        Dim _OleDbCommand As New OleDb.OleDbCommand
        _OleDbConnection.ConnectionString = Me.String_de_conexao_local80
        _OleDbConnection.Open()
        _OleDbCommand.CommandText = "SELECT Designacao FROM tb17Reservas"
        _OleDbCommand.CommandType = CommandType.Text
        _OleDbCommand.Connection = _OleDbConnection
        Dim _OleDbDataReader As OleDb.OleDbDataReader
        _OleDbDataReader = _OleDbCommand.ExecuteReader
        Dim lista1 As List(Of String)
        lista1 = New List(Of String)
        Dim NumeroOrdem As Integer = 1
        Do While _OleDbDataReader.Read
            Dim Nome_autocarro As String
            Nome_autocarro = _OleDbDataReader.GetString(0)
            lista1.Add(Nome_autocarro)
        Loop
        _OleDbConnection.Close()
        Return lista1

        End Using
    End Function

    ''' <summary>
    ''' Lists every reservation code, including soft-deleted ones, unlike LISTAR_TODAS_RESERVAS,
    ''' which filters on Excluido. The codes are read as text, so a NULL code throws.
    ''' </summary>
    Public Function LISTAR_TODOS_CODIGOS_DOS_autocarro() As List(Of String)

        Using _OleDbConnection As New OleDb.OleDbConnection
        Dim _OleDbCommand As New OleDb.OleDbCommand
        _OleDbConnection.ConnectionString = Me.String_de_conexao_local80
        _OleDbConnection.Open()
        _OleDbCommand.CommandText = "SELECT CodigoReserva FROM tb17Reservas"
        _OleDbCommand.CommandType = CommandType.Text
        _OleDbCommand.Connection = _OleDbConnection
        Dim _OleDbDataReader As OleDb.OleDbDataReader
        _OleDbDataReader = _OleDbCommand.ExecuteReader
        Dim lista1 As List(Of String)
        lista1 = New List(Of String)
        Dim NumeroOrdem As Integer = 1
        Do While _OleDbDataReader.Read
            Dim Codigo_AUTOCARRO As String
            Codigo_AUTOCARRO = _OleDbDataReader.GetString(0)

            lista1.Add(Codigo_AUTOCARRO)
        Loop
        _OleDbConnection.Close()
        Return lista1
        End Using
    End Function
End Class
