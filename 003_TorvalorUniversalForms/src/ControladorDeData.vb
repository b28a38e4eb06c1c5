''' <summary>
''' Guards against the clock being set back: the date of the last login is kept in
''' tbConfVariveisDatas (DataDoUltimoLogin) and a login on an earlier date is refused.
''' </summary>
Public Class ControladorDeData

    Private Const NomeDaData As String = "DataDoUltimoLogin"

    ''' <summary>
    ''' Stores now as the last login; the row is made the first time.
    ''' </summary>
    Public Shared Function ACTUALIZAR_DATA_DE_ULTIMO_LOGIN(ByVal String_de_conexao50 As String) As Boolean
        If EXECUTAR(String_de_conexao50, "UPDATE tbConfVariveisDatas SET Valor = ? WHERE Nome = ?", Now, NomeDaData) = 1 Then Return True
        Return EXECUTAR(String_de_conexao50, "INSERT INTO tbConfVariveisDatas (Grupo, Nome, Valor, DescricaoDoGrupo) VALUES (?, ?, ?, ?)", "Seguranca", NomeDaData, Now, "Controlo de data") = 1
    End Function

    ''' <summary>
    ''' False when today is before the date of the last login; True when no login was stored yet.
    ''' </summary>
    Public Shared Function ESTE_UTILIZADOR_NAO_RECUOU_A_DATA(ByVal String_de_conexao50 As String) As Boolean
        Dim Ultima As Object = LER_VALOR(String_de_conexao50, "SELECT Valor FROM tbConfVariveisDatas WHERE Nome = ?", NomeDaData)
        Return Ultima Is Nothing OrElse Now.Date >= CDate(Ultima).Date
    End Function

End Class
