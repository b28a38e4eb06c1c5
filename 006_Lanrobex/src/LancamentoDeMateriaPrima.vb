''' <summary>
''' Posts raw-material purchases, either to account 22 itself or to a sub-account the caller names,
''' and posts returns of material to a named sub-account. Each method checks that the amounts
''' balance, creates a Movimento header dated today, writes its lines through Lancamento under the
''' header id, and reports success or rejection in a message box. The connection string comes from
''' the constructor and feeds both helpers. Nothing is returned, so the message is the only sign of
''' the outcome.
''' </summary>
Public Class LancamentoDeMateriaPrima
    Public Property Conta As String
    Public Property Debito As Double
    Public Property Credito As Double
    Public Property Data As String
    ''' <summary>
    ''' Given once by the constructor and passed to every Movimento and Lancamento these methods
    ''' build.
    ''' </summary>
    Private Property String_de_conexao_local As String

    Public Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local = String_de_conexao_local50
    End Sub

    Public Sub LANCAR_COMPRA_DE_MATERIA_PRIMA_NA_CONTA_GERAL_22(ByVal Valor_da_Compra_sem_imposto50 As Double, ByVal Valor_Imposto_de_consumo50 As Double, ByVal Historico50 As String, ByVal Valor_a_Caixa50 As Double, ByVal Valor_ao_Banco50 As Double, ByVal Valor_ao_Fornecedor50 As Double, ByVal Actividade50 As String, ByVal Mostrar_detalhes_do_Movimento50 As Boolean, ByVal Username50 As String)



        Dim M_Movimento = New Movimento(String_de_conexao_local)
        Dim M_Lancamento = New Lancamento(String_de_conexao_local)
        Dim Data_Movimento As Date = Now.Date


        Dim Validado As Boolean = False
        ' Price plus tax must equal the amount paid. For example, 100 net with 14 tax needs cash,
        ' bank and supplier to sum to exactly 114 as Doubles.
        If Valor_da_Compra_sem_imposto50 + Valor_Imposto_de_consumo50 = Valor_a_Caixa50 + Valor_ao_Banco50 + Valor_ao_Fornecedor50 Then
            Validado = True
        Else
            Validado = False
        End If
        If Validado Then
            ' The header records the gross 114, while the lines split it into 100 on account 22
            ' and 14 on account 34.2.
            Dim Id_movimento = M_Movimento.ADICIONAR_UM_MOVIMENTO(Data_Movimento, Historico50, Valor_da_Compra_sem_imposto50 + Valor_Imposto_de_consumo50, Username50, Actividade50)
            M_Lancamento.LANCAR_VALOR_NUMA_CONTA("43", Id_movimento, 0, Valor_ao_Banco50)
            M_Lancamento.LANCAR_VALOR_NUMA_CONTA("45", Id_movimento, 0, Valor_a_Caixa50)
            M_Lancamento.LANCAR_VALOR_NUMA_CONTA("32", Id_movimento, 0, Valor_ao_Fornecedor50)
            M_Lancamento.LANCAR_VALOR_NUMA_CONTA("22", Id_movimento, Valor_da_Compra_sem_imposto50, 0)
            M_Lancamento.LANCAR_VALOR_NUMA_CONTA("34.2", Id_movimento, Valor_Imposto_de_consumo50, 0)
            MessageBox.Show("Movimento Lançado com sucesso!")

        Else
            MessageBox.Show("Os valores a debitar não corresponde ao valor da venda!")
        End If
    End Sub

    ''' <summary>
    ''' Uses the same rule and lines as the general version, except that the net amount goes to the
    ''' sub-account passed in rather than to account 22.
    ''' </summary>
    Public Sub LANCAR_COMPRA_DE_MATERIA_PRIMA_NUMA_CONTA_ESPECIFICA(ByVal Sub_Conta_da_conta22 As String, ByVal Valor_da_Compra_sem_imposto50 As Double, ByVal Valor_Imposto_de_consumo50 As Double, ByVal Historico50 As String, ByVal Valor_a_Caixa50 As Double, ByVal Valor_ao_Banco50 As Double, ByVal Valor_ao_Fornecedor50 As Double, ByVal Actividade50 As String, ByVal Mostrar_detalhes_do_Movimento50 As Boolean, ByVal Username50 As String)


        Dim M_Movimento = New Movimento(String_de_conexao_local)
        Dim M_Lancamento = New Lancamento(String_de_conexao_local)
        Dim Data_Movimento As Date = Now.Date


        Dim Validado As Boolean = False
        If Valor_da_Compra_sem_imposto50 + Valor_Imposto_de_consumo50 = Valor_a_Caixa50 + Valor_ao_Banco50 + Valor_ao_Fornecedor50 Then
            Validado = True
        Else
            Validado = False
        End If
        If Validado Then
            Dim Id_movimento = M_Movimento.ADICIONAR_UM_MOVIMENTO(Data_Movimento, Historico50, Valor_da_Compra_sem_imposto50 + Valor_Imposto_de_consumo50, Username50, Actividade50)
            M_Lancamento.LANCAR_VALOR_NUMA_CONTA("43", Id_movimento, 0, Valor_ao_Banco50)
            M_Lancamento.LANCAR_VALOR_NUMA_CONTA("45", Id_movimento, 0, Valor_a_Caixa50)
            M_Lancamento.LANCAR_VALOR_NUMA_CONTA("32", Id_movimento, 0, Valor_ao_Fornecedor50)

            M_Lancamento.LANCAR_VALOR_NUMA_CONTA(Sub_Conta_da_conta22, Id_movimento, Valor_da_Compra_sem_imposto50, 0)
            M_Lancamento.LANCAR_VALOR_NUMA_CONTA("34.2", Id_movimento, Valor_Imposto_de_consumo50, 0)

            MessageBox.Show("Movimento Lançado com sucesso!")

        Else
            MessageBox.Show("Os valores a debitar não corresponde ao valor da venda!")
        End If
    End Sub

    ''' <summary>
    ''' Reverses a purchase with cash only. Account 45 takes the full refund in the third slot, and
    ''' the named sub-account and 34.2 take the net and tax amounts in the fourth.
    ''' </summary>
    Public Sub LANCAR_DEVOLUCAO_DE_MATERIA_PRIMA_NUMA_CONTA_ESPECIFICA(ByVal Sub_Conta_da_conta22 As String, ByVal Valor_Sem_Imposto50 As Double, ByVal Valor_Imposto_de_consumo50 As Double, ByVal Historico50 As String, ByVal Valor_a_Caixa50 As Double, ByVal Actividade50 As String, ByVal Mostrar_detalhes_do_Movimento50 As Boolean, ByVal Username50 As String)


        Dim M_Movimento = New Movimento(String_de_conexao_local)
        Dim M_Lancamento = New Lancamento(String_de_conexao_local)
        Dim Data_Movimento As Date = Now.Date


        Dim Validado As Boolean = False
        ' The refund must equal net plus tax, so 100 net and 14 tax need 114 in cash.
        If Valor_Sem_Imposto50 + Valor_Imposto_de_consumo50 = Valor_a_Caixa50 Then
            Validado = True
        Else
            Validado = False
        End If
        If Validado Then
            ' Unlike the purchases, the header value here is only the net amount, so with the
            ' figures above it records 100, not 114.
            Dim Id_movimento = M_Movimento.ADICIONAR_UM_MOVIMENTO(Data_Movimento, Historico50, Valor_Sem_Imposto50, Username50, Actividade50)
            M_Lancamento.LANCAR_VALOR_NUMA_CONTA("45", Id_movimento, Valor_a_Caixa50, 0)
            M_Lancamento.LANCAR_VALOR_NUMA_CONTA(Sub_Conta_da_conta22, Id_movimento, 0, Valor_Sem_Imposto50)
            M_Lancamento.LANCAR_VALOR_NUMA_CONTA("34.2", Id_movimento, 0, Valor_Imposto_de_consumo50)
            MessageBox.Show("Movimento Lançado com sucesso!")

        Else
            MessageBox.Show("Os valores a debitar não corresponde ao valor da venda!")
        End If
    End Sub

End Class
