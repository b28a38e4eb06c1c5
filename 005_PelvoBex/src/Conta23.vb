''' <summary>
''' Builds a fixed two-entry list of name, code and alias records, created anew on each Listar call.
''' The accounts form places this same pair under every second-level tree node, so every such node
''' gets both entries.
''' </summary>
Public Class Conta23
    Public Property Nome As String
    Public Property Codigo As String
    Public Property Apelido As String

    Public Shared Function Listar() As List(Of Conta23)
        Dim _Lista_da_Classem As New List(Of Conta23)

        Dim Subgrupo1 As New Conta23
        Subgrupo1.Apelido = "VENDA DE MERCADORIAS"
        Subgrupo1.Codigo = "01"
        Subgrupo1.Nome = "VENDA DE MERCADORIA"

        Dim Subgrupo2 As New Conta23
        Subgrupo2.Apelido = "VENDA DE PRODUTOS"
        Subgrupo2.Codigo = "02"
        Subgrupo2.Nome = "VENDA DE PRODUTOS"

        _Lista_da_Classem.Add(Subgrupo1)
        _Lista_da_Classem.Add(Subgrupo2)

        Return _Lista_da_Classem
    End Function
End Class
