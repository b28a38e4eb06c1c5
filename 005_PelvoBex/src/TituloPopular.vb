Imports Torvalor.UniversalForms

''' <summary>
''' How the messages address a user informally ("Lamentamos, Sr. João"): "Sr." or "Sra." by the
''' user's Genero, read as EU2.Cria reads it ("Sr/a." when it fits neither), and the first name.
''' </summary>
Public Class TituloPopular
    Public Shared Function CRIAR_TITULO_HONORIFICO_INFORMAL(ByVal String_de_conexao50 As String, ByVal Username50 As String) As String
        Dim Este As Utilizador = Utilizador.BUSCAR_UM_UTILIZADOR(String_de_conexao50, Username50)
        Dim Titulo As String = "Sr/a."
        If UCase(Este.Genero) = "M" Or UCase(Este.Genero) = "MASCULINO" Then Titulo = "Sr."
        If UCase(Este.Genero) = "F" Or UCase(Este.Genero) = "FEMININO" Then Titulo = "Sra."
        Return Titulo & " " & Split(Trim("" & Este.NomeCompleto), " ")(0)
    End Function
End Class
