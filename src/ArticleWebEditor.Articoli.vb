' Edits the web categories, fixed attributes and photos of an article family inside the
' ArticleWebEditor form. Every handler branches on whether _family.gid is Guid.Empty. With a gid,
' changes go straight to DataSession objects (category links, image records) and FamilyPublisher.
' Without one, only in-memory lists (_addedCategoryIds, _articleRefs) are filled for later
' retrieval. The grids and the gallery are refreshed after each change, and gallery item Tags hold
' either an image Guid or a file path, which RemoveImage relies on.
Imports DevExpress.XtraEditors
Imports CALTEVEX.COM.dati
Imports DevExpress.XtraGrid.Views.Grid
Imports System.IO
Imports DevExpress.Data.Filtering

Partial Public NotInheritable Class ArticleWebEditor
    Inherits ToolbarForm

#Region "NOT LAZY TABS"

    Private Sub AddCategory(ByVal sender As Object, ByVal e As System.EventArgs)
        Using sf As New WebCategoryPickerForm
            If sf.ShowDialog(Me) = DialogResult.OK Then
                ' GetObjectByKey returns Nothing when the picked id matches no categoriaWeb, which
                ' is handled right below.
                Dim selectedCategoria As categoriaWeb = DataSession.GetObjectByKey(Of categoriaWeb)(sf.GetSelectedId())

                If selectedCategoria Is Nothing Then
                    XtraMessageBox.Show(ResourceStringResolver.GetString(358811139), ResourceStringResolver.GetString(358699006), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If

                If Not _family.gid = Guid.Empty Then
                    ' Looks for an existing family/category link with the two parameters so an
                    ' existing link is reused rather than duplicated; a grid row is still added
                    ' either way.
                    Dim categoriaFamiglia As famigliaCategorieWeb = DataSession.FindObject(Of famigliaCategorieWeb)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358706181), _family, selectedCategoria))
                    If categoriaFamiglia Is Nothing Then
                        categoriaFamiglia = New famigliaCategorieWeb(DataSession)
                        categoriaFamiglia.famiglia = _family
                        categoriaFamiglia.categoriaWeb = selectedCategoria
                        categoriaFamiglia.Save()
                    End If
                    _articles.Add(New clsArticoloMerceologicaWebTmp(categoriaFamiglia.categoriaWeb))
                    articoliMerceologicheWebGridControl.RefreshDataSource()
                Else
                    ' No persisted family to link to, so the id is only remembered; picking the
                    ' same category twice records it twice and adds two rows.
                    _addedCategoryIds.Add(selectedCategoria.gid)
                    _articles.Add(New clsArticoloMerceologicaWebTmp(selectedCategoria))
                    articoliMerceologicheWebGridControl.RefreshDataSource()
                End If
            End If
        End Using
    End Sub


    ''' <summary>
    ''' Returns the live list itself, so callers see later additions and removals made by
    ''' AddCategory and RemoveCategory.
    ''' </summary>
    Public Function GetAddedCategoryIds() As List(Of Guid)
        Return _addedCategoryIds
    End Function


    Private Sub RemoveCategory(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim objToBeDeleted As clsArticoloMerceologicaWebTmp = ViewHelpers.GetFocusedRow(Of clsArticoloMerceologicaWebTmp)(articoliMerceologicheWebGridView)

        If objToBeDeleted Is Nothing Then Exit Sub

        ' Maps the focused temporary row back to its categoriaWeb through the row's gid, which is
        ' needed to build the same criteria used in AddCategory.
        Dim selectedCategoria As categoriaWeb = DataSession.GetObjectByKey(Of categoriaWeb)(objToBeDeleted.gid)
        Dim articoloMerceologicaWeb As famigliaCategorieWeb = DataSession.FindObject(Of famigliaCategorieWeb)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358706181), _family, selectedCategoria))
        ' The link is deleted only if one exists; rows added while the family has no gid normally
        ' have none.
        If articoloMerceologicaWeb IsNot Nothing Then articoloMerceologicaWeb.Delete()

        ' List.Remove drops only the first matching id, mirroring one AddCategory call per row.
        If _family.gid = Guid.Empty Then _addedCategoryIds.Remove(objToBeDeleted.gid)
        _articles.Remove(objToBeDeleted)
        articoliMerceologicheWebGridControl.RefreshDataSource()
    End Sub

