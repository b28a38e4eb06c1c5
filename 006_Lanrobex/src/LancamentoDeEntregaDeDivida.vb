' Records a customer paying off a debt as one movement with three lines. The method checks the
' payment split first. Only if it passes does it create the movement header and post the cash
' amount, the bank amount and the full debt under that header's id.
Imports Lanrobex.Movimento
Public Class LancamentoDeEntregaDeDivida
    Public Property Conta As String
    Public Property Debito As Double
    Public Property Credito As Double
    Public Property Data As String
    Private Property String_de_conexao_local As String

    Public Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local = String_de_conexao_local50
    End Sub

    ''' <summary>
    ''' Receives a customer amount: cash and bank are credited and 32 is debited with the debt
    ''' value. Nothing is posted unless cash plus bank equals the debt.
    ''' </summary>
    Public Function RECEBER_UM_DIREITO_DO_CLIENTE(ByVal Actividade50 As String, ByVal Historico50 As String, ByVal V_Divida50 As Double, ByVal V_Caixa50 As Double, ByVal V_Banco50 As Double, ByVal Mostrar_Balancete50 As Boolean, ByVal Username50 As String)

        Dim M_Lancamento = New Lancamento(String_de_conexao_local)

        Dim M_Movimento = New Movimento(String_de_conexao_local)

        Dim Data_Movimento As Date = Now.Date

        Dim M_Lancamento_50 = New Lancamento(String_de_conexao_local)

        ' The amounts are compared as Decimal, so 0.1 and 0.2 against 0.3 match exactly. A debt of
        ' 500 paid as 200 cash and 300 bank passes, while 200 and 250 returns False before
        ' anything is written.
        If CDec(V_Caixa50) + CDec(V_Banco50) <> CDec(V_Divida50) Then
            Return False
        End If

        Dim Id_movimento = M_Movimento.ADICIONAR_UM_MOVIMENTO(Data_Movimento, Historico50, V_Divida50, Username50, Actividade50)

        M_Lancamento.LANCAR_VALOR_NUMA_CONTA("45", Id_movimento, 0, V_Caixa50)
        M_Lancamento.LANCAR_VALOR_NUMA_CONTA("43", Id_movimento, 0, V_Banco50)
        M_Lancamento.LANCAR_VALOR_NUMA_CONTA("32", Id_movimento, V_Divida50, 0)

        Return True

    End Function

End Class
