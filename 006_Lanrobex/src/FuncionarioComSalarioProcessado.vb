''' <summary>
''' Plain data holder for an employee's code, name, category and escalao.
''' </summary>
Public Class FuncionarioComSalarioProcessado
    Public Property Codigo_Funcionario As String
    Public Property Nome As String
    Public Property CATEGORIA As String
    Public Property ESCALAO As Integer
End Class
