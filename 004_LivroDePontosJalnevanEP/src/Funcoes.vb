' Reads and writes an OleDb attendance database: a book page per date in tb02PaginaLivroDePontos,
' staff in tb02Funcionarios, holidays in tb02Ferias and one signature row per employee and page in
' tb02AssinaturaFuncionarios. Each method opens its own connection from String_de_Conexao instead
' of sharing one. ADICIONAR_PAGINA_NO_LIVRO1 is the main write path: it inserts a page numbered
' through Torvalor.Buscas, then calls ADICIONAR_ASSINATURA for each non-excluded employee, which
' checks tb02Ferias to mark those on holiday. BUSCAR_CODIGO_DE_UMA_PAGINA_DO_LIVRO_DESTA_DATA
' first asks EISTE_UMA_PAGINA_PARA_HOJE whether a page exists before reading its code.
Imports Torvalor
Imports System.Data.OleDb
Public Class Funcoes
    ''' <summary>
    ''' Counts the pages whose DataRegisto equals the given date, with CDATE applied to both the
    ''' column and the date written into the SQL as text.
    ''' </summary>
    Public Shared Function EISTE_UMA_PAGINA_PARA_HOJE(Data50 As Date) As Boolean
        Dim cmdTextCount As String
        Dim Conec As OleDbConnection = New OleDbConnection()
        Dim dr As OleDbDataReader
        Dim Cmd As OleDbCommand = New OleDbCommand()
        Conec.ConnectionString = String_de_Conexao
        Conec.Open()


        Dim QWERT As String = "CDATE(DataRegisto) = CDATE('" & Data50 & "')"

        cmdTextCount = "SELECT COUNT(DataRegisto) FROM tb02PaginaLivroDePontos WHERE " + QWERT + ""
        Cmd.CommandText = cmdTextCount
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Conec
        dr = Cmd.ExecuteReader()
        dr.Read()
        Dim Numeros As Integer = dr.GetInt32(0)
        Conec.Close()
        ' Only exactly one page counts: with no page or with two pages on the same date this
        ' returns False, and the page-code lookup then answers "Vazio".
        If Numeros = 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Returns the CodigoPaginaLivro of the page for the date, or "Vazio" when the check finds no
    ''' single page; the check runs on its own connection before this one opens.
    ''' </summary>
    Public Shared Function BUSCAR_CODIGO_DE_UMA_PAGINA_DO_LIVRO_DESTA_DATA(Data50 As Date) As String
        If EISTE_UMA_PAGINA_PARA_HOJE(Data50) = True Then
            Dim cmdTextCount As String
            Dim Conec As OleDbConnection = New OleDbConnection()
            Dim dr As OleDbDataReader
            Dim Cmd As OleDbCommand = New OleDbCommand()
            Conec.ConnectionString = String_de_Conexao
            Conec.Open()
            Dim QWERT As String = "CDATE(DataRegisto) = CDATE('" & Data50 & "')"
            cmdTextCount = "SELECT CodigoPaginaLivro FROM tb02PaginaLivroDePontos where " + QWERT + ""
            Cmd.CommandText = cmdTextCount
            Cmd.CommandType = CommandType.Text
            Cmd.Connection = Conec
            dr = Cmd.ExecuteReader()
            dr.Read()
            ' GetString expects CodigoPaginaLivro to hold text, which matches how
            ' ADICIONAR_PAGINA_NO_LIVRO1 writes it as a zero-padded string such as "004".
            Dim Numeros As String = dr.GetString(0)
            Conec.Close()
            Return Numeros
        Else
            Return "Vazio"
        End If

    End Function


    ''' <summary>
    ''' Returns the AnoEconomico values of rows not marked Excluido, read as integers in ascending
    ''' order; a table with no such rows gives an empty list.
    ''' </summary>
    Public Shared Function LISTAR_NOMES() As List(Of Integer)
        Dim CmdText As String
        Dim Dec As OleDbConnection = New OleDbConnection()
        Dim Cmd As OleDbCommand = New OleDbCommand()
        Dim dr As OleDbDataReader
        Dec.ConnectionString = String_de_Conexao
        Dec.Open()

        CmdText = "SELECT AnoEconomico FROM tb00AnoEconomico where Excluido = False ORDER BY AnoEconomico"
        Cmd.CommandText = CmdText
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Dec
        dr = Cmd.ExecuteReader()
        Dim Lista As New List(Of Integer)
        While dr.Read()
            Lista.Add(dr.GetInt32(0))
        End While
        Dec.Close()
        Return Lista
    End Function

    ''' <summary>
    ''' True when at least one non-suspended holiday of the employee covers the date, both ends
    ''' inclusive: a holiday from the 1st to the 10th counts on the 1st and on the 10th.
    ''' </summary>
    Public Shared Function ESTE_FUNCIONARIO_ESTA_DE_FERIA_HOJE(Codigo_Funcao_Funcionario50 As String, Data_Actual50 As Date) As Boolean
        Dim CmdText As String
        Dim Dec As OleDbConnection = New OleDbConnection()
        Dim Cmd As OleDbCommand = New OleDbCommand()
        Dim dr As OleDbDataReader
        Dec.ConnectionString = String_de_Conexao
        Dec.Open()

        ' The date goes in as text, while the employee code is bound to the single ? placeholder,
        ' so exactly one parameter is added below.
        Dim Ferias_Que_o_Funcionario_Esta_Usufruindo_Hoje50 As String = "CDATE(DataInicio) <= CDATE('" & Data_Actual50 & "') and CDATE(DataFim) >= CDATE('" & Data_Actual50 & "') and Suspensa = False and CodigoFuncionario = ?"

        CmdText = "SELECT COUNT(CodigoFeria) FROM tb02Ferias WHERE " + Ferias_Que_o_Funcionario_Esta_Usufruindo_Hoje50 + ""
        Cmd.CommandText = CmdText
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Dec
        ' A Nothing code is bound as an empty string rather than a database null; the other
        ' lookups below do the same.
        Cmd.Parameters.AddWithValue("?", If(Codigo_Funcao_Funcionario50, ""))
        dr = Cmd.ExecuteReader()
        dr.Read()
        Dim Numero As Integer = dr.GetInt32(0)

        Dec.Close()
        ' The test is >= 1 rather than = 1, so overlapping holiday rows for the same day still
        ' report the employee as away.
        If Numero >= 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' True when any employee row has this CodigoDeAssinatura; two employees sharing a code also
    ''' give True, since only a count above zero matters.
    ''' </summary>
    Public Shared Function ESTE_ASSINATE_EXISTE(Codigo_de_assinatura50 As String) As Boolean
        Dim CmdText As String
        Dim Dec As OleDbConnection = New OleDbConnection()
        Dim Cmd As OleDbCommand = New OleDbCommand()
        Dim dr As OleDbDataReader
        Dec.ConnectionString = String_de_Conexao
        Dec.Open()

        CmdText = "SELECT COUNT(*) FROM tb02Funcionarios WHERE CodigoDeAssinatura = ?"
        Cmd.CommandText = CmdText
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Dec
        Cmd.Parameters.AddWithValue("?", If(Codigo_de_assinatura50, ""))
        dr = Cmd.ExecuteReader()
        dr.Read()
        Dim TODOS As Integer = dr.GetInt32(0)
        Dec.Close()
        Return If(TODOS > 0, True, False)
    End Function

    ''' <summary>
    ''' Reads one column of the employee with this signature code and returns it through GetString,
    ''' so the column must hold text and not be null.
    ''' </summary>
    Public Shared Function BUSCAR_UM_ATRIBUTO_DE_UM_FUNCIONARIO_CODIGO_DE_ASSINATURA(Atributo50 As String, Codigo_DE_ASSINATURA50 As String) As String
        Dim CmdText As String
        Dim Dec As OleDbConnection = New OleDbConnection()
        Dim Cmd As OleDbCommand = New OleDbCommand()
        Dim dr As OleDbDataReader
        Dec.ConnectionString = String_de_Conexao
        Dec.Open()

        ' The column name goes into the SQL text because a parameter can carry only a value, not
        ' an identifier. Atributo50 must name a column of tb02Funcionarios.
        CmdText = "SELECT " & Atributo50 & " FROM tb02Funcionarios WHERE CodigoDeAssinatura = ?"
        Cmd.CommandText = CmdText
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Dec
        Cmd.Parameters.AddWithValue("?", If(Codigo_DE_ASSINATURA50, ""))
        Dim fer As String = Nothing
        Try
            dr = Cmd.ExecuteReader()
            dr.Read()
            ' If no row matches, Read returns False and GetString throws; the Finally still closes
            ' the connection but the exception reaches the caller. With several matches the first
            ' row read is returned.
            fer = dr.GetString(0)
        Finally
            Dec.Close()
        End Try
        Return fer
    End Function

    ''' <summary>
    ''' Looks up an employee code by exact name; when several employees share the name, only the
    ''' first row the reader yields is returned, and no match throws as above.
    ''' </summary>
    Public Shared Function BUSCAR_CODIGO_DE_UM_FUNCIONARIO1(Nome_Funcionario50 As String) As String
        Dim CmdText As String
        Dim Dec As OleDbConnection = New OleDbConnection()
        Dim Cmd As OleDbCommand = New OleDbCommand()
        Dim dr As OleDbDataReader
        Dec.ConnectionString = String_de_Conexao
        Dec.Open()

        CmdText = "SELECT CodigoFuncionario FROM tb02Funcionarios WHERE Nome = ?"
        Cmd.CommandText = CmdText
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Dec
        Cmd.Parameters.AddWithValue("?", If(Nome_Funcionario50, ""))
        Dim fer As String = Nothing
        Try
            dr = Cmd.ExecuteReader()
            dr.Read()
            fer = dr.GetString(0)
        Finally
            Dec.Close()
        End Try
        Return fer
    End Function

    ''' <summary>
    ''' The reverse of BUSCAR_CODIGO_DE_UM_FUNCIONARIO1, giving the name for a code, with the same
    ''' behaviour on zero or several matches.
    ''' </summary>
    Public Shared Function BUSCAR_NOME_DE_UM_FUNCIONARIO_POR_CODIGO(Codigo_Funcionario50 As String) As String
        Dim CmdText As String
        Dim Dec As OleDbConnection = New OleDbConnection()
        Dim Cmd As OleDbCommand = New OleDbCommand()
        Dim dr As OleDbDataReader
        Dec.ConnectionString = String_de_Conexao
        Dec.Open()

        CmdText = "SELECT Nome FROM tb02Funcionarios WHERE CodigoFuncionario = ?"
        Cmd.CommandText = CmdText
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Dec
        Cmd.Parameters.AddWithValue("?", If(Codigo_Funcionario50, ""))
        Dim fer As String = Nothing
        Try
            dr = Cmd.ExecuteReader()
            dr.Read()
            fer = dr.GetString(0)
        Finally
            Dec.Close()
        End Try
        Return fer
    End Function

    ''' <summary>
    ''' Sets a new CodigoDeAssinatura for one employee and returns True only when exactly one row
    ''' changed; an unknown code gives False.
    ''' </summary>
    Public Shared Function ACTUALIZAR_CODIGO_DE_ASSINATURA(Codigo_Funcionario50 As String, NovaSenha50 As String) As Boolean
        Dim CmdText, QUERRCao50 As String
        Dim Dec As OleDbConnection = New OleDbConnection()
        Dim Cmd As OleDbCommand = New OleDbCommand()
        Dim dr As OleDbDataReader
        Dec.ConnectionString = String_de_Conexao
        Dec.Open()

        Dim QERRRRt As String = " WHERE CodigoFuncionario = ?"

        QUERRCao50 = "CodigoDeAssinatura = ?"
        CmdText = "UPDATE tb02Funcionarios SET " + QUERRCao50 + "" + QERRRRt + ""
        Cmd.CommandText = CmdText
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Dec
        ' OleDb binds ? placeholders by position, not by name, so the new value must be added
        ' before the employee code to follow the SET then WHERE order.
        Cmd.Parameters.AddWithValue("?", If(NovaSenha50, ""))
        Cmd.Parameters.AddWithValue("?", If(Codigo_Funcionario50, ""))
        dr = Cmd.ExecuteReader()
        ' The UPDATE runs through ExecuteReader, so the changed-row count is taken from the
        ' reader's RecordsAffected.
        Dim Afectadas As Integer = dr.RecordsAffected
        Dec.Close()

        If Afectadas = 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' With Mostrar_Padrao50 True every employee name is returned, excluded ones included; with
    ''' False only rows whose Excluido is False.
    ''' </summary>
    Public Shared Function LISTA_DE_NOMES_DE_TODOS_FUNCIONARIOS(Mostrar_Padrao50 As Boolean) As List(Of String)
        Dim Dec As OleDbConnection = New OleDbConnection()
        Dim Cmd As OleDbCommand = New OleDbCommand()
        Dim dr As OleDbDataReader
        Dec.ConnectionString = String_de_Conexao
        Dec.Open()
        Dim QUERY50 As String = ""
        If Mostrar_Padrao50 = False Then
            QUERY50 = " where Excluido = False"
        End If
        Cmd.CommandText = "SELECT Nome FROM tb02Funcionarios" + QUERY50 + ""
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Dec
        dr = Cmd.ExecuteReader()
        Dim LISTA As New List(Of String)
        While dr.Read()
            LISTA.Add(dr.GetString(0))
        End While
        Dec.Close()
        Return LISTA
    End Function

    ''' <summary>
    ''' Only checks that a connection opens and closes; any exception, such as a bad connection
    ''' string or an unreachable file, yields False, and no command is run.
    ''' </summary>
    Public Shared Function O_BANCO_DE_DADOS_ESTA_DISPONIVEL() As Boolean
        Try
            Dim Dec As OleDbConnection = New OleDbConnection()
            Dim Cmd As OleDbCommand = New OleDbCommand()
            Dec.ConnectionString = String_de_Conexao
            Dec.Open()
            Dec.Close()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Codes of non-excluded employees in the order the database returns them;
    ''' ADICIONAR_PAGINA_NO_LIVRO1 creates one signature row for each.
    ''' </summary>
    Public Shared Function LISTA_DE_CODIGOS_DE_TODOS_FUNCIONARIOS() As List(Of String)
        Dim Dec As OleDbConnection = New OleDbConnection()
        Dim Cmd As OleDbCommand = New OleDbCommand()
        Dim dr As OleDbDataReader
        Dec.ConnectionString = String_de_Conexao
        Dec.Open()
        Cmd.CommandText = "SELECT CodigoFuncionario FROM tb02Funcionarios where Excluido = False"
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Dec
        dr = Cmd.ExecuteReader()
        Dim LISTA As New List(Of String)
        While dr.Read()
            LISTA.Add(dr.GetString(0))
        End While
        Dec.Close()
        Return LISTA
    End Function

    ''' <summary>
    ''' Inserts one signature row for an employee on a page. An employee on holiday that date gets
    ''' Assinatura "De férias" and the exit time from Hora_de_Saida and Minuto_de_Saida, ignoring
    ''' the exit time passed in; any other employee gets "Indefinido" and the given exit time. The
    ''' entry time passed in is used in both cases.
    ''' </summary>
    Private Shared Function ADICIONAR_ASSINATURA(CodigoFuncionario50 As String, Codigo_Pagina_do_Livro50 As String, DataRegisto50 As Date, Username50 As String, Hora_Entrada50 As Integer, Hora_Saida50 As Integer, Minuto_Entrada50 As Integer, Minuto_Saida50 As Integer) As Boolean
        Dim CmdText, IJK, DEF As String
        Dim ColunasAsdadasMesmo50 As String = "0"
        Dim Assinatura50 As String = "Indefinido"
        Dim Hora_Saida_GERAL_PARA_TODOS50 As Integer = 0
        Dim Minuto_Saida_GERAL_PARA_TODOS50 As Integer = 0

        If ESTE_FUNCIONARIO_ESTA_DE_FERIA_HOJE(CodigoFuncionario50, DataRegisto50) = True Then
            Assinatura50 = "De férias"
            Hora_Saida_GERAL_PARA_TODOS50 = Hora_de_Saida
            Minuto_Saida_GERAL_PARA_TODOS50 = Minuto_de_Saida
        Else
            Hora_Saida_GERAL_PARA_TODOS50 = Hora_Saida50
            Minuto_Saida_GERAL_PARA_TODOS50 = Minuto_Saida50
        End If

        ' The row number comes from Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO for the Numeracao
        ' column, obtained before this method opens its own connection.
        Dim NUMERACAO50 As Integer = Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO(String_de_Conexao, "tb02AssinaturaFuncionarios", "Numeracao")
        Dim Conec As OleDbConnection = New OleDbConnection()
        Dim Cmd As OleDbCommand = New OleDbCommand()
        Dim dr As OleDbDataReader


        Conec.ConnectionString = String_de_Conexao
        Conec.Open()
        ' These 14 column names must line up one-to-one with the 14 values built in A to E below.
        IJK = "Numeracao, CodigoPaginaLivro, CodigoFuncionario, Assinatura, DataRegisto,"
        DEF = "Username, HoraEntrada, MinutoEntrada, HoraSaida, MinutoSaida, UsernameDoAssinante, AssinouNaEntrada, AssinouNaSaida, UsuarioMesmo"
        Dim A, B, C, D, E As String
        A = "" & NUMERACAO50 & ",'" & Codigo_Pagina_do_Livro50 & "',"
        B = "?, '" & Assinatura50 & "', '" & DataRegisto50 & "',"
        C = "?," & Hora_Entrada50 & ", " & Minuto_Entrada50 & ","
        ' UsernameDoAssinante and UsuarioMesmo both start as the text "0", and AssinouNaEntrada
        ' and AssinouNaSaida as False.
        D = "" & Hora_Saida_GERAL_PARA_TODOS50 & "," & Minuto_Saida_GERAL_PARA_TODOS50 & ", '" & ColunasAsdadasMesmo50 & "',"
        E = "False, False, '" & ColunasAsdadasMesmo50 & "'"
        Dim QWERT As String = A & B & C & D & E
        CmdText = "INSERT INTO tb02AssinaturaFuncionarios (" + IJK + DEF + ") VALUES (" + QWERT + ")"
        Cmd.CommandText = CmdText
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Conec
        ' The two ? placeholders sit at the CodigoFuncionario and Username positions, so the
        ' employee code has to be added first.
        Cmd.Parameters.AddWithValue("?", If(CodigoFuncionario50, ""))
        Cmd.Parameters.AddWithValue("?", If(Username50, ""))
        ' The insert's outcome is not inspected: the method returns True whenever ExecuteReader
        ' does not throw.
        dr = Cmd.ExecuteReader()
        Conec.Close()
        Return True
    End Function

    ''' <summary>
    ''' Creates the day's page and its signature sheet; the new number is stored as Numeracao and,
    ''' zero-padded to three digits, as CodigoPaginaLivro, so 4 gives "004" and 1234 stays "1234".
    ''' </summary>
    Public Shared Function ADICIONAR_PAGINA_NO_LIVRO1(DataRegisto50 As Date, Username50 As String, Historico50 As String, UsuarioMesmo50 As String) As Boolean
        Dim NumeroCodigoPaginaLivro50 As Integer = Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO(String_de_Conexao, "tb02PaginaLivroDePontos", "Numeracao")
        Dim CodigoPaginaLivro50 As String = Torvalor.Numeros.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(NumeroCodigoPaginaLivro50, 3)
        Dim CmdText, IJK, DEF As String
        Dim Conec As OleDbConnection = New OleDbConnection()
        Dim Cmd As OleDbCommand = New OleDbCommand()
        Dim dr As OleDbDataReader


        Conec.ConnectionString = String_de_Conexao
        Conec.Open()
        IJK = "Numeracao, CodigoPaginaLivro, "
        DEF = "DataRegisto, Username, Historico, UsuarioMesmo"
        Dim A, B, C As String
        A = "" & NumeroCodigoPaginaLivro50 & ", '" & CodigoPaginaLivro50 & "',"
        ' The three placeholders bind by position to Username, Historico and UsuarioMesmo, in the
        ' order the parameters are added below.
        B = "'" & DataRegisto50 & "', ?, ?, ?"
        C = A & B
        CmdText = "INSERT INTO tb02PaginaLivroDePontos (" + IJK + DEF + ") VALUES (" + C + ")"
        Cmd.CommandText = CmdText
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Conec
        Cmd.Parameters.AddWithValue("?", If(Username50, ""))
        Cmd.Parameters.AddWithValue("?", If(Historico50, ""))
        Cmd.Parameters.AddWithValue("?", If(UsuarioMesmo50, ""))
        Try
        dr = Cmd.ExecuteReader()
        ' The employee list is read only after the page row is inserted, on a separate connection
        ' while this one stays open.
        Dim LISTA As List(Of String) = LISTA_DE_CODIGOS_DE_TODOS_FUNCIONARIOS()

        ' The entry pair comes from Hora_de_entrada and Minuto_de_entrada, the exit pair from
        ' Hora_de_Saida and Minuto_de_Saida. No literal 7, 15 or 30 is used.
        Dim Hora_de_Saida_As_7_Horas_50 As Integer = Hora_de_entrada
        Dim Hora_de_Saida_As_7_Horas_e_30_Minutos_50 As Integer = Minuto_de_entrada
        Dim Hora_As_15_Horas_50 As Integer = Hora_de_Saida
        Dim Hora_As_15_Horas_e_30_Minutos_50 As Integer = Minuto_de_Saida


        For Each Elemento In LISTA
            ' ADICIONAR_ASSINATURA takes entry hour, exit hour, entry minute, exit minute, and the
            ' variables are passed in that order, so each employee gets
            ' Hora_de_entrada:Minuto_de_entrada to Hora_de_Saida:Minuto_de_Saida.
            ADICIONAR_ASSINATURA(Elemento, CodigoPaginaLivro50, DataRegisto50, Username50, Hora_de_Saida_As_7_Horas_50, Hora_As_15_Horas_50, Hora_de_Saida_As_7_Horas_e_30_Minutos_50, Hora_As_15_Horas_e_30_Minutos_50)
        Next
        Finally
            ' The Finally closes the page connection even if the insert or any signature row
            ' fails; the exception still propagates, and rows already inserted are not undone
            ' here.
            Conec.Close()
        End Try
        Return True
    End Function

End Class
