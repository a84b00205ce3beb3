' Handles the receipt lifecycle of the document issue control. It recalculates and discounts the
' temporary rows, refreshes the totals, clears the document, parks it as XML in a tmpObj record
' and restores it, and dispatches payments. The rows returned by GetTempDocuments are the shared
' state: edits save a row and then Reload the collection so the grid and the Evaluate-based totals
' see the change. ResetDocument is the common teardown, reached both after parking a receipt and
' when importing over a non-empty document. Payment handlers set _paymentType before calling
' BuildPaymentList, because the payment list is built from that field.
Imports DevExpress.XtraEditors
Imports DevExpress.Data.Filtering
Imports CALTEVEX.COM.dati


Partial Public Class ctlEmissioneDocumento
    Inherits DevExpress.XtraEditors.XtraUserControl

    '*************************************************************************************
    Private Sub RefreshDocumentRow(ByVal row As tmp.tmpDoc)

        ' Every coupon line tied to this row's Oid gets the row's quantity, converted with CInt,
        ' which rounds half to even (2.5 becomes 2, 3.5 becomes 4).
        For i As Integer = _couponLines.Count - 1 To 0 Step -1
            If _couponLines(i).GetDocument().Oid = row.Oid Then
                _couponLines(i).SetQuantity(CInt(row.qta))
            End If
        Next


        Dim artTmp As articolo = Nothing
        Dim trovatoArticoloDaAggiornare As Boolean = False

        ' An active cache entry matches when its key equals the row's promo gid, and the row's own
        ' article is then loaded. An inactive entry matches only when its key is the row's article
        ' gid. The loop stops at the first match, since one update is enough even when the row is
        ' linked several times.
        For Each g As Guid In _cache.Keys

            artTmp = Nothing

            If _cache(g).IsActive() Then
                If g = row.gidPromo Then
                    artTmp = GetMainSession().GetObjectByKey(Of articolo)(row.gidArticolo)
                End If
            Else
                If row.gidArticolo = g Then
                    artTmp = GetMainSession().GetObjectByKey(Of articolo)(g)
                End If
            End If

            'nota bene...
            'questo controllo deve venire fatto solo una volta
            'appunto perchè la riga può essere legata anche più volte
            'ma basta una sola

            If Not artTmp Is Nothing Then
                ' The promo row is updated and the temporary collection reloaded before the flag
                ' is set, so the article-line step below is skipped for this row.
                UpdatePromoRow(artTmp, Nothing)
                GetTempDocuments().Reload()
                trovatoArticoloDaAggiornare = True
                Exit For
            End If

        Next

        ' Looks up the current article by code. The result may be Nothing when no article matches,
        ' and it is passed on to AddArticleLine and FindPromotion either way.
        Dim artAttuale As articolo = GetMainSession().FindObject(Of articolo)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358650635), row.idArticolo))

        ' An article line is added only when no cache entry was updated, the row has a non-blank
        ' code and that code is not excluded.
        If Not trovatoArticoloDaAggiornare AndAlso Not row Is Nothing AndAlso Not String.IsNullOrWhiteSpace(row.idArticolo) AndAlso Not ArticleStock.IsExcludedCode(row.idArticolo) Then
            AddArticleLine(row, artAttuale)
        End If

        ' Trigger rows additionally filter the promo articles.
        If row.isTrigger Then
            FilterPromoArticles(row)
        End If


        ' Promotion items are checked only when a promotion is found for the current article.
        Dim pPromo2 As promozione = FindPromotion(artAttuale)

        If Not pPromo2 Is Nothing Then
            checkPromoItems(pPromo2)
        End If

    End Sub

    Private Sub RecalculateRow(ByVal row As tmp.tmpDoc)

        ' The net total multiplies the unrounded net price. The gross total first rounds the unit
        ' gross price to 2 decimals away from zero: listinoIvato 1.005 with qta 3 gives 1.01 × 3 =
        ' 3.03.
        row.totRigo = (row.listino * row.qta)
        row.totRigoIvato = (Math.Round(row.listinoIvato, 2, MidpointRounding.AwayFromZero) * row.qta)

        ' Any exception from the margin computation leaves the margin at 0, so the row is still
        ' saved.
        Try
            row.margine = CDec(ArticleStock.ComputeMarginPercent(row.prezzoAcquisto, row.listino))
        Catch ex As Exception
            row.margine = 0
        End Try

        ' Save comes before Reload so the grid and the totals read the new values.
        row.Save()

        GetTempDocuments().Reload()

    End Sub
    '*************************************************************************************


    Private Sub ApplyGlobalDiscount(ByVal sconto As Decimal)

        ' Repainting is suspended for the whole loop; the Finally block guarantees EndUpdate even
        ' when a row fails.
        GetMainGrid().BeginUpdate()

        Dim totArticoliUnderCost As Integer = 0

        Try

            For Each row As tmp.tmpDoc In GetTempDocuments()

                ' Rows with a blank code and stock-tracked rows keep their own prices and are not
                ' counted for the cost check.
                If String.IsNullOrWhiteSpace(row.idArticolo) Then Continue For

                If ArticleStock.IsStockTracked(row.idArticolo) Then Continue For

                row.sconto = sconto
                ' The gross price is always derived from listinoNettoIvato, not from the current
                ' listinoIvato, so applying the same discount twice gives the same price as
                ' applying it once. It is rounded to 2 decimals away from zero, and the net price
                ' is then obtained by removing VAT from that rounded value.
                row.listinoIvato = Math.Round(PriceMath.SubtractPercent(row.listinoNettoIvato, CDec(row.sconto)), 2, MidpointRounding.AwayFromZero)
                row.listino = PriceMath.RemoveVatRounded(row.listinoIvato, row.percIva)
                row.totRigo = row.listino * row.qta
                ' The gross total uses the already-rounded unit price, which matches what
                ' RecalculateRow would compute for the same row.
                row.totRigoIvato = row.listinoIvato * row.qta

                row.Save()

                ' Only when verificaScontoMassimo is on, a row counts as under cost when its gross
                ' purchase price is positive and at or above the new gross price. Rows with a zero
                ' purchase price never count.
                If verificaScontoMassimo Then
                    If row.prezzoAcquistoIvato > 0 AndAlso row.prezzoAcquistoIvato >= row.listinoIvato Then
                        totArticoliUnderCost = totArticoliUnderCost + 1
                    End If
                End If

            Next

            ' The reload and the totals refresh run once after the loop. If a row throws, the rows
            ' saved before it stay saved and an error dialog is shown instead.
            GetTempDocuments().Reload()

            RefreshTotals()

        Catch ex As Exception
            Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358640676), ex, ResourceStringResolver.GetString(358736218))
            reporter.ShowErrorDialog(True)
        Finally
            GetMainGrid().EndUpdate()
        End Try

        ' The warning appears after EndUpdate and only when at least one row ended at or below
        ' cost; the count is formatted into the message.
        If totArticoliUnderCost > 0 Then
            DevExpress.XtraEditors.XtraMessageBox.Show(String.Format(ResourceStringResolver.GetString(358736012), totArticoliUnderCost), ResourceStringResolver.GetString(358736068), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End If

    End Sub

    Private Sub RefreshTotals()


        ' An empty collection skips the aggregate queries, blanking both boxes and showing zero in
        ' the caption's format.
        If GetTempDocuments().Count = 0 Then

            GetSecondTextBox().Text = String.Empty
            GetThirdTextBox().Text = String.Empty
            GetInfoItem().Caption = Decimal.Zero.ToString(ResourceStringResolver.GetString(358634584))

        Else

            ' Uses the same aggregate expression as BuildPaymentList and OnSplitPayment, so the
            ' stored _discountTotal matches the amount they charge. OnDiscountClicked later reads
            ' this field.
            _discountTotal = CDec(GetSecondarySession().Evaluate(GetType(tmp.tmpDoc), CriteriaOperator.Parse(ResourceStringResolver.GetString(358667916)), CriteriaOperator.Parse(String.Empty)))
            GetSecondTextBox().Text = _discountTotal.ToString(ResourceStringResolver.GetString(358730677))
            ' Unlike the other two aggregates, this one is evaluated with a non-empty filter
            ' criteria.
            GetThirdTextBox().Text = CDec(GetSecondarySession().Evaluate(GetType(tmp.tmpDoc), CriteriaOperator.Parse(ResourceStringResolver.GetString(358735907)), CriteriaOperator.Parse(ResourceStringResolver.GetString(358735890)))).ToString(ResourceStringResolver.GetString(358686254))
            GetInfoItem().Caption = CDec(GetSecondarySession().Evaluate(GetType(tmp.tmpDoc), CriteriaOperator.Parse(ResourceStringResolver.GetString(358735878)), CriteriaOperator.Parse(String.Empty))).ToString(ResourceStringResolver.GetString(358730677))

        End If

    End Sub

    Private Sub OnCloseClicked(ByVal sender As Object, ByVal e As EventArgs)

        ' Without an appointment id, a confirmed close only resets the document. With one, the
        ' reset is followed by cancelling the parent form's dialog. Declining either prompt
        ' changes nothing.
        If _appointmentId = Guid.Empty Then
            If DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358735973), ResourceStringResolver.GetString(358735936), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                ResetDocument()
            End If
        ElseIf DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358739897), ResourceStringResolver.GetString(358739963), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            ResetDocument()
            Me.ParentForm.DialogResult = DialogResult.Cancel
        End If

    End Sub

    Private Sub ResetDocument()

        Try
            ' Any exception from the cast or from CloseAlert, for instance when the parent is not
            ' a DocumentIssueForm, is ignored so the reset continues.
            CType(Me.ParentForm, DocumentIssueForm).CloseAlert()
        Catch ex As Exception
        End Try

        _documentDate = Nothing
        _cache.Clear()
        _documentLines.Clear()
        _couponLines.Clear()
        _documentNumber = 0
        _articleLineCount = 0
        _discountLineCount = 0
        _changeAmount = 0
        _customerId = Guid.Empty

        ' Blocking records are removed while the temporary rows still exist, before they are
        ' deleted below. Each failure is reported per row and the loop moves on.
        If _blockingEnabled Then
            For Each row As tmp.tmpDoc In GetTempDocuments()
                If Not row.idArticolo Is Nothing Then
                    Try
                        DeleteBlockingRecord(row)
                    Catch ex As Exception
                        Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358739922), ex, ResourceStringResolver.GetString(358736710))
                        reporter.ShowErrorDialog(True)
                    End Try
                End If
            Next
        End If

        _linkedArticles.Clear()
        _pendingArticles.Clear()
        _pendingIds.Clear()

        ' All temporary rows are deleted and purged, so the RefreshTotals call below sees a count
        ' of 0 and blanks the totals.
        GetSecondarySession().Delete(GetTempDocuments())
        GetSecondarySession().PurgeDeletedObjects()

        _vouchers.Clear()
        RefreshTotals()
        ClearClient()
        UpdateReceiptMode()
        GetActiveCheck().Checked = False
        FocusInputControl()

        _linkedArticles = Nothing
        _linkedArticles = New List(Of articolo)
        _clientLoaded = False

        If _documentId <> Guid.Empty Then
            _documentId = Guid.Empty
        End If

        ' From here the control holds no document id and no deposit receipt id.
        _accontoScontrinoId = Guid.Empty

    End Sub

    Private Sub DeleteBlockingRecord(ByVal row As tmp.tmpDoc)

        ' Does nothing when blocking is disabled. Otherwise the record is found by the row's
        ' article gid and _blockingGid, and a missing record is simply skipped.
        If Not _blockingEnabled Then Exit Sub

        Dim blocco As blocchi_AC = GetMainSession().FindObject(Of blocchi_AC)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358739917), row.gidArticolo, _blockingGid))

        If Not blocco Is Nothing Then
            blocco.Delete()
        End If

    End Sub


    Private Sub OpenCustomerDialog(ByVal sender As Object, ByVal e As System.EventArgs)


        ' The dialog receives this control, the customer's name and the live temporary collection;
        ' the Finally block disposes it however it closes.
        Dim frm As New PreContoDialog(Me, _customer.RagioneSociale, GetTempDocuments())

        Try
            frm.ShowDialog(ParentForm)
        Finally
            frm.Dispose()
        End Try

    End Sub

    Private Sub OnSaveReceiptClicked(ByVal sender As Object, ByVal e As EventArgs)
        SaveReceipt(PrinterSettings.ReceiptKind.SCONTRINO_SALVATO)
    End Sub

    Friend Sub SaveReceipt(ByVal tipo As PrinterSettings.ReceiptKind)

        ' Parking stops whenever ReportInvalidRows signals a problem.
        If ReportInvalidRows(False) Then Exit Sub

        ' When the stock block mode is BLOCCA, any large row blocks parking the receipt.
        If ArticleStock.GetStockBlockMode() = ArticleStock.StockBlockMode.BLOCCA Then

            For Each row As tmp.tmpDoc In GetTempDocuments()

                If Not row.idArticolo Is Nothing AndAlso row.isLarge Then

                    DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358739733), ResourceStringResolver.GetString(358739788), MessageBoxButtons.OK, MessageBoxIcon.Information)

                    Exit Sub

                End If

            Next

        End If


        ' Parking is refused while _documentLines holds entries, after a warning.
        If _documentLines.Count > 0 Then

            DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358739622), ResourceStringResolver.GetString(358739665), MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Exit Sub
        End If

        Dim xmlTesto As String = String.Empty

        ' The XML is built in memory as a root element holding the customer, then the vouchers,
        ' then the rows. ImportXmlDocument reads these back through ReadGuid, ReadDocsFromXml and
        ' ReadGuidList. WriteStartDocument(True) marks the document standalone, and the output is
        ' UTF-8 with an indentation of 3.
        Using ms As New IO.MemoryStream

            Using writer As New Xml.XmlTextWriter(ms, System.Text.Encoding.UTF8)

                writer.WriteStartDocument(True)
                writer.Formatting = Xml.Formatting.Indented
                writer.Indentation = 3

                writer.WriteStartElement(ResourceStringResolver.GetString(358739509))

                DocumentXml.WriteCustomerXml(_customer, writer)

                DocumentXml.WriteVouchersXml(_vouchers, writer)

                DocumentXml.WriteDocsToXml(GetTempDocuments(), writer)

                writer.WriteEndElement()
                writer.WriteEndDocument()
                writer.Flush()

            End Using

            ' The bytes are decoded only after the writer has flushed and been disposed, so the
            ' stream holds the complete document.
            xmlTesto = System.Text.Encoding.UTF8.GetString(ms.ToArray())

        End Using

        If Not String.IsNullOrWhiteSpace(xmlTesto) Then

            Dim dbTmpObj As tmpObj = Nothing

            ' The workstation record is keyed by the locally stored application id.
            Dim xPostazione As postazioni = GetMainSession().GetObjectByKey(Of postazioni)(New Guid(AppPaths.LoadStoredAppId()))

            ' A non-empty _customerId here is the gid of a parked record restored by
            ' ImportXmlDocument, so saving again overwrites that tmpObj rather than creating a new
            ' one.
            If _customerId <> Guid.Empty Then
                dbTmpObj = GetMainSession().GetObjectByKey(Of tmpObj)(_customerId)
            End If

            If dbTmpObj Is Nothing Then
                dbTmpObj = New tmpObj(GetMainSession())
                dbTmpObj.gid = Guid.NewGuid()
                dbTmpObj.dataCreazione = Date.Now
            End If

            dbTmpObj.dataUltimaModifica = Date.Now
            ' The description combines the customer's id and name; both can be Nothing without
            ' throwing, and the text is truncated to 50 characters.
            dbTmpObj.descrizione = DateFormatter.Truncate(String.Format(ResourceStringResolver.GetString(358739490), _customer?.idCliente, _customer?.RagioneSociale), 50)

            dbTmpObj.xmlData = xmlTesto
            dbTmpObj.postazione = xPostazione
            ' CStr on the enum stores its numeric value as text, not its name.
            dbTmpObj.myType = CStr(tipo)
            dbTmpObj.Save()

            ' The temporary rows are cleared only after the tmpObj has been saved.
            ResetDocument()

            Me._customerId = Guid.Empty

        Else

            ' Empty XML is reported as an error and nothing is saved.
            Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358739473), Nothing, ResourceStringResolver.GetString(358739580))
            reporter.ShowErrorDialog(True)

        End If

    End Sub

    Friend Function ImportXmlDocument(ByVal xmlTesto As String, ByVal skipMsgSuccesso As Boolean, ByVal oidBuono As Guid) As Boolean

        ' Importing over a non-empty document needs confirmation: No returns False and leaves
        ' everything as it was, Yes clears the document first.
        If GetTempDocuments().Count > 0 Then
            If DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358739390), ResourceStringResolver.GetString(358739441), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                ResetDocument()
            Else
                Return False
            End If
        End If

        ' The text is re-encoded as UTF-8 for XmlDocument.Load. On a parse failure the raw XML is
        ' attached to the error details and False is returned.
        Using ms As New IO.MemoryStream(System.Text.Encoding.UTF8.GetBytes(xmlTesto))


            Dim xmlDoc As New Xml.XmlDocument()
            Try

                xmlDoc.Load(ms)

            Catch ex As Exception

                Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358705887), ex, ResourceStringResolver.GetString(358739414))
                reporter.SetDetails(ResourceStringResolver.GetString(358739236) & xmlTesto)
                reporter.ShowErrorDialog(True)

                Return False

            End Try

            ' When the stored guid matches no customer, _customer becomes Nothing and the client
            ' info is not refreshed.
            _customer = GetMainSession().GetObjectByKey(Of cliente)(DocumentXml.ReadGuid(xmlDoc))

            If Not _customer Is Nothing Then
                RefreshClientInfo()
            End If

            Try
                GetMainGrid().BeginUpdate()

                DocumentXml.ReadDocsFromXml(GetTempDocuments(), xmlDoc)

                ' Each restored row with a non-excluded code is matched to an article by code. A
                ' found article adds its line and copies esiQuick onto the row; rows whose article
                ' is missing stay exactly as imported.
                For Each row As tmp.tmpDoc In GetTempDocuments()

                    Dim tmpArt As articolo

                    If ArticleStock.IsExcludedCode(row.idArticolo) Then Continue For

                    tmpArt = GetMainSession().FindObject(Of articolo)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358650635), row.idArticolo))

                    If Not tmpArt Is Nothing Then
                        AddArticleLine(row, tmpArt)

                        row.esi = tmpArt.esiQuick
                        row.Save()
                    End If

                Next

                ' Unknown voucher ids are skipped. A voucher with a usage date is only reported,
                ' with its creation date, amount and usage date, while an unused one is applied.
                Dim oidList As List(Of Guid) = DocumentXml.ReadGuidList(xmlDoc)

                If oidList.Count > 0 Then
                    For Each oid As Guid In oidList
                        Dim xB As buoni = GetMainSession().GetObjectByKey(Of buoni)(oid)
                        If Not xB Is Nothing Then
                            If Not DateFormatter.IsEmpty(xB.dataUtilizzo) Then
                                DevExpress.XtraEditors.XtraMessageBox.Show(String.Format(ResourceStringResolver.GetString(358739241), xB.dataCreazione, xB.importo,
                                                                                         xB.dataUtilizzo, ResourceStringResolver.GetString(358635765)), ResourceStringResolver.GetString(358739088), MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Else
                                ApplyVoucher(xB)
                            End If
                        End If
                    Next
                End If

                GetTempDocuments().Reload()

            Catch ex As Exception
                Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358739083), ex, ResourceStringResolver.GetString(358739177))
                reporter.ShowErrorDialog(True)
            Finally
                GetMainGrid().EndUpdate()
            End Try

        End Using

        ' With the flag set, _customerId takes the parked record's gid, which is what makes
        ' SaveReceipt later update that same tmpObj.
        If skipMsgSuccesso Then

            _customerId = oidBuono

        End If

        Return True

    End Function

    Private Sub OnImportClicked(ByVal sender As Object, ByVal e As EventArgs)

        Dim mSelect As New ReceiptPickerForm()

        Try

            If mSelect.ShowDialog() = DialogResult.OK Then

                ' A selected parked receipt takes precedence; a file is used only when no receipt
                ' is selected and the chosen path exists.
                If Not mSelect.GetSelectedReceipt() Is Nothing Then

                    ImportXmlDocument(mSelect.GetSelectedReceipt().xmlData, mSelect.IsKeepOpenChecked(), mSelect.GetSelectedReceipt().gid)
                    GetMainTextEdit().Focus()

                ElseIf Not String.IsNullOrWhiteSpace(mSelect.GetSelectedFileName()) AndAlso IO.File.Exists(mSelect.GetSelectedFileName()) Then

                    Dim xmlDoc As New Xml.XmlDocument()

                    Try
                        xmlDoc.Load(mSelect.GetSelectedFileName())
                    Catch ex As Exception
                        Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358693639), ex, ResourceStringResolver.GetString(358693749))
                        reporter.ShowErrorDialog(True)
                        Exit Sub
                    End Try

                    ' Each matching element supplies an article guid and a quantity.
                    ' CurrentQuantity is set before each AddDocumentLine call, and an element that
                    ' fails is reported while the loop continues.
                    Dim linkSel As Xml.XmlNodeList = xmlDoc.GetElementsByTagName(ResourceStringResolver.GetString(358661397))

                    GetMainGrid().BeginUpdate()

                    Try
                        For Each link As Xml.XmlElement In linkSel
                            Try
                                Dim oid As New Guid(link.SelectSingleNode(ResourceStringResolver.GetString(358619135)).InnerText)

                                Dim _articolo As articolo = GetMainSession().GetObjectByKey(Of articolo)(oid)

                                If Not _articolo Is Nothing Then

                                    CurrentQuantity = CDec(link.SelectSingleNode(ResourceStringResolver.GetString(358661380)).InnerText)

                                    AddDocumentLine(_articolo, Nothing, Nothing)

                                End If

                            Catch ex As Exception
                                Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358739083), ex, ResourceStringResolver.GetString(358738972))
                                reporter.ShowErrorDialog(True)
                            End Try
                        Next
                    Catch ex As Exception
                    Finally
                        ' EndUpdate and the cursor refresh always run, even if the loop throws.
                        GetMainGrid().EndUpdate()
                        RefreshCursorPosition()
                    End Try
                End If
            End If

        Finally
            mSelect.Dispose()
        End Try

    End Sub

    Private Function CountArticles() As Integer

        ' The counter is built on the main data layer and keyed by the stored application id; it
        ' is disposed in Finally, and its value is kept in _articleCount for the status label.
        Dim counter As New SequenceCounter(GetMainSession().DataLayer, StringLookup.FetchTextFive(), StringLookup.FetchTextSix(), New Guid(AppPaths.LoadStoredAppId()))

        Try
            _articleCount = counter.GetValuePlusOne(True)
        Finally
            counter.Dispose()
        End Try

        GetStatusLabel().Text = String.Format(ResourceStringResolver.GetString(358739011), _articleCount)

        ' When _autoPrint is on and the count exceeds DocumentBuilder.yjk, six buttons are
        ' disabled and a warning is shown. Nothing in this method enables them again.
        If _autoPrint AndAlso _articleCount > DocumentBuilder.yjk Then
            GetFifthButton2().Enabled = False
            GetFourthButton2().Enabled = False
            GetSixthButton2().Enabled = False
            GetThirdButton2().Enabled = False
            GetRefreshButton().Enabled = False
            GetSeventhButton().Enabled = False
            DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358738874), ResourceStringResolver.GetString(358738925), MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If

        Return _articleCount

    End Function

    Private Function BuildPaymentList() As List(Of clsPagamentoScontrino)

        Dim listaPagamenti As New List(Of clsPagamentoScontrino)
        ' A single payment covers the whole total with the current _paymentType, so callers must
        ' set that field first.
        Dim totale As Decimal = CDec(GetSecondarySession().Evaluate(GetType(tmp.tmpDoc), CriteriaOperator.Parse(ResourceStringResolver.GetString(358667916)), CriteriaOperator.Parse(String.Empty)))
        listaPagamenti.Add(New clsPagamentoScontrino(_paymentType, totale))
        Return listaPagamenti

    End Function


    Private Sub OnCreditPayment(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Each fixed-method handler sets the payment type, passes False and a Guid that is never
        ' assigned, so it is Guid.Empty.
        _paymentType = DocumentBuilder.PaymentType.eCCREDITO
        Dim listaPagamenti As List(Of clsPagamentoScontrino) = BuildPaymentList()
        Dim dummyOid As Guid
        SaveDocument(listaPagamenti, False, dummyOid)
    End Sub

    Private Sub OnCashPayment(ByVal sender As Object, ByVal e As System.EventArgs)
        _paymentType = DocumentBuilder.PaymentType.eCASH
        Dim dummyOid As Guid
        SaveDocument(BuildPaymentList(), False, dummyOid)
    End Sub

    Private Sub OnBancomatPayment(ByVal sender As Object, ByVal e As System.EventArgs)
        _paymentType = DocumentBuilder.PaymentType.eBANCOMAT
        Dim dummyOid As Guid
        SaveDocument(BuildPaymentList(), False, dummyOid)
    End Sub

    Private Sub OnDebitPayment(ByVal sender As Object, ByVal e As System.EventArgs)
        _paymentType = DocumentBuilder.PaymentType.eADEBITO
        Dim dummyOid As Guid
        SaveDocument(BuildPaymentList(), False, dummyOid)
    End Sub

    Private Sub OnSplitPayment(ByVal sender As Object, ByVal e As System.EventArgs)

        ' The total is computed with the same expression as BuildPaymentList. On OK, _paidTotal is
        ' reset and the payment uses the method and amount chosen in the form, with True and the
        ' form's saved document id. Cancelling saves nothing.
        Dim _cifra As Decimal = CDec(GetSecondarySession().Evaluate(GetType(tmp.tmpDoc), CriteriaOperator.Parse(ResourceStringResolver.GetString(358667916)), CriteriaOperator.Parse(String.Empty)))

        Dim f As New PaymentForm4(_customer, _cifra)

        Try
            If f.ShowDialog(Me) = DialogResult.OK Then
                _paidTotal = 0
                _paymentType = f.GetSelectedPaymentMethod()
                Dim lp As New List(Of clsPagamentoScontrino)
                lp.Add(New clsPagamentoScontrino(f.GetSelectedPaymentMethod(), f.GetAmountValue()))

                SaveDocument(lp, True, f.GetSavedDocumentId())

            End If
        Finally
            f.Dispose()
        End Try
    End Sub

    Private Sub OnRefreshClicked(ByVal sender As Object, ByVal e As EventArgs)
        ' This button saves a non-fiscal document rather than reloading anything.
        SaveNonFiscalDocument()
    End Sub

    Private Sub OnCheckPayment(ByVal sender As Object, ByVal e As System.EventArgs)

        _paymentType = DocumentBuilder.PaymentType.eASSEGNO
        Dim dummyOid As Guid
        SaveDocument(BuildPaymentList(), False, dummyOid)

    End Sub
    Private Sub OnTransferPayment(ByVal sender As Object, ByVal e As System.EventArgs)

        _paymentType = DocumentBuilder.PaymentType.eBONIFICO
        Dim dummyOid As Guid
        SaveDocument(BuildPaymentList(), False, dummyOid)

    End Sub

    Private Sub OnDiscountClicked(ByVal sender As Object, ByVal e As EventArgs)

        ' The form receives _discountTotal as computed by the last RefreshTotals. On OK the parent
        ' form is reactivated and the input control refocused.
        If ReportInvalidRows(False) Then Exit Sub

        Dim frm As New GiftCardPaymentForm(_discountTotal, Me)

        Try
            If frm.ShowDialog() = DialogResult.OK Then
                Me.ParentForm.Activate()
                FocusInputControl()
            End If
        Finally
            frm.Dispose()
        End Try


    End Sub


End Class
