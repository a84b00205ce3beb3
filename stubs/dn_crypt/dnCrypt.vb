' Stand-in for the dn_crypt library (Caltevex.com.Sicurezza): symmetric encryption of strings through System.Security.Cryptography.

Namespace Caltevex.com.Sicurezza

    Public Enum eALGORITMO
        Rijndael
    End Enum

    ''' <summary>Encrypts UTF-8 text to Base64 and back with the Key and IV set (CBC, PKCS7 padding).</summary>
    Public Class dnCrypt
        Private ReadOnly _algorithm As SymmetricAlgorithm

        Public Sub New(algorithm As eALGORITMO)
            _algorithm = New RijndaelManaged()
        End Sub

        Public Sub New(iv As Byte(), key As Byte(), algorithm As eALGORITMO)
            Me.New(algorithm)
            Me.IV = iv
            Me.Key = key
        End Sub

        Public Property Key As Byte()
            Get
                Return _algorithm.Key
            End Get
            Set(value As Byte())
                _algorithm.Key = value
            End Set
        End Property

        Public Property IV As Byte()
            Get
                Return _algorithm.IV
            End Get
            Set(value As Byte())
                _algorithm.IV = value
            End Set
        End Property

        ''' <summary>Makes a new random IV, sets it and returns it.</summary>
        Public Function GenerateIV() As Byte()
            _algorithm.GenerateIV()
            Return _algorithm.IV
        End Function

        Public Function Codifica(text As String) As String
            Return Convert.ToBase64String(Transform(_algorithm.CreateEncryptor(), Encoding.UTF8.GetBytes(text)))
        End Function

        Public Function Decodifica(text As String) As String
            Return Encoding.UTF8.GetString(Transform(_algorithm.CreateDecryptor(), Convert.FromBase64String(text)))
        End Function

        Private Shared Function Transform(t As ICryptoTransform, data As Byte()) As Byte()
            Using ms As New MemoryStream(), cs As New CryptoStream(ms, t, CryptoStreamMode.Write)
                cs.Write(data, 0, data.Length)
                cs.FlushFinalBlock()
                Return ms.ToArray()
            End Using
        End Function
    End Class

End Namespace
