''' <summary>
''' The web service settings: host, key and secret, and the texts shown for the shop, stored in the settings file in
''' their own section.
''' </summary>
Friend NotInheritable Class EndpointProvider
    ''' <summary>
    ''' Every key below is read and written under this one section, so the same key names used
    ''' elsewhere in the settings file stay separate.
    ''' </summary>
    Private Const Section As String = "EndpointProvider"

    Private Shared Function Read(ByVal key As String) As String
        ' Each call fetches the settings object afresh through SettingsProvider.GetSettings, and
        ' CStr converts whatever getValue returns to a string.
        Return CStr(SettingsProvider.GetSettings().getValue(key, String.Empty, Section))
    End Function

    Private Shared Sub Store(ByVal key As String, ByVal value As String)
        ' A getter and its setter are linked only by the literal key string they both pass, such
        ' as "Host" in GetHost and SetHost.
        SettingsProvider.GetSettings().setValue(key, value, Section)
    End Sub

    Friend Shared Function GetTitle() As String
        Return Read("Title")
    End Function
    Friend Shared Sub SetTitle(ByVal value As String)
        Store("Title", value)
    End Sub
    Friend Shared Function GetDescription() As String
        Return Read("Description")
    End Function
    Friend Shared Sub SetDescription(ByVal value As String)
        Store("Description", value)
    End Sub
    Friend Shared Function GetCaption() As String
        Return Read("Caption")
    End Function
    Friend Shared Sub SetCaption(ByVal value As String)
        Store("Caption", value)
    End Sub
    Friend Shared Function GetHost() As String
        Return Read("Host")
    End Function
    Friend Shared Sub SetHost(ByVal value As String)
        Store("Host", value)
    End Sub
    Friend Shared Function GetKey() As String
        Return Read("Key")
    End Function
    Friend Shared Sub SetKey(ByVal value As String)
        Store("Key", value)
    End Sub
    Friend Shared Function GetSecret() As String
        Return Read("Secret")
    End Function
    Friend Shared Sub SetSecret(ByVal value As String)
        Store("Secret", value)
    End Sub
End Class
