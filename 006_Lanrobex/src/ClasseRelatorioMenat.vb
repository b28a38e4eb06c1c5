''' <summary>
''' Builds budget summaries and account balances by reading an OLE DB database. The
''' RubricaEstatisticamente99 constructor reads every rubric row of one budget and turns it into
''' counts, planned and executed totals, and balances split by nature.
''' Saldo.LISTAR_LANCAMENTOS_DE_UM_MOVIMENTO adds up the debits and credits of one account over all
''' its entries and returns a new Saldo. The four-argument SaldoGeral constructor does the same
''' within a date range. Each query opens its own connection from the connection string given at
''' construction, and that string is the only state the classes keep between calls.
''' </summary>
Public Class RubricaEstatisticamente99
    Public Property Total_Receitas_Previstas As Double
    Public Property Total_Despesas_Previstas As String
    Public Property Total_Receitas_Executadas As Double
    Public Property Total_Despesas_Executadas As String
    Public Property ObservacaoTipoDeOrcamento As String
    Public Property Numero_de_Despesas As String
    Public Property Numero_de_Receitas As String
    Public Property Saldo_nas_recitas As Double
    Public Property Saldo_nas_Despesas As Double
    Public Property Saldo_do_Orcamento As Double

    Private Property String_de_conexao_local80 As String
    ''' <summary>
    ''' All the work happens here, so a caller gets filled properties, or an exception, just by
    ''' constructing the object. The connection string is stored first because the query below reads
    ''' it.
    ''' </summary>
    Public Sub New(ByVal String_de_conexao_local50 As String, ByVal CodigoOrcamento50 As String)
        String_de_conexao_local80 = String_de_conexao_local50

        Dim OrcamentoMen As New OrcamentoMensal99(String_de_conexao_local80)
        Dim VendaRecibo As New OrcamentoMensal99(String_de_conexao_local80)
        VendaRecibo = OrcamentoMen.BUSCAR_UMA_VENDA(CodigoOrcamento50)


        Dim Con As New OleDb.OleDbConnection
        Dim Cmd As New OleDb.OleDbCommand
        Dim strSQL1 As String

        Con.ConnectionString = String_de_conexao_local80
        Con.Open()


        Dim ordemSQL As String = Nothing
        Dim camposSelecao As String



        camposSelecao = "CodigoRubricaOrcamento, CodigoCategoriaGasto, ValorPrevisto, ValorRealizado, Natureza"

        Dim WhereSTR As String
        WhereSTR = " WHERE CodigoOrcamento = ?"

        strSQL1 = "SELECT " & camposSelecao & " FROM tb08RubricasDoOrcamento" & WhereSTR & ordemSQL

        Cmd.CommandText = strSQL1
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Con
        ' OLE DB binds parameters by position to each ?, so the name is ignored. A Nothing budget
        ' code is sent as an empty string, so it matches only rows with an empty code.
        Cmd.Parameters.AddWithValue("@CodigoOrcamento", If(CodigoOrcamento50, ""))

        Dim Leitor As OleDb.OleDbDataReader

        Leitor = Cmd.ExecuteReader

        Dim Lista_de_Rubricas As New List(Of RubricaDoOrcamento99)


        Dim Numero_de_Receitas As Integer = 0
        Dim Numero_de_Despesas As Integer = 0

        Dim Numero_de_Transferencias As Integer = 0

        Dim Ttotal_Receitas_Previstas As Double = 0
        Dim Total_Despesas_Previstas As Double = 0
        Dim Ttotal_Receitas_Executadas As Double = 0
        Dim Total_Despesas_Executadas As Double = 0

        Dim Total_Preveditos As Double = 0
        Dim Total_Executados As Double = 0

        Dim Saldo_sobre_Recitas As Double = 0
        Dim Saldo_sobre_Despesas As Double = 0

        While Leitor.Read()
            Dim CodRub, CodCat As String
            Dim VP, VR As Double
            Dim Nat As String
            ' The columns are converted implicitly to String and Double, so a DBNull in any column
            ' throws here.
            CodRub = Leitor(0)
            CodCat = Leitor(1)
            VP = Leitor(2)
            VR = Leitor(3)
            ' Upper-casing makes the match below case-insensitive, so "Receita" and "RECEITA" both
            ' count as receipts.
            Nat = UCase(Leitor(4))

            Total_Preveditos = Total_Preveditos + VP - VR

            ' Example: rows (RECEITA, 500, 300) and (Despesa, 200, 250) give one receipt with
            ' balance 500 - 300 = 200, and one expense with balance 200 - 250 = -50.
            If Nat = "RECEITA" Then
                Numero_de_Receitas = Numero_de_Receitas + 1
                Ttotal_Receitas_Previstas = Ttotal_Receitas_Previstas + VP
                Ttotal_Receitas_Executadas = Ttotal_Receitas_Executadas + VR
                Saldo_sobre_Recitas += VP - VR
            ElseIf Nat = "DESPESA" Then
                Numero_de_Despesas = Numero_de_Despesas + 1
                Total_Despesas_Previstas = Total_Despesas_Previstas + VP
                Total_Despesas_Executadas = Total_Despesas_Executadas + VR
                Saldo_sobre_Despesas += VP - VR
            Else
                Numero_de_Transferencias = Numero_de_Transferencias + 1
            End If


        End While
        Leitor.Close()
        Con.Close()

        Me.Total_Receitas_Previstas = Ttotal_Receitas_Previstas
        ' The Double totals and Integer counts are assigned to String properties, so they are
        ' stored as text in the current culture's number format.
        Me.Total_Despesas_Previstas = Total_Despesas_Previstas
        Me.Total_Receitas_Executadas = Ttotal_Receitas_Executadas
        Me.Total_Despesas_Executadas = Total_Despesas_Executadas
        Me.Numero_de_Despesas = Numero_de_Despesas
        Me.Numero_de_Receitas = Numero_de_Receitas
        Me.Saldo_nas_recitas = Saldo_sobre_Recitas
        Me.Saldo_nas_Despesas = Saldo_sobre_Despesas

        ' Uses the unrounded receipt total, so executed receipts of 1000.4 and expenses of
        ' 250.5 give 1000.4 - 250.5 = 749.9.
        Me.Saldo_do_Orcamento = Ttotal_Receitas_Executadas - Total_Despesas_Executadas

        Me.ObservacaoTipoDeOrcamento = 0


    End Sub
