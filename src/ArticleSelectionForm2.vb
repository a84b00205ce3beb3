' A dialog for picking one article, or several, from a grid. The rows come either from the form's
' own data collection, filtered by stock criteria, or from an XPCollection that the caller
' supplies. Text typed in the search box is applied to the grid as a find filter once a timer
' ticks, and keys pressed in the box move the grid focus. Enter, the OK button or a double-click
' stores the chosen code and Guid (or a Guid array in multi-select mode) and sets DialogResult.
' Callers read the choice through the accessor functions after the dialog closes.
Imports DevExpress.XtraGrid.Views.Grid

Public NotInheritable Class ArticleSelectionForm2
    ''' <summary>
    ''' When this is not Nothing, the grid is bound to it, and the active-only checkbox changes its
    ''' Filter instead of reloading DataCollection.
    ''' </summary>
    Private _sourceCollection As DevExpress.Xpo.XPCollection = Nothing
    Private _selectedCode As String
    Private _selectedGuid As System.Guid
    ''' <summary>
    ''' Once set, Enter and double-click stop confirming, and confirmation fills _selectedIds
    ''' instead of the single code and Guid.
    ''' </summary>
    Private _multiSelect As Boolean = False
    ''' <summary>
    ''' Stays Nothing unless a multi-select confirmation finds at least one checked row.
    ''' </summary>
    Private _selectedIds As System.Guid()

    Public Sub New()
        MyBase.New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        DirectCast(Me.DataCollection, DevExpress.Xpo.XPBaseCollection).Criteria = ArticleStock.ExcludedOrNotSoldCriteria()
        ' Reloading right after setting the criteria makes the first rows shown match the
        ' excluded-or-not-sold criteria.
        DirectCast(Me.DataCollection, DevExpress.Xpo.XPBaseCollection).Reload()
        ' Quantity and location columns follow size management; the category column follows cup
        ' management.
        Me.QuantityColumn.Visible = TagliaService.IsSizeManagementEnabled()
        Me.LocationColumn.Visible = TagliaService.IsSizeManagementEnabled()
        Me.CategoryColumn.Visible = TagliaService.IsCupManagementEnabled()

    End Sub
    Public Sub New(ByVal collection As DevExpress.Xpo.XPCollection)
        'Passale l'intera collection all'avvio
        Me.New()
        ' Turns off loading on the form's own collection because the grid is rebound to the
        ' caller's collection below; the parameterless constructor has already run its reload by
        ' this point.
        DirectCast(Me.DataCollection, DevExpress.Xpo.XPBaseCollection).LoadingEnabled = False
        'Sets data source for showing rather than criteria to be applied
        _sourceCollection = collection
        Me.GridControl.DataSource = _sourceCollection
        ' Only the size-managed columns are set again here; the category column keeps the
        ' visibility set by the parameterless constructor.
        Me.QuantityColumn.Visible = TagliaService.IsSizeManagementEnabled()
        Me.LocationColumn.Visible = TagliaService.IsSizeManagementEnabled()

    End Sub
    Public Sub New(ByVal collection As DevExpress.Xpo.XPCollection, ByVal searchText As String)
        Me.New(collection)
        ' Blank or whitespace text leaves the box as it was; non-blank text is also applied
        ' directly as a find filter in Load.
        If Not String.IsNullOrWhiteSpace(searchText) Then
            Me.SearchEdit.Text = searchText
        End If
    End Sub
    Public Sub New(ByVal collection As DevExpress.Xpo.XPCollection, ByVal multiSelect As Boolean)
        Me.New(collection)
        If multiSelect Then
            _multiSelect = True
            Me.GridView.OptionsSelection.MultiSelect = True
            ' Checkbox row selection lets the user tick several rows; with it, only the OK button
            ' confirms.
            Me.GridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CheckBoxRowSelect
        End If
    End Sub

    Public Function SelectedCode() As String
        Return _selectedCode
    End Function

    Public Function SelectedGuid() As System.Guid
        Return _selectedGuid
    End Function

    Public Function SelectedIds() As System.Guid()
        Return _selectedIds
    End Function

    Public Sub SetSearchText(ByVal searchText As String)
        Me.SearchEdit.Text = searchText
    End Sub

    Public Function IsMultiSelect() As Boolean
        Return _multiSelect
    End Function

    ''' <summary>
    ''' Passing False does nothing, so multi-select can be switched on here but never off.
    ''' </summary>
    Public Sub EnableMultiSelect(ByVal enable As Boolean)
        If enable Then
            _multiSelect = True
            Me.GridView.OptionsSelection.MultiSelect = True
            Me.GridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CheckBoxRowSelect
        End If
    End Sub

    Public Function GetActiveOnly() As Boolean
        Return Me.ActiveOnlyCheck.Checked
    End Function

    Public Sub SetActiveOnly(ByVal value As Boolean)
        Me.ActiveOnlyCheck.Checked = value
    End Sub

    Private Sub SearchEdit_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SearchEdit.EditValueChanged
        RestartSearchTimer()
    End Sub

    ''' <summary>
    ''' Stopping before starting restarts the interval, so each keystroke delays the filter and it
    ''' runs only after typing pauses for one full interval.
    ''' </summary>
    Private Sub RestartSearchTimer()
        Me.SearchTimer.Stop()
        Me.SearchTimer.Enabled = True
        Me.SearchTimer.Start()
    End Sub

    Private Sub SearchTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles SearchTimer.Tick
        ' The timer is used one-shot: it is stopped on the first tick so the same text is not
        ' filtered again on every interval.
        Me.SearchTimer.Stop()
        Me.SearchTimer.Enabled = False
        Me.GridView.ApplyFindFilter(Me.SearchEdit.Text)
    End Sub

    Private Sub SearchEdit_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles SearchEdit.KeyDown
        Select Case e.KeyCode
            Case Keys.Down
                Me.GridView.MoveNext()
                e.Handled = True
            Case Keys.Next
                ' Page Down moves by the visible row count minus two; with 12 row infos on screen,
                ' focus jumps 10 rows and keeps some overlap. Page Up mirrors this with a negative
                ' step.
                Dim nextViewInfo As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridViewInfo = CType(Me.GridView.GetViewInfo(), DevExpress.XtraGrid.Views.Grid.ViewInfo.GridViewInfo)
                Me.GridView.MoveBy(nextViewInfo.RowsInfo.Count - 2)
                e.Handled = True
            Case Keys.Up
                Me.GridView.MovePrev()
                e.Handled = True
            Case Keys.Prior
                Dim priorViewInfo As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridViewInfo = CType(Me.GridView.GetViewInfo(), DevExpress.XtraGrid.Views.Grid.ViewInfo.GridViewInfo)
                Me.GridView.MoveBy(0 - (priorViewInfo.RowsInfo.Count - 2))
                e.Handled = True
            Case Keys.Return
                ' In multi-select mode Enter is left unhandled and does not confirm.
                If Not _multiSelect Then
                    e.Handled = True
                    ConfirmSelection()
                End If
            Case Keys.Escape
                ' Escape sets Abort rather than Cancel and leaves any earlier stored selection
                ' untouched.
                Me.DialogResult = System.Windows.Forms.DialogResult.Abort
            Case Keys.Space
                ' With whole-word on, the first space wraps the text through a format resource
                ' unless it already contains the marker resource, then puts the caret one
                ' character before the end.
                If Me.WholeWordCheck.Checked AndAlso Not Me.SearchEdit.Text.Contains(ResourceStringResolver.GetString(358618330)) Then
                    Me.SearchEdit.EditValue = String.Format(ResourceStringResolver.GetString(358920782), Me.SearchEdit.Text)
                    Me.SearchEdit.SelectionStart = Me.SearchEdit.Text.Length - 1
                End If
        End Select
    End Sub

    Private Sub GridView_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView.DoubleClick
        If _multiSelect Then
            Return
        End If
        Dim hitInfo As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo
        Dim clientPoint As System.Drawing.Point = Me.GridView.GridControl.PointToClient(Control.MousePosition)
        hitInfo = Me.GridView.CalcHitInfo(clientPoint)
        ' The mouse position is converted to grid client coordinates for the hit test; negative
        ' row handles, such as group rows, are ignored.
        If hitInfo.InRow OrElse hitInfo.InRowCell Then
            If hitInfo.RowHandle < 0 Then
                Return
            End If
            ' Each row is cast to articolo, so a data source holding other row types would make
            ' this cast throw.
            _selectedCode = CType(Me.GridView.GetRow(hitInfo.RowHandle), CALTEVEX.COM.dati.articolo).idArticolo
            _selectedGuid = CType(Me.GridView.GetRow(hitInfo.RowHandle), CALTEVEX.COM.dati.articolo).gid
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
        End If
    End Sub

    Private Sub ConfirmSelection()
        If _multiSelect Then
            ' When no row is checked, _selectedIds keeps its previous value, yet DialogResult is
            ' still set to OK below, so callers must check it for Nothing.
            If Me.GridView.SelectedRowsCount > 0 Then
                Dim ids As New List(Of System.Guid)
                ' The main form's wait form stays up while the selected rows are collected.
                Startup.GetMainForm().ShowWaitForm()
                Startup.GetMainForm().SetWaitDescription(ResourceStringResolver.GetString(358920394))
                For i As Integer = 0 To Me.GridView.SelectedRowsCount - 1
                    ids.Add(CType(Me.GridView.GetRow(Me.GridView.GetSelectedRows()(i)), CALTEVEX.COM.dati.articolo).gid)
                Next
                _selectedIds = ids.ToArray()
                Startup.GetMainForm().CloseWaitForm()
            End If
        Else
            ' With no focused row the method returns before setting DialogResult, so the dialog
            ' stays open.
            If Me.GridView.GetFocusedRow() Is Nothing Then
                Return
            End If
            _selectedCode = CType(Me.GridView.GetFocusedRow(), CALTEVEX.COM.dati.articolo).idArticolo
            _selectedGuid = CType(Me.GridView.GetFocusedRow(), CALTEVEX.COM.dati.articolo).gid
        End If
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    Private Sub OkButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OkButton.Click
        ConfirmSelection()
    End Sub

    Private Sub CancelSimpleButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CancelSimpleButton.Click
        ' Only the code and Guid are cleared; _selectedIds keeps any value from an earlier
        ' confirmation.
        _selectedCode = Nothing
        _selectedGuid = Nothing
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub WholeWordCheck_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles WholeWordCheck.CheckedChanged
        Dim settings As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        ' The state is saved as the string form of the Boolean on every change, including the one
        ' LoadSettings causes at load.
        settings.setValue(ResourceStringResolver.GetString(358920227), CStr(Me.WholeWordCheck.Checked), ResourceStringResolver.GetString(358920215))
        If Not Me.WholeWordCheck.Checked Then
            ' Unchecking removes every occurrence of the marker; checking wraps non-blank,
            ' unmarked text the same way the Space key does.
            Me.SearchEdit.Text = Me.SearchEdit.Text.Replace(ResourceStringResolver.GetString(358618330), String.Empty)
        ElseIf Not String.IsNullOrWhiteSpace(Me.SearchEdit.Text) AndAlso Not Me.SearchEdit.Text.Contains(ResourceStringResolver.GetString(358618330)) Then
            Me.SearchEdit.EditValue = String.Format(ResourceStringResolver.GetString(358920782), Me.SearchEdit.Text)
            Me.SearchEdit.SelectionStart = Me.SearchEdit.Text.Length - 1
        End If
    End Sub

    Private Sub CustomizeButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CustomizeButton.Click
        Me.GridView.ShowCustomization()
        ' The handler is removed only after a successful save. If the license check fails it stays
        ' attached, so it is removed before each click adds it again.
        RemoveHandler Me.GridView.HideCustomizationForm, AddressOf GridView_HideCustomizationForm
        AddHandler Me.GridView.HideCustomizationForm, AddressOf GridView_HideCustomizationForm
    End Sub

    Private Sub GridView_HideCustomizationForm(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The status starts as Invalid, so an exception from the check counts as not allowed and
        ' the layout is not saved.
        Dim status As LicenseStatus = LicenseStatus.Invalid
        Try
            status = LicenseService.CheckLicense(20UI, 14UI, True, False)
        Catch ex As Exception
        End Try
        If AppPaths.IsStateAllowed(status) Then
            ' An expired clock also blocks the save after showing a message.
            If AppPaths.IsClockExpired() Then
                DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358723074), ResourceStringResolver.GetString(358722985), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                Return
            End If
        Else
            DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358722944), ResourceStringResolver.GetString(358722985), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Return
        End If
        ' This is the same registry key that Load restores from.
        Me.GridView.SaveLayoutToRegistry(AppPaths.BuildTitle(ResourceStringResolver.GetString(358920217)))
        RemoveHandler Me.GridView.HideCustomizationForm, AddressOf GridView_HideCustomizationForm
    End Sub

    Private Sub ArticleSelectionForm2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadSettings()
        ' The layout is restored only with an OK license; its saved filter and find text are then
        ' cleared so they cannot hide rows on opening.
        If LicenseManager.GetLicenseStatus() = LicenseManager.LicenseStatus.LICENSE_OK Then
            Me.GridView.RestoreLayoutFromRegistry(AppPaths.BuildTitle(ResourceStringResolver.GetString(358920217)))
            Me.GridView.ActiveFilterCriteria = Nothing
            Me.GridView.FindFilterText = String.Empty
            Me.GridView.OptionsView.RowAutoHeight = True
        End If
        ' Preset search text is applied at once instead of waiting for the timer.
        If Not String.IsNullOrWhiteSpace(Me.SearchEdit.Text) Then
            Me.GridView.ApplyFindFilter(Me.SearchEdit.Text)
        End If
        Try
            ' Any failure while formatting the detail column is ignored.
            If Me.DetailColumn.Visible Then
                ViewHelpers.SetDecimalDisplayFormat(Me.DetailColumn)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub LoadSettings()
        Dim settings As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        ' The whole-word option defaults to True when no value is stored.
        Me.WholeWordCheck.Checked = settings.getValue(ResourceStringResolver.GetString(358920227), True, ResourceStringResolver.GetString(358920215))
    End Sub

    Private Sub ActiveOnlyCheck_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ActiveOnlyCheck.CheckedChanged
        ' With a caller collection, the check swaps its Filter and unchecking removes it entirely.
        ' Otherwise the criteria are swapped and reloaded between BeginDataUpdate and
        ' EndDataUpdate.
        If _sourceCollection IsNot Nothing Then
            If Me.ActiveOnlyCheck.Checked Then
                _sourceCollection.Filter = ArticleStock.ActiveWithQuantityCriteria()
            Else
                _sourceCollection.Filter = Nothing
            End If
        Else
            If Me.ActiveOnlyCheck.Checked Then
                Me.DataCollection.Criteria = ArticleStock.ActiveWithQuantityCriteria()
            Else
                Me.DataCollection.Criteria = ArticleStock.ExcludedOrNotSoldCriteria()
            End If
            ' A reload failure shows an error dialog; Finally always calls EndDataUpdate so the
            ' grid is not left locked.
            Try
                Me.GridView.BeginDataUpdate()
                Me.DataCollection.Reload()
            Catch ex As Exception
                Dim reporter As ErrorReporter
                reporter = New ErrorReporter(ResourceStringResolver.GetString(358920311), ex, ResourceStringResolver.GetString(358920296))
                reporter.ShowErrorDialog(True)
            Finally
                Me.GridView.EndDataUpdate()
            End Try
        End If
    End Sub
End Class
