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

End Class
