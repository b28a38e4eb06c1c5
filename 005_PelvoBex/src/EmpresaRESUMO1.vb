''' <summary>
''' Plain holder for a company summary row: number, company code, designation, Apelido, type and
''' size.
''' </summary>
Public Class EmpresaRESUMO1
    Public Property Nº As Integer
    Public Property Codigo_Empresa As Integer
    Public Property Designacao As String
    Public Property Apelido As String
    Public Property Tipo As String
    Public Property Tamanho As String
 
End Class
