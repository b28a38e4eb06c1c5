''' <summary>
''' Reads and writes seat rows in the OLE DB table tb09Assentos, using the connection string given
''' to the constructor for every call. Each method opens its own connection, runs one parameterised
''' statement with positional ? placeholders, reads the result and closes the connection, so no
''' connection stays open between calls. Seats are never physically removed: EXCLUIR only sets the
''' Excluido flag. The listing and counting methods filter on that flag, while the lookups by code
''' or designation do not. The same class serves as the data holder that
''' BUSCAR_UM_ASSENTO_POR_CODIGO fills and LISTAR_TODOS_ASSENTOS_DESTE_AUTOCARRO collects.
''' </summary>
Public Class Assentos
    Public Property NumeroOrdem As Integer
    Public Property CodigoAutocarro As String
    Public Property NomeAutocarro As String
    Public Property CodigoAssento As String
    Public Property Designacao As String
    Public Property Estado As String
    Public Property Comentario As String
    Public Property EstaOcupado As Boolean
    ''' <summary>
    ''' Holds the stored disabled-access flag, while EhParaDeficientePT holds its "Sim" or "Não"
    ''' display text, which only BUSCAR_UM_ASSENTO_POR_CODIGO fills in.
    ''' </summary>
    Public Property EhParaDeficienteEN As Boolean
    Public Property EhParaDeficientePT As String
    Public Property FoiExcluido As Boolean
    ''' <summary>
    ''' Every query in this class uses this connection string, and the lookups pass it to each
    ''' Assentos they build so that those instances can also query.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    Sub New(String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ''' <summary>
    ''' Loads one seat joined to its bus row, so a seat whose CodigoAutocarro has no match in
    ''' tb09Autocarros is reported as not found even though the seat row exists. Excluded seats are
    ''' still returned, with FoiExcluido set to True.
    ''' </summary>
    Function BUSCAR_UM_ASSENTO_POR_CODIGO(IdAssento50 As String) As Assentos
        Dim Conexao1 As New OleDb.OleDbConnection
        Dim SQL_Command_local1 As New OleDb.OleDbCommand
        Dim Leitor_da_coluna1 As OleDb.OleDbDataReader
        Dim Set_de_Sql_Commands10, Set_de_Sql_Commands11 As String
        Dim Assento1 As Assentos

        Conexao1.ConnectionString = String_de_conexao_local80
        Conexao1.Open()
        ' Both tables have a Designacao column, and the reader is read by position, so index 2 is
        ' the seat's designation and index 8 is the bus's name. Reordering this list shifts every
        ' Item index used below.
        Set_de_Sql_Commands10 = "A.CodigoAutocarro, A.CodigoAssento, A.Designacao, A.Estado, A.EstaOcupado, A.Comentario, A.Excluido, A.EhParaDeficientes, C.Designacao"
        Dim Condicao_para_selecionar22 As String = " WHERE A.CodigoAutocarro = C.CodigoAutocarro AND CodigoAssento = ?"
        Set_de_Sql_Commands11 = "SELECT " & Set_de_Sql_Commands10 & " FROM tb09Assentos as A, tb09Autocarros as C" & Condicao_para_selecionar22 & ""

        SQL_Command_local1.CommandText = Set_de_Sql_Commands11
        SQL_Command_local1.CommandType = CommandType.Text
        SQL_Command_local1.Connection = Conexao1
        ' OLE DB binds ? placeholders by position and ignores the parameter name, so this single
        ' value fills the one ? in the WHERE clause.
        SQL_Command_local1.Parameters.AddWithValue("@CodigoAssento", IdAssento50)

        Leitor_da_coluna1 = SQL_Command_local1.ExecuteReader()

        ' When no seat has this code, the connection is closed and Nothing is returned.
        If Not Leitor_da_coluna1.Read() Then
            Conexao1.Close()
            Return Nothing
        End If

        Assento1 = New Assentos(String_de_conexao_local80)
        Assento1.CodigoAutocarro = CStr(Leitor_da_coluna1.Item(0))
        Assento1.CodigoAssento = CStr(Leitor_da_coluna1.Item(1))
        Assento1.Designacao = CStr(Leitor_da_coluna1.Item(2))
        Assento1.Estado = CStr(Leitor_da_coluna1.Item(3))
        Assento1.EstaOcupado = CBool(Leitor_da_coluna1.Item(4))
        Assento1.Comentario = CStr(Leitor_da_coluna1.Item(5))
        Assento1.FoiExcluido = CBool(Leitor_da_coluna1.Item(6))
        Assento1.EhParaDeficienteEN = CBool(Leitor_da_coluna1.Item(7))
        Assento1.NomeAutocarro = CStr(Leitor_da_coluna1.Item(8))
        ' The stored flag becomes display text, for example a stored True gives "Sim" and False
        ' gives "Não".
        If Assento1.EhParaDeficienteEN = True Then
            Assento1.EhParaDeficientePT = "Sim"
        Else
            Assento1.EhParaDeficientePT = "Não"
        End If

        ' Only the first matching row is read, so if several rows share the code, the others are
        ' ignored.
        Conexao1.Close()

        Return Assento1
    End Function

    ''' <summary>
    ''' Inserts one seat and returns its generated code. Numeracao comes from
    ''' Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO for this table and column, and the same number builds
    ''' the code.
    ''' </summary>
    Function ADICIONAR1(IdAutocarro50 As String,
                        Designacao50 As String,
                        Estado50 As String,
                        Comentario50 As String,
                        EhParaDeficiente50 As Boolean
                        ) As String
        Dim Conexao_local1 As OleDb.OleDbConnection
        Dim SQL_Command_local1 As OleDb.OleDbCommand
        Dim FoiExcluido50 As Boolean = False
        Dim IdAssento50, SQL_Command_String_local1, Colunas1, Valores1 As String
        Dim Leitor_da_coluna1 As OleDb.OleDbDataReader
        Dim numeroDeRegistos1 As Integer = Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb09Assentos", "Numeracao")

        ' The code is "AST0" followed by the number without padding, for example 12 gives "AST012"
        ' and 7 gives "AST07", so the code's length grows with the number.
        IdAssento50 = "AST0" & numeroDeRegistos1
        Conexao_local1 = New OleDb.OleDbConnection
        SQL_Command_local1 = New OleDb.OleDbCommand
        Conexao_local1.ConnectionString = String_de_conexao_local80
        Conexao_local1.Open()

        Colunas1 = "Numeracao, CodigoAutocarro, CodigoAssento, Designacao, Estado, EstaOcupado, EhParaDeficientes, Comentario, Excluido"
        Dim Concatenar_valores11, AqueBataParentizar12, ConcatenarEmComentarios13 As String
        ' The number is written straight into the SQL text, and EstaOcupado and Excluido are fixed
        ' to False, so a new seat always starts free and not excluded. The other six columns take
        ' the six ? placeholders.
        Concatenar_valores11 = "" & numeroDeRegistos1 & ", ?, ?, ?, ?, " & "False, " & "?,"
        AqueBataParentizar12 = " ?, False"
        ConcatenarEmComentarios13 = Concatenar_valores11 & AqueBataParentizar12
        Valores1 = "" & ConcatenarEmComentarios13 & ""
        SQL_Command_String_local1 = "INSERT INTO tb09Assentos (" & Colunas1 & ") VALUES (" & Valores1 & ")"
        SQL_Command_local1.CommandText = SQL_Command_String_local1
        SQL_Command_local1.CommandType = CommandType.Text
        SQL_Command_local1.Connection = Conexao_local1
        ' These calls must follow the order of the ? marks in VALUES: bus, seat code, designation,
        ' state, disabled flag, comment. Because names are ignored, swapping two calls would store
        ' values in the wrong columns.
        SQL_Command_local1.Parameters.AddWithValue("@CodigoAutocarro", IdAutocarro50)
        SQL_Command_local1.Parameters.AddWithValue("@CodigoAssento", IdAssento50)
        SQL_Command_local1.Parameters.AddWithValue("@Designacao", Designacao50)
        SQL_Command_local1.Parameters.AddWithValue("@Estado", Estado50)
        SQL_Command_local1.Parameters.AddWithValue("@EhParaDeficientes", EhParaDeficiente50)
        SQL_Command_local1.Parameters.AddWithValue("@Comentario", Comentario50)
        ' ExecuteReader runs the INSERT here, and closing the connection on the next line ends the
        ' statement.
        Leitor_da_coluna1 = SQL_Command_local1.ExecuteReader
        Conexao_local1.Close()

        Return IdAssento50
    End Function

    ''' <summary>
    ''' Creates Total50 seats for one bus, each with state "Normal" and comment "Sem comentário",
    ''' and returns the number of insert calls made. For example, Total50 = 40 gives 40, and a zero
    ''' or negative total gives 0 with nothing inserted.
    ''' </summary>
    Function ADICIONAR_TODOS_ASSENTOS(IdAutocarro50 As String, Prefixo50 As String, Total50 As Integer) As Integer
        Dim Conexao_local1 As OleDb.OleDbConnection
        Dim SQL_Command_local1 As OleDb.OleDbCommand
        Dim Leitor_da_coluna1 As OleDb.OleDbDataReader
        Dim SQL_Command_String_local1, Colunas1, Valores, Condicao_para_selecionar1 As String
        Dim Transformar_e_adicionar41 As OleDb.OleDbCommand

        Dim FoiExcluido50 As Boolean = False
        Dim ListaDeAssentos1 As List(Of Assentos)
        Dim Assento1 As Assentos
        Dim i1 As Integer
        Dim Designacao1, IdAssento1 As String

        Conexao_local1 = New OleDb.OleDbConnection
        SQL_Command_local1 = New OleDb.OleDbCommand
        Conexao_local1.ConnectionString = String_de_conexao_local80
        Conexao_local1.Open()

        ' The existing seats are not compared with the new ones, so calling this twice for the
        ' same bus adds a second set of seats with the same designations.
        Condicao_para_selecionar1 = " WHERE Excluido = False AND CodigoAutocarro = ?"
        Colunas1 = "CodigoAssento"
        Transformar_e_adicionar41 = SQL_Command_local1
        Transformar_e_adicionar41.CommandText = "SELECT " & Colunas1 & " FROM tb09Assentos" & Condicao_para_selecionar1 & " ORDER BY Designacao"

        SQL_Command_local1.CommandType = CommandType.Text
        SQL_Command_local1.Connection = Conexao_local1
        SQL_Command_local1.Parameters.AddWithValue("@CodigoAutocarro", IdAutocarro50)
        Leitor_da_coluna1 = SQL_Command_local1.ExecuteReader()

        ListaDeAssentos1 = New List(Of Assentos)

        i1 = 0

        Do While i1 < Total50
            i1 = i1 + 1
            ' i1 runs from 1 to Total50, and each value is turned into the seat's designation with
            ' a length argument of 2.
            Designacao1 = Torvalor.Numeros.CONVERTER_NUMERO_INTEIRO_EM_STRING_E_DEFINIR_O_COMPRIMENTO(i1, 2)
            Designacao1 = String.Concat(Designacao1)
            ' Each ADICIONAR1 call opens its own connection and takes a fresh Numeracao, which
            ' gives each seat a distinct code. FoiExcluido50 is False and fills the
            ' disabled-access argument, so every seat is created as not for disabled passengers.
            IdAssento1 = ADICIONAR1(IdAutocarro50, Designacao1, "Normal", "Sem comentário", FoiExcluido50)
        Loop

        ' This closes only the connection used for the SELECT, since the inserts used and closed
        ' their own.
        Conexao_local1.Close()

        Return i1
    End Function

    ''' <summary>
    ''' Overwrites the bus, designation, state, disabled flag and comment of the seat with code
    ''' IdAssento50, leaving EstaOcupado and Excluido unchanged. Returns True only when exactly one
    ''' row changed. An unknown code gives 0 and False, and a code shared by two rows updates both
    ''' but still returns False.
    ''' </summary>
    Function ACTUALIZAR1(IdAssento50 As String,
                         IdAutocarro50 As String,
                         Designacao50 As String,
                         Estado50 As String,
                         Comentario50 As String,
                         EhParaDeficientes50 As Boolean
                         ) As Boolean
        Dim SQL_update_String_local_para_a_fase_2_Da_actualizacao, SQL_update_String_local_para_a_fase_1_Da_actualizacao As String
        Dim Conexao_local1 As New OleDb.OleDbConnection
        Dim SQL_Command_local1 As New OleDb.OleDbCommand
        Dim Leitor_da_coluna1 As OleDb.OleDbDataReader
        Dim Numero_de_regitos_actualizados1 As Integer
        Dim FoiExcluido50 As Boolean = False

        Conexao_local1.ConnectionString = String_de_conexao_local80
        Conexao_local1.Open()

        SQL_update_String_local_para_a_fase_1_Da_actualizacao = "UPDATE tb09Assentos SET CodigoAutocarro = ?, Designacao = ?, Estado = ?, EhParaDeficientes = ?, Comentario = ? WHERE CodigoAssento = ?"
        SQL_update_String_local_para_a_fase_2_Da_actualizacao = SQL_update_String_local_para_a_fase_1_Da_actualizacao

        SQL_Command_local1.CommandText = SQL_update_String_local_para_a_fase_2_Da_actualizacao
        SQL_Command_local1.CommandType = CommandType.Text
        SQL_Command_local1.Connection = Conexao_local1
        ' The order here follows the ? marks of the SET list and then the WHERE clause, which is
        ' why the seat code is added last.
        SQL_Command_local1.Parameters.AddWithValue("@CodigoAutocarro", IdAutocarro50)
        SQL_Command_local1.Parameters.AddWithValue("@Designacao", Designacao50)
        SQL_Command_local1.Parameters.AddWithValue("@Estado", Estado50)
        SQL_Command_local1.Parameters.AddWithValue("@EhParaDeficientes", EhParaDeficientes50)
        SQL_Command_local1.Parameters.AddWithValue("@Comentario", Comentario50)
        SQL_Command_local1.Parameters.AddWithValue("@CodigoAssento", IdAssento50)

        Leitor_da_coluna1 = SQL_Command_local1.ExecuteReader()

        ' For an UPDATE run through ExecuteReader, RecordsAffected holds the number of rows
        ' changed.
        Numero_de_regitos_actualizados1 = Leitor_da_coluna1.RecordsAffected

        Conexao_local1.Close()

        If Numero_de_regitos_actualizados1 = 1 Then
            Return True
        Else
            Return False
        End If


    End Function

    ''' <summary>
    ''' Marks the seat as excluded instead of deleting it, so the row and its code remain and
    ''' BUSCAR_UM_ASSENTO_POR_CODIGO still finds it. True means exactly one row matched. Calling it
    ''' again on an already excluded seat matches the row again and still returns True.
    ''' </summary>
    Function EXCLUIR(CodigoAssento50 As String) As Boolean
        Dim SQL_update_String_local_para_a_fase_2_Da_actualizacao, SQL_update_String_local_para_a_fase_1_Da_actualizacao As String
        Dim Conexao_local1 As New OleDb.OleDbConnection
        Dim SQL_Command_local1 As New OleDb.OleDbCommand
        Dim Leitor_da_coluna1 As OleDb.OleDbDataReader
        Dim Numero_de_regitos_actualizados1 As Integer
        Dim FoiExcluido50 As Boolean = False

        Conexao_local1.ConnectionString = String_de_conexao_local80
        Conexao_local1.Open()

        SQL_update_String_local_para_a_fase_1_Da_actualizacao = "UPDATE tb09Assentos SET Excluido = True WHERE CodigoAssento = ?"
        SQL_update_String_local_para_a_fase_2_Da_actualizacao = SQL_update_String_local_para_a_fase_1_Da_actualizacao

        SQL_Command_local1.CommandText = SQL_update_String_local_para_a_fase_2_Da_actualizacao
        SQL_Command_local1.CommandType = CommandType.Text
        SQL_Command_local1.Connection = Conexao_local1
        SQL_Command_local1.Parameters.AddWithValue("@CodigoAssento", CodigoAssento50)

        Leitor_da_coluna1 = SQL_Command_local1.ExecuteReader()

        Numero_de_regitos_actualizados1 = Leitor_da_coluna1.RecordsAffected

        Conexao_local1.Close()

        If Numero_de_regitos_actualizados1 = 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Returns the designation of the seat with this code, whether or not it is excluded. The code
    ''' must exist: when Read finds no row, GetString raises an exception instead of returning a
    ''' value.
    ''' </summary>
    Function BUSCAR_NOME_DO_ASSENTO(CodigoAssento0 As String) As String
        Dim Conexao_local1 As New OleDb.OleDbConnection
        Dim SQL_Command_local1 As New OleDb.OleDbCommand
        Dim Leitor_da_coluna1 As OleDb.OleDbDataReader
        Dim Resultado_da_coluna1 As String


        Conexao_local1.ConnectionString = String_de_conexao_local80
        Conexao_local1.Open()

        Resultado_da_coluna1 = "SELECT Designacao FROM tb09Assentos WHERE CodigoAssento = ?"
        SQL_Command_local1.CommandText = Resultado_da_coluna1

        SQL_Command_local1.CommandType = CommandType.Text
        SQL_Command_local1.Connection = Conexao_local1
        SQL_Command_local1.Parameters.AddWithValue("@CodigoAssento", CodigoAssento0)

        Leitor_da_coluna1 = SQL_Command_local1.ExecuteReader()

        Leitor_da_coluna1.Read()

        Dim Valor_1 As String = Leitor_da_coluna1.GetString(0)

        Conexao_local1.Close()

        Return Valor_1
    End Function

    ''' <summary>
    ''' Looks up a code across all buses and includes excluded seats. Designations repeat from bus
    ''' to bus when seats come from ADICIONAR_TODOS_ASSENTOS, so the result is the code of whichever
    ''' matching row the database returns first. A designation with no match raises an exception at
    ''' GetString.
    ''' </summary>
    Function BUSCAR_CODIGO_DO_ASSENTO(DesignacaoCategoria50 As String) As String
        Dim Conexao_local1 As New OleDb.OleDbConnection
        Dim SQL_Command_local1 As New OleDb.OleDbCommand
        Dim Leitor_da_coluna1 As OleDb.OleDbDataReader
        Dim Resultado_da_coluna1 As String

        Conexao_local1.ConnectionString = String_de_conexao_local80
        Conexao_local1.Open()

        Resultado_da_coluna1 = "SELECT CodigoAssento FROM tb09Assentos WHERE Designacao = ?"
        SQL_Command_local1.CommandText = Resultado_da_coluna1

        SQL_Command_local1.CommandType = CommandType.Text
        SQL_Command_local1.Connection = Conexao_local1
        SQL_Command_local1.Parameters.AddWithValue("@Designacao", DesignacaoCategoria50)

        Leitor_da_coluna1 = SQL_Command_local1.ExecuteReader()

        Leitor_da_coluna1.Read()

        Dim Valor_1 As String = Leitor_da_coluna1.GetString(0)

        Conexao_local1.Close()

        Return Valor_1
    End Function


    ''' <summary>
    ''' Counts the seats of one bus that are not excluded and whose Estado differs from the literal
    ''' in the query, so a seat in state "Normal" is counted.
    ''' </summary>
    Function QUANTOS_ASSENTOS_BONS_TEM_ESTE_CARRO(
        CodigoAutocarro50 As String
    ) As Integer
        Dim Conexao_local1 As OleDb.OleDbConnection
        Dim SQL_Command_local1 As OleDb.OleDbCommand
        Dim Leitor_da_coluna1 As OleDb.OleDbDataReader
        Dim SQL_Command_String_local1, Condicao_para_seleccionar1 As String


        Conexao_local1 = New OleDb.OleDbConnection
        SQL_Command_local1 = New OleDb.OleDbCommand
        Conexao_local1.ConnectionString = String_de_conexao_local80

        Conexao_local1.Open()

        Condicao_para_seleccionar1 = " WHERE CodigoAutocarro = ? AND Excluido = False And Estado <> 'Avariadao'"
        SQL_Command_String_local1 = "SELECT COUNT(CodigoAssento) FROM tb09Assentos" & Condicao_para_seleccionar1 & ""
        SQL_Command_local1.CommandText = SQL_Command_String_local1

        SQL_Command_local1.CommandType = CommandType.Text
        SQL_Command_local1.Connection = Conexao_local1
        SQL_Command_local1.Parameters.AddWithValue("@CodigoAutocarro", CodigoAutocarro50)

        Leitor_da_coluna1 = SQL_Command_local1.ExecuteReader()

        ' COUNT always produces one row, so Read succeeds even for an unknown bus, and the result
        ' is then 0.
        Leitor_da_coluna1.Read()

        Dim Valor_1 As Integer = Leitor_da_coluna1.GetInt32(0)

        Conexao_local1.Close()

        Return Valor_1
    End Function

    ''' <summary>
    ''' Returns True when any seat anywhere has this designation, including excluded seats and seats
    ''' of other buses. For example, once one bus has seats made by ADICIONAR_TODOS_ASSENTOS, its
    ''' first designation reads as existing for every other bus too.
    ''' </summary>
    Function ESTE_ASSENTO_JA_EXISTE(Nome_do_Produto50 As String) As Boolean
        Dim Conexao_local1 As New OleDb.OleDbConnection
        Dim SQL_Command_local1 As New OleDb.OleDbCommand
        Dim Leitor_da_coluna1 As OleDb.OleDbDataReader
        Dim SQL_Command_String_local1, Condicao_para_seleccionar1 As String
        Dim Total1 As Integer

        Conexao_local1.ConnectionString = String_de_conexao_local80
        Conexao_local1.Open()

        Condicao_para_seleccionar1 = " WHERE Designacao = ?"
        SQL_Command_String_local1 = "SELECT COUNT(CodigoAssento) FROM tb09Assentos" & Condicao_para_seleccionar1 & ""
        SQL_Command_local1.CommandText = SQL_Command_String_local1

        SQL_Command_local1.CommandType = CommandType.Text
        SQL_Command_local1.Connection = Conexao_local1
        SQL_Command_local1.Parameters.AddWithValue("@Designacao", Nome_do_Produto50)

        Leitor_da_coluna1 = SQL_Command_local1.ExecuteReader()

        Leitor_da_coluna1.Read()

        Total1 = Leitor_da_coluna1.GetInt32(0)

        Conexao_local1.Close()

        Return Total1 > 0
    End Function

    ''' <summary>
    ''' Lists the non-excluded seats of a bus in Designacao order and builds each entry through
    ''' BUSCAR_UM_ASSENTO_POR_CODIGO. This costs one extra query and connection per seat, so a bus
    ''' with 40 seats needs 41 queries, all while this reader stays open.
    ''' </summary>
    Function LISTAR_TODOS_ASSENTOS_DESTE_AUTOCARRO(IdAutocarro50 As String) As List(Of Assentos)
        Dim Conexao1 As New OleDb.OleDbConnection
        Dim SQL_Command_local1 As New OleDb.OleDbCommand
        Dim Leitor_da_coluna1 As OleDb.OleDbDataReader
        Dim Set_de_Sql_Commands10, Set_de_Sql_Commands11 As String
        Dim Lista_de_Assentos11 As List(Of Assentos)
        Dim i1 As Integer
        Dim Id__do_Assento As String
        Dim Assento1 As Assentos
        Dim Transformar_e_adicionar41 As OleDb.OleDbCommand

        Conexao1.ConnectionString = String_de_conexao_local80
        Conexao1.Open()
        Dim Condicao_para_selecionar22 As String = " WHERE Excluido = False AND CodigoAutocarro = ?"
        Set_de_Sql_Commands10 = "CodigoAssento"
        Transformar_e_adicionar41 = SQL_Command_local1
        Transformar_e_adicionar41.CommandText = "SELECT " & Set_de_Sql_Commands10 & " FROM tb09Assentos" & Condicao_para_selecionar22 & " ORDER BY Designacao"

        SQL_Command_local1.CommandType = CommandType.Text
        SQL_Command_local1.Connection = Conexao1
        SQL_Command_local1.Parameters.AddWithValue("@CodigoAutocarro", IdAutocarro50)

        Leitor_da_coluna1 = SQL_Command_local1.ExecuteReader()

        Lista_de_Assentos11 = New List(Of Assentos)

        i1 = 1

        While (Leitor_da_coluna1.Read)
            Id__do_Assento = Leitor_da_coluna1.GetString(0)
            Assento1 = New Assentos(String_de_conexao_local80)
            ' The object created on the line above is replaced by the lookup's result. When the
            ' seat's bus is missing from tb09Autocarros, the lookup returns Nothing, and Nothing
            ' is added to the list.
            Assento1 = BUSCAR_UM_ASSENTO_POR_CODIGO(Id__do_Assento)
            Lista_de_Assentos11.Add(Assento1)
        End While

        Conexao1.Close()

        Return Lista_de_Assentos11

    End Function

    ''' <summary>
    ''' Returns only the designations of one bus's non-excluded seats. They are ordered as text, so
    ''' "10" sorts before "2" when designations are written with different lengths.
    ''' </summary>
    Function LISTAR_NOME_DE_ASSENTOS(CodigoAutocarro50 As String) As List(Of String)
        Dim Conexao1 As New OleDb.OleDbConnection
        Dim SQL_Command_local1 As New OleDb.OleDbCommand
        Dim Leitor_da_coluna1 As OleDb.OleDbDataReader
        Dim Set_de_Sql_Commands10, Set_de_Sql_Commands11 As String
        Dim Lista_de_Assentos11 As List(Of String)
        Dim Objecto_transitorio_para_coleccao1 As String

        Conexao1.ConnectionString = String_de_conexao_local80
        Conexao1.Open()
        Dim Condicao_para_selecionar22 As String = " where Excluido = False AND CodigoAutocarro = ?"
        Set_de_Sql_Commands11 = "SELECT Designacao FROM tb09Assentos" & Condicao_para_selecionar22 & " ORDER BY Designacao"

        SQL_Command_local1.CommandText = Set_de_Sql_Commands11
        SQL_Command_local1.CommandType = CommandType.Text
        SQL_Command_local1.Connection = Conexao1
        SQL_Command_local1.Parameters.AddWithValue("@CodigoAutocarro", CodigoAutocarro50)

        Leitor_da_coluna1 = SQL_Command_local1.ExecuteReader()

        Lista_de_Assentos11 = New List(Of String)

        ' Each row adds one designation, and a bus with no seats yields an empty list rather than
        ' Nothing.
        Do While (Leitor_da_coluna1.Read())
            Objecto_transitorio_para_coleccao1 = Leitor_da_coluna1.GetString(0)
            Lista_de_Assentos11.Add(Objecto_transitorio_para_coleccao1)
        Loop

        Conexao1.Close()

        Return Lista_de_Assentos11
    End Function

End Class
