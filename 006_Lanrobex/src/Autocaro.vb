''' <summary>
''' Reads and writes bus records in the tb09Autocarros table through OleDb, and also serves as the
''' record object that those reads fill in. Each instance holds one connection string from its
''' constructor, and every method opens its own connection with it, runs one command and closes it,
''' so calls need no particular order. Deletion has two stages: one call sets the Excluido flag,
''' which hides a bus from the active listing and count, and other calls remove rows for good.
''' Adding a bus builds its code from a new number, inserts the row and then creates its seats
''' through the Assentos class. Most lookups send values as positional "?" parameters, so the order
''' of the AddWithValue calls must match the order of the placeholders.
''' </summary>
Public Class Autocaro
    Public Property NumeroOrdem As Integer
    Public Property CodigoCategoria As String
    Public Property CodigoAutocarro As String
    Public Property Designacao As String
    Public Property NomeCategoria As String
    Public Property Comentario As String
    Public Property NumeroAssentos As Integer
    Public Property CorDoAutocarro As String
    Public Property MatriculaDoAutocarro As String
    Public Property CodigoDeBarras As String
    Public Property FoiExcluido As Boolean
    ''' <summary>
    ''' Set only by the constructor. Every method opens a new connection from it, and records built
    ''' by the lookups receive the same string so they can run queries of their own.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    Public Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub
    Public Function BUSCAR_UM_AUTOCARRO_POR_CODIGO(ByVal IdAutocarro50 As String) As Autocaro
        Dim S_S1 As String
        Dim S_S2 As String
        Dim S_S3 As String
        Dim S_S4 As String

        Using Conexao_local90 As New OleDb.OleDbConnection
        Dim Comando_local90 As New OleDb.OleDbCommand

        Conexao_local90.ConnectionString = String_de_conexao_local80
        Conexao_local90.Open()

        ' The pieces join with no separator, but each one ends in a comma, so the column list
        ' stays valid. The empty S_S4 adds nothing.
        S_S1 = "S.CodigoCategoriaAutocarro, S.CodigoAutocarro, S.CodigoDeBarras, S.Designacao,"
        S_S2 = "S.NumeroDeAssentos, S.Cor, S.Matricula, S.Comentario, S.Excluido,"
        S_S3 = "C.Designacao"
        S_S4 = ""
        Dim String_update_local100 As String = S_S1 & S_S2 & S_S3 & S_S4
        ' The join condition on the category code brings in the category name. A bus whose
        ' category code has no row in tb09CategoriaAutocarros is therefore not found, and the
        ' method returns Nothing.
        Dim String_Filtro_de_Busca_local100 As String = "S.CodigoCategoriaAutocarro = C.CodigoCategoriaAutocarro and S.CodigoAutocarro = ?"
        Dim String_SQL_local100 As String = "SELECT " & String_update_local100 & " FROM tb09Autocarros AS S, tb09CategoriaAutocarros AS C where " & String_Filtro_de_Busca_local100 & ""

        Comando_local90.CommandText = String_SQL_local100
        Comando_local90.CommandType = CommandType.Text
        Comando_local90.Connection = Conexao_local90
        ' The bus code is the only placeholder. A Nothing code is sent as an empty string, which
        ' would match only a row whose code is empty.
        Comando_local90.Parameters.AddWithValue("?", If(IdAutocarro50, ""))

        Dim Leitor_local90 As OleDb.OleDbDataReader

        Leitor_local90 = Comando_local90.ExecuteReader
        ' No row means no bus with that code, or a bus whose category is missing. Returning from
        ' inside the Using block still disposes the connection.
        If Not Leitor_local90.Read() Then Return Nothing

        Dim Autocarro_RESULTADO As New Autocaro(String_de_conexao_local80)
        ' Columns are read by position, so the assignments below depend on the exact order of the
        ' SELECT list. Index 9 is the category's Designacao, not the bus's.
        Autocarro_RESULTADO.CodigoCategoria = Leitor_local90(0)
        Autocarro_RESULTADO.CodigoAutocarro = Leitor_local90(1)
        Autocarro_RESULTADO.CodigoDeBarras = Leitor_local90(2)
        Autocarro_RESULTADO.Designacao = Leitor_local90(3)
        Autocarro_RESULTADO.NumeroAssentos = Leitor_local90(4)
        Autocarro_RESULTADO.CorDoAutocarro = Leitor_local90(5)
        Autocarro_RESULTADO.MatriculaDoAutocarro = Leitor_local90(6)
        Autocarro_RESULTADO.Comentario = Leitor_local90(7)
        Autocarro_RESULTADO.FoiExcluido = Leitor_local90(8)
        Autocarro_RESULTADO.NomeCategoria = Leitor_local90(9)

        Conexao_local90.Close()

        Return Autocarro_RESULTADO
        End Using

    End Function


    Public Function ADICIONAR_AUTOCARRO(ByVal Designacao50 As String, ByVal IdCatAuto50 As String, ByVal BarCode50 As String,
                                        ByVal Cor50 As String, ByVal Matricula50 As String, ByVal NumAssentos50 As Integer,
                                        ByVal Comentario50 As String) As String

        ' Numeracao is the number that makes the new code unique. It goes into the SQL text as a
        ' literal number, not as a parameter.
        Dim Num_nova As Integer = Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb09Autocarros", "Numeracao")
        Dim CodAuto As String
        ' The code is "AUTO" followed by the number, so a new number of 17 gives the code
        ' "AUTO17". The same string is written to the row, handed to the seat creation and
        ' returned.
        CodAuto = "AUTO" & Num_nova
        Dim Conan As New OleDb.OleDbConnection
        Dim Comando As New OleDb.OleDbCommand

        Conan.ConnectionString = String_de_conexao_local80
        Conan.Open()

        Dim S_A1 As String
        Dim S_A2 As String
        Dim S_A3 As String
        Dim S_A4 As String
        Dim S_A5 As String
        Dim S_A6 As String
        Dim S_A7 As String
        Dim S_A8 As String
        Dim S_A9 As String
        Dim IdRegiaoMonitorada_local20 As Integer = 1

        Dim DataRecebimento As Date = Now.Date

        S_A1 = "Numeracao, CodigoCategoriaAutocarro, CodigoAutocarro, CodigoDeBarras,"
        S_A2 = "Designacao, NumeroDeAssentos, Cor, Matricula,"
        S_A3 = "Comentario, Excluido"

        S_A4 = S_A1 & S_A2 & S_A3
        ' Numeracao, the bus code and NumeroDeAssentos are put straight into the SQL text, and
        ' Excluido is fixed to False. Only the six string values are placeholders.
        S_A5 = "" & Num_nova & ", ?, '" & CodAuto & "', ?,"
        ' Putting the pieces together gives VALUES (17, ?, 'AUTO17', ?, ?, 4, ?, ?, ?, False) for
        ' number 17 and 4 seats. The placeholders then stand for category, barcode, designation,
        ' colour, registration and comment, in that order.
        S_A6 = "?, " & NumAssentos50 & ", ?, ?,"
        S_A7 = "?, False"
        S_A8 = S_A5 & S_A6 & S_A7
        S_A9 = "INSERT INTO tb09Autocarros (" & S_A4 & ") VALUES (" & S_A8 & ")"
        Comando.CommandText = S_A9

        Dim L As OleDb.OleDbDataReader

        Comando.CommandType = CommandType.Text
        Comando.Connection = Conan
        ' The parameters are added in the order of the placeholders in the VALUES list, not in the
        ' order of the method's arguments. Designacao50 is the first argument but the third
        ' parameter.
        Comando.Parameters.AddWithValue("?", If(IdCatAuto50, ""))
        Comando.Parameters.AddWithValue("?", If(BarCode50, ""))
        Comando.Parameters.AddWithValue("?", If(Designacao50, ""))
        Comando.Parameters.AddWithValue("?", If(Cor50, ""))
        Comando.Parameters.AddWithValue("?", If(Matricula50, ""))
        Comando.Parameters.AddWithValue("?", If(Comentario50, ""))

        ' ExecuteReader runs the INSERT. The reader is never read; the call only carries out the
        ' insert.
        L = Comando.ExecuteReader
        Conan.Close()

        'CRIAR OS ASSENTOS PARA CADA AUTOCARRO CRIADO

        Dim Assentos_Classe_local As New Assentos(String_de_conexao_local80)
        Dim Contador_local100 As Integer
        ' Runs only after the bus row is inserted, so the seats are created against the code that
        ' now exists. The barcode and seat count passed here are the same values written to the
        ' row.
        Contador_local100 = Assentos_Classe_local.ADICIONAR_TODOS_ASSENTOS(CodAuto, BarCode50, NumAssentos50)


        ' The caller gets the generated code, because it is built here and not passed in.
        Return CodAuto
    End Function
    ''' <summary>
    ''' The seat count arrives as a string and is sent as a parameter like the other values.
    ''' Numeracao and Excluido are not changed.
    ''' </summary>
    Public Function ACTUALIZAR_AUTOCARRO(ByVal IdCatAutocarro50 As String, ByVal IdAutocarro50 As String, ByVal Designacao50 As String,
                                         ByVal NumeroAssentos50 As String, ByVal Barcode50 As String, ByVal Cor50 As String,
                                         ByVal Matricula50 As String, ByVal Comentario50 As String) As Boolean

        Dim S_S1 As String
        Dim S_S2 As String
        Dim S_S3 As String
        Dim S_S4 As String

        Dim Conexao_local80 As New OleDb.OleDbConnection
        Dim Comando_local90 As New OleDb.OleDbCommand

        Conexao_local80.ConnectionString = String_de_conexao_local80

        Conexao_local80.Open()

        S_S1 = "CodigoCategoriaAutocarro = ?, CodigoDeBarras = ?,"
        S_S2 = "Designacao = ?, NumeroDeAssentos = ?,"

        S_S3 = "Cor = ?, Matricula = ?, Comentario = ?"

        S_S4 = ""

        Dim String_update_local90 As String = S_S1 & S_S2 & S_S3 & S_S4
        ' The bus code is the last placeholder, in the WHERE clause, so its parameter must be
        ' added after the seven SET values.
        Dim String_SQL_local90 = "UPDATE tb09Autocarros SET " & String_update_local90 & " WHERE CodigoAutocarro = ?"

        Comando_local90.CommandText = String_SQL_local90
        Comando_local90.CommandType = CommandType.Text
        Comando_local90.Connection = Conexao_local80
        Comando_local90.Parameters.AddWithValue("?", If(IdCatAutocarro50, ""))
        Comando_local90.Parameters.AddWithValue("?", If(Barcode50, ""))
        Comando_local90.Parameters.AddWithValue("?", If(Designacao50, ""))
        ' The number of seats is sent as text. The provider converts it when it sets the
        ' NumeroDeAssentos column.
        Comando_local90.Parameters.AddWithValue("?", If(NumeroAssentos50, ""))
        Comando_local90.Parameters.AddWithValue("?", If(Cor50, ""))
        Comando_local90.Parameters.AddWithValue("?", If(Matricula50, ""))
        Comando_local90.Parameters.AddWithValue("?", If(Comentario50, ""))
        Comando_local90.Parameters.AddWithValue("?", If(IdAutocarro50, ""))

        Dim Leitor_local90 As OleDb.OleDbDataReader

        Leitor_local90 = Comando_local90.ExecuteReader
        Dim NumAfct_local90 As Integer = Leitor_local90.RecordsAffected
        Conexao_local80.Close()

        ' The Boolean result comes from converting the Integers 1 and 0 to True and False. It is
        ' True only when exactly one row changed, so a code that does not exist gives False.
        If NumAfct_local90 = 1 Then
            Return 1
        Else
            Return 0
        End If

    End Function
    ''' <summary>
    ''' Soft delete: the row stays in the table but is marked as excluded. LISTAR_TODOS_autocarros
    ''' and QUANTOS_autocarros_EXISTEM (except with -1) then skip it, and
    ''' QUANTOS_autocarros_EXISTEM_NA_RECICLAGEM counts it.
    ''' </summary>
    Public Function EXCLUIR_PARA_RECICLAGEM(ByVal IdAutocarro50 As String) As Boolean

        Dim Conexao_local90 As New OleDb.OleDbConnection
        Dim Comando_local90 As New OleDb.OleDbCommand

        Conexao_local90.ConnectionString = String_de_conexao_local80

        Conexao_local90.Open()

        Dim String_SQL_local90 = "UPDATE tb09Autocarros SET Excluido = True " &
                                 "WHERE CodigoAutocarro = ?"

        Comando_local90.CommandText = String_SQL_local90
        Comando_local90.CommandType = CommandType.Text
        Comando_local90.Connection = Conexao_local90
        Comando_local90.Parameters.AddWithValue("?", If(IdAutocarro50, ""))

        Dim Leitor_local90 As OleDb.OleDbDataReader

        ' RecordsAffected holds the number of rows the UPDATE marked, whether or not anything is
        ' read from the reader.
        Leitor_local90 = Comando_local90.ExecuteReader()

        Dim Numero_Linhas_Afct_local80 As Integer
        Numero_Linhas_Afct_local80 = Leitor_local90.RecordsAffected
        Conexao_local90.Close()
        ' True only when exactly one row was marked. Running the call again on a bus already
        ' marked still counts that row, because the WHERE clause does not check Excluido.
        If Numero_Linhas_Afct_local80 = 1 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Removes the row for good, whatever its Excluido flag, and the method does not touch seats.
    ''' It is True only when exactly one row was deleted.
    ''' </summary>
    Public Function EXCLUIR_DEFINITIVAMENTE_POR_CODIGO(ByVal IdAutocarro50 As String) As Boolean

        Dim Conexao_local90 As New OleDb.OleDbConnection
        Dim Comando_local90 As New OleDb.OleDbCommand

        Conexao_local90.ConnectionString = String_de_conexao_local80

        Conexao_local90.Open()

        Dim String_SQL_local90 = "DELETE FROM tb09Autocarros WHERE CodigoAutocarro = ?"

        Comando_local90.CommandText = String_SQL_local90
        Comando_local90.CommandType = CommandType.Text
        Comando_local90.Connection = Conexao_local90
        Comando_local90.Parameters.AddWithValue("?", If(IdAutocarro50, ""))

        Dim Leitor_local90 As OleDb.OleDbDataReader

        Leitor_local90 = Comando_local90.ExecuteReader()

        Dim Numero_Linhas_Afct_local80 As Integer
        Numero_Linhas_Afct_local80 = Leitor_local90.RecordsAffected
        Conexao_local90.Close()
        If Numero_Linhas_Afct_local80 = 1 Then
            Return True
        Else
            Return False
        End If
    End Function
    Public Function EXCLUIR_DEFINITIVAMENTE_TODOS() As Boolean

        Dim Conexao_local90 As OleDb.OleDbConnection
        Dim Comando_local90 As OleDb.OleDbCommand

        ' Counts the rows before the delete, on a separate connection. The -1 argument makes the
        ' count include excluded rows, so it matches the DELETE with no WHERE clause.
        Dim Numero_de_TODOS_os_relatorios_existentes_local80 As Integer = QUANTOS_autocarros_EXISTEM(-1)

        Conexao_local90 = New OleDb.OleDbConnection
        Comando_local90 = New OleDb.OleDbCommand

        Conexao_local90.ConnectionString = String_de_conexao_local80

        Conexao_local90.Open()

        Dim String_SQL_local90 As String = "DELETE FROM tb09Autocarros"

        Comando_local90.CommandText = String_SQL_local90
        Comando_local90.CommandType = CommandType.Text
        Comando_local90.Connection = Conexao_local90

        Dim Leitor_local90 As OleDb.OleDbDataReader

        Leitor_local90 = Comando_local90.ExecuteReader()
        Dim Numero_de_linhas_afectadas_local90 As Integer
        Numero_de_linhas_afectadas_local90 = Leitor_local90.RecordsAffected
        Conexao_local90.Close()

        ' True when the delete removed as many rows as the count found. For 5 rows, 5 deleted
        ' gives True. An empty table gives 0 = 0, so True. If another writer changes the table
        ' between the count and the delete, the numbers can differ and the result is False.
        If Numero_de_linhas_afectadas_local90 = Numero_de_TODOS_os_relatorios_existentes_local80 Then
            Return 1

        Else
            Return 0

        End If
    End Function
    Public Function EXCLUIR_DEFINITIVAMENTE_TODOS_que_estao_na_reciclagem() As Boolean

        Dim Conexao_local90 As OleDb.OleDbConnection
        Dim Comando_local90 As OleDb.OleDbCommand

        ' Counts the marked rows before they are deleted, so the count and the delete use the same
        ' condition, Excluido = True.
        Dim Numero_Total_de_AUTOCARROS_NA_RECICLAGEM_existentes_local80 As Integer = QUANTOS_autocarros_EXISTEM_NA_RECICLAGEM()

        Conexao_local90 = New OleDb.OleDbConnection

        Comando_local90 = New OleDb.OleDbCommand

        Conexao_local90.ConnectionString = String_de_conexao_local80

        Conexao_local90.Open()

        Dim String_SQL_local90 As String = "DELETE FROM tb09Autocarros WHERE Excluido = True"

        Comando_local90.CommandText = String_SQL_local90
        Comando_local90.CommandType = CommandType.Text
        Comando_local90.Connection = Conexao_local90

        Dim Leitor_local90 As OleDb.OleDbDataReader

        Leitor_local90 = Comando_local90.ExecuteReader()
        Dim Numero_de_linhas_afectadas_local90 As Integer
        Numero_de_linhas_afectadas_local90 = Leitor_local90.RecordsAffected
        Conexao_local90.Close()

        ' Same comparison as in EXCLUIR_DEFINITIVAMENTE_TODOS, but only over excluded rows. With
        ' nothing marked as excluded, 0 = 0 and the result is True.
        If Numero_de_linhas_afectadas_local90 = Numero_Total_de_AUTOCARROS_NA_RECICLAGEM_existentes_local80 Then
            Return 1

        Else
            Return 0

        End If
    End Function
    ''' <summary>
    ''' Checks whether any other bus already uses this barcode. The first argument is the bus code
    ''' to leave out of the check. Excluded buses are counted too, because there is no filter on
    ''' Excluido.
    ''' </summary>
    Public Function EXISTE_UM_AUTOCARRO_COM_ESTE_CODIGO_DE_BARRAS_ALEM_DESTE(ByVal CodigoProduto50 As String, ByVal Codigo_de_Barras50 As String) As Boolean

        Dim Conexao_local90 As New OleDb.OleDbConnection
        Dim Comando_local90 As New OleDb.OleDbCommand

        Conexao_local90.ConnectionString = String_de_conexao_local80

        Conexao_local90.Open()
        Dim S_Filtro_Codigo_Barras_local90 As String = " WHERE CodigoDeBarras = ?" & " AND CodigoAutocarro <> ?"
        Dim String_SQL_local90 As String = "SELECT COUNT(CodigoAutocarro) FROM tb09Autocarros" & S_Filtro_Codigo_Barras_local90 & ""

        Comando_local90.CommandText = String_SQL_local90
        Comando_local90.CommandType = CommandType.Text
        Comando_local90.Connection = Conexao_local90
        ' The barcode parameter comes first and the bus code second, matching the order of the
        ' placeholders in the WHERE clause, not the order of the method's arguments.
        Comando_local90.Parameters.AddWithValue("?", If(Codigo_de_Barras50, ""))
        Comando_local90.Parameters.AddWithValue("?", If(CodigoProduto50, ""))

        Dim Resultado_local80 As OleDb.OleDbDataReader

        Resultado_local80 = Comando_local90.ExecuteReader
        ' COUNT always returns exactly one row, so the result of Read is not checked before
        ' GetInt32 reads the value.
        Resultado_local80.Read()

        Dim Quantos_encontrados_local100 As Integer
        Quantos_encontrados_local100 = Resultado_local80.GetInt32(0)
        Conexao_local90.Close()

        Dim RESPOSTA_local90 As Boolean
        RESPOSTA_local90 = Quantos_encontrados_local100 > 0
        Return RESPOSTA_local90

    End Function
    ''' <summary>
    ''' Counts buses with exactly this designation, with no code left out and no filter on Excluido.
    ''' The Boolean result is converted to the text "True" or "False" because the method returns a
    ''' String.
    ''' </summary>
    Public Function JA_EXISTE_UM_AUTOCARRO_COM_ESTE_nome_Realmente1(ByVal NomeAutocarro50 As String) As String
        Dim conn As New OleDb.OleDbConnection
        Dim CMD As New OleDb.OleDbCommand
        Dim SQL As String
        Dim query As OleDb.OleDbDataReader
        Dim Resultado As Integer

        conn.ConnectionString = String_de_conexao_local80
        conn.Open()
        Dim S_Filtro_Login_CCF19 As String = " WHERE Designacao = ?"
        SQL = "SELECT COUNT(CodigoAutocarro) FROM tb09Autocarros" & S_Filtro_Login_CCF19 & ""

        CMD.CommandText = SQL
        CMD.CommandType = CommandType.Text
        CMD.Connection = conn
        CMD.Parameters.AddWithValue("?", If(NomeAutocarro50, ""))

        query = CMD.ExecuteReader()
        query.Read()
        Resultado = query.GetInt32(0)
        conn.Close()

        Dim EXISTE = Resultado > 0

        ' EXISTE is a Boolean, so this return turns it into "True" or "False". Callers must
        ' compare against that text.
        Return EXISTE
    End Function
    Public Function BUSCAR_CODIGO_DE_UM_autocarro_POR_NOME(ByVal Nome_Produto50 As String) As String
        Dim Conn As New OleDb.OleDbConnection
        Dim CMD As New OleDb.OleDbCommand
        Dim SQL As String
        Dim query As OleDb.OleDbDataReader
        Dim Resultado As String

        Conn.ConnectionString = String_de_conexao_local80
        Conn.Open()

        SQL = "SELECT CodigoAutocarro FROM tb09Autocarros WHERE Designacao = ?"

        CMD.CommandText = SQL
        CMD.CommandType = CommandType.Text
        CMD.Connection = Conn
        CMD.Parameters.AddWithValue("?", If(Nome_Produto50, ""))

        query = CMD.ExecuteReader()
        ' Takes only the first matching row. The SELECT has no ORDER BY, so when several buses
        ' share a designation it is not fixed which code comes back. With no match the result is
        ' Nothing.
        Resultado = If(query.Read(), query.GetString(0), Nothing)
        Conn.Close()

        Return Resultado

    End Function
    ''' <summary>
    ''' The filter and ordering arguments go into the SQL text exactly as given. The filter must
    ''' start with a space and AND and use the alias S, for example " AND S.Cor = 'Azul'". The
    ''' ordering must start with a space, for example " ORDER BY S.Designacao". Either one can be an
    ''' empty string.
    ''' </summary>
    Public Function LISTAR_TODOS_autocarros(ByVal Filtro_Estatico_Aliase_S_com_espaco_e_AND50 As String, ByVal Ordenaca50 As String) As List(Of Autocaro)

        Dim Conexao_local90 As OleDb.OleDbConnection
        Dim Comando_local90 As OleDb.OleDbCommand

        Dim S_S1 As String
        Dim S_S2 As String

        Conexao_local90 = New OleDb.OleDbConnection
        Comando_local90 = New OleDb.OleDbCommand

        Conexao_local90.ConnectionString = String_de_conexao_local80

        Conexao_local90.Open()

        S_S1 = "S.CodigoAutocarro"

        ' After this line the WHERE clause reads join condition, then "AND S.Excluido = False",
        ' then the caller's filter, then the caller's ordering. So only buses that are not
        ' excluded and whose category exists are listed.
        Dim String_update_local90 As String = "S.CodigoCategoriaAutocarro = C.CodigoCategoriaAutocarro AND S.Excluido = False" & Filtro_Estatico_Aliase_S_com_espaco_e_AND50 & Ordenaca50
        Dim String_SQL_local90 As String = "SELECT " & S_S1 & " FROM tb09Autocarros AS S, tb09CategoriaAutocarros AS C where " & String_update_local90 & ""

        Comando_local90.CommandText = String_SQL_local90
        Comando_local90.CommandType = CommandType.Text
        Comando_local90.Connection = Conexao_local90

        Dim Leitor_local90 As OleDb.OleDbDataReader

        Leitor_local90 = Comando_local90.ExecuteReader
        Dim Lista_de_autocarros_local90 As New List(Of Autocaro)
        Dim N As Integer = 1
        Dim Codigo_de_cada_um_local100 As String
        ' BUSCAR_UM_AUTOCARRO_POR_CODIGO is an instance method that needs the connection string,
        ' so this instance exists only to call it once per row.
        Dim autocarro_Self_local100 As New Autocaro(String_de_conexao_local80)
        Dim autocarro_local100 As Autocaro

        Do While Leitor_local90.Read
            autocarro_local100 = New Autocaro(String_de_conexao_local80)

            Codigo_de_cada_um_local100 = Leitor_local90.GetString(0)
            ' Each row loads the full record through BUSCAR_UM_AUTOCARRO_POR_CODIGO, which opens
            ' one more connection while this reader is still open. N buses therefore cost N+1
            ' queries. The list keeps the order of the outer query.
            autocarro_local100 = autocarro_Self_local100.BUSCAR_UM_AUTOCARRO_POR_CODIGO(Codigo_de_cada_um_local100)
            Lista_de_autocarros_local90.Add(autocarro_local100)
        Loop

        Conexao_local90.Close()

        Return Lista_de_autocarros_local90

    End Function
    ''' <summary>
    ''' Returns the stored number of seats, or 0 when no bus has this code. A bus with zero seats
    ''' also gives 0, so a caller cannot tell the two cases apart.
    ''' </summary>
    Public Function BUSCAR_lotacao_DE_UM_autocarro(ByVal IdAutocarro50 As String) As Integer
        Dim Conn As New OleDb.OleDbConnection
        Dim CMD As New OleDb.OleDbCommand
        Dim SQL As String
        Dim query As OleDb.OleDbDataReader
        Dim Resultado As Integer

        Conn.ConnectionString = String_de_conexao_local80
        Conn.Open()

        SQL = "SELECT NumeroDeAssentos FROM tb09Autocarros WHERE CodigoAutocarro = ?"

        CMD.CommandText = SQL
        CMD.CommandType = CommandType.Text
        CMD.Connection = Conn
        CMD.Parameters.AddWithValue("?", If(IdAutocarro50, ""))

        query = CMD.ExecuteReader()
        ' query(0) comes back as an Object and is converted to Integer when it is assigned to
        ' Resultado.
        Resultado = If(query.Read(), query(0), 0)
        Conn.Close()

        Return Resultado
    End Function
    ''' <summary>
    ''' Counts every bus in the category, excluded ones included, because the WHERE clause has only
    ''' the category condition.
    ''' </summary>
    Public Function QUANTOS_CARROS_TEM_ESTA_CATEGORIA(ByVal IdCategoria50 As String) As Integer

        Dim Conexao_local90 As OleDb.OleDbConnection
        Dim Comando_local90 As OleDb.OleDbCommand

        Conexao_local90 = New OleDb.OleDbConnection
        Comando_local90 = New OleDb.OleDbCommand

        Conexao_local90.ConnectionString = String_de_conexao_local80

        Conexao_local90.Open()

        Dim S_SExcluidos_SEofNot_local90 As String
        S_SExcluidos_SEofNot_local90 = " where CodigoCategoriaAutocarro = ?"
        Dim String_update_local90 As String = "SELECT Count(CodigoCategoriaAutocarro) FROM tb09Autocarros" & S_SExcluidos_SEofNot_local90 & ""
        Dim String_SQL_local90 As String = String_update_local90

        Comando_local90.CommandText = String_SQL_local90
        Comando_local90.CommandType = CommandType.Text
        Comando_local90.Connection = Conexao_local90
        Comando_local90.Parameters.AddWithValue("?", If(IdCategoria50, ""))

        Dim Leitor_local90 As OleDb.OleDbDataReader
        Leitor_local90 = Comando_local90.ExecuteReader
        Dim Numero_de_TODOS_os_relatorios_existentes_local80 As Integer
        Leitor_local90.Read()

        Numero_de_TODOS_os_relatorios_existentes_local80 = Leitor_local90.GetInt32(0)
        Conexao_local90.Close()


        Return Numero_de_TODOS_os_relatorios_existentes_local80
    End Function
    ''' <summary>
    ''' Only the value -1 includes excluded buses. Any other value, such as 0, adds " where Excluido
    ''' = False" and counts only active ones. EXCLUIR_DEFINITIVAMENTE_TODOS relies on the -1 form.
    ''' </summary>
    Public Function QUANTOS_autocarros_EXISTEM(ByVal IncluindoExcluidos50 As Integer) As Integer

        Dim Conexao_local90 As OleDb.OleDbConnection
        Dim Comando_local90 As OleDb.OleDbCommand

        Conexao_local90 = New OleDb.OleDbConnection
        Comando_local90 = New OleDb.OleDbCommand

        Conexao_local90.ConnectionString = String_de_conexao_local80

        Conexao_local90.Open()

        Dim S_S1_SEparaPular As String = " where Excluido = False"
        ' With -1 the filter becomes empty, so the query is just the count over the whole table.
        If IncluindoExcluidos50 = -1 Then
            S_S1_SEparaPular = ""
        End If
        Dim String_update_local90 As String = "SELECT Count(CodigoCategoriaAutocarro) FROM tb09Autocarros" & S_S1_SEparaPular & ""
        Dim String_SQL_local90 As String = String_update_local90

        Comando_local90.CommandText = String_SQL_local90
        Comando_local90.CommandType = CommandType.Text
        Comando_local90.Connection = Conexao_local90

        Dim Leitor_local90 As OleDb.OleDbDataReader
        Leitor_local90 = Comando_local90.ExecuteReader
        Dim Numero_de_TODOS_os_relatorios_existentes_local80 As Integer
        Leitor_local90.Read()

        Numero_de_TODOS_os_relatorios_existentes_local80 = Leitor_local90.GetInt32(0)
        Conexao_local90.Close()


        Return Numero_de_TODOS_os_relatorios_existentes_local80
    End Function
    ''' <summary>
    ''' Counts the buses marked by EXCLUIR_PARA_RECICLAGEM.
    ''' EXCLUIR_DEFINITIVAMENTE_TODOS_que_estao_na_reciclagem compares its delete against this
    ''' number.
    ''' </summary>
    Public Function QUANTOS_autocarros_EXISTEM_NA_RECICLAGEM() As Integer

        Dim Conexao_local90 As OleDb.OleDbConnection
        Dim Comando_local90 As OleDb.OleDbCommand

        Conexao_local90 = New OleDb.OleDbConnection
        Comando_local90 = New OleDb.OleDbCommand

        Conexao_local90.ConnectionString = String_de_conexao_local80

        Conexao_local90.Open()

        Dim S_S1_SEparaPular As String = " where Excluido = True"

        Dim String_update_local90 As String = "SELECT Count(CodigoAutocarro) FROM tb09Autocarros" & S_S1_SEparaPular & ""
        Dim String_SQL_local90 As String = String_update_local90

        Comando_local90.CommandText = String_SQL_local90
        Comando_local90.CommandType = CommandType.Text
        Comando_local90.Connection = Conexao_local90

        Dim Leitor_local90 As OleDb.OleDbDataReader
        Leitor_local90 = Comando_local90.ExecuteReader
        Dim Numero_de_TODOS_os_relatorios_existentes_local80 As Integer
        Leitor_local90.Read()

        Numero_de_TODOS_os_relatorios_existentes_local80 = Leitor_local90.GetInt32(0)
        Conexao_local90.Close()


        Return Numero_de_TODOS_os_relatorios_existentes_local80
    End Function
    ''' <summary>
    ''' Checks whether the designation is already used by another bus. Leaving out the given code
    ''' lets a bus keep its own name when it is edited. Excluded buses are counted too.
    ''' </summary>
    Public Function EXISTE_UM_autocarro_COM_ESTE_NOME_ALEM_DESTE(ByVal NomeAutocarro50 As String, ByVal IdAutocarro50 As String) As Boolean
        Dim Conexao_local90 As New OleDb.OleDbConnection
        Dim Comando_local90 As New OleDb.OleDbCommand

        Conexao_local90.ConnectionString = String_de_conexao_local80
        Conexao_local90.Open()

        Dim S_Filtro_Login_CCF19 As String = " WHERE Designacao = ?" & " AND CodigoAutocarro <> ?"
        Dim String_SQL_local90 As String = "SELECT COUNT(CodigoAutocarro) FROM tb09Autocarros" & S_Filtro_Login_CCF19 & ""

        Comando_local90.CommandText = String_SQL_local90
        Comando_local90.CommandType = CommandType.Text
        Comando_local90.Connection = Conexao_local90
        ' The name parameter comes first and the bus code second, matching "Designacao = ?" then
        ' "CodigoAutocarro <> ?".
        Comando_local90.Parameters.AddWithValue("?", If(NomeAutocarro50, ""))
        Comando_local90.Parameters.AddWithValue("?", If(IdAutocarro50, ""))

        Dim Leitor_local90 As OleDb.OleDbDataReader

        Leitor_local90 = Comando_local90.ExecuteReader
        Leitor_local90.Read()

        Dim Quantos_encontrados_local100 As Integer
        Quantos_encontrados_local100 = Leitor_local90.GetInt32(0)
        Conexao_local90.Close()

        Return Quantos_encontrados_local100 > 0

    End Function
    ''' <summary>
    ''' Like EXISTE_UM_autocarro_COM_ESTE_NOME_ALEM_DESTE, but a name clash counts only inside the
    ''' given category. The same designation in another category gives False.
    ''' </summary>
    Public Function EXISTE_UM_SERVICO_DESTA_CATEGORIA_COM_ESTE_NOME_MAS_NAO_EH_ESTE(ByVal NomeAutocarro50 As String, ByVal IdAutocarro50 As String, ByVal IdCategoria50 As String) As Boolean
        Dim Conexao_local90 As New OleDb.OleDbConnection
        Dim Comando_local90 As New OleDb.OleDbCommand

        Conexao_local90.ConnectionString = String_de_conexao_local80

        Conexao_local90.Open()

        Dim String_SQL_local90 As String = "SELECT COUNT(CodigoAutocarro) FROM tb09Autocarros WHERE Designacao = ? AND CodigoAutocarro <> ? AND CodigoCategoriaAutocarro = ?"

        Comando_local90.CommandText = String_SQL_local90
        Comando_local90.CommandType = CommandType.Text
        Comando_local90.Connection = Conexao_local90
        ' The three parameters follow the placeholder order in the SQL: designation, then the code
        ' to leave out, then the category.
        Comando_local90.Parameters.AddWithValue("?", If(NomeAutocarro50, ""))
        Comando_local90.Parameters.AddWithValue("?", If(IdAutocarro50, ""))
        Comando_local90.Parameters.AddWithValue("?", If(IdCategoria50, ""))

        Dim Leitor_local90 As OleDb.OleDbDataReader

        Leitor_local90 = Comando_local90.ExecuteReader
        Leitor_local90.Read()

        Dim Quantos_encontrados_local100 = Leitor_local90.GetInt32(0)
        Conexao_local90.Close()

        Return Quantos_encontrados_local100 > 0

    End Function
    ''' <summary>
    ''' Returns the designation for a bus code, or Nothing when no row matches. Excluded buses are
    ''' still found.
    ''' </summary>
    Public Function BUSCAR_NOME_DE_UM_autocarro(ByVal Codigo_Servico50 As String) As String
        Dim Conexao_local90 As New OleDb.OleDbConnection
        Dim Comando_local90 As New OleDb.OleDbCommand
        Dim Leitor_local90 As OleDb.OleDbDataReader

        Conexao_local90.ConnectionString = String_de_conexao_local80
        Conexao_local90.Open()

        Dim String_SQL_local90 As String = "SELECT Designacao FROM tb09Autocarros WHERE CodigoAutocarro = ?"

        Comando_local90.CommandText = String_SQL_local90
        Comando_local90.CommandType = CommandType.Text
        Comando_local90.Connection = Conexao_local90
        Comando_local90.Parameters.AddWithValue("?", If(Codigo_Servico50, ""))

        Leitor_local90 = Comando_local90.ExecuteReader()

        Dim Nome_do_autocarro_local80 As String
        ' GetString assumes the column holds text. Read returning False means no bus has the code,
        ' and Nothing is returned.
        Nome_do_autocarro_local80 = If(Leitor_local90.Read(), Leitor_local90.GetString(0), Nothing)
        Conexao_local90.Close()

        Return Nome_do_autocarro_local80
    End Function
    ''' <summary>
    ''' Reads the designation of every row, excluded buses included. The order is whatever the
    ''' provider returns, because the SELECT has no ORDER BY.
    ''' </summary>
    Public Function LISTAR_TODOS_NOMES_DO_autocarro() As List(Of String)

        Dim Conexao_local90 As New OleDb.OleDbConnection
        Dim Comando_local90 As New OleDb.OleDbCommand

        Conexao_local90.ConnectionString = String_de_conexao_local80
        Conexao_local90.Open()

        Comando_local90.CommandText = "SELECT Designacao FROM tb09Autocarros"
        Comando_local90.CommandType = CommandType.Text
        Comando_local90.Connection = Conexao_local90

        Dim Leitor_local90 As OleDb.OleDbDataReader

        Leitor_local90 = Comando_local90.ExecuteReader
        Dim Lista_autocarro_Nome_local90 As New List(Of String)
        Dim N As Integer = 1
        Dim Nome_de_cada_Codigo As String
        Do While Leitor_local90.Read
            Nome_de_cada_Codigo = Leitor_local90.GetString(0)
            Lista_autocarro_Nome_local90.Add(Nome_de_cada_Codigo)
        Loop

        Conexao_local90.Close()

        Return Lista_autocarro_Nome_local90

    End Function
    ''' <summary>
    ''' Reads every bus code, excluded ones included. Unlike LISTAR_TODOS_autocarros it does not
    ''' need the category join, so a bus whose category is missing still appears.
    ''' </summary>
    Public Function LISTAR_TODOS_CODIGOS_DOS_autocarro() As List(Of String)

        Dim Conexao_local90 As New OleDb.OleDbConnection
        Dim Comando_local90 As New OleDb.OleDbCommand

        Conexao_local90.ConnectionString = String_de_conexao_local80
        Conexao_local90.Open()

        Comando_local90.CommandText = "SELECT CodigoAutocarro FROM tb09Autocarros"
        Comando_local90.CommandType = CommandType.Text
        Comando_local90.Connection = Conexao_local90

        Dim Leitor_local90 As OleDb.OleDbDataReader

        Leitor_local90 = Comando_local90.ExecuteReader
        Dim Lista_servico_Codigo_local90 As New List(Of String)
        Dim N As Integer = 1
        Dim Codigo_de_cada_Codigo As String
        ' One entry is added per row. An empty table gives an empty list, not Nothing.
        Do While Leitor_local90.Read
            Codigo_de_cada_Codigo = Leitor_local90.GetString(0)
            Lista_servico_Codigo_local90.Add(Codigo_de_cada_Codigo)
        Loop

        Conexao_local90.Close()

        Return Lista_servico_Codigo_local90

    End Function
End Class
