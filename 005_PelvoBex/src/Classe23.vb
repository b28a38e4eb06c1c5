' Builds a fixed two-entry list of records holding a name, code and alias. Listar creates new
' instances on each call, so a caller may change what it gets back without affecting later calls.
Imports System.Data.OleDb

Public Class Classe23

    Public Property Nome As String
    Public Property Codigo As String
    Public Property Apelido As String


    Public Shared Function Listar() As List(Of Classe23)
        Dim _Lista_da_Classem As New List(Of Classe23)

        Dim Subgrupo1 As New Classe23
        Subgrupo1.Apelido = "VENDAS"
        ' The codes are strings, so the leading zero in "01" and "02" is kept.
        Subgrupo1.Codigo = "01"
        Subgrupo1.Nome = "VENDAS"


        Dim Subgrupo2 As New Classe23
        Subgrupo2.Apelido = "PRESTAÇÃO DE SERVIÇOS"
        Subgrupo2.Codigo = "02"
        Subgrupo2.Nome = "PRESTAÇÃO DE SERVIÇOS"

        _Lista_da_Classem.Add(Subgrupo1)
        _Lista_da_Classem.Add(Subgrupo2)

        Return _Lista_da_Classem
    End Function

End Class
