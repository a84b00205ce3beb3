''' <summary>
''' Shows riparazioneStato records from RepairStates in a grid, with TopPanel buttons for add, edit,
''' delete, filtering, layout customization and print preview. The constructor derives ReadOnlyMode_
''' from a license check and the clock, and that flag configures the grid and decides whether a
''' chosen filter is applied. Add and edit open RepairStateForm2 and pass SaveRecord as its save
''' callback. For edit, the record is first loaded into a fresh UnitOfWork kept in _unitOfWork,
''' which SaveRecord commits on and EditObject disposes afterward. Records whose gid is among
''' RepairInvoicing.RepairStatusKeys are refused by the edit and delete buttons and by inline grid
''' editing.
''' </summary>
Public NotInheritable Class RepairStateForm
    Inherits PageHostControl

    ' Message texts the code names; as in StringConstants.vb, each holds its own name.
    Private Const _GRID_SELECT_TO_EDIT As String = "_GRID_SELECT_TO_EDIT"
    Private Const _WARNING As String = "_WARNING"
    Private Const _EDIT_NOTALLOW_BECAUSEIDEGOOD As String = "_EDIT_NOTALLOW_BECAUSEIDEGOOD"

    Private ReadOnlyMode As LicenseStatus = LicenseStatus.Denied
    ''' <summary>
    ''' Starts True, so every path except an allowed status with an unexpired clock leaves the form
    ''' read-only.
    ''' </summary>
    Private ReadOnlyMode_ As Boolean = True
    ''' <summary>
    ''' Shared between EditObject and SaveRecord. When it is set, SaveRecord commits on it instead
    ''' of opening its own nested unit of work.
    ''' </summary>
    Private _unitOfWork As DevExpress.Xpo.UnitOfWork = Nothing

    Public Sub New()

        InitializeComponent()

        _layoutKey = LuoghiSalvataggio.P2553005
        TopPanel.BindGridClient(GridControl)

        Dim lo As LicenseStatus = LicenseStatus.Denied
        ' Any exception from the check counts as Denied, so the form still opens, just read-only.
        Try
            lo = LicenseService.eao(20UI, 14UI, True, False)
        Catch
            lo = LicenseStatus.Denied
        End Try
        ReadOnlyMode = lo
        ' Trace: allowed and not expired gives False; allowed and expired gives True; not allowed
        ' skips both branches and keeps the initial True.
        If AppPaths.IsStateAllowed(lo) Then
            If Not AppPaths.IsClockExpired() Then
                ReadOnlyMode_ = False
            Else
                ReadOnlyMode_ = True
            End If
        End If

        ConfigureGridView(GridView, ReadOnlyMode_)
        TopPanel.SetSixthButtonItemVisible(True)

    End Sub
    Protected Friend Overrides Sub onActivate()
        ' Dropping the XPO identity map first makes Reload fetch current values rather than reuse
        ' cached objects.
        DataSession.DropIdentityMap()
        RepairStates.Reload()
    End Sub


    ''' <summary>
    ''' Save callback for RepairStateForm2; r reports success to the caller. It uses _unitOfWork
    ''' when EditObject has set it, otherwise it begins a nested unit of work on
    ''' RepairStates.Session and records that in createdHere.
    ''' </summary>
    Friend Sub SaveRecord(ByRef v As CALTEVEX.COM.dati.BASE_ALL, ByRef r As Boolean)
        r = False
        Dim e1IsNew As Boolean
        Dim createdHere As Boolean
        If _unitOfWork Is Nothing Then
            _unitOfWork = RepairStates.Session.BeginNestedUnitOfWork
            createdHere = True
        End If
        Try
            ' An empty gid marks a new record, which gets a key and creation date here. e1IsNew
            ' lets the Catch restore the empty gid, so a retry is again treated as new.
            If v.gid = Guid.Empty Then
                v.gid = Guid.NewGuid
                v.dataCreazione = Date.Now
                e1IsNew = True
            End If
            v.dataUltimaModifica = Date.Now
            v.Save()
            _unitOfWork.CommitChanges()
            r = True
        Catch ex As Exception
            If e1IsNew Then
                v.gid = Guid.Empty
            End If
            r = False
            Dim reporter As New ErrorReporter(e.ERR_SAVE_COLORE, ex, e.SAVE_NEW_COLORE_ERROR)
            reporter.ShowErrorDialog(True)
        Finally
            ' Disposed and cleared unless a failed save must be retried on the caller's unit of work.
            If createdHere OrElse r Then
                _unitOfWork.Dispose()
                _unitOfWork = Nothing
            End If
        End Try
    End Sub

    Private Sub AddObject() Handles TopPanel.FirstButtonClicked
        ' The new object lives in DataSession. SaveRecord therefore runs with _unitOfWork Nothing,
        ' and after OK the object is saved once more and added to RepairStates.
        Dim v As New CALTEVEX.COM.dati.riparazioneStato(DataSession)
        Dim l As New RepairStateForm2(v, AddressOf SaveRecord)
        Try
            If l.ShowDialog = Windows.Forms.DialogResult.OK Then
                Try
                    v.Save()
                    RepairStates.Add(v)
                    RepairStates.Reload()
                Catch ex As Exception
                    Dim reporter As New ErrorReporter(e.ERR_SAVE_COLORE, ex, e.SAVE_NEW_COLORE_ERROR)
                    reporter.ShowErrorDialog(True)
                End Try
            End If
        Finally
            l.Dispose()
        End Try
    End Sub
    Private Sub EditObject() Handles TopPanel.ThirdButtonClicked
        Dim ssg = ViewHelpers.GetFocusedRow(Of CALTEVEX.COM.dati.riparazioneStato)(GridView)
        Dim v = ssg

        If v Is Nothing Then
            DevExpress.XtraEditors.XtraMessageBox.Show(_GRID_SELECT_TO_EDIT, _WARNING, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If

        ' Records referenced by invoicing are blocked before any unit of work is created.
        If RepairInvoicing.RepairStatusKeys().Contains(v.gid) Then
            DevExpress.XtraEditors.XtraMessageBox.Show(_EDIT_NOTALLOW_BECAUSEIDEGOOD, _WARNING, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return
        End If

        ' The dialog edits the instance loaded in this new session, not the grid's object v. The
        ' grid only sees the changes after Reload.
        _unitOfWork = New DevExpress.Xpo.UnitOfWork
        Dim k As CALTEVEX.COM.dati.riparazioneStato = _unitOfWork.GetObjectByKey(Of CALTEVEX.COM.dati.riparazioneStato)(v.gid)

        Dim l As New RepairStateForm2(k, AddressOf SaveRecord)
        Try
            If l.ShowDialog = Windows.Forms.DialogResult.OK Then
                Try
                    RepairStates.Reload()
                Catch ex As Exception
                    Dim reporter As New ErrorReporter(e.ERR_SAVE_COLORE, ex, e.SAVE_NEW_COLORE_ERROR)
                    reporter.ShowErrorDialog(True)
                End Try
            End If
        Finally
            l.Dispose()
            ' A successful SaveRecord has already disposed and cleared _unitOfWork, hence the
            ' Nothing check.
            If _unitOfWork IsNot Nothing Then
                _unitOfWork.Dispose()
                _unitOfWork = Nothing
            End If
        End Try
    End Sub
    Private Sub DeleteObject() Handles TopPanel.FourthButtonClicked
        Dim ssg = ViewHelpers.GetFocusedRow(Of CALTEVEX.COM.dati.riparazioneStato)(GridView)
        Dim v = ssg

        ' Unlike EditObject, having no focused row just returns without a message.
        If v Is Nothing Then Return

        If RepairInvoicing.RepairStatusKeys().Contains(v.gid) Then
            DevExpress.XtraEditors.XtraMessageBox.Show(_cs.EDIT_NOTALLOW_BECAUSEIDEGOOD, _cs.WARNING, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return
        End If

        ' The confirmation text is built by inserting the record's descrizione with String.Format.
        If MessageBox.Show(String.Format(_cs.DELETING_RECORD, v.descrizione), _cs.CONFIRM, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Try
                v.Delete()
                RepairStates.Reload()
            Catch ex As Exception
                Dim reporter As New ErrorReporter(e.DELETING_ERROR, ex, e.SAVE_NEW_COLORE_ERROR)
                reporter.ShowErrorDialog(True)
            End Try
        End If

    End Sub
    Private Sub FilteringObject() Handles TopPanel.FlyoutConfirmed
        Dim s As New FilterDialog
        Try
            s.SetGridControl(GridControl)

            s.FilterControl.FilterCriteria = GridView.ActiveFilterCriteria

            If s.ShowDialog(Startup.GetMainForm) = Windows.Forms.DialogResult.OK Then
                ' In read-only mode the criteria chosen in the dialog are discarded and a message
                ' is shown; otherwise they replace the grid's active filter.
                If ReadOnlyMode_ Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(_cs.ObjectFilteringModule, _cs.FILTRO_DEI_FILTRI_NO_SALVATAGGIO, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    GridView.ActiveFilterCriteria = s.FilterControl.FilterCriteria
                End If
            End If
        Finally
            s.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Follows the TopPanel check state directly and does not look at ReadOnlyMode_.
    ''' </summary>
    Private Sub ReadOnlyMode_SetReadOnlyGrid(ByVal readonly__ As Boolean) Handles TopPanel.CheckedChanged
        GridView.OptionsBehavior.ReadOnly = readonly__
    End Sub


    ''' <summary>
    ''' Runs when the customization form closes and repeats the license and clock check at that
    ''' moment. The layout is written under the key built from _layoutKey only when the status is
    ''' allowed and the clock is not expired.
    ''' </summary>
    Private Sub LayoutChanged(sender As Object, args As EventArgs)
        Dim lo As LicenseStatus = LicenseStatus.Denied
        ' On an exception lo stays Denied, which leads to the missing-security message below.
        Try
            lo = LicenseService.eao(20UI, 14UI, True, False)
        Catch
        End Try
        If AppPaths.IsStateAllowed(lo) Then
            If AppPaths.IsClockExpired() Then
                System.Windows.Forms.MessageBox.Show(e.IN_READONLY_MODE_MAYBECHANGEDSOMETHING, e.CUSTOMIZE_GRID_WARNING, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            End If
        Else
            System.Windows.Forms.MessageBox.Show(e.CANNOT_EDIT_MISSINIG_SECURITY, e.CUSTOMIZE_GRID_WARNING, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If
        GridView.SaveLayoutToRegistry(AppPaths.BuildTitle(_layoutKey))
        RemoveHandler GridView.HideCustomizationForm, AddressOf LayoutChanged
    End Sub
    Private Sub CustomizeGrid() Handles TopPanel.FlyoutCancelled
        ' LayoutChanged is attached once; it detaches itself only after saving the layout.
        GridView.ShowCustomization()
        ' Removing before adding means a handler left attached by a blocked save is not subscribed
        ' twice on the next click.
        RemoveHandler GridView.HideCustomizationForm, AddressOf LayoutChanged
        AddHandler GridView.HideCustomizationForm, AddressOf LayoutChanged
    End Sub

    ''' <summary>
    ''' Inline grid edits stamp the modification time and save the row object directly, without
    ''' going through SaveRecord.
    ''' </summary>
    Private Sub GridView1_RowUpdated(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GridView.RowUpdated
        Dim v = CType(e.Row, CALTEVEX.COM.dati.riparazioneStato)
        v.dataUltimaModifica = Date.Now
        v.Save()
    End Sub

    ''' <summary>
    ''' Show print preview
    ''' </summary>
    Private Sub ShowPreview() Handles TopPanel.FlyoutReset
        ' When the grid reports printing unavailable, the button does nothing.
        If GridControl.IsPrintingAvailable Then
            GridControl.ShowRibbonPrintPreview()
        End If
    End Sub

    Private Sub GridView1_ShowingEditor(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles GridView.ShowingEditor
        Dim v = ViewHelpers.GetFocusedRow(Of CALTEVEX.COM.dati.riparazioneStato)(GridView)
        ' Cancelling the editor applies the invoicing lock to inline edits, matching the edit and
        ' delete buttons.
        If RepairInvoicing.RepairStatusKeys().Contains(v.gid) Then e.Cancel = True


    End Sub

End Class
