' Runs the article grid's event handlers and the data writes behind them. ReloadCollections
' refreshes every lookup collection and the main article collection. It caps that collection at
' 100 rows unless the license state from AppPaths allows more. Cell edits go through
' OnCellValueChanged, which keeps net and VAT-inclusive prices in step through PriceMath. A
' description edit sets _isInitialized, and SaveEditedRow then skips exactly one save. AddArticle
' opens the edit dialog inside a nested unit of work. After the dialog it calls the Save* helpers
' in the region below to write barcodes, images, web categories, bundled and upsell articles and
' attributes for the new article.
Imports DevExpress.Data.Filtering

Partial Public NotInheritable Class ArticleListForm
    Inherits PageHostControl

    ''' <summary>
    ''' Reloads the lookup and article collections as one grid update. When the license state limits
    ''' the collection, it caps it at 100 rows and tells the user.
    ''' </summary>
    Private Sub ReloadCollections()
        ' BeginUpdate holds back grid repaints while many collections reload. The matching
        ' EndUpdate sits in Finally, so the grid repaints again even if a reload throws.
        GetMainGridView().BeginUpdate()
        Try
            GetProducerCollection().Reload()
            GetCategoryCollection().Reload()
            GetVatCodeCollection().Reload()
            GetDepartmentCollection().Reload()
            GetSupplierCollection().Reload()
            ' The filter must be set before the primary collection reloads, because Reload applies
            ' the Criteria current at that moment.
            If ArticleStock.GetFlagSetting() Then
                GetPrimaryCollection().Criteria = ArticleStock.ExcludedCodesCriteria()
            Else
                GetPrimaryCollection().Criteria = ArticleStock.ExcludedOrNotSoldCriteria()
            End If
            GetPrimaryCollection().Reload()
            GetSizeSystemCollection().Reload()
            GetSizeCollection().Reload()
            GetColorCollection().Reload()
            GetFamilyCollection().Reload()
            GetSeasonCollection().Reload()
            GetGenderCollection().Reload()
            GetCupCollection().Reload()
            GetUnitCollection().Reload()

            ' The limit only applies once 100 or more articles are loaded. Below that count,
            ' TopReturnedObjects keeps whatever value it already had.
            If (GetPrimaryCollection().Count >= 100) Then

                If AppPaths.IsStateAllowed(_accessLevel) Then

                    ' An allowed state with an expired clock is treated like a disallowed state:
                    ' the list is cut to the first 100 rows and reloaded. Only the message text
                    ' differs.
                    If AppPaths.IsClockExpired() Then
                        GetPrimaryCollection().TopReturnedObjects = 100
                        GetPrimaryCollection().Reload()
                        GetTopPanel().RefreshView()
                        DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358725734), ResourceStringResolver.GetString(358721417),
                                                                   System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Asterisk)
                    Else
                        ' In XPO a TopReturnedObjects of 0 means no limit. The collection is not
                        ' reloaded here, so the new value only takes effect on the next Reload.
                        GetPrimaryCollection().TopReturnedObjects = 0
                    End If

                Else

                    GetPrimaryCollection().TopReturnedObjects = 100
                    GetPrimaryCollection().Reload()
                    GetTopPanel().RefreshView()
                    DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358692311), ResourceStringResolver.GetString(358627219),
                                                               System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Asterisk)
                End If

            End If

        Finally
            GetMainGridView().EndUpdate()
        End Try
        ' Called after EndUpdate, so the caption counts the rows the grid now shows.
        UpdateRowCountCaption()
    End Sub

    ''' <summary>
    ''' Persists a row after a grid edit. When OnCellValueChanged has just set _isInitialized for a
    ''' description edit, this handler clears the flag and skips that one save, so the next row
    ''' update saves normally.
    ''' </summary>
    Private Sub SaveEditedRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles MainGridView.RowUpdated
        Dim art As dati.articolo = e.Row
        If _isInitialized Then
            _isInitialized = False
        Else
            art.dataUltimaModifica = Date.Now
            art.Save()
        End If

    End Sub

    ''' <summary>
    ''' Reacts to one edited cell by the name of the focused column. Case expressions are checked
    ''' top to bottom and the first matching column wins. Each price pair is kept consistent by
    ''' deriving the other side with the VAT percentage of the article's VAT code. For example,
    ''' editing the gross sale price to 122 with a 22 percent code sets the net price from
    ''' PriceMath.RemoveVat(122, 22).
    ''' </summary>
    Private Sub OnCellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles MainGridView.CellValueChanged
        Dim art As dati.articolo

        Dim ew As DevExpress.XtraGrid.Views.Grid.GridView = GetMainGridView()
        art = ViewHelpers.GetFocusedRow(Of dati.articolo)(ew)
        ' Writes back the same view instance that was just read, so later GetMainGridView calls
        ' return that view.
        SetMainGridView(ew)

        Select Case GetMainGridView().FocusedColumn.Name
            ' Only raises the flag. Nothing is saved here, and the following RowUpdated event
            ' skips its save once.
            Case GetDescriptionColumn().Name
                _isInitialized = True
            ' The net sale price changed, so only the gross price is recomputed. No Save is issued
            ' in this branch.
            Case GetSalePriceColumn().Name
                If art IsNot Nothing Then
                    RecalculateSalePrice(art)
                End If
            Case GetGrossPriceColumn().Name
                ' Without a VAT code no net price can be derived. The user is warned and the
                ' article stays unchanged.
                Dim ivs As dati.codiciIVA = art.idCodiceIVA
                If ivs Is Nothing Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358720257), ResourceStringResolver.GetString(358720189), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
                    Exit Sub
                End If
                ' Any exception from the conversion or the save is caught and shown as an error
                ' message instead of escaping the grid event.
                Try
                    art.listinoVendita = PriceMath.RemoveVat(art.listinoVenditaIvato, ivs.Percentuale)
                    art.dataUltimaModifica = Date.Now
                    art.Save()
                Catch

                    DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358720154), ResourceStringResolver.GetString(358640676), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
                End Try
            ' The net purchase price changed, so the gross purchase price is recomputed with
            ' rounding. Nothing is saved in this branch.
            Case GetPurchasePriceColumn().Name
                If art IsNot Nothing Then
                    Dim ivs As dati.codiciIVA = art.idCodiceIVA
                    If ivs Is Nothing Then
                        DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358720204), ResourceStringResolver.GetString(358720189), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
                        Exit Sub
                    End If

                    art.prezzoAcquistoIvato = PriceMath.AddVatRounded(art.prezzoAcquisto, art.idCodiceIVA.Percentuale)
                End If
            ' The inverse of the branch above: the net purchase price is derived from the gross
            ' value just typed, and the article is saved.
            Case GetGrossPurchasePriceColumn().Name
                Dim imp As dati.codiciIVA = art.idCodiceIVA
                If imp Is Nothing Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358720111), ResourceStringResolver.GetString(358720189), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
                    Exit Sub
                End If
                Try
                    art.prezzoAcquisto = PriceMath.RemoveVat(art.prezzoAcquistoIvato, imp.Percentuale)
                    art.dataUltimaModifica = Date.Now
                    art.Save()
                Catch
                    DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358720154), ResourceStringResolver.GetString(358640676), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
                End Try
            ' The gross rental price changed, so the net rental price is derived from it and
            ' saved. Failures are reported rather than thrown.
            Case GetGrossRentalPriceColumn().Name
                Dim ivs As dati.codiciIVA = art.idCodiceIVA
                If ivs Is Nothing Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358719873), ResourceStringResolver.GetString(358720189), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
                    Exit Sub

                End If
                Try
                    art.listinoNoleggio = PriceMath.RemoveVat(art.listinoNoleggioIvato, ivs.Percentuale)
                    art.dataUltimaModifica = Date.Now
                    art.Save()
                Catch
                    DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358719776), ResourceStringResolver.GetString(358640676), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
                End Try
            ' The net rental price changed, so the gross rental price is recomputed with rounding.
            ' Nothing is saved in this branch.
            Case GetRentalPriceColumn().Name
                If art IsNot Nothing Then
                    Dim imp As dati.codiciIVA = art.idCodiceIVA
                    If imp Is Nothing Then
                        DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358719814), ResourceStringResolver.GetString(358720189), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
                        Exit Sub
                    End If
                    art.listinoNoleggioIvato = PriceMath.AddVatRounded(art.listinoNoleggio, art.idCodiceIVA.Percentuale)
                End If

            ' After a VAT code change, only one side of the sale price pair can be kept. The user
            ' chooses which one.
            Case GetVatCodeColumn().Name


                If art.idCodiceIVA IsNot Nothing Then
                    ' Yes keeps the net sale price and recomputes the gross price with the new
                    ' rate. No keeps the gross price and recomputes the net price.
                    If DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358719718), ResourceStringResolver.GetString(358719562), Windows.Forms.MessageBoxButtons.YesNo, Windows.Forms.MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                        art.listinoVenditaIvato = PriceMath.AddVatRounded(art.listinoVendita, art.idCodiceIVA.Percentuale)

                    Else
                        art.listinoVendita = PriceMath.RemoveVat(art.listinoVenditaIvato, art.idCodiceIVA.Percentuale)

                    End If
                    art.dataUltimaModifica = Date.Now
                Else
                    DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358723485), ResourceStringResolver.GetString(358723548), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
                End If

            ' In descriptive access mode, or when _canEdit is set, a non-zero minimum stock is
            ' forced back to 0 and saved, with a notice. In every other case this column triggers
            ' no save here.
            Case GetMinimumStockColumn().Name
                If _accessLevel = LicenseStatus.DESCRITTIVO OrElse _canEdit Then
                    If art.scortaMinima <> 0 Then
                        DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358723388), ResourceStringResolver.GetString(358637498), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
                        art.scortaMinima = 0
                        art.Save()
                        Return
                    End If
                End If
            ' Any other column just stamps the modification time and saves. A set unit of measure
            ' with a relative quantity of 0 is first raised to 1.
            Case Else
                If art.unitaDiMisura IsNot Nothing Then
                    If art.qtaRelativa = 0 Then art.qtaRelativa = 1

                End If
                art.dataUltimaModifica = Date.Now
                art.Save()

        End Select
    End Sub

    ''' <summary>
    ''' Sets the gross sale price from the net sale price with rounded VAT. If the article has no
    ''' VAT code, it warns and leaves both prices as they are.
    ''' </summary>
    Private Shared Sub RecalculateSalePrice(ByRef a As dati.articolo)

        Dim iva As dati.codiciIVA = a.idCodiceIVA

        If iva Is Nothing Then
            DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358723441), ResourceStringResolver.GetString(358720189), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        a.listinoVenditaIvato = PriceMath.AddVatRounded(a.listinoVendita, a.idCodiceIVA.Percentuale)

    End Sub

    ''' <summary>
    ''' Returns False when a new article would exceed the 100-row limit under the current license
    ''' state, and shows the matching message. If reading the access level throws, the most
    ''' restricted level, DESCRITTIVO, is assumed.
    ''' </summary>
    Private Function CanAddArticle() As Boolean
        Dim vistanominativa As LicenseStatus = LicenseStatus.DESCRITTIVO
        Try
            vistanominativa = LicenseService.GetAccessLevel(20UI, 14UI, True, False)
        Catch
            vistanominativa = LicenseStatus.DESCRITTIVO
        End Try
        ' Blocks only at 100 or more articles, and only when the state is allowed but the clock is
        ' expired, or when the state is not allowed.
        If AppPaths.IsStateAllowed(vistanominativa) Then
            If AppPaths.IsClockExpired() Then
                If GetPrimaryCollection().Count >= 100 Then
                    System.Windows.Forms.MessageBox.Show(ResourceStringResolver.GetString(358723245), ResourceStringResolver.GetString(358721417), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
                    Return False
                End If
            End If
        Else
            If GetPrimaryCollection().Count >= 100 Then
                System.Windows.Forms.MessageBox.Show(ResourceStringResolver.GetString(358723268), ResourceStringResolver.GetString(358627219), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
                Return False
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' Runs when the column chooser closes. It unsubscribes itself first, so each
    ''' ShowColumnCustomization call yields exactly one run. The layout is saved to the registry
    ''' only when the license state is allowed and the clock has not expired. Otherwise the user
    ''' gets a message and the layout is not saved.
    ''' </summary>
    Private Sub OnCustomizationFormHidden(ByVal sender As Object, ByVal e As EventArgs)
        RemoveHandler GetMainGridView().HideCustomizationForm, AddressOf OnCustomizationFormHidden

        Dim vistanominativa As LicenseStatus = LicenseStatus.DESCRITTIVO
        Try
            ' The empty Catch leaves the DESCRITTIVO default in place when the lookup fails.
            vistanominativa = LicenseService.GetAccessLevel(20UI, 14UI, True, False)
        Catch
        End Try
        If AppPaths.IsStateAllowed(vistanominativa) Then
            If AppPaths.IsClockExpired() Then
                MessageBox.Show(ResourceStringResolver.GetString(358723074), ResourceStringResolver.GetString(358722985), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
        Else
            MessageBox.Show(ResourceStringResolver.GetString(358722944), ResourceStringResolver.GetString(358722985), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' The registry key comes from _layoutKey through AppPaths.BuildTitle, so each list keeps
        ' its own saved layout.
        GetMainGridView().SaveLayoutToRegistry(AppPaths.BuildTitle(_layoutKey))

    End Sub

    ''' <summary>
    ''' Opens the grid's column chooser and subscribes the hide handler. Because that handler
    ''' removes itself, repeated calls never stack subscriptions.
    ''' </summary>
    Private Sub ShowColumnCustomization() Handles TopPanel.FlyoutCancelled

        GetMainGridView().ShowCustomization()
        AddHandler GetMainGridView().HideCustomizationForm, AddressOf OnCustomizationFormHidden

    End Sub

    ''' <summary>
    ''' The top panel's checked state maps straight onto the grid's read-only option: True blocks
    ''' in-grid editing.
    ''' </summary>
    Private Sub SetGridReadOnly(ByVal vv As Boolean) Handles TopPanel.CheckedChanged
        GetMainGridView().OptionsBehavior.ReadOnly = vv
    End Sub

    '''BOX DI AGGIUNTA RAPIDA
    Private Sub AddArticle() Handles TopPanel.FirstButtonClicked
        Dim vistanominativa As LicenseStatus

        vistanominativa = LicenseStatus.DESCRITTIVO
        Try
            vistanominativa = LicenseService.GetAccessLevel(20UI, 14UI, True, False)
        Catch
            vistanominativa = LicenseStatus.DESCRITTIVO
        End Try
        If AppPaths.IsStateAllowed(vistanominativa) Then
            If AppPaths.IsClockExpired() Then
                If GetPrimaryCollection().Count >= 100 Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358723245), ResourceStringResolver.GetString(358721417), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
            End If
        Else
            If GetPrimaryCollection().Count >= 100 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358722874), ResourceStringResolver.GetString(358627219), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
        End If


        ' Stays Guid.Empty unless the dialog loaded a family. Only a non-empty value makes the
        ' article open after the unit of work is disposed.
        Dim guidNewArticle As Guid = Guid.Empty
        ' The nested unit of work is kept in a field so the dialog and its SaveArticle callback
        ' work on the same draft. Finally always disposes it.
        _nestedUnitOfWork = GetDataSession().BeginNestedUnitOfWork()
        Try

        Dim articoloAggiunto As New dati.articolo(_nestedUnitOfWork)
        ' The draft starts with an empty key. The lookups after OK use whatever gid the dialog
        ' flow has assigned to it by then.
        articoloAggiunto.gid = Guid.Empty
        _currentTitle = ResourceStringResolver.GetString(358722897)
        Using f As New ArticleEditForm(articoloAggiunto, AddressOf SaveArticle)
            If f.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' The article is fetched again from the main session, by key first and then
                ' through a criteria lookup, so the grid and helpers get the committed copy rather
                ' than the nested draft.
                Dim artNew As dati.articolo = GetDataSession().GetObjectByKey(Of dati.articolo)(articoloAggiunto.gid)
                If artNew Is Nothing Then
                    artNew = GetDataSession().FindObject(Of dati.articolo)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358661595), articoloAggiunto.gid))
                End If
                If f.IsFamilyLoaded() Then
                    guidNewArticle = articoloAggiunto.gid
                End If

                ' Each helper below takes artNew, so its records are created in artNew's session.
                GetPrimaryCollection().Add(artNew)
                SaveBarcode(artNew, f.GetDescriptionText())
                SaveImageFileNames(artNew, f.GetTags2())
                SaveArticleImages(artNew, f.GetVariants())
                SaveWebCategories(artNew, f.GetAddedCategoryGuids())
                SaveLinkedArticles(artNew, f.GetRelatedProducts())
                SaveUpsellItems(artNew, f.GetLinkedArticlesCache())
                SaveNonVariableAttributes(artNew, f.GetNonVariableAttributes())
                salvaOpzioniNoleggio(artNew, f.GetRentalOptions())
                ' Only a positive quantity from the dialog creates a stock movement.
                If f.GetQuantityValue() > 0 Then
                    ApplyStockChange(artNew, f.GetQuantityValue(), ResourceStringResolver.GetString(358722880))
                End If

                ' If any of these dialog flags is set, the identity map is dropped and every
                ' collection reloads, so the grid shows fresh data instead of cached objects.
                If f.CanEditWeight() Or f.CanEditStock() Or f.CanEditCode() Or f.CanEditDescription() Or f.CanEditTitle() Or f.CanEditSupplier() Or f.CanEditBarcode() Or f.CanEditPrice() Or f.CanEditPackage() Or f.IsQuantityLocked() Then
                    GetDataSession().DropIdentityMap()
                    ReloadCollections()
                End If
                ' A package article with no single article linked to it offers to start the wizard
                ' for it.
                If artNew.confezione AndAlso artNew.articoloSingolo Is Nothing Then
                    If DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358722728), ResourceStringResolver.GetString(358722804), Windows.Forms.MessageBoxButtons.YesNo, Windows.Forms.MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                        nuovoArticoloWizard(artNew)
                    End If

                End If

                ' Type 4 articles have their stock recalculated by
                ' ArticleStock.RecalculateComboStock.
                If artNew.tipo = 4 Then
                    ArticleStock.RecalculateComboStock(artNew)

                End If

                UpdateRowCountCaption()
                salvaGruppoStatistico(artNew, f.GetCheckedColorIds(), f.GetCheckedGuids())
            End If
        End Using

        Finally
        ' Disposal failures are reported through ErrorReporter instead of being rethrown. The
        ' field is cleared only when disposal succeeds.
        Try
            _nestedUnitOfWork.Dispose()
            _nestedUnitOfWork = Nothing
        Catch ex As Exception
            Dim dlog As New ErrorReporter(ResourceStringResolver.GetString(358722794), ex, ResourceStringResolver.GetString(358722755))

            dlog.SendReport()
        End Try
        End Try

        Dim artSelezionato As dati.articolo = Nothing
        If guidNewArticle <> Guid.Empty Then
            ' Looked up in the main session after the nested unit of work is gone, then opened
            ' with articoloOpen.
            artSelezionato = GetDataSession().FindObject(Of dati.articolo)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358661595), guidNewArticle))
            articoloOpen(artSelezionato)
        End If


    End Sub

