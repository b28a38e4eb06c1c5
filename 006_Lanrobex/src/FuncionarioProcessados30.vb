' Reads and writes the rows of a payroll run in tb02MembrosDaFolhaSalarial, each row keyed by
' CodigoProcSalarial plus CodigoFuncionario. An instance holds only a connection string, and the
' query methods return fresh instances as result objects. ADICIONAR_TODOS_FUNCIONARIOS passes each
' salaried employee code to ADICIONAR_UM_FUNCIONARIO, which takes figures from a CalculoSalarial
' object and inserts one row. LISTAR_FUNCIONARIOS_DESTE_PROCESSAMENTO reads the codes of a run and
' calls BUSCAR_FUNCIONARIOS_DO_PROCESSAMENTO once per code to load the row and merge in name,
' function and category. EXECLUIR_OU_RESTAURAR sets the Excluido flag of one row.
Imports System.Data.OleDb
Public Class FuncionarioProcessados30

    Property CodigoProcessamento As String
    Property CodigoFuncionario As String
    Property CodigoCategoria As String
    Property CodigoFuncao As String

    Property NomeFuncionario As String
    Property NomeCategoria As String
    Property NomeFuncao As String

    Property SalarioHora As Double
    Property HorasTrabalhadas As Double
    Property SalarioDia As Double
    Property DiasTrabalhados As Integer
    Property SalarioBasePadrao As Double
    ''' <summary>
    ''' Filled from the SalarioBase column, not from a column of this name; SalarioBasePadrao has
    ''' its own column.
    ''' </summary>
    Property SalarioBaseReal As Double


    Property ValorIRT As Double
    Property ValorInssFuncionario As Double
    Property ValorInssEmpresa As Double
    ''' <summary>
    ''' Not stored in the table: BUSCAR_FUNCIONARIOS_DO_PROCESSAMENTO computes it as the company
    ''' share plus the employee share.
    ''' </summary>
    Property ValorInssTotal As Double
    Property DescontoPorFaltas As Double
    Property OutrosDescontos As Double
    Property TotalDescontos As Double


    Property NumerodeFaltas As Integer
    Property NumerodeFaltasJustificadas As Integer
    Property NumerodeFaltasInjustificadas As Integer
    Property TaxaHoraExtra As Double
    Property HorasExtrasTrabalhadas As Integer

    Property SubssidioHoraExtra As Double
    Property SubssidioFuncao As Double
    Property OutrosAumentos As Double
    Property TotalAumentos As Double

    ''' <summary>
    ''' Declared Integer, so a fractional value read into it goes through VB's implicit conversion,
    ''' which rounds to the nearest whole number with halves going to even; for example, 1234.5
    ''' becomes 1234.
    ''' </summary>
    Property SalarioLiquido As Integer
    ''' <summary>
    ''' Mirrors the Excluido column, which EXECLUIR_OU_RESTAURAR updates and
    ''' ADICIONAR_UM_FUNCIONARIO seeds from the employee's salary state.
    ''' </summary>
    Property Excluido As Boolean

    Property DespesaTotal As Double


    ''' <summary>
    ''' Each method opens its own OleDbConnection with this string and passes it to every helper
    ''' object and result instance it creates.
    ''' </summary>
    Private Property String_de_conexao_local80 As String
 

    ''' <summary>
    ''' Only stores the string; no connection is opened until a method runs.
    ''' </summary>
    Public Sub New(String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ''' <summary>
    ''' Loads the single row for the run and employee pair, then fills in names and codes from
    ''' Busca_um_Funcionario_por_Codigo1, passing the INSS flag and calculation type through
    ''' unchanged. A matching row must exist with non-null columns: Read's result is not checked,
    ''' and reading a column with no current row, or assigning DBNull to a typed property, throws.
    ''' Me is left unchanged.
    ''' </summary>
    Public Function BUSCAR_FUNCIONARIOS_DO_PROCESSAMENTO(IdProcessamento50 As String, IdFuncionario80 As String, ColectarINSS50 As Boolean, TipoDeCalculoSalarial50 As String) As FuncionarioProcessados30
        Dim cmd As OleDbCommand = New OleDbCommand()
        Dim conn As OleDbConnection = New OleDbConnection()
        conn.ConnectionString = String_de_conexao_local80
        ' Open happens before Try, so the Finally below closes the connection whenever any later
        ' step throws.
        conn.Open()
        Try


        ' The pieces end in commas so that joining them gives one valid column list. The order of
        ' this list fixes the reader indexes used below.
        Dim Selectcmds1 As String = "M.CodigoProcSalarial, M.CodigoFuncionario, M.SalarioHora, M.SalarioDia,"
        Dim Selectcmds2 As String = "M.SalarioBase, M.TotalFaltas, M.TotalFaltasJustificadas, M.TotalFaltasInjustificadas,"
        Dim Selectcmds3 As String = "M.HorasTrabalhadas, M.TaxaHoraExtra, M.TotalHorasExtras, M.OutrosDescontos,"
        Dim Selectcmds4 As String = "M.SubssidioDaFuncao, M.OutrosAumentos, M.SalarioLiquido, M.ValorIRT,"
        Dim SelectcmdesExt1 As String = "M.ValorInssFuncionario, M.ValorInssEmpresa, M.Excluido, SalarioAntecipado, SubssidioExtraordinario, Genero,"
        Dim SelectcmdesExt2 As String = "M.MinutosTrabalhados, M.MinutosDisperdicados, M.MinutosDeTrabalhoPadrao, SalarioBasePadrao"

        Dim Selectcmds As String = Selectcmds1 + Selectcmds2 + Selectcmds3 + Selectcmds4 + SelectcmdesExt1 + SelectcmdesExt2



        Dim Paragrafo1 As String = "M.CodigoProcSalarial = ? and M.CodigoFuncionario = ?"
        Dim tabelas As String = "tb02MembrosDaFolhaSalarial as M"

        Dim seleccoes As String = "SELECT " + Selectcmds + " FROM " + tabelas + " where " + Paragrafo1 + ""
        cmd.CommandText = seleccoes
        cmd.CommandType = System.Data.CommandType.Text
        cmd.Connection = conn
        ' OleDb binds parameters by position and ignores the "?" names, so these must be added in
        ' placeholder order: run first, then employee. Nothing becomes "" so that AddWithValue
        ' always gets a value.
        cmd.Parameters.AddWithValue("?", If(IdProcessamento50, ""))
        cmd.Parameters.AddWithValue("?", If(IdFuncionario80, ""))
        Dim reader As OleDbDataReader = cmd.ExecuteReader()
        reader.Read()


        Dim Resultado As New FuncionarioProcessados30(String_de_conexao_local80)
        Resultado.CodigoProcessamento = reader(0)
        Resultado.CodigoFuncionario = reader(1)
        Resultado.SalarioHora = reader(2)
        Resultado.SalarioDia = reader(3)
        Resultado.SalarioBaseReal = reader(4)
        Resultado.NumerodeFaltas = reader(5)
        Resultado.NumerodeFaltasJustificadas = reader(6)
        Resultado.NumerodeFaltasInjustificadas = reader(7)
        Resultado.HorasTrabalhadas = reader(8)
        Resultado.HorasExtrasTrabalhadas = reader(9)
        Resultado.TaxaHoraExtra = reader(10)
        Resultado.OutrosDescontos = reader(11)
        Resultado.SubssidioFuncao = reader(12)
        Resultado.OutrosAumentos = reader(13)
        Resultado.SalarioLiquido = reader(14)
        Resultado.ValorIRT = reader(15)
        Resultado.ValorInssFuncionario = reader(16)
        Resultado.ValorInssEmpresa = reader(17)
        Resultado.Excluido = reader(18)


        Dim SalarioAntecipado As Double = reader(19)
        Dim SalarioExtraordinario As Double = reader(20)
        Dim Genero As String = reader(21)

        Dim MinutosTrabalhados As Double = reader(22)
        Dim MinutosDisperdicados As Double = reader(23)
        Dim MinutosDeTrabalhoPadrao As Double = reader(24)


        ' Index 25 is the last column, SalarioBasePadrao.
        Resultado.SalarioBasePadrao = reader(25)


        Dim E_funcionarios As New Funcionario(String_de_conexao_local80)
        Dim FuncionarioEcontrado As New Funcionario(String_de_conexao_local80)

        ' The lookup uses the code read from the row, which equals IdFuncionario80 because of the
        ' WHERE clause.
        FuncionarioEcontrado = E_funcionarios.Busca_um_Funcionario_por_Codigo1(Resultado.CodigoFuncionario, ColectarINSS50, TipoDeCalculoSalarial50)


        Resultado.NomeFuncionario = FuncionarioEcontrado.Nome
        Resultado.NomeFuncao = FuncionarioEcontrado.FUNCAO
        Resultado.CodigoFuncao = FuncionarioEcontrado.CodigoFuncao
        Resultado.NomeCategoria = FuncionarioEcontrado.CATEGORIA
        Resultado.CodigoCategoria = FuncionarioEcontrado.CodigoCategoria


        ' This must be set before DespesaTotal, which adds it. For example, 3000 from the employee
        ' plus 8000 from the company gives 11000.
        Resultado.ValorInssTotal = Resultado.ValorInssEmpresa + Resultado.ValorInssFuncionario
        ' The sum uses the company and the employee shares. For example, net 100000 + IRT 8000 +
        ' employee INSS 3000 + company INSS 8000 gives 119000.
        Resultado.DespesaTotal = Resultado.SalarioLiquido + Resultado.ValorIRT + Resultado.ValorInssTotal

        ' The return sits inside Try, so Finally closes the connection before the caller receives
        ' the object.
        Return Resultado
        Finally
            conn.Close()
        End Try
    End Function


    ''' <summary>
    ''' Inserts one payroll row for an employee in run IdProcessamento50. Employee details come from
    ''' Busca_um_Funcionario_por_Codigo1, and money, absence and minute figures come from
    ''' CRIAR_UM_CALCULO_SALARIAL1 for Mes50 and Ano50, with the same INSS flag and calculation type
    ''' given to both. It returns the new Numeracao as a string, which ADICIONAR_TODOS_FUNCIONARIOS
    ''' counts as success when it is non-empty.
    ''' </summary>
    Public Function ADICIONAR_UM_FUNCIONARIO(IdProcessamento50 As String, CodigoFuncionario50 As String, Ano50 As Integer, Mes50 As Integer, Colectar_INSS50 As Boolean, TipoDeCalculoSalarial50 As String) As String
        Dim E_funcionario As New Funcionario(String_de_conexao_local80)
        Dim Funcionario_recuperado As New Funcionario(String_de_conexao_local80)

        Funcionario_recuperado = E_funcionario.Busca_um_Funcionario_por_Codigo1(CodigoFuncionario50, Colectar_INSS50, TipoDeCalculoSalarial50)

        Dim Ecalculo_salarial = New CalculoSalarial(String_de_conexao_local80)
        Dim Calculo_salarial As New CalculoSalarial(String_de_conexao_local80)

        Calculo_salarial = Ecalculo_salarial.CRIAR_UM_CALCULO_SALARIAL1(CodigoFuncionario50, Mes50, Ano50, Colectar_INSS50, TipoDeCalculoSalarial50)
        ' Compares case-insensitively through UCase, and the result is written to the Excluido
        ' column. For example, "Folga" becomes "FOLGA" and gives True, so the new row starts
        ' excluded, while "regular" gives False.
        Dim estadoFolga As Boolean = (UCase(Funcionario_recuperado.EstadoSalarial) <> "NORMAL" And UCase(Funcionario_recuperado.EstadoSalarial) <> "REGULAR")

        Dim NovaNumeracao As Integer
        Dim Sequencia As String
        Dim SequenciaActiva As Boolean
        Dim Faltas_totais, Faltas_justificadas, Faltas_Injustificadas, HorasTrabalhoDia, Numero_de_Horas_Extras As Integer
        Dim Achor1 As String
        Dim Salario_por_Hora, SalarioDia, SalarioBasePadrao, SalarioBaseReal, Taxa_De_hora_extra As Double
        Dim SalarioDispTax100, SalarioFuncao, SalarioLiquido, Salario_extraordinario, IRT As Double
        Dim INSS3, INSS8 As Double

        Salario_por_Hora = Calculo_salarial.Salario_por_Hora
        SalarioDia = Calculo_salarial.SalarioDIA
        SalarioBasePadrao = Calculo_salarial.SalarioBasePadrao
        SalarioBaseReal = Calculo_salarial.SalarioBaseReal
        Faltas_totais = Calculo_salarial.FaltasTotais1
        Faltas_justificadas = Calculo_salarial.FaltasJustificadas
        Faltas_Injustificadas = Calculo_salarial.FaltasInjustificadas
        HorasTrabalhoDia = Calculo_salarial.HorasTrabalhoDia
        Numero_de_Horas_Extras = Calculo_salarial.Numero_de_Horas_Extras
        Taxa_De_hora_extra = Calculo_salarial.Taxa_De_hora_extra
        ' These two zeros go into OutrosDescontos and OutrosAumentos, so each inserted row starts
        ' with nothing in those columns.
        Salario_extraordinario = 0
        SalarioDispTax100 = 0
        SalarioFuncao = Calculo_salarial.SalarioFuncao
        SalarioLiquido = Calculo_salarial.SalarioLiquido
        IRT = Calculo_salarial.IRT
        INSS3 = Calculo_salarial.INSS3
        INSS8 = Calculo_salarial.INSS8

        ' The new row's Numeracao comes from Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO, called with
        ' this table and column name.
        NovaNumeracao = Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb02MembrosDaFolhaSalarial", "Numeracao")

        ' Achor1 is the method's return value: the number converted to a string by the helper,
        ' with 3 given as the length.
        Achor1 = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(NovaNumeracao, 3)

        Sequencia = "N"
        SequenciaActiva = False
        ' The connection opens only after both helper calculations have finished, so it is held
        ' just for the insert.
        Dim conn As OleDbConnection = New OleDbConnection()
        Dim cmd As OleDbCommand = New OleDbCommand()
        conn.ConnectionString = String_de_conexao_local80
        conn.Open()
        Try
        Dim e_funcionario_cujo_salario_processou As New Funcionario(String_de_conexao_local80)


        Dim CamposCmds As String
        Dim CmdsSequenciaABCcmos As String
        Dim MasterCMDS As String

        ' 38 column names; the VALUES list built below must supply exactly 38 items in the same
        ' order.
        Dim Cmds1 As String = "Numeracao, CodigoProcSalarial, CodigoFuncionario, SalarioHora,"
        Dim Cmds2 As String = "SalarioDia, SalarioBase, TotalFaltas, TotalFaltasJustificadas,"
        Dim Cmds3 As String = "TotalFaltasInjustificadas, HorasTrabalhadas, TaxaHoraExtra, TotalHorasExtras,"
        Dim Cmds4 As String = "OutrosDescontos, SubssidioDaFuncao, OutrosAumentos, SalarioLiquido,"
        Dim Cmds5 As String = "ValorIRT, ValorInssFuncionario, ValorInssEmpresa,"
        Dim Cmds6 As String = "NomeFuncionario, NomeFuncao, NomeCategoria, CodigoBanco,"
        Dim Cmds7 As String = "ApelidoBanco, NomeBanco, NumeroDeConta, Ibam,"
        Dim Cmds8 As String = "DescontoPorFaltas, DiasPorMes, SubssidioDescontavel, SubssidiosNaoDescontavel, MateriaColectavel, Excluido, Genero,"
        Dim Cmds9 As String = "MinutosTrabalhados, MinutosDisperdicados, MinutosDeTrabalhoPadrao, SalarioBasePadrao"
        CamposCmds = Cmds1 + Cmds2 + Cmds3 + Cmds4 + Cmds5 + Cmds6 + Cmds7 + Cmds8 + Cmds9


        ' Numbers are spliced into the SQL text and the employee's text fields go through "?"
        ' placeholders, 11 of them in all. The & operator turns Doubles into text in the current
        ' culture's format, and money values are wrapped in quotes.
        CmdsSequenciaABCcmos = "" & NovaNumeracao & ", ?, ?, '" & Salario_por_Hora & "',"
        CmdsSequenciaABCcmos = CmdsSequenciaABCcmos & "'" & SalarioDia & "', '" & SalarioBaseReal & "', " & Faltas_totais & ", " & Faltas_justificadas & ","
        CmdsSequenciaABCcmos = CmdsSequenciaABCcmos & "" & Faltas_Injustificadas & ", " & HorasTrabalhoDia & ", '" & Taxa_De_hora_extra & "', " & Numero_de_Horas_Extras & ","
        CmdsSequenciaABCcmos = CmdsSequenciaABCcmos & "'" & Salario_extraordinario & "', '" & SalarioFuncao & "', '" & SalarioDispTax100 & "', '" & SalarioLiquido & "',"
        CmdsSequenciaABCcmos = CmdsSequenciaABCcmos & "'" & IRT & "', '" & INSS3 & "', '" & INSS8 & "',"
        CmdsSequenciaABCcmos = CmdsSequenciaABCcmos & "?, ?, ?, ?,"
        CmdsSequenciaABCcmos = CmdsSequenciaABCcmos & "?, ?, ?, ?,"
        ' estadoFolga is concatenated as the text True or False into the Excluido position. The
        ' single "?" here is Genero, the last parameter bound.
        CmdsSequenciaABCcmos = CmdsSequenciaABCcmos & "'" & Calculo_salarial.DescontoPorFaltas & "', " & Calculo_salarial.DiasTrabalhoMes & ", '" & Calculo_salarial.Subssidio_Descontavel & "','" & Calculo_salarial.SubssidioNaoDescontavel & "', '" & Calculo_salarial.MateriaColectavel & "', " & estadoFolga & ", ?,"
        CmdsSequenciaABCcmos = CmdsSequenciaABCcmos & "" & Calculo_salarial.MinutosTrabalhadosMES & ", " & Calculo_salarial.MinutosDisperdicadosMES & ", " & Calculo_salarial.MinutosDeTrabalhoPadraoMES & ", '" & SalarioBasePadrao & "'"

        MasterCMDS = "INSERT INTO tb02MembrosDaFolhaSalarial (" + CamposCmds + ") VALUES (" + CmdsSequenciaABCcmos + ")"

        cmd.CommandText = MasterCMDS
        cmd.CommandType = System.Data.CommandType.Text
        cmd.Connection = conn
        ' The bind order follows the placeholders: run, employee, then the eight name, function,
        ' category and bank fields in the order of NomeFuncionario through Ibam, and finally
        ' Genero. Nothing becomes "".
        cmd.Parameters.AddWithValue("?", If(IdProcessamento50, ""))
        cmd.Parameters.AddWithValue("?", If(CodigoFuncionario50, ""))
        cmd.Parameters.AddWithValue("?", If(Funcionario_recuperado.Nome, ""))
        cmd.Parameters.AddWithValue("?", If(Funcionario_recuperado.FUNCAO, ""))
        cmd.Parameters.AddWithValue("?", If(Funcionario_recuperado.CATEGORIA, ""))
        cmd.Parameters.AddWithValue("?", If(Funcionario_recuperado.Codigo_do_Banco, ""))
        cmd.Parameters.AddWithValue("?", If(Funcionario_recuperado.Apelido_do_Banco, ""))
        cmd.Parameters.AddWithValue("?", If(Funcionario_recuperado.Nome_do_Banco, ""))
        cmd.Parameters.AddWithValue("?", If(Funcionario_recuperado.NumeroDeContaBancaria, ""))
        cmd.Parameters.AddWithValue("?", If(Funcionario_recuperado.IBAN1, ""))
        cmd.Parameters.AddWithValue("?", If(Funcionario_recuperado.Genero, ""))
        ' The INSERT runs here. If it throws, Finally closes the connection and the exception
        ' reaches the caller, so Achor1 is not returned.
        Dim reader As OleDbDataReader = cmd.ExecuteReader()


        Finally
            conn.Close()
        End Try
        ' Reached only after the insert succeeded.
        Return Achor1
    End Function

    ''' <summary>
    ''' Calls ADICIONAR_UM_FUNCIONARIO once for each code from
    ''' LISTA_DE_CODIGOS_DE_TODOS_FUNCIONARIOS_ASSALARIADOS and returns how many calls gave a
    ''' non-empty string. For example, 5 codes that are all inserted return 5. An exception on any
    ''' code stops the loop and propagates, and the rows already inserted stay in the table.
    ''' </summary>
    Public Function ADICIONAR_TODOS_FUNCIONARIOS(IdpProcessamento50 As String, Data_Actual50 As Date, Ano50 As Integer, Mes50 As Integer, ColectarINSS50 As Boolean, TipoDeCalculoSalarial50 As String) As Integer
        Dim E_funcionario As New Funcionario(String_de_conexao_local80)

        Dim Numero_de_Linhas_Alteradas, Contador_de_Funcionario_processados As Integer
        Dim EstadoFOL As Boolean
        Dim ListaFUNcionarios As New List(Of String)
        Numero_de_Linhas_Alteradas = 0
        Contador_de_Funcionario_processados = 0
        EstadoFOL = False
        ListaFUNcionarios = E_funcionario.LISTA_DE_CODIGOS_DE_TODOS_FUNCIONARIOS_ASSALARIADOS()

        Dim Contador_de_Funcionario_a_processar = 0
        For Each Item As String In ListaFUNcionarios
            Dim Codigos As String
            Codigos = ADICIONAR_UM_FUNCIONARIO(IdpProcessamento50, Item, Ano50, Mes50, ColectarINSS50, TipoDeCalculoSalarial50)
            If Codigos.Length > 0 Then
                Contador_de_Funcionario_processados = Contador_de_Funcionario_processados + 1
            End If
        Next
        Return Contador_de_Funcionario_processados
    End Function


    ''' <summary>
    ''' Reads the run's employee codes sorted by NomeFuncionario and builds each full object through
    ''' BUSCAR_FUNCIONARIOS_DO_PROCESSAMENTO. That method opens a second connection per row while
    ''' this reader is still open. The list keeps the name order, and a run with no rows gives an
    ''' empty list.
    ''' </summary>
    Public Function LISTAR_FUNCIONARIOS_DESTE_PROCESSAMENTO(IdProcessamento50 As String, ColectarINSS50 As Boolean, TipoDeCalculoSalarial50 As String) As List(Of FuncionarioProcessados30)
        Dim cmd As OleDbCommand = New OleDbCommand()
        Dim conn As OleDbConnection = New OleDbConnection()
        conn.ConnectionString = String_de_conexao_local80
        conn.Open()
        Try

        Dim Selectcmds As String = "CodigoFuncionario"
        Dim Paragrafo1 As String = "CodigoProcSalarial = ?"
        Dim Order_by As String = " ORDER BY NomeFuncionario Asc"
        Dim seleccoes As String = "SELECT " + Selectcmds + " FROM tb02MembrosDaFolhaSalarial where " + Paragrafo1 + "" + Order_by + ""
        cmd.CommandText = seleccoes
        cmd.CommandType = System.Data.CommandType.Text
        cmd.Connection = conn
        cmd.Parameters.AddWithValue("?", If(IdProcessamento50, ""))
        Dim reader As OleDbDataReader = cmd.ExecuteReader()
        Dim Lista As New List(Of FuncionarioProcessados30)
        Dim CT As Integer = 1
        Dim IdFuncionario80 As String

        Dim Associado30 As FuncionarioProcessados30

        While reader.Read
            ' GetString needs a non-null text value in CodigoFuncionario.
            IdFuncionario80 = reader.GetString(0)

            Associado30 = New FuncionarioProcessados30(String_de_conexao_local80)
            Associado30 = BUSCAR_FUNCIONARIOS_DO_PROCESSAMENTO(IdProcessamento50, IdFuncionario80, ColectarINSS50, TipoDeCalculoSalarial50)
            Lista.Add(Associado30)
        End While
        Return Lista
        Finally
            conn.Close()
        End Try
    End Function

    ''' <summary>
    ''' Sets Excluido to ExcluirMesmo50 for one run and employee pair: True excludes the row and
    ''' False restores it. It returns True only when exactly one row changed, so a missing pair
    ''' gives False, and so would two rows sharing the pair.
    ''' </summary>
    Public Function EXECLUIR_OU_RESTAURAR(IdPrecessamento50 As String, IdFuncionario50 As String, ExcluirMesmo50 As Boolean) As Boolean

        Dim cmd1 As OleDbCommand = New OleDbCommand()
        Dim conn1 As OleDbConnection = New OleDbConnection()
        conn1.ConnectionString = String_de_conexao_local80
        conn1.Open()
        Dim Parametro1, Cmds1 As String

        Parametro1 = " WHERE CodigoProcSalarial = ? and CodigoFuncionario = ?"
        ' The Boolean is concatenated as the text True or False.
        Cmds1 = "UPDATE tb02MembrosDaFolhaSalarial SET Excluido = " & ExcluirMesmo50 & "" & Parametro1 & ""
        cmd1.CommandText = Cmds1
        cmd1.CommandType = System.Data.CommandType.Text
        cmd1.Connection = conn1
        cmd1.Parameters.AddWithValue("?", If(IdPrecessamento50, ""))
        cmd1.Parameters.AddWithValue("?", If(IdFuncionario50, ""))
        Dim reader1 As OleDbDataReader = cmd1.ExecuteReader()
        ' For an UPDATE run through ExecuteReader, RecordsAffected gives the number of rows
        ' changed.
        Dim achador As Integer = reader1.RecordsAffected
        conn1.Close()
        If achador = 1 Then
            Return True
        Else
            Return False
        End If
    End Function

End Class
