''' <summary>
''' Moves the value of finished products out of a production subaccount into account 26. A movement
''' dated today is created first. Account 26 is then debited, and the given subaccount credited,
''' with the same amount under that movement's number, and the number is returned to the caller. The
''' value is posted as given, without checks.
''' </summary>
Public Class LancamentoProducao
    Public Property Conta As String
    Public Property Debito As Double
    Public Property Credito As Double
    Public Property Data As String

    Private Property String_de_conexao_local80 As String

    Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    Public Function LANCAR_Transferecia_de_Prod_Acabados_para_Mercadoria50(ByVal Sub_Conta_de_Producao80 As String,
                                                 ByVal Historico50 As String,
                                                 ByVal Valor_totar_Dos_produtos50 As Double,
                                                 ByVal Mostrar_Balancete50 As Boolean,
                                                 ByVal Username50 As String)
        'Debitar nas mercadorias e creditar as produções em curso
        Dim Lancamento80 As New Lancamento(String_de_conexao_local80)
        Dim Data80 As Date = Now.Date

        Dim Lancamento_Esta_Certo As New Lancamento(String_de_conexao_local80)
        Dim Movimento_Eexistente_nesta_conta As Boolean = True

        Dim Movimento80 As New Movimento(String_de_conexao_local80)
        ' The activity is fixed text, and the movement is written before the two lines that
        ' reference it.
        Dim Numero_do_movimento = Movimento80.ADICIONAR_UM_MOVIMENTO(Data80, Historico50, Valor_totar_Dos_produtos50, Username50, "Transferência de produtos acabados")
        'Debitar na conta dos Mercadorias
        Lancamento80.LANCAR_VALOR_NUMA_CONTA("26", Numero_do_movimento, Valor_totar_Dos_produtos50, 0)
        'Creditar nesta subconta de produção.
        Lancamento80.LANCAR_VALOR_NUMA_CONTA(Sub_Conta_de_Producao80, Numero_do_movimento, 0, Valor_totar_Dos_produtos50)

        ' Lets the caller find the movement just posted.
        Return Numero_do_movimento
    End Function
End Class
