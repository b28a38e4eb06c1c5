''' <summary>
''' Records three kinds of accounting entries: a service sale that also retires equipment, a bought
''' service, and a loss of fixed assets. Each public method first checks its amounts. It then asks
''' Movimento for a new movement dated today and posts one Lancamento line per account against that
''' movement's number, so every line of one operation shares that number. Both objects are built
''' from the connection string kept at construction. When the check fails nothing is written, and
''' the user sees a message box either way.
''' </summary>
Public Class LancamentoPrestacaoDeServicos
    Public Property Conta As String
    Public Property Debito As Double
    Public Property Credito As Double
    Public Property Data As String

    ''' <summary>
    ''' Connection string from the constructor, handed to every Movimento and Lancamento the methods
    ''' create.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ''' <summary>
    ''' Credits account 11 with the residual value and account 61 with cash + bank + client minus
    ''' that residual, and debits 43, 45 and 31 with bank, cash and client. With 300 cash, 500 bank,
    ''' 150 client and residual 400, account 61 gets 550, so credits (400 + 550) equal debits (950);
    ''' the discount enters only the validation.
    ''' </summary>
    Public Sub LANCAR_PRESTACAO_DE_SERVICOS_QUE_PRESTAMOS(ByVal Valor_da_Venda50 As Double,
                                                           ByVal Historico50 As String,
                                                           ByVal Valor_a_Caixa50 As Double,
                                                           ByVal Valor_ao_Banco50 As Double,
                                                           ByVal Valor_ao_Cliente50 As Double,
                                                           ByVal Valor_Residual_do_Equipamento50 As Double,
                                                           ByVal Desconto50 As Double,
                                                           ByVal Actividade50 As String,
                                                           ByVal Username50 As String)
        'DEBITAR: Clientes, Caixa, desconto e outros
        'CREDITAR(Inmobilizado-equip-adm e Depreciacoa acumulada do imb-eq-adm.)
        ' e proveitos de outros serviços.

        Dim Movimento80 As New Movimento(String_de_conexao_local80)
        ' Only the date part is kept, so the movement carries today's date with no time.
        Dim Data80 As Date = Now.Date

        Dim Lancamento80 As New Lancamento(String_de_conexao_local80)
        Dim Movimento_Validado As Boolean = False

        ' The sale must equal cash + bank + client + discount exactly: a sale of 1000 split as 300
        ' cash, 500 bank, 150 client and 50 discount passes; any other split is rejected.
        If Valor_da_Venda50 = (Valor_a_Caixa50 + Valor_ao_Banco50 + Valor_ao_Cliente50 + Desconto50) Then
            Movimento_Validado = True
        Else
            Movimento_Validado = False
        End If

        If Movimento_Validado = True Then
            ' The movement is created only after validation and before any line, because every
            ' LANCAR_VALOR_NUMA_CONTA call needs its number.
            Dim Numero_do_movimento80 = Movimento80.ADICIONAR_UM_MOVIMENTO(Data80, Historico50, Valor_da_Venda50, Username50, Actividade50)
            'Creditar na conta dos equipamentos vendidos um valor temporário:
            Lancamento80.LANCAR_VALOR_NUMA_CONTA("11", Numero_do_movimento80, 0, Valor_Residual_do_Equipamento50)
            'Creditar o ganho: o valor recebido menos o valor residual.
            Lancamento80.LANCAR_VALOR_NUMA_CONTA("61", Numero_do_movimento80, 0, Valor_a_Caixa50 + Valor_ao_Banco50 + Valor_ao_Cliente50 - Valor_Residual_do_Equipamento50)
            'Lançamento do tipo movimento bancário
            Lancamento80.LANCAR_VALOR_NUMA_CONTA("43", Numero_do_movimento80, Valor_ao_Banco50, 0)
            'Lançamento do tipo movimento de caixa.
            Lancamento80.LANCAR_VALOR_NUMA_CONTA("45", Numero_do_movimento80, Valor_a_Caixa50, 0)
            'O valor representa a conta do cliente
            Lancamento80.LANCAR_VALOR_NUMA_CONTA("31", Numero_do_movimento80, Valor_ao_Cliente50, 0)
            MessageBox.Show("Movimento Lançado com sucesso!")
        Else
            MessageBox.Show("Os valores a debitar não corresponde ao valor da venda!")
        End If
    End Sub

    ''' <summary>
    ''' Account 11 is debited with the whole purchase, and bank (43), cash (45) and supplier (32)
    ''' are credited with their parts, all under one movement.
    ''' </summary>
    Public Sub LANCAR_PRESTACAO_DE_SERVICOS_BENEFICIADOS(ByVal Valor_da_Compra50 As Double,
                                                           ByVal Historico50 As String,
                                                           ByVal Valor_a_Caixa50 As Double,
                                                           ByVal Valor_ao_Banco50 As Double,
                                                           ByVal Valor_ao_Fornecedor50 As Double,
                                                           ByVal Desconto50 As Double,
                                                           ByVal Actividade50 As String,
                                                           ByVal Username50 As String)
        'Creditar, desconto obtido(se for a vista), fornecedores e Outros
        'Debitar na respectiva conta.
        Dim Data80 As Date = Now.Date
        Dim Lancamento80 As New Lancamento(String_de_conexao_local80)


        Dim Movimento80 As New Movimento(String_de_conexao_local80)
        Dim Movimento_Validado As Boolean = False

        ' Same rule as the sale: for example 1000 = 200 cash + 500 bank + 250 supplier + 50
        ' discount.
        If Valor_da_Compra50 = (Valor_a_Caixa50 + Valor_ao_Banco50 + Valor_ao_Fornecedor50 + Desconto50) Then
            Movimento_Validado = True
        Else
            Movimento_Validado = False
        End If

        If Movimento_Validado = True Then
            ' Created before the four lines so they can all carry its number; skipped entirely
            ' when validation fails.
            Dim Numero_do_movimento80 = Movimento80.ADICIONAR_UM_MOVIMENTO(Data80, Historico50, Valor_da_Compra50, Username50, Actividade50)
            'Debitar na conta da compra
            Lancamento80.LANCAR_VALOR_NUMA_CONTA("11", Numero_do_movimento80, Valor_da_Compra50, 0)
            'Movimento bancário
            Lancamento80.LANCAR_VALOR_NUMA_CONTA("43", Numero_do_movimento80, 0, Valor_ao_Banco50)
            'Movimento de caixa.
            Lancamento80.LANCAR_VALOR_NUMA_CONTA("45", Numero_do_movimento80, 0, Valor_a_Caixa50)
            'Valor dos Fornecedores.
            Lancamento80.LANCAR_VALOR_NUMA_CONTA("32", Numero_do_movimento80, 0, Valor_ao_Fornecedor50)
            MessageBox.Show("Movimento Lançado com sucesso!")
        Else
            MessageBox.Show("Os valores a debitar não corresponde ao valor da venda!")
        End If
    End Sub

    ''' <summary>
    ''' Posts the loss as a single credit to account 11 for the residual value, under its own
    ''' movement.
    ''' </summary>
    Public Sub LANCAR_UMA_PERDA_DE_IMOBILIZADO(ByVal Historico50 As String,
                                                           ByVal Valor_Residual_do_Equipamento50 As Double,
                                                           ByVal Actividade50 As String,
                                                           ByVal Username50 As String)
        Dim Data80 As Date = Now.Date
        Dim Lancamento80 As New Lancamento(String_de_conexao_local80)


        Dim Movimento80 As New Movimento(String_de_conexao_local80)
        Dim Movimento_Validado As Boolean = False

        ' Only a positive residual is accepted; zero or a negative value shows the message below
        ' and writes nothing.
        If Valor_Residual_do_Equipamento50 > 0 Then
            Movimento_Validado = True
        Else
            Movimento_Validado = False
        End If

        If Movimento_Validado = True Then
            Dim Numero_do_movimento80 = Movimento80.ADICIONAR_UM_MOVIMENTO(Data80, Historico50, Valor_Residual_do_Equipamento50, Username50, Actividade50)

            'Perda do imobilizado
            'Creditar o valor residual não tendo a certeza absoluta do valor que realmente deve ser creditado,
            ' uma vez que é lançado a título de estimativa.
            Lancamento80.LANCAR_VALOR_NUMA_CONTA("11", Numero_do_movimento80, 0, Valor_Residual_do_Equipamento50)

            MessageBox.Show("Movimento Lançado com sucesso!")
        Else
            MessageBox.Show("O valor residual deve ser maior que zero!")
        End If
    End Sub
End Class
