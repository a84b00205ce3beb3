' Manages an article's side data inside the edit form: price-list rows, barcodes, the main
' picture, gallery images and web categories. Most handlers branch on whether _article.gid is
' Guid.Empty. When it is, changes are kept only in form-level lists (_pendingImageFiles,
' _itemRecords, _addedCategoryGuids) and in-memory collections. Otherwise objects are created,
' saved or deleted in DataSession straight away. The shared helpers handle files on disk:
' SaveArticleImage writes an original and a resized copy under one name that DeleteImageFile later
' removes, while SaveImageFile and DeleteImageFilesFor handle gallery files named by image gid.
' Barcode entry runs from AddBarcode into BarcodeEditForm, which is handed SaveBarcode as a
' delegate, and the getters expose the lists that AddBarcode and DeleteBarcode maintain.
Imports System.ComponentModel

Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraBars.Ribbon

Imports DevExpress.Xpo

Imports CALTEVEX.COM.dati

Partial Public NotInheritable Class ArticleEditForm
    Inherits ToolbarForm

    ' contiene percorsi identici a quelli contenuti in "_article.tImg"
    ' (alla base del popolamento dell'oggetto img della form, soprattutto per la gestione del drag & drop del file idem)
    ' contiene path di immagine per gallery
    ' quando lancio in fast e non ho il salvataggio a disposizione (non ho il guid dell'articolo quindi non salvo immagine e non creo relazioni)
    ' utile anche per creare comunque immagine su gallery
    ' contiene Guid di immagini da rimuovere quando articolo non nuovo

    Private Sub DeletePriceListRow(ByVal sender As Object, ByVal e As EventArgs)
        ' A Nothing result from GetFocusedRow is treated as no selection, and the handler stops
        ' with a warning before asking for confirmation.
        Dim priceRow As listinoArticolo = ViewHelpers.GetFocusedRow(Of listinoArticolo)(ItemsGridView)

        If priceRow Is Nothing Then
            XtraMessageBox.Show("Nessun codice a barre selezionato", "codici a barre - Rimuovi", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return
        End If

        If XtraMessageBox.Show("Desideri rimuovere il codice a barre selezionato ?", "codici a barre - Rimuovi", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then Return

        ' The row is taken out of Lookups before it is deleted, and Reload then refreshes Lookups
        ' so the removed row no longer appears.
        Lookups.Remove(priceRow)
        priceRow.Delete()
        Lookups.Reload()
    End Sub

    Private Sub AddBarcode(ByVal sender As Object, ByVal e As EventArgs)
        ' Barcodes can be added here only for an article that already has a gid; for a new article
        ' the handler does nothing and shows no message.
        If Not _article Is Nothing AndAlso Not _article.gid = Guid.Empty Then
            ' Two different limits apply. With _hasChanges set, the 200-entry cap on GetContacts
            ' is enforced only when AppPaths.IsClockExpired returns True. Without changes, the cap
            ' always applies: for example, 200 existing entries shows the message and returns.
            If _hasChanges Then
                If AppPaths.IsClockExpired() AndAlso GetContacts.Count >= 200 Then
                    MessageBox.Show("Attenzione, sono serviti tutti i codici a barre disponibili per stamparne ulteriori é necessario chiedere un aggiornamento del programma negozio facile", "anteprima di stampa delle etichette", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return
                End If
            Else
                If GetContacts.Count >= 200 Then
                    MessageBox.Show("Attenzione, puoi inserire fino a 200 codici a barre diversi per ogni articolo di questo tipo", "codici a barre", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return
                End If
            End If

            ' The barcode is created in DataSession and linked to _article before the dialog
            ' opens, because SaveBarcode needs barcode.idArticolo to decide whether it can save.
            Dim barcode As New CodiciABarre(DataSession)
            barcode.idArticolo = _article

            Using barcodeForm As New BarcodeEditForm(barcode, AddressOf SaveBarcode)
                If barcodeForm.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                    ' Only a non-blank code confirmed with OK is added to BarcodeCollection and
                    ' _barcodeList. A blank code leaves the object created at the top of this
                    ' method outside both lists.
                    If Not String.IsNullOrWhiteSpace(barcode.codiceABarre) Then
                        BarcodeCollection.Add(barcode)
                        _barcodeList.Add(barcode.codiceABarre)
                    End If
                End If
            End Using
        End If
    End Sub

    Private Sub SaveBarcode(ByRef barcode As CodiciABarre, ByRef accepted As Boolean)
        ' The ByRef flag reports the outcome back to the dialog; it stays False on every path
        ' except the successful commit.
        accepted = False
        ' A missing barcode shows an error dialog to the user. A missing session, checked next,
        ' only sends a report silently; both return with accepted False.
        If barcode Is Nothing Then
            Dim reporter As New ErrorReporter("eccezione in salvataggio codici a barre", Nothing, "oggetto codice a barre non valido")
            reporter.SetDetails(New StackTrace(True).ToString)
            reporter.ShowErrorDialog(True)
            Return
        End If

        If DataSession Is Nothing Then
            Dim reporter As New ErrorReporter("eccezione in gestione salvataggio sessione non opportunamente impostata", Nothing, "sessione non opportunamente impostata per la gestione dei dati")
            reporter.SetDetails(New StackTrace(True).ToString)
            reporter.SendReport()
            Return
        End If

        ' The uniqueness check matches the exact code across the session before any unit of work
        ' starts. On a match the message names the owning article's code and description when
        ' idArticolo is set, and nothing is saved.
        Dim existing As CodiciABarre = DataSession.FindObject(Of CodiciABarre)(DevExpress.Data.Filtering.CriteriaOperator.Parse("[codiceABarre] = ?", barcode.codiceABarre))
        If Not existing Is Nothing Then
            Dim message As String = "Attenzione, codice a barre già inserito"
            If Not existing.idArticolo Is Nothing Then
                message = String.Format("Attenzione, codice a barre già inserito per l'articolo: [{0}] - {1}", existing.idArticolo.idArticolo, existing.idArticolo.descrizione)
            End If
            XtraMessageBox.Show(message, "codice a barre non univoco", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return
        End If

        ' The nested unit of work lets the cancel and failure paths roll back. The Finally block
        ' disposes it on every exit, including the early Returns inside the Try.
        Dim nestedUow As NestedUnitOfWork = DataSession.BeginNestedUnitOfWork
        Try
            If Not barcode.idArticolo Is Nothing Then

                Try
                    ' When the parser reports an entry, an ArticleForm dialog is shown. Cancel
                    ' rolls back and returns with accepted False; any other result replaces the
                    ' code with codeParser.ExtractValue before the save.
                    Dim codeParser As New PriceTagCodeParser(barcode.codiceABarre)
                    If codeParser.HasEntry Then

                        Using articleForm As New ArticleForm(barcode.codiceABarre, barcode.idArticolo)
                            articleForm.SetCode(barcode.idArticolo.idArticolo)
                            articleForm.SetImagePath(barcode.idArticolo.descrizione)

                            Select Case articleForm.ShowDialog(Me)
                                Case Windows.Forms.DialogResult.Cancel
                                    nestedUow.RollbackTransaction()
                                    Return

                                Case Else
                                    barcode.codiceABarre = codeParser.ExtractValue
                            End Select
                        End Using
                    End If

                Catch ex As Exception
                    ' Any exception raised while parsing or while the dialog is open rolls back
                    ' and returns before barcode.Save is reached.
                    Dim reporter As New ErrorReporter("", ex, "eccezione in costruzione dati per generazione resource in formato jpg")
                    reporter.ShowErrorDialog(True)
                    nestedUow.RollbackTransaction()
                    Return
                End Try

                ' Save and CommitChanges run only when the article link is set and the parser
                ' block finished without returning; accepted becomes True only after the commit
                ' succeeds.
                barcode.Save()

                nestedUow.CommitChanges()
                accepted = True

            Else
                XtraMessageBox.Show("errore imprevisto, impossibile stabilire a quale prodotto associare il codice a barre inserito.", "prodotto non impostato", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Catch ex As DevExpress.Xpo.DB.Exceptions.ConstraintViolationException
            ' A constraint violation raised by the data layer while saving is reported as an
            ' already-used code, and accepted stays False.
            XtraMessageBox.Show("selezionare un codice differente. questo risulta già associato ad un articolo", "attenzione", MessageBoxButtons.OK, MessageBoxIcon.Error)

        Catch ex As Exception
            ' accepted is set to False again here so that any failure after the flag could change
            ' still reports refusal to the caller.
            accepted = False
            Dim reporter As New ErrorReporter("", ex, "eccezione in gestione salvataggio dati")
            reporter.ShowErrorDialog(True)

        Finally
            If Not nestedUow Is Nothing Then nestedUow.Dispose()
        End Try
    End Sub

    Friend Function GetBarcodes() As List(Of String)
        ' Returns the form's own list instance, so changes the caller makes to it are seen by
        ' AddBarcode and DeleteBarcode.
        Return _barcodeList
    End Function

    Friend Function GetDeletedBarcodeOids() As List(Of Integer)
        ' Also the live list: it collects the Oid of each barcode removed through DeleteBarcode so
        ' the caller can act on the removals.
        Return _deletedBarcodeOids
    End Function

    Private Sub DeleteBarcode(ByVal sender As Object, ByVal e As EventArgs)
        ' Nothing focused, or a declined confirmation, leaves every collection unchanged.
        Dim barcode As CodiciABarre = ViewHelpers.GetFocusedRow(Of CodiciABarre)(BarcodesGridView)

        If Not barcode Is Nothing Then
            If XtraMessageBox.Show("Confermi la rimozione del codice a barre selezionato ?", "rimuovi codice a barre", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                ' Only the first matching code string is removed from _barcodeList, which matches
                ' AddBarcode adding one entry per accepted code.
                If _barcodeList.Contains(barcode.codiceABarre) Then _barcodeList.Remove(barcode.codiceABarre)

                barcode.Delete()
                GetContacts.Remove(barcode)
                ' The Oid is read after Delete and recorded so the caller can see which persisted
                ' barcodes went away.
                _deletedBarcodeOids.Add(barcode.Oid)
            End If
        End If
    End Sub

    Private Sub UpdateReadOnlyState(ByVal sender As Object, ByVal e As EventArgs)
        ' The icon and the read-only state of ItemsGridView are switched together from the same
        ' Checked value, so they always agree.
        bVisualizzaSoloCodici.Image = If(bVisualizzaSoloCodici.Checked, ImageResources.visualizzazioneBloccata_16, ImageResources.visualizzazioneNormale_16)
        ItemsGridView.OptionsBehavior.ReadOnly = bVisualizzaSoloCodici.Checked
    End Sub

    Private Sub ConvertImageEditValue(ByVal sender As Object, ByVal e As ConvertEditValueEventArgs)
        ViewHelpers.ParseCurrencyEdit(e)
    End Sub

    Private Sub BrowseImageFile(ByVal sender As Object, ByVal e As EventArgs)
        Using dialog As New OpenFileDialog
            ' The filter string comes from ViewHelpers.GetLabelText, and CheckFileExists makes the
            ' dialog refuse paths that do not exist.
            dialog.Filter = ViewHelpers.GetLabelText
            dialog.CheckFileExists = True

            If dialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                ' tImg always receives a bitmap resized to the thumbnail height. A new article
                ' only queues the source path and previews the original. An existing article saves
                ' the files at once, stores the returned name in imgFileName and previews the
                ' resized copy in the app folder.
                _article.tImg = ImageHelper.LoadResizedBitmap(dialog.FileName, ImageHelper.GetThumbnailHeight)
                If _article.gid = Guid.Empty Then
                    _pendingImageFiles.Add(dialog.FileName)
                    ImagePictureBox.LoadAsync(dialog.FileName)
                Else
                    Dim savedFileName As String = SaveArticleImage(dialog.FileName, _article)
                    _article.imgFileName = savedFileName
                    ImagePictureBox.LoadAsync(System.IO.Path.Combine(ImageHelper.GetAppFolder, savedFileName))
                End If
            End If
        End Using
    End Sub

    ' in cartella "resources" inserisco le immagini cosí come mi provengono
    ' in cartella "icone" inserisco le immagini ridimensionate a dimensione ridotta
    Friend Shared Function SaveArticleImage(ByVal sourcePath As String, ByVal article As articolo) As String
        ' Without an article code no files are written: an error dialog is shown and String.Empty
        ' is returned, which BrowseImageFile then stores as imgFileName.
        If String.IsNullOrWhiteSpace(article.idArticolo) Then
            Dim reporter As New ErrorReporter("eccezione in salvataggio immagine articolo", Nothing, "codice articolo non valido per il salvataggio delle immagini")
            reporter.ShowErrorDialog(True)
            Return String.Empty
        End If


        ' For example, article code A12 and source C:\img\foto.png give the name A12_ARTfoto.png.
        ' That name is used for both the data-folder original and the app-folder resized copy, and
        ' it is what DeleteImageFile expects.
        Dim fileName As String = String.Format("{0}_ART{1}", article.idArticolo, System.IO.Path.GetFileName(sourcePath))
        Dim rFullPath As String = System.IO.Path.Combine(ImageHelper.GetDataFolder, fileName)

        Dim iFullPath As String = System.IO.Path.Combine(ImageHelper.GetAppFolder, fileName)

        ' The article's previous files are removed first. When the old name equals the new one,
        ' the overwriting copies below recreate them.
        If Not String.IsNullOrWhiteSpace(article.imgFileName) Then DeleteImageFile(article.imgFileName)

        ' copio immagine originale in cartella img/resources
        ' (immagini di grande dimensioni, memorizzo qua il file, senza copia su database)
        FileUtilities.CopyFileCreatingDirectory(sourcePath, rFullPath, True)

        ' porto immagine in dimensioni minori, per visualizzazione "lista articoli"
        Using resized As Bitmap = ImageHelper.LoadResizedBitmap(sourcePath, ImageHelper.GetThumbnailWidth)
            ' GetTempFileName supplies a unique temporary path. The resized bitmap is written
            ' there in the format chosen from the source file, then copied to the app folder, and
            ' the temporary file is deleted.
            Dim eTmp As String = System.IO.Path.GetTempFileName

            ' per risolvere problema dpi differenti esporto su file temporaneo e converto nuovamente
            ' avendo cura di utilizzare la stessa estensione dell'immagine originale
            Dim format As System.Drawing.Imaging.ImageFormat = Drawing.Imaging.ImageFormat.Jpeg
            ' The Jpeg default is replaced by the format that ImageHelper.GetImageFormat returns
            ' for the source path.
            format = ImageHelper.GetImageFormat(sourcePath)

            Dim rawFmt As System.Drawing.Imaging.ImageFormat = resized.RawFormat
            ' salvo all'interno di un file temporaneo
            resized.Save(eTmp, format)

            FileUtilities.CopyFileCreatingDirectory(eTmp, iFullPath, True)
            System.IO.File.Delete(eTmp)
        End Using

        ' restituisco il file name
        Return fileName
    End Function

    Friend Shared Function SaveImageFile(ByVal sourcePath As String, ByVal image As immaginiArticolo) As String
        ' The export copy is named by the image gid plus the source extension, for example the gid
        ' followed by .png. Only the bare file name is returned and stored in flName.
        Dim eFullPath As String = System.IO.Path.Combine(ImageHelper.GetExportFolder, image.gid.ToString & System.IO.Path.GetExtension(sourcePath))
        FileUtilities.CopyFileCreatingDirectory(sourcePath, eFullPath, True)
        Return System.IO.Path.GetFileName(eFullPath)
    End Function

    Friend Shared Sub DeleteImageFilesFor(ByVal imageGid As Guid)
        ' Searches the export folder for files whose names start with the gid. Only a single match
        ' is sent to the recycle bin; zero or several matches leave every file in place.
        Dim eFullPath As String() = System.IO.Directory.GetFiles(ImageHelper.GetExportFolder, imageGid.ToString & "*")
        ' se trovo un solo risultato, recupero path e lo elimino
        If eFullPath.Count = 1 Then
            AppStartupHelpers.GetMainForm.FileSystem.DeleteFile(eFullPath(0), Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin)
        End If
    End Sub

    ' elimina immagine (dato il nome del file delle stesse)
    ' per ora non sono previsti eccezioni (errore in eliminazione immagine non è bloccante)
    Friend Shared Sub DeleteImageFile(ByVal fileName As String)
        ' A blank name returns at once. Each of the two files is deleted independently, and a
        ' failure is only reported through SendReport, so an error on the original does not stop
        ' removal of the resized copy.
        If String.IsNullOrWhiteSpace(fileName) Then Return

        Dim imagePath, iconPath As String

        imagePath = System.IO.Path.Combine(ImageHelper.GetDataFolder, fileName)
        iconPath = System.IO.Path.Combine(ImageHelper.GetAppFolder, fileName)

        If IO.File.Exists(imagePath) Then
            Try
                IO.File.Delete(imagePath)

            Catch ex As Exception
                Dim reporter As New ErrorReporter("", ex, "eccezione in eliminazione immagine")
                reporter.SendReport()
            End Try
        End If

        If IO.File.Exists(iconPath) Then
            Try
                IO.File.Delete(iconPath)

            Catch ex As Exception
                Dim reporter As New ErrorReporter("", ex, "eccezione in eliminazione icona")
                reporter.SendReport()
            End Try
        End If
    End Sub

    Private Sub LoadImageGallery()
        If Not String.IsNullOrWhiteSpace(_article.imgFileName) Then
            ' The main picture is shown from the resized copy in the app folder, and only if that
            ' file exists.
            Dim iconPath As String = IO.Path.Combine(ImageHelper.GetAppFolder, _article.imgFileName)

            If IO.File.Exists(iconPath) Then
                ImagePictureBox.LoadAsync(iconPath)
            End If
        End If

        ' caricamento immagini secondarie
        If LicenseManager.HasFeature512() Then
            ' Each linked image becomes an item in gallery group 0, tagged with its gid, which
            ' RemoveImage later uses as the lookup key. Without HasFeature512 only the group
            ' caption changes and no items are added.
            For Each link As articoloImmagine In _article.immagini
                Dim eGalleryItem As GalleryItem = New GalleryItem(link.immagine.immagine, link.immagine.descrizione, String.Empty)
                eGalleryItem.Tag = link.immagine.gid
                GetImageGallery.Gallery.Groups(0).Items.Add(eGalleryItem)
            Next
        Else
            GetImageGallery.Gallery.Groups(0).Caption = "Le immagini addizionali sono visualizzabili solo su computer client"
        End If
    End Sub

    Private Sub ClearImage(ByVal sender As Object, ByVal e As EventArgs)
        ' tImg is cleared in both cases. A new article only drops its queued file paths, while an
        ' existing one deletes its files and ignores any exception; the file name and the preview
        ' are cleared afterwards either way.
        _article.tImg = Nothing

        If _article.gid = Guid.Empty Then
            ' in fast
            _pendingImageFiles.Clear()
        Else
            Try
                ' in lento
                DeleteImageFile(_article.imgFileName)

            Catch
            End Try
        End If

        _article.imgFileName = String.Empty
        ImagePictureBox.Image = Nothing
    End Sub

    Private Sub AddImage(ByVal sender As Object, ByVal e As EventArgs)
        Using selectionForm As New ImageSelectionForm
            If selectionForm.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim selectedImage As Image = selectionForm.GetSelectedImage
                ' The hash of the selected image's bytes is used to find an immaginiArticolo with
                ' the same content, so an identical image is linked again instead of being stored
                ' twice.
                Dim eMd5 As String = CryptoHelper.ComputeBytesHash(DateFormatter.ImageToBytes(selectedImage))

                ' controllo se immagine è già presente nel sistema (in base all'hash)
                Dim articleImage As immaginiArticolo = DataSession.FindObject(Of immaginiArticolo)(DevExpress.Data.Filtering.CriteriaOperator.Parse("[hash] == ?", eMd5))
                ' For a saved article the image is stored or reused and linked at once. For a new
                ' article, path, title and description are queued in _itemRecords and the gallery
                ' item is tagged with the file path instead of a gid.
                If Not _article.gid = Guid.Empty Then
                    If articleImage Is Nothing Then
                        ' inserimento
                        articleImage = New immaginiArticolo(DataSession)
                        ' The gid is set before SaveImageFile runs because the exported file is
                        ' named after it.
                        articleImage.gid = Guid.NewGuid
                        articleImage.dataCreazione = Date.Now
                        articleImage.dataUltimaModifica = Date.Now

                        ' inserisco le informazioni note nell'oggetto appena creato (ho preso i valori dall'apposita form appena chiusa)
                        articleImage.descrizione = selectionForm.GetTitle
                        articleImage.alt = selectionForm.GetDescription
                        articleImage.hash = eMd5
                        articleImage.immagine = ImageHelper.LoadResizedBitmap(selectionForm.GetFilePath, ImageHelper.GetThumbnailWidth)

                        articleImage.flName = SaveImageFile(selectionForm.GetFilePath, articleImage)
                        articleImage.Save()

                        ' salvo relazione
                        ArticleListForm.LinkArticleImage(_article, articleImage)

                        GetImageGallery.Gallery.Groups(0).Items.Add(New GalleryItem(articleImage.immagine, articleImage.descrizione, String.Empty) With {.Tag = articleImage.gid})
                    Else
                        ' immagine di archivio già salvata su db
                        ' salvo relazione
                        If ArticleListForm.LinkArticleImage(_article, articleImage) > 0 Then
                            GetImageGallery.Gallery.Groups(0).Items.Add(New GalleryItem(articleImage.immagine, articleImage.descrizione, String.Empty) With {.Tag = articleImage.gid})
                        End If
                    End If
                Else
                    ' nuovo inserimento (immagine su db viene inserita al salvataggio)
                    _itemRecords.Add(New StringTriple(selectionForm.GetFilePath, selectionForm.GetTitle, selectionForm.GetDescription))
                    GetImageGallery.Gallery.Groups(0).Items.Add(New GalleryItem(selectionForm.GetSelectedImage, selectionForm.GetTitle, String.Empty) With {.Tag = selectionForm.GetFilePath})
                End If
            End If
        End Using
    End Sub

    ' elimina immagine da gallery (rimozione da collection del form considerando differenziazioni per inserimento, modifica e creazione)
    Private Sub RemoveImage(ByVal sender As Object, ByVal e As EventArgs)
        ' The checked item's Tag holds a file path for a new article and a Guid for a saved one,
        ' matching how AddImage and LoadImageGallery tag items; the branches below rely on that.
        Dim checkedItem As GalleryItem = GetImageGallery.Gallery.GetCheckedItem

        If Not checkedItem Is Nothing AndAlso Not checkedItem.Tag Is Nothing Then

            ' istruzioni diverse se articolo nuovo e se quindi gestito in fase di salvataggio, o se articolo già su db
            If _article.gid = Guid.Empty Then
                ' elimino oggetti immagine temporanei (su db non sono ancora presenti)
                For Each record As StringTriple In _itemRecords
                    ' Exit For right after Remove is required, because continuing a For Each over
                    ' a list that has just been changed throws an exception.
                    If record.GetFirstValue = checkedItem.Tag.ToString Then
                        _itemRecords.Remove(record)
                        GetImageGallery.Gallery.Groups(0).Items.Remove(checkedItem)
                        Exit For
                    End If
                Next

            Else
                ' The Tag is cast to Guid to load the image by key, which holds only because saved
                ' articles tag their items with gids.
                Dim articleImage As immaginiArticolo = _article.Session.GetObjectByKey(Of immaginiArticolo)(CType(checkedItem.Tag, Guid))

                If Not articleImage Is Nothing Then
                    If XtraMessageBox.Show("Attenzione, rimuovendo il collegamento immagine, anche l'immagine verra rimossa. Desideri procedere?", "immagine articolo", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Return

                    ' The gid is recorded in _deletedImageGuids, the link is removed and the image
                    ' is deleted. Errors from Save are ignored, and the gallery item is removed
                    ' whether or not the save succeeded.
                    _deletedImageGuids.Add(articleImage.gid)
                    ArticleListForm.UnlinkArticleImage(_article, articleImage)

                    articleImage.Delete()
                    Try
                        articleImage.Save()
                    Catch
                    End Try

                    GetImageGallery.Gallery.Groups(0).Items.Remove(checkedItem)
                End If
            End If
        End If
    End Sub

    Private Sub OpenImageFile()
        If Not String.IsNullOrWhiteSpace(_article.imgFileName) Then
            ' Opens the full-size original in the data folder, not the resized copy, through the
            ' shell's default program. A missing file or a launch failure does nothing.
            Dim imagePath As String = IO.Path.Combine(ImageHelper.GetDataFolder, _article.imgFileName)

            If IO.File.Exists(imagePath) Then
                Try
                    Process.Start(imagePath)
                Catch

                End Try
            End If
        End If
    End Sub

    Private Sub OpenImageFromButton(ByVal sender As Object, ByVal e As EventArgs)
        OpenImageFile()
    End Sub

    Private Sub OpenImageFromLink(ByVal sender As Object, ByVal e As OpenLinkEventArgs)
        OpenImageFile()
    End Sub

    Private Sub ValidateEditorInput(ByVal sender As Object, ByVal e As CancelEventArgs)
        ViewHelpers.ApplyPopupWidth(sender)
    End Sub

    Private Sub ValidateUniqueCode(ByVal sender As Object, ByVal e As CancelEventArgs)
        ' controllo obbligo inserimento di un articolo non più inserito su db

        If Not String.IsNullOrWhiteSpace(NameTextEdit.Text) AndAlso ArticleStock.BarcodeExists(NameTextEdit.Text, DataSession) Then
            ' Setting e.Cancel in a Validating handler keeps focus on the editor until a code not
            ' already in the archive is entered.
            XtraMessageBox.Show("un articolo con codici a barre già inserito non può essere inserito nell'archivio", "codice a barre non univoco", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            e.Cancel = True
        End If
    End Sub

    Private Sub ConvertNameEditValue(ByVal sender As Object, ByVal e As ConvertEditValueEventArgs)
        ViewHelpers.ParseCurrencyEdit(e)
    End Sub

    Private Sub LoadWebCategories()
        ' inserimento dati
        For Each link As articoloCategorieWeb In _article.categorieWeb
            ' One wrapper is added for each existing relation and the grid is bound to
            ' _merchandiseWebTemps. Nothing is cleared first, so each call appends to the entries
            ' already in the list.
            _merchandiseWebTemps.Add(New clsArticoloMerceologicaWebTmp(link.categoriaWeb))
        Next

        GetWebCategoriesGrid.DataSource = _merchandiseWebTemps
        GetWebCategoriesGrid.RefreshDataSource()
    End Sub

    Private Sub AddWebCategory(ByVal sender As Object, ByVal e As EventArgs)
        Using pickerForm As New WebCategoryPickerForm
            If pickerForm.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                ' The picker's selected id is resolved as a key. A Nothing result shows a message
                ' and leaves everything unchanged.
                Dim category As categoriaWeb = DataSession.GetObjectByKey(Of categoriaWeb)(pickerForm.GetSelectedId)

                If category Is Nothing Then
                    XtraMessageBox.Show("Errore nella selezione. selezionare dall'elenco una categoria web", "archivio generale", MessageBoxButtons.OK, MessageBoxIcon.Information)

                Else
                    If Not _article.gid = Guid.Empty Then
                        ' For a saved article an existing relation is reused instead of creating a
                        ' second one. A wrapper is still added to the grid list in either case.
                        Dim relation As articoloCategorieWeb = DataSession.FindObject(Of articoloCategorieWeb)(DevExpress.Data.Filtering.CriteriaOperator.Parse("[articolo] = ? AND [categoriaWeb] = ?", _article, category))
                        If relation Is Nothing Then
                            relation = New articoloCategorieWeb(DataSession)
                            relation.articolo = _article
                            relation.categoriaWeb = category
                            relation.Save()
                        End If

                        _merchandiseWebTemps.Add(New clsArticoloMerceologicaWebTmp(relation.categoriaWeb))
                        GetWebCategoriesGrid.RefreshDataSource()

                    Else
                        ' For a new article only the gid is queued, exposed through
                        ' GetAddedCategoryGuids, and the relation itself is not created here.
                        _addedCategoryGuids.Add(category.gid)
                        _merchandiseWebTemps.Add(New clsArticoloMerceologicaWebTmp(category))
                        GetWebCategoriesGrid.RefreshDataSource()
                    End If
                End If
            End If
        End Using
    End Sub

    Private Sub RemoveWebCategory(ByVal sender As Object, ByVal e As EventArgs)
        Dim selectedCategory As clsArticoloMerceologicaWebTmp = ViewHelpers.GetFocusedRow(Of clsArticoloMerceologicaWebTmp)(GetWebCategoriesView)
        If selectedCategory Is Nothing Then Return

        If _article.gid = Guid.Empty Then
            ' A new article has no relations yet, so removal only touches the queued gid and the
            ' grid list.
            _addedCategoryGuids.Remove(selectedCategory.gid)
            _merchandiseWebTemps.Remove(selectedCategory)
            GetWebCategoriesGrid.RefreshDataSource()
            Return
        End If

        ' For a saved article the relation is looked up by article and category. The grid entry is
        ' removed only when the relation was found and deleted; otherwise a warning is shown and
        ' the entry stays.
        Dim category As categoriaWeb = DataSession.GetObjectByKey(Of categoriaWeb)(selectedCategory.gid)
        Dim eRelazione As articoloCategorieWeb = DataSession.FindObject(Of articoloCategorieWeb)(DevExpress.Data.Filtering.CriteriaOperator.Parse("[articolo] = ? AND [categoriaWeb] = ?", _article, category))

        If Not eRelazione Is Nothing Then
            eRelazione.Delete()
            _merchandiseWebTemps.Remove(selectedCategory)
        Else
            XtraMessageBox.Show("Relazione non trovata, impossibile effettuare la stessa", "impossibile effettuare la rimozione richiesta", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If

        GetWebCategoriesGrid.RefreshDataSource()
    End Sub

    Public Function GetAddedCategoryGuids() As List(Of Guid)
        Return _addedCategoryGuids
    End Function

    Private Sub RecalculateSalePrice(ByVal sender As Object, ByVal e As EventArgs)
        ' Runs only with a positive purchase price and a non-null editor value. For example,
        ' purchase price 10 and value 25 give a percentage of 0.25 and a sale price of 10 + 2.5 =
        ' 12.5.
        If _article.prezzoAcquisto > 0 Then
            If Not ViewHelpers.IsNullOrDbNull(CType(sender, TextEdit).EditValue) Then
                ' calcolo guadagno in percentuale
                Dim percentage As Decimal = Convert.ToDecimal(CType(sender, TextEdit).EditValue) / 100

                ' calcolo ricarico in funzione guadagno percentuale
                _article.listinoVendita = _article.prezzoAcquisto + (_article.prezzoAcquisto * percentage)
                GetSalePriceEdit.EditValue = _article.listinoVendita

                ' VAT is applied after the new net sale price is stored. RefreshPriceFields is
                ' then called with False, so GetMarkupEdit is not rewritten from
                ' _article.ricarico.
                ApplyVatToSalePrice()

                RefreshPriceFields(False)
            End If
        End If
    End Sub

    Private Sub RefreshPriceFields(ByVal updateMarkup As Boolean)
        ' Profit and margin are refreshed only when both prices are positive; otherwise the fields
        ' keep their previous values. The markup field is refreshed only when updateMarkup is
        ' True.
        If _article.prezzoAcquisto > 0 AndAlso _article.listinoVendita > 0 Then
            GetProfitEdit.EditValue = _article.guadagno
            GetMarginEdit.EditValue = _article.margine
            If updateMarkup Then GetMarkupEdit.EditValue = _article.ricarico
        End If
    End Sub
End Class
