' Sends JSON to remote services over HTTP with basic authentication, and holds the fields of one
' record whose encoded content can be decoded and written to a folder. Shared get and set methods
' keep the login, encrypted password, debug flag and portal session in ValueStore. Both post
' methods read login and password from there on each call, so those must be stored first.
' PostRequest builds its body through PortalClient or UpdateService depending on the format, while
' PostUpdate serializes a CaltevexCom.clsTTFatturaUpdate holding the given items. Both return the
' response body, or an empty string when the request itself fails, and throw FaultException on
' status 401.
Imports System.IO

Public Class ConfigClient

    ''' <summary>
    ''' Service addresses are resolved when the class is first used; PostUpdate posts to the first,
    ''' and GetServiceUrl and GetAltServiceUrl return the other two.
    ''' </summary>
    Private Shared _updateServiceUrl As String = ResourceStringResolver.GetString(358719170)
    Private Shared _serviceUrl As String = ResourceStringResolver.GetString(358718984)
    Private Shared _altServiceUrl As String = ResourceStringResolver.GetString(358718910)

    ''' <summary>
    ''' SaveEncodedFile requires this to be non-blank and decodes it before writing.
    ''' </summary>
    Private _encodedContent As String
    ''' <summary>
    ''' Created empty only by the parameterless constructor; the constructor taking a name leaves it
    ''' Nothing.
    ''' </summary>
    Protected _values As List(Of String)
    Protected _name As String
    Protected _endDate As String
    Protected _fileName As String
    Protected _tag As String
    Protected _description As String
    Protected _startDate As String
    Protected _category As String
    Protected _owner As String
    Protected _label As String
    Protected _region As String

    Public Sub New()

        _values = New List(Of String)()
        ' Reassigns the shared addresses from the same resolved strings, so each new instance
        ' resets values that all instances share.
        _altServiceUrl = ResourceStringResolver.GetString(358718910)
        _serviceUrl = ResourceStringResolver.GetString(358718984)
        _name = String.Empty

    End Sub

    Public Sub New(name As String)

        _name = name

    End Sub

    ''' <summary>
    ''' Posts json to the address from GetServiceUrl and returns the response body. Format Tests
    ''' builds the body with PortalClient.BuildJson, while Prod and Json both use
    ''' UpdateService.BuildJson; requireAnonymous is passed through unchanged. Connect and read
    ''' timeouts are 60 and 90 seconds.
    ''' </summary>
    Protected Friend Function PostRequest(format As ConfigClient.ExportFormat, requireAnonymous As Boolean, json As String) As String

        Dim http As New Chilkat.Http()

        Try

            http.Login = ConfigClient.GetLogin()
            http.Password = ConfigClient.GetPassword()
            http.BasicAuth = True
            http.ConnectTimeout = 60
            http.ReadTimeout = 90

            Dim params As String = String.Empty

            If format = ConfigClient.ExportFormat.Tests Then

                params = PortalClient.BuildJson(json, requireAnonymous)

            Else

                params = UpdateService.BuildJson(json, requireAnonymous)

            End If

            ' Transport failures show up in LastMethodSuccess rather than as an exception; in that
            ' case a dialog is shown and an empty string returned, which callers receive just like
            ' an empty body.
            Dim response = http.PostJson(ConfigClient.GetServiceUrl(), params)

            Dim dzulu As ErrorReporter

            If http.LastMethodSuccess = False Then

                dzulu = New ErrorReporter(ResourceStringResolver.GetString(358718874), Nothing, ResourceStringResolver.GetString(358718935))
                dzulu.SetDetails(http.LastErrorText)
                dzulu.ShowErrorDialog(True)
                Return String.Empty

            End If

            Dim dzulu2 As ErrorReporter
            Dim dzulu__2 As ErrorReporter

            ' A 401 is raised as FaultException so callers can react to rejected credentials. Any
            ' other non-200 status is reported with the request body and, when readable, the
            ' response body, yet execution continues and that body is still returned.
            If response.StatusCode <> 200 Then

                If response.StatusCode = 401 Then

                    Throw New FaultException

                End If

                dzulu2 = New ErrorReporter(ResourceStringResolver.GetString(358718837) & response.StatusCode, Nothing, ResourceStringResolver.GetString(358718813))
                dzulu2.SetDetails(String.Format(ResourceStringResolver.GetString(358718651), ResourceStringResolver.GetString(358635765), params))


                ' Reading BodyStr is wrapped so that a failure while building the report appends
                ' the exception message instead of stopping the report.
                Try

                    If (response IsNot Nothing) Then

                        dzulu__2 = dzulu2
                        dzulu__2.SetDetails((dzulu__2.GetDetails() + response.BodyStr))

                    End If

                Catch ex As Exception

                    dzulu__2 = dzulu2
                    dzulu__2.SetDetails((dzulu__2.GetDetails() + ResourceStringResolver.GetString(358718608) + ex.Message))

                End Try


                dzulu2.SendReport()

            End If

            Dim riuscita As String = response.BodyStr

            ' In debug mode every exchange, whatever its status, is sent as a report containing
            ' both the request and the response text.
            If ConfigClient.GetDebugMode() = True Then

                Dim dzulu3 As ErrorReporter
                dzulu3 = New ErrorReporter(ResourceStringResolver.GetString(358718705), Nothing, ResourceStringResolver.GetString(358718705))
                dzulu3.SetDetails(String.Format(ResourceStringResolver.GetString(358718688), ResourceStringResolver.GetString(358635765), params, riuscita))
                dzulu3.SendReport()

            End If

            Return riuscita

        Finally

            ' Runs on every path, including the early return and the FaultException.
            http.Dispose()

        End Try

    End Function


    ''' <summary>
    ''' Posts the items as one CaltevexCom.clsTTFatturaUpdate built from connection to the update
    ''' service address. Unlike PostRequest, it sends a report for a transport failure instead of
    ''' showing a dialog, and it sets no timeouts. Non-200 statuses other than 401 are not reported,
    ''' and their body is returned like a 200 body.
    ''' </summary>
    Protected Friend Function PostUpdate(connection As ConfigClient, items As List(Of CaltevexCom.clsTTFatturaUpdate_Item)) As String


        Dim request As New Chilkat.HttpRequest

        Try

            Dim http As New Chilkat.Http()

            Try

                http.Login = ConfigClient.GetLogin()
                http.Password = ConfigClient.GetPassword()
                http.BasicAuth = True

                Dim params As String = String.Empty

                Dim fatt As New CaltevexCom.clsTTFatturaUpdate(connection)

                ' Items are added to fatt.items in list order; an empty list still sends the
                ' request.
                For Each item As CaltevexCom.clsTTFatturaUpdate_Item In items

                    fatt.items.Add(item)

                Next


                ' Newtonsoft serializes the public members of fatt, so the request body follows
                ' that class's shape.
                params = Newtonsoft.Json.JsonConvert.SerializeObject(fatt)

                Dim response = http.PostJson(ConfigClient._updateServiceUrl, params)

                Dim dzulu As ErrorReporter

                If http.LastMethodSuccess = False Then

                    dzulu = New ErrorReporter(ResourceStringResolver.GetString(358718874), Nothing, ResourceStringResolver.GetString(358718935))
                    dzulu.SetDetails(http.LastErrorText)
                    dzulu.SendReport()
                    Return String.Empty

                End If

                If response.StatusCode <> 200 Then

                    If response.StatusCode = 401 Then

                        Throw New FaultException

                    End If

                End If

                Dim riuscita As String = response.BodyStr

                If GetDebugMode() = True Then

                    Dim dzulu3 As ErrorReporter
                    dzulu3 = New ErrorReporter(ResourceStringResolver.GetString(358718705), Nothing, ResourceStringResolver.GetString(358718705))
                    dzulu3.SetDetails(String.Format(ResourceStringResolver.GetString(358718688), ResourceStringResolver.GetString(358635765), params, riuscita))
                    dzulu3.SendReport()

                End If

                Return riuscita

            Finally

                http.Dispose()

            End Try

        Finally

            request.Dispose()

        End Try

    End Function


    ''' <summary>
    ''' Writes without a timestamp, so repeated calls with the same folder and file name target the
    ''' same path.
    ''' </summary>
    Protected Friend Overridable Function SaveEncodedFile(folder As String) As String

        Return SaveEncodedFile(folder, False)

    End Function


    ''' <summary>
    ''' Checks the file name and content, creates the folder if it is missing, then decodes the
    ''' content, writes it and returns the full written path. Each failure is raised as
    ''' SimpleException, and a folder creation failure keeps the original exception as its inner
    ''' exception.
    ''' </summary>
    Protected Friend Overridable Function SaveEncodedFile(folder As String, conTimestamp As Boolean) As String

        If String.IsNullOrWhiteSpace(Me._fileName) Then

            Throw New SimpleException(ResourceStringResolver.GetString(358718660))

        End If

        If String.IsNullOrWhiteSpace(Me._encodedContent) Then

            Throw New SimpleException(ResourceStringResolver.GetString(358718509))

        End If

        If Not Directory.Exists(folder) Then

            Try

                Directory.CreateDirectory(folder)

            Catch ex As Exception

                Throw New SimpleException(String.Format(ResourceStringResolver.GetString(358718588), folder), ex)

            End Try

        End If

        Dim FileDest As String

        ' The file goes into the given folder under the stored file name with its extension
        ' removed, followed by a timestamp when one is requested.
        FileDest = Path.Combine(folder, Path.GetFileNameWithoutExtension(Me._fileName))
        ' Folder out and file name report.xml give out\report, or out\report_ followed by 17
        ' digits of local time down to milliseconds when conTimestamp is True. The extension is
        ' dropped and not restored.
        If conTimestamp Then FileDest = FileDest & "_" & DateTime.Now.ToString("yyyyMMddHHmmssfff", System.Globalization.CultureInfo.InvariantCulture)

        Dim Obj = New Chilkat.BinData

        Try

            ' A decode failure and a write failure raise separate exceptions; only the write
            ' failure message names the target path.
            Dim OK As Boolean = Obj.LoadEncoded(Me._encodedContent, ResourceStringResolver.GetString(358687649))
            If (OK = False) Then Throw New SimpleException(ResourceStringResolver.GetString(358718397))

            OK = Obj.WriteFile(FileDest)
            If (OK = False) Then Throw New SimpleException(ResourceStringResolver.GetString(358718463) + FileDest)


            Return FileDest

        Finally

            ' Obj is disposed whether the write succeeds or throws.
            Obj.Dispose()

        End Try


    End Function


#Region " Database config: generiche "

    ''' <summary>
    ''' Login and the other shared settings live in ValueStore under resolved keys, default to empty
    ''' or False when absent, and persist independently of any instance.
    ''' </summary>
    Public Shared Function GetLogin() As String

        Return ValueStore.LoadString(ResourceStringResolver.GetString(358718401), String.Empty)

    End Function

    Public Shared Sub SetLogin(ByVal value As String)

        ValueStore.SaveString(ResourceStringResolver.GetString(358718401), value)

    End Sub

    ''' <summary>
    ''' SetPassword stores only the encrypted form. GetPassword decrypts it, while
    ''' GetConfigurationFlags only checks the encrypted form for blankness.
    ''' </summary>
    Public Shared Function GetPassword() As String


        Return CryptoHelper.DecryptWithRandomKey(GetEncryptedPassword())


    End Function

    Public Shared Function GetEncryptedPassword() As String

        Return ValueStore.LoadString(ResourceStringResolver.GetString(358718270), String.Empty)

    End Function

    Public Shared Sub SetPassword(values As String)

        Dim encrypted As String = CryptoHelper.EncryptWithRandomKey(values)
        ValueStore.SaveString(ResourceStringResolver.GetString(358718270), encrypted)

    End Sub

    Public Shared Function GetDebugMode() As Boolean

        Return ValueStore.LoadBool(ResourceStringResolver.GetString(358718243), False)

    End Function

    Public Shared Sub SetDebugMode(ByVal values As Boolean)

        ValueStore.SaveBool(ResourceStringResolver.GetString(358718243), values)

    End Sub

    Public Shared Function GetPortalSession() As String

        Return ValueStore.LoadString(ResourceStringResolver.GetString(358718228), String.Empty)

    End Function

    Public Shared Sub SetPortalSession(ByVal values As String)

        ValueStore.SaveString(ResourceStringResolver.GetString(358718228), values)

    End Sub

    ''' <summary>
    ''' Return the shared values set by the field initializers and reset by the parameterless
    ''' constructor.
    ''' </summary>
    Public Shared Function GetAltServiceUrl() As String

        Return _altServiceUrl

    End Function

    Public Shared Function GetServiceUrl() As String

        Return _serviceUrl

    End Function

#End Region


#Region " Database config: proprieta' "


    Public Function GetName() As String

        Return _name

    End Function


    Public Sub SetName(value As String)

        _name = value

    End Sub

    Public Function GetStartDate() As String

        Return _startDate

    End Function

    Public Sub SetStartDate(value As String)

        _startDate = value

    End Sub


    ''' <summary>
    ''' Parses _startDate with an exact format from a resolved string and the invariant culture.
    ''' Blank, Nothing or mismatched text gives DateTime.MinValue instead of an exception, so
    ''' callers must treat MinValue as missing.
    ''' </summary>
    Public Function GetStartDateValue() As Date

        Dim r As DateTime
        Dim fileld As String = Me._startDate
        If DateTime.TryParseExact(fileld, ResourceStringResolver.GetString(358618186), System.Globalization.CultureInfo.InvariantCulture, System.Globalization.DateTimeStyles.None, r) Then Return r
        Return DateTime.MinValue

    End Function

    Public Function GetEndDate() As String

        Return _endDate

    End Function

    Public Sub SetEndDate(value As String)

        _endDate = value

    End Sub

    ''' <summary>
    ''' Parses _endDate the same way as GetStartDateValue, with the same MinValue result on failure.
    ''' </summary>
    Public Function GetEndDateValue() As Date

        Dim r As DateTime
        Dim fileld As String = Me._endDate
        If DateTime.TryParseExact(fileld, ResourceStringResolver.GetString(358618186), System.Globalization.CultureInfo.InvariantCulture, System.Globalization.DateTimeStyles.None, r) Then Return r
        Return DateTime.MinValue

    End Function

    Public Function GetFileName() As String

        Return Me._fileName

    End Function

    Public Sub SetFileName(value As String)

        Me._fileName = value

    End Sub

    Public Function GetTag() As String

        Return Me._tag

    End Function

    Public Sub SetTag(value As String)

        Me._tag = value

    End Sub

    Public Function GetDescription() As String

        Return Me._description

    End Function

    Public Sub SetDescription(value As String)

        Me._description = value

    End Sub

    Public Function GetCategory() As String

        Return Me._category

    End Function

    Public Sub SetCategory(value As String)

        Me._category = value

    End Sub

    Public Function GetOwner() As String

        Return Me._owner

    End Function

    Public Sub SetOwner(value As String)

        Me._owner = value

    End Sub

    Public Function GetLabel() As String

        Return Me._label

    End Function

    Public Sub SetLabel(value As String)

        Me._label = value

    End Sub

    Public Function GetEncodedContent() As String

        Return Me._encodedContent

    End Function

    Public Sub SetEncodedContent(value As String)

        Me._encodedContent = value

    End Sub

    Public Function GetRegion() As String

        Return Me._region

    End Function

    Public Sub SetRegion(value As String)

        Me._region = value

    End Sub


    ''' <summary>
    ''' Returns the first missing requirement as a bit value: 2 when LicenseManager.HasFeature4096
    ''' is False, else 4 for a blank login, else 8 for a blank encrypted password, else 0. The
    ''' checks stop at the first failure, so bits never combine: no feature and no login still gives
    ''' 2, not 6.
    ''' </summary>
    Public Shared Function GetConfigurationFlags() As Short

        Dim errors As Short = 0

        If LicenseManager.HasFeature4096() = False Then Return errors Or 2

        If String.IsNullOrWhiteSpace(ConfigClient.GetLogin()) Then Return errors Or 4

        If String.IsNullOrWhiteSpace(ConfigClient.GetEncryptedPassword()) Then Return errors Or 8

        Return errors

    End Function

    Public Shared Function GetComponentName() As String

        Return ResourceStringResolver.GetString(358718214)

    End Function

#End Region

    ''' <summary>
    ''' Only Tests changes what PostRequest does; Prod and Json take the same UpdateService path.
    ''' </summary>
    Public Enum ExportFormat

        Tests
        Prod
        Json

    End Enum


End Class
