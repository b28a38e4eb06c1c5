' Posts goods purchases and third-party service purchases as accounting movements. Each method
' first creates a movement header through Movimento, then records every account line through
' Lancamento under that header's id, and returns the id. Both helpers are built from the
' connection string given to the constructor. The amounts are posted as passed, without checking
' that the two sides balance.
Imports Lanrobex.Movimento
Public Class LancamentoDeCompra
    Public Property Conta As String
    Public Property Debito As Double
    Public Property Credito As Double
    Public Property Data As String
    ''' <summary>
    ''' Set only by the constructor and handed to each Movimento and Lancamento that the methods
    ''' create.
    ''' </summary>
    Private Property String_de_conexao_local As String

    Public Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local = String_de_conexao_local50
    End Sub
    Public Function LANCAR_UMA_COMPRA_DE_MERCADORIAS(ByVal V_sem_impostoCompra50 As Double, ByVal V_Imp_Consumo50 As Double, ByVal V_Caixa50 As Double, ByVal V_Banco50 As Double, ByVal V_Fornecedor50 As Double, ByVal V_Desconto50 As Double, ByVal Mostrar_Balancete50 As Boolean, ByVal Username50 As String)
        Dim Id_movimento = ""

        Dim M_Movimento = New Movimento(String_de_conexao_local)
        Dim M_Lancamento = New Lancamento(String_de_conexao_local)

        Dim Historico = "Compra de mercadoria"
        ' The header value is the net price only, so net 100 with tax 14 records 100. Now.Date
        ' keeps the date and drops the time of day.
        Id_movimento = M_Movimento.ADICIONAR_UM_MOVIMENTO(Now.Date, Historico, V_sem_impostoCompra50, Username50, "Compra")

        ' The purchase and tax amounts go in the third argument, and the bank, cash, supplier and
        ' discount amounts go in the fourth. Account 21.2 then gets the same net value again in
        ' the fourth slot, and 26 gets it in the third.
        M_Lancamento.LANCAR_VALOR_NUMA_CONTA("21.2", Id_movimento, V_sem_impostoCompra50, 0)
        M_Lancamento.LANCAR_VALOR_NUMA_CONTA("34.2", Id_movimento, V_Imp_Consumo50, 0)
        M_Lancamento.LANCAR_VALOR_NUMA_CONTA("43", Id_movimento, 0, V_Banco50)
        M_Lancamento.LANCAR_VALOR_NUMA_CONTA("45", Id_movimento, 0, V_Caixa50)
        M_Lancamento.LANCAR_VALOR_NUMA_CONTA("32", Id_movimento, 0, V_Fornecedor50)
        M_Lancamento.LANCAR_VALOR_NUMA_CONTA("21.8", Id_movimento, 0, V_Desconto50)
        M_Lancamento.LANCAR_VALOR_NUMA_CONTA("21.2", Id_movimento, 0, V_sem_impostoCompra50)
        M_Lancamento.LANCAR_VALOR_NUMA_CONTA("26", Id_movimento, V_sem_impostoCompra50, 0)
        Return Id_movimento

    End Function

    Public Function LANCAR_UM_UM_SERVICO_DE_TERCEIROS(ByVal Sub_Conte_de_75_2_50 As String, ByVal Historico50 As String,
                                                      ByVal Valor_da_Caixa50 As Double, ByVal Valor_do_Banco50 As Double, ByVal Valor_do_Fornecedor50 As Double,
                                                      ByVal Custo_Real_do_Servico50 As Double, ByVal Imposto_de_Consumo50 As Double, ByVal Desconto50 As Double,
                                                      ByVal Mostrar_Balancete50 As Boolean, ByVal Username50 As String) As String

        Dim M_Movimento = New Movimento(String_de_conexao_local)
        Dim M_Lancamento = New Lancamento(String_de_conexao_local)

        ' The header includes tax: a cost of 100 plus tax of 14 records 114, which the lines below
        ' split into 100 and 14.
        Dim soma = Custo_Real_do_Servico50 + Imposto_de_Consumo50
        Dim Id_movimento = M_Movimento.ADICIONAR_UM_MOVIMENTO(Now.Date, Historico50, soma, Username50, "Diversos")

        M_Lancamento.LANCAR_VALOR_NUMA_CONTA(Sub_Conte_de_75_2_50, Id_movimento, Custo_Real_do_Servico50, 0)
        M_Lancamento.LANCAR_VALOR_NUMA_CONTA("34.2", Id_movimento, Imposto_de_Consumo50, 0)
        ' Cash, bank and supplier go to 45, 43 and 32 in the fourth slot. The discount argument is
        ' not posted.
        M_Lancamento.LANCAR_VALOR_NUMA_CONTA("45", Id_movimento, 0, Valor_da_Caixa50)
        M_Lancamento.LANCAR_VALOR_NUMA_CONTA("43", Id_movimento, 0, Valor_do_Banco50)
        M_Lancamento.LANCAR_VALOR_NUMA_CONTA("32", Id_movimento, 0, Valor_do_Fornecedor50)
        Return Id_movimento

    End Function
End Class
