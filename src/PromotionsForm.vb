' Shows promotions in a master-detail grid, with each promotion's articles as the detail rows. The
' create, edit, copy, delete, print, filter and layout actions run from TopPanel button and flyout
' events. The constructor checks the license and stores the outcome in mibIsDemo, which later
' limits rows, filtering and layout restoring; btmNew_Click and mLayoutSave repeat the check on
' every call. New and edited promotions are saved through SaveWithUnitOfWork, passed to
' PromotionEditForm as a RecordCheckHandler, which shares the mioUowAggiornaPrezzi field with
' btmEdit_Click. Grid events decide which cells are editable for each promotion type and check
' date edits against the promotions of the same articles.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayout.Utils
Imports CALTEVEX.COM

Public NotInheritable Class PromotionsForm

    ''' <summary>
    ''' Edition returned by the constructor's license check; stays edizioneSconosciuta when that
    ''' check throws.
    ''' </summary>
    Private mioEdizione As LicenseStatus = LicenseStatus.edizioneSconosciuta
    ''' <summary>
    ''' Starts True and becomes False only when the license state is allowed and the clock is not
    ''' expired; it later decides the grid setup, the row cap and whether a chosen filter is
    ''' applied.
    ''' </summary>
    Private mibIsDemo As Boolean = True
    ' used during new
    Private mioUowAggiornaPrezzi As UnitOfWork = Nothing
    ''' <summary>
    ''' Print button built at runtime by AddPrintButton; its click runs mDoMenuPack_Discount.
    ''' </summary>
    Private btmStampa As SimpleButton
    Private layStampa As LayoutControlItem

    Public Sub New()
        MyBase.New()

        'This call is required by the designer.
        InitializeComponent()

        TopPanel.ShowSecondButtonItem()

        Me.AddPrintButton()

        ' The lookup's rows come from GetPromotionTypeItems, and ShowingEditor casts this column's
        ' cell value to PromotionType to decide which cells may be edited.
        ArticleEdit.DataSource = PromotionPrinter.GetPromotionTypeItems()

        ArticleEdit.ValueMember = "idArticolo"
        ArticleEdit.DisplayMember = "descrizione"

        ' Registry key used by ConfigureGridView to restore the layout; mLayoutSave writes to the
        ' same literal, so the two must stay equal.
        _layoutKey = "barManager19.1.2.0"

        TopPanel.BindGridClient(MainGrid)

        Dim oTemp As LicenseStatus = LicenseStatus.edizioneSconosciuta

        ' A throwing license check counts as an unknown edition and forces demo mode.
        Try
            oTemp = LicenseService.CheckLicense(20UI, 14UI, True, False)
        Catch ex As Exception
            oTemp = LicenseStatus.edizioneSconosciuta
            mibIsDemo = True
        End Try

        mioEdizione = oTemp

        ' Allowed state with an unexpired clock clears demo mode; allowed with an expired clock
        ' sets it; a disallowed state keeps the initial True.
        If AppPaths.IsStateAllowed(oTemp) Then

            If Not (AppPaths.IsClockExpired()) Then

                mibIsDemo = False
            Else

                mibIsDemo = True
            End If
        End If

        ' mibIsDemo is passed as bReadOnly, so in demo mode no saved layout is restored and the
        ' filter editor is hidden.
        ConfigureGridView(PromotionView, mibIsDemo)

        PromotionView.OptionsDetail.EnableMasterViewMode = True

        ' se non è la versione full o multiuser devo leggere gli elementi della tabella per vedere se 
        ' supero il limite

        If mibIsDemo Then

            ' In demo mode the promotions collection returns at most one object.
            Promotions.TopReturnedObjects = 1

            ' The aggregate result goes through a string into Integer.Parse, so a result that is
            ' not a whole number makes the constructor throw.
            Dim c_Elem As Integer = Integer.Parse(CStr(DataSession.Evaluate(Of dati.promozione)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358680534)), Nothing)))

            ' With two or more stored promotions, New is disabled at once; with zero or one it
            ' stays enabled and btmNew_Click applies its own limit.
            If c_Elem > 1 Then

                TopPanel.SetFirstButtonEnabled(False)

                XtraMessageBox.Show(ResourceStringResolver.GetString(359017726), ResourceStringResolver.GetString(358637498), MessageBoxButtons.OK, MessageBoxIcon.Information)

            End If

        End If

    End Sub

    ''' <summary>
    ''' Adds the print button to TopPanel's layout inside BeginUpdate/EndUpdate so the layout is
    ''' recalculated once, after all changes.
    ''' </summary>
    Private Sub AddPrintButton()

        btmStampa = New SimpleButton()
        TopPanel.GetLayoutControl().BeginUpdate()
        TopPanel.GetLayoutControl().Controls.Add(btmStampa)
        btmStampa.Image = ImageResources.PrintIcon
        btmStampa.Location = New System.Drawing.Point(24, 337)
        btmStampa.Name = ResourceStringResolver.GetString(358914745)
        btmStampa.Size = New System.Drawing.Size(194, 38)
        btmStampa.StyleController = TopPanel.GetLayoutControl()
        btmStampa.TabIndex = 18
        btmStampa.Text = ResourceStringResolver.GetString(358806319)

        layStampa = New LayoutControlItem()
        layStampa.Control = btmStampa
        layStampa.CustomizationFormText = ResourceStringResolver.GetString(359017335)
        layStampa.Location = New System.Drawing.Point(80, 0)
        layStampa.Name = ResourceStringResolver.GetString(359005945)
        layStampa.Size = New System.Drawing.Size(106, 49)
        layStampa.Text = ResourceStringResolver.GetString(359005945)
        layStampa.TextSize = New System.Drawing.Size(0, 0)
        layStampa.SizeConstraintsType = SizeConstraintsType.Custom
        layStampa.MaxSize = New System.Drawing.Size(150, TopPanel.GetLayoutControl().Height)
        layStampa.TextToControlDistance = 0
        layStampa.TextVisible = False
        layStampa.Visibility = LayoutVisibility.Always
        TopPanel.GetRootGroup().Items.AddRange(New BaseLayoutItem() {layStampa})
        ' Places the print item directly to the right of the fourth button item in the root group.
        layStampa.Move(TopPanel.GetFourthButtonItem(), InsertType.Right)
        layStampa.SizeConstraintsType = SizeConstraintsType.Default
        TopPanel.GetLayoutControl().EndUpdate()

        AddHandler btmStampa.Click, AddressOf mDoMenuPack_Discount

    End Sub

    ''' <summary>
    ''' onActivate starts the timer, and disabling it first makes this handler run once per
    ''' activation; the view ends up read-only either way.
    ''' </summary>
    Private Sub RefreshTimer_Tick(sender As Object, e As EventArgs) Handles RefreshTimer.Tick

        RefreshTimer.Enabled = False

        PromotionView.OptionsBehavior.ReadOnly = False

        'risetto la grid in sola lettura
        PromotionView.OptionsBehavior.ReadOnly = True

    End Sub

    ''' <summary>
    ''' Always sets the view read-only; bReadOnly only decides whether the saved layout is restored
    ''' and the filter editor is allowed.
    ''' </summary>
    Protected Friend Shadows Sub ConfigureGridView(g As GridView, bReadOnly As Boolean)

        g.OptionsBehavior.ReadOnly = True

        If Not bReadOnly Then

            g.RestoreLayoutFromRegistry(AppPaths.BuildTitle(_layoutKey))
            g.OptionsFilter.AllowFilterEditor = True

        Else

            g.OptionsFilter.AllowFilterEditor = False

        End If

        'nascondo la chiave
        g.Columns(ResourceStringResolver.GetString(358619135)).Visible = False
        ' The key column is also kept out of the customization form and expression editor, so
        ' users cannot show it back.
        g.Columns(ResourceStringResolver.GetString(358619135)).OptionsColumn.ShowInCustomizationForm = False
        g.Columns(ResourceStringResolver.GetString(358619135)).OptionsColumn.ShowInExpressionEditor = False

        g.Columns(ResourceStringResolver.GetString(358704922)).OptionsColumn.ReadOnly = True
        g.Columns("descrizione").OptionsColumn.ReadOnly = True

        ' Runs after any layout restore, so the view starts with no filter and no find text even
        ' if the saved layout held one.
        g.ActiveFilterCriteria = Nothing
        g.FindFilterText = String.Empty

    End Sub

    Protected Friend Overrides Sub onActivate()

        ' Dropping the identity map first makes the reloads below fetch fresh objects instead of
        ' returning cached instances.
        DataSession.DropIdentityMap()
        Promotions.Reload()
        CustomerTypes.Reload()
        RefreshTimer.Enabled = True

    End Sub

    ''' <summary>
    ''' Questo metodo gestisce il salvataggio delle promozioni
    ''' </summary>
    ''' <param name="cPromozione"></param>
    ''' <param name="bOpOk"></param>
    ''' <remarks></remarks>
    Friend Sub SaveWithUnitOfWork(ByRef cPromozione As dati.BASE_ALL, ByRef bOpOk As Boolean)

        ' bOpOk is reported back ByRef to the caller and is True only after both Save and
        ' CommitChanges succeed.
        bOpOk = False

        'istanzio una nuova sessione da salvare
        If (Me.mioUowAggiornaPrezzi Is Nothing) Then

            ' A unit of work already stored in the field, such as the one btmEdit_Click creates,
            ' is reused; otherwise a nested one is begun on DataSession.
            Me.mioUowAggiornaPrezzi = DataSession.BeginNestedUnitOfWork()

        End If

        Dim bNewLicence As Boolean

        Try

            ' An empty gid marks a new record (btmNew_Click prepares it so); it gets a key and
            ' creation time here, and bNewLicence records that so a failure can undo the key.
            If (cPromozione.gid = Guid.Empty) Then

                cPromozione.gid = Guid.NewGuid

                cPromozione.dataCreazione = DateTime.Now
                bNewLicence = True
            End If

            cPromozione.dataUltimaModifica = DateTime.Now

            cPromozione.Save()

            'Salvo nella sessione Interna 
            Me.mioUowAggiornaPrezzi.CommitChanges()

            bOpOk = True

        Catch ex As Exception

            ' Putting back the empty gid makes a retry from the edit form count as new again, with
            ' a fresh key and creation time.
            If (bNewLicence) Then

                cPromozione.gid = Guid.Empty
            End If

            bOpOk = False

            Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358649031), ex, ResourceStringResolver.GetString(358634157))
            reporter.ShowErrorDialog(True)

        Finally

            ' The unit of work is disposed only on success; after a failure it stays in the field
            ' for the next attempt, and btmEdit_Click disposes whatever is left.
            If bOpOk Then

                Me.mioUowAggiornaPrezzi.Dispose()
                Me.mioUowAggiornaPrezzi = Nothing

            End If

        End Try

    End Sub

    ''' <summary>
    ''' The license check is repeated here, and a throwing check leaves the state unknown. Allowed
    ''' with an unexpired clock means no limit. Allowed with an expired clock, or not allowed,
    ''' refuses a new promotion once one exists, each case with its own message.
    ''' </summary>
    Private Sub btmNew_Click() Handles TopPanel.FirstButtonClicked

        Dim oTemp As LicenseStatus = LicenseStatus.edizioneSconosciuta

        Try
            oTemp = LicenseService.CheckLicense(20UI, 14UI, True, False)

        Catch ex As Exception

        End Try

        If (AppPaths.IsStateAllowed(oTemp)) Then

            If (AppPaths.IsClockExpired()) Then

                If Promotions.Count >= 1 Then

                    XtraMessageBox.Show(ResourceStringResolver.GetString(359017324), ResourceStringResolver.GetString(358637498), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub

                End If

            End If

        Else
            If Promotions.Count >= 1 Then

                XtraMessageBox.Show(ResourceStringResolver.GetString(359017213), ResourceStringResolver.GetString(358637498), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub

            End If

        End If

        ' The new object is added to Promotions only if the dialog returns OK; the empty gid lets
        ' SaveWithUnitOfWork assign the key.
        Dim cNew As New dati.promozione(DataSession)

        ' ne preparo uno nuovo
        cNew.gid = Guid.Empty

        Using m As PromotionEditForm = New PromotionEditForm(cNew, New ToolbarForm.RecordCheckHandler(AddressOf Me.SaveWithUnitOfWork))

            If (m.ShowDialog(Me) = DialogResult.OK) Then

                'la salvo sul datasource
                Me.Promotions.Add(cNew)

            End If

        End Using

    End Sub

    ''' <summary>
    ''' Asks for confirmation showing the description and both dates; on Yes, the articles are
    ''' deleted before the promotion itself.
    ''' </summary>
    Private Sub btmDelete_Click() Handles TopPanel.FourthButtonClicked

        Dim l As dati.promozione = ViewHelpers.GetFocusedRow(Of dati.promozione)(Me.PromotionView)

        If l IsNot Nothing Then
            Dim msg As String = String.Format(ResourceStringResolver.GetString(359016977), _
                                       vbNewLine, _
                                       l.descrizione, _
                                       l.dataInizio, _
                                       l.dataFine)
            If XtraMessageBox.Show(msg, ResourceStringResolver.GetString(358900097), MessageBoxButtons.YesNo, MessageBoxIcon.Information) = DialogResult.Yes Then

                If l.articoli.Count > 0 Then
                    ' Walking from the last index down keeps the indexes still to be visited valid
                    ' if a deletion removes the item from the collection.
                    For i As Integer = l.articoli.Count - 1 To 0 Step -1
                        l.articoli.[Object](i).Delete()
                    Next
                End If

                l.Delete()

                ' Removing the deleted object from Promotions takes it out of the grid without a
                ' reload.
                Me.Promotions.Remove(l)

            End If
        End If
    End Sub

    ''' <summary>
    ''' Reopens the focused promotion by gid in a new UnitOfWork stored in the field, so
    ''' SaveWithUnitOfWork commits through it; if the key no longer loads, only the disposal at the
    ''' end runs.
    ''' </summary>
    Private Sub btmEdit_Click() Handles TopPanel.ThirdButtonClicked

        'ottengo il business object, se la selezione è corretta

        Dim l As dati.promozione = ViewHelpers.GetFocusedRow(Of dati.promozione)(Me.PromotionView)

        If l Is Nothing Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358734557), ResourceStringResolver.GetString(358734396), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub

        End If

        'creo una nuova unitofwork da passare alla classe
        Me.mioUowAggiornaPrezzi = New UnitOfWork()

        Dim l2 As dati.promozione = Me.mioUowAggiornaPrezzi.GetObjectByKey(Of dati.promozione)(l.gid)

        If l2 IsNot Nothing Then

            'testo che esista veramente ancora

            Dim dataInizio As DateTime = l2.dataInizio
            Dim dataFine As DateTime = l2.dataFine
            ' The dates and discount are copied before the dialog so the checks below can tell
            ' what the edit changed.
            Dim emSconto As Decimal = l2.sconto

            Using m As PromotionEditForm = New PromotionEditForm(l2, New ToolbarForm.RecordCheckHandler(AddressOf Me.SaveWithUnitOfWork))

                'ShowDialog è modale e quindi si aspetta l'esito della finestra aperta per continuare
                If (m.ShowDialog() = DialogResult.OK) Then

                    Try

                        ' A failing reload is reported but not rethrown; the date and discount
                        ' checks below still run.
                        Me.Promotions.Reload()

                    Catch ex As Exception

                        Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358834214), ex, ResourceStringResolver.GetString(358634157))
                        reporter.ShowErrorDialog(True)

                    End Try

                End If

            End Using

            'controllo che non ci siano articoli con date non consentite
            'testo che ci sia una differenza fra le date
            If (l.dataInizio <> dataInizio) Or (l.dataFine <> dataFine) Then

                'Preparo la lista di controllo
                Dim listaDiPromozioniArticoliNonInseribili As New List(Of clsPromozioniErroriDiInserimento)
                ' When either date of the focused row differs from the copy, each article is
                ' tested with HasOverlappingPromotion and collected with the sovrapposta reason.
                Dim cDiControllo As dati.promozioneArticolo

                For Each cDiControllo In l.articoli

                    If PromotionPrinter.HasOverlappingPromotion(cDiControllo.idArticolo, l) Then

                        listaDiPromozioniArticoliNonInseribili.Add(New clsPromozioniErroriDiInserimento With {.idArticolo = cDiControllo.idArticolo.idArticolo, .descrizione = cDiControllo.idArticolo.descrizione, .motivo = PromotionPrinter.GetMatchLevelText(PromotionPrinter.MatchLevel.sovrapposta)})

                    End If

                Next

                ' Any overlap rejects the date change as a whole: both old dates are written back
                ' and saved, and the conflict list opens only if the user answers Yes.
                If listaDiPromozioniArticoliNonInseribili.Count > 0 Then

                    'ricarico le vecchie date
                    l.dataInizio = dataInizio
                    l.dataFine = dataFine

                    'salvo il vecchio BO
                    l.Save()

                    'ricarico le promozioni
                    Me.Promotions.Reload()

                    'Alert 
                    If XtraMessageBox.Show(ResourceStringResolver.GetString(359016886), ResourceStringResolver.GetString(359016749), MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.Yes Then

                        Using frm As ConflictForm = New ConflictForm(listaDiPromozioniArticoliNonInseribili)
                            frm.ShowDialog(Startup.GetMainForm())
                        End Using

                    End If

                End If
            End If

            'se ho cambiato lo sconto devo chiedere se ricalcolare anche i prezzi degli articoli

            If l.tipo = PromotionPrinter.PromotionType.Percentuale_promo Then

                ' Prices are recomputed only for Percentuale_promo, when the discount changed,
                ' there is at least one article and the user confirms.
                If emSconto <> l.sconto Then

                    If l.articoli.Count > 0 Then

                        If XtraMessageBox.Show(ResourceStringResolver.GetString(359016716), ResourceStringResolver.GetString(359016595), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then

                            For Each cArticolo As dati.promozioneArticolo In l.articoli

                                ' tipoSconto 0 treats l.sconto as a percentage off the
                                ' VAT-inclusive list price; any other value treats it as an amount
                                ' taken off that price, from which the percentage is derived.
                                If l.tipoSconto = 0 Then

                                    'Modifico il prezzo ivato partendo dal listino e poi ricavo il prezzo
                                    cArticolo.sconto = l.sconto
                                    ' Both prices are rounded to 2 decimals with AwayFromZero, so
                                    ' a midpoint such as 0.125 becomes 0.13.
                                    cArticolo.prezzoIvato = Math.Round(PriceMath.SubtractPercent(cArticolo.idArticolo.listinoVenditaIvato, l.sconto), 2, MidpointRounding.AwayFromZero)

                                    'Ricavo il prezzo non ivato
                                    cArticolo.prezzo = Math.Round(PriceMath.RemoveVatRounded(cArticolo.prezzoIvato, cArticolo.idArticolo.idCodiceIVA.Percentuale), 2, MidpointRounding.AwayFromZero)

                                Else

                                    'Parto dal prezzo ivato a scalare dello sconto immesso e poi calcolo la percentuale di sconto
                                    cArticolo.prezzoIvato = cArticolo.idArticolo.listinoVenditaIvato - l.sconto
                                    cArticolo.sconto = PriceMath.ComputeDiscountPercent(cArticolo.idArticolo.listinoVenditaIvato, cArticolo.prezzoIvato)

                                    ' Example: list price 10.00 with an amount of 12 gives -2.00,
                                    ' which is set to 0 and reported; with 3 it gives 7.00 and
                                    ' goes on to Save.
                                    If cArticolo.prezzoIvato <= 0 Then

                                        cArticolo.prezzoIvato = 0
                                        XtraMessageBox.Show(String.Format(ResourceStringResolver.GetString(358908106), cArticolo.idArticolo.idArticolo, cArticolo.idArticolo.descrizione), ResourceStringResolver.GetString(358907976), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                        ' Continue For skips cArticolo.Save for this article, so
                                        ' the zeroed price is not saved by this loop.
                                        Continue For

                                    End If

                                End If

                                cArticolo.Save()

                            Next

                            ' Reloaded once after all article saves, not per article.
                            Me.Promotions.Reload()

                        End If

                    End If

                End If

            End If

            ' Reloaded on every successful lookup, so the detail rows reflect the dialog even when
            ' no recompute ran.
            l.articoli.Reload()

        End If

        ' SaveWithUnitOfWork may already have disposed the unit of work and cleared the field
        ' after a successful save, hence the Nothing check.
        If Me.mioUowAggiornaPrezzi IsNot Nothing Then
            Me.mioUowAggiornaPrezzi.Dispose()
            Me.mioUowAggiornaPrezzi = Nothing
        End If

    End Sub

    ''' <summary>
    ''' The filter dialog opens seeded with the current filter; in demo mode the chosen criteria are
    ''' dropped with a notice instead of applied.
    ''' </summary>
    Private Sub eeEdit_Click() Handles TopPanel.FlyoutConfirmed

        Using m As FilterDialog = New FilterDialog()

            m.SetGridControl(Me.MainGrid)

            m.GetFilterControl().FilterCriteria = Me.PromotionView.ActiveFilterCriteria

            If (m.ShowDialog(Startup.GetMainForm()) = DialogResult.OK) Then

                If mibIsDemo Then

                    XtraMessageBox.Show(ResourceStringResolver.GetString(358733952), ResourceStringResolver.GetString(358637498), MessageBoxButtons.OK, MessageBoxIcon.Information)

                Else

                    Me.PromotionView.ActiveFilterCriteria = m.GetFilterControl().FilterCriteria

                End If

            End If
        End Using

    End Sub

    ''' <summary>
    ''' TopPanel's checkbox switches the view between read-only and editable.
    ''' </summary>
    Private Sub SetSolaLettura(bReadOnly As Boolean) Handles TopPanel.CheckedChanged

        Me.PromotionView.OptionsBehavior.ReadOnly = bReadOnly

    End Sub

    ''' <summary>
    ''' Runs when the customization form closes, attached by mLayoutRead. Saving needs an allowed
    ''' state and an unexpired clock. Otherwise it exits before detaching, so it runs again at the
    ''' next close.
    ''' </summary>
    Private Sub mLayoutSave(sender As Object, e As EventArgs)

        Dim oTemp As LicenseStatus = LicenseStatus.edizioneSconosciuta

        Try
            oTemp = LicenseService.CheckLicense(20UI, 14UI, True, False)

        Catch ex As Exception

        End Try

        If AppPaths.IsStateAllowed(oTemp) Then

            If AppPaths.IsClockExpired() Then

                XtraMessageBox.Show(ResourceStringResolver.GetString(358723074), ResourceStringResolver.GetString(358722985), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub

            End If

        Else

            XtraMessageBox.Show(ResourceStringResolver.GetString(358722944), ResourceStringResolver.GetString(358722985), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub

        End If

        ' Writes to the same key the constructor restores from through _layoutKey.
        Me.PromotionView.SaveLayoutToRegistry(AppPaths.BuildTitle("barManager19.1.2.0"))

        ' Detaching after a save makes each opening of the customization form save at most once.
        RemoveHandler Me.PromotionView.HideCustomizationForm, AddressOf mLayoutSave

    End Sub

    Private Sub mLayoutRead() Handles TopPanel.FlyoutCancelled

        ' Removing before adding keeps one subscription even when the form is opened several times
        ' before it closes.
        Me.PromotionView.ShowCustomization()

        RemoveHandler Me.PromotionView.HideCustomizationForm, AddressOf mLayoutSave
        AddHandler Me.PromotionView.HideCustomizationForm, AddressOf mLayoutSave

    End Sub

    ''' <summary>
    ''' Every committed row edit in the grid stamps the modification time and saves the promotion at
    ''' once.
    ''' </summary>
    Private Sub gv_RowUpdated(sender As Object, e As RowObjectEventArgs) Handles PromotionView.RowUpdated

        Dim l As dati.promozione = DirectCast(e.Row, dati.promozione)
        l.dataUltimaModifica = DateTime.Now
        l.Save()
    End Sub

    Private Sub mPrintPreview() Handles TopPanel.FlyoutReset
        ' Preview opens only when the printing library is available.
        If Me.MainGrid.IsPrintingAvailable Then
            Me.MainGrid.ShowRibbonPrintPreview()
        End If
    End Sub

    ''' <summary>
    ''' Reads the promotion type from ArticleColumn of the focused row. Discount is blocked for
    ''' BuyXGetY, Take and Pay are open only for BuyXGetY, and ArticleColumn is never editable; for
    ''' example, a Percentuale_promo row can edit Discount but not Take or Pay.
    ''' </summary>
    Private Sub gridView_ShowingEditor(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles PromotionView.ShowingEditor

        Dim tipsosr As PromotionPrinter.PromotionType = CType(DirectCast(sender, GridView).GetFocusedRowCellValue(Me.ArticleColumn), PromotionPrinter.PromotionType)

        If (Me.PromotionView.FocusedColumn.Name = Me.DiscountColumn.Name) Then

            If tipsosr = PromotionPrinter.PromotionType.BuyXGetY Then

                e.Cancel = True

            End If

        ElseIf (Me.PromotionView.FocusedColumn.Name = Me.TakeColumn.Name) Or (Me.PromotionView.FocusedColumn.Name = Me.PayColumn.Name) Then

            If tipsosr <> PromotionPrinter.PromotionType.BuyXGetY Then

                e.Cancel = True

            End If

        ElseIf (Me.PromotionView.FocusedColumn.Name = Me.ArticleColumn.Name) Then

            e.Cancel = True

        End If

    End Sub

    ''' <summary>
    ''' Takes the type from the focused master row. BuyXGetY hides the description and VAT-inclusive
    ''' price in the detail view; other types show them and put DetailTotalColumn just after
    ''' prezzoIvato.
    ''' </summary>
    Private Sub OnMasterRowExpanded(sender As Object, e As CustomMasterRowEventArgs) Handles PromotionView.MasterRowExpanded

        Dim l As GridView = DirectCast(sender, GridView)
        Dim view As GridView = DirectCast(l.GetDetailView(e.RowHandle, e.RelationIndex), GridView)

        Dim b As dati.promozione = ViewHelpers.GetFocusedRow(Of dati.promozione)(l)

        If b IsNot Nothing AndAlso b.tipo = PromotionPrinter.PromotionType.BuyXGetY Then

            view.Columns("idPromozione.descrizione").Visible = False
            view.Columns("prezzoIvato").Visible = False

        Else

            view.Columns("idPromozione.descrizione").Visible = True
            view.Columns("prezzoIvato").Visible = True

            Me.DetailTotalColumn.VisibleIndex = view.Columns("prezzoIvato").VisibleIndex + 1

        End If

    End Sub

    ''' <summary>
    ''' Builds a new promotion of the same type from PromotionEntryForm, seeded with the take, pay
    ''' and discount of the focused one, and copies into it each article whose match level is
    ''' Libero.
    ''' </summary>
    Private Sub OnCardaEditPromotions() Handles TopPanel.SecondButtonClicked

        Dim b As dati.promozione = ViewHelpers.GetFocusedRow(Of dati.promozione)(Me.PromotionView)

        If b Is Nothing Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(359016587), ResourceStringResolver.GetString(358911421), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        Dim bPrm As dati.promozioneArticolo = Nothing
        Dim oTipo As PromotionPrinter.MatchLevel

        Using rif As PromotionEntryForm = New PromotionEntryForm(CType(b.tipo, PromotionPrinter.PromotionType))

            rif.SetTake(b.prendi)
            rif.SetPay(b.paghi)
            rif.SetDiscount(b.sconto)

            If rif.ShowDialog() = DialogResult.OK Then

                'preparo una nuova promo temporanea per fare i controlli
                Dim pTemp As dati.promozione = New dati.promozione(Me.DataSession)
                ' The new promotion, built from the dialog values: articles are checked against it
                ' before any of them is copied, and the copies are saved with it under its own key.
                pTemp.gid = Guid.NewGuid
                pTemp.tipo = b.tipo
                pTemp.descrizione = rif.GetDescription()
                pTemp.dataInizio = rif.GetStartDate()
                pTemp.dataFine = rif.GetEndDate()
                pTemp.prendi = rif.GetTake()
                pTemp.paghi = rif.GetPay()
                pTemp.sconto = rif.GetDiscount()
                pTemp.dataCreazione = DateTime.Now
                pTemp.dataUltimaModifica = DateTime.Now

                Dim lErr As List(Of clsPromozioniErroriDiInserimento) = New List(Of clsPromozioniErroriDiInserimento)

                'controllo che di volta in volta gli articoli da inserire non siano già presenti e che non ci siano 
                'conflitti come date o altro

                For Each oArt As dati.promozioneArticolo In b.articoli

                    ' Only articles at MatchLevel.Libero are copied. The others are collected with
                    ' their reason and shown in ConflictForm.
                    oTipo = PromotionPrinter.GetMatchLevel(oArt.idArticolo, pTemp)

                    If oTipo = PromotionPrinter.MatchLevel.Libero Then

                        ' Copies are created in the source promotion's session.
                        bPrm = New dati.promozioneArticolo(b.Session)

                        bPrm.gid = Guid.NewGuid

                        bPrm.dataCreazione = DateTime.Now
                        bPrm.dataUltimaModifica = DateTime.Now
                        bPrm.idArticolo = oArt.idArticolo
                        bPrm.idPromozione = pTemp

                        'in questo caso specifico tratto lo sconto solo per il prezzo
                        ' e il prezzoIvato 
                        If (pTemp.tipo = PromotionPrinter.PromotionType.Percentuale_promo) Then

                            ' For Percentuale_promo the dialog discount is applied to the
                            ' article's VAT-inclusive list price and the VAT-exclusive price is
                            ' derived from it, both rounded to 2 decimals; other types leave the
                            ' price fields as constructed.
                            bPrm.sconto = rif.GetDiscount()

                            bPrm.prezzoIvato = Math.Round(PriceMath.SubtractPercent(bPrm.idArticolo.listinoVenditaIvato, bPrm.sconto), 2, MidpointRounding.AwayFromZero)

                            bPrm.prezzo = Math.Round(PriceMath.RemoveVatRounded(bPrm.prezzoIvato, bPrm.idArticolo.idCodiceIVA.Percentuale), 2, MidpointRounding.AwayFromZero)

                        End If

                        ' The new promotion is saved only inside this branch, so when no article
                        ' is Libero it is never saved.
                        pTemp.Save()
                        bPrm.Save()

                    Else

                        'aggiungo l'articolo alla lista degli errori

                        lErr.Add(New clsPromozioniErroriDiInserimento With
                                 {
                                     .idArticolo = oArt.idArticolo.idArticolo,
                                     .descrizione = oArt.idArticolo.descrizione,
                                     .motivo = PromotionPrinter.GetMatchLevelText(oTipo)
                                 })

                    End If

                Next

                ' Conflicts are shown together after the loop, once all free articles have been
                ' copied.
                If lErr.Count > 0 Then

                    'mostro gli articoli che non è stato possibile inserire
                    Using m As ConflictForm = New ConflictForm(lErr)

                        m.ShowDialog(Startup.GetMainForm())

                    End Using

                End If

            End If

        End Using

    End Sub

    Private Sub mGridCellChanged(sender As Object, e As CellValueChangedEventArgs) Handles PromotionView.CellValueChanged

        Dim l As dati.promozione = ViewHelpers.GetFocusedRow(Of dati.promozione)(Me.PromotionView)

        If l IsNot Nothing Then

            Dim s As String = Me.PromotionView.FocusedColumn.Name

            If s = Me.StartDateColumn.Name Then

            ElseIf s = Me.EndDateColumn.Name Then

            End If

        End If

    End Sub

    ''' <summary>
    ''' Only start and end date edits are checked; the new value is converted with CDate before the
    ''' test.
    ''' </summary>
    Private Sub gridView_ValidatingEditor(sender As Object, e As DevExpress.XtraEditors.Controls.BaseContainerValidateEditorEventArgs) Handles PromotionView.ValidatingEditor

        Dim l As dati.promozione = ViewHelpers.GetFocusedRow(Of dati.promozione)(Me.PromotionView)

        Dim sColName As String = Me.PromotionView.FocusedColumn.Name

        If sColName = Me.StartDateColumn.Name OrElse sColName = Me.EndDateColumn.Name Then

            e.Valid = IsDateRangeValid(l, Me.PromotionView.FocusedColumn.Name, CDate(e.Value))

        End If

    End Sub

    ''' <summary>
    ''' Builds the candidate period by replacing only the edited end. Example: a promotion from 1 to
    ''' 31 March, with the end edited to 15 April, is checked for 1 March to 15 April. The first
    ''' article that HasPromotionInPeriod reports shows a message and returns False; with no
    ''' articles the result is True.
    ''' </summary>
    Private Function IsDateRangeValid(promo As dati.promozione, sColName As String, valore As DateTime) As Boolean

        Dim dataInizio As DateTime = promo.dataInizio
        Dim dataFine As DateTime = promo.dataFine

        If sColName = Me.StartDateColumn.Name Then
            dataInizio = valore
        ElseIf sColName = Me.EndDateColumn.Name Then
            dataFine = valore
        End If

        For Each art As dati.promozioneArticolo In promo.articoli

            If PromotionPrinter.HasPromotionInPeriod(art.idArticolo, New DateRange(dataInizio, dataFine), promo) Then

                XtraMessageBox.Show(ResourceStringResolver.GetString(359016510), ResourceStringResolver.GetString(359016533), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False

            End If

        Next

        Return True

    End Function

    ''' <summary>
    ''' For date columns rejected by validation, the default error is suppressed and the editor
    ''' closed, since IsDateRangeValid has already shown its own message.
    ''' </summary>
    Private Sub gridView_InvalidValueException(sender As Object, e As DevExpress.XtraEditors.Controls.InvalidValueExceptionEventArgs) Handles PromotionView.InvalidValueException

        If ((Me.PromotionView.FocusedColumn.Name = Me.StartDateColumn.Name) Or (Me.PromotionView.FocusedColumn.Name = Me.EndDateColumn.Name)) Then

            e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.Ignore

            Me.PromotionView.HideEditor()

        End If

    End Sub

    ''' <summary>
    ''' Printing needs a focused promotion and is refused for BuyXGetY; other types go to
    ''' PromotionPrinter.PrintPromotion with the main form as owner.
    ''' </summary>
    Private Sub mDoMenuPack_Discount(sender As Object, e As EventArgs)

        Dim l As dati.promozione = ViewHelpers.GetFocusedRow(Of dati.promozione)(Me.PromotionView)

        If (l Is Nothing) Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(359016520), ResourceStringResolver.GetString(359028629), MessageBoxButtons.OK,
                                MessageBoxIcon.Warning)
            Exit Sub
        End If

        If (l.tipo = PromotionPrinter.PromotionType.BuyXGetY) Then

            XtraMessageBox.Show(ResourceStringResolver.GetString(359028620), ResourceStringResolver.GetString(359028629), MessageBoxButtons.OK,
                                MessageBoxIcon.Information)

            Exit Sub

        End If

        Dim rif As PromotionPrinter = New PromotionPrinter

        rif.PrintPromotion(l, True, Startup.GetMainForm())

    End Sub

End Class
