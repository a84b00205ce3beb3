' Hosts a DevExpress scheduler window over XPO appointment records and writes the scheduler's
' insert, change and delete notifications back to those records. Before the appointment editor
' opens, the appointment's linked articles are copied into a private in-memory XPO layer. The
' editor works on that scratch session, and the insert or change handler later rebuilds the real
' article links from it and tears the scratch layer down. When the user closes the form it is only
' hidden, and showing it again reloads data and reapplies the work-hour settings read through
' SettingsProvider. In trial mode, appointment creation is switched off once more than 15
' appointment records exist.
Imports DevExpress.Xpo
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraScheduler.Printing
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls

''' <summary>
''' appuntamenti o schedule
''' </summary>
''' <remarks></remarks>
Public NotInheritable Class ScheduleForm

#Region " variabili "
    ''' <summary>
    ''' Backing store of the scratch session. xpoAppointmentsForLists_Init creates it when an editor
    ''' opens, and xpoAppointmentsForLists_dropConnections disposes it on the first drop call after
    ''' that.
    ''' </summary>
    Dim dataLayer As IDataLayer = Nothing
    ''' <summary>
    ''' Session over dataLayer that holds the tmpAA rows the editor edits. The insert and change
    ''' handlers rewrite article links only when this is not Nothing.
    ''' </summary>
    Dim xpoSessionTemp As DevExpress.Xpo.Session

    ''' <summary>
    ''' Optional parent form set through SetParentWindow. When it is not Nothing, the editor dialog
    ''' is owned by Startup.GetMainForm() instead of this form, and it is reset to Nothing whenever
    ''' an editor closes.
    ''' </summary>
    Dim win As Form = Nothing
    ''' <summary>
    ''' Result of the license query in the Load handler. It stays ND until then, and is set back to
    ''' ND if that query throws.
    ''' </summary>
    Dim controlSequenza As LicenseStatus = LicenseStatus.ND
    ''' <summary>
    ''' Starts True, so the form counts as trial unless Load finds an allowed license state and a
    ''' clock that has not expired.
    ''' </summary>
    Dim controlSequenzaTrial As Boolean = True
