' Hosts a grid page for maintaining statistical groups (gruppoStatistico), with toolbar events
' from TopPanel driving new, edit, delete, filter, layout customization and print preview. A
' license check in the constructor sets showActions, which then limits adding groups and applying
' filters. New and edit open a StatisticGroupForm that calls back into SaveRecord, which shares
' the _uow field with doOnEdit: the edit path creates the unit of work, and SaveRecord commits and
' disposes it. A separate validation rule accepts a combo box selection only up to a maximum
' index.
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports CALTEVEX.COM.dati

Public NotInheritable Class StatisticalGroupForm
    Inherits PageHostControl

    ''' <summary>
    ''' Holds the license level read in the constructor and is not read again in this class.
    ''' </summary>
    Private ulLayoutLicenseLevel As LicenseStatus = LicenseStatus.Nessuna
    ''' <summary>
    ''' Despite its name, True means restricted: new groups are refused once more than one exists,
    ''' and filters are not applied.
    ''' </summary>
    Private showActions As Boolean = True

    ''' <summary>
    ''' Set by doOnEdit, or lazily by SaveRecord on the new path, and always disposed and cleared by
    ''' SaveRecord's Finally block.
    ''' </summary>
    Private _uow As UnitOfWork = Nothing

    Public Sub New()
        MyBase.New()

        InitializeComponent()

        _layoutKey = "{BBEB3CFF-A54C-4d2a-875D-C45BD05BACB6}"

        TopPanel.BindGridClient(GridControl)

        ' Any failure in the license call falls back to Nessuna, which leaves showActions at True.
        Dim ulRicLicenseLevel As LicenseStatus = LicenseStatus.Nessuna

        Try
            ulRicLicenseLevel = LicenseService.eao(20UI, 14UI, True, False)
        Catch ex As Exception
            ulRicLicenseLevel = LicenseStatus.Nessuna
        End Try

        ulLayoutLicenseLevel = ulRicLicenseLevel

        ' showActions becomes False only when the state is allowed and the clock has not expired.
        If AppPaths.IsStateAllowed(ulRicLicenseLevel) Then
            If Not AppPaths.IsClockExpired() Then
                showActions = False
            Else
                showActions = True
            End If
        End If

        ConfigureGridView(GridView, showActions)

        TopPanel.SetSixthButtonItemVisible(False)
    End Sub

    ''' <summary>
    ''' Dropping the identity map before Reload makes the grid fetch fresh objects instead of
    ''' returning cached instances.
    ''' </summary>
    Protected Friend Overrides Sub onActivate()
        GetDataSession().DropIdentityMap()
        StatisticalGroups.Reload()
    End Sub

    ''' <summary>
    ''' Passed to StatisticGroupForm as its save callback, with the outcome reported through
    ''' bSuccess. If doOnEdit has not already created _uow, a nested unit of work is started on the
    ''' collection's session.
    ''' </summary>
    Friend Sub SaveRecord(ByRef o As BASE_ALL, ByRef bSuccess As Boolean)

        bSuccess = False

        If _uow Is Nothing Then
            _uow = StatisticalGroups.Session.BeginNestedUnitOfWork()
        End If

        Dim newObject As Boolean = False
        Try

            ' An empty gid marks an unsaved record, so it gets a new key and a creation date.
            If o.gid = Guid.Empty Then
                o.gid = Guid.NewGuid
                o.dataCreazione = DateTime.Now
                newObject = True
            End If

            o.dataUltimaModifica = DateTime.Now
            o.Save()

            _uow.CommitChanges()

            bSuccess = True
        Catch ex As Exception
            ' Restoring the empty gid lets a retry from the dialog treat the record as new again.
            If newObject Then
                o.gid = Guid.Empty
            End If

            bSuccess = False

            Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358649031), ex, ResourceStringResolver.GetString(358634157))
            reporter.ShowErrorDialog(True)
        Finally
            ' Clearing _uow here means doOnEdit's own cleanup runs only when the dialog closed
            ' without a save.
            _uow.Dispose()
            _uow = Nothing
        End Try


    End Sub

    Private Sub doOnNew() Handles TopPanel.FirstButtonClicked

        ' Example: with showActions True and two groups already present, the user sees a message
        ' and no dialog opens.
        If showActions AndAlso StatisticalGroups.Count > 1 Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(359012391) _
                                , ResourceStringResolver.GetString(358637498), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If

        ' The new object is created in the data session, so the f.Save and Add that follow place
        ' it in the grid's collection.
        Dim f As gruppoStatistico = New gruppoStatistico(GetDataSession())

        Using cs As StatisticGroupForm = New StatisticGroupForm(f, AddressOf SaveRecord)

            If cs.ShowDialog() = DialogResult.OK Then

                Try

                    f.Save()
                    StatisticalGroups.Add(f)
                    StatisticalGroups.Reload()

                Catch ex As Exception
                    Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358649031), ex, ResourceStringResolver.GetString(358634157))
                    reporter.ShowErrorDialog(True)

                End Try
            End If

        End Using

    End Sub

    Private Sub doOnEdit() Handles TopPanel.ThirdButtonClicked

        Dim ovgs As gruppoStatistico = ViewHelpers.GetFocusedRow(Of gruppoStatistico)(GridView)

        If (ovgs Is Nothing) Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358734557) _
                    , ResourceStringResolver.GetString(358734396), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If

        ' The edited copy is loaded into a separate unit of work, so changes reach the grid only
        ' after SaveRecord commits and Reload runs.
        _uow = New UnitOfWork

        Dim f As gruppoStatistico = _uow.GetObjectByKey(Of gruppoStatistico)(ovgs.gid)

        Using cs As StatisticGroupForm = New StatisticGroupForm(f, AddressOf SaveRecord)

            If cs.ShowDialog() = DialogResult.OK Then

                Try

                    StatisticalGroups.Reload()

                Catch ex As Exception
                    Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358649031), ex, ResourceStringResolver.GetString(358634157))
                    reporter.ShowErrorDialog(True)

                End Try
            End If

        End Using

        ' This is reached with _uow still set only when SaveRecord was never called, for example
        ' when the dialog was cancelled.
        If _uow IsNot Nothing Then
            _uow.Dispose()
            _uow = Nothing
        End If

    End Sub

    Private Sub doOnDelete() Handles TopPanel.FourthButtonClicked

        Dim el As gruppoStatistico = ViewHelpers.GetFocusedRow(Of gruppoStatistico)(GridView)

        If el Is Nothing Then
            Return
        End If

        ' Groups that still have linked articoli cannot be deleted; the user only gets a warning.
        If el.articoli.Count > 0 Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(359012432) _
                                , ResourceStringResolver.GetString(358900097), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return
        End If

        ' The confirmation text is formatted with the group description.
        If MessageBox.Show(String.Format(ResourceStringResolver.GetString(359008241), el.descrizione) _
            , ResourceStringResolver.GetString(358900097), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            Try
                el.Delete()
                StatisticalGroups.Reload()

            Catch ex As Exception
                Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358661337), ex, ResourceStringResolver.GetString(358634157))
                reporter.ShowErrorDialog(True)

            End Try
        End If
    End Sub

    Private Sub doOnFilter() Handles TopPanel.FlyoutConfirmed

        Using wp As FilterDialog = New FilterDialog

            wp.SetGridControl(GridControl)

            wp.GetFilterControl().FilterCriteria = GridView.ActiveFilterCriteria

            ' When showActions is True the chosen filter is dropped after a message, so the grid
            ' keeps its current criteria.
            If (wp.ShowDialog(Startup.GetMainForm()) = DialogResult.OK) Then
                If showActions Then
                    XtraMessageBox.Show(ResourceStringResolver.GetString(358733952), ResourceStringResolver.GetString(358637498), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    GridView.ActiveFilterCriteria = wp.GetFilterControl().FilterCriteria
                End If
            End If

        End Using
    End Sub

    ''' <summary>
    ''' The panel's checked state turns inline grid editing off or on.
    ''' </summary>
    Private Sub doHideFilter(ByVal dontPerformAction As Boolean) Handles TopPanel.CheckedChanged
        GridView.OptionsBehavior.ReadOnly = dontPerformAction
    End Sub

    ''' <summary>
    ''' Runs when the customization form closes and saves the layout to the registry only under the
    ''' same license conditions as the constructor. On the early returns the handler stays attached.
    ''' </summary>
    Private Sub OnHideCustomization(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim ulLicenseLevel As LicenseStatus = LicenseStatus.Nessuna

        Try
            ulLicenseLevel = LicenseService.eao(20UI, 14UI, True, False)
        Catch ex As Exception
        End Try

        If AppPaths.IsStateAllowed(ulLicenseLevel) Then
            If AppPaths.IsClockExpired() Then
                MessageBox.Show(ResourceStringResolver.GetString(358723074), ResourceStringResolver.GetString(358722985), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            End If
        Else
            MessageBox.Show(ResourceStringResolver.GetString(358722944), ResourceStringResolver.GetString(358722985), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If

        Dim fullPath As String = AppPaths.BuildTitle(_layoutKey)

        GridView.SaveLayoutToRegistry(fullPath)

        ' Detaching after a save means the layout is saved only once per customization session.
        RemoveHandler GridView.HideCustomizationForm, AddressOf OnHideCustomization
    End Sub

    Private Sub doOnCustomize() Handles TopPanel.FlyoutCancelled
        GridView.ShowCustomization()

        ' Removing before adding keeps a single subscription however many times customization is
        ' opened.
        RemoveHandler GridView.HideCustomizationForm, AddressOf OnHideCustomization
        AddHandler GridView.HideCustomizationForm, AddressOf OnHideCustomization
    End Sub

    ''' <summary>
    ''' Inline grid edits bypass SaveRecord, so the modification date is stamped and the row saved
    ''' here.
    ''' </summary>
    Private Sub OnRecordsUpdate(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GridView.RowUpdated

        Dim g As gruppoStatistico = e.Row

        g.dataUltimaModifica = DateTime.Now

        g.Save()

    End Sub

    Private Sub doOnPrintPreview() Handles TopPanel.FlyoutReset
        If (GridControl.IsPrintingAvailable) Then
            GridControl.ShowRibbonPrintPreview()
        End If
    End Sub
End Class

''' <summary>
''' Validates a ComboBoxEdit by requiring a selection and, if a positive limit is given, a selected
''' index no greater than that limit.
''' </summary>
Public NotInheritable Class ComboIndexRangeRule
    Inherits DevExpress.XtraEditors.DXErrorProvider.ValidationRule

    ''' <summary>
    ''' The constructor always overwrites this initial value.
    ''' </summary>
    Private _index As Integer = Integer.MinValue

    Public Sub New(ByVal index As Integer)
        _index = index
    End Sub

    Public Overrides Function Validate(ByVal control As System.Windows.Forms.Control, ByVal value As Object) As Boolean

        Dim cwbe As DevExpress.XtraEditors.ComboBoxEdit = control

        ' A null control or no selection (index -1) always fails.
        If cwbe Is Nothing OrElse cwbe.SelectedIndex = -1 Then
            Return False
        End If

        ' Example: with _index 3, indexes 0 to 3 pass and 4 fails; with _index 0 or less, any
        ' selection passes.
        If _index > 0 Then
            If cwbe.SelectedIndex > _index Then
                Return False
            End If

            Return True
        Else
            Return True
        End If
    End Function
End Class
