Imports System.ComponentModel
Imports System.IO
Imports System.Net
Imports System.Text
Imports DevExpress.Xpo
Imports Newtonsoft.Json


''' <summary>
''' Base for clients of a remote HTTP service. A request carries an input parameter encrypted with a
''' fixed key, its URL is built from BaseUrl and HttpMethod, and signed query strings are produced
''' by the shared helpers.
''' </summary>
Public Class ServiceClientBase

    Protected ServerAddress As String = "0000000000000000000000"
    ''' <summary>
    ''' SendRequestWithBody appends "input=..." directly to this value, so it must already end where
    ''' a query parameter can begin.
    ''' </summary>
    Protected BaseUrl As String = "0000000000000000000000"
    ''' <summary>
    ''' Copied as-is into the request verb by SendRequestWithBody.
    ''' </summary>
    Protected HttpMethod As String = "0000000000"


    ''' <summary>
    ''' Returns Nothing, so any caller must cope with a null description.
    ''' </summary>
    Protected Friend Function CreateDescription(session As Session) As CALTEVEX.COM.dati.BASE_ALL_DESC

        Return Nothing

    End Function

    ''' <summary>
    ''' impostazioni di serializzazione Json:
    ''' ignora i riferimenti circolari e i valori nulli;
    ''' </summary>
    ''' <returns>impostazioni del serializzatore;</returns>
    Protected Friend Function CreateJsonSettings() As JsonSerializerSettings

        Dim ToReturn As New JsonSerializerSettings

        ' Ignoring reference loops lets object graphs with back-references serialize instead of
        ' failing, while null members are omitted from the output.
        ToReturn.ReferenceLoopHandling = ReferenceLoopHandling.Ignore
        ToReturn.NullValueHandling = NullValueHandling.Ignore

        Return ToReturn

    End Function

    ''' <summary>
    ''' Builds four parameters: a key from EndpointProvider, a token that is the SHA-1 hex of one
    ''' timestamp form, a fixed pair, and a second timestamp form. The timestamps are read at call
    ''' time, so every call produces fresh values.
    ''' </summary>
    Protected Friend Shared Function BuildParameters() As Dictionary(Of String, String)

        Dim headers As New Dictionary(Of String, String)

        Dim jotaKap As String = CryptoUtil.UnixTimeStamp(True)
        Dim kap As String = CryptoUtil.UnixTimeStamp(False)

        headers.Add(ResourceStringResolver.GetString(358705460), EndpointProvider.GetKey())
        headers.Add("token", CryptoUtil.Sha1Hex(jotaKap))
        headers.Add(ResourceStringResolver.GetString(358705435), ResourceStringResolver.GetString(358705532))
        headers.Add(ResourceStringResolver.GetString(358705514), kap)

        Return headers

    End Function

    Protected Friend Shared Function JoinParameters(headers As Dictionary(Of String, String)) As String

        Dim allHeaders As String = String.Empty

        ' Sorting by key makes the joined text independent of insertion order. Each pair is
        ' followed by "&", so {b=2, a=1} becomes "a=1&b=2&".
        For Each header As KeyValuePair(Of String, String) In headers.OrderBy(Function(k) k.Key)

            allHeaders += String.Format("{0}={1}&", header.Key, header.Value)

        Next

        Return allHeaders

    End Function

    ''' <summary>
    ''' crea la stringa della richiesta con i parametri;
    ''' </summary>
    ''' <param name="stringIsCrypted"></param>
    ''' <param name="urlEndPoint"></param>
    ''' <param name="headerAsString"></param>
    ''' <returns></returns>
    Private Shared Function BuildQueryString(stringIsCrypted As String,
                                             urlEndPoint As String,
                                             headerAsString As String) As String

        ' encode strings.
        Dim sEncoded As String = Uri.EscapeDataString(stringIsCrypted).Replace("%20", "%u").Replace("%20", "%u")

        ' The endpoint plus a resource template is filled with the escaped input and the joined
        ' parameters minus their last three characters. For example, "a=1&b=2&" is cut to "a=1&b".
        Dim fullEndPoint As String =
                String.Format(urlEndPoint + ResourceStringResolver.GetString(358705307),
                sEncoded,
                headerAsString.Substring(0, headerAsString.Length - 3))

        ' These three characters are percent-encoded across the whole string, the endpoint and
        ' parameter part included, and this exact text is what the signature is computed over.
        fullEndPoint = fullEndPoint.Replace("+", "%2B").Replace("'", "%27").Replace("!", "%21")

        Return fullEndPoint

    End Function

    ''' <summary>
    ''' crea la stringa dei parametri firmata;
    ''' </summary>
    ''' <param name="stringIsCrypted"></param>
    ''' <param name="urlEndPoint"></param>
    ''' <returns>parametri della richiesta con la firma;</returns>
    Protected Friend Shared Function BuildSignedQuery(stringIsCrypted As String,
                                                      urlEndPoint As String) As String

        ' The flow is to build the parameters, join them in sorted order, and build the query
        ' string. That string is then signed with HMAC-SHA256 under the secret, the signature is
        ' added as one more parameter, and every parameter is written out.
        Dim mapHeader As Dictionary(Of String, String) = ServiceClientBase.BuildParameters()
        Dim allParams As String
        Dim queryString As String
        Dim headerAsString As String = ServiceClientBase.JoinParameters(mapHeader)

        queryString = ServiceClientBase.BuildQueryString(stringIsCrypted, urlEndPoint, headerAsString)

        ' The signature is computed before it is added to the map, so it never covers itself. Its
        ' Base64 output gets the same character replacements as the query string, plus one more
        ' pair taken from resources.
        mapHeader.Add(ResourceStringResolver.GetString(358705350),
                      CryptoUtil.HmacSha256Base64(EndpointProvider.GetSecret(), queryString).Replace("+", "%2B").Replace("'", "%27").Replace("!", "%21").Replace(ResourceStringResolver.GetString(358618178), ResourceStringResolver.GetString(358705200)))

        allParams = String.Empty

        For Each param As KeyValuePair(Of String, String) In mapHeader

            ' Unlike the signed text, each value here is escaped with EscapeDataString, and
            ' entries follow dictionary enumeration order rather than the sorted order.
            allParams += String.Format(ResourceStringResolver.GetString(358705190), param.Key, Uri.EscapeDataString(param.Value))

        Next

        ' Trailing "&" characters are trimmed before the result is wrapped in the final template.
        Return String.Format(ResourceStringResolver.GetString(358705193), allParams.TrimEnd("&"c))

    End Function

    ''' <summary>
    ''' Same request with no body, so no request stream is opened.
    ''' </summary>
    Protected Friend Function SendRequest(stringIsCrypted As String) As String

        Return Me.SendRequestWithBody(stringIsCrypted, String.Empty)

    End Function

    ''' <summary>
    ''' invia la richiesta cifrata al server e ne legge la risposta;
    ''' </summary>
    ''' <param name="stringIsCrypted">viene cifrata prima di essere inviata;</param>
    ''' <param name="body">contenuto da inviare, cifrato;</param>
    ''' <returns>risposta del server o errore;</returns>
    Protected Friend Function SendRequestWithBody(stringIsCrypted As String,
                                                  body As String) As String

        ' The Rijndael cipher gets a fixed IV and key decoded from Base64, and the same instance
        ' encrypts both the input parameter and the body.
        Dim aes As New Caltevex.com.Sicurezza.dnCrypt(Caltevex.com.Sicurezza.eALGORITMO.Rijndael)
        ' chiave inizializzazione vettore.
        aes.iv = Convert.FromBase64String("PLACEHOLDERIVBASE64000==")
        ' chiave primaria.
        aes.key = Convert.FromBase64String("PLACEHOLDERKEYBASE6400000000000000000000000=")

        ' The encrypted input is passed through DateFormatter.Encode before it becomes the "input"
        ' query value.
        Dim request As String = "input=" + DateFormatter.Encode(aes.Codifica(stringIsCrypted))

        Dim endpointRequest As HttpWebRequest = WebRequest.Create(Me.BaseUrl + request)
        endpointRequest.Method = Me.HttpMethod
        endpointRequest.ContentType = "application/x-www-form-urlencoded"

        ' A body is written only when it is not blank; otherwise the request goes out without a
        ' request stream.
        If Not String.IsNullOrWhiteSpace(body) Then

            Dim byteArray As Byte() = Encoding.UTF8.GetBytes(aes.Codifica(body))

            Dim dataStream As Stream
            Try

                ' Failures while obtaining the stream are logged and rethrown unchanged. Only
                ' errors raised while reading the response become a return value.
                dataStream = endpointRequest.GetRequestStream()

            Catch e As System.Net.WebException

                Startup.WriteLogWithResult("errore nella eleborazione di risposta al stream: " + e.Message, CaltevexCom.clsWLog.LogLevel.Error)

                Throw

            Catch

                Startup.WriteLogWithResult("errore generico nella eleborazione di risposta al stream.", CaltevexCom.clsWLog.LogLevel.Error)

                Throw

            End Try

            dataStream.Write(byteArray, 0, byteArray.Length)
            ' The stream is closed before GetResponse, which ends the upload.
            dataStream.Close()

        End If

        ' risposta.
        Try

            ' On success the whole response body is read as text and returned.
            Dim response As HttpWebResponse = endpointRequest.GetResponse()

            Dim data As String = String.Empty
            Using reader As New StreamReader(response.GetResponseStream())
                data = reader.ReadToEnd()
            End Using
            Return data

        Catch ex As System.Net.WebException

            Dim responseValue As String = String.Empty

            ' A WebException can arrive without a response, for example when no connection was
            ' made. In that case responseValue stays empty.
            If ex.Response IsNot Nothing Then

                ex.Response.GetResponseStream()
                Using reader As New StreamReader(ex.Response.GetResponseStream())
                    responseValue = reader.ReadToEnd()
                End Using

            End If

            ' Every WebException raised while reading the response is sent through ErrorReporter,
            ' with any server error body attached as details.
            Dim report As New ErrorReporter("htpp get data", ex, "errore dal Cloud")
            report.SetDetails(responseValue)
            report.SendReport()

            ' An empty body is logged as a connection failure; otherwise the server's text is
            ' logged.
            If String.IsNullOrWhiteSpace(responseValue) Then

                Startup.WriteLogWithResult("Impossibile connettersi al servizio WebCloud di servizio-cloud.example", CaltevexCom.clsWLog.LogLevel.Error)

            Else

                Startup.WriteLogWithResult("Ritornato dal Cloud Server: " + responseValue, CaltevexCom.clsWLog.LogLevel.Error)

            End If

            ' The error body is returned like a normal reply, and an empty string comes back when
            ' there was none. Exceptions other than WebException propagate to the caller.
            Return responseValue

        End Try

    End Function

    ''' <summary>
    ''' trasforma l'immagine in array di byte per il passaggio verso il server;
    ''' </summary>
    ''' <param name="imagine"></param>
    ''' <returns></returns>
    Protected Friend Shared Function ImageToBytes(imagine As Image) As Byte()
        ' Null in gives null out. Otherwise the converter registered for the image's type produces
        ' the byte array.
        If (imagine Is Nothing) Then
            Return Nothing
        End If
        Dim conv As TypeConverter = TypeDescriptor.GetConverter(imagine.[GetType]())
        Return DirectCast(conv.ConvertTo(imagine, GetType(Byte())), Byte())
    End Function

    ''' <summary>
    ''' trasforma l'array di byte ricevuto dal server in immagine;
    ''' </summary>
    ''' <param name="bytes"></param>
    ''' <returns></returns>
    Protected Friend Function BytesToImage(bytes As Byte()) As Image

        If (bytes Is Nothing) Then

            Return Nothing

        End If

        ' The stream is left open because Image.FromStream requires its source stream to stay open
        ' for as long as the image is in use.
        Dim ms As MemoryStream = New MemoryStream(bytes)

        Return Image.FromStream(ms)

    End Function

End Class
