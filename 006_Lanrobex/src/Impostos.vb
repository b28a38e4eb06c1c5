''' <summary>
''' The IRT band of tb02TabelaDeIRT that an amount falls in (Minimo to Maximo, both included).
''' </summary>
Public Class Impostos
    Public Property Minimo As Double
    Public Property Maximo As Double
    Public Property Parcela_Fixa As Double
    ''' <summary>
    ''' In percent, as the table keeps it.
    ''' </summary>
    Public Property Taxa As Double
    Public Property Excesso As Double
    Private Property String_de_conexao_local80 As String

    Public Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ''' <summary>
    ''' Returns a new instance; an amount in no band gives every figure at 0.
    ''' </summary>
    Public Function Buscar_um_Imposto(ByVal Valor50 As Double) As Impostos
        Dim Resultado As New Impostos(String_de_conexao_local80)
        For Each Faixa As TabelaDeIRT In New TabelaDeIRT(String_de_conexao_local80).LISTAR_FAIXAR_DE_IRT()
            If Valor50 >= Faixa.Minimo And Valor50 <= Faixa.Maximo Then
                Resultado.Minimo = Faixa.Minimo
                Resultado.Maximo = Faixa.Maximo
                Resultado.Parcela_Fixa = Faixa.Parcela_Fixa
                Resultado.Taxa = Faixa.TaxaPF
                Resultado.Excesso = Faixa.Excesso
                Exit For
            End If
        Next
        Return Resultado
    End Function
End Class
