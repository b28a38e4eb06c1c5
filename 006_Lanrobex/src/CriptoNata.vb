' Encrypts and decrypts strings with TripleDES and Base64 text. The constructor derives the key
' from a SHA-1 hash of the passphrase and the IV from a hash of an empty string. Text decrypts
' only through an instance built with the same passphrase.
Imports System
Imports System.IO
Imports System.Text
Imports System.Security.Cryptography
Public NotInheritable Class CriptoNata
    Private ProverDeSeguranca As New TripleDESCryptoServiceProvider()
    Public Sub New(ByVal Chave50 As String)
        ProverDeSeguranca.Key = TruncateHash(Chave50, ProverDeSeguranca.KeySize \ 8)
        ProverDeSeguranca.IV = TruncateHash("", ProverDeSeguranca.BlockSize \ 8)
    End Sub
    ''' <summary>
    ''' SHA-1 yields 20 bytes, and ReDim Preserve cuts or zero-pads them to Tamanho50. The default
    ''' 192-bit key size pads to 24 bytes, and the 64-bit block size cuts to 8.
    ''' </summary>
    Private Function TruncateHash(ByVal Chave50 As String, ByVal Tamanho50 As Integer) As Byte()
        Dim ProverDeHashDeSeguranca As New SHA1CryptoServiceProvider()
        Dim arraydebytesdeHASH = ProverDeHashDeSeguranca.ComputeHash(Encoding.Unicode.GetBytes(Chave50))
        ReDim Preserve arraydebytesdeHASH(Tamanho50 - 1)
        Return arraydebytesdeHASH
    End Function
    Public Function EXCRIPTAR_TEXTO(ByVal TextoParaCriptografar50 As String) As String
        Dim Texto_Em_Bytes() As Byte = Encoding.Unicode.GetBytes(TextoParaCriptografar50)
        Dim MemStream As New MemoryStream()
        Dim Criptografador As New CryptoStream(MemStream, ProverDeSeguranca.CreateEncryptor(), CryptoStreamMode.Write)
        Criptografador.Write(Texto_Em_Bytes, 0, Texto_Em_Bytes.Length)
        ' Writes the padded last block, without which the output would be incomplete.
        Criptografador.FlushFinalBlock()
        Dim Texto_Criptografado As String = Convert.ToBase64String(MemStream.ToArray())
        Return Texto_Criptografado
    End Function
    Public Function DESENCRIPTAR(ByVal Texto_Encriptado50 As String) As String
        Dim Texto_Em_Bytes() As Byte = Convert.FromBase64String(Texto_Encriptado50)
        Dim MemStream As New MemoryStream()
        Dim Decriptador As New CryptoStream(MemStream, ProverDeSeguranca.CreateDecryptor(), CryptoStreamMode.Write)
        Decriptador.Write(Texto_Em_Bytes, 0, Texto_Em_Bytes.Length)
        ' Strips the padding, and throws CryptographicException if the key or the data do not
        ' match.
        Decriptador.FlushFinalBlock()
        Dim Texto_Claro = Encoding.Unicode.GetString(MemStream.ToArray())
        Return Texto_Claro
    End Function
End Class
