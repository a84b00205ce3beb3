' Lists tgSistema records in a DevExpress grid bound to the XPO collection Systems on DataSession,
' with top-panel buttons to add, edit, delete, filter, print, customise the layout and sync the
' focused record with the web catalog. Adding and editing both open SystemEditForm, which calls
' back into SaveEntity. SaveEntity commits through the sessioneWindow unit of work, which the edit
' action creates beforehand and SaveEntity otherwise creates itself. A license check in the
' constructor sets the editable flag that configures the grid and governs filtering, and without
' feature 16 the list is capped at one record.
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Grid
Imports CALTEVEX.COM.dati
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Utils
Imports DevExpress.Xpo

Public NotInheritable Class SystemListForm

    Private statoLicenza As LicenseStatus = LicenseStatus.nessuna

    ''' <summary>
    ''' Passed to ConfigureGridView, and when True the filter dialog's criteria are not applied and
    ''' a message is shown instead.
    ''' </summary>
    Private editable As Boolean = True

    ''' <summary>
    ''' Unit of work shared with SaveEntity: the edit action creates a fresh one, while on the add
    ''' path SaveEntity lazily opens a nested unit of work of DataSession.
    ''' </summary>
    Private sessioneWindow As UnitOfWork = Nothing

#Region "METODI PUBBLICI"

    Public Sub New()

        InitializeComponent()
        Me.TopPanel.BindGridClient(Me.GridControl)

        Dim anag As LicenseStatus = LicenseStatus.nessuna
        ' Any failure reading the license counts as nessuna, which leaves editable at its default
        ' True.
        Try
            anag = LicenseService.DaConfigurazione(20UI, 14UI, True, False)
        Catch ex As Exception
            anag = LicenseStatus.nessuna
        End Try
        Me.statoLicenza = anag
        ' Only an allowed state with an unexpired clock turns editable off; every other
        ' combination keeps it True.
        If (AppPaths.IsStateAllowed(anag)) Then
            If (AppPaths.IsClockExpired()) Then
                Me.editable = True
            Else
                Me.editable = False
            End If
        End If

        Me.ConfigureGridView(Me.GridView, Me.editable)


        ' Without the feature only one object is loaded, and an existing record (or any error
        ' while counting) disables the add button.
        If Not LicenseManager.HasFeature16() Then
            Me.Systems.TopReturnedObjects = 1
            Try
                Using mySession As New DevExpress.Xpo.Session()
                    Dim numeroAgenti As Integer


                    ' Evaluate returns an object, so the count is turned into a string and parsed
                    ' back to an integer.
                    numeroAgenti = Integer.Parse(CStr(Me.DataSession.Evaluate(Of tgSistema)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Count()"), Nothing)))

                    If (numeroAgenti >= 1) Then
                        Me.TopPanel.SetFirstButtonEnabled(False)
                        DevExpress.XtraEditors.XtraMessageBox.Show(IT_string.versionelocale, IT_string.NegozioFacile, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                End Using
            Catch ex As Exception
                Me.TopPanel.SetFirstButtonEnabled(False)
                DevExpress.XtraEditors.XtraMessageBox.Show(IT_string.versionelocale, IT_string.NegozioFacile, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        End If

        Me.TopPanel.SetSixthButtonItemVisible(True)

    End Sub

#End Region

    Protected Friend Overrides Sub onActivate()

        ' Dropping the identity map makes Reload fetch current database values instead of reusing
        ' cached objects.
        Me.DataSession.DropIdentityMap()
        Me.Systems.Reload()

    End Sub

    ''' <summary>
    ''' Callback for SystemEditForm; the result goes out through the ByRef returnValue, False unless
    ''' the commit succeeds.
    ''' </summary>
    Friend Sub SaveEntity(ByRef articoloL As BASE_ALL, ByRef returnValue As Boolean)

        returnValue = False

        If sessioneWindow Is Nothing Then sessioneWindow = Me.DataSession.BeginNestedUnitOfWork()

        Dim nuovoObj As Boolean

        Try

            ' An empty gid marks a new object: it gets a fresh gid and a creation date, while the
            ' modification date is set on every save.
            If (articoloL.gid = Guid.Empty) Then

                articoloL.gid = Guid.NewGuid
                articoloL.dataCreazione = Date.Now

                nuovoObj = True
            End If

            articoloL.dataUltimaModifica = Date.Now

            articoloL.Save()

            sessioneWindow.CommitChanges()

            returnValue = True

        Catch ex As Exception

            ' Resetting gid on failure keeps a retried save treated as new, so it gets a new gid
            ' and creation date again.
            If (nuovoObj) Then
                articoloL.gid = Guid.Empty
            End If

            returnValue = False

            Dim exc As New ErrorReporter("Errore salvataggio dati!", ex, Me.Name)
            exc.ShowErrorDialog(True)

        Finally

            ' The unit of work is released only after success; after a failure it stays open so a
            ' retry commits through the same one.
            If (returnValue) Then

                sessioneWindow.Dispose()
                sessioneWindow = Nothing

            End If

        End Try


    End Sub

    ''' <summary>
    ''' Record limits: allowed state with an expired clock, or a state that is not allowed, blocks
    ''' adding once one record exists; allowed with an unexpired clock imposes no limit. For
    ''' example, a not-allowed state with Systems.Count = 1 shows versiongratuita and exits.
    ''' </summary>
    Private Sub ActionNuovoTablella() Handles TopPanel.FirstButtonClicked

        Dim anag As LicenseStatus = LicenseStatus.nessuna
        Try
            anag = LicenseService.DaConfigurazione(20UI, 14UI, True, False)
        Catch ex As Exception
            anag = LicenseStatus.nessuna
        End Try

        If (AppPaths.IsStateAllowed(anag)) Then
            If (AppPaths.IsClockExpired()) Then
                If (Me.Systems.Count >= 1) Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(IT_string.versionercrippatamaximpheduto, IT_string.NegozioFacile, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
            End If
        Else
            If (Me.Systems.Count >= 1) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(IT_string.versiongratuita, IT_string.NegozioFacile, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
        End If



        ' Created in DataSession with an empty gid so SaveEntity assigns the key and creation
        ' date.
        Dim pp As New tgSistema(Me.DataSession)
        pp.gid = Guid.Empty

        Dim HD As New SystemEditForm(pp, AddressOf SaveEntity)
        Dim ris As DialogResult

        Try
            ris = HD.ShowDialog(Me)
            If (ris = Windows.Forms.DialogResult.OK) Then

                ' The new object joins the grid's collection only when the dialog closes with OK.
                Me.Systems.Add(pp)

            End If
        Finally
            HD.Dispose()
        End Try

    End Sub


    Private Sub ActionEliminaTablella() Handles TopPanel.FourthButtonClicked

        'Seleziono la riga
        Dim selRow As tgSistema
        selRow = ViewHelpers.GetFocusedRow(Of tgSistema)(Me.GridView)

        If (selRow Is Nothing) Then Exit Sub

        ' Deletion is refused while any related articoli, taglie or famiglie exist, checked in
        ' that order, and only the first match is reported.
        If (selRow.articoli.Count > 0) Then
            DevExpress.XtraEditors.XtraMessageBox.Show(IT_string.elmliequi, IT_string.lingua, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        If (selRow.taglie.Count > 0) Then
            DevExpress.XtraEditors.XtraMessageBox.Show(IT_string.elmlitagl, IT_string.lingua, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        If (selRow.famiglie.Count > 0) Then
            DevExpress.XtraEditors.XtraMessageBox.Show(IT_string.elmlifami, IT_string.lingua, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        If (selRow IsNot Nothing) Then
            If (DevExpress.XtraEditors.XtraMessageBox.Show(IT_string.chinonimelistino & selRow.sigla & "' - " & selRow.descrizione, IT_string.lingua, MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes) Then

                ' Deletes the persistent object, then removes it from the bound collection so the
                ' grid drops the row.
                selRow.Delete()
                Me.Systems.Remove(selRow)

            End If
        End If

    End Sub

    Private Sub ActionModificaTablella() Handles TopPanel.ThirdButtonClicked

        'Seleziono la riga
        Dim selRow As tgSistema
        selRow = ViewHelpers.GetFocusedRow(Of tgSistema)(Me.GridView)

        Dim singola As tgSistema = selRow

        If (singola Is Nothing) Then
            DevExpress.XtraEditors.XtraMessageBox.Show(IT_string.msgnochangeselect, IT_string.msgnochange, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' Assigned before the dialog opens so SaveEntity commits through this unit of work instead
        ' of opening a nested one.
        sessioneWindow = New UnitOfWork()


        'REPERISCO IL DOMINIO
        Dim sing As tgSistema = DirectCast(sessioneWindow.GetObjectByKey(Of tgSistema)(singola.gid), tgSistema)

        If (sing Is Nothing) Then
            sessioneWindow.Dispose()
            sessioneWindow = Nothing
            Exit Sub
        End If

        Dim HD As New SystemEditForm(sing, AddressOf SaveEntity)
        Dim ris As DialogResult


        Try
            ris = HD.ShowDialog()
            If (ris = Windows.Forms.DialogResult.OK) Then
                Try
                    ' Reload brings the values committed by SaveEntity into the grid's collection.
                    Me.Systems.Reload()
                Catch ex As Exception
                    Dim exc As New ErrorReporter("Errore ricaricamento dati aggiunti!", ex, Me.Name)
                    exc.ShowErrorDialog(True)
                End Try
            End If
        Finally
            HD.Dispose()
            ' SaveEntity sets the field to Nothing after a successful save, so this check disposes
            ' only a session still open after cancel or failure.
            If sessioneWindow IsNot Nothing Then
                sessioneWindow.Dispose()
                sessioneWindow = Nothing
            End If
        End Try

    End Sub


    Private Sub ActionSetCriteriFiltro() Handles TopPanel.FlyoutConfirmed

        Dim ff As New FilterDialog

        Try
            ff.SetGridControl(Me.GridControl)

            ' The dialog starts from the grid's current filter so the user edits it rather than
            ' starting over.
            ff.FilterControl.FilterCriteria = Me.GridView.ActiveFilterCriteria

            If (ff.ShowDialog(Startup.GetMainForm()) = Windows.Forms.DialogResult.OK) Then

                If (Me.editable) Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(IT_string.searchmodeactive, IT_string.nuovoin, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    Me.GridView.ActiveFilterCriteria = ff.FilterControl.FilterCriteria

                End If
            End If

        Finally
            ff.Dispose()
        End Try


    End Sub

    Private Sub ActionTogliModificheGridLayut(ByVal pCheck As Boolean) Handles TopPanel.CheckedChanged

        ' The grid becomes read-only while the panel check is on.
        Me.GridView.OptionsBehavior.ReadOnly = pCheck

    End Sub

    ''' <summary>
    ''' Runs when the grid's customization form closes; the layout is saved only for an allowed
    ''' state with an unexpired clock, otherwise a message is shown.
    ''' </summary>
    Private Sub overDef(sender As Object, e As EventArgs)

        Dim anag As LicenseStatus = LicenseStatus.nessuna
        Try
            anag = LicenseService.DaConfigurazione(20UI, 14UI, True, False)
        Catch ex As Exception
        End Try

        If (AppPaths.IsStateAllowed(anag)) Then
            If (AppPaths.IsClockExpired()) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358723074), ResourceStringResolver.GetString(358722985), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
        Else
            DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358722944), ResourceStringResolver.GetString(358722985), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If


        ' The layout goes to a registry key whose name AppPaths.BuildTitle builds from the fixed
        ' grid name.
        Me.GridView.SaveLayoutToRegistry(AppPaths.BuildTitle("griglia_gestione_listini_file_registro"))

        ' The handler is removed only after a save. On the early exits above it stays attached until
        ' the next customisation detaches and attaches it again.
        RemoveHandler Me.GridView.HideCustomizationForm, AddressOf overDef

    End Sub

    Private Sub defaultGridLayutReset() Handles TopPanel.FlyoutCancelled

        Me.GridView.ShowCustomization()

        ' Removing before adding keeps exactly one subscription, even if an earlier early exit in
        ' overDef left the handler attached.
        RemoveHandler Me.GridView.HideCustomizationForm, AddressOf overDef
        AddHandler Me.GridView.HideCustomizationForm, AddressOf overDef

    End Sub

    Private Sub GridView1_RowUpdated(ByVal sender As Object, ByVal e As RowObjectEventArgs) Handles GridView.RowUpdated

        ' Inline grid edits are stamped and saved directly on the row object, without SaveEntity.
        Dim singArticolo As tgSistema = DirectCast(e.Row, tgSistema)
        singArticolo.dataUltimaModifica = Date.Now

        singArticolo.Save()

    End Sub

    Private Sub startStampaOperation() Handles TopPanel.FlyoutReset

        ' Print preview opens only when the printing components are available; otherwise nothing
        ' happens.
        If (Me.GridControl.IsPrintingAvailable) Then

            Me.GridControl.ShowRibbonPrintPreview()

        End If
    End Sub


    Private Sub estrazioneInventarioSottoMenu() Handles TopPanel.SixthButtonClicked

        Dim selRow As tgSistema
        selRow = ViewHelpers.GetFocusedRow(Of tgSistema)(Me.GridView)

        If (selRow Is Nothing) Then
            DevExpress.XtraEditors.XtraMessageBox.Show(IT_string.selectrowdel, IT_string.operfail, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' The log window opens before the sync so its result message has somewhere to appear.
        Startup.ShowLogWindow()

        Try
            WebCatalogSync.SyncWithWebCatalog(selRow)
            ' After the sync the record is reloaded from its session to pick up changed values; a
            ' failure is sent as a report instead of shown in a dialog.
            selRow.Session.Reload(selRow)

            Startup.WriteLogWithResult(IT_string.inventcomplfin, clsWLog.LogLevel.successo)
        Catch ex As Exception
            Dim exc As New ErrorReporter("Errore ricaricamento dati su classificazione down!", ex, Me.Name)
            exc.SendReport()
        End Try


    End Sub


End Class
