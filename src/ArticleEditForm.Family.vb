' Links the article being edited to family records, automatic article codes, stock loading, a
' linked single article and the article's price-list rows. Picking a family copies its references,
' prices, supplier, flags and lookups onto both the editors and _article, then may generate a code
' through SyncArticleCode and relabel layout items through ShowFamilyDetails. A code is generated
' when the code editor is left empty, when a family is applied, or when an entry of a set length
' is rejected and ReadSavedFlag is on. Grid edits recompute net or gross prices, and the add and
' edit dialogs save through SaveRecord. _closeRequested stops the single-article text handler from
' re-entering while its selection dialog is open.
Imports DevExpress.XtraEditors.Controls
Imports CALTEVEX.COM.dati
Imports DevExpress.XtraEditors
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.Xpo

Partial Public NotInheritable Class ArticleEditForm
    Inherits ToolbarForm

    ''' <summary>
    ''' Reads a Boolean from the settings store under a fixed key and section, falling back to True
    ''' when the store has no value. HandleInvalidCode uses it to decide whether short codes are
    ''' expanded.
    ''' </summary>
    Public Shared Function ReadSavedFlag() As Boolean
        Dim config As CaltevexCom.DNSettings
        Dim retval As Boolean = True

        config = SettingsProvider.GetSettings
        retval = config.getValue(ResourceStringResolver.GetString(358813831), True, ResourceStringResolver.GetString(358640926))
        Return retval
    End Function

    ''' <summary>
    ''' Writes under the same key and section that ReadSavedFlag reads. The value is stored as text
    ''' through CStr, so the two methods must keep using the same strings.
    ''' </summary>
    Public Shared Sub SaveFlag(ByVal value As Boolean)
        Dim config As CaltevexCom.DNSettings
        config = SettingsProvider.GetSettings
        config.setValue(ResourceStringResolver.GetString(358813831), CStr(value), ResourceStringResolver.GetString(358640926))
    End Sub

    ''' <summary>
    ''' Does nothing unless _autoCodeEnabled is set. Sequential mode takes the next code from the
    ''' session without looking at the lookups. Any other mode builds the code from the selected
    ''' producer and product-category rows and returns early until both are chosen. On success the
    ''' code goes to both the name editor and _article.idArticolo.
    ''' </summary>
    Private Sub SyncArticleCode()
        If _autoCodeEnabled Then
            If ArticleStock.GetStockMode = ArticleStock.StockMode.Sequential Then
                _article.idArticolo = ArticleStock.GenerateNextCode(GetSession)
                GetNameEdit.EditValue = _article.idArticolo
            Else
                ' The category is only tested for DBNull, while the producer is tested for both
                ' Nothing and DBNull.
                If GetProductCategoryLookUp.EditValue Is DBNull.Value Then Exit Sub
                If GetProducerLookUp.EditValue Is Nothing Then Exit Sub
                If GetProducerLookUp.EditValue Is DBNull.Value Then Exit Sub
                Try
                    Dim pr As produttori
                    ' GetDataSourceRowByKeyValue returns the bound data-source row for the current
                    ' key, and the code takes that row as a produttori object.
                    pr = GetProducerLookUp.Properties.GetDataSourceRowByKeyValue(GetProducerLookUp.EditValue)
                    Dim Merc As Merceologiche
                    Merc = GetProductCategoryLookUp.Properties.GetDataSourceRowByKeyValue(GetProductCategoryLookUp.EditValue)
                    ' The editor is set first and _article copies the editor value, so both hold
                    ' the same generated code.
                    GetNameEdit.EditValue = ArticleStock.GenerateArticleCode(pr, Merc, GetSession)
                    _article.idArticolo = GetNameEdit.EditValue
                Catch ee As Exception
                    ' If building the code throws, no code is assigned. The focus change is posted
                    ' with BeginInvoke so it runs after the current event has finished.
                    Me.BeginInvoke(New MethodInvoker(AddressOf FocusImageElement))
                    If AppPaths.IsDebugMode Then
                        Debugger.Break()
                    End If
                    Exit Sub
                End Try
            End If
            ' This is reached only after a code was generated, because every early exit above
            ' skips it. It then sends the user to an empty description.
            If GetDescriptionEdit.Text = String.Empty Then
                GetDescriptionEdit.Focus()
                Me.BeginInvoke(New MethodInvoker(AddressOf FocusDetailsElement))
            End If
        End If
    End Sub


    ''' <summary>
    ''' In any stock mode other than Manual, leaving the code editor blank asks for a generated
    ''' code. SyncArticleCode still checks _autoCodeEnabled itself.
    ''' </summary>
    Private Sub OnEditorLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        '******  inizio controllo Codice articolo **********
        If ArticleStock.GetStockMode <> ArticleStock.StockMode.Manual AndAlso String.IsNullOrEmpty(GetNameEdit.Text) Then

            'autogenesi
            SyncArticleCode()

        End If
    End Sub

    ''' <summary>
    ''' Handles a value the code editor rejected. It acts only when the saved flag is on.
    ''' </summary>
    Private Sub HandleInvalidCode(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.InvalidValueExceptionEventArgs)
        If ReadSavedFlag() Then
            ' prima di tutto da qui devo verificare che sia così lungo
            Dim lunghezzaCodiceArticoloTotale = 2 + ArticleStock.GetCategoryCodeLengthSetting


            ' Only an entry of exactly 2 plus the category code length characters is expanded.
            ' For example, a setting of 4 means a 6-character entry. Any other length keeps the
            ' default invalid-value handling.
            If GetNameEdit.EditValue.ToString.Length = lunghezzaCodiceArticoloTotale Then
                ' Replaces the short entry with the full code built from it as a prefix.
                GetNameEdit.Text = ArticleStock.GenerateCodeWithPrefix(GetNameEdit.EditValue.ToString, DataSession)
                e.ErrorText = String.Empty
                ' Clearing ErrorText and choosing NoAction makes the editor accept the replaced
                ' text without an error message or a revert.
                e.ExceptionMode = ExceptionMode.NoAction
                GetDescriptionEdit.Focus()
            End If
        End If

    End Sub

    ''' <summary>
    ''' The print request is used here to open the layout customization form of the data layout.
    ''' </summary>
    Protected Friend Overrides Sub OnPrintRequested()
        GetDataLayout.ShowCustomizationForm()
    End Sub

    ''' <summary>
    ''' The Guid only chooses between clearing and filtering. The filter value itself is the
    ''' CategoryLookup row object. If no row is selected, the previous filter stays in place.
    ''' </summary>
    Private Sub ApplyGuidFilter(ByVal famigliaGid As Guid)
        If famigliaGid = Guid.Empty Then
            Regions.Filter = Nothing
        Else
            Dim sistema As tgSistema = CategoryLookup.GetSelectedDataRow
            If sistema IsNot Nothing Then
                Regions.Filter = CriteriaOperator.Parse(ResourceStringResolver.GetString(358732908), New Object() {sistema})
            End If
        End If
    End Sub

    ''' <summary>
    ''' Both Nothing and DBNull mean no category and clear the Regions filter. Any other value is
    ''' passed on as a Guid.
    ''' </summary>
    Private Sub OnCategoryChanged(ByVal sender As Object, ByVal e As EventArgs)
        If CategoryLookup.EditValue Is Nothing Or CategoryLookup.EditValue Is System.DBNull.Value Then
            ApplyGuidFilter(Guid.Empty)
        Else
            ApplyGuidFilter(CategoryLookup.EditValue)
        End If
    End Sub

    Public Function IsFamilyLoaded() As Boolean
        Return _familyLoaded
    End Function

    Public Function GetFamily() As famiglia
        Return _family
    End Function

    ''' <summary>
    ''' When a family is selected, it offers to copy the family's defaults onto the article. A copy
    ''' is offered only when _family is unset or holds a different gid, so re-selecting the same
    ''' family does nothing.
    ''' </summary>
    Private Sub OnFamilyChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' The lookup's second button is visible only while a family is selected and is hidden in
        ' the Else branch.
        If PostalCodeLookup.EditValue IsNot Nothing AndAlso PostalCodeLookup.EditValue IsNot System.DBNull.Value Then
            PostalCodeLookup.Properties.Buttons(1).Visible = True
            Dim fam As famiglia
            ' If no famiglia matches the selected key in DataSession, nothing is copied.
            Dim found As famiglia = DataSession.FindObject(Of famiglia)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358661595), New Object() {PostalCodeLookup.EditValue}))
            If found Is Nothing Then Exit Sub

            If _family Is Nothing OrElse _family.gid <> CType(PostalCodeLookup.EditValue, Guid) Then
                ' Answering No leaves both the editors and _article unchanged.
                If XtraMessageBox.Show(ResourceStringResolver.GetString(358813939), ResourceStringResolver.GetString(358813734), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    ' The values are taken from the lookup's selected row object, not from the
                    ' found object.
                    fam = PostalCodeLookup.GetSelectedDataRow
                    ' These four references are dereferenced through .gid, so a family missing any
                    ' of them ends up in the Catch. The assignments made before the failure stay
                    ' in place, and the rest of the copy is skipped.
                    Try
                        GetProducerLookUp.EditValue = fam.idProduttore.gid
                        _article.idProduttore = fam.idProduttore
                        VatCodeLookup.EditValue = fam.idCodiceIVA.gid
                        _article.idCodiceIVA = fam.idCodiceIVA
                        GetDepartmentLookUp.EditValue = fam.idDipartimento.gid
                        _article.idDipartimento = fam.idDipartimento
                        GetProductCategoryLookUp.EditValue = fam.idMerceologica.gid
                        _article.idMerceologica = fam.idMerceologica
                    Catch ex As Exception
                        Dim reporter As ErrorReporter
                        reporter = New ErrorReporter(ResourceStringResolver.GetString(358813711), ex, ResourceStringResolver.GetString(358813792))
                        reporter.ShowErrorDialog(True)
                        Exit Sub
                    End Try
                    ' Each price is written to its editor as text and to the matching _article
                    ' field, so the display and the object agree.
                    GetSalePriceEdit.Text = CStr(fam.listinoVendita)
                    _article.listinoVendita = fam.listinoVendita
                    GetSalePriceVatEdit.Text = CStr(fam.listinoVenditaIvato)
                    _article.listinoVenditaIvato = fam.listinoVenditaIvato
                    GetPurchasePriceEdit.Text = CStr(fam.prezzoAcquisto)
                    _article.prezzoAcquisto = fam.prezzoAcquisto
                    PurchasePriceVatEdit.Text = CStr(fam.prezzoAcquistoIvato)
                    _article.prezzoAcquistoIvato = fam.prezzoAcquistoIvato
                    _article.listinoWeb = fam.listinoWeb
                    GetWebPriceEdit.Text = CStr(fam.listinoWeb)
                    _article.listinoWebIvato = fam.listinoWebIvato
                    GetWebPriceVatEdit.Text = CStr(fam.listinoWebIvato)
                    _article.desEstesa = fam.desEstesa
                    GetExtendedDescriptionMemo.Text = fam.desEstesa
                    ' An optional reference that is empty on the family also clears the editor and
                    ' the article field, instead of keeping the article's old value.
                    If fam.fornitore IsNot Nothing Then
                        GetSupplierLookUp.EditValue = fam.fornitore.gid
                        _article.fornitore = fam.fornitore
                    Else
                        GetSupplierLookUp.EditValue = Nothing
                        _article.fornitore = Nothing
                    End If
                    GetVatOnListPriceSwitch.EditValue = fam.ivaSuListino
                    _article.ivaSuListino = fam.ivaSuListino
                    GetExpiresSwitch.EditValue = fam.scade
                    _article.scade = fam.scade
                    If fam.tgSistema Is Nothing Then
                        CategoryLookup.EditValue = Nothing
                        _article.tgSistema = Nothing
                    Else
                        CategoryLookup.EditValue = fam.tgSistema.gid
                        _article.tgSistema = fam.tgSistema
                    End If
                    If fam.genere Is Nothing Then
                        TypeLookup.EditValue = Nothing
                        _article.genere = Nothing
                    Else
                        TypeLookup.EditValue = fam.genere.gid
                        _article.genere = fam.genere
                    End If
                    ' An existing code is kept. Because producer and category were just assigned,
                    ' non-sequential generation now has its inputs.
                    If _autoCodeEnabled AndAlso String.IsNullOrWhiteSpace(GetNameEdit.Text) Then
                        SyncArticleCode()
                    End If
                    ShowFamilyDetails(fam)
                    If String.IsNullOrWhiteSpace(GetDescriptionEdit.Text) Then
                        GetDescriptionEdit.Focus()
                    End If
                End If
            End If
        Else
            PostalCodeLookup.Properties.Buttons(1).Visible = False
        End If
    End Sub


#Region "NegozioFacile"


    ''' <summary>
    ''' With a tgSistema set, the category item is shown only in customization mode and the region
    ''' item takes the system's description as its caption. A variant name that is blank or equals
    ''' NESSUNA in any letter case leaves the caption unchanged. For example, nessuna becomes
    ''' NESSUNA after ToUpper and is skipped. Captions are never reset here.
    ''' </summary>
    Private Sub ShowFamilyDetails(ByVal fam As famiglia)
        'mette a disposizione dei dati relativi alla famiglia selezionata
        If fam Is Nothing Then Exit Sub
        If fam.tgSistema IsNot Nothing Then
            CategoryLookupItem.Visibility = LayoutVisibility.OnlyInCustomization
            RegionLookupItem.Text = fam.tgSistema.descrizione
        End If

        If String.IsNullOrWhiteSpace(fam.nomeVarianteColore) Then

        Else
            If fam.nomeVarianteColore.ToUpper = "NESSUNA" Then

            Else
                CountryLookupItem.Text = fam.nomeVarianteColore
            End If

        End If

        If String.IsNullOrWhiteSpace(fam.nomeVarianteCoppa) Then

        Else
            If fam.nomeVarianteCoppa.ToUpper = "NESSUNA" Then

            Else

                VariantTwoItem.Text = fam.nomeVarianteCoppa
            End If
        End If

    End Sub

    ''' <summary>
    ''' Only the predefined Clear button empties the family lookup. Other buttons are ignored.
    ''' </summary>
    Private Sub OnClearButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Clear Then
            'cioè si tratta del bottoncino per cancellare
            PostalCodeLookup.EditValue = Nothing

        End If
    End Sub
#End Region

    ''' <summary>
    ''' Exposes the _isLocked flag that SetReadOnly sets.
    ''' </summary>
    Public Function IsReadOnly2() As Boolean
        Return _isLocked
    End Function

    Public Sub SetReadOnly(ByVal value As Boolean)
        _isLocked = value
    End Sub

    ''' <summary>
    ''' Turning the toggle on enables the three single-article controls, and turning it off disables
    ''' them.
    ''' </summary>
    Private Sub OnToggleChanged(ByVal sender As Object, ByVal e As EventArgs)
        Dim abilita As Boolean = False
        If VisibleToggle.IsOn Then
            abilita = True
        End If
        SetControlsEnabled(abilita)
    End Sub

    ''' <summary>
    ''' gestisce lo stato di enable e disable  parametri controutili
    ''' </summary>
    ''' <param name="e_1">true è attivato, false è disattivato  parametri controutili</param>
    ''' <remarks></remarks>
    Private Sub SetControlsEnabled(ByVal e_1 As Boolean)
        Me.SortOrderSpin.Enabled = e_1
        Me.BrowseButtonEdit.Enabled = e_1
        Me.CancelButton.Enabled = e_1
    End Sub

    ''' <summary>
    ''' Loading needs a saved article with a non-empty gid and a linked single article. A quantity
    ''' above the current esistenza needs an extra confirmation. For example, with esistenza 3,
    ''' entering 5 asks, and answering No cancels the load.
    ''' </summary>
    Private Sub OnLoadStockClick(ByVal sender As Object, ByVal e As EventArgs)
        If _article.gid = Guid.Empty Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358817763), ResourceStringResolver.GetString(358817572), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        If _article.articoloSingolo Is Nothing Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358817563), ResourceStringResolver.GetString(358817604), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else
            Using dlg As New ArticleQuantityDialog(_article.gid)
                If dlg.ShowDialog(Me) = DialogResult.OK Then
                    If CDec(dlg.GetQuantity) > _article.esistenza AndAlso XtraMessageBox.Show(ResourceStringResolver.GetString(358745379), ResourceStringResolver.GetString(358745260), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                        Exit Sub
                    End If
                    ' This is an exact type check. When the form works inside a NestedUnitOfWork,
                    ' the movements are applied to a copy of the article loaded by gid in a
                    ' separate Session. Otherwise they are applied to _article directly.
                    If DataSession.GetType Is GetType(NestedUnitOfWork) Then
                        Using ses As New Session
                            Dim art As articolo = ses.GetObjectByKey(Of articolo)(_article.gid)
                            ApplyStockLoad(dlg.GetQuantity, art)
                        End Using
                    Else
                        ApplyStockLoad(dlg.GetQuantity, _article)
                    End If
                    ' Refreshes _article from DataSession, so the form sees the stock changes in
                    ' either case.
                    DataSession.Reload(_article)
                End If
            End Using
        End If
    End Sub

    ''' <summary>
    ''' After a confirmation, it removes the given number of packs from the article and adds
    ''' pzPerConfezione times that number to the single article. For example, 12 pieces per pack and
    ''' a quantity of 2 remove 2 and add 24.
    ''' </summary>
    Private Sub ApplyStockLoad(ByVal quantity As Integer, ByVal art As articolo)
        If XtraMessageBox.Show(ResourceStringResolver.GetString(358817452), ResourceStringResolver.GetString(358817486), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
            Exit Sub
        End If
        _isDirty = True
        ArticleStock.RemoveStockMovement(art, CDec(quantity), ResourceStringResolver.GetString(358817317))
        ArticleStock.ApplyStockMovement(art.articoloSingolo, art.pzPerConfezione * CDec(quantity), True, ResourceStringResolver.GetString(358817394))
        ' Clicking the header's refresh button runs its handler, just as if the user had clicked
        ' it.
        GetHeaderBar.RefreshButton.PerformClick()
    End Sub

    ''' <summary>
    ''' Only the ellipsis button opens the selection dialog.
    ''' </summary>
    Private Sub OnSingleArticleButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
            SelectSingleArticle()
        End If
    End Sub

    ''' <summary>
    ''' _closeRequested is held True while the dialog runs, so setting BrowseButtonEdit here does
    ''' not re-enter OnSingleArticleTextChanged. The dialog opens with the current text as its
    ''' search. Cancelling clears the link.
    ''' </summary>
    Private Sub SelectSingleArticle()
        _closeRequested = True
        Using frm As New ArticleSelectionForm2
            frm.SetSearchText(CStr(BrowseButtonEdit.EditValue))
            If frm.ShowDialog(Me) = DialogResult.OK Then
                ' The selected article is fetched through _article.Session, so the linked object
                ' belongs to the same session as the article.
                Dim art As articolo = _article.Session.GetObjectByKey(Of articolo)(frm.SelectedGuid)
                _article.articoloSingolo = art
                BrowseButtonEdit.EditValue = art.descrizione
            Else
                _article.articoloSingolo = Nothing
                BrowseButtonEdit.EditValue = Nothing
            End If
        End Using
        _closeRequested = False
    End Sub

    ''' <summary>
    ''' Erasing the text drops the link. Typing text that differs from the linked article's
    ''' description reopens the selection. Text typed while no article is linked changes nothing.
    ''' </summary>
    Private Sub OnSingleArticleTextChanged(ByVal sender As Object, ByVal e As EventArgs)
        If _closeRequested Then Exit Sub
        If String.IsNullOrEmpty(CStr(BrowseButtonEdit.EditValue)) Then
            _article.articoloSingolo = Nothing
        ElseIf _article.articoloSingolo IsNot Nothing AndAlso _article.articoloSingolo.descrizione <> BrowseButtonEdit.EditValue Then
            SelectSingleArticle()
        End If
    End Sub

    ''' <summary>
    ''' The column is identified by the grid's focused column name. Each branch needs the row's
    ''' idIva percentage to recompute one price from the other.
    ''' </summary>
    Private Sub OnPriceGridCellChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs)
        Dim row As listinoArticolo
        Dim colName As String
        row = ViewHelpers.GetFocusedRow(Of listinoArticolo)(ItemsGridView)
        If row IsNot Nothing Then
            colName = ItemsGridView.FocusedColumn.Name
            If colName = ItemsStatusColumn.Name Then
                If row.idIva Is Nothing Then
                    XtraMessageBox.Show(ResourceStringResolver.GetString(358817346), ResourceStringResolver.GetString(358817162), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Else
                    ' An edit in the status column rebuilds the gross price from the net price,
                    ' then stamps the row and saves it.
                    row.ivato = PriceMath.AddVatRounded(row.netto, row.idIva.Percentuale)
                    row.dataUltimaModifica = DateTime.Now
                    row.Save()
                End If
            ElseIf colName = ItemsDateColumn.Name Then
                If row.idIva Is Nothing Then
                    XtraMessageBox.Show(ResourceStringResolver.GetString(358817259), ResourceStringResolver.GetString(358817162), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Else
                    ' An edit in the date column does the reverse: it rebuilds the net price from
                    ' the gross price, then stamps and saves the row.
                    row.netto = PriceMath.RemoveVat(row.ivato, row.idIva.Percentuale)
                    row.dataUltimaModifica = DateTime.Now
                    row.Save()
                End If
            ElseIf colName = ItemsVatColumn.Name Then
                ' After a VAT change the user picks which price is kept. Yes rebuilds gross from
                ' net, No rebuilds net from gross. This branch neither stamps the date nor calls
                ' Save.
                If row.idIva IsNot Nothing Then
                    If XtraMessageBox.Show(ResourceStringResolver.GetString(358719718), ResourceStringResolver.GetString(358815728), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                        row.ivato = PriceMath.AddVatRounded(row.netto, row.idIva.Percentuale)
                    Else
                        row.netto = PriceMath.RemoveVat(row.ivato, row.idIva.Percentuale)
                    End If
                Else
                    XtraMessageBox.Show(ResourceStringResolver.GetString(358817055), ResourceStringResolver.GetString(358723548), MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Any exception from the feature check counts as Unknown status. A disallowed status or an
    ''' expired clock stops here. A missing HasFeature2 only shows a message and the add goes on.
    ''' </summary>
    Private Sub AddPriceListItem(ByVal sender As Object, ByVal e As EventArgs)
        Dim item As listinoArticolo
        Dim status As LicenseStatus = LicenseStatus.Unknown
        Try
            status = LicenseService.CheckFeature(20UI, 14UI, True, False)
        Catch ex As Exception
            status = LicenseStatus.Unknown
        End Try
        If AppPaths.IsStateAllowed(status) Then
            If AppPaths.IsClockExpired Then
                XtraMessageBox.Show(ResourceStringResolver.GetString(358817113), ResourceStringResolver.GetString(358637498), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            If Not LicenseManager.HasFeature2 Then
                XtraMessageBox.Show(ResourceStringResolver.GetString(358816917), ResourceStringResolver.GetString(358615579), MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Else
            XtraMessageBox.Show(ResourceStringResolver.GetString(358816983), ResourceStringResolver.GetString(358615579), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        item = New listinoArticolo(DataSession)
        ' An empty gid is what makes SaveRecord treat the item as new. VAT and department are
        ' taken from the article as defaults.
        item.gid = Guid.Empty
        item.idIva = _article.idCodiceIVA
        item.idRepartoCassa = _article.idDipartimento
        Using frm As New PriceListArticleForm(item, New ToolbarForm.RecordCheckHandler(AddressOf SaveRecord), Nothing, _article)
            ' The item joins Lookups only when the dialog returns OK.
            If frm.ShowDialog() = DialogResult.OK Then
                Lookups.Add(item)
            End If
        End Using
    End Sub

    ''' <summary>
    ''' SaveRecord is the callback the price-list dialogs use to store a record. A record with an
    ''' empty gid gets a new Guid and a creation time. Every record gets a modification time and is
    ''' saved. success becomes True only if Save returns normally.
    ''' </summary>
    Private Sub SaveRecord(ByRef record As BASE_ALL, ByRef success As Boolean)
        success = False
        Dim isNew As Boolean = False
        Try
            If record.gid = Guid.Empty Then
                record.gid = Guid.NewGuid
                record.dataCreazione = DateTime.Now
                isNew = True
            End If
            record.dataUltimaModifica = DateTime.Now
            record.Save()
            success = True
        Catch ex As DevExpress.Xpo.DB.Exceptions.ConstraintViolationException
            Dim reporter As ErrorReporter
            reporter = New ErrorReporter(ResourceStringResolver.GetString(358816779), ex, ResourceStringResolver.GetString(358816872))
            reporter.ShowErrorDialog(True)
        Catch ex As DevExpress.Xpo.DB.Exceptions.LockingException
            ' Putting the empty gid back means a later retry of a new record is again treated as
            ' new.
            If isNew Then
                record.gid = Guid.Empty
            End If
            XtraMessageBox.Show(ResourceStringResolver.GetString(358720482), ResourceStringResolver.GetString(358720608), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Catch ex As Exception
            Dim reporter As ErrorReporter
            reporter = New ErrorReporter(ResourceStringResolver.GetString(358640676), ex, ResourceStringResolver.GetString(358649031))
            reporter.ShowErrorDialog(True)
            If isNew Then
                record.gid = Guid.Empty
            End If
            success = False
        End Try
    End Sub

    ''' <summary>
    ''' Needs a focused row. The editable item is fetched by gid from DataSession, and the dialog
    ''' receives the item's own list and article.
    ''' </summary>
    Private Sub EditPriceListItem(ByVal sender As Object, ByVal e As EventArgs)
        Dim row As listinoArticolo
        Dim item As listinoArticolo
        row = ViewHelpers.GetFocusedRow(Of listinoArticolo)(ItemsGridView)
        If row Is Nothing Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358734557), ResourceStringResolver.GetString(358734396), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Using uow As New UnitOfWork
            item = DataSession.GetObjectByKey(Of listinoArticolo)(row.gid)
            Using frm As New PriceListArticleForm(item, New ToolbarForm.RecordCheckHandler(AddressOf SaveRecord), item.idListino, item.idArticolo)
                ' OK reloads the grid source and reports any failure. Cancel reloads the item from
                ' DataSession, so edits made in memory are discarded.
                If frm.ShowDialog() = DialogResult.OK Then
                    Try
                        Lookups.Reload()
                    Catch ex As Exception
                        Dim reporter As ErrorReporter
                        reporter = New ErrorReporter(ResourceStringResolver.GetString(358733807), ex, ResourceStringResolver.GetString(358634157))
                        reporter.ShowErrorDialog(True)
                    End Try
                Else
                    DataSession.Reload(item)
                End If
            End Using
        End Using
    End Sub

End Class
