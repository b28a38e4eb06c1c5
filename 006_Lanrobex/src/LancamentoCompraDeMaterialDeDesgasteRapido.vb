Imports System.Data.OleDb
Imports System.Windows.Forms
''' <summary>
''' Posts a purchase as one movement plus its debit and credit lines, after checking that the parts
''' add up to the total.
''' </summary>
Public Class LancamentoCompraDeMaterialDeDesgasteRapido
    'qui ponho as propriedades
    Public Property Conta As String
    Public Property Debito As Double
    Public Property Credito As Double
    Public Property Data As String
    Private Property String_de_conexao_local80 As String
    'ate aqui vai a propriedade

    Public Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    '----------------------------LANCAR UMA VENDA DE MATERIAL( MERCADORIAS...)----------------------|
    Public Sub LANCAR_UMA_COMPRA_DE_MATERIAL_DE_DESGASTE_RAPIDO(ByVal Valor_da_Venda50 As Double,
                                             ByVal Historico50 As String,
                                             ByVal Valor_a_Caixa50 As Double,
                                             ByVal Valor_ao_Banco50 As Double,
                                             ByVal Valor_ao_Cliente50 As Double,
                                             ByVal Valor_Residual_do_Equipamento50 As Double,
                                             ByVal Desconto50 As Double,
                                             ByVal Actividade50 As String,
                                             ByVal Username50 As String)
        '----------------------------------------------------------------------------

        Dim DataUSADAesta As Date = Now.Date
        '---------------------------------------------------------------------------
        '-------CRIo uma instancia dos movimentos e dos lancamentos--------------------
        '---------------------------------------------------------------------------
        Dim Objecto_lancamento As New Lancamento(String_de_conexao_local80)
        Dim Objecto_movimento As New Movimento(String_de_conexao_local80)
        Dim codigo_do_movimento_lancado As String
        ' The total must equal cash + bank + customer + discount exactly, as Double. For example,
        ' 100 = 60 + 40 + 0 + 0 passes, while sums like 0.1 + 0.2 against 0.3 fail on binary
        ' rounding. The residual value takes no part in the check.
        Dim Pode_Lancar As Boolean = False

        'verifica se os valores a debitar e a creditar corresponde ao total de lancamentos
        If Valor_da_Venda50 = Valor_a_Caixa50 + Valor_ao_Banco50 + Valor_ao_Cliente50 + Desconto50 Then
            Pode_Lancar = True
        Else
            Pode_Lancar = False
        End If


        ' The movement is added first because its returned code links every line posted below.
        ' Each line opens its own connection and no transaction wraps them, so an exception midway
        ' leaves the movement and the earlier lines stored.
        If Pode_Lancar = True Then

            '----------------aqui vou lancar o movimento---------------
            codigo_do_movimento_lancado = Objecto_movimento.ADICIONAR_UM_MOVIMENTO(DataUSADAesta, Historico50, Valor_da_Venda50, Username50, Actividade50)


            '--------------AQUI DEBITO O VALOR RESIDUAL DO EQUIPAMENTO ( Moveis e utensilios enquanto o activo corrente)----------------|
            Objecto_lancamento.LANCAR_VALOR_NUMA_CONTA("11", codigo_do_movimento_lancado, 0, Valor_Residual_do_Equipamento50)

            '--------------AQUI CREDITO O GANHO: O VALOR RECEBIDO MENOS O VALOR RESIDUAL----------------|
            Objecto_lancamento.LANCAR_VALOR_NUMA_CONTA("61", codigo_do_movimento_lancado, 0, Valor_a_Caixa50 + Valor_ao_Banco50 + Valor_ao_Cliente50 - Valor_Residual_do_Equipamento50)


            '------------------------------------------------------a sociedade debito o banco e a caixa----------------------------------|

            Objecto_lancamento.LANCAR_VALOR_NUMA_CONTA("43", codigo_do_movimento_lancado, Valor_ao_Banco50, Nothing)
            ' Nothing passed as a Double arrives as 0, so these are debit-only lines. An amount of
            ' zero writes no line, since LANCAR_VALOR_NUMA_CONTA skips when both values are zero.
            Objecto_lancamento.LANCAR_VALOR_NUMA_CONTA("45", codigo_do_movimento_lancado, Valor_a_Caixa50, Nothing)


            '---------agora vou credita o cliente e estabelecer os valores recebidos-----------
            Objecto_lancamento.LANCAR_VALOR_NUMA_CONTA("31", codigo_do_movimento_lancado, Valor_ao_Cliente50, Nothing)


            MessageBox.Show("Movimento Lançado com sucesso!")

        Else
            ' Nothing is written to the database when the parts do not add up.
            MessageBox.Show("Os valores a debitar não corresponde ao valor da venda!")
        End If

    End Sub


    '----------------------------LANCAR UMA VENDA DE ESCRITORIO---------------------
    Public Sub LANCAR_UMA_COMPRA_DE_MATERIAL_DE_ESCRITORIO(ByVal Valor_da_Compra50 As Double,
                                             ByVal Historico50 As String,
                                             ByVal Valor_a_Caixa50 As Double,
                                             ByVal Valor_ao_Banco50 As Double,
                                             ByVal Valor_ao_Fornecedor50 As Double,
                                             ByVal Desconto50 As Double,
                                             ByVal Actividade50 As String,
                                             ByVal Username50 As String)
        '-------------------------------------------------------------------------------
        Dim DataUSADAesta As Date = Now.Date
        '---------------------------------------------------------------------------
        '--------------CRIo uma instancia dos movimentos e dos lancamentos--------------------
        '---------------------------------------------------------------------------
        Dim Objecto_lancamento As New Lancamento(String_de_conexao_local80)
        Dim Objecto_movimento As New Movimento(String_de_conexao_local80)
        Dim codigo_do_movimento_lancado As String
        ' Same rule as the other purchase: total = cash + bank + supplier + discount, compared
        ' exactly.
        Dim Pode_Lancar As Boolean = False

        'verifica se os valores a debitar e a creditar corresponde ao total de lancamentos
        If Valor_da_Compra50 = Valor_a_Caixa50 + Valor_ao_Banco50 + Valor_ao_Fornecedor50 + Desconto50 Then
            Pode_Lancar = True
        Else
            Pode_Lancar = False
        End If


        If Pode_Lancar = True Then

            '----------------aqui vou lancar o movimento---------------
            codigo_do_movimento_lancado = Objecto_movimento.ADICIONAR_UM_MOVIMENTO(DataUSADAesta, Historico50, Valor_da_Compra50, Username50, Actividade50)

            'faco o lancamento das mercadorias compradas
            Objecto_lancamento.LANCAR_VALOR_NUMA_CONTA("11", codigo_do_movimento_lancado, Valor_da_Compra50, Nothing)

            '------------------------------------------------------a sociedade credita o banco e a caixa---------------------------------

            Objecto_lancamento.LANCAR_VALOR_NUMA_CONTA("43", codigo_do_movimento_lancado, Nothing, Valor_ao_Banco50)
            ' Zero amounts are skipped by LANCAR_VALOR_NUMA_CONTA, so a purchase paid only by bank
            ' writes no cash line.
            Objecto_lancamento.LANCAR_VALOR_NUMA_CONTA("45", codigo_do_movimento_lancado, Nothing, Valor_a_Caixa50)


            '---------agora vou credita o fornecedor e estabelecer os valores a pagar---------
            'verfica se as contas que estão a debitar possuem valores
            Objecto_lancamento.LANCAR_VALOR_NUMA_CONTA("32", codigo_do_movimento_lancado, Nothing, Valor_ao_Fornecedor50)

            MessageBox.Show("Movimento Lançado com sucesso!")

        Else
            MessageBox.Show("Os valores a debitar não corresponde ao valor da venda!")
        End If
    End Sub

End Class