#Region "collegaArticoliRapidamente"

    ''' <summary>
    ''' Creates a barcode record for the article, unless the text is blank or whitespace. If
    ''' PriceTagCodeParser finds an entry in the text, the user confirms in ArticleForm. Any result
    ''' other than Cancel replaces the stored code with the parser's extracted value.
    ''' </summary>
    Private Sub SaveBarcode(ByVal a As dati.articolo, ByVal cdb As String)

        If String.IsNullOrWhiteSpace(cdb) Then
            Exit Sub
        Else
            Dim codab As New dati.CodiciABarre(a.Session)
            codab.idArticolo = a
            codab.codiceABarre = cdb

            Dim f As New PriceTagCodeParser(cdb)

            If f.HasEntry() Then
                Using fr As New ArticleForm(cdb, a)
                    fr.SetCode(a.idArticolo)
                    fr.SetImagePath(CType(a, dati.BASE_ALL_DESC).descrizione)
                    If fr.ShowDialog(Me) <> Windows.Forms.DialogResult.Cancel Then
                        codab.codiceABarre = f.ExtractValue()
                    End If
                End Using

            End If

            ' A database constraint violation and any other save failure each get their own
            ' message, and neither is rethrown.
            Try
                codab.Save()
            Catch ex As DevExpress.Xpo.DB.Exceptions.ConstraintViolationException
                DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358722587), ResourceStringResolver.GetString(358722639), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Information)

            Catch ex As Exception
                DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358722474), ResourceStringResolver.GetString(358722366), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)

            End Try
        End If
    End Sub

    ''' <summary>
    ''' Saves each path through ArticleEditForm.SaveArticleImage. Each non-blank returned name
    ''' overwrites imgFileName and is saved, so the last successful file wins.
    ''' </summary>
    Private Sub SaveImageFileNames(ByVal a As dati.articolo, ByVal liam As List(Of String))
        If liam.Count >= 1 Then
            Dim fileName As String
            For Each fi As String In liam

                fileName = ArticleEditForm.SaveArticleImage(fi, a)

                If Not String.IsNullOrWhiteSpace(fileName) Then
                    a.imgFileName = fileName
                    a.Save()
                End If

            Next
        End If
    End Sub

    ''' <summary>
    ''' Loads each image from the first value of its triple and hashes its bytes. An existing image
    ''' record with the same hash is reused, and a new record is created only when none matches. The
    ''' third value becomes the alt text. Either way the image is linked to the article, so
    ''' identical files share one image record.
    ''' </summary>
    Private Sub SaveArticleImages(ByVal artNew As dati.articolo, ByVal liam As List(Of StringTriple))
        Dim fileName As String
        If liam IsNot Nothing AndAlso liam.Count > 0 Then
            Dim img As System.Drawing.Image
            For Each fi As StringTriple In liam
                img = System.Drawing.Image.FromFile(fi.GetFirstValue())
                fileName = CryptoHelper.ComputeBytesHash(DateFormatter.ImageToBytes(img))
                Dim imX As dati.immaginiArticolo = artNew.Session.FindObject(Of dati.immaginiArticolo)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358722334), fileName))
                If imX Is Nothing Then
                    imX = New dati.immaginiArticolo(artNew.Session)
                    imX.gid = Guid.NewGuid
                    imX.dataCreazione = Date.Now
                    imX.dataUltimaModifica = Date.Now
                    imX.flName = fi.GetFirstValue()
                    imX.immagine = img
                    imX.hash = fileName
                    imX.alt = fi.GetThirdValue()
                    imX.Save()
                End If
                LinkArticleImage(artNew, imX)

            Next
        End If
    End Sub

    ''' <summary>
    ''' Deletes the image files for each key in turn. A Nothing list does nothing.
    ''' </summary>
    Private Sub RemoveImagesByKeys(ByVal listimg As List(Of Guid))
        If listimg IsNot Nothing Then
            For Each img As Guid In listimg
                ArticleEditForm.DeleteImageFilesFor(img)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Links an article to an image unless that pair is already linked. Returns -1 for an existing
    ''' link. For a new link it returns the Oid after saving, or 1 when that Oid is not positive, so
    ''' any new link gives a positive result.
    ''' </summary>
    Friend Shared Function LinkArticleImage(ByVal a As dati.articolo, ByVal ii As dati.immaginiArticolo) As Integer
        Dim ses As DevExpress.Xpo.Session = a.Session
        Dim ia As dati.articoloImmagine = ses.FindObject(Of dati.articoloImmagine)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358722307), a, ii))
        If ia Is Nothing Then
            ia = New dati.articoloImmagine(ses)
            ia.articolo = a
            ia.immagine = ii
            ia.Save()
            If ia.Oid <= 0 Then
                Return 1
            Else
                Return ia.Oid
            End If
        Else
            Return -1
        End If
    End Function

    ''' <summary>
    ''' Deletes the link between the article and the image if one exists. The Save after Delete
    ''' writes the deletion. Without a link, nothing happens.
    ''' </summary>
    Friend Shared Sub UnlinkArticleImage(ByVal a As dati.articolo, ByVal ii As dati.immaginiArticolo)
        Dim ses As DevExpress.Xpo.Session = a.Session
        Dim ia As dati.articoloImmagine = ses.FindObject(Of dati.articoloImmagine)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358722307), a, ii))
        If ia IsNot Nothing Then
            ia.Delete()
            ia.Save()
        End If

    End Sub

    ''' <summary>
    ''' Links the article to each web category key. Keys that do not resolve to a category are
    ''' skipped, and a pair that already has a link row gets no new one.
    ''' </summary>
    Private Sub SaveWebCategories(ByVal a As dati.articolo, ByVal cwg As List(Of Guid))
        Dim ses As DevExpress.Xpo.Session = a.Session
        Dim acw As dati.articoloCategorieWeb
        For Each ob As Guid In cwg
            Dim cw As dati.categoriaWeb = ses.GetObjectByKey(Of dati.categoriaWeb)(ob)
            If cw IsNot Nothing Then
                acw = ses.FindObject(Of dati.articoloCategorieWeb)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358698974), a, cw))
                If acw Is Nothing Then
                    acw = New dati.articoloCategorieWeb(ses)
                    acw.articolo = a
                    acw.categoriaWeb = cw
                    acw.Save()
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' The parameter named ses is the parent article. Only COMBO, ABBONAMENTO and
    ''' COMBO_SCARICO_IMMEDIATO articles store bundled articles; for other types the list is
    ''' ignored. Each entry adds a link row with its quantity, and existing rows are not checked.
    ''' </summary>
    Private Sub SaveLinkedArticles(ByVal ses As dati.articolo, ByVal li As List(Of CaltevexCom.clsArticoliCollegati))
        Select Case CType(ses.tipo, ArticleStock.ArticleKind)
            Case ArticleStock.ArticleKind.COMBO, ArticleStock.ArticleKind.ABBONAMENTO, ArticleStock.ArticleKind.COMBO_SCARICO_IMMEDIATO
                Dim ac As dati.articoliCollegati
                For Each co As CaltevexCom.clsArticoliCollegati In li

                    Dim a As dati.articolo = ses.Session.GetObjectByKey(Of dati.articolo)(co.gid)
                    ac = New dati.articoliCollegati(ses.Session)
                    ac.articolo = ses
                    ac.collegato = a
                    ac.qta = co.quantità
                    ac.Save()


                Next
        End Select

    End Sub

    ''' <summary>
    ''' Adds one upsell row per entry with the parent article set. Unlike the web categories, it
    ''' does not look for an existing row first.
    ''' </summary>
    Private Sub SaveUpsellItems(ByVal ses As dati.articolo, ByVal li As List(Of CaltevexCom.clsArticoliCollegati))

        Dim ac As dati.articoloUpsell
        For Each co As CaltevexCom.clsArticoliCollegati In li
            Dim a As dati.articolo = ses.Session.GetObjectByKey(Of dati.articolo)(co.gid)
            ac = New dati.articoloUpsell(ses.Session)
            ac.parent = ses
            ac.upsellItem = a
            ac.Save()
        Next

    End Sub

    ''' <summary>
    ''' Stores the whole attribute list as one JSON string on the article through Newtonsoft.Json
    ''' and saves it. Serialization or save errors are shown in an ErrorReporter dialog rather than
    ''' thrown.
    ''' </summary>
    Private Sub SaveNonVariableAttributes(ByRef ses As dati.articolo, ByVal li As List(Of CaltevexCom.clsWebAttributiNonVariabili))

        Try
            ses.attributiNonVariabili = Newtonsoft.Json.JsonConvert.SerializeObject(li)
            ses.Save()
        Catch ex As Exception
            Dim dlog As New ErrorReporter(ResourceStringResolver.GetString(358722403), ex, ResourceStringResolver.GetString(358722209))
            dlog.ShowErrorDialog(True)
        End Try

    End Sub

#End Region

End Class
