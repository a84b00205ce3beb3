' Lists seasons in a grid and lets the user add, edit, delete, filter, customise and print them
' through TopPanel button and flyout events. The constructor checks the license once and fixes
' _limitedMode, which later stops chosen filters from being applied. Add and edit open a
' SeasonForm that calls back into SaveSeason, and all three share _unitOfWork: edit creates it
' before the dialog, add leaves SaveSeason to open it, and both dispose whatever remains
' afterwards. Reloading the Seasons collection after each change, and on activation, refreshes the
' grid.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Xpo
Imports CALTEVEX.COM.dati

Public NotInheritable Class SeasonsForm

    ''' <summary>
    ''' Result of the constructor's license check; it stays Invalid when that check throws.
    ''' </summary>
    Private _licenseStatus As LicenseStatus = LicenseStatus.Invalid
    ''' <summary>
    ''' True unless the license state is allowed and the clock has not expired; while True, SEARCH
    ''' discards the chosen filter.
    ''' </summary>
    Private _limitedMode As Boolean = True
    ''' <summary>
    ''' Shared by the add and edit handlers and SaveSeason for the span of one dialog; Nothing
    ''' between dialogs.
    ''' </summary>
    Dim _unitOfWork As UnitOfWork = Nothing


    Public Sub New()

        ' La chiamata Designer richiesta.
        InitializeComponent()

        _layoutKey = ""

        TopPanel.BindGridClient(GridControl)

        Dim stato As LicenseStatus = LicenseStatus.Invalid
        ' Any exception from the check is treated as Invalid, which keeps limited mode on.
        Try
            stato = LicenseService.CheckStatus(20UI, 14UI, True, False)
        Catch ex As Exception
            stato = LicenseStatus.Invalid
        End Try
        _licenseStatus = stato

        ' Full mode needs both an allowed state and an unexpired clock; a disallowed state skips
        ' both branches and keeps the default True.
        If AppPaths.IsStateAllowed(stato) Then
            If Not AppPaths.IsClockExpired() Then
                _limitedMode = False
            Else
                _limitedMode = True
            End If
        End If

        ' The grid is configured only here, so the mode chosen in the constructor holds for the
        ' form's lifetime.
        ConfigureGridView(GridView, _limitedMode)

    End Sub

    Protected Friend Overrides Sub onActivate()
        ' The identity map is dropped first so the reload fetches current data rather than objects
        ' already cached in the session.
        DataSession.DropIdentityMap()
        Seasons.Reload()
    End Sub

    ''' <summary>
    ''' Every save commits through _unitOfWork, then disposes it and clears it once the commit
    ''' succeeds; after a failure it is kept for a retry from the same dialog and the caller releases
    ''' it when the dialog closes. When none was prepared beforehand, a nested unit of
    ''' work is opened on the collection's session.
    ''' </summary>
    Friend Sub SaveSeason(ByRef d As BASE_ALL, ByRef ok As Boolean)
        ok = False

        ' Add leaves _unitOfWork empty, so the nested unit of work is created here on the first
        ' save; edit has already set it.
        If _unitOfWork Is Nothing Then _unitOfWork = Seasons.Session.BeginNestedUnitOfWork
        Dim flagNew As Boolean

        Try
            ' An empty gid marks a new object, e.g. a fresh season goes from Guid.Empty to a new
            ' Guid with creation and modification dates both set to now.
            If d.gid = Guid.Empty Then
                d.gid = Guid.NewGuid
                d.dataCreazione = Date.Now
                flagNew = True
            End If
            d.dataUltimaModifica = Date.Now

            d.Save()
            _unitOfWork.CommitChanges()

            ok = True

        Catch ex As Exception
            ' Restoring the empty gid makes a retry from the dialog treat the object as new again,
            ' giving it a new key and creation date.
            If flagNew Then
                d.gid = Guid.Empty
            End If
            ok = False
            Dim msg As New ErrorReporter("", ex, "")
            msg.ShowErrorDialog(True)
        Finally
            If ok Then
                _unitOfWork.Dispose()
                _unitOfWork = Nothing
            End If
        End Try

    End Sub

    Private Sub aggiungi() Handles TopPanel.FirstButtonClicked

        ' The new season is built on DataSession, not on _unitOfWork.
        Dim astagione As New stagione(DataSession)

        Using len As New SeasonForm(astagione, AddressOf SaveSeason)
            If len.ShowDialog = Windows.Forms.DialogResult.OK Then
                Try
                    ' After an OK dialog the season is saved again on its own session, added to
                    ' the collection and the list reloaded.
                    astagione.Save()
                    Seasons.Add(astagione)
                    Seasons.Reload()
                Catch ex As Exception
                    Dim msg As New ErrorReporter("", ex, "")
                    msg.ShowErrorDialog(True)
                End Try
            End If
        End Using

        ' Releases a unit of work left behind by a failed save, so the next dialog starts without
        ' one.
        If _unitOfWork IsNot Nothing Then
            _unitOfWork.Dispose()
            _unitOfWork = Nothing
        End If

    End Sub

    Private Sub modifica() Handles TopPanel.ThirdButtonClicked

        Dim elemento As stagione = ViewHelpers.GetFocusedRow(Of stagione)(GridView)
        If elemento Is Nothing Then
            XtraMessageBox.Show("", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' The dialog edits a copy loaded by key in this new unit of work rather than the grid row
        ' itself; the grid sees the changes through the reload.
        _unitOfWork = New UnitOfWork

        Dim elementoCopia As stagione = _unitOfWork.GetObjectByKey(Of stagione)(elemento.gid)

        Using len As New SeasonForm(elementoCopia, AddressOf SaveSeason)
            If len.ShowDialog = Windows.Forms.DialogResult.OK Then
                Try
                    Seasons.Reload()
                Catch ex As Exception
                    Dim msg As New ErrorReporter("", ex, "")
                    msg.ShowErrorDialog(True)
                End Try
            End If
        End Using

        ' Same cleanup as in add, for a unit of work kept after a failed save.
        If _unitOfWork IsNot Nothing Then
            _unitOfWork.Dispose()
            _unitOfWork = Nothing
        End If

    End Sub

    Private Sub elimina() Handles TopPanel.FourthButtonClicked

        Dim elemento As stagione = ViewHelpers.GetFocusedRow(Of stagione)(GridView)
        If elemento Is Nothing Then Exit Sub

        ' A season still referenced by articles is refused before any confirmation is asked.
        If elemento.articoli.Count > 0 Then
            XtraMessageBox.Show("", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        If MessageBox.Show(String.Format("", elemento.descrizione), "", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Try
                elemento.Delete()

                Seasons.Reload()
            Catch ex As Exception
                Dim msg As New ErrorReporter("", ex, "")
                msg.ShowErrorDialog(True)
            End Try
        End If

    End Sub

    Private Sub SEARCH() Handles TopPanel.FlyoutConfirmed

        Using per As New FilterDialog
            per.SetGridControl(Me.GridControl)
            per.FilterControl.FilterCriteria = GridView.ActiveFilterCriteria
            ' In limited mode the chosen filter is dropped and only a message is shown, so the
            ' grid keeps its previous criteria.
            If per.ShowDialog(Startup.GetMainForm()) = Windows.Forms.DialogResult.OK Then

                If _limitedMode Then
                    XtraMessageBox.Show("", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    GridView.ActiveFilterCriteria = per.FilterControl.FilterCriteria
                End If

            End If
        End Using

    End Sub

    Private Sub bloccaFunzionalita(f As Boolean) Handles TopPanel.CheckedChanged
        ' The panel's checked state switches the grid between read-only and editable.
        GridView.OptionsBehavior.ReadOnly = f
    End Sub

    Private Sub onCustomization_Hide(sender As Object, e As EventArgs)

        Dim stato As LicenseStatus = LicenseStatus.Invalid
        Try
            stato = LicenseService.CheckStatus(20UI, 14UI, True, False)
        Catch ex As Exception
        End Try

        ' The layout is saved only with an allowed state and an unexpired clock; either early exit
        ' leaves the handler attached and the layout unsaved.
        If AppPaths.IsStateAllowed(stato) Then
            If AppPaths.IsClockExpired() Then
                MessageBox.Show("", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
        Else
            MessageBox.Show("", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        GridView.SaveLayoutToRegistry(AppPaths.BuildTitle(_layoutKey))
        ' Detaching after the save makes the handler run once per customisation session.
        RemoveHandler GridView.HideCustomizationForm, AddressOf onCustomization_Hide
    End Sub

    Private Sub personalizzaVISTA() Handles TopPanel.FlyoutCancelled

        GridView.ShowCustomization()
        ' Removing before adding keeps at most one subscription when customisation is opened
        ' repeatedly.
        RemoveHandler GridView.HideCustomizationForm, AddressOf onCustomization_Hide
        AddHandler GridView.HideCustomizationForm, AddressOf onCustomization_Hide

    End Sub

    Private Sub GridView1_RowUpdated(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GridView.RowUpdated
        ' Inline grid edits are saved directly on the row object with a fresh modification time,
        ' without going through SaveSeason.
        Dim o As stagione = e.Row
        o.dataUltimaModifica = Date.Now
        o.Save()

    End Sub

    Private Sub stampaElenco() Handles TopPanel.FlyoutReset
        ' The preview opens only when printing is available.
        If GridControl.IsPrintingAvailable Then
            GridControl.ShowRibbonPrintPreview()
        End If
    End Sub

End Class
