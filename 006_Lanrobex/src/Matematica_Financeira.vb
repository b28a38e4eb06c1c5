' A plain data holder with five public properties, one Double and four Integer, and no behaviour.
Imports System.Data.OleDb
Public Class Matematica_Financeira
    Public Property Numero_de_Faltas As Integer
    Public Property Salario_Fixo As Double
    Public Property Salario_Base As Integer
    Public Property Subssidio_Descontavel As Integer
    Public Property Subssidio_Não_descontavel As Integer

End Class
