' Records a payroll movement for human-resources processing. Each of the two public methods builds
' a Movimento from the connection string stored at construction. It registers one movement dated
' today with the caller's history, user and activity and an amount of 0, then shows two message
' boxes. Neither method posts account lines, and the id returned by ADICIONAR_UM_MOVIMENTO stays
' in a local. The instance must be constructed with a connection string before either method is
' called.
Imports System.Management.MethodData
Imports System.Management.ManagementPath
Public Class LancamentoDeRH
    Public Property Conta As String

    Public Property Debito As Double

    Public Property Credito As Double

    Public Property Data As String

    ''' <summary>
    ''' Set once in the constructor and passed to every Movimento and Lancamento the methods create,
    ''' so one instance always works against the same connection string.
    ''' </summary>
    Private Property String_de_conexao_local80 As String
    Public Sub New(ByVal String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    Public Sub PROCESSAR_SALARIOS(ByVal Historico50 As String,
                                  ByVal Total_Salario_Base50 As Double,
                                  ByVal Total_Aumentos50 As Double,
                                  ByVal Tota_IRT50 As Double,
                                  ByVal Total_INSS8_50 As Double,
                                  ByVal Total_INSS3_50 As Double,
                                  ByVal Total_Desconto50 As Double,
                                  ByVal Actividade50 As String,
                                  ByVal Username50 As String)

        Dim M As New Movimento(Me.String_de_conexao_local80)
        ' Now.Date drops the time of day, so the movement is stamped with today's local date at
        ' midnight.
        Dim Data As Date = Now.Date
        Dim LL As New Lancamento(Me.String_de_conexao_local80)
        Dim ID As String
        ' The arguments go in the order date, history, movement amount, user, activity; the amount
        ' is passed as 0, so the movement carries a zero value.
        ID = M.ADICIONAR_UM_MOVIMENTO(Data,
                                          Historico50,
                                          0,
                                          Username50,
                                          Actividade50)
        MessageBox.Show("a distribuicao nas conta será implementada!")
        MessageBox.Show("Movimento Lançado com sucesso!")
    End Sub
    Public Sub LANCAR_PAGAMENTO_DO_PESSOAL(ByVal Historico50 As String,
                                           ByVal Total_Salario_Base50 As Double,
                                           ByVal Total_Aumentos50 As Double,
                                           ByVal Tota_IRT50 As Double,
                                           ByVal Total_INSS8_50 As Double,
                                           ByVal Total_INSS3_50 As Double,
                                           ByVal Total_Desconto50 As Double,
                                           ByVal Actividade50 As String,
                                           ByVal Username50 As String)
        Dim Id As String
        Dim Data As Date = Now.Date
        Dim L As New Lancamento(Me.String_de_conexao_local80)
        Dim M As New Movimento(Me.String_de_conexao_local80)
        ' Same call as in PROCESSAR_SALARIOS: today's date, the history, amount 0, the user and
        ' the activity.
        Id = M.ADICIONAR_UM_MOVIMENTO(Data, Historico50, 0, Username50, Actividade50)
        MessageBox.Show("a distribuicao nas conta será implementada!")
        MessageBox.Show("Movimento Lançado com sucesso!")
    End Sub

End Class
