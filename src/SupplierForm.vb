' Manages a grid of suppliers (fornitore) bound to DataSession: adding, editing, deleting,
' filtering, layout customisation and print preview, all started from TopPanel events. The status
' from LicenseService.eao, checked with AppPaths.IsStateAllowed and AppPaths.IsClockExpired,
' decides whether the grid is read-only, whether more than one supplier may be shown or added, and
' whether filters and layouts are kept. Add and edit both open SupplierEditForm with SaveSupplier
' as its save callback. The nested unit of work is shared between EditSupplier and SaveSupplier
' through a field. On success it is discarded, so the next save starts from a fresh one.
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports CALTEVEX.COM.dati

Public NotInheritable Class SupplierForm : Inherits PageHostControl

    Private currentStatus As LicenseStatus = LicenseStatus.NotDefined
    Private singleUser As Boolean = True
    ''' <summary>
    ''' Shared by EditSupplier and SaveSupplier. Nothing means SaveSupplier must create one before
    ''' saving.
    ''' </summary>
    Private unitOfWork_nestedForm As UnitOfWork = Nothing

    Public Sub New()
        '
        ' The Me.InitializeComponent call is required for Windows Forms designer support.
        '
        InitializeComponent()
        TopPanel.BindGridClient(GridControl)
        ' Delete is wired through Handles on DeleteSupplier, and print preview through Handles on
        ' showPrintPreview. Note that the flyout events here open the filter editor and the column
        ' customisation, not a confirm or cancel action.
        AddHandler TopPanel.FirstButtonClicked, AddressOf AddSupplier
        AddHandler TopPanel.ThirdButtonClicked, AddressOf EditSupplier
        AddHandler TopPanel.CheckedChanged, AddressOf applicareRestrizioniTipoUtente
        AddHandler TopPanel.FlyoutConfirmed, AddressOf ShowFilterEditor
        AddHandler TopPanel.FlyoutCancelled, AddressOf Customize
        Dim ut As LicenseStatus = LicenseStatus.NotDefined
        Try
            ut = LicenseService.eao(20UI, 14UI, True, False)
        Catch
            ut = LicenseStatus.NotDefined
        End Try
        Me.currentStatus = ut

        ' singleUser starts True and becomes False only when the state is allowed and the clock
        ' has not expired. In every other case it stays True.
        If AppPaths.IsStateAllowed(ut) Then
            If Not AppPaths.IsClockExpired() Then
                'Non è possibile utilizzare la versione 'Single User'. 
                Me.singleUser = False
            Else
                Me.singleUser = True
            End If
        End If

#Region "Inizializzazioni"
        ' singleUser is passed as the readOnly argument, so the restricted mode also gets a
        ' read-only grid.
        ConfigureGridView(GridView, Me.singleUser)

        If Me.singleUser Then
            ' In restricted mode the collection fetches at most one supplier.
            Suppliers.TopReturnedObjects = 1

        End If

