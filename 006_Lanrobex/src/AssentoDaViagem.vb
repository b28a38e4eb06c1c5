' Reads and writes trip seats in tb09AssentosDaViagem over OleDb, and each call opens and closes
' its own connection from the string given to the constructor. ADICIONAR_TODOS_ASSENTOS copies a
' bus's seat list into free rows through ADICIONAR_UM_ASSENTO, and ASSINALAR_COMO_OCUPADO later
' writes the occupancy, client and sale codes onto one of those rows.
' BUSCAR_UM_ASSENTO_DA_VIAGEM_POR_CODIGO1 builds one full object: it joins the trip and client
' tables, then asks Assentos for the seat and bus names and, for occupied seats, asks
' VendaServicoMecanico013REAL23 for ApelidoCliente. LISTAR_TODOS_ASSENTOS_DESTA_VIAGEM1 calls that
' loader once per listed seat. The Excluido flag hides a row from the listing and counting queries
' without deleting it.
Imports System.Data.OleDb
Imports Torvalor

''' <summary>
''' One seat of one trip, copied from a bus seat, with its sale and client codes, its flags and
''' Portuguese display labels, plus the operations on tb09AssentosDaViagem.
''' </summary>
Public Class AssentoDaViagem
    ''' <summary>
    ''' The code and flag properties below mirror columns of tb09AssentosDaViagem. The ...EN strings
    ''' hold a flag as text read from the database, and the matching ...PT strings hold "Sim" or
    ''' "Não" derived from that text by the loader.
    ''' </summary>
    Public Property NumeroOrdem() As Integer
    '------------------------------
    Public Property CodigoAssentoViagem() As String
    '------------------------------
    Public Property CodigoVendaSige() As String
    '------------------------------
    Public Property CodigoVendaAGT() As String
    '------------------------------
    Public Property CodigoAutocarro() As String
    '------------------------------
    Public Property CodigoAssento() As String
    '------------------------------
    Public Property CodigoViagem() As String
    '------------------------------
    Public Property ApelidoAssento() As String
    '------------------------------
    Public Property NomeAssento() As String
    '------------------------------
    Public Property NomeAutocarro() As String
    '------------------------------
    Public Property NomeViagem() As String
    '------------------------------
    Public Property Comentario() As String
    '------------------------------
    Public Property CodigoCliente() As String
    '------------------------------
    Public Property EstaOcupado() As Boolean
    '------------------------------
    Public Property EstaOcupadoPT() As String
    '------------------------------
    Public Property FoiExcluido() As Boolean
    '------------------------------
    Public Property NomeCliente() As String
    '------------------------------
    Public Property ApelidoCliente() As String
    '------------------------------
    Public Property EhParaDeficienetesEN() As String
    '------------------------------
    Public Property EhParaDeficienetesPT() As String
    '------------------------------
    Public Property EstaComCriancaEN() As String
    '------------------------------
    Public Property EstaComCriancaPT() As String
    '------------------------------
    Public Property EstaComBagagemEN() As String
    '------------------------------
    Public Property EstaComBagagemPT() As String
    '------------------------------
    Private Property String_de_conexao_local80() As String
    '-----------------------------------------------------------------------------------------------------------------------------
    Public Sub New(String_de_conexao_local50 As String)
        ' The connection string is kept for every call. Each method opens and closes its own
        ' connection, and objects built by the lookups receive the same string.
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub
    ''' <summary>
    ''' Loads one trip seat by CodigoAssentoViagem and fills in the trip, client, seat and bus names
    ''' and the Portuguese labels.
    ''' </summary>
    Public Function BUSCAR_UM_ASSENTO_DA_VIAGEM_POR_CODIGO1(IdAssentoDaViagem50 As String) As AssentoDaViagem
        '....................................................................................
        Dim Conexao01 As New OleDbConnection
        ' The command and connection are local to this call, so nothing is shared between the
        ' nested per-seat calls made by the listing method.
        Dim Comando01 As New OleDbCommand
        '....................................................................................
        Conexao01.ConnectionString = String_de_conexao_local80
        ' Open runs before the Try, so a failure to open needs no Close. Everything after it is
        ' covered by the Finally.
        Conexao01.Open()
        ' Any cast, lookup or missing-row exception thrown below still reaches the Finally, so the
        ' connection is closed even when no object is returned.
        Try
        '....................................................................................
        Dim Campos As String = "A.CodigoAutocarro, A.CodigoAssento, A.CodigoViagem, A.CodigoAssentoViagem, A.ApelidoAssento, A.EstaOcupado, A.Comentario, A.Excluido, A.CodigoCliente, A.CodigoVendaSige, A.CodigoVendaAGT, A.EhParaDeficientes, A.EstaComCrianca, A.EstaComBagagem, V.Designacao, C.Designacao"
        ' The trip and client tables are joined in the WHERE clause. A seat is found only when its
        ' CodigoViagem matches a trip and its CodigoCliente matches a row in tb01Clientes, and
        ' seats added by ADICIONAR_UM_ASSENTO start with CodigoCliente '0'.
        Dim Condicao As String = " WHERE A.CodigoViagem = V.CodigoViagem AND A.CodigoCliente = C.CodigoCliente AND CodigoAssentoViagem = ?"
        ' The FROM list names three tables separated by commas, so the join lives entirely in
        ' Condicao. Only one row per seat is expected, because the read below takes just the
        ' first.
        Dim Linha_de_comando_SQL As String = "SELECT " & Campos & " FROM tb09AssentosDaViagem as A, tb09Viagens as V, tb01Clientes as C" & Condicao & ""
        Comando01.CommandText = Linha_de_comando_SQL
        Comando01.CommandType = CommandType.Text
        Comando01.Connection = Conexao01
        ' A null argument is bound as an empty string, never as DBNull.
        Comando01.Parameters.AddWithValue("?", If(IdAssentoDaViagem50, ""))
        ' With no matching row, the Read below returns False and the first indexed read throws, so
        ' an unknown code ends in an exception rather than Nothing.
        Dim Leitor01 As OleDbDataReader = Comando01.ExecuteReader
        '....................................................................................
        Leitor01.Read()
        '....................................................................................
        Dim Instancia_da_classe As New AssentoDaViagem(String_de_conexao_local80)
        '.......................................................................................
        Instancia_da_classe.CodigoAutocarro = CType(Leitor01(0), String)
        ' The ordinals follow the order of fields in Campos. Inserting or moving a field there
        ' shifts every index in this block, including the two Designacao columns at 14 and 15,
        ' which are read by position because they share a name.
        Instancia_da_classe.CodigoAssento = CType(Leitor01(1), String)
        Instancia_da_classe.CodigoViagem = CType(Leitor01(2), String)
        Instancia_da_classe.CodigoAssentoViagem = CType(Leitor01(3), String)
        Instancia_da_classe.ApelidoAssento = CType(Leitor01(4), String)
        ' EstaOcupado and Excluido are cast straight to Boolean. A null value in either column
        ' would throw here.
        Instancia_da_classe.EstaOcupado = CType(Leitor01(5), Boolean)
        Instancia_da_classe.Comentario = CType(Leitor01(6), String)
        Instancia_da_classe.FoiExcluido = CType(Leitor01(7), Boolean)
        Instancia_da_classe.CodigoCliente = CType(Leitor01(8), String)
        Instancia_da_classe.CodigoVendaSige = CType(Leitor01(9), String)
        Instancia_da_classe.CodigoVendaAGT = CType(Leitor01(10), String)
        '.......................................................................................
        Instancia_da_classe.EhParaDeficienetesEN = CType(Leitor01(11), String)
        ' These three flags are kept as text. A stored True read through CType(..., String)
        ' becomes "True", which the If tests below convert back to a Boolean.
        Instancia_da_classe.EstaComCriancaEN = CType(Leitor01(12), String)
        Instancia_da_classe.EstaComBagagemEN = CType(Leitor01(13), String)
        '.......................................................................................
        Dim NomeViagem As String = CType(Leitor01(14), String)
        '.......................................................................................
        Instancia_da_classe.NomeCliente = CType(Leitor01(15), String)
        ' The client name is the default nickname; for occupied seats it is replaced below by the
        ' one found through the Sige sale code.
        Instancia_da_classe.ApelidoCliente = Instancia_da_classe.NomeCliente
        '--------------------------------------------------------------------------------
        If Instancia_da_classe.EhParaDeficienetesEN Then
            ' The String in the condition is converted implicitly. "True" gives "Sim" and "False"
            ' gives "Não", while text that is neither a Boolean word nor a number throws
            ' InvalidCastException.
            Instancia_da_classe.EhParaDeficienetesPT = "Sim"
        Else
            Instancia_da_classe.EhParaDeficienetesPT = "Não"
        End If
        '--------------------------------------------------------------------------------
        If Instancia_da_classe.EstaComCriancaEN Then
            ' Same conversion as the disability flag. It reads the child flag written by
            ' ASSINALAR_COMO_OCUPADO, which ADICIONAR_UM_ASSENTO starts as False.
            Instancia_da_classe.EstaComCriancaPT = "Sim"
        Else
            Instancia_da_classe.EstaComCriancaPT = "Não"
        End If
        '--------------------------------------------------------------------------------
        If Instancia_da_classe.EstaComBagagemEN Then
            ' The luggage label is derived the same way, so a newly added seat shows "Não" until
            ' it is marked occupied with luggage.
            Instancia_da_classe.EstaComBagagemPT = "Sim"
        Else
            Instancia_da_classe.EstaComBagagemPT = "Não"
        End If
        '.......................................................................................
        Dim O_objecto_assentos As New Assentos(String_de_conexao_local80)
        ' This instance is replaced by the lookup result on the next statement. Only the returned
        ' object supplies the names.
        Dim Instancia_do_assento As New Assentos(String_de_conexao_local80)
        '....................................................................................
        Instancia_do_assento = O_objecto_assentos.BUSCAR_UM_ASSENTO_POR_CODIGO(Instancia_da_classe.CodigoAssento)
        '.............................................................................................
        If Instancia_da_classe.EstaOcupado Then
            ' Only occupied seats query the sale. Free seats skip this object entirely and keep
            ' the client name as ApelidoCliente.
            Dim Instancia_de_vendas_SF013 As VendaServicoMecanico013REAL23
            Instancia_de_vendas_SF013 = New VendaServicoMecanico013REAL23(String_de_conexao_local80, False)
            Instancia_da_classe.EstaOcupadoPT = "Ocupado"
            ' The lookup uses CodigoVendaSige as written by ASSINALAR_COMO_OCUPADO. A seat still
            ' carrying the initial "Vazio" sale code passes that text to the lookup.
            Instancia_da_classe.ApelidoCliente = Instancia_de_vendas_SF013.BUSCA_NOME_APELIDO_DO_CLIENTE_DE_UMA_VENDA(Instancia_da_classe.CodigoVendaSige)
        Else
            ' "Livre" and "Ocupado" are the only labels EstaOcupadoPT receives, and they depend
            ' solely on the EstaOcupado column.
            Instancia_da_classe.EstaOcupadoPT = "Livre"
        End If
        '.......................................................................................
        Instancia_da_classe.NomeAssento = Instancia_do_assento.Designacao
        ' Both names come from the bus seat lookup, so they reflect the current bus seat record
        ' rather than anything stored on the trip seat.
        Instancia_da_classe.NomeAutocarro = Instancia_do_assento.NomeAutocarro
        Instancia_da_classe.NomeViagem = NomeViagem
        '.......................................................................................
        Return Instancia_da_classe
        Finally
            ' The connection is closed on every path, whether the object was returned or an
            ' exception was thrown.
            Conexao01.Close()
        End Try
        '......................................................................
    End Function
    '-----------------------------------------------------------------------------------------------------------------------------
    Public Function ADICIONAR_UM_ASSENTO(CodigoViagem50 As String, CodigoAssento50 As String, NomeAssento50 As String, IdAutocarro50 As String, Comentario50 As String, EhParaDeficientes50 As Boolean) As String
        '.................................................................................................................................
        Dim Esta_ocupado As Boolean = False
        '.................................................................................................................................
        Dim Numeracao As Integer = Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb09AssentosDaViagem", "Numeracao")
        ' Adds one free seat to a trip and returns its new code. The same number goes into
        ' Numeracao and into the code, so 57 gives "ASV057", and listings sort by this number.
        Dim CodigoAssentoViagem As String = "ASV0" & CType(Numeracao, String)
        '.................................................................................................................................
        Dim Valores As String
        ' Valores1 holds the leading literals and placeholders, and Valores2 holds the rest.
        ' Together they must line up one to one with the fifteen columns in Campos.
        Dim Valores1 As String
        Dim Valores2 As String
        Dim Campos As String
        ' "Vazio" is written into both sale code columns of a new seat, so a free seat never holds
        ' an empty sale code from this insert.
        Dim Nova_Nota_Automatica As String = "Vazio"
        '....................................................................................
        Dim Conexao01 As New OleDbConnection
        Dim Comando01 As New OleDbCommand
        '....................................................................................
        Conexao01.ConnectionString = String_de_conexao_local80
        ' The connection is opened only after the code has been generated. The number lookup above
        ' therefore uses its own access through Buscas.
        Conexao01.Open()
        '....................................................................................
        Campos = "Numeracao, CodigoAutocarro, CodigoAssento, CodigoViagem, CodigoAssentoViagem, ApelidoAssento, EstaOcupado, Comentario, Excluido, CodigoCliente, CodigoVendaSige, CodigoVendaAGT, EhParaDeficientes, EstaComCrianca, EstaComBagagem"
        ' Numeracao is written unquoted as a number, and the code is written quoted. The prefix is
        ' "ASV0" followed by the number without padding, so 57 gives ASV057 and 123 gives ASV0123.
        Valores1 = "" & Numeracao & ", ?, ?, ?, '" & CodigoAssentoViagem & "',"
        ' Besides the "?" placeholders, values are written as literals, and a Boolean concatenated
        ' into the text becomes True or False. With Numeracao 57 and a seat for disabled
        ' passengers the list reads 57, ?, ?, ?, 'ASV057', ?, False, ?, False, '0', 'Vazio',
        ' 'Vazio', True, False, False, so the seat starts free with no child or luggage.
        Valores2 = "?, " & Esta_ocupado & ", ?, False, '0', '" & Nova_Nota_Automatica & "', '" & Nova_Nota_Automatica & "', " & EhParaDeficientes50 & ", " & Esta_ocupado & ", " & Esta_ocupado & ""
        ' The joined text puts the four "?" marks of Valores1 before the two of Valores2, which
        ' fixes the binding order below.
        Valores = Valores1 & Valores2
        ' The row is inserted with Excluido False, so it appears at once in the listing and
        ' counting queries for its trip.
        Dim Linha_de_comando_SQL As String = "INSERT INTO tb09AssentosDaViagem (" & Campos & ") VALUES (" & Valores & ")"
        Comando01.CommandText = Linha_de_comando_SQL
        Comando01.CommandType = CommandType.Text
        Comando01.Connection = Conexao01
        ' OleDb binds "?" by position, so these five calls must stay in placeholder order:
        ' CodigoAutocarro, CodigoAssento, CodigoViagem, ApelidoAssento, Comentario.
        Comando01.Parameters.AddWithValue("?", If(IdAutocarro50, ""))
        Comando01.Parameters.AddWithValue("?", If(CodigoAssento50, ""))
        Comando01.Parameters.AddWithValue("?", If(CodigoViagem50, ""))
        Comando01.Parameters.AddWithValue("?", If(NomeAssento50, ""))
        Comando01.Parameters.AddWithValue("?", If(Comentario50, ""))
        ' A failed insert surfaces only as an exception; otherwise the generated code is returned.
        Dim Leitor01 As OleDbDataReader = Comando01.ExecuteReader
        '....................................................................................
        Conexao01.Close()
        '......................................................................
        Return CodigoAssentoViagem
        '......................................................................
    End Function
    '.................................................................................................................................
    Public Function ADICIONAR_TODOS_ASSENTOS(CodigoViagem50 As String, IdAutocarro50 As String) As Boolean
        '.......................................................................................
        Dim Estado As Boolean = False
        '.......................................................................................
        Dim Comentario As String = "Sem comentário!"
        '..................................................................................................................................
        Dim Instancia_Do_Objecto_Assentos As New Assentos(String_de_conexao_local80)
        ' Copies every seat of the bus onto the trip with one INSERT and one connection per seat
        ' and no shared transaction, so an exception part-way leaves the seats already added in
        ' place.
        Dim Lista_de_todos_Assentos As New List(Of Assentos)
        '..................................................................................
        Lista_de_todos_Assentos = Instancia_Do_Objecto_Assentos.LISTAR_TODOS_ASSENTOS_DESTE_AUTOCARRO(IdAutocarro50)
        '.....................................................
        Dim contagem_de_Insercoes_com_sucesso As Integer = 0
        '.....................................................
        For Each Assento01 As Assentos In Lista_de_todos_Assentos
            '..................................................................................................................................
            ' Adicionar os Assentos do Autocarro á viagem .....................................................................................'
            '..................................................................................................................................
            Dim CodigoAssentoViagemNovo As String = ADICIONAR_UM_ASSENTO(CodigoViagem50, Assento01.CodigoAssento, Assento01.Designacao, IdAutocarro50, Comentario, Assento01.EhParaDeficienteEN)
            '..................................................................
            If CodigoAssentoViagemNovo.Length > 0 Then
                ' ADICIONAR_UM_ASSENTO returns "ASV0" plus a number or throws, so this count ends
                ' up equal to the number of bus seats listed.
                contagem_de_Insercoes_com_sucesso += 1
            End If
            '..................................................................
        Next
        '..................................................................
        If contagem_de_Insercoes_com_sucesso > 0 Then
            ' The result is True when the bus has at least one seat. A bus with no seats adds
            ' nothing and returns False.
            Estado = True
        Else
            ' Calling this twice for the same trip and bus adds a second full set of seats, each
            ' with a new Numeracao and code.
            Estado = False
        End If
        '..................................................................
        Return Estado
        '..................................................................
    End Function
    '-----------------------------------------------------------------------------------------------------------------------------
    Public Function ASSINALAR_COMO_OCUPADO(IdAssentoViagem50 As String, Esta_Ocupado50 As String, IdClienteOcupador50 As String, IdVendaSige50 As String, IdVendaAGT50 As String, EstaComCrianca50 As Boolean, EstaComBagagem50 As Boolean) As Boolean
        '....................................................................................
        Dim Conexao01 As New OleDbConnection
        ' Sets the occupancy, client and sale codes and the child and luggage flags of one trip
        ' seat; the same call with "False" marks it free again. Returns True only when exactly one
        ' row was updated, so an unknown code gives False.
        Dim Comando01 As New OleDbCommand
        '....................................................................................
        Conexao01.ConnectionString = String_de_conexao_local80
        ' The connection is opened once for a single UPDATE and closed right after the
        ' affected-row count is read.
        Conexao01.Open()
        '....................................................................................
        Dim Novos_Dados As String = "EstaOcupado = ?, CodigoCliente = ?, CodigoVendaSige = ?, CodigoVendaAGT = ?, " & " EstaComCrianca = " & EstaComCrianca50 & ", EstaComBagagem = " & EstaComBagagem50 & ""
        ' The update matches CodigoAssentoViagem, which ADICIONAR_UM_ASSENTO generates per row, so
        ' a known code normally matches one row.
        Dim Condicao As String = " WHERE CodigoAssentoViagem = ?"
        ' The five "?" marks appear in the order EstaOcupado, CodigoCliente, CodigoVendaSige,
        ' CodigoVendaAGT, then the key, and the AddWithValue calls follow that order.
        Dim Linha_de_comando_SQL As String = "UPDATE tb09AssentosDaViagem SET " & Novos_Dados & "" & Condicao & ""
        Comando01.CommandText = Linha_de_comando_SQL
        Comando01.CommandType = CommandType.Text
        Comando01.Connection = Conexao01
        ' CBool accepts "True", "False" or a numeric string; any other text throws
        ' InvalidCastException before the update runs.
        Comando01.Parameters.AddWithValue("?", CBool(Esta_Ocupado50))
        ' The client code written here must match a row of tb01Clientes, including when freeing a
        ' seat. Otherwise BUSCAR_UM_ASSENTO_DA_VIAGEM_POR_CODIGO1, which joins on it, finds no row
        ' for this seat.
        Comando01.Parameters.AddWithValue("?", If(IdClienteOcupador50, ""))
        Comando01.Parameters.AddWithValue("?", If(IdVendaSige50, ""))
        Comando01.Parameters.AddWithValue("?", If(IdVendaAGT50, ""))
        Comando01.Parameters.AddWithValue("?", If(IdAssentoViagem50, ""))
        Dim Leitor01 As OleDbDataReader = Comando01.ExecuteReader
        ' RecordsAffected on the reader of an UPDATE gives the number of rows changed. If two rows
        ' shared the code, both would change yet the result would be False.
        Dim Numero_de_Registros_alterados As Integer = Leitor01.RecordsAffected
        '....................................................................................
        Conexao01.Close()
        '....................................................................................
        If Numero_de_Registros_alterados = 1 Then
            ' True means exactly one row now carries the new values. False covers both no match
            ' and several matches.
            Return True
        Else
            Return False
        End If
        '.....................................................................
    End Function
    '-----------------------------------------------------------------------------------------------------------------------------
    Public Function ACTUALIZAR1xxxxxxxxxxxxxxxxxxxxx(IdAssento50 As String, IdAutocarro50 As String, Designacao50 As String, Estado50 As String, Comentario50 As String) As Boolean
        '....................................................................................
        Dim Conexao01 As New OleDbConnection
        ' Works on every row of the table whose CodigoAssento matches, across all trips, because
        ' that code is copied from the bus seat.
        Dim Comando01 As New OleDbCommand
        '....................................................................................
        Conexao01.ConnectionString = String_de_conexao_local80
        ' The update runs on a fresh connection that is closed once the affected-row count has
        ' been read.
        Conexao01.Open()
        '....................................................................................
        Dim Linha_de_comando_SQL As String = "UPDATE tb09AssentosDaViagem SET CodigoAutocarro = ?, Designacao = ?, Estado = ?, Comentario = ?" & " WHERE CodigoAssento = ?"
        Comando01.CommandText = Linha_de_comando_SQL
        Comando01.CommandType = CommandType.Text
        Comando01.Connection = Conexao01
        Comando01.Parameters.AddWithValue("?", If(IdAutocarro50, ""))
        Comando01.Parameters.AddWithValue("?", If(Designacao50, ""))
        Comando01.Parameters.AddWithValue("?", If(Estado50, ""))
        Comando01.Parameters.AddWithValue("?", If(Comentario50, ""))
        Comando01.Parameters.AddWithValue("?", If(IdAssento50, ""))
        Dim Leitor01 As OleDbDataReader = Comando01.ExecuteReader
        ' A bus seat copied onto two trips updates two rows here, so the method returns False even
        ' though both rows changed.
        Dim Numero_de_Registros_alterados As Integer = Leitor01.RecordsAffected
        '....................................................................................
        Conexao01.Close()
        '....................................................................................
        If Numero_de_Registros_alterados = 1 Then
            Return True
        Else
            Return False
        End If
        '.....................................................................
    End Function
    '-----------------------------------------------------------------------------------------------------------------------------
    Public Function EXCLUIRxxxxxxxxxxxxxxxxxxxx(CodigoAssento50 As String) As Boolean
        '....................................................................................
        Dim Conexao01 As New OleDbConnection
        ' The row is flagged rather than deleted, and it is matched by CodigoAssento, so the seat
        ' is hidden on every trip that copied that bus seat.
        Dim Comando01 As New OleDbCommand
        '....................................................................................
        Conexao01.ConnectionString = String_de_conexao_local80
        Conexao01.Open()
        '....................................................................................
        Dim Linha_de_comando_SQL As String = "UPDATE tb09AssentosDaViagem SET Excluido = True WHERE CodigoAssento = ?"
        Comando01.CommandText = Linha_de_comando_SQL
        Comando01.CommandType = CommandType.Text
        Comando01.Connection = Conexao01
        Comando01.Parameters.AddWithValue("?", If(CodigoAssento50, ""))
        Dim Leitor01 As OleDbDataReader = Comando01.ExecuteReader
        Dim Numero_de_Registros_alterados As Integer = Leitor01.RecordsAffected
        '....................................................................................
        Conexao01.Close()
        '....................................................................................
        If Numero_de_Registros_alterados = 1 Then
            ' As with the other updates, True requires exactly one changed row, so a bus seat used
            ' on several trips yields False.
            Return True
        Else
            Return False
        End If
        '.....................................................................
    End Function
    '-----------------------------------------------------------------------------------------------------------------------------
    Public Function BUSCAR_NOME_DO_ASSENTOxxxxxxxxxxxxxxxxxxxxxxxxxxx(CodigoAssento0 As String) As String
        '.....................................................................
        Dim Conexao01 As New OleDbConnection
        ' Matches by CodigoAssento across all trips and returns the Designacao of the first row
        ' read, with no ordering applied.
        Dim Comando01 As New OleDbCommand
        '....................................................................................
        Conexao01.ConnectionString = String_de_conexao_local80
        Conexao01.Open()
        '....................................................................................
        Dim Linha_de_comando_SQL As String = "SELECT Designacao FROM tb09AssentosDaViagem WHERE CodigoAssento = ?"
        Comando01.CommandText = Linha_de_comando_SQL
        Comando01.CommandType = CommandType.Text
        Comando01.Connection = Conexao01
        Comando01.Parameters.AddWithValue("?", If(CodigoAssento0, ""))
        Dim Leitor01 As OleDbDataReader = Comando01.ExecuteReader
        Leitor01.Read()
        ' With no matching row, Read returns False and GetString throws before the connection is
        ' closed here.
        Dim Designacao01 As String = Leitor01.GetString(0)
        '....................................................................................
        Conexao01.Close()
        '....................................................................................
        Return Designacao01
    End Function
    '-----------------------------------------------------------------------------------------------------------------------------
    '-----------------------------------------------------------------------------------------------------------------------------
    Public Function BUSCAR_CODIGO_DO_ASSENTOVIAGEM_DESTA_VIAGEM(CodigoViagem50 As String, NomeOuApelidoAssento50 As String) As String
        '.....................................................................
        Dim Conexao01 As New OleDbConnection
        ' Returns the trip seat code whose ApelidoAssento matches the given name. Excluded seats
        ' are not filtered out, and with several matches the first row read is returned. With no
        ' match, GetString throws.
        Dim Comando01 As New OleDbCommand
        '....................................................................................
        Conexao01.ConnectionString = String_de_conexao_local80
        ' The connection opens before the Try, so Finally only has to cover the reading.
        Conexao01.Open()
        '....................................................................................

        Dim Condicao As String = " WHERE CodigoViagem = ? and ApelidoAssento = ?"

        ' Both filters are bound by position: CodigoViagem first, then the seat nickname.
        Dim Linha_de_comando_SQL As String = "SELECT CodigoAssentoViagem FROM tb09AssentosDaViagem" & Condicao & ""
        Comando01.CommandText = Linha_de_comando_SQL
        Comando01.CommandType = CommandType.Text
        Comando01.Connection = Conexao01
        Comando01.Parameters.AddWithValue("?", If(CodigoViagem50, ""))
        Comando01.Parameters.AddWithValue("?", If(NomeOuApelidoAssento50, ""))
        ' The Finally closes the connection whether GetString returns a code or throws for a
        ' missing row.
        Try
            Dim Leitor01 As OleDbDataReader = Comando01.ExecuteReader
            Leitor01.Read()
            Dim Codigo01 As String = Leitor01.GetString(0)
            '....................................................................................
            Return Codigo01
        Finally
            Conexao01.Close()
        End Try
        '....................................................................................
        '-----------------------------------------------------------------------------------------------------------------------------
    End Function
    ''' <summary>
    ''' Counts rows by Designacao across all trips, including excluded ones. The result is True as
    ''' soon as one such row exists.
    ''' </summary>
    Public Function ESTE_ASSENTO_JA_EXISTExxxxxxxxxxxxxxxxxxxxxxxxx(Nome_do_Produto50 As String) As Boolean
        '....................................................................................
        Dim Conexao01 As New OleDbConnection
        Dim Comando01 As New OleDbCommand
        '....................................................................................
        Conexao01.ConnectionString = String_de_conexao_local80
        Conexao01.Open()
        '....................................................................................
        Dim Condicao01 As String = " WHERE Designacao = ?"
        Dim Linha_de_Comando_SQL As String = "SELECT COUNT(CodigoAssento) FROM tb09AssentosDaViagem" & Condicao01 & ""
        Comando01.CommandText = Linha_de_Comando_SQL
        Comando01.CommandType = CommandType.Text
        Comando01.Connection = Conexao01
        Comando01.Parameters.AddWithValue("?", If(Nome_do_Produto50, ""))
        Dim Leitor01 As OleDbDataReader = Comando01.ExecuteReader
        Leitor01.Read()
        ' COUNT always yields one row, so Read succeeds and an unmatched name gives 0 and
        ' therefore False.
        Dim Resultado01 As Integer = Leitor01.GetInt32(0)
        '....................................................................................
        Conexao01.Close()
        '....................................................................................
        Return Resultado01 > 0
        '....................................................................................
    End Function
    '-----------------------------------------------------------------------------------------------------------------------------
    Public Function QUANTOS_OCUPADOS_TEM_ESTA_VIAGEM(CodigoViagem50 As String) As Integer
        '....................................................................................
        Dim Conexao01 As New OleDbConnection
        ' COUNT always yields one row, so an unknown trip returns 0 rather than failing; excluded
        ' seats are not counted.
        Dim Comando01 As New OleDbCommand
        '....................................................................................
        Conexao01.ConnectionString = String_de_conexao_local80
        ' The count runs on its own short-lived connection, so it can be called between other
        ' operations of this class without conflict.
        Conexao01.Open()
        '....................................................................................
        Dim Condicao01 As String = " WHERE CodigoViagem = ? and EstaOcupado = True AND Excluido = False"
        Dim Linha_de_Comando_SQL As String = "SELECT COUNT(CodigoAssento) FROM tb09AssentosDaViagem" & Condicao01 & ""
        Comando01.CommandText = Linha_de_Comando_SQL
        Comando01.CommandType = CommandType.Text
        Comando01.Connection = Conexao01
        Comando01.Parameters.AddWithValue("?", If(CodigoViagem50, ""))
        Dim Leitor01 As OleDbDataReader = Comando01.ExecuteReader
        Leitor01.Read()
        Dim Resultado01 As Integer = Leitor01.GetInt32(0)
        '....................................................................................
        Conexao01.Close()
        '....................................................................................
        Return Resultado01
        '....................................................................................
    End Function
    '-----------------------------------------------------------------------------------------------------------------------------
    Public Function LISTAR_TODOS_ASSENTOS_DESTA_VIAGEM1(IdViagem50 As String) As List(Of AssentoDaViagem)
        '.......................................................................................
        Dim Conexao01 As New OleDbConnection
        ' Lists the trip's non-excluded seats in Numeracao order. Each seat is loaded in full
        ' through BUSCAR_UM_ASSENTO_DA_VIAGEM_POR_CODIGO1, which opens its own connection per seat
        ' while this reader stays open.
        Dim Comando01 As New OleDbCommand
        ' This reader stays open during the loop while each nested call opens a second connection
        ' to the same database.
        Dim Leitor01 As OleDbDataReader
        '...............................................................
        Conexao01.ConnectionString = String_de_conexao_local80
        Conexao01.Open()
        '...............................................................
        Dim Condicao01 As String = " WHERE Excluido = False AND CodigoViagem = ?"
        '.......................................................................................
        Dim NomesDosCampos As String = "CodigoAssento, CodigoAssentoViagem"
        ' Only column 1, CodigoAssentoViagem, is used below. The ORDER BY keeps the list in the
        ' order the seats were added.
        Comando01.CommandText = "SELECT " & NomesDosCampos & " FROM tb09AssentosDaViagem" & Condicao01 & " ORDER BY Numeracao ASC"
        Comando01.CommandType = CommandType.Text
        Comando01.Connection = Conexao01
        Comando01.Parameters.AddWithValue("?", If(IdViagem50, ""))
        ' An unknown or empty trip code gives no rows and returns an empty list.
        Leitor01 = Comando01.ExecuteReader
        '.......................................................................................
        Dim ListaDeAssentos01 As New List(Of AssentoDaViagem)
        Dim Instancia_da_classe As New AssentoDaViagem(String_de_conexao_local80)
        '.......................................................................................
        Dim Contador As Integer = 1
        Dim Codigo01 As String
        '.......................................................................................
        Do While Leitor01.Read
            '...................................................
            Codigo01 = Leitor01.GetString(1)
            ' Each row becomes an independent object built by the full loader. An exception for
            ' one seat, for example a client code missing from tb01Clientes, ends the whole
            ' listing.
            Instancia_da_classe = BUSCAR_UM_ASSENTO_DA_VIAGEM_POR_CODIGO1(Codigo01)
            ' The loader returns a new instance each time, so every list entry is a distinct
            ' object.
            ListaDeAssentos01.Add(Instancia_da_classe)
        Loop
        '.......................................................................................
        Conexao01.Close()
        '.......................................................................................
        Return ListaDeAssentos01
        '.......................................................................................
    End Function
    '.............................................................................
    Public Function LISTAR_NOME_DE_ASSENTOS_DESTA_VIAGEM(CodigoViagem50 As String, OcultarOcupados50 As Boolean) As List(Of String)
        '.....................................................................
        Dim Parametro_geral As String
        ' Returns the ApelidoAssento of the trip's non-excluded seats in Numeracao order; with
        ' OcultarOcupados50 True only free seats are included.
        Dim Parametro01 As String = ""
        '.....................................................................
        Dim Conexao01 As New OleDbConnection
        ' The connection is opened only after the filter text has been chosen, and it is closed
        ' after the last row is read.
        Dim Comando01 As New OleDbCommand
        Dim Leitor01 As OleDbDataReader
        '....................................................................................
        If OcultarOcupados50 Then
            ' The filter is fixed text, so the command keeps a single "?" whatever the flag.
            Parametro01 = " AND EstaOcupado = False"
        End If
        '....................................................................................
        Conexao01.ConnectionString = String_de_conexao_local80
        Conexao01.Open()
        '....................................................................................
        Dim Condição As String = " where Excluido = False AND CodigoViagem = ?" & Parametro01 & ""
        ' The names come back as stored ApelidoAssento text, which ADICIONAR_TODOS_ASSENTOS copied
        ' from each bus seat's Designacao.
        Parametro_geral = "SELECT ApelidoAssento FROM tb09AssentosDaViagem" & Condição & " ORDER BY Numeracao ASC"
        Comando01.CommandText = Parametro_geral
        Comando01.CommandType = CommandType.Text
        Comando01.Connection = Conexao01
        Comando01.Parameters.AddWithValue("?", If(CodigoViagem50, ""))
        Leitor01 = Comando01.ExecuteReader
        '....................................................................................
        Dim Nomes_dos_Clientes01 As New List(Of String)
        Dim Resultado01 As String
        '....................................................................................
        Do While Leitor01.Read = True
            ' GetString requires a non-null text value. Each name is added as read, so duplicate
            ' nicknames appear more than once.
            Resultado01 = Leitor01.GetString(0)
            Nomes_dos_Clientes01.Add(Resultado01)
        Loop
        '....................................................................................
        Conexao01.Close()
        '....................................................................................
        Return Nomes_dos_Clientes01
    End Function
End Class
