' Reads and writes four mail settings (address, password, server and port) as string preferences
' through ProcuradorDePreferencias, using the connection string in VARIAVEIS_DE_CONEXAO.dalbenia.
' BUSCAR_TODAS_CONSTANTES fills a new instance from the stored values, and ACTUALIZAR writes new
' values under the same four keys.
Imports Lanrobex
Public Class ConstantesDeEmail
    Public Email As String
    Public Senha As String
    Public Host As String
    Public Porta As String

    ''' <summary>
    ''' Builds a new provider on each call and reads each key separately; Porta stays a string and
    ''' is not checked as a number here.
    ''' </summary>
    Public Shared Function BUSCAR_TODAS_CONSTANTES() As ConstantesDeEmail
        Dim Forneceedor As New ProcuradorDePreferencias(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim pro As New ConstantesDeEmail
        With pro
            .Email = Forneceedor.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("EMPRESA_EmailLocal")
            .Senha = Forneceedor.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("EMPRESA_EmailLocalSenha")
            .Host = Forneceedor.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("EMPRESA_EmailLocalServer")
            .Porta = Forneceedor.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("EMPRESA_EmailLocalPorta")
        End With
        Return pro
    End Function
    ''' <summary>
    ''' Each of the four writes runs on its own line, so all four are attempted; the result is True
    ''' only when every write reports success, and writes that succeeded are kept even when another
    ''' fails.
    ''' </summary>
    Public Shared Function ACTUALIZAR(ByVal Email50 As String, ByVal Senha50 As String, ByVal Server50 As String, ByVal Porta50 As String) As Boolean
        Dim Forneceedor As New ProcuradorDePreferencias(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

        Dim T1 As Boolean = Forneceedor.ACTUALIZAR_PREFERENCIA_STRING("EMPRESA_EmailLocal", Email50)
        Dim T2 As Boolean = Forneceedor.ACTUALIZAR_PREFERENCIA_STRING("EMPRESA_EmailLocalSenha", Senha50)
        Dim T3 As Boolean = Forneceedor.ACTUALIZAR_PREFERENCIA_STRING("EMPRESA_EmailLocalServer", Server50)
        Dim T4 As Boolean = Forneceedor.ACTUALIZAR_PREFERENCIA_STRING("EMPRESA_EmailLocalPorta", Porta50)


        Return T1 And T2 And T3 And T4
    End Function

End Class
