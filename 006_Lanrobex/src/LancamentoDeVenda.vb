''' <summary>
''' Records sales as double-entry postings. Each public method first creates one movement through
''' Movimento, then writes a run of debit and credit lines to fixed account codes through
''' Lancamento, all tied to that movement's id. The only state the methods share is the connection
''' string given to the constructor, which they pass to the helper objects they build on every call.
''' Goods sales post revenue, consumption tax, discount, settlement, cost of goods sold and stamp
''' duty. Service sales post the same lines without cost of goods sold and return the movement id.
''' Neither method checks that debits equal credits, so balance depends on the amounts the caller
''' passes.
''' </summary>
Public Class LancamentoDeVenda
    Public Property Conta As String

    Public Property Debito As Double

    Public Property Credito As Double

    Public Property Data As String

    ''' <summary>
    ''' Set once by the constructor; nothing in this class changes it afterwards.
    ''' </summary>
    Private Property String_de_conexao_local80 As String
    Public Sub New(ByVal String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ''' <summary>
    ''' Posts a goods sale. Sales (61) is credited with the pre-tax value and 34.2 with consumption
    ''' tax. Discount 61.8, bank 43, cash 45 and customer 31 are debited. It balances when Caixa +
    ''' Banco + Cliente + Desconto = Venda + Imp_Cons. Example: sale 1000, tax 140, discount 40,
    ''' cash 1100 gives 1140 each side.
    ''' </summary>
    Public Sub LANCAR_VENDA_DE_MERCADORIAS(ByVal Hist50 As String,
                                           ByVal V_Venda_sem_Imposto50 As Double,
                                           ByVal V_Imp_Cons50 As Double,
                                           ByVal V_Imposto_Selo50 As Double,
                                           ByVal V_Caixa50 As Double,
                                           ByVal V_Banco50 As Double,
                                           ByVal V_Cliente50 As Double,
                                           ByVal V_CMV50 As Double,
                                           ByVal Desconto50 As Double,
                                           ByVal Mostar_Balancete50 As Boolean,
                                           ByVal Username50 As String)

        ' Both helpers are created afresh on each call from the stored connection string.
        Dim M As New Movimento(Me.String_de_conexao_local80)
        Dim L As New Lancamento(Me.String_de_conexao_local80)
        ' The activity "Venda" is the exact value the debt-collection posting tests to choose
        ' 61.8. The movement amount excludes tax.
        Dim Id = M.ADICIONAR_UM_MOVIMENTO(Now.Date,
                                          Hist50,
                                          V_Venda_sem_Imposto50,
                                          Username50,
                                          "Venda")
        ' The third argument is the debit and the fourth the credit. The movement has to exist
        ' first because every line carries its Id.
        L.LANCAR_VALOR_NUMA_CONTA("61",
                                  Id,
                                  0,
                                  V_Venda_sem_Imposto50)

        L.LANCAR_VALOR_NUMA_CONTA("34.2",
                                  Id,
                                  0,
                                  V_Imp_Cons50)

        L.LANCAR_VALOR_NUMA_CONTA("61.8",
                                  Id,
                                  Desconto50,
                                  0)


        ' Bank, cash and customer lines are always written. A cash-only sale still leaves zero
        ' debit lines on 43 and 31, and a split payment shows only in how the caller divides the
        ' total among the three.
        L.LANCAR_VALOR_NUMA_CONTA("43",
                                  Id,
                                  V_Banco50,
                                  0)

        L.LANCAR_VALOR_NUMA_CONTA("45",
                                  Id,
                                  V_Caixa50,
                                  0)

        L.LANCAR_VALOR_NUMA_CONTA("31",
                                  Id,
                                  V_Cliente50,
                                  0)

        ' Cost of goods sold is a self-balancing pair: stock 26 is credited and 71 debited with
        ' the same V_CMV50. A zero cost still writes two zero lines.
        L.LANCAR_VALOR_NUMA_CONTA("26",
                                  Id,
                                  0,
                                  V_CMV50)

        L.LANCAR_VALOR_NUMA_CONTA("71",
                                  Id,
                                  V_CMV50,
                                  0)


        L.LANCAR_VALOR_NUMA_CONTA("61",
                                  Id,
                                  0,
                                  V_Imposto_Selo50)
        L.LANCAR_VALOR_NUMA_CONTA("75.3.1.1",
                                  Id,
                                  V_Imposto_Selo50,
                                  0)
    End Sub

    ''' <summary>
    ''' Posts a service sale with the same layout as the goods sale, using revenue 62 and discount
    ''' 62.8, and returns the movement id. It balances when Caixa + Banco + Cliente + Desconto =
    ''' Sem_Imposto + Imp_Consumo.
    ''' </summary>
    Public Function LANCAR_UMA_VENDA_DE_SERVICO(ByVal Historico50 As String,
                                       ByVal V_Sem_Imposto50 As Double,
                                       ByVal V_Imp_Consumo50 As Double,
                                       ByVal V_Imp_Selo50 As Double,
                                       ByVal V_Caixa50 As Double,
                                       ByVal V_Banco50 As Double,
                                       ByVal V_Cliente50 As Double,
                                       ByVal Valor_do_Desconto50 As Double,
                                       ByVal Mostrar_Balancete50 As Boolean,
                                       ByVal Username50 As String) As String

        Dim M As New Movimento(Me.String_de_conexao_local80)
        ' The movement is tagged "PS" instead of "Venda", and its amount is again the pre-tax
        ' value.
        Dim Id = M.ADICIONAR_UM_MOVIMENTO(Now.Date,
                                          Historico50,
                                          V_Sem_Imposto50,
                                          Username50,
                                          "PS")
        Dim L As New Lancamento(Me.String_de_conexao_local80)
        ' Example: service 500, tax 70, discount 20 and bank 550 give debits of 550 + 20 and
        ' credits of 500 + 70, both 570. No cost-of-goods pair is posted for services.
        L.LANCAR_VALOR_NUMA_CONTA("62",
                                  Id,
                                  0,
                                  V_Sem_Imposto50)

        L.LANCAR_VALOR_NUMA_CONTA("43",
                                  Id,
                                  V_Banco50,
                                  0)

        L.LANCAR_VALOR_NUMA_CONTA("45",
                                  Id,
                                  V_Caixa50,
                                  0)

        L.LANCAR_VALOR_NUMA_CONTA("31",
                                  Id,
                                  V_Cliente50,
                                  0)

        ' The discount is debited to 62.8, the service counterpart of 61.8 in the goods sale.
        L.LANCAR_VALOR_NUMA_CONTA("62.8",
                                  Id,
                                  Valor_do_Desconto50,
                                  0)


        L.LANCAR_VALOR_NUMA_CONTA("34.2",
                                  Id,
                                  0,
                                  V_Imp_Consumo50)

        ' This is the same stamp-duty pair as in the goods sale, but here it credits service
        ' revenue 62 a second time.
        L.LANCAR_VALOR_NUMA_CONTA("62",
                                  Id,
                                  0,
                                  V_Imp_Selo50)

        L.LANCAR_VALOR_NUMA_CONTA("75.3.1.1",
                                  Id,
                                  V_Imp_Selo50,
                                  0)
        ' The id goes back to the caller so the movement can be referred to later; the goods-sale
        ' method does not return its Id.
        Return Id
    End Function

End Class
