''' <summary>
''' Holds the same posting properties and constructor-supplied connection string as the other
''' posting classes, plus two Shared routines for goods sales and purchases. Their bodies contain no
''' statements, so calling either one writes no movement and shows nothing.
''' </summary>
Public Class LancamentoDeMercadoria
    Public Property Conta As String
    Public Property Debito As Double
    Public Property Credito As Double
    Public Property Data As String
    Private Property String_de_conexao_local As String


    Public Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local = String_de_conexao_local50
    End Sub

    Public Shared Sub LANCAR_UMA_VENDA_DE_MERCADORIA(ByVal Historico50 As String, ByVal Custo_da_Mercadoria_Vendida50 As Double, ByVal Valor_da_Venda50 As Double, ByVal Valor_a_Caixa50 As Double, ByVal Valor_ao_Banco50 As Double, ByVal Valor_ao_Cliente50 As Double, ByVal Desconto50 As Double, ByVal Actividade50 As String)

    End Sub

    Public Shared Sub LANCAR_UMA_COMPRA_DE_MERCADORIA(ByVal Historico50 As String, ByVal Valor_da_Compra50 As Double, ByVal Valor_a_Caixa50 As Double, ByVal Valor_ao_Banco50 As Double, ByVal Valor_ao_Fornecedor50 As Double, ByVal Desconto50 As Double, ByVal Actividade50 As String)

    End Sub

End Class
