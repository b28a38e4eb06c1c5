''' <summary>
''' Posts salary processing and its reversal as balanced movements. Both methods derive the gross as
''' net salary plus INSS_11_porcento50 plus IRT50. Each registers one movement for today with that
''' gross as its amount and posts four lines under the returned id on the same accounts.
''' PROCESSAR_SALARIO debits the gross to "72.2" and credits the three parts to "34.9", "34.3" and
''' "36.1.2". ANULAR_PROCESSAMENTO_DE_SALARIO posts the same amounts with the sides swapped, so
''' running both with equal inputs cancels each account out.
''' </summary>
Public Class LancamentoDeSalario
    Public Property Conta As String

    Public Property Debito As Double

    Public Property Credito As Double

    Public Property Data As String

    Private Property String_de_conexao_local80 As String
    Public Sub New(ByVal String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub
    Public Sub PROCESSAR_SALARIO(ByVal Salario_Liquido50 As Double,
                                ByVal INSS_11_porcento50 As Double,
                                ByVal IRT50 As Double,
                                ByVal Mostrar_Detalhes_do_Lancamento50 As Boolean,
                                ByVal Username50 As String)

        Dim L As New Lancamento(Me.String_de_conexao_local80)
        Dim Data As Date = Now.Date
        Dim M As Movimento

        Dim L2 As New Lancamento(Me.String_de_conexao_local80)
        M = New Movimento(Me.String_de_conexao_local80)
        Dim Valor_bruto As Double
        ' Example: net 1000, INSS_11_porcento50 110 and IRT50 50 give Valor_bruto 1160, which is
        ' both the movement amount and the single debit below.
        Valor_bruto = Salario_Liquido50 + INSS_11_porcento50 + IRT50
        Dim ID As String
        ID = M.ADICIONAR_UM_MOVIMENTO(Data,
                                      "Processamento de salários",
                                      Valor_bruto,
                                      Username50,
                                      "Processamento de salários")


        ' This debit of the full gross is matched by the three credits that follow (110 + 50 +
        ' 1000 = 1160 in the example), which keeps the movement balanced. Changing any part
        ' therefore means changing Valor_bruto with it.
        L2.LANCAR_VALOR_NUMA_CONTA("72.2",
                                   ID,
                                   Valor_bruto,
                                   0)

        L2.LANCAR_VALOR_NUMA_CONTA("34.9",
                                   ID,
                                   0,
                                   INSS_11_porcento50)

        L2.LANCAR_VALOR_NUMA_CONTA("34.3",
                                   ID,
                                   0,
                                   IRT50)


        L2.LANCAR_VALOR_NUMA_CONTA("36.1.2",
                                   ID,
                                   0,
                                   Salario_Liquido50)
    End Sub

    Public Sub ANULAR_PROCESSAMENTO_DE_SALARIO(ByVal Salario_Liquido50 As Double,
            ByVal INSS_11_porcento50 As Double,
            ByVal IRT50 As Double,
            ByVal Mostrar_Detalhes_do_Lancamento50 As Boolean,
            ByVal Username50 As String)
        Dim L As New Lancamento(Me.String_de_conexao_local80)
        Dim Data As Date = Now.Date
        Dim M As Movimento
        Dim L2 As New Lancamento(Me.String_de_conexao_local80)
        M = New Movimento(Me.String_de_conexao_local80)
        Dim Valor_bruto As Double
        Valor_bruto = Salario_Liquido50 + INSS_11_porcento50 + IRT50
        Dim ID As String
        ' Same gross and activity as in PROCESSAR_SALARIO but a different history text. The
        ' reversal is a separate movement with its own id, not an edit of the original one.
        ID = M.ADICIONAR_UM_MOVIMENTO(Data,
                                      "Anulamento do processamento de salários",
                                      Valor_bruto,
                                      Username50,
                                      "Processamento de salários")
        ' The gross now sits in the credit position and each part in the debit position, mirroring
        ' PROCESSAR_SALARIO. With the same inputs as the original run, every account nets to zero.
        L2.LANCAR_VALOR_NUMA_CONTA("72.2",
                                   ID,
                                   0,
                                   Valor_bruto)
        L2.LANCAR_VALOR_NUMA_CONTA("34.9",
                                   ID,
                                   INSS_11_porcento50,
                                   0)
        L2.LANCAR_VALOR_NUMA_CONTA("34.3",
                                   ID,
                                   IRT50,
                                   0)
        L2.LANCAR_VALOR_NUMA_CONTA("36.1.2",
                                   ID,
                                   Salario_Liquido50,
                                   0)
    End Sub
End Class
