''' <summary>
''' Holds one posting line as text: account, debit, credit, date.
''' </summary>
Public Class LancamentoRESUMIDO
    Public Property CONTA_ As String
    Public Property DÉBITO As String
    Public Property CRÉDITO As String
    Public Property DATA As String
End Class
