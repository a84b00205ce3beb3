' Builds and edits the rows of a temporary sales document shown in the main grid. Rows are tmpDoc
' objects created in the secondary session, while articles and reference data are read from the
' main session. Loyalty prizes, free units of a promotion and manual items each become a row with
' prices, VAT, department and quantity filled in; customer price lists can then override prices.
' Discount, price and quantity are edited through DiscountDialog2 rather than inline editors, and
' every change flows through RecalculateRow and then RefreshTotals. Deleting a row also removes it
' from _documentLines, _couponLines, the promotion cache and the blocking records before
' promotions are checked again.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports CaltevexCom.tmp
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Base
Imports CALTEVEX.COM.dati
Imports DevExpress.Data.Filtering

Partial Public Class ctlEmissioneDocumento
    Inherits XtraUserControl
    Implements IActivatable


#Region " aggiunta articolo "

    ''' <summary>
    ''' Builds a row for a loyalty prize, tied to a reserved article code from the resource table,
    ''' and returns Nothing if that article is missing from the main session.
    ''' </summary>
    Private Function BuildDocFromLoyaltyPrize(ByVal premio As fidelityPremio) As tmpDoc
        Dim rigo As New tmpDoc(GetSecondarySession())
        rigo.skipReg = False
        rigo.idArticolo = ResourceStringResolver.GetString(358641156)
        ' The same resource code is used both as the row's idArticolo and as the criteria
        ' parameter, so the row and the looked-up article always match.
        Dim x As articolo = GetMainSession().FindObject(Of articolo)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358650635), ResourceStringResolver.GetString(358641156)))
        If x IsNot Nothing Then
            rigo.gidArticolo = x.gid
        Else
            Try
                ' Seeding errors are ignored, and the row is not built even when seeding succeeds,
                ' so the user has to add the prize again.
                Startup.SeedArticles(GetMainSession())
            Catch : End Try
            XtraMessageBox.Show(ResourceStringResolver.GetString(358743618), ResourceStringResolver.GetString(358743465), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return Nothing
        End If

        rigo.desCassa = premio.desCassa
        rigo.descrizione = premio.descrizione

        ' VAT and department are copied only when the prize defines them; otherwise percIva keeps
        ' the row's default and that value feeds the net price calculation below.
        If premio.codiceIVA IsNot Nothing Then
            rigo.idIva = premio.codiceIVA.gid
            rigo.percIva = premio.codiceIVA.Percentuale
        End If
        If premio.repCassa IsNot Nothing Then
            rigo.idDipartimento = premio.repCassa.idDipartimento
        End If
        ' Prize type 2 gets a negative quantity so the row lowers the total, and every other type
        ' adds to it; for example a contribution of 5.00 with type 2 gives totRigoIvato -5.00.
        If premio.tipo = 2 Then
            rigo.qta = -1
        Else
            rigo.qta = 1
        End If
        rigo.listinoIvato = premio.contributo
        rigo.listino = PriceMath.RemoveVatRounded(rigo.listinoIvato, rigo.percIva)
        ' No discount is applied to a prize, so the net prices equal the list prices and sconto is
        ' 0.
        rigo.listinoNettoIvato = rigo.listinoIvato
        rigo.listinoNetto = rigo.listino
        rigo.sconto = 0
        rigo.totRigo = rigo.listino * rigo.qta
        rigo.totRigoIvato = rigo.listinoIvato * rigo.qta
        rigo.Save()
        ' The temp collection is reloaded before the cursor moves so that the new row is already
        ' in the grid.
        GetTempDocuments().Reload()

        If _insertPosition = DocInsertPosition.Documento Then GetMainGridView().MoveLast() Else GetMainGridView().MoveFirst()
        Return rigo
    End Function

    ''' <summary>
    ''' Builds the negative row that gives away the free units of a take-N-pay-M promotion. Its
    ''' descriptions come from the first entry of _articlePromotions, and its prices come from the
    ''' first document cached under gidPromo. Unlike the prize builder, it neither reloads the grid
    ''' nor moves the cursor.
    ''' </summary>
    Private Function BuildDocFromPromotion(ByVal art As articolo, ByVal gidPromo As Guid, ByVal quantiFree As Object) As tmpDoc
        Dim rigo As New tmpDoc(GetSecondarySession())
        rigo.skipReg = False
        rigo.idArticolo = ResourceStringResolver.GetString(358637885)
        Dim x As articolo = GetMainSession().FindObject(Of articolo)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358650635), ResourceStringResolver.GetString(358637885)))
        If x IsNot Nothing Then
            rigo.gidArticolo = x.gid
        Else
            Try
                Startup.SeedArticles(GetMainSession())
            Catch : End Try
            XtraMessageBox.Show(ResourceStringResolver.GetString(358743618), ResourceStringResolver.GetString(358743465), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return Nothing
        End If

        rigo.desCassa = _articlePromotions(0).idPromozione.descrizioneCassa
        rigo.descrizione = _articlePromotions(0).idPromozione.descrizione
        rigo.idIva = art.idCodiceIVA.gid
        rigo.percIva = art.idCodiceIVA.Percentuale
        ' The quantity is the number of free units, negated; for example quantiFree 2 with prendi
        ' 3 and paghi 2 gives -2 * (3 - 2) = -2. quantiFree is an Object, so the product is
        ' late-bound and then converted with CDec.
        rigo.qta = CDec(-quantiFree * (_articlePromotions(0).idPromozione.prendi - _articlePromotions(0).idPromozione.paghi))
        ' This needs _cache to hold gidPromo with at least one document; the promotion row takes
        ' that document's prices and discount.
        rigo.listino = _cache.Item(gidPromo).GetDocuments()(0).listino
        rigo.listinoIvato = _cache.Item(gidPromo).GetDocuments()(0).listinoIvato
        rigo.listinoNetto = _cache.Item(gidPromo).GetDocuments()(0).listinoNetto
        rigo.listinoNettoIvato = _cache.Item(gidPromo).GetDocuments()(0).listinoNettoIvato
        rigo.sconto = _cache.Item(gidPromo).GetDocuments()(0).sconto
        ' The totals follow from the negative quantity; for example a listino of 4.00 with qta -2
        ' gives totRigo -8.00.
        rigo.totRigo = rigo.listino * rigo.qta
        rigo.totRigoIvato = rigo.listinoIvato * rigo.qta
        rigo.idDipartimento = art.idDipartimento.idDipartimento
        rigo.Save()
        Return rigo
    End Function

    ''' <summary>
    ''' Adds a row for the given article with a fixed description from resources and quantity -1, so
    ''' the row subtracts its price from the document.
    ''' </summary>
    Private Sub AddManualItem(ByVal art As articolo)
        Dim rigo As New tmpDoc(GetSecondarySession())
        rigo.idArticolo = art.idArticolo
        rigo.descrizione = ResourceStringResolver.GetString(358737131)
        ' The receipt text is the description cut to the default label length.
        rigo.desCassa = DateFormatter.Truncate(rigo.descrizione, ArticleStock.GetDefaultLabelCount())
        rigo.sconto = 0
        rigo.listino = art.listinoVendita
        ' Only the gross list price is rounded to two decimals, while the net values are copied
        ' from the article as they are.
        rigo.listinoIvato = Math.Round(art.listinoVenditaIvato, 2, MidpointRounding.AwayFromZero)
        rigo.listinoNetto = art.listinoVendita
        rigo.listinoNettoIvato = art.listinoVenditaIvato
        rigo.qta = -1
        rigo.idIva = art.idCodiceIVA.gid
        rigo.percIva = art.idCodiceIVA.Percentuale
        rigo.totRigo = rigo.listino * rigo.qta
        rigo.totRigoIvato = rigo.listinoIvato * rigo.qta
        ' Reading the department throws when the article has none, and in that case the user sees
        ' an error and the row is never saved.
        Try
            rigo.idDipartimento = art.idDipartimento.idDipartimento
        Catch
            XtraMessageBox.Show(ResourceStringResolver.GetString(358667075), ResourceStringResolver.GetString(358666769), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
        rigo.prezzoAcquisto = art.prezzoAcquisto
        rigo.Save()
        GetTempDocuments().Reload()

        RefreshCursorPosition()
    End Sub

    ''' <summary>
    ''' Focuses the last row when rows are inserted at the end of the document, and the first row
    ''' otherwise.
    ''' </summary>
    Private Sub RefreshCursorPosition()
        If _insertPosition = DocInsertPosition.Documento Then GetMainGridView().MoveLast() Else GetMainGridView().MoveFirst()
    End Sub

    ''' <summary>
    ''' Overrides VAT, department and prices with the customer type's price list, but only when that
    ''' list has exactly one entry for the article; with zero or several matches the row is left as
    ''' it is. moltipl is the percentage taken off in the non-VAT list mode.
    ''' </summary>
    Private Sub ApplyCustomerPricing(ByVal art As articolo, ByVal rigo As tmpDoc, ByVal moltipl As Decimal)

        If _customer.idTipoCliente.listino IsNot Nothing Then
            With _customer.idTipoCliente.listino
                ' The criteria stays on the price list's collection, which narrows it to this
                ' article until it is changed again.
                .listinoArticoli.Criteria = CriteriaOperator.Parse(ResourceStringResolver.GetString(358650635), art.gid)
                If .listinoArticoli.Count = 1 Then
                    'modifico le aliquote in quanto legate ai reparti di cassa
                    rigo.idIva = .listinoArticoli(0).idIva.gid
                    rigo.percIva = .listinoArticoli(0).idIva.Percentuale
                    rigo.idDipartimento = .listinoArticoli(0).idRepartoCassa.idDipartimento
                    ' In list type 0 the list's gross price becomes the final price, so the net
                    ' price matches it and sconto is 0.
                    If .tipoListino = 0 Then
                        'lista ivato
                        rigo.listinoNettoIvato = Math.Round(.listinoArticoli(0).ivato, 2, MidpointRounding.AwayFromZero)
                        rigo.listinoNetto = PriceMath.RemoveVat(rigo.listinoNettoIvato, rigo.percIva)
                        rigo.listino = rigo.listinoNetto
                        rigo.listinoIvato = rigo.listinoNettoIvato
                        rigo.sconto = 0
                    Else
                        'lista non ivato (sconto sul non ivato)
                        Dim listinoIvatoOriginale As Decimal = .listinoArticoli(0).ivato
                        Dim listinoNettoIvato As Decimal = PriceMath.RemoveVat(listinoIvatoOriginale, rigo.percIva)

                        ' The gross price is the list price reduced by moltipl percent. The
                        ' discount is then measured against the row's current listinoNettoIvato,
                        ' so the caller must have set that value first.
                        rigo.listinoIvato = Math.Round(PriceMath.SubtractPercent(listinoIvatoOriginale, moltipl), 2, MidpointRounding.AwayFromZero)
                        rigo.listino = PriceMath.RemoveVat(rigo.listinoIvato, rigo.percIva)
                        Dim see As Decimal = PriceMath.ComputeDiscountPercent(rigo.listinoNettoIvato, rigo.listinoIvato)
                        rigo.sconto = Math.Round(see, 2, MidpointRounding.AwayFromZero)
                    End If
                End If
            End With
        End If

    End Sub

#End Region

#Region " gestione tabella "

    ''' <summary>
    ''' Returns Nothing when no row is focused, and the cast throws if the focused row is not a
    ''' tmpDoc.
    ''' </summary>
    Private Function GetFocusedDoc() As tmpDoc
        Return CType(GetMainGridView().GetFocusedRow, tmpDoc)
    End Function

    ''' <summary>
    ''' The Delete key starts the same confirmed deletion as DeleteSelectedDoc.
    ''' </summary>
    Private Sub OnPreviewKeyDown(sender As Object, e As System.Windows.Forms.PreviewKeyDownEventArgs)
        If e.KeyCode = Keys.Delete Then
            DeleteSelectedDoc()
        End If

    End Sub

    ''' <summary>
    ''' Deletes the focused row after the user confirms, and keeps every structure that refers to
    ''' the row in step.
    ''' </summary>
    Private Sub DeleteSelectedDoc()

        Dim rigo As tmpDoc = ViewHelpers.GetFocusedRow(Of tmpDoc)(GetMainGridView())

        If rigo Is Nothing Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358737093), ResourceStringResolver.GetString(358736933), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Exit Sub
        End If

        Dim promo As promozione
        If XtraMessageBox.Show(ResourceStringResolver.GetString(358736925), ResourceStringResolver.GetString(358737016), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            ' Deleting the voucher row clears every voucher, and the user is warned first when
            ' more than one was applied.
            If rigo.idArticolo = ResourceStringResolver.GetString(358641208) Then
                If _vouchers.Count > 1 Then
                    XtraMessageBox.Show(ResourceStringResolver.GetString(358736990), ResourceStringResolver.GetString(358736873), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
                _vouchers.Clear()
            ElseIf rigo.idArticolo = ResourceStringResolver.GetString(358637885) Then
                XtraMessageBox.Show(ResourceStringResolver.GetString(358736846), ResourceStringResolver.GetString(358736650), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            ' The lists are walked backwards so that RemoveAt does not shift entries that have not
            ' been checked yet. Rows are matched by Oid.
            For x As Integer = _documentLines.Count - 1 To 0 Step -1
                If _documentLines.Item(x).GetDocument().Oid = rigo.Oid Then _documentLines.RemoveAt(x)
            Next
            For x As Integer = _couponLines.Count - 1 To 0 Step -1
                If _couponLines.Item(x).GetDocument().Oid = rigo.Oid Then _couponLines.RemoveAt(x)
            Next

            ' The promotion is looked up after the row leaves the temp collection but before
            ' rigo.Delete, while its gidArticolo is still readable.
            GetTempDocuments().Remove(CType(GetMainGridView().GetFocusedRow, tmpDoc))
            promo = FindPromotionByKey(rigo.gidArticolo)

            'ricerca del rigo "sconto" nel caso di promo articolo
            For Each k As Guid In _cache.Keys
                ' Active cache entries are keyed by promotion id and match the row's gidPromo.
                ' Inactive entries are keyed by article gid and match on idArticolo. In both cases
                ' the row is dropped from the entry and UpdatePromoRow rebuilds the discount row
                ' for that article.
                If _cache.Item(k).IsActive() Then
                    If k = rigo.gidPromo Then
                        Dim art1 As articolo = GetMainSession().GetObjectByKey(Of articolo)(rigo.gidArticolo)
                        _cache.Item(k).GetDocuments().Remove(rigo)
                        If art1 IsNot Nothing Then UpdatePromoRow(art1, Nothing)
                    End If
                Else
                    'cerco l'articolo nel dizionario
                    Dim art2 As articolo = GetMainSession().GetObjectByKey(Of articolo)(k)
                    If art2 IsNot Nothing Then
                        If art2.idArticolo = rigo.idArticolo Then
                            _cache.Item(k).GetDocuments().Remove(rigo)
                            UpdatePromoRow(art2, Nothing)
                        End If
                    Else
                        If AppPaths.IsDebugMode() Then Debugger.Break()
                    End If
                End If
            Next

            ' A failure to remove the blocking record is reported but does not stop the deletion.
            Try
                DeleteBlockingRecord(rigo)
            Catch ex As Exception
                Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358736740), ex, ResourceStringResolver.GetString(358736710))
                reporter.ShowErrorDialog(True)
            End Try
            rigo.Delete()

            'per le promo bisogna controllare se c'e' bisogna 
            'aggiornare il valore di listino -d- (della promo) per i rigi free

            _alternatePromotions.Filter = CriteriaOperator.Parse(ResourceStringResolver.GetString(358742164), rigo.gidArticolo)
            If _alternatePromotions.Count = 1 Then
                checkPromoItems(_alternatePromotions(0).idPromozione)
            End If

            If promo IsNot Nothing Then
                checkPromoItems(promo)
            End If

            ' The totals are refreshed and focus goes back to the input box, ready for the next
            ' entry.
            RefreshTotals()

            GetMainTextEdit().Focus()

        End If

    End Sub

    ''' <summary>
    ''' Totals are refreshed on both data changes and list changes, so additions and removals are
    ''' counted as well as edits.
    ''' </summary>
    Private Sub OnDataChanged(sender As Object, e As EventArgs)
        RefreshTotals()
    End Sub

    Private Sub OnListChanged(sender As Object, e As ListChangedEventArgs)
        RefreshTotals()
    End Sub

    Private Sub OnValidatingEditor(sender As Object, e As BaseContainerValidateEditorEventArgs)
        ' For one specific column, a No answer marks the value invalid and keeps the editor open.
        If GetMainGridView().FocusedColumn.Name = ResourceStringResolver.GetString(358725335) Then
            If XtraMessageBox.Show(ResourceStringResolver.GetString(358736435), ResourceStringResolver.GetString(358736388), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                e.Valid = False
            End If
        End If
    End Sub

    Private Sub OnInvalidValue(sender As Object, e As InvalidValueExceptionEventArgs)
        ' Works with OnValidatingEditor: a rejected value in that column is dropped without a
        ' message and the editor is closed.
        If GetMainGridView().FocusedColumn.Name = ResourceStringResolver.GetString(358725335) Then
            e.ExceptionMode = ExceptionMode.Ignore
            GetMainGridView().HideEditor()
        End If
    End Sub

    ''' <summary>
    ''' Only warns when the gross price is at or below the gross purchase price and never blocks the
    ''' change. Rows with no purchase price, where the value is 0, are skipped.
    ''' </summary>
    Private Shared Sub CheckMaxDiscount(ByVal a As tmpDoc)
        If verificaScontoMassimo Then
            If a.prezzoAcquistoIvato > 0 AndAlso a.listinoIvato <= a.prezzoAcquistoIvato Then
                XtraMessageBox.Show(ResourceStringResolver.GetString(358736509), ResourceStringResolver.GetString(358736460), MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
    End Sub

    Private Sub OnShowingEditor(sender As Object, e As CancelEventArgs)

        ' The code and date columns cannot be edited, nor can any column whose lower-cased name,
        ' after a resource substring is removed, starts with a resource prefix.
        If GetMainGridView().FocusedColumn.Name = CodeColumn.Name Or GetMainGridView().FocusedColumn.Name = DateColumn.Name Or GetMainGridView().FocusedColumn.Name.Replace(ResourceStringResolver.GetString(358736292), String.Empty).ToLower.StartsWith(ResourceStringResolver.GetString(358619076)) Then
            e.Cancel = True
            Exit Sub
        End If

        Dim rigo As tmpDoc = ViewHelpers.GetFocusedRow(Of tmpDoc)(GetMainGridView())

        If rigo IsNot Nothing Then
            ' Promotion discount rows are read-only in every column.
            If rigo.idArticolo = ResourceStringResolver.GetString(358637885) Then
                e.Cancel = True
                Exit Sub
            End If
        End If

        Select Case GetMainGridView().FocusedColumn.Name
            Case GetDiscountColumn().Name
                rigo = ViewHelpers.GetFocusedRow(Of tmpDoc)(GetMainGridView())
                ' Each dialog opens on the row's current value. The inline editor is always
                ' cancelled, because the dialog writes the value itself.
                Dim oSconto As New DiscountDialog2(rigo.idArticolo, rigo.descrizione, GetDiscountColumn().GetTextCaption, CDec(rigo.sconto), False)
                With oSconto
                    Try
                        e.Cancel = True
                        If oSconto.ShowDialog(Me.ParentForm) = Windows.Forms.DialogResult.OK Then
                            ' A percentage result is applied to the whole document through
                            ' ApplyGlobalDiscount, while other results change only this row.
                            If oSconto.valorePercentuale Then
                                ApplyGlobalDiscount(oSconto.sconto)
                            Else
                                ' In list-discount mode the value is stored as a percentage.
                                ' Otherwise it is an amount taken off the net gross price, for
                                ' example 10.00 - 1.50 = 8.50. The focus is moved to PriceColumn
                                ' first, because RecalculateRow branches on the focused column.
                                If oSconto.verificaImporto = SalesDiscounts.DiscountMode.scontoListino Then
                                    rigo.sconto = oSconto.sconto
                                Else
                                    'sconto non ivato
                                    GetMainGridView().FocusedColumn = PriceColumn
                                    rigo.listinoIvato = rigo.listinoNettoIvato - oSconto.sconto
                                End If
                                rigo.Save()
                                RecalculateRow(True)
                                'verifica sconto massimo
                                CheckMaxDiscount(rigo)
                            End If
                            GetMainTextEdit().Focus()
                        End If
                    Finally
                        oSconto.Dispose()
                    End Try
                End With

            Case PriceColumn.Name

                rigo = ViewHelpers.GetFocusedRow(Of tmpDoc)(GetMainGridView())
                Dim oSconto As New DiscountDialog2(rigo.idArticolo, rigo.descrizione, PriceColumn.GetTextCaption, rigo.listinoIvato, True)
                With oSconto
                    Try
                        e.Cancel = True
                        If oSconto.ShowDialog(Me.ParentForm) = Windows.Forms.DialogResult.OK Then
                            ' A negative price is rejected with a message, while zero is allowed.
                            If oSconto.sconto >= 0 Then
                                rigo.listinoIvato = oSconto.sconto
                                rigo.Save()
                                ' The dialog's space-bar option decides whether RecalculateRow
                                ' keeps the discount or resets it.
                                RecalculateRow(oSconto.barraSpaziatore.Checked)
                                'verifica sconto massimo
                                CheckMaxDiscount(rigo)
                                GetMainTextEdit().Focus()
                            Else
                                XtraMessageBox.Show(ResourceStringResolver.GetString(358736298), ResourceStringResolver.GetString(358736187), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                Exit Sub
                            End If
                        End If
                    Finally
                        oSconto.Dispose()
                    End Try
                End With
            Case GetQuantityColumn().Name
                rigo = ViewHelpers.GetFocusedRow(Of tmpDoc)(GetMainGridView())
                Dim oSconto As New DiscountDialog2(rigo.idArticolo, rigo.descrizione, ResourceStringResolver.GetString(358741953), rigo.qta, False)
                With oSconto
                    Try
                        e.Cancel = True
                        If oSconto.ShowDialog(Me.ParentForm) = Windows.Forms.DialogResult.OK Then
                            ' The quantity is taken from the dialog as it is, so a negative value
                            ' gives a negative row.
                            rigo.qta = oSconto.sconto
                            rigo.Save()
                            RecalculateRow(True)
                            GetMainTextEdit().Focus()
                        End If
                    Finally
                        oSconto.Dispose()
                    End Try
                End With
        End Select

        If GetMainGridView().FocusedColumn.Name = GetDiscountColumn().Name Then

        ElseIf GetMainGridView().FocusedColumn.Name = PriceColumn.Name Then

        ElseIf GetMainGridView().FocusedColumn.Name = GetQuantityColumn().Name Then

        End If

    End Sub

    Private Sub OnCellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs)
        ' Cell edits made in the grid itself always keep the discount.
        RecalculateRow(True)
    End Sub

    ''' <summary>
    ''' Updates the focused row according to which column was edited, then runs the row overload.
    ''' Errors from that overload are ignored, and the totals are refreshed in every case.
    ''' </summary>
    Private Sub RecalculateRow(ByVal mantieniSconto As Boolean)
        Dim item As tmpDoc = GetFocusedDoc()
        Dim azzeraNetto As Boolean = False

        If GetMainGridView().FocusedColumn.Name = ResourceStringResolver.GetString(358730665) Then
            'il listinoIvato c'è sempre, mentre il netto non sempre (potrebbe essere stato inserito l'imponibile da...)
            item.listino = PriceMath.RemoveVat(item.listinoIvato, item.percIva)
            ' When there is no net price, the new price counts as the list price, which makes the
            ' discount zero.
            If item.listinoNettoIvato = 0 Then
                'netto assente -> come se fosse uguale al listino, quindi azzero lo sconto
                item.listinoNettoIvato = item.listinoIvato
                item.listinoNetto = item.listino
            End If
            'ricalcolo lo sconto 
            If mantieniSconto Then
                ' Keeping the discount recomputes the percentage from the net gross price and the
                ' new price. Not keeping it makes the new price the net price and sets the
                ' discount to 0.
                item.sconto = Math.Round(PriceMath.ComputeDiscountPercent(item.listinoNettoIvato, item.listinoIvato), 2, MidpointRounding.AwayFromZero)
            Else
                item.sconto = 0
                item.listinoNettoIvato = item.listinoIvato
                item.listinoNetto = item.listino
            End If
        ElseIf GetMainGridView().FocusedColumn.Name = ResourceStringResolver.GetString(358730877) Then
            ' After the net price is edited, the gross price is derived with VAT and the discount
            ' is measured again against the net gross price.
            item.listinoIvato = Math.Round(PriceMath.AddVatRounded(item.listino, item.percIva), 2, MidpointRounding.AwayFromZero)
            item.sconto = Math.Round(PriceMath.ComputeDiscountPercent(item.listinoNettoIvato, item.listinoIvato), 2, MidpointRounding.AwayFromZero)
        ElseIf GetMainGridView().FocusedColumn.Name = ResourceStringResolver.GetString(358730730) Then
            ' After the VAT code changes, the gross values are rebuilt from the nets and the nets
            ' from the grosses, so both pairs use the new rate. An unknown code shows an error and
            ' leaves the prices as they were.
            Dim wAliqIva As codiciIVA = CType(VatRateCollection.Lookup(item.idIva), codiciIVA)
            If wAliqIva IsNot Nothing Then
                item.percIva = wAliqIva.Percentuale
                item.listinoIvato = PriceMath.AddVat(item.listino, item.percIva)
                item.listinoNettoIvato = PriceMath.AddVat(item.listinoNetto, item.percIva)
                item.listino = PriceMath.RemoveVat(item.listinoIvato, item.percIva)
                item.listinoNetto = PriceMath.RemoveVat(item.listinoNettoIvato, item.percIva)
            Else
                XtraMessageBox.Show(ResourceStringResolver.GetString(358736146), ResourceStringResolver.GetString(358736248), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        ElseIf GetMainGridView().FocusedColumn.Name = ResourceStringResolver.GetString(358730739) Then
            ' The flag makes the row refresh only after the overload has run.
            azzeraNetto = True
        ElseIf GetMainGridView().FocusedColumn.Name = GetDiscountColumn().Name Then
            ' After the discount is edited, the price is derived from the discount instead.
            RecalculateFromPrice(item)
        ElseIf GetMainGridView().FocusedColumn.Name = CodeColumn.Name Then
        End If

        Try
            If item IsNot Nothing Then RecalculateRow(item)
        Catch
        End Try

        If azzeraNetto Then
            RefreshDocumentRow(item)
        End If

        RefreshTotals()

    End Sub

    ''' <summary>
    ''' Treats a missing discount as 0, then derives the rounded gross price from the net gross
    ''' price and the discount, and the net price from that gross price.
    ''' </summary>
    Private Shared Sub RecalculateFromPrice(ByVal a As tmpDoc)
        If Not a.sconto.HasValue Then
            a.sconto = 0
        End If
        a.listinoIvato = Math.Round(PriceMath.SubtractPercent(a.listinoNettoIvato, CDec(a.sconto)), 2, MidpointRounding.AwayFromZero)
        a.listino = PriceMath.RemoveVat(a.listinoIvato, a.percIva)
    End Sub
#End Region

End Class
