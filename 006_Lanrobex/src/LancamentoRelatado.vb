''' <summary>
''' Pairs an account with a value, both kept as text.
''' </summary>
Public Class LancamentoRelatado
    Public Property Valor As String
    Public Property Conta As String
End Class
