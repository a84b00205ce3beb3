' Implements the article list's commands: duplicating, opening and deleting the focused article,
' the advanced filter dialog, value conversion for edit columns, VAT price recalculation, grid
' cell styling and edit blocking, barcode search and size lookup refresh. Opening edits a copy
' fetched into the nested unit of work held in _nestedUnitOfWork; on cancel that unit is rolled
' back, disposed and set to Nothing, so the next open begins a fresh one. Duplicating builds a new
' article in the data session from the focused one and shows the same edit form. After edits that
' the form flags, the data session's identity map is dropped and the collections are reloaded, so
' grids refetch rows instead of reusing cached objects. The cached size collections _filteredSizes
' and _sizeCollection are disposed before they are replaced.
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Filtering
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Data.Filtering
Imports System.ComponentModel
Imports System.Globalization
Imports Newtonsoft.Json
Imports CALTEVEX.COM.dati

Partial Public NotInheritable Class ArticleListForm
    Inherits PageHostControl

    ''' <summary>
    ''' Stores the rental options as JSON in opzioniNoleggio and saves the article. A failure in
    ''' either step is shown through an ErrorReporter dialog and not rethrown, so articoloOpen goes
    ''' on with the statistical groups.
    ''' </summary>
    Private Sub salvaOpzioniNoleggio(ByRef art As articolo, opzioni As List(Of CaltevexCom.clsArticoloOpzioniNoleggio))
        Try
            ' Newtonsoft writes an empty list as "[]" and a Nothing list as "null", so the field
            ' is set even when no options were chosen.
            art.opzioniNoleggio = JsonConvert.SerializeObject(opzioni)
            art.Save()
        Catch ex As Exception
            Dim logE As New ErrorReporter(ResourceStringResolver.GetString(358722254), ex, ResourceStringResolver.GetString(358722053))
            logE.ShowErrorDialog(True)
        End Try
    End Sub

    ''' <summary>
    ''' Brings the article's statistical group links in line with the form. Each selected id that
    ''' resolves to a group and has no link gets a new link row. Each id that was in the previous
    ''' list but is no longer selected has its link deleted. Ids present in both lists are left
    ''' untouched.
    ''' </summary>
    Private Sub salvaGruppoStatistico(art As articolo, gruppiSelezionati As List(Of Guid), gruppiPrecedenti As List(Of Guid))
        Dim ag As articoloGruppoStatistico
        Dim gruppo As gruppoStatistico
        Dim agRimosso As articoloGruppoStatistico
        Dim rimossi As IEnumerable(Of Guid)
        Dim gruppoRimosso As gruppoStatistico

        For Each idGruppo As Guid In gruppiSelezionati
            ' A selected id with no matching group in the article's session is skipped without a
            ' message.
            gruppo = art.Session.GetObjectByKey(Of gruppoStatistico)(idGruppo)
            If gruppo IsNot Nothing Then
                ' The criterion takes the group and the article gid as its two positional
                ' parameters; a link that is found is kept as it is.
                ag = art.Session.FindObject(Of articoloGruppoStatistico)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358721982), gruppo, art.gid))
                If ag Is Nothing Then
                    ag = New articoloGruppoStatistico(art.Session)
                    DateRanges.InitializeRecord(ag)
                    ag.gidArticolo = art.gid
                    ag.gruppoStatistico = gruppo
                    ag.Save()
                End If
            End If
        Next

        ' Except yields the distinct previous ids that are not selected now. For example, previous
        ' {A, B, C} and selected {B, D} give {A, C}; those links are deleted below, while D was
        ' added above.
        rimossi = gruppiPrecedenti.Except(gruppiSelezionati)
        For Each idRimosso As Guid In rimossi
            gruppoRimosso = art.Session.GetObjectByKey(Of gruppoStatistico)(idRimosso)
            ' Same group-plus-article lookup as the add loop; an id with no link row is skipped.
            agRimosso = art.Session.FindObject(Of articoloGruppoStatistico)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358721982), gruppoRimosso, art.gid))
            If agRimosso IsNot Nothing Then
                agRimosso.Delete()
            End If
        Next
    End Sub

#Region "Nuovo"

    ''' <summary>
    ''' Duplicates art into a new article in the data session. The new article gets a freshly
    ''' generated code and copies of the descriptive, price, stock, web and attribute fields.
    ''' Nothing is added to the primary collection unless the edit form closes with OK.
    ''' </summary>
    Private Sub nuovoArticoloWizard(art As articolo)
        Dim _NewArt As New articolo(GetDataSession())
        ' Progressive stock mode takes the next sequential code. Any other mode builds the code
        ' from the source's producer and merchandise category.
        If ArticleStock.GetStockMode() = ArticleStock.StockMode.Progressive Then
            _NewArt.idArticolo = ArticleStock.GenerateNextCode(art.Session)
        Else
            _NewArt.idArticolo = ArticleStock.GenerateArticleCode(art.idProduttore, art.idMerceologica, art.Session)
        End If
        _NewArt.descrizione = art.descrizione
        _NewArt.idProduttore = art.idProduttore
        _NewArt.idCodiceIVA = art.idCodiceIVA
        _NewArt.idDipartimento = art.idDipartimento
        _NewArt.idMerceologica = art.idMerceologica
        _NewArt.listinoVendita = art.listinoVendita
        _NewArt.listinoVenditaIvato = art.listinoVenditaIvato
        _NewArt.prezzoAcquisto = art.prezzoAcquisto
        _NewArt.prezzoAcquistoIvato = art.prezzoAcquistoIvato
        _NewArt.scortaMinima = art.scortaMinima
        _NewArt.fornitore = art.fornitore
        _NewArt.movimentaMagazzino = art.movimentaMagazzino
        _NewArt.ivaSuListino = art.ivaSuListino
        _NewArt.scade = art.scade
        _NewArt.tgSistema = art.tgSistema
        _NewArt.stagione = art.stagione
        _NewArt.famiglia = art.famiglia
        _NewArt.composizione = art.composizione
        _NewArt.unitaDiMisura = art.unitaDiMisura
        _NewArt.genere = art.genere
        _NewArt.listinoWeb = art.listinoWeb
        _NewArt.listinoWebIvato = art.listinoWebIvato
        _NewArt.desEstesa = art.desEstesa
        _NewArt.desWebBreve = art.desWebBreve
        _NewArt.tipo = art.tipo
        _NewArt.attributiNonVariabili = art.attributiNonVariabili

        _currentTitle = ResourceStringResolver.GetString(358721925)
        Using Tst As New ArticleEditForm(_NewArt, AddressOf SaveArticle)
            If Tst.ShowDialog = DialogResult.OK Then
                ' Only on OK is the copy added to the list. The barcode, image file names, images
                ' and web categories are then saved from the form's values, in that order.
                GetPrimaryCollection().Add(_NewArt)
                SaveBarcode(_NewArt, Tst.GetDescriptionText())
                SaveImageFileNames(_NewArt, Tst.GetTags2())
                SaveArticleImages(_NewArt, Tst.GetVariants())
                SaveWebCategories(_NewArt, Tst.GetAddedCategoryGuids())
                ' aggiorniamo il flag confezione se correttamente settato il riferimento all'articolo singolo
                Try
                    ' A failure in this package-link step is reported in a dialog but does not
                    ' stop the stock load or the refresh that follow.
                    If art.confezione AndAlso art.articoloSingolo Is Nothing Then
                        art.articoloSingolo = _NewArt
                        art.Save()
                    End If
                Catch ex As Exception
                    Dim logE As New ErrorReporter(ResourceStringResolver.GetString(358721929), ex, String.Format(ResourceStringResolver.GetString(358721847), art.idArticolo))
                    logE.ShowErrorDialog(True)
                End Try
                ' verificare carico da magazzino
                If Tst.GetQuantityValue() > 0 Then
                    ' A positive quantity entered in the form is applied as a stock change on the
                    ' new article; zero or a negative quantity applies nothing.
                    ApplyStockChange(_NewArt, Tst.GetQuantityValue(), ResourceStringResolver.GetString(358721914))
                End If
                ' If any one of these form flags is true, a full refresh follows. VB's Or
                ' evaluates every call, not only up to the first true one.
                If Tst.CanEditWeight() Or Tst.CanEditStock() Or Tst.CanEditCode() Or _
                    Tst.CanEditDescription() Or Tst.CanEditTitle() Or Tst.CanEditSupplier() Or _
                    Tst.CanEditBarcode() Or Tst.CanEditPrice() Or Tst.CanEditPackage() Or Tst.IsQuantityLocked() Then
                    ' aggiorna modifica listini per contesto articoli
                    GetDataSession().DropIdentityMap()
                    ' Dropping the identity map first makes ReloadCollections fetch fresh objects
                    ' rather than the session's cached instances.
                    ReloadCollections()
                End If
            End If
        End Using
    End Sub

