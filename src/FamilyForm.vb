' Shows product families in a master-detail DevExpress grid and lets the user create, edit,
' delete, filter, print and publish them, with layout saving and filter changes gated by a license
' check. Creating and editing go through ArticleWebEditor, which calls back into SaveEntity to
' persist the family. Editing opens a nested unit of work in rUnitOfWork before the editor is
' shown; SaveEntity commits and releases it, and the edit handler rolls it back when the dialog is
' cancelled. Edits made directly in the grid are saved on the row's own session, and net and
' VAT-inclusive prices are kept consistent through the family's VAT code. After changes made
' elsewhere, the identity map is dropped and every lookup collection is reloaded so the grid shows
' fresh data.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo.DB.Exceptions
Imports DevExpress.XtraGrid.Views.Grid
Imports Newtonsoft.Json
Imports CALTEVEX.COM.dati

Public NotInheritable Class FamilyForm

    Private statoLicenza As LicenseStatus = LicenseStatus.Invalid
    ''' <summary>
    ''' Starts True so the restricted grid setup applies unless the constructor's license check
    ''' passes.
    ''' </summary>
    Private escludiKeyCommunity As Boolean = True
    ''' <summary>
    ''' Nested unit of work shared by ee_ModificaFamiglia, which opens it, and SaveEntity, which
    ''' commits it; Nothing whenever no edit is pending.
    ''' </summary>
    Private rUnitOfWork As NestedUnitOfWork = Nothing
    ''' <summary>
    ''' Current data source of the size lookup editor; owned by the form and replaced, then
    ''' disposed, each time that editor opens.
    ''' </summary>
    Private xpc_filtroGradoTaglia As XPCollection(Of taglia) = Nothing
    Private xpc_filtroTaglia As XPCollection(Of taglia) = Nothing

    Public Sub New()
        InitializeComponent()
        _layoutKey = ResourceStringResolver.GetString(359004358)
        Dim stato As LicenseStatus = LicenseStatus.Invalid
        TopPanel.BindGridClient(FamilyGrid)
        Try
            ' Any failure of the license query counts as Invalid, which keeps escludiKeyCommunity
            ' True.
            stato = LicenseService.GetLicenseStatus(20UI, 14UI, True, False)
        Catch ex As Exception
            stato = LicenseStatus.Invalid
        End Try
        statoLicenza = stato
        ' Both conditions must hold to unlock the full grid: an allowed license state and a clock
        ' that has not expired.
        If AppPaths.IsStateAllowed(stato) AndAlso Not AppPaths.IsClockExpired() Then
            escludiKeyCommunity = False
        End If
        ' With escludiKeyCommunity True the filter editor is also disabled, so the restricted mode
        ' cannot be bypassed through the grid's own filter UI.
        ConfigureGridView(FamilyView, escludiKeyCommunity)
        FamilyView.OptionsDetail.EnableMasterViewMode = True
        If escludiKeyCommunity Then
            FamilyView.OptionsFilter.AllowFilterEditor = False
        End If
        TopPanel.SetSixthButtonItemVisible(True)
    End Sub

