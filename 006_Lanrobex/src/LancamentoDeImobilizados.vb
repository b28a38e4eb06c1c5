' Posts fixed-asset sales, purchases and losses. Every method follows the same order: check the
' amounts, create one Movimento header dated today, write the lines through a Lancamento under its
' id, then show a message box with the outcome. When the check fails, nothing is written and only
' the warning appears. The methods return nothing, so the message is the caller's only sign of the
' result.
Imports Lanrobex.Movimento
Public Class LancamentoDeImobilizados

    Public Property Conta As String
    Public Property Debito As Double
    Public Property Credito As Double
    Public Property Data As String
    ''' <summary>
    ''' The constructor sets it, and every Movimento and Lancamento built here uses it.
    ''' </summary>
    Private Property String_de_conexao_local As String


    Public Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local = String_de_conexao_local50
    End Sub

    Public Sub LANCAR_UMA_VENDA_DE_OMOBILIZADO(ByVal Valor_da_Venda50 As Double, ByVal Historico50 As String, ByVal Valor_a_Caixa50 As Double, ByVal Valor_ao_Banco50 As Double, ByVal Valor_ao_Cliente50 As Double, ByVal Valor_Residual_do_Equipamento50 As Double, ByVal Desconto50 As Double, ByVal Actividade50 As String, ByVal Username50 As String)


        Dim M_Movimento = New Movimento(String_de_conexao_local)
        Dim M_Lancamento = New Lancamento(String_de_conexao_local)
        Dim Data_Movimento As Date = Now.Date


        Dim M_Lancamento_50 = New Lancamento(String_de_conexao_local)

        Dim Validado As Boolean = False
        ' This uses exact Double equality. A sale of 1000 passes with cash 400, bank 300, customer
        ' 200 and discount 100, but any rounding difference in the sum rejects it.
        If Valor_da_Venda50 = Valor_a_Caixa50 + Valor_ao_Banco50 + Valor_ao_Cliente50 + Desconto50 Then
            Validado = True
        Else
            Validado = False
        End If

        If Validado Then
            Dim Id_movimento = M_Movimento.ADICIONAR_UM_MOVIMENTO(Data_Movimento, Historico50, Valor_da_Venda50, Username50, Actividade50)


            M_Lancamento_50.LANCAR_VALOR_NUMA_CONTA("11", Id_movimento, 0, Valor_Residual_do_Equipamento50)
            ' Account 61 gets cash plus bank plus customer minus the residual value, with the
            ' discount left out. With the figures above and a residual of 600, it gets 300 while
            ' account 11 gets 600.
            M_Lancamento_50.LANCAR_VALOR_NUMA_CONTA("61", Id_movimento, 0, Valor_a_Caixa50 + Valor_ao_Banco50 + Valor_ao_Cliente50 - Valor_Residual_do_Equipamento50)
            M_Lancamento_50.LANCAR_VALOR_NUMA_CONTA("43", Id_movimento, Valor_ao_Banco50, 0)
            M_Lancamento_50.LANCAR_VALOR_NUMA_CONTA("45", Id_movimento, Valor_a_Caixa50, 0)
            M_Lancamento_50.LANCAR_VALOR_NUMA_CONTA("31", Id_movimento, Valor_ao_Cliente50, 0)


            MessageBox.Show("Movimento Lançado com sucesso!")
        Else
            MessageBox.Show("Os valores a debitar não corresponde ao valor da venda!")
        End If
    End Sub

    Public Sub LANCAR_UMA_COMPRA_DE_IMOBILIZADO(ByVal Valor_da_Compra50 As Double, ByVal Historico50 As String, ByVal Valor_a_Caixa50 As Double, ByVal Valor_ao_Banco50 As Double, ByVal Valor_ao_Fornecedor50 As Double, ByVal Desconto50 As Double, ByVal Actividade50 As String, ByVal Username50 As String)


        Dim M_Movimento = New Movimento(String_de_conexao_local)
        Dim M_Lancamento = New Lancamento(String_de_conexao_local)
        Dim Data_Movimento As Date = Now.Date


        Dim M_Lancamento_50 = New Lancamento(String_de_conexao_local)

        Dim Validado As Boolean = False
        ' This is the same exact check as the sale, with the supplier amount in place of the
        ' customer amount.
        If Valor_da_Compra50 = Valor_a_Caixa50 + Valor_ao_Banco50 + Valor_ao_Fornecedor50 + Desconto50 Then
            Validado = True
        Else
            Validado = False
        End If

        If Validado Then
            Dim Id_movimento = M_Movimento.ADICIONAR_UM_MOVIMENTO(Data_Movimento, Historico50, Valor_da_Compra50, Username50, Actividade50)


            ' Account 11 takes the whole purchase value, discount included. Only the bank, cash
            ' and supplier amounts are posted on the other side.
            M_Lancamento_50.LANCAR_VALOR_NUMA_CONTA("11", Id_movimento, Valor_da_Compra50, 0)
            M_Lancamento_50.LANCAR_VALOR_NUMA_CONTA("43", Id_movimento, 0, Valor_ao_Banco50)
            M_Lancamento_50.LANCAR_VALOR_NUMA_CONTA("45", Id_movimento, 0, Valor_a_Caixa50)
            M_Lancamento_50.LANCAR_VALOR_NUMA_CONTA("32", Id_movimento, 0, Valor_ao_Fornecedor50)

            MessageBox.Show("Movimento Lançado com sucesso!")
        Else
            MessageBox.Show("Os valores a debitar não corresponde ao valor da venda!")
        End If
    End Sub

    Public Sub LANCAR_UMA_PERDA_DE_IMOBILIZADO(ByVal Historico50 As String, ByVal Valor_Residual_do_Equipamento50 As Double, ByVal Actividade50 As String, ByVal Username50 As String)


        Dim M_Movimento = New Movimento(String_de_conexao_local)
        Dim M_Lancamento = New Lancamento(String_de_conexao_local)
        Dim Data_Movimento As Date = Now.Date


        Dim M_Lancamento_50 = New Lancamento(String_de_conexao_local)

        Dim Validado As Boolean = False
        ' Zero or negative residual values are rejected, and only a positive value creates a
        ' movement.
        If Valor_Residual_do_Equipamento50 > 0 Then
            Validado = True
        Else
            Validado = False
        End If

        If Validado Then
            Dim Id_movimento = M_Movimento.ADICIONAR_UM_MOVIMENTO(Data_Movimento, Historico50, Valor_Residual_do_Equipamento50, Username50, Actividade50)


            ' A single line is posted: account 11 with the residual value in the fourth slot, and
            ' no other account.
            M_Lancamento_50.LANCAR_VALOR_NUMA_CONTA("11", Id_movimento, 0, Valor_Residual_do_Equipamento50)

            MessageBox.Show("Movimento Lançado com sucesso!")
        Else
            MessageBox.Show("O valor residual deve ser maior que zero!")
        End If
    End Sub

End Class
