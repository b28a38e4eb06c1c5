' Reads and writes trips in the OleDb table tb09Viagens, and uses the Viagem type both to carry
' one trip's data and to run its queries. Each instance keeps the connection string it was built
' with. Every data method opens its own connection with that string, runs one command with
' positional "?" parameters and closes the connection in a Finally block. BUSCAR_UMA_VIAGEM is the
' single place where a row becomes an object, and both list methods call it once per code they
' find. ADICIONAR1 inserts the row and then asks AssentoDaViagem to create the seats, while the
' vacancy methods combine the stored seat total with the occupied count.
Imports System.Data.OleDb
Imports System.Windows.Forms

''' <summary>
''' Properties from NumeroOrdem to HoraChegada mirror columns of tb09Viagens, except the Nome*
''' properties, which hold display names that BUSCAR_UMA_VIAGEM resolves through other classes after
''' the row is read.
''' </summary>
Public Class Viagem
    Public Property NumeroOrdem As Integer
    Public Property CodigoServico As String
    Public Property CodigoViagem As String
    Public Property CodigoFuncionario As String
    Public Property CodigoFuncionario2 As String
    Public Property CodigoAutocarro As String
    Public Property CodigoAgenciaPartida As String
    Public Property CodigoAgenciaChegada As String
    Public Property Designacao As String
    Public Property Valor As Double
    Public Property DataHoraPartida As String
    Public Property DataHoraChegada As String
    Public Property FoiExcluido As Boolean
    Public Property Comentario As String
    ''' <summary>
    ''' These names are not columns; they stay Nothing unless the object came from BUSCAR_UMA_VIAGEM
    ''' or from one of the list methods.
    ''' </summary>
    Public Property NomeAgenciaPartida As String
    Public Property NomeAgenciaChegada As String
    Public Property NomeFuncionario As String
    Public Property NomeFuncionario2 As String
    Public Property NomeAutocarro As String
    Public Property NomeServico As String
    Public Property AssentosTotais As Integer
    Public Property JaFoiFinalizada As Boolean
    Public Property NumeroDeVagas As Integer
    Public Property Estado As String
    Public Property HoraPartida As String
    Public Property HoraChegada As String

    'Propriedades locais
    'Aqui vou inserir a string de conexao
    Private Property String_de_conexao_local80 As String

    ''' <summary>
    ''' The stored string is the only state the methods share, and every Viagem created inside these
    ''' methods is given the same string so that it can run queries too.
    ''' </summary>
    Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ''' <summary>
    ''' Loads one trip by code and returns a new Viagem. If no row matches, Read returns False and
    ''' the first dr.Item call throws, so callers must pass an existing code.
    ''' </summary>
    Function BUSCAR_UMA_VIAGEM(ByVal CodigoViagem50 As String) As Viagem
        'Agora os Campos
        Dim db As New OleDbConnection
        Dim dc As New OleDbCommand
        db.ConnectionString = String_de_conexao_local80
        db.Open()
        Try
        ' The order of these names fixes the ordinals 0 to 18 read below, so a column added
        ' anywhere but at the end shifts every later index. The two strings join with no space
        ' after the comma, which the SQL parser accepts.
        Dim CamposComuns1 As String = "CodigoServico, CodigoViagem, CodigoAgencia, CodigoAgenciaChegada, CodigoFuncionario, CodigoAutocarro,"
        Dim CamposComuns2 As String = "Designacao, DataHoraPartida, DataHoraChegada, Valor, Excluido, Comentario, NumeroDeAssentos, JaFoiFinalizada, Estado, Vagas, HoraPartida, HoraChegada, CodigoFuncionarioAdjunto"
        Dim Campos As String = CamposComuns1 + CamposComuns2

        Dim Sql As String = "SELECT " & Campos & " FROM tb09Viagens WHERE CodigoViagem = ?"
        dc.CommandText = Sql
        dc.CommandType = CommandType.Text
        ' A Nothing code is sent as an empty string rather than as a null parameter.
        dc.Parameters.AddWithValue("?", If(CodigoViagem50, ""))
        dc.Connection = db
        Dim dr As OleDbDataReader = dc.ExecuteReader
        dr.Read()

        ' The result is a fresh instance carrying the same connection string, not Me.
        Dim Viagem As New Viagem(String_de_conexao_local80)
        ' CStr, CDbl, CBool and CInt throw on DBNull, so each of these 19 columns must hold a
        ' value in the row being read.
        Viagem.CodigoServico = CStr(dr.Item(0))
        Viagem.CodigoViagem = CStr(dr.Item(1))
        Viagem.CodigoAgenciaPartida = CStr(dr.Item(2))
        Viagem.CodigoAgenciaChegada = CStr(dr.Item(3))
        Viagem.CodigoFuncionario = CStr(dr.Item(4))
        Viagem.CodigoAutocarro = CStr(dr.Item(5))
        Viagem.Designacao = CStr(dr.Item(6))
        Viagem.DataHoraPartida = CStr(dr.Item(7))
        Viagem.DataHoraChegada = CStr(dr.Item(8))
        Viagem.Valor = CDbl(dr.Item(9))
        Viagem.FoiExcluido = CBool(dr.Item(10))
        Viagem.Comentario = CStr(dr.Item(11))
        Viagem.AssentosTotais = CInt(dr.Item(12))
        Viagem.JaFoiFinalizada = CBool(dr.Item(13))
        Viagem.Estado = CStr(dr.Item(14))
        Viagem.NumeroDeVagas = CInt(dr.Item(15))
        Viagem.HoraPartida = CStr(dr.Item(16))
        Viagem.HoraChegada = CStr(dr.Item(17))
        ' Index 18 is CodigoFuncionarioAdjunto, the last name in CamposComuns2, and it fills the
        ' second employee slot.
        Viagem.CodigoFuncionario2 = CStr(dr.Item(18))

        'Agora informações sobre o codigo da viagem
        Dim Autocaro As New Autocaro(String_de_conexao_local80)
        ' The name lookups run while this method's connection is still open, and each one receives
        ' a code that came from the row.
        Dim Agencias As New Agencias(String_de_conexao_local80)
        Dim Servico As New Servico(String_de_conexao_local80)
        Dim Funcionario As New Funcionario(String_de_conexao_local80)

        Viagem.NomeAutocarro = Autocaro.BUSCAR_NOME_DE_UM_autocarro(Viagem.CodigoAutocarro)
        Viagem.NomeAgenciaPartida = Agencias.BUSCAR_NOME_DA_AGENCIA(Viagem.CodigoAgenciaPartida)
        Viagem.NomeAgenciaChegada = Agencias.BUSCAR_NOME_DA_AGENCIA(Viagem.CodigoAgenciaChegada)
        Viagem.NomeServico = Servico.BUSCAR_NOME_DE_UM_SERVICO(Viagem.CodigoServico)
        Viagem.NomeFuncionario = Funcionario.BUSCAR_NOME_DE_UM_FUNCIONARIO_por_codigo_funcionario(Viagem.CodigoFuncionario)
        ' The same lookup method is used for both employees, so the main employee and the
        ' assistant resolve their names the same way.
        Viagem.NomeFuncionario2 = Funcionario.BUSCAR_NOME_DE_UM_FUNCIONARIO_por_codigo_funcionario(Viagem.CodigoFuncionario2)

        ' Return inside Try still runs the Finally block, so the connection closes only after all
        ' the name lookups have finished.
        Return Viagem
        Finally
        db.Close()
        End Try
    End Function

    ''' <summary>
    ''' Inserts a new trip and returns its generated code. The seat count, the numbering and the
    ''' code are computed before the connection opens, and the seat rows are added after it closes.
    ''' </summary>
    Public Function ADICIONAR1(ByVal IdServico50 As String, _
                               ByVal IdAgencia1 As String, _
                               ByVal IdAgencia2 As String, _
                               ByVal IdFunc50 As String, _
                               ByVal IdFuncAjudante50 As String, _
                               ByVal IdAutocarro50 As String, _
                               ByVal Descricao50 As String, _
                               ByVal DataHoraPartida50 As Date, _
                               ByVal DataHoraChegada50 As Date, _
                               ByVal Valor50 As Double, _
                               ByVal Comentario50 As String, _
                               ByVal HoraPartida50 As String, _
                               ByVal HoraChegada50 As String) As String
        'Agora vou buscar o numero de assentos deste autocarro, que vai ser os
        'assentos que cada viagem vai ter
        Dim Assentos As New Assentos(String_de_conexao_local80)
        ' This count is written twice: into NumeroDeAssentos and as the starting Vagas, because a
        ' new trip has no seats taken yet.
        Dim NumeroDeAssentos As Integer = Assentos.QUANTOS_ASSENTOS_BONS_TEM_ESTE_CARRO(IdAutocarro50)

        'Agora vou buscar as datas sem a hora
        Dim Dt_partida As Date = DataHoraPartida50.Date
        ' .Date keeps the day and sets the time to midnight, so a departure at 14:30 is stored in
        ' DataPartida as that same day at 00:00. LISTAR_TODAS_VIAGENS filters on these date-only
        ' columns.
        Dim Dt_chegada As Date = DataHoraChegada50.Date

        'Aqui vou definir que o estado da viagem é Normal, quando a viagem estiver lotada
        'o estado estará como lotada
        Dim Estado As String = "Normal"

        'Aqui vou colocar o codigo da viagem com a numeracao
        Dim Numeracao As Integer = Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb09Viagens", _
                                                                                        "Numeracao")
        ' The numbering is appended with no padding, so 7 gives "VG07" and 12 gives "VG012". Lists
        ' sort by Numeracao rather than by this text.
        Dim CodigoViagem As String = "VG0" & Numeracao

        Dim db As New OleDbConnection
        Dim dc As New OleDbCommand
        db.ConnectionString = String_de_conexao_local80
        db.Open()

        Try
        'Vou dividir a minha string em duas partes
        Dim CamposComuns1 As String = "Numeracao, CodigoServico, CodigoViagem, CodigoAgencia, CodigoAgenciaChegada, CodigoFuncionario, CodigoAutocarro,"
        Dim CamposComuns2 As String = "Designacao, DataHoraPartida, DataHoraChegada, Valor, Excluido, Comentario, NumeroDeAssentos, JaFoiFinalizada, Estado, Vagas, HoraPartida, HoraChegada, DataPartida, DataChegada, CodigoFuncionarioAdjunto"
        'Vou juntar as duas variaveis
        Dim CamposComuns As String = CamposComuns1 + CamposComuns2

        'Vou preencher os valores
        'Vou ter de preencher os valores em duas partes, uma que vai ter os dados consoante
        'o tipo de dados e os dados que são comuns
        Dim ValoresGerais1 As String = "" & Numeracao & ", " & _
                                        "?, " & _
                                        "'" & CodigoViagem & "', " & _
                                        "?, " & _
                                        "?, " & _
                                        "?, " & _
                                        "?, " & _
                                        "?,"

        ' The dates, the value and the computed codes are placed into the SQL as text through VB's
        ' default string conversion, so the format reaching the database follows the machine's
        ' regional settings. Only the caller-supplied strings travel as parameters.
        Dim ValoresGerais2 As String = "'" & DataHoraPartida50 & "', " & _
                                        "'" & DataHoraChegada50 & "', " & _
                                        "'" & Valor50 & "', " & _
                                        "False, " & _
                                        "?, " & _
                                        NumeroDeAssentos & ", " & _
                                        "False, " & _
                                        "'" & Estado & "', " & _
                                        NumeroDeAssentos & ", " & _
                                        "?, " & _
                                        "?, " & _
                                        "'" & Dt_partida & "', " & _
                                        "'" & Dt_chegada & "', " & _
                                        " ?"

        Dim ValoresGerais As String = ValoresGerais1 & ValoresGerais2

        Dim Sql As String = "INSERT INTO tb09Viagens (" & CamposComuns & ") VALUES (" & ValoresGerais & ")"

        dc.CommandText = Sql
        dc.CommandType = CommandType.Text
        ' OleDb binds parameters by position and ignores the "?" names, so these ten calls must
        ' follow the order of the placeholders: service, two agencies, employee, bus, description,
        ' comment, two times, assistant.
        dc.Parameters.AddWithValue("?", If(IdServico50, ""))
        dc.Parameters.AddWithValue("?", If(IdAgencia1, ""))
        dc.Parameters.AddWithValue("?", If(IdAgencia2, ""))
        dc.Parameters.AddWithValue("?", If(IdFunc50, ""))
        dc.Parameters.AddWithValue("?", If(IdAutocarro50, ""))
        dc.Parameters.AddWithValue("?", If(Descricao50, ""))
        dc.Parameters.AddWithValue("?", If(Comentario50, ""))
        dc.Parameters.AddWithValue("?", If(HoraPartida50, ""))
        dc.Parameters.AddWithValue("?", If(HoraChegada50, ""))
        dc.Parameters.AddWithValue("?", If(IdFuncAjudante50, ""))
        dc.Connection = db
        ' The insert executes here, and the Finally block closes the connection before the seats
        ' are created.
        Dim dr As OleDbDataReader = dc.ExecuteReader
        Finally
        db.Close()
        End Try

        'Agora vou aproveitar para inserir o numero de
        'assentos que vão ter aquela viagem
        Dim AssentoDaViagem As New AssentoDaViagem(String_de_conexao_local80)
        ' Seat creation is a separate step. If it returns False, the trip row remains, the user
        ' sees an error box, and the code is still returned.
        Dim Adicionado As Boolean = AssentoDaViagem.ADICIONAR_TODOS_ASSENTOS(CodigoViagem, IdAutocarro50)
        If Adicionado = True Then
            'Aqui não faço nada, pois já inseri os assentos

        Else
            MessageBox.Show("Não foram adicionados assentos!", "Notificação", MessageBoxButtons.OK, _
                MessageBoxIcon.Error)
        End If

        Return CodigoViagem
    End Function

    ''' <summary>
    ''' Overwrites the editable fields of the trip matched by IdViagem50. Numeracao,
    ''' NumeroDeAssentos, Vagas, Estado, Excluido and JaFoiFinalizada are left untouched, so
    ''' changing the bus here does not change the seat count.
    ''' </summary>
    Public Function ACTUALIZAR1(ByVal IdViagem50 As String, _
                                ByVal IdServico50 As String, _
                                ByVal IdAgencia1 As String, _
                                ByVal IdAgencia2 As String, _
                                ByVal IdFunc50 As String, _
                                ByVal IdFuncAjudante50 As String, _
                                ByVal IdAutocarro50 As String, _
                                ByVal Descricao50 As String, _
                                ByVal DataHoraPartida50 As Date, _
                                ByVal DataHoraChegada50 As Date, _
                                ByVal Valor50 As Double, _
                                ByVal Comentario50 As String, _
                                ByVal HoraPartida50 As String, _
                                ByVal HoraChegada50 As String) As Boolean
        'Agora vou buscar as datas sem a hora
        Dim Dt_partida As Date = DataHoraPartida50.Date
        ' As in ADICIONAR1, the date-only copies keep DataPartida and DataChegada consistent with
        ' the full date-times.
        Dim Dt_chegada As Date = DataHoraChegada50.Date

        Dim db As New OleDbConnection
        Dim dc As New OleDbCommand
        db.ConnectionString = String_de_conexao_local80
        db.Open()

        Try
        ' The parts are joined with no separators, so each part except the last must end with a
        ' comma. There are 11 placeholders, with the trip code last for the WHERE clause.
        Dim Parte1 As String = "CodigoServico = ?, CodigoAgencia = ?, CodigoAgenciaChegada = ?, CodigoFuncionario = ?,"
        Dim Parte2 As String = "CodigoAutocarro = ?, Designacao = ?, DataHoraPartida = '" & DataHoraPartida50 & "',"
        Dim Parte3 As String = "DataHoraChegada = '" & DataHoraChegada50 & "', Valor = '" & Valor50 & "', Comentario = ?, HoraPartida = ?, HoraChegada = ?,"
        Dim Parte4 As String = "DataPartida = '" & Dt_partida & "', DataChegada = '" & Dt_chegada & "', CodigoFuncionarioAdjunto = ?"
        Dim Condicao As String = " WHERE CodigoViagem = ?"
        Dim Campos As String = Parte1 & Parte2 & Parte3 & Parte4

        Dim Sql As String = "UPDATE tb09Viagens SET " & Campos & "" & Condicao & ""
        dc.CommandText = Sql
        dc.CommandType = CommandType.Text
        ' These values follow the "?" order of Parte1 to Parte4 and then the condition. Moving a
        ' field between literal text and a placeholder means moving its parameter call too.
        dc.Parameters.AddWithValue("?", If(IdServico50, ""))
        dc.Parameters.AddWithValue("?", If(IdAgencia1, ""))
        dc.Parameters.AddWithValue("?", If(IdAgencia2, ""))
        dc.Parameters.AddWithValue("?", If(IdFunc50, ""))
        dc.Parameters.AddWithValue("?", If(IdAutocarro50, ""))
        dc.Parameters.AddWithValue("?", If(Descricao50, ""))
        dc.Parameters.AddWithValue("?", If(Comentario50, ""))
        dc.Parameters.AddWithValue("?", If(HoraPartida50, ""))
        dc.Parameters.AddWithValue("?", If(HoraChegada50, ""))
        dc.Parameters.AddWithValue("?", If(IdFuncAjudante50, ""))
        dc.Parameters.AddWithValue("?", If(IdViagem50, ""))
        dc.Connection = db
        Dim dr As OleDbDataReader = dc.ExecuteReader
        ' RecordsAffected gives the number of rows the UPDATE changed. The method returns True
        ' only for exactly one, so zero matches or a code shared by two rows both return False,
        ' even though in the second case both rows were updated.
        Dim Afectados As Integer = dr.RecordsAffected

        If Afectados = 1 Then
            Return True
        Else
            Return False
        End If
        Finally
        db.Close()
        End Try
    End Function

    ''' <summary>
    ''' Marks the trip as excluded instead of deleting it. The list methods filter on Excluido =
    ''' False, but BUSCAR_UMA_VIAGEM and the count methods still see the row.
    ''' </summary>
    Public Function EXCLUIR(ByVal CodigoViagem50 As String) As Boolean
        Dim db As New OleDbConnection
        Dim dc As New OleDbCommand
        db.ConnectionString = String_de_conexao_local80
        db.Open()

        Try
        Dim Sql As String = "UPDATE tb09Viagens SET Excluido = True WHERE CodigoViagem = ?"
        dc.CommandText = Sql
        dc.CommandType = CommandType.Text
        dc.Parameters.AddWithValue("?", If(CodigoViagem50, ""))
        dc.Connection = db
        Dim dr As OleDbDataReader = dc.ExecuteReader
        Dim Afectados As Integer = dr.RecordsAffected

        If Afectados = 1 Then
            Return True
        Else
            Return False
        End If
        Finally
        db.Close()
        End Try
    End Function

    ''' <summary>
    ''' Writes to tb09AssentosDaViagem, not tb09Viagens, with the number quoted as text. It returns
    ''' True only when exactly one row there has this CodigoViagem.
    ''' </summary>
    Public Function ACTUALIZAR_NUMERO_DE_ASSENTOS(ByVal IdViagem50 As String, ByVal NumeroDeAssentos50 As Integer) As Boolean
        Dim db As New OleDbConnection
        Dim dc As New OleDbCommand
        db.ConnectionString = String_de_conexao_local80
        db.Open()

        Try
        Dim Campos As String = "NumeroDeAssentos = '" & NumeroDeAssentos50 & "'"
        Dim Condicao As String = " WHERE CodigoViagem = ?"

        Dim Sql As String = "UPDATE tb09AssentosDaViagem SET " & Campos & "" & Condicao & ""
        dc.CommandText = Sql
        dc.CommandType = CommandType.Text
        dc.Parameters.AddWithValue("?", If(IdViagem50, ""))
        dc.Connection = db
        Dim dr As OleDbDataReader = dc.ExecuteReader
        Dim Afectados As Integer = dr.RecordsAffected

        If Afectados = 1 Then
            Return True
        Else
            Return False
        End If
        Finally
        db.Close()
        End Try
    End Function

    ''' <summary>
    ''' Recomputes the vacancies before opening its own connection, then stores that number in
    ''' Vagas. For example, 40 seats with 12 occupied gives Vagas = 28. Returns True only if exactly
    ''' one row was updated.
    ''' </summary>
    Public Function ACTUALIZAR_NUMERO_DE_VAGAS_DINAMICAMENTE1(ByVal IdViagem50 As String) As Boolean
        Dim Vagas As Integer = QUANTAS_VAGAS_DINAMICAS_TEM_ESTA_VIAGEM(IdViagem50)

        Dim db As New OleDbConnection
        Dim dc As New OleDbCommand
        db.ConnectionString = String_de_conexao_local80
        db.Open()

        Try
        ' The integer is written as a bare literal here, whereas ACTUALIZAR_NUMERO_DE_ASSENTOS
        ' quotes its number.
        Dim Campos As String = "Vagas = " & Vagas & ""
        Dim Condicao As String = " WHERE CodigoViagem = ?"

        Dim Sql As String = "UPDATE tb09Viagens SET " & Campos & "" & Condicao & ""
        dc.CommandText = Sql
        dc.CommandType = CommandType.Text
        dc.Parameters.AddWithValue("?", If(IdViagem50, ""))
        dc.Connection = db
        Dim dr As OleDbDataReader = dc.ExecuteReader
        Dim Afectados As Integer = dr.RecordsAffected

        If Afectados = 1 Then
            Return True
        Else
            Return False
        End If
        Finally
        db.Close()
        End Try
    End Function

    ''' <summary>
    ''' The argument is matched against CodigoViagem despite its name. Returns the stored
    ''' NumeroDeAssentos as a string, which QUANTAS_VAGAS_DINAMICAS_TEM_ESTA_VIAGEM converts back
    ''' with CInt. It throws if no row matches or the column is null.
    ''' </summary>
    Public Function QUANTOS_ASSENTOS_TEM_ESTA_VIAGEM(ByVal CodigoAgencia50 As String) As String
        Dim db As New OleDbConnection
        Dim dc As New OleDbCommand
        db.ConnectionString = String_de_conexao_local80
        db.Open()

        Dim Condicao As String = " WHERE CodigoViagem = ?"
        Try
        Dim Sql As String = "SELECT NumeroDeAssentos FROM tb09Viagens" & Condicao & ""
        dc.CommandText = Sql
        dc.CommandType = CommandType.Text
        dc.Parameters.AddWithValue("?", If(CodigoAgencia50, ""))
        dc.Connection = db
        Dim dr As OleDbDataReader = dc.ExecuteReader
        dr.Read()
        Dim Resultado As String = CStr(dr.Item(0))

        Return Resultado
        Finally
        db.Close()
        End Try
    End Function

    ''' <summary>
    ''' Returns the stored Vagas column as a string. This is the value last written by ADICIONAR1 or
    ''' ACTUALIZAR_NUMERO_DE_VAGAS_DINAMICAMENTE1, not a fresh calculation.
    ''' </summary>
    Public Function QUANTAS_VAGAS_ESTATICAS_TEM_ESTA_VIAGEM1kkkkkkkkkkkkkk(ByVal CodigoAgencia50 As String) As String
        Dim db As New OleDbConnection
        Dim dc As New OleDbCommand
        db.ConnectionString = String_de_conexao_local80
        db.Open()

        Dim Condicao As String = " WHERE CodigoViagem = ?"
        Try
        Dim Sql As String = "SELECT Vagas FROM tb09Viagens" & Condicao & ""
        dc.CommandText = Sql
        dc.CommandType = CommandType.Text
        dc.Parameters.AddWithValue("?", If(CodigoAgencia50, ""))
        dc.Connection = db
        Dim dr As OleDbDataReader = dc.ExecuteReader
        dr.Read()
        Dim Resultado As String = CStr(dr.Item(0))

        Return Resultado
        Finally
        db.Close()
        End Try
    End Function

    ''' <summary>
    ''' COUNT always yields one row, so a bus with no trips returns "0". Excluded trips are counted
    ''' as well, since there is no Excluido filter.
    ''' </summary>
    Public Function QUANTAS_VIAGENS_TEM_ESTE_AUTOCARRO(ByVal CodigoAutocarro50 As String) As String
        Dim db As New OleDbConnection
        Dim dc As New OleDbCommand
        db.ConnectionString = String_de_conexao_local80
        db.Open()

        Try
        Dim Condicao As String = " WHERE CodigoAutocarro = ?"
        Dim Sql As String = "SELECT COUNT(CodigoViagem) FROM tb09Viagens" & Condicao & ""
        dc.CommandText = Sql
        dc.CommandType = CommandType.Text
        dc.Parameters.AddWithValue("?", If(CodigoAutocarro50, ""))
        dc.Connection = db
        Dim dr As OleDbDataReader = dc.ExecuteReader
        dr.Read()
        Dim Resultado As String = CStr(dr.Item(0))

        Return Resultado
        Finally
        db.Close()
        End Try
    End Function

    ''' <summary>
    ''' Only CodigoFuncionario is matched, so trips where this employee appears only as the
    ''' assistant are not counted. Excluded trips are included.
    ''' </summary>
    Public Function QUANTAS_VIAGENS_TEM_ESTE_FUNCIONARIO(ByVal IdFuncionario50 As String) As String
        Dim db As New OleDbConnection
        Dim dc As New OleDbCommand
        db.ConnectionString = String_de_conexao_local80
        db.Open()

        Try
        Dim Condicao As String = " WHERE CodigoFuncionario = ?"
        Dim Sql As String = "SELECT COUNT(CodigoViagem) FROM tb09Viagens" & Condicao & ""
        dc.CommandText = Sql
        dc.CommandType = CommandType.Text
        dc.Parameters.AddWithValue("?", If(IdFuncionario50, ""))
        dc.Connection = db
        Dim dr As OleDbDataReader = dc.ExecuteReader
        dr.Read()
        Dim Resultado As String = CStr(dr.Item(0))

        Return Resultado
        Finally
        db.Close()
        End Try
    End Function

    ''' <summary>
    ''' Vacancies are computed from the stored seat total minus the occupied count that
    ''' AssentoDaViagem returns. For 50 seats and 50 occupied the result is 0, which
    ''' LISTAR_TODAS_VIAGENS treats as full when it hides trips with Vagas &gt; 0 false.
    ''' </summary>
    Public Function QUANTAS_VAGAS_DINAMICAS_TEM_ESTA_VIAGEM(ByVal CodigoViagem50 As String) As Integer
        Dim Viagem As New Viagem(String_de_conexao_local80)
        Dim AssentoDaViagem As New AssentoDaViagem(String_de_conexao_local80)
        Dim AssentosTotais As Integer = CInt(Viagem.QUANTOS_ASSENTOS_TEM_ESTA_VIAGEM(CodigoViagem50))
        Dim AssentosOcupados As Integer = AssentoDaViagem.QUANTOS_OCUPADOS_TEM_ESTA_VIAGEM(CodigoViagem50)
        Dim Vagas As Integer = AssentosTotais - AssentosOcupados
        Return Vagas
    End Function

    ''' <summary>
    ''' The argument is matched against CodigoViagem. GetString needs a non-null text Designacao,
    ''' and the method throws when no row matches.
    ''' </summary>
    Public Function BUSCAR_NOME_DE_VIAGEM(ByVal CodigoAgencia50 As String) As String
        Dim db As New OleDbConnection
        Dim dc As New OleDbCommand
        db.ConnectionString = String_de_conexao_local80
        db.Open()

        Try
        Dim Sql As String = "SELECT Designacao FROM tb09Viagens WHERE CodigoViagem = ?"
        dc.CommandText = Sql
        dc.CommandType = CommandType.Text
        dc.Parameters.AddWithValue("?", If(CodigoAgencia50, ""))
        dc.Connection = db
        Dim dr As OleDbDataReader = dc.ExecuteReader
        dr.Read()
        Dim Nome As String = dr.GetString(0)

        Return Nome
        Finally
        db.Close()
        End Try
    End Function

    ''' <summary>
    ''' If several trips share a designation, only the first row the database returns is read, and
    ''' no ORDER BY fixes which one that is.
    ''' </summary>
    Public Function BUSCAR_CODIGO_DE_VIAGEM(ByVal DesignacaoCategoria50 As String) As String
        Dim db As New OleDbConnection
        Dim dc As New OleDbCommand
        db.ConnectionString = String_de_conexao_local80
        db.Open()

        Try
        Dim Sql As String = "SELECT CodigoViagem FROM tb09Viagens WHERE Designacao = ?"
        dc.CommandText = Sql
        dc.CommandType = CommandType.Text
        dc.Parameters.AddWithValue("?", If(DesignacaoCategoria50, ""))
        dc.Connection = db
        Dim dr As OleDbDataReader = dc.ExecuteReader
        dr.Read()
        Dim Codigo As String = dr.GetString(0)

        Return Codigo
        Finally
        db.Close()
        End Try
    End Function

    ''' <summary>
    ''' Returns the text "True" or "False" from CStr of the comparison, not a Boolean. Excluded
    ''' trips count as existing, because there is no Excluido filter.
    ''' </summary>
    Public Function ESTA_VIAGEM_JA_EXISTE(ByVal Nome_do_Produto50 As String) As String
        Dim db As New OleDbConnection
        Dim dc As New OleDbCommand
        db.ConnectionString = String_de_conexao_local80
        db.Open()

        Try
        Dim Condicao As String = " WHERE Designacao = ?"
        Dim Sql As String = "SELECT COUNT(CodigoViagem) FROM tb09Viagens" & Condicao & ""
        dc.CommandText = Sql
        dc.CommandType = CommandType.Text
        dc.Parameters.AddWithValue("?", If(Nome_do_Produto50, ""))
        dc.Connection = db
        Dim dr As OleDbDataReader = dc.ExecuteReader
        dr.Read()
        Dim Quantidade As Integer = dr.GetInt32(0)

        Return CStr(Quantidade > 0)
        Finally
        db.Close()
        End Try
    End Function

    ''' <summary>
    ''' Builds the WHERE clause from optional filters and collects one parameter per placeholder in
    ''' the same order. It then loads every matching trip in full through BUSCAR_UMA_VIAGEM.
    ''' </summary>
    Public Function LISTAR_TODAS_VIAGENS(ByVal IdBasePartida50 As String, _
                                         ByVal IdBaseChegada50 As String, _
                                         ByVal DataPartida50 As String, _
                                         ByVal EsconderLotadas50 As Boolean) As List(Of Viagem)
        Dim Parametros As New List(Of String)

        Dim CondicaoPartida As String = ""
        Dim CondicaoChegada As String = ""
        If UCase(IdBasePartida50) <> "TODOS" And UCase(IdBasePartida50) <> "TODAS" Then
            CondicaoPartida = " AND CodigoAgencia = ?"
            Parametros.Add(If(IdBasePartida50, ""))
        End If
        If UCase(IdBaseChegada50) <> "TODOS" And UCase(IdBaseChegada50) <> "TODAS" Then
            CondicaoChegada = " AND CodigoAgenciaChegada = ?"
            Parametros.Add(If(IdBaseChegada50, ""))
        End If

        Dim CondicaoLotadas As String = ""
        ' This filter adds no placeholder, so appending it after the others does not disturb the
        ' parameter order. It relies on the stored Vagas column being up to date.
        If EsconderLotadas50 Then
            CondicaoLotadas = " AND Vagas > 0"
        End If

        Dim CondicaoData As String = ""
        ' Either "VAZIO" or an empty string skips the date filter. Otherwise CDATE converts the
        ' stored DataPartida, and the database compares it with the string passed in.
        If UCase(DataPartida50) <> "VAZIO" And UCase(DataPartida50) <> "" Then
            CondicaoData = " AND CDATE(DataPartida) = ?"
            Parametros.Add(If(DataPartida50, ""))
        Else
            CondicaoData = ""
        End If

        ' The partida, chegada and data conditions are concatenated in the same order their values
        ' were added to Parametros. That order is what positional binding needs.
        Dim Condicoes As String = CondicaoPartida + CondicaoChegada + CondicaoData

        Dim db As New OleDbConnection
        Dim dc As New OleDbCommand
        db.ConnectionString = String_de_conexao_local80
        db.Open()

        Try
        ' Excluido = False is always applied. Every other filter starts with " AND" so that it can
        ' follow it.
        Dim Condicao As String = " WHERE Excluido = False" & Condicoes & CondicaoLotadas
        Dim Campos As String = "CodigoViagem"

        Dim Sql As String = "SELECT " & Campos & " FROM tb09Viagens" & Condicao & " ORDER BY Numeracao"
        dc.CommandText = Sql
        dc.CommandType = CommandType.Text
        For Each ValorParametro As String In Parametros
            dc.Parameters.AddWithValue("?", ValorParametro)
        Next
        dc.Connection = db
        Dim dr As OleDbDataReader = dc.ExecuteReader

        Dim Lista As New List(Of Viagem)
        ' While this reader is still open, each code triggers BUSCAR_UMA_VIAGEM, which opens its
        ' own connection and makes further name lookups. Ten matching trips therefore mean ten
        ' extra trip queries on top of this one.
        While dr.Read
            Dim Viagem As New Viagem(String_de_conexao_local80)
            Dim Codigo As String = dr.GetString(0)
            Viagem = BUSCAR_UMA_VIAGEM(Codigo)
            Lista.Add(Viagem)
        End While

        Return Lista
        Finally
        db.Close()
        End Try
    End Function

    ''' <summary>
    ''' Returns non-excluded trips whose designation contains Nome50, ordered by designation. Each
    ''' one is loaded in full through BUSCAR_UMA_VIAGEM.
    ''' </summary>
    Public Function LISTAR_TODAS_VIAGENS_POR_NOME(ByVal Nome50 As String) As List(Of Viagem)
        Dim db As New OleDbConnection
        Dim dc As New OleDbCommand
        db.ConnectionString = String_de_conexao_local80
        db.Open()

        Try
        Dim Condicao As String = " WHERE Excluido = False and Designacao Like ?"
        Dim Campos As String = "CodigoViagem"

        With dc
            .CommandText = "SELECT " & Campos & " FROM tb09Viagens" & Condicao & "  ORDER BY Designacao"
        End With
        dc.CommandType = CommandType.Text
        ' The "%" wildcards make this a contains search. With an empty or Nothing name the pattern
        ' becomes "%%", which matches every non-null designation.
        dc.Parameters.AddWithValue("?", "%" & Nome50 & "%")
        dc.Connection = db
        Dim dr As OleDbDataReader = dc.ExecuteReader

        Dim Lista As New List(Of Viagem)
        While dr.Read
            Dim Viagem As New Viagem(String_de_conexao_local80)
            Dim Codigo As String = dr.GetString(0)
            Viagem = BUSCAR_UMA_VIAGEM(Codigo)
            Lista.Add(Viagem)
        End While

        Return Lista
        Finally
        db.Close()
        End Try
    End Function

    ''' <summary>
    ''' Returns only designations, without codes, for trips not marked as excluded, sorted
    ''' alphabetically. Repeated designations appear once per row, and a null Designacao makes
    ''' GetString throw.
    ''' </summary>
    Public Function LISTAR_NOMES_DE_VIAGENS() As List(Of String)
        Dim db As New OleDbConnection
        Dim dc As New OleDbCommand
        db.ConnectionString = String_de_conexao_local80
        db.Open()

        Try
        Dim Condicao As String = " where Excluido = False"
        Dim Sql As String = "SELECT Designacao FROM tb09Viagens" & Condicao & " ORDER BY Designacao"
        dc.CommandText = Sql
        dc.CommandType = CommandType.Text
        dc.Connection = db
        Dim dr As OleDbDataReader = dc.ExecuteReader

        Dim Lista As New List(Of String)
        While dr.Read
            Dim Nome As String = dr.GetString(0)
            Lista.Add(Nome)
        End While

        Return Lista
        Finally
        db.Close()
        End Try
    End Function
End Class
