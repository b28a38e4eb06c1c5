Imports Xunit

Public Class StandInsTests

    ' A 512-bit test key (the same key in its PKCS#8 and PKCS#1 PEM forms), its public half as
    ' .NET XML, and the signature openssl makes of Texto with it (SHA-1, PKCS#1 v1.5).
    Private Const ChavePkcs8 As String = "-----BEGIN PRIVATE KEY-----
MIIBVQIBADANBgkqhkiG9w0BAQEFAASCAT8wggE7AgEAAkEA9JUWcbxoJmIVD2bi
Mv3CWvLZV63aODJ0gks+k5N6055IIQbfSMEYh/B8HzXoH7uYhZwWmY/ixQk8lW7Q
dImjFwIDAQABAkBgc+7++XMFOAbgJQ2tWD9uSHkHx8rYAKXLwEq0PiPhEbQ3aqmg
gzN3fb9UfR7ZVApTt+50ym7t0bsAlEReXwgBAiEA/Mz7466NAVdcpdVYgs3x/tdu
P/Zm5DgMsiSfUrPW3AECIQD3rXpqer8KfoyUDNMSOu1pOf0LLWNrAp05irM2Xpff
FwIhALM1sV9Pb0BDKTeaTXu0+Vd6avrG91vT7BQhaBydxrQBAiAtqgNe7GCam7hp
d2/W9ZxeAT4BOI4S5bl9KXBfPtN7YwIhAJqnCVTRmMRaxCG5Ds3sDrRCyPOvd8rU
hrZDXfHWuDJN
-----END PRIVATE KEY-----"
    Private Const ChavePkcs1 As String = "-----BEGIN RSA PRIVATE KEY-----
MIIBOwIBAAJBAPSVFnG8aCZiFQ9m4jL9wlry2Vet2jgydIJLPpOTetOeSCEG30jB
GIfwfB816B+7mIWcFpmP4sUJPJVu0HSJoxcCAwEAAQJAYHPu/vlzBTgG4CUNrVg/
bkh5B8fK2ACly8BKtD4j4RG0N2qpoIMzd32/VH0e2VQKU7fudMpu7dG7AJREXl8I
AQIhAPzM++OujQFXXKXVWILN8f7Xbj/2ZuQ4DLIkn1Kz1twBAiEA9616anq/Cn6M
lAzTEjrtaTn9Cy1jawKdOYqzNl6X3xcCIQCzNbFfT29AQyk3mk17tPlXemr6xvdb
0+wUIWgcnca0AQIgLaoDXuxgmpu4aXdv1vWcXgE+ATiOEuW5fSlwXz7Te2MCIQCa
pwlU0ZjEWsQhuQ7N7A60Qsjzr3fK1Ia2Q13x1rgyTQ==
-----END RSA PRIVATE KEY-----"
    Private Const ChavePublicaXml As String = "<RSAKeyValue><Modulus>9JUWcbxoJmIVD2biMv3CWvLZV63aODJ0gks+k5N6055IIQbfSMEYh/B8HzXoH7uYhZwWmY/ixQk8lW7QdImjFw==</Modulus><Exponent>AQAB</Exponent></RSAKeyValue>"
    Private Const Texto As String = "2026-12-14;2026-12-14T10:15:00;FT A/1;1140.00;"
    Private Const AssinaturaOpenssl As String = "sSUaD2SBW8OjZrP57s2EnTlTYr9At8XquJejgXlzBXIHCvKAVFd4RgXCdWw2eXDxSCnAeCPUUUd2bUEbi4+MIQ=="

    <Fact>
    Public Sub AssinaturaComChavePemConfereComOpensslEVerifica()
        Assert.Equal(AssinaturaOpenssl, Torvalor.AssinaturaDIgital.ASSINAT_ESTE_TEXTO_CHILCAT(ChavePkcs8, Texto))
        Assert.Equal(AssinaturaOpenssl, Torvalor.AssinaturaDIgital.ASSINAT_ESTE_TEXTO_CHILCAT(ChavePkcs1, Texto))

        Assert.True(Torvalor.AssinaturaDIgital.VERIFICAR_ASSINATURA(Texto, AssinaturaOpenssl, ChavePublicaXml))
        Assert.False(Torvalor.AssinaturaDIgital.VERIFICAR_ASSINATURA(Texto & "0", AssinaturaOpenssl, ChavePublicaXml))
    End Sub

End Class
