''' <summary>
''' Plain data holder that LISTAR_PROCESSAMENTO_DE_SALARIOS fills for each personal processing row,
''' with the employee name in place of the code.
''' </summary>
Public Class ProcessamentoSalarialPessoalRESUMO

    Public Property Numero As Integer
    Public Property Id As String
    Public Property Funcionário As String
    Public Property CodigoProcessamento As String
    Public Property Data_Processamento As DateTime

End Class
