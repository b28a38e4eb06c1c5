''' <summary>
''' The people who sign the documents (tbConfVariaveisAssinantes), one per signer code such as
''' "DCO" or "TSR".
''' </summary>
Public Class ChefeAssinateRESUMO

    ''' <summary>
    ''' The signer's honorific and name ("Sr Admin"); "" for an unknown code.
    ''' </summary>
    Public Shared Function BUSCAR_UMA_ASSINATURA_COMPLETA(ByVal String_de_conexao50 As String, ByVal CodigoAssinante50 As String) As String
        Dim Sql As String = "SELECT TituloHonorifico, NomeDoAssinante FROM tbConfVariaveisAssinantes WHERE CodigoAssinante = ?"
        For Each L As Object() In LER_LINHAS(String_de_conexao50, Sql, CodigoAssinante50)
            Return Trim(L(0).ToString & " " & L(1).ToString)
        Next
        Return ""
    End Function

End Class