#End Region

    Public Delegate Sub ClosedHandler()
    Public Delegate Sub AppointmentRemovedHandler(ByVal gid As System.Guid)
    Public Delegate Sub AppointmentChangedHandler(ByVal gid As System.Guid)
    Friend Delegate Sub AppointmentInsertedHandler(ByVal gid As System.Guid)

    ''' <summary>
    ''' Raised once for each stored appointment after it and its articles are saved, carrying its
    ''' gid.
    ''' </summary>
    Friend Event AppointmentInserted As AppointmentInsertedHandler
    Public Event AppointmentChanged As AppointmentChangedHandler
    Public Event AppointmentRemoved As AppointmentRemovedHandler
    ''' <summary>
    ''' Raised from the editor's FormClosed handler, after win has been cleared.
    ''' </summary>
    Public Event DetailClosed As ClosedHandler

    ''' <summary>
    ''' Opens the active view on the current moment, selects the home ribbon page and applies the
    ''' stored work-day and visible-time settings.
    ''' </summary>
    Friend Sub New()
        InitializeComponent()

        Me.Scheduler.ActiveView.GotoTimeInterval(New DevExpress.XtraScheduler.TimeInterval(DateTime.Now, DateTime.Now))

        Me.Ribbon.SelectedPage = Me.HomePage

        Me.setPrimi()
        Me.init_eventi()
    End Sub

    ''' <summary>
    ''' Applies stored settings: work days, resources per page and, when custom visible time is on,
    ''' a day and work-week visible range widened by 30 minutes on each side. Example: a start of
    ''' 08:00 and an end of 19:00 give a visible range of 07:30 to 19:30. It runs from the
    ''' constructor and each time the form becomes visible.
    ''' </summary>
    Private Sub setPrimi()
        Try
            ' BeginUpdate and EndUpdate batch the Clear and Add into one update. EndUpdate sits in
            ' Finally so it still runs when a parse throws, and any such exception is swallowed,
            ' leaving the remaining settings unapplied.
            Me.Scheduler.WorkDays.BeginUpdate()
            Me.Scheduler.WorkDays.Clear()
            ' The stored integer is cast straight to the WeekDays flags enum, so it must hold a
            ' combination the enum accepts.
            Me.Scheduler.WorkDays.Add(CType(GetWorkWeekDays(), DevExpress.XtraScheduler.WeekDays))
            Me.ResourceCountEdit.EditValue = GetResourcesPerPage()

            If GetCustomVisibleTime() Then
                Me.Scheduler.DayView.VisibleTime.Start = TimeSpan.Parse(GetWorkDayStart()).Add(TimeSpan.FromMinutes(-30))
                Me.Scheduler.DayView.VisibleTime.End = TimeSpan.Parse(GetWorkDayEnd()).Add(TimeSpan.FromMinutes(30))
                Me.Scheduler.WorkWeekView.VisibleTime.Start = TimeSpan.Parse(GetWorkDayStart()).Add(TimeSpan.FromMinutes(-30))
                Me.Scheduler.WorkWeekView.VisibleTime.End = TimeSpan.Parse(GetWorkDayEnd()).Add(TimeSpan.FromMinutes(30))
            End If
        Catch ex As Exception
        Finally
            Me.Scheduler.WorkDays.EndUpdate()
        End Try
    End Sub

    Private Sub init_eventi()
    End Sub

    ''' <summary>
    ''' A close started by the user is cancelled and turned into hiding, which keeps the form and
    ''' its scheduler state alive. Any other close reason lets the form close for real.
    ''' </summary>
    Private Sub ScheduleForm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Select Case e.CloseReason
            Case CloseReason.UserClosing
                e.Cancel = True
                Me.Visible = False
            Case Else
                e.Cancel = False
        End Select
    End Sub

#Region " gestione TRIAL "
    ''' <summary>
    ''' Decides trial mode, then caps creation while in trial. Trial is turned off only when the
    ''' license state is allowed and the clock has not expired.
    ''' </summary>
    Private Sub ScheduleForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' If the license query throws, the state falls back to ND, and trial then stays on
            ' unless AppPaths.IsStateAllowed accepts ND.
            Me.controlSequenza = LicenseService.eao(20UI, 14UI, True, False)
        Catch ex As Exception
            Me.controlSequenza = LicenseStatus.ND
        End Try

        If AppPaths.IsStateAllowed(Me.controlSequenza) Then
            If Not AppPaths.IsClockExpired() Then
                Me.controlSequenzaTrial = False
            Else
                Me.controlSequenzaTrial = True
            End If
        End If

        If Me.controlSequenzaTrial Then
            ' A short-lived default Session counts the appointment records. SelectDeleted = True
            ' includes records marked deleted, so deleting appointments does not bring the count
            ' back under the cap. Example: 10 live records plus 6 deleted ones give 16, which is
            ' over 15, so creation is disabled.
            Using sess As New DevExpress.Xpo.Session
                Using scheduleAll As New DevExpress.Xpo.XPCollection(Of CALTEVEX.COM.dati.appuntamento)(sess)
                    scheduleAll.SelectDeleted = True
                    scheduleAll.Load()
                    If scheduleAll.Count > 15 Then
                        ' Only creation is switched off here; the other customization options keep
                        ' their current values.
                        Me.Scheduler.OptionsCustomization.AllowAppointmentCreate = UsedAppointmentType.None
                        XtraMessageBox.Show(ResourceStringResolver.GetString(358761856), ResourceStringResolver.GetString(358637498), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                End Using
            End Using
        End If
    End Sub
#End Region

#Region " dati "
    ''' <summary>
    ''' Rebuilds the scratch store: a new in-memory data layer with the tmpAA schema, and a fresh
    ''' connected xpoSessionTemp over it, disposing any previous session first. The setup session in
    ''' the Using block is disposed when the block ends, while xpoSessionTemp stays connected.
    ''' </summary>
    Private Sub xpoAppointmentsForLists_Init()
        dataLayer = New SimpleDataLayer(New DevExpress.Xpo.DB.InMemoryDataStore())
        Using uow As DevExpress.Xpo.Session = New DevExpress.Xpo.Session(dataLayer)
            ' The schema and object type records have to exist in the empty in-memory store before
            ' any session can store tmpAA rows there.
            uow.UpdateSchema(GetType(CaltevexCom.tmpAAs.tmpAA))
            uow.CreateObjectTypeRecords()
            If Me.xpoSessionTemp IsNot Nothing Then
                Me.xpoSessionTemp.Dispose()
                Me.xpoSessionTemp = Nothing
            End If
            Me.xpoSessionTemp = New DevExpress.Xpo.Session(dataLayer)
            xpoSessionTemp.Connect()
        End Using
    End Sub

    ''' <summary>
    ''' Disconnects and disposes the scratch session, then the data layer, and sets both to Nothing.
    ''' Calling it again does nothing, because each field is checked for Nothing first.
    ''' </summary>
    Private Sub xpoAppointmentsForLists_dropConnections()
        If Me.xpoSessionTemp IsNot Nothing Then
            Me.xpoSessionTemp.Disconnect()
            Me.xpoSessionTemp.Dispose()
            Me.xpoSessionTemp = Nothing
        End If
        If Me.dataLayer IsNot Nothing Then
            Me.dataLayer.Dispose()
            Me.dataLayer = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Copies each tmpAA row of the scratch session into a new saved appuntamentoArticoli record in
    ''' the appointment's own session, linked to both the article and the appointment. A row whose
    ''' article key no longer resolves in that session is skipped without notice, so an article
    ''' deleted while the editor was open simply drops out.
    ''' </summary>
    Private Sub insertAppuntamentoArticoli(ByRef app As CALTEVEX.COM.dati.appuntamento)
        Dim appArtUow As CALTEVEX.COM.dati.appuntamentoArticoli
        ' Loads every tmpAA row of xpoSessionTemp, which must not be Nothing; both callers check
        ' this before calling.
        Using xpoTmpAAs As New DevExpress.Xpo.XPCollection(Of CaltevexCom.tmpAAs.tmpAA)(Me.xpoSessionTemp)
            For Each tmpAA As CaltevexCom.tmpAAs.tmpAA In xpoTmpAAs
                ' Looked up in app.Session so the new link points to an object from the same
                ' session as the appointment.
                Dim articoloBind As CALTEVEX.COM.dati.articolo = app.Session.GetObjectByKey(Of CALTEVEX.COM.dati.articolo)(tmpAA.gidArticolo)

                'se articolo esiste ancora
                If articoloBind IsNot Nothing Then
                    appArtUow = New CALTEVEX.COM.dati.appuntamentoArticoli(app.Session)
                    appArtUow.gid = Guid.NewGuid
                    appArtUow.articolo = articoloBind
                    appArtUow.appuntamento = app
                    appArtUow.qta = tmpAA.qta
                    appArtUow.Save()

                    'riporto ad array legato a app
                    app.appuntamentoArticoli.Add(appArtUow)
                End If
            Next
        End Using
    End Sub
