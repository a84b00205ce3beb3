''' <summary>
'''  LoginEntities : base per tutte le entity di ricezione ed invio per il sistema di login ad Hub
'''  inizio gestione automatica login
''' </summary>
Public NotInheritable Class PortalClient
    Inherits ConfigClient

    ''' <summary>
    ''' The field is Shared, so every instance and the shared UploadFile and GetUploadPath all see
    ''' the same path. The constructor reassigns it to this same value.
    ''' </summary>
    Private Shared resourceURL As String = "/sincro/hub/updateStimaWidth.php"


    ''' <summary>
    ''' Holds the "result" value taken from a server response. ParseStatus maps it and GetStatusText
    ''' exposes it.
    ''' </summary>
    Private _state As String

    Public Sub New()
        resourceURL = "/sincro/hub/updateStimaWidth.php"
        ' The same resource string is sent as the "action" value by BuildJson.
        _region = ResourceStringResolver.GetString(358715889)
    End Sub

    ''' <summary>
    ''' When a session is known, this returns a single set holding "session". Otherwise it returns
    ''' three one-entry sets: username, installationID and ipClient. For example, with a blank
    ''' _description and _owner "abc", the result is three dictionaries with "abc" under username.
    ''' </summary>
    Friend Function BuildParameterSets() As List(Of Dictionary(Of String, String))

        Dim result As New List(Of Dictionary(Of String, String))
        If Not String.IsNullOrWhiteSpace(_description) Then

            Dim ss As New Dictionary(Of String, String)
            ss.Add("session", _description)

            result.Add(ss)
        Else
            Dim un As New Dictionary(Of String, String)
            un.Add("username", _owner)

            result.Add(un)

            Dim ii As New Dictionary(Of String, String)
            ii.Add("installationID", _category)

            result.Add(ii)

            Dim ip As New Dictionary(Of String, String)
            ip.Add("ipClient", _startDate)

            result.Add(ip)

        End If

        Return result
    End Function


    ''' <summary>
    ''' Response keys are matched case-insensitively onto fields. Unknown keys are not dropped; they
    ''' add a note to _values. Because "session" fills _description, a response that carries a
    ''' session switches the next BuildParameterSets call to the single-session form.
    ''' </summary>
    Friend Sub ApplySettings(cds As Dictionary(Of String, String))
        For Each kv As String In cds.Keys

            'esistono responsi custom?
            If kv.Equals("id", StringComparison.CurrentCultureIgnoreCase) Then
                _name = cds(kv)
            ElseIf kv.Equals("name", StringComparison.CurrentCultureIgnoreCase) Then
                _endDate = cds(kv)
            ElseIf kv.Equals("type", StringComparison.CurrentCultureIgnoreCase) Then
                _fileName = cds(kv)
            ElseIf kv.Equals("siteUrl", StringComparison.CurrentCultureIgnoreCase) Then
                _tag = cds(kv)
            ElseIf kv.Equals("result", StringComparison.CurrentCultureIgnoreCase) Then
                _state = cds(kv)
            ElseIf kv.Equals("session", StringComparison.CurrentCultureIgnoreCase) Then
                _description = cds(kv)
            ElseIf kv.Equals("ipClient", StringComparison.CurrentCultureIgnoreCase) Then
                _startDate = cds(kv)
            ElseIf kv.Equals("installationID", StringComparison.CurrentCultureIgnoreCase) Then
                _category = cds(kv)
            ElseIf kv.Equals("username", StringComparison.CurrentCultureIgnoreCase) Then
                _owner = cds(kv)
            ElseIf kv.Equals("keypass", StringComparison.CurrentCultureIgnoreCase) Then
                _label = cds(kv)
            Else
                'non gestito questo elemento ad oggi almeno , ma lo logghiamo per estendere la property legacy
                _values.Add(String.Format("elemento non standard ricevuto:{0}", kv))

            End If
        Next

    End Sub

    Public Shared Function UploadFile(filePath As String, ByRef messageError As String) As String

        ' A missing file sets messageError and then throws, so callers see both.
        If Not IO.File.Exists(filePath) Then

            messageError = String.Format("file {0} non esistente", filePath)
            Throw New IO.FileNotFoundException(String.Format("file {0} nin esistente", filePath))
        End If

        Using httpReq As New Chilkat.HttpRequest()

            Dim http As New Chilkat.Http

            Try
                ' The request uses basic authentication with credentials from ConfigClient.
                http.Login = ConfigClient.GetLogin()
                http.Password = ConfigClient.GetPassword()
                http.BasicAuth = True

                httpReq.HttpVerb = "POST"
                httpReq.ContentType = "text/xml"
                httpReq.Path = resourceURL
                httpReq.AddHeader("cache-control", "no-cache")


                Dim success As Boolean

                Dim fileBd As New Chilkat.BinData
                success = fileBd.LoadFile(filePath)
                If success = False Then

                    Throw New IO.FileLoadException("Errore durante la generazione della richiesta di aggiornamento con allegato dal file: " & filePath)

                End If

                ' The file is Base64-encoded first, and the UTF-8 bytes of that text are uploaded
                ' as part "file[]" with an empty filename. The server therefore receives Base64
                ' text, not the raw file bytes.
                success = httpReq.AddBytesForUpload("file[]", "", Text.UTF8Encoding.UTF8.GetBytes(fileBd.GetEncoded("cBase64")))
                If success = False Then
                    messageError = httpReq.LastErrorText
                    Throw New Exception("Errore durante la generazione della richiesta")

                End If

                ' The request is sent synchronously to the alternate service URL on port 443 with
                ' TLS enabled.
                Using resp As Chilkat.HttpResponse = http.SynchronousRequest(ConfigClient.GetAltServiceUrl(), 443, True, httpReq)


                    ' A transport failure copies LastErrorText into messageError and throws with
                    ' that text as the inner exception.
                    If Not http.LastMethodSuccess = True Then
                        messageError = http.LastErrorText
                        Throw New Exception("Errore nella chiamata", New Exception(messageError))
                    End If

                    ' Only 401 is turned into an exception. Any other status code falls through,
                    ' and its body is returned as if it had succeeded.
                    If resp.StatusCode = 401 Then
                        Throw New FaultException("Verifica le credenziali di autenticazione")
                    End If


                    With resp

                        Dim json As String = String.Empty

                        json = .BodyStr


                        Return .BodyStr

                    End With

                End Using

            Finally

                ' The Http object is disposed here whether the call returned or threw.
                http.Dispose()
            End Try

        End Using

    End Function

    Protected Friend Function ExecuteDefault() As String

        ' ExecuteDefault and ExecuteWithFlag both pass 0 and _name to PostRequest. They differ
        ' only in the reduced flag.
        Return PostRequest(0, False, _name)

    End Function

    Protected Friend Function ExecuteWithFlag(reduced As Boolean) As String

        Return PostRequest(0, reduced, _name)

    End Function

    Protected Friend Function ExecuteWithItems(articoliCollection As List(Of CaltevexCom.clsTTFatturaUpdate_Item)) As String


        ' The current instance is passed along with the items, so PostUpdate reads this object's
        ' fields.
        Return PostUpdate(Me, articoliCollection)

    End Function

    Friend Shared Function BuildEmptyJson() As String
        ' This is equivalent to a session-less, non-reduced request body.
        Return BuildJson(String.Empty, False)

    End Function
    Friend Shared Function BuildJson(session_content As String, reduced As Boolean) As String

        Using json As New Chilkat.JsonObject

            ' An index of -1 appends each member, so the emitted order is session, action,
            ' reduced, article. The article member is always True.
            json.AddStringAt(-1, "session", session_content)
            json.AddStringAt(-1, "action", ResourceStringResolver.GetString(358715889))
            json.AddBoolAt(-1, "reduced", reduced)
            json.AddBoolAt(-1, "article", True)

            Return json.Emit()

        End Using
    End Function

    ''' <summary>
    ''' torna il riferimento alla macchina di stato che mappa
    '''  tutti i possibili stati della comunicazione
    ''' </summary>
    Public Function ParseStatus() As ElectronicInvoiceExporter.ResultKind

        ' The match is exact and case-sensitive. For example, "LOGIN_OK" maps to L_OK, but
        ' "login_ok" or Nothing matches no case.
        Select Case _state
            Case "LOGIN_BADPASS"
                Return ElectronicInvoiceExporter.ResultKind.TRIES_PASS
            Case "LOGIN_NONEXISTINGUSER"
                Return ElectronicInvoiceExporter.ResultKind.TRIES_USER
            Case "LOGIN_BLOCKEDUSER"
                Return ElectronicInvoiceExporter.ResultKind.BLOCKED_USER
            Case "LOGIN_BLOCKEDDAY"
                Return ElectronicInvoiceExporter.ResultKind.BLOCKED_DAY
            Case "OK"
                Return ElectronicInvoiceExporter.ResultKind.OK
            Case "LOGIN_OK"
                Return ElectronicInvoiceExporter.ResultKind.L_OK
            Case "KO_change_password"
                Return ElectronicInvoiceExporter.ResultKind.CHANGE_PASSWORD
        End Select

        ' An unmatched state opens an error dialog showing the raw value. The function then ends
        ' without a Return, so the caller receives the enum's default value.
        Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358719122), Nothing, "httpResponse mapping state")
        reporter.SetDetails(_state)
        reporter.ShowErrorDialog(True)

    End Function

    ''' <summary>
    ''' questa risorsa http è localizzata sulla macchina versante del cliente
    ''' </summary>
    Public Shared Function GetUploadPath() As String

        ' This is the same shared path that UploadFile posts to.
        Return resourceURL

    End Function


    Public Function GetStatusText() As String

        Return _state

    End Function

    Public Sub SetStatusText(value As String)

        ' A caller can set the state directly, which changes what ParseStatus returns next.
        _state = value

    End Sub
End Class
