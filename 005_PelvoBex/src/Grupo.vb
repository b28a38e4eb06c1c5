''' <summary>
''' Describes a group by name, code and alias; Listar returns two fixed groups.
''' </summary>
Public Class Grupo

    Public Property Nome As String
    Public Property Codigo As String
    Public Property Apelido As String

    ''' <summary>
    ''' Each call builds a new list, with RECEITAS (code 01) first and then DESPESAS (code 02).
    ''' </summary>
    Public Shared Function Listar() As List(Of Grupo)
        Dim units As List(Of Grupo) = New List(Of Grupo)
        Dim unit As Grupo

        unit = New Grupo
        unit.Apelido = "RECEITAS"
        unit.Codigo = "01"
        unit.Nome = "RECEITAS"
        Dim unit2 As Grupo
        unit2 = New Grupo
        unit2.Apelido = "DESPESAS"
        unit2.Codigo = "02"
        unit2.Nome = "DESPESAS"
        units.Add(unit)
        units.Add(unit2)
        Return units
    End Function
End Class
