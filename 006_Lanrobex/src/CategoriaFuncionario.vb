' Reads and writes employee categories in the tb02CategoriaFuncionario table through OleDb, and
' derives day and month pay from a category's hourly rate. Each instance keeps only a connection
' string. Every method opens its own connection, runs its command with ? markers that are filled
' in the order the parameters are added, and closes the connection when done. Whole-record loading
' goes through BUSCAR_UMA_CATEGORIA_POR_CODIGO, which the designation lookup and both record lists
' call once per code they find. Deletion only sets Excluido: the list methods filter flagged rows
' out, but the single-record lookups do not.
Imports System.Data
Imports System.Data.OleDb
Imports system.Globalization.CultureInfo
Imports Torvalor.Numeros
Imports Torvalor.Buscas
Imports iTextSharp.text
Imports iTextSharp.text.pdf
''' <summary>
''' An instance is both the record of one category and the way into the table. The constructor only
''' stores the connection string, and the lookups return new instances that carry the same string,
''' so those instances can run further queries.
''' </summary>
Public Class CategoriaFuncionario
    Public Property Numero As String
    Public Property Codigo_Categoria_Funcionario As String
    Public Property Designacao As String
    ''' <summary>
    ''' Hourly rate for escalão 1. The insert and update methods write the same rate to all four
    ''' escalão columns, so after either call escalões 1 to 4 give this value.
    ''' </summary>
    Public Property SalarioHoraEscalao1 As Double
    ''' <summary>
    ''' SalarioDiaEscalao1 and SalarioMesEscalao1 are not table columns. Only
    ''' BUSCAR_UMA_CATEGORIA_POR_CODIGO fills them, from escalão 1, HorasPorDia and DiasPorMes.
    ''' </summary>
    Public Property SalarioDiaEscalao1 As Double
    Public Property SalarioMesEscalao1 As Double
    Public Property Taxa_Da_Hora_extra As Double
    Public Property HorasPorDia As Double
    Public Property DiasPorMes As Double
    ''' <summary>
    ''' Holds a string, although the table value is read with GetInt32 and the insert and update
    ''' methods take it as an Integer.
    ''' </summary>
    Public Property TempoExperienciaMinimo As String
    Public Property Comentario As String
    Public Property IdadeMinima As Integer
    Public Property IdadeMaxima As Integer

    ''' <summary>
    ''' This is the only state the database methods rely on; no connection object is kept between
    ''' calls.
    ''' </summary>
    Private Property String_de_conexao_local80 As String
    ''' <summary>
    ''' The default start and end of the working day are kept as separate hour and minute numbers.
    ''' The start-minute column is named MinutoEntrdaPadrao in every SQL string here, so the
    ''' property name and the column name differ, and the column spelling must stay as the table has
    ''' it.
    ''' </summary>
    Public Property HoraEntradaPadrao As Integer
    Public Property MinutoEntradaPadrao As Integer
    Public Property HoraSaidaPadrao As Integer
    Public Property MinutoSaidaPadrao As Integer
    ''' <summary>
    ''' Stored and returned as given; nothing here derives it from the entry and exit times.
    ''' </summary>
    Public Property MinutosDetrabalhoPadrao As Integer

    ' Declaração do objecto de conexao partilhada -- local
    Public Sub New(ByVal String_de_conexao_local50 As String)
        ' No connection is opened here; each method later opens a fresh one from this string.
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ''' <summary>
    ''' Counts categories that have the given designation but a different code. An edit can
    ''' therefore keep its own name, while a clash with another row is caught. Passing a code that
    ''' matches no row turns this into a plain check of whether the name is taken. Rows flagged
    ''' Excluido are counted as well.
    ''' </summary>
    Public Function EXISTE_UMA_CATEGORIA_COM_ESTE_NOME_ALEM_DESTA(IdCat50 As String, ByVal Designacao50 As String) As Boolean
        'DESCRIÇÂO: vai verificar se alguém já tem um categoria com o desejado nome
        Dim Chabun As New OleDbConnection '1. declarar connection com DB
        Dim Consulta As New OleDbCommand '2.declarar o comand para executar as operações
        Dim Resposta As OleDbDataReader '3.declarar uma variavel que receberá a resposta do commando
        Chabun.ConnectionString = String_de_conexao_local80 '4. Definir string de ligação
        Chabun.Open() '4. Abrir a ligação
        Dim Que_se_pretente_buscar = "COUNT(CodigoCategoriaFuncionario)"
        ' The two markers are bound by position: the code first, then the designation, matching
        ' the order of the AddWithValue calls below.
        Dim WHERE = " WHERE CodigoCategoriaFuncionario <> ? and Designacao = ?"
        Dim EXISTE = "SELECT " & Que_se_pretente_buscar & " FROM tb02CategoriaFuncionario" & WHERE & ""
        EXISTE = EXISTE
        Consulta.CommandText = EXISTE '5.definir MYSQL que o commando vai executar
        Consulta.CommandType = CommandType.Text '6.Definir o tipo de comando mysql
        Consulta.Connection = Chabun '7.Declarar qual é a conexão DB que sera usada para executar o cm
        ' A Nothing argument is bound as an empty string; the same pattern recurs for the text
        ' parameters below.
        Consulta.Parameters.AddWithValue("?", If(IdCat50, ""))
        Consulta.Parameters.AddWithValue("?", If(Designacao50, ""))
        Resposta = Consulta.ExecuteReader '8. Executar e guardar resultados na var que resposte
        ' COUNT without GROUP BY returns one row even when nothing matches, so this Read finds a
        ' row and an unused name yields 0.
        Resposta.Read() '9. Ler resultados
        Dim Quantidade_de_contas_com_este_codice As Integer
        Quantidade_de_contas_com_este_codice = Resposta.Item(0)
        Chabun.Close() ' 10. Fechar cnxão DB

        ' Example: renaming category A to a designation already held by category B gives a count
        ' of 1 and True. Keeping A's own current designation gives 0 and False.
        If Quantidade_de_contas_com_este_codice > 0 Then

            Return True
        Else

            Return False
        End If
    End Function

    ''' <summary>
    ''' Builds a new code, inserts one row holding every column of the category and returns that
    ''' code. Nothing here rejects a duplicate designation;
    ''' EXISTE_UMA_CATEGORIA_COM_ESTE_NOME_ALEM_DESTA is the check for that.
    ''' </summary>
    Public Function ADICIONAR_NOVA_CATEGORIA(ByVal Designacao50 As String, ByVal TempoMinimoExperiencia50 As Integer, ByVal SalarioHoraEscalao50 As Double, ByVal HorasDeTrabalhoPorDia50 As Integer, ByVal DiasMensais50 As Integer, ByVal Comentario50 As String, ByVal Taxa_da_Hora_Extra50 As Double, ByVal IdadeMinima80 As Integer, ByVal IdadeMaxima80 As Integer, ByVal HoraEntradaPadrao50 As Integer, ByVal MinutoEntradaPadrao50 As Integer, ByVal HoraSaidaPadrao50 As Integer, ByVal MinutoSaidaPadrao50 As Integer, ByVal MinutosDetrabalhoPadrao50 As Integer) As String
        'DESCRIÇÂO: vai criar uma nova categoria de funcionário e devolver o seu código
        Dim Numeracao As Integer = BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb02CategoriaFuncionario", "Numeracao")

        Dim Numero_em_string As String = CONVERTER_NUMERO_INTEIRO_EM_STRING_E_DEFINIR_O_COMPRIMENTO(Numeracao, 6)

        ' The code is the prefix FCN followed by the converted number. A code built here therefore
        ' never equals '0', the code that the list methods exclude.
        Dim CodigoCategoriaFuncionario = "FCN" & Numero_em_string

        ' An empty comment is stored as 'Sem comentário'. Nothing is replaced as well, because VB
        ' compares Nothing equal to an empty string.
        If Comentario50 = "" Then
            Comentario50 = "Sem comentário"
        End If
        Dim Chabun As New OleDbConnection
        Dim Consulta As New OleDbCommand

        Chabun.ConnectionString = String_de_conexao_local80
        Chabun.Open()
        Dim Que_se_pretente_inserir_em_campo = "Numeracao, CodigoCategoriaFuncionario, Designacao,TempoMinimoExperiencia, SalarioHoraEscalao1,"
        Dim hora_entrada = "SalarioHoraEscalao2, SalarioHoraEscalao3, SalarioHoraEscalao4, HorasDeTrabalhoDia,"
        Dim hora_saida = "DiasDeTrabalhoPorMes, Comentario, TaxaDaHoraExtra, IdadeMinima,"
        Dim idade = "IdadeMaxima, HoraEntradaPadrao, MinutoEntrdaPadrao, HoraSaidaPadrao, "
        Dim segunda = "MinutoSaidaPadrao, MinutosDeTrabalhoPadrao"

        ' The five pieces join into 19 column names, and the value pieces below produce 19 values
        ' in the same order. Adding a column means extending both lists at matching positions.
        Dim Campos As String = Que_se_pretente_inserir_em_campo & hora_entrada & hora_saida & idade & segunda


        ' Only the designation and the comment go in as ? parameters, as the third and eleventh
        ' values. The other values are written into the SQL text as they are.
        Dim Que_se_pretente_inserir_em_registo = Numeracao & ", '" & CodigoCategoriaFuncionario & "', ?, " & TempoMinimoExperiencia50 & ", "
        ' The single hourly rate is repeated for escalões 1 to 4.
        Dim Que_se_pretente_inserir_em_registo_horas = "'" & SalarioHoraEscalao50 & "', '" & SalarioHoraEscalao50 & "', '" & SalarioHoraEscalao50 & "', '" & SalarioHoraEscalao50 & "',"
        Dim Que_se_pretente_inserir_em_registo_DiasDeTrabalhoPorMes = "'" & HorasDeTrabalhoPorDia50 & "', '" & DiasMensais50 & "', ?, '" & Taxa_da_Hora_Extra50 & "',"
        Dim Que_se_pretente_inserir_em_registo_IdadeMaxima = "'" & IdadeMinima80 & "', '" & IdadeMaxima80 & "', " & HoraEntradaPadrao50 & ", " & MinutoEntradaPadrao50 & ","
        Dim Que_se_pretente_inserir_em_registo_MinutosDeTrabalhoPadrao = "" & HoraSaidaPadrao50 & ", " & MinutoSaidaPadrao50 & ", " & MinutosDetrabalhoPadrao50 & ""

        Dim partir_valor1 As String = Que_se_pretente_inserir_em_registo & Que_se_pretente_inserir_em_registo_horas & Que_se_pretente_inserir_em_registo_DiasDeTrabalhoPorMes & Que_se_pretente_inserir_em_registo_IdadeMaxima & Que_se_pretente_inserir_em_registo_MinutosDeTrabalhoPadrao


        Dim INSERIR = "INSERT INTO tb02CategoriaFuncionario (" & Campos & ") VALUES (" & partir_valor1 & ")"


        Consulta.CommandText = INSERIR
        Consulta.CommandType = CommandType.Text
        Consulta.Connection = Chabun
        ' Designation first and comment second, matching the order of the markers in the VALUES
        ' list.
        Consulta.Parameters.AddWithValue("?", If(Designacao50, ""))
        Consulta.Parameters.AddWithValue("?", If(Comentario50, ""))
        ' The reader is not read and the row count is not checked, so the method returns the new
        ' code whenever the command raises no exception. Excluido is not in the column list, so
        ' the new row gets whatever value the table supplies for that column.
        Dim Resposta2 As OleDbDataReader = Consulta.ExecuteReader
        Chabun.Close()
        Return CodigoCategoriaFuncionario
    End Function

    ''' <summary>
    ''' Overwrites every editable column of the row with the given code and leaves Numeracao, the
    ''' code and Excluido untouched. It returns True only when exactly one row changed; an unknown
    ''' code changes 0 rows and gives False. The hourly rate again replaces all four escalão
    ''' columns, so separate per-escalão rates do not survive an update.
    ''' </summary>
    Public Function ACTUALIZAR(ByVal Codigo_Categoria_Funcionario50 As String, ByVal Designacao50 As String, ByVal TempoMinimoExperiencia50 As Integer, ByVal SalarioHoraEscalao50 As Double, ByVal HorasDeTrabalhoPorDia50 As Integer, ByVal DiasMensais50 As Integer, ByVal Comentario50 As String, ByVal Taxa_Hora_Extra50 As Double, ByVal IdadeMinima80 As Integer, ByVal IdadeMaxima80 As Integer, ByVal HoraEntradaPadrao50 As Integer, ByVal MinutoEntradaPadrao50 As Integer, ByVal HoraSaidaPadrao50 As Integer, ByVal MinutoSaidaPadrao50 As Integer, ByVal MinutosDetrabalhoPadrao50 As Integer) As Boolean
        'DESCRIÇÂO: Actualiza os dados isistidos de uma determinada categorias 
        'PARAMETROS de saida:Trues or False 
        Dim Chabun As New OleDbConnection
        Dim Consulta As New OleDbCommand
        Chabun.ConnectionString = String_de_conexao_local80
        Chabun.Open()
        Dim designar As String = "Designacao = ?, TempoMinimoExperiencia = '" & TempoMinimoExperiencia50 & "',"
        Dim saariohora As String = "SalarioHoraEscalao1 = '" & SalarioHoraEscalao50 & "', SalarioHoraEscalao2 = '" & SalarioHoraEscalao50 & "', SalarioHoraEscalao3 = '" & SalarioHoraEscalao50 & "', SalarioHoraEscalao4 = '" & SalarioHoraEscalao50 & "', "
        Dim tarbalhoDia As String = "HorasDeTrabalhoDia = " & HorasDeTrabalhoPorDia50 & ", DiasDeTrabalhoPorMes = " & DiasMensais50 & ","
        Dim comentario2 As String = "Comentario = ?, TaxaDaHoraExtra = '" & Taxa_Hora_Extra50 & "', IdadeMinima = '" & IdadeMinima80 & "', IdadeMaxima = '" & IdadeMaxima80 & "', "
        Dim horaMinuto As String = "HoraEntradaPadrao = " & HoraEntradaPadrao50 & ", MinutoEntrdaPadrao = " & MinutoEntradaPadrao50 & ", HoraSaidaPadrao = " & HoraSaidaPadrao50 & ", MinutoSaidaPadrao = " & MinutoSaidaPadrao50 & ", MinutosDeTrabalhoPadrao = " & MinutosDetrabalhoPadrao50 & ""

        ' The SET list carries two markers, designation and comment, and the WHERE clause a third,
        ' the code. The AddWithValue calls follow that order. Moving a ? in the text without
        ' moving its parameter binds the values to the wrong columns.
        Dim partir As String = designar & saariohora & tarbalhoDia & comentario2 & horaMinuto
        Dim SQL_ACTUALIZAR As String = "UPDATE tb02CategoriaFuncionario SET " & partir & " WHERE CodigoCategoriaFuncionario = ?"
        Consulta.CommandText = SQL_ACTUALIZAR
        Consulta.CommandType = CommandType.Text
        Consulta.Connection = Chabun
        Consulta.Parameters.AddWithValue("?", If(Designacao50, ""))
        Consulta.Parameters.AddWithValue("?", If(Comentario50, ""))
        Consulta.Parameters.AddWithValue("?", If(Codigo_Categoria_Funcionario50, ""))
        Dim Resposta As OleDbDataReader = Consulta.ExecuteReader
        Dim verificar As Integer
        ' RecordsAffected gives the rows changed by the UPDATE, and that count alone decides the
        ' result.
        verificar = Resposta.RecordsAffected
        Chabun.Close()
        If verificar = 1 Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Sets Excluido on the row instead of removing it, so rows elsewhere that still carry the code
    ''' can still be resolved by the lookups. LISTAR_TUDO, LISTAR_POR_NOME and
    ''' LISTAR_TODOS_NOMES_DE_CATEGORIAS skip the row afterwards. Returns True only when exactly one
    ''' row was flagged.
    ''' </summary>
    Public Function EXCLUIR(ByVal Codigo_Categoria_Funcionario50 As String) As Boolean

        Dim Chabun As New OleDbConnection
        Dim Consulta As New OleDbCommand
        Chabun.ConnectionString = String_de_conexao_local80
        Chabun.Open()

        Dim SQL_EXCLUIR = "UPDATE tb02CategoriaFuncionario SET Excluido = True WHERE CodigoCategoriaFuncionario = ?"
        Consulta.CommandText = SQL_EXCLUIR
        Consulta.CommandType = CommandType.Text
        Consulta.Connection = Chabun
        Consulta.Parameters.AddWithValue("?", If(Codigo_Categoria_Funcionario50, ""))
        Dim Resposta As OleDbDataReader = Consulta.ExecuteReader
        Dim RecordsAffected As Integer = Resposta.RecordsAffected
        Chabun.Close()
        If RecordsAffected = 1 Then Return True Else Return False
    End Function

    ''' <summary>
    ''' Loads one full category by code into a new instance that shares this connection string.
    ''' Columns are read by index, so the order of the SELECT list below is binding: 0 is the code,
    ''' 11 and 12 are the ages, and 13 to 17 are the default times. Excluido is not tested, so
    ''' flagged categories are returned too.
    ''' </summary>
    Public Function BUSCAR_UMA_CATEGORIA_POR_CODIGO(ByVal IdCatFuncionario50 As String) As CategoriaFuncionario
        'DESCRIÇÂO: vai buscar uma categoria 
        Dim Chabun As New OleDbConnection
        Dim Consulta As New OleDbCommand

        Chabun.ConnectionString = String_de_conexao_local80
        Chabun.Open()

        Dim Sobre = "CodigoCategoriaFuncionario, Designacao,TempoMinimoExperiencia, SalarioHoraEscalao1, SalarioHoraEscalao2, SalarioHoraEscalao3, SalarioHoraEscalao4, "
        Dim Somar = "HorasDeTrabalhoDia, DiasDeTrabalhoPorMes, Comentario, TaxaDaHoraExtra, IdadeMinima, IdadeMaxima,"
        Dim Idade = "HoraEntradaPadrao, MinutoEntrdaPadrao, HoraSaidaPadrao, MinutoSaidaPadrao, MinutosDeTrabalhoPadrao"
        Dim Que_se_pretente_buscar As String = Sobre & Somar & Idade
        Dim buscar = "SELECT " & Que_se_pretente_buscar & " FROM tb02CategoriaFuncionario WHERE CodigoCategoriaFuncionario = ?"
        buscar = buscar
        Consulta.CommandText = buscar
        Consulta.CommandType = CommandType.Text
        Consulta.Connection = Chabun
        Consulta.Parameters.AddWithValue("?", If(IdCatFuncionario50, ""))

        Dim resposta = Consulta.ExecuteReader
        Dim CategoriaFuncionario_resultado As CategoriaFuncionario
        ' The result of Read is not checked. If no row matches, the first getter throws, and the
        ' Finally block still closes the connection before the exception reaches the caller.
        Try
        resposta.Read()
        CategoriaFuncionario_resultado = New CategoriaFuncionario(String_de_conexao_local80)

        ' Numero is not loaded from the table and is 0 on every object built here.
        CategoriaFuncionario_resultado.Numero = 0
        CategoriaFuncionario_resultado.Codigo_Categoria_Funcionario = resposta.GetString(0)
        CategoriaFuncionario_resultado.Designacao = resposta.GetString(1)
        CategoriaFuncionario_resultado.TempoExperienciaMinimo = resposta.GetInt32(2)
        ' The returned object carries only the escalão 1 rate. Rates for other escalões come from
        ' the lookups that take an escalão number.
        CategoriaFuncionario_resultado.SalarioHoraEscalao1 = resposta.GetDouble(3)
        Dim SalarioHoraEscalao2 As Double = resposta.GetDouble(4)
        Dim SalarioHoraEscalao3 As Double = resposta.GetDouble(5)
        Dim SalarioHoraEscalao4 As Double = resposta.GetDouble(6)
        CategoriaFuncionario_resultado.HorasPorDia = resposta.GetInt32(7)
        CategoriaFuncionario_resultado.DiasPorMes = resposta.GetInt32(8)
        CategoriaFuncionario_resultado.Comentario = resposta.GetString(9)
        CategoriaFuncionario_resultado.Taxa_Da_Hora_extra = resposta.GetDouble(10)
        CategoriaFuncionario_resultado.IdadeMinima = resposta.Item(11)
        CategoriaFuncionario_resultado.IdadeMaxima = resposta.Item(12)
        CategoriaFuncionario_resultado.HoraEntradaPadrao = resposta.Item(13)
        CategoriaFuncionario_resultado.MinutoEntradaPadrao = resposta.Item(14)
        CategoriaFuncionario_resultado.HoraSaidaPadrao = resposta.Item(15)
        CategoriaFuncionario_resultado.MinutoSaidaPadrao = resposta.Item(16)
        CategoriaFuncionario_resultado.MinutosDetrabalhoPadrao = resposta.Item(17)
        ' Derived pay example: with SalarioHoraEscalao1 = 500, HorasPorDia = 8 and DiasPorMes =
        ' 22, the day pay is 500 × 8 = 4000 and the month pay is 4000 × 22 = 88000.
        CategoriaFuncionario_resultado.SalarioDiaEscalao1 = CategoriaFuncionario_resultado.SalarioHoraEscalao1 * CategoriaFuncionario_resultado.HorasPorDia
        CategoriaFuncionario_resultado.SalarioMesEscalao1 = CategoriaFuncionario_resultado.SalarioDiaEscalao1 * CategoriaFuncionario_resultado.DiasPorMes

        Finally
            Chabun.Close()
        End Try

        Return CategoriaFuncionario_resultado
    End Function

    ''' <summary>
    ''' Finds the category by designation, takes the code from the first matching row and returns
    ''' the full record from BUSCAR_UMA_CATEGORIA_POR_CODIGO. That call opens a second connection
    ''' while this one is still open. With duplicate designations, the first row the database
    ''' returns wins. With no match, GetString throws and Finally closes the connection.
    ''' </summary>
    Public Function BUSCAR_UMA_CATEGORIA_POR_DESIGNACAO(ByVal Designacao50 As String) As CategoriaFuncionario

        Dim Chabun As New OleDbConnection
        Dim Consulta As New OleDbCommand

        Chabun.ConnectionString = String_de_conexao_local80
        Chabun.Open()
        Dim Sobre = "CodigoCategoriaFuncionario, Designacao,TempoMinimoExperiencia, SalarioHoraEscalao1, SalarioHoraEscalao2, SalarioHoraEscalao3, SalarioHoraEscalao4, "
        Dim Somar = "HorasDeTrabalhoDia, DiasDeTrabalhoPorMes, Comentario, TaxaDaHoraExtra, IdadeMinima, IdadeMaxima"
        Dim Que_se_pretente_buscar As String = Sobre & Somar
        Dim buscar = "SELECT " & Que_se_pretente_buscar & " FROM tb02CategoriaFuncionario WHERE Designacao = ?"
        buscar = buscar
        Consulta.CommandText = buscar
        Consulta.CommandType = CommandType.Text
        Consulta.Connection = Chabun
        Consulta.Parameters.AddWithValue("?", If(Designacao50, ""))

        Dim resposta = Consulta.ExecuteReader
        Dim CategoriaFuncionario_resultado As CategoriaFuncionario
        Try
        resposta.Read()
        CategoriaFuncionario_resultado = New CategoriaFuncionario(String_de_conexao_local80)
        CategoriaFuncionario_resultado.Numero = 0



        ' Only column 0 is used here; the rest of the record comes from the lookup by code.
        CategoriaFuncionario_resultado = BUSCAR_UMA_CATEGORIA_POR_CODIGO(resposta.GetString(0))

        Finally
            Chabun.Close()
        End Try
        Return CategoriaFuncionario_resultado
    End Function


    ''' <summary>
    ''' Returns every category whose code is not '0' and whose Excluido flag is False, in the order
    ''' the database returns them. Only codes are read here, and each is then loaded in full through
    ''' BUSCAR_UMA_CATEGORIA_POR_CODIGO. A table of n categories thus costs one query plus n
    ''' lookups, each on its own connection opened while this reader is still open.
    ''' </summary>
    Public Function LISTAR_TUDO() As List(Of CategoriaFuncionario)
        Dim Ficha As New CategoriaFuncionario(String_de_conexao_local80)
        Dim Chabun As New OleDbConnection
        Dim Consulta As New OleDbCommand

        Chabun.ConnectionString = String_de_conexao_local80
        Chabun.Open()
        Dim Que_se_pretente_buscar = "CodigoCategoriaFuncionario"
        Dim Que_se_pretente_buscar2 As String = Que_se_pretente_buscar
        Dim buscar = "SELECT " & Que_se_pretente_buscar2 & " FROM tb02CategoriaFuncionario WHERE CodigoCategoriaFuncionario <> '0' and Excluido = False"
        buscar = buscar
        Consulta.CommandText = buscar
        Consulta.CommandType = CommandType.Text
        Consulta.Connection = Chabun

        Dim Resposta = Consulta.ExecuteReader
        Dim ListaDe_necessidades_dos_SMS As New List(Of CategoriaFuncionario)
        Dim Rsumo As CategoriaFuncionario
        Dim Codigo As String

        Do While Resposta.Read
            Codigo = Resposta.GetString(0)
            Rsumo = New CategoriaFuncionario(String_de_conexao_local80)
            ' Ficha exists only to reach the lookup and carries the same connection string as this
            ' instance.
            Rsumo = Ficha.BUSCAR_UMA_CATEGORIA_POR_CODIGO(Codigo)
            ListaDe_necessidades_dos_SMS.Add(Rsumo)

        Loop 'Executa todas a linhas até o fim do resultado, a .Read muda a página logo a próxima linha
        Chabun.Close()
        Return ListaDe_necessidades_dos_SMS
    End Function

    ''' <summary>
    ''' Works like LISTAR_TUDO, with the same filter and the same per-code loading, but narrowed to
    ''' designations that contain the given text.
    ''' </summary>
    Public Function LISTAR_POR_NOME(ByVal Designacao50 As String) As List(Of CategoriaFuncionario)
        Dim Ficha As New CategoriaFuncionario(String_de_conexao_local80)

        Dim Chabun As New OleDbConnection
        Dim Consulta As New OleDbCommand
        Chabun.ConnectionString = String_de_conexao_local80
        Chabun.Open()
        Dim Que_se_pretente_buscar = "CodigoCategoriaFuncionario"
        Dim Que_se_pretente_buscar2 As String = Que_se_pretente_buscar
        Dim WHERE = " WHERE CodigoCategoriaFuncionario <> '0' and Excluido = False And Designacao LIKE ?"

        Dim buscar = "SELECT " & Que_se_pretente_buscar2 & " FROM tb02CategoriaFuncionario" & WHERE & ""
        buscar = buscar
        Consulta.CommandText = buscar
        Consulta.CommandType = CommandType.Text
        Consulta.Connection = Chabun
        ' The text is wrapped in % on both sides, so 'Téc' matches any designation containing Téc.
        ' An empty string gives '%%' and matches every unflagged category. So does Nothing,
        ' because & treats it as empty.
        Consulta.Parameters.AddWithValue("?", "%" & Designacao50 & "%")

        Dim Resposta = Consulta.ExecuteReader
        Dim ListaDe_necessidades_dos_SMS As New List(Of CategoriaFuncionario)
        Dim Rsumo As CategoriaFuncionario
        Dim Codigo As String

        Do While Resposta.Read
            Codigo = Resposta.GetString(0)
            Rsumo = New CategoriaFuncionario(String_de_conexao_local80)
            Rsumo = Ficha.BUSCAR_UMA_CATEGORIA_POR_CODIGO(Codigo)
            ListaDe_necessidades_dos_SMS.Add(Rsumo)

        Loop 'Executa todas a linhas até o fim do resultado, a .Read muda a página logo a próxima linha
        Chabun.Close()
        Return ListaDe_necessidades_dos_SMS
    End Function
    ''' <summary>
    ''' Monthly pay for an employee: joins the employee row to its category, then multiplies the
    ''' chosen escalão's hourly rate by hours per day and by days per month.
    ''' </summary>
    Public Function BUSCAR_SALARIO_MENSAL_DE_UMA_CATEGORIA_POR_CODIGO_DO_FUNCIONARIO(ByVal Codigo_Funcionario50 As String, EscalaoNumerico50 As Integer) As Double
        Dim Chabun As New OleDbConnection
        Dim Consulta As New OleDbCommand

        Chabun.ConnectionString = String_de_conexao_local80
        Chabun.Open()

        ' The escalão number becomes part of the column name, e.g. 2 selects
        ' C.SalarioHoraEscalao2. Only 1 to 4 name columns that the insert and update methods here
        ' fill.
        Dim Customizar As String = "C.SalarioHoraEscalao" & EscalaoNumerico50 & ""
        Dim Juntar_Categoria_e_funcionario = "F.CodigoCategoriaFuncionario = C.CodigoCategoriaFuncionario"
        Dim Que_se_pretente_buscar As String = Customizar & ", C.HorasDeTrabalhoDia, C.DiasDeTrabalhoPorMes, F.CodigoFuncionario"
        Dim Que_se_pretente_buscar2 = ""
        Dim Que_se_pretente_buscar_final = Que_se_pretente_buscar & Que_se_pretente_buscar2
        ' The comma join combined with the WHERE condition acts as an inner join. An employee
        ' without a matching category therefore yields no row.
        Dim buscar = "SELECT " & Que_se_pretente_buscar_final & " FROM tb02CategoriaFuncionario AS C, tb02Funcionarios as F WHERE " & Juntar_Categoria_e_funcionario & " AND F.CodigoFuncionario = ?"
        buscar = buscar
        Consulta.CommandText = buscar
        Consulta.CommandType = CommandType.Text
        Consulta.Connection = Chabun
        Consulta.Parameters.AddWithValue("?", If(Codigo_Funcionario50, ""))

        Try
        Dim Resposta = Consulta.ExecuteReader
        Resposta.Read()

        ' Example: rate 500, 8 hours and 22 days give 500 × 8 = 4000 a day and 4000 × 22 = 88000 a
        ' month.
        Dim SalarioHora As Double = Resposta.GetDouble(0)
        Dim horasTrabalho As Integer = Resposta.GetInt32(1)
        Dim diasTrabalho As Integer = Resposta.GetInt32(2)
        Dim SalarioDia As Double = SalarioHora * horasTrabalho
        Dim SalarioMensal As Double = SalarioDia * diasTrabalho
        Return SalarioMensal
        Finally
            Chabun.Close()
        End Try
    End Function

    ''' <summary>
    ''' The value returned is the monthly pay, computed exactly as in
    ''' BUSCAR_SALARIO_MENSAL_DE_UMA_CATEGORIA_POR_CODIGO_DO_FUNCIONARIO from the employee's
    ''' category and the chosen escalão.
    ''' </summary>
    Public Function BUSCAR_SALARIO_DE_HORAS(ByVal Codigo_Funcionario50 As String, EscalaoNumerico50 As Integer) As Double
        Dim Chabun As New OleDbConnection
        Dim Consulta As New OleDbCommand

        Chabun.ConnectionString = String_de_conexao_local80
        Chabun.Open()

        Dim Customizar As String = "C.SalarioHoraEscalao" & EscalaoNumerico50 & ""
        Dim Juntar_Categoria_e_funcionario = "F.CodigoCategoriaFuncionario = C.CodigoCategoriaFuncionario"
        Dim Que_se_pretente_buscar As String = Customizar & ", C.HorasDeTrabalhoDia, C.DiasDeTrabalhoPorMes, F.CodigoFuncionario"
        Dim Que_se_pretente_buscar2 = ""
        Dim Que_se_pretente_buscar_final = Que_se_pretente_buscar & Que_se_pretente_buscar2
        Dim buscar = "SELECT " & Que_se_pretente_buscar_final & " FROM tb02CategoriaFuncionario AS C, tb02Funcionarios as F WHERE " & Juntar_Categoria_e_funcionario & " AND F.CodigoFuncionario = ?"

        buscar = buscar
        Consulta.CommandText = buscar
        Consulta.CommandType = CommandType.Text
        Consulta.Connection = Chabun
        Consulta.Parameters.AddWithValue("?", If(Codigo_Funcionario50, ""))

        Dim Resposta = Consulta.ExecuteReader
        Resposta.Read()

        Dim SalarioHora As Double = Resposta.GetDouble(0)
        Dim horasTrabalho As Integer = Resposta.GetInt32(1)
        Dim diasTrabalho As Integer = Resposta.GetInt32(2)
        Dim SalarioDia As Double = SalarioHora * horasTrabalho
        ' A monthly figure, not the hourly rate: 500 × 8 × 22 returns 88000.
        Dim SalarioMensal As Double = SalarioDia * diasTrabalho
        Chabun.Close()
        Return SalarioMensal

    End Function
    ''' <summary>
    ''' Reads the overtime rate stored in the row with the given category code.
    ''' </summary>
    Public Function BUSCAR_taxa_da_HORA_EXTRA_DESTA_CATEGORIA(ByVal Codigo_Categoria_Funcionario50 As String) As Double
        'DESCRIÇÂO: vai buscar a taxa da hora extra
        'PARAMETROS de entrada: 
        '                       => Codigo_Categoria_Funcionario50
        'PARAMETROS de saida:   @Taxa_da_Hora_Extra50

        Dim Chabun As New OleDbConnection
        Dim Consulta As New OleDbCommand

        Chabun.ConnectionString = String_de_conexao_local80
        Chabun.Open()
        Dim Oqueprocurar = "TaxaDaHoraExtra"
        Dim buscar = "SELECT " & Oqueprocurar & " FROM tb02CategoriaFuncionario WHERE CodigoCategoriaFuncionario = ?"
        buscar = buscar
        Consulta.CommandText = buscar
        Consulta.CommandType = CommandType.Text
        Consulta.Connection = Chabun
        Consulta.Parameters.AddWithValue("?", If(Codigo_Categoria_Funcionario50, ""))

        Dim Resposta = Consulta.ExecuteReader
        Resposta.Read()
        Dim Taxa_da_hora_extra As String
        Taxa_da_hora_extra = Resposta.GetDouble(0)
        Chabun.Close()
        Return Taxa_da_hora_extra
    End Function

    ''' <summary>
    ''' Returns the same overtime rate, reached from an employee code instead: the subquery finds
    ''' the employee's category code, and the outer query reads that category's rate.
    ''' </summary>
    Public Function BUSCAR_taxa_da_HORA_EXTRA_DETE_CARA(ByVal Codigo_do_Cara50 As String) As Double
        'DESCRIÇÂO: vai buscar a taxa da hora extra da categoria de um funcionário
        'PARAMETROS de entrada: 
        '                       => Codigo_do_Cara50
        'PARAMETROS de saida:   @Taxa_da_Hora_Extra50

        Dim Chabun As New OleDbConnection
        Dim Consulta As New OleDbCommand

        Chabun.ConnectionString = String_de_conexao_local80
        Chabun.Open()
        Dim Oqueprocurar = "TaxaDaHoraExtra"
        ' The subquery is compared with =, so it must return at most one row. An employee code
        ' that matches nothing leaves the outer query empty, and GetDouble then throws.
        Dim buscar = "SELECT " & Oqueprocurar & " FROM tb02CategoriaFuncionario WHERE CodigoCategoriaFuncionario = (Select CodigoCategoriaFuncionario from tb02Funcionarios where CodigoFuncionario = ?)"
        buscar = buscar
        Consulta.CommandText = buscar
        Consulta.CommandType = CommandType.Text
        Consulta.Connection = Chabun
        Consulta.Parameters.AddWithValue("?", If(Codigo_do_Cara50, ""))

        Dim Resposta = Consulta.ExecuteReader
        Resposta.Read()
        Dim Taxa_da_hora_extra As String
        Taxa_da_hora_extra = Resposta.GetDouble(0)
        Chabun.Close()
        Return Taxa_da_hora_extra
    End Function

    ''' <summary>
    ''' Returns any column of the category with the given designation; the caller supplies the
    ''' column name. For example, Atributo50 = 'IdadeMinima' with an existing designation returns
    ''' that category's minimum age. The value passes through a String and is converted to Integer
    ''' on return, so the column must hold something that converts to a whole number.
    ''' </summary>
    Public Function BUSCAR_UM_ATRIBUTO_INTEIRO_POR_DESIGNACAO(ByVal Atributo50 As String, ByVal NomeDaCategoria50 As String) As Integer
        'DESCRIÇÂO: vai buscar um atributo inteiro de uma categoria de funcionário pela sua designação

        Dim Chabun As New OleDbConnection
        Dim Consulta As New OleDbCommand
        Dim Resposta As OleDbDataReader
        Chabun.ConnectionString = String_de_conexao_local80
        Chabun.Open()
        ' Only the designation is a parameter. A column name cannot be bound with ?, so it is part
        ' of the SQL text.
        Dim Que_se_pretente_buscar = "" & Atributo50 & ""
        Dim BUSCA = "SELECT " & Que_se_pretente_buscar & " FROM tb02CategoriaFuncionario WHERE Designacao = ?"
        BUSCA = BUSCA
        Consulta.CommandText = BUSCA
        Consulta.CommandType = CommandType.Text
        Consulta.Connection = Chabun
        Consulta.Parameters.AddWithValue("?", If(NomeDaCategoria50, ""))
        Resposta = Consulta.ExecuteReader
        Resposta.Read()
        Dim O_conteudo_de_um_atributo As String = Resposta.Item(0)
        Chabun.Close()
        Return O_conteudo_de_um_atributo

    End Function

    ''' <summary>
    ''' Returns the designation stored for the given code. Finally closes the connection even when
    ''' no row matches and GetString throws.
    ''' </summary>
    Public Function BUSCAR_NOME_DE_UMA_CATEGORIA_POR_CODIGO(ByVal Codigo_Categoria_Funcionario50 As String) As String
        'DESCRIÇÂO: vai buscar o nome de uma categoria
        Dim Chabun As New OleDbConnection
        Dim Consulta As New OleDbCommand
        Chabun.ConnectionString = String_de_conexao_local80
        Chabun.Open()
        Dim Oqueprocurar = "Designacao"
        Dim Oqueprocurar2 = ""
        Dim buscar2 = Oqueprocurar & Oqueprocurar2
        Dim buscar = "SELECT " & buscar2 & " FROM tb02CategoriaFuncionario WHERE CodigoCategoriaFuncionario = ?"
        buscar = buscar
        Consulta.CommandText = buscar
        Consulta.CommandType = CommandType.Text
        Consulta.Connection = Chabun
        Consulta.Parameters.AddWithValue("?", If(Codigo_Categoria_Funcionario50, ""))

        Dim Resposta As OleDbDataReader = Consulta.ExecuteReader
        Try
            Resposta.Read()
            Dim Nome_Categoria_Funcionario As String = Resposta.GetString(0)
            Return Nome_Categoria_Funcionario
        Finally
            Chabun.Close()
        End Try
    End Function
    ''' <summary>
    ''' Monthly pay straight from a category code and an escalão number, without going through an
    ''' employee. For example, escalão 3 with rate 400, 8 hours and 20 days gives 400 × 8 × 20 =
    ''' 64000.
    ''' </summary>
    Public Function BUSCAR_SALARIO_MENSAL_DE_UMA_CATEGORIA_POR_CODIGO_CATEGORIA(ByVal Codigo_Categoria50 As String, EscalaoNumerico50 As Integer) As Double
        Dim Chabun As New OleDbConnection
        Dim Consulta As New OleDbCommand

        Chabun.ConnectionString = String_de_conexao_local80
        Chabun.Open()

        Dim Customizar As String = "SalarioHoraEscalao" & EscalaoNumerico50 & ""
        Dim Que_se_pretente_buscar As String = Customizar & ", HorasDeTrabalhoDia, DiasDeTrabalhoPorMes"
        Dim Que_se_pretente_buscar2 = ""
        Dim Que_se_pretente_buscar_final = Que_se_pretente_buscar & Que_se_pretente_buscar2
        Dim buscar = "SELECT " & Que_se_pretente_buscar_final & " FROM tb02CategoriaFuncionario WHERE CodigoCategoriaFuncionario = ?"
        buscar = buscar
        Consulta.CommandText = buscar
        Consulta.CommandType = CommandType.Text
        Consulta.Connection = Chabun
        Consulta.Parameters.AddWithValue("?", If(Codigo_Categoria50, ""))

        Dim Resposta = Consulta.ExecuteReader
        Resposta.Read()

        Dim SalarioHora As Double = Resposta.GetDouble(0)
        Dim horasTrabalho As Integer = Resposta.GetInt32(1)
        Dim diasTrabalho As Integer = Resposta.GetInt32(2)
        Dim SalarioDia As Double = SalarioHora * horasTrabalho
        Dim SalarioMensal As Double = SalarioDia * diasTrabalho
        Chabun.Close()
        Return SalarioMensal
    End Function


    ''' <summary>
    ''' Returns only the hourly rate of the chosen escalão for the category; nothing is multiplied.
    ''' </summary>
    Public Function BUSCAR_SALARIO_HORA_DE_UMA_CATEGORIA_POR_CODIGO_CATEGORIA(ByVal Codigo_Categoria50 As String, EscalaoNumerico50 As Integer) As Double
        Dim Chabun As New OleDbConnection
        Dim Consulta As New OleDbCommand

        Chabun.ConnectionString = String_de_conexao_local80
        Chabun.Open()

        Dim Customizar As String = "SalarioHoraEscalao" & EscalaoNumerico50 & ""
        Dim buscar = "SELECT " & Customizar & " FROM tb02CategoriaFuncionario WHERE CodigoCategoriaFuncionario = ?"
        Consulta.CommandText = buscar
        Consulta.CommandType = CommandType.Text
        Consulta.Connection = Chabun
        Consulta.Parameters.AddWithValue("?", If(Codigo_Categoria50, ""))

        Dim Resposta = Consulta.ExecuteReader
        Resposta.Read()

        Dim SalarioHora As Double = Resposta.GetDouble(0)
        Chabun.Close()
        Return SalarioHora

    End Function

    ''' <summary>
    ''' Counts the rows in tb02Funcionarios that carry this category code, with no other condition
    ''' on the employee rows. COUNT returns one row even when nothing matches, so an unused category
    ''' gives 0.
    ''' </summary>
    Public Function QUANTOS_FUNCIONARIOS_ESTAO_NESTA_CATEGORIA(ByVal Codigo_Categoria50 As String) As Integer
        'DESCRIÇÂO: vvai buscar a quantidade de funcionários dessa categoria
        'PARAMETROS de entrada: 
        '                       => Codigo_Categoria50
        'PARAMETRO de saida: @Quantidade_de_funcionarios
        Dim Quantidade_de_funcionarios As Integer
        Dim Chabun As New OleDbConnection
        Dim Consulta As New OleDbCommand
        Dim Resposta As OleDbDataReader
        Chabun.ConnectionString = String_de_conexao_local80
        Chabun.Open()
        Dim Que_se_pretente_buscar = "COUNT(CodigoCategoriaFuncionario)"
        Dim BUSCA = "SELECT " & Que_se_pretente_buscar & " FROM tb02Funcionarios WHERE CodigoCategoriaFuncionario = ?"
        BUSCA = BUSCA
        Consulta.CommandText = BUSCA
        Consulta.CommandType = CommandType.Text
        Consulta.Connection = Chabun
        Consulta.Parameters.AddWithValue("?", If(Codigo_Categoria50, ""))
        Resposta = Consulta.ExecuteReader
        Resposta.Read()
        Quantidade_de_funcionarios = Resposta.Item(0)
        Chabun.Close()
        Return Quantidade_de_funcionarios
    End Function
    ''' <summary>
    ''' Returns the code of the first row with the given designation. Flagged categories are
    ''' included. When nothing matches, GetString throws and Finally still closes the connection.
    ''' </summary>
    Public Function BUSCAR_CODIGO_DE_UMA_CATEGORIA_POR_NOME(ByVal Nome_Categoria_Funcionario50 As String) As String
        'DESCRIÇÂO: vai buscar o código de uma categoria, a partir de um nome
        Dim Chabun As New OleDbConnection
        Dim Consulta As New OleDbCommand
        Chabun.ConnectionString = String_de_conexao_local80
        Chabun.Open()
        Dim Oqueprocurar = "CodigoCategoriaFuncionario"
        Dim Oqueprocurar2 = ""
        Dim buscar2 = Oqueprocurar & Oqueprocurar2
        Dim buscar = "SELECT " & buscar2 & " FROM tb02CategoriaFuncionario WHERE Designacao = ?"
        buscar = buscar
        Consulta.CommandText = buscar
        Consulta.CommandType = CommandType.Text
        Consulta.Connection = Chabun
        Consulta.Parameters.AddWithValue("?", If(Nome_Categoria_Funcionario50, ""))

        Dim Resposta As OleDbDataReader = Consulta.ExecuteReader
        Try
            Resposta.Read()
            Dim Codigo_Categoria_Funcionario As String = Resposta.GetString(0) 'o Cursor se mexe com o read
            Return Codigo_Categoria_Funcionario
        Finally
            Chabun.Close()
        End Try
    End Function

    ''' <summary>
    ''' Returns the designations of the categories that LISTAR_TUDO lists, using the same filter.
    ''' The names are read directly instead of loading each record.
    ''' </summary>
    Public Function LISTAR_TODOS_NOMES_DE_CATEGORIAS() As List(Of String)

        Dim Chabun As New OleDbConnection
        Dim Consulta As New OleDbCommand
        Chabun.ConnectionString = String_de_conexao_local80
        Chabun.Open()
        Dim Que_se_pretente_buscar = "Designacao"
        Dim Que_se_pretente_buscar2 As String = Que_se_pretente_buscar
        Dim buscar = "SELECT " & Que_se_pretente_buscar2 & " FROM tb02CategoriaFuncionario WHERE CodigoCategoriaFuncionario <> '0' and Excluido = False"
        buscar = buscar
        Consulta.CommandText = buscar
        Consulta.CommandType = CommandType.Text
        Consulta.Connection = Chabun

        Dim Resposta = Consulta.ExecuteReader
        Dim Lista As New List(Of String)
        Dim Rsumo As String
        Do While Resposta.Read

            Rsumo = Resposta.GetString(0)
            Lista.Add(Rsumo)

        Loop 'Executa todas a linhas até o fim do resultado, a .Read muda a página logo a próxima linha
        Chabun.Close()
        Return Lista

    End Function

End Class
