' Pays direct-labour costs from cash and bank into an account chosen by the caller. LANCAR_MOD
' checks the split, creates the movement header with activity "Pagamento de MOD", posts the three
' lines under its id and returns that id.
Imports Lanrobex.Movimento
Public Class LancamentoDeMOD
    Public Property Conta As String
    Public Property Debito As Double
    Public Property Credito As Double
    Public Property Data As String
    Private Property String_de_conexao_local As String

    Public Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local = String_de_conexao_local50
    End Sub

    Public Function LANCAR_MOD(ByVal Sub_Conta_Filho50 As String, ByVal Historico50 As String, ByVal Valor50 As Double, ByVal V_Caixa50 As Double, ByVal V_Banco50 As Double, ByVal Mostrar_Balancete50 As Boolean, ByVal Username50 As String) As String
        Dim M_Movimento = New Movimento(String_de_conexao_local)
        Dim M_Lancamento = New Lancamento(String_de_conexao_local)
        Dim Data_Movimento As Date = Now.Date


        Dim M_Lancamento_50 = New Lancamento(String_de_conexao_local)
        Dim Validado As Boolean = False
        ' This is an exact Double check: a value of 500 passes as 200 cash plus 300 bank.
        If Valor50 = V_Caixa50 + V_Banco50 Then
            Validado = True
        Else
            Validado = False
        End If
        If Validado Then
            Dim Id_movimento = M_Movimento.ADICIONAR_UM_MOVIMENTO(Data_Movimento, Historico50, Valor50, Username50, "Pagamento de MOD")
            M_Lancamento.LANCAR_VALOR_NUMA_CONTA("45", Id_movimento, 0, V_Caixa50)
            M_Lancamento.LANCAR_VALOR_NUMA_CONTA("43", Id_movimento, 0, V_Banco50)
            M_Lancamento.LANCAR_VALOR_NUMA_CONTA(Sub_Conta_Filho50, Id_movimento, Valor50, 0)
            Return (Id_movimento)
        Else
            MessageBox.Show("Os valores a debitar não corresponde ao valor da venda!")
            ' When the check fails, the string "Vazio" is returned instead of an id, so callers
            ' must test for it before using the result.
            Return ("Vazio")
        End If
    End Function
End Class
