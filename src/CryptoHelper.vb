' Encrypts and decrypts short texts with Rijndael under a key chosen from a fixed table, loads a
' server RSA public key, and produces SHA-256 digests as strings. EncryptWithRandomKey picks a key
' index at random, gets the Base64 key from GetKeyMaterial, generates a new IV through dnCrypt,
' and formats index, IV and ciphertext into one string. DecryptWithRandomKey expects a string
' carrying that index, IV and ciphertext, and decrypts with the same key table. Decryption, key
' lookup and key loading report problems in message boxes and return an empty string or Nothing
' instead of throwing. The three hash methods format digest bytes the same way.
Imports Chilkat
Imports System.Text
Imports Caltevex.com.Sicurezza
Imports System.Security.Cryptography
Imports System.IO

Public NotInheritable Class CryptoHelper
    Friend Shared Function EncryptWithRandomKey(ByVal text As String) As String
        ''
        ''Algoritmo di cifratura dati (URL AGGIORNAMENTI)
        ''
        Dim r As dnCrypt
        Dim s As String
        Dim iv() As Byte
        Dim ichiave As Integer
        r = New dnCrypt(eALGORITMO.Rijndael)
        ' A new IV is generated on every call, so encrypting the same text twice gives different
        ' ciphertext.
        iv = r.generateIV()
        Dim rnd As New Random
        Randomize()
        ' Random.Next excludes its upper bound, so ichiave is 1 through 9, inside the range
        ' GetKeyMaterial accepts.
        ichiave = rnd.Next(1, 10)
        r.key = Convert.FromBase64String(GetKeyMaterial(ichiave))
        r.iv = iv
        s = r.Codifica(text)
        ' Only the key index and the Base64 IV travel with the ciphertext, not the key, so the
        ' decryptor must rebuild the key from the same table.
        EncryptWithRandomKey = String.Format(ResourceStringResolver.GetString(358659365), ichiave, Convert.ToBase64String(iv), s)
    End Function

    Friend Shared Function DecryptWithRandomKey(ByVal text As String) As String
        ''
        ''Algoritmo di decifratura dati (URl AGGIORNAMENTI)
        ''
        Dim t() As String
        Dim x As String
        Dim r As dnCrypt
        Dim ichiave As Integer

        ' Empty input returns an empty string without showing any message.
        If text = String.Empty Then
            Return String.Empty
        End If
        t = text.Split("|"c)
        ' The input must contain exactly one '|'. None, or more than one, shows an error and
        ' returns an empty string.
        If t.Count <> 2 Then
            MessageBox.Show(ResourceStringResolver.GetString(358659345), ResourceStringResolver.GetString(358659251), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return String.Empty
        End If
        Try
            ' The first two characters of the first part are the key index and the rest is the
            ' Base64 IV. For example, "04abc..." gives index 4 and an IV decoded from "abc...".
            ' Any failure in parsing, Base64 decoding or decryption goes to the Catch.
            ichiave = Integer.Parse(Mid(t(0), 1, 2))
            r = New dnCrypt(Convert.FromBase64String(Mid(t(0), 3)), Convert.FromBase64String(GetKeyMaterial(ichiave)), eALGORITMO.Rijndael)
            x = r.decodifica(t(1))
        Catch ex As Exception
            MessageBox.Show(ResourceStringResolver.GetString(358659228), ResourceStringResolver.GetString(358659294), MessageBoxButtons.OK, MessageBoxIcon.Error)
            x = String.Empty
        End Try
        Return x
    End Function

    Friend Shared Function GetKeyMaterial(ByVal keyIndex As Integer) As String
        ''
        ''Algoritmo che identifica le chiavi per l'aggiornamento
        ''RILEVANTE PER L'AGGIORNAMENTO
        ''

        If keyIndex < 1 Or keyIndex > 10 Then
            ' An index outside 1 to 10 shows an error and returns an empty string.
            MessageBox.Show(ResourceStringResolver.GetString(358659125), ResourceStringResolver.GetString(358659090), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return String.Empty
        End If
        Dim t(9) As String
        t(0) = ResourceStringResolver.GetString(358659185)
        t(1) = ResourceStringResolver.GetString(358659148)
        t(2) = ResourceStringResolver.GetString(358658971)
        t(3) = ResourceStringResolver.GetString(358659030)
        t(4) = ResourceStringResolver.GetString(358658853)
        t(5) = ResourceStringResolver.GetString(358658928)
        t(6) = ResourceStringResolver.GetString(358658895)
        t(7) = ResourceStringResolver.GetString(358658714)
        t(8) = ResourceStringResolver.GetString(358658793)
        t(9) = ResourceStringResolver.GetString(358658596)
        ' Index n returns t(n), so index 1 gives the second entry.
        Return t(keyIndex)
    End Function

    Friend Shared Function LoadRsaPublicKey() As Chilkat.Rsa
        ''
        ''Routine di verifica autenticita del server
        ''RILEVANTE PER L'AGGIORNAMENTO
        ''
        Dim r As Chilkat.Rsa
        Dim pubKey As PublicKey
        r = New Chilkat.Rsa
        Dim v As Boolean
        pubKey = New PublicKey

        ''''recupero chiave pubblica
        Using pubKey
            ' The PEM text is stored as bytes in the embedded resources and is decoded as UTF-8
            ' before parsing.
            v = pubKey.LoadOpenSslPem(System.Text.Encoding.UTF8.GetString(ImageResources.aaep))
            If Not v Then
                MessageBox.Show(ResourceStringResolver.GetString(358658675), ResourceStringResolver.GetString(358658633), MessageBoxButtons.OK, MessageBoxIcon.Error)
                If AppPaths.IsDebugMode() Then
                    MessageBox.Show(pubKey.LastErrorText)
                End If
                ' Callers must check for Nothing before they use the result.
                Return Nothing
            Else
                ' The key is passed to the Rsa object as XML. The Using block then disposes the
                ' PublicKey.
                r.ImportPublicKey(pubKey.GetXml)
            End If
        End Using
        Return r
    End Function

    Friend Shared Function ComputeFileHash(ByVal filePath As String) As String
        '*
        '*  Verifica checksum di un file
        '*

        Dim c As SHA256
        Dim s As New StringBuilder
        Dim i As Integer
        c = SHA256.Create
        Using c
            ' FileShare.Read lets other readers keep the file open. A missing or locked file
            ' throws out of this method.
            Using fs = New FileStream(filePath, FileMode.Open, FileAccess.Read, FileShare.Read)
                fs.Position = 0
                Dim hashValue() As [Byte] = c.ComputeHash(fs)
                For i = 0 To hashValue.Length - 1
                    ' Each digest byte is formatted with the same resource format string and
                    ' appended in order, the same as in the other two hash methods.
                    s.Append(hashValue(i).ToString(ResourceStringResolver.GetString(358658469)))
                Next i
            End Using
        End Using
        Return s.ToString
    End Function

    Friend Shared Function ComputeTextHash(ByVal text As String) As String
        '*
        '*  Verifica checksum di una stringa
        '*
        Dim s As New StringBuilder
        Dim i As Integer
        Dim flusso() As Byte
        Using c As SHA256 = SHA256.Create
            ' Encoding the text as UTF-8 fixes its bytes, so the same text always gives the same
            ' digest.
            flusso = c.ComputeHash(System.Text.Encoding.UTF8.GetBytes(text))
            For i = 0 To flusso.Length - 1
                s.Append(flusso(i).ToString(ResourceStringResolver.GetString(358658469)))
            Next i
        End Using
        Return s.ToString
    End Function

    Friend Shared Function ComputeBytesHash(ByVal data() As Byte) As String
        '*
        '*  Verifica checksum di una array di Byte
        '*
        Dim s As New StringBuilder
        Dim i As Integer
        Dim flusso() As Byte
        Using c As SHA256 = SHA256.Create
            ' Hashing a file's bytes here gives the same string as ComputeFileHash on that file.
            flusso = c.ComputeHash(data)
            For i = 0 To flusso.Length - 1
                s.Append(flusso(i).ToString(ResourceStringResolver.GetString(358658469)))
            Next i
        End Using
        Return s.ToString
    End Function

End Class
