''' <summary>
''' funzione per la generazione di serie casuali di codici alfanumerici
''' </summary>
Public NotInheritable Class PatternGenerator

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Genera un codice casuale alfanumerico secondo lo schema indicato
    ''' </summary>
    ''' <param name="intLenghtlength">Lunghezza del codice richiesto.</param>
    ''' <param name="strPattern">Parametri:
    '''     A    aggiunge una lettera maiuscola
    '''     0    aggiunge una cifra
    '''     -    aggiunge un trattino
    '''     altri caratteri aggiungono una lettera maiuscola
    ''' </param>
    ''' <returns>Il codice generato.</returns>
    Public Shared Function GenerateFromPattern(intLenghtlength As Integer, strPattern As String) As String
        Dim strTxtChar As String = ResourceStringResolver.GetString(358710955)
        Dim strNumChar As String = ResourceStringResolver.GetString(358710924)

        Dim charArrTXT(strTxtChar.Length) As Char
        Dim charArrNUM(strNumChar.Length) As Char

        charArrTXT = strTxtChar.ToCharArray()
        charArrNUM = strNumChar.ToCharArray()

        Dim rdRandomGeneraCodice As System.Security.Cryptography.RNGCryptoServiceProvider
        ' Pads a short pattern so every output position has a pattern character; a pattern longer
        ' than the requested length is cut off, because the loop runs once per byte. A null
        ' pattern throws here.
        If intLenghtlength > strPattern.Length Then
            For intContCiclo As Integer = 0 To intLenghtlength - strPattern.Length - 1
                strPattern += ResourceStringResolver.GetString(358647573)
            Next
        End If
        Dim arryBytes(0) As Byte

        rdRandomGeneraCodice = New System.Security.Cryptography.RNGCryptoServiceProvider()
        rdRandomGeneraCodice.GetNonZeroBytes(arryBytes)


        'redim array basato sulla lunghezza richiesta
        ReDim arryBytes(intLenghtlength - 1)

        'riempio l'array con byte casuali della lunghezza desiderata
        rdRandomGeneraCodice.GetNonZeroBytes(arryBytes)
        rdRandomGeneraCodice.Dispose()

        ' A length of zero yields an empty string, and a negative length fails on the ReDim above.
        Dim sbNewString As System.Text.StringBuilder = New System.Text.StringBuilder(intLenghtlength)
        Dim intCounter As Integer = 0

        'Generation a new random string based on the requested pattern
        For Each b As Byte In arryBytes
            ' Every position consumes one random byte, including dashes, and the bytes are never
            ' zero.
            Select Case strPattern(intCounter)
                Case "A"c
                    sbNewString.Append(charArrTXT(b Mod charArrTXT.Length))
                Case "0"c
                    sbNewString.Append(charArrNUM(b Mod charArrNUM.Length))
                Case "-"c
                    sbNewString.Append("-"c)
                Case Else
                    sbNewString.Append(charArrTXT(b Mod charArrTXT.Length))
            End Select
            intCounter += 1
        Next

        Return sbNewString.ToString()

    End Function


End Class
