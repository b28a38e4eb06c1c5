''' <summary>
''' Plain property bag describing one journal line for a single account's report, carrying per-line
''' debit and credit as text alongside numeric totals, opening and closing balances, and report
''' header fields.
''' </summary>
Public Class DiarioDeUmaContaRELATORIO
    Public Property Numero As Integer
    Public Property Data As String
    Public Property Conta As String
    Public Property Conta_Descrita As String
    Public Property Debito As String
    Public Property Credito As String
    Public Property Debito_Total As Double
    Public Property Credito_Total As Double
    Public Property Saldo_Inicial As Double
    Public Property Saldo_Final As Double
    Public Property Historico As String
    Public Property TITULO_DO_RELATORIO As String
    Public Property DATA_DA_ASSINATURA As String
    Public Property NOME_RESPONSAVEL As String
    Public Property USERNAME As String
End Class
