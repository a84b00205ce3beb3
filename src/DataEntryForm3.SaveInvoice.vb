' Saves the outcome of a data-entry dialog: invoice data, delivery-note data, payment installments
' with their ledger movements, and a loyalty-points summary. It also exposes the dialog's state
' through plain accessors. SaveInvoice and SaveDeliveryNote each open a nested unit of work on the
' document's session, find or create the single data record linked to the document, fill it from
' the form's editors and commit it back into that session. SavePayments writes straight into the
' document's session and leaves committing to the caller. BuildFidelityResult yields the
' clsDatiPagamento that SaveInvoice accepts in order to write the loyalty summary.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports System.Text
Imports CALTEVEX.COM.dati
Imports CaltevexCom.tmp

Partial Public NotInheritable Class DataEntryForm3

    Inherits MainForm

    ''' <summary>
    ''' Finds or creates the datiFattura record tied to doc inside a nested unit of work, fills it
    ''' from the editors and commits it into doc.Session. If any installment box holds non-blank,
    ''' non-numeric text, Decimal.Parse throws before the commit, and the nested work is discarded
    ''' on dispose.
    ''' </summary>
    Private Sub SaveInvoice(ByRef doc As docTes, ByVal fidelity As clsDatiPagamento)
        Using uow = doc.Session.BeginNestedUnitOfWork
            ' The criteria string is parsed with doc as its positional parameter, so the lookup is
            ' scoped to this document; Nothing here means the invoice is being saved for the first
            ' time.
            Dim dati = uow.FindObject(Of datiFattura)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358860201), doc))
            Dim cashMovement As movimentiDiCassa

            ' Cash movements are created only on this first save; later saves find the existing
            ' record and skip the loop, so re-saving does not add movements again.
            If dati Is Nothing Then
                dati = New datiFattura(uow)
                dati.gid = Guid.NewGuid
                dati.dataCreazione = Date.Now
                For Each payment In doc.pagamenti
                    ' A payment produces a movement only when its type is set, its sigla matches
                    ' the configured code and it already carries a payment date; each such payment
                    ' yields one movement with the payment's amount, dated today.
                    If Not payment.idTipoPagamento Is Nothing AndAlso payment.idTipoPagamento.sigla = ResourceStringResolver.GetString(358671143) Then
                        If payment.dataPagamento IsNot Nothing Then
                            cashMovement = New movimentiDiCassa(uow)
                            cashMovement.dataCreazione = Date.Now
                            cashMovement.dataUltimaModifica = Date.Now
                            cashMovement.gid = Guid.NewGuid
                            cashMovement.data = Today
                            ' Re-fetching by gid makes the assigned reference belong to uow, the
                            ' same unit of work as the new movement.
                            cashMovement.idDocTes = uow.GetObjectByKey(Of docTes)(doc.gid)
                            cashMovement.note = ResourceStringResolver.GetString(358860166) & doc.numDoc
                            cashMovement.importo = payment.importo
                            ' The workstation is looked up by the application id stored on this
                            ' machine, parsed into a Guid; text that is not a valid Guid makes the
                            ' constructor throw.
                            cashMovement.postazione = uow.GetObjectByKey(Of postazioni)(New Guid(AppPaths.LoadStoredAppId()))
                            cashMovement.Save()
                        End If
                    End If
                Next
            End If
            ' Everything from here runs on both new and existing records, so these fields are
            ' overwritten on each save.
            dati.dataUltimaModifica = Date.Now
            dati.idDocTes = uow.GetObjectByKey(Of docTes)(doc.gid)
            dati.tipoDocumento = GetCurrencyLookUp().Text
            compilaDatiFattura(dati)
            dati.nomeAgente = String.Empty
            ' desPagamento comes from the form's _payment selection, with an empty string when
            ' none is chosen.
            If _payment Is Nothing Then
                dati.desPagamento = String.Empty
            Else
                dati.desPagamento = _payment.descrizione
            End If
            If GetGridLookUpEdit1().EditValue Is Nothing Then
                dati.desBanca = String.Empty
            Else
                dati.desBanca = GetGridLookUpEdit1().Text
            End If
            ' The six amount/date pairs map to installment boxes. Blank amount text becomes zero,
            ' and parsing uses NumberStyles.Currency with the current culture, so a currency
            ' symbol and thousands separators are accepted. An empty date editor stores Nothing.
            dati.s1 = If(String.IsNullOrWhiteSpace(GetTextEdit12().Text), Decimal.Zero, Decimal.Parse(GetTextEdit12().Text, Globalization.NumberStyles.Currency))
            dati.d1 = If(GetDateEdit6().EditValue Is Nothing, Nothing, CType(GetDateEdit6().EditValue, Date?))
            dati.s2 = If(String.IsNullOrWhiteSpace(GetTextEdit11().Text), Decimal.Zero, Decimal.Parse(GetTextEdit11().Text, Globalization.NumberStyles.Currency))
            dati.d2 = If(GetDateEdit5().EditValue Is Nothing, Nothing, CType(GetDateEdit5().EditValue, Date?))
            dati.s3 = If(String.IsNullOrWhiteSpace(GetTextEdit10().Text), Decimal.Zero, Decimal.Parse(GetTextEdit10().Text, Globalization.NumberStyles.Currency))
            dati.d3 = If(GetDateEdit4().EditValue Is Nothing, Nothing, CType(GetDateEdit4().EditValue, Date?))
            dati.s4 = If(String.IsNullOrWhiteSpace(GetTextEdit14().Text), Decimal.Zero, Decimal.Parse(GetTextEdit14().Text, Globalization.NumberStyles.Currency))
            dati.d4 = If(GetDateEdit3().EditValue Is Nothing, Nothing, CType(GetDateEdit3().EditValue, Date?))
            dati.s5 = If(String.IsNullOrWhiteSpace(GetTextEdit16().Text), Decimal.Zero, Decimal.Parse(GetTextEdit16().Text, Globalization.NumberStyles.Currency))
            dati.d5 = If(GetDateEdit2().EditValue Is Nothing, Nothing, CType(GetDateEdit2().EditValue, Date?))
            dati.s6 = If(String.IsNullOrWhiteSpace(GetTextEdit15().Text), Decimal.Zero, Decimal.Parse(GetTextEdit15().Text, Globalization.NumberStyles.Currency))
            dati.d6 = If(GetDateEdit7().EditValue Is Nothing, Nothing, CType(GetDateEdit7().EditValue, Date?))
            dati.r1Desc = String.Empty
            dati.r1Ivato = Decimal.Zero
            dati.r1Netto = Decimal.Zero


            ' Transport fields are written only when a start date is entered; otherwise an
            ' existing record keeps whatever transport values it already had.
            If GetStartDateEdit().EditValue Is Nothing Then

            Else
                dati.causaleTrasporto = GetTransportReasonLookUp().Text
                dati.aspettoBeni = GetTitleEdit().Text
                dati.nColli = GetQuantitySpin().Text
                dati.peso = GetBolloSpinEdit().Text
                dati.trasportoACura = GetTransportByEdit().Text
                dati.porto = GetStatusComboBox().Text
                dati.dataTrasporto = GetStartDateEdit().EditValue
                ' With no carrier chosen, desVettore is cleared and the pickup date is set to
                ' Date.MinValue; idVettore is left as it was.
                If GetTertiaryLookUp().EditValue Is Nothing Then
                    dati.desVettore = String.Empty
                    dati.dataRitiro = Date.MinValue
                Else
                    ' Any exception while loading the carrier or converting the end date is
                    ' ignored, which can leave desVettore, idVettore and dataRitiro partly
                    ' updated.
                    Try
                        Dim carrier = uow.GetObjectByKey(Of vettore)(GetTertiaryLookUp().EditValue)
                        dati.desVettore = carrier.descrizione
                        dati.idVettore = carrier
                        dati.dataRitiro = GetEndDateEdit().EditValue
                    Catch
                    End Try
                End If
            End If
            Try
                ' The summary is built only for an enabled loyalty setup. Every line uses the same
                ' format, with the label padded to the longest setting length so the values line
                ' up; for example, a 5-character label with a width of 12 gets 7 trailing spaces.
                If fidelity IsNot Nothing AndAlso fidelity.IsFidelityEnabled() Then
                    Dim summary As New StringBuilder
                    Dim labelWidth As Integer = LoyaltyPoints.GetMaxSettingLength()
                    summary.AppendLine(String.Format(ResourceStringResolver.GetString(358646341), LoyaltyPoints.GetSecondarySetting().PadRight(labelWidth), fidelity.GetPreviousBalance()))
                    summary.AppendLine(String.Format(ResourceStringResolver.GetString(358646341), LoyaltyPoints.GetTertiarySetting().PadRight(labelWidth), fidelity.GetEarnedPoints()))

                    ' Redeemed and coupon lines appear only when their points are positive; the
                    ' previous-balance, earned and current-balance lines are always written.
                    If fidelity.GetRedeemedPoints() > 0 Then summary.AppendLine(String.Format(ResourceStringResolver.GetString(358646341), LoyaltyPoints.GetQuaternarySetting().PadRight(labelWidth), fidelity.GetRedeemedPoints()))
                    If fidelity.GetCouponPoints() > 0 Then
                        summary.AppendLine(String.Format(ResourceStringResolver.GetString(358646341), LoyaltyPoints.GetQuinarySetting().PadRight(labelWidth), fidelity.GetCouponPoints()))

                    End If
                    summary.AppendLine(String.Format(ResourceStringResolver.GetString(358646341), LoyaltyPoints.GetSenarySetting().PadRight(labelWidth), fidelity.GetCurrentBalance()))

                    dati.riassuntoFidelity = summary.ToString
                End If
            Catch
            End Try

            ' Committing a nested unit of work pushes the changes into doc.Session; they reach the
            ' database only when that session is itself committed.
            uow.CommitChanges()
        End Using


    End Sub
    ''' <summary>
    ''' Uses the same find-or-create pattern as SaveInvoice but on savedDocDati. Payment, bank and
    ''' agent fields are always blanked, transport fields are always written, and no cash movements
    ''' are made.
    ''' </summary>
    Private Sub SaveDeliveryNote(ByRef doc As savedDocTes)
        Using uow = doc.Session.BeginNestedUnitOfWork
            Dim dati = uow.FindObject(Of savedDocDati)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358860201), doc))
            If dati Is Nothing Then
                dati = New savedDocDati(uow)
                dati.gid = Guid.NewGuid
                dati.dataCreazione = Date.Now
            End If
            dati.dataUltimaModifica = Date.Now
            dati.idDocTes = uow.GetObjectByKey(Of savedDocTes)(doc.gid)
            ' The type description is derived from the re-fetched header's tipoDoc rather than
            ' from an editor.
            dati.tipoDocumento = DocumentBuilder.GetDocumentTypeDescription(dati.idDocTes.tipoDoc)
            compilaSavedDocDati(dati)
            dati.nomeAgente = String.Empty
            dati.desPagamento = String.Empty
            dati.desBanca = String.Empty
            dati.r1Desc = String.Empty
            dati.r1Ivato = Decimal.Zero
            dati.r1Netto = Decimal.Zero
            dati.causaleTrasporto = GetTransportReasonLookUp().Text
            dati.aspettoBeni = GetTitleEdit().Text
            dati.nColli = GetQuantitySpin().Text
            dati.peso = GetBolloSpinEdit().Text
            dati.trasportoACura = GetTransportByEdit().Text
            dati.porto = GetStatusComboBox().Text
            ' dataTrasporto first takes the end date; when a carrier is selected it is replaced
            ' below by the start date, so the two cases store different editors in this field.
            dati.dataTrasporto = GetEndDateEdit().EditValue
            If GetTertiaryLookUp().EditValue Is Nothing Then
                dati.desVettore = String.Empty
                dati.dataRitiro = Date.MinValue
            Else
                ' Exceptions here are ignored, as in SaveInvoice, and can leave the carrier fields
                ' partly updated.
                Try
                    Dim carrier = uow.GetObjectByKey(Of vettore)(GetTertiaryLookUp().EditValue)
                    dati.desVettore = carrier.descrizione
                    dati.idVettore = carrier
                    dati.dataTrasporto = GetStartDateEdit().EditValue
                    dati.dataRitiro = GetEndDateEdit().EditValue
                Catch
                End Try
            End If
            uow.CommitChanges()
        End Using
    End Sub
    ''' <summary>
    ''' Writes one docTesPagamento per entry in _paymentDetails and, depending on the stored mode, a
    ''' matching ledger movimento per installment; all objects are saved into doc.Session and
    ''' nothing here commits it.
    ''' </summary>
    Private Sub SavePayments(ByRef doc As docTes)
        Dim docPayment As docTesPagamento
        Dim detail As clsDettagliPagamento
        Dim entry As movimento
        Dim balanceEntry As movimento

        ' Installment numbers start at 1 and advance only for details that actually get a
        ' movement, so skipped paid details leave no gaps in nScadenza.
        Dim installment As Short = 1

        Dim mode = DocumentFactory.GetStoredMode()
        ' paidTotal sums the amounts of paid details whether or not they later get a movement.
        Dim paidTotal As Decimal = Decimal.Zero

        For Each detail In _paymentDetails

            ' An existing payment is reused by detail.gid. A new record takes detail.gid too, or a
            ' fresh gid when detail.gid is empty.
            docPayment = doc.Session.GetObjectByKey(Of docTesPagamento)(detail.gid)
            If docPayment Is Nothing Then
                docPayment = New docTesPagamento(doc.Session)
                docPayment.gid = If(detail.gid = Guid.Empty, Guid.NewGuid, detail.gid)
                docPayment.dataCreazione = Date.Now
                docPayment.docTes = doc
            End If
            docPayment.importo = detail.importo
            If detail.gidTipoPagamento <> Guid.Empty Then
                docPayment.idTipoPagamento = doc.Session.GetObjectByKey(Of tipoPagamento)(detail.gidTipoPagamento)
            End If
            docPayment.dataScadenza = detail.dataScadenza
            docPayment.dataPagamento = detail.dataPagamento

            If detail.gidBanca <> Guid.Empty Then
                docPayment.banca = doc.Session.GetObjectByKey(Of banca)(detail.gidBanca)
            End If
            docPayment.IBAN = detail.IBAN

            'SETTO IL PAGATO
            If (detail.pagata) Then
                ' pagato is only ever set to True here; an unpaid detail leaves the stored flag as
                ' it was.
                docPayment.pagato = detail.pagata
                paidTotal += detail.importo
            End If


            docPayment.Save()

            'vedo se il documento è da mettere in prima nota
            If mode <> DocumentFactory.ActivationState.nessun_pagamento Then
                If mode = DocumentFactory.ActivationState.non_pagati Then
                    If detail.pagata Then
                        Continue For
                    End If
                End If
                'SETTO IL DOCUMENTO COME IN SCHEDA 
                If Not doc.mostraInScheda Then
                    doc.mostraInScheda = True
                    doc.Save()
                End If
                'vedo se il movimento già esiste 
                entry = doc.Session.GetObjectByKey(Of movimento)(docPayment.gid)
                If entry Is Nothing Then
                    entry = New movimento(doc.Session)
                    entry.gid = docPayment.gid
                    entry.dataCreazione = Date.Now
                End If
                entry.dataUltimaModifica = Date.Now
                entry.tipoPagamento = docPayment.idTipoPagamento
                entry.nScadenza = installment
                installment = installment + 1
                entry.dataMovimento = docPayment.dataScadenza
                entry.importoDovuto = docPayment.importo
                ' importoRicevuto is set only for paid details, so an unpaid one keeps any
                ' previously received amount.
                If detail.pagata Then
                    entry.importoRicevuto = docPayment.importo
                End If
                entry.insoluto = False
                entry.docTes = doc
                entry.Save()

            End If
        Next


        If mode <> DocumentFactory.ActivationState.nessun_pagamento Then
            ' For the document type matching this configured code, the document is marked settled
            ' at its gross total. A residual movement records the receipt with installment 0, no
            ' payment type and nothing due, and it gets a new gid on each call.
            If doc.tipoDoc = ResourceStringResolver.GetString(358647629) Then
                'IL DOCUMENTO SI SETTA COME IN SCHEDA
                doc.mostraInScheda = True

                doc.importoRicevuto = doc.totDocIvato
                doc.dataSaldo = doc.dataDoc

                doc.Save()

                balanceEntry = New movimento(doc.Session)
                balanceEntry.gid = Guid.NewGuid
                balanceEntry.dataCreazione = Date.Now
                balanceEntry.dataUltimaModifica = Date.Now
                balanceEntry.tipoPagamento = Nothing
                balanceEntry.nScadenza = 0
                balanceEntry.dataMovimento = doc.dataDoc
                balanceEntry.importoRicevuto = doc.totDocIvato
                balanceEntry.importoDovuto = Decimal.Zero
                balanceEntry.insoluto = False
                balanceEntry.docTes = doc
                balanceEntry.residuo = True
                balanceEntry.Save()
            End If

        End If

        ' A positive paid total replaces importoRicevuto, including the gross total set just
        ' above. For example, details of 100 paid and 50 unpaid give importoRicevuto 100, and
        ' dataSaldo is set only if IsDocumentPaid reports the document as settled.
        If paidTotal > Decimal.Zero Then
            doc.importoRicevuto = paidTotal
            If DocumentBuilder.IsDocumentPaid(doc.gid, doc.Session) Then
                doc.dataSaldo = doc.dataDoc
            End If
            doc.Save()
        End If


    End Sub
    ''' <summary>
    ''' Returns Nothing when the dialog was cancelled, when the customer has no customer type (after
    ''' a warning), or when the card is not eligible and no discounts were applied. Otherwise the
    ''' result carries the previous balance from _fidelityCode plus the points assigned and deducted
    ''' for the document.
    ''' </summary>
    Private Function BuildFidelityResult(ByVal documentGid As Guid, ByVal description As String, ByVal documentDate As Date) As clsDatiPagamento
        Dim points As LoyaltyPoints
        If _isCancelled Then Return Nothing
        If _customer.idTipoCliente Is Nothing Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358709227), ResourceStringResolver.GetString(358709007), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return Nothing
        Else
            points = New LoyaltyPoints(_customer.idCliente, _customer.idTipoCliente.gid, _customer.tessera)
            If points.IsEligible() OrElse _discounts.Count > 0 Then
                'il cliente dispone di una carta fidelity: recupero i punti aggiunti nella trattativa
                Dim result = New clsDatiPagamento
                result.SetPreviousBalance(_fidelityCode)
                result.SetAssignedPoints(points.AssignPoints(documentGid))
                result.SetDeductedPoints(points.ProcessDocumentArticles(documentGid, _discounts))
                Return result
            End If
        End If
        Return Nothing
    End Function
    ''' <summary>
    ''' Returns False only when the cumulative-document dialog is cancelled or closed without a
    ''' selection. A null or zero aggregate over tmpDoc returns True, and so does an already loaded
    ''' _document.
    ''' </summary>
    Private Function SelectMovement() As Boolean
        Dim count As Object = _documentSession.Evaluate(GetType(tmpDoc), CriteriaOperator.Parse(ResourceStringResolver.GetString(358680534)), CriteriaOperator.Parse(ResourceStringResolver.GetString(358745838)))
        If count IsNot Nothing Then

            If CInt(count) > 0 Then
                If _document Is Nothing Then
                    'vado a chiedere se deve fare un documento cumulativo
                    Using dialog As New ClientDialog(_docItems, _customer)
                        If (dialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK) Then

                            If (dialog.GetSelectedDocument() IsNot Nothing) Then
                                ' The data session is read before printing and stored back
                                ' afterwards, so the form keeps the session that PrintContract
                                ' used.
                                Dim dataSession = GetDataSession()
                                ContractService.PrintContract(dataSession, dialog.GetSelectedDocument().gid, String.Empty, False)
                                SetDataSession(dataSession)
                                Return True
                            Else
                                Return False
                            End If

                        Else

                            Return False

                        End If
                    End Using
                Else
                    ' With a document already loaded, the user only gets an informational message
                    ' and the flow continues.
                    XtraMessageBox.Show(ResourceStringResolver.GetString(358860273), ResourceStringResolver.GetString(358860098), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return True
                End If
            Else
                Return True
            End If
        Else
            Return True
        End If

    End Function

    ''' <summary>
    ''' The accessors below read and write private fields directly; the only one with a side effect
    ''' on the form is SetTotalAmount.
    ''' </summary>
    Public Function GetIsDirty() As Boolean
        Return _isDirty
    End Function

    Public Sub SetIsDirty(ByVal value As Boolean)
        _isDirty = value
    End Sub

    Public Function GetDocumentGid() As Guid
        Return _documentGid
    End Function
    Public Sub SetDocumentGid(ByVal value As Guid)
        _documentGid = value
    End Sub

    Public Function GetCurrentKind() As DocumentBuilder.DialogAction
        Return _buttonChoice
    End Function

    Public Function GetIsCancelled() As Boolean
        Return _isCancelled
    End Function

    Public Sub SetIsCancelled(ByVal value As Boolean)
        _isCancelled = value
    End Sub
    Public Function GetTotalAmount() As Decimal
        Return _totalAmount
    End Function
    Public Sub SetTotalAmount(ByVal value As Decimal)
        _totalAmount = value
        ' The total is shown in the amount box and the box is made read-only, so the user cannot
        ' change the amount once it has been set from outside.
        GetTextEdit13().EditValue = _totalAmount
        GetTextEdit13().Properties.ReadOnly = True
    End Sub
    ''' <summary>
    ''' Works on _documentGuid, a separate field from the _documentGid used by GetDocumentGid.
    ''' </summary>
    Public Function GetSavedGid() As Guid
        Return _documentGuid
    End Function
    Public Sub SetSavedGid(ByVal value As Guid)
        _documentGuid = value
    End Sub
    ''' <summary>
    ''' Reads and writes _isElectronic.
    ''' </summary>
    Public Function GetIsFrozen() As Boolean
        Return _isElectronic
    End Function
    Public Sub SetIsFrozen(ByVal value As Boolean)
        _isElectronic = value
    End Sub

    Public Function GetNote() As String
        Return _displayText
    End Function

    Private Sub HandleFormLoad(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown


    End Sub


    ''' <summary>
    ''' Handles carrier text typed into the lookup that is not in its list, where blank text clears
    ''' the selection. Otherwise, after confirmation, a new carrier is edited in its own unit of
    ''' work and committed only if the edit dialog returns OK; cancelling discards it.
    ''' </summary>
    Private Sub HandleCarrierNewValue(ByVal sender As Object, ByVal e As ProcessNewValueEventArgs)
        If String.IsNullOrWhiteSpace(e.DisplayValue.ToString) Then
            GetTertiaryLookUp().EditValue = Nothing
        ElseIf XtraMessageBox.Show(String.Format(ResourceStringResolver.GetString(358859932), e.DisplayValue), ResourceStringResolver.GetString(358859996), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Using uow As New UnitOfWork
                Dim carrier As New vettore(uow)
                carrier.descrizione = e.DisplayValue.ToString
                Using editForm As New VettoreEditForm(carrier, Nothing)
                    If editForm.ShowDialog = Windows.Forms.DialogResult.OK Then
                        Try
                            carrier.Save()
                            uow.CommitChanges()
                            ' The committed carrier is re-read through the form's data session, so
                            ' the collection and lookup hold an object from that session rather
                            ' than from the temporary unit of work.
                            Dim savedCarrier = GetDataSession().GetObjectByKey(Of vettore)(carrier.gid)
                            If savedCarrier IsNot Nothing Then
                                GetRegionsCollection().Add(savedCarrier)
                                GetRegionsCollection().Reload()
                                GetTertiaryLookUp().Text = carrier.descrizione
                                GetTertiaryLookUp().EditValue = carrier.gid
                                GetTertiaryLookUp().ClosePopup()
                            End If
                        Catch ex As Exception
                            Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358733807), ex, ResourceStringResolver.GetString(358634157))
                            reporter.ShowErrorDialog(False)
                        End Try
                    End If
                End Using
            End Using
        End If
    End Sub
End Class
