' Turns the sale held in the temporary document rows into a saved document and then runs the
' follow-up work. SaveDocument, SaveNonFiscalDocument and SaveReceiptDocument each pass the temp
' rows, payments, customer and cash desk to DocumentBuilder.Save. They then stamp used vouchers,
' build a loyalty redemption and record an affiliate commission when those settings are on, and
' call UpdateClientServices and FinishAppointment. SettleAndShowReceipt turns the remaining paid
' total into a customer debit and deducts gift-card payments; SaveReceiptDocument always calls it,
' SaveDocument only when _isLocked is set. Control-wide state such as _customer, _paymentType,
' _paidTotal, _documentId, _vouchers and the pending-service lists is read and reset along the
' way.
Imports CALTEVEX.COM.dati
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Partial Public Class ctlEmissioneDocumento
    Inherits DevExpress.XtraEditors.XtraUserControl
    Implements IActivatable

    ''' <summary>
    ''' When aIsRegInCorso is True, the temp rows are refreshed first, _paidTotal is not added as a
    ''' payment, and the new document's gid is written onto the saved document keyed by
    ''' _accontoScontrinoId. aVecchioDocGid goes straight to DocumentBuilder.Save.
    ''' </summary>
    Private Sub SaveDocument(ByVal aListaPagamenti As List(Of clsPagamentoScontrino), ByVal aIsRegInCorso As Boolean, ByVal aVecchioDocGid As Guid)

        ' Purging deleted objects and dropping the identity map makes the reload read rows from
        ' the database rather than cached instances. Begin/EndDataUpdate holds grid repaints until
        ' the reload ends, and the Finally runs EndDataUpdate even if a step throws.
        If aIsRegInCorso Then
            Try
                GetMainGridView().BeginDataUpdate()
                GetSecondarySession().PurgeDeletedObjects()
                GetSecondarySession().DropIdentityMap()
                GetTempDocuments().Reload()
            Finally
                GetMainGridView().EndDataUpdate()
            End Try
        End If

        If ReportInvalidRows(False) Then Return
        ' A debit needs a customer whose idCliente is at least 100; with no customer or with
        ' idCliente 42 the warning is shown and nothing is saved.
        If (_paymentType = DocumentBuilder.PaymentType.eADEBITO) AndAlso (_customer Is Nothing OrElse _customer.idCliente < 100) Then
            XtraMessageBox.Show("Non è possibile emettere un Addebito per questo Cliente!", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If
        If Not ShowClientSelection() Then Return

        ' With the include check ticked, a fiscal code is required. It is prefilled from the
        ' customer's CF only when idCliente is above 99, where the customer is cast to BASE_PFIS.
        ' Cancelling clears _fiscalCode and stops before anything is written.
        If GetIncludeCheck().Checked Then
            Using lFrmCAloPiva As New FiscalCodeDialog()
                If _customer.idCliente > 99 Then lFrmCAloPiva.SetFiscalCode(CType(_customer, BASE_PFIS).CF)

                If lFrmCAloPiva.ShowDialog = DialogResult.OK Then
                    _fiscalCode = lFrmCAloPiva.GetFiscalCode().Trim
                Else
                    _fiscalCode = String.Empty
                    Return
                End If
            End Using

        End If

        ' A positive _paidTotal is appended to the caller's list as an eNONE payment, so the list
        ' passed in is changed. In registration-in-progress mode it is not appended.
        If _paidTotal > 0 Then
            If Not aIsRegInCorso Then aListaPagamenti.Add(New clsPagamentoScontrino(DocumentBuilder.PaymentType.eNONE, _paidTotal))
        End If

        Startup.GetMainForm().ShowWaitForm()
        Startup.GetMainForm().SetWaitCaption("Salvataggio Documento ...")
        Dim lDocBuilder As New DocumentBuilder(GetMainSession())
        Dim lIsNuovo As Boolean = True
        ' A non-empty _documentId means the sale was loaded from a saved document, so Save is told
        ' the document is not new.
        If _documentId <> Guid.Empty Then lIsNuovo = False
        Dim lTmpDocs As XPCollection(Of tmp.tmpDoc) = GetTempDocuments()
        Dim lGuidVuoto As Guid = Guid.Empty
        Dim lvenditaSaverDocTesAppena As docTes = lDocBuilder.Save(lTmpDocs, _paymentType, aListaPagamenti, "Sospeso automatico di vendita", _customer, lGuidVuoto, GetCashDesk(), _fiscalCode, Nothing, lIsNuovo, aIsRegInCorso, aVecchioDocGid)
        ' The temp collection is handed back to the control after Save has worked on it.
        SetDocuments(lTmpDocs)
        Startup.GetMainForm().CloseWaitForm()
        Dim lvenditaTesAppena As docTes = Nothing
        ' The result is fetched again by gid from the main session so the edits below act on that
        ' session's instance. If nothing comes back, the method ends before vouchers, printing and
        ' services are touched.
        If lvenditaSaverDocTesAppena IsNot Nothing Then lvenditaTesAppena = GetMainSession().GetObjectByKey(Of docTes)(lvenditaSaverDocTesAppena.gid)
        If lvenditaTesAppena Is Nothing Then Return
        lvenditaTesAppena.FE_Status = Nothing
        lvenditaTesAppena.Save()
        If aIsRegInCorso Then
            Dim lVenditaSavedDoc As savedDocTes = GetMainSession().GetObjectByKey(Of savedDocTes)(Me._accontoScontrinoId)
            If lVenditaSavedDoc IsNot Nothing Then
                lVenditaSavedDoc.documentiCollegati = lvenditaTesAppena.gid.ToString
                lVenditaSavedDoc.Save()
            End If
        End If
        ' The saved document that was loaded is deleted with its rows, and _documentId is reset so
        ' the next sale counts as new.
        If Not _documentId = Guid.Empty Then
            Dim lSavedDocOrTes As savedDocTes = GetMainSession().GetObjectByKey(Of savedDocTes)(Me._documentId)
            If lSavedDocOrTes IsNot Nothing Then
                GetMainSession().Delete(lSavedDocOrTes.savedDocRigs)
                GetMainSession().Save(lSavedDocOrTes.savedDocRigs)
                lSavedDocOrTes.Delete()
            End If
            Me._documentId = Guid.Empty
        End If
        ' The document number is shown only when numDoc differs from _articleCount and the
        ' VAT-inclusive total is positive.
        If (Not lvenditaTesAppena.numDoc = Me._articleCount) And lvenditaTesAppena.totDocIvato > 0 Then

            XtraMessageBox.Show("Documento numero " & CStr(lvenditaTesAppena.numDoc), "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End If
        ' Each voucher is looked up by gid and stamped with the current date as used; vouchers not
        ' found in the database are skipped.
        If _vouchers.Count > 0 Then
            For Each lBuono As buoni In _vouchers
                Dim lBuonoDb As buoni = GetMainSession().GetObjectByKey(Of buoni)(lBuono.gid)
                If lBuonoDb IsNot Nothing Then
                    lBuonoDb.dataUtilizzo = Date.Now
                    lBuonoDb.Save()
                End If
            Next
        End If
        Dim lserili As clsDatiPagamento = Nothing
        ' lserili stays Nothing unless loyalty is enabled, and PrintDocument receives it either
        ' way.
        If LoyaltyPoints.GetFlagSetting() Then
            lserili = BuildFidelityRedemption(lvenditaTesAppena.gid, lvenditaTesAppena.tipoDoc, lvenditaTesAppena.dataDoc)
        End If
        PrintDocument(lvenditaTesAppena, lserili, aListaPagamenti, _paymentType, _documentContext, Me.ParentForm, _autoPrint)
        If GetActiveCheck().Checked Then GetLoadWorker().RunWorkerAsync(lvenditaTesAppena)
        If AffiliateCommissions.ReadBoolSetting() Then
            If Not _customer.presentatoDa Is Nothing Then AffiliateCommissions.RecordAffiliateCommission(lvenditaTesAppena)
        End If
        ' The worker starts only for online mode and only if some row has an article with
        ' stampaBuonoRitiro and a positive quantity. If the worker is already busy, the run is
        ' skipped rather than queued.
        If _isOnline Then

            Dim lIdServAssociati = From Y In lvenditaTesAppena.docRigs Where Y.idArticolo IsNot Nothing AndAlso Y.idArticolo.stampaBuonoRitiro = True AndAlso Y.Qta > 0
            If lIdServAssociati.Count > 0 Then
                If Not GetWorker().IsBusy Then GetWorker().RunWorkerAsync(lvenditaTesAppena)
            End If
        End If

        UpdateClientServices()

        ' Each article on the saved rows is reloaded so the article list shows values changed by
        ' the save. Any exception here is ignored and the list reload still runs.
        Try
            For Each lrig As docRig In lvenditaTesAppena.docRigs
                If Not lrig.idArticolo Is Nothing Then
                    GetArticleCollection().Session.Reload(lrig.idArticolo)
                End If
            Next
        Catch ex As Exception
        End Try
        GetArticleCollection().Reload()

        If _isLocked Then
            SettleAndShowReceipt(aListaPagamenti, lvenditaTesAppena)

        Else
            ' The balance form appears only for cash payments with _cashPaymentEnabled and a
            ' positive total. SaveWithPaymentKind turns _cashPaymentEnabled off, so it never
            ' appears on that path.
            If _paymentType = DocumentBuilder.PaymentType.eCASH AndAlso _cashPaymentEnabled AndAlso lvenditaTesAppena.totDocIvato > 0 Then
                Using lvalCash As New ClientBalanceForm(_customer, lvenditaTesAppena)
                    Try
                        ' The amount is parsed from the second text box as currency. If parsing
                        ' fails, it falls back to the sum of payCash over all tmpDoc rows in the
                        ' secondary session.
                        lvalCash.ShowTotal(Decimal.Parse(GetSecondTextBox().Text, System.Globalization.NumberStyles.Currency))
                    Catch
                        lvalCash.ShowTotal(CDec(GetSecondarySession().Evaluate(GetType(tmp.tmpDoc), CriteriaOperator.Parse("sum(payCash)"), CriteriaOperator.Parse(String.Empty))))
                    End Try
                    lvalCash.ShowDialog(Me.ParentForm)

                    ' After confirmation, the customer's suspended balance is recalculated and the
                    ' customer reloaded so later reads see the new figure.
                    If lvalCash.IsConfirmed() Then
                        Me._customer.calcolaSospeso(True)
                        GetMainSession().Reload(Me._customer)
                    End If
                End Using
            End If

        End If

        FinishAppointment()
    End Sub
    ''' <summary>
    ''' Sets _paymentType to eNON_FISCALE, but hands Save the payment type built from the integer 8,
    ''' a fresh BuildPaymentList, an empty fiscal code, new-document mode and no registration.
    ''' Nothing is printed or settled.
    ''' </summary>
    Private Sub SaveNonFiscalDocument()
        If ReportInvalidRows(False) Then Return
        Startup.GetMainForm().ShowWaitForm()
        Startup.GetMainForm().SetWaitCaption("Salvataggio NON FISCALE ...")
        Dim lDocBuilder As New DocumentBuilder(GetMainSession())
        _paymentType = DocumentBuilder.PaymentType.eNON_FISCALE
        Dim lTmpDocs As XPCollection(Of tmp.tmpDoc) = GetTempDocuments()
        Dim lGuidVuoto As Guid = Guid.Empty
        Dim lvenditaSaverDocTesAppena As docTes = lDocBuilder.Save(lTmpDocs, CType(8, DocumentBuilder.PaymentType), BuildPaymentList(), "", _customer, lGuidVuoto, GetCashDesk(), String.Empty, Nothing, True, False, Guid.Empty)
        SetDocuments(lTmpDocs)
        Startup.GetMainForm().CloseWaitForm()

        If _vouchers.Count > 0 Then
            For Each lBuono As buoni In _vouchers
                Dim lBuonoDb As buoni = GetMainSession().GetObjectByKey(Of buoni)(lBuono.gid)
                If lBuonoDb IsNot Nothing Then
                    lBuonoDb.dataUtilizzo = Date.Now
                    lBuonoDb.Save()
                End If
            Next
        End If
        If LoyaltyPoints.GetFlagSetting() Then
            BuildFidelityRedemption(lvenditaSaverDocTesAppena.gid, lvenditaSaverDocTesAppena.tipoDoc, lvenditaSaverDocTesAppena.dataDoc)
        End If
        If AffiliateCommissions.ReadBoolSetting() Then
            If Not _customer.presentatoDa Is Nothing Then AffiliateCommissions.RecordAffiliateCommission(lvenditaSaverDocTesAppena)
        End If

        UpdateClientServices()

        FinishAppointment()
    End Sub
    ''' <summary>
    ''' Unlocks the control, records _paidTotal as a customer debit and zeroes it; the zeroing
    ''' happens whether or not RecordSuspendedDebit accepts the customer. Each gift-card payment is
    ''' then deducted, and the receipt form is shown modally.
    ''' </summary>
    Private Sub SettleAndShowReceipt(ByVal aListaPagamenti As List(Of clsPagamentoScontrino), ByVal aDaDocumento As docTes)

        _isLocked = False
        If _paidTotal > 0 Then RecordSuspendedDebit(_paidTotal, aDaDocumento)
        _paidTotal = 0

        For Each lPagamento As clsPagamentoScontrino In aListaPagamenti

            If lPagamento.eTipoPagamento = DocumentBuilder.PaymentType.eGIFT_CARD Then
                RedeemGiftCard(lPagamento.giftCardGid, lPagamento.importo)

            End If

        Next

        Using lsimulaStampa As New PaymentForm3(aDaDocumento)
            lsimulaStampa.ShowDialog(Me.ParentForm)
        End Using
    End Sub


    ''' <summary>
    ''' Like SaveNonFiscalDocument, but it uses the caller's payment list, leaves _paymentType
    ''' unchanged, and always settles through SettleAndShowReceipt before FinishAppointment.
    ''' </summary>
    Private Sub SaveReceiptDocument(ByVal aListaPagamenti As List(Of clsPagamentoScontrino))
        If ReportInvalidRows(False) Then Return
        Startup.GetMainForm().ShowWaitForm()
        Startup.GetMainForm().SetWaitCaption("Salvataggio NON FISCALE ...")
        Dim lDocBuilder As New DocumentBuilder(GetMainSession())
        Dim lTmpDocs As XPCollection(Of tmp.tmpDoc) = GetTempDocuments()
        Dim lGuidVuoto As Guid = Guid.Empty
        Dim lvenditaSaverDocTesAppena As docTes = lDocBuilder.Save(lTmpDocs, CType(8, DocumentBuilder.PaymentType), aListaPagamenti, "", _customer, lGuidVuoto, GetCashDesk(), String.Empty, Nothing, True, False, Guid.Empty)
        SetDocuments(lTmpDocs)
        Startup.GetMainForm().CloseWaitForm()

        If _vouchers.Count > 0 Then
            For Each lBuono As buoni In _vouchers
                Dim lBuonoDb As buoni = GetMainSession().GetObjectByKey(Of buoni)(lBuono.gid)
                If lBuonoDb IsNot Nothing Then
                    lBuonoDb.dataUtilizzo = Date.Now
                    lBuonoDb.Save()
                End If
            Next
        End If
        If LoyaltyPoints.GetFlagSetting() Then
            BuildFidelityRedemption(lvenditaSaverDocTesAppena.gid, lvenditaSaverDocTesAppena.tipoDoc, lvenditaSaverDocTesAppena.dataDoc)
        End If
        If AffiliateCommissions.ReadBoolSetting() Then
            If Not _customer.presentatoDa Is Nothing Then AffiliateCommissions.RecordAffiliateCommission(lvenditaSaverDocTesAppena)
        End If
        UpdateClientServices()
        SettleAndShowReceipt(aListaPagamenti, lvenditaSaverDocTesAppena)
        FinishAppointment()

    End Sub
    ''' <summary>
    ''' Forces the payment type and turns off the cash balance form for one SaveDocument call, then
    ''' restores the previous _cashPaymentEnabled value.
    ''' </summary>
    Friend Sub SaveWithPaymentKind(ByVal aPagAut As DocumentBuilder.PaymentType)
        _paymentType = aPagAut
        Dim lContantiPrec As Boolean = _cashPaymentEnabled
        _cashPaymentEnabled = False
        SaveDocument(BuildPaymentList(), False, Guid.Empty)
        _cashPaymentEnabled = lContantiPrec
    End Sub
    ''' <summary>
    ''' Customers with idCliente below 100 are refused. Otherwise a clienteConto row is created in
    ''' the customer's own session, linked to the document, with the amount as debit and zero
    ''' credit.
    ''' </summary>
    Private Sub RecordSuspendedDebit(ByVal aSospeso As Decimal, ByVal aWocDoc As docTes)
        If _customer.idCliente < 100 Then
            XtraMessageBox.Show("Non è possibile assegnare un SOSPESO a questo Cliente!", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If
        Dim llcliConto As clienteConto
        Try

            llcliConto = New clienteConto(_customer.Session)
            llcliConto.gid = Guid.NewGuid
            llcliConto.cliente = _customer
            llcliConto.dataCreazione = Date.Now
            llcliConto.dataUltimaModifica = Date.Now
            llcliConto.tipo = "Sospeso automatico di vendita"
            llcliConto.debito = aSospeso
            llcliConto.credito = 0
            llcliConto.docTes = aWocDoc
            llcliConto.Save()
            ' The quick suspended total grows by the same amount: 20 plus a debit of 15 gives 35.
            ' Any failure in these steps is reported through ErrorReporter instead of being
            ' thrown.
            _customer.sospesoQuick += aSospeso
            _customer.Save()
            Startup.GetMainForm().ShowAlert("Sospeso Assegnato!", String.Format("E'stato Registrato un Sospeso di {0} a {1}", aSospeso, _customer.RagioneSociale), False, ImageResources.AlertImage)

        Catch ex As Exception
            Dim lFrmHelloError As New ErrorReporter("Saldo fut. non assegnato.", ex, "Problema Sospeso")
            lFrmHelloError.ShowErrorDialog(True)
        End Try

    End Sub

    ''' <summary>
    ''' Records a gift-card movement with the negated amount, so a 25.00 payment writes valore
    ''' -25.00. An unknown card is reported with its GUID and no movement is written.
    ''' </summary>
    Private Sub RedeemGiftCard(ByVal aidGiftCard As Guid, ByVal aImporto As Decimal)
        Dim lGiftCardMov As giftCardsMovimento
        Dim lGiftCard As giftCard = GetMainSession().GetObjectByKey(Of giftCard)(aidGiftCard)

        If lGiftCard Is Nothing Then
            Dim reporter As New ErrorReporter("GiftCard non trovata! Rivolgersi al supporto tecnico Cod.000005", Nothing, "Grave Problema")
            reporter.SetDetails(reporter.GetDetails() & " GUID gift = " & aidGiftCard.ToString)

            reporter.ShowErrorDialog(True)
            Return
        End If


        lGiftCardMov = New giftCardsMovimento(GetMainSession())
        lGiftCardMov.gid = Guid.NewGuid
        lGiftCardMov.dataCreazione = Date.Now
        lGiftCardMov.dataUltimaModifica = Date.Now
        lGiftCardMov.giftCard = lGiftCard
        lGiftCardMov.valore = -aImporto

        lGiftCardMov.Save()


    End Sub

    ''' <summary>
    ''' First stamps the current date as the fruition date on each pending service id; a missing id
    ''' is reported and the loop goes on. Then, for every linked article, it creates new customer
    ''' services from the article's collegati and adds them to _customerServices.
    ''' </summary>
    Private Sub UpdateClientServices()
        For Each lIdServizio As Integer In _pendingIds
            Dim lServizio As clienteServizi = GetMainSession().GetObjectByKey(Of clienteServizi)(lIdServizio)
            If lServizio IsNot Nothing Then
                lServizio.dataFruizione = Date.Now
                lServizio.Save()
            Else
                Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358752146), Nothing, ResourceStringResolver.GetString(358752243))
                reporter.SetDetails(ResourceStringResolver.GetString(358752023) & CStr(lIdServizio))
                reporter.ShowErrorDialog(True)
            End If
        Next
        ' lDataVuota is never assigned, so new services start with no fruition date.
        Dim lDataVuota As Date?
        If _linkedArticles.Count > 0 Then
            For Each lArticolo As articolo In _linkedArticles
                For Each lCollegato As articoliCollegati In lArticolo.collegati
                    ' The Decimal loop creates one service per unit of qta. With qta 3 it runs for
                    ' 0, 1 and 2, giving three services; with qta 0 it creates none.
                    For lIndice As Decimal = 0D To lCollegato.qta - 1D
                        Dim lServizioNuovo As New clienteServizi(GetMainSession())
                        lServizioNuovo.articolo = lCollegato.collegato
                        lServizioNuovo.cliente = _customer
                        lServizioNuovo.dataFruizione = lDataVuota
                        ' The backward walk lets RemoveAt run without shifting entries not yet
                        ' visited. Every pending article matching the linking article's gid is
                        ' removed and marks this new service as used now, so only the first
                        ' service per match gets the date.
                        For lPos As Integer = _pendingArticles.Count - 1 To 0 Step -1
                            If _pendingArticles(lPos).gid = lCollegato.articolo.gid Then
                                _pendingArticles.RemoveAt(lPos)
                                lServizioNuovo.dataFruizione = Date.Now
                            End If
                        Next
                        lServizioNuovo.Save()
                        _customerServices.Add(lServizioNuovo)
                    Next
                Next
            Next
        End If
    End Sub

    ''' <summary>
    ''' Finds the articles matching a resource criterion with the version label. If none exist, it
    ''' tries to seed articles, ignoring errors, shows a notice and stops. Otherwise the first one
    ''' has its description and prices cleared and is edited in a dialog.
    ''' </summary>
    Friend Sub EditDefaultArticle()
        Dim lArticolo As articolo = Nothing
        Dim lArticoli As New XPCollection(Of articolo)(GetMainSession(), CriteriaOperator.Parse(ResourceStringResolver.GetString(358650635), AppPaths.GetVersionLabel()))
        If lArticoli.Count = 0 Then
            Try
                Startup.SeedArticles(GetMainSession())
            Catch ex As Exception
            End Try
            XtraMessageBox.Show(ResourceStringResolver.GetString(358743618), ResourceStringResolver.GetString(358743465), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If
        lArticolo = lArticoli(0)
        lArticolo.descrizione = String.Empty
        lArticolo.listinoVendita = 0
        lArticolo.listinoVenditaIvato = 0
        Using lFrmArticolo As New ArticleEditDialog(lArticolo, GetMainSession())
            If lFrmArticolo.ShowDialog(Me.ParentForm) = DialogResult.OK Then
                ' In article mode the dialog's VAT code, prices, department and title are copied
                ' onto the article, and the quantity comes from GetRatePercent before the line is
                ' added. In the other mode only a message line with the memo text is added.
                If lFrmArticolo.GetSelectionMode() = ArticleStock.ArticleOptionKind.Articolo Then
                    lArticolo.idCodiceIVA = lFrmArticolo.GetSelectedVatCode()
                    lArticolo.listinoVendita = lFrmArticolo.GetGrossPrice()
                    lArticolo.listinoVenditaIvato = lFrmArticolo.GetNetPrice()
                    lArticolo.idDipartimento = lFrmArticolo.GetSelectedDepartment()
                    lArticolo.descrizione = lFrmArticolo.GetTitleText()
                    ' The cash description is the description truncated to the default label
                    ' count.
                    lArticolo.descrizioneCassa = DateFormatter.Truncate(lArticolo.descrizione, ArticleStock.GetDefaultLabelCount())
                    CurrentQuantity = lFrmArticolo.GetRatePercent()
                    AddDocumentLine(lArticolo, Nothing, Nothing)
                Else
                    CreateMessageLine(lFrmArticolo.GetMemoText(), False)
                End If
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Focus landing in a control whose parent is named "TextEdit2" opens the customer lookup. Any
    ''' other control, or no active control, imports articles with an empty string.
    ''' </summary>
    Private Sub HandleActiveControlChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If GetLayoutHost().ActiveControl IsNot Nothing Then
            If GetLayoutHost().ActiveControl.Parent.Name = "TextEdit2" Then
                OpenCustomerLookup()
            Else
                ImportArticlesFromSelection(String.Empty)
            End If
        Else
            ImportArticlesFromSelection(String.Empty)
        End If

    End Sub
End Class
