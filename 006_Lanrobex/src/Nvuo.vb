Public Class Nvuo

    ''' <summary>
    ''' Age is the whole years in the days since birth over 365; 3652 and 3900 days both give 10.
    ''' </summary>
    Public Shared Function Calcula_idade(ByVal Data_Nascimento50 As Date)
        Dim Idade80 As Integer
        Dim dia80 As System.DateTime = Now().Date()
        Idade80 = dia80.Subtract(Data_Nascimento50).Days \ 365
        Return Idade80
    End Function
End Class
