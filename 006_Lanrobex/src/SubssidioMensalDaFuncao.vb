''' <summary>
''' Builds a one-line monthly breakdown of the value returned by
''' Funcionario.BUSCAR_SALARIO_DA_FUNCAO_DO_FUNCIONARIO for an employee. The constructor splits that
''' value against the limit Subssidio44 returns for BOSS, then copies the single line's figures into
''' the totals.
''' </summary>
Public Class SubssidioMensalDaFuncao

#Region "PROPRIEDADES"

    Public Property Vaor_Total As Double
    Public Property Parte_Tributavel As Double
    Public Property Parte_Nao_Tributável As Double

    Public Property Lista As List(Of SubssidioMensalDaFuncaoRESUMO)

    Private Property String_de_conexao_local80 As String

#End Region

#Region "CONSTRUTOR"

    Public Sub New(ByVal String_de_conexao_local50 As String, ByVal Codigo_Funcionario50 As String)
        String_de_conexao_local80 = String_de_conexao_local50

        Dim ss1 As SubssidioMensalDaFuncaoRESUMO
        'buscar o subssidio FUNçao
        Dim Subssidio44 As New Subssidio44(String_de_conexao_local80)
        Dim Limite_Tributacao100 As Double = Subssidio44.BUSCAR_LIMITE_DE_TRIBUTACAO_DESTE_SUBSSIDIO("BOSS")
        'buscar o valor da função
        Dim ClassesFuncionario100 As New Funcionario(String_de_conexao_local80)
        'lista de subssidios
        Dim Lista21 As New List(Of SubssidioMensalDaFuncaoRESUMO)
        'basico
        ss1 = New SubssidioMensalDaFuncaoRESUMO
        ss1.Valor = ClassesFuncionario100.BUSCAR_SALARIO_DA_FUNCAO_DO_FUNCIONARIO(Codigo_Funcionario50)
        ss1.Tributável = 0
        ss1.N_Tributável = ss1.Valor
        ss1.Limite = Limite_Tributacao100
        ' The part up to the limit is non-taxable and only the excess is taxable. A value of 50000
        ' with a limit of 30000 gives 20000 taxable and 30000 non-taxable, while a value of 20000
        ' stays wholly non-taxable.
        Dim Excedente As Double = ss1.Valor - Limite_Tributacao100
        'condicao
        If Excedente > 0 Then
            ss1.Tributável = Excedente
            ss1.N_Tributável = Limite_Tributacao100
        End If
        'adicionar
        Lista21.Add(ss1)
        Me.Lista = Lista21
        ' Lista holds exactly one entry, so the totals equal that entry's figures.
        Vaor_Total = ss1.Valor
        Parte_Tributavel = ss1.Tributável
        Parte_Nao_Tributável = ss1.N_Tributável

    End Sub
#End Region


End Class

Public Class SubssidioMensalDaFuncaoRESUMO

#Region "PROPRIEDADES"
    Public Property Valor As Double
    Public Property Limite As Double
    Public Property Tributável As Double
    Public Property N_Tributável As Double
#End Region

End Class
