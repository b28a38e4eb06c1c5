''' <summary>
''' Records the receipt of a customer debt as one movement plus four account lines.
''' RECEBER_UM_DIREITO_DO_CLIENTE registers a movement for today with V_Divida50 as its amount. It
''' posts cash to "45", bank to "43" and the discount to an account picked by activity, all in the
''' debit position, and credits the whole debt to "31". It returns the movement id that ties those
''' lines together.
''' </summary>
Public Class LancamentoDeRecepcaoDeDivida
    Public Property Conta As String

    Public Property Debito As Double

    Public Property Credito As Double

    Public Property Data As String

    Private Property String_de_conexao_local80 As String
    Public Sub New(ByVal String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50

    End Sub

    Public Function RECEBER_UM_DIREITO_DO_CLIENTE(ByVal Actividade50 As String,
                                          ByVal Historico50 As String,
                                          ByVal V_Divida50 As Double,
                                          ByVal V_Caixa50 As Double,
                                          ByVal V_Banco50 As Double,
                                          ByVal Desconto50 As Double,
                                          ByVal Mostrar_Balancete50 As Boolean,
                                          ByVal Username50 As String)

        Dim M As New Movimento(Me.String_de_conexao_local80)
        Dim LE As New Lancamento(Me.String_de_conexao_local80)
        Dim Data As Date = Now.Date
        Dim L As New Lancamento(Me.String_de_conexao_local80)
        Dim Continuar As Boolean
        Continuar = True
        Dim Id = M.ADICIONAR_UM_MOVIMENTO(Data,
                                          Historico50,
                                          V_Divida50,
                                          Username50,
                                          Actividade50)
        Dim Conta As String = ""
        ' Only the exact text "Venda" selects "61.8"; any other activity, including an empty one,
        ' gets "62.8".
        If Actividade50 = "Venda" Then
            Conta = "61.8"
        Else
            Conta = "62.8"
        End If
        Dim V_Sem_Imposto As Double
        V_Sem_Imposto = V_Divida50 - Desconto50
        ' The third argument is the debit and the fourth the credit. Debits total V_Caixa50 +
        ' V_Banco50 + Desconto50 against a credit of V_Divida50, so the two sides match only when
        ' the caller splits the debt that way: debt 1000, cash 300, bank 600 and discount 100 give
        ' 1000 on each side.
        LE.LANCAR_VALOR_NUMA_CONTA("45", Id,
                                   V_Caixa50,
                                   0)
        LE.LANCAR_VALOR_NUMA_CONTA("43", Id,
                       V_Banco50,
                       0)
        LE.LANCAR_VALOR_NUMA_CONTA("31", Id,
                                   0,
                                   V_Divida50)
        LE.LANCAR_VALOR_NUMA_CONTA(Conta, Id,
                                 Desconto50,
                                 0)

        ' The id from ADICIONAR_UM_MOVIMENTO, shared by all four lines above.
        Return Id
    End Function

End Class
