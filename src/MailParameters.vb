' Holds two settings stores. XmlSettings keeps layout values in fields with defaults and
' round-trips them through an indented UTF-8 XML file whose element names come from
' ResourceStringResolver. LoadSettings overwrites only the fields whose elements it finds, so any
' missing element keeps its current value. MailSettings reads and writes SMTP values through
' SettingsProvider.GetSettings on every call, with no caching. CreateMailer turns those values
' into a configured Chilkat.MailMan, or shows an error and returns Nothing.
Imports System.Xml
Imports System.IO

Partial Public NotInheritable Class XmlSettings
#Region "Campi privati"
    ''' <summary>
    ''' These defaults hold until LoadSettings or a setter replaces them; the title default comes
    ''' from a resource string.
    ''' </summary>
    Private _mode As ViewMode = ViewMode.Standard
    Private _limit As Integer = 100
    Private _columns As Integer = 5
    Private _margin As Integer = 8
    Private _spacing As Integer = 6
    Private _padding As Integer = 2
    Private _height As Integer = 13
    Private _title As String = ResourceStringResolver.GetString(358652020)
#End Region

    ''' <summary>
    ''' Builds a file location from the application data path plus a folder and a file name taken
    ''' from resource strings; SaveSettings and LoadSettings take any path and do not call this
    ''' themselves.
    ''' </summary>
    Friend Shared Function GetSettingsPath() As String
        Return (Path.Combine(AppPaths.GetDefaultDataPath(), ResourceStringResolver.GetString(358652028), ResourceStringResolver.GetString(358652003)))
    End Function

    Public Sub SaveSettings(ByVal pathNameExtension As String)

        ' Crea directory se non esiste
        If Not Directory.Exists(Path.GetDirectoryName(pathNameExtension)) Then Directory.CreateDirectory(Path.GetDirectoryName(pathNameExtension))
        ' XmlTextWriter creates the file, or overwrites an existing one at that path.
        Using writer As XmlTextWriter = New System.Xml.XmlTextWriter(pathNameExtension, System.Text.Encoding.UTF8)

            ' True adds standalone="yes" to the XML declaration.
            writer.WriteStartDocument(True)
            writer.Formatting = Formatting.Indented
            writer.Indentation = 3

            ' Write root element.
            writer.WriteStartElement(ResourceStringResolver.GetString(358652009))

            ' Children are written in a fixed order under the root, but LoadSettings matches them
            ' by name, so their order does not matter on read. Mode is written as its Integer
            ' value, e.g. Price as 1.
            writer.WriteStartElement(ResourceStringResolver.GetString(358641128))
            writer.WriteValue(CInt(GetMode()))
            writer.WriteEndElement()

            writer.WriteStartElement(ResourceStringResolver.GetString(358651996))
            writer.WriteValue(GetTitle())
            writer.WriteEndElement()

            writer.WriteStartElement(ResourceStringResolver.GetString(358651968))
            writer.WriteValue(GetHeight())
            writer.WriteEndElement()

            writer.WriteStartElement(ResourceStringResolver.GetString(358647735))
            writer.WriteValue(GetPadding())
            writer.WriteEndElement()

            writer.WriteStartElement(ResourceStringResolver.GetString(358647741))
            writer.WriteValue(GetSpacing())
            writer.WriteEndElement()

            writer.WriteStartElement(ResourceStringResolver.GetString(358647715))
            writer.WriteValue(GetMargin())
            writer.WriteEndElement()

            writer.WriteStartElement(ResourceStringResolver.GetString(358647721))
            writer.WriteValue(GetColumns())
            writer.WriteEndElement()

            writer.WriteStartElement(ResourceStringResolver.GetString(358647711))
            writer.WriteValue(GetLimit())
            writer.WriteEndElement()

            ' Closes the root element; the Using block then disposes the writer, which closes the
            ' file.
            writer.WriteEndElement()

            writer.WriteEndDocument()

        End Using
    End Sub
    ''' <summary>
    ''' A missing file raises ArgumentException whose message is a resource string followed by the
    ''' path.
    ''' </summary>
    Public Sub LoadSettings(ByVal pathNameExtension As String)
        If Not File.Exists(pathNameExtension) Then
            Throw New ArgumentException(ResourceStringResolver.GetString(358647684) & pathNameExtension)
        End If

        Using reader As XmlTextReader = New System.Xml.XmlTextReader(pathNameExtension)
            ' Walks every node; the root and any element matching no case are skipped, and fields
            ' whose elements are absent keep their values.
            Do While reader.Read
                If reader.NodeType = XmlNodeType.Element Then
                    Dim tempNomeProducer As String = reader.Name
                    Select Case tempNomeProducer
                        Case ResourceStringResolver.GetString(358641128)
                            ' Read moves onto the text node inside the element; CType converts the
                            ' numeric text, so "1" becomes Price, and numbers outside the enum
                            ' pass through as they are.
                            reader.Read()
                            SetMode(CType(reader.Value, ViewMode))

                        Case ResourceStringResolver.GetString(358651996)
                            ' A self-closing title has no text node, so it becomes an empty string
                            ' and the reader is not advanced.
                            If reader.IsEmptyElement Then
                                SetTitle(String.Empty)
                            Else
                                reader.Read()
                                SetTitle(reader.Value)
                            End If

                        Case ResourceStringResolver.GetString(358651968)
                            reader.Read()
                            ' CInt parses the text and throws on non-numeric text; fields set
                            ' earlier in the same load stay changed.
                            SetHeight(CInt(reader.Value))
                        Case ResourceStringResolver.GetString(358647735)
                            reader.Read()
                            SetPadding(CInt(reader.Value))
                        Case ResourceStringResolver.GetString(358647741)
                            reader.Read()
                            SetSpacing(CInt(reader.Value))

                        Case ResourceStringResolver.GetString(358647715)
                            reader.Read()
                            SetMargin(CInt(reader.Value))

                        Case ResourceStringResolver.GetString(358647721)
                            reader.Read()
                            SetColumns(CInt(reader.Value))
                        Case ResourceStringResolver.GetString(358647711)
                            reader.Read()
                            SetLimit(CInt(reader.Value))

                    End Select
                End If

            Loop
        End Using
    End Sub

    ''' <summary>
    ''' Plain accessors with no validation: any Integer, including zero or negatives, is stored as
    ''' given.
    ''' </summary>
    Public Function GetTitle() As String
        Return _title
    End Function
    Public Sub SetTitle(ByVal value As String)
        _title = value
    End Sub
    Public Function GetHeight() As Integer
        Return _height
    End Function
    Public Sub SetHeight(ByVal value As Integer)
        _height = value
    End Sub
    Public Function GetPadding() As Integer
        Return _padding
    End Function
    Public Sub SetPadding(ByVal value As Integer)
        _padding = value
    End Sub
    Public Function GetSpacing() As Integer
        Return _spacing
    End Function
    Public Sub SetSpacing(ByVal value As Integer)
        _spacing = value
    End Sub
    Public Function GetMargin() As Integer
        Return _margin
    End Function
    Public Sub SetMargin(ByVal value As Integer)
        _margin = value
    End Sub
    Public Function GetColumns() As Integer
        Return _columns
    End Function
    Public Sub SetColumns(ByVal value As Integer)
        _columns = value
    End Sub
    Public Function GetLimit() As Integer
        Return _limit
    End Function
    Public Sub SetLimit(ByVal value As Integer)
        _limit = value
    End Sub
    Public Function GetMode() As ViewMode
        Return _mode
    End Function
    Public Sub SetMode(ByVal value As ViewMode)
        _mode = value
    End Sub


    ''' <summary>
    ''' Saved by its Integer value: Standard is 0, Price is 1.
    ''' </summary>
    Public Enum ViewMode
        Standard
        Price
    End Enum
