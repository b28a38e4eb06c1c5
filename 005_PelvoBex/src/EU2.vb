' Holds one user's profile in module-wide public fields. Cria fills them: it looks the user up by
' username, asks TituloPopular for an informal honorific, and builds a greeting line from the
' stored gender. The fields keep their last values until Cria runs again for another user.
Imports Torvalor.UniversalForms
Module EU2
    Public Adjectivo As String = ""
    Public USER_NAME As String = ""
    Public NOME_COMPLETO As String = ""
    Public APELIDO_HONORIFICO As String = ""
    Public TIPO As String = ""
    Public TituloHonorifico As String = ""
    Public Genero As String = ""

    Public Sub Cria(ByVal Username50 As String)
        Dim Utilizador As New Utilizador
        Utilizador = Utilizador.BUSCAR_UM_UTILIZADOR(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, Username50)
        USER_NAME = Username50
        NOME_COMPLETO = Utilizador.NomeCompleto

        APELIDO_HONORIFICO = TituloPopular.CRIAR_TITULO_HONORIFICO_INFORMAL(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, Username50)

        TIPO = Utilizador.NomeCategoria
        ' The gender test ignores case through UCase. "m" or "Masculino" gives "Senhor <name>!"
        ' followed by CRLF. Any other value, including an empty one, falls through to "Senhor/a".
        If UCase(Utilizador.Genero) = "M" Or UCase(Utilizador.Genero) = "MASCULINO" Then
            Adjectivo = "Senhor " & Utilizador.NomeCompleto & "!" & vbCrLf
        ElseIf UCase(Utilizador.Genero) = "F" Or UCase(Utilizador.Genero) = "FEMININO" Then
            Adjectivo = "Senhora " & Utilizador.NomeCompleto & "!" & vbCrLf
        Else
            Adjectivo = "Senhor/a " & Utilizador.NomeCompleto & "!" & vbCrLf
        End If


        Genero = Utilizador.Genero
    End Sub
End Module
