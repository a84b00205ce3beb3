' Stand-in for Chilkat's PublicKey, Rsa and Crypt2: PEM public keys, RSA and .p7m extraction through System.Security.Cryptography.

Namespace Chilkat

    Public Class PublicKey
        Implements IDisposable

        Private _key As RSAParameters
        Public Property LastErrorText As String = String.Empty

        ''' <summary>Loads a PEM public key, either "PUBLIC KEY" (SubjectPublicKeyInfo) or "RSA PUBLIC KEY".</summary>
        Public Function LoadOpenSslPem(pem As String) As Boolean
            Try
                Dim b64 = String.Concat(pem.Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries).Where(Function(l) Not l.StartsWith("-----")))
                Dim seq = ReadDer(Convert.FromBase64String(b64), 0, Nothing)
                Dim p = 0, tag As Byte
                Dim first = ReadDer(seq, p, tag)
                If tag = &H30 Then
                    Dim bits = ReadDer(seq, p, tag)
                    seq = ReadDer(bits, 1, Nothing)
                    p = 0
                    first = ReadDer(seq, p, tag)
                End If
                _key.Modulus = first.SkipWhile(Function(x) x = 0).ToArray()
                _key.Exponent = ReadDer(seq, p, tag)
                Return True
            Catch ex As Exception
                LastErrorText = ex.Message
                Return False
            End Try
        End Function

        ''' <summary>Reads one DER element at position p (moved past it) and returns its content.</summary>
        Private Shared Function ReadDer(d As Byte(), ByRef p As Integer, ByRef tag As Byte) As Byte()
            tag = d(p)
            Dim len As Integer = d(p + 1)
            p += 2
            If len > &H80 Then
                Dim n = len And &H7F
                len = 0
                For k = 1 To n
                    len = len * 256 + d(p)
                    p += 1
                Next
            End If
            Dim v(len - 1) As Byte
            Array.Copy(d, p, v, 0, len)
            p += len
            Return v
        End Function

        Public Function GetXml() As String
            Return "<RSAKeyValue><Modulus>" & Convert.ToBase64String(_key.Modulus) & "</Modulus><Exponent>" & Convert.ToBase64String(_key.Exponent) & "</Exponent></RSAKeyValue>"
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class Rsa
        Implements IDisposable

        Private ReadOnly _rsa As New RSACryptoServiceProvider()
        ''' <summary>How binary results are written as text: "base64" or "hex".</summary>
        Public Property EncodingMode As String = "base64"
        Public Property LastErrorText As String = String.Empty

        Public Function ImportPublicKey(xml As String) As Boolean
            Try
                _rsa.FromXmlString(xml)
                Return True
            Catch ex As Exception
                LastErrorText = ex.Message
                Return False
            End Try
        End Function

        ''' <summary>Encrypts the UTF-8 text with the public key (PKCS#1 v1.5); only public keys are imported here.</summary>
        Public Function EncryptStringENC(text As String, usePrivateKey As Boolean) As String
            Try
                If usePrivateKey Then Throw New CryptographicException("No private key is loaded.")
                Return BinData.Encode(_rsa.Encrypt(Encoding.UTF8.GetBytes(text), False), EncodingMode)
            Catch ex As Exception
                LastErrorText = ex.Message
                Return Nothing
            End Try
        End Function

        ''' <summary>Decrypts with the public key (the raw RSA public operation) and removes the PKCS#1 padding.</summary>
        Public Function DecryptStringENC(text As String, usePrivateKey As Boolean) As String
            Try
                If usePrivateKey Then Throw New CryptographicException("No private key is loaded.")
                Dim k = _rsa.ExportParameters(False)
                Dim c = BinData.Decode(text, EncodingMode)
                Dim m = BigInteger.ModPow(ToBig(c), ToBig(k.Exponent), ToBig(k.Modulus)).ToByteArray().Reverse().SkipWhile(Function(x) x = 0).ToArray()
                ' What is left of the block is 01|02, padding, 00, message.
                If m.Length = 0 OrElse m(0) > 2 Then Throw New CryptographicException("Bad padding.")
                Dim sep = Array.IndexOf(m, CByte(0), 1)
                If sep < 0 Then Throw New CryptographicException("Bad padding.")
                Return Encoding.UTF8.GetString(m, sep + 1, m.Length - sep - 1)
            Catch ex As Exception
                LastErrorText = ex.Message
                Return Nothing
            End Try
        End Function

        Private Shared Function ToBig(bigEndian As Byte()) As BigInteger
            Return New BigInteger(bigEndian.Reverse().Concat({CByte(0)}).ToArray())
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            _rsa.Dispose()
        End Sub
    End Class

    Public Class Crypt2
        Implements IDisposable

        Public Property LastErrorText As String = String.Empty

        ''' <summary>Checks the signature of a .p7m file (DER or Base64) and writes the signed content to outPath.</summary>
        Public Function VerifyP7M(p7mPath As String, outPath As String) As Boolean
            Try
                Dim data = File.ReadAllBytes(p7mPath)
                Dim cms As New SignedCms()
                Try
                    cms.Decode(data)
                Catch ex As CryptographicException
                    cms.Decode(Convert.FromBase64String(Encoding.ASCII.GetString(data)))
                End Try
                cms.CheckSignature(True)
                File.WriteAllBytes(outPath, cms.ContentInfo.Content)
                Return True
            Catch ex As Exception
                LastErrorText = ex.Message
                Return False
            End Try
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

End Namespace