#End Region
    End Sub

    Protected Friend Overloads Overrides Sub onActivate()
        ' Clearing the identity map stops the reloads from returning cached objects, so edits made
        ' elsewhere become visible.
        DataSession.DropIdentityMap()
        Countries.Reload()
        Payments.Reload()
        Suppliers.Reload()
    End Sub

    Private Sub AddSupplier()
        Dim ut As LicenseStatus = LicenseStatus.NotDefined
        Try
            ut = LicenseService.eao(20UI, 14UI, True, False)
        Catch

        End Try
        ' Adding is refused once a supplier exists, both when the state is allowed but the clock
        ' has expired and when the state is not allowed. For example, Count = 1 shows a message
        ' and returns.
        If AppPaths.IsStateAllowed(ut) Then
            If AppPaths.IsClockExpired() Then
                If Suppliers.Count >= 1 Then
                    XtraMessageBox.Show(ResourceStringResolver.GetString(358998408), ResourceStringResolver.GetString(358998276), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub

                End If
            End If
        Else
            If Suppliers.Count >= 1 Then
                XtraMessageBox.Show(ResourceStringResolver.GetString(358691225), ResourceStringResolver.GetString(358625977), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub

            End If
        End If
        Dim fre As New fornitore(DataSession)
        ' An empty gid is how SaveSupplier recognises a new record that needs an id and a sequence
        ' number.
        fre.gid = Guid.Empty
        Dim fc As New SupplierEditForm(fre, AddressOf SaveSupplier)
        Try
            If fc.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                Suppliers.Add(fre)
                If fc.IsDataChanged() Then
                    DataSession.DropIdentityMap()
                End If
                Countries.Reload()
                Payments.Reload()
                Suppliers.Reload()
            End If

        Finally
            fc.Dispose()

        End Try

    End Sub


    ''' <summary>
    ''' Callback used by SupplierEditForm. toSave reports success back to the form. A new record
    ''' (empty gid) gets a new Guid, a creation time and idFornitore from SequenceCounter.Increment.
    ''' </summary>
    Friend Sub SaveSupplier(ByRef bo As BASE_ALL, ByRef toSave As Boolean)
        toSave = False
        ' When called from AddSupplier no unit of work exists yet, so a nested one is begun on
        ' DataSession.
        If unitOfWork_nestedForm Is Nothing Then unitOfWork_nestedForm = DataSession.BeginNestedUnitOfWork

        Dim noSave As SequenceCounter = Nothing

        Dim mustSave As Boolean
        Try
            If bo.gid = Guid.Empty Then
                bo.gid = Guid.NewGuid
                bo.dataCreazione = DateTime.Now
                mustSave = True
                noSave = New SequenceCounter(unitOfWork_nestedForm.DataLayer, StringLookup.FetchTextOne(), StringLookup.FetchTextTwo(), Guid.Empty)
                CType(bo, fornitore).idFornitore = noSave.Increment(False)

            End If
            bo.dataUltimaModifica = DateTime.Now
            bo.Save()
            unitOfWork_nestedForm.CommitChanges()
            ' The counter is saved only after the commit succeeds, so a failed commit does not
            ' store the increment.
            If noSave IsNot Nothing Then noSave.Save()
            toSave = True

        Catch ex As Exception
            ' Restores the empty gid so a retry is again handled as a new record and draws a fresh
            ' number.
            If mustSave Then bo.gid = Guid.Empty
            toSave = False
            Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358649031), ex, ResourceStringResolver.GetString(358634157))
            reporter.ShowErrorDialog(True)

        Finally
            If noSave IsNot Nothing Then noSave.Dispose()
            ' On failure the unit of work is kept so the form can retry with it. On success it is
            ' discarded, so the next save begins a new one.
            If toSave Then
                unitOfWork_nestedForm.Dispose()
                unitOfWork_nestedForm = Nothing

            End If

        End Try

    End Sub

    ''' <summary>
    ''' Toggled by TopPanel's checkbox, this overrides the read-only state set in the constructor.
    ''' </summary>
    Private Sub applicareRestrizioniTipoUtente(ByVal ro As Boolean)
        GridView.OptionsBehavior.ReadOnly = ro

    End Sub

    Private Sub EditSupplier()
        Dim rgrd As fornitore = ViewHelpers.GetFocusedRow(Of fornitore)(GridView)
        Dim fre As fornitore = rgrd
        If fre IsNot Nothing Then
            If unitOfWork_nestedForm IsNot Nothing Then unitOfWork_nestedForm.Dispose()
            ' The supplier is reloaded by key into a separate unit of work, so edits stay apart
            ' from the grid's DataSession objects until SaveSupplier commits them.
            unitOfWork_nestedForm = New UnitOfWork
            Dim salvato As fornitore = unitOfWork_nestedForm.GetObjectByKey(Of fornitore)(fre.gid)
            If salvato IsNot Nothing Then
                Dim fc As New SupplierEditForm(salvato, AddressOf SaveSupplier)
                Try
                    If fc.ShowDialog = Windows.Forms.DialogResult.OK Then
                        Try
                            If fc.IsDataChanged() Then
                                DataSession.DropIdentityMap()
                                Countries.Reload()
                                Payments.Reload()
                            End If

                            ' Suppliers is reloaded after any OK, but the identity map is dropped
                            ' and the lookups reloaded only when the form reports changed data.
                            Suppliers.Reload()
                        Catch ex As Exception
                            Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358834214), ex, ResourceStringResolver.GetString(358634157))
                            reporter.ShowErrorDialog(True)
                        End Try
                    End If
                Finally
                    fc.Dispose()
                End Try
            End If
            ' SaveSupplier may already have disposed the unit of work and set it to Nothing, hence
            ' the check.
            If unitOfWork_nestedForm IsNot Nothing Then
                unitOfWork_nestedForm.Dispose()
                unitOfWork_nestedForm = Nothing
            End If
        Else
            XtraMessageBox.Show(ResourceStringResolver.GetString(358734557), ResourceStringResolver.GetString(358734396), MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub


    Private Sub DeleteSupplier() Handles TopPanel.FourthButtonClicked
        Dim rgrd As fornitore = ViewHelpers.GetFocusedRow(Of fornitore)(GridView)
        Dim rte As fornitore = rgrd
        'se è stato selezionato qualcosa
        If rte Is Nothing Then Exit Sub
        ' A supplier that still has linked Articoli or famiglie entries is not deleted. A warning
        ' is shown instead.
        If rte.Articoli.Count > 0 Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358998394), ResourceStringResolver.GetString(358998150), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub

        End If
        If rte.famiglie.Count > 0 Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358998267), ResourceStringResolver.GetString(358998150), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub

        End If
        If rte IsNot Nothing Then
            ' The confirmation text joins two resource strings with the supplier's idFornitore and
            ' descrizione.
            If XtraMessageBox.Show(ResourceStringResolver.GetString(358998023) + CStr(rte.idFornitore) + ResourceStringResolver.GetString(358650708) + rte.descrizione, ResourceStringResolver.GetString(358998150), MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
                rte.Delete()
                Suppliers.Remove(rte)
            End If

        End If

    End Sub

    ''' <summary>
    ''' Runs when the customisation form closes. The layout is saved to the registry only when the
    ''' state is allowed and the clock has not expired.
    ''' </summary>
    Private Sub stopLayout(ByVal sender As Object, ByVal e As EventArgs)
        Dim ut As LicenseStatus = LicenseStatus.NotDefined
        Try
            ut = LicenseService.eao(20UI, 14UI, True, False)
        Catch

        End Try
        If AppPaths.IsStateAllowed(ut) Then
            If AppPaths.IsClockExpired() Then
                XtraMessageBox.Show(ResourceStringResolver.GetString(358723074), ResourceStringResolver.GetString(358722985), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub

            End If
        Else
            XtraMessageBox.Show(ResourceStringResolver.GetString(358722944), ResourceStringResolver.GetString(358722985), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub

        End If
        GridView.SaveLayoutToRegistry(AppPaths.BuildTitle(ResourceStringResolver.GetString(358998087)))
        RemoveHandler GridView.HideCustomizationForm, AddressOf stopLayout

    End Sub

    Private Sub Customize()
        GridView.ShowCustomization()
        ' Removing before adding keeps exactly one subscription, however many times Customize is
        ' called.
        RemoveHandler GridView.HideCustomizationForm, AddressOf stopLayout
        AddHandler GridView.HideCustomizationForm, AddressOf stopLayout

    End Sub

    Private Sub ShowFilterEditor()
        Dim fema As New FilterDialog
        Try
            fema.SetGridControl(GridControl)
            ' Starts the dialog from the grid's current filter, so the user edits rather than
            ' replaces it.
            fema.FilterControl.FilterCriteria = GridView.ActiveFilterCriteria

            If fema.ShowDialog(Startup.GetMainForm()) = Windows.Forms.DialogResult.OK Then
                ' In restricted mode the chosen filter is discarded with a message.
                If singleUser Then
                    XtraMessageBox.Show(ResourceStringResolver.GetString(358733952), ResourceStringResolver.GetString(358637498), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    GridView.ActiveFilterCriteria = fema.FilterControl.FilterCriteria

                End If

            End If

        Finally
            fema.Dispose()

        End Try

    End Sub

    ''' <summary>
    ''' Each committed row edit stamps the modification time and is saved at once, without any unit
    ''' of work.
    ''' </summary>
    Private Sub onRowUpdated(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GridView.RowUpdated
        Dim f As fornitore = CType(e.Row, fornitore)
        f.dataUltimaModifica = DateTime.Now
        f.Save()

    End Sub

    Private Sub onCellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView.CellValueChanged
        ' Uses the focused row rather than e's row. It is assumed to be the one whose cell
        ' changed.
        Dim rls As fornitore = ViewHelpers.GetFocusedRow(Of fornitore)(GridView)
        Dim f As fornitore = rls
        f.dataUltimaModifica = DateTime.Now
        f.Save()

    End Sub

    Private Sub showPrintPreview() Handles TopPanel.FlyoutReset
        If GridControl.IsPrintingAvailable Then
            GridControl.ShowRibbonPrintPreview()

        End If

    End Sub

#Region "Customize"

    Protected Friend Overloads Overrides Sub ConfigureGridView(ByVal AGridView As DevExpress.XtraGrid.Views.Grid.GridView, _
                ByVal [readOnly] As Boolean)
        MyBase.ConfigureGridView(AGridView, [readOnly])
        ' With no license file, these four columns are hidden and also removed from the
        ' customisation form, so users cannot show them again.
        If Not LicenseManager.LicenseFileExists() Then
            DiscountColumn.Visible = False
            DiscountColumn.OptionsColumn.ShowInCustomizationForm = False

            BankAccountColumn.Visible = False
            BankAccountColumn.OptionsColumn.ShowInCustomizationForm = False

            NoteColumn.Visible = False
            NoteColumn.OptionsColumn.ShowInCustomizationForm = False

            ActiveColumn.Visible = False
            ActiveColumn.OptionsColumn.ShowInCustomizationForm = False
        End If
    End Sub

#End Region

End Class
