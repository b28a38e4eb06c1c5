''' <summary>
''' Posts a free-form movement of four account lines chosen by the caller.
''' LANCAR_UMA_UMA_OPERACAO_COM_DUAS_CONTAS registers one movement for today under the activity
''' "Diversos", using ValorA50 as its amount. It then posts legs A to D under the returned id, each
''' on its own account with its own value and side. The caller keeps debits and credits equal.
''' </summary>
Public Class LancamentoDiversos
    Public Property Conta As String

    Public Property Debito As Double

    Public Property Credito As Double

    Public Property Data As String

    Private Property String_de_conexao_local80 As String
    Public Sub New(ByVal String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    Public Sub LANCAR_UMA_UMA_OPERACAO_COM_DUAS_CONTAS(ByVal Historico50 As String,
                                                       ByVal Username50 As String,
                                                       ByVal ContaA50 As String,
                                                       ByVal ContaB50 As String,
                                                       ByVal ContaC50 As String,
                                                       ByVal ContaD50 As String,
                                                       ByVal OperacaoA As String,
                                                       ByVal OperacaoB50 As String,
                                                       ByVal OperacaoC50 As String,
                                                       ByVal OperacaoD50 As String,
                                                       ByVal ValorA50 As String,
                                                       ByVal ValorB50 As String,
                                                       ByVal ValorC50 As Double,
                                                       ByVal ValorD50 As Double)
        Dim L As New Lancamento(Me.String_de_conexao_local80)
        Dim M As New Movimento(Me.String_de_conexao_local80)
        Dim Id As String
        Id = M.ADICIONAR_UM_MOVIMENTO(Now.Date, Historico50, ValorA50, Username50, "Diversos")
        ' Only the exact text "Débito", accent included, puts the value in the debit position. Any
        ' other text, such as "Crédito", "Debito" or an empty string, posts it as a credit.
        If OperacaoA = "Débito" Then
            L.LANCAR_VALOR_NUMA_CONTA(ContaA50, Id, ValorA50, 0)
        Else
            L.LANCAR_VALOR_NUMA_CONTA(ContaA50, Id, 0, ValorA50)
        End If
        If OperacaoB50 = "Débito" Then
            L.LANCAR_VALOR_NUMA_CONTA(ContaB50, Id, ValorB50, 0)
        Else
            L.LANCAR_VALOR_NUMA_CONTA(ContaB50, Id, 0, ValorB50)
        End If
        ' Legs C and D are posted every time, even with a value of 0, so a two-account operation
        ' still writes four lines. For example, A debit 500 and B credit 500 with C and D at 0
        ' writes two zero lines beside the two real ones.
        If OperacaoC50 = "Débito" Then
            L.LANCAR_VALOR_NUMA_CONTA(ContaC50, Id, ValorC50, 0)
        Else
            L.LANCAR_VALOR_NUMA_CONTA(ContaC50, Id, 0, ValorC50)
        End If
        If OperacaoD50 = "Débito" Then
            L.LANCAR_VALOR_NUMA_CONTA(ContaD50, Id, ValorD50, 0)
        Else
            L.LANCAR_VALOR_NUMA_CONTA(ContaD50, Id, 0, ValorD50)
        End If
    End Sub
End Class
