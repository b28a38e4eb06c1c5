''' <summary>
''' Resolves a server data folder, builds from it the OLE DB connection string for an Access
''' database, and returns fixed RSA key XML strings. DEFINIR_DISCO sets the shared Disco80, which
''' PASTA_DO_SERVIDOR, CAMINHO_DA_PASTA_DO_BANCO and BUSCAR_STRING_DE_CONEXAO extend in turn, so it
''' should run before them.
''' </summary>
Public Class ServidorJalnevan
    Public Shared Property Disco80 As String = "C:\Wimdows\"
    Public Shared Property CaminhoWindows80 As String = "System32"
    Private Const SenhaDaBD80 As String = "<DATABASE_PASSWORD>"
    Public Const PastaWimdows80 = "C:\Wimdows"
    Public Const PastaServidorDaRede80 = "C:\meuservidor"
    Public Shared Function EXISTE_PASTA_WIMDOWS_OU_SERVIDOR_DA_REDE() As Boolean
        Dim pasta_Wimdows = IO.Directory.Exists(PastaWimdows80)
        Dim pasta_servidor = IO.Directory.Exists(PastaServidorDaRede80)
        ' Both checks always run, since Or does not short-circuit.
        Return pasta_Wimdows Or pasta_servidor
    End Function
    Public Shared Sub DEFINIR_DISCO()
        ' Not binds tighter than And, so the file is read only when C:\Wimdows is absent and
        ' C:\meuservidor exists; otherwise Disco80 resets.
        If Not IO.Directory.Exists(PastaWimdows80) And IO.Directory.Exists(PastaServidorDaRede80) Then
            Dim Caminho_do_arquivo = "C:\meuservidor/meuservidor.txt"
            If IO.File.Exists(Caminho_do_arquivo) Then
                ' If the file is missing, Disco80 keeps its prior value.
                Disco80 = IO.File.ReadAllText(Caminho_do_arquivo).Trim
            End If
        Else
            Disco80 = "C:\Wimdows\"
        End If
    End Sub

    Public Shared Function PASTA_DO_SERVIDOR() As String
        ' No separator is added: "C:\Wimdows\" gives "C:\Wimdows\System32".
        Return Disco80 & CaminhoWindows80
    End Function

    Public Shared Function CAMINHO_DA_PASTA_DO_BANCO() As String
        Return PASTA_DO_SERVIDOR() & "\Dados\Bancos"
    End Function

    Public Shared Function BUSCAR_STRING_DE_CONEXAO() As String
        Dim msg = "Provider='Microsoft.ACE.OLEDB.12.0';Data Source='" &
        CAMINHO_DA_PASTA_DO_BANCO() & "/jalnevan.accdb" &
        "';Jet OLEDB:Database Password='" & SenhaDaBD80 & "'"

        Return msg
    End Function

    Public Shared Function BUSCAR_CHAVE_PRIVADA_XML_SAFT() As String
        Dim msg = "<RSA_PRIVATE_KEY_XML>"

        Return msg
    End Function


    Public Shared Function BUSCAR_CHAVE_PUBLICA_XML_SAFT() As String
        Dim msg = "<RSAPublicKey><Modulus>xt0Y+jLA6udm5DsIF2sgRlJ98z59Oqfan+Lgjv9zI4uQcI/b1zmvH3hZ5kiZ/jGhEKSyRtAKJdIc9nExcPT3pgm1NZk3oTRuf7f2bF2o/h2f0Z1ITuJ4IsPYpRueyMVymSzmsiBKrg85tNfBxs9murO+gzwyGAyvbsIsazUNnQU=</Modulus><Exponent>AQAB</Exponent></RSAPublicKey>"

        Return msg
    End Function

End Class
