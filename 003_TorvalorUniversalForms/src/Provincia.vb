''' <summary>
''' The provinces of each country (Tb00Provincias). Each instance keeps the connection string its
''' methods use.
''' </summary>
Public Class Provincia

    Private Property String_de_conexao_local80 As String

    Public Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    Public Function LISTAR_TODOS_NOMES() As List(Of String)
        Return LER_NOMES(String_de_conexao_local80, "SELECT Designacao FROM Tb00Provincias ORDER BY Designacao")
    End Function

    Public Function LISTAR_TODOS_NOMES_DE_PROVINCIAS_DESTE_PAIS_POR_NOME_PAIS(ByVal NomePais50 As String) As List(Of String)
        Dim Sql As String = "SELECT P.Designacao FROM Tb00Provincias AS P, Tb00Paises AS C WHERE P.CodigoPais = C.CodigoPais AND C.Designacao = ? ORDER BY P.Designacao"
        Return LER_NOMES(String_de_conexao_local80, Sql, NomePais50)
    End Function

    ''' <summary>
    ''' "" when no province has this name.
    ''' </summary>
    Public Function BUSCAR_CODIGO_POR_DESIGNACAO(ByVal Designacao50 As String) As String
        Return "" & LER_VALOR(String_de_conexao_local80, "SELECT CodigoProvincia FROM Tb00Provincias WHERE Designacao = ?", Designacao50)
    End Function

End Class
