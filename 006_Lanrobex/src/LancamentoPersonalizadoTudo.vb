''' <summary>
''' Posts a movement whose lines come from a caller-built list. LANCAR_CONJUNTO_DE_CONTAS registers
''' a movement for today under activity "Padrão" with amount 0. It walks Lista_de_Contas50 in order,
''' posting each Ajuda80 item's account under the new id, and returns that id.
''' </summary>
Public Class LancamentoPersonalizadoTudo
    Public Property Conta As String

    Public Property Debito As Double

    Public Property Credito As Double

    Public Property Data As String

    Private Property String_de_conexao_local80 As String
    Public Sub New(ByVal String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    Public Function LANCAR_CONJUNTO_DE_CONTAS(ByVal Historico50 As String,
                                     ByVal Lista_de_Contas50 As List(Of Ajuda80),
                                     ByVal Mostrar_detalhes_do_Movimento50 As Boolean,
                                     ByVal Username50 As String) As String
        Dim M As New Movimento(Me.String_de_conexao_local80)
        Dim L As New Lancamento(Me.String_de_conexao_local80)
        Dim Data As Date = Now.Date
        Dim Actividade As String = "Padrão"

        Dim Id As String = M.ADICIONAR_UM_MOVIMENTO(Data,
                                                    Historico50,
                                                    0,
                                                    Username50,
                                                    Actividade)
        For Each Lancamento As Ajuda80 In Lista_de_Contas50
            ' Operacao "D" posts the item's Debito and any other value posts its Credito, so the
            ' other field of each item is ignored. An empty list still creates the movement and
            ' returns its id.
            If Lancamento.Operacao = "D" Then
                L.LANCAR_VALOR_NUMA_CONTA(Lancamento.Conta_, Id, Lancamento.Debito, 0)
            Else
                L.LANCAR_VALOR_NUMA_CONTA(Lancamento.Conta_, Id, 0, Lancamento.Credito)
            End If
        Next
        Return Id
    End Function
End Class
