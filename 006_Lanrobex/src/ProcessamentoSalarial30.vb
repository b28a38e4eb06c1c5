' Reads and writes payroll-run rows in tb02ProcessamentoSalarial over OleDb, and each instance
' also serves as the record that a read fills in. Every method opens its own connection from the
' string given to the constructor. ADICIONAR takes the next Numeracao, derives the run code from
' it, inserts the run and then passes the same code to FuncionarioProcessados30 to add the
' employees. actualizar later writes the totals and marks the run confirmed. LISTAR gets every
' code and reloads each run through BUSCAR_UM_PROCESSAMENTO_SALARIAL, while EXCLUIRDEFINITIVAMENTE
' removes a run together with its rows in tb02MembrosDaFolhaSalarial.
Imports System.Data.OleDb
Imports Torvalor.Buscas

Public Class ProcessamentoSalarial30
#Region "Variaveis"
    ''' <summary>
    ''' Connection string passed on to every instance this class creates, so runs loaded by LISTAR
    ''' or BUSCAR can call the data methods themselves.
    ''' </summary>
    Private Property String_de_conexao_local80 As String
    ''' <summary>
    ''' The read selects no Numeracao column, so this stays 0 on the instances it returns.
    ''' </summary>
    Public Property NumeroOrdem As Integer
    Public Property CodigoProcesso As String
    Public Property DataRegisto As Date
    Public Property Username As String
    Public Property UsuarioMesmo As String
    Public Property AnoFiscal As Integer
    Public Property CodigoMes As Integer
    Public Property Historico As String
    ''' <summary>
    ''' Loaded from ValorTotalProcessado.
    ''' </summary>
    Public Property ValorTotal As Double
    Public Property TotalFuncionarios As Integer
    ''' <summary>
    ''' Filled from the Confirmado column through an implicit conversion, so a Boolean column
    ''' arrives as the text True or False.
    ''' </summary>
    Public Property Confirmado As String
    ''' <summary>
    ''' Loaded from JaFoiPago.
    ''' </summary>
    Public Property FoiPago As Boolean
    Public Property Estado As String
    Public Property Excluido As Boolean
    Public Property Descricao As String
    Public Property LancadoNaTesouraria As Boolean
    Public Property LancadoNaContabilidade As Boolean
    ''' <summary>
    ''' SalarioBase through SalarioTotal are loaded from the Total columns, which ADICIONAR does not
    ''' write, so they hold whatever actualizar last stored.
    ''' </summary>
    Public Property SalarioBase As Double
    Public Property IRT As Double
    Public Property INSS As Double
    Public Property SalarioLiquido As Double
    ''' <summary>
    ''' Loaded from TotalCusto, the column that actualizar fills from its Despesas50 argument.
    ''' </summary>
    Public Property SalarioTotal As Double