#End Region

#Region " creazione "
    ''' <summary>
    ''' Finishes each newly stored appointment. It assigns a gid if the gid is empty, stamps the
    ''' creation and modification times and clears the salon in/out times. Then it adds articles
    ''' from the scratch session, saves, discards the scratch layer and any record keyed by
    ''' Guid.Empty, and raises the event.
    ''' </summary>
    Private Sub SchedulerStorage_AppointmentsInserted(ByVal sender As System.Object, ByVal e As DevExpress.XtraScheduler.PersistentObjectsEventArgs) Handles SchedulerStorage.AppointmentsInserted
        Dim app As CALTEVEX.COM.dati.appuntamento

        For Each scheduler_app As DevExpress.XtraScheduler.Appointment In e.Objects
            ' GetSourceObject maps the scheduler appointment to its bound XPO object. TryCast
            ' gives Nothing for any other type, and that item is skipped.
            app = TryCast(scheduler_app.GetSourceObject(DirectCast(sender, DevExpress.XtraScheduler.SchedulerStorage)), CALTEVEX.COM.dati.appuntamento)

            If Not app Is Nothing Then
                ' A gid is generated here only when none has been assigned yet.
                If app.gid = System.Guid.Empty Then
                    app.gid = System.Guid.NewGuid
                End If

                app.dataCreazione = DateTime.Now
                app.dataUltimaModifica = DateTime.Now

                app.inSalone = Nothing
                app.outSalone = Nothing

                'popolo array di articoli
                If Me.xpoSessionTemp IsNot Nothing Then
                    insertAppuntamentoArticoli(app)
                End If
                app.Save()
                ' Dropped inside the loop. If one event carries several appointments, only the
                ' first gets the editor's articles, because later ones find xpoSessionTemp set to
                ' Nothing.
                xpoAppointmentsForLists_dropConnections()
                pulisciAppuntamentiNuovo()
                RaiseEvent AppointmentInserted(app.gid)
            End If
        Next
    End Sub
#End Region

