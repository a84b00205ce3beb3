' Posts a form-encoded request to a remote endpoint and turns the reply into a PaymentEntry. The
' request carries a fixed resolved value plus the stored client code and access token. The body is
' written to the request stream before the response is requested, and the whole reply is read as
' text and split into key/value pairs. Encoding or HTTP failures come back as a NonValidata entry
' carrying the exception message instead of being thrown.
Imports System.Net
Imports System.Text
Imports System.IO
Imports System.Web

Public NotInheritable Class RemoteVerifier
    Friend Shared Function RequestVerification() As PaymentEntry
        Dim retVal As New PaymentEntry
        Dim url As String = ResourceStringResolver.GetString(358704880)
        ' Nel post si inserisce il codice con cui registrare il prodotto
        Dim postBuf As StringBuilder = New StringBuilder()
        ' Each value is URL-encoded before it goes into its resolved format string, so an & or =
        ' inside the client code or token cannot split a field.
        postBuf.AppendFormat(ResourceStringResolver.GetString(358704148), HttpUtility.UrlEncode(ResourceStringResolver.GetString(358703283)))
        postBuf.AppendFormat(ResourceStringResolver.GetString(358704130), HttpUtility.UrlEncode(PostRequest.LoadClientCode()))
        postBuf.AppendFormat(ResourceStringResolver.GetString(358704254), HttpUtility.UrlEncode(PostRequest.LoadAccessToken()))
        Dim postVars As New Dictionary(Of String, String)
        Dim request As WebRequest = WebRequest.Create(url)
        request.Method = ResourceStringResolver.GetString(358703607)


        Dim byteArray As Byte() = Nothing
        Try
            byteArray = Encoding.UTF8.GetBytes(postBuf.ToString())
        Catch ex As Exception
            retVal.SetKind(PaymentEntry.VerificationStatus.NonValidata)
            retVal.SetDescription(ex.Message)
            Return retVal
        End Try

        request.ContentType = ResourceStringResolver.GetString(358703564)
        ' The length counts UTF-8 bytes, not characters, so it must be taken from byteArray. A
        ' non-ASCII token makes it larger than the string length.
        request.ContentLength = byteArray.Length

        ' si aggiunge al post dei parametri e lo si riempe. I parametri in post devono essere arrivati prima di connessione
        Dim dataStream As Stream = request.GetRequestStream()
        dataStream.Write(byteArray, 0, byteArray.Length)
        ' Closing il post ed inviando al server remoto.
        dataStream.Close()

        Dim response As WebResponse = Nothing

        Try
            ' A non-success HTTP status also surfaces here as a WebException, so it becomes
            ' NonValidata with its message.
            response = request.GetResponse()
        Catch ex As WebException
            retVal.SetKind(PaymentEntry.VerificationStatus.NonValidata)
            retVal.SetDescription(ex.Message)
            Return retVal
        End Try

        dataStream = response.GetResponseStream()
        Dim reader As New StreamReader(dataStream)

        Dim responseFromServer As String = reader.ReadToEnd()
        reader.Close()
        dataStream.Close()
        response.Close()

        If responseFromServer.Length > 0 Then
            ' The reply is read as &-separated key=value pairs. For example, "a=1&b=2" stores a→1
            ' and b→2. A pair without = or a repeated key throws outside any Try.
            Dim results As String() = responseFromServer.Split("&"c)
            For Each result As String In results
                Dim values As String() = result.Split("="c)
                postVars.Add(values(0), values(1))
            Next

            If postVars.ContainsKey(ResourceStringResolver.GetString(358703610)) Then
                ' The status value is upper-cased before the comparison, so its case in the reply
                ' does not matter. If the status key is absent, no kind is set.
                If postVars(ResourceStringResolver.GetString(358703610)).ToUpper() = ResourceStringResolver.GetString(358703264) Then
                    retVal.SetKind(PaymentEntry.VerificationStatus.Valida)
                    Try
                        ' Invariant culture reads "12.50" as twelve and a half on any locale. If a
                        ' parse fails, the entry stays Valida, takes the message as its
                        ' description, and skips the setters after the failing one.
                        retVal.SetAmount(Decimal.Parse(postVars(ResourceStringResolver.GetString(358703250)), System.Globalization.CultureInfo.InvariantCulture))
                        retVal.SetPosition(CInt(postVars(ResourceStringResolver.GetString(358703232))))
                        retVal.SetQuantity(CInt(postVars(ResourceStringResolver.GetString(358703344))))
                    Catch ex As Exception
                        retVal.SetDescription(ex.Message)
                    End Try
                Else
                    retVal.SetKind(PaymentEntry.VerificationStatus.NonValidata)
                End If
            End If
        Else
            retVal.SetKind(PaymentEntry.VerificationStatus.NonValidata)
            retVal.SetDescription(ResourceStringResolver.GetString(358703342))
        End If
        Return retVal
    End Function
End Class
