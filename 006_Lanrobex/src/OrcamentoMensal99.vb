' Reads and writes monthly budget rows in the OleDb table tb08orcamentosMensais, and each
' OrcamentoMensal99 instance carries both one budget's values and the connection string its
' methods use. Every method opens its own connection from that string, runs one command and closes
' it, so calls need no set order. Listing reads only codes and then calls BUSCAR_UMA_VENDA once
' per code to load each full row. Creating a budget inserts the row and then asks
' RubricaDoOrcamento99 to add its rubrics. Planned totals can later be recomputed from
' tb08RubricasDoOrcamento through BUSCAR_RECEITA_OU_DESPESA_PREVISTA_TOTAL and
' AUTO_ACTUALIZAR_VALOR_PREVISTO11.
Imports System.Data.OleDb

Public Class OrcamentoMensal99

    Public Property NumeroOrdem As Integer

    Public Property CodigoOrcamento As String

    Public Property Descricao As String

    Public Property ReceitasPrevistas As Double

    Public Property ReceitasReais As Double

    Public Property DespesasPrevistas As Double

    Public Property DespesasReais As Double

    Public Property CodigoMes As Integer

    Public Property AnoFiscal As Integer

    Public Property NomeMes As String

    Public Property NomeDeUsuarioAbertura As String

    Public Property NomeDeUsuarioFecho As String

    ''' <summary>
    ''' Filled from the SaldoDoOrcamento column by BUSCAR_UMA_VENDA; the property name is spelled
    ''' differently from the column.
    ''' </summary>
    Public Property SaldoDoOrcemento As Double

    Public Property EstaConcluido As Boolean

    Public Property DataRegisto As Date

    ''' <summary>
    ''' New budgets are inserted with this set to the insertion date, not left empty, so it holds a
    ''' date even before the budget is closed.
    ''' </summary>
    Public Property DataConclusao As Date

    Public Property EstadoPT As String

    ''' <summary>
    ''' Each method opens its own connection from this string. Instances built by BUSCAR_UMA_VENDA
    ''' get the same string, so the objects it returns can call these methods too.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    Public Sub New(ByVal String_de_conexao_local50 As String)


        Me.String_de_conexao_local80 = String_de_conexao_local50

    End Sub

    ''' <summary>
    ''' Loads one budget by its code. The reader's columns are taken by position, so the select list
    ''' and the indices below must stay in the same order.
    ''' </summary>
    Public Function BUSCAR_UMA_VENDA(ByVal CodigoOrcamento50 As String) As OrcamentoMensal99
        Dim ConexaoBaseL10 As New OleDbConnection
        Dim ComandoL10 As New OleDbCommand

        ConexaoBaseL10.ConnectionString = Me.String_de_conexao_local80
        ConexaoBaseL10.Open()

        ' Column order here fixes the indices 0 to 12 read below; inserting or moving a field
        ' shifts every later index.
        Dim FrasePt0_0 As String = "AnoFiscal, CodigoMes, DataRegistoDiario, UsernameAbertura,"
        Dim FrasePt0_1 As String = "UsernameFechamento, ReceitasPrevistas, ReceitasRealizadas, DespesasPrevistas,"
        Dim FrasePt0_2 As String = "DespesasRealizadas, SaldoDoOrcamento, OrcamentoConcluido, DataConclusao,"
        Dim FrasePt0_3 As String = "Descricao"
        Dim ListaDeCampos As String = FrasePt0_0 & FrasePt0_1 & FrasePt0_2 & FrasePt0_3

        Dim FrasePt1 As String = " WHERE CodigoOrcamento = ?"
        Dim ComandoDeBuscaL10 As String = "SELECT " & ListaDeCampos & " FROM tb08orcamentosMensais" & FrasePt1 & ""
        ComandoL10.CommandText = ComandoDeBuscaL10
        ComandoL10.CommandType = CommandType.Text
        ComandoL10.Connection = ConexaoBaseL10
        ' OleDb binds "?" placeholders by position, not by name. A Nothing code becomes an empty
        ' string, which is then looked up like any other code.
        ComandoL10.Parameters.AddWithValue("?", If(CodigoOrcamento50, ""))

        Try
        Dim TratorDeLeituraL10 As OleDbDataReader = ComandoL10.ExecuteReader()
        ' The result of Read is not checked. When no row matches, the first column access throws,
        ' and the Finally block still closes the connection. A DBNull in any column also throws in
        ' its CStr, CDbl, CDate or CBool conversion.
        TratorDeLeituraL10.Read()

        ' The returned object is a new instance, not Me, and shares only the connection string
        ' with the caller.
        Dim OrcamentoL10 As New OrcamentoMensal99(Me.String_de_conexao_local80)
        OrcamentoL10.CodigoOrcamento = CodigoOrcamento50
        OrcamentoL10.AnoFiscal = CInt(TratorDeLeituraL10(0))
        OrcamentoL10.CodigoMes = CInt(TratorDeLeituraL10(1))
        OrcamentoL10.DataRegisto = CDate(TratorDeLeituraL10(2))
        OrcamentoL10.NomeDeUsuarioAbertura = CStr(TratorDeLeituraL10(3))
        OrcamentoL10.NomeDeUsuarioFecho = CStr(TratorDeLeituraL10(4))
        OrcamentoL10.ReceitasPrevistas = CDbl(TratorDeLeituraL10(5))
        OrcamentoL10.ReceitasReais = CDbl(TratorDeLeituraL10(6))
        OrcamentoL10.DespesasPrevistas = CDbl(TratorDeLeituraL10(7))
        OrcamentoL10.DespesasReais = CDbl(TratorDeLeituraL10(8))
        OrcamentoL10.SaldoDoOrcemento = CDbl(TratorDeLeituraL10(9))
        OrcamentoL10.EstaConcluido = CBool(TratorDeLeituraL10(10))
        OrcamentoL10.DataConclusao = CDate(TratorDeLeituraL10(11))
        OrcamentoL10.Descricao = CStr(TratorDeLeituraL10(12))

        ' NomeMes has no column in the query; it is filled from CodigoMes through
        ' Torvalor.Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO.
        OrcamentoL10.NomeMes = Torvalor.Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(OrcamentoL10.CodigoMes)

        Return OrcamentoL10
        Finally
            ConexaoBaseL10.Close()
        End Try
    End Function

    ''' <summary>
    ''' Returns the budgets of a year, or of one month of that year, that are not marked Excluido.
    ''' Each entry is fully loaded through BUSCAR_UMA_VENDA.
    ''' </summary>
    Public Function LISTAR_TODOS_GASTOS(ByVal Operacao50 As String, ByVal Ano50 As Integer, ByVal Mes50 As Integer) As List(Of OrcamentoMensal99)

        ' A budget holds both its receipts and its expenses and the table has no Operacao column,
        ' so Operacao50 narrows nothing: the year, the month and Excluido do.
        Dim FraseDoMesL1 As String = "(G.AnoFiscal = " & Ano50 & " AND G.CodigoMes = " & Mes50 & ")"
        ' For example, Mes50 = 5 gives "(G.AnoFiscal = <year> AND G.CodigoMes = 5)", while Mes50 =
        ' 0 drops the month test and keeps only the year.
        If Mes50 = 0 Then
            FraseDoMesL1 = "G.AnoFiscal = " & Ano50 & ""
        End If 'Se tiver zero eh porque quer mostrar tudo no ano, senao filtra pelo mes especifico

        Dim SufixoAgl As String = " AND " & FraseDoMesL1

        Dim ConexaoBaseL10 As New OleDbConnection
        Dim ComandoL10 As New OleDbCommand
        ConexaoBaseL10.ConnectionString = Me.String_de_conexao_local80
        ConexaoBaseL10.Open()
        Dim ListaDeCamposAmostrar As String = "G.CodigoOrcamento"
        ' Rows soft-deleted by EXCLUIR_PARA_RECICLAGEM1 drop out of this list here, but
        ' BUSCAR_UMA_VENDA still loads them by code.
        Dim FrasePt1 As String = " WHERE G.Excluido = False" & SufixoAgl & ""
        Dim ComandoDeBuscaL10 As String = "SELECT " & ListaDeCamposAmostrar & " FROM tb08orcamentosMensais as G" & FrasePt1 & ""

        ComandoL10.CommandText = ComandoDeBuscaL10
        ComandoL10.CommandType = CommandType.Text
        ComandoL10.Connection = ConexaoBaseL10

        ' This reader stays open on its connection while BUSCAR_UMA_VENDA opens and closes a
        ' separate connection for each row read.
        Dim TratorDeLeituraL10 As OleDbDataReader = ComandoL10.ExecuteReader()
        Dim ListaDeOrcamentos98 As New List(Of OrcamentoMensal99)
        Dim i As Integer = 0
        Do While TratorDeLeituraL10.Read()
            i = i + 1
            Dim CodigoDoOrc As String = TratorDeLeituraL10.GetString(0)

            Dim OrcamentoL10 As New OrcamentoMensal99(String_de_conexao_local80)
            ' A listing of n budgets runs n + 1 queries: this one for the codes plus one per
            ' budget.
            OrcamentoL10 = BUSCAR_UMA_VENDA(CodigoDoOrc)

            ListaDeOrcamentos98.Add(OrcamentoL10)
        Loop
        ConexaoBaseL10.Close()
        Return ListaDeOrcamentos98
    End Function

    ''' <summary>
    ''' Creates the budget row for a year and month and then its rubrics. It returns the new code,
    ''' or "" when the rubric step reports failure; the inserted budget row is not removed in that
    ''' case.
    ''' </summary>
    Public Function ADICIONAR14(ByVal Ano50 As Integer, ByVal IdMes50 As Integer, ByVal Username50 As String, ByVal Receitas50 As Double, ByVal Despesas50 As Double) As String
        Dim NovoMesL10 As Integer = Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO(Me.String_de_conexao_local80, "tb08orcamentosMensais", "Numeracao")
        ' The same new number fills Numeracao and builds the code. For example, 7 gives "OME07"
        ' and 12 gives "OME012", because "0" is always prefixed and no padding is applied.
        Dim CodigoDoGasto11 As String = "OME0" & NovoMesL10

        Dim ConexaoBaseL10 As New OleDbConnection
        Dim ComandoL10 As New OleDbCommand

        ' Time is dropped, so DataRegistoDiario and DataConclusao both get midnight of the current
        ' day.
        Dim DataDeInsercao1 As Date = Now.Date
        ConexaoBaseL10.ConnectionString = Me.String_de_conexao_local80
        ConexaoBaseL10.Open()

        Dim NomeMes11 As String = Torvalor.Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(IdMes50)
        Dim Descricao11 As String = "ORÇAMENTO DO MÊS DE " & NomeMes11
        Dim Excluido11 As Boolean = False

        Dim Saldo11 As Double = 0
        Dim FrasePt1 As String = "Numeracao, CodigoOrcamento, AnoFiscal, CodigoMes, DataRegistoDiario,"
        Dim FrasePt2 As String = "UsernameAbertura, UsernameFechamento, ReceitasPrevistas, ReceitasRealizadas,"
        Dim FrasePt3 As String = " DespesasPrevistas, DespesasRealizadas, SaldoDoOrcamento, OrcamentoConcluido,"
        Dim FrasePt4 As String = " DataConclusao, Excluido, Descricao"

        ' The values follow the column list one to one. Receitas50 and Despesas50 go to the
        ' planned columns; Saldo11 (0) fills the realised amounts and the balance; Excluido11
        ' (False) fills both OrcamentoConcluido and Excluido; the insertion date also fills
        ' DataConclusao.
        Dim FrasePt5 As String = "" & CStr(NovoMesL10) & ", '" & CodigoDoGasto11 & "', " & CStr(Ano50) & ", " & CStr(IdMes50) & ", '" & CStr(DataDeInsercao1) & "',"
        Dim FrasePt6 As String = "?, ?, '" & CStr(Receitas50) & "',"
        Dim FrasePt7 As String = "'" & CStr(Saldo11) & "', '" & CStr(Despesas50) & "', '" & CStr(Saldo11) & "', '" & CStr(Saldo11) & "',"
        Dim FrasePt8 As String = "" & CStr(Excluido11) & ", '" & CStr(DataDeInsercao1) & "', " & CStr(Excluido11) & ", '" & CStr(Descricao11) & "'"

        Dim FraseDeCabecalho As String = FrasePt1 & FrasePt2 & FrasePt3 & FrasePt4
        Dim FraseDosValores As String = FrasePt5 & FrasePt6 & FrasePt7 & FrasePt8

        Dim ComandoDeInsercao As String = "INSERT INTO tb08orcamentosMensais (" & FraseDeCabecalho & ") VALUES (" & FraseDosValores & ")"
        ComandoL10.CommandText = ComandoDeInsercao
        ComandoL10.CommandType = CommandType.Text
        ComandoL10.Connection = ConexaoBaseL10
        ' The two parameters fill the two "?" placeholders in order, so the same user is stored as
        ' both the opener and the closer.
        ComandoL10.Parameters.AddWithValue("?", If(Username50, ""))
        ComandoL10.Parameters.AddWithValue("?", If(Username50, ""))
        ' ExecuteReader is used to run the INSERT, and its reader is never read.
        Dim TratadorDeLeitura0 As OleDbDataReader = ComandoL10.ExecuteReader()
        ConexaoBaseL10.Close()

        'Agora vamos adicionar todas as rubricas que temos no plano de contas -tb07

        Dim RubricaL10 As New RubricaDoOrcamento99(Me.String_de_conexao_local80)
        ' Runs only after the budget row exists, using the new code to tie each rubric to that
        ' budget.
        Dim ResultadoDaInsercao As Boolean = RubricaL10.ADICIONAR_TODAS_CONTAS_NUM_ORCAMENTO(CodigoDoGasto11, Username50)

        If ResultadoDaInsercao = True Then
            Return CodigoDoGasto11
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' Sums ValorPrevisto over the rubrics of one budget, choosing either the income or the expense
    ''' natures.
    ''' </summary>
    Public Function BUSCAR_RECEITA_OU_DESPESA_PREVISTA_TOTAL(ByVal IdOrcamento50 As String, ByVal Natureza50 As String) As Double
        Dim LocalConexao As New OleDbConnection
        Dim LocalComando As New OleDbCommand

        Dim LocalSufix1 As String = " AND (Natureza = 'Despesa' or Natureza = 'Saída' or Natureza = 'Saida')"
        ' The match ignores case. "Receita" or "Entrada" selects income, and any other value,
        ' including Nothing, keeps the expense filter. For example, "entrada" sums the Receita and
        ' Entrada rubrics, while "x" sums the Despesa, Saída and Saida rubrics.
        If UCase(Natureza50) = "RECEITA" Or UCase(Natureza50) = "ENTRADA" Then
            LocalSufix1 = " AND (Natureza = 'Receita' or Natureza = 'Entrada')"
        End If

        LocalConexao.ConnectionString = Me.String_de_conexao_local80
        LocalConexao.Open()

        Dim LocalWHERE1 As String = " WHERE CodigoOrcamento = ?" & LocalSufix1 & ""
        Dim ComandoDeBusca As String = "SELECT SUM(ValorPrevisto) FROM tb08RubricasDoOrcamento" & LocalWHERE1 & ""
        LocalComando.CommandText = ComandoDeBusca
        LocalComando.CommandType = CommandType.Text
        LocalComando.Connection = LocalConexao
        LocalComando.Parameters.AddWithValue("?", If(IdOrcamento50, ""))
        Dim LocalLeitor As OleDbDataReader = LocalComando.ExecuteReader()
        LocalLeitor.Read()

        Dim TotalOrcamentado21 As Double = 0
        ' SUM returns NULL when no rubric matches, so a budget with no rubrics of that nature
        ' yields 0 instead of a conversion error.
        If Not IsDBNull(LocalLeitor(0)) Then
            TotalOrcamentado21 = CDbl(LocalLeitor(0))
        End If

        LocalConexao.Close()
        Return TotalOrcamentado21
    End Function

    ''' <summary>
    ''' Recomputes the planned income and expense totals from the budget's rubrics and writes both
    ''' to the budget row. The two sums run on their own connections before this method opens its
    ''' connection for the update.
    ''' </summary>
    Public Function AUTO_ACTUALIZAR_VALOR_PREVISTO11(ByVal CodigoOrcamento50 As String) As Boolean

        'primeiro as receitas previstas
        Dim ReceitaPrevista31 As Double = BUSCAR_RECEITA_OU_DESPESA_PREVISTA_TOTAL(CodigoOrcamento50, "Receita")

        Dim DespesaPrevistas31 As Double = BUSCAR_RECEITA_OU_DESPESA_PREVISTA_TOTAL(CodigoOrcamento50, "Despesa")

        'Agora vamos actualizar estes valores na base de dados

        'efectua a ligacao a base de dados definida
        Dim ConexaL10 As New OleDbConnection
        Dim ComandoL10 As New OleDbCommand
        ConexaL10.ConnectionString = Me.String_de_conexao_local80
        ConexaL10.Open()

        ' define os nomes dos campos a actualizar
        Dim TotalDeFrasesParaActualizar11 As String = "ReceitasPrevistas = '" & ReceitaPrevista31 & "', DespesasPrevistas = '" & DespesaPrevistas31 & "'"
        Dim FraseDoWhere11 As String = " WHERE CodigoOrcamento = ?"

        'Define o comando de actualizacao
        Dim StringComandoDeAtualizacao As String = "UPDATE tb08orcamentosMensais SET " & TotalDeFrasesParaActualizar11 & "" & FraseDoWhere11 & ""
        ComandoL10.CommandText = StringComandoDeAtualizacao
        ComandoL10.CommandType = CommandType.Text
        ComandoL10.Connection = ConexaL10
        ComandoL10.Parameters.AddWithValue("?", If(CodigoOrcamento50, ""))
        Dim TratadorDeComando0 As OleDbDataReader = ComandoL10.ExecuteReader()
        Dim NumeroDeRegistrosAfectados0 As Integer = TratadorDeComando0.RecordsAffected
        ConexaL10.Close()
        ' True only when exactly one row changed; an unknown code gives 0 and therefore False.
        If NumeroDeRegistrosAfectados0 = 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Overwrites the year, month and planned totals of one budget. Descricao, which was built from
    ''' the month name at creation, is not updated, so moving a budget to another month leaves its
    ''' old description.
    ''' </summary>
    Public Function ACCTUALIZAR_VALORES(ByVal CodigoOrcamento50 As String, ByVal Ano50 As Integer, ByVal IdMes50 As Integer, ByVal Receitas50 As Double, ByVal Despesas50 As Double) As Boolean
        Dim ConexaoBaseL10 As New OleDbConnection
        Dim ComandoL10 As New OleDbCommand
        ConexaoBaseL10.ConnectionString = Me.String_de_conexao_local80
        ConexaoBaseL10.Open()

        ' define os nomes dos campos a actualizar
        Dim ParteDaFrase_1_11 As String = "AnoFiscal = " & Ano50 & ", CodigoMes = " & IdMes50 & ","
        Dim ParteDaFrase_2_22 As String = "ReceitasPrevistas = '" & Receitas50 & "', DespesasPrevistas = '" & Despesas50 & "'"
        Dim ParteDaFrase_3_33 As String = ParteDaFrase_1_11 & ParteDaFrase_2_22

        Dim TotalDeFrasesParaActualizar11 As String = ParteDaFrase_3_33
        Dim FraseDoWhere11 As String = " WHERE CodigoOrcamento = ?"

        'Define o comando de actualizacao
        Dim StringComandoDeAtualizacao As String = "UPDATE tb08orcamentosMensais SET " & TotalDeFrasesParaActualizar11 & "" & FraseDoWhere11 & ""
        ComandoL10.CommandText = StringComandoDeAtualizacao
        ComandoL10.CommandType = CommandType.Text
        ComandoL10.Connection = ConexaoBaseL10
        ComandoL10.Parameters.AddWithValue("?", If(CodigoOrcamento50, ""))
        Dim TratadorDeComando0 As OleDbDataReader = ComandoL10.ExecuteReader()
        Dim NumeroDeRegistrosAfectados0 As Integer = TratadorDeComando0.RecordsAffected
        ConexaoBaseL10.Close()
        If NumeroDeRegistrosAfectados0 = 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Soft delete: sets Excluido so that LISTAR_TODOS_GASTOS skips the row, while the row and its
    ''' rubrics stay in the table.
    ''' </summary>
    Public Function EXCLUIR_PARA_RECICLAGEM1(ByVal Codigo_Gasto50 As String) As Boolean
        Dim LocalConexao As New OleDbConnection
        Dim LocalComando As New OleDbCommand
        LocalConexao.ConnectionString = Me.String_de_conexao_local80
        LocalConexao.Open()
        'define os nomes dos campos a actualizar
        Dim ParteDaFrase_1 As String = "Excluido = True"
        Dim TotalDeFrasesParaActualizar As String = ParteDaFrase_1
        Dim FraseDoWhere As String = " WHERE CodigoOrcamento = ?"

        'Define o comando de actualizacao
        Dim StringComandoDeAtualizacao As String = "UPDATE tb08orcamentosMensais SET " & TotalDeFrasesParaActualizar & "" & FraseDoWhere & ""
        LocalComando.CommandText = StringComandoDeAtualizacao
        LocalComando.CommandType = CommandType.Text
        LocalComando.Connection = LocalConexao
        LocalComando.Parameters.AddWithValue("?", If(Codigo_Gasto50, ""))
        Dim TratadorDeComando As OleDbDataReader = LocalComando.ExecuteReader()
        Dim NumeroDeRegistrosAfectados As Integer = TratadorDeComando.RecordsAffected
        LocalConexao.Close()

        If NumeroDeRegistrosAfectados = 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Sets SaqueAutorizado on the rows of tb08orcamentosMensais whose CodigoGasto matches. As with
    ''' the other updates, True requires exactly one affected row.
    ''' </summary>
    Public Function AUTORIZAR_PAGAMENTO1(ByVal CodigoGasto50 As String) As Boolean
        Dim LocalConexao As New OleDbConnection
        Dim LocalComando As New OleDbCommand
        LocalConexao.ConnectionString = Me.String_de_conexao_local80
        LocalConexao.Open()
        'define os nomes dos campos a actualizar
        Dim ParteDaFrase_1 As String = "SaqueAutorizado = True"
        Dim TotalDeFrasesParaActualizar As String = ParteDaFrase_1
        Dim FraseDoWhere As String = " WHERE CodigoGasto = ?"

        'Define o comando de actualizacao
        Dim StringComandoDeAtualizacao As String = "UPDATE tb08orcamentosMensais SET " & TotalDeFrasesParaActualizar & "" & FraseDoWhere & ""
        LocalComando.CommandText = StringComandoDeAtualizacao
        LocalComando.CommandType = CommandType.Text
        LocalComando.Connection = LocalConexao
        LocalComando.Parameters.AddWithValue("?", If(CodigoGasto50, ""))
        Dim TratadorDeComando As OleDbDataReader = LocalComando.ExecuteReader()
        Dim NumeroDeRegistrosAfectados As Integer = TratadorDeComando.RecordsAffected
        LocalConexao.Close()

        If NumeroDeRegistrosAfectados = 1 Then
            Return True
        Else
            Return False
        End If
    End Function


    ''' <summary>
    ''' Removes the budget row itself. This method does not delete the rubric rows in
    ''' tb08RubricasDoOrcamento.
    ''' </summary>
    Public Function EXCLUIR_PARA_DEFINITIVAMENTE1(ByVal Codigo_Orcamento50 As String) As Boolean
        'efectua a ligacao a base de dados definida
        Dim LocalConexao As New OleDbConnection
        Dim LocalComando As New OleDbCommand
        LocalConexao.ConnectionString = Me.String_de_conexao_local80
        LocalConexao.Open()
        'Define a frase WHERE
        Dim FraseDoWhere As String = " WHERE CodigoOrcamento = ?"
        'Define o comando de exclusao
        Dim ComandoDeEliminar As String = "DELETE FROM tb08orcamentosMensais" & FraseDoWhere & ""
        LocalComando.CommandText = ComandoDeEliminar
        LocalComando.CommandType = CommandType.Text
        LocalComando.Connection = LocalConexao
        LocalComando.Parameters.AddWithValue("?", If(Codigo_Orcamento50, ""))
        Dim TratadorDeComando As OleDbDataReader = LocalComando.ExecuteReader()
        Dim NumeroDeRegistrosAfectados As Integer = TratadorDeComando.RecordsAffected
        LocalConexao.Close()

        If NumeroDeRegistrosAfectados = 1 Then
            Return True
        Else
            Return False
        End If
    End Function


    ''' <summary>
    ''' Finds the budget by the year and month of DataRegistoDiario, the day it was created, not by
    ''' AnoFiscal and CodigoMes. Only the first matching row is read, and with no match the CStr of
    ''' the missing row throws.
    ''' </summary>
    Public Function BUSCAR_CODIGO_DO_ORCAMENTO_DESTE_MES(ByVal Ano50 As Integer, ByVal Mes50 As Integer) As String

        Dim LocalConexao As New OleDbConnection
        Dim LocalComando As New OleDbCommand

        LocalConexao.ConnectionString = Me.String_de_conexao_local80
        LocalConexao.Open()

        ' The result can differ from EXISTE_ORCAMENTO_DESTE_MES. For example, a budget for month 3
        ' registered during month 4 is found here with Mes50 = 4 but is counted there with Mes50 =
        ' 3.
        Dim LocalWhere1 As String = " WHERE YEAR(DataRegistoDiario) = " & Ano50 & " and MONTH(DataRegistoDiario) = " & Mes50 & ""
        Dim ComandoDeBusca As String = "SELECT CodigoOrcamento FROM tb08orcamentosMensais" & LocalWhere1 & ""
        LocalComando.CommandText = ComandoDeBusca
        LocalComando.CommandType = CommandType.Text
        LocalComando.Connection = LocalConexao
        Dim DataReader As OleDbDataReader = LocalComando.ExecuteReader()
        DataReader.Read()

        Dim CodigoOrcamento11 As String = CStr(DataReader(0))
        LocalConexao.Close()
        Return CodigoOrcamento11

    End Function

    ''' <summary>
    ''' Checks by AnoFiscal and CodigoMes, so rows marked Excluido are counted as well.
    ''' </summary>
    Public Function EXISTE_ORCAMENTO_DESTE_MES(ByVal Ano50 As Integer, ByVal Mes50 As Integer) As Boolean

        Dim LocalConexao As New OleDbConnection
        Dim LocalComando As New OleDbCommand

        LocalConexao.ConnectionString = Me.String_de_conexao_local80
        LocalConexao.Open()

        Dim LocalWhere1 As String = " WHERE AnoFiscal = " & Ano50 & " and CodigoMes = " & Mes50 & ""
        Dim ComandoDeBusca As String = "SELECT COUNT(DataRegistoDiario) FROM tb08orcamentosMensais" & LocalWhere1 & ""
        LocalComando.CommandText = ComandoDeBusca
        LocalComando.CommandType = CommandType.Text
        LocalComando.Connection = LocalConexao
        Dim LocalLeitor As OleDbDataReader = LocalComando.ExecuteReader()
        LocalLeitor.Read()

        ' COUNT always returns one row, so this Read always has data and a missing month gives
        ' False.
        Dim Resultado As Boolean = CInt(LocalLeitor(0)) > 0
        LocalConexao.Close()
        Return Resultado

    End Function


    ''' <summary>
    ''' Reads Efectivado from the first row whose CodigoCategoriaGasto matches. With no match, the
    ''' access to the missing row throws.
    ''' </summary>
    Public Function ESTE_CUSTO_PROPOSTO_FOI_EFECTIVADO(ByVal CodigoCompra50 As String) As Boolean

        Dim LocalConexao As New OleDbConnection
        Dim LocalComando As New OleDbCommand

        LocalConexao.ConnectionString = Me.String_de_conexao_local80
        LocalConexao.Open()

        Dim LocalWhere1 As String = " WHERE CodigoCategoriaGasto = ?"
        Dim ComandoDeBusca As String = "SELECT Efectivado FROM tb08orcamentosMensais" & LocalWhere1 & ""
        LocalComando.CommandText = ComandoDeBusca
        LocalComando.CommandType = CommandType.Text
        LocalComando.Connection = LocalConexao
        LocalComando.Parameters.AddWithValue("?", If(CodigoCompra50, ""))
        Dim LocalLeitor As OleDbDataReader = LocalComando.ExecuteReader()
        LocalLeitor.Read()

        Dim Resultado As Boolean = CBool(LocalLeitor(0))
        LocalConexao.Close()
        Return Resultado

    End Function

    ''' <summary>
    ''' Returns CodigoGasto from the first row whose CodigoActividadeorigem matches the given code.
    ''' </summary>
    Public Function BUSCAR_CODIGO_PRE_GASTO_POR_CODIGO_ACT_ORIGEM(ByVal CodigoActividadeOrigem50 As String) As String
        Dim ConexaoBaseL100 As New OleDbConnection
        Dim ComandoL100 As New OleDbCommand

        ConexaoBaseL100.ConnectionString = Me.String_de_conexao_local80
        ConexaoBaseL100.Open()
        Dim FraseDeBuscaL100 As String = "SELECT CodigoGasto FROM tb08orcamentosMensais WHERE CodigoActividadeorigem = ?"
        ComandoL100.CommandText = FraseDeBuscaL100
        ComandoL100.CommandType = CommandType.Text
        ComandoL100.Connection = ConexaoBaseL100
        ComandoL100.Parameters.AddWithValue("?", If(CodigoActividadeOrigem50, ""))
        Dim DataReaderL100 As OleDbDataReader = ComandoL100.ExecuteReader()
        DataReaderL100.Read()

        ' GetString requires a text value; a DBNull, or no row at all, throws here before the
        ' connection is closed.
        Dim CodigoDoOrcamento9100 As String = DataReaderL100.GetString(0)
        ConexaoBaseL100.Close()
        Return CodigoDoOrcamento9100
    End Function

End Class
