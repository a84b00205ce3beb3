' Shows purchase accounts (contoAcquisto records in the PurchaseAccounts collection) in a grid and
' maps the toolbar buttons to add, edit, delete, filter, column layout, print preview and a
' date-range dialog. The constructor checks the feature status once and fixes
' FaTeRiBaseAttivazForzata. While that flag is True, the collection is capped at two objects, the
' filter editor is off, and filter results are thrown away. Add and edit open PurchaseAccountForm
' and pass SaveItem as its save callback. EditItem and SaveItem share the unit of work in
' UOWdettValidation. Edits made directly in the grid are saved row by row in GridView_RowUpdated.
Imports DevExpress.XtraEditors

Public NotInheritable Class PurchaseAccountsForm

    ''' <summary>
    ''' Status read in the constructor and checked again by the Load handler. It starts as Denied,
    ''' so a lookup that throws leaves the restrictions on.
    ''' </summary>
    Private controlloAccessoPerFaTeRiBase As LicenseStatus = LicenseStatus.Denied
    ''' <summary>
    ''' True means restricted mode. Only the constructor clears it, and only when the status is
    ''' allowed and the clock check passes.
    ''' </summary>
    Private FaTeRiBaseAttivazForzata As Boolean = True

    ''' <summary>
    ''' Is Nothing between operations. EditItem sets it before its dialog opens; otherwise SaveItem
    ''' creates a local nested unit and disposes it on exit.
    ''' </summary>
    Private UOWdettValidation As DevExpress.Xpo.UnitOfWork = Nothing


    Public Sub New()
        MyBase.New()

        ' This call is required by the Windows Form Designer.
        Me.InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        _layoutKey = ResourceStringResolver.GetString(358989975)

        Dim statoLicenza As LicenseStatus = LicenseStatus.Denied
        Me.TopPanel.BindGridClient(Me.Grid)
        Try
            ' Any exception counts as Denied, so a failed check keeps restricted mode.
            statoLicenza = LicenseService.GetFeatureStatus(20UI, 14UI, True, False)
        Catch ex As Exception
            statoLicenza = LicenseStatus.Denied
        End Try
        controlloAccessoPerFaTeRiBase = statoLicenza

        If AppPaths.IsStateAllowed(statoLicenza) AndAlso Not AppPaths.IsClockExpired() Then
            FaTeRiBaseAttivazForzata = False
        End If
        ' Called after the flag is settled, so the grid is set up for the final mode.
        ConfigureGridView(GridView, FaTeRiBaseAttivazForzata)

        If FaTeRiBaseAttivazForzata Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358989952), ResourceStringResolver.GetString(358637498), MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' Caps the collection at two objects. The Load handler relies on this cap when it
            ' disables adding.
            PurchaseAccounts.TopReturnedObjects = 2
            GridView.OptionsFilter.AllowFilterEditor = False
        End If
        ' The fifth button gets a tooltip, image and caption here. Clicking it opens
        ' ShowDateRange.
        Me.TopPanel.ShowFifthButtonItem()

        Dim superTip1 As New DevExpress.Utils.SuperToolTip


        Dim toolTipTitleItem2 As New DevExpress.Utils.ToolTipTitleItem
        toolTipTitleItem2.Text = ResourceStringResolver.GetString(358990033)
        Dim toolTipItem2 As New DevExpress.Utils.ToolTipItem()
        toolTipItem2.Text = ResourceStringResolver.GetString(358990024)


        superTip1.Items.Add(toolTipTitleItem2)
        superTip1.Items.Add(toolTipItem2)


        Me.TopPanel.FifthButton.SuperTip = superTip1

        Me.TopPanel.FifthButton.Image = ImageResources.AccountsImage
        Me.TopPanel.FifthButton.Text = ResourceStringResolver.GetString(358746517)

    End Sub

    Private Sub PurchaseAccountsForm_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        ' Example: in restricted mode with two accounts loaded, a message is shown and the Add
        ' button is disabled. With one account, nothing happens. Status and clock are checked
        ' again here, so an expired clock at load time also triggers the block.
        If Me.PurchaseAccounts.Count >= 2 Then
            If AppPaths.IsStateAllowed(Me.controlloAccessoPerFaTeRiBase) AndAlso Not AppPaths.IsClockExpired() Then
                Return
            End If
            XtraMessageBox.Show(ResourceStringResolver.GetString(358989851), ResourceStringResolver.GetString(358722985), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.TopPanel.DisableFirstButton()
        End If
    End Sub


    Protected Friend Overrides Sub onActivate()
        ' Clears the session's cached objects so Reload reads current data rather than stale
        ' instances.
        Me.DataSession.DropIdentityMap()
        Me.PurchaseAccounts.Reload()
    End Sub


#Region "gestione manuale salva su form con textbox con ctrl e versione oggetto"

    ''' <summary>
    ''' Called by the edit dialog on save. EditItem sets its own unit of work first; otherwise a
    ''' nested unit of the grid's session is started here and cleared after every call. EditItem's
    ''' is cleared only after a successful save, so a retry saves the same object; EditItem releases
    ''' it when its dialog closes.
    ''' </summary>
    Friend Sub SaveItem(ByRef myObj As CALTEVEX.COM.dati.BASE_ALL, ByRef mySaved As Boolean)
        mySaved = False
        ' Records whether this call owns the unit of work; that decides disposal in Finally.
        Dim unitaLocale As Boolean = UOWdettValidation Is Nothing
        If UOWdettValidation Is Nothing Then
            ' Nested unit of the grid collection's session, used when no edit dialog supplied one
            ' (the add path).
            UOWdettValidation = CType(Me.PurchaseAccounts, DevExpress.Xpo.XPBaseCollection).Session.BeginNestedUnitOfWork
        End If

        Dim myIsNew As Boolean
        Try
            ' An empty gid marks a new object, which gets a key and creation date before saving.
            If myObj.gid = Guid.Empty Then
                myObj.gid = Guid.NewGuid
                myObj.dataCreazione = DateTime.Now
                myIsNew = True
            End If
            myObj.dataUltimaModifica = DateTime.Now

            myObj.Save()


            ' The object is committed through this unit whether EditItem or this method created
            ' it.
            UOWdettValidation.CommitChanges()

            mySaved = True
        Catch ex As Exception
            If myIsNew Then
                ' Resets the key so a retry treats the object as new again and sets a fresh gid
                ' and creation date.
                myObj.gid = Guid.Empty
            End If
            mySaved = False


            Dim errore As New ErrorReporter(ResourceStringResolver.GetString(358649031), ex, ResourceStringResolver.GetString(358634157))
            errore.ShowErrorDialog(True)
        Finally
            ' After a failure, a unit supplied by EditItem is kept so the dialog can retry. A
            ' local unit is always released.
            If mySaved OrElse unitaLocale Then
                UOWdettValidation.Dispose()
                UOWdettValidation = Nothing
            End If
        End Try

    End Sub

#End Region

    Private Sub DeleteItem() Handles TopPanel.FourthButtonClicked
        Dim conto As CALTEVEX.COM.dati.contoAcquisto = ViewHelpers.GetFocusedRow(Of CALTEVEX.COM.dati.contoAcquisto)(GridView)
        If conto Is Nothing Then
            Return
        End If
        ' Accounts still referenced by documentoDiSpesa_Rigs rows cannot be deleted, and no
        ' confirmation is asked for them.
        If conto.documentoDiSpesa_Rigs.Count > 0 Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358993849), ResourceStringResolver.GetString(358900097), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If
        If MessageBox.Show(String.Format(ResourceStringResolver.GetString(358993870), conto.descrizione), ResourceStringResolver.GetString(358900097), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            Try
                ' Deletes through the grid object's own session. The following Reload drops it
                ' from the list.
                conto.Delete()
                Me.PurchaseAccounts.Reload()
            Catch ex As Exception
                Dim errore As New ErrorReporter(ResourceStringResolver.GetString(358661337), ex, ResourceStringResolver.GetString(358634157))
                errore.ShowErrorDialog(True)
            End Try
        End If
    End Sub

    Private Sub EditItem() Handles TopPanel.ThirdButtonClicked
        Dim contoEdit, contoSelezionato As CALTEVEX.COM.dati.contoAcquisto
        contoSelezionato = ViewHelpers.GetFocusedRow(Of CALTEVEX.COM.dati.contoAcquisto)(GridView)
        If contoSelezionato Is Nothing Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358734557), ResourceStringResolver.GetString(358734396), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If
        ' A separate unit of work loads its own copy of the focused account by gid. Dialog edits
        ' stay off the grid's instance until SaveItem commits and Reload fetches the result.
        UOWdettValidation = New DevExpress.Xpo.UnitOfWork()
        contoEdit = UOWdettValidation.GetObjectByKey(Of CALTEVEX.COM.dati.contoAcquisto)(contoSelezionato.gid)
        Using dlg As New PurchaseAccountForm(contoEdit, New ToolbarForm.RecordCheckHandler(AddressOf SaveItem))
            If dlg.ShowDialog() = DialogResult.OK Then
                Try
                    Me.PurchaseAccounts.Reload()
                Catch ex As Exception
                    Dim errore As New ErrorReporter(ResourceStringResolver.GetString(358649031), ex, ResourceStringResolver.GetString(358634157))
                    errore.ShowErrorDialog(True)
                End Try
            End If
        End Using
        ' Disposes the unit when SaveItem has not already done so, for example after a cancel or a
        ' failed save.
        If UOWdettValidation IsNot Nothing Then
            UOWdettValidation.Dispose()
            UOWdettValidation = Nothing
        End If
    End Sub

    Private Sub AddItem() Handles TopPanel.FirstButtonClicked
        ' Created in the form's DataSession rather than a unit of work. After the dialog returns
        ' OK it is saved again, added to the collection, and the list is reloaded.
        Dim conto As New CALTEVEX.COM.dati.contoAcquisto(Me.DataSession)
        Using dlg As New PurchaseAccountForm(conto, New ToolbarForm.RecordCheckHandler(AddressOf SaveItem))
            If dlg.ShowDialog() = DialogResult.OK Then
                Try
                    conto.Save()
                    Me.PurchaseAccounts.Add(conto)
                    Me.PurchaseAccounts.Reload()
                Catch ex As Exception
                    Dim errore As New ErrorReporter(ResourceStringResolver.GetString(358649031), ex, ResourceStringResolver.GetString(358634157))
                    errore.ShowErrorDialog(True)
                End Try
            End If
        End Using
    End Sub

    Private Sub ApplyFilter() Handles TopPanel.FlyoutConfirmed
        Using dlg As New FilterDialog()
            dlg.SetGridControl(Me.Grid)
            dlg.FilterControl.FilterCriteria = GridView.ActiveFilterCriteria
            If dlg.ShowDialog(Startup.GetMainForm()) = DialogResult.OK Then
                ' In restricted mode the filter dialog still opens, but its criteria are discarded
                ' and a message is shown instead.
                If FaTeRiBaseAttivazForzata Then
                    XtraMessageBox.Show(ResourceStringResolver.GetString(358733952), ResourceStringResolver.GetString(358637498), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    GridView.ActiveFilterCriteria = dlg.FilterControl.FilterCriteria
                End If
            End If
        End Using
    End Sub

    Private Sub SetReadOnly(ByVal v As Boolean) Handles TopPanel.CheckedChanged
        GridView.OptionsBehavior.ReadOnly = v
    End Sub

    Private Sub GridView_HideCustomizationForm(sender As Object, e As EventArgs)
        ' Checks the status again each time, independent of the value cached in the constructor.
        Dim statoLicenza As LicenseStatus = LicenseStatus.Denied
        Try
            statoLicenza = LicenseService.GetFeatureStatus(20UI, 14UI, True, False)
        Catch
        End Try
        If AppPaths.IsStateAllowed(statoLicenza) Then
            If AppPaths.IsClockExpired() Then
                MessageBox.Show(ResourceStringResolver.GetString(358723074), ResourceStringResolver.GetString(358722985), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            End If
        Else
            MessageBox.Show(ResourceStringResolver.GetString(358722944), ResourceStringResolver.GetString(358722985), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If
        ' The layout is saved only when the status is allowed and the clock has not expired. Only
        ' then is the handler detached. After a refusal it stays attached and runs again the next
        ' time the customization form closes.
        GridView.SaveLayoutToRegistry(AppPaths.BuildTitle(_layoutKey))
        RemoveHandler GridView.HideCustomizationForm, AddressOf GridView_HideCustomizationForm
    End Sub

    Private Sub ShowColumnCustomization() Handles TopPanel.FlyoutCancelled
        GridView.ShowCustomization()
        ' Removing before adding keeps a single subscription however many times customization is
        ' opened.
        RemoveHandler GridView.HideCustomizationForm, AddressOf GridView_HideCustomizationForm
        AddHandler GridView.HideCustomizationForm, AddressOf GridView_HideCustomizationForm
    End Sub

    Private Sub GridView_RowUpdated(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GridView.RowUpdated
        Dim conto As CALTEVEX.COM.dati.contoAcquisto = CType(e.Row, CALTEVEX.COM.dati.contoAcquisto)
        ' Edits made in the grid are stamped and saved at once. There is no handler here, so a
        ' save exception propagates from the event.
        conto.dataUltimaModifica = DateTime.Now
        conto.Save()
    End Sub

    Private Sub ShowPrintPreview() Handles TopPanel.FlyoutReset
        ' Preview opens only when the grid reports that printing is available.
        If Me.Grid.IsPrintingAvailable Then
            Me.Grid.ShowRibbonPrintPreview()
        End If
    End Sub

    Private Sub ShowDateRange() Handles TopPanel.FifthButtonClicked
        Using dlg As New DateRangeForm()
            ' Owned by the parent form, not this one.
            dlg.ShowDialog(Me.ParentForm)
        End Using
    End Sub

End Class
