' Boots the desktop application and holds the process-wide state other forms read back. Main
' installs exception handlers, applies DevExpress appearance settings, unlocks the Chilkat bundle
' and calls StartApplication. StartApplication shows a splash screen, checks the license, loads
' the XML settings files and prepares or upgrades the database through PrepareDatabase. It then
' points XPO's default data layer at that database, loads or creates the company row, optionally
' shows a login form and runs MainForm2. The Seed and Ensure helpers insert reference rows only
' when they are missing, so the upgrade path can run them on every upgrade. The shared fields
' behind the Get/Set pairs hold the current company, operator, price list, appointment and log
' window for the rest of the program.
Imports System.IO
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen
Imports DevExpress.Utils
Imports System.Threading
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports CALTEVEX.COM.dati
Imports CALTEVEX.COM

''' <summary>
''' Members are reached without an instance: startup entry points, seeding helpers, Get/Set pairs
''' over shared fields and log-window helpers.
''' </summary>
Friend NotInheritable Class Startup

#Region " Variables "

    ''' <summary>
    ''' Nothing in this class assigns it except SetIsLicenseValid.
    ''' </summary>
    Private Shared isLicenseValid As Boolean
    Private Shared isTrialMode As Boolean
    Private Shared logFileName As String
    ''' <summary>
    ''' Filled during StartApplication, either through SetCurrentCompany for an existing row or
    ''' directly when a new company is created.
    ''' </summary>
    Private Shared currentCompany As Company
    Private appIcon As Icon

    ''' <summary>
    ''' Changed only through SetIsLogWindowCreated; ShowLogWindow creates logWindow without touching
    ''' this flag.
    ''' </summary>
    Private Shared isLogWindowCreated As Boolean = False
    Private Shared currentPriceList As listino = Nothing
    Private Shared currentOperator As PermissionStore = Nothing
    Private Shared currentAppointment As dati.appuntamento = Nothing
    ''' <summary>
    ''' Created lazily by ShowLogWindow; WriteLogEntry and WriteLogMessage only use it if it already
    ''' exists.
    ''' </summary>
    Private Shared logWindow As LogForm = Nothing
    Private Shared mainWindow As MainForm2
    ''' <summary>
    ''' Replaced with a new list by LoadConfigFiles, which leaves at least one entry when it
    ''' completes; Nothing before that call.
    ''' </summary>
    Private Shared configFiles As Generic.List(Of XmlSettings)
    ''' <summary>
    ''' StartApplication sets it to -1 before PrepareDatabase, and only the setup wizard branch
    ''' there overwrites it with the wizard's selected kind.
    ''' </summary>
    Private Shared licenseKind As Int16

#End Region

#Region " Methods "

    <STAThread()> _
    Public Shared Sub Main()

        ' Handlers are attached before anything else runs so that failures in every later step
        ' reach them. ThreadException covers exceptions on the UI thread.
        AddHandler Application.ThreadException, AddressOf OnThreadException

        ' CatchException routes UI-thread exceptions to OnThreadException instead of the default
        ' dialog; Windows Forms requires this call before any window is created.
        Application.SetUnhandledExceptionMode(UnhandledExceptionMode.CatchException)

        ' Catches exceptions from non-UI threads, which ThreadException never sees.
        AddHandler AppDomain.CurrentDomain.UnhandledException, AddressOf OnUnhandledException

        ' An appearance failure is shown but does not stop startup; the app continues with
        ' whatever settings were applied before the exception.
        Try

            ConfigureAppearance()

        Catch ex As Exception
            Dim logEntry As New ErrorReporter(ResourceStringResolver.GetString(358689425), ex, ResourceStringResolver.GetString(358689521))
            logEntry.ShowErrorDialog(True)
        End Try


        ' UnlockChilkat wraps its whole body in a Try with an empty Catch, so this handler runs
        ' only for failures raised outside that Try; the user may then open a resource-supplied
        ' target through Process.Start.
        Try

            UnlockChilkat()

        Catch ex As Exception

            If XtraMessageBox.Show(ResourceStringResolver.GetString(358689293), ResourceStringResolver.GetString(358689102), MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Yes Then
                Try
                    Process.Start(ResourceStringResolver.GetString(358688896))
                Catch exs As Exception
                    Dim logEntry As New ErrorReporter(ResourceStringResolver.GetString(358688975), exs, ResourceStringResolver.GetString(358634157))
                    logEntry.ShowErrorDialog(True)
                End Try


            End If

        End Try

        ' Any exception escaping StartApplication is shown here, after which Main returns and the
        ' process ends.
        Try
            StartApplication()
        Catch ex As Exception
            Dim logEntry As New ErrorReporter(ResourceStringResolver.GetString(358688790), ex, ResourceStringResolver.GetString(358634157))
            logEntry.ShowErrorDialog(True)
        End Try
    End Sub

    ''' <summary>
    ''' Must run before the first form exists: SetDPIAware, EnableVisualStyles and
    ''' SetCompatibleTextRenderingDefault only take effect, or are only allowed, before any window
    ''' is created.
    ''' </summary>
    Private Shared Sub ConfigureAppearance()
        WindowsFormsSettings.SetDPIAware()

        ' Bonus skins are registered first so the skin name passed to SetSkinStyle below can
        ' resolve to one of them.
        DevExpress.UserSkins.BonusSkins.Register()
        DevExpress.Skins.SkinManager.EnableFormSkins()

        DevExpress.LookAndFeel.UserLookAndFeel.Default.SetSkinStyle(ResourceStringResolver.GetString(358688858))
        DevExpress.XtraEditors.WindowsFormsSettings.AllowPixelScrolling = DevExpress.Utils.DefaultBoolean.[True]
        DevExpress.XtraEditors.WindowsFormsSettings.ScrollUIMode = DevExpress.XtraEditors.ScrollUIMode.Touch


        ' The same 10-point font is used for both editors and menus; TouchScaleFactor 1.5 then
        ' enlarges touch-mode UI by half again.
        Dim FontSize As Single = 10

        DevExpress.XtraEditors.WindowsFormsSettings.DefaultFont = New System.Drawing.Font(ResourceStringResolver.GetString(358627232), FontSize)
        DevExpress.XtraEditors.WindowsFormsSettings.DefaultMenuFont = New System.Drawing.Font(ResourceStringResolver.GetString(358627232), FontSize)

        DevExpress.LookAndFeel.UserLookAndFeel.Default.TouchScaleFactor = 1.5

        Application.EnableVisualStyles()
        Application.SetCompatibleTextRenderingDefault(False)
    End Sub

    ''' <summary>
    ''' A False result from UnlockBundle is reported in the background through SendReport rather
    ''' than a dialog, and any exception is swallowed, so startup always continues.
    ''' </summary>
    Private Shared Sub UnlockChilkat()
        Try
            'Inizializziamolo
            Dim glob As New Chilkat.Global()

            Dim success As Boolean = glob.UnlockBundle(ResourceStringResolver.GetString(358688840))
            If Not success Then
                Dim logEntry As New ErrorReporter(ResourceStringResolver.GetString(358700948), Nothing, ResourceStringResolver.GetString(358700940))
                logEntry.SendReport()
            End If

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Runs the startup sequence in a fixed order: splash, license, data-folder check, config
    ''' files, database preparation, XPO data layer, company row, login, main form. Several early
    ''' exits call Application.Exit and Return before Application.Run is reached.
    ''' </summary>
    Private Shared Sub StartApplication()

        Try
            ' Splash failures are only surfaced in debug mode; later SendCommand calls assume the
            ' splash manager is usable.
            SplashScreenManager.ShowForm(GetType(CaltevexCom.SplashScreen1), True, True)
            SplashScreenManager.Default.SendCommand(CaltevexCom.SplashScreen1.SplashScreenCommand.updateStatus, ResourceStringResolver.GetString(358700921))
        Catch ex As Exception
            If AppPaths.IsDebugMode Then MsgBox(ex.Message)
        End Try

        'Se il programma è attivato, allora faccio tutto
        If LicenseManager.VerifyLicenseFile = False Then
            ' Application.Exit does not end this method, so the Return is what stops the rest of
            ' startup here.
            Application.Exit()
            Return
        End If

        ' Stays at the enum's default value if CheckLicense throws; the later licenzaNonLocale
        ' test then compares against that default.
        Dim status As LicenseStatus

        Try

            ' Subfolder and startup path must be set before CheckLicense runs, which is why these
            ' calls precede it inside the same Try.
            LicenseService.SetSubfolderName(AppPaths.GetSubfolderName)
            LicenseService.SetStartupFilePath(AppPaths.GetStartupFilePath)
            status = LicenseService.CheckLicense(20UI, 5UI, True, False)

        Catch ex As Exception

            Dim logEntry As New ErrorReporter(ResourceStringResolver.GetString(358700881), ex, ResourceStringResolver.GetString(358634157))
            logEntry.ShowErrorDialog(True)

        End Try

        ' A stored application id with no data folder means the configured data location is gone;
        ' the configuration form is shown and the app exits instead of continuing with a missing
        ' path.
        If Not IO.Directory.Exists(AppPaths.GetDataFilePath()) AndAlso Not String.IsNullOrWhiteSpace(AppPaths.LoadStoredAppId()) Then

            XtraMessageBox.Show(ResourceStringResolver.GetString(358700674), ResourceStringResolver.GetString(358700589), MessageBoxButtons.OK, MessageBoxIcon.Error)

            ' Application.Exit runs while the form is still open in the Using; Return then leaves
            ' the block, which disposes the form.
            Using frm As New ConfigurationForm(True)
                frm.ShowDialog()
                Application.Exit()
                Return
            End Using
        End If

        Try

            ' If this throws, configFiles may hold only the files read before the failure, and the
            ' default entry added at the end of LoadConfigFiles can be missing.
            LoadConfigFiles()

        Catch ex As Exception
            Dim logEntry As New ErrorReporter(ResourceStringResolver.GetString(358700557), ex, ResourceStringResolver.GetString(358700632))
            logEntry.ShowErrorDialog(True)
        End Try

        ' Remains -1 unless the setup wizard inside PrepareDatabase runs and records a selected
        ' kind.
        licenseKind = -1
        ' The same connection string is used for PrepareDatabase and for the default XPO data
        ' layer, so both work on one database.
        Dim s As String = AppPaths.GetDatabaseConnectionString

        Try

            ' False comes only from the wizard branch (cancelled or failed creation); startup then
            ' stops without Application.Exit, and since no message loop is running Main simply
            ' returns. An exception is shown and startup continues.
            If Not PrepareDatabase(s) Then
                Return
            End If

        Catch ex As Exception
            XtraMessageBox.Show(String.Format(ResourceStringResolver.GetString(358700418), ResourceStringResolver.GetString(358635765), ex.Message), ResourceStringResolver.GetString(358640676), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        ' Runs again here because PrepareDatabase can return before reaching
        ' EnsureSessionDefaults; it only creates the folder when missing, so a second call does
        ' nothing.
        EnsureDocumentsFolder()

        ' AutoCreateOption.None means XPO will not create tables here; the schema must already
        ' exist from PrepareDatabase. On failure the connection string is attached to the report,
        ' the configuration form is shown and the app exits.
        Try

            'Inizializzo XPO
            XpoDefault.DataLayer = XpoDefault.GetDataLayer(s, DevExpress.Xpo.DB.AutoCreateOption.None)

        Catch ex As System.Exception

            Dim logEntry As New ErrorReporter(ResourceStringResolver.GetString(358700482), ex, ResourceStringResolver.GetString(358700319))
            logEntry.SetDetails(AppPaths.GetDatabaseConnectionString)
            logEntry.ShowErrorDialog(True)

            Using frm As New ConfigurationForm(True)
                frm.ShowDialog()
                Application.Exit()
                Return
            End Using

        End Try

        ' With the default session cleared, persistent objects need an explicit Session; the
        ' parameterless Session below uses XpoDefault.DataLayer set just above.
        XpoDefault.Session = Nothing

        Using X As New Session()

            'Recuperiamo (o creiamo) l'azienda
            Using V As New XPCollection(Of Company)(X, False)

                ' At most one row is loaded, so Count = 1 means at least one company exists and
                ' the first one becomes current. Otherwise a new company with a fresh Guid and
                ' timestamps is saved.
                V.TopReturnedObjects = 1
                V.LoadingEnabled = True
                V.Load()

                If V.Count = 1 Then
                    SetCurrentCompany(V(0))
                    ' The GoTo leaves both Using blocks; their Dispose still runs because Using
                    ' expands to Try/Finally.
                    GoTo fnd
                End If

                'Creazione nuova anagrafica azienda
                Dim newCompany As New Company(X)
                newCompany.gid = System.Guid.NewGuid
                newCompany.dataCreazione = System.DateTime.Now
                newCompany.dataUltimaModifica = System.DateTime.Now

                newCompany.Save()

                currentCompany = newCompany

            End Using

        End Using

fnd:

        Try
        Catch
        End Try

        ' Only an informational message; the app continues normally with a licenzaNonLocale
        ' status.
        If status = LicenseStatus.licenzaNonLocale Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358700370), ResourceStringResolver.GetString(358700229), MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

        ' When LoadFlag is set a login is required. The splash is closed first so it does not sit
        ' over the dialog, and Cancel ends the app before the main form is created.
        If LabelCatalog.LoadFlag Then

            Using frm As New LoginForm
                Try
                    SplashScreenManager.CloseForm(False)
                Catch ex As Exception
                    If AppPaths.IsDebugMode Then MsgBox(ex.ToString)
                End Try
                If frm.ShowDialog() = DialogResult.Cancel Then
                    Application.Exit()
                    Return
                End If
            End Using

        End If

        ' Blocks until MainForm2 closes; from here on OnThreadException handles UI exceptions.
        Application.Run(New MainForm2)

    End Sub

    ''' <summary>
    ''' Has two paths keyed by a stored id in the local settings. An empty id runs the setup wizard
    ''' and creates a fresh database. Otherwise the stored version is compared with the build
    ''' version and, if older, schema patches and seeding run. It returns False only from the wizard
    ''' path (cancel or failed creation); every other path returns True, even after reported errors.
    ''' </summary>
    Private Shared Function PrepareDatabase(ByRef _ss As String) As Boolean

        'Carichiamo le impostazioni locali
        Dim VS As DNSettings = SettingsProvider.GetSettings
        ' An empty id sends this run through the setup wizard and InitializeNewDatabase instead of
        ' the upgrade path.
        Dim sId As String = VS.getValue(ResourceStringResolver.GetString(358682159), String.Empty, ResourceStringResolver.GetString(358670069))

        If sId = String.Empty Then

            Using frm As New SetupWizardForm

                If frm.ShowDialog() = DialogResult.Cancel Then
                    Return False
                End If

                ' The wizard's choices are applied before the database is created: storage folder,
                ' size and cup management, license kind and stock mode.
                AppPaths.SetStoredFolder(frm.GetTextValue)

                TagliaService.SetSizeManagementEnabled(frm.GetAltFlag())
                TagliaService.SetCupManagementEnabled(frm.IsOptionChecked())

                licenseKind = frm.GetSelectedKind()

                ' A failure to set the stock mode is ignored so database creation still goes
                ' ahead.
                Try
                    ArticleStock.SetStockMode(frm.GetSelectedKind)
                Catch ex As Exception
                End Try

                ctlEmissioneDocumento.pulsantePagamentoUnico = True

                Try
                    SplashScreenManager.Default.SendCommand(SplashScreen1.SplashScreenCommand.updateStatus, ResourceStringResolver.GetString(358700092))
                Catch
                End Try
                Try

                    ' The new id and product version are written first. If creation then fails,
                    ' the Catch resets the id to empty and the version to a resource value, so the
                    ' next start runs the wizard again.
                    VS.setValue(ResourceStringResolver.GetString(358682159), Guid.NewGuid.ToString, ResourceStringResolver.GetString(358670069))
                    VS.setValue(ResourceStringResolver.GetString(358663741), Application.ProductVersion, ResourceStringResolver.GetString(358670069))

                    ' If the user declines replacing an existing database file, this returns
                    ' without creating anything and the method still reports True.
                    InitializeNewDatabase(_ss)

                    Return True

                Catch ex As Exception

                    VS.setValue(ResourceStringResolver.GetString(358682159), String.Empty, ResourceStringResolver.GetString(358670069))
                    VS.setValue(ResourceStringResolver.GetString(358663741), ResourceStringResolver.GetString(358663727), ResourceStringResolver.GetString(358670069))

                    Dim logEntry As New ErrorReporter(ResourceStringResolver.GetString(358700482), ex, ResourceStringResolver.GetString(358634157))
                    logEntry.ShowErrorDialog(True)

                    Return False
                End Try

            End Using
        End If

        ' The upgrade block runs only when the build version is strictly newer than the stored
        ' one. System.Version compares component by component, so stored 5.9 against build 5.10
        ' counts as older, which a plain string comparison would get wrong.
        Dim oVer As New VersionStore

        Dim sMsg As String = String.Empty

        Dim logEntryUp As ErrorReporter
        Try

            ' A malformed version string makes Parse throw; the outer Catch reports it and skips
            ' the whole upgrade, but EnsureSessionDefaults below still runs.
            If System.Version.Parse(VersionStore.BuildVersionString) > System.Version.Parse(oVer.GetVersionText) Then

                'Viene eseguito solo una volta che viene aggiornato il programma
                DevExpress.XtraSplashScreen.SplashScreenManager.Default.SendCommand(SplashScreen1.SplashScreenCommand.updateStatus, ResourceStringResolver.GetString(358700037))


                sMsg = ResourceStringResolver.GetString(358700118)

                Try

                    ' This temporary data layer uses DatabaseAndSchema so XPO may add missing
                    ' tables and columns during the upgrade, unlike the None layer used at normal
                    ' runtime.
                    Using dlL As IDataLayer = XpoDefault.GetDataLayer(_ss, DevExpress.Xpo.DB.AutoCreateOption.DatabaseAndSchema)
                        Using X As New Session(dlL)

                            ' VersionStore.SaveVersion runs only after this whole block, so every
                            ' gate below compares against the version stored before this upgrade.
                            ' A start that jumps several versions therefore applies every patch
                            ' whose threshold it passes.
                            SchemaUpdater.ApplyMultiplePatches(X)

                            If System.Version.Parse(oVer.GetVersionText) < System.Version.Parse(ResourceStringResolver.GetString(358700107)) Then
                                SchemaUpdater.ApplyPatchB(X)
                            End If

                            If System.Version.Parse(oVer.GetVersionText) < System.Version.Parse(ResourceStringResolver.GetString(358699962)) Then
                                SchemaUpdater.ApplyPatchA(X)
                            End If

                            ' Range gates are exclusive at both ends: the step runs only when the
                            ' stored version is strictly above the lower resource bound and
                            ' strictly below the upper one. A failure only breaks into the
                            ' debugger in debug mode.
                            If System.Version.Parse(oVer.GetVersionText) > System.Version.Parse(ResourceStringResolver.GetString(358699949)) AndAlso System.Version.Parse(oVer.GetVersionText) < System.Version.Parse(ResourceStringResolver.GetString(358699932)) Then
                                Try
                                    SchemaUpdater.RemoveObsoleteColumn(X)
                                Catch
                                    If AppPaths.IsDebugMode Then Debugger.Break()
                                End Try
                            End If

                            If System.Version.Parse(oVer.GetVersionText) > System.Version.Parse(ResourceStringResolver.GetString(358699919)) AndAlso System.Version.Parse(oVer.GetVersionText) < System.Version.Parse(ResourceStringResolver.GetString(358699962)) Then
                                Try
                                    SchemaUpdater.InitializeArticleImages(X)
                                Catch
                                    If AppPaths.IsDebugMode Then Debugger.Break()
                                End Try
                            End If

                            If System.Version.Parse(oVer.GetVersionText) < System.Version.Parse(ResourceStringResolver.GetString(358700030)) Then
                                Try
                                    ' A failure here is reported in the background and the
                                    ' remaining upgrade steps still run.
                                    SchemaUpdater.ApplyFinalScript(X)
                                Catch ex As Exception
                                    logEntryUp = New ErrorReporter(ResourceStringResolver.GetString(358700003), ex, ResourceStringResolver.GetString(358699836))
                                    logEntryUp.SendReport()
                                End Try
                            End If

                            ' Updates the schema for the persistent classes in the assembly that
                            ' defines articolo, then registers their object type records before
                            ' the seeders below touch those tables.
                            X.UpdateSchema(GetType(articolo).Assembly)
                            X.CreateObjectTypeRecords()

                            ' These seeders skip rows that already exist, so running them on every
                            ' upgrade is harmless.
                            SeedCustomers(X)

                            SeedTransportReason(X)

                            ElectronicInvoiceExporter.SeedFiscalRegimes(X)
                            ElectronicInvoiceExporter.SeedInvoiceTypes(X)
                            ElectronicInvoiceExporter.SeedPaymentTypes(X)

                            If System.Version.Parse(oVer.GetVersionText) < System.Version.Parse(ResourceStringResolver.GetString(358699860)) Then
                                RepairInvoicing.SeedRepairStatuses(X)
                            End If

                            ' Only the major part is checked: stored 4.9 runs the first script,
                            ' stored 5.0 skips it.
                            If System.Version.Parse(oVer.GetVersionText()).Major < 5 Then
                                SchemaUpdater.ExecuteFirstScript(X)
                            End If

                            SchemaUpdater.UpgradeDatabase()

                            If System.Version.Parse(oVer.GetVersionText) < System.Version.Parse(ResourceStringResolver.GetString(358699847)) Then
                                Try
                                    SchemaUpdater.ExecuteSecondScript(X)
                                    ' Both files are deleted only if the second script succeeds;
                                    ' any exception from the script or either delete is swallowed
                                    ' together, skipping the rest of this group.
                                    System.IO.File.Delete(AppPaths.GetDefaultDatabasePath)
                                    System.IO.File.Delete(AppPaths.GetSecondaryDatabasePath)
                                Catch
                                End Try
                            End If

                            ' The two queries sit in separate Try blocks, so a failure of the
                            ' first is reported and the second still runs.
                            If System.Version.Parse(oVer.GetVersionText) < System.Version.Parse(ResourceStringResolver.GetString(358699849)) Then

                                SeedDiscounts(X)

                                Try

                                    X.ExecuteNonQuery(ResourceStringResolver.GetString(358699707))
                                Catch ex As Exception

                                    If AppPaths.IsDebugMode Then Debugger.Break()
                                    logEntryUp = New ErrorReporter(ResourceStringResolver.GetString(358699768), ex, ResourceStringResolver.GetString(358634157))
                                    logEntryUp.SendReport()

                                End Try

                                Try
                                    ' The resource query is a format string, filled with the first
                                    ' Guid from ColorGuidCatalog.
                                    X.ExecuteNonQuery(String.Format(ResourceStringResolver.GetString(358699556), ColorGuidCatalog.GetFirstGuid))
                                Catch ex As System.Exception
                                    logEntryUp = New ErrorReporter(ResourceStringResolver.GetString(358699629), ex, ResourceStringResolver.GetString(358634157))
                                    logEntryUp.SendReport()
                                End Try

                            End If

                            If System.Version.Parse(oVer.GetVersionText) < System.Version.Parse(ResourceStringResolver.GetString(358699435)) Then
                                AssignWorkstationToConstants(X)
                            End If

                            If System.Version.Parse(oVer.GetVersionText) < System.Version.Parse(ResourceStringResolver.GetString(358699421)) Then
                                FidelityMovementSeeder.SeedMovementTypes(X)
                            End If

                            If System.Version.Parse(oVer.GetVersionText) < System.Version.Parse(ResourceStringResolver.GetString(358699404)) Then

                                Try
                                    X.ExecuteNonQuery(ResourceStringResolver.GetString(358699519))
                                Catch
                                End Try
                            End If

                            If System.Version.Parse(oVer.GetVersionText) < System.Version.Parse(ResourceStringResolver.GetString(358699281)) Then
                                ' The setting is read with a default of False, so stock mode is
                                ' forced to Simple only when the setting is explicitly True.
                                Dim Settari As Boolean = True
                                Dim sett_mod As DNSettings = SettingsProvider.GetSettings
                                Settari = sett_mod.getValue(ResourceStringResolver.GetString(358699264), False, ResourceStringResolver.GetString(358640926))
                                If Settari = True Then
                                    Try
                                        ArticleStock.SetStockMode(ArticleStock.StockMode.Simple)
                                    Catch
                                    End Try
                                End If
                            End If

                            If System.Version.Parse(oVer.GetVersionText) < System.Version.Parse(ResourceStringResolver.GetString(358699382)) AndAlso System.Version.Parse(oVer.GetVersionText) > System.Version.Parse(ResourceStringResolver.GetString(358699387)) Then
                                Try
                                    X.ExecuteNonQuery(ResourceStringResolver.GetString(358699375))
                                Catch
                                End Try
                            End If

                            If System.Version.Parse(oVer.GetVersionText) < System.Version.Parse(ResourceStringResolver.GetString(358699199)) Then

                                NazioneSyncHelper.PurgeNazioneSigla(X)

                            End If

                        End Using

                    End Using

                    ' If saving fails, or an exception skips this call, the stored version stays
                    ' old and every gated step runs again on the next start.
                    Try
                        VersionStore.SaveVersion()

                    Catch ex As Exception

                    End Try

                Catch ex As Exception

                    ' Covers failures in the data layer, session or any step not wrapped in its
                    ' own Try; the upgrade stops there and SaveVersion is skipped.
                    Dim logEntryExp As New ErrorReporter(ResourceStringResolver.GetString(358699182), ex, ResourceStringResolver.GetString(358699145))
                    logEntryExp.ShowErrorDialog(True)

                End Try

            End If

        Catch ex As Exception

            Dim logEntryOut As New ErrorReporter(ResourceStringResolver.GetString(358699009), ex, ResourceStringResolver.GetString(358699131))
            logEntryOut.ShowErrorDialog(True)

        End Try

        ' Reached on every start that skips the wizard, whether or not an upgrade ran; it uses a
        ' None data layer because the schema should already be in place.
        Try

            Using DL As IDataLayer = XpoDefault.GetDataLayer(_ss, DevExpress.Xpo.DB.AutoCreateOption.None)
                Using X As New Session(DL)
                    EnsureSessionDefaults(X)
                End Using
            End Using

        Catch ex As Exception
            Dim logEntry As New ErrorReporter(ResourceStringResolver.GetString(358702985), ex, ResourceStringResolver.GetString(358702911))
            logEntry.ShowErrorDialog(True)
        End Try

        ' sMsg is non-empty only when the upgrade block ran, so the final splash status carries
        ' that extra prefix only after an upgrade.
        SplashScreenManager.Default.SendCommand(SplashScreen1.SplashScreenCommand.updateStatus, sMsg & ResourceStringResolver.GetString(358702858))

        Return True

    End Function

    ''' <summary>
    ''' Creates the data folder if needed and asks before replacing an existing database file; a No
    ''' answer leaves everything as it was and returns. Otherwise it builds the schema and seeds all
    ''' reference data, in an order where workstation rows follow customers and precede the
    ''' movement, repair and invoice lookups.
    ''' </summary>
    Friend Shared Sub InitializeNewDatabase(ByVal _a As String)

        If Not IO.Directory.Exists(AppPaths.GetDataFilePath()) Then
            IO.Directory.CreateDirectory(AppPaths.GetDataFilePath())
        End If

        If IO.File.Exists(AppPaths.GetDatabaseFile) Then

            'Chiedi conferma se esiste
            If XtraMessageBox.Show(ResourceStringResolver.GetString(358702952), ResourceStringResolver.GetString(358702830), MessageBoxButtons.YesNo, MessageBoxIcon.Error) = Windows.Forms.DialogResult.Yes Then

                ' The old file goes to the Recycle Bin rather than being deleted outright, and
                ' only error dialogs are shown while it is moved.
                My.Computer.FileSystem.DeleteFile(AppPaths.GetDatabaseFile, Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin)

            Else

                Exit Sub

            End If

        End If

        'Importazione dati di base
        Dim DL As IDataLayer = Nothing

        ' DatabaseAndSchema lets XPO create the database file and every table; the outer Using
        ' disposes the data layer after the session.
        DL = XpoDefault.GetDataLayer(_a, DevExpress.Xpo.DB.AutoCreateOption.DatabaseAndSchema)

        'Crea session Xpo
        Using DL
        Using X As New Session(DL)

            X.UpdateSchema(GetType(articolo).Assembly)
            X.CreateObjectTypeRecords()

            SeedArticles(X)

            SeedVatCodes(X)

            SeedDepartments(X)

            SeedCustomers(X)

            SeedTransportReason(X)

            ' The shared workstation with the empty Guid is created before the one for this
            ' machine.
            EnsureSharedWorkstation(X)

            EnsureLocalWorkstation(X)

            FidelityMovementSeeder.SeedMovementTypes(X)

            RepairInvoicing.SeedRepairStatuses(X)

            ElectronicInvoiceExporter.SeedFiscalRegimes(X)
            ElectronicInvoiceExporter.SeedPaymentTypes(X)
            ElectronicInvoiceExporter.SeedInvoiceTypes(X)

        End Using
        End Using

    End Sub

    ''' <summary>
    ''' Run on normal starts: the workstation row for this machine, a default staff login if the
    ''' table is empty, and the documents folder.
    ''' </summary>
    Private Shared Sub EnsureSessionDefaults(ByVal X As Session)
        EnsureLocalWorkstation(X)
        EnsureDefaultStaff(X)
        EnsureDocumentsFolder()
    End Sub

    ''' <summary>
    ''' Guid.Empty is the key reserved for the shared workstation row; it is inserted only when no
    ''' row with that key exists.
    ''' </summary>
    Private Shared Sub EnsureSharedWorkstation(ByVal X As Session)

        Dim appTutti As postazioni = X.GetObjectByKey(Of postazioni)(Guid.Empty)

        If appTutti Is Nothing Then

            appTutti = New postazioni(X)
            appTutti.gid = Guid.Empty
            appTutti.descrizione = ResourceStringResolver.GetString(358702798)
            appTutti.dataCreazione = DateTime.Now
            appTutti.dataUltimaModifica = DateTime.Now
            appTutti.Save()

        End If

    End Sub

    ''' <summary>
    ''' The key comes from the stored app id; New Guid throws a FormatException when that text is
    ''' empty or malformed. It returns the existing row or a new one described with the machine
    ''' name, which AssignWorkstationToConstants then links to.
    ''' </summary>
    Private Shared Function EnsureLocalWorkstation(ByVal X As Session) As postazioni

        Dim appCostante As postazioni = X.GetObjectByKey(Of postazioni)(New Guid(AppPaths.LoadStoredAppId()))

        If appCostante Is Nothing Then

            appCostante = New postazioni(X)
            appCostante.gid = New Guid(AppPaths.LoadStoredAppId())
            appCostante.descrizione = Environment.MachineName
            appCostante.dataCreazione = DateTime.Now
            appCostante.dataUltimaModifica = DateTime.Now
            appCostante.Save()

        End If

        Return appCostante

    End Function

    ''' <summary>
    ''' Only an empty staff table gets a row, so an existing login is never overwritten. The fixed
    ''' Guid and names come from resources, and the password is stored as the output of
    ''' CryptoHelper.ComputeTextHash rather than as the resource text itself.
    ''' </summary>
    Private Shared Sub EnsureDefaultStaff(ByVal X As Session)

        Using V As XPCollection(Of staff) = New XPCollection(Of staff)(X)

            If V.Count = 0 Then

                Dim newStaff As staff = New staff(X)
                newStaff.gid = New Guid(ResourceStringResolver.GetString(358702640))
                newStaff.dataCreazione = DateTime.Now
                newStaff.dataUltimaModifica = DateTime.Now
                newStaff.descrizione = ResourceStringResolver.GetString(358702599)
                newStaff.nome = ResourceStringResolver.GetString(358702599)
                newStaff.passWord = CryptoHelper.ComputeTextHash(ResourceStringResolver.GetString(358702603))
                newStaff.userName = ResourceStringResolver.GetString(358702599)
                newStaff.Save()

            End If

        End Using

    End Sub

    ''' <summary>
    ''' The folder depends on the saved print format: Receipt uses the receipt printer's output
    ''' folder, any other format uses the stored folder. Creation happens only if the folder is
    ''' missing, and a failure is shown with the path in the details.
    ''' </summary>
    Private Shared Sub EnsureDocumentsFolder()

        Dim sp As String = String.Empty
        Dim tp As CaltevexCom.ctlEmissioneDocumento.DocumentAction = CaltevexCom.ctlEmissioneDocumento.LoadPrintFormat()
        Select Case tp
            Case CaltevexCom.ctlEmissioneDocumento.DocumentAction.Receipt
                sp = ReceiptPrinter3.GetOutputFolder
            Case Else
                sp = AppPaths.GetStoredFolder
        End Select

        If Not IO.Directory.Exists(sp) Then
            Try
                IO.Directory.CreateDirectory(sp)
            Catch ex As Exception
                Dim logEntry As New ErrorReporter(ResourceStringResolver.GetString(358702719), ex, ResourceStringResolver.GetString(358702517))
                logEntry.SetDetails(ResourceStringResolver.GetString(358702587) & sp)
                logEntry.ShowErrorDialog(True)
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Reads every file in the settings folder whose name ends with the resource suffix (a
    ''' case-sensitive test) into an XmlSettings. A missing folder is created and left empty.
    ''' Example: two matching files and one other file give two entries, and an empty folder gives
    ''' one default entry.
    ''' </summary>
    Private Shared Sub LoadConfigFiles()

        configFiles = New Generic.List(Of XmlSettings)

        If IO.Directory.Exists(XmlSettings.GetSettingsPath) Then

            For Each sFile As String In System.IO.Directory.GetFiles(XmlSettings.GetSettingsPath())

                If Not sFile.EndsWith(ResourceStringResolver.GetString(358662941)) Then
                    Continue For
                End If

                Dim t As New XmlSettings
                t.LoadSettings(sFile)
                configFiles.Add(t)

            Next

        Else
            IO.Directory.CreateDirectory(XmlSettings.GetSettingsPath())
        End If

        If configFiles.Count = 0 Then
            Dim t As New XmlSettings
            configFiles.Add(t)
        End If

    End Sub

    ''' <summary>
    ''' Ensures both workstation rows exist, then links the local one to the constants row matched
    ''' by the parsed criteria. That happens only when exactly one row matches and it has no
    ''' workstation; zero or several matches leave everything unchanged.
    ''' </summary>
    Private Shared Sub AssignWorkstationToConstants(ByRef X As Session)

        EnsureSharedWorkstation(X)
        Dim appCostante As postazioni = EnsureLocalWorkstation(X)

        Dim qo As New XPCollection(Of Costanti)(X)
        qo.Criteria = CriteriaOperator.Parse(ResourceStringResolver.GetString(358649395), StringLookup.FetchTextFive)
        qo.Load()
        If qo.Count = 1 Then
            If qo(0).postazione Is Nothing Then
                qo(0).postazione = appCostante
                qo(0).Save()
            End If
        End If

        Try

            ' The parameterized query runs on a fresh session over the same data layer with the
            ' local workstation Guid as its single parameter; any failure is swallowed.
            Using X2 As New Session(X.DataLayer)
                X2.ExecuteNonQuery(ResourceStringResolver.GetString(358702552), New String() {ResourceStringResolver.GetString(358702350)}, New Object() {appCostante.gid})
            End Using

        Catch

        End Try

    End Sub

#End Region

#Region " Events "

    ''' <summary>
    ''' The report dialog's result decides what happens next: Abort exits and other answers return
    ''' to the message loop. If the report dialog itself fails, a fallback box is shown and the app
    ''' exits whatever the answer, because Application.Exit sits in the Finally.
    ''' </summary>
    Private Shared Sub OnThreadException(ByVal sender As Object, ByVal e As ThreadExceptionEventArgs)

        Dim r As DialogResult = DialogResult.Cancel

        Try
            Dim logEntry As New ErrorReporter(ResourceStringResolver.GetString(358702458), e.Exception, ResourceStringResolver.GetString(358634157))
            r = logEntry.ShowErrorDialog(False)
        Catch
            Try
                r = XtraMessageBox.Show(ResourceStringResolver.GetString(358702428), ResourceStringResolver.GetString(358702235), MessageBoxButtons.AbortRetryIgnore, MessageBoxIcon.Error)
            Finally
                Application.Exit()
            End Try
        End Try

        If r = Windows.Forms.DialogResult.Abort Then
            Application.Exit()
        End If

    End Sub

    ''' <summary>
    ''' DirectCast throws when the thrown object is not an Exception, which, like a reporter
    ''' failure, lands in the fallback. That path shows the logging failure rather than the original
    ''' error and then exits.
    ''' </summary>
    Private Shared Sub OnUnhandledException(ByVal sender As Object, ByVal e As UnhandledExceptionEventArgs)

        Try

            Dim ex As Exception = DirectCast(e.ExceptionObject, Exception)

            Dim logEntry As New ErrorReporter(ResourceStringResolver.GetString(358702458), DirectCast(e.ExceptionObject, Exception), ResourceStringResolver.GetString(358634157))
            logEntry.ShowErrorDialog(False)

        Catch logExc As Exception

            Try
                Dim str As String = ResourceStringResolver.GetString(358702332) & logExc.ToString
                XtraMessageBox.Show(str, ResourceStringResolver.GetString(358702104), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
                Application.Exit()
            End Try

        End Try

    End Sub

#End Region

#Region " Reapeaters "

    ''' <summary>
    ''' For each code in ArticleStock.ExcludedCodes, looks up an article with that code and, if none
    ''' exists, saves a placeholder. It has zero prices, no department, producer or category, and
    ''' movimentaMagazzino False so it never moves stock.
    ''' </summary>
    Friend Shared Sub SeedArticles(ByVal X As Session)

        Dim o As articolo

        For Each s As String In ArticleStock.ExcludedCodes()

            o = X.FindObject(Of articolo)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358650635), s))

            If o Is Nothing Then

                o = New articolo(X)
                o.gid = System.Guid.NewGuid()
                o.dataCreazione = DateTime.Now
                o.dataUltimaModifica = DateTime.Now

                o.idArticolo = s
                o.descrizione = ResourceStringResolver.GetString(358618115)
                o.listinoVendita = 0
                o.listinoVenditaIvato = 0
                o.idDipartimento = Nothing
                o.idProduttore = Nothing
                o.idMerceologica = Nothing
                o.movimentaMagazzino = False

                o.Save()

            End If

        Next

    End Sub

    ''' <summary>
    ''' Runs only on an empty table and then adds a single default department with id 1; the
    ''' collection is disposed before the new row is created.
    ''' </summary>
    Private Shared Sub SeedDepartments(ByVal X As Session)

        Using V As New XPCollection(Of Dipartimenti)(X)

            If V.Count > 0 Then
                Exit Sub
            End If

        End Using

        Dim o As Dipartimenti = New Dipartimenti(X)

        o.gid = System.Guid.NewGuid()
        o.idDipartimento = 1
        o.descrizione = ResourceStringResolver.GetString(358702194)
        o.isDefault = True
        o.dataCreazione = DateTime.Now
        o.dataUltimaModifica = DateTime.Now

        o.Save()

    End Sub

    ''' <summary>
    ''' Runs only on an empty table; the single default VAT code uses 22 as both its id and its
    ''' percentage.
    ''' </summary>
    Private Shared Sub SeedVatCodes(ByVal X As Session)

        Using V As New XPCollection(Of codiciIVA)(X)

            If V.Count > 0 Then
                Exit Sub
            End If

        End Using

        Dim o As codiciIVA = New codiciIVA(X)

        o.gid = System.Guid.NewGuid()
        o.IdIva = 22
        o.isDefault = True
        o.descrizione = ResourceStringResolver.GetString(358702178)
        o.Percentuale = 22
        o.dataCreazione = DateTime.Now
        o.dataUltimaModifica = DateTime.Now

        o.Save()

    End Sub

    ''' <summary>
    ''' Keyed by AppPaths.GetAppGuid, so at most one transport reason is created this way and an
    ''' existing one is never changed.
    ''' </summary>
    Private Shared Sub SeedTransportReason(ByVal X As Session)

        Dim o As causaliTrasporto = X.GetObjectByKey(Of causaliTrasporto)(AppPaths.GetAppGuid)

        If not (o) Is Nothing Then
            Exit Sub
        End If

        o = New causaliTrasporto(X)

        o.descrizione = ResourceStringResolver.GetString(358702163)
        o.gid = AppPaths.GetAppGuid
        o.dataCreazione = DateTime.Now
        o.dataUltimaModifica = DateTime.Now

        o.Save()


    End Sub

    ''' <summary>
    ''' Walks the reserved customer Guids and uses the same index into the type Guids, so
    ''' GetAllGuids must return at least as many entries as GetReservedGuids. Each missing type and
    ''' customer is created. Index 0 gets the first resource description and others get a prefix
    ''' plus i + 1, so i = 2 gives the prefix followed by 3 and idCliente 3. Existing customers keep
    ''' their type.
    ''' </summary>
    Private Shared Sub SeedCustomers(ByVal X As Session)

        Dim typeGuids() As Guid = ColorGuidCatalog.GetAllGuids()

        Dim i As Integer
        Dim customer As cliente

        Dim customerGuids() As Guid = AppHelpers.GetReservedGuids()

        For i = 0 To customerGuids.Count - 1

            Dim tC As tipoCliente = X.GetObjectByKey(Of tipoCliente)(typeGuids(i))

            If tC Is Nothing Then
                tC = New tipoCliente(X)

                tC.descrizione = IIf(i = 0, ResourceStringResolver.GetString(358702149), ResourceStringResolver.GetString(358702004) & (i + 1))
                tC.gid = typeGuids(i)
                tC.dataCreazione = DateTime.Now
                tC.dataUltimaModifica = DateTime.Now
                tC.Save()
            End If

            customer = X.GetObjectByKey(Of cliente)(customerGuids(i))

            If customer Is Nothing Then
                customer = New cliente(X)
                customer.idCliente = i + 1
                customer.gid = customerGuids(i)

                customer.descrizione = CStr(IIf(i = 0, ResourceStringResolver.GetString(358702149), ResourceStringResolver.GetString(358701984) & (i + 1)))

                customer.dataCreazione = DateTime.Now
                customer.dataUltimaModifica = DateTime.Now

                customer.idTipoCliente = tC
                customer.Save()
            End If

        Next

        ' Both queries run in one Try, so a failure in the first skips the second; errors are only
        ' reported in the background.
        Try
            X.ExecuteNonQuery(ResourceStringResolver.GetString(358701971))
            X.ExecuteNonQuery(String.Format(ResourceStringResolver.GetString(358702057), AppHelpers.DefaultGuid))
        Catch ex As Exception
            Dim logEntry As New ErrorReporter(ResourceStringResolver.GetString(358701865), ex, ResourceStringResolver.GetString(358634157))
            logEntry.SendReport()
        End Try

        Try

            ' Raises the counter to 99 when it is lower and leaves it alone otherwise: 12 becomes
            ' 99, while 150 stays 150. Any failure is ignored.
            Using coreSC As New SequenceCounter(X.DataLayer, ResourceStringResolver.GetString(358649390), ResourceStringResolver.GetString(358649364), Guid.Empty)

                If coreSC.GetValue(False) < 99 Then
                    coreSC.SetValue(99)
                    coreSC.Save()
                End If

            End Using

        Catch

        End Try

    End Sub

    ''' <summary>
    ''' Each producer with no discounts, or with none matching the resource criteria, gets a default
    ''' discount from SalesDiscounts.CreateDefaultDiscount; producers that already have a matching
    ''' one are skipped.
    ''' </summary>
    Private Shared Sub SeedDiscounts(ByVal X As Session)

        Using v As New XPCollection(Of produttori)(X)

            'Ciclo su tutti i produttori
            For Each p As produttori In v

                If p.sconti.Count = 0 Then
                    SalesDiscounts.CreateDefaultDiscount(X, p)
                Else

                    Dim s As sconto = X.FindObject(Of sconto)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358701945), p))

                    If s Is Nothing Then
                        SalesDiscounts.CreateDefaultDiscount(X, p)
                    End If

                End If

            Next

        End Using

    End Sub

