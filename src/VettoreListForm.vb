' Hosts a grid of vettore records whose add, edit, delete, filter, layout and print actions are
' wired to TopPanel events. A license status read in the constructor sets enabledChecks, which
' limits how many rows the collection returns and blocks filtering; on Load the license also
' decides whether the first TopPanel button (add) stays enabled. VettoreEditForm calls back
' SaveRecord, and EditVettore and SaveRecord share the uow field, so the unit of work opened for
' an edit is committed, rolled back or disposed by whichever side finishes it. Cell and row edits
' made in the grid are stamped and saved at once. The grid layout is written to the registry when
' the customization form closes, and only under a valid, unexpired license.
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB.Exceptions
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports CALTEVEX.COM.dati
Imports DevExpress.XtraGrid.Views.Grid

Public NotInheritable Class VettoreListForm
    Inherits PageHostControl

    ''' <summary>
    ''' Unit of work shared by EditVettore and SaveRecord. It is Nothing when no edit is pending,
    ''' which tells SaveRecord to open its own nested one.
    ''' </summary>
    Private uow As UnitOfWork = Nothing
    Private ReadOnly baseLicense As LicenseStatus = LicenseStatus.NotValidated
    ''' <summary>
    ''' Starts True and becomes False only when the license state is allowed and the clock has not
    ''' expired, so any failed or refused check leaves the restrictions on.
    ''' </summary>
    Private ReadOnly enabledChecks As Boolean = True

    Public Sub New()
        MyBase.New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        _layoutKey = ResourceStringResolver.GetString(359032077)

        Try
            ' Any exception from the license lookup is treated as NotValidated, which keeps
            ' enabledChecks True.
            baseLicense = LicenseService.GetBaseFeaturesLicense(20, 14, True, False)
        Catch
            baseLicense = LicenseStatus.NotValidated
        End Try
        If AppPaths.IsStateAllowed(baseLicense) Then
            If Not AppPaths.IsClockExpired() Then
                enabledChecks = False
            Else
                enabledChecks = True
            End If
        End If
        If enabledChecks Then
            ' With checks on, the first load returns one row and the filter editor is hidden;
            ' ReloadData later raises the cap to 3.
            VettoriCollection.TopReturnedObjects = 1
            GridView1.OptionsFilter.AllowFilterEditor = False
        End If
        VettoriCollection.LoadingEnabled = True
        ConfigureGridView(GridView1, enabledChecks)
    End Sub

    Private Sub VettoreListForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Count forces the collection to load, which is why a schema exception can surface
            ' here. For example, with a valid license and a clock that has not expired, the method
            ' exits and the add button stays enabled. With an expired clock it shows a notice and
            ' then disables the button. When the state is not allowed, it disables the button
            ' silently.
            If VettoriCollection.Count >= 1 Then
                If AppPaths.IsStateAllowed(baseLicense) Then
                    If Not AppPaths.IsClockExpired() Then
                        Exit Sub
                    Else
                        XtraMessageBox.Show(ResourceStringResolver.GetString(359032188), ResourceStringResolver.GetString(358721417), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                    End If
                End If
                TopPanel.DisableFirstButton()
            End If
        Catch ex As SchemaCorrectionNeededException
            Dim es As New ErrorReporter(String.Empty, ex, ResourceStringResolver.GetString(358634157))
            es.ShowErrorDialog(False)
        End Try
    End Sub

    ''' <summary>
    ''' BeginUpdate here wraps the one in ReloadData, so the grid repaints once, after the outer
    ''' EndUpdate.
    ''' </summary>
    Protected Friend Overrides Sub onActivate()
        Try
            GridView1.BeginUpdate()
            ' Dropping the identity map makes the reload fetch current values instead of reusing
            ' cached objects. Errors are reported, and the Finally still balances BeginUpdate.
            GetDataSession().DropIdentityMap()
            ReloadData()
        Catch ex As Exception
            Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358996577), ex, ResourceStringResolver.GetString(358634157))
            reporter.ShowErrorDialog(False)
        Finally
            GridView1.EndUpdate()
        End Try
    End Sub

    Private Sub ReloadData()
        If enabledChecks Then
            ' Each reload with checks on caps the collection at three rows, replacing the single
            ' row set in the constructor.
            VettoriCollection.TopReturnedObjects = 3
        End If
        Try
            GridView1.BeginUpdate()
            VettoriCollection.Reload()
            ' The second collection is reloaded as well, so lookup data added elsewhere shows up
            ' in the grid.
            NazioniCollection.Reload()
        Finally
            GridView1.EndUpdate()
        End Try
    End Sub

    ''' <summary>
    ''' Called back by the edit form. It reuses the unit of work opened by EditVettore, or else
    ''' opens a nested one. The Finally disposes and clears a nested one always, EditVettore's only
    ''' after a commit, so a retry saves the same object and a cancel rolls it back.
    ''' </summary>
    Friend Sub SaveRecord(ByRef b As BASE_ALL, ByRef changed As Boolean)
        changed = False
        ' Records whether this call created uow, since only a uow created here is disposed on
        ' failure.
        Dim uowLocale As Boolean = uow Is Nothing
        If uow Is Nothing Then
            uow = GetDataSession().BeginNestedUnitOfWork()
        End If
        Dim isNew As Boolean
        Try
            ' An empty gid marks a record that was never saved, so it gets a new key and a
            ' creation time; every save refreshes the modification time.
            If b.gid = Guid.Empty Then
                b.gid = Guid.NewGuid
                b.dataCreazione = DateTime.Now
                isNew = True
            End If
            b.dataUltimaModifica = DateTime.Now
            b.Save()
            uow.CommitChanges()
            changed = True
        Catch ex As ConstraintViolationException
            XtraMessageBox.Show(ResourceStringResolver.GetString(358996722), ResourceStringResolver.GetString(358649061), MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Clearing the key again lets a retry from the edit form take the new-record path,
            ' with a fresh gid and creation time.
            If isNew Then
                b.gid = Guid.Empty
            End If
        Catch ex As Exception
            Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358733807), ex, ResourceStringResolver.GetString(358634157))
            reporter.ShowErrorDialog(False)
            If isNew Then
                b.gid = Guid.Empty
            End If
            changed = False
        Finally
            If changed OrElse uowLocale Then
                uow.Dispose()
                uow = Nothing
            End If
        End Try
    End Sub

    Private Sub AddVettore() Handles TopPanel.FirstButtonClicked
        ' The new object lives in the shared data session rather than in uow, so the grid
        ' collection can take it directly after the dialog closes.
        Dim o As New vettore(GetDataSession())
        Dim ef As New VettoreEditForm(o, AddressOf SaveRecord)
        Try
            If ef.ShowDialog(Startup.GetMainForm()) = DialogResult.OK Then
                Try
                    o.Save()
                    VettoriCollection.Add(o)
                    VettoriCollection.Reload()
                    ' When a country was added from the dialog, the identity map is dropped so
                    ' both collections reload that country from the store.
                    If ef.WasCountryAdded() Then
                        GetDataSession().DropIdentityMap()
                        ReloadData()
                    End If
                Catch ex As Exception
                    Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(359031950), ex, ResourceStringResolver.GetString(358634157))
                    reporter.ShowErrorDialog(False)
                End Try
            End If
        Finally
            ef.Dispose()
        End Try
    End Sub

    Private Sub EditVettore() Handles TopPanel.ThirdButtonClicked

        Dim p As vettore = ViewHelpers.GetFocusedRow(Of vettore)(GridView1)
        If p Is Nothing Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358734557), ResourceStringResolver.GetString(358734396), MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
            Exit Sub
        End If

        ' Loading the focused row by its gid into a separate unit of work keeps the grid's object
        ' unchanged until SaveRecord commits.
        uow = New UnitOfWork
        Dim o As vettore = uow.GetObjectByKey(Of vettore)(p.gid)

        Dim ef As New VettoreEditForm(o, AddressOf SaveRecord)
        Try
            If ef.ShowDialog = DialogResult.OK Then
                Try
                    VettoriCollection.Reload()
                    If ef.WasCountryAdded() Then
                        GetDataSession().DropIdentityMap()
                        ReloadData()
                    End If
                Catch ex As Exception
                    Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358996577), ex, ResourceStringResolver.GetString(358634157))
                    reporter.ShowErrorDialog(False)
                End Try
            Else
                ' On cancel SaveRecord may already have disposed and cleared uow after a commit,
                ' so it is checked before the rollback.
                If uow IsNot Nothing Then
                    uow.RollbackTransaction()
                    uow.Dispose()
                    uow = Nothing
                End If
            End If
        Finally
            ef.Dispose()
        End Try
    End Sub

    Private Sub DeleteVettore() Handles TopPanel.FourthButtonClicked
        Dim o As vettore = ViewHelpers.GetFocusedRow(Of vettore)(GridView1)
        ' With no focused row the delete does nothing and shows no message.
        If o Is Nothing Then
            Exit Sub
        End If
        ' The confirmation text is formatted with the record's descrizione; the record is deleted
        ' only on Yes, and then the collection is reloaded.
        If XtraMessageBox.Show(String.Format(ResourceStringResolver.GetString(358996545), o.descrizione), ResourceStringResolver.GetString(358996394), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            o.Delete()
            VettoriCollection.Remove(o)
            VettoriCollection.Reload()
        End If
    End Sub

    Private Sub ApplyFilter() Handles TopPanel.FlyoutConfirmed
        Dim o As New FilterDialog
        Try
            o.SetGridControl(GridControl1)
            ' The dialog starts from the grid's current filter so that the user can edit it rather
            ' than rebuild it.
            o.GetFilterControl().FilterCriteria = GridView1.ActiveFilterCriteria
            If o.ShowDialog(Startup.GetMainForm()) = DialogResult.OK Then
                ' While checks are on, the criteria chosen in the dialog are discarded and the
                ' grid keeps its current filter.
                If enabledChecks Then
                    Exit Sub
                Else
                    If enabledChecks Then
                        XtraMessageBox.Show(ResourceStringResolver.GetString(358733952), ResourceStringResolver.GetString(358637498), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        GridView1.ActiveFilterCriteria = o.GetFilterControl().FilterCriteria
                    End If
                End If
            End If
        Finally
            o.Dispose()
        End Try
    End Sub

    Private Sub SetReadOnly(ByVal state As Boolean) Handles TopPanel.CheckedChanged
        GridView1.OptionsBehavior.ReadOnly = state
    End Sub

    Private Sub OnCustomizationFormHidden(ByVal sender As Object, ByVal e As EventArgs)
        Dim baseLicense1 As LicenseStatus = LicenseStatus.NotValidated
        Try
            ' The license is read again each time the form hides, and a failure leaves
            ' NotValidated, which falls into the refusal branch below.
            baseLicense1 = LicenseService.GetBaseFeaturesLicense(20, 14, True, False)
        Catch
        End Try
        If AppPaths.IsStateAllowed(baseLicense1) Then
            If AppPaths.IsClockExpired() Then
                MessageBox.Show(ResourceStringResolver.GetString(358723074), ResourceStringResolver.GetString(358722985), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                Return
            End If
        Else
            MessageBox.Show(ResourceStringResolver.GetString(358722944), ResourceStringResolver.GetString(358722985), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Return
        End If
        GridView1.SaveLayoutToRegistry(AppPaths.BuildTitle(_layoutKey))
        ' The handler is removed only after a successful save. On an early return it stays
        ' attached until ShowCustomization detaches and attaches it again.
        RemoveHandler GridView1.HideCustomizationForm, AddressOf OnCustomizationFormHidden
    End Sub

    Private Sub ShowCustomization() Handles TopPanel.FlyoutCancelled
        GridView1.ShowCustomization()
        ' Removing the handler before adding it keeps it attached only once, however often
        ' customization is opened.
        RemoveHandler GridView1.HideCustomizationForm, AddressOf OnCustomizationFormHidden
        AddHandler GridView1.HideCustomizationForm, AddressOf OnCustomizationFormHidden
    End Sub

    Private Sub GridView1_RowUpdated(ByVal sender As Object, ByVal e As RowObjectEventArgs) Handles GridView1.RowUpdated
        ' Each committed row edit stamps the modification time and saves that row at once.
        Dim ag As vettore = CType(e.Row, vettore)
        ag.dataUltimaModifica = DateTime.Now
        ag.Save()

    End Sub
    Private Sub GridView1_CellValueChanged(ByVal sender As Object, ByVal e As CellValueChangedEventArgs) Handles GridView1.CellValueChanged
        ' This takes the focused row rather than the event's row. Because RowUpdated saves too,
        ' one edit can save the same record twice.
        Dim a As vettore = ViewHelpers.GetFocusedRow(Of vettore)(GridView1)
        a.dataUltimaModifica = DateTime.Now
        a.Save()
    End Sub

    Private Sub ShowPrintPreview() Handles TopPanel.FlyoutReset
        ' The preview opens only when the grid reports printing as available; otherwise nothing
        ' happens.
        If GridControl1.IsPrintingAvailable Then
            GridControl1.ShowRibbonPrintPreview()
        End If
    End Sub


End Class
