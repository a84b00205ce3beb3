' Resolves where the application keeps its files and settings and builds its connection strings,
' all as shared functions. Most data paths hinge on one test. When LicenseManager.HasFeature32 is
' true and a custom folder is stored, that folder replaces the default under My Documents, and the
' database, data file, log and backup paths all derive from it. Each settings getter reads through
' SettingsProvider.GetSettings with a resource-string key, and its setter must use the same key
' and section.
Imports System.IO

Friend NotInheritable Class AppPaths
    ''' <summary>
    ''' GetBackupFilePath uses a member's name as a backup subfolder name. Renaming a member such as
    ''' FATTURA therefore moves where its backups go and leaves older backups in the old folder.
    ''' </summary>
    Friend Enum DocumentKind
        ARTICOLI
        FATTURA
        CLIENTI
        DDT
        BUONO
        INFORMATIVA
        STATIS
        SCONTRINO
        PREVENTIVO
        CONTRATTO
        SCONTRINO_DI_CORTESIA
        GIFT_CARD
        BUONO_RITIRO
        SCHEDA_RIPARAZIONE
        RIPARAZIONE_ETICHETTE
        PRE_CONTO
    End Enum

    Friend Shared Function DefaultAppName() As String
        Return "NegozioFacile"
    End Function

    Friend Shared Function LoadStoredAppId() As String
        Dim dns As DNSettings = SettingsProvider.GetSettings()
        Dim result As String = dns.getValue(ResourceStringResolver.GetString(358682159), String.Empty, ResourceStringResolver.GetString(358670069))
        dns = Nothing
        Return result

    End Function

    ''' <summary>
    ''' IsDebugMode returns False, so only the query-string form is built. For example, stored base
    ''' B, version text V and license status S give B/download.html?p=V_vS.
    ''' </summary>
    Public Shared Function GetServiceUri() As Uri
        If IsDebugMode() Then
            Return New Uri(String.Format("{0}/{1}_v{2}/download.html", LoadStoredAppId(), VersionStore.BuildVersionString(), LicenseManager.GetLicenseStatus()))
        Else
            Return New Uri(String.Format("{0}/download.html?p={1}_v{2}", LoadStoredAppId(), VersionStore.BuildVersionString(), LicenseManager.GetLicenseStatus()))
        End If

    End Function

    ''' <summary>
    ''' Only FATTURA, DDT and SCONTRINO_CORTESIA can pass, and they pass exactly when
    ''' IsAlwaysEnabled does, which returns True. Every other state gives False, and so does any
    ''' exception raised during the check.
    ''' </summary>
    Friend Shared Function IsStateAllowed(state As LicenseStatus) As Boolean
        Try
            If state = LicenseStatus.FATTURA OrElse state = LicenseStatus.DDT OrElse state = LicenseStatus.SCONTRINO_CORTESIA Then
                Return IsAlwaysEnabled()
            Else
                Return False
            End If
        Catch
            Return False
        End Try
    End Function
    ''' <summary>
    ''' True exactly when LicenseService.eal returns False for the formatted expiry text in EQUAL
    ''' mode. A missing or unparsable stored date throws from GetExpiryDate before that call is
    ''' made.
    ''' </summary>
    Friend Shared Function IsClockExpired() As Boolean
        Return Not (LicenseService.eal(GetExpiryText(), LicenseService.ClockMode.EQUAL))
    End Function

    Friend Shared Function GetSubfolderName() As String
        Return "http://www.altervista.org/control_panel.php?action=modify_send_password&"
    End Function

    Friend Shared Function GetStartupFilePath() As String
        Return Path.Combine(Application.StartupPath, "changelogs.txt")
    End Function

    ''' <summary>
    ''' DateTime.Parse reads the stored text with the current culture, so text in a format that
    ''' culture does not accept throws FormatException.
    ''' </summary>
    Friend Shared Function GetExpiryDate() As DateTime
        Return DateTime.Parse(LicenseService.eag("BACK_DATE"))
    End Function
    ''' <summary>
    ''' ToUniversalTime treats a Local or Unspecified date as machine-local time, so the formatted
    ''' text shifts with the machine's time zone.
    ''' </summary>
    Friend Shared Function GetExpiryText() As String
        Return Format(GetExpiryDate.ToUniversalTime, ResourceStringResolver.GetString(358682077))
    End Function
    Friend Shared Function GetClockValue() As String
        Return LicenseService.eag("ULTIMO_RISULTATO")
    End Function

    Friend Shared Function IsAlwaysEnabled() As Boolean
        Return True
    End Function
    Public Shared Function IsDebugMode() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Returns the licensed custom folder when one is stored. Otherwise it returns My Documents
    ''' plus a resource-named folder and the fixed application folder name.
    ''' </summary>
    Friend Shared Function GetDefaultDataPath() As String
        If LicenseManager.HasFeature32() AndAlso Not String.IsNullOrWhiteSpace(GetCustomDataPath()) Then
            Return GetCustomDataPath()
        Else
            Return Path.Combine(System.Environment.GetFolderPath(System.Environment.SpecialFolder.MyDocuments), ResourceStringResolver.GetString(358681913), "NegozioFacile")
        End If
    End Function
    ''' <summary>
    ''' Without the licensed feature this is empty even when a folder is stored, so the path
    ''' functions in this class fall back to the default location.
    ''' </summary>
    Friend Shared Function GetCustomDataPath() As String
        If LicenseManager.HasFeature32() Then
            Dim dns As DNSettings = SettingsProvider.GetSettings()
            Return dns.getValue(ResourceStringResolver.GetString(358681874), String.Empty, String.Empty)
        Else
            Return String.Empty
        End If
    End Function

    ''' <summary>
    ''' Creates the folder if needed and checks that it is writable before storing it; a
    ''' non-writable folder throws and leaves the setting unchanged. A blank folder skips both
    ''' checks and is stored as is, which clears the custom location. Without the licensed feature
    ''' the call does nothing.
    ''' </summary>
    Friend Shared Sub SetCustomDataPath(folder As String)
        If LicenseManager.HasFeature32() Then
            If Not String.IsNullOrWhiteSpace(folder) Then
                If Not Directory.Exists(folder) Then Directory.CreateDirectory(folder)
                If Not ViewHelpers.IsFolderWritable(folder) Then
                    Throw New Exception("Non è possibile salvare il database in questa cartella, presente dei problemi nella scrittura dei file")
                End If
            End If
            Dim dns As DNSettings = SettingsProvider.GetSettings()
            dns.setValue(ResourceStringResolver.GetString(358681874), folder, String.Empty)

        End If
    End Sub
    ''' <summary>
    ''' GetDefaultDataPath already prefers the custom folder, so this gives the same value as
    ''' GetDataFilePath. For the same reason, both branches of GetEffectiveDataPath reach the same
    ''' folder.
    ''' </summary>
    Friend Shared Function GetDatabasePath() As String
        Return Path.Combine(GetDefaultDataPath, ResourceStringResolver.GetString(358683438))
    End Function
    Friend Shared Function GetEffectiveDataPath() As String
        If LicenseManager.HasFeature32() AndAlso Not String.IsNullOrWhiteSpace(GetCustomDataPath()) Then
            Return GetCustomDataPath()
        Else
            Return GetDefaultDataPath()
        End If
    End Function
    Friend Shared Function GetDataFilePath() As String
        If LicenseManager.HasFeature32() AndAlso Not String.IsNullOrWhiteSpace(GetCustomDataPath()) Then
            Return Path.Combine(GetCustomDataPath, ResourceStringResolver.GetString(358683438))
        Else
            Return Path.Combine(GetDefaultDataPath, ResourceStringResolver.GetString(358683438))
        End If
    End Function
    Friend Shared Function GetBackupRootPath() As String
        If LicenseManager.HasFeature32() AndAlso Not String.IsNullOrWhiteSpace(GetCustomDataPath()) Then
            Return Path.Combine(GetCustomDataPath, ResourceStringResolver.GetString(358652028), ResourceStringResolver.GetString(358681930))
        Else
            Return Path.Combine(GetDefaultDataPath, ResourceStringResolver.GetString(358652028), ResourceStringResolver.GetString(358681930))
        End If
    End Function
    ''' <summary>
    ''' Adds the resource extension when it is missing, then creates the per-kind folder and any
    ''' missing parents, but not the file itself. For example, name ord and kind DDT give the backup
    ''' root, then DDT, then ord plus the extension. A Nothing fileName throws on EndsWith.
    ''' </summary>
    Friend Shared Function GetBackupFilePath(fileName As String, kind As DocumentKind) As String
        If Not fileName.EndsWith(ResourceStringResolver.GetString(358681777)) Then
            fileName &= ResourceStringResolver.GetString(358681777)
        End If
        Dim s As String = Path.Combine(GetBackupRootPath, kind.ToString)
        Dim f As String = Path.Combine(s, fileName)
        If Not Directory.Exists(s) Then Directory.CreateDirectory(s)
        Return f
    End Function
    Public Shared Function GetLogFilePath() As String
        Return Path.Combine(GetDefaultDataPath, ResourceStringResolver.GetString(358681765))
    End Function
    Friend Shared Function GetDatabaseFileName() As String
        Return "DatiCalex.mdb"
    End Function
    ''' <summary>
    ''' The database password is the trimmed licensee name, or a resource string when the name is
    ''' Nothing or empty. A name made only of spaces passes that check and trims to an empty
    ''' password.
    ''' </summary>
    Friend Shared Function GetDatabaseConnectionString() As String
        Dim password As String = LicenseManager.GetLicenseeName()
        If String.IsNullOrEmpty(password) Then
            password = ResourceStringResolver.GetString(358658474)
        Else
            password = password.Trim
        End If
        Return DevExpress.Xpo.DB.AccessConnectionProvider.GetConnectionString(GetDatabaseFile(), String.Empty, password)
    End Function
    Friend Shared Function GetDatabaseFile() As String
        Return Path.Combine(GetDataFilePath, GetDatabaseFileName())
    End Function
    Friend Shared Function GetAppDataPath() As String
        Return Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "Caltevex\Negozio Facile")
    End Function
    Friend Shared Function GetCompanyDataPath() As String
        Return Path.Combine(GetAppDataPath(), "MonitorData")

    End Function
    Friend Shared Function GetDefaultDatabasePath() As String
        Return Path.Combine(GetCompanyDataPath, "MonitorData.cfg")

    End Function
    ''' <summary>
    ''' A blank name falls back to the same file that GetDefaultDatabasePath points at, in the same
    ''' company data folder.
    ''' </summary>
    Friend Shared Function GetDatabaseConnection(fileName As String) As String
        If String.IsNullOrWhiteSpace(fileName) Then
            fileName = "MonitorData.cfg"
        End If
        Return DevExpress.Xpo.DB.AccessConnectionProvider.GetConnectionString(Path.Combine(GetCompanyDataPath, fileName))
    End Function
    Friend Shared Function GetSecondaryDatabasePath() As String
        Return Path.Combine(GetCompanyDataPath, "AziendaMonitor")
    End Function
    Friend Shared Function GetSecondaryConnectionString() As String
        Return DevExpress.Xpo.DB.AccessConnectionProvider.GetConnectionString(Path.Combine(GetCompanyDataPath, "AziendaMonitor"))
    End Function
    Friend Shared Function GetTertiaryDatabasePath() As String
        Return Path.Combine(GetCompanyDataPath, "TempMonitorData")
    End Function
    Friend Shared Function GetTertiaryConnectionString() As String
        Return DevExpress.Xpo.DB.AccessConnectionProvider.GetConnectionString(Path.Combine(GetCompanyDataPath, "TempMonitorData"))
    End Function
    ''' <summary>
    ''' A blank subfolder gives the Imports root itself. No folder is created here.
    ''' </summary>
    Friend Shared Function GetSubfolderPath(subfolder As String) As String
        If String.IsNullOrWhiteSpace(subfolder) Then
            Return Path.Combine(GetAppDataPath, "Imports")
        Else
            Return Path.Combine(GetAppDataPath, "Imports", subfolder)
        End If

    End Function
    Friend Shared Function GetStoredFolder() As String
        Dim dns As DNSettings = SettingsProvider.GetSettings()
        Dim result As String = ResourceStringResolver.GetString(358681620)
        result = dns.getValue(ResourceStringResolver.GetString(358681615), result, "Imports")
        dns = Nothing
        Return result
    End Function
    ''' <summary>
    ''' Stores the setting first, then passes the same folder to ReceiptWriter.SaveStoragePath, so
    ''' if that call throws the setting has already changed. GetReportsPath and GetExportsPath
    ''' follow this folder.
    ''' </summary>
    Friend Shared Sub SetStoredFolder(folder As String)
        Dim dns As DNSettings = SettingsProvider.GetSettings()
        dns.setValue(ResourceStringResolver.GetString(358681615), folder, "Imports")
        ReceiptWriter.SaveStoragePath(folder)
    End Sub
    Friend Shared Function GetReportsPath() As String

        Return Path.Combine(GetStoredFolder(), "Caltevex\Negozio Facile")
    End Function
    Friend Shared Function GetExportsPath() As String

        Return Path.Combine(GetStoredFolder(), ResourceStringResolver.GetString(358681706))
    End Function
    ''' <summary>
    ''' Drops the first five characters of the storage location through Right(s, Len(s) - 5): a
    ''' 20-character location keeps its last 15, and one shorter than five makes Right throw. With a
    ''' blank server name, the fixed file name is appended with no separator, so the location must
    ''' already end in one. Otherwise serverName becomes the file name after a backslash inside a
    ''' Jet OLE DB string.
    ''' </summary>
    Public Shared Function BuildTitle(serverName As String) As String
        If String.IsNullOrWhiteSpace(serverName) Then
            Return Right(SettingsProvider.GetStorageLocation(), Len(SettingsProvider.GetStorageLocation()) - 5) & "DatiCalex.mdb;Provider=Microsoft.Jet.OLEDB.4.0;Persist Security Info=True"
        Else
            Return String.Format("Provider=Microsoft.Jet.OLEDB.4.0;Data Source={0}\{1};User ID=admin; Password=", Right(SettingsProvider.GetStorageLocation(), Len(SettingsProvider.GetStorageLocation()) - 5), serverName)
        End If

    End Function
    ''' <summary>
    ''' Handles the location prefix the same way as BuildTitle but produces a SQL Server
    ''' user-instance string. A non-blank serverName gets .mdf appended.
    ''' </summary>
    Public Shared Function BuildSubtitle(serverName As String) As String
        If String.IsNullOrWhiteSpace(serverName) Then
            Return Right(SettingsProvider.GetStorageLocation(), Len(SettingsProvider.GetStorageLocation()) - 5) & "DatiCalex.mdf;Integrated Security=True;User Instance=True"
        Else
            Return String.Format("Data Source={0}\{1}.mdf;Integrated Security=True;User Instance=True", Right(SettingsProvider.GetStorageLocation(), Len(SettingsProvider.GetStorageLocation()) - 5), serverName)
        End If
    End Function

    Public Shared Function GetBlankValue() As String
        Return String.Empty
    End Function
    Friend Shared Function GetVersionLabel() As String
        Return "YOUR_PASSWORD"
    End Function
    ''' <summary>
    ''' Starts from True and reads the key and section that SetFlagEnabled writes. IsOptionEnabled
    ''' follows the same pattern, starting from False with an empty section.
    ''' </summary>
    Friend Shared Function IsFlagEnabled() As Boolean
        Dim dns As DNSettings = SettingsProvider.GetSettings()
        Dim result As Boolean = True
        result = dns.getValue(ResourceStringResolver.GetString(358681487), result, ResourceStringResolver.GetString(358660329))
        dns = Nothing
        Return result
    End Function

    Friend Shared Sub SetFlagEnabled(enabled As Boolean)
        Dim dns As DNSettings = SettingsProvider.GetSettings()
        dns.setValue(ResourceStringResolver.GetString(358681487), enabled, ResourceStringResolver.GetString(358660329))

    End Sub
    Public Shared Function IsOptionEnabled() As Boolean
        Dim dns As DNSettings = SettingsProvider.GetSettings()
        Dim result As Boolean = False
        result = dns.getValue(ResourceStringResolver.GetString(358681595), result, String.Empty)
        dns = Nothing
        Return result
    End Function
    Public Shared Sub SetOptionEnabled(enabled As Boolean)
        Dim dns As DNSettings = SettingsProvider.GetSettings()
        dns.setValue(ResourceStringResolver.GetString(358681595), enabled, String.Empty)

    End Sub
    ''' <summary>
    ''' Read from the current thread's culture on each call, so it gives, for example, a comma under
    ''' it-IT and a period under en-US.
    ''' </summary>
    Public Shared Function GetCurrencySeparator() As String
        Return Threading.Thread.CurrentThread.CurrentCulture.NumberFormat.CurrencyDecimalSeparator
    End Function
    Public Shared Function GetVersionSuffix() As String
        Return ResourceStringResolver.GetString(358681569) & GetMajorVersion.ToString
    End Function
    Public Shared Function GetMajorVersion() As Integer
        Return 2
    End Function
    Public Shared Function GetMaxVersion() As Integer
        Return 10
    End Function
    ''' <summary>
    ''' Application.StartupPath is absolute, so this gives a file URI to a resource-named folder and
    ''' file below it.
    ''' </summary>
    Public Shared Function GetIconUri() As Uri
        Dim pathname As String = Path.Combine(Application.StartupPath, ResourceStringResolver.GetString(358681577), ResourceStringResolver.GetString(358681564))
        Return New Uri(pathname)
    End Function
    Public Shared Function GetAppGuid() As Guid
        Dim rv As Guid = New Guid(ResourceStringResolver.GetString(358681549))
        Return rv
    End Function

    ''' <summary>The report subtypes of the reports table: the ReportTypeResolver.eTIPI_REPORT values its subtype column holds,
    ''' as the column gives them back (a DataColumn of an enum type stores the enum's number).</summary>
    Friend Shared ReadOnly SOTTOTIPO_REPORT_LBL_EAN As String = CInt(ReportTypeResolver.eTIPI_REPORT.BARCODE).ToString()
    Friend Shared ReadOnly SOTTOTIPO_REPORT_LBL_FRONT As String = CInt(ReportTypeResolver.eTIPI_REPORT.FRONTALINI).ToString()
    Friend Shared ReadOnly SOTTOTIPO_REPORT_STAMPA_SCONTRINO As String = CInt(ReportTypeResolver.eTIPI_REPORT.SCONTRINO).ToString()
    Friend Shared ReadOnly SOTTOTIPO_REPORT_STAMPA_SCONTRINO_NO_SCONTO As String = CInt(ReportTypeResolver.eTIPI_REPORT.SCONTRINO_NO_SCONTI).ToString()
    Friend Shared ReadOnly SOTTOTIPO_REPORT_STAMPA_SCONTRINO_CORTESIA As String = CInt(ReportTypeResolver.eTIPI_REPORT.SCONTRINO_DI_CORTESIA).ToString()
    Friend Shared ReadOnly SOTTOTIPO_REPORT_STATIS_VEND_PER_PRODUTT As String = CInt(ReportTypeResolver.eTIPI_REPORT.STATIS_VEND_PER_PROD).ToString()

    Public Enum PrintMode
        PRINT
        PREVIEW
    End Enum
End Class
