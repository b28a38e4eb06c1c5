''' <summary>
''' Posts one value from one account to another. A movement dated today is created, then the first
''' account is debited and the second credited with the same value under its number, so both sides
''' always balance.
''' </summary>
Public Class LancamentoUniversal
    Private Property String_de_conexao_local80 As String

    Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub
    Function UM_PARA_UM(ByVal Conta_a_Debitar50 As String, ByVal Conta_Da_Creditar50 As String, ByVal Valor50 As Double, ByVal Historico50 As String, ByVal Mostrar_detalhes_do_Movimento50 As Boolean, ByVal Username50 As String) As String

        'Adicionar um movimento neste lançamento.
        Dim Lancamento80 As New Lancamento(String_de_conexao_local80)
        Dim Data80 As Date = Now.Date

        Dim Movimento80 As New Movimento(String_de_conexao_local80)
        ' Every movement posted here uses this fixed activity.
        Dim A_actividade As String = "Padrão"

        Dim Numero_do_movimento80 = Movimento80.ADICIONAR_UM_MOVIMENTO(Data80, Historico50, Valor50, Username50, A_actividade)


        Lancamento80.LANCAR_VALOR_NUMA_CONTA(Conta_a_Debitar50, Numero_do_movimento80, Valor50, 0)
        Lancamento80.LANCAR_VALOR_NUMA_CONTA(Conta_Da_Creditar50, Numero_do_movimento80, 0, Valor50)

        ' Returned as String, per the function's declared type.
        Return Numero_do_movimento80
    End Function
End Class