End Class

''' <summary>
''' Holds the balance of one account. The constructor only stores the connection string, and the
''' query method fills the fields of a fresh instance that it returns.
''' </summary>
Public Class Saldo
    Public Property Valor As Double
    Public Property Conta As String
    Public Property Natureza As String

    Private Property String_de_conexao_local80 As String


    Public Sub New(ByVal String_de_conexao_local50 As String)

        String_de_conexao_local80 = String_de_conexao_local50

    End Sub



    ''' <summary>
    ''' Adds up every entry of the account with no date filter. The result goes into a new Saldo
    ''' rather than into this instance.
    ''' </summary>
    Public Function LISTAR_LANCAMENTOS_DE_UM_MOVIMENTO(ByVal Conta50 As String) As Saldo
        Dim Con As New OleDb.OleDbConnection
        Dim Cmd As New OleDb.OleDbCommand
        Dim strSQL1, camposSelecao, WhereSTR As String


        Con.ConnectionString = String_de_conexao_local80
        Con.Open()


        Dim ordemSQL As String = Nothing


        WhereSTR = "CodigoConta = ?"

        camposSelecao = "Debito, Credito"

        strSQL1 = "SELECT " & camposSelecao & " FROM tb05Lancamentos WHERE " & WhereSTR & ordemSQL

        Cmd.CommandText = strSQL1
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Con
        Cmd.Parameters.AddWithValue("@CodigoConta", If(Conta50, ""))

        Dim Leitor As OleDb.OleDbDataReader

        Leitor = Cmd.ExecuteReader
        Dim Debito, Credito, Valor As Double
        Dim Natureza As String = "Nulo"
        Debito = 0
        Credito = 0
        Valor = 0


        While Leitor.Read()

            ' GetDouble needs the columns to be Double and throws on a DBNull value.
            Debito = Debito + Leitor.GetDouble(0)
            Credito = Credito + Leitor.GetDouble(1)

        End While
        Con.Close()

        'Acerto
        Valor = Debito - Credito

        ' A positive value is Devedor and a negative one is Credor. An exact zero keeps "Nulo".
        ' For example, debits 300 and credits 450 give -150, which is Credor.
        If Valor > 0 Then Natureza = "Devedor" Else If Valor < 0 Then Natureza = "Credor"

        Dim Saldo As New Saldo(String_de_conexao_local80)

        Saldo.Conta = Conta50
        Saldo.Natureza = Natureza
        Saldo.Valor = Valor

        Return Saldo

    End Function
