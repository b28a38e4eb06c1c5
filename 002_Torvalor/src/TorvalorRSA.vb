Imports System.IO
Imports System.Security.Cryptography
Imports Org.BouncyCastle.Crypto.Parameters
Imports Org.BouncyCastle.OpenSsl

Public Class TorvalorRSA

    ''' <summary>
    ''' A PEM public key ("-----BEGIN PUBLIC KEY-----" or "-----BEGIN RSA PUBLIC KEY-----") in the
    ''' XML form RSACryptoServiceProvider reads: &lt;RSAKeyValue&gt;&lt;Modulus&gt;…&lt;Exponent&gt;….
    ''' The PEM may come with its line breaks removed.
    ''' </summary>
    Public Shared Function CONVERTER_CHAVE_PUBLICA_PEM_PARA_XML(ByVal ChavePEM50 As String) As String
        Dim Chave As RsaKeyParameters = CType(New PemReader(New StringReader(REPOR_QUEBRAS_DE_LINHA(ChavePEM50))).ReadObject(), RsaKeyParameters)
        Dim Parametros As New RSAParameters With {
            .Modulus = Chave.Modulus.ToByteArrayUnsigned(),
            .Exponent = Chave.Exponent.ToByteArrayUnsigned()}
        Using Rsa As New RSACryptoServiceProvider
            Rsa.ImportParameters(Parametros)
            Return Rsa.ToXmlString(False)
        End Using
    End Function

    ''' <summary>
    ''' Ficheiro2.LER_FICHEIRO joins the lines of the file; the PEM reader needs the header, the
    ''' body and the footer on lines of their own.
    ''' </summary>
    Private Shared Function REPOR_QUEBRAS_DE_LINHA(ByVal Pem50 As String) As String
        Dim Texto As String = Pem50.Trim()
        Dim Inicio As Integer = Texto.IndexOf("-----", 5)
        Dim Fim As Integer = Texto.LastIndexOf("-----END")
        If Inicio < 0 Or Fim < 0 Then Return Texto
        Dim Corpo As String = Texto.Substring(Inicio + 5, Fim - Inicio - 5).Replace(" ", "").Replace(vbCr, "").Replace(vbLf, "")
        Return Texto.Substring(0, Inicio + 5) & vbLf & Corpo & vbLf & Texto.Substring(Fim)
    End Function

End Class
