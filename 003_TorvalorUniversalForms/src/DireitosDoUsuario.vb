''' <summary>
''' The rights of a user: those its user type holds in Tb00DireitosDaCategoria.
''' </summary>
Public Class DireitosDoUsuario

    ''' <summary>
    ''' True when the user's type holds the right (a Tb00Direitos code such as "VD00") and the
    ''' grant is not marked Excluido.
    ''' </summary>
    Public Shared Function BUSCAR_UMA_AUTORIZACAO(ByVal String_de_conexao50 As String, ByVal Username50 As String, ByVal CodigoDireito50 As String) As Boolean
        Dim Sql As String = "SELECT COUNT(*) FROM Tb00Utilizadores AS U, Tb00DireitosDaCategoria AS D" &
                            " WHERE U.NomeDeUsuario = ? AND D.CodigoTipoUtilizador = U.CodigoTipoUtilizador AND D.CodigoDireito = ? AND D.Excluido = False"
        Return CInt(LER_VALOR(String_de_conexao50, Sql, Username50, CodigoDireito50)) > 0
    End Function

    ''' <summary>
    ''' Every right the install defines: those its user types hold.
    ''' </summary>
    Public Shared Function LISTAR_TODOS(ByVal String_de_conexao50 As String) As List(Of String)
        Return LER_NOMES(String_de_conexao50, "SELECT DISTINCT CodigoDireito FROM Tb00DireitosDaCategoria ORDER BY CodigoDireito")
    End Function

    ''' <summary>
    ''' The rights the user type holds.
    ''' </summary>
    Public Shared Function LISTAR_DA_CATEGORIA(ByVal String_de_conexao50 As String, ByVal CodigoTipo50 As String) As List(Of String)
        Return LER_NOMES(String_de_conexao50, "SELECT CodigoDireito FROM Tb00DireitosDaCategoria WHERE CodigoTipoUtilizador = ? AND Excluido = False", CodigoTipo50)
    End Function

    ''' <summary>
    ''' The user type holds these rights and no others.
    ''' </summary>
    Public Shared Sub GRAVAR_DA_CATEGORIA(ByVal String_de_conexao50 As String, ByVal CodigoTipo50 As String, ByVal Direitos50 As IEnumerable(Of String))
        EXECUTAR(String_de_conexao50, "DELETE FROM Tb00DireitosDaCategoria WHERE CodigoTipoUtilizador = ?", CodigoTipo50)
        For Each Direito As String In Direitos50
            Dim Numero As Integer = CInt("0" & LER_VALOR(String_de_conexao50, "SELECT MAX(Numeracao) FROM Tb00DireitosDaCategoria")) + 1
            EXECUTAR(String_de_conexao50, "INSERT INTO Tb00DireitosDaCategoria (Numeracao, CodigoTipoUtilizador, CodigoDireito, CodigoDireitoDaCategoria, Excluido) VALUES (?, ?, ?, ?, ?)", Numero, CodigoTipo50, Direito, CodigoTipo50 & "_" & Direito, False)
        Next
    End Sub

End Class