#Region " modifica "
    ''' <summary>
    ''' Reports through ErrorReporter when more than one appointment changes at once. Then, for each
    ''' appointment, it reloads the XPO object by scheduler Id and updates its modification time.
    ''' When editor scratch data exists, it also replaces all of the appointment's article links.
    ''' </summary>
    Private Sub SchedulerStorage_AppointmentsChanged(ByVal sender As Object, ByVal e As DevExpress.XtraScheduler.PersistentObjectsEventArgs) Handles SchedulerStorage.AppointmentsChanged
        Dim app As CALTEVEX.COM.dati.appuntamento

        If e.Objects.Count > 1 Then
            Dim Bn_msg As ErrorReporter = New ErrorReporter(ResourceStringResolver.GetString(358761767), Nothing, ResourceStringResolver.GetString(358761728))
            Bn_msg.SetDetails(ResourceStringResolver.GetString(358761702) & CStr(e.Objects.Count))
            Bn_msg.SendReport()
        End If

        For Each scheduler_app As DevExpress.XtraScheduler.Appointment In e.Objects
            ' The lookup goes through DataSession by Id, so the scheduler Id must equal the XPO
            ' key. An Id with no matching record is reported rather than thrown.
            app = Me.DataSession.GetObjectByKey(Of CALTEVEX.COM.dati.appuntamento)(scheduler_app.Id)
            If Not app Is Nothing Then
                app.dataUltimaModifica = DateTime.Now

                'salvo articoli
                If Not Me.xpoSessionTemp Is Nothing Then

                    If app.appuntamentoArticoli.Count > 0 Then
                        ' Going from the last index down to 0 means no deletion can shift an
                        ' element not yet visited. Example: with 3 links it deletes index 2, then
                        ' 1, then 0.
                        app.appuntamentoArticoli.DeleteObjectOnRemove = True
                        For i As Integer = (app.appuntamentoArticoli.Count - 1) To 0 Step -1
                            app.appuntamentoArticoli.Object(i).Delete()
                        Next
                    End If

                    ' New links are built from the scratch rows, so the article list and
                    ' quantities from the dialog replace the old ones instead of being merged with
                    ' them.
                    insertAppuntamentoArticoli(app)
                End If

                app.Save()
                xpoAppointmentsForLists_dropConnections()
                RaiseEvent AppointmentChanged(app.gid)
            Else
                Dim Bn_msg As ErrorReporter = New ErrorReporter(ResourceStringResolver.GetString(358761704), Nothing, ResourceStringResolver.GetString(358634157))
                Bn_msg.SetDetails(ResourceStringResolver.GetString(358761534) & scheduler_app.Id.ToString)
                Bn_msg.SendReport()
            End If
        Next

    End Sub
#End Region

#Region " elimina "
    ''' <summary>
    ''' Deletes the XPO record for each removed scheduler appointment and raises AppointmentRemoved
    ''' with its gid. On a LockingException it clears cached objects, reloads both sources, retries
    ''' the delete once and refreshes the storage. An exception thrown during that retry is not
    ''' caught here, while any other exception is shown in an error dialog and the loop goes on to
    ''' the next appointment.
    ''' </summary>
    Private Sub SchedulerStorage_AppointmentsDeleted(ByVal sender As Object, ByVal e As DevExpress.XtraScheduler.PersistentObjectsEventArgs) Handles SchedulerStorage.AppointmentsDeleted
        Dim app As CALTEVEX.COM.dati.appuntamento
        For Each scheduler_app As DevExpress.XtraScheduler.Appointment In e.Objects
            Try
                app = Me.DataSession.GetObjectByKey(Of CALTEVEX.COM.dati.appuntamento)(scheduler_app.Id)
                If Not app Is Nothing Then
                    app.Delete()
                    RaiseEvent AppointmentRemoved(app.gid)
                End If

            Catch lEx As DevExpress.Xpo.DB.Exceptions.LockingException
                'oggetto appuntamento già modificato da utente su altra postazione
                'aggiorno dati duplicati
                Me.DataSession.DropIdentityMap()
                ' Reloading after DropIdentityMap makes the sources rebuild their objects from
                ' stored values instead of cached ones, so the retry works on the current record.
                Me.AppointmentsSource.Reload()
                Me.StaffSource.Reload()
                'cerco di eliminare l'oggetto
                app = Me.DataSession.GetObjectByKey(Of CALTEVEX.COM.dati.appuntamento)(scheduler_app.Id)
                If Not app Is Nothing Then
                    app.Delete()
                    RaiseEvent AppointmentRemoved(app.gid)
                End If
                ' Runs only on the retry path, to bring the scheduler storage back in line with
                ' the reloaded sources.
                Me.SchedulerStorage.RefreshData()

            Catch ex As Exception
                Dim Bn_msg As ErrorReporter = New ErrorReporter(ResourceStringResolver.GetString(358761505), ex, ResourceStringResolver.GetString(358761479))
                Bn_msg.ShowErrorDialog(True)
            End Try
        Next
    End Sub
