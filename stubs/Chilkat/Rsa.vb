' Stand-in for the RSA class of the Chilkat library (namespace Chilkat), which cannot be had here.
' It signs for real with .NET's RSA: PKCS#1 v1.5 over the text's UTF-8 bytes, the key given as
' PEM (PKCS#1 "RSA PRIVATE KEY" or PKCS#8 "PRIVATE KEY") or as .NET's XML.
Imports System.Security.Cryptography
Imports System.Text

Namespace Chilkat

    Public Class Rsa
        Private _chave As RSACryptoServiceProvider

        ''' <summary>"base64" or "hex": how SignStringENC writes the signature.</summary>
        Public Property EncodingMode As String = "base64"

        ''' <summary>True writes the signature's bytes in reverse order.</summary>
        Public Property LittleEndian As Boolean

        Public Function ImportPrivateKey(chave As String) As Boolean
            Try
                Dim parametros As RSAParameters
                If chave.TrimStart().StartsWith("<") Then
                    _chave = New RSACryptoServiceProvider()
                    _chave.FromXmlString(chave)
                    Return True
                End If
                Dim der As Byte() = Convert.FromBase64String(CORPO_PEM(chave))
                Dim leitor As New LeitorDer(der)
                leitor.ENTRAR()
                leitor.CONTEUDO()
                If leitor.PROXIMA_ETIQUETA() = &H30 Then
                    ' PKCS#8: an algorithm block, then the PKCS#1 key inside an octet string.
                    leitor.CONTEUDO()
                    leitor = New LeitorDer(leitor.CONTEUDO())
                    leitor.ENTRAR()
                    leitor.CONTEUDO()
                End If
                parametros.Modulus = leitor.CONTEUDO()
                parametros.Exponent = leitor.CONTEUDO()
                parametros.D = leitor.CONTEUDO()
                parametros.P = leitor.CONTEUDO()
                parametros.Q = leitor.CONTEUDO()
                parametros.DP = leitor.CONTEUDO()
                parametros.DQ = leitor.CONTEUDO()
                parametros.InverseQ = leitor.CONTEUDO()
                ' .NET wants the modulus without its sign byte, D as long as it and the CRT values half as long.
                parametros.Modulus = parametros.Modulus.SkipWhile(Function(b) b = 0).ToArray()
                Dim n = parametros.Modulus.Length
                parametros.D = AJUSTAR(parametros.D, n)
                parametros.P = AJUSTAR(parametros.P, (n + 1) \ 2)
                parametros.Q = AJUSTAR(parametros.Q, (n + 1) \ 2)
                parametros.DP = AJUSTAR(parametros.DP, (n + 1) \ 2)
                parametros.DQ = AJUSTAR(parametros.DQ, (n + 1) \ 2)
                parametros.InverseQ = AJUSTAR(parametros.InverseQ, (n + 1) \ 2)
                _chave = New RSACryptoServiceProvider()
                _chave.ImportParameters(parametros)
                Return True
            Catch ex As Exception
                _chave = Nothing
                Return False
            End Try
        End Function

        ''' <summary>Signs the text with the imported key; hash is "sha-1", "sha256" and the like.</summary>
        Public Function SignStringENC(texto As String, hash As String) As String
            If _chave Is Nothing Then Return Nothing
            Dim nomeHash = hash.Replace("-", "").ToUpperInvariant()
            Dim assinatura = _chave.SignData(Encoding.UTF8.GetBytes(texto), CryptoConfig.MapNameToOID(nomeHash))
            If LittleEndian Then Array.Reverse(assinatura)
            If String.Equals(EncodingMode, "hex", StringComparison.OrdinalIgnoreCase) Then
                Return BitConverter.ToString(assinatura).Replace("-", "")
            End If
            Return Convert.ToBase64String(assinatura)
        End Function

        Private Shared Function CORPO_PEM(pem As String) As String
            Dim linhas = pem.Split({ControlChars.Cr, ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
            Return String.Concat(linhas.Where(Function(l) Not l.StartsWith("-----")).Select(Function(l) l.Trim()))
        End Function

        ' Drops the sign byte of a DER integer, or pads it on the left, to the given length.
        Private Shared Function AJUSTAR(valor As Byte(), tamanho As Integer) As Byte()
            Dim inicio = 0
            While valor.Length - inicio > tamanho AndAlso valor(inicio) = 0
                inicio += 1
            End While
            Dim resultado(tamanho - 1) As Byte
            Array.Copy(valor, inicio, resultado, tamanho - (valor.Length - inicio), valor.Length - inicio)
            Return resultado
        End Function

        ''' <summary>Reads the DER elements of a key one after another.</summary>
        Private Class LeitorDer
            Private ReadOnly _dados As Byte()
            Private _posicao As Integer

            Public Sub New(dados As Byte())
                _dados = dados
            End Sub

            Public Function PROXIMA_ETIQUETA() As Byte
                Return _dados(_posicao)
            End Function

            ' Steps into a SEQUENCE.
            Public Sub ENTRAR()
                _posicao += 1
                TAMANHO()
            End Sub

            ' Reads one element and returns its content bytes.
            Public Function CONTEUDO() As Byte()
                _posicao += 1
                Dim n = TAMANHO()
                Dim resultado(n - 1) As Byte
                Array.Copy(_dados, _posicao, resultado, 0, n)
                _posicao += n
                Return resultado
            End Function

            Private Function TAMANHO() As Integer
                Dim primeiro = _dados(_posicao)
                _posicao += 1
                If primeiro < &H80 Then Return primeiro
                Dim n = 0
                For i = 1 To primeiro And &H7F
                    n = n * 256 + _dados(_posicao)
                    _posicao += 1
                Next
                Return n
            End Function
        End Class
    End Class

End Namespace
