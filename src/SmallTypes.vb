''' <summary>
''' One message for PostRequest: its fields by the names PostRequest sends (MESSAGE, RECIPIENTS,
''' SENDINGDATE, ...), plus the recipient's name and the repair code and description that the
''' notification form shows.
''' </summary>
Public NotInheritable Class SmsMessage
    Private ReadOnly _fields As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)

    Private Property Field(ByVal name As String) As String
        Get
            Dim value As String = Nothing
            If _fields.TryGetValue(name, value) Then Return value
            Return String.Empty
        End Get
        Set(ByVal value As String)
            _fields(name) = value
        End Set
    End Property

    ''' <summary>The recipient's name.</summary>
    Friend Sub SetRecipientName(ByVal name As String)
        Field("NAME") = name
    End Sub

    ''' <summary>The recipient's mobile number.</summary>
    Friend Sub SetMobileNumber(ByVal number As String)
        Field("RECIPIENTS") = number
    End Sub

    ''' <summary>The repair code.</summary>
    Friend Sub SetCode(ByVal code As String)
        Field("CODE") = code
    End Sub

    ''' <summary>The repair description.</summary>
    Friend Sub SetDescription(ByVal description As String)
        Field("DESCRIPTION") = description
    End Sub

    ''' <summary>A field by the name PostRequest sends it under; empty when not set.</summary>
    Friend Function GetField(ByVal fieldName As String) As String
        Return Field(fieldName)
    End Function

    Friend Property Message As String
        Get
            Return Field("MESSAGE")
        End Get
        Set(ByVal value As String)
            Field("MESSAGE") = value
        End Set
    End Property

    Friend ReadOnly Property SendingDate As String
        Get
            Return Field("SENDINGDATE")
        End Get
    End Property

    Friend ReadOnly Property Recipients As String
        Get
            Return Field("RECIPIENTS")
        End Get
    End Property

    Friend ReadOnly Property Charset As String
        Get
            Return Field("CHARSET")
        End Get
    End Property

    Friend ReadOnly Property DestinationCountryPrefix As String
        Get
            Return Field("DESTINATION_COUNTRY_PREFIX")
        End Get
    End Property

    Friend ReadOnly Property DeliveryNotificationAddress As String
        Get
            Return Field("DELIVERY_NOTIFICATION_ADDRESS")
        End Get
    End Property

    Friend ReadOnly Property SenderPid As String
        Get
            Return Field("SENDER_PID")
        End Get
    End Property

    Friend ReadOnly Property SenderDcs As String
        Get
            Return Field("SENDER_DCS")
        End Get
    End Property
End Class

''' <summary>
''' One downloaded invoice in a clsExport answer: its metadata dictionaries and the encoded file.
''' </summary>
Public Class FAmetadata
    Public Property metadata As List(Of Dictionary(Of String, String))
    Public Property file As String
End Class

''' <summary>A part of the mail that RichEditEmailBuilder assembles.</summary>
Friend NotInheritable Class EmailPart
End Class

''' <summary>The data member of an ErrorInfo answer from the web service.</summary>
Public Class ResourceState
End Class

''' <summary>
''' Wraps a property descriptor so that the bound list shows the property as read-only: values
''' are read through the wrapped descriptor and never written.
''' </summary>
Friend NotInheritable Class ReadOnlyPropertyWrapper
    Inherits System.ComponentModel.PropertyDescriptor

    Private ReadOnly _inner As System.ComponentModel.PropertyDescriptor

    Friend Sub New(ByVal inner As System.ComponentModel.PropertyDescriptor)
        MyBase.New(inner)
        _inner = inner
    End Sub

    Public Overrides ReadOnly Property ComponentType As Type
        Get
            Return _inner.ComponentType
        End Get
    End Property

    Public Overrides ReadOnly Property IsReadOnly As Boolean
        Get
            Return True
        End Get
    End Property

    Public Overrides ReadOnly Property PropertyType As Type
        Get
            Return _inner.PropertyType
        End Get
    End Property

    Public Overrides Function CanResetValue(component As Object) As Boolean
        Return False
    End Function

    Public Overrides Function GetValue(component As Object) As Object
        Return _inner.GetValue(component)
    End Function

    Public Overrides Sub ResetValue(component As Object)
    End Sub

    Public Overrides Sub SetValue(component As Object, value As Object)
    End Sub

    Public Overrides Function ShouldSerializeValue(component As Object) As Boolean
        Return False
    End Function
End Class

''' <summary>
''' Command handler attached to the report designer's panel, with the report kind, layout file
''' and subtype selected when the designer opened.
''' </summary>
Friend NotInheritable Class DesignCommandHandler
    Private ReadOnly _panel As Object
    Private ReadOnly _kind As String
    Private ReadOnly _path As String
    Private ReadOnly _subtype As String

    Friend Sub New(ByVal panel As Object, ByVal kind As String, ByVal path As String, ByVal subtype As String)
        _panel = panel
        _kind = kind
        _path = path
        _subtype = subtype
    End Sub
End Class

''' <summary>Base of the receipt printers and exporters.</summary>
Public MustInherit Class ReceiptPrinterBase
End Class

''' <summary>Thrown by the purchase import for a lot id that cannot be read.</summary>
Friend NotInheritable Class AppException
    Inherits Exception
End Class

''' <summary>Thrown by the purchase import for a lot id that already exists.</summary>
Friend NotInheritable Class SimpleFailureException
    Inherits Exception
End Class

''' <summary>The application and the computer (My.Application, My.Computer) for the code that asks for them.</summary>
Friend NotInheritable Class AppStartupHelpers
    Friend Shared Function GetLoginForm() As Microsoft.VisualBasic.ApplicationServices.ApplicationBase
        Return My.Application
    End Function

    Friend Shared Function GetMainForm() As Microsoft.VisualBasic.Devices.Computer
        Return My.Computer
    End Function
End Class

''' <summary>
''' Advanced options of the configuration, kept in the settings store: the external program
''' launched from the documents (mode, path, arguments), the report and mail recipients and the
''' year calendar.
''' </summary>
Friend NotInheritable Class AdvancedOptions
    Private Const Section As String = "AdvancedOptions"

    Private Shared Function Read(ByVal key As String, ByVal defaultValue As Object) As Object
        Return SettingsProvider.GetSettings().getValue(key, defaultValue, Section)
    End Function

    Private Shared Sub Write(ByVal key As String, ByVal value As Object)
        SettingsProvider.GetSettings().setValue(key, value, Section)
    End Sub

    Friend Shared Function GetLaunchMode() As Short
        Return CShort(Read("LaunchMode", 0S))
    End Function

    Friend Shared Sub SetLaunchMode(ByVal value As Short)
        Write("LaunchMode", value)
    End Sub

    Friend Shared Function GetLaunchPath() As String
        Return CStr(Read("LaunchPath", String.Empty))
    End Function

    Friend Shared Sub SetLaunchPath(ByVal value As String)
        Write("LaunchPath", value)
    End Sub

    Friend Shared Function GetLaunchArguments() As String
        Return CStr(Read("LaunchArguments", String.Empty))
    End Function

    Friend Shared Sub SetLaunchArguments(ByVal value As String)
        Write("LaunchArguments", value)
    End Sub

    ''' <summary>The recipients of the daily report, separated by commas.</summary>
    Friend Shared Function GetReportRecipient() As String
        Return CStr(Read("ReportRecipient", String.Empty))
    End Function

    Friend Shared Sub SetReportRecipient(ByVal value As String)
        Write("ReportRecipient", value)
    End Sub

    ''' <summary>The address the documents are mailed to.</summary>
    Friend Shared Function GetMailRecipient() As String
        Return CStr(Read("MailRecipient", String.Empty))
    End Function

    Friend Shared Sub SetMailRecipient(ByVal value As String)
        Write("MailRecipient", value)
    End Sub

    Friend Shared Function CalendarioAnno() As String
        Return CStr(Read("CalendarioAnno", String.Empty))
    End Function

    Friend Shared Sub SetCalendarioAnno(ByVal value As String)
        Write("CalendarioAnno", value)
    End Sub
End Class