#End Region

#Region " nuovo appuntamento "
    ''' <summary>
    ''' Gives each appointment a new Guid Id before it is stored, so the key exists before
    ''' AppointmentsInserted runs.
    ''' </summary>
    Private Sub SchedulerStorage_AppointmentInserting(sender As Object, e As DevExpress.XtraScheduler.PersistentObjectCancelEventArgs) Handles SchedulerStorage.AppointmentInserting
        Dim app As DevExpress.XtraScheduler.Appointment = TryCast(e.Object, DevExpress.XtraScheduler.Appointment)
        DirectCast(sender, DevExpress.XtraScheduler.SchedulerStorage).SetAppointmentId(app, Guid.NewGuid)
    End Sub

    ''' <summary>
    ''' Asks for confirmation; answering No cancels this deletion.
    ''' </summary>
    Private Sub schedulerStorage_AppointmentDeleting(ByVal sender As System.Object, ByVal e As DevExpress.XtraScheduler.PersistentObjectCancelEventArgs) Handles SchedulerStorage.AppointmentDeleting
        If XtraMessageBox.Show(ResourceStringResolver.GetString(358761548), ResourceStringResolver.GetString(358761372), System.Windows.Forms.MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.No Then
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Deletes a record keyed by Guid.Empty from the data session if there is one; if the lookup
    ''' returns Nothing, nothing happens.
    ''' </summary>
    Private Sub pulisciAppuntamentiNuovo()
        Dim tmpApp As CALTEVEX.COM.dati.appuntamento = Me.DataSession.GetObjectByKey(Of CALTEVEX.COM.dati.appuntamento)(Guid.Empty)
        If Not tmpApp Is Nothing Then
            If tmpApp.gid = Guid.Empty Then
                tmpApp.Delete()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Replaces the built-in editor with AppointmentForm, forcing read-only when the client has
    ''' already left the salon or is marked no-show. The appointment's article links are copied into
    ''' a freshly rebuilt scratch session that the form edits. After the modal dialog, the form is
    ''' disposed and the scratch layer dropped in Finally, even if ShowDialog throws.
    ''' </summary>
    Private Sub Scheduler_EditAppointmentFormShowing(sender As Object, e As DevExpress.XtraScheduler.AppointmentFormEventArgs) Handles Scheduler.EditAppointmentFormShowing
        Dim schedCon As DevExpress.XtraScheduler.SchedulerControl = DirectCast(sender, DevExpress.XtraScheduler.SchedulerControl)
        ' Nothing for an appointment not yet stored, so such an appointment opens with an empty
        ' article list and the editor's own read-only flag.
        Dim xpoApp As CALTEVEX.COM.dati.appuntamento = Me.DataSession.GetObjectByKey(Of CALTEVEX.COM.dati.appuntamento)(e.Appointment.Id)

        Dim sola_lettura As Boolean = e.ReadOnly

        If Not xpoApp Is Nothing Then
            'se il cliente è uscito in data odierna
            If xpoApp.outSalone.HasValue Or xpoApp.noShow Then
                sola_lettura = True
            End If
        End If

        ' The form gets the data session here and the scratch session later through SetSession,
        ' after the article rows have been copied.
        Dim app As AppointmentForm = New AppointmentForm(schedCon, e.Appointment, e.OpenRecurrenceForm, Me.DataSession, sola_lettura)

        'resetto dati temporanei
        xpoAppointmentsForLists_Init()

        If Not xpoApp Is Nothing Then
            'trasferisco gli articoli
            Dim TmpAA As CaltevexCom.tmpAAs.tmpAA
            For Each appArt As CALTEVEX.COM.dati.appuntamentoArticoli In xpoApp.appuntamentoArticoli
                TmpAA = New CaltevexCom.tmpAAs.tmpAA(Me.xpoSessionTemp)
                ' Description, code and minutes are copied along with key and quantity, but
                ' insertAppuntamentoArticoli later reads back only gidArticolo and qta.
                TmpAA.gidArticolo = appArt.articolo.gid
                TmpAA.qta = appArt.qta
                TmpAA.descrizione = appArt.articolo.descrizione
                TmpAA.idArticolo = appArt.articolo.idArticolo
                TmpAA.minuti = appArt.articolo.minuti
                TmpAA.Save()
            Next
        End If

        app.SetSession(Me.xpoSessionTemp)

        'show dialog
        AddHandler app.FormClosed, AddressOf appBack_formClosedChiusura
        Try
            ' The owner depends on win: this form when no parent window is set, otherwise the
            ' application's main form.
            If Me.win Is Nothing Then
                e.DialogResult = app.ShowDialog(Me)
            Else
                e.DialogResult = app.ShowDialog(Startup.GetMainForm())
            End If
            ' Marking the event handled stops the scheduler from opening its default editor.
            e.Handled = True
        Finally
            app.Dispose()
            xpoAppointmentsForLists_dropConnections()
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Drops cached XPO objects and reloads the appointment and staff sources, so the scheduler
    ''' shows the stored values instead of previously loaded ones.
    ''' </summary>
    Friend Sub RefreshData2()
        Me.DataSession.DropIdentityMap()
        Me.AppointmentsSource.Reload()
        Me.StaffSource.Reload()
    End Sub

    ''' <summary>
    ''' Each time the form is shown again, it reloads data, jumps to the current moment and
    ''' reapplies settings, picking up anything changed while it was hidden. When it is hidden,
    ''' focus goes back to the main form.
    ''' </summary>
    Private Sub ScheduleForm_VisibleChanged(sender As Object, e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible Then
            RefreshData2()
            Me.Scheduler.ActiveView.GotoTimeInterval(New DevExpress.XtraScheduler.TimeInterval(DateTime.Now, DateTime.Now))
            Me.setPrimi()
        Else
            Startup.GetMainForm().Activate()
        End If
    End Sub

    Private Sub Scheduler_AllowAppointmentConflicts(ByVal sender As Object, ByVal e As DevExpress.XtraScheduler.AppointmentConflictEventArgs) Handles Scheduler.AllowAppointmentConflicts
        Dim list As DevExpress.XtraScheduler.AppointmentBaseCollection = e.Conflicts
        Dim count As Integer = list.Count

        For i As Integer = 0 To count - 1
            Dim apt As DevExpress.XtraScheduler.Appointment = list(i)
        Next i
    End Sub

#Region " setting impostazioni "
    ''' <summary>
    ''' Each Get below reads one key, in the same section, with a fixed fallback for when nothing is
    ''' stored, and each Set writes the value back as text under the same key. Each Get/Set pair
    ''' must keep using the same key string.
    ''' </summary>
    Public Shared Function GetWorkWeekDays() As Integer
        Dim dns As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        ' Fallback used when no value is stored; setPrimi then casts it to WeekDays flags.
        Dim tmp As Integer = 124
        tmp = dns.getValue(ResourceStringResolver.GetString(358761456), tmp, ResourceStringResolver.GetString(358761431))
        Return tmp
    End Function

    Public Shared Sub SetWorkWeekDays(val As Integer)
        Dim dns As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        dns.setValue(ResourceStringResolver.GetString(358761456), CStr(val), ResourceStringResolver.GetString(358761431))
    End Sub

    Public Shared Function GetWorkDayStart() As String
        Dim dns As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        ' The resource default goes through TimeSpan.Parse and ToString, so it is normalized to
        ' TimeSpan text and throws if the resource is not a valid time.
        Dim tmp As String = TimeSpan.Parse(ResourceStringResolver.GetString(358761432)).ToString
        tmp = dns.getValue(ResourceStringResolver.GetString(358761418), tmp, ResourceStringResolver.GetString(358761431))
        Return tmp
    End Function

    Public Shared Sub SetWorkDayStart(val As String)
        Dim dns As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        dns.setValue(ResourceStringResolver.GetString(358761418), val, ResourceStringResolver.GetString(358761431))
    End Sub

    Public Shared Function GetWorkDayEnd() As String
        Dim dns As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        Dim tmp As String = TimeSpan.Parse(ResourceStringResolver.GetString(358761275)).ToString
        tmp = dns.getValue(ResourceStringResolver.GetString(358761258), tmp, ResourceStringResolver.GetString(358761431))
        Return tmp
    End Function

    Public Shared Sub SetWorkDayEnd(val As String)
        Dim dns As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        dns.setValue(ResourceStringResolver.GetString(358761258), val, ResourceStringResolver.GetString(358761431))
    End Sub

    ''' <summary>
    ''' Default True: with no stored value, QueryWorkTime uses one start-to-end interval with no
    ''' lunch break.
    ''' </summary>
    Public Shared Function GetCustomWorkTimeEnabled() As Boolean
        Dim dns As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        Dim tmp As Boolean = True
        tmp = dns.getValue(ResourceStringResolver.GetString(358761245), tmp, ResourceStringResolver.GetString(358761431))
        Return tmp
    End Function

    Public Shared Sub SetCustomWorkTimeEnabled(val As Boolean)
        Dim dns As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        dns.setValue(ResourceStringResolver.GetString(358761245), CStr(val), ResourceStringResolver.GetString(358761431))
    End Sub

    ''' <summary>
    ''' Lunch times are used only when custom work time is disabled; QueryWorkTime then splits the
    ''' work day around them.
    ''' </summary>
    Public Shared Function GetLunchStart() As String
        Dim dns As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        Dim tmp As String = TimeSpan.Parse(ResourceStringResolver.GetString(358761332)).ToString
        tmp = dns.getValue(ResourceStringResolver.GetString(358761319), tmp, ResourceStringResolver.GetString(358761431))
        Return tmp
    End Function

    Public Shared Sub SetLunchStart(val As String)
        Dim dns As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        dns.setValue(ResourceStringResolver.GetString(358761319), val, ResourceStringResolver.GetString(358761431))
    End Sub

    Public Shared Function GetLunchEnd() As String
        Dim dns As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        Dim tmp As String = TimeSpan.Parse(ResourceStringResolver.GetString(358761310)).ToString
        tmp = dns.getValue(ResourceStringResolver.GetString(358761281), tmp, ResourceStringResolver.GetString(358761431))
        Return tmp
    End Function

    Public Shared Sub SetLunchEnd(val As String)
        Dim dns As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        dns.setValue(ResourceStringResolver.GetString(358761281), val, ResourceStringResolver.GetString(358761431))
    End Sub

    ''' <summary>
    ''' Default of 2 per page. setPrimi loads this value into ResourceCountEdit, whose change
    ''' handler applies it to the views and stores it again.
    ''' </summary>
    Public Shared Function GetResourcesPerPage() As Integer
        Dim dns As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        Dim tmp As Integer = 2
        tmp = dns.getValue(ResourceStringResolver.GetString(358761146), tmp, ResourceStringResolver.GetString(358761431))
        Return tmp
    End Function

    Public Shared Sub SetResourcesPerPage(val As Integer)
        Dim dns As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        dns.setValue(ResourceStringResolver.GetString(358761146), CStr(val), ResourceStringResolver.GetString(358761431))
    End Sub

    ''' <summary>
    ''' Default False: the day and work-week visible time keeps its designed range unless this is
    ''' turned on.
    ''' </summary>
    Public Shared Function GetCustomVisibleTime() As Boolean
        Dim dns As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        Dim tmp As Boolean = False
        tmp = dns.getValue(ResourceStringResolver.GetString(358761128), tmp, ResourceStringResolver.GetString(358761431))
        Return tmp
    End Function

    Public Shared Sub SetCustomVisibleTime(val As Boolean)
        Dim dns As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        dns.setValue(ResourceStringResolver.GetString(358761128), CStr(val), ResourceStringResolver.GetString(358761431))
    End Sub
#End Region

#Region " soloOrarioLavoro "
    ''' <summary>
    ''' Sets work time only for work days, and leaves the event untouched on other days. With custom
    ''' work time on, there is one interval from day start to day end. Otherwise there are two
    ''' intervals around lunch: for example, start 08:00, lunch 13:00 to 14:00 and end 19:00 give
    ''' 08:00–13:00 and 14:00–19:00.
    ''' </summary>
    Private Sub Scheduler_QueryWorkTime(sender As Object, e As QueryWorkTimeEventArgs) Handles Scheduler.QueryWorkTime
        If GetCustomWorkTimeEnabled() Then
            If Me.Scheduler.WorkDays.IsWorkDay(e.Interval.Start.Date) Then
                e.WorkTime = New TimeOfDayInterval(TimeSpan.Parse(GetWorkDayStart()), TimeSpan.Parse(GetWorkDayEnd()))
            End If
        Else
            'imposto inizio / fine
            If Me.Scheduler.WorkDays.IsWorkDay(e.Interval.Start.Date) Then
                ' Cleared first so the two intervals replace the existing work times instead of
                ' adding to them.
                e.WorkTimes.Clear()
                e.WorkTimes.Add(New TimeOfDayInterval(TimeSpan.Parse(GetWorkDayStart()), TimeSpan.Parse(GetLunchStart())))
                e.WorkTimes.Add(New TimeOfDayInterval(TimeSpan.Parse(GetLunchEnd()), TimeSpan.Parse(GetWorkDayEnd())))
            End If
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Limits the spin buttons: down only while the value is above 1, up only while it is below the
    ''' number of resources. This keeps button changes between 1 and Resources.Count; values typed
    ''' in are not checked here.
    ''' </summary>
    Private Sub ResourceCountEdit_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles ResourceCountEdit.ButtonClick
        Dim inc As DevExpress.XtraEditors.SpinEdit = DirectCast(sender, DevExpress.XtraEditors.SpinEdit)
        If e.Button.Kind = ButtonPredefines.SpinLeft Then
            If inc.EditValue > 1 Then
                inc.EditValue = CDec(inc.EditValue) - inc.Properties.Increment
            End If
        Else
            If e.Button.Kind = ButtonPredefines.SpinRight Then
                If inc.EditValue < Me.SchedulerStorage.Resources.Count Then
                    inc.EditValue = CDec(inc.EditValue) + inc.Properties.Increment
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Applies the count to both day and work-week views and stores it. It also runs when setPrimi
    ''' loads the stored value into the editor.
    ''' </summary>
    Private Sub ResourceCountEdit_EditValueChanged(sender As Object, e As System.EventArgs) Handles ResourceCountEdit.EditValueChanged
        Me.Scheduler.Views.DayView.ResourcesPerPage = CInt(Me.ResourceCountEdit.EditValue)
        Me.Scheduler.Views.WorkWeekView.ResourcesPerPage = CInt(Me.ResourceCountEdit.EditValue)

        SetResourcesPerPage(CInt(Me.ResourceCountEdit.EditValue))
    End Sub

#Region " stampa "
    ''' <summary>
    ''' Prints with the Daily style, the calendar header hidden and the time range limited to the
    ''' stored work day. The output opens in a ribbon preview over a new PrintingSystem.
    ''' </summary>
    Private Sub PrintButton_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintButton.ItemClick
        ' Customize print options. For more information, see the following
        ' Internet article: http://www.devexpress.com/scc/489950.
        Dim style As DailyPrintStyle = TryCast(Me.Scheduler.PrintStyles(SchedulerPrintStyleKind.Daily), DailyPrintStyle)
        style.CalendarHeaderVisible = False
        style.PrintTime = New TimeOfDayInterval(TimeSpan.Parse(GetWorkDayStart()), TimeSpan.Parse(GetWorkDayEnd()))

        Dim link As New PrintableComponentLink(New PrintingSystem())
        link.Component = Me.Scheduler
        Me.Scheduler.ActivePrintStyle = style
        link.ShowRibbonPreview(Me.Scheduler.LookAndFeel)
    End Sub

    ''' <summary>
    ''' Both the hide and the close button only hide the form, the same as a user close in
    ''' FormClosing.
    ''' </summary>
    Private Sub HideButton_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles HideButton.ItemClick, CloseButton.ItemClick
        Me.Visible = False
    End Sub
#End Region

    ''' <summary>
    ''' Inside this class, win changes through SetParentWindow and is cleared when an editor closes.
    ''' </summary>
    Public Function GetParentWindow() As Form
        Return Me.win
    End Function

    Public Sub SetParentWindow(f As Form)
        Me.win = f
    End Sub

    ''' <summary>
    ''' Subscribed once per editor dialog. Clearing win makes the next editor owned by this form
    ''' again.
    ''' </summary>
    Private Sub appBack_formClosedChiusura(sender As Object, e As System.Windows.Forms.FormClosedEventArgs)
        Me.win = Nothing
        RaiseEvent DetailClosed()
    End Sub

    Private Sub Scheduler_ActiveViewChanged(sender As Object, e As EventArgs) Handles Scheduler.ActiveViewChanged
    End Sub

#Region " get descrizione media del appuntamento "
    ''' <summary>
    ''' When an appointment has no display text, the bound record's client name becomes its tooltip.
    ''' A failed cast, a missing client or any other exception leaves the tooltip as it was.
    ''' </summary>
    Private Sub Scheduler_AppointmentViewInfoCustomizing(sender As Object, e As DevExpress.XtraScheduler.AppointmentViewInfoCustomizingEventArgs) Handles Scheduler.AppointmentViewInfoCustomizing
        If String.IsNullOrWhiteSpace(e.ViewInfo.DisplayText) Then
            Try
                Dim xpoTemp As CALTEVEX.COM.dati.appuntamento = TryCast(DirectCast(e.ViewInfo.Appointment, DevExpress.XtraScheduler.PersistentObject).GetSourceObject(Me.SchedulerStorage), CALTEVEX.COM.dati.appuntamento)
                e.ViewInfo.ToolTipText = xpoTemp.cliente.RagioneSociale
            Catch ex As Exception
            End Try
        End If
    End Sub
#End Region

End Class