#End Region

#Region " Proprieties "

    Friend Shared Function GetMainForm() As MainForm2
        Return Startup.mainWindow
    End Function

    Friend Shared Sub SetMainForm(ByVal value As MainForm2)
        Startup.mainWindow = value
    End Sub

    ''' <summary>
    ''' Builds a new Icon from MainForm2's assembly resources on every call; the appIcon field is
    ''' not used.
    ''' </summary>
    Friend Shared Function CreateAppIcon() As Icon
        Dim r As Icon = Nothing
        r = DevExpress.Utils.ResourceImageHelper.CreateIconFromResourcesEx(ResourceStringResolver.GetString(358701901), GetType(MainForm2).Assembly)
        Return r
    End Function

    ''' <summary>
    ''' Returns the shared list itself, so callers see and change the same instance; it is Nothing
    ''' before LoadConfigFiles runs.
    ''' </summary>
    Friend Shared Function GetConfigFiles() As Generic.List(Of XmlSettings)
        Return Startup.configFiles
    End Function

    Friend Shared Function GetCurrentCompany() As Company
        Return Startup.currentCompany
    End Function

    Friend Shared Sub SetCurrentCompany(ByVal value As Company)
        Startup.currentCompany = value
    End Sub

    ''' <summary>
    ''' Nothing until SetCurrentOperator is called; StartApplication never sets it.
    ''' </summary>
    Friend Shared Function GetCurrentOperator() As PermissionStore
        Return Startup.currentOperator
    End Function

    Friend Shared Sub SetCurrentOperator(ByVal value As PermissionStore)
        Startup.currentOperator = value
    End Sub

    Public Shared Function GetLogFileName() As String
        Return Startup.logFileName
    End Function

    Public Shared Sub SetLogFileName(ByVal value As String)
        Startup.logFileName = value
    End Sub

    Public Shared Function GetIsLicenseValid() As Boolean
        Return Startup.isLicenseValid
    End Function

    Public Shared Sub SetIsLicenseValid(ByVal value As Boolean)
        Startup.isLicenseValid = value
    End Sub

    Public Shared Function GetIsTrialMode() As Boolean
        Return Startup.isTrialMode
    End Function

    Public Shared Sub SetIsTrialMode(ByVal value As Boolean)
        Startup.isTrialMode = value
    End Sub

    Public Shared Function GetCurrentPriceList() As listino
        Return Startup.currentPriceList
    End Function

    Public Shared Sub SetCurrentPriceList(ByVal value As listino)
        Startup.currentPriceList = value
    End Sub

    Friend Shared Function GetCurrentAppointment() As dati.appuntamento
        Return Startup.currentAppointment
    End Function

    Friend Shared Sub SetCurrentAppointment(ByVal value As dati.appuntamento)
        Startup.currentAppointment = value
    End Sub

    Friend Shared Function GetLogWindow() As LogForm
        Return Startup.logWindow
    End Function

    Friend Shared Sub SetLogWindow(ByVal value As LogForm)
        Startup.logWindow = value
    End Sub

    Friend Shared Function GetIsLogWindowCreated() As Boolean
        Return Startup.isLogWindowCreated
    End Function

    Friend Shared Sub SetIsLogWindowCreated(ByVal value As Boolean)
        Startup.isLogWindowCreated = value
    End Sub

#End Region

#Region " WLog "

    ''' <summary>
    ''' Writes only to an existing log window and never creates one; without a window, a background
    ''' report carrying the current stack trace is sent instead.
    ''' </summary>
    Friend Shared Sub WriteLogEntry(entry As CaltevexCom.clsWLog)

        If Startup.logWindow Is Nothing = False Then
            Startup.logWindow.AddEntry(entry)
        Else
            Dim logEntry As New ErrorReporter(ResourceStringResolver.GetString(358701717), Nothing, ResourceStringResolver.GetString(358701812))
            logEntry.SetDetails(Environment.StackTrace.ToString)
            logEntry.SendReport()
        End If

    End Sub

    ''' <summary>
    ''' Same rule as WriteLogEntry, but for a plain text message.
    ''' </summary>
    Friend Shared Sub WriteLogMessage(message As String)
        If Startup.logWindow Is Nothing = False Then
            Startup.logWindow.AddMessage(message)
        Else
            Dim logEntry As New ErrorReporter(ResourceStringResolver.GetString(358701717), Nothing, ResourceStringResolver.GetString(358701812))
            logEntry.SetDetails(Environment.StackTrace.ToString)
            logEntry.SendReport()
        End If
    End Sub

    ''' <summary>
    ''' Unlike the two writers above, it opens the window first through ShowLogWindow, so the entry
    ''' is normally shown there with the given level as its result.
    ''' </summary>
    Friend Shared Sub WriteLogWithResult(ByVal message As String, ByVal level As clsWLog.LogLevel)

        If Startup.logWindow Is Nothing Then
            ShowLogWindow()
        End If

        If Startup.logWindow Is Nothing = False Then
            Dim logItem As CaltevexCom.clsWLog = New CaltevexCom.clsWLog()
            logItem.result = level
            logItem.logEntry = message

            Startup.logWindow.AddEntry(logItem)
        Else
            Dim log As New ErrorReporter(ResourceStringResolver.GetString(358701717), Nothing, ResourceStringResolver.GetString(358701812))
            log.SetDetails(Environment.StackTrace.ToString)
            log.SendReport()
        End If

    End Sub

    ''' <summary>
    ''' Creates the window once, owned by the main form, and shows it again later only if it is
    ''' hidden; a visible window is left as it is.
    ''' </summary>
    Friend Shared Sub ShowLogWindow()

        If Startup.logWindow Is Nothing Then

            Startup.logWindow = New LogForm()
            Startup.logWindow.Show(Startup.GetMainForm())

        ElseIf (Startup.logWindow.Visible = False) Then

            Startup.logWindow.Show(Startup.GetMainForm())

        End If

    End Sub

#End Region

End Class
