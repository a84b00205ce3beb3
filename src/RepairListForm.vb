' Shows lab repair records in a grid where the user can add, edit, delete, filter, print and
' customize the layout. A license check in the constructor sets demo mode. Demo mode is passed to
' the grid setup and stops a chosen filter from being applied, and saving a customized layout
' repeats the check. Add and edit open RepairLabForm with SaveRecord as its save callback. They
' share _unitOfWork: edit sets it before the dialog, and both dispose and clear it afterwards,
' while add, edit, delete and page activation reload the grid collection.
Imports CALTEVEX.COM.dati
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base

Public NotInheritable Class RepairListForm
    Inherits PageHostControl

    Private _licenseStatus As LicenseStatus = LicenseStatus.Nessuno
    ''' <summary>
    ''' Starts True and turns False only when the license state is allowed and the clock is not
    ''' expired.
    ''' </summary>
    Private _isDemo As Boolean = True
    ''' <summary>
    ''' Shared by AddRecord, EditRecord and SaveRecord; while it is Nothing, SaveRecord opens a
    ''' nested unit of work on the grid's session.
    ''' </summary>
    Private _unitOfWork As DevExpress.Xpo.UnitOfWork = Nothing

    Public Sub New()
        InitializeComponent()

        ' Key for the grid layout; OnHideCustomizationForm builds the registry title from it.
        _layoutKey = ResourceStringResolver.GetString(359030632)

        Me.TopPanel.BindGridClient(_gcData)

        ' controllo licenza
        Dim licRip As LicenseStatus = LicenseStatus.Nessuno
        ' Any exception from the check counts as no license, so the form opens in demo mode
        ' instead of failing.
        Try
            licRip = LicenseService.eao(20UI, 14UI, True, False)
        Catch ex As Exception
            licRip = LicenseStatus.Nessuno
        End Try
        _licenseStatus = licRip
        ' For example, an allowed state with an expired clock keeps _isDemo True, and a state that
        ' is not allowed skips the clock check and also stays in demo.
        If AppPaths.IsStateAllowed(licRip) Then
            Dim clockExpired As Boolean
            clockExpired = AppPaths.IsClockExpired()
            If clockExpired = False Then
                _isDemo = False
            Else
                _isDemo = True
            End If
        End If

        ConfigureGridView(_gv, _isDemo)
        Me.TopPanel.SetSixthButtonItemVisible(True)
    End Sub

#Region "IForm"
    Protected Friend Overrides Sub onActivate()
        ' Dropping the identity map makes Reload fetch current values instead of reusing cached
        ' objects, so changes made elsewhere show when the page is activated again.
        Me.DataSession.DropIdentityMap()
        Me._xpcData.Reload()
    End Sub
#End Region