#Region "Membri pubblici"

    ''' <summary>
    ''' Save callback handed to ArticleWebEditor; isValid tells the editor whether the entity
    ''' reached the database, and on any failure the error is shown here instead of being thrown.
    ''' </summary>
    Friend Sub SaveEntity(ByRef f As BASE_ALL, ByRef isValid As Boolean)
        isValid = False
        ' Records whether this call assigned the gid, so failures can put it back to Guid.Empty
        ' and the next attempt is still handled as an insert.
        Dim saveInsert As Boolean = False
        ' The nested unit of work opened by ee_ModificaFamiglia is reused here; otherwise a new
        ' one is opened. The Finally below disposes it and sets it to Nothing once a save succeeds,
        ' so a failed save can be retried on it and the caller must check for Nothing before rolling back.
        If rUnitOfWork Is Nothing Then
            rUnitOfWork = GetDataSession().BeginNestedUnitOfWork()
        End If
        Try
            'Salvataggio del record impostandone il GID e registrando la data di creazione
            If f.gid = Guid.Empty Then
                f.gid = Guid.NewGuid
                f.dataCreazione = Now
                saveInsert = True
            End If
            'Impostazione della modifica agente sulla modifica o inserimento
            f.dataUltimaModifica = Now

            Dim fFam As famiglia = TryCast(f, famiglia)
            If fFam IsNot Nothing Then
                ' Without the feature, the web-shelf flag is allowed only while the count of
                ' active articolo records is 3 or fewer; for example 4 active records clear the
                ' flag and inform the user, while 3 keep it.
                If fFam.scade AndAlso Not LicenseManager.HasFeature1() Then
                    Try
                        Dim res As Integer = Integer.Parse(CStr(rUnitOfWork.Evaluate(Of articolo)(CriteriaOperator.Parse("Count()"), CriteriaOperator.Parse("stato=?", articolo.StatoRecord.attivo))))
                        If res > 3 Then
                            fFam.scade = False
                            DevExpress.XtraEditors.XtraMessageBox.Show("Rimosso il toggle che rende visibile l'articolo su scaffale web." & vbCrLf & vbCrLf & "È possibile attivare al massimo 3 prodotti con questa opzione.", "Importante", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    Catch ex As Exception
                        ' A failed count also clears the flag, so the save continues with the
                        ' option off rather than aborting.
                        fFam.scade = False
                        DevExpress.XtraEditors.XtraMessageBox.Show("Impossibile abbilitare la vendita su scaffale web per questa famiglia.", "Errore durante l'accesso al database", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Try
                End If


                ' The sync to articles runs inside the Try and before f.Save, so if it throws, the
                ' family is not saved and the general handler below reports it.
                If fFam.sincronizzaArticoli Then
                    If DevExpress.XtraEditors.XtraMessageBox.Show("Attenzione. La spunta per la sincronizzazione di codici e descrizione è attiva." & vbCrLf &
                                                                  "Vuoi procedere con la sincronizzazione?" & vbCrLf &
                                                                  "In caso affermativo, i codici saranno assegnati automaticamente agli articoli di questa famiglia e le descrizione sincronizzate per tutti gli articoli" & vbCrLf &
                                                                  "Vi ricordiamo che queste operazioni non sono annullabili", ResourceStringResolver.GetString(358999857), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                        FamilyPublisher.CopyFamilyToArticles(fFam)
                    End If
                End If

            End If

            f.Save()
            ' Commits the nested unit of work into its parent session; isValid becomes True only
            ' after this succeeds, which triggers release of the unit of work in Finally.
            rUnitOfWork.CommitChanges()
            isValid = True
        Catch ex As ConstraintViolationException
            Dim lt As New ErrorReporter(ResourceStringResolver.GetString(358999815), ex, ResourceStringResolver.GetString(358634157))
            lt.ShowErrorDialog(True)
        Catch ex As LockingException
            If saveInsert Then
                f.gid = Guid.Empty
            End If
            ' On a locking conflict the cached data is stale, so onActivate drops the identity map
            ' and reloads before the user is warned.
            onActivate()
            DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358720482), ResourceStringResolver.GetString(358720608), MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Catch ex As Exception
            If saveInsert Then
                f.gid = Guid.Empty
            End If

            isValid = False

            Dim lt As New ErrorReporter("Impossibile salvare il prodotto. Si è verificato un errore imprevisto. Riprovare più tardi.", ex, ResourceStringResolver.GetString(358634157))
            lt.ShowErrorDialog(True)
        Finally
            If isValid Then
                rUnitOfWork.Dispose()
                rUnitOfWork = Nothing
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Runs when the form becomes active: clears cached objects so they are re-read, reloads every
    ''' collection, and starts the one-shot RefreshTimer.
    ''' </summary>
    Protected Friend Overrides Sub onActivate()
        'Implementazione evento
        GetDataSession().DropIdentityMap()
        NeedRefreshEntityData()

        RefreshTimer.Enabled = True
    End Sub

#End Region

#Region "Membri privati"

    ''' <summary>
    ''' BeginUpdate suppresses repainting across the eight reloads; EndUpdate sits in Finally so a
    ''' failing Reload cannot leave the view locked.
    ''' </summary>
    Private Sub NeedRefreshEntityData()
        FamilyView.BeginUpdate()
        Try
            Manufacturers.Reload()
            CommodityCategories.Reload()
            VatCodes.Reload()
            Departments.Reload()
            Suppliers.Reload()
            Seasons.Reload()
            Families.Reload()
            SizeSystems.Reload()
        Finally
            FamilyView.EndUpdate()
        End Try
    End Sub

    ''' <summary>
    ''' Fires once a grid row edit is committed: stamps and saves the family, then offers to push
    ''' codes and descriptions to its articles when syncing is enabled.
    ''' </summary>
    Private Sub View_RowsUpdated(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles FamilyView.RowUpdated
        Dim fam As famiglia = CType(e.Row, famiglia)
        fam.dataUltimaModifica = Now
        fam.Save()
        If fam.sincronizzaArticoli Then
            If DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358999872), ResourceStringResolver.GetString(358999687), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                FamilyPublisher.CopyFamilyToArticles(fam)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Keeps the two prices consistent; the edited column is identified by the focused column's
    ''' name, and VAT-inclusive price equals net price plus the VAT code's percentage.
    ''' </summary>
    Private Sub FamigliaView_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles FamilyView.CellValueChanged
        Dim fam As famiglia = ViewHelpers.GetFocusedRow(Of famiglia)(FamilyView)
        Dim nomeColonna As String = FamilyView.FocusedColumn.Name
        ' Net price edited: the gross price is recalculated from it; without a VAT code nothing is
        ' recalculated and the user is warned.
        If nomeColonna = NetPriceColumn.Name Then
            If fam IsNot Nothing Then
                Dim cv As codiciIVA = fam.idCodiceIVA
                If cv Is Nothing Then
                    DevExpress.XtraEditors.XtraMessageBox.Show("Non é stato selezionato alcun codice IVA corretto.", ResourceStringResolver.GetString(358720189), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If
                fam.listinoVenditaIvato = PriceMath.AddVatRounded(fam.listinoVendita, fam.idCodiceIVA.Percentuale)
            End If
        ElseIf nomeColonna = GrossPriceColumn.Name Then
            ' Gross price edited: the net price is derived back by removing VAT, and the change is
            ' stamped and saved.
            Dim cv As codiciIVA = fam.idCodiceIVA
            If cv Is Nothing Then
                DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358720257), ResourceStringResolver.GetString(358720189), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            Try
                fam.listinoVendita = PriceMath.RemoveVat(fam.listinoVenditaIvato, cv.Percentuale)
                fam.dataUltimaModifica = Now
                fam.Save()
            Catch ex As Exception
                DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358720154), ResourceStringResolver.GetString(358640676), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        ElseIf nomeColonna = VatColumn.Name Then
            ' VAT code changed: the answer chooses which price stays fixed; Yes keeps the net
            ' price and recomputes the gross, No keeps the gross and recomputes the net.
            If fam.idCodiceIVA IsNot Nothing Then
                If DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358719718), ResourceStringResolver.GetString(358719562), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    fam.listinoVenditaIvato = PriceMath.AddVatRounded(fam.listinoVendita, fam.idCodiceIVA.Percentuale)
                Else
                    fam.listinoVendita = PriceMath.RemoveVat(fam.listinoVenditaIvato, fam.idCodiceIVA.Percentuale)
                End If
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358723485), ResourceStringResolver.GetString(358723548), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            ' Any other column only needs the last-modified stamp and a save.
            fam.dataUltimaModifica = Now
            fam.Save()
        End If
    End Sub

    ''' <summary>
    ''' One-shot handler for closing the column customization form; the layout is written to the
    ''' registry only when the license state is allowed and the clock has not expired.
    ''' </summary>
    Private Sub eval_RestoreUtilsUserMode(ByVal sender As Object, ByVal e As EventArgs)
        ' Unsubscribing first makes the handler run once per customization session, since
        ' ee_CercaScaffale adds it again each time.
        RemoveHandler FamilyView.HideCustomizationForm, AddressOf eval_RestoreUtilsUserMode

        ' A failing license query leaves the state Invalid, so the layout is not saved and the
        ' user is told why.
        Dim pl As LicenseStatus = LicenseStatus.Invalid
        Try
            pl = LicenseService.GetLicenseStatus(20UI, 14UI, True, False)
        Catch
        End Try
        If AppPaths.IsStateAllowed(pl) Then
            If AppPaths.IsClockExpired() Then
                MessageBox.Show(ResourceStringResolver.GetString(358723074), ResourceStringResolver.GetString(358722985), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
        Else
            MessageBox.Show(ResourceStringResolver.GetString(358722944), ResourceStringResolver.GetString(358722985), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        FamilyView.SaveLayoutToRegistry(AppPaths.BuildTitle(_layoutKey))
    End Sub

    ''' <summary>
    ''' Opens column customization and hooks its closing, so the layout is saved when the user
    ''' finishes.
    ''' </summary>
    Private Sub ee_CercaScaffale() Handles TopPanel.FlyoutCancelled
        FamilyView.ShowCustomization()
        AddHandler FamilyView.HideCustomizationForm, AddressOf eval_RestoreUtilsUserMode
    End Sub

    Private Sub ee_ReadOnlySet(ByVal isReadOnly As Boolean) Handles TopPanel.CheckedChanged
        FamilyView.OptionsBehavior.ReadOnly = isReadOnly
    End Sub

    ''' <summary>
    ''' Creates a family, edits it through ArticleWebEditor with SaveEntity as the save callback,
    ''' and on OK attaches the images, web categories, fixed attributes and gallery images the
    ''' editor collected.
    ''' </summary>
    Private Sub ee_NuovaFamiglia() Handles TopPanel.FirstButtonClicked
        Dim f As New famiglia(GetDataSession())
        ' An empty gid makes SaveEntity treat the record as an insert and assign its identity and
        ' creation date.
        f.gid = Guid.Empty

        Dim fr As New ArticleWebEditor(f, AddressOf SaveEntity)

        Try
            If fr.ShowDialog = DialogResult.OK Then
                Families.Add(f)
                associaImagini(f, fr.GetPendingImagePaths())
                associaCategorieWeb(f, fr.GetAddedCategoryIds())
                associaCampiNonVariabili(f, fr.GetWebAttributes())
                associaTagli(f, fr.GetCategoryItems())

                ' Non-short-circuit Or queries all four change flags; if any is set, the lookup
                ' collections are reloaded from a cleared identity map.
                If fr.MerceologicalChanged() Or fr.ProducerChanged() Or fr.SupplierChanged() Or fr.SystemChanged() Then
                    GetDataSession().DropIdentityMap()
                    NeedRefreshEntityData()
                End If

            End If
        Finally
            fr.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Each path is stored via ArticleWebEditor.SaveImage and blank results are skipped; each
    ''' stored name overwrites imgFileName, so with three paths where the second fails, the family
    ''' keeps the third name.
    ''' </summary>
    Private Sub associaImagini(ByVal f As famiglia, ByVal elencoImgFLN As List(Of String))
        If elencoImgFLN.Count < 1 Then Exit Sub
        Dim imgFLN As String
        For Each flName In elencoImgFLN
            imgFLN = ArticleWebEditor.SaveImage(flName, f)
            If Not String.IsNullOrWhiteSpace(imgFLN) Then
                f.imgFileName = imgFLN
                f.Save()
            End If
        Next flName
    End Sub

    ''' <summary>
    ''' Links the family to each web category id; ids with no matching categoriaWeb in the family's
    ''' session are skipped.
    ''' </summary>
    Private Sub associaCategorieWeb(ByVal f As famiglia, ByVal lsIds As List(Of Guid))
        Dim uow = f.Session
        Dim iVen As famigliaCategorieWeb
        Dim iCat As categoriaWeb
        For Each ic In lsIds
            iCat = uow.GetObjectByKey(Of categoriaWeb)(ic)
            If iCat IsNot Nothing Then
                ' A link row is created only when none exists for the pair, so a list such as [A,
                ' A] or an existing link never produces duplicate rows.
                iVen = uow.FindObject(Of famigliaCategorieWeb)(CriteriaOperator.Parse("famiglia=? and categoriaWeb=?", f, iCat))
                If iVen Is Nothing Then
                    iVen = New famigliaCategorieWeb(uow)
                    iVen.famiglia = f
                    iVen.categoriaWeb = iCat
                    iVen.Save()
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Replaces the whole fixed-attribute set with the JSON of the given list; errors are reported
    ''' in a dialog and not rethrown.
    ''' </summary>
    Private Sub associaCampiNonVariabili(ByVal f As famiglia, ByVal arg As List(Of clsWebAttributiNonVariabili))
        Try
            f.attributiNonVariabili = JsonConvert.SerializeObject(arg)
            f.Save()
        Catch ex As Exception
            Dim reporter As New ErrorReporter("Errore imprevisto salvataggio attributi non variabili", ex, ResourceStringResolver.GetString(358999781))
            reporter.ShowErrorDialog(True)
        End Try
    End Sub

    ''' <summary>
    ''' Each triple gives the image file path in its first value and alt text in its third; images
    ''' are deduplicated by a hash of their bytes before being attached to the family.
    ''' </summary>
    Private Sub associaTagli(ByVal f As famiglia, ByVal lsDtm As List(Of StringTriple))
        If lsDtm Is Nothing OrElse lsDtm.Count <= 0 Then Exit Sub
        Dim imgFLN As String
        Dim imgRaw As Image
        For Each dtm In lsDtm
            imgRaw = Image.FromFile(dtm.GetFirstValue())
            imgFLN = CryptoHelper.ComputeBytesHash(DateFormatter.ImageToBytes(imgRaw))
            ' An existing record with the same hash is reused, so picking the same picture twice
            ' creates one immaginiArticolo and passes it to AddFamilyImage twice.
            Dim dbI As immaginiArticolo = f.Session.FindObject(Of immaginiArticolo)(CriteriaOperator.Parse("hash=?", imgFLN))
            If dbI Is Nothing Then
                dbI = New immaginiArticolo(f.Session)
                dbI.gid = Guid.NewGuid
                dbI.dataCreazione = Now
                dbI.dataUltimaModifica = Now
                dbI.flName = dtm.GetFirstValue()
                dbI.immagine = imgRaw
                dbI.hash = imgFLN
                dbI.alt = dtm.GetThirdValue()
                dbI.Save()
            Else
                ' The freshly loaded image is not kept when an existing record is reused, so it is
                ' disposed here; otherwise the new record holds it.
                imgRaw.Dispose()
            End If
            FamilyPublisher.AddFamilyImage(f, dbI)
        Next
    End Sub

    ''' <summary>
    ''' Removes the stored image files for each given image id; a Nothing list does nothing.
    ''' </summary>
    Private Sub rimuoviImmaginiLegate(ByVal idFoto As List(Of Guid))
        If idFoto Is Nothing Then Exit Sub
        For Each ifoto In idFoto
            ArticleEditForm.DeleteImageFilesFor(ifoto)
        Next
    End Sub

    ''' <summary>
    ''' Edits the focused family inside a nested unit of work, so changes reach the grid's session
    ''' only when SaveEntity commits them.
    ''' </summary>
    Private Sub ee_ModificaFamiglia() Handles TopPanel.ThirdButtonClicked
        Dim ca As famiglia = ViewHelpers.GetFocusedRow(Of famiglia)(FamilyView)
        ' The focused row is read before CloseEditor posts any pending in-cell value.
        FamilyView.CloseEditor()
        If ca Is Nothing Then
            DevExpress.XtraEditors.XtraMessageBox.Show("Non è stata selezionata alcuna famiglia.", "Nessuna selezione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' The family is fetched again by gid inside the nested unit of work, so the editor works
        ' on a copy isolated from the grid's instance.
        rUnitOfWork = Me.Families.Session.BeginNestedUnitOfWork
        Dim ioca As famiglia = rUnitOfWork.GetObjectByKey(Of famiglia)(ca.gid)

        Dim da As New ArticleWebEditor(ioca, AddressOf SaveEntity)
        Try
            'Mostriamo il risultato
            If da.ShowDialog = DialogResult.OK Then
                Try
                    Families.Reload()
                Catch ex As Exception
                    Dim reporter As New ErrorReporter("Impossibile ricaricare i dati. Provare ad accedere nuovamente al prodotto.", ex, ResourceStringResolver.GetString(358634157))
                    reporter.ShowErrorDialog(True)
                End Try
                ' Reloading the grid's instance picks up the committed changes before the fixed
                ' attributes are written to it.
                ca.Reload()
                associaCampiNonVariabili(ca, da.GetWebAttributes())
            Else
                ' A successful save has already released the unit of work and set it to Nothing;
                ' otherwise the uncommitted edits are rolled back here.
                If rUnitOfWork IsNot Nothing Then
                    rUnitOfWork.RollbackTransaction()
                    rUnitOfWork.Dispose()
                    rUnitOfWork = Nothing
                End If
            End If
        Finally
            da.Dispose()
            da = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the focused family after confirmation; families that still have articles are
    ''' refused.
    ''' </summary>
    Private Sub ee_ElimininaFamiglia() Handles TopPanel.FourthButtonClicked
        Dim ca As famiglia = ViewHelpers.GetFocusedRow(Of famiglia)(FamilyView)
        If ca Is Nothing Then Exit Sub

        If ca.articoli.Count > 0 Then
            DevExpress.XtraEditors.XtraMessageBox.Show("Non è possibile eliminare una famiglia di prodotti associata ad articoli.", ResourceStringResolver.GetString(358999454), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        If MessageBox.Show(String.Format("Confermi di voler eliminare la seguente Famiglia di Prodotti {0}? Tutti i dati relativi andranno persi.", ca.descrizione), "Eliminazione Famiglia Prodotto", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            Try
                ' Deleting, removing from the collection and reloading run in one Try, so a
                ' failure at any step is reported and the remaining steps are skipped.
                ca.Delete()
                Families.Remove(ca)
                Families.Reload()
            Catch ex As Exception
                Dim reporter As New ErrorReporter("Impossibile eliminare la famiglia. Si è verificato un errore.", ex, ResourceStringResolver.GetString(358634157))
                reporter.ShowErrorDialog(True)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Opens a filter dialog seeded with the grid's current filter; the new filter is applied only
    ''' after a fresh license check passes.
    ''' </summary>
    Private Sub ee_CampiPersonalizzati() Handles TopPanel.FlyoutConfirmed
        Dim fr As New FilterDialog
        Try
            fr.SetGridControl(FamilyGrid)
            fr.GetFilterControl().FilterCriteria = FamilyView.ActiveFilterCriteria
            If fr.ShowDialog(Startup.GetMainForm()) = DialogResult.OK Then
                ' A failing license query leaves Invalid, so the filter is not applied; Exit Sub
                ' inside the Try still runs Finally, which disposes the dialog.
                Dim pl As LicenseStatus = LicenseStatus.Invalid
                Try
                    pl = LicenseService.GetLicenseStatus(20UI, 14UI, True, False)
                Catch
                End Try
                If AppPaths.IsStateAllowed(pl) Then
                    If AppPaths.IsClockExpired() Then
                        MessageBox.Show(ResourceStringResolver.GetString(358732892), ResourceStringResolver.GetString(358722985), MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Exit Sub
                    End If
                Else
                    MessageBox.Show(ResourceStringResolver.GetString(358732673), ResourceStringResolver.GetString(358722985), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If

                FamilyView.ActiveFilterCriteria = fr.GetFilterControl().FilterCriteria
            End If
            If xpc_filtroTaglia IsNot Nothing Then
                xpc_filtroTaglia.Dispose()
                xpc_filtroTaglia = Nothing
            End If
        Finally
            fr.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Turns typed text from the cost and price editors into a Decimal, swapping a foreign currency
    ''' symbol for the current one first.
    ''' </summary>
    Private Sub ee_ConvertEditValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ConvertEditValueEventArgs) Handles CostEdit.ParseEditValue, NetPriceEdit.ParseEditValue, GrossPriceEdit.ParseEditValue
        If e.Value Is Nothing Or e.Value Is DBNull.Value Then Exit Sub

        Dim nvet As String = e.Value.ToString()
        ' Only text lacking the current symbol is changed; with current symbol "€", an input of
        ' "$12" becomes "€12" and then parses to 12.
        If Not nvet.Contains(AppPaths.GetCurrencySeparator()) Then
            If AppPaths.GetCurrencySeparator() = "€" Then
                nvet = nvet.Replace("$", AppPaths.GetCurrencySeparator())
            Else
                nvet = nvet.Replace("€", AppPaths.GetCurrencySeparator())
            End If
        End If
        ' NumberStyles.Currency accepts the currency symbol and grouping of the current culture;
        ' Handled stops the editor from parsing the value again.
        e.Value = Decimal.Parse(nvet, Globalization.NumberStyles.Currency)
        e.Handled = True
    End Sub

    ''' <summary>
    ''' When the net price or VAT editor changes, the gross price is recomputed from the net price
    ''' and the row is stamped and saved; without a VAT code only a warning is shown.
    ''' </summary>
    Private Sub eval_prezzoOutGrid(ByVal sender As Object, ByVal e As EventArgs) Handles NetPriceEdit.EditValueChanged, VatLookup.EditValueChanged
        Dim ca As famiglia = ViewHelpers.GetFocusedRow(Of famiglia)(FamilyView)
        Dim cv As codiciIVA = ca.idCodiceIVA
        If cv Is Nothing Then
            DevExpress.XtraEditors.XtraMessageBox.Show("Non é stato selezionato alcun codice IVA corretto.", ResourceStringResolver.GetString(358720189), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        ca.listinoVenditaIvato = PriceMath.AddVatRounded(ca.listinoVendita, cv.Percentuale)
        ca.dataUltimaModifica = Now
        ca.Save()
    End Sub

    ''' <summary>
    ''' When the size column's lookup editor opens, its list is limited to sizes whose sistema
    ''' matches the focused article's tgSistema.
    ''' </summary>
    Private Sub eval_AggiornamentoSceltaDetail(ByVal sender As Object, ByVal e As EventArgs) Handles FamilyView.ShownEditor
        Dim articoli As GridView
        articoli = CType(sender, GridView)
        If articoli.FocusedColumn.FieldName = "taglia" Then
            If TypeOf articoli.ActiveEditor Is DevExpress.XtraEditors.LookUpEdit Then
                Dim lookup = CType(articoli.ActiveEditor, DevExpress.XtraEditors.LookUpEdit)
                Dim lFamigli As articolo = ViewHelpers.GetFocusedRow(Of articolo)(articoli)
                Dim sorgenteCorrente = CType(lookup.Properties.DataSource, DevExpress.Xpo.XPCollection)

                'condizioni per filtro Tg

                'costruzione xpo 
                Dim xpcPrecedente As XPCollection(Of taglia) = xpc_filtroGradoTaglia
                ' A new collection is built on every editor opening, so the filter always follows
                ' the article focused at that moment.
                xpc_filtroGradoTaglia = New DevExpress.Xpo.XPCollection(Of taglia)(GetDataSession())

                xpc_filtroGradoTaglia.Criteria = CriteriaOperator.Parse("sistema=?", lFamigli.tgSistema)

                'assegnazione
                lookup.Properties.DataSource = xpc_filtroGradoTaglia
                ' The old collection is disposed only after the lookup points to the new one, so
                ' the editor never holds a disposed source.
                If xpcPrecedente IsNot Nothing Then xpcPrecedente.Dispose()

            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the variant form for the article focused in ArticleView and reloads all collections if
    ''' it returns OK.
    ''' </summary>
    Private Sub ee_VaiAlProdotto() Handles TopPanel.FifthButtonClicked
        Dim fo As New ArticleVariantForm(ViewHelpers.GetFocusedRow(Of articolo)(ArticleView))
        Try
            ' With no article the variant form says so and closes itself, so it is not shown.
            If Not fo.IsDisposed AndAlso fo.ShowDialog(Startup.GetMainForm()) = DialogResult.OK Then
                GetDataSession().DropIdentityMap()
                NeedRefreshEntityData()
            End If
        Finally
            fo.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Preview runs only when printing support is available to the grid control.
    ''' </summary>
    Private Sub ee_AnteprimaDiStampa() Handles TopPanel.FlyoutReset
        If FamilyGrid.IsPrintingAvailable Then
            FamilyGrid.ShowRibbonPrintPreview()
        End If
    End Sub

    ''' <summary>
    ''' One-shot tick started by onActivate; disabling the timer first makes it run once per
    ''' activation.
    ''' </summary>
    Private Sub ee_RefreshData(ByVal sender As Object, ByVal e As EventArgs) Handles RefreshTimer.Tick
        RefreshTimer.Enabled = False
        ' Switching ReadOnly off and back on leaves the view read-only until
        ' TopPanel.CheckedChanged sets it again.
        FamilyView.OptionsBehavior.ReadOnly = False
        FamilyView.OptionsBehavior.ReadOnly = True
    End Sub

    ''' <summary>
    ''' Publishes the focused family's product sheet while showing the log window; a failure sends
    ''' an error report and writes an error log entry.
    ''' </summary>
    Private Sub eval_SchedaProdotto() Handles TopPanel.SixthButtonClicked
        Dim ar As famiglia = ViewHelpers.GetFocusedRow(Of famiglia)(FamilyView)
        If ar Is Nothing Then
            DevExpress.XtraEditors.XtraMessageBox.Show("Seleziona una famiglia.", ResourceStringResolver.GetString(358731920), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Startup.ShowLogWindow()
        Try
            FamilyPublisher.PublishFamily(ar, False, True)
        Catch ex As Exception
            Dim reporter As New ErrorReporter("Errore durante l'apertura della scheda prodotto", ex, ResourceStringResolver.GetString(358731988))
            reporter.SendReport()
            Startup.WriteLogWithResult("ss", clsWLog.LogLevel.tzu_Errore)
        End Try
        ' This closing log entry is written whether or not publishing failed.
        Startup.WriteLogWithResult("rt", clsWLog.LogLevel.tzu_Blu)
    End Sub

#End Region

End Class
