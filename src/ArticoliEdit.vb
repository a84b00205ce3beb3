' Edits a product record and its related lists, and uploads product images. Each add and remove
' handler for linked and upsell articles checks whether the article's gid is still Guid.Empty: if
' so, it changes in-memory lists of clsArticoliCollegati; otherwise it creates or deletes
' persisted XPO objects at once and keeps a matching XPCollection in step. Non-variable web
' attributes always use an in-memory list. Grid views are refreshed after changes so the edits
' show. ProductImageService sends one image to a server, parses a JSON result and stores the
' returned id through a separate UnitOfWork before reloading the image.
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraLayout.Utils
Imports CALTEVEX.COM.dati

Partial Public NotInheritable Class ArticleEditForm
    Inherits ToolbarForm

    ''' <summary>
    ''' The article being edited; every handler below reads its gid to choose between the in-memory
    ''' path (Guid.Empty) and the persisted path.
    ''' </summary>
    Private _article As articolo

#Region "Tipo prodotto"

    ''' <summary>
    ''' Stores the chosen type on the article, then shows or hides layout parts per type; for
    ''' example, type 2 collapses the left group and hides the detail group and quantity item, but
    ''' shows the linked-articles item.
    ''' </summary>
    Private Sub OnTypeChanged(ByVal sender As Object, ByVal e As EventArgs)
        _article.tipo = CShort(CInt(GetTypeEdit().EditValue))
        Select Case CInt(GetTypeEdit().EditValue)
            Case 3
                GetLeftGroup().Expanded = False
                DetailGroup().Visibility = LayoutVisibility.Never
                GetQuantityItem().Visibility = LayoutVisibility.Always
                GetLinkedItem().Visibility = LayoutVisibility.Never
            Case 2
                GetLeftGroup().Expanded = False
                DetailGroup().Visibility = LayoutVisibility.Never
                GetQuantityItem().Visibility = LayoutVisibility.Never
                GetLinkedItem().Visibility = LayoutVisibility.Always
            Case 1
                GetLeftGroup().Expanded = True
                DetailGroup().Visibility = LayoutVisibility.Never
                GetQuantityItem().Visibility = LayoutVisibility.Always
                GetLinkedItem().Visibility = LayoutVisibility.Always
            Case 4
                GetLeftGroup().Expanded = False
                DetailGroup().Visibility = LayoutVisibility.Never
                GetQuantityItem().Visibility = LayoutVisibility.Always
                GetLinkedItem().Visibility = LayoutVisibility.Always
            ' Unlike the numbered cases, this branch leaves the detail group's visibility as it
            ' was.
            Case Else
                GetLeftGroup().Expanded = True
                GetQuantityItem().Visibility = LayoutVisibility.Always
                GetLinkedItem().Visibility = LayoutVisibility.Never
        End Select
    End Sub

#End Region

#Region "Articoli collegati"

    ''' <summary>
    ''' Holds linked articles for an article that has no gid yet; returned as-is by
    ''' GetRelatedProducts, so callers see and can change the same list.
    ''' </summary>
    Private ReadOnly _linkedArticles As List(Of clsArticoliCollegati)

    Friend Function GetRelatedProducts() As List(Of clsArticoliCollegati)
        Return _linkedArticles
    End Function

    ''' <summary>
    ''' Opens a multi-select article picker and adds each chosen article as a link, into the
    ''' in-memory list or as saved records, depending on the article's gid.
    ''' </summary>
    Private Sub AddRelatedProduct(ByVal sender As Object, ByVal e As EventArgs)
        Using frm As New ArticleSelectionForm2
            frm.EnableMultiSelect(True)
            If (frm.ShowDialog(Me) = DialogResult.OK) Then
                If _article.gid = Guid.Empty Then
                    If frm.SelectedIds() IsNot Nothing Then
                        For Each sgid As Guid In frm.SelectedIds()
                            ' Chosen ids are resolved through the edited article's own session.
                            Dim itm As articolo = _article.Session.GetObjectByKey(Of articolo)(sgid)
                            _linkedArticles.Add(New clsArticoliCollegati(itm))
                        Next
                    End If
                Else
                    If frm.SelectedIds() IsNot Nothing Then
                        For Each sgid As Guid In frm.SelectedIds()
                            Dim itm As articolo = _article.Session.GetObjectByKey(Of articolo)(sgid)
                            ' A persisted link starts with quantity 1 and is saved immediately,
                            ' before the whole article is saved.
                            Dim obj As New articoliCollegati(DataSession) With {.articolo = _article, .collegato = itm, .qta = 1}
                            obj.Save()
                            _articleLinkCollection.Add(obj)
                        Next
                    End If
                End If
                GetLinkedArticlesView().RefreshData()
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Persisted link records for an article that already has a gid; UpdatePurchasePrice reads
    ''' quantities from here.
    ''' </summary>
    Private ReadOnly _articleLinkCollection As XPCollection(Of articoliCollegati)

    ''' <summary>
    ''' Removes the focused grid row; with no focused row nothing happens.
    ''' </summary>
    Private Sub RemoveRelatedProduct(ByVal sender As Object, ByVal e As EventArgs)
        If _article.gid = Guid.Empty Then
            Dim view As GridView = GetLinkedArticlesView()
            Dim selObj As clsArticoliCollegati = ViewHelpers.GetFocusedRow(Of clsArticoliCollegati)(view)
            SetLinkedArticlesView(view)
            If selObj IsNot Nothing Then
                _linkedArticles.Remove(selObj)
                GetLinkedArticlesView().RefreshData()
            End If
        Else
            Dim view As GridView = GetLinkedArticlesView()
            Dim selObj As articoliCollegati = ViewHelpers.GetFocusedRow(Of articoliCollegati)(view)
            SetLinkedArticlesView(view)
            If selObj IsNot Nothing Then
                ' The record is taken out of the collection before it is deleted, so the grid's
                ' source no longer holds it.
                _articleLinkCollection.Remove(selObj)
                selObj.Delete()
            End If
        End If
    End Sub

    ''' <summary>
    ''' In-memory upsell list, used while the article has no gid; it stores clsArticoliCollegati
    ''' like the linked list.
    ''' </summary>
    Private ReadOnly _linkedArticleList As List(Of clsArticoliCollegati)
    ''' <summary>
    ''' Persisted upsell records, used once the article has a gid.
    ''' </summary>
    Private ReadOnly _upsellArticles As XPCollection(Of articoloUpsell)

    ''' <summary>
    ''' Totals the purchase prices of the linked articles and offers to use the total as this
    ''' article's purchase price.
    ''' </summary>
    Private Sub UpdatePurchasePrice(ByVal sender As Object, ByVal e As EventArgs)
        Dim nw As Decimal = 0
        If _article.gid = Guid.Empty Then
            If _linkedArticles IsNot Nothing Then
                ' In the in-memory path each linked article counts once; items with no article add
                ' nothing.
                For Each itm As clsArticoliCollegati In _linkedArticles
                    If itm.art IsNot Nothing Then
                        nw += itm.art.prezzoAcquisto
                    End If
                Next
            End If
        Else
            ' In the persisted path each price is multiplied by the link quantity; for example,
            ' links priced 10 and 5 with quantities 2 and 1 give 10*2 + 5*1 = 25.
            For Each itm As articoliCollegati In _articleLinkCollection
                nw += itm.collegato.prezzoAcquisto * itm.qta
            Next
        End If

        ' The question is asked only when the total is above zero; the message shows both the
        ' current price and the new total.
        If (nw > 0) AndAlso (XtraMessageBox.Show(String.Format(ResourceStringResolver.GetString(358811107), ResourceStringResolver.GetString(358635765), _article.prezzoAcquisto, nw), ResourceStringResolver.GetString(358810889), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes) Then
            _article.prezzoAcquisto = nw
            ' The edit box is updated alongside the field, and ApplyVatToPurchasePrice is called
            ' after it.
            GetPurchasePriceEdit().Text = nw.ToString(ResourceStringResolver.GetString(358634584))
            ApplyVatToPurchasePrice()
        End If
    End Sub

#End Region

#Region "articoli collegati UPSELL"

    ''' <summary>
    ''' Works like AddRelatedProduct, but for upsell articles; a persisted upsell record links the
    ''' parent to the chosen item.
    ''' </summary>
    Private Sub AddUpsellProduct(ByVal sender As Object, ByVal e As EventArgs)
        Using frm As New ArticleSelectionForm2
            frm.EnableMultiSelect(True)
            If (frm.ShowDialog(Me) = DialogResult.OK) Then
                If _article.gid = Guid.Empty Then
                    For Each sgid As Guid In frm.SelectedIds()
                        Dim itm As articolo = _article.Session.GetObjectByKey(Of articolo)(sgid)
                        _linkedArticleList.Add(New clsArticoliCollegati(itm))
                    Next
                Else
                    For Each sgid As Guid In frm.SelectedIds()
                        Dim itm As articolo = _article.Session.GetObjectByKey(Of articolo)(sgid)
                        Dim obj As New articoloUpsell(DataSession) With {.parent = _article, .upsellItem = itm}
                        obj.Save()
                        _upsellArticles.Add(obj)
                    Next
                End If
                GetFirstGridView().RefreshData()
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Works like RemoveRelatedProduct, but on the upsell grid and collections.
    ''' </summary>
    Private Sub RemoveUpsellProduct(ByVal sender As Object, ByVal e As EventArgs)
        If _article.gid = Guid.Empty Then
            Dim view As GridView = GetFirstGridView()
            Dim selObj As clsArticoliCollegati = ViewHelpers.GetFocusedRow(Of clsArticoliCollegati)(view)
            SetFirstGridView(view)
            If selObj IsNot Nothing Then
                _linkedArticleList.Remove(selObj)
                GetFirstGridView().RefreshData()
            End If
        Else
            Dim view As GridView = GetFirstGridView()
            Dim selObj As articoloUpsell = ViewHelpers.GetFocusedRow(Of articoloUpsell)(view)
            SetFirstGridView(view)
            If selObj IsNot Nothing Then
                _upsellArticles.Remove(selObj)
                selObj.Delete()
            End If
        End If
    End Sub