#Region "salvataggio"
    ''' <summary>
    ''' Called back by RepairLabForm. Uses the unit of work opened by EditRecord if one is set,
    ''' otherwise a nested one on the grid's session. Finally disposes and clears it after a successful
    ''' commit, so a retry reuses the same one; the calling dialog code releases it otherwise.
    ''' </summary>
    Friend Sub SaveRecord(ByRef record As BASE_ALL, ByRef success As Boolean)
        success = False
        If _unitOfWork Is Nothing Then
            _unitOfWork = Me._xpcData.Session.BeginNestedUnitOfWork()
        End If

        ' Nothing for a Boolean is False, so isNew is True only when this call assigned the key.
        Dim isNew As Boolean = Nothing
        Try
            ' An empty gid marks a record that was never saved; it gets its key and creation time
            ' once, while the modification time is set on every save.
            If record.gid = Guid.Empty Then
                record.gid = Guid.NewGuid
                record.dataCreazione = DateTime.Now
                isNew = True
            End If

            record.dataUltimaModifica = DateTime.Now

            record.Save()
            _unitOfWork.CommitChanges()

            success = True

        Catch ex As Exception
            ' Clears the key again so a retry from the dialog still treats the record as new and
            ' gives it a fresh key and creation time.
            If isNew Then
                record.gid = Guid.Empty
            End If
            success = False
            Dim reporter = New ErrorReporter(ResourceStringResolver.GetString(358649031), ex, ResourceStringResolver.GetString(358634157))
            reporter.ShowErrorDialog(True)
        Finally
            If success Then
                _unitOfWork.Dispose()
                _unitOfWork = Nothing
            End If
        End Try
    End Sub
#End Region
#Region "caricamento UI"
#Region "basic"
    Private Sub AddRecord() Handles TopPanel.FirstButtonClicked
        ' Created in the grid's own session, so after the dialog returns OK it is saved and added
        ' to the collection here as well.
        Dim dp As New riparazioneLaboratorio(Me.DataSession)

        Using df As New RepairLabForm(dp, AddressOf SaveRecord)
            If df.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Try
                    dp.Save()
                    Me._xpcData.Add(dp)
                    Me._xpcData.Reload()
                Catch ex As Exception
                    Dim reporter = New ErrorReporter(ResourceStringResolver.GetString(358649031), ex, ResourceStringResolver.GetString(358634157))
                    reporter.ShowErrorDialog(True)
                End Try
            End If
        End Using
        ' Releases a unit of work left by a failed or cancelled save, because SaveRecord clears it
        ' only after a successful commit.
        If Me._unitOfWork IsNot Nothing Then
            Me._unitOfWork.Dispose()
            Me._unitOfWork = Nothing
        End If
    End Sub

    Private Sub EditRecord() Handles TopPanel.ThirdButtonClicked
        Dim lSelected = ViewHelpers.GetFocusedRow(Of riparazioneLaboratorio)(_gv)
        If lSelected Is Nothing Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358734557), ResourceStringResolver.GetString(358734396), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If

        ' A separate unit of work keeps the dialog's edits apart from the grid's objects until
        ' SaveRecord commits them; the record is loaded again by its gid.
        Me._unitOfWork = New DevExpress.Xpo.UnitOfWork
        Dim rip = Me._unitOfWork.GetObjectByKey(Of riparazioneLaboratorio)(lSelected.gid)

        Using df As New RepairLabForm(rip, AddressOf SaveRecord)
            If df.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Try
                    ' Reloading shows the values committed through the separate unit of work.
                    Me._xpcData.Reload()
                Catch ex As Exception
                    Dim reporter = New ErrorReporter(ResourceStringResolver.GetString(358649031), ex, ResourceStringResolver.GetString(358634157))
                    reporter.ShowErrorDialog(True)
                End Try
            End If
        End Using
        If Me._unitOfWork IsNot Nothing Then
            Me._unitOfWork.Dispose()
            Me._unitOfWork = Nothing
        End If
    End Sub

    Private Sub DeleteRecord() Handles TopPanel.FourthButtonClicked
        Dim iSelected = ViewHelpers.GetFocusedRow(Of riparazioneLaboratorio)(_gv)
        If iSelected Is Nothing Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358734557), ResourceStringResolver.GetString(358734396), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If
        Dim dgMSG As DialogResult = MessageBox.Show(String.Format(ResourceStringResolver.GetString(359030617), iSelected.descrizione),
                                                   ResourceStringResolver.GetString(358900097),
                                                   MessageBoxButtons.YesNo,
                                                   MessageBoxIcon.Question)

        If dgMSG = Windows.Forms.DialogResult.Yes Then
            Try
                ' Deletes the grid's own object, so the change shows after the reload.
                iSelected.Delete()
                Me._xpcData.Reload()
            Catch ex As Exception
                Dim reporter = New ErrorReporter(ResourceStringResolver.GetString(358661337), ex, ResourceStringResolver.GetString(358634157))
                reporter.ShowErrorDialog(True)
            End Try
        End If
    End Sub

    Private Sub ShowFilter() Handles TopPanel.FlyoutConfirmed
        Using ff As New FilterDialog
            ff.SetGridControl(_gcData)
            ' Seeded with the current criteria so the dialog opens on the active filter.
            ff.GetFilterControl().FilterCriteria = _gv.ActiveFilterCriteria

            Dim dgMSG As DialogResult = ff.ShowDialog(Startup.GetMainForm())
            If dgMSG = Windows.Forms.DialogResult.OK Then
                ' In demo mode the dialog can still be used, but its criteria are dropped and a
                ' message is shown instead.
                If _isDemo Then
                    XtraMessageBox.Show(ResourceStringResolver.GetString(358733952), ResourceStringResolver.GetString(358637498), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    _gv.ActiveFilterCriteria = ff.GetFilterControl().FilterCriteria
                End If
            End If
        End Using
    End Sub

    Private Sub SetReadOnly(isReadOnly As Boolean) Handles TopPanel.CheckedChanged
        _gv.OptionsBehavior.ReadOnly = isReadOnly
    End Sub

    ''' <summary>
    ''' Repeats the constructor's license check at the moment the layout would be saved. On failure
    ''' it returns before both saving and detaching, so the handler stays attached and runs again
    ''' the next time the customization form closes.
    ''' </summary>
    Private Sub OnHideCustomizationForm(sender As Object, e As EventArgs)
        Dim licRip As LicenseStatus = LicenseStatus.Nessuno
        Try
            ' An exception leaves the status at Nessuno, which leads to the not-allowed message
            ' below.
            licRip = LicenseService.eao(20UI, 14UI, True, False)
        Catch ex As Exception

        End Try
        If AppPaths.IsStateAllowed(licRip) Then
            Dim clockExpired As Boolean
            clockExpired = AppPaths.IsClockExpired()
            If clockExpired Then
                MessageBox.Show(ResourceStringResolver.GetString(358723074), ResourceStringResolver.GetString(358722985), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            End If
        Else
            MessageBox.Show(ResourceStringResolver.GetString(358722944), ResourceStringResolver.GetString(358722985), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If
        _gv.SaveLayoutToRegistry(AppPaths.BuildTitle(_layoutKey))
        RemoveHandler _gv.HideCustomizationForm, AddressOf OnHideCustomizationForm
    End Sub

    Private Sub ShowLayoutCustomization() Handles TopPanel.FlyoutCancelled
        _gv.ShowCustomization()
        ' Removing before adding keeps a single subscription however many times customization is
        ' opened.
        RemoveHandler _gv.HideCustomizationForm, AddressOf OnHideCustomizationForm
        AddHandler _gv.HideCustomizationForm, AddressOf OnHideCustomizationForm
    End Sub

#End Region

#End Region

    Private Sub OnRowUpdated(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles _gv.RowUpdated
        ' Edits made directly in the grid skip SaveRecord, so the modification time is set and the
        ' row is saved here.
        Dim dp = DirectCast(e.Row, riparazioneLaboratorio)
        dp.dataUltimaModifica = DateTime.Now
        dp.Save()
    End Sub

    Private Sub PrintGrid() Handles TopPanel.FlyoutReset
        ' The print preview opens only when the grid reports that printing is available.
        If _gcData.IsPrintingAvailable = True Then
            _gcData.ShowRibbonPrintPreview()
        End If
    End Sub
End Class
