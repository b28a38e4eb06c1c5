''' <summary>
''' The countries (Tb00Paises). The connection string is passed to each shared method.
''' </summary>
Public Class Pais

    ''' <summary>
    ''' The names in order, of the active countries only when SoActivos50 is True.
    ''' </summary>
    Public Shared Function LISTAR_TODOS_NOMES(ByVal String_de_conexao50 As String, ByVal SoActivos50 As Boolean) As List(Of String)
        Return LER_NOMES(String_de_conexao50, "SELECT Designacao FROM Tb00Paises" & If(SoActivos50, " WHERE Activo = True", "") & " ORDER BY Designacao")
    End Function

    Public Shared Function BUSCAR_CODIGO_POR_DESIGNACAO(ByVal String_de_conexao50 As String, ByVal Designacao50 As String) As String
        Return "" & LER_VALOR(String_de_conexao50, "SELECT CodigoPais FROM Tb00Paises WHERE Designacao = ?", Designacao50)
    End Function

End Class
