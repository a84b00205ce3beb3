' Shows the articles of the currently open price list in a grid and lets the user edit, delete,
' filter, customize and print them through top panel events handled here. The constructor checks
' the license once, and when that check fails or a feature is missing it disables the panel's main
' buttons. Filtering and layout saving repeat the license check before they act. onActivate loads
' the Articles collection for the current price list, and grid cell edits keep net and
' VAT-inclusive prices in step. Dialog edits run in a separate UnitOfWork held in the unit field,
' which EditItem creates and _SaveManagement commits and releases.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports CALTEVEX.COM.dati

Public NotInheritable Class PriceListArticleForm2

    ''' <summary>
    ''' License state read in the constructor; it stays NonLicenziato when the license call throws.
    ''' </summary>
    Dim _TER As LicenseStatus = LicenseStatus.NonLicenziato
    ''' <summary>
    ''' Starts True and becomes False only when the license state is allowed and the clock has not
    ''' expired; it decides whether the main buttons are disabled and is passed to
    ''' ConfigureGridView.
    ''' </summary>
    Dim _error As Boolean = True

    ''' <summary>
    ''' Unit of work shared by EditItem and _SaveManagement. _SaveManagement disposes it and sets it
    ''' to Nothing after a successful save; after a failed one EditItem's unit is kept for a retry.
    ''' </summary>
    Private unit As DevExpress.Xpo.UnitOfWork = Nothing

    Public Sub New()
        MyBase.New()

        InitializeComponent()

        ' Key that GridView1_HideCustomizationForm uses to build the registry location for the
        ' saved grid layout.
        Me._layoutKey = ResourceStringResolver.GetString(359008702)

        GetTopPanel.BindGridClient(ArticleGrid)

        ' Any exception from the license call is treated as unlicensed instead of stopping
        ' construction.
        Try
            _TER = LicenseService.eao(20UI, 14UI, True, False)
        Catch ex As Exception
            _TER = LicenseStatus.NonLicenziato
        End Try

        ' When the state is not allowed, _error keeps its initial True, so both failure paths end
        ' in the same message and disabled buttons.
        If AppPaths.IsStateAllowed(_TER) Then
            If Not AppPaths.IsClockExpired() Then
                _error = False
            Else
                _error = True
            End If
        End If

        If _error Then
            XtraMessageBox.Show("Without validation, the program" & vbCrLf & "will use only Articles.", ResourceStringResolver.GetString(358722985), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            GetTopPanel.DisableMainButtons()
        Else
            ' Even with a valid license, the panel buttons are disabled when HasFeature2 returns
            ' False, while the grid is still configured as licensed.
            If Not LicenseManager.HasFeature2() Then
                GetTopPanel.DisableMainButtons()
                XtraMessageBox.Show("Modules that are necessary to use this functionality are not installed or licensed" & vbCrLf & "List", ResourceStringResolver.GetString(358722985), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            End If
        End If

        ConfigureGridView(ArticleView, _error)
    End Sub

    Private Sub UC_articoli_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub

    ''' <summary>
    ''' Runs on every activation, so the article list is refetched for whichever price list is
    ''' current at that moment.
    ''' </summary>
    Protected Friend Overrides Sub onActivate()
        MyBase.onActivate()
        If Startup.GetCurrentPriceList() Is Nothing Then
            Dim reporter As New ErrorReporter("To access this function you need to open at least one sheet", Nothing, "NOT AVAILABLE")
            reporter.ShowErrorDialog(True)
        Else

            ' Fetches the listino with the current price list's gid from the data session, and
            ' that object becomes the criteria parameter.
            Dim mioListino As listino = GetDataSession.GetObjectByKey(Of listino)(DirectCast(Startup.GetCurrentPriceList(), BASE_ALL).gid)


            Articles.Criteria = CriteriaOperator.Parse("idListino = ?", mioListino)

            ' Loading is switched on only after the criteria are set, so the load that follows is
            ' already filtered by price list.
            Articles.LoadingEnabled = True
            Articles.Load()
        End If

    End Sub

    ''' <summary>
    ''' Save callback that EditItem hands to PriceListArticleForm. It gives new objects a fresh gid
    ''' and creation date, stamps the modification date, saves and commits the unit, and reports the
    ''' outcome through isOK. When no unit is open, it begins a nested one on the data session.
    ''' </summary>
    Private Sub _SaveManagement(ByRef obj As BASE_ALL, ByRef isOK As Boolean)
        isOK = False

        Dim flagNew As Boolean = False



        ' unitLocale records that this call opened the unit itself, which lets Finally dispose it
        ' even after a failure.
        Dim unitLocale As Boolean = unit Is Nothing
        If unit Is Nothing Then unit = GetDataSession.BeginNestedUnitOfWork
        Try
            ' An empty gid marks an object not yet stored; flagNew lets the failure handlers reset
            ' the gid so a retry is again treated as new.
            If obj.gid = Guid.Empty Then
                obj.gid = Guid.NewGuid
                obj.dataCreazione = DateTime.Now
                flagNew = True
            End If

            obj.dataUltimaModifica = DateTime.Now
            obj.Save()

            unit.CommitChanges()

            isOK = True
        Catch ex As DevExpress.Xpo.DB.Exceptions.ConstraintViolationException
            With New ErrorReporter("It is necessary to clarify maggiormene your search parameters", ex, "Search filter not sufficient")
                .ShowErrorDialog(True)
            End With
        Catch ex As DevExpress.Xpo.DB.Exceptions.LockingException
            ' A locking conflict means another session changed the record; a new object's gid is
            ' cleared before the message is shown.
            If flagNew Then
                obj.gid = Nothing
            End If
            DevExpress.XtraEditors.XtraMessageBox.Show("Object already modified by another type.", "ACCESS DENIED", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Catch ex As Exception
            With New ErrorReporter(ResourceStringResolver.GetString(358640676), ex, ResourceStringResolver.GetString(358649031))
                .ShowErrorDialog(True)
            End With

            If flagNew Then
                obj.gid = Nothing
            End If

            isOK = False
        Finally
            ' EditItem's unit is kept after a failure, so a retry saves the same object and a
            ' cancel rolls it back.
            If isOK OrElse unitLocale Then
                unit.Dispose()
                unit = Nothing
            End If

        End Try

    End Sub


    ''' <summary>
    ''' Reacts to an edited cell according to the focused column. Editing the net price recomputes
    ''' the VAT-inclusive price. Editing the VAT-inclusive price recomputes the net, stamps the date
    ''' and saves. The button column asks which of the two prices to keep, and any other column just
    ''' stamps the date and saves.
    ''' </summary>
    Private Sub GridView1_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles ArticleView.CellValueChanged
        Dim obj As listinoArticolo = ViewHelpers.GetFocusedRow(Of listinoArticolo)(ArticleView)

        If obj Is Nothing Then Return

        'identifies changes made by the user to the underlying data reposit
        Select Case ArticleView.FocusedColumn.Name
            Case NettoColumn.Name
                ' Both price conversions need the row's VAT rate, so without idIva the edited
                ' value is left unconverted and the handler returns.
                If obj.idIva Is Nothing Then
                    DevExpress.XtraEditors.XtraMessageBox.Show("A VAT must be selected for the calculation", "not possible", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return
                End If
                obj.ivato = PriceMath.AddVatRounded(obj.netto, obj.idIva.Percentuale)

            Case IvatoColumn.Name
                If obj.idIva Is Nothing Then
                    DevExpress.XtraEditors.XtraMessageBox.Show("A VAT must be selected for the calculation", "not possible", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return
                End If
                ' Failures of the conversion or the save are reported in a dialog instead of
                ' escaping the grid event.
                Try
                    obj.netto = PriceMath.RemoveVat(obj.ivato, obj.idIva.Percentuale)
                    obj.dataUltimaModifica = DateTime.Now
                    obj.Save()
                Catch ex As Exception
                    Dim reporter As New ErrorReporter("Problem modifying field", ex, "Warning")
                    reporter.ShowErrorDialog(True)
                End Try
            Case ButtonColumn.Name
                If obj.idIva IsNot Nothing Then

                    ' Yes keeps the net price and derives the VAT-inclusive one; No keeps the
                    ' VAT-inclusive price and derives the net.
                    If XtraMessageBox.Show("The article is connected to the List then you are not interested [VAT]?", "Information", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                        obj.ivato = PriceMath.AddVatRounded(obj.netto, obj.idIva.Percentuale)
                    Else
                        obj.netto = PriceMath.RemoveVat(obj.ivato, obj.idIva.Percentuale)
                    End If
                Else
                    XtraMessageBox.Show("A VAT must be set to be able to change the listing", "IMPOSSIBLE", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If

            Case Else
                obj.dataUltimaModifica = DateTime.Now
                obj.Save()

        End Select




    End Sub

    ''' <summary>
    ''' The top panel's checked state maps directly onto the grid's read-only option.
    ''' </summary>
    Private Sub OnIsReadOnlyChanged(ByVal arg As Boolean) Handles TopPanel.CheckedChanged
        ArticleView.OptionsBehavior.ReadOnly = arg

    End Sub


    Private Sub ChiamaListini() Handles TopPanel.FirstButtonClicked
        Dim W As New ArticlePriceForm

        Try
            ' The article list is reloaded only when the price dialog closes with OK.
            If W.ShowDialog(Me.Parent) = Windows.Forms.DialogResult.OK Then
                Articles.Reload()
            End If
        Finally
            W.Dispose()
        End Try

    End Sub


    ''' <summary>
    ''' Opens the focused row in PriceListArticleForm inside a new UnitOfWork stored in unit, so
    ''' dialog edits stay apart from the grid's objects until _SaveManagement commits them. Cancel
    ''' rolls back and releases the unit, and OK reloads the grid.
    ''' </summary>
    Private Sub EditItem() Handles TopPanel.ThirdButtonClicked
        Dim obj As listinoArticolo = ViewHelpers.GetFocusedRow(Of listinoArticolo)(ArticleView)

        If obj Is Nothing Then
            XtraMessageBox.Show("Select an article for the consultation", "No Items Selected", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If

        unit = New UnitOfWork
        ' The row is fetched again by gid, so the dialog edits the instance that belongs to the
        ' new unit rather than the grid's object.
        Dim theObj As listinoArticolo = unit.GetObjectByKey(Of listinoArticolo)(obj.gid)
        Dim af As New PriceListArticleForm(theObj, AddressOf _SaveManagement, theObj.idListino, theObj.idArticolo)
        Try
            If af.ShowDialog() = Windows.Forms.DialogResult.OK Then

                Try
                    Articles.Reload()
                Catch ex As Exception
                    Dim reporter As New ErrorReporter("Problem Saving Elements", ex, "Error")
                    reporter.ShowErrorDialog(True)
                End Try

            Else
                unit.RollbackTransaction()

                unit.Dispose()
                unit = Nothing

            End If
        Finally
            af.Dispose()
        End Try


    End Sub

    ''' <summary>
    ''' With at most one selected row, deletes the focused row after confirmation. With several, it
    ''' asks once, deletes every selected row behind a wait form, then reloads the collection.
    ''' </summary>
    Private Sub DeleteList() Handles TopPanel.FourthButtonClicked

        'conto quante righe sono selezionate
        Dim IndexesOfSelectedFiles() As Integer = ArticleView.GetSelectedRows()

        Dim items As Integer = IndexesOfSelectedFiles.Count

        ' Zero or one selected row falls back to the focused row, so a single deletion works even
        ' when no row is marked as selected.
        If IndexesOfSelectedFiles.Count <= 1 Then

            Dim obj As listinoArticolo = ViewHelpers.GetFocusedRow(Of listinoArticolo)(ArticleView)
            If obj Is Nothing Then
                XtraMessageBox.Show("Select [Item] to be removed", "No Items Selected", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return
            End If

            If XtraMessageBox.Show("Confirming the removal will also permanently remove the selected commands." & vbCrLf & "If this documento has already been exported in accounting, make sure you are unlinking the movement there too!" & vbCrLf & vbCrLf & "Remove the selected Item?", "[ CONFIRM ] Removal", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                With obj
                    .Delete()
                    Articles.Remove(obj)

                    Articles.Reload()

                End With
            End If
            Return

        Else


            Dim message As String
            If (items = 11) Or (items.ToString.StartsWith("11")) Then
                message = String.Format("Confirming the removal will also remove permanently{0} records selected." & vbCrLf & "If one or more of the selected items have already been exported to the Front End, they will be removed from the Back End, but they will stay in the Front End transaction." & vbCrLf & vbCrLf & "Are you sure you want to remove the selected Item", items)

            Else

                message = String.Format("Confirming the removal will also remove permanently{0} records selected." & vbCrLf & "If one or more of the selected items have already been exported to the Front End, they will be removed from the Back End, but they will stay in the Front End transaction." & vbCrLf & vbCrLf & "Are you sure you want to remove the selected Item", items)

            End If

            If XtraMessageBox.Show(message, "[ CONFIRM ]", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Return

            Startup.GetMainForm().ShowWaitForm()
            Startup.GetMainForm().SetWaitCaption("Removal in progress ...")
            ' Grid repainting stays suspended for the whole loop. The Finally always ends it and
            ' calls CloseWaitForm, even when a delete throws.
            ArticleGrid.BeginUpdate()

            Try
                ' Selected positions are walked from last to first while the progress text counts
                ' up. For example, with 5 items, i = 4 shows Removed 0 of 5 and i = 0 shows
                ' Removed 4 of 5.
                For i As Integer = items - 1 To 0 Step -1
                    Dim rowHandle As Integer = ArticleView.GetSelectedRows()(i)

                    ' TryCast makes the loop skip handles whose row is not a listinoArticolo
                    ' instead of throwing.
                    Dim currentRow As listinoArticolo = TryCast(ArticleView.GetRow(rowHandle), listinoArticolo)

                    If Not currentRow Is Nothing Then

                        With currentRow
                            .Delete()
                            Articles.Remove(currentRow)

                        End With
                    End If


                    Startup.GetMainForm().SetWaitDescription(String.Format("Removed {0} of {1}", items - (i + 1), items))

                Next

                Articles.Reload()

            Catch ex As Exception
                ' Any failure stops the remaining deletions and shows a single message.
                DevExpress.XtraEditors.XtraMessageBox.Show("Error during Removal. Please try again.", ResourceStringResolver.GetString(358640676), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
                Startup.GetMainForm().CloseWaitForm()
                ArticleGrid.EndUpdate()
            End Try
        End If


    End Sub

    ''' <summary>
    ''' Opens the filter dialog seeded with the grid's active filter. The chosen criteria are
    ''' applied only if a fresh license check passes; otherwise an information message is shown and
    ''' the filter stays as it was.
    ''' </summary>
    Private Sub ItemFilter() Handles TopPanel.FlyoutConfirmed
        Dim W As New FilterDialog
        Try
            W.SetGridControl(Me.ArticleGrid)

            W.GetFilterControl.FilterCriteria = ArticleView.ActiveFilterCriteria

            If W.ShowDialog(Startup.GetMainForm()) = Windows.Forms.DialogResult.OK Then
                Dim license As LicenseStatus = LicenseStatus.NonLicenziato
                ' An exception from the license call is ignored, and the state stays
                ' NonLicenziato.
                Try
                    license = LicenseService.eao(20UI, 14UI, True, False)
                Catch ex As Exception
                End Try
                If AppPaths.IsStateAllowed(license) Then
                    If AppPaths.IsClockExpired() Then
                        MessageBox.Show("Not enough time left on subscription", ResourceStringResolver.GetString(358722985), MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Return
                    End If
                Else
                    MessageBox.Show("No subscription made", ResourceStringResolver.GetString(358722985), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return
                End If


                ArticleView.ActiveFilterCriteria = W.GetFilterControl.FilterCriteria
            End If

        Finally
            W.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Attached in ShowCustomizationItem; it detaches itself first, so each opening of the
    ''' customization form leads to at most one layout save.
    ''' </summary>
    Private Sub GridView1_HideCustomizationForm(sender As Object, e As EventArgs)
        RemoveHandler ArticleView.HideCustomizationForm, AddressOf GridView1_HideCustomizationForm

        Dim license As LicenseStatus = LicenseStatus.NonLicenziato
        Try
            license = LicenseService.eao(20UI, 14UI, True, False)
        Catch ex As Exception
        End Try
        If AppPaths.IsStateAllowed(license) Then
            If AppPaths.IsClockExpired() Then
                MessageBox.Show("Not enough time left on subscription", ResourceStringResolver.GetString(358722985), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            End If
        Else
            MessageBox.Show("No subscription made", ResourceStringResolver.GetString(358722985), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If
        ' The layout is saved only after the same license checks used for filtering have passed.
        ArticleView.SaveLayoutToRegistry(AppPaths.BuildTitle(_layoutKey))
    End Sub

    Private Sub ShowCustomizationItem() Handles TopPanel.FlyoutCancelled
        'Show the Customization Form
        ArticleView.ShowCustomization()
        ' The handler is attached after the form is shown and removes itself when it runs, so
        ' repeated openings do not pile up handlers.
        AddHandler ArticleView.HideCustomizationForm, AddressOf GridView1_HideCustomizationForm
    End Sub

    Private Sub PrintItem() Handles TopPanel.FlyoutReset
        ' Preview is skipped silently when the grid reports that printing is not available.
        If ArticleGrid.IsPrintingAvailable Then
            ArticleGrid.ShowRibbonPrintPreview()
        End If
    End Sub


End Class
