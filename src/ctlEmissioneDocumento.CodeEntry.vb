' Matches what the operator types or scans into the main code field to an article, a voucher or
' free text, and turns each match into a document line. Articles that expire go through ResolveLot
' to pick a lot. Vouchers go through ApplyVoucher as a line on the card article, and both paths
' end in AddDocumentLine. RecalculateDocumentRows reprices the temporary rows for the current
' customer type, and UpdatePromoRow keeps one prendi/paghi row per promotion key in step with the
' ordered quantity. HasSinglePromotion and GetLoyaltyPoints leave their filters on the shared
' promotion collections, and later code reads item 0 of those collections.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports System.ComponentModel
Imports CALTEVEX.COM.dati
Imports CaltevexCom.tmp

Partial Public Class ctlEmissioneDocumento
    Inherits XtraUserControl
    Implements IActivatable

    ''' <summary>
    ''' Reloads the article from its session so the expiry flag and lot list are current, then adds
    ''' one document line. Returns False only when the lot picker is confirmed with no lot chosen.
    ''' Every other path returns True, including a cancelled picker that adds nothing, and the
    ''' caller then clears the entry field.
    ''' </summary>
    Private Function ResolveLot(ByRef a As articolo, e As PriceTagCodeParser) As Boolean

        'controllo se l'articolo selezionato scade e se il lotto è valido

        'carica l'articolo in cui associare la qta

        a.Session.Reload(a, False)

        If a.scade Then

            'apre la schermata per trovare il lotto 
            Dim lotto As CALTEVEX.COM.dati.lotto = Nothing
            If e.HasEntry Then
                ' When the parser recognised an entry, its extracted value is used instead of the
                ' raw text, so a scanned label resolves to its lot code.
                lotto = GetDataSession().FindObject(Of CALTEVEX.COM.dati.lotto)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358661353), e.ExtractValue))
            Else
                lotto = GetDataSession().FindObject(Of CALTEVEX.COM.dati.lotto)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358661353), GetMainTextEdit().Text))
            End If

            If lotto IsNot Nothing Then

                AddDocumentLine(a, e, lotto)

            Else

                ' With no direct lot match, only lots with at least one unit available are
                ' candidates. Exactly one candidate is used without asking. Zero or several
                ' candidates open the picker.
                Dim lotti = From ll In a.lotti
                           Where ll.disponibilita >= 1 Select ll

                If lotti.Count = 1 Then

                    ' The candidate is fetched again by gid through the data session, so the lot
                    ' on the line belongs to that session.
                    lotto = GetDataSession().GetObjectByKey(Of CALTEVEX.COM.dati.lotto)(CType(lotti(0), CALTEVEX.COM.dati.BASE_ALL).gid)

                    AddDocumentLine(a, e, lotto)

                Else

                    Using frmLotto = New ArticleLotPicker(ResourceStringResolver.GetString(358740043))
                        frmLotto.SetArticle(a)
                        If frmLotto.ShowDialog(Me.ParentForm) = Windows.Forms.DialogResult.OK Then
                            If frmLotto.lottoArticoloDaScegliere Is Nothing Then
                                XtraMessageBox.Show(ResourceStringResolver.GetString(358743994), ResourceStringResolver.GetString(358743833), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                Return False
                            Else
                                lotto = GetDataSession().GetObjectByKey(Of CALTEVEX.COM.dati.lotto)(CType(frmLotto.lottoArticoloDaScegliere, CALTEVEX.COM.dati.BASE_ALL).gid)

                                AddDocumentLine(a, e, lotto)
                            End If
                        End If
                    End Using

                End If
            End If

        Else

            ' Articles that do not expire get a line with no lot.
            AddDocumentLine(a, e, Nothing)

        End If

        Return True

    End Function

    ''' <summary>
    ''' Tries the entry as an article code first, then as a voucher, then as a free text import.
    ''' Setting e.Cancel keeps focus in the editor when nothing usable was found.
    ''' </summary>
    Private Sub OnCodeEntryValidating(sender As Object, e As CancelEventArgs)

        ' An empty field is accepted without any lookup, so leaving the editor blank never raises
        ' an error.
        If GetMainTextEdit().Text = String.Empty Then Exit Sub

        'new 06/06/2011
        Dim articoloParsato As New PriceTagCodeParser(GetMainTextEdit().Text)
        If articoloParsato.HasEntry Then
            _resultItems.Filter = CriteriaOperator.Parse(ResourceStringResolver.GetString(358743909), articoloParsato.ExtractValue)
        Else
            _resultItems.Filter = CriteriaOperator.Parse(ResourceStringResolver.GetString(358743909), GetMainTextEdit().Text)
        End If

        If _resultItems.Count > 0 Then
            ' Only the first match's id is used. The second collection must then hold exactly one
            ' article, otherwise the error branch runs.
            GetSecondaryCollection().Filter = CriteriaOperator.Parse(ResourceStringResolver.GetString(358661595), _resultItems(0).id)
            If GetSecondaryCollection().Count = 1 Then
                Dim myArt As articolo = CType(GetSecondaryCollection()(0), articolo)

                ' When ResolveLot returns False, the text stays in the field for another try.
                If Not ResolveLot(myArt, articoloParsato) Then Exit Sub

            Else
                Dim errore As New ErrorReporter(ResourceStringResolver.GetString(358743893), Nothing, ResourceStringResolver.GetString(358743882))
                errore.ShowErrorDialog(True)
                e.Cancel = True
            End If

            ' This runs after a resolved article and also after the error branch, so the field is
            ' emptied in both cases.
            GetMainTextEdit().Text = String.Empty
            GetMainTextEdit().Focus()
        Else
            ' The voucher lookup uses the raw text, not the parser's extracted value.
            Dim idBuono As buoni = GetDataSession().FindObject(Of buoni)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358743688), GetMainTextEdit().Text))

            If idBuono IsNot Nothing Then

                If Not ApplyVoucher(idBuono) Then Exit Sub
                GetMainTextEdit().Text = String.Empty
                GetMainTextEdit().Focus()

            Else

                If _allowFreeText Then

                    ' Free text import is tried only when it is allowed. Success ends the handler
                    ' without the error message.
                    If ImportArticlesFromSelection(GetMainTextEdit().Text) Then Exit Sub

                End If

                XtraMessageBox.Show(ResourceStringResolver.GetString(358743800), ResourceStringResolver.GetString(358648053), MessageBoxButtons.OK, MessageBoxIcon.Error)
                GetMainTextEdit().Focus()
                e.Cancel = True

            End If

        End If
    End Sub

    ''' <summary>
    ''' Turns a voucher into a line on the shared card article. The article's description and prices
    ''' are overwritten with this voucher's data right before the line is added, and the voucher is
    ''' then recorded in _vouchers. Returns False, adding nothing, when the operator refuses an
    ''' already used voucher or when the card article is missing.
    ''' </summary>
    Private Function ApplyVoucher(a As buoni) As Boolean

        If a.dataUtilizzo.HasValue Then

            ' An already used voucher can still be accepted. Its usage date is shown, and
            ' answering No aborts.
            If XtraMessageBox.Show(String.Format(ResourceStringResolver.GetString(358743754), a.dataUtilizzo), ResourceStringResolver.GetString(358743663), MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.No Then
                Return False
            End If

        End If

        'recupera l'articolo "card"
        Dim art As articolo = GetDataSession().FindObject(Of articolo)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358650635), ResourceStringResolver.GetString(358641208)))

        ' Seeding errors are shown to the operator. The voucher is refused in any case, so it
        ' has to be scanned again once the card article exists.
        If art Is Nothing Then
            Try
                Call Startup.SeedArticles(GetDataSession())
            Catch ex As Exception
                XtraMessageBox.Show(ex.Message, String.Empty, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End Try
            XtraMessageBox.Show(ResourceStringResolver.GetString(358743618), ResourceStringResolver.GetString(358743465), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End If

        art.descrizione = String.Format(ResourceStringResolver.GetString(358743434), a.dataCreazione)

        ' The voucher amount is treated as the VAT-inclusive price. When a VAT code is found, the
        ' net price is derived from it with that rate. Without one, net equals gross and no VAT
        ' code is set.
        art.listinoVenditaIvato = a.importo

        Dim iva = VatCodeSync.FindVatCode(art.Session)

        If iva IsNot Nothing Then
            art.listinoVendita = PriceMath.RemoveVatRounded(a.importo, iva.Percentuale)
            art.idCodiceIVA = iva
        Else
            art.listinoVendita = a.importo
            art.idCodiceIVA = Nothing
        End If

        art.idDipartimento = DepartmentSync.FindDepartment(art.Session)
        ' The cash-register description is the description truncated to the length from
        ' ArticleStock.GetDefaultLabelCount.
        art.descrizioneCassa = DateFormatter.Truncate(art.descrizione, ArticleStock.GetDefaultLabelCount())

        ' CurrentQuantity is set immediately before the card line is added and is not restored
        ' here.
        CurrentQuantity = -1

        AddDocumentLine(art, Nothing, Nothing)

        ' Vouchers are recorded only after their line was added.
        _vouchers.Add(a)

        Return True

    End Function

    ''' <summary>
    ''' Reprices every temporary document row for the current customer type, after a licence check
    ''' and the operator's confirmation. Rows already stamped with that type's gid are skipped, so a
    ''' repeated run only touches rows priced for another type. The promotion cache and coupon lines
    ''' are cleared first, because each repriced row is passed to AddArticleLine again.
    ''' </summary>
    Private Sub RecalculateDocumentRows()

        Dim articolo As articolo

        If Not LicenseManager.HasFeature2() Then Exit Sub

        If XtraMessageBox.Show(ResourceStringResolver.GetString(358743524), ResourceStringResolver.GetString(358743327), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

            GetMainGrid().BeginUpdate()

            'Azzera la lista delle promo e dei punti fedeltà

            _cache.Clear()
            _couponLines.Clear()

            'svuota lista articoli

            Using ltmpDoc As New XPCollection(Of tmpDoc)(GetSecondarySession(), CriteriaOperator.Parse(ResourceStringResolver.GetString(358650635), ResourceStringResolver.GetString(358637885)))
                ' Matching rows are deleted and the deletion is saved before the loop starts.
                GetSecondarySession().Delete(ltmpDoc)
                GetSecondarySession().Save(ltmpDoc)
            End Using

            Try
                For Each tm As tmpDoc In GetTempDocuments()

                    ' A customer without a type stops the whole run. Exit Sub still passes through
                    ' Finally, so the grid update ends, but RefreshTotals is not called.
                    If _customer.idTipoCliente Is Nothing Then
                        XtraMessageBox.Show(ResourceStringResolver.GetString(358743411), ResourceStringResolver.GetString(358743182), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Exit Sub
                    ElseIf tm.gidTipoCliente = CType(_customer.idTipoCliente, BASE_ALL).gid Then
                        Continue For
                    End If

                    ' Blank article ids and excluded codes are not repriced. Only one particular
                    ' excluded code warns the operator.
                    If String.IsNullOrWhiteSpace(tm.idArticolo) Then Continue For

                    If ArticleStock.IsExcludedCode(tm.idArticolo) Then

                        If tm.idArticolo = ResourceStringResolver.GetString(358641156) Then
                            XtraMessageBox.Show(ResourceStringResolver.GetString(358743289), ResourceStringResolver.GetString(358743149), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        End If

                    Else

                        'recupero prezzi articoli
                        articolo = GetDataSession().FindObject(Of articolo)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358650635), tm.idArticolo))

                        If articolo IsNot Nothing Then

                            tm.listinoNetto = articolo.listinoVendita
                            tm.listinoNettoIvato = articolo.listinoVenditaIvato
                            tm.idIva = CType(articolo.idCodiceIVA, BASE_ALL).gid
                            tm.percIva = articolo.idCodiceIVA.Percentuale
                            Dim fuoriPromo As Boolean = False
                            ' fuoriPromo starts False, and its value after the call is stored as
                            ' the row's promo flag next to the returned discount percentage.
                            Dim perc As Decimal = ArticleStock.GetDiscountPrice(articolo, _customer, _activePromotions, fuoriPromo)
                            tm.sconto = perc
                            tm.isPromo = fuoriPromo

                            Dim scontoRetePromoArticolo As Decimal = PriceMath.SubtractPercent(articolo.listinoVenditaIvato, CDec(tm.sconto))
                            Dim scontoRetePromoArticoloSenzaIva As Decimal = PriceMath.RemoveVatRounded(scontoRetePromoArticolo, articolo.idCodiceIVA.Percentuale)

                            ' With a discount, the gross price is the discounted one rounded to
                            ' two places. The net price then stays the article's net list price
                            ' when its VAT is on the list price, otherwise it becomes the
                            ' discounted net. Without a discount, the net list price is copied
                            ' unrounded and only the gross is rounded, e.g. 2.345 becomes 2.35
                            ' with AwayFromZero.
                            If tm.sconto <> 0 Then
                                tm.listinoIvato = PriceMath.RoundAwayFromZero(scontoRetePromoArticolo, 2)
                                If articolo.ivaSuListino Then
                                    tm.listino = PriceMath.RoundAwayFromZero(articolo.listinoVendita, 2)
                                Else
                                    tm.listino = PriceMath.RoundAwayFromZero(scontoRetePromoArticoloSenzaIva, 2)
                                End If
                            Else
                                tm.listino = articolo.listinoVendita
                                tm.listinoIvato = Math.Round(articolo.listinoVenditaIvato, 2, MidpointRounding.AwayFromZero)
                            End If

                            If _captionMode = SalesDiscounts.DisplayMode.NProdottiNPunti Then
                                ApplyCustomerPricing(articolo, tm, perc)
                            End If

                            ' Totals are price times quantity, computed after ApplyCustomerPricing
                            ' has run. For example, listino 4.50 and qta 3 give totRigo 13.50.
                            tm.totRigo = tm.listino * tm.qta
                            tm.totRigoIvato = tm.listinoIvato * tm.qta
                            ' Stamping the customer type gid marks the row as done, which is the
                            ' skip test at the top of the loop.
                            tm.gidTipoCliente = CType(_customer.idTipoCliente, BASE_ALL).gid
                            tm.Save()

                            AddArticleLine(tm, articolo)

                        End If

                    End If

                Next

                GetTempDocuments().Reload()

            Catch ex As Exception

                Dim x As New ErrorReporter(ResourceStringResolver.GetString(358742965), ex, ResourceStringResolver.GetString(358634157))
                x.ShowErrorDialog(True)

            Finally
                GetMainGrid().EndUpdate()

            End Try

            RefreshTotals()

        End If

    End Sub

    ''' <summary>
    ''' Runs only when the article has exactly one promotion. The key g is the promotion gid for
    ''' mix-and-match promotions, which sum the rows of that promotion at the same original gross
    ''' price. Otherwise g is the article gid, which sums that article's rows. A given rigo is
    ''' registered for coupons and in the cache entry for g. Nothing only recomputes the free row.
    ''' </summary>
    Private Sub UpdatePromoRow(art As articolo, rigo As tmpDoc)

        Dim qtaOrdinata As Decimal
        Dim g As Guid

        'mi trovo un articolo promozionato
        If Not HasSinglePromotion(art) Then Exit Sub

        'recupera la qta ordinata
        If _articlePromotions(0).idPromozione.mixMatch Then
            qtaOrdinata = (From t In New XPQuery(Of tmpDoc)(GetSecondarySession())
                           Where t.gidPromo = _articlePromotions(0).idPromozione.gid AndAlso t.listinoOriIvato = art.listinoVenditaIvato
                           Select t).Sum(Function(r) r.qta)
            g = _articlePromotions(0).idPromozione.gid
        Else
            qtaOrdinata = (From t In New XPQuery(Of tmpDoc)(GetSecondarySession())
                           Where t.idArticolo = art.idArticolo
                           Select t).Sum(Function(r) r.qta)
            g = art.gid
        End If

        Try
            ' Card-only promotions need a customer id of at least 100 and a non-blank card, the
            ' same threshold as the idCliente > 99 test in GetLoyaltyPoints. An exception in these
            ' checks is reported, and processing continues as if the check passed.
            If _articlePromotions(0).idPromozione.soloConTessera Then
                If _customer.idCliente < 100 Then Exit Sub
                If String.IsNullOrWhiteSpace(_customer.tessera) Then Exit Sub
            End If
        Catch ex As Exception
            Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358743182), ex, ResourceStringResolver.GetString(358742986))
            reporter.ShowErrorDialog(True)
        End Try

        Try
            If (_articlePromotions(0).idPromozione.idTipoCliente IsNot Nothing) AndAlso (CType(_articlePromotions(0).idPromozione.idTipoCliente, BASE_ALL).gid <> CType(_customer.idTipoCliente, BASE_ALL).gid) Then
                Exit Sub
            End If
        Catch ex As Exception
            Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358742855), ex, ResourceStringResolver.GetString(358742718))
            reporter.ShowErrorDialog(True)
        End Try

        'aggancio la riga ai fidelity point
        If (rigo IsNot Nothing) AndAlso (_articlePromotions(0).puntiFidelity > 0) Then
            _couponLines.Add(New CouponLine(rigo, _articlePromotions(0).puntiFidelity, CInt(rigo.qta)))
        End If

        If rigo IsNot Nothing Then

            'aggancio la riga alla lista delle promo dictionary
            _cache(g).GetDocuments().Add(rigo)

        End If

        Dim qtaMezze As Long

        ' Integer division counts complete promotion groups. CLng first rounds a fractional
        ' quantity to the nearest whole number, with .5 going to the even one. For example, 7
        ' ordered with prendi 3 gives 2 groups.
        qtaMezze = CLng(qtaOrdinata) \ CLng(_articlePromotions(0).idPromozione.prendi)

        If qtaMezze > 0 Then

            'resto promo
            If _cache(g).GetCurrentDocument() Is Nothing Then
                Dim rp As tmpDoc = BuildDocFromPromotion(art, g, qtaMezze)
                If rp Is Nothing Then Exit Sub
                _cache(g).SetCurrentDocument(rp)
                GetTempDocuments().Reload()
            Else
                Dim rp As tmpDoc = GetSecondarySession().GetObjectByKey(Of tmpDoc)(_cache(g).GetCurrentDocument().Oid)
                If rp IsNot Nothing Then
                    ' The free quantity is negative: groups times (prendi - paghi). With prendi 3,
                    ' paghi 2 and 7 ordered, qta = -2 * (3 - 2) = -2, and the totals follow from
                    ' listino.
                    rp.qta = CDec(-(CLng(qtaOrdinata) \ CLng(_articlePromotions(0).idPromozione.prendi))) * (_articlePromotions(0).idPromozione.prendi - _articlePromotions(0).idPromozione.paghi)
                    rp.totRigo = rp.listino * rp.qta
                    rp.totRigoIvato = rp.listinoIvato * rp.qta
                    rp.Save()
                End If
                GetTempDocuments().Reload()
            End If

        Else
            ' Once the ordered quantity falls below one full group, the existing free row is
            ' deleted and the cache forgets it.
            If _cache(g).GetCurrentDocument() IsNot Nothing Then
                Dim rp As tmpDoc = GetSecondarySession().GetObjectByKey(Of tmpDoc)(_cache(g).GetCurrentDocument().Oid)
                rp.Delete()
                _cache(g).SetCurrentDocument(Nothing)
                GetTempDocuments().Reload()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Returns True only when exactly one promotion matches the article. The filter stays on
    ''' _articlePromotions, which is what lets UpdatePromoRow read item 0 afterwards.
    ''' </summary>
    Private Function HasSinglePromotion(a As articolo) As Boolean

        _articlePromotions.Filter = CriteriaOperator.Parse(ResourceStringResolver.GetString(358650635), a)

        If _articlePromotions.Count = 1 Then

            Return True

        End If

        Return False

    End Function

    ''' <summary>
    ''' Returns the points of the article's single active promotion when its customer type is unset
    ''' or matches, and, for card-only promotions, when the customer id is above 99. Returns zero
    ''' otherwise, including when zero or several promotions match. The filter stays on
    ''' _activePromotions, the collection RecalculateDocumentRows passes to GetDiscountPrice.
    ''' </summary>
    Private Function GetLoyaltyPoints(ByVal a As articolo) As Integer

        _activePromotions.Filter = CriteriaOperator.Parse(ResourceStringResolver.GetString(358650635), a)

        If _activePromotions.Count = 1 Then

            If (_activePromotions(0).idPromozione.idTipoCliente Is Nothing) OrElse (CType(_activePromotions(0).idPromozione.idTipoCliente, BASE_ALL).gid = CType(_customer.idTipoCliente, BASE_ALL).gid) Then
                If _activePromotions(0).idPromozione.soloConTessera Then
                    If _customer.idCliente > 99 Then
                        Return _activePromotions(0).puntiFidelity
                    End If
                Else
                    Return _activePromotions(0).puntiFidelity
                End If
            End If

        End If

        Return 0

    End Function

End Class