#Region "ATTRIBUTI NON VARIABILI"
    Private Sub AddAttribute(ByVal sender As Object, ByVal e As System.EventArgs)

        Using sf As New FaxEntryDialog
            If sf.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                ' Attributes live only in _attributeItems; nothing is written to DataSession here.
                _attributeItems.Add(New clsWebAttributiNonVariabili(sf.GetFirstText(), sf.GetSecondText(), sf.GetChecked()))
                GridView01.RefreshData()
            End If
        End Using

    End Sub

    Private Sub RemoveAttribute(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim objToBeDeleted As clsWebAttributiNonVariabili = ViewHelpers.GetFocusedRow(Of clsWebAttributiNonVariabili)(GridView01)

        If objToBeDeleted Is Nothing Then Exit Sub

        _attributeItems.Remove(objToBeDeleted)
        GridView01.RefreshData()

    End Sub
#End Region

#Region "FOTO ARTICOLO"

    Private Sub AddImage(ByVal sender As Object, ByVal e As System.EventArgs)

        Using ssf As New ImageSelectionForm

            If ssf.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim img As Image = ssf.GetSelectedImage()
                ' The hash of the image bytes identifies the image, so the same picture chosen
                ' twice resolves to the same immaginiArticolo.
                Dim hash As String = CryptoHelper.ComputeBytesHash(DateFormatter.ImageToBytes(img))

                Dim immagineArticolo As immaginiArticolo = DataSession.FindObject(Of immaginiArticolo)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358722334), hash))

                If Not _family.gid = Guid.Empty Then
                    If immagineArticolo Is Nothing Then
                        immagineArticolo = New immaginiArticolo(DataSession)
                        immagineArticolo.gid = Guid.NewGuid
                        immagineArticolo.dataCreazione = Date.Now
                        immagineArticolo.dataUltimaModifica = Date.Now
                        immagineArticolo.descrizione = ssf.GetTitle()
                        immagineArticolo.alt = ssf.GetDescription()
                        immagineArticolo.hash = hash
                        ' The stored picture is a resized bitmap at the thumbnail width, while the
                        ' full file is copied to the export folder by the next line.
                        immagineArticolo.immagine = ImageHelper.LoadResizedBitmap(ssf.GetFilePath(), ImageHelper.GetThumbnailWidth())
                        ' CopyImageFile needs the gid assigned above, because the exported file is
                        ' named after it.
                        immagineArticolo.flName = CopyImageFile(ssf.GetFilePath(), immagineArticolo)
                        immagineArticolo.Save()
                        FamilyPublisher.AddFamilyImage(_family, immagineArticolo)
                        GalleryControl01.Gallery.Groups(0).Items.Add(New DevExpress.XtraBars.Ribbon.GalleryItem(immagineArticolo.immagine, immagineArticolo.descrizione, String.Empty) With {.Tag = immagineArticolo.gid})
                    Else
                        ' A gallery item is added only when AddFamilyImage reports a positive
                        ' count, so an image already attached to the family is not shown twice.
                        If FamilyPublisher.AddFamilyImage(_family, immagineArticolo) > 0 Then
                            GalleryControl01.Gallery.Groups(0).Items.Add(New DevExpress.XtraBars.Ribbon.GalleryItem(immagineArticolo.immagine, immagineArticolo.descrizione, String.Empty) With {.Tag = immagineArticolo.gid})
                        End If
                    End If
                Else
                    ' The file path is the key for pending images: it is stored first in the
                    ' triple and used as the gallery Tag, which RemoveImage compares against.
                    _articleRefs.Add(New StringTriple(ssf.GetFilePath(), ssf.GetTitle(), ssf.GetDescription()))
                    GalleryControl01.Gallery.Groups(0).Items.Add(New DevExpress.XtraBars.Ribbon.GalleryItem(ssf.GetSelectedImage(), ssf.GetTitle(), String.Empty) With {.Tag = ssf.GetFilePath()})
                End If
            End If
        End Using

    End Sub

    Friend Shared Function CopyImageFile(flName As String, imaArt As immaginiArticolo) As String
        ' For example, gid G and source "photo.png" give "<export folder>\G.png"; an existing file
        ' there is overwritten.
        Dim img = IO.Path.Combine(ImageHelper.GetExportFolder(), imaArt.gid.ToString + Path.GetExtension(flName))
        FileUtilities.CopyFileCreatingDirectory(flName, img, True)
        ' Only the file name is returned, and it is stored in flName.
        Return Path.GetFileName(img)
    End Function

    Friend Shared Function DeleteImageFiles(gid As Guid) As String
        ' Searches the export folder for files named after the gid, using the resource pattern.
        Dim files As String() = IO.Directory.GetFiles(ImageHelper.GetExportFolder(), gid.ToString + ResourceStringResolver.GetString(358811530))

        ' Deletes only when exactly one file matches, sending it to the recycle bin; no match or
        ' several matches leave the folder untouched.
        If files.Count = 1 Then My.Computer.FileSystem.DeleteFile(files(0), FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.SendToRecycleBin)

    End Function

    Private Sub RemoveImage(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim selEle As DevExpress.XtraBars.Ribbon.GalleryItem = GalleryControl01.Gallery.GetCheckedItem()
        If Not selEle Is Nothing AndAlso Not selEle.Tag Is Nothing Then
            If _family.gid = Guid.Empty Then
                For Each it As StringTriple In _articleRefs
                    ' Tags of pending images are file paths, so the comparison is against the
                    ' first value of each triple.
                    If it.GetFirstValue() = selEle.Tag.ToString Then
                        _articleRefs.Remove(it)
                        ' Leaving the loop right after Remove is required, because continuing a
                        ' For Each over a modified List throws.
                        Exit For
                    End If
                Next
            Else
                ' For a persisted family the Tag is the image Guid set in AddImage.
                Dim objToBeDeleted As immaginiArticolo = _family.Session.GetObjectByKey(Of immaginiArticolo)(CType(selEle.Tag, Guid))
                If Not objToBeDeleted Is Nothing Then

                    ' Only persisted images ask for confirmation; pending ones are removed
                    ' silently.
                    If XtraMessageBox.Show(ResourceStringResolver.GetString(358811320),
                                     ResourceStringResolver.GetString(358811266),
                                     MessageBoxButtons.YesNo,
                                     MessageBoxIcon.Question) = DialogResult.No Then Exit Sub

                    ' The removed id is recorded before the object is deleted, so the record
                    ' survives the deletion.
                    _deletedImageIds.Add(objToBeDeleted.gid)
                    FamilyPublisher.RemoveFamilyImage(_family, objToBeDeleted)
                    objToBeDeleted.Delete()
                    objToBeDeleted.Save()

                    GalleryControl01.Gallery.Groups(0).Items.Remove(selEle)
                End If
            End If

        End If
    End Sub
#End Region

    ''' <summary>
    ''' Moves focus to the layout item of the first panel, activating it if needed.
    ''' </summary>
    Private Sub FocusFirstPanel()
        mainLayoutControl.FocusHelper.FocusElement(firstPanelItem, True)
    End Sub

    Private Sub FocusSecondPanel()
        mainLayoutControl.FocusHelper.FocusElement(secondPanelItem, True)
    End Sub
#End Region

End Class
