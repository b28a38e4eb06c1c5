' Reads and writes rows of tb02AssinaturaFuncionarios, one attendance signature per employee per
' book page, and joins tb02Funcionarios to get the employee name. A row is first created blank
' through ADICIONAR_ASSINATURA, usually in bulk for every listed employee without one on the page,
' and is then filled in by UPDATE statements for entry, exit and absence justification. Every
' UPDATE matches the row on CodigoFuncionario and CodigoPaginaLivro, so it changes nothing until
' the insert has run. Most signing methods ask FeriasFuncionario (or Funcionario) whether the
' employee is on vacation and return False without writing when they are. The only shared state is
' the connection string; each query opens and closes its own connection.
Imports Torvalor

Public Class AssinaturaDoLivroDePontos


    ''' <summary>
    ''' Connection string given to the constructor. Every method builds a new OleDbConnection from
    ''' it, and it is also passed to each helper object created here (FeriasFuncionario,
    ''' Funcionario, CategoriaFuncionario, AssinaturaTotalizador, FuncionarioAssinante).
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    ''' <summary>
    ''' Stores the string only; no connection is opened until a method runs a query.
    ''' </summary>
    Sub New(ByVal String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ''' <summary>
    ''' Loads one employee's signature row for one page, together with the stored time totals and
    ''' the employee name, into a FuncionarioAssinante. The result also carries standard entry and
    ''' exit date-times, which are built from the register date, and a vacation flag for today.
    ''' </summary>
    Public Function BUSCAR_ASSINATURA_DE_UM_FUNCIONARIO(ByVal Codigo_Pagina_Livro50 As String, ByVal Codigo_Funcionario50 As String) As FuncionarioAssinante
        Dim FuncAssinante60 As FuncionarioAssinante
        Dim Connection As New OleDb.OleDbConnection
        Dim Command As New OleDb.OleDbCommand
        Connection.ConnectionString = String_de_conexao_local80
        Connection.Open()

        ' The join between the two tables is written in the WHERE clause. The two ? placeholders
        ' are filled by position from the parameters added further down: the page code first, then
        ' the employee code.
        Dim Condicao60 As String = "F.CodigoFuncionario = A.CodigoFuncionario AND A.CodigoPaginaLivro = ? and A.CodigoFuncionario = ?"
        Dim Colunas60 As String
        ' CDATE on DataRegisto makes column 2 come back as a date, so GetDateTime(2) can read it.
        ' The order of these fragments sets the reader indexes 0 to 29 used below.
        Dim Colunas20 As String = "A.CodigoFuncionario, A.Assinatura, CDATE(A.DataRegisto), A.HoraEntrada, A.MinutoEntrada,"
        Dim Colunas30 As String = "A.HoraSaida, A.MinutoSaida, A.UsernameDoAssinante, A.AssinouNaEntrada,"
        Dim Colunas40 As String = "A.AssinouNaSaida, A.DataHoraEntrada, A.DataHoraSaida, A.MinutosTrabalhados,"
        Dim Colunas40B As String = "A.MinutosDisperdicados, A.MinutosDeTrabalhoPadrao, A.MinutosHorasExtra, A.HoraEntradaPadrao, A.MinutoEntradapadrao, A.HoraSaidaPadrao, A.MinutoSaidaPadrao,"

        Dim Colunas40C As String = "A.MinutosPermanencia, A.MinutosDePreTarazo, A.MinutosDePosAtrazo, A.MinutosDeAtrazoTotal,"
        Dim Colunas40D As String = "A.MinutosIntervaloTotal, A.MinutosintervaloDescontavel, A.MinutosIntervaloNaoDescontavel, A.MinutosExtraAutomatico,"
        Dim Colunas40E As String = "A.MinutosExtramanual,"

        Dim Colunas50 As String = "F.Nome"
        ' The fragments are joined in this exact order, and each one except the last ends with a
        ' comma. Inserting a column anywhere shifts every Reader index after it, including
        ' GetString(29) for F.Nome.
        Colunas60 = Colunas20 & Colunas30 & Colunas40 & Colunas40B & Colunas40C & Colunas40D & Colunas40E & Colunas50
        Dim Tabela60 As String = "tb02AssinaturaFuncionarios as A, tb02Funcionarios as F"
        Dim CommandText As String = "SELECT " & Colunas60 & " FROM " & Tabela60 & " WHERE " & Condicao60 & ""
        Command.CommandText = CommandText
        Command.CommandType = CommandType.Text
        Command.Connection = Connection
        ' OleDb binds parameters by position, not by name, so the calls must stay in the same
        ' order as the ? marks. If(x, "") replaces a Nothing argument with an empty string.
        Command.Parameters.AddWithValue("@CodigoPaginaLivro", If(Codigo_Pagina_Livro50, ""))
        Command.Parameters.AddWithValue("@CodigoFuncionario", If(Codigo_Funcionario50, ""))
        ' The Finally block closes the connection even when the read or one of the conversions
        ' below throws, and the exception still reaches the caller.
        Try
        Dim Reader As OleDb.OleDbDataReader = Command.ExecuteReader()
        Dim Pos10 As Integer = 0
        ' The return value of Read is not checked. When no row matches, Read returns False and the
        ' first column access below throws.
        Reader.Read()

        FuncAssinante60 = New FuncionarioAssinante(String_de_conexao_local80)
        Pos10 += 1
        ' Each Reader(n) is an Object converted implicitly to the property type, so a NULL in any
        ' of these columns raises a cast exception instead of producing a default value.
        FuncAssinante60.CodigoFuncionario = Reader(0)
        FuncAssinante60.Assinatura = Reader(1)
        FuncAssinante60.DataRegisto = Reader.GetDateTime(2)
        FuncAssinante60.HoraEntrada = Reader(3)
        FuncAssinante60.MinutoEntrada = Reader(4)
        FuncAssinante60.HoraSaida = Reader(5)
        FuncAssinante60.MinutoSaida = Reader(6)
        FuncAssinante60.Username_do_Assinante = Reader(7)
        FuncAssinante60.Assinoua_entrada = Reader(8)
        FuncAssinante60.Assinou_a_saida = Reader(9)
        FuncAssinante60.DataHoraEntrada = Reader(10)
        FuncAssinante60.DataHoraSaida = Reader(11)
        FuncAssinante60.MinutosTrbalhados = Reader(12)
        FuncAssinante60.MinutosDisperdicados = Reader(13)
        FuncAssinante60.MinutosPadraoPorDia = Reader(14)
        FuncAssinante60.MinutosExtra = Reader(15)
        FuncAssinante60.HoraEntradaPadrao = Reader(16)
        FuncAssinante60.MinutoEntradaPadrao = Reader(17)
        FuncAssinante60.HoraSaidaPadrao = Reader(18)
        FuncAssinante60.MinutoSaidaPadrao = Reader(19)
        FuncAssinante60.MinutosPermanenciaESTATICO = Reader(20)
        FuncAssinante60.MinutosPreAtrazoESTATICO = Reader(21)
        FuncAssinante60.MinutosDePosAtrazoESTATICO = Reader(22)
        FuncAssinante60.MinutosDeAtrazoTotalESTATICO = Reader(23)
        FuncAssinante60.MinutosIntervaloTotalESTATICO = Reader(24)
        FuncAssinante60.MinutosintervaloDescontavelESTATICO = Reader(25)
        FuncAssinante60.MinutosIntervaloNaoDescontavelESTATICO = Reader(26)
        FuncAssinante60.MinutosExtraAutomaticoESTATICO = Reader(27)
        FuncAssinante60.MinutosExtramanualESTATICO = Reader(28)
        ' This total is computed here, not read from the table: for example, 30 automatic minutes
        ' plus 15 manual minutes gives 45.
        FuncAssinante60.MinutosExtraTotalESTATICO = FuncAssinante60.MinutosExtraAutomaticoESTATICO + FuncAssinante60.MinutosExtramanualESTATICO
        ' The name is the last selected column, index 29, because the 29 signature columns come
        ' before it.
        FuncAssinante60.NomeDoFuncionario = Reader.GetString(29)

        Dim Entrada_hh60 As String = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(FuncAssinante60.HoraEntrada, 2)
        Dim Saida_hh60 As String = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(FuncAssinante60.HoraSaida, 2)

        Dim Entrada_mm60 As String = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(FuncAssinante60.MinutoEntrada, 2)
        Dim Saida_mm60 As String = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(FuncAssinante60.MinutoSaida, 2)


        Dim Segundo As Integer = 0
        ' Standard entry and exit are placed on the row's register date, using the hour and minute
        ' stored in the row and second 0. For example, a standard entry of 8 and 0 gives that date
        ' at 8:00:00.
        Dim DataHoraEntradaPadrao60 As DateTime = CRIAR_DATA_COMPLETA_COM_UMA_DATA(FuncAssinante60.DataRegisto, FuncAssinante60.HoraEntradaPadrao, FuncAssinante60.MinutoEntradaPadrao, Segundo)
        Dim DataHoraSaidaPadrao60 As DateTime = CRIAR_DATA_COMPLETA_COM_UMA_DATA(FuncAssinante60.DataRegisto, FuncAssinante60.HoraSaidaPadrao, FuncAssinante60.MinutoSaidaPadrao, Segundo)
        FuncAssinante60.DataHoraEntradaPadrao = DataHoraEntradaPadrao60
        FuncAssinante60.DataHoraSaidaPadrao = DataHoraSaidaPadrao60

        ' Rebuilds each timestamp from its own date, hour, minute and second, so the result stands
        ' for the same instant that was stored in DataHoraEntrada or DataHoraSaida.
        FuncAssinante60.TempoCompletoEntradaTEXTO = CRIAR_DATA_COMPLETA_COM_UMA_DATA(FuncAssinante60.DataHoraEntrada, FuncAssinante60.DataHoraEntrada.Hour, FuncAssinante60.DataHoraEntrada.Minute, FuncAssinante60.DataHoraEntrada.Second)
        FuncAssinante60.TempoCompletoSaidaTEXTO = CRIAR_DATA_COMPLETA_COM_UMA_DATA(FuncAssinante60.DataHoraSaida, FuncAssinante60.DataHoraSaida.Hour, FuncAssinante60.DataHoraSaida.Minute, FuncAssinante60.DataHoraSaida.Second)

        Dim FeriasFuncionario60 As New FeriasFuncionario(String_de_conexao_local80)
        ' The vacation check uses today's date, not the row's DataRegisto. A row from an earlier
        ' page therefore shows "De férias" if the employee is on vacation today.
        FuncAssinante60.EstaDeFeria = FeriasFuncionario60.ESTE_FUNCIONARIO_ESTA_DE_FERIA_HOJE(FuncAssinante60.CodigoFuncionario, Now.Date.Date)
        If FuncAssinante60.EstaDeFeria = True Then
            ' Only the returned object is changed; the stored Assinatura value stays as it is.
            FuncAssinante60.Assinatura = "De férias"
        End If
        Finally
            Connection.Close()
        End Try
        ' This line is reached only when every step in the Try succeeded, so the object is always
        ' fully assigned here.
        Return FuncAssinante60
    End Function

    ''' <summary>
    ''' Returns one FuncionarioAssinante per signature row on the page, sorted by employee name.
    ''' Employees whose Excluido flag is true are left out. A page with no rows gives an empty list.
    ''' </summary>
    Public Function LISTAR_FUNCIONARIOS_COM_ASSINTURA_NESTA_PAGINA(ByVal Codigo_Pagina_Livro50 As String) As List(Of FuncionarioAssinante)
        Dim Connection As New OleDb.OleDbConnection
        Dim Command As New OleDb.OleDbCommand
        Connection.ConnectionString = String_de_conexao_local80
        Connection.Open()

        ' Unlike the single-row fetch, this one filters out deleted employees, so a deleted
        ' employee's row can still be read alone but is missing from this list.
        Dim Condicao60 As String = "F.Excluido = fALSE and F.CodigoFuncionario = A.CodigoFuncionario AND A.CodigoPaginaLivro = ?"
        Dim Colunas60 As String
        Dim Colunas20 As String = "A.CodigoFuncionario, A.Assinatura, CDATE(A.DataRegisto), A.HoraEntrada, A.MinutoEntrada,"
        Dim Colunas30 As String = "A.HoraSaida, A.MinutoSaida, A.UsernameDoAssinante, A.AssinouNaEntrada,"
        Dim Colunas40 As String = "A.AssinouNaSaida, A.DataHoraEntrada, A.DataHoraSaida, A.MinutosTrabalhados,"
        ' This query selects only 21 columns, ending with F.Nome at index 20, so its indexes
        ' differ from the single-row fetch after index 19.
        Dim Colunas40B As String = "A.MinutosDisperdicados, A.MinutosDeTrabalhoPadrao, A.MinutosHorasExtra, A.HoraEntradaPadrao, A.MinutoEntradapadrao, A.HoraSaidaPadrao, A.MinutoSaidaPadrao, F.Nome"
        Colunas60 = Colunas20 & Colunas30 & Colunas40 & Colunas40B
        Dim Tabela60 As String = "tb02AssinaturaFuncionarios as A, tb02Funcionarios as F"
        Dim Order As String = " ORDER BY F.Nome asc"
        Dim CommandText As String = "SELECT " & Colunas60 & " FROM " & Tabela60 & " WHERE " & Condicao60 & "" & Order & ""
        Command.CommandText = CommandText
        Command.CommandType = CommandType.Text
        Command.Connection = Connection
        Command.Parameters.AddWithValue("@CodigoPaginaLivro", If(Codigo_Pagina_Livro50, ""))
        ' There is no Try block here, so an exception during the loop leaves the connection
        ' unclosed.
        Dim Reader As OleDb.OleDbDataReader = Command.ExecuteReader()
        Dim FuncionariosAssinantes70 As New List(Of FuncionarioAssinante)
        Dim Pos10 As Integer = 0
        ' Each row becomes a new object; when Read returns False at once, the loop body never
        ' runs.
        Do While Reader.Read()
            Dim FuncionarioAssinante80 As New FuncionarioAssinante(String_de_conexao_local80)
            Pos10 += 1
            FuncionarioAssinante80.CodigoFuncionario = Reader(0)
            FuncionarioAssinante80.Assinatura = Reader(1)
            FuncionarioAssinante80.DataRegisto = Reader.GetDateTime(2)
            FuncionarioAssinante80.HoraEntrada = Reader(3)
            FuncionarioAssinante80.MinutoEntrada = Reader(4)
            FuncionarioAssinante80.HoraSaida = Reader(5)
            FuncionarioAssinante80.MinutoSaida = Reader(6)
            FuncionarioAssinante80.Username_do_Assinante = Reader(7)
            FuncionarioAssinante80.Assinoua_entrada = Reader(8)
            FuncionarioAssinante80.Assinou_a_saida = Reader(9)
            FuncionarioAssinante80.DataHoraEntrada = Reader(10)
            FuncionarioAssinante80.DataHoraSaida = Reader(11)
            FuncionarioAssinante80.MinutosTrbalhados = Reader(12)
            FuncionarioAssinante80.MinutosDisperdicados = Reader(13)
            FuncionarioAssinante80.MinutosPadraoPorDia = Reader(14)
            FuncionarioAssinante80.MinutosExtra = Reader(15)
            FuncionarioAssinante80.MinutosDisperdicados = FuncionarioAssinante80.MinutosDisperdicados
            FuncionarioAssinante80.HoraEntradaPadrao = Reader(16)
            FuncionarioAssinante80.MinutoEntradaPadrao = Reader(17)
            FuncionarioAssinante80.HoraSaidaPadrao = Reader(18)
            FuncionarioAssinante80.MinutoSaidaPadrao = Reader(19)
            ' The name is read with GetString, so a NULL name throws here.
            FuncionarioAssinante80.NomeDoFuncionario = Reader.GetString(20)

            Dim Segundo As Integer = 0
            ' The same standard entry and exit construction as in the single-row fetch, using the
            ' register date and second 0.
            Dim DataHoraEntradaPadrao As DateTime = CRIAR_DATA_COMPLETA_COM_UMA_DATA(FuncionarioAssinante80.DataRegisto, FuncionarioAssinante80.HoraEntradaPadrao, FuncionarioAssinante80.MinutoEntradaPadrao, Segundo)
            Dim DataHoraSaidaPadrao As DateTime = CRIAR_DATA_COMPLETA_COM_UMA_DATA(FuncionarioAssinante80.DataRegisto, FuncionarioAssinante80.HoraSaidaPadrao, FuncionarioAssinante80.MinutoSaidaPadrao, Segundo)
            FuncionarioAssinante80.DataHoraEntradaPadrao = DataHoraEntradaPadrao
            FuncionarioAssinante80.DataHoraSaidaPadrao = DataHoraSaidaPadrao


            Dim Entrada_hh60 As String = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(FuncionarioAssinante80.HoraEntrada, 2)
            Dim Saida_hh60 As String = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(FuncionarioAssinante80.HoraSaida, 2)

            Dim Entrada_mm60 As String = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(FuncionarioAssinante80.MinutoEntrada, 2)
            Dim Saida_mm60 As String = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(FuncionarioAssinante80.MinutoSaida, 2)

            ' Joins the hour and minute texts with "H", so an hour text "08" and a minute text
            ' "30" give "08H30". This differs from the single-row fetch, which stores date-time
            ' values in these properties.
            FuncionarioAssinante80.TempoCompletoEntradaTEXTO = Entrada_hh60 & "H" & Entrada_mm60
            FuncionarioAssinante80.TempoCompletoSaidaTEXTO = Saida_hh60 & "H" & Saida_mm60
            Dim FeriasFuncionario60 As New FeriasFuncionario(String_de_conexao_local80)
            ' One vacation query runs per row, using today's date, so a page with 40 rows triggers
            ' 40 extra lookups.
            FuncionarioAssinante80.EstaDeFeria = FeriasFuncionario60.ESTE_FUNCIONARIO_ESTA_DE_FERIA_HOJE(FuncionarioAssinante80.CodigoFuncionario, Now.Date.Date)
            If FuncionarioAssinante80.EstaDeFeria = True Then
                FuncionarioAssinante80.Assinatura = "De férias"
            End If
            FuncionariosAssinantes70.Add(FuncionarioAssinante80)
        Loop

        Connection.Close()
        Return FuncionariosAssinantes70
    End Function


    ''' <summary>
    ''' Inserts a new signature row for one employee on one page and returns True once the insert
    ''' has run. Counters start at zero and the standard times come from the employee's category.
    ''' Times and flags are filled later by the signing methods.
    ''' </summary>
    Public Function ADICIONAR_ASSINATURA(ByVal CodigoFuncionario50 As String, ByVal CodigoCategoria50 As String, ByVal Codigo_Pagina_do_Livro50 As String, ByVal DataRegisto50 As DateTime, ByVal Username50 As String, ByVal UsuarioMesmo50 As String, ByVal Hora_Entrada50 As Integer, ByVal Hora_Saida50 As Integer, ByVal Minuto_Entrada50 As Integer, ByVal Minuto_Saida50 As Integer) As Boolean
        ' The signature is stored as "Indefinido" unless the vacation check below changes it to
        ' "De férias".
        Dim Assinatura_de_ferias50 As String = "Indefinido"
        Dim Colunas30 As String
        Dim CommandText40 As String
        Dim Connection50 As OleDb.OleDbConnection
        Dim Command50 As OleDb.OleDbCommand
        Dim DataForamtoHorario50, DataForamtoHorario60 As DateTime
        Dim FeriasFuncionario40 As FeriasFuncionario
        Dim Hora_Saida_do_administrador60 As Integer = 0
        Dim Colunas40, Colunas41, Colunas42, Colunas43, Colunas44 As String
        Dim Minsuto_Saida_do_administrador60 As Integer = 0
        Dim TOTAL_DE_MINUTOS_TRABALHADOS50 As Integer
        Dim CategoriaFuncionario60 As CategoriaFuncionario
        Dim Reader50 As OleDb.OleDbDataReader
        FeriasFuncionario40 = New FeriasFuncionario(String_de_conexao_local80)

        ' The vacation check is made against the register date passed in. Both branches copy the
        ' exit hour and minute in the same way; only the signature text differs.
        If FeriasFuncionario40.ESTE_FUNCIONARIO_ESTA_DE_FERIA_HOJE(CodigoFuncionario50, DataRegisto50) Then
            Assinatura_de_ferias50 = "De férias"
            Hora_Saida_do_administrador60 = Hora_Saida50
            Minsuto_Saida_do_administrador60 = Minuto_Saida50
        Else
            Hora_Saida_do_administrador60 = Hora_Saida50
            Minsuto_Saida_do_administrador60 = Minuto_Saida50
        End If
        ' The category is loaded by code. Its standard working minutes and its standard entry and
        ' exit hour and minute are written into the new row.
        Dim CategoriaFuncionario20 As New CategoriaFuncionario(String_de_conexao_local80)
        CategoriaFuncionario60 = New CategoriaFuncionario(String_de_conexao_local80)
        CategoriaFuncionario60 = CategoriaFuncionario20.BUSCAR_UMA_CATEGORIA_POR_CODIGO(CodigoCategoria50)

        ' The next Numeracao value is fetched before this method opens its own connection, and it
        ' is written into the VALUES list as a literal.
        Dim Numeracao_automatica50 As Integer = BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb02AssinaturaFuncionarios", "Numeracao")
        Connection50 = New OleDb.OleDbConnection
        Command50 = New OleDb.OleDbCommand
        Connection50.ConnectionString = String_de_conexao_local80
        Connection50.Open()

        ' Both timestamps are the current clock. They fill the date columns that have no real
        ' value yet: the three justification dates, DataHoraEntrada and DataHoraSaida.
        DataForamtoHorario50 = DateTime.Now
        DataForamtoHorario60 = DateTime.Now

        ' One zero value fills all eleven minute counters, both here and in the later value
        ' fragments.
        TOTAL_DE_MINUTOS_TRABALHADOS50 = 0
        Dim Correcao_do_Rubricador50 = "Sem descrição"
        ' The column fragments match the value fragments position by position: 5, 10, 3, 3, 3, 7,
        ' 4, 4, 4 and 1 columns, 44 in total. Adding a column means adding its value at the same
        ' position.
        Colunas30 = "Numeracao, CodigoPaginaLivro, CodigoFuncionario, Assinatura, DataRegisto,"
        Colunas40 = "Username, HoraEntrada, MinutoEntrada, HoraSaida, MinutoSaida, UsernameDoAssinante, AssinouNaEntrada, AssinouNaSaida, UsuarioMesmo, DescricaoDaFalta,"
        Colunas41 = "JustificacaoSolicitada, JustificacaoSolicitadaDescricao, JustificacaoSolicitadaData,"
        Colunas42 = "JustificacaoAtendidaAvalDoDa, JustificacaoAtendidaAvalDoDaDescricao, JustificacaoAtendidaAvalDoDaData,"
        Colunas43 = "JustificacaoAtendidaAvalDoDg, JustificacaoAtendidaAvalDoDgDescricao, JustificacaoAtendidaAvalDoDgData,"
        Colunas44 = "NumeroDoDespachoDejustificacaoDg, DataHoraEntrada, DataHoraSaida, MinutosTrabalhados, MinutosDisperdicados, MinutosDeTrabalhoPadrao, MinutosHorasExtra,"
        Dim Colunas50 = "HoraEntradaPadrao, MinutoEntradapadrao, HoraSaidaPadrao, MinutoSaidaPadrao,"
        Dim Colunas51 = "Minutospermanencia, MinutosDePreTarazo, MinutosDePosAtrazo, MinutosDeAtrazoTotal,"
        Dim Colunas52 = "MinutosIntervaloTotal, MinutosintervaloDescontavel, MinutosIntervaloNaoDescontavel, MinutosExtraAutomatico,"
        Dim Colunas53 = "MinutosExtramanual"

        ' Numeracao is written as a number; the ? that follows is the page code parameter.
        Dim ValuesNumeracao = "" & Numeracao_automatica50 & ",?,"
        ' The ? is the employee code. The signature text and the register date are written inside
        ' quotes, the date in its default string form.
        Dim ValuesDados40 = "?, '" & Assinatura_de_ferias50 & "', '" & DataRegisto50 & "',"
        ' The ? is Username. It is followed by the entry hour and minute.
        Dim ValuesDados41 = "?," & Hora_Entrada50 & ", " & Minuto_Entrada50 & ","

        ' Exit hour and minute come first, then a ? for UsernameDoAssinante.
        Dim ValuesDados51 = "" & Hora_Saida_do_administrador60 & "," & Minsuto_Saida_do_administrador60 & ", ?,"
        ' Both signed flags start False. The ? is UsuarioMesmo, and the falta description starts
        ' as "Sem descrição".
        Dim ValuesDados52 = "False, False, ?, '" & Correcao_do_Rubricador50 & "',"
        ' These three identical fragments fill the requested, DA-reviewed and DG-reviewed
        ' justification triples: each gets a False flag, the text 'Vazio' and the current time.
        Dim ValuesDados53 = "False, 'Vazio', CDATE('" & DataForamtoHorario50 & "'),"
        Dim ValuesDados54 = "False, 'Vazio', CDATE('" & DataForamtoHorario50 & "'),"
        Dim ValuesDados55 = "False, 'Vazio', CDATE('" & DataForamtoHorario50 & "'),"
        ' Fills the despacho number with 'Vazio', both timestamps with now, worked and wasted
        ' minutes with 0, the category's standard minutes, and 0 extra minutes.
        Dim ValuesDados56 = "'Vazio', CDATE('" & DataForamtoHorario60 & "'), CDATE('" & DataForamtoHorario60 & "'), " & TOTAL_DE_MINUTOS_TRABALHADOS50 & ", " & TOTAL_DE_MINUTOS_TRABALHADOS50 & ", " & CategoriaFuncionario60.MinutosDetrabalhoPadrao & ", " & TOTAL_DE_MINUTOS_TRABALHADOS50 & ","
        Dim ValuesDados57 = "" & CategoriaFuncionario60.HoraEntradaPadrao & ", " & CategoriaFuncionario60.MinutoEntradaPadrao & ", " & CategoriaFuncionario60.HoraSaidaPadrao & ", " & CategoriaFuncionario60.MinutoSaidaPadrao & ","
        ' Together with the next two fragments, this writes nine zeros: permanence, the three
        ' lateness counters, the four interval and automatic-extra counters, and manual extra.
        Dim ValuesDados58 = "" & TOTAL_DE_MINUTOS_TRABALHADOS50 & ", " & TOTAL_DE_MINUTOS_TRABALHADOS50 & ", " & TOTAL_DE_MINUTOS_TRABALHADOS50 & ", " & TOTAL_DE_MINUTOS_TRABALHADOS50 & ","
        Dim ValuesDados59 = "" & TOTAL_DE_MINUTOS_TRABALHADOS50 & ", " & TOTAL_DE_MINUTOS_TRABALHADOS50 & ", " & TOTAL_DE_MINUTOS_TRABALHADOS50 & ", " & TOTAL_DE_MINUTOS_TRABALHADOS50 & ","
        Dim ValuesDados60 = "" & TOTAL_DE_MINUTOS_TRABALHADOS50 & "" 'cUIDADO
        Dim ValuesDados61 = ""
        ' The value fragments must be joined in the same order as the column fragments on the next
        ' line.
        Dim Values = ValuesNumeracao & ValuesDados40 & ValuesDados41 & ValuesDados51 & ValuesDados52 & ValuesDados53 & ValuesDados54 & ValuesDados55 & ValuesDados56 & ValuesDados57 & ValuesDados58 & ValuesDados59 & ValuesDados60 & ValuesDados61
        Dim ColunasToInser = Colunas30 & Colunas40 & Colunas41 & Colunas42 & Colunas43 & Colunas44 & Colunas50 & Colunas51 & Colunas52 & Colunas53
        CommandText40 = "INSERT INTO tb02AssinaturaFuncionarios (" & ColunasToInser & ") VALUES (" & Values & ")"
        Command50.CommandText = CommandText40
        Command50.CommandType = CommandType.Text
        Command50.Connection = Connection50
        ' There are five ? marks in VALUES, in this order: page, employee, Username,
        ' UsernameDoAssinante, UsuarioMesmo. The same Username50 value fills both username
        ' columns.
        Command50.Parameters.AddWithValue("@CodigoPaginaLivro", If(Codigo_Pagina_do_Livro50, ""))
        Command50.Parameters.AddWithValue("@CodigoFuncionario", If(CodigoFuncionario50, ""))
        Command50.Parameters.AddWithValue("@Username", If(Username50, ""))
        Command50.Parameters.AddWithValue("@UsernameDoAssinante", If(Username50, ""))
        Command50.Parameters.AddWithValue("@UsuarioMesmo", If(UsuarioMesmo50, ""))
        ' An insert error propagates after the Finally closes the connection, so the method never
        ' returns False.
        Try
            Reader50 = Command50.ExecuteReader()
        Finally
            Connection50.Close()
        End Try
        Return True
    End Function


    ''' <summary>
    ''' Inserts a blank signature row for each employee in the filtered list who has none on the
    ''' page yet, and returns how many rows were inserted.
    ''' </summary>
    Public Function ADICIONAR_TODAS_ASSINATURAS_INCIALIZANDO_AS777(ByVal IdPagLivro50 As String, ByVal Data_Actual50 As DateTime, ByVal HoraSaidaEp50 As Integer, ByVal MinutoSaidaEp50 As Integer, ByVal Username50 As String, ByVal UsuarioMesmo50 As String, ByVal ColectarINSS50 As Boolean, ByVal TipoCalculoSalarial50 As String) As Integer
        Dim HoraEntrada70 = 0
        Dim MinutoEntrada70 = 0
        Dim Funcionario60 As New Funcionario(String_de_conexao_local80)
        Dim HoraSaida70 = 0
        Dim MinutoSaida70 = 0
        Dim NumeroTotal As New List(Of Funcionario)
        Dim TotalDeAssinados = 0

        ' The list comes from Funcionario filtered by the INSS and salary-calculation arguments.
        ' Only these employees are considered.
        NumeroTotal = Funcionario60.LISTAR_TODOS_FUNCIONARIOS_COM_TODOS_ATRIBUTOS(ColectarINSS50, TipoCalculoSalarial50)

        For Each Funcionario70 In NumeroTotal
            ' Colocada is True when the employee has no row on the page, which is the only case
            ' that leads to an insert.
            Dim Colocada = Not ESTE_FUNCIONARIO_TEM_ASSINATURA_NESTA_PAGINA(IdPagLivro50, Funcionario70.Codigo_Funcionario)
            If Colocada = True Then

                ' Entry and exit hours and minutes are all 0. ADICIONAR_ASSINATURA takes its
                ' arguments as entry hour, exit hour, entry minute, exit minute, and zeros make
                ' that order irrelevant here.
                ADICIONAR_ASSINATURA(Funcionario70.Codigo_Funcionario, Funcionario70.CodigoCategoria, IdPagLivro50, Data_Actual50, Username50, UsuarioMesmo50, HoraEntrada70, HoraSaida70, MinutoEntrada70, MinutoSaida70)
                TotalDeAssinados += 1
            End If
        Next
        ' For example, 10 listed employees with 3 already on the page gives 7 inserts and a return
        ' value of 7.
        Return TotalDeAssinados
    End Function


    ''' <summary>
    ''' Like the method above, this adds a row only for listed employees that have none on this
    ''' page, so a second call on the same page adds nothing and each employee keeps one row.
    ''' </summary>
    Public Function ADICIONAR_TODAS_ASSINATURAS_QUE_NAO_TINHAM_ENTRADO(ByVal Codigo_da_Pagina_do_Livro50 As String, ByVal Data_Actual50 As DateTime, ByVal HoraSaidaEp50 As Integer, ByVal MinutoSaidaEp50 As Integer, ByVal Username50 As String, ByVal UsuarioMesmo50 As String, ByVal ColectarINSS50 As Boolean, ByVal TipoCalculoSalarial50 As String) As Integer
        Dim HoraEntrada70 = 0
        Dim Funcionario60 As Funcionario
        Dim MinutoEntrada70 = 0
        Dim HoraSaida70 = 0
        Dim NumeroTotal As New List(Of Funcionario)
        Dim MinutoSaida70 = 0
        Dim TotalDeAssinados = 0
        Funcionario60 = New Funcionario(String_de_conexao_local80)
        ' This uses the same filtered employee list as the method above, with the same two filter
        ' arguments.
        NumeroTotal = Funcionario60.LISTAR_TODOS_FUNCIONARIOS_COM_TODOS_ATRIBUTOS(ColectarINSS50, TipoCalculoSalarial50)

        For Each FuncionarioFill In NumeroTotal
            If Not ESTE_FUNCIONARIO_TEM_ASSINATURA_NESTA_PAGINA(Codigo_da_Pagina_do_Livro50, FuncionarioFill.Codigo_Funcionario) Then
                ' All four time arguments are 0, so each new row starts at 00:00 for both entry
                ' and exit.
                ADICIONAR_ASSINATURA(FuncionarioFill.Codigo_Funcionario, FuncionarioFill.CodigoCategoria, Codigo_da_Pagina_do_Livro50, Data_Actual50, Username50, UsuarioMesmo50, HoraEntrada70, HoraSaida70, MinutoEntrada70, MinutoSaida70)
                TotalDeAssinados += 1
            End If
        Next
        Return TotalDeAssinados
    End Function


    ''' <summary>
    ''' Writes a complete entry and exit for one employee on one page, on behalf of an
    ''' administrator. Time totals are recomputed by AssinaturaTotalizador. Returns True only when
    ''' exactly one row changed.
    ''' </summary>
    Public Function ASSINAR_SAIDA_DO_FUNCIONARIO_PELO_ADMIN(ByVal IdFunc50 As String, ByVal IdPagina50 As String, ByVal Assinatura50 As String, ByVal Data_Actulizacao50 As DateTime, ByVal Hora_Entrada50 As Integer, ByVal Hora_Saida50 As Integer, ByVal Minuto_Entrada50 As Integer, ByVal Minuto_Saida50 As Integer, ByVal Descricao50 As String, ByVal DataHoraEntrada50 As DateTime, ByVal DataHoraSaida50 As DateTime, ByVal AutoTempoExtra50 As Boolean) As Boolean
        Dim Assinou_a_entrada50 As Boolean = True
        Dim ConnectionUpdate60 As OleDb.OleDbConnection
        Dim Hoje60 As Date = Now.Date.Date
        Dim FeriasFuncionario60 As New FeriasFuncionario(String_de_conexao_local80)
        ' The vacation test uses Data_Actulizacao50. An employee on vacation that day gets False
        ' and no write.
        If FeriasFuncionario60.ESTE_FUNCIONARIO_ESTA_DE_FERIA_HOJE(IdFunc50, Data_Actulizacao50) = False Then
            Dim AssinaturaTotalizador60 As AssinaturaTotalizador
            ' The totalizer receives today's date together with the given entry and exit instants.
            ' The properties it exposes supply every minute counter written below.
            AssinaturaTotalizador60 = New AssinaturaTotalizador(String_de_conexao_local80, IdPagina50, IdFunc50, Hoje60, DataHoraEntrada50, DataHoraSaida50, AutoTempoExtra50)
            Dim TotalCalculadoDeTrabalhados70 As Integer = AssinaturaTotalizador60.MinutosTrabalhados
            Dim TotalDeDisperdicados70 As Integer = AssinaturaTotalizador60.MinutosDescontoTotal
            Dim TotalCalculadoDeExtra70 As Integer = AssinaturaTotalizador60.MinutosExtraTotal

            ConnectionUpdate60 = New OleDb.OleDbConnection
            Dim CommandUpdate As New OleDb.OleDbCommand
            ConnectionUpdate60.ConnectionString = String_de_conexao_local80
            ConnectionUpdate60.Open()

            ' The ? marks appear in this order: Assinatura, DescricaoDaFalta, then the two WHERE
            ' codes. The parameters further down follow the same order.
            Dim Set1 As String = "Assinatura = ?, AssinouNaEntrada = True, AssinouNaSaida = True,"
            ' The hour and minute values are written inside quotes here, while the other signing
            ' methods write them as bare numbers.
            Dim Set2 As String = "HoraEntrada = '" & Hora_Entrada50 & "', MinutoEntrada = '" & Minuto_Entrada50 & "',"
            Dim Set3 As String = "HoraSaida = '" & Hora_Saida50 & "', MinutoSaida = '" & Minuto_Saida50 & "', DescricaoDaFalta = ?, DataHoraEntrada = CDATE('" & DataHoraEntrada50 & "'),"
            ' Worked, wasted and extra minutes are taken from the totalizer's MinutosTrabalhados,
            ' MinutosDescontoTotal and MinutosExtraTotal.
            Dim Set4 As String = "DataHoraSaida = CDATE('" & DataHoraSaida50 & "'), MinutosTrabalhados = " & TotalCalculadoDeTrabalhados70 & ", MinutosDisperdicados = " & TotalDeDisperdicados70 & ", MinutosHorasExtra = " & TotalCalculadoDeExtra70 & ","
            Dim Set5 As String = "MinutosPermanencia = " & AssinaturaTotalizador60.MinutosPermanencia & ", MinutosDePreTarazo = " & AssinaturaTotalizador60.MinutosPreAtrazo & ", MinutosDePosAtrazo = " & AssinaturaTotalizador60.MinutosDePosAtrazo & ", MinutosDeAtrazoTotal = " & AssinaturaTotalizador60.MinutosDeAtrazoTotal & ","
            Dim Set6 As String = "MinutosIntervaloTotal = " & AssinaturaTotalizador60.MinutosIntervaloTotal & ", MinutosintervaloDescontavel = " & AssinaturaTotalizador60.MinutosIntervaloDescontavel & ", MinutosIntervaloNaoDescontavel = " & AssinaturaTotalizador60.MinutosIntervaloNaoDescontavel & ", MinutosExtraAutomatico = " & AssinaturaTotalizador60.MinutosExtraAutomatico & ","
            Dim Set7 As String = "MinutosExtramanual = " & AssinaturaTotalizador60.MinutosExtramanual & ""
            Dim Set8 As String = ""
            Dim Set0 As String = Set1 & Set2 & Set3 & Set4 & Set5 & Set6 & Set7 & Set8
            ' The UPDATE matches on employee and page, so it changes every row with that pair, and
            ' changes nothing if the row was never inserted.
            Dim Where1 As String = "CodigoFuncionario =? AND CodigoPaginaLivro = ?"
            Dim Where2 As String = ""
            Dim Where3 As String = ""
            Dim WhereComplete = Where1 & Where2 & Where3
            Dim CommandTextUpdate As String = "UPDATE tb02AssinaturaFuncionarios SET " & Set0 & " WHERE " & WhereComplete & ""
            ' A one-element String.Concat returns the same text, so the command text equals
            ' CommandTextUpdate.
            Dim lista111() As String = {CommandTextUpdate}
            Dim Commas As String = String.Concat(lista111)
            CommandUpdate.CommandText = Commas
            CommandUpdate.CommandType = CommandType.Text
            CommandUpdate.Connection = ConnectionUpdate60
            ' The parameters are bound by position and must stay in this order: Assinatura,
            ' DescricaoDaFalta, CodigoFuncionario, CodigoPaginaLivro.
            CommandUpdate.Parameters.AddWithValue("@Assinatura", If(Assinatura50, ""))
            CommandUpdate.Parameters.AddWithValue("@DescricaoDaFalta", If(Descricao50, ""))
            CommandUpdate.Parameters.AddWithValue("@CodigoFuncionario", If(IdFunc50, ""))
            CommandUpdate.Parameters.AddWithValue("@CodigoPaginaLivro", If(IdPagina50, ""))
            ' ExecuteReader runs the UPDATE, and RecordsAffected on the returned reader gives the
            ' number of rows changed.
            Dim Reader As OleDb.OleDbDataReader = CommandUpdate.ExecuteReader()
            Dim LinhasActualizadas As Integer = Reader.RecordsAffected
            ConnectionUpdate60.Close()
            ' Zero rows (no signature row yet) or more than one row (duplicates) both give False,
            ' even though in the duplicate case every matching row was updated.
            If LinhasActualizadas = 1 Then
                Return True
            Else
                Return False
            End If
        Else
            Return False
        End If
    End Function


    ''' <summary>
    ''' Records an employee's own exit, or a break when EstamosSoNoIntervalo50 is True. The entry
    ''' instant stored on the row and the current clock time are given to AssinaturaTotalizador, and
    ''' all its totals are written back.
    ''' </summary>
    Public Function ASSINAR_SAIDA_DO_FUNCIONARIO_PELO_FUNCIONARIO(ByVal CodigoFuncionario50 As String, ByVal Codigo_Pagina_Assinatura50 As String, ByVal Hora_Saida50 As Integer, ByVal Minuto_Saida50 As Integer, ByVal SenhaDoAssinate50 As String, ByVal AutoTempoExtra50 As Boolean, ByVal EstamosSoNoIntervalo50 As Boolean) As Boolean
        Dim OK50 As Boolean = False
        Dim FeriasFuncionario60 As New FeriasFuncionario(String_de_conexao_local80)
        ' The exit instant stored in DataHoraSaida is the clock. Hora_Saida50 and Minuto_Saida50
        ' go only into the HoraSaida and MinutoSaida columns.
        Dim Data_da_assinatura_da_saida80 As Date = DateTime.Now
        Dim Hoje60 As Date = Now.Date.Date
        If FeriasFuncionario60.ESTE_FUNCIONARIO_ESTA_DE_FERIA_HOJE(CodigoFuncionario50, Hoje60) = False Then
            ' Reads the row's DataHoraEntrada. A missing row makes this throw before any update is
            ' attempted.
            Dim DataHoraEntrada60 = BUSCAR_DATA_HORA_ENTRADA(Codigo_Pagina_Assinatura50, CodigoFuncionario50)
            Dim AssinaturaTotalizador60 As AssinaturaTotalizador
            AssinaturaTotalizador60 = New AssinaturaTotalizador(String_de_conexao_local80, Codigo_Pagina_Assinatura50, CodigoFuncionario50, Hoje60, DataHoraEntrada60, Data_da_assinatura_da_saida80, AutoTempoExtra50)
            Dim TotalCalculadoDeTrabalhados70 As Integer = AssinaturaTotalizador60.MinutosTrabalhados
            Dim TotalDeDisperdicados70 As Integer = AssinaturaTotalizador60.MinutosDescontoTotal
            Dim TotalCalculadoDeExtra70 As Integer = AssinaturaTotalizador60.MinutosExtraTotal

            Dim TEXTO_A_SER_PSTO_NA_CONDICAO As String = "TotalDisperdicados: " & TotalDeDisperdicados70 & vbNewLine & "Trabalhados: " & TotalCalculadoDeTrabalhados70
            Dim TEXTO_A_SER_PSTO_NA_CONDICAO_DIZENDO_PORQUE_ENTROU As String = ""
            Dim TEXTO_COMPLETO_DA_FOMNET_E_AUTOTEMPOEXTRA_50 As String = TEXTO_A_SER_PSTO_NA_CONDICAO & TEXTO_A_SER_PSTO_NA_CONDICAO_DIZENDO_PORQUE_ENTROU


            Dim ConnectionUpdate60 As New OleDb.OleDbConnection
            Dim CommandUpdate As New OleDb.OleDbCommand
            ConnectionUpdate60.ConnectionString = String_de_conexao_local80
            ConnectionUpdate60.Open()



            Dim AssinouNAsaida As Boolean = True
            ' On a break the row keeps AssinouNaSaida False while the exit time and the totals are
            ' still overwritten, so a later real exit overwrites them again.
            If EstamosSoNoIntervalo50 = True Then
                AssinouNAsaida = False
            End If
            Dim Set1 As String = "Assinatura = 'Presente',"
            ' A Boolean concatenated into the text becomes True or False, which the SQL reads as a
            ' literal. The ? is UsernameDoAssinante.
            Dim Set2 As String = "HoraSaida = " & Hora_Saida50 & ", MinutoSaida = " & Minuto_Saida50 & ", UsernameDoAssinante = ?, AssinouNaSaida = " & AssinouNAsaida & ","
            ' DataHoraSaida is written from the captured clock value in its default string form,
            ' and CDATE parses it back.
            Dim Set35 As String = "DataHoraSaida = CDATE('" & Data_da_assinatura_da_saida80 & "'), MinutosTrabalhados = " & TotalCalculadoDeTrabalhados70 & ", MinutosDisperdicados = " & TotalDeDisperdicados70 & ", MinutosHorasExtra = " & TotalCalculadoDeExtra70 & ","
            Dim Set4 As String = ""
            Dim Set5 As String = "MinutosPermanencia = " & AssinaturaTotalizador60.MinutosPermanencia & ", MinutosDePreTarazo = " & AssinaturaTotalizador60.MinutosPreAtrazo & ", MinutosDePosAtrazo = " & AssinaturaTotalizador60.MinutosDePosAtrazo & ", MinutosDeAtrazoTotal = " & AssinaturaTotalizador60.MinutosDeAtrazoTotal & ","
            Dim Set6 As String = "MinutosIntervaloTotal = " & AssinaturaTotalizador60.MinutosIntervaloTotal & ", MinutosintervaloDescontavel = " & AssinaturaTotalizador60.MinutosIntervaloDescontavel & ", MinutosIntervaloNaoDescontavel = " & AssinaturaTotalizador60.MinutosIntervaloNaoDescontavel & ", MinutosExtraAutomatico = " & AssinaturaTotalizador60.MinutosExtraAutomatico & ","
            Dim Set7 As String = "MinutosExtramanual = " & AssinaturaTotalizador60.MinutosExtramanual & ""
            Dim Set8 As String = ""
            Dim Set0 As String = Set1 & Set2 & Set35 & Set4 & Set5 & Set6 & Set7 & Set8
            Dim Where1 As String = "CodigoFuncionario =? AND CodigoPaginaLivro = ?"
            Dim Where2 As String = ""
            Dim Where3 As String = ""
            Dim WhereComplete = Where1 & Where2 & Where3
            Dim CommandTextUpdate As String = "UPDATE tb02AssinaturaFuncionarios SET " & Set0 & " WHERE " & WhereComplete & ""
            Dim lista111() As String = {CommandTextUpdate}
            Dim Commas As String = String.Concat(lista111)
            CommandUpdate.CommandText = Commas
            CommandUpdate.CommandType = CommandType.Text
            CommandUpdate.Connection = ConnectionUpdate60
            ' The value passed as SenhaDoAssinate50 is what is written to UsernameDoAssinante. Its
            ' parameter comes before the two WHERE codes.
            CommandUpdate.Parameters.AddWithValue("@UsernameDoAssinante", If(SenhaDoAssinate50, ""))
            CommandUpdate.Parameters.AddWithValue("@CodigoFuncionario", If(CodigoFuncionario50, ""))
            CommandUpdate.Parameters.AddWithValue("@CodigoPaginaLivro", If(Codigo_Pagina_Assinatura50, ""))
            Dim Reader As OleDb.OleDbDataReader = CommandUpdate.ExecuteReader()
            Dim LinhasActualizadas As Integer = Reader.RecordsAffected
            ConnectionUpdate60.Close()
            ' True only when exactly one row matched the employee and page.
            If LinhasActualizadas = 1 Then
                Return True
            Else
                Return False
            End If
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Returns the stored DataHoraEntrada for one employee on one page.
    ''' </summary>
    Public Function BUSCAR_DATA_HORA_ENTRADA(ByVal Codigo_Pagina_Livro50 As String, ByVal Codigo_Funcionario50 As String) As DateTime
        Dim Connection50 As New OleDb.OleDbConnection
        Dim Command50 As New OleDb.OleDbCommand
        Connection50.ConnectionString = String_de_conexao_local80
        Connection50.Open()
        Dim Condicao60 As String = "CodigoPaginaLivro = ? and CodigoFuncionario = ?"
        Dim Colunas60 As String
        Colunas60 = "DataHoraEntrada"
        Dim Tabela60 As String = "tb02AssinaturaFuncionarios"
        Dim Reader50 As OleDb.OleDbDataReader
        Dim Comando50 As String = "SELECT " & Colunas60 & " FROM " & Tabela60 & " WHERE " & Condicao60 & ""
        Command50.CommandText = Comando50
        Command50.CommandType = CommandType.Text
        Command50.Connection = Connection50
        Command50.Parameters.AddWithValue("@CodigoPaginaLivro", If(Codigo_Pagina_Livro50, ""))
        Command50.Parameters.AddWithValue("@CodigoFuncionario", If(Codigo_Funcionario50, ""))
        Reader50 = Command50.ExecuteReader()
        Dim Zero50 As Integer = 0
        Dim Data_Hora_da_entrada60 As Date
        Try
            ' The Read result is ignored. With no matching row, the column access throws, and the
            ' Finally still closes the connection.
            Reader50.Read()
            ' Converting the value to Date throws if the column is NULL.
            Data_Hora_da_entrada60 = Reader50(0)
        Finally
            Connection50.Close()
        End Try
        Return Data_Hora_da_entrada60
    End Function


    ''' <summary>
    ''' Sets DescricaoDaFalta to 'Nenhuma' on every row of the table, since the statement has no
    ''' WHERE clause. Returns True when at least one row changed.
    ''' </summary>
    Public Function ACTUALIZAR_JUSTIFICACAO_DE_FALTAS_PADRÃO() As Boolean
        Dim FeriasFuncionario60 As New FeriasFuncionario(String_de_conexao_local80)
        Dim ConnectionUpdate60 As New OleDb.OleDbConnection
        Dim CommandUpdate As New OleDb.OleDbCommand
        ConnectionUpdate60.ConnectionString = String_de_conexao_local80
        ConnectionUpdate60.Open()
        Dim Set0 As String = "DescricaoDaFalta = 'Nenhuma'"

        Dim CommandText = "UPDATE tb02AssinaturaFuncionarios SET " & Set0 & ""
        CommandUpdate.CommandText = CommandText
        CommandUpdate.CommandType = CommandType.Text
        CommandUpdate.Connection = ConnectionUpdate60
        Dim Reader As OleDb.OleDbDataReader = CommandUpdate.ExecuteReader()
        Dim LinhasActualizadas = Reader.RecordsAffected
        ConnectionUpdate60.Close()
        ' An empty table gives 0 affected rows and therefore False.
        If LinhasActualizadas > 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Records an employee's entry on a page. The exit hour and minute and DataHoraSaida are set
    ''' equal to the entry, so a row signed only at entry shows zero elapsed time until an exit is
    ''' signed.
    ''' </summary>
    Public Function ASSINAR_ENTRADA_CORRECTO(ByVal CodigoFuncionario50 As String, ByVal Codigo_Pagina_Assinatura50 As String, ByVal Hora_Entrada50 As Integer, ByVal Minuto_Entrada50 As Integer, ByVal Username_do_assinante50 As String) As Boolean
        Dim FeriasFuncionario60 As New FeriasFuncionario(String_de_conexao_local80)
        Dim Hoje60 As Date = Now.Date.Date
        ' One clock reading is used for both DataHoraEntrada and DataHoraSaida, so the two stored
        ' instants are identical.
        Dim A_assinatura_da_entrada70 As DateTime = DateTime.Now()
        If FeriasFuncionario60.ESTE_FUNCIONARIO_ESTA_DE_FERIA_HOJE(CodigoFuncionario50, Hoje60) = False Then
            Dim ConnectionUpdate60 As New OleDb.OleDbConnection
            Dim CommandUpdate As New OleDb.OleDbCommand
            ConnectionUpdate60.ConnectionString = String_de_conexao_local80
            ConnectionUpdate60.Open()
            ' Entry hour and minute are written into both the entry and the exit columns.
            Dim Part1 As String = "Assinatura = 'Presente', HoraEntrada = " & Hora_Entrada50 & ", MinutoEntrada = " & Minuto_Entrada50 & ", HoraSaida = " & Hora_Entrada50 & ", MinutoSaida = " & Minuto_Entrada50 & ","
            ' The only ? here is UsernameDoAssinante; the two WHERE placeholders follow it.
            Dim Part2 As String = "UsernameDoAssinante = ?, AssinouNaEntrada = True, DataHoraEntrada = CDATE('" & A_assinatura_da_entrada70 & "'), DataHoraSaida = CDATE('" & A_assinatura_da_entrada70 & "')"
            Dim Set0 As String = Part1 & Part2
            Dim Where1 As String = "CodigoFuncionario =? AND CodigoPaginaLivro = ?"
            Dim Where2 As String = ""
            Dim Where3 As String = ""
            Dim WhereComplete = Where1 & Where2 & Where3
            Dim CommandText = "UPDATE tb02AssinaturaFuncionarios SET " & Set0 & " WHERE " & WhereComplete & ""
            Dim lista111() As String = {CommandText}
            Dim Commas As String = String.Concat(lista111)
            CommandUpdate.CommandText = Commas
            CommandUpdate.CommandType = CommandType.Text
            CommandUpdate.Connection = ConnectionUpdate60
            CommandUpdate.Parameters.AddWithValue("@UsernameDoAssinante", If(Username_do_assinante50, ""))
            CommandUpdate.Parameters.AddWithValue("@CodigoFuncionario", If(CodigoFuncionario50, ""))
            CommandUpdate.Parameters.AddWithValue("@CodigoPaginaLivro", If(Codigo_Pagina_Assinatura50, ""))
            Dim Reader As OleDb.OleDbDataReader = CommandUpdate.ExecuteReader()
            Dim LinhasActualizadas = Reader.RecordsAffected
            ConnectionUpdate60.Close()
            ' True only when exactly one row changed. A vacation day, a missing row or duplicate
            ' rows all give False.
            If LinhasActualizadas = 1 Then
                Return True
            Else
                Return False
            End If
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Records the review of an absence justification. Both the DA and the DG reviews are marked
    ''' done at the current time, and FaltaJustificada is set from Deferido50. Returns True when
    ''' exactly one row changed.
    ''' </summary>
    Public Function JUSTIFICAR_FALTA(ByVal IdFunc50 As String, ByVal IdPag50 As String, ByVal Deferido50 As Boolean, ByVal ComentarioDA50 As String, ByVal NumDespacho50 As String) As Boolean
        Dim Linha10 As String
        Dim Linha20 As String
        Dim Linha30 As String
        Dim Linha40 As String
        Dim Linha50 As String
        Dim AgoraMomento40 As DateTime = DateTime.Now
        Dim ConnectionUpdate60 As New OleDb.OleDbConnection
        Dim CommandUpdate As New OleDb.OleDbCommand
        ConnectionUpdate60.ConnectionString = String_de_conexao_local80
        ConnectionUpdate60.Open()



        ' The DA and DG descriptions both receive ComentarioDA50, through two separate ?
        ' parameters.
        Linha10 = "JustificacaoAtendidaAvalDoDa = True, JustificacaoAtendidaAvalDoDaDescricao = ?,"
        ' The review time is written as quoted text in its default string form, without CDATE.
        Linha20 = "JustificacaoAtendidaAvalDoDaData = '" & AgoraMomento40 & "', JustificacaoAtendidaAvalDoDg = True,"
        Linha30 = "JustificacaoAtendidaAvalDoDgDescricao = ?, JustificacaoAtendidaAvalDoDgData = '" & AgoraMomento40 & "',"
        ' Deferido50 becomes the literal True or False. The ? is the despacho number.
        Linha40 = "FaltaJustificada = " & Deferido50 & ", NumeroDoDespachoDejustificacaoDg = ?"

        ' Linha50 is never assigned. Concatenating Nothing adds an empty string, so the SET clause
        ' ends with the despacho number.
        Dim Set0 As String = Linha10 & Linha20 & Linha30 & Linha40 & Linha50

        Dim Where1 As String = "CodigoFuncionario =? AND CodigoPaginaLivro = ?"
        Dim Where2 As String = ""
        Dim WhereComplete = Where1 & Where2
        Dim CommandText = "UPDATE tb02AssinaturaFuncionarios SET " & Set0 & " WHERE " & WhereComplete & ""
        Dim lista111() As String = {CommandText}
        Dim Commas As String = String.Concat(lista111)
        CommandUpdate.CommandText = Commas
        CommandUpdate.CommandType = CommandType.Text
        CommandUpdate.Connection = ConnectionUpdate60
        ' There are five ? marks, in this order: DA description, DG description, despacho number,
        ' employee code, page code.
        CommandUpdate.Parameters.AddWithValue("@JustificacaoAtendidaAvalDoDaDescricao", If(ComentarioDA50, ""))
        CommandUpdate.Parameters.AddWithValue("@JustificacaoAtendidaAvalDoDgDescricao", If(ComentarioDA50, ""))
        CommandUpdate.Parameters.AddWithValue("@NumeroDoDespachoDejustificacaoDg", If(NumDespacho50, ""))
        CommandUpdate.Parameters.AddWithValue("@CodigoFuncionario", If(IdFunc50, ""))
        CommandUpdate.Parameters.AddWithValue("@CodigoPaginaLivro", If(IdPag50, ""))
        Dim Reader As OleDb.OleDbDataReader = CommandUpdate.ExecuteReader()
        Dim LinhasActualizadas = Reader.RecordsAffected
        ConnectionUpdate60.Close()
        If LinhasActualizadas = 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Sets or clears FaltaJustificada with a comment for one employee on one page, and reports the
    ''' outcome in a message box instead of returning a value.
    ''' </summary>
    Public Sub JUSTIFICAR_DESJUSTIFICAR_UMA_FALTA(ByVal CodigoFuncionario50 As String, ByVal Codigo_Pagina_Assinatura50 As String, ByVal Justificacao50 As Boolean, ByVal Comentario_Justificacao50 As String)
        Dim ConnectionUpdate60 As New OleDb.OleDbConnection
        Dim CommandUpdate As New OleDb.OleDbCommand
        ConnectionUpdate60.ConnectionString = String_de_conexao_local80
        ConnectionUpdate60.Open()


        ' The Boolean becomes the literal True or False. The ? is the comment.
        Dim Set1 As String = "FaltaJustificada = " & Justificacao50 & ", ComentarioJustificacao = ?"
        Dim Where1 As String = "CodigoFuncionario =? AND CodigoPaginaLivro = ?"
        Dim Where2 As String = ""
        Dim Where3 As String = ""
        Dim WhereComplete = Where1 & Where2 & Where3

        Dim CommandText As String = "UPDATE tb02AssinaturaFuncionarios SET " & Set1 & " WHERE " & WhereComplete & ""
        Dim lista111() As String = {CommandText}
        Dim Commas As String = String.Concat(lista111)
        CommandUpdate.CommandText = Commas
        CommandUpdate.CommandType = CommandType.Text
        CommandUpdate.Connection = ConnectionUpdate60
        ' Parameters follow the ? order: comment first, then employee, then page.
        CommandUpdate.Parameters.AddWithValue("@ComentarioJustificacao", If(Comentario_Justificacao50, ""))
        CommandUpdate.Parameters.AddWithValue("@CodigoFuncionario", If(CodigoFuncionario50, ""))
        CommandUpdate.Parameters.AddWithValue("@CodigoPaginaLivro", If(Codigo_Pagina_Assinatura50, ""))
        Dim Reader As OleDb.OleDbDataReader = CommandUpdate.ExecuteReader()
        Dim LinhasActualizadas As Integer = Reader.RecordsAffected
        ' Exactly one changed row counts as success. The message depends on whether the absence
        ' was justified or the justification was cleared.
        If LinhasActualizadas = 1 Then
            If Justificacao50 = True Then
                MessageBox.Show("A falta foi justicada com sucesso!")
            Else
                MessageBox.Show("A justicação da falta foi anulada!")
            End If
        Else
            MessageBox.Show("Falha ao tentar Actualizar!")
        End If
        ' The connection is closed only after the modal message box has been dismissed.
        ConnectionUpdate60.Close()
    End Sub

    ''' <summary>
    ''' Runs the administrator signing for every active employee code on one page, with the same
    ''' times, signature and description for all of them.
    ''' </summary>
    Public Sub ACTUALIZAR_TODAS_ASSINATURAS_INICIALIZANDO_AS(ByVal Codigo_da_Pagina_do_Livro50 As String, ByVal Assinatura_Presente_ou_Faltoso50 As String, ByVal Data_Actualizacao50 As DateTime, ByVal Hora_Entrada50 As Integer, ByVal Hora_Saida50 As Integer, ByVal Minuto_Entrada50 As Integer, ByVal Minuto_Saida50 As Integer, ByVal Descricao50 As String, ByVal DataHoraEntrada50 As DateTime, ByVal AutoTempoExtra50 As Boolean)
        ' The exit instant is set equal to the entry instant, so every row gets identical entry
        ' and exit timestamps and the totalizer is given a zero-length interval.
        Dim DataHoraSaida50 = DataHoraEntrada50
        Dim Funcionario60 As New Funcionario(String_de_conexao_local80)
        Dim FuncionariosCodigo70 As New List(Of String)
        ' This list is the active employee codes, not the filtered list the bulk insert methods
        ' use.
        FuncionariosCodigo70 = Funcionario60.LISTA_DE_CODIGOS_DE_TODOS_FUNCIONARIOS_ACTIVOS1()
        For Each FuncionarioCode In FuncionariosCodigo70
            ' The Boolean result is ignored. Employees on vacation, or without a row on the page,
            ' are skipped without notice.
            ASSINAR_SAIDA_DO_FUNCIONARIO_PELO_ADMIN(FuncionarioCode, Codigo_da_Pagina_do_Livro50, Assinatura_Presente_ou_Faltoso50, Data_Actualizacao50, Hora_Entrada50, Hora_Saida50, Minuto_Entrada50, Minuto_Saida50, Descricao50, DataHoraEntrada50, DataHoraSaida50, AutoTempoExtra50)
        Next

    End Sub

    ''' <summary>
    ''' Returns True when the page already holds at least one signature row for the employee.
    ''' </summary>
    Public Function ESTE_FUNCIONARIO_TEM_ASSINATURA_NESTA_PAGINA(ByVal Codigo_Pagina_Livro50 As String, ByVal Codigo_Funcionario50 As String) As Boolean
        Dim Connection50 As New OleDb.OleDbConnection
        Dim Command50 As New OleDb.OleDbCommand
        Connection50.ConnectionString = String_de_conexao_local80
        Connection50.Open()
        Dim Condicao60 As String = " WHERE CodigoPaginaLivro = ? and CodigoFuncionario = ?"
        Dim Colunas60 As String
        Dim Reader50 As OleDb.OleDbDataReader
        ' COUNT always returns a single row, so the Read below succeeds even when nothing matches,
        ' and the value is then 0.
        Colunas60 = "COUNT(CodigoFuncionario)"
        Dim Tabela60 As String = "tb02AssinaturaFuncionarios"
        Dim Comando50 As String = "SELECT " & Colunas60 & " FROM " & Tabela60 & "" & Condicao60 & ""
        Command50.CommandText = Comando50
        Command50.CommandType = CommandType.Text
        Command50.Connection = Connection50
        Command50.Parameters.AddWithValue("@CodigoPaginaLivro", If(Codigo_Pagina_Livro50, ""))
        Command50.Parameters.AddWithValue("@CodigoFuncionario", If(Codigo_Funcionario50, ""))
        Reader50 = Command50.ExecuteReader()
        Dim TemAssinatura50 As Integer = 0
        Dim Zero50 As Integer = 0
        Reader50.Read()
        TemAssinatura50 = Reader50(0)
        Connection50.Close()
        ' Duplicates count as present: a count of 2 also returns True.
        Return TemAssinatura50 > 0
    End Function

    ''' <summary>
    ''' Counts the active employees who have no signature row on the given page.
    ''' </summary>
    Public Function QUANTOS_FUNCIONARIOS_NAO_TAO_NA_RUBRICA(ByVal IdPagLivro50 As String) As Integer
        Dim Funcionario60 As New Funcionario(String_de_conexao_local80)
        Dim FuncionariosCodigo70 As New List(Of String)
        ' The list is the active codes, so the result can differ from the number of rows the bulk
        ' insert methods would add, because they use a filtered list.
        FuncionariosCodigo70 = Funcionario60.LISTA_DE_CODIGOS_DE_TODOS_FUNCIONARIOS_ACTIVOS1()
        Dim QuantosNaoAssinaram70 As Integer = 0
        For Each FuncionarioCode In FuncionariosCodigo70
            Dim VerificarAssinatura = ESTE_FUNCIONARIO_TEM_ASSINATURA_NESTA_PAGINA(IdPagLivro50, FuncionarioCode)
            If VerificarAssinatura = False Then
                QuantosNaoAssinaram70 += 1

            End If
        Next
        ' For example, 12 active employees with 9 rows on the page returns 3. Each employee costs
        ' one separate COUNT query.
        Return QuantosNaoAssinaram70
    End Function

    ''' <summary>
    ''' Returns True when the employee has any signature row whose register date equals Data50, on
    ''' any page.
    ''' </summary>
    Public Function ESTE_USUARIO_ESTA_NA_RUBRICA_DE_HOJE(ByVal Data50 As Date, ByVal CodigoFuncionario50 As String) As Boolean
        Dim Connection40 As New OleDb.OleDbConnection
        Dim Command40 As New OleDb.OleDbCommand
        Connection40.ConnectionString = String_de_conexao_local80
        Connection40.Open()
        ' Data50 is embedded as text in its default string form, and CDATE on both sides compares
        ' the two as dates. The ? is the employee code.
        Dim Where40 As String = "CDATE(DataRegisto) = CDATE('" & Data50 & "') AND CodigoFuncionario = ?"
        Dim CommandTexty As String = "SELECT COUNT(DataRegisto) FROM tb02AssinaturaFuncionarios WHERE " & Where40 & ""

        Command40.CommandText = CommandTexty
        Command40.CommandType = CommandType.Text
        Command40.Connection = Connection40
        Command40.Parameters.AddWithValue("@CodigoFuncionario", If(CodigoFuncionario50, ""))
        Dim Reader40 As OleDb.OleDbDataReader = Command40.ExecuteReader()
        Reader40.Read()
        ' GetInt32 reads the COUNT result; zero rows gives 0.
        Dim FoiAssinadoHoje = Reader40.GetInt32(0)
        Connection40.Close()
        Return FoiAssinadoHoje > 0

    End Function

    ''' <summary>
    ''' Records only the exit hour and minute, sets AssinouNaSaida, and marks the signature as
    ''' present. It does not touch DataHoraSaida or any minute total.
    ''' </summary>
    Public Function ASSINAR_saida7777777777777(ByVal CodigoFuncionario50 As String, ByVal Codigo_Pagina_Assinatura50 As String, ByVal Hora_Saida50 As Integer, ByVal Minuto_Saida50 As Integer, ByVal Username_do_assinante50 As String) As Boolean
        Dim Hoje50 = Now.Date.Date
        Dim Funcionario60 As New Funcionario(String_de_conexao_local80)
        ' The vacation check here goes through Funcionario instead of FeriasFuncionario.
        If Funcionario60.ESTE_FUNCIONARIO_ESTA_DE_FERIA_HOJE(CodigoFuncionario50, Hoje50) = False Then
            Dim ConnectionUpdate60 As New OleDb.OleDbConnection
            Dim CommandUpdate As New OleDb.OleDbCommand
            ConnectionUpdate60.ConnectionString = String_de_conexao_local80
            ConnectionUpdate60.Open()
            Dim Set1 As String = "Assinatura = 'Presente',"
            ' The ? is UsernameDoAssinante. It is followed by the employee and page WHERE
            ' placeholders.
            Dim Set2 As String = "HoraSaida = " & Hora_Saida50 & ", MinutoSaida = " & Minuto_Saida50 & ", UsernameDoAssinante = ?, AssinouNaSaida = True"
            Dim Set0 As String = Set1 & Set2
            Dim Where1 As String = "CodigoFuncionario =? AND CodigoPaginaLivro = ?"
            Dim Where2 As String = ""
            Dim Where3 As String = ""
            Dim WhereComplete = Where1 & Where2 & Where3
            Dim CommandText = "UPDATE tb02AssinaturaFuncionarios SET " & Set0 & " WHERE " & WhereComplete & ""
            Dim lista111() As String = {CommandText}
            Dim Commas As String = String.Concat(lista111)
            CommandUpdate.CommandText = Commas
            CommandUpdate.CommandType = CommandType.Text
            CommandUpdate.Connection = ConnectionUpdate60
            CommandUpdate.Parameters.AddWithValue("@UsernameDoAssinante", If(Username_do_assinante50, ""))
            CommandUpdate.Parameters.AddWithValue("@CodigoFuncionario", If(CodigoFuncionario50, ""))
            CommandUpdate.Parameters.AddWithValue("@CodigoPaginaLivro", If(Codigo_Pagina_Assinatura50, ""))
            Dim Reader As OleDb.OleDbDataReader = CommandUpdate.ExecuteReader()
            Dim LinhasActualizadas As Integer = Reader.RecordsAffected
            ConnectionUpdate60.Close()
            ' True only when exactly one row was updated.
            If LinhasActualizadas = 1 Then
                Return True
            Else
                Return False
            End If
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Records the entry hour and minute and copies them into the exit columns. It sets
    ''' AssinouNaEntrada but leaves DataHoraEntrada and DataHoraSaida unchanged, unlike
    ''' ASSINAR_ENTRADA_CORRECTO.
    ''' </summary>
    Public Function ASSINAR_entrada77777777777(ByVal CodigoFuncionario50 As String, ByVal Codigo_Pagina_Assinatura50 As String, ByVal Hora_Entrada50 As Integer, ByVal Minuto_Entrada50 As Integer, ByVal Username_do_assinante50 As String) As Boolean
        Dim Hoje50 = Now.Date.Date
        Dim Funcionario60 As New Funcionario(String_de_conexao_local80)
        If Funcionario60.ESTE_FUNCIONARIO_ESTA_DE_FERIA_HOJE(CodigoFuncionario50, Hoje50) = False Then
            Dim ConnectionUpdate60 As New OleDb.OleDbConnection
            Dim CommandUpdate As New OleDb.OleDbCommand
            ConnectionUpdate60.ConnectionString = String_de_conexao_local80
            ConnectionUpdate60.Open()
            ' Entry hour and minute are written into both the entry and the exit columns.
            Dim Set1 As String = "Assinatura = 'Presente', HoraEntrada = " & Hora_Entrada50 & ", MinutoEntrada = " & Minuto_Entrada50 & ", HoraSaida = " & Hora_Entrada50 & ", MinutoSaida = " & Minuto_Entrada50 & ","
            Dim Set2 As String = "UsernameDoAssinante = ?, AssinouNaEntrada = True"
            Dim Set0 As String = Set1 & Set2
            Dim Where1 As String = "CodigoFuncionario =? AND CodigoPaginaLivro = ?"
            Dim Where2 As String = ""
            Dim Where3 As String = ""
            Dim WhereComplete = Where1 & Where2 & Where3
            Dim CommandText = "UPDATE tb02AssinaturaFuncionarios SET " & Set0 & " WHERE " & WhereComplete & ""
            Dim lista111() As String = {CommandText}
            Dim Commas As String = String.Concat(lista111)
            CommandUpdate.CommandText = Commas
            CommandUpdate.CommandType = CommandType.Text
            CommandUpdate.Connection = ConnectionUpdate60
            CommandUpdate.Parameters.AddWithValue("@UsernameDoAssinante", If(Username_do_assinante50, ""))
            CommandUpdate.Parameters.AddWithValue("@CodigoFuncionario", If(CodigoFuncionario50, ""))
            CommandUpdate.Parameters.AddWithValue("@CodigoPaginaLivro", If(Codigo_Pagina_Assinatura50, ""))
            Dim Reader As OleDb.OleDbDataReader = CommandUpdate.ExecuteReader()
            Dim LinhasActualizadas = Reader.RecordsAffected
            ConnectionUpdate60.Close()
            ' True only when exactly one row matched.
            If LinhasActualizadas = 1 Then
                Return True
            Else
                Return False
            End If
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Marks a justification as requested for one employee on one page, storing the description and
    ''' the request time. Returns True when exactly one row changed.
    ''' </summary>
    Public Function SOLICITAR_JUSTIFICACAO00000000000000000000000(ByVal IdFunc50 As String, ByVal IdPagina50 As String, ByVal JustificacaoDescricao50 As String) As Boolean
        Dim Linha30 As String
        Dim Linha40 As String
        Dim Hoje60 As Date = Now.Date.Date
        Dim AgoraMomento70 As DateTime = DateTime.Now
        Dim ConnectionUpdate60 As New OleDb.OleDbConnection
        Dim CommandUpdate As New OleDb.OleDbCommand
        ConnectionUpdate60.ConnectionString = String_de_conexao_local80
        ConnectionUpdate60.Open()
        ' The ? is the description. The requested flag is set to True regardless of its previous
        ' value.
        Linha30 = "JustificacaoSolicitada = True, JustificacaoSolicitadaDescricao = ?,"
        ' The request time is written as quoted text in its default string form.
        Linha40 = "JustificacaoSolicitadaData = '" & AgoraMomento70 & "'"
        Dim Set0 = Linha30 & Linha40
        Dim Where1 As String = "CodigoFuncionario =? AND CodigoPaginaLivro = ?"
        Dim Where2 As String = ""
        Dim Where3 As String = ""
        Dim WhereComplete = Where1 & Where2 & Where3
        Dim CommandText = "UPDATE tb02AssinaturaFuncionarios SET " & Set0 & " WHERE " & WhereComplete & ""
        Dim lista111() As String = {CommandText}
        Dim Commas As String = String.Concat(lista111)
        CommandUpdate.CommandText = Commas
        CommandUpdate.CommandType = CommandType.Text
        CommandUpdate.Connection = ConnectionUpdate60
        CommandUpdate.Parameters.AddWithValue("@JustificacaoSolicitadaDescricao", If(JustificacaoDescricao50, ""))
        CommandUpdate.Parameters.AddWithValue("@CodigoFuncionario", If(IdFunc50, ""))
        CommandUpdate.Parameters.AddWithValue("@CodigoPaginaLivro", If(IdPagina50, ""))
        Dim Reader As OleDb.OleDbDataReader = CommandUpdate.ExecuteReader()
        Dim LinhasActualizadas As Integer = Reader.RecordsAffected
        ConnectionUpdate60.Close()
        ' A missing row or duplicate rows give False.
        If LinhasActualizadas = 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Reads the DA review description and date for one employee on a page and returns them as a
    ''' single text with a line break in between.
    ''' </summary>
    Public Function BUSCAR_PARECER_DO_PA000000000000000000000(ByVal IdLivro50 As String, ByVal IdFunc50 As String) As String
        Dim Connection40 As New OleDb.OleDbConnection
        Dim Command40 As New OleDb.OleDbCommand
        Connection40.ConnectionString = String_de_conexao_local80
        Connection40.Open()
        ' The first parameter, passed as IdLivro50, is compared with CodigoPaginaLivro.
        Dim Where40 As String = "CodigoPaginaLivro = ? and CodigoFuncionario = ?"
        Dim Colunas40 As String = "JustificacaoAtendidaAvalDoDaDescricao, JustificacaoAtendidaAvalDoDaData"
        Dim Tabela40 As String = "tb02AssinaturaFuncionarios"
        Dim CommandTexty As String = "SELECT " & Colunas40 & " FROM " & Tabela40 & " WHERE " & Where40 & ""

        Command40.CommandText = CommandTexty
        Command40.CommandType = CommandType.Text
        Command40.Connection = Connection40
        Command40.Parameters.AddWithValue("@CodigoPaginaLivro", If(IdLivro50, ""))
        Command40.Parameters.AddWithValue("@CodigoFuncionario", If(IdFunc50, ""))
        Dim Reader40 As OleDb.OleDbDataReader = Command40.ExecuteReader()
        ' The Read result is ignored, so a missing row makes the next line throw, and the
        ' connection stays open.
        Reader40.Read()
        ' Index 0 is the description column and index 1 is the date column, following the SELECT
        ' order.
        Dim Data40 = Reader40(0)
        Dim Descricao40 = Reader40(1)
        ' The result is the first selected column, then a line break, then the second; a NULL
        ' contributes an empty string.
        Dim TextoResultante As String = Data40 & vbNewLine & Descricao40
        Connection40.Close()
        Return TextoResultante

    End Function


    ''' <summary>
    ''' Loads a reduced signature row (times, flags, name) for one employee on one page. The times
    ''' are formatted with ": ", and the vacation flag is taken from Funcionario.
    ''' </summary>
    Public Function BUSCAR_ASSINATURA_DE_UM_FUNCIONÁRIO7777777777777777(ByVal Codigo_Pagina_Livro50 As String, ByVal Codigo_Funcionario50 As String) As FuncionarioAssinante
        Dim FuncAssinante60 As FuncionarioAssinante
        Dim Funcionario60 As New Funcionario(String_de_conexao_local80)
        Dim Connection60 As New OleDb.OleDbConnection
        Dim Command60 As New OleDb.OleDbCommand
        Connection60.ConnectionString = String_de_conexao_local80
        Connection60.Open()
        Dim Condicao60 As String = "F.CodigoFuncionario = A.CodigoFuncionario AND A.CodigoPaginaLivro = ? and A.CodigoFuncionario = ?"
        Dim Colunas60 As String
        Dim Colunas20 As String = "A.CodigoFuncionario, A.Assinatura, CDATE(A.DataRegisto), A.HoraEntrada, A.MinutoEntrada,"
        ' Only 11 columns are selected, so F.Nome is at index 10.
        Dim Colunas30 As String = "A.HoraSaida, A.MinutoSaida, A.UsernameDoAssinante, A.AssinouNaEntrada, A.AssinouNaSaida, F.Nome"
        Colunas60 = Colunas20 & Colunas30

        Dim Tabela60 As String = "tb02AssinaturaFuncionarios as A, tb02Funcionarios as F"
        Dim CommandText As String = "SELECT " & Colunas60 & " FROM " & Tabela60 & " WHERE " & Condicao60 & ""

        Command60.CommandText = CommandText
        Command60.CommandType = CommandType.Text
        Command60.Connection = Connection60
        Command60.Parameters.AddWithValue("@CodigoPaginaLivro", If(Codigo_Pagina_Livro50, ""))
        Command60.Parameters.AddWithValue("@CodigoFuncionario", If(Codigo_Funcionario50, ""))
        Dim Reader As OleDb.OleDbDataReader = Command60.ExecuteReader()
        Dim Pos10 As Integer = 0
        Reader.Read()

        FuncAssinante60 = New FuncionarioAssinante(String_de_conexao_local80)
        Pos10 += 1
        ' GetString and GetDateTime are typed accessors: a NULL or a column of another type throws
        ' instead of converting.
        FuncAssinante60.CodigoFuncionario = Reader.GetString(0)
        FuncAssinante60.Assinatura = Reader.GetString(1)
        FuncAssinante60.DataRegisto = Reader.GetDateTime(2)
        FuncAssinante60.HoraEntrada = Reader(3)
        FuncAssinante60.MinutoEntrada = Reader(4)
        FuncAssinante60.HoraSaida = Reader(5)
        FuncAssinante60.MinutoSaida = Reader(6)
        FuncAssinante60.Username_do_Assinante = Reader(7)
        FuncAssinante60.Assinoua_entrada = Reader(8)
        FuncAssinante60.Assinou_a_saida = Reader(9)

        FuncAssinante60.NomeDoFuncionario = Reader.GetString(10)

        ' The hour and minute strings come from Torvalor.Numeros with length 2, not from
        ' Torvalor.Converter as in the methods above.
        Dim Entrada_hh60 As String = Torvalor.Numeros.CONVERTER_NUMERO_INTEIRO_EM_STRING_E_DEFINIR_O_COMPRIMENTO(FuncAssinante60.HoraEntrada, 2)
        Dim Saida_hh60 As String = Torvalor.Numeros.CONVERTER_NUMERO_INTEIRO_EM_STRING_E_DEFINIR_O_COMPRIMENTO(FuncAssinante60.HoraSaida, 2)

        Dim Entrada_mm60 As String = Torvalor.Numeros.CONVERTER_NUMERO_INTEIRO_EM_STRING_E_DEFINIR_O_COMPRIMENTO(FuncAssinante60.MinutoEntrada, 2)
        Dim Saida_mm60 As String = Torvalor.Numeros.CONVERTER_NUMERO_INTEIRO_EM_STRING_E_DEFINIR_O_COMPRIMENTO(FuncAssinante60.MinutoSaida, 2)

        ' The hour and minute texts are joined with ": ", so "08" and "30" give "08: 30".
        FuncAssinante60.TempoCompletoEntradaTEXTO = Entrada_hh60 & ": " & Entrada_mm60
        FuncAssinante60.TempoCompletoSaidaTEXTO = Saida_hh60 & ": " & Saida_mm60
        ' Vacation is checked for today through Funcionario, and the override only changes the
        ' returned object.
        FuncAssinante60.EstaDeFeria = Funcionario60.ESTE_FUNCIONARIO_ESTA_DE_FERIA_HOJE(FuncAssinante60.CodigoFuncionario, Now.Date.Date)
        If FuncAssinante60.EstaDeFeria = True Then
            FuncAssinante60.Assinatura = "De férias"
        End If

        ' There is no Try block, so an exception before this line leaves the connection open.
        Connection60.Close()
        Return FuncAssinante60
    End Function

End Class
