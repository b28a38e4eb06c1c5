''' <summary>
''' The cities of each province (Tb00Cidades). Each instance keeps the connection string its
''' methods use.
''' </summary>
Public Class Cidade

    ''' <summary>
    ''' Set once by the constructor and passed to every query this class runs.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    Public Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ''' <summary>
    ''' Every city name, sorted by name, with a null Designacao read as "".
    ''' </summary>
    Public Function LISTAR_TODOS_NOMES() As List(Of String)
        Return LER_NOMES(String_de_conexao_local80, "SELECT Designacao FROM Tb00Cidades ORDER BY Designacao")
    End Function

    Public Function LISTAR_TODOS_NOMES_DESTA_PROVINCIA_POR_NOME_PROVINCIA(ByVal NomeProvincia50 As String) As List(Of String)
        ' Filters by the province's name, not its code, so an unknown name gives an empty list.
        Dim Sql As String = "SELECT C.Designacao FROM Tb00Cidades AS C, Tb00Provincias AS P WHERE C.CodigoProvincia = P.CodigoProvincia AND P.Designacao = ? ORDER BY C.Designacao"
        Return LER_NOMES(String_de_conexao_local80, Sql, NomeProvincia50)
    End Function

End Class
