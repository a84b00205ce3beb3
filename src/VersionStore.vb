' Keeps the program's version text. The constructor reads it from settings once; when it is blank,
' the constructor builds it from the login form's version and stores it. After that the text stays
' in memory. Shared helpers format that version with four or three parts, parse it, or overwrite
' the stored setting.
Imports System.Runtime.CompilerServices

Public NotInheritable Class VersionStore

#Region "Variabili private"
    Private _configVersion As String
#End Region

    Friend Sub New()
        Dim x As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        _configVersion = x.getValue(ResourceStringResolver.GetString(358714787), String.Empty, AppPaths.GetBlankValue())
        ' Stored values that are only whitespace count as missing, so a first run seeds the
        ' setting with the current full version.
        If String.IsNullOrWhiteSpace(_configVersion) Then
            _configVersion = BuildVersionString()
            x.setValue(ResourceStringResolver.GetString(358714787), _configVersion, AppPaths.GetBlankValue())
        End If
        x = Nothing
    End Sub

    Friend Shared Function ParseVersion() As Version
        ' Version.Parse throws if the formatted text is not a valid version string.
        Return Version.Parse(BuildVersionString())
    End Function

    <MethodImpl(MethodImplOptions.NoInlining Or MethodImplOptions.NoOptimization)>
    Friend Shared Function BuildVersionString() As String
        Return String.Format(ResourceStringResolver.GetString(358714773), AppStartupHelpers.GetLoginForm().Info.Version.Major, AppStartupHelpers.GetLoginForm().Info.Version.Minor, AppStartupHelpers.GetLoginForm().Info.Version.Build, AppStartupHelpers.GetLoginForm().Info.Version.Revision)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining Or MethodImplOptions.NoOptimization)>
    Friend Shared Function ShortVersionString() As String
        Return String.Format(ResourceStringResolver.GetString(358714767), AppStartupHelpers.GetLoginForm().Info.Version.Major, AppStartupHelpers.GetLoginForm().Info.Version.Minor, AppStartupHelpers.GetLoginForm().Info.Version.Build)
    End Function


    Friend Shared Sub SaveVersion()
        Dim x As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        x.setValue(ResourceStringResolver.GetString(358714787), BuildVersionString(), AppPaths.GetBlankValue())
    End Sub

    Public Function GetVersionText() As String
        Return _configVersion
    End Function

    Public Sub SetVersionText(value As String)
        ' Only the in-memory copy changes; the setting is written only by the constructor and
        ' SaveVersion.
        _configVersion = value
    End Sub

End Class
