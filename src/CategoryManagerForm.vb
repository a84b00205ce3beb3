' Manages the list of web categories shown in a grid: adding, editing, deleting, filtering,
' printing and syncing a single category. A license check in the constructor decides whether the
' grid is read-only. The same read-only state also gates filter changes and saving the column
' layout. The add and edit dialogs receive SaveEntity as their save callback, and the shared uoW
' field carries the unit of work from the handler that opens the dialog into that callback. Each
' handler disposes and clears the field once the dialog closes.
Imports CALTEVEX.COM.dati
Imports DevExpress.Xpo
Imports DevExpress.XtraGrid.Views.Grid

Partial Public NotInheritable Class CategoryManagerForm
    ''' <summary>
    ''' Kept for reference after construction; only the constructor assigns it.
    ''' </summary>
    Private pLicenseStatus As LicenseStatus = LicenseStatus.Invalid
    ''' <summary>
    ''' Starts True, so the form stays read-only unless the license is allowed and the clock has not
    ''' expired.
    ''' </summary>
    Private pIsReadOnly As Boolean = True
    ''' <summary>
    ''' Set by EditCategory before its dialog opens, or lazily by SaveEntity during an add; Nothing
    ''' when no dialog is open.
    ''' </summary>
    Private uoW As UnitOfWork = Nothing

    Public Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()
        _layoutKey = "359004738-{E13AD334-615F-473F-832F-7425ACCA7D93}"
        TopPanel.BindGridClient(GridControl)

        ' A failed license call counts as Invalid, which leaves pIsReadOnly at its initial True.
        Dim stato As LicenseStatus = LicenseStatus.Invalid
        Try
            stato = LicenseService.CheckLicense(20UI, 14UI, True, False)
        Catch ex As Exception
            stato = LicenseStatus.Invalid
        End Try
        pLicenseStatus = stato

        If AppPaths.IsStateAllowed(stato) Then
            If Not AppPaths.IsClockExpired() Then
                pIsReadOnly = False
            Else
                pIsReadOnly = True
            End If
        End If

        ' Runs after the license check so the grid view is configured with the final read-only
        ' flag.
        ConfigureGridView(MainView, pIsReadOnly)
        TopPanel.SetSixthButtonItemVisible(True)

    End Sub

    Protected Friend Overrides Sub onActivate()
        ' Dropping the identity map makes Reload fetch fresh objects from the store rather than
        ' the session's cached instances, so changes committed by other units of work appear.
        DataSession.DropIdentityMap()
        Categories.Reload()
    End Sub


#Region "edit"


    ''' <summary>
    ''' Passed to the edit form as its save callback. It commits through uoW if EditCategory set
    ''' one, otherwise through a new nested unit of work. isValid stays False on any failure.
    ''' </summary>
    Friend Sub SaveEntity(ByRef x As BASE_ALL, ByRef isValid As Boolean)
        ' Reset first so every early exit through the Catch reports failure.
        isValid = False

        If uoW Is Nothing Then
            uoW = Categories.Session.BeginNestedUnitOfWork
        End If

        Dim isNew As Boolean

        Try
            ' An empty gid marks a category not yet saved; it gets a new key, a creation date and,
            ' if blank, a slug derived from its description.
            If x.gid = Guid.Empty Then
                x.gid = Guid.NewGuid
                x.dataCreazione = Date.Now
                Dim c As categoriaWeb = CType(x, categoriaWeb)
                If String.IsNullOrWhiteSpace(c.slug) Then c.slug = DateFormatter.GetSlug(c.descrizione)
                isNew = True
            End If

            x.dataUltimaModifica = Date.Now

            x.Save()

            uoW.CommitChanges()
            isValid = True

        Catch ex As Exception
            If isNew Then
                ' Restores the empty key so a retry from the still-open dialog takes the
                ' new-object path again and gets a fresh gid and creation date.
                x.gid = Guid.Empty
            End If
            isValid = False
            Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358649031), ex, ResourceStringResolver.GetString(358634157))
            reporter.ShowErrorDialog(True)
        Finally
            ' Clears uoW only after a successful commit, so a retry from the open dialog reuses it.
            If isValid Then
                uoW.Dispose()
                uoW = Nothing
            End If
        End Try


    End Sub

    Private Sub AddCategory() Handles TopPanel.FirstButtonClicked

        ' Created in the grid's session; on save SaveEntity starts a nested unit of work from the
        ' collection's session because uoW is still Nothing here.
        Dim x As New categoriaWeb(DataSession)
        Using s As New CategoryEditForm2(x, AddressOf SaveEntity)
            If s.ShowDialog = Windows.Forms.DialogResult.OK Then
                Try
                    ' Saves again in the grid's session after the dialog confirmed, then adds the
                    ' object to the collection and reloads it.
                    x.Save()
                    Categories.Add(x)
                    Categories.Reload()
                Catch ex As Exception
                    Dim err As New ErrorReporter(ResourceStringResolver.GetString(358649031), ex, ResourceStringResolver.GetString(358634157))
                    err.ShowErrorDialog(True)
                End Try
            End If
        End Using
        ' Disposes a unit of work left behind when the dialog closed after a failed save, since
        ' SaveEntity only clears it on success.
        If uoW IsNot Nothing Then
            uoW.Dispose()
            uoW = Nothing
        End If


    End Sub

    Private Sub EditCategory() Handles TopPanel.ThirdButtonClicked

        Dim et As categoriaWeb = ViewHelpers.GetFocusedRow(Of categoriaWeb)(MainView)

        If et Is Nothing Then
            DevExpress.XtraEditors.XtraMessageBox.Show("Selezionare una pagina da modificare.", "Modifica", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Information)
            Exit Sub
        End If

        ' Edits work on a separate copy loaded by key, so the grid's object stays unchanged until
        ' the commit in SaveEntity and the Reload below.
        uoW = New UnitOfWork
        Dim x As categoriaWeb = uoW.GetObjectByKey(Of categoriaWeb)(et.gid)


        Using s As New CategoryEditForm2(x, AddressOf SaveEntity)
            If s.ShowDialog = Windows.Forms.DialogResult.OK Then
                Try
                    ' Reload refreshes the grid with the values committed through the edit's unit
                    ' of work.
                    Categories.Reload()
                Catch ex As Exception
                    Dim err As New ErrorReporter(ResourceStringResolver.GetString(358649031), ex, ResourceStringResolver.GetString(358634157))
                    err.ShowErrorDialog(True)
                End Try
            End If
        End Using
        If uoW IsNot Nothing Then
            uoW.Dispose()
            uoW = Nothing
        End If


    End Sub

    Private Sub DeleteCategory() Handles TopPanel.FourthButtonClicked
        Dim et As categoriaWeb = ViewHelpers.GetFocusedRow(Of categoriaWeb)(MainView)

        ' An empty selection exits silently, unlike EditCategory, which shows a message.
        If et Is Nothing Then Exit Sub

        If MessageBox.Show(String.Format("Si vuole davvero eliminare il gruppo '{0}'?", et.descrizione), "Conferma", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Try
                ' Deletes the object held by the grid's session directly, with no separate unit of
                ' work.
                et.Delete()
                Categories.Reload()
            Catch ex As Exception
                Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358661337), ex, ResourceStringResolver.GetString(358634157))
                reporter.ShowErrorDialog(True)
            End Try
        End If
    End Sub

    Private Sub ShowFilterDialog() Handles TopPanel.FlyoutConfirmed
        Dim f As New FilterDialog()

        Try
            f.SetGridControl(GridControl)
            ' Preloads the dialog with the active filter so the user edits it rather than starting
            ' empty.
            f.FilterControl.FilterCriteria = MainView.ActiveFilterCriteria
            If f.ShowDialog(Startup.GetMainForm()) = Windows.Forms.DialogResult.OK Then
                ' In read-only mode the chosen filter is discarded and only a notice is shown.
                If pIsReadOnly Then
                    DevExpress.XtraEditors.XtraMessageBox.Show("Impostazione bloccata dagli amministratori di sistema", "Errore", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Information)
                Else
                    MainView.ActiveFilterCriteria = f.FilterControl.FilterCriteria
                End If
            End If
        Finally
            f.Dispose()
        End Try

    End Sub

    Private Sub SetGridReadOnly(ByVal v As Boolean) Handles TopPanel.CheckedChanged
        MainView.OptionsBehavior.ReadOnly = v
    End Sub

    Private Sub SaveGridLayoutOnHide(ByVal s As Object, ByVal e As EventArgs)
        ' Stays Invalid if the check throws, which leads to the not-allowed message below.
        Dim stato As LicenseStatus = LicenseStatus.Invalid

        Try
            stato = LicenseService.CheckLicense(20UI, 14UI, True, False)
        Catch ex As Exception
        End Try

        ' The license is checked again when the customization form closes; if it is not allowed or
        ' the clock has expired, the layout is not saved and the handler stays attached.
        If AppPaths.IsStateAllowed(stato) Then
            If AppPaths.IsClockExpired() Then
                MessageBox.Show(ResourceStringResolver.GetString(358723074), "Visualizza", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
        Else
            MessageBox.Show(ResourceStringResolver.GetString(358722944), "Visualizza", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        MainView.SaveLayoutToRegistry(AppPaths.BuildTitle(_layoutKey))
        ' Detached after a save, so closing a customization form later saves only if
        ' ShowColumnCustomization attaches the handler again.
        RemoveHandler MainView.HideCustomizationForm, AddressOf SaveGridLayoutOnHide
    End Sub


    Private Sub ShowColumnCustomization() Handles TopPanel.FlyoutCancelled
        MainView.ShowCustomization()
        ' Attached after the form opens, so closing it triggers SaveGridLayoutOnHide.
        RemoveHandler MainView.HideCustomizationForm, AddressOf SaveGridLayoutOnHide
        AddHandler MainView.HideCustomizationForm, AddressOf SaveGridLayoutOnHide
    End Sub

    Private Sub on_grv_updRow(s As Object, e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles MainView.RowUpdated
        Dim row As categoriaWeb = e.Row
        ' Inline grid edits stamp the modification date and save the row object in its own
        ' session.
        row.dataUltimaModifica = Date.Now
        row.Save()

    End Sub

    Private Sub ShowPrintPreview() Handles TopPanel.FlyoutReset
        ' Print preview is shown only when the grid reports printing is available.
        If GridControl.IsPrintingAvailable Then
            GridControl.ShowRibbonPrintPreview()
        End If
    End Sub

    Private Sub SyncCategory() Handles TopPanel.SixthButtonClicked
        Dim et As categoriaWeb = ViewHelpers.GetFocusedRow(Of categoriaWeb)(MainView)
        Dim dettagli As String = String.Empty

        If et Is Nothing Then
            DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(359004498), ResourceStringResolver.GetString(359004329), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
        Else
            ' The log window opens before the sync so entries written during it are visible.
            Startup.ShowLogWindow()
            Try
                Dim risultato As clsRisultatoECCategory = CType(WebCategorySync.SyncWebCategory(et), clsRisultatoECCategory)
            Catch ex As Exception
                ' Sync failures are sent as a report, with no dialog, and also written to the log
                ' as an error entry.
                Dim err As New ErrorReporter(ResourceStringResolver.GetString(358717092), ex, ResourceStringResolver.GetString(358731988))
                err.SetDetails(dettagli)
                err.SendReport()
                Startup.WriteLogWithResult(ResourceStringResolver.GetString(359004403), clsWLog.LogLevel.Error)
            End Try
        End If
    End Sub


#End Region
End Class
