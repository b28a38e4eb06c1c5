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
        Dim Sql As String = "SELECT COUNT(*) FROM Tb00Utilizadores WHERE NomeDeUsuario = ? AND PalavraPasse = ? AND (Estado IS NULL OR Estado <> ?)"
        Return CInt(LER_VALOR(String_de_conexao50, Sql, Username50, Senha50, Inactivo)) > 0
    End Function

    ''' <summary>
    ''' The state the users' manager gives a deactivated user: he can no longer log in.
    ''' </summary>
    Public Const Inactivo As String = "Inactivo"

    ''' <summary>
    ''' Adds the user, or changes the one of this username (an empty password keeps his own).
    ''' </summary>
    Public Shared Function GRAVAR(ByVal String_de_conexao50 As String, ByVal Username50 As String, ByVal NomeCompleto50 As String, ByVal Senha50 As String, ByVal CodigoTipo50 As String, ByVal Activo50 As Boolean) As Boolean
        Dim Estado As String = If(Activo50, "Activo", Inactivo)
        If CInt(LER_VALOR(String_de_conexao50, "SELECT COUNT(*) FROM Tb00Utilizadores WHERE NomeDeUsuario = ?", Username50)) = 0 Then
            Dim Sql As String = "INSERT INTO Tb00Utilizadores (CodigoTipoUtilizador, NomeDeUsuario, PalavraPasse, NomeCompleto, Genero, Conectado, Estado, LastLoginDate, TentativasRestantes, NextUpDateDate, CaminhoDaFoto, TelefoneDoUsuario)" &
                                " VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
            Return EXECUTAR(String_de_conexao50, Sql, CodigoTipo50, Username50, Senha50, NomeCompleto50, "", False, Estado, Now, 0, Now, "", "") = 1
        End If
        If Senha50 <> "" Then EXECUTAR(String_de_conexao50, "UPDATE Tb00Utilizadores SET PalavraPasse = ? WHERE NomeDeUsuario = ?", Senha50, Username50)
        Return EXECUTAR(String_de_conexao50, "UPDATE Tb00Utilizadores SET NomeCompleto = ?, CodigoTipoUtilizador = ?, Estado = ? WHERE NomeDeUsuario = ?", NomeCompleto50, CodigoTipo50, Estado, Username50) = 1
    End Function

    ''' <summary>
    ''' The names of the user types.
    ''' </summary>
    Public Shared Function LISTAR_TIPOS(ByVal String_de_conexao50 As String) As List(Of String)
        Return LER_NOMES(String_de_conexao50, "SELECT Designacao FROM Tb00TiposDeUtilizadores WHERE Excluido = False ORDER BY Designacao")
    End Function

    ''' <summary>
    ''' The code of the user type of this name; a name not yet known becomes a new type, coded T and its number.
    ''' </summary>
    Public Shared Function CODIGO_DO_TIPO(ByVal String_de_conexao50 As String, ByVal Designacao50 As String) As String
        Dim Codigo As Object = LER_VALOR(String_de_conexao50, "SELECT CodigoTipoUtilizador FROM Tb00TiposDeUtilizadores WHERE Designacao = ?", Designacao50)
        If Codigo IsNot Nothing Then Return Codigo.ToString
        Dim Numero As Integer = CInt("0" & LER_VALOR(String_de_conexao50, "SELECT MAX(Numeracao) FROM Tb00TiposDeUtilizadores")) + 1
        EXECUTAR(String_de_conexao50, "INSERT INTO Tb00TiposDeUtilizadores (Numeracao, CodigoTipoUtilizador, Designacao, Excluido) VALUES (?, ?, ?, ?)", Numero, "T" & Numero, Designacao50, False)
        Return "T" & Numero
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