#End Region


    ''' <summary>
    ''' Only stores the string; no connection is opened until a method runs.
    ''' </summary>
    Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ''' <summary>
    ''' Loads one run by its code into a new instance. The five field strings are concatenated in
    ''' order, and the column positions 0 to 20 read below depend on that order, so adding or moving
    ''' a field means renumbering the Item reads.
    ''' </summary>
    Function BUSCAR_UM_PROCESSAMENTO_SALARIAL(ByVal IdProcessamento50 As String, ByVal ColectarINSS50 As Boolean) As ProcessamentoSalarial30
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        Dim SelectCampos As String
        Dim SelectCampos1 As String
        Dim SelectCampos2 As String
        Dim SelectCampos3 As String
        Dim SelectCampos4 As String
        SelectCampos = "CodigoProcSalarial, DataRegisto, Username, UsuarioMesmo, "
        SelectCampos1 = "AnoFiscal, CodigoMes, Historico, ValorTotalProcessado,"
        SelectCampos2 = "TotalFuncionarios, Confirmado, JaFoiPago, Estado,"
        SelectCampos3 = "Excluido, Descricao, LancadoNaTesouraria, LancadoNaContabilidade,"
        SelectCampos4 = "TotalSalarioBase, TotalIRT, TotalINSS, TotalSalarioLiquido, TotalCusto"
        Dim SelectCampos_FINAL = SelectCampos + SelectCampos1 + SelectCampos2 + SelectCampos3 + SelectCampos4

        Dim condicao = "CodigoProcSalarial = ?"
        Dim ActualizarTabela As String = "tb02ProcessamentoSalarial"
        Dim SelectExp = "SELECT " & SelectCampos_FINAL & " FROM " & ActualizarTabela & " where " & condicao & ""
        Comando.CommandText = SelectExp
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        ' Nothing is replaced by an empty string so the parameter always has a value.
        Comando.Parameters.AddWithValue("@CodigoProcSalarial", If(IdProcessamento50, ""))
        Try
        Dim Leitor As OleDbDataReader = Comando.ExecuteReader
        ' The result of Read is not checked. When no row matches, the first Item access throws,
        ' and the exception leaves the method after Finally closes the connection.
        Leitor.Read()
        Dim NovoProcessamento As New ProcessamentoSalarial30(String_de_conexao_local80)
        ' Each column is assigned through implicit conversion, so a DBNull in any of them throws
        ' instead of leaving a default value.
        NovoProcessamento.CodigoProcesso = Leitor.Item(0)
        NovoProcessamento.DataRegisto = Leitor.Item(1)
        NovoProcessamento.Username = Leitor.Item(2)
        NovoProcessamento.UsuarioMesmo = Leitor.Item(3)
        NovoProcessamento.AnoFiscal = Leitor.Item(4)
        NovoProcessamento.CodigoMes = Leitor.Item(5)
        NovoProcessamento.Historico = Leitor.Item(6)
        NovoProcessamento.ValorTotal = Leitor.Item(7)
        NovoProcessamento.TotalFuncionarios = Leitor.Item(8)
        NovoProcessamento.Confirmado = Leitor.Item(9)
        NovoProcessamento.FoiPago = Leitor.Item(10)
        NovoProcessamento.Estado = Leitor.Item(11)
        NovoProcessamento.Excluido = Leitor.Item(12)
        NovoProcessamento.Descricao = Leitor.Item(13)
        NovoProcessamento.LancadoNaTesouraria = Leitor.Item(14)
        NovoProcessamento.LancadoNaContabilidade = Leitor.Item(15)
        NovoProcessamento.SalarioBase = Leitor.Item(16)
        NovoProcessamento.IRT = Leitor.Item(17)
        NovoProcessamento.INSS = Leitor.Item(18)
        NovoProcessamento.SalarioLiquido = Leitor.Item(19)
        NovoProcessamento.SalarioTotal = Leitor.Item(20)
        Return NovoProcessamento
        Finally
        ' Runs on both the return and an exception, so the connection is closed even when a column
        ' fails to convert.
        Conexao.Close()
        End Try
    End Function
    ''' <summary>
    ''' Builds the list in two stages: one query gets every CodigoProcSalarial, then each code is
    ''' reloaded through BUSCAR_UM_PROCESSAMENTO_SALARIAL, so N runs cost N+1 queries. No ORDER BY
    ''' is given, so the list follows the order in which the provider returns rows.
    ''' </summary>
    Function LISTAR(ByVal ColectarINSS50 As Boolean) As List(Of ProcessamentoSalarial30)
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        Dim SelectCampos As String
        Dim SelectCampos1 As String
        SelectCampos = "CodigoProcSalarial"
        SelectCampos1 = ""
        Dim SelectExp = "SELECT " & SelectCampos & " FROM tb02ProcessamentoSalarial" & SelectCampos1 & ""
        Comando.CommandText = SelectExp
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Dim Leitor As OleDbDataReader = Comando.ExecuteReader
        Dim Lista As New List(Of ProcessamentoSalarial30)
        Dim IDD As Integer = 1

        Dim _codigodoprocessamento As String
        While (Leitor.Read())
            ' GetString needs the code column to hold text, and a DBNull code throws here.
            _codigodoprocessamento = Leitor.GetString(0)
            Dim NovoProcessamento As New ProcessamentoSalarial30(String_de_conexao_local80)
            ' BUSCAR opens a second connection while this reader is still open, so two connections
            ' are in use for each row.
            NovoProcessamento = BUSCAR_UM_PROCESSAMENTO_SALARIAL(_codigodoprocessamento, ColectarINSS50)
            Lista.Add(NovoProcessamento)
        End While
        Conexao.Close()
        Return Lista
    End Function

    'INSTRUCAO PARA LISTAR OS NOMES/DESCRICAO DOS PROCSSAMENTOS SALARIAIS
    Function LISTAR_NOMES(ByVal AnoEconomico50 As Integer) As List(Of String)
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        Dim SelectCampos As String
        Dim SelectCampos1 As String

        SelectCampos = "Descricao"
        ' The year is an Integer, so it is concatenated as plain digits; for example, 10 gives "
        ' where AnoFiscal = 10".
        SelectCampos1 = " where AnoFiscal = " & AnoEconomico50 & ""

        Dim SelectExp = "SELECT " & SelectCampos & " FROM tb02ProcessamentoSalarial" & SelectCampos1 & ""
        Comando.CommandText = SelectExp
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Dim Leitor As OleDbDataReader = Comando.ExecuteReader
        Dim Lista As New List(Of String)
        Dim IDD As Integer = 1

        Dim _codigodoprocessamento As String
        While (Leitor.Read())
            ' Descriptions are added as they are read, duplicates included. A DBNull description
            ' makes GetString throw.
            _codigodoprocessamento = Leitor.GetString(0)

            Lista.Add(_codigodoprocessamento)
        End While
        Conexao.Close()
        Return Lista
    End Function

    'INSTRUCAO PARA ADICIONAR UM PROCESSAMENTO ARRUMACAO 2
    Function ADICIONAR(ByVal DataRegisto50 As Date, ByVal Descricao50 As String, ByVal Ano50 As Integer, ByVal Mes50 As Integer, ByVal Valor50 As Double, ByVal NumFuncionarios50 As Integer, ByVal Historico50 As String, ByVal Username50 As String, ByVal UsuarioMesmo50 As String, ByVal InssColectavel50 As Boolean, ByVal TipoDeCalculoSalarial50 As String) As String
        'aqui eu crio uma variavel para guardar o id
        Dim NumeracaoMelhorada As Integer
        Dim CodigoProcessoSalarialGerado As String
        'aqui eu preencho essa variavel
        NumeracaoMelhorada = BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb02ProcessamentoSalarial", "Numeracao")

        'To criando o mesmo codigo para tb02processamentoSalarial e Fc03FuncionarioProcessados

        CodigoProcessoSalarialGerado = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(NumeracaoMelhorada, 3)
        'depois eu uso a Id para criar uma nova variavel para JaFoiPago
        Dim JaFoiPago As String = "N"
        Dim ConfirmadoFalse As Boolean = False
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        Dim NovoFuncionarioProcessado As New Funcionario(String_de_conexao_local80)
        Dim SelectCampos As String
        Dim SelectCampos1 As String
        Dim SelectCampos2 As String
        Dim SelectCampos3 As String
        ' The 17 column names here pair by position with the 17 values built below, so both lists
        ' must change together.
        SelectCampos = "Numeracao, CodigoProcSalarial, DataRegisto, Username,"
        SelectCampos1 = " UsuarioMesmo, AnoFiscal, CodigoMes, Historico,"
        SelectCampos2 = "ValorTotalProcessado, TotalFuncionarios, Confirmado, JaFoiPago, "
        SelectCampos3 = "Estado, Excluido, Descricao, LancadoNaTesouraria, LancadoNaContabilidade"
        Dim SelectCampos_FINAL = SelectCampos + SelectCampos1 + SelectCampos2 + SelectCampos3

        Dim ValuesCampos As String
        Dim ValuesCampos1 As String
        Dim ValuesCampos2 As String
        Dim ValuesCampos3 As String
        ' The date is concatenated with VB's default Date-to-String conversion, which follows the
        ' current culture, and is quoted as text for the provider to parse.
        ValuesCampos = "" & NumeracaoMelhorada & ", '" & CodigoProcessoSalarialGerado & "', '" & DataRegisto50 & "', ?,"
        ValuesCampos1 = "?, " & Ano50 & ", " & Mes50 & ", ?, "
        ' Booleans concatenate as the words True or False. The Double is quoted using the current
        ' culture's number format. By position, the two False values go to Confirmado and
        ' JaFoiPago.
        ValuesCampos2 = "'" & Valor50 & "', " & NumFuncionarios50 & ", " & ConfirmadoFalse & ", " & ConfirmadoFalse & ","
        ' By position, the literal 'N' goes to Estado, the ? to Descricao, and the False values to
        ' Excluido, LancadoNaTesouraria and LancadoNaContabilidade.
        ValuesCampos3 = "'" & JaFoiPago & "', " & ConfirmadoFalse & ", ?, " & ConfirmadoFalse & ", " & ConfirmadoFalse & ""
        Dim ValuesCampos_FINAL = ValuesCampos + ValuesCampos1 + ValuesCampos2 + ValuesCampos3

        Dim Selectexp = "INSERT INTO tb02ProcessamentoSalarial (" & SelectCampos_FINAL & ") VALUES (" & ValuesCampos_FINAL & ")"
        Comando.CommandText = Selectexp
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        ' OleDb binds ? placeholders by position, not by name, so these four must be added in the
        ' order Username, UsuarioMesmo, Historico, Descricao, as they appear in the statement.
        Comando.Parameters.AddWithValue("@Username", If(Username50, ""))
        Comando.Parameters.AddWithValue("@UsuarioMesmo", If(UsuarioMesmo50, ""))
        Comando.Parameters.AddWithValue("@Historico", If(Historico50, ""))
        Comando.Parameters.AddWithValue("@Descricao", If(Descricao50, ""))

        'RODAR O FUNCIONARIO PROCESSADO
        Dim Leitor2 As OleDbDataReader
        ' ExecuteReader runs the INSERT, so the run row exists before the employees are added
        ' below.
        Leitor2 = Comando.ExecuteReader
        Dim FuncionarioProcessado As New FuncionarioProcessados30(String_de_conexao_local80)
        'neste caso eu mando o id ja com a numeracao CODIGO UNICO
        Dim variavelDeAjuste = FuncionarioProcessado.ADICIONAR_TODOS_FUNCIONARIOS(CodigoProcessoSalarialGerado, DataRegisto50, Ano50, Mes50, InssColectavel50, TipoDeCalculoSalarial50)

        Conexao.Close()
        ' Returning the code lets the caller reach this run through the other methods, which all
        ' look it up by CodigoProcSalarial.
        Return CodigoProcessoSalarialGerado

    End Function

    'ACTUALIZAR O PROGRAMA ARRUMACAO 3
    Function actualizar(ByVal IdProcess50 As String, ByVal Descricao50 As String, ByVal Ano50 As Integer, ByVal Mes50 As Integer, ByVal Valor50 As Double, ByVal NumFuncionarios50 As Integer, ByVal Historico50 As String, ByVal TotalSalBase50 As Double, ByVal IRT50 As Double, ByVal INSS50 As Double, ByVal Liquido50 As Double, ByVal Despesas50 As Double, ByVal InssColectavel50 As Boolean) As Boolean
        ' Every update marks the run confirmed, because Confirmado is always written as True here.
        Dim Confirmado As Boolean = True
        Dim Resultado As Boolean = True
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        Dim NovoFuncionarioProcessado As New Funcionario(String_de_conexao_local80)

        Dim ActualizarCampos As String
        Dim ActualizarCampos1 As String
        Dim ActualizarCampos2 As String
        Dim ActualizarCampos3 As String
        Dim ActualizarCampos4 As String
        Dim ActualizarCampos_FINAL As String
        Dim Condicao As String
        Dim ValuesCampos_FINAL(0) As String
        Dim _Selectexp As String
        ' Only Historico, Descricao and the code are parameters. The numbers are concatenated into
        ' the text, and the Doubles are quoted in the current culture's format.
        ActualizarCampos = "AnoFiscal = " & Ano50 & ", CodigoMes = " & Mes50 & ", Historico = ?,"
        ActualizarCampos1 = "ValorTotalProcessado = '" & Valor50 & "', TotalFuncionarios = " & NumFuncionarios50 & ","
        ActualizarCampos2 = "Confirmado = " & Confirmado & ", Descricao = ?,"
        ActualizarCampos3 = "TotalSalarioBase = '" & TotalSalBase50 & "', TotalIRT = '" & IRT50 & "', TotalINSS = '" & INSS50 & "',"
        ActualizarCampos4 = "TotalSalarioLiquido = '" & Liquido50 & "', TotalCusto = '" & Despesas50 & "'"
        ActualizarCampos_FINAL = ActualizarCampos + ActualizarCampos1 + ActualizarCampos2 + ActualizarCampos3 + ActualizarCampos4
        Condicao = " WHERE CodigoProcSalarial = ?"
        ValuesCampos_FINAL(0) = "UPDATE tb02ProcessamentoSalarial SET " & ActualizarCampos_FINAL & "" & Condicao & ""
        _Selectexp = String.Concat(ValuesCampos_FINAL)
        Comando.CommandText = _Selectexp
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        ' Parameter order must follow the placeholders: Historico, Descricao, and then the code in
        ' the WHERE clause.
        Comando.Parameters.AddWithValue("@Historico", If(Historico50, ""))
        Comando.Parameters.AddWithValue("@Descricao", If(Descricao50, ""))
        Comando.Parameters.AddWithValue("@CodigoProcSalarial", If(IdProcess50, ""))
        Dim LeitorAfectado As OleDbDataReader
        LeitorAfectado = Comando.ExecuteReader
        Dim Afectados As Integer
        Afectados = LeitorAfectado.RecordsAffected
        Conexao.Close()
        ' Success means exactly one row changed. An unknown code gives 0 and returns False.
        If (Afectados = 1) Then
            Return True
        Else

            Return False
        End If
    End Function

    'INSTRUCCAO PARA EXCLUIR DEFINITIVAMENTE ARRUMACAO 4
    Function EXCLUIRDEFINITIVAMENTE(ByVal CodigoProcessamento50 As String) As Boolean
        ' The matching row of tb02ProcessamentoSalarial is deleted with its members, so a later run
        ' given the same code does not count them again; True is returned only when exactly one
        ' run row went.
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        Dim SelectExp = "DELETE FROM tb02ProcessamentoSalarial WHERE CodigoProcSalarial = ?"
        Comando.CommandText = SelectExp
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("@CodigoProcSalarial", If(CodigoProcessamento50, ""))
        Dim Leitor As OleDbDataReader = Comando.ExecuteReader
        Dim Afectados As Integer
        Afectados = Leitor.RecordsAffected
        ' The reader must be closed before the same command and connection run the second DELETE.
        Leitor.Close()
        ' The existing parameter stays in the collection and binds to this statement's ?. Member
        ' rows with the same code are removed whether or not a run row was found.
        Comando.CommandText = "DELETE FROM tb02MembrosDaFolhaSalarial WHERE CodigoProcSalarial = ?"
        Comando.ExecuteNonQuery()
        Conexao.Close()
        If (Afectados = 1) Then
            Return True
        Else
            Return False
        End If
    End Function
    'instrução para o JaExisteUmProcessamentoNesteMes
    Function JA_EXISTE_UM_PROCESSAMENTO_NESTE_MES(ByVal Ano50 As Integer, ByVal Mes50 As Integer) As Boolean
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        Dim condicao As String
        ' Year and month are Integers concatenated as digits; for example, 10 and 3 give
        ' "AnoFiscal = 10 and CodigoMes = 3".
        condicao = "AnoFiscal = " & Ano50 & " and CodigoMes = " & Mes50 & ""
        Dim SelectExp = "SELECT COUNT(CodigoProcSalarial) FROM tb02ProcessamentoSalarial WHERE " & condicao & ""
        Comando.CommandText = SelectExp
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Dim Leitor As OleDbDataReader = Comando.ExecuteReader
        Leitor.Read()
        Dim NumeroDeProcess As Integer
        NumeroDeProcess = (Leitor.GetInt32(0))
        Conexao.Close()
        ' Any count above zero returns True, including when more than one run exists for the
        ' month.
        If (NumeroDeProcess > 0) Then
            Return True
        Else
            Return False
        End If
    End Function
End Class
