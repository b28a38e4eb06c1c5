' Signs, verifies, encrypts and decrypts text with RSA: text becomes UTF-8 bytes, keys arrive as
' XML strings (one routine imports its key through Chilkat instead), and binary results travel as
' base64. Output of the SHA-1 signer is checked by VERIFICAR_ASSINATURA, and public-key encryption
' is undone by DESENCRIPTAR_COM_CHAVE_PRIVADA. Methods are shared and keep no state between calls.
Imports System
Imports System.Security.Cryptography
Imports System.Text

Imports Chilkat

Public Class AssinaturaDIgital


    ''' <summary>
    ''' Tests whether two XML keys form a pair: it signs the SHA-1 hash of a fixed sample text with
    ''' the private key, then verifies that signature with the public key.
    ''' </summary>
    Public Shared Function VERIFICAR_PARIDADE_DAS_CHAVES(ByVal ChavePrivada50 As String, ByVal ChavePublica50 As String) As Boolean

        Dim Resposta As Boolean = False

        Dim RSAencoder As New RSACryptoServiceProvider(1024)
        Dim DataEncoder As New SHA1Managed

        RSAencoder.FromXmlString(ChavePrivada50)

        Dim Data As Byte() = DataEncoder.ComputeHash(Encoding.UTF8.GetBytes("Texto de exemplo"))
        Dim Signature As Byte() = RSAencoder.SignHash(Data, CryptoConfig.MapNameToOID("SHA1"))

        ' Loading the public key replaces the private one in the same provider, so verification
        ' uses only the second key and fails for a mismatched pair.
        RSAencoder.FromXmlString(ChavePublica50)
        Dim ValidoEncoder As Boolean = RSAencoder.VerifyHash(Data, CryptoConfig.MapNameToOID("SHA1"), Signature)
        If ValidoEncoder = True Then
            Resposta = True
        Else
            Resposta = False
        End If

        RSAencoder.Dispose()

        Return Resposta

    End Function

    Public Shared Function COMPARAR_CHAVES_xml_e_pem(ByVal ChavePublicaXML50 As String, ByVal ChavePublicaPEM50 As String) As Boolean

        Dim Resposta As Boolean = False


        Return Resposta

    End Function

    Public Shared Function ASSINAT_ESTE_TEXTO_CHILCAT(ByVal Chave_Privada50 As String, ByVal Texto50 As String) As String

        Dim resposta As String

        Dim Chave_Privada As String = Chave_Privada50
        Dim rsa As New Chilkat.Rsa()
        Dim success As Boolean = rsa.ImportPrivateKey(Chave_Privada)
        ' A failed import is only reported by a message box; the method still goes on to sign.
        If (success <> True) Then
            System.Windows.Forms.MessageBox.Show("erro ao importar a chave privada!")
        End If

        ' Output is base64 text with big-endian signature bytes.
        rsa.EncodingMode = "base64"
        rsa.LittleEndian = False

        resposta = rsa.SignStringENC(Texto50, "sha-1")

        Return resposta

    End Function

    ''' <summary>
    ''' Hashes the UTF-8 text with SHA-1, signs the hash with PKCS#1 v1.5 and returns base64;
    ''' VERIFICAR_ASSINATURA accepts this output because VerifyData with sha1 hashes the same bytes.
    ''' </summary>
    Public Shared Function ASSINAT_ESTE_TEXTO11(ByVal ChavePrivada50 As String, ByVal Texto_a_encriptar50 As String) As String


        Using rsa As New RSACryptoServiceProvider
            rsa.FromXmlString(ChavePrivada50)

            Using sha1 As New SHA1CryptoServiceProvider
                Dim retorno As String
                Dim text As Byte() = Encoding.UTF8.GetBytes(Texto_a_encriptar50)
                Dim hash As Byte() = sha1.ComputeHash(text)
                Dim assinatura As Byte() = rsa.SignHash(hash, CryptoConfig.MapNameToOID("SHA1"))
                retorno = Convert.ToBase64String(assinatura)

                Return retorno
            End Using
        End Using

    End Function



    ''' <summary>
    ''' Signs the text (UTF-8) with the private key in XML form, RSA with SHA-256 and PKCS#1 v1.5
    ''' padding, as the electronic invoice asks; the signature comes back in base64.
    ''' </summary>
    Public Shared Function ASSINAT_ESTE_TEXTO_SHA_256(ByVal ChavePrivada50 As String, ByVal Texto_a_encriptar50 As String) As String

        Using rsa As System.Security.Cryptography.RSA = System.Security.Cryptography.RSA.Create()
            rsa.FromXmlString(ChavePrivada50)
            Dim assinatura As Byte() = rsa.SignData(Encoding.UTF8.GetBytes(Texto_a_encriptar50), HashAlgorithmName.SHA256, RSASignaturePadding.Pkcs1)
            Return Convert.ToBase64String(assinatura)
        End Using

    End Function

    ''' <summary>
    ''' True only when the signature is a SHA-1 signature of the UTF-8 text under this public key; a
    ''' signature string that is not base64 throws FormatException at the decode step instead.
    ''' </summary>
    Public Shared Function VERIFICAR_ASSINATURA(ByVal TextoOriginal50 As String, ByVal TextoAssinado50 As String, ByVal ChavePublicaXML50 As String) As Boolean


        Dim rsa As New RSACryptoServiceProvider
        rsa.FromXmlString(ChavePublicaXML50)

        Dim assinatura As Byte() = Convert.FromBase64String(TextoAssinado50)
        Dim text As Byte() = Encoding.UTF8.GetBytes(TextoOriginal50)

        Dim retorno As Boolean = rsa.VerifyData(text, "sha1", assinatura)

        Return retorno

    End Function


    Public Shared Function ENCRIPTAR_COM_CHAVE_PUBLICA(ByVal Texto50 As String, ByVal ChavePublicaXML50 As String) As String

        Using rsa As New RSACryptoServiceProvider
            rsa.FromXmlString(ChavePublicaXML50)
            Dim text As Byte() = Encoding.UTF8.GetBytes(Texto50)
            ' False selects PKCS#1 v1.5 padding, which caps the input at the key size minus 11
            ' bytes: a 1024-bit key takes at most 128 - 11 = 117 UTF-8 bytes.
            Dim texto_criptografado As Byte() = rsa.Encrypt(text, False)
            Return Convert.ToBase64String(texto_criptografado)
        End Using

    End Function

    Public Shared Function DESENCRIPTAR_COM_CHAVE_PRIVADA(ByVal TextoCriptografado As String, ByVal ChavePrivadaXML As String) As String


        Using rsa As New RSACryptoServiceProvider

            rsa.FromXmlString(ChavePrivadaXML)

            Dim texto_criptografado As Byte() = Convert.FromBase64String(TextoCriptografado)
            ' Must use the same False padding flag as the encryption routine; a wrong key or
            ' altered data raises CryptographicException.
            Dim text As Byte() = rsa.Decrypt(texto_criptografado, False)
            Return Encoding.UTF8.GetString(text)

        End Using


    End Function




End Class