#End Region

#Region "Duplica"

    ''' <summary>
    ''' Duplicates the focused grid row. With no focused article, a warning is shown. When
    ''' CanAddArticle refuses, an information message is shown instead. Otherwise the focused
    ''' article is the template for nuovoArticoloWizard.
    ''' </summary>
    Private Sub duplicaArtico() Handles TopPanel.SecondButtonClicked
        Dim art As articolo
        Dim _artGrd As GridView = GetMainGridView()
        art = ViewHelpers.GetFocusedRow(Of articolo)(_artGrd)
        SetMainGridView(_artGrd)
        If art Is Nothing Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358721866), ResourceStringResolver.GetString(358721780), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If
        If Not CanAddArticle() Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358721761), ResourceStringResolver.GetString(358721741), MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            nuovoArticoloWizard(art)
        End If
    End Sub

#End Region

#Region "Apri articolo"

    ''' <summary>
    ''' Begins the nested unit of work before the focused row is checked, so articoloOpen reuses it
    ''' instead of starting its own. The focused article is reloaded from the database, so the form
    ''' starts from the stored values.
    ''' </summary>
    Private Sub ApriArtico() Handles TopPanel.ThirdButtonClicked
        _nestedUnitOfWork = GetPrimaryCollection().Session.BeginNestedUnitOfWork
        Dim art As articolo
        Dim _artGrd As GridView = GetMainGridView()
        art = ViewHelpers.GetFocusedRow(Of articolo)(_artGrd)
        SetMainGridView(_artGrd)
        If art Is Nothing Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358721571), ResourceStringResolver.GetString(358721537), MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            ' ricarichiamo l'oggetto dal database
            GetDataSession().Reload(art)
            articoloOpen(art)
        End If
    End Sub


    ''' <summary>
    ''' Shows the edit form on a copy of art fetched by gid through the nested unit of work, so
    ''' edits stay inside that unit until it is committed or rolled back. The unit is begun here
    ''' when no caller began it. On OK, the stock check, refresh and side-data saves run. On cancel,
    ''' the unit is discarded.
    ''' </summary>
    Private Sub articoloOpen(art As articolo)

        If _nestedUnitOfWork Is Nothing Then
            _nestedUnitOfWork = GetPrimaryCollection().Session.BeginNestedUnitOfWork
        End If
        Dim _NewArt As articolo = _nestedUnitOfWork.GetObjectByKey(Of articolo)(art.gid)

        ' Records the VAT-inclusive sale price as it was before editing.
        Me._amount = _NewArt.listinoVenditaIvato
        _currentTitle = ResourceStringResolver.GetString(358721657)
        Using Tst As New ArticleEditForm(_NewArt, AddressOf SaveArticle)
            Dim ia As articolo

            If Tst.ShowDialog = DialogResult.OK Then

                Try
                    ' verificare carico da magazzino
                    If Not _NewArt.scade Then
                        ' verifichiamo se l'esistenza attuale è uguale a quella impostata in anagrafica
                        If _NewArt.esistenza <> Tst.GetQuantityValue() AndAlso _NewArt.tipo <> 4 Then
                            ' The stock change is applied to the primary session's own instance of
                            ' the article, reloaded from the database, and not to the nested copy.
                            ' For example, a stored esistenza of 10 and 7 entered in the form pass
                            ' 7; 7 and 7 skip the call. Articles that expire and those of tipo 4
                            ' are never adjusted here.
                            ia = GetPrimaryCollection().Session.GetObjectByKey(Of articolo)(_NewArt.gid)
                            GetPrimaryCollection().Session.Reload(ia)
                            ApplyStockChange(ia, Tst.GetQuantityValue(), ResourceStringResolver.GetString(358721621))
                        End If
                    End If

                    ' This sits in the same Try as the stock step, so a stock failure skips the
                    ' reload and goes to the error dialog.
                    GetPrimaryCollection().Reload()
                Catch ex As Exception
                    Dim logE As New ErrorReporter(ResourceStringResolver.GetString(358733758), ex, ResourceStringResolver.GetString(358634157))
                    logE.ShowErrorDialog(True)
                End Try

                If Tst.CanEditWeight() Or Tst.CanEditStock() Or Tst.CanEditCode() Or _
                    Tst.CanEditDescription() Or Tst.CanEditTitle() Or Tst.CanEditSupplier() Or _
                    Tst.CanEditBarcode() Or Tst.CanEditPrice() Or Tst.IsReadOnly2() Or _
                    Tst.CanEditPackage() Or Tst.IsQuantityLocked() Then
                    ' aggiorna modifica listini per contesto articoli
                    GetDataSession().DropIdentityMap()
                    ReloadCollections()
                End If

                ' The side data is saved against art, the primary-session object, after it is
                ' reloaded. The images whose keys were selected are removed first. Then the
                ' non-variable attributes, the rental options and the statistical groups are
                ' saved, with the checked colour ids as the selected list and the checked guids as
                ' the previous one.
                RemoveImagesByKeys(Tst.GetSelectedIds())
                art.Reload()
                SaveNonVariableAttributes(art, Tst.GetNonVariableAttributes())
                salvaOpzioniNoleggio(art, Tst.GetRentalOptions())
                salvaGruppoStatistico(art, Tst.GetCheckedColorIds(), Tst.GetCheckedGuids())
                Return
            Else
                ' On cancel, a read-only form reloads the single-unit article. Any exception from
                ' that reload is swallowed so the rollback below still runs.
                If Tst.IsReadOnly() Then
                    Try
                        GetDataSession().Reload(art.articoloSingolo)
                    Catch ex As Exception
                        ' non faccio nulla
                    End Try
                End If

                ' discard transaction
                If Not _nestedUnitOfWork Is Nothing Then
                    ' Rolls back everything changed in the nested unit, disposes it and clears the
                    ' field, so the next open begins a new unit.
                    _nestedUnitOfWork.RollbackTransaction()
                    _nestedUnitOfWork.Dispose()
                    _nestedUnitOfWork = Nothing
                    Try
                        ' A refresh failure here is reported in a dialog; the unit has already
                        ' been discarded by this point.
                        If Tst.IsReadOnly2() Then
                            GetDataSession().DropIdentityMap()
                            ReloadCollections()
                        End If
                    Catch ex As Exception
                        Dim logE As New ErrorReporter(ResourceStringResolver.GetString(358733807), ex, ResourceStringResolver.GetString(358733775))
                        logE.ShowErrorDialog(True)
                    End Try
                End If
            End If

        End Using
    End Sub

