' Builds and maintains the rows of the document being issued in this control. AddDocumentLine
' turns an articolo into a tmpDoc row saved in the secondary session. Along the way it checks the
' station lock, asks for rental and serial data, and computes discount and prices. After saving
' the row it may call checkPromoItems to reprice other rows tied to the same promotion, and it
' adds linked or service articles. CreateMessageLine writes zero-value text rows, used for serial
' notes and for point-redemption messages. AddFidelityRedemption and BuildFidelityRedemption work
' on loyalty prizes and points through the shared _documentLines and _couponLines lists.
Imports DevExpress.XtraEditors
Imports CALTEVEX.COM.dati
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Data
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports DevExpress.XtraPrinting
Imports System.Drawing.Printing
Imports CaltevexCom.tmp
Partial Public Class ctlEmissioneDocumento
    Inherits XtraUserControl

    ' Gestione PROMOZIONI (Nel caso di promo a buono ma con articolo zero servivano le quantita)
    Public Sub checkPromoItems(promo As promozione)

        ' A missing promotion leaves every row untouched.
        If promo Is Nothing Then Return

        ' Only promotions whose tipo is 1 and whose subTipo is nonzero are rechecked; any other
        ' kind returns here.
        If promo.tipo <> 1 Then Return
        If promo.subTipo = 0 Then Return
        ' The query uses the secondary session, the one AddDocumentLine and CreateMessageLine save
        ' rows into, so it sees the rows already on this document.
        Dim X_TMP As New XPQuery(Of tmpDoc)(GetSecondarySession())

        ' Rows are matched on gidPromoVerifica, which AddDocumentLine fills from the parent key of
        ' the discount it computed; that field is what ties a row to the promotion being
        ' rechecked.
        Dim TMP_PROM = (From t In X_TMP Where t.gidPromoVerifica = promo.gid Select t)

        ' Grid updates are suspended while several rows are saved and recalculated, and the
        ' Finally runs EndDataUpdate even if the query or a save throws.
        GetMainGridView().BeginDataUpdate()
        Try
            For Each promoArticolo In TMP_PROM
                Dim scontoPercPromo As Decimal
                ' Any exception while handling one row is caught and discarded, so the loop goes
                ' on to the next row.
                Try
                    ' If no articolo exists for the stored gid, the row is left as it is.
                    Dim theArticolo As articolo = GetMainSession().GetObjectByKey(Of articolo)(promoArticolo.gidArticolo)

                    If theArticolo IsNot Nothing Then
                        ' Quantity 0 is passed here, while AddDocumentLine passes the current
                        ' quantity; the returned amount is compared with the row's stored sconto.
                        Dim prezzoPromo = ComputeDiscount(theArticolo, 0)
                        scontoPercPromo = prezzoPromo.GetAmount()

                        ' Only rows whose discount changed are written, so a repeated call with
                        ' nothing new saves nothing. Example: a row saved with sconto 0 that now
                        ' gets 10 becomes sconto 10 with isPromo True and is recalculated; on the
                        ' next pass it is skipped.
                        If promoArticolo.sconto <> scontoPercPromo Then
                            promoArticolo.sconto = prezzoPromo.GetAmount()
                            promoArticolo.isPromo = CBool(promoArticolo.sconto > 0)
                            promoArticolo.Save()

                            ' The row is saved with its new sconto before both recalculation calls
                            ' receive it.
                            RecalculateFromPrice(promoArticolo)
                            RecalculateRow(promoArticolo)
                        End If
                    End If

                Catch
                End Try
            Next

        Finally
            GetMainGridView().EndDataUpdate()
        End Try

    End Sub

    ''' <summary>
    ''' Returns the payment data carrying points, or Nothing when the customer has no type, when the
    ''' auto-print limit is hit, or when there is nothing to redeem.
    ''' </summary>
    Private Function BuildFidelityRedemption(documentGid As Guid, note As String, documentDate As Date) As clsDatiPagamento
        ' The LoyaltyPoints constructor below reads idTipoCliente.gid, so a customer without a
        ' type is stopped here with a warning.
        If _customer.idTipoCliente Is Nothing Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358709227), ResourceStringResolver.GetString(358709007), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return Nothing
        End If
        Dim punti As LoyaltyPoints
        ' With _autoPrint set, more than 10 fidelityPunto records in the main session stop the
        ' build with an information message.
        If _autoPrint Then
            Using x_punti As New XPCollection(Of fidelityPunto)(GetMainSession())
                If x_punti.Count > 10 Then
                    XtraMessageBox.Show(ResourceStringResolver.GetString(358709100), ResourceStringResolver.GetString(358637498), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return Nothing
                End If
            End Using
        End If
        punti = New LoyaltyPoints(_customer.idCliente, _customer.idTipoCliente.gid, _customer.tessera)
        ' A redemption is built when the points are eligible, or when either the document list or
        ' the coupon list has any entry even if IsEligible returns False.
        If punti.IsEligible() OrElse (_documentLines.Count > 0 Or _couponLines.Count > 0) Then
            Dim redemption As New clsDatiPagamento()
            ' Order matters: previous balance, then points assigned for documentGid, then points
            ' deducted for the document articles, then the coupon total. That total is read back
            ' and passed to AddPoints. Example: coupons with indexes 5 and 3 give 8, and AddPoints
            ' receives 8.
            redemption.SetPreviousBalance(_documentNumber)
            redemption.SetAssignedPoints(punti.AssignPoints(documentGid))
            redemption.SetDeductedPoints(punti.ProcessDocumentArticles(documentGid, _documentLines))
            redemption.SetCouponPoints(_couponLines.Select(AddressOf GetIndex).Sum())
            punti.AddPoints(documentGid, redemption.GetCouponPoints())
            Return redemption
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Adds either a prize row or a points-message row to _documentLines once the redeem dialog
    ''' returns OK.
    ''' </summary>
    Friend Sub AddFidelityRedemption()
        ' Customers whose idCliente is below 100 get an information message and nothing is added.
        If _customer.idCliente < 100 Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358742159), ResourceStringResolver.GetString(358742222), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If
        Using frm As New FidelityRedeemDialog()
            ' The points offered are _documentNumber minus _articleLineCount; for example 250 and
            ' 40 offer 210.
            frm.SetAvailablePoints(_documentNumber - _articleLineCount)
            If frm.ShowDialog(Me.ParentForm) = DialogResult.OK Then
                ' The list is created on first use, so a redemption can be added before any other
                ' entry exists.
                If _documentLines Is Nothing Then
                    _documentLines = New List(Of DocumentEntry)
                End If
                Dim premio As fidelityPremio
                Dim entry As DocumentEntry
                Dim theLotto As lotto
                Dim lotti As IEnumerable(Of lotto)
                Dim msgEntry As DocumentEntry
                ' Prize mode adds the prize article as a row; the other mode adds only a text
                ' message.
                If frm.GetRedeemMode() = FidelityRedeemDialog.RedeemMode.Prize Then
                    premio = GetMainSession().GetObjectByKey(Of fidelityPremio)(frm.GetPrizeId())
                    If premio IsNot Nothing Then
                        theLotto = Nothing
                        ' Lots are looked at only when the prize has an article and that article's
                        ' scade flag is set; otherwise theLotto stays Nothing.
                        If Not DateFormatter.IsEmpty(premio.articolo) AndAlso premio.articolo.scade Then
                            ' Candidate lots are those passing HasRemainingStock, mapped through
                            ' SelectAvailableLot. Exactly one candidate is used directly, re-read
                            ' by gid from the main session.
                            lotti = premio.articolo.lotti.AsEnumerable().Where(AddressOf HasRemainingStock).Select(AddressOf SelectAvailableLot)
                            If lotti.Count() = 1 Then
                                theLotto = GetMainSession().GetObjectByKey(Of lotto)(lotti.ElementAtOrDefault(0).gid)
                            Else
                                ' With zero or several candidates the user picks. Cancel leaves
                                ' theLotto Nothing and the prize is still added without a lot,
                                ' while OK with no selection aborts the whole redemption.
                                Using frmLotto As New ArticleLotPicker(ResourceStringResolver.GetString(358742073))
                                    frmLotto.SetArticle(premio.articolo)
                                    If frmLotto.ShowDialog(Me.ParentForm) = DialogResult.OK Then
                                        If frmLotto.GetSelectedLot() Is Nothing Then
                                            XtraMessageBox.Show(ResourceStringResolver.GetString(358742056), ResourceStringResolver.GetString(358737913), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                            Return
                                        End If
                                        theLotto = GetMainSession().GetObjectByKey(Of lotto)(frmLotto.GetSelectedLot().gid)
                                    End If
                                End Using
                            End If
                        End If
                        Dim docPremio As tmpDoc = BuildDocFromLoyaltyPrize(premio)
                        ' The entry carries the points used and a fixed quantity of 1. The article
                        ' gid is set as document id and, when a lot was chosen, the lot gid as
                        ' other id.
                        entry = New DocumentEntry(docPremio, frm.GetPointsUsed())
                        If Not DateFormatter.IsEmpty(premio.articolo) Then
                            entry.SetDocumentId(premio.articolo.gid)
                        End If
                        If theLotto IsNot Nothing Then
                            entry.SetOtherId(theLotto.gid)
                        End If
                        entry.SetAmount(1)
                        _documentLines.Add(entry)
                    Else
                        ' A prize key with no matching record shows an error and adds nothing.
                        Dim err As New ErrorReporter(ResourceStringResolver.GetString(358737868), Nothing, ResourceStringResolver.GetString(358737697))
                        err.ShowErrorDialog(True)
                    End If
                Else
                    ' The entry starts with no row. The message row is created and saved by
                    ' CreateMessageLine with skipRegistration True and then attached.
                    msgEntry = New DocumentEntry(Nothing, frm.GetPointsUsed())
                    msgEntry.SetDocument(CreateMessageLine(String.Format(ResourceStringResolver.GetString(358737757), frm.GetPointsUsed()), True))
                    _documentLines.Add(msgEntry)
                End If
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Main path for putting one article on the document. Lock, rental, serial and contract checks
    ''' come first, then prices, save, promotion recheck, and linked or service articles. Most early
    ''' exits clear the input box, but a cancelled rental dialog or a contract conflict returns
    ''' without clearing it.
    ''' </summary>
    Private Sub AddDocumentLine(theArticolo As articolo, priceCode As PriceTagCodeParser, theLotto As lotto)
        Dim rigo As tmpDoc
        Dim serial As String
        Dim sconto As Decimal
        Dim blocco As blocchi_AC
        Dim importo As LineAmount
        Dim isNoleggio As Boolean = False
        serial = String.Empty
        Dim msg As String
        Dim prezzoScontato As Decimal
        Dim isPromo As Boolean
        Dim postazione As postazioni
        Dim promo As promozione
        Dim listinoScontato As Decimal
        Dim statoNoleggio As RentalHelper.RentalStatus

        ' When blocking is on and the article has stampaBuonoRitiro, a blocchi_AC record binds the
        ' article to one station. The first use creates the lock for this station; a lock held by
        ' a station other than _blockingGid stops the line, naming that station's descrizione when
        ' it is found.
        If _blockingEnabled And theArticolo.stampaBuonoRitiro Then
            blocco = theArticolo.Session.FindObject(Of blocchi_AC)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358737589), theArticolo.gid))
            If blocco Is Nothing Then
                ' New Guid throws if the stored app id is not in GUID format; that failure, like a
                ' failed save, lands in the Catch, which reports it and clears the input.
                Try
                    blocco = New blocchi_AC(theArticolo.Session)
                    blocco.gidArticolo = theArticolo.gid
                    blocco.gidPostazione = New Guid(AppPaths.LoadStoredAppId())
                    blocco.Save()
                Catch ex As Exception
                    Dim err As New ErrorReporter(ResourceStringResolver.GetString(358737569), ex, ResourceStringResolver.GetString(358737551))
                    err.ShowErrorDialog(True)
                    GetMainTextEdit().Text = String.Empty
                    Return
                End Try
            Else
                postazione = theArticolo.Session.GetObjectByKey(Of postazioni)(blocco.gidPostazione)
                If _blockingGid <> blocco.gidPostazione Then
                    msg = ResourceStringResolver.GetString(358737645)
                    If postazione IsNot Nothing Then
                        msg = ResourceStringResolver.GetString(358737425) & postazione.descrizione
                    End If
                    msg = msg & ResourceStringResolver.GetString(358737496)
                    XtraMessageBox.Show(msg, ResourceStringResolver.GetString(358737297), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    GetMainTextEdit().Text = String.Empty
                    Return
                End If
            End If
        End If

        Dim prezzoNoleggio As Decimal = 0
        ' For a rentable article the dialog supplies quantity, rental price and date. The date
        ' overwrites _documentDate and is later stored as dataScadenzaNoleggio. isNoleggio is True
        ' only when the dialog is in date mode.
        If theArticolo.noleggiabile Then
            Using frmNoleggio As New ArticleRentalForm(theArticolo)
                If frmNoleggio.ShowDialog(Me.ParentForm) = DialogResult.OK Then
                    isNoleggio = frmNoleggio.IsDateMode()
                    CurrentQuantity = CDec(frmNoleggio.GetQuantityEdit().EditValue)
                    prezzoNoleggio = CDec(frmNoleggio.GetDescriptionEdit().EditValue)
                    _documentDate = frmNoleggio.GetSelectedDate()
                Else
                    Return
                End If
            End Using
        End If

        If theArticolo.chiediSN Then
            Using frmInput As New InputDialog2()
                ' Only OK takes the typed text.
                If frmInput.ShowDialog(Me.ParentForm) = DialogResult.OK Then
                    serial = frmInput.GetInputText()
                End If
            End Using
            ' An empty or blank serial prompts a Yes/No question: No clears the input and stops,
            ' while Yes goes on with an empty serial.
            If String.IsNullOrWhiteSpace(serial) AndAlso XtraMessageBox.Show(ResourceStringResolver.GetString(358737289), ResourceStringResolver.GetString(358737252), MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.No Then
                GetMainTextEdit().Text = String.Empty
                Return
            End If
        End If

        ' A rental with a serial is checked against contracts of any status, and the line is
        ' refused when CheckRentalContract returns True.
        If isNoleggio AndAlso Not String.IsNullOrWhiteSpace(serial) Then
            statoNoleggio = RentalHelper.RentalStatus.Any
            If RentalHelper.CheckRentalContract(theArticolo, serial, statoNoleggio) Then
                XtraMessageBox.Show(String.Format(ResourceStringResolver.GetString(358737219), serial), ResourceStringResolver.GetString(358647819), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return
            End If
        End If

        ' The row lives in the secondary session; rigo.Save is first reached further down, after
        ' the department read.
        rigo = New tmpDoc(GetSecondarySession())
        isPromo = False
        sconto = 0
        ' A nonzero promotional amount marks the row as promo. gidPromo is set only for a
        ' non-empty key, but gidPromoVerifica is always copied, and that is the field
        ' checkPromoItems queries.
        importo = ComputeDiscount(theArticolo, CurrentQuantity)
        sconto = importo.GetAmount()
        If importo.GetKey() <> Guid.Empty Then
            rigo.gidPromo = importo.GetKey()
        End If
        rigo.gidPromoVerifica = importo.GetParentKey()
        rigo.isTrigger = importo.GetIsVisible()
        ' When the promotion gives 0, the discount falls back to GetDiscountPrice with the
        ' customer and the active promotions.
        If sconto = 0 Then
            sconto = ArticleStock.GetDiscountPrice(theArticolo, _customer, _activePromotions, isPromo)
        Else
            isPromo = True
        End If
        ' The discounted VAT-inclusive price is rounded to two decimals with midpoints away from
        ' zero before VAT is removed, e.g. 12.345 becomes 12.35.
        prezzoScontato = Math.Round(PriceMath.SubtractPercent(theArticolo.listinoVenditaIvato, sconto), 2, MidpointRounding.AwayFromZero)
        listinoScontato = PriceMath.RemoveVat(prezzoScontato, theArticolo.idCodiceIVA.Percentuale)
        ' With a price-tag code, the quantity is read from the code against the discounted price
        ' and replaces any quantity set earlier.
        If priceCode IsNot Nothing AndAlso priceCode.HasEntry() Then
            CurrentQuantity = priceCode.ReadPricePerUnit(prezzoScontato)
        End If

        rigo.idArticolo = theArticolo.idArticolo
        rigo.gidArticolo = theArticolo.gid
        rigo.descrizione = theArticolo.descrizione
        ' A blank cash description falls back to descrizione cut to the default label length.
        If String.IsNullOrWhiteSpace(theArticolo.descrizioneCassa) Then
            rigo.desCassa = DateFormatter.Truncate(theArticolo.descrizione, ArticleStock.GetDefaultLabelCount())
        Else
            rigo.desCassa = theArticolo.descrizioneCassa
        End If
        If GetSecondColumn().Visible AndAlso theArticolo.tImg IsNot Nothing Then
            rigo.tImg = theArticolo.tImg
        End If
        rigo.codiceFornitore = theArticolo.codiceFornitore
        rigo.sconto = sconto
        rigo.scontoOri = sconto
        rigo.isPromo = isPromo
        ' Excluded codes get Guid.Empty as customer type; every other article reads
        ' _customer.idTipoCliente.gid, which needs the customer type set.
        If ArticleStock.IsExcludedCode(theArticolo.idArticolo) Then
            rigo.gidTipoCliente = Guid.Empty
        Else
            rigo.gidTipoCliente = _customer.idTipoCliente.gid
        End If
        ' Only the listino and listinoIvato fields take the discount; listinoNetto,
        ' listinoNettoIvato and listinoOriIvato keep the undiscounted list price.
        If sconto <> 0 Then
            rigo.listinoIvato = prezzoScontato
            rigo.listino = listinoScontato
        Else
            rigo.listino = PriceMath.RemoveVat(theArticolo.listinoVenditaIvato, theArticolo.idCodiceIVA.Percentuale)
            rigo.listinoIvato = theArticolo.listinoVenditaIvato
        End If
        rigo.listinoNettoIvato = theArticolo.listinoVenditaIvato
        rigo.listinoNetto = PriceMath.RemoveVat(rigo.listinoNettoIvato, theArticolo.idCodiceIVA.Percentuale)
        rigo.listinoOriIvato = theArticolo.listinoVenditaIvato
        rigo.idIva = theArticolo.idCodiceIVA.gid
        rigo.percIva = theArticolo.idCodiceIVA.Percentuale
        rigo.IVAEsigibilita = CStr(theArticolo.idCodiceIVA.esigibilita)
        ' If reading the department throws, an error is shown and the method returns before the
        ' row is saved.
        Try
            rigo.idDipartimento = theArticolo.idDipartimento.idDipartimento
        Catch ex As Exception
            XtraMessageBox.Show(ResourceStringResolver.GetString(358667075), ResourceStringResolver.GetString(358666769), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End Try
        ' Customer pricing runs after the base prices are set, so it works on the values already
        ' on the row.
        If _captionMode = SalesDiscounts.DisplayMode.Customer Then
            ApplyCustomerPricing(theArticolo, rigo, sconto)
        End If
        rigo.isLarge = theArticolo.stampaBuonoRitiro
        rigo.qta = CurrentQuantity
        ' A negative quantity marks the row as a return. CurrentQuantity is then reset to 1, so
        ' the next article starts from 1.
        If CurrentQuantity < 0 Then
            rigo.reso = True
        Else
            rigo.reso = False
        End If
        CurrentQuantity = 1
        ' For a rental, valore keeps the list prices, the discount is cleared, and all four
        ' listino fields are set from the rental price.
        If isNoleggio Then
            rigo.valore = rigo.listinoNetto
            rigo.valoreIvato = rigo.listinoNettoIvato
            rigo.sconto = 0
            rigo.listino = PriceMath.RemoveVat(prezzoNoleggio, theArticolo.idCodiceIVA.Percentuale)
            rigo.listinoIvato = prezzoNoleggio
            rigo.listinoNetto = rigo.listino
            rigo.listinoNettoIvato = rigo.listinoIvato
        End If
        ' The net total multiplies the unrounded listino, while the gross total first rounds the
        ' unit price. Example: listinoIvato 3.335 and qta 3 give 3.34 × 3 = 10.02.
        rigo.totRigo = rigo.listino * rigo.qta
        rigo.totRigoIvato = Math.Round(rigo.listinoIvato, 2, MidpointRounding.AwayFromZero) * rigo.qta
        If theArticolo.taglia IsNot Nothing Then
            rigo.taglia = theArticolo.taglia.descrizione
        End If
        If theArticolo.colore IsNot Nothing Then
            rigo.colore = theArticolo.colore.descrizione
        End If
        If theArticolo.coppa IsNot Nothing Then
            rigo.coppa = theArticolo.coppa.descrizione
        End If
        rigo.prezzoAcquisto = theArticolo.prezzoAcquisto
        rigo.prezzoAcquistoIvato = PriceMath.AddVat(theArticolo.prezzoAcquisto, rigo.percIva)
        ' An average purchase price of 0 falls back to the plain purchase price; both
        ' VAT-inclusive averages are stored through CStr.
        If theArticolo.prezzoAcquistoMedio = 0 Then
            rigo.prezzoAcquistoMedio = theArticolo.prezzoAcquisto
            rigo.prezzoAcquistoMedioIvato = CStr(theArticolo.prezzoAcquistoIvato)
        Else
            rigo.prezzoAcquistoMedio = theArticolo.prezzoAcquistoMedio
            rigo.prezzoAcquistoMedioIvato = CStr(PriceMath.AddVatRounded(theArticolo.prezzoAcquistoMedio, theArticolo.idCodiceIVA.Percentuale))
        End If
        rigo.IVASuListino = theArticolo.ivaSuListino
        If theLotto IsNot Nothing Then
            rigo.idLotto = theLotto.idLotto
            rigo.dataScadenza = theLotto.dataScadenza
        End If
        rigo.esi = theArticolo.esiQuick
        rigo.disponibile = CStr(theArticolo.esiQuick - theArticolo.impegnato)
        rigo.sm = theArticolo.scortaMinima
        rigo.mm = theArticolo.movimentaMagazzino
        rigo.NOScontrino = theArticolo.NOScontrino
        rigo.NOPunti = theArticolo.NOFidelity
        rigo.noleggio = isNoleggio
        rigo.serial = serial
        ' Without a discount the stored margine is copied when present; with a discount
        ' GetMarginPercent is used, or 0 when it has no value.
        If rigo.sconto = 0 Then
            If Not ViewHelpers.IsNullOrDbNull(theArticolo.margine) Then
                rigo.margine = theArticolo.margine.Value
            End If
        Else
            rigo.margine = ArticleStock.GetMarginPercent(theArticolo).GetValueOrDefault()
        End If
        ' A single mix-and-match promotion on the article overrides whatever gidPromo the discount
        ' step set.
        If HasSinglePromotion(theArticolo) AndAlso _articlePromotions.Count = 1 AndAlso _articlePromotions(0).idPromozione.mixMatch Then
            rigo.gidPromo = _articlePromotions(0).idPromozione.gid
        End If
        ' A trigger row filters the promotion's articles. An enabled discount result with a
        ' promotion found for the article rechecks the tied rows. Any exception here is reported,
        ' and the method still goes on to linked articles.
        Try
            rigo.Save()
            AddArticleLine(rigo, theArticolo)
            If rigo.isTrigger Then
                FilterPromoArticles(rigo)
            End If
            If importo.GetIsEnabled() Then
                promo = FindPromotionByKey(rigo.gidArticolo)
                If promo IsNot Nothing Then
                    checkPromoItems(promo)
                End If
            End If
        Catch ex As Exception
            Dim err As New ErrorReporter(ResourceStringResolver.GetString(358667024), ex, ResourceStringResolver.GetString(358634157))
            err.ShowErrorDialog(True)
        End Try

        ' Articles of tipo 2 are remembered as parents. Each of their linked articles already
        ' among the temp documents is added manually and queued once, thanks to the Exit For.
        If theArticolo.tipo = 2 Then
            _linkedArticles.Add(theArticolo)
            For Each collegato As articoliCollegati In theArticolo.collegati
                For Each docRigo As tmpDoc In GetTempDocuments()
                    If docRigo.idArticolo = collegato.articolo.idArticolo Then
                        AddManualItem(collegato.articolo)
                        _pendingArticles.Add(collegato.articolo)
                        Exit For
                    End If
                Next
            Next
        Else
            ' A matching customer service adds the article manually and queues the service Oid.
            ' Exit For leaves only the inner loop, so several parents listing this article each
            ' add it again.
            If _customerServices.Count > 0 Then
                For Each servizio As clienteServizi In _customerServices
                    If theArticolo.gid = servizio.articolo.gid Then
                        AddManualItem(theArticolo)
                        _pendingIds.Add(servizio.Oid)
                        Exit For
                    End If
                Next
            End If
            For Each articoloPadre As articolo In _linkedArticles
                For Each collegato As articoliCollegati In articoloPadre.collegati
                    If collegato.articolo.gid = theArticolo.gid Then
                        AddManualItem(theArticolo)
                        _pendingArticles.Add(theArticolo)
                        Exit For
                    End If
                Next
            Next
        End If

        ' The reload lets the grid show the saved row before the serial note row is added. The
        ' rental date is written after the first save, with a second save.
        GetTempDocuments().Reload()
        If Not String.IsNullOrWhiteSpace(serial) Then
            CreateMessageLine(ResourceStringResolver.GetString(358737127) & serial, False)
        End If
        If isNoleggio Then
            rigo.dataScadenzaNoleggio = _documentDate
            rigo.Save()
        End If
        RefreshCursorPosition()
        If Not String.IsNullOrWhiteSpace(GetMainTextEdit().Text) Then
            GetMainTextEdit().Text = String.Empty
        End If
        ' The poll timer is enabled only on paths that reach the end of the method.
        GetPollTimer().Enabled = True
    End Sub

    ''' <summary>
    ''' Creates a text-only row with every amount and flag zeroed and an empty idArticolo, saves it
    ''' at once, and also resets CurrentQuantity to 1.
    ''' </summary>
    Private Function CreateMessageLine(message As String, skipRegistration As Boolean) As tmpDoc
        Dim rigo As New tmpDoc(GetSecondarySession())
        rigo.skipReg = skipRegistration
        rigo.idArticolo = String.Empty
        rigo.descrizione = message
        ' The cash description is truncated the same way AddDocumentLine does for articles without
        ' descrizioneCassa.
        rigo.desCassa = DateFormatter.Truncate(rigo.descrizione, ArticleStock.GetDefaultLabelCount())
        rigo.qta = 0
        rigo.listino = 0
        rigo.listinoIvato = 0
        rigo.sconto = 0
        rigo.scontoOri = 0
        rigo.gidTipoCliente = Guid.Empty
        CurrentQuantity = 1
        rigo.idIva = Nothing
        rigo.percIva = 0
        rigo.totRigo = 0
        rigo.totRigoIvato = 0
        rigo.idDipartimento = 0
        rigo.prezzoAcquisto = 0
        rigo.IVASuListino = False
        rigo.esi = 0
        rigo.sm = 0
        rigo.mm = False
        rigo.NOScontrino = False
        rigo.NOPunti = False
        rigo.Save()
        GetTempDocuments().Reload()
        ' Grid focus goes to the last row when _insertPosition is Bottom, and to the first row
        ' otherwise.
        If _insertPosition = DocInsertPosition.Bottom Then
            GetMainGridView().MoveLast()
        Else
            GetMainGridView().MoveFirst()
        End If
        Return rigo
    End Function

End Class