End Class

''' <summary>
''' The one-argument constructor only stores the connection string. The four-argument one computes a
''' balance for a period.
''' </summary>
Public Class SaldoGeral
    Public Property Valor_do_Debito As Double
    Public Property Valor_do_Credito As Double
    Public Property CodigoDaContaConta As String
    Public Property Saldo_Actual As Double
    Public Property Natureza_do_saldo As String
    Private Property String_de_conexao_local80 As String

    Public Sub New(ByVal String_de_conexao_local50 As String)

        String_de_conexao_local80 = String_de_conexao_local50

    End Sub

    Public Sub New(ByVal String_de_conexao_local50 As String, ByVal Codigo_da_conta_Conta50 As String, ByVal Data_Inicio50 As Date, ByVal Data_Fim50 As Date)
        String_de_conexao_local80 = String_de_conexao_local50

        Dim Con As New OleDb.OleDbConnection
        Dim Cmd As New OleDb.OleDbCommand
        Dim strSQL1 As String


        Con.ConnectionString = String_de_conexao_local80
        Con.Open()


        Dim ordemSQL As String = Nothing


        Dim Where As String

        ' Both sides go through cdate so the dates are compared as dates, and Between includes
        ' both ends. The parameters below must be added in the order start, end, account to match
        ' the ? placeholders.
        Where = "cdate(DataRegistoDiario) Between cdate(?) And cdate(?) and CodigoConta = ?"


        Dim camposSelecao As String



        camposSelecao = "Debito, Credito"

        strSQL1 = "SELECT " & camposSelecao & " FROM tb05Lancamentos WHERE " & Where & ordemSQL

        Cmd.CommandText = strSQL1
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Con
        ' The dates are sent as text from CStr, in the current culture's format, and the
        ' database's cdate parses them back.
        Cmd.Parameters.AddWithValue("@DataInicio", CStr(Data_Inicio50))
        Cmd.Parameters.AddWithValue("@DataFim", CStr(Data_Fim50))
        Cmd.Parameters.AddWithValue("@CodigoConta", If(Codigo_da_conta_Conta50, ""))

        Dim Leitor As OleDb.OleDbDataReader

        Leitor = Cmd.ExecuteReader
        Dim Debito, Credito As Double
        Debito = 0
        Credito = 0


        While Leitor.Read()

            Debito = Debito + Leitor.GetDouble(0)
            Credito = Credito + Leitor.GetDouble(1)

        End While
        Con.Close()

        Me.CodigoDaContaConta = Codigo_da_conta_Conta50
        Me.Valor_do_Debito = Debito
        Me.Valor_do_Credito = Credito
        Me.Saldo_Actual = Me.Valor_do_Debito - Me.Valor_do_Credito

        ' Unlike Saldo, a zero balance is labelled Devedor here. For example, debits 100 and
        ' credits 100 give 0, which is Devedor.
        If Me.Saldo_Actual >= 0 Then Me.Natureza_do_saldo = "Devedor" Else Me.Natureza_do_saldo = "Credor"


    End Sub

End Class