#End Region

#Region "Elimina Articolo"

    ''' <summary>
    ''' Deletes the focused article only if no document rows, order rows, saved document rows,
    ''' fidelity unloads, appointment items or customer services refer to it. The checks run in that
    ''' order, and the first that finds references shows its message and stops. After a Yes
    ''' confirmation, the image file, the dependent collections, the linked articles and the article
    ''' itself are deleted.
    ''' </summary>
    Private Sub dropArticoloEx() Handles TopPanel.FourthButtonClicked

        Dim _Art As articolo
        Dim cg As articoliCollegati

        Dim _artGrd As GridView = GetMainGridView()
        _Art = ViewHelpers.GetFocusedRow(Of articolo)(_artGrd)
        SetMainGridView(_artGrd)
        If _Art Is Nothing Then
            Return
        End If
        ' eliminare riga da database
        If _Art.docRigs.Count > 0 Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358733660), ResourceStringResolver.GetString(358733451), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If
        If _Art.ordineRigs.Count > 0 Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358733550), ResourceStringResolver.GetString(358733324), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If
        If _Art.savedDocRigs.Count > 0 Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358733412), ResourceStringResolver.GetString(358733451), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If

        If _Art.fidelityArticoloScaricatoes.Count > 0 Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358733212), ResourceStringResolver.GetString(358733093), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Return
        End If

        If _Art.appuntamentoArticoli.Count > 0 Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358733081), ResourceStringResolver.GetString(358732977), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If

        If _Art.clienteServizi.Count > 0 Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358732949), ResourceStringResolver.GetString(358732977), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If

        If MessageBox.Show(String.Format(ResourceStringResolver.GetString(358733004), _Art.idArticolo, _Art.descrizione), _
                           ResourceStringResolver.GetString(358732821), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            Try
                ' leviamo le immagini
                ArticleEditForm.DeleteImageFile(_Art.imgFileName)

                ' listini
                Call _Art.Session.Delete(_Art.listini)
                ' Each Delete on a collection marks its records as deleted, and the following Save
                ' hands them to the article's session. This clears dependents before the article
                ' itself is deleted.
                Call _Art.Session.Save(_Art.listini)
                Call _Art.Session.Delete(_Art.CodiciABarres)
                Call _Art.Session.Save(_Art.CodiciABarres)
                Call _Art.Session.Delete(_Art.lotti)
                Call _Art.Session.Save(_Art.lotti)
                Call _Art.Session.Delete(_Art.promozioneArticoloes)
                Call _Art.Session.Save(_Art.promozioneArticoloes)
                Call _Art.Session.Delete(_Art.categorieWeb)
                Call _Art.Session.Save(_Art.categorieWeb)
                Call _Art.Session.Delete(_Art.immagini)
                Call _Art.Session.Save(_Art.immagini)
                Call _Art.Session.Delete(_Art.immagini)
                Call _Art.Session.Save(_Art.immagini)
                Call _Art.Session.Delete(_Art.upsells)
                Call _Art.Session.Save(_Art.upsells)
                ' cancella articoli collegati o similari
                For Each cg In _Art.collegati
                    cg.Delete()
                Next

                ' The article goes last. It is then taken out of the primary collection, the
                ' collection is reloaded and the row count caption is refreshed.
                _Art.Delete()
                GetPrimaryCollection().Remove(_Art)
                GetPrimaryCollection().Reload()
                UpdateRowCountCaption()
            Catch
                ' Any exception in the steps above ends up here. Steps that already ran are not
                ' undone by this handler.
                MessageBox.Show(ResourceStringResolver.GetString(358661337), ResourceStringResolver.GetString(358732809), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If


    End Sub
#End Region

#Region "drill down filter scade"
    ''' <summary>
    ''' Narrows the size lookup while a filter value is being edited. This applies only when the
    ''' node's property matches the first resource name and the current criteria already hold a
    ''' value for the second name. That value is used as a tgSistema key. The lookup is then bound
    ''' to the taglia records that match that tgSistema.
    ''' </summary>
    Private Sub lkDrllDwArtGrid_ShowValueEditor(sender As FilterControl, e As ShowValueEditorEventArgs)
        If e.CurrentNode.FirstOperand.PropertyName = ResourceStringResolver.GetString(358723599) Then
            Dim res As Dictionary(Of String, Object)
            Dim ae As tgSistema
            Dim a As CriteriaOperator = sender.FilterCriteria
            ' The values come from the filter control's criteria at this moment, so the lookup
            ' follows conditions already entered in the same dialog.
            res = CriteriaValueExtractor.ExtractPropertyValues(a)
            If res.ContainsKey(ResourceStringResolver.GetString(358723777)) Then
                Dim r2 As LookUpEdit = CType(e.Editor, LookUpEdit)
                ae = GetDataSession().GetObjectByKey(Of tgSistema)(res(ResourceStringResolver.GetString(358723777)))
                ' If the key finds no tgSistema, the editor keeps the data source it already had,
                ' and _filteredSizes is not touched.
                If Not ae Is Nothing Then
                    If Not _filteredSizes Is Nothing Then
                        _filteredSizes.Dispose()
                    End If
                    _filteredSizes = New XPCollection(Of taglia)(GetDataSession(), CriteriaOperator.Parse(ResourceStringResolver.GetString(358732908), ae))
                    r2.Properties.DataSource = _filteredSizes
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Opens the filter dialog seeded with the grid's active filter, with the size-narrowing
    ''' handler attached. The edited filter is copied back to the grid only after OK and after the
    ''' license state is accepted and the clock check passes. Either license message returns before
    ''' the filter is applied.
    ''' </summary>
    Private Sub lkDrllDwArtGrid_Click() Handles TopPanel.FlyoutConfirmed
        Using LkScad As New FilterDialog()
            LkScad.AddValueEditorHandler(AddressOf lkDrllDwArtGrid_ShowValueEditor)
            LkScad.SetGridControl(GetMainGridControl())
            LkScad.GetFilterControl().FilterCriteria = GetMainGridView().ActiveFilterCriteria
            If LkScad.ShowDialog(Startup.GetMainForm()) = DialogResult.OK Then
                Dim scad As LicenseStatus = LicenseStatus.Invalid
                Try
                    ' Any exception from the status query is ignored, leaving scad at Invalid for
                    ' the checks below.
                    scad = LicenseService.GetStatus(20UI, 14UI, True, False)
                Catch
                End Try

                If AppPaths.IsStateAllowed(scad) Then
                    If AppPaths.IsClockExpired() Then
                        MessageBox.Show(ResourceStringResolver.GetString(358732892), ResourceStringResolver.GetString(358722985), MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Return
                    End If
                Else
                    MessageBox.Show(ResourceStringResolver.GetString(358732673), ResourceStringResolver.GetString(358722985), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return
                End If

                GetMainGridView().ActiveFilterCriteria = LkScad.GetFilterControl().FilterCriteria
            End If
            ' Detaches the handler and releases the narrowed size collection. This runs when the
            ' method has not returned on a license message.
            LkScad.RemoveValueEditorHandler(AddressOf lkDrllDwArtGrid_ShowValueEditor)
            If Not _filteredSizes Is Nothing Then
                _filteredSizes.Dispose()
                _filteredSizes = Nothing
            End If
        End Using
    End Sub

#End Region

#Region "modifica colonna formatting valori"

    ''' <summary>
    ''' Normalises the separator in the edited text and parses it as a Decimal. Nothing and DBNull
    ''' return early with Handled left False. When the text lacks the application's currency
    ''' separator, one character is replaced by it, but only if that separator equals the first
    ''' resource string. When the separator is present, occurrences of the first resource string are
    ''' replaced instead.
    ''' </summary>
    Private Sub editValueChanged_ConvertiNumero(sender As Object, e As ConvertEditValueEventArgs)
        If e.Value Is Nothing Or e.Value Is DBNull.Value Then
            Return
        End If
        Dim x As String = e.Value.ToString
        If Not x.Contains(AppPaths.GetCurrencySeparator()) Then
            If AppPaths.GetCurrencySeparator() = ResourceStringResolver.GetString(358693353) Then
                x = x.Replace(ResourceStringResolver.GetString(358630430), AppPaths.GetCurrencySeparator())
            End If
        Else
            x = x.Replace(ResourceStringResolver.GetString(358693353), AppPaths.GetCurrencySeparator())
        End If
        ' Parsing uses NumberStyles.Currency with the current culture; text that still cannot be
        ' parsed raises a FormatException from this handler.
        e.Value = Decimal.Parse(x, NumberStyles.Currency)
        e.Handled = True
    End Sub
