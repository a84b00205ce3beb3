' Fills an invoice's installment panel and payment-detail list from the chosen payment terms, and
' chooses the document number from a sequence counter. Selecting a payment reloads everything
' through LoadPaymentData. That method sets the bank and IBAN, then the advance box, then the due
' dates of up to six installments, and finally rebuilds _paymentDetails from those controls, so
' each step reads what the step before it wrote. GetNextDocumentNumber reads the next value of a
' counter chosen by document type or invoice series. NumberCounter records that counter in
' _numberCounter, and MoveNumberCounterOn writes the saved number back into it. CheckLicenseStatus
' sets _isEditable, and when it is True GetNextDocumentNumber refuses numbers above 3.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports CALTEVEX.COM.dati
Imports CaltevexCom.tmp

Partial Public NotInheritable Class DataEntryForm3
    Inherits MainForm

    'rate
    'dettagli

    ' The key and description of the counter GetNextDocumentNumber read the window's number from.
    Private _numberCounter As String()


#Region "rate"
    ''' <summary>
    ''' Rebuilds the payment state of an invoice, and does nothing for any other document type.
    ''' _isLoading stays True for the whole run, so handlers that check it can tell these
    ''' programmatic edits apart from user edits.
    ''' </summary>
    Private Sub LoadPaymentData()
        Me._isLoading = True

        If Me._documentType = DocumentBuilder.eTipoDocumento.FATTURA Then
            Try
                ' The old detail list is emptied between BeginDataUpdate and EndDataUpdate, so the
                ' grid repaints only once. The list is created on first use.
                CType(GetSecondaryGridView(), DevExpress.XtraGrid.Views.Base.ColumnView).BeginDataUpdate()

                If Me._paymentDetails Is Nothing Then
                    Me._paymentDetails = New List(Of clsDettagliPagamento)
                Else
                    Me._paymentDetails.Clear()
                End If
            Catch ex As Exception
                Dim lastError As New ErrorReporter(ResourceStringResolver.GetString(358842195), ex, ResourceStringResolver.GetString(358634157))
                lastError.SendReport()
            Finally
                CType(GetSecondaryGridView(), DevExpress.XtraGrid.Views.Base.BaseView).EndDataUpdate()
            End Try

            ' With no payment chosen, all six installment date/amount pairs are cleared and
            ' disabled, and the advance box is emptied. The details list is left empty.
            If Me._payment Is Nothing Then
                Dim i As Integer
                Try
                    For i = 1 To 6
                        ' Controls are found in the installments panel by a resource-string prefix
                        ' followed by the index 1 to 6. The panel must hold all six pairs, or the
                        ' cast or the property access fails and the error dialog is shown.
                        Dim dtpData As DevExpress.XtraEditors.DateEdit = CType(CType(GetInstallmentsPanel(), System.Windows.Forms.Control).Controls(ResourceStringResolver.GetString(358863468) & i), DevExpress.XtraEditors.DateEdit)
                        Dim txtImporto As DevExpress.XtraEditors.TextEdit = CType(CType(GetInstallmentsPanel(), System.Windows.Forms.Control).Controls(ResourceStringResolver.GetString(358863450) & i), DevExpress.XtraEditors.TextEdit)

                        dtpData.EditValue = Nothing
                        txtImporto.Text = String.Empty

                        dtpData.Enabled = False
                        txtImporto.Enabled = False
                    Next
                Catch ex As Exception
                    Dim lastError As New ErrorReporter(ResourceStringResolver.GetString(358863432), ex, ResourceStringResolver.GetString(358863259))
                    lastError.ShowErrorDialog(True)
                End Try
                Me.GetTextEdit13().Text = String.Empty

            Else
                ' Bank and IBAN come from the payment's own resource first. If it has none, they
                ' come from the customer's bank, unless ElectronicInvoiceExporter recognises the
                ' payment type's code, in which case they are cleared.
                If Me._payment.risorsa IsNot Nothing Then
                    Me.GetGridLookUpEdit1().EditValue = Me._payment.risorsa.banca.gid
                    Me.GetIbanTextEdit().Text = Me._payment.risorsa.IBAN
                Else
                    ' A payment with neither a resource nor a payment type only shows an error
                    ' message. The advance, dates and details are still computed below.
                    If Me._payment.idTipoPagamento Is Nothing Then
                        DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358863321), ResourceStringResolver.GetString(358863079), MessageBoxButtons.OK, MessageBoxIcon.Error)

                    Else
                        If ElectronicInvoiceExporter.IsPaymentMethodCode(Me._payment.idTipoPagamento.sigla) Then
                            Me.GetGridLookUpEdit1().EditValue = Nothing
                            Me.GetIbanTextEdit().Text = String.Empty
                        Else
                            If Me._customer.idBanca IsNot Nothing Then
                                Me.GetGridLookUpEdit1().EditValue = Me._customer.idBanca.gid
                                Me.GetIbanTextEdit().EditValue = Me._customer.IBAN
                            End If
                        End If
                    End If
                End If
                ' Order matters here. BuildPaymentDetails parses the advance box filled by
                ' UpdateAdvanceAmount, and reads previous due-date controls filled by
                ' UpdateDueDates, so these two calls must run first.
                Me.UpdateAdvanceAmount()
                Me.UpdateDueDates()

                Try
                    CType(GetSecondaryGridView(), DevExpress.XtraGrid.Views.Base.ColumnView).BeginDataUpdate()

                    Me.BuildPaymentDetails()

                    CType(GetSecondaryGridView(), DevExpress.XtraGrid.Views.Base.ColumnView).RefreshData()
                Catch ex As Exception
                    Dim lastError As New ErrorReporter(ResourceStringResolver.GetString(358842034), ex, ResourceStringResolver.GetString(358634157))
                    lastError.ShowErrorDialog(True)
                Finally
                    CType(GetSecondaryGridView(), DevExpress.XtraGrid.Views.Base.BaseView).EndDataUpdate()
                End Try
            End If
        End If

        Me._isLoading = False
    End Sub

    ''' <summary>
    ''' Writes the advance into TextEdit13 using the format from a resource string. It needs a
    ''' non-null _payment, which LoadPaymentData guarantees before calling it. It is skipped
    ''' entirely while _isInitializing is set.
    ''' </summary>
    Private Sub UpdateAdvanceAmount()  'rate
        If Me._isInitializing Then Exit Sub

        If Me._documentType = DocumentBuilder.eTipoDocumento.FATTURA Then

            ' With a zero advance percentage, the box shows the whole _totalAmount when that
            ' amount is positive, and is left blank otherwise.
            If Me._payment.acconto = 0 Then
                If Me._totalAmount > 0 Then
                    Me.GetTextEdit13().Text = Me._totalAmount.ToString(ResourceStringResolver.GetString(358634584))
                Else
                    Me.GetTextEdit13().Text = String.Empty
                End If
            Else
                ' acconto is treated as a percentage of _grossAmount, rounded to cents with ties
                ' away from zero. For example, 30 on 250.00 gives 75.00, and 12.345 would round to
                ' 12.35.
                Dim importoIniziale As Decimal = Math.Round(Me._grossAmount * Me._payment.acconto / 100, 2, MidpointRounding.AwayFromZero)
                Me.GetTextEdit13().Text = importoIniziale.ToString(ResourceStringResolver.GetString(358634584))
            End If
        End If

    End Sub

    ''' <summary>
    ''' Sets the due date of each of the first nRate installment controls and disables the rest. The
    ''' amount boxes are always disabled because their values are computed.
    ''' </summary>
    Private Sub UpdateDueDates()  'rate

        If Me._payment Is Nothing Then
            Exit Sub
        End If

        Dim i As Integer
        For i = 1 To 6
            Dim dtpData As DevExpress.XtraEditors.DateEdit = CType(CType(GetInstallmentsPanel(), System.Windows.Forms.Control).Controls(ResourceStringResolver.GetString(358863040) & i), DevExpress.XtraEditors.DateEdit)
            Dim txtImporto As DevExpress.XtraEditors.TextEdit = CType(CType(GetInstallmentsPanel(), System.Windows.Forms.Control).Controls(ResourceStringResolver.GetString(358862910) & i), DevExpress.XtraEditors.TextEdit)

            If i <= Me._payment.nRate Then
                dtpData.Enabled = True
                txtImporto.Enabled = False

                ' Each installment's day offset is split into 30-day months plus leftover days.
                ' For example, 75 gives 2 months and 15 days, and 60 gives 2 months and 0 days.
                ' The months are added to the document date in DateEdit1.
                Dim numMesi As Short = CType(Me._payment.GetMemberValue(ResourceStringResolver.GetString(358743004) & i), Short) \ 30
                Dim numGiorni As Short = CType(Me._payment.GetMemberValue(ResourceStringResolver.GetString(358743004) & i), Short) Mod 30
                Dim startDate As Date = DateAdd(DateInterval.Month, numMesi, CType(Me.GetDateEdit1().EditValue, Date))
                If numGiorni > 0 Then
                    ' If the previous installment is flagged by its per-index Boolean member, the
                    ' leftover days count from that installment's date, which this loop has
                    ' already written. Otherwise they count from the month-shifted start.
                    If i > 1 AndAlso CType(Me._payment.GetMemberValue(ResourceStringResolver.GetString(358842060) & (i - 1)), Boolean) Then
                        Dim dtPrecedente As Date = CType(CType(CType(GetInstallmentsPanel(), System.Windows.Forms.Control).Controls(ResourceStringResolver.GetString(358863040) & (i - 1)), DevExpress.XtraEditors.DateEdit).EditValue, Date)
                        startDate = DateAdd(DateInterval.Day, numGiorni, dtPrecedente)
                    Else
                        startDate = DateAdd(DateInterval.Day, numGiorni, startDate)
                    End If
                End If

                ' When this installment's flag is set, the date moves to the last day of its
                ' month, for example day 30 in a 30-day month.
                If CType(Me._payment.GetMemberValue(ResourceStringResolver.GetString(358842060) & i), Boolean) Then
                    dtpData.EditValue = New Date(startDate.Year, startDate.Month, Date.DaysInMonth(startDate.Year, startDate.Month))
                Else
                    dtpData.EditValue = startDate
                End If

            Else
                dtpData.Enabled = False
                txtImporto.Enabled = False

            End If
        Next
    End Sub

    ''' <summary>
    ''' Appends the advance (if any) and then the installments to _paymentDetails. The invoice total
    ''' comes from GetTotalWithVat over the document items, not from _totalAmount.
    ''' </summary>
    Private Sub BuildPaymentDetails()
        Dim i As Integer
        Dim objDettagli As clsDettagliPagamento
        Dim decAcconto As Decimal = 0
        Dim decTotale As Decimal = DocumentBuilder.GetTotalWithVat(Me._docItems)
        If Me.GetTextEdit13().Text = String.Empty Then
            decAcconto = 0
        Else
            ' The advance is parsed from the box's text with currency style, so it must hold text
            ' that Decimal.Parse accepts. An empty box counts as zero.
            decAcconto = Decimal.Parse(Me.GetTextEdit13().Text, System.Globalization.NumberStyles.Currency)
        End If
        Dim decImporto As Decimal = decTotale - decAcconto  'Totale dopo l'acconto

        If decAcconto > 0 Then
            'acconto
            Me.AddImmediatePayment(decAcconto)
        End If

        ' With zero installments, one detail for the remainder after the advance is created and
        ' marked paid, dated on the document date. Its payment type is found by the payment's
        ' code, or by the first entry of ElectronicInvoiceExporter.PaymentMethods when the payment
        ' has none.
        If Me._payment.nRate = 0 Then
            objDettagli = New clsDettagliPagamento
            objDettagli.gid = Guid.Empty
            objDettagli.importo = decImporto
            objDettagli.dataPagamento = Me.GetDateEdit1().EditValue
            objDettagli.dataScadenza = objDettagli.dataPagamento
            objDettagli.pagata = True
            Dim tPag As tipoPagamento = Nothing
            If Me._payment.idTipoPagamento IsNot Nothing Then
                tPag = Me.GetDataSession().FindObject(Of tipoPagamento)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358674963), Me._payment.idTipoPagamento.sigla))
            Else
                tPag = Me.GetDataSession().FindObject(Of tipoPagamento)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358674963), ElectronicInvoiceExporter.PaymentMethods(0, 0)))
            End If
            If tPag IsNot Nothing Then objDettagli.gidTipoPagamento = tPag.gid
            If Me.GetGridLookUpEdit1().EditValue IsNot Nothing Then
                objDettagli.gidBanca = Me.GetGridLookUpEdit1().EditValue
                objDettagli.IBAN = Me.GetIbanTextEdit().Text
            End If
            Me._paymentDetails.Add(objDettagli)
        Else
            ' Each installment gets the remainder divided by nRate and rounded to cents. The last
            ' one absorbs the difference: 100.00 over 3 gives 33.33, 33.33 and 100.00 − 66.66 =
            ' 33.34.
            Dim decImportoRate As Decimal = PriceMath.RoundToCents(decImporto / Me._payment.nRate)
            For i = 1 To CInt(Me._payment.nRate)
                CType(Me.GetInstallmentsPanel().Controls(ResourceStringResolver.GetString(358862910) & i), DevExpress.XtraEditors.TextEdit).Text = decImportoRate.ToString(ResourceStringResolver.GetString(358730677))
                objDettagli = New clsDettagliPagamento
                objDettagli.gid = Guid.Empty
                objDettagli.importo = decImportoRate
                Dim numMesi As Short = CType(Me._payment.GetMemberValue(ResourceStringResolver.GetString(358743004) & i), Short) \ 30
                Dim numGiorni As Short = CType(Me._payment.GetMemberValue(ResourceStringResolver.GetString(358743004) & i), Short) Mod 30
                Dim startDate As Date = DateAdd(DateInterval.Month, numMesi, CType(Me.GetDateEdit1().EditValue, Date))
                If numGiorni > 0 Then
                    ' The due dates repeat the UpdateDueDates rules. The previous-installment case
                    ' reads the date control that UpdateDueDates filled, not the detail computed
                    ' here.
                    If i > 1 AndAlso CType(Me._payment.GetMemberValue(ResourceStringResolver.GetString(358842060) & (i - 1)), Boolean) Then
                        Dim dtPrecedente As Date = CType(CType(CType(GetInstallmentsPanel(), System.Windows.Forms.Control).Controls(ResourceStringResolver.GetString(358863040) & (i - 1)), DevExpress.XtraEditors.DateEdit).EditValue, Date)
                        startDate = DateAdd(DateInterval.Day, numGiorni, dtPrecedente)
                    Else
                        startDate = DateAdd(DateInterval.Day, numGiorni, startDate)
                    End If
                End If
                If CType(Me._payment.GetMemberValue(ResourceStringResolver.GetString(358842060) & i), Boolean) Then
                    objDettagli.dataScadenza = New Date(startDate.Year, startDate.Month, Date.DaysInMonth(startDate.Year, startDate.Month))
                Else
                    objDettagli.dataScadenza = startDate
                End If
                If Me._payment.idTipoPagamento IsNot Nothing Then objDettagli.gidTipoPagamento = Me._payment.idTipoPagamento.gid
                If Me.GetGridLookUpEdit1().EditValue IsNot Nothing Then
                    objDettagli.gidBanca = Me.GetGridLookUpEdit1().EditValue
                    objDettagli.IBAN = Me.GetIbanTextEdit().Text
                End If
                'somma degli importi rate != importo totale e ultima rata per aggiustare
                If (decImportoRate * Me._payment.nRate) <> decImporto AndAlso i = Me._payment.nRate Then objDettagli.importo = decImporto - (decImportoRate * (Me._payment.nRate - 1))
                Me._paymentDetails.Add(objDettagli)
            Next
            ' The last installment's amount box is overwritten with the adjusted amount, so the
            ' panel matches the details list.
            If (decImportoRate * Me._payment.nRate) <> decImporto Then Me.GetInstallmentsPanel().Controls(ResourceStringResolver.GetString(358862910) & CInt(Me._payment.nRate)).Text = decImporto - (decImportoRate * (Me._payment.nRate - 1))
        End If
    End Sub

    ''' <summary>
    ''' Records the advance as a detail that is already paid, due and paid now. Its payment type is
    ''' the first entry of ElectronicInvoiceExporter.PaymentMethods, if that type exists in the
    ''' session.
    ''' </summary>
    Private Sub AddImmediatePayment(ByRef a As Decimal)
        Dim objDettaglioAcconto As New clsDettagliPagamento
        objDettaglioAcconto.importo = a

        Dim objIdTipoPreso As tipoPagamento = Me.GetDataSession().FindObject(Of tipoPagamento)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358674963), ElectronicInvoiceExporter.PaymentMethods(0, 0)))
        If objIdTipoPreso IsNot Nothing Then objDettaglioAcconto.gidTipoPagamento = objIdTipoPreso.gid
        objDettaglioAcconto.dataScadenza = Date.Now
        objDettaglioAcconto.dataPagamento = Date.Now
        objDettaglioAcconto.importo = a
        objDettaglioAcconto.pagata = True
        Me._paymentDetails.Add(objDettaglioAcconto)
    End Sub
#End Region


#Region "make invoice"
    ''' <summary>
    ''' Sets _formMode from LicenseService.eao, and treats any exception there as
    ''' LicenseStatus.Invalid.
    ''' </summary>
    Private Sub CheckLicenseStatus()
        Try
            Me._formMode = LicenseService.eao(20UI, 14UI, True, False)
        Catch
            Me._formMode = LicenseStatus.Invalid
        End Try

        ' _isEditable changes only when the state is allowed, where it becomes the result of
        ' AppPaths.IsClockExpired. Otherwise it keeps its previous value.
        If AppPaths.IsStateAllowed(Me._formMode) Then
            If Not AppPaths.IsClockExpired() Then
                Me._isEditable = False
            Else
                Me._isEditable = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns the next number, -1 when issuing is blocked (the action menu is also disabled), or 0
    ''' when no number could be determined. The counter read is kept (NumberCounter) for saving to
    ''' move it on (MoveNumberCounterOn).
    ''' </summary>
    Private Function GetNextDocumentNumber() As Integer
        ' The stored counter is reset first, so any path that returns -1 or 0 leaves no counter
        ' for MoveNumberCounterOn to move.
        Me._numberCounter = Nothing
        If Me._documentType = DocumentBuilder.eTipoDocumento.FATTURA Then
            If Me.GetCategoryLookUp().EditValue Is Nothing Then
                Using newNumber As SequenceCounter = NumberCounter(ResourceStringResolver.GetString(358667833), ResourceStringResolver.GetString(358667823))
                    Dim newN As Integer = newNumber.GetValuePlusOne(False)
                    ' When _isEditable is True and the next number would be above 3, numbering is
                    ' refused: the action menu is disabled and -1 is returned. The same limit
                    ' applies to each counter below except series counters.
                    If Me._isEditable AndAlso newN > 3 Then
                        Me.GetActionDropDown().Enabled = False
                        DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358862892), ResourceStringResolver.GetString(358863624), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Return -1
                    Else
                        Return newN
                    End If
                End Using
            Else
                ' The chosen series is looked up by key. If no series is found, execution falls
                ' through to the final Return 0 without a message.
                Dim fatturaSerie As fattureSerie = Me.GetDataSession().GetObjectByKey(Of fattureSerie)(Me.GetCategoryLookUp().EditValue)
                If fatturaSerie IsNot Nothing Then
                    If fatturaSerie.costante IsNot Nothing Then
                        Using newNumber As SequenceCounter = NumberCounter(fatturaSerie.costante.idCostante, fatturaSerie.costante.descrizione)
                            Return newNumber.GetValuePlusOne(False)
                        End Using
                    Else
                        Dim ex As New ErrorReporter(ResourceStringResolver.GetString(358866875), Nothing, ResourceStringResolver.GetString(358866816))
                        ex.ShowErrorDialog(True)
                        Return 0
                    End If
                End If
            End If

        Else
            ' Delivery notes also need LicenseManager.HasFeature2. Without it, the menu is
            ' disabled and -1 is returned before any counter is read.
            If Me._documentType = DocumentBuilder.eTipoDocumento.DeliveryNote Then
                If Not LicenseManager.HasFeature2() Then
                    Me.GetActionDropDown().Enabled = False
                    DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358866733), ResourceStringResolver.GetString(358637498), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return -1
                End If
                Using newNumber As SequenceCounter = NumberCounter(ResourceStringResolver.GetString(358661245), ResourceStringResolver.GetString(358661219))
                    Dim newN As Integer = newNumber.GetValuePlusOne(False)
                    If Me._isEditable AndAlso newN > 3 Then
                        Me.GetActionDropDown().Enabled = False
                        DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358866615), ResourceStringResolver.GetString(358863624), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Return -1
                    Else
                        Return newN
                    End If
                End Using

            ElseIf Me._documentType = DocumentBuilder.eTipoDocumento.BUONO_DI_CONSEGNA Then
                Using newNumber As SequenceCounter = NumberCounter(ResourceStringResolver.GetString(358667449), ResourceStringResolver.GetString(358667436))
                    Dim newN As Integer = newNumber.GetValuePlusOne(False)
                    If Me._isEditable AndAlso newN > 3 Then
                        Me.GetActionDropDown().Enabled = False
                        DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358866630), ResourceStringResolver.GetString(358863624), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Return -1
                    Else
                        Return newN
                    End If
                End Using
            End If

            ' Any other document type gets an error dialog carrying the numeric type, and the
            ' function returns 0.
            Dim ex As New ErrorReporter(ResourceStringResolver.GetString(358866523), Nothing, ResourceStringResolver.GetString(358634157))
            ex.SetDetails(ResourceStringResolver.GetString(358866324) & CInt(Me._documentType))
            ex.ShowErrorDialog(True)
        End If

        Return 0
    End Function

    ''' <summary>The counter, by its key and description, that the window's number is read from.</summary>
    Private Function NumberCounter(ByVal key As String, ByVal description As String) As SequenceCounter
        ' Calling this is what records the counter, so the last counter read is the one
        ' MoveNumberCounterOn later advances.
        Me._numberCounter = {key, description}
        Return New SequenceCounter(Me.GetDataSession().DataLayer, key, description, Guid.Empty)
    End Function

    ''' <summary>
    ''' On saving, the counter the window's number was read from takes that number, as the till's
    ''' receipts move their counter on. False, and nothing moves, when the number is not one of a
    ''' counter (an existing document's, or -1 and 0 from GetNextDocumentNumber).
    ''' </summary>
    Private Function MoveNumberCounterOn() As Boolean
        ' CInt requires the number box to hold convertible text. Values of -1 and 0, written by
        ' OnSeriesChanged, fail the check below.
        Dim number As Integer = CInt(Me.GetTextEdit1().Text)
        If Me._numberCounter Is Nothing OrElse number <= 0 Then Return False
        Using counter As New SequenceCounter(Me.GetDataSession().DataLayer, Me._numberCounter(0), Me._numberCounter(1), Guid.Empty)
            ' The counter is set to the saved number itself rather than incremented, so a number
            ' the user lowered or raised is what the counter keeps.
            counter.SetValue(number)
            counter.Save()
        End Using
        Return True
    End Function

    ''' <summary>A new invoice takes its number from the series chosen for it, or from the invoice counter without one.</summary>
    Private Sub OnSeriesChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' The number is recomputed only while the number box is read-only, so a number the user
        ' typed is never replaced.
        If Me._documentType = DocumentBuilder.eTipoDocumento.FATTURA AndAlso Me.GetTextEdit1().ReadOnly Then Me.GetTextEdit1().Text = CStr(GetNextDocumentNumber())
    End Sub
#End Region


#Region "buttons"
    Private Sub OnPaymentSelected(ByVal a_objSender As System.Object, ByVal a_arg As System.EventArgs)
        ' The focused row of the payment lookup's view becomes the current payment, and may be
        ' Nothing.
        Me._payment = ViewHelpers.GetFocusedRow(Of pagamento)(Me.GetGridLookUpEdit2().Properties.View)

        ' The information message appears before the reload, which then refills or clears the
        ' advance box.
        If String.IsNullOrWhiteSpace(Me.GetTextEdit13().Text) = False Then
            DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358866390), ResourceStringResolver.GetString(358866237), MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

        Me.LoadPaymentData()
    End Sub

#End Region
End Class
