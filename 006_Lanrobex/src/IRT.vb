''' <summary>
''' Income tax (IRT) and social security (INSS) of one gross salary, worked out in the constructor
''' against its band (Impostos); the properties hold the results. The worker pays 3 %
''' INSS and the employer 8 %, both only when INSS is collected. The taxable base is the salary
''' less the worker's 3 %, and the tax is the band's fixed part plus its rate on what exceeds the
''' band's Excesso. A base that falls in no band pays no IRT.
''' </summary>
Public Class IRT
    Public Property Salario_Base As Double
    Public Property INSS03 As Double
    Public Property INSS08 As Double
    Public Property Materia_Colectavel As Double
    Public Property Parcela_Fixa As Double
    ''' <summary>
    ''' The band's rate as a fraction (the table keeps it in percent).
    ''' </summary>
    Public Property Taxa_Parcela_Fixa As Double
    Public Property Excesso As Double
    Public Property IRT As Double

    Public Sub New(ByVal String_de_conexao_local50 As String, ByVal Salario_Base50 As Double, ByVal INSS_eh_Coletavel50 As Boolean)
        Salario_Base = Salario_Base50
        If INSS_eh_Coletavel50 Then
            INSS03 = Salario_Base50 * 0.03
            INSS08 = Salario_Base50 * 0.08
        End If
        Materia_Colectavel = Salario_Base50 - INSS03
        Dim Faixa As Impostos = New Impostos(String_de_conexao_local50).Buscar_um_Imposto(Materia_Colectavel)
        Parcela_Fixa = Faixa.Parcela_Fixa
        Taxa_Parcela_Fixa = Faixa.Taxa / 100
        Excesso = Faixa.Excesso
        IRT = Parcela_Fixa + (Materia_Colectavel - Excesso) * Taxa_Parcela_Fixa
    End Sub
End Class
