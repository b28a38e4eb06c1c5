''' <summary>
''' A user of the programs (Tb00Utilizadores) and its type (Tb00TiposDeUtilizadores). The
''' connection string is passed to each shared method.
''' </summary>
Public Class Utilizador
    Public Property NomeDeUsuario As String
    Public Property NomeCompleto As String
    Public Property Genero As String
    Public Property NomeCategoria As String

    ''' <summary>
    ''' The login check: True only when a user has this username and this password.
    ''' </summary>
    Public Shared Function ESTE_USUARIO_EXISTE(ByVal String_de_conexao50 As String, ByVal Username50 As String, ByVal Senha50 As String) As Boolean
        Return CInt(LER_VALOR(String_de_conexao50, "SELECT COUNT(*) FROM Tb00Utilizadores WHERE NomeDeUsuario = ? AND PalavraPasse = ?", Username50, Senha50)) > 0
    End Function

    ''' <summary>
    ''' The installer leaves admin's phone at 000000000; the first start asks the admin for his own
    ''' data until it changes.
    ''' </summary>
    Public Shared Function O_ADMIN_JA_ACTUALIZOU_SEUS_DADOS_INICIAIS(ByVal String_de_conexao50 As String) As Boolean
        Dim Sql As String = "SELECT COUNT(*) FROM Tb00Utilizadores WHERE NomeDeUsuario = ? AND TelefoneDoUsuario <> ?"
        Return CInt(LER_VALOR(String_de_conexao50, Sql, "admin", "000000000")) > 0
    End Function

    ''' <summary>
    ''' An unknown username gives an empty user.
    ''' </summary>
    Public Shared Function BUSCAR_UM_UTILIZADOR(ByVal String_de_conexao50 As String, ByVal Username50 As String) As Utilizador
        Dim Este As New Utilizador
        Dim Sql As String = "SELECT NomeDeUsuario, NomeCompleto, Genero, CodigoTipoUtilizador FROM Tb00Utilizadores WHERE NomeDeUsuario = ?"
        For Each L As Object() In LER_LINHAS(String_de_conexao50, Sql, Username50)
            Este.NomeDeUsuario = L(0).ToString
            Este.NomeCompleto = L(1).ToString
            Este.Genero = L(2).ToString
            Este.NomeCategoria = "" & LER_VALOR(String_de_conexao50, "SELECT Designacao FROM Tb00TiposDeUtilizadores WHERE CodigoTipoUtilizador = ?", L(3).ToString)
        Next
        Return Este
    End Function

    ''' <summary>
    ''' "" when no user has this username.
    ''' </summary>
    Public Shared Function BUSCAR_NOME_COMPLETO_POR_USERNAME(ByVal String_de_conexao50 As String, ByVal Username50 As String) As String
        Return "" & LER_VALOR(String_de_conexao50, "SELECT NomeCompleto FROM Tb00Utilizadores WHERE NomeDeUsuario = ?", Username50)
    End Function

    Public Shared Function BUSCAR_USERNAME_NOME_POR_COMPLETO(ByVal String_de_conexao50 As String, ByVal NomeCompleto50 As String) As String
        Return "" & LER_VALOR(String_de_conexao50, "SELECT NomeDeUsuario FROM Tb00Utilizadores WHERE NomeCompleto = ?", NomeCompleto50)
    End Function

    Public Shared Function LISTAR_TODOS_NOMES(ByVal String_de_conexao50 As String) As List(Of String)
        Return LER_NOMES(String_de_conexao50, "SELECT NomeCompleto FROM Tb00Utilizadores ORDER BY NomeCompleto")
    End Function

    Public Shared Function LISTAR_TODOS_USERNAME(ByVal String_de_conexao50 As String) As List(Of String)
        Return LER_NOMES(String_de_conexao50, "SELECT NomeDeUsuario FROM Tb00Utilizadores ORDER BY NomeDeUsuario")
    End Function

End Class