#End Region

#Region "Attributi non variabili"

    ''' <summary>
    ''' Non-variable web attributes; they stay in this in-memory list whether or not the article has
    ''' a gid.
    ''' </summary>
    Private _nonVariableAttributes As List(Of clsWebAttributiNonVariabili)


    ''' <summary>
    ''' Builds one attribute from the dialog's two texts and its check state, and adds it only when
    ''' the dialog returns OK.
    ''' </summary>
    Private Sub AddWebAttribute(ByVal sender As Object, ByVal e As EventArgs)
        Using frm As New FaxEntryDialog
            If (frm.ShowDialog(Me) = DialogResult.OK) Then
                _nonVariableAttributes.Add(New clsWebAttributiNonVariabili(frm.GetFirstText(), frm.GetSecondText(), frm.GetChecked()))
                GetSecondGridView().RefreshData()
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Removes the attribute on the focused grid row, if there is one.
    ''' </summary>
    Private Sub RemoveWebAttribute(ByVal sender As Object, ByVal e As EventArgs)
        Dim view As GridView = GetSecondGridView()
        Dim selObj As clsWebAttributiNonVariabili = ViewHelpers.GetFocusedRow(Of clsWebAttributiNonVariabili)(view)
        SetSecondGridView(view)

        If selObj IsNot Nothing Then
            _nonVariableAttributes.Remove(selObj)
            GetSecondGridView().RefreshData()
        End If
    End Sub

#End Region

    Private Sub FocusPrimaryElement()
        GetDataLayout().FocusHelper.FocusElement(GetMarkupEdit(), True)
    End Sub

    Private Sub FocusSecondaryElement()
        GetDataLayout().FocusHelper.FocusElement(GetMarkupEdit(), True)
    End Sub

    Private Sub FocusAttributeElement()
        GetDataLayout().FocusHelper.FocusElement(GetNameItem(), True)
    End Sub

    Private Sub FocusUpsellElement()
        GetDataLayout().FocusHelper.FocusElement(GetDetailsEdit(), True)
    End Sub

    Private Sub FocusImageElement()
        GetDataLayout().FocusHelper.FocusElement(GetNameEdit(), True)
    End Sub

    Private Sub FocusDetailsElement()
        GetDataLayout().FocusHelper.FocusElement(GetDetailsEdit(), True)
    End Sub

End Class

''' <summary>
''' Sends a product image to a server and writes the server-assigned id back to the database.
''' </summary>
Public NotInheritable Class ProductImageService

    ''' <summary>
    ''' Returns Nothing for a null image, an empty reply or a reply that cannot be parsed; otherwise
    ''' returns the parsed result.
    ''' </summary>
    Friend Shared Function SaveProductImage(ByVal immagine As immaginiArticolo) As clsRisultatoOperazione
        Dim res As clsRisultatoOperazione = Nothing
        Dim ris As String = String.Empty

        If immagine Is Nothing Then
            Return res
        End If

        Dim imgs As New clsS_ImmagineArticolo(immagine)
        Startup.WriteLogWithResult(String.Format(ResourceStringResolver.GetString(358681463), immagine.descrizione), clsWLog.LogLevel.LogInfo)
        ris = imgs.sendToServer()

        ' A blank or whitespace reply is logged as an error and leads to Nothing being returned.
        If Not String.IsNullOrWhiteSpace(ris) Then
            Try
                res = Newtonsoft.Json.JsonConvert.DeserializeObject(Of clsRisultatoOperazione)(ris)
            Catch ex As Exception
                Dim log As New clsWLog
                ' A reply with this prefix returns Nothing without writing an error log; any other
                ' reply that cannot be parsed is logged as an error first.
                If ris.StartsWith(ResourceStringResolver.GetString(358653508)) Then
                    Return res
                End If

                log.result = clsWLog.LogLevel.LogError
                log.logEntry = ResourceStringResolver.GetString(358653514)
                Startup.WriteLogEntry(log)
                Return res
            End Try

            ' The record is updated only when the server gave back a non-empty id.
            If res.rid <> Guid.Empty Then
                ' The id is written through a new UnitOfWork, loading the image again by its gid
                ' and committing on its own.
                Using uw As New UnitOfWork
                    Dim img As immaginiArticolo = uw.GetObjectByKey(Of immaginiArticolo)(immagine.gid)
                    ' If the image is not found in that unit of work, nothing is written.
                    If img IsNot Nothing Then
                        img.rid = res.rid
                        img.Save()
                        uw.CommitChanges()
                    End If
                End Using

                ' Reloads the caller's image object so that its session shows the rid committed by
                ' the other unit of work.
                immagine.Session.Reload(immagine)
            End If
        Else
            Startup.WriteLogWithResult(ResourceStringResolver.GetString(358681426), clsWLog.LogLevel.LogError)
        End If

        Return res
    End Function

End Class