#End Region

#Region "modifica formato massimale"

    Private Sub ConvertEditValue(sender As Object, e As ConvertEditValueEventArgs)
        ViewHelpers.ParseCurrencyEdit(e)
    End Sub

#End Region

#Region "Cambia codice iva"

    'funzione che gestisce l'evento della combo codice iva e che ricalcola il listino ivato dell'articolo
    Private Sub lukp_IdCodiceIVA_EditValueChanged(sender As Object, e As System.EventArgs)
        ' Recomputes the VAT-inclusive sale price of the focused article from its net price and
        ' its VAT code, stamps the change time and saves. For example, a net price of 100 with a
        ' 22 percent code calls AddVatRounded(100, 22). An article without a VAT code gets a
        ' warning and keeps its old price.
        Dim _art As articolo
        Dim _Iva As codiciIVA

        Dim _artGrd As GridView = GetMainGridView()
        _art = ViewHelpers.GetFocusedRow(Of articolo)(_artGrd)
        SetMainGridView(_artGrd)

        _Iva = _art.idCodiceIVA
        If _Iva Is Nothing Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358723441), ResourceStringResolver.GetString(358720189), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If
        _art.listinoVenditaIvato = PriceMath.AddVatRounded(_art.listinoVendita, _Iva.Percentuale)
        _art.dataUltimaModifica = DateTime.Now
        _art.Save()
    End Sub

