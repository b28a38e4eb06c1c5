' Exposes one Boolean property and a Configurar method whose body has no statements.
Imports Lanrobex
Imports System.Windows.Forms

Public Class FuncionarioConfiguracao
    Public Property O_Salario_Pore_Hora_Extra_e_Arbitrario As Boolean

    Public Sub Configurar(ByVal Codigo_da_Empresa50 As String)


    End Sub
End Class