End Class

Partial Friend NotInheritable Class MailSettings
    ''' <summary>
    ''' Callers must check for Nothing, since an unconfigured store only shows an error dialog.
    ''' Otherwise every setting is read fresh from the settings store.
    ''' </summary>
    Friend Shared Function CreateMailer() As Chilkat.MailMan
        If Not IsConfigured() Then
            Dim thisMsg As New ErrorReporter(ResourceStringResolver.GetString(358707158), Nothing, ResourceStringResolver.GetString(358706996))
            thisMsg.ShowErrorDialog(True)
            Return Nothing
        End If
        '' Set up the Chilkat MailMan object
        Dim mailman As New Chilkat.MailMan()
        mailman.SmtpHost = GetSmtpHost()
        mailman.SmtpPort = GetSmtpPort()
        ' The stored enum becomes the method-name string handed to Chilkat; values outside the
        ' enum get the same name as None.
        mailman.SmtpAuthMethod = GetAuthMethodName(GetAuthMethod())
        ' Values other than 1 and 2 leave both MailMan security flags as they are.
        Select Case GetSecurityMode()
            Case MailSecurityMode.STARTTLS
                mailman.StartTLS = True
            Case MailSecurityMode.SSL
                mailman.SmtpSsl = True
        End Select
        ' Credentials are applied only with a non-blank username; the password is then set even if
        ' it is blank.
        If Not String.IsNullOrWhiteSpace(GetUsername()) Then
            mailman.SmtpUsername = GetUsername()
            mailman.SmtpPassword = GetPassword()
        End If
        Return mailman
    End Function
    Friend Shared Function IsConfigured() As Boolean
        If String.IsNullOrWhiteSpace(GetSmtpHost()) Then Return False
        ' GetSmtpPort returns an Integer, whose CStr form is never blank, so the result depends on
        ' the host alone.
        If String.IsNullOrWhiteSpace(CStr(GetSmtpPort())) Then Return False
        Return True
    End Function

    Friend Shared Function GetSmtpHost() As String
        Dim thisResult As String
        ' Each getter fetches the settings object anew and calls getValue with its own key, a
        ' default, and a second key shared by every mail setting; here the default is an empty
        ' string.
        Dim obj As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        thisResult = obj.getValue(ResourceStringResolver.GetString(358706935), String.Empty, ResourceStringResolver.GetString(358706936))
        obj = Nothing
        Return thisResult
    End Function
    Friend Shared Sub SetSmtpHost(ByVal ByValue As String)
        Dim obj As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        obj.setValue(ResourceStringResolver.GetString(358706935), ByValue, ResourceStringResolver.GetString(358706936))
        obj = Nothing
    End Sub
    Friend Shared Function GetSmtpPort() As Integer
        Dim obj As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        ' Defaults to 25 when no port is stored.
        Dim thisResult As Integer = obj.getValue(ResourceStringResolver.GetString(358706927), 25, ResourceStringResolver.GetString(358706936))
        obj = Nothing
        Return thisResult
    End Function
    Friend Shared Sub SetSmtpPort(ByVal ByValue As Integer)
        Dim obj As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        ' Values are stored as text, so port 587 is saved as "587".
        obj.setValue(ResourceStringResolver.GetString(358706927), CStr(ByValue), ResourceStringResolver.GetString(358706936))
        obj = Nothing
    End Sub
    Friend Shared Function GetSecurityMode() As MailSecurityMode
        Dim obj As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        ' The default 0 is not a MailSecurityMode member; the cast keeps it as 0.
        Dim thisResult As MailSecurityMode = CType(obj.getValue(ResourceStringResolver.GetString(358706898), 0, ResourceStringResolver.GetString(358706936)), MailSecurityMode)
        obj = Nothing
        Return thisResult
    End Function
    Friend Shared Sub SetSecurityMode(ByVal ByValue As MailSecurityMode)
        Dim obj As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        ' Stored as the enum's number, e.g. SSL as "2".
        obj.setValue(ResourceStringResolver.GetString(358706898), CStr(CInt(ByValue)), ResourceStringResolver.GetString(358706936))
        obj = Nothing
    End Sub
    Friend Shared Function GetAuthMethod() As SmtpAuthType
        Dim obj As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        ' The default 0 is SmtpAuthType.None.
        Dim thisResult As SmtpAuthType = CType(obj.getValue(ResourceStringResolver.GetString(358706904), 0, ResourceStringResolver.GetString(358706936)), SmtpAuthType)
        obj = Nothing
        Return thisResult
    End Function
    Friend Shared Sub SetAuthMethod(ByVal ByValue As SmtpAuthType)
        Dim obj As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        obj.setValue(ResourceStringResolver.GetString(358706904), CStr(CInt(ByValue)), ResourceStringResolver.GetString(358706936))
        obj = Nothing
    End Sub
    Friend Shared Function GetAuthMethodName(ByVal someAuthMethod As SmtpAuthType) As String
        Select Case someAuthMethod
            Case SmtpAuthType.None
                Return ResourceStringResolver.GetString(358706895)
            Case SmtpAuthType.PLAIN
                Return ResourceStringResolver.GetString(358706738)
            Case SmtpAuthType.LOGIN
                Return ResourceStringResolver.GetString(358706725)
            Case SmtpAuthType.CRAMMD5
                Return ResourceStringResolver.GetString(358706729)
            Case SmtpAuthType.XOAUTH2
                Return ResourceStringResolver.GetString(358706716)
            Case Else
                Return ResourceStringResolver.GetString(358706895)
        End Select
    End Function
    Friend Shared Function GetUsername() As String
        Dim obj As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        Dim thisResult As String = obj.getValue(ResourceStringResolver.GetString(358703456), String.Empty, ResourceStringResolver.GetString(358706936))
        obj = Nothing
        Return thisResult
    End Function
    Friend Shared Sub SetUsername(ByVal ByValue As String)
        Dim obj As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        ' Nothing or whitespace-only input is stored as an empty string, which CreateMailer treats
        ' as no credentials.
        If String.IsNullOrWhiteSpace(ByValue) Then ByValue = String.Empty
        obj.setValue(ResourceStringResolver.GetString(358703456), ByValue, ResourceStringResolver.GetString(358706936))
        obj = Nothing
    End Sub
    Friend Shared Function GetPassword() As String
        Dim obj As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        Dim thisResult As String = obj.getValue(ResourceStringResolver.GetString(358706688), String.Empty, ResourceStringResolver.GetString(358706936))
        obj = Nothing
        Return thisResult
    End Function
    Friend Shared Sub SetPassword(ByVal ByValue As String)
        Dim obj As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        ' Nothing or whitespace-only input is stored as an empty string, as for the username.
        If String.IsNullOrWhiteSpace(ByValue) Then ByValue = String.Empty
        obj.setValue(ResourceStringResolver.GetString(358706688), ByValue, ResourceStringResolver.GetString(358706936))
        obj = Nothing
    End Sub

    ' 0, the unset value, is neither: no StartTLS and no SSL.
    Public Enum MailSecurityMode
        ''' <summary>
        ''' In CreateMailer, STARTTLS sets MailMan.StartTLS and SSL sets MailMan.SmtpSsl.
        ''' </summary>
        STARTTLS = 1
        SSL = 2
    End Enum

    ''' <summary>
    ''' Stored by number, so None is 0, PLAIN 1, LOGIN 2, CRAMMD5 3 and XOAUTH2 4; GetAuthMethodName
    ''' maps each to a resource string.
    ''' </summary>
    Public Enum SmtpAuthType
        None
        PLAIN
        LOGIN
        CRAMMD5
        XOAUTH2
    End Enum
End Class
