''' <summary>
''' The municipalities of each province (Tb00Municipios). Each instance keeps the connection
''' string its methods use.
''' </summary>
Public Class Municipio
    Public Property Codigo_Municipio As String
    Public Property Designacao As String

    Private Property String_de_conexao_local80 As String

    Public Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    Public Function LISTAR_NOMES_DE_MUNICIPIOS_DESTA_PROVINCIA_POR_CODIGO_PROVINCIA(ByVal CodigoProvincia50 As String) As List(Of String)
        Return LER_NOMES(String_de_conexao_local80, "SELECT Designacao FROM Tb00Municipios WHERE CodigoProvincia = ? ORDER BY Designacao", CodigoProvincia50)
    End Function

    Public Function BUSCAR_CODIGO_POR_DESIGNACAO(ByVal Designacao50 As String) As String
        Return "" & LER_VALOR(String_de_conexao_local80, "SELECT CodigoMunicipio FROM Tb00Municipios WHERE Designacao = ?", Designacao50)
    End Function

    Public Function BUSCAR_DESIGNACAO_POR_CODIGO(ByVal Codigo50 As String) As String
        Return "" & LER_VALOR(String_de_conexao_local80, "SELECT Designacao FROM Tb00Municipios WHERE CodigoMunicipio = ?", Codigo50)
    End Function

    ''' <summary>
    ''' An unknown code gives a municipality with that code and no name.
    ''' </summary>
    Public Function BUSCAR(ByVal Codigo50 As String) As Municipio
        Return New Municipio(String_de_conexao_local80) With {.Codigo_Municipio = Codigo50, .Designacao = BUSCAR_DESIGNACAO_POR_CODIGO(Codigo50)}
    End Function

End Class
