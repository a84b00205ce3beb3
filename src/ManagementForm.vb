' Shows a read-only grid of customer records filtered by a criteria string, and opens the focused
' record in an edit dialog. The constructor asks LicenseService.eao for a status and sets pino,
' which decides whether the saved registry layout and the filter editor are enabled.
' OnHideCustomizationForm repeats the same check before saving a layout. VisualizzaDettaglio opens
' a fresh UnitOfWork in the shared uow field, hands SaveRecord to the dialog, and rolls back and
' clears uow when the dialog is not confirmed; SaveRecord releases uow only after a successful
' commit.
Imports CALTEVEX.COM.dati
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo.DB.Exceptions
Imports DevExpress.Data.Filtering

Public NotInheritable Class ManagementForm


    ''' <summary>
    ''' Starts as NoAccess, so a failing license lookup leaves the form in its most limited state.
    ''' </summary>
    Private ReadOnly java As LicenseStatus = LicenseStatus.NoAccess
    ''' <summary>
    ''' True means restricted: no restored layout and no filter editor. It becomes False only when
    ''' the status is allowed and the clock check is not expired.
    ''' </summary>
    Private ReadOnly pino As Boolean = True
    ''' <summary>
    ''' Shared by VisualizzaDettaglio, which opens it, and SaveRecord, which commits and releases
    ''' it; Nothing means no edit is in progress.
    ''' </summary>
    Private uow As DevExpress.Xpo.UnitOfWork = Nothing

    Sub New()
        MyBase.New()

        ' This call is required by the Windows Form Designer.
        Me.InitializeComponent()

        ' The same resource string is parsed again as Criteria in ReloadCustomers, so the first
        ' load and later reloads apply the same filter.
        CustomersSource.Filter = CriteriaOperator.Parse(ResourceStringResolver.GetString(358991091))
        Me._layoutKey = ResourceStringResolver.GetString(358991085)

        ' scegli la versione
        Try
            ' Any exception from the license lookup is treated as NoAccess.
            java = LicenseService.eao(20UI, 14UI, True, False)
        Catch

            java = LicenseStatus.NoAccess
        End Try

        ' When the status is not allowed, pino keeps its initial True.
        If AppPaths.IsStateAllowed(java) Then
            If Not AppPaths.IsClockExpired() Then
                pino = False
            Else
                pino = True
            End If
        End If

        If pino Then
            GridView.OptionsFilter.AllowFilterEditor = False
        End If

        CustomersSource.LoadingEnabled = True

        ' Passing pino as restricted applies the license outcome to the grid.
        ConfigureGridView(GridView, pino)

    End Sub

    Protected Friend Overrides Sub ConfigureGridView(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView, ByVal restricted As Boolean)
        ' AtSetFieldsReadOnly can change this later from the top panel.
        view.OptionsBehavior.ReadOnly = True
        If Not restricted Then
            ' Restores from the same key that OnHideCustomizationForm saves to, so a layout the
            ' user saved comes back on the next open.
            view.RestoreLayoutFromRegistry(AppPaths.BuildTitle(Me._layoutKey))
            view.OptionsFilter.AllowFilterEditor = True
        Else
            view.OptionsFilter.AllowFilterEditor = False
        End If
        ' Cleared after the restore so that a filter stored in the saved layout does not hide rows
        ' on open.
        view.ActiveFilterCriteria = Nothing
        view.FindFilterText = String.Empty
        view.OptionsView.RowAutoHeight = True
        ' The key column stays hidden and out of the customization form and expression editor,
        ' even when a restored layout would show it.
        view.Columns("gid").Visible = False
        view.Columns("gid").OptionsColumn.ShowInCustomizationForm = False
        view.Columns("gid").OptionsColumn.ShowInExpressionEditor = False
        view.OptionsDetail.EnableMasterViewMode = False
    End Sub

    Protected Friend Overrides Sub onActivate()
        Try
            ' This BeginUpdate and the nested one in ReloadCustomers are each paired with an
            ' EndUpdate in a Finally, so the grid repaints once at the end, even on error.
            GridView.BeginUpdate()
            ' Dropping the identity map makes the reload read current database values instead of
            ' cached objects.
            DataSession.DropIdentityMap()
            ReloadCustomers()
        Catch ex As Exception
            Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358733807), ex, ResourceStringResolver.GetString(358634157))
            reporter.ShowErrorDialog(True)
        Finally
            GridView.EndUpdate()
        End Try
    End Sub

    Private Sub ReloadCustomers()
        Try
            GridView.BeginUpdate()
            CustomersSource.Criteria = CriteriaOperator.Parse(ResourceStringResolver.GetString(358991091))
            CustomersSource.Reload()
        Finally
            GridView.EndUpdate()
        End Try
    End Sub

    ''' <summary>
    ''' salva l'oggetto modificato nella dialog
    ''' </summary>
    ''' <param name="record">oggetto da modificare. Viene passato per riferimento, e se le modifiche
    ''' sono confermate viene aggiornato</param>
    ''' <param name="isOk">che riporta l'esito del salvataggio</param>
    Friend Sub SaveRecord(ByRef record As BASE_ALL, ByRef isOk As Boolean)
        ' Starts as False, so every early return or exception reports failure to the caller.
        isOk = False

        ' Reuses the unit of work opened by VisualizzaDettaglio or left open by a failed save; a
        ' nested one is begun from DataSession only when none exists.
        If uow Is Nothing Then uow = DataSession.BeginNestedUnitOfWork()

        Dim autocommit As Boolean

        Try
            ' A record with an empty gid is not saved; uow stays open for the dialog to save again
            ' or roll back.
            If Not record.gid <> System.Guid.Empty Then
                XtraMessageBox.Show("Non riesco a leggere l'ID dell'oggetto da modificare", "Impossibile leggere i dati sull'oggetto", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If
            ' marco l'ultima modifica
            record.dataUltimaModifica = Date.Now

            record.Save()

            ' A unique-key clash in the commit surfaces as ConstraintViolationException and is
            ' caught below.
            uow.CommitChanges()

            isOk = True

        Catch excException As ConstraintViolationException
            ' isOk stays False here, so uow is kept open for another attempt or a rollback.
            XtraMessageBox.Show("Nel sistema è già presente un altro oggetto con gli stessi parametri di identificazione univoca.", "Impossibile salvare", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Catch ex As Exception
            If autocommit Then
                record.gid = System.Guid.Empty
            End If
            isOk = False
            Dim reporter As New ErrorReporter("Si è verificato un errore durante il salvataggio dei dati.", ex, ResourceStringResolver.GetString(358634157))
            reporter.ShowErrorDialog(True)
        Finally
            ' The unit of work is released here only after a successful save; after a failure it
            ' stays open so the record can be saved again or rolled back on cancel.
            If isOk Then
                uow.Dispose()
                uow = Nothing
            End If
        End Try
    End Sub

    Private Sub AddObject() Handles TopPanel.FirstButtonClicked
        ' Adding records is not offered here; the button only shows a message.
        XtraMessageBox.Show(ResourceStringResolver.GetString(358990908), ResourceStringResolver.GetString(358990931), MessageBoxButtons.OK, MessageBoxIcon.Error)

    End Sub

    Private Sub VisualizzaDettaglio() Handles TopPanel.ThirdButtonClicked
        ' Nothing when no row is focused.
        Dim tmp As cliente = ViewHelpers.GetFocusedRow(Of cliente)(GridView)

        If tmp Is Nothing Then
            XtraMessageBox.Show("Nessun oggetto selezionato.", "Occorre selezionare un oggetto", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If


        ' A new unit of work replaces any earlier one, and the dialog edits a copy loaded by key
        ' rather than the grid's object; changes reach the database only through SaveRecord's
        ' commit.
        uow = New DevExpress.Xpo.UnitOfWork()
        Dim obj = uow.GetObjectByKey(Of cliente)(tmp.gid)

        Using f = New ClientEditForm(obj, AddressOf SaveRecord)
            If (f.ShowDialog() = DialogResult.OK) Then

                Try
                    ' Reloading shows the committed changes in the grid.
                    CustomersSource.Reload()
                Catch exX As Exception
                    Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358733807), exX, ResourceStringResolver.GetString(358634157))
                    reporter.ShowErrorDialog(True)
                End Try
            Else

                ' uow is Nothing if SaveRecord already committed and released it.
                If uow IsNot Nothing Then
                    uow.RollbackTransaction()
                    uow.Dispose()
                    uow = Nothing
                End If
            End If
        End Using ' ClientEditForm
    End Sub

    Private Sub ShowNotAllowedMessage() Handles TopPanel.FourthButtonClicked
        XtraMessageBox.Show(ResourceStringResolver.GetString(358990922), ResourceStringResolver.GetString(358990931), MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    Private Sub AtSetFieldsReadOnly(ByVal value As Boolean) Handles TopPanel.CheckedChanged

        GridView.OptionsBehavior.ReadOnly = value

    End Sub

    Private Sub OnHideCustomizationForm(ByVal sender As Object, ByVal e As EventArgs)
        ' Unsubscribes first, so the handler runs once for each ShowColumnCustomization call,
        ' which subscribes it again.
        RemoveHandler GridView.HideCustomizationForm, AddressOf OnHideCustomizationForm

        Dim status As LicenseStatus = LicenseStatus.NoAccess
        Try
            status = LicenseService.eao(20UI, 14UI, True, False)
        Catch ex As Exception
        End Try

        ' The layout is saved only when the status is allowed and the clock check is not expired;
        ' otherwise a message is shown and nothing is written.
        If AppPaths.IsStateAllowed(status) Then
            If AppPaths.IsClockExpired() Then
                MessageBox.Show(ResourceStringResolver.GetString(358723074), ResourceStringResolver.GetString(358722985), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            End If
        Else
            MessageBox.Show(ResourceStringResolver.GetString(358722944), ResourceStringResolver.GetString(358722985), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If

        GridView.SaveLayoutToRegistry(AppPaths.BuildTitle(Me._layoutKey))
    End Sub

    Private Sub ShowColumnCustomization() Handles TopPanel.FlyoutCancelled
        GridView.ShowCustomization()
        AddHandler GridView.HideCustomizationForm, AddressOf OnHideCustomizationForm
    End Sub

    Private Sub GridView1_RowUpdated(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GridView.RowUpdated
        ' The row is cast directly, so every grid row must be a cliente.
        Dim cliente As cliente = CType(e.Row, cliente)
        ' Stamps the change time the same way SaveRecord does.
        cliente.dataUltimaModifica = Date.Now
        cliente.Save()
    End Sub

    Private Sub PrintPreviewButtonHandler() Handles TopPanel.FlyoutReset
        ' The preview opens only when printing is available.
        If GridControl.IsPrintingAvailable Then

            GridControl.ShowRibbonPrintPreview()
        End If
    End Sub
End Class ' ManagementForm
