' Builds a URL-encoded form body for one or more text messages, POSTs it to a fixed HTTP endpoint
' and turns the ampersand-separated reply into a dictionary. The constructor loads the client
' code, the decrypted access token and the default recipient from settings. Callers then add
' SmsMessage items, set the sender with SetFilterKey and call SendRequest, which calls
' BuildPostData and records the body in _lastBody. Preparation failures, HTTP errors and empty
' replies come back as a three-entry error dictionary rather than as exceptions. The shared Load
' and Save functions read and write the same settings keys, encrypting the token on save.
Partial Public NotInheritable Class PostRequest
    Private _lastBody As String = String.Empty
    Private _serviceUrl As String = "https://go.example/Panel/Web/SendSms/Auth.ashx"
    Private _kind As RequestKind = RequestKind.TEXT
    Private _clientCode As String
    Private _accessToken As String
    Private _filterKey As String
    Private _items As List(Of SmsMessage)
    Private _recipientNumber As String = String.Empty
    Private _recipientName As String = String.Empty
    Private ReadOnly _sendingDate As String = String.Empty
    Private _reportMode As String = String.Empty
    Private _itemFieldNames() As String
    Private _responseFieldNames() As String

    Friend Sub New()
        _items = New List(Of SmsMessage)
        Call LoadSettings()
        Call InitFieldNames()
    End Sub
    ''' <summary>
    ''' Runs the full default construction first, so settings are loaded before the kind is
    ''' overridden.
    ''' </summary>
    Friend Sub New(kind As RequestKind)
        Call Me.New
        _kind = kind
    End Sub
    ''' <summary>
    ''' A numeric stored code becomes a normalized phone number and anything else becomes a named
    ''' recipient; for example, 3331234567 becomes +393331234567. A blank code leaves both fields
    ''' empty, and BuildPostData then rejects the request for having no recipient.
    ''' </summary>
    Private Sub LoadSettings()
        _clientCode = LoadClientCode()
        _accessToken = LoadAccessToken()
        Dim storedCode As String = LoadStoredCode()
        If IsNumeric(storedCode) Then
            _recipientName = String.Empty
            _recipientNumber = NormalizeNumber(storedCode)
        Else
            _recipientName = storedCode
            _recipientNumber = String.Empty
        End If
    End Sub
    Private Sub InitFieldNames()
        _itemFieldNames = "MESSAGE;SENDER;RECIPIENTS;SENDINGDATE".Split(";")
        _responseFieldNames = "PASSWORD;USERNAME;TYPE;DELIVERY_NOTIFICATION_ADDRESS;CHARSET;DESTINATION_COUNTRY_PREFIX;SENDER_DCS;SENDER_PID;PARTS_COUNT;PARTS_SEQUENCE".Split(";")
    End Sub
    ''' <summary>
    ''' Swaps both name lists for a second set. AppendFieldValues reads _itemFieldNames, so calling
    ''' this changes which fields it can emit.
    ''' </summary>
    Friend Sub ResetFieldNames()
        _itemFieldNames = "MESSAGE;SENDER;RECIPIENTS;SENDINGDATE;REPORTCODES;REPORTDATES;REPORTVALUES".Split(";")
        _responseFieldNames = "PASSWORD;USERNAME;MAILBOX;SELECTION;RESETREPORTS;MARK_AS_READ".Split(";")
    End Sub

    Friend Sub AddItem(item As SmsMessage)
        _items.Add(item)
    End Sub
    ''' <summary>
    ''' Maps each kind to the name the endpoint expects. The cliente member has no mapping, so it
    ''' throws, and SendRequest reports that as a preparation error.
    ''' </summary>
    Friend Shared Function GetKindName(kind As RequestKind) As String
        Select Case kind
            Case RequestKind.TEXT : Return "Text"
            Case RequestKind.BINARY : Return "Binary"
            Case RequestKind.WAPPUSH_SIGNAL_NONE : Return "WapPushSignalNone"
            Case RequestKind.WAPPUSH_SIGNAL_LOW : Return "WapPushSignalLow"
            Case RequestKind.WAPPUSH_SIGNAL_MEDIUM : Return "WapPushSignalMedium"
            Case RequestKind.WAPPUSH_SIGNAL_HIGH : Return "WapPushSignalHigh"
            Case Else : Throw New Exception("Tipo di messaggio non supportato: " & kind)
        End Select
    End Function
    ''' <summary>
    ''' Prepares numbers to accept Italian format (+39 at the beginning of the string)
    ''' </summary>
    Friend Shared Function NormalizeNumber(number As String) As String
        ' Blank input gives an empty string, and input under four characters is returned
        ' untouched; this length check happens before separators are stripped. Dots, spaces,
        ' dashes, slashes and equals signs are removed, a leading 39 is dropped only when more
        ' than ten characters remain, and +39 is added unless already present. For example, 39 333
        ' 1234567 becomes 393331234567, then 3331234567, then +393331234567, while 3912345678 has
        ' only ten characters and becomes +393912345678.
        If String.IsNullOrWhiteSpace(number) Then Return String.Empty
        If number.Length < 4 Then Return number
        Dim result As String = number.Replace(".", String.Empty).Replace(" ", String.Empty).Replace("-", String.Empty).Replace("/", String.Empty).Replace("=", String.Empty)
        If result.StartsWith("39") AndAlso result.Length > 10 Then result = Mid(result, 3)
        If Not result.StartsWith("+39") Then
            result = "+39" & result
        End If
        Return result
    End Function
    ''' <summary>
    ''' Emits TYPE, USERNAME, PASSWORD and SENDER first. Then, for each message, it emits an indexed
    ''' MESSAGE[i] plus each optional field that is non-blank, and finally one recipient field,
    ''' preferring the number over the name. It throws when there are no messages or no recipient,
    ''' and SendRequest catches both. In VB, comparing a Nothing string with String.Empty gives
    ''' True, so Nothing dates and recipients are skipped like empty ones.
    ''' </summary>
    Private Function BuildPostData() As String
        Dim sb As New System.Text.StringBuilder
        sb.AppendFormat("TYPE={0}&", System.Web.HttpUtility.UrlEncode(GetKindName(_kind)))
        sb.AppendFormat("USERNAME={0}&", System.Web.HttpUtility.UrlEncode(_clientCode))
        sb.AppendFormat("PASSWORD={0}&", System.Web.HttpUtility.UrlEncode(_accessToken))
        sb.AppendFormat("SENDER={0}&", System.Web.HttpUtility.UrlEncode(_filterKey))

        If _items.Count = 0 Then
            Throw New Exception("Non è stato generato nessun messaggio. Per aggiungere un messaggio, inserelo tramite il metodo AggiungiMessaggio.")
        Else
            Dim i As Integer = 0
            For Each msg As SmsMessage In _items
                ' Each pair already ends in an ampersand, so this extra one separates consecutive
                ' messages with two ampersands.
                If i > 0 Then
                    sb.Append("&"c)
                End If
                sb.AppendFormat("MESSAGE[{0}]={1}&", i, System.Web.HttpUtility.UrlEncode(msg.Message))
                If msg.SendingDate <> String.Empty Then
                    sb.AppendFormat("SENDINGDATE[{0}]={1}&", i, System.Web.HttpUtility.UrlEncode(msg.SendingDate))
                End If
                If msg.Recipients <> String.Empty Then
                    sb.AppendFormat("RECIPIENTS[{0}]={1}&", i, System.Web.HttpUtility.UrlEncode(msg.Recipients))
                End If
                If Not String.IsNullOrWhiteSpace(msg.Charset) Then
                    sb.AppendFormat("CHARSET[{0}]={1}&", i, System.Web.HttpUtility.UrlEncode(msg.Charset))
                End If
                If Not String.IsNullOrWhiteSpace(msg.DestinationCountryPrefix) Then
                    sb.AppendFormat("DESTINATION_COUNTRY_PREFIX[{0}]={1}&", i, System.Web.HttpUtility.UrlEncode(msg.DestinationCountryPrefix))
                End If
                If Not String.IsNullOrWhiteSpace(msg.DeliveryNotificationAddress) Then
                    sb.AppendFormat("DELIVERY_NOTIFICATION_ADDRESS[{0}]={1}&", i, System.Web.HttpUtility.UrlEncode(msg.DeliveryNotificationAddress))
                End If
                If Not String.IsNullOrWhiteSpace(msg.SenderPid) Then
                    sb.AppendFormat("SENDER_PID[{0}]={1}&", i, System.Web.HttpUtility.UrlEncode(msg.SenderPid))
                End If
                If Not String.IsNullOrWhiteSpace(msg.SenderDcs) Then
                    sb.AppendFormat("SENDER_DCS[{0}]={1}&", i, System.Web.HttpUtility.UrlEncode(msg.SenderDcs))
                End If
                i += 1
            Next
        End If
        If _recipientNumber <> String.Empty Then
            sb.AppendFormat("RECIPIENT={0}&", System.Web.HttpUtility.UrlEncode(_recipientNumber))
        ElseIf _recipientName <> String.Empty Then
            sb.AppendFormat("RECIPIENT_UNDERSCORE={0}&", System.Web.HttpUtility.UrlEncode(_recipientName))
        Else
            Throw New System.Exception("Non è stato specificato nessun destinatario.")
        End If
        If _sendingDate <> String.Empty Then
            sb.AppendFormat("SENDINGDATE_UNDERSCORE={0}&", System.Web.HttpUtility.UrlEncode(_sendingDate))
        End If
        If _reportMode = "sync" Then
            sb.AppendFormat("REPORTS_UNDERSCORE={0}&", System.Web.HttpUtility.UrlEncode("sync"))
        End If
        ' _lastBody changes only when the body builds without throwing, so GetLastBody keeps the
        ' previous body after a failure.
        _lastBody = sb.ToString()
        Return _lastBody
    End Function
    ''' <summary>
    ''' Writes MESSAGE[i] for each message, then one indexed pair for every field name found as a
    ''' substring of _filterKey, so _filterKey must be set beforehand or Contains throws. The
    ''' suffixes removed from the key name occur in neither name list set by InitFieldNames or
    ''' ResetFieldNames, so those names pass through unchanged.
    ''' </summary>
    Private Sub AppendFieldValues(sb As Text.StringBuilder)
        Dim i As Integer = 0
        For Each msg As SmsMessage In _items
            If i > 0 Then
                sb.Append("&"c)
            End If
            sb.AppendFormat("MESSAGE[{0}]={1}&", i, msg.Message)
            For Each fieldName As String In _itemFieldNames
                If _filterKey.Contains(fieldName) Then
                    sb.AppendFormat("{2}[{0}]={1}&", i, System.Web.HttpUtility.UrlEncode(msg.GetField(fieldName)), fieldName.Replace("-_-", String.Empty).Replace("-INDEX2", String.Empty).Replace("-INDEX", String.Empty))
                End If
            Next
            i += 1
        Next
    End Sub
    ''' <summary>
    ''' Invia il messaggio
    ''' </summary>
    Friend Function SendRequest() As Dictionary(Of String, String)
        ' Every failure before a reply gives two fixed resource entries plus an error code and the
        ' exception message. The code is ERR_PREP_SMS when the body cannot be built and
        ' ERR_HTTPREQ_SMS on a WebException. Errors while opening or writing the request stream
        ' are not caught.
        Dim myDictionary As New Dictionary(Of String, String)
        Dim oReq As System.Net.WebRequest = System.Net.WebRequest.Create(_serviceUrl)
        oReq.Method = "POST"
        Dim postData As Byte()
        Try
            postData = System.Text.Encoding.UTF8.GetBytes(BuildPostData())
        Catch ex As System.Exception
            myDictionary.Add(ResourceStringResolver.GetString(358703610), ResourceStringResolver.GetString(358703599))
            myDictionary.Add(ResourceStringResolver.GetString(358703568), "ERR_PREP_SMS")
            myDictionary.Add(ResourceStringResolver.GetString(358709696), ex.Message)
            Return myDictionary
        End Try

        oReq.ContentType = "application/x-www-form-urlencoded"
        oReq.ContentLength = postData.Length
        Dim requestStream As System.IO.Stream = oReq.GetRequestStream()
        requestStream.Write(postData, 0, postData.Length)
        requestStream.Close()
        Dim oResp As System.Net.WebResponse
        Try
            oResp = oReq.GetResponse()
        Catch ex As System.Net.WebException
            ' Closing the error response releases its connection before the method returns.
            If ex.Response IsNot Nothing Then ex.Response.Close()
            myDictionary.Add(ResourceStringResolver.GetString(358703610), ResourceStringResolver.GetString(358703599))
            myDictionary.Add(ResourceStringResolver.GetString(358703568), "ERR_HTTPREQ_SMS")
            myDictionary.Add(ResourceStringResolver.GetString(358709696), ex.Message)
            Return myDictionary
        End Try

        requestStream = oResp.GetResponseStream()
        Dim responseReader As New System.IO.StreamReader(requestStream)
        Dim responseData As String = responseReader.ReadToEnd()
        responseReader.Close()
        requestStream.Close()
        oResp.Close()

        ' A reply such as a=1&b=2 maps a to 1 and b to 2, with no URL decoding. A pair lacking =
        ' throws IndexOutOfRangeException, a repeated key throws ArgumentException, and any text
        ' after a second = is dropped. An empty reply gives ERR_NO_RESPONSE.
        If responseData.Length > 0 Then
            Dim response As String() = responseData.Split("&"c)
            For Each s As String In response
                Dim r As String() = s.Split("="c)
                myDictionary.Add(r(0), r(1))
            Next
            Return myDictionary
        Else
            myDictionary.Add(ResourceStringResolver.GetString(358703610), ResourceStringResolver.GetString(358703599))
            myDictionary.Add(ResourceStringResolver.GetString(358703568), "ERR_NO_RESPONSE")
            myDictionary.Add(ResourceStringResolver.GetString(358709696), "Impossibile ricevere una risposta dal server.")
            Return myDictionary
        End If
    End Function
    ''' <summary>
    ''' Decrypts with the same helper that LoadAccessToken uses; an empty result leaves the token
    ''' empty.
    ''' </summary>
    Private Sub SetEncryptedAccessToken(encrypted As String)
        Dim ris As String = CryptoHelper.DecryptWithRandomKey(encrypted)
        If ris = String.Empty Then
            _accessToken = String.Empty
        Else
            _accessToken = ris
        End If
    End Sub
    ''' <summary>
    ''' Numero mittente. Utilizzare il numero del cliente pagante, oppure NEGOZIOFACILE
    ''' </summary>
    Friend Function GetFilterKey() As String
        Return _filterKey
    End Function
    ''' <summary>
    ''' Numero mittente. Utilizzare il numero del cliente pagante, oppure NEGOZIOFACILE
    ''' </summary>
    Friend Sub SetFilterKey(value As String)
        _filterKey = value
    End Sub
    Friend Function GetKind() As RequestKind
        Return _kind
    End Function
    Friend Sub SetKind(kind As RequestKind)
        _kind = kind
    End Sub
    ''' <summary>
    ''' Get the number of messages
    ''' </summary>
    Friend Function GetItemCount() As Integer
        Return _items.Count
    End Function
    ''' <summary>
    ''' The three settings pairs below share one resource-named section, so the Load and Save
    ''' functions for each key must keep the same key and section.
    ''' </summary>
    Friend Shared Function LoadClientCode() As String
        Dim dns As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        Dim result As String = dns.getValue("TALES_USERNAME", String.Empty, ResourceStringResolver.GetString(358703447))
        dns = Nothing
        Return result
    End Function
    Friend Shared Sub SaveClientCode(value As String)
        Dim dns As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        dns.setValue("TALES_USERNAME", value, ResourceStringResolver.GetString(358703447))
        dns = Nothing
    End Sub
    ''' <summary>
    ''' SaveAccessToken stores the token encrypted and this function decrypts it, so reading the key
    ''' through getValue directly gives the encrypted form.
    ''' </summary>
    Friend Shared Function LoadAccessToken() As String
        Dim dns As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        Dim result As String = dns.getValue("TALES_PASSWORD", String.Empty, ResourceStringResolver.GetString(358703447))
        dns = Nothing
        Return CryptoHelper.DecryptWithRandomKey(result)
    End Function
    Friend Shared Sub SaveAccessToken(value As String)
        Dim dns As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        dns.setValue("TALES_PASSWORD", CryptoHelper.EncryptWithRandomKey(value), ResourceStringResolver.GetString(358703447))
        dns = Nothing
    End Sub
    ''' <summary>
    ''' Contiene il destinatario del messaggio. Può essere un numero, oppure un destinatario predefinito. 
    ''' Se è stato specificato un numero, l'utente non potrà cambiare il destinatario; se è invece stato
    ''' specificato un destinatario, l'utente potrà sceglierlo dall'elenco.
    ''' </summary>
    Friend Shared Function LoadStoredCode() As String
        Dim dns As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        Dim result As String = dns.getValue("TALES_NUMERO_PREDEFINITO", String.Empty, ResourceStringResolver.GetString(358703447))
        dns = Nothing
        Return result
    End Function
    ''' <summary>
    ''' Imposta il destinatario del messaggio. Può essere un numero, oppure un destinatario predefinito. 
    ''' Se è stato specificato un numero, l'utente non potrà cambiare il destinatario; se è invece stato
    ''' specificato un destinatario, l'utente potrà sceglierlo dall'elenco.
    ''' </summary>
    Friend Shared Sub SaveStoredCode(value As String)
        Dim dns As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        dns.setValue("TALES_NUMERO_PREDEFINITO", value, ResourceStringResolver.GetString(358703447))
        dns = Nothing
    End Sub
    ''' <summary>
    ''' Returns the live list, not a copy, so changes made through it alter what the next
    ''' SendRequest sends.
    ''' </summary>
    Friend Function GetItems() As List(Of SmsMessage)
        Return _items
    End Function
    Friend Function GetItemFieldNames() As String()
        Return _itemFieldNames
    End Function
    Friend Function GetResponseFieldNames() As String()
        Return _responseFieldNames
    End Function
    Friend Function GetLastBody() As String
        Return _lastBody
    End Function

    Public Enum RequestKind
        TEXT
        BINARY
        WAPPUSH_SIGNAL_NONE
        WAPPUSH_SIGNAL_LOW
        WAPPUSH_SIGNAL_MEDIUM
        WAPPUSH_SIGNAL_HIGH
        ''' <summary>
        ''' Has no wire name in GetKindName, so sending with this kind fails as a preparation error.
        ''' </summary>
        cliente
    End Enum
End Class