#End Region

#Region "codici standard SDD"

    Private Sub lukpStandardSDD_EditValueChanged(sender As Object, e As System.EventArgs)
    End Sub

#End Region

#Region "formattazione condizionale"

    ''' <summary>
    ''' Greys out unload-type cells in rows whose type column holds COMBO_SCARICO_IMMEDIATO. Other
    ''' rows and columns keep the grid's default appearance. The type is read through CInt from the
    ''' row's cell value.
    ''' </summary>
    Private Sub dvArticoli_RowCellStyle(sender As System.Object, e As RowCellStyleEventArgs) Handles MainGridView.RowCellStyle
        If e.Column Is GetUnloadTypeColumn() Then
            Dim _tipo As ArticleStock.ArticleKind = CInt(GetMainGridView().GetRowCellValue(e.RowHandle, GetMainGridView().Columns(ResourceStringResolver.GetString(358641128))))
            If _tipo = ArticleStock.ArticleKind.COMBO_SCARICO_IMMEDIATO Then
                e.Appearance.BackColor = Color.FromArgb(233, 233, 233)
                e.Appearance.ForeColor = Color.DimGray
            End If
        End If
    End Sub

#End Region

#Region "dvartic showediting"

    ''' <summary>
    ''' Blocks the editor in the unload-type column when no article is focused or the focused
    ''' article has tipo 4. Editing in other columns is left alone.
    ''' </summary>
    Private Sub gridArt_ShowEditing(sender As Object, e As CancelEventArgs) Handles MainGridView.ShowingEditor
        If GetMainGridView().FocusedColumn Is GetUnloadTypeColumn() Then
            Dim _art As articolo
            Dim _dvb As GridView = GetMainGridView()
            _art = ViewHelpers.GetFocusedRow(Of articolo)(_dvb)
            SetMainGridView(_dvb)
            If _art IsNot Nothing Then
                If _art.tipo = 4 Then
                    e.Cancel = True
                End If
            Else
                e.Cancel = True
            End If
        End If
    End Sub

#End Region

#Region "ricerca codice"
    ''' <summary>
    ''' Barcode fallback for the search box. It runs only when there is search text and the grid
    ''' shows no rows. The combo value is parsed as a price-tag code, and the extracted value is
    ''' looked up as a barcode if an entry was found; otherwise the raw combo value is used. The row
    ''' count caption is updated on every call, whether or not a search ran.
    ''' </summary>
    Private Sub lkcodicearticolo_editvaluechanged(sender As System.Object, e As System.EventArgs)
        Dim _IdArt As String

        _IdArt = CType(GetTopPanel().GetSearchText(), String)
        If Not String.IsNullOrEmpty(_IdArt) AndAlso GetMainGridView().RowCount = 0 Then
            Dim clCpr As New PriceTagCodeParser(CType(GetTopPanel().GetSearchCombo().EditValue, String))
            Dim cCrit As CriteriaOperator
            If clCpr.HasEntry() Then
                cCrit = CriteriaOperator.Parse(ResourceStringResolver.GetString(358640843), clCpr.ExtractValue())
            Else
                cCrit = CriteriaOperator.Parse(ResourceStringResolver.GetString(358640843), GetTopPanel().GetSearchCombo().EditValue)
            End If
            Dim _CdbC As New XPCollection(Of CodiciABarre)(GetDataSession(), cCrit)
            Try

                If _CdbC.Count = 1 Then
                    ' FindDelay is saved and set to zero while the combo is cleared, then
                    ' restored, so the combo keeps its configured delay afterwards.
                    Dim ff As Integer = GetTopPanel().GetSearchCombo().Properties.FindDelay
                    GetTopPanel().GetSearchCombo().Properties.FindDelay = 0
                    GetTopPanel().GetSearchCombo().EditValue = Nothing
                    ' With exactly one barcode match, the grid is filtered to the code of the
                    ' article that barcode belongs to. Zero or several matches leave the grid
                    ' filter as it was.
                    GetMainGridView().ActiveFilterCriteria = CriteriaOperator.Parse(ResourceStringResolver.GetString(358650635), _CdbC(0).idArticolo.idArticolo)
                    GetTopPanel().GetSearchCombo().Properties.FindDelay = ff
                    GetMainGridView().FindFilterText = String.Empty
                Else
                    If clCpr.HasEntry() Then
                        GetTopPanel().GetSearchCombo().EditValue = clCpr.ExtractValue()
                    End If
                End If

            Finally
                ' The barcode collection is disposed even if filtering throws.
                _CdbC.Dispose()
            End Try
        End If

        GetTotalItem().Caption = String.Format(ResourceStringResolver.GetString(358732761), GetMainGridView().RowCount)
    End Sub

#End Region


#Region "Selezione listino in Ricerca articolo"
    ''' <summary>
    ''' Runs when the sender grid's focused column is the size-related field. The cached size
    ''' collection is disposed and cleared first, so GetSizeCollection is called with no cached
    ''' collection when it feeds the size lookup.
    ''' </summary>
    Private Sub lisResearchArtic_SelectionChanged(sender As Object, e As System.EventArgs)
        Dim v As GridView
        v = CType(sender, GridView)
        If v.FocusedColumn.FieldName = ResourceStringResolver.GetString(358691982) Then
            If _sizeCollection IsNot Nothing Then
                _sizeCollection.Dispose()
                _sizeCollection = Nothing
            End If
            GetSizeLookup().DataSource = GetSizeCollection()
        End If
    End Sub
#End Region

End Class
