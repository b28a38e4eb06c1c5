''' <summary>
''' A calendar month of a year (FrmSaftMensal): its first and last day.
''' </summary>
Public Class MeuMes
    Public ReadOnly Property PrimeiroDIA As Date
    Public ReadOnly Property UltimoDIA As Date

    Sub New(ByVal Ano50 As Integer, ByVal Mes50 As Integer)
        PrimeiroDIA = New Date(Ano50, Mes50, 1)
        UltimoDIA = PrimeiroDIA.AddMonths(1).AddDays(-1)
    End Sub
End Class
