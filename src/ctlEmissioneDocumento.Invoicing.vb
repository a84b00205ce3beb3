' Issues a sale document from the control's temporary rows: a paid receipt, an invoice, a delivery
' note or an order, each chosen by its own click handler. The flows check rows, customer or a
' licence feature, then open a modal dialog that saves the document. On acceptance they print or
' email it by the chosen action and call FinishAppointment, which closes the appointment and
' resets the control. The invoice flow can pass a file path to a background worker; BuildFeRequest
' and OnFeRequestCompleted have the signatures of its DoWork and RunWorkerCompleted handlers and
' exchange one JSON string. Shared state includes _customer, _documentLines, _paymentType,
' _dialogAccepted and _cashPaymentEnabled.
Imports CALTEVEX.COM.dati
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports System.Text
Imports DevExpress.XtraPrinting

Partial Public Class ctlEmissioneDocumento
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "Variabili locali"
#End Region

    Private Sub OnPaymentClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        _isLocked = True
        ' The direct-close flag is switched off while the payment runs, and each early return and
        ' the normal end restore it from keepDirectClose.
        Dim keepDirectClose As Boolean = _cashPaymentEnabled
        _cashPaymentEnabled = False

        ' ReportInvalidRows returns True when there are no rows or no row passes ShouldRegister,
        ' so the payment stops before any total is computed.
        If ReportInvalidRows(False) Then
            _cashPaymentEnabled = keepDirectClose
            Return
        End If

        ' An eADEBITO payment needs a customer whose idCliente is at least 100; a missing customer
        ' or, for example, id 42 stops here with a warning.
        If _paymentType = DocumentBuilder.PaymentType.eADEBITO AndAlso (IsNothing(_customer) OrElse _customer.idCliente < 100) Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358738909),
                                ResourceStringResolver.GetString(358651428),
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Warning)

            _cashPaymentEnabled = keepDirectClose
            Return
        End If

        ' The total comes from evaluating an expression from the resource table over the tmpDoc
        ' objects of the secondary session, with an empty criteria string as the filter.
        Dim totaleImporto As Decimal = CDec(GetSecondarySession().Evaluate(GetType(tmp.tmpDoc), CriteriaOperator.Parse(ResourceStringResolver.GetString(358667916)), CriteriaOperator.Parse(String.Empty)))

        ' A total of zero or less skips the payment dialog and saves a single payment line: for
        ' example -5.00 becomes one eBUONO payment of -5.00, and 0 becomes one eNONE payment of 0.
        If totaleImporto <= 0 Then
            Dim pagamenti As New List(Of clsPagamentoScontrino)
            If totaleImporto < 0 Then
                _paymentType = DocumentBuilder.PaymentType.eBUONO
                pagamenti.Add(New clsPagamentoScontrino(DocumentBuilder.PaymentType.eBUONO, totaleImporto))
            Else
                _paymentType = DocumentBuilder.PaymentType.eNONE
                pagamenti.Add(New clsPagamentoScontrino(DocumentBuilder.PaymentType.eNONE, totaleImporto))
            End If

            SaveDocument(pagamenti, False, Nothing)

        Else

            ' A positive total opens the payment dialog with that amount and the customer; the
            ' Finally block disposes it on every path, including cancel.
            Dim TotaleVendita As New ReceiptPaymentForm(totaleImporto, _customer)

            Try
                If TotaleVendita.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    ' The credit used in the dialog is kept in _paidTotal before either save path
                    ' runs.
                    _paidTotal = TotaleVendita.GetCreditUsed()
                    ' An auto-confirmed dialog goes straight to SaveReceiptDocument with its
                    ' payments; only the other path sets _paymentType and passes the gift-card
                    ' data.
                    If TotaleVendita.GetAutoConfirmed() Then
                        SaveReceiptDocument(TotaleVendita.GetPayments())
                    Else
                        ' One payment gives its own type. With several, if exactly one passes
                        ' IsNotChangePayment its type is used, and otherwise the type is
                        ' ePAGAMENTO_MISTO; for example two payments that both pass give
                        ' ePAGAMENTO_MISTO.
                        If TotaleVendita.GetPayments().Count = 1 Then
                            _paymentType = TotaleVendita.GetPayments().Item(0).eTipoPagamento
                        ElseIf TotaleVendita.GetPayments().AsEnumerable().Count(AddressOf IsNotChangePayment) = 1 Then
                            _paymentType = TotaleVendita.GetPayments().Where(AddressOf IsNotChangePayment).First.eTipoPagamento
                        Else
                            _paymentType = DocumentBuilder.PaymentType.ePAGAMENTO_MISTO
                        End If

                        SaveDocument(TotaleVendita.GetPayments(), TotaleVendita.GetGiftCardUsed(), TotaleVendita.GetGiftCardId())
                    End If
                End If
            Finally
                TotaleVendita.Dispose()
            End Try

        End If
        _cashPaymentEnabled = keepDirectClose

    End Sub

    Private Sub OnInvoiceClick(ByVal sender As Object, ByVal e As System.EventArgs)
        CreateInvoice()
    End Sub

    Private Sub FinishAppointment()
        ' exitByUser becomes True only when a DocumentSource was reactivated, and it decides
        ' whether the main form is brought forward at the end.
        Dim exitByUser = False

        Try
            If (Not IsNothing(_appointment)) Then
                _appointment.outSalone = Date.Now
                ' The duration is counted from the inSalone of Startup's current appointment to
                ' now and rounded to whole minutes; for example 45.6 minutes becomes 46. A missing
                ' inSalone throws here, and the Catch below reports it.
                _appointment.durataEffettiva = Convert.ToInt32(Date.Now.Subtract(Startup.GetCurrentAppointment().inSalone.Value).TotalMinutes)

                _appointment.Save()
                ' The current appointment is cleared only after the appointment has been saved.
                Startup.SetCurrentAppointment(Nothing)

                If (Not IsNothing(DocumentSource)) Then
                    DocumentSource.onActivate()
                    exitByUser = True
                End If

            End If
        Catch ex As Exception
            Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358738788),
                                        ex,
                                        ResourceStringResolver.GetString(358738765))


            reporter.ShowErrorDialog(True)
        End Try

        ' Cleanup runs whether or not the appointment update succeeded: the temp object is
        ' deleted, the document reset and the articles counted again.
        Me.DeleteTempObject()
        Me.ResetDocument()
        Me.CountArticles()
        If exitByUser Then
            Startup.GetMainForm().Activate()
            Startup.GetMainForm().BringToFront()
        End If
    End Sub

    Private Sub OnDdtClick(ByVal sender As Object, ByVal e As System.EventArgs)
        CreateDdt()
    End Sub

    Private Sub OnPrintDdtClick(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The delivery note is created first. The question below is asked whatever CreateDdt
        ' returned, and the saved-document editor opens only when a non-empty Guid came back.
        Dim docGuid As Guid = CreateDdt()

        Dim result = XtraMessageBox.Show(ResourceStringResolver.GetString(358738590), ResourceStringResolver.GetString(358738659), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
        If result = Windows.Forms.DialogResult.No Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358738640), ResourceStringResolver.GetString(358738538), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If
        If Not docGuid = Guid.Empty Then
            Dim frmBrowse As New InvoiceController()
            frmBrowse.EditSavedInvoice(docGuid, Me.ParentForm)
        End If

    End Sub

    ''' <summary>
    ''' Checks run in a fixed order and stop at the first failure: rows exist, a customer is set,
    ''' and the customer's idCliente is at least 100. The two customer checks also focus the search
    ''' editor.
    ''' </summary>
    Private Function ValidateDocument() As Boolean
        If GetTempDocuments().Count = 0 Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358738105),
                                ResourceStringResolver.GetString(358738072),
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Exclamation)
            Return False
        End If

        If IsNothing(_customer) Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358738167),
                                ResourceStringResolver.GetString(358738072),
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Exclamation)
            GetSearchEdit().Focus()
            Return False
        End If

        If _customer.idCliente < 100 Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358738152),
                                ResourceStringResolver.GetString(358671877),
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Exclamation)
            GetSearchEdit().Focus()
            Return False
        End If

        Return True
    End Function

#Region "Query DDT"


    Private Sub OnOrderClick(ByVal sender As Object, ByVal e As System.EventArgs)

        ' An order can only start from an empty _documentLines; the licence feature is checked
        ' after that. The customer is passed on without validation and may be Nothing.
        If _documentLines.Count > 0 Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358738504),
                                ResourceStringResolver.GetString(358738382),
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Asterisk)
            Return
        End If

        If Not LicenseManager.HasFeature2() Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358738194),
                                ResourceStringResolver.GetString(358637498),
                                MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Return
        End If

        Dim frmMemoScontrinoLibera As New DataEntryForm2(_customer, GetSecondarySession(), _appointmentId)
        Try
            ' On OK, Store prints the quote through the main session and then sets that session as
            ' the data session, while Save loads the saved header and emails it. Either way the
            ' wait form closes and the appointment is finished.
            If frmMemoScontrinoLibera.ShowDialog(Me.ParentForm) = Windows.Forms.DialogResult.OK Then
                _dialogAccepted = True
                Select Case frmMemoScontrinoLibera.GetSelectedAction()

                    Case DocumentBuilder.DialogAction.Store
                        Dim sesion As Session = GetMainSession()
                        QuoteWorkflow.PrintQuote(sesion, frmMemoScontrinoLibera.GetDocumentId(), String.Empty, False)
                        SetDataSession(sesion)

                    Case DocumentBuilder.DialogAction.Save
                        Dim savedDoc As savedDocTes = GetMainSession().GetObjectByKey(Of savedDocTes)(frmMemoScontrinoLibera.GetDocumentId())
                        QuoteWorkflow.SendQuoteEmail(savedDoc, String.Empty)

                End Select
                Startup.GetMainForm().CloseWaitForm()
                FinishAppointment()
                Return
            End If
            ' Cancel leaves _dialogAccepted False, so callers can tell an accepted dialog from a
            ' dismissed one.
            _dialogAccepted = False
        Finally
            frmMemoScontrinoLibera.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Returns the Guid of the saved delivery note, or Guid.Empty when it is refused by non-empty
    ''' _documentLines, ValidateDocument or the licence check, or when the dialog is cancelled.
    ''' </summary>
    Private Function CreateDdt() As Guid
        If _documentLines.Count > 0 Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358737966),
                                ResourceStringResolver.GetString(358750141),
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Asterisk)
            Return Guid.Empty
        End If
        If Not ValidateDocument() Then
            Return Guid.Empty
        End If

        If Not LicenseManager.HasFeature2() Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358750086),
                                ResourceStringResolver.GetString(358637498),
                                MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Return Guid.Empty
        End If

        Dim frmMemoScontrinoConvLibera As New DataEntryForm3(_customer, GetSecondarySession(), _documentLines, _documentNumber, GetAssigneeId(), DocumentBuilder.eTipoDocumento.DeliveryNote, _appointmentId)
        Try
            If frmMemoScontrinoConvLibera.ShowDialog(Me.ParentForm) = Windows.Forms.DialogResult.OK Then
                ' Store prints the saved document and sets the main session as the data session;
                ' Save emails it; other actions only finish the appointment.
                Select Case frmMemoScontrinoConvLibera.GetCurrentKind()

                    Case DocumentBuilder.DialogAction.Store
                        Dim sesion As Session = GetMainSession()
                        SavedDocumentService.PrintSavedDocument(sesion, frmMemoScontrinoConvLibera.GetDocumentGid(), String.Empty, False)
                        SetDataSession(sesion)

                    Case DocumentBuilder.DialogAction.Save
                        Dim savedDoc As savedDocTes = GetMainSession().GetObjectByKey(Of savedDocTes)(frmMemoScontrinoConvLibera.GetDocumentGid())
                        SavedDocumentService.SendDocumentByEmail(savedDoc, String.Empty)

                End Select
                FinishAppointment()
                _dialogAccepted = True
                Return frmMemoScontrinoConvLibera.GetDocumentGid()
            End If
            _dialogAccepted = False
            Return Guid.Empty
        Finally
            frmMemoScontrinoConvLibera.Dispose()
        End Try

    End Function

#End Region

#Region "Query DocTes"

    ''' <summary>
    ''' Counts rows whose sconto lies outside -100 to 100; for example 120 and -150 each count,
    ''' while exactly 100 or -100 do not. Any count asks the user with the number shown, and
    ''' answering No returns False.
    ''' </summary>
    Private Function ConfirmDiscountedLines() As Boolean

        Dim contatore As Integer = 0

        For Each r As tmp.tmpDoc In GetTempDocuments()

            Dim m As Double = 100.0
            If r.sconto > m Then
                contatore += 1
            Else
                Dim n As Double = -100.0
                If r.sconto < n Then
                    contatore += 1
                End If
            End If

        Next

        If contatore > 0 Then
            If XtraMessageBox.Show(ResourceStringResolver.GetString(358749991) & contatore & ResourceStringResolver.GetString(358749968), ResourceStringResolver.GetString(358749895), MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.No Then
                Return False
            End If

        End If

        Return True
    End Function

    Private Sub CreateInvoice()

        ' Checks run in order: document validity, then discount confirmation, then the licence
        ' limit. Each failure returns before the dialog opens.
        If Not ValidateDocument() Then
            Return
        End If

        If Not ConfirmDiscountedLines() Then
            Return
        End If

        ' Without the licence feature, a count over docTes from resource-defined expressions
        ' limits use: 3 or more blocks the invoice. A failure while counting also blocks it, with
        ' an error message.
        If Not LicenseManager.HasFeature2() Then
            Try
                Dim sesion As Session = GetMainSession()
                Dim conteggio As Integer = Integer.Parse(CStr(sesion.Evaluate(Of docTes)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358680534)), CriteriaOperator.Parse(ResourceStringResolver.GetString(358749731), ResourceStringResolver.GetString(358640473)))))
                If conteggio >= 3 Then
                    XtraMessageBox.Show(ResourceStringResolver.GetString(358680520), ResourceStringResolver.GetString(358680463), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return
                End If
            Catch ex As Exception
                XtraMessageBox.Show(ResourceStringResolver.GetString(358680245), ResourceStringResolver.GetString(358680279), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Return
            End Try
        End If

        ' The dialog is the one used for delivery notes, opened here with the FATTURA document
        ' type.
        Dim frmMemoScontrino As New DataEntryForm3(_customer, GetSecondarySession(), _documentLines, _documentNumber, GetAssigneeId(), DocumentBuilder.eTipoDocumento.FATTURA, _appointmentId)
        Try
            If frmMemoScontrino.ShowDialog(Me.ParentForm) = Windows.Forms.DialogResult.OK Then
                _dialogAccepted = True
                Dim docT As docTes = Nothing
                ' StoreNewGuid takes no action here; Store prints and Save emails, as in the
                ' delivery-note flow.
                Select Case frmMemoScontrino.GetCurrentKind()

                    Case DocumentBuilder.DialogAction.Store
                        Dim sesion As Session = GetMainSession()
                        InvoiceController.PrintInvoice(sesion, frmMemoScontrino.GetDocumentGid(), String.Empty, False)
                        SetDataSession(sesion)

                    Case DocumentBuilder.DialogAction.StoreNewGuid

                    Case DocumentBuilder.DialogAction.Save
                        Dim invoiceDoc As docTes = GetMainSession().GetObjectByKey(Of docTes)(frmMemoScontrino.GetDocumentGid())
                        InvoiceController.EmailInvoice(invoiceDoc, String.Empty)
                End Select

                FinishAppointment()
                ' The header is read back by the dialog's Guid after FinishAppointment, so the
                ' steps below work on the saved invoice.
                If IsNothing(docT) Then docT = GetMainSession().GetObjectByKey(Of docTes)(frmMemoScontrino.GetDocumentGid())
                ' Flags 0 takes the sending path. Any value with bit 2 set returns quietly: for
                ' example 3 And 2 = 2, so 3 returns, while 1 shows the message in the Else branch.
                Dim sicuro As Short = ConfigClient.GetConfigurationFlags()
                If 0 = sicuro Then
                    ' Sending needs a frozen dialog and a non-blank note, and the note is used as
                    ' a file path.
                    If Not frmMemoScontrino.GetIsFrozen() OrElse String.IsNullOrWhiteSpace(frmMemoScontrino.GetNote()) Then
                        Return
                    End If
                    ' When the file exists, the header gets a resource-defined FE_MetodoInvio and
                    ' FE_Status -1 and is saved before the path is passed to the second worker, so
                    ' the header is already saved when the worker starts.
                    If System.IO.File.Exists(frmMemoScontrino.GetNote()) Then
                        docT.FE_MetodoInvio = ResourceStringResolver.GetString(358749712)
                        docT.FE_Status = -1
                        docT.Save()
                        GetSecondWorker().RunWorkerAsync(frmMemoScontrino.GetNote())
                    End If
                ElseIf (sicuro And 2) <> 0 Then
                    Return
                Else
                    XtraMessageBox.Show(ResourceStringResolver.GetString(358749721), ResourceStringResolver.GetString(358749675), MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Else
                _dialogAccepted = False
            End If
        Finally
            frmMemoScontrino.Dispose()
        End Try

    End Sub


#End Region

#Region "glue code"

    ''' <summary>
    ''' Runs on the worker thread. It uploads the file named by the argument, then packs the
    ''' returned response and the message output into a two-member JSON string as e.Result. An
    ''' exception from the upload reaches the completion handler through e.Error.
    ''' </summary>
    Private Sub BuildFeRequest(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs)
        Dim guidFattura As String = CStr(e.Argument)

        Dim guidResponse As String = String.Empty
        Dim message As String = String.Empty
        guidResponse = PortalClient.UploadFile(guidFattura, message)

        Dim jsonOBJ As New Chilkat.JsonObject

        Try
            jsonOBJ.AddStringAt(-1, ResourceStringResolver.GetString(358749645), guidResponse)
            jsonOBJ.AddStringAt(-1, ResourceStringResolver.GetString(358749502), message)
            e.Result = jsonOBJ.Emit
        Finally
            jsonOBJ.Dispose()
        End Try

    End Sub

    Private Sub OnFeRequestCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs)

        If Not e.Error Is Nothing Then
            Dim emessage As String = ResourceStringResolver.GetString(358749475)
            Dim ltitle As String = ResourceStringResolver.GetString(358749446)
            ' The type comparison matches FaultException exactly, so a derived fault type gets the
            ' generic text.
            If e.Error.[GetType]() Is GetType(FaultException) Then
                emessage = ResourceStringResolver.GetString(358749528)
                ltitle = ResourceStringResolver.GetString(358749351)
            End If

            Dim reporter As New ErrorReporter(emessage, e.[Error], ltitle)
            reporter.ShowErrorDialog(True)
        Else
            Dim result As String = CStr(e.Result)
            ' In debug mode the raw result string is sent as a report before parsing.
            If ConfigClient.GetDebugMode() Then
                Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358749326), Nothing, ResourceStringResolver.GetString(358634157))
                reporter.SetDetails(result)
                reporter.SendReport()
            End If

            Dim guidResponse As String = String.Empty
            Dim message As String = String.Empty
            Dim jsonOBJ As New Chilkat.JsonObject
            Try
                ' If the outer JSON fails to parse, a report and an alert are raised and
                ' guidResponse stays empty.
                Dim b As Boolean = jsonOBJ.Load(result)

                If Not b Then

                    Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358653514), Nothing, ResourceStringResolver.GetString(358749411))
                    reporter.SetDetails(result)
                    reporter.SendReport()
                    Startup.GetMainForm().ShowAlert(ResourceStringResolver.GetString(358749222), ResourceStringResolver.GetString(358749213), False, ImageResources.CancelIcon)

                    Exit Try
                Else
                    guidResponse = jsonOBJ.StringOf(ResourceStringResolver.GetString(358749645))
                    message = jsonOBJ.StringOf(ResourceStringResolver.GetString(358749502))
                End If
            Finally
                jsonOBJ.Dispose()
            End Try

            Try
                Dim jsonRispostaOBJ As New Chilkat.JsonObject
                Try
                    ' The response is itself parsed as JSON. A status of 0 shows a success alert;
                    ' any other status shows an error dialog, with the upload message appended
                    ' when it is not blank. A response that does not parse shows nothing.
                    Dim b As Boolean = jsonRispostaOBJ.Load(guidResponse)
                    If b Then
                        Dim status As Integer = CInt(jsonRispostaOBJ.IntOf(ResourceStringResolver.GetString(358749290)))

                        If status = 0 Then

                            Startup.GetMainForm().ShowAlert(ResourceStringResolver.GetString(358749275), ResourceStringResolver.GetString(358749109), False, ImageResources.SuccessIcon)

                        Else
                            Dim sMessage As String = ResourceStringResolver.GetString(358749064)
                            If Not String.IsNullOrWhiteSpace(message) Then
                                sMessage = sMessage & ResourceStringResolver.GetString(358635765) & message
                            End If

                            Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358749135), Nothing, sMessage)
                            reporter.SetDetails(guidResponse)
                            reporter.ShowErrorDialog(True)

                        End If
                    End If
                Finally
                    If Not jsonRispostaOBJ Is Nothing Then
                        jsonRispostaOBJ.Dispose()
                    End If
                End Try
            Catch

            End Try

        End If
    End Sub
#End Region

    Private Sub SetPrintCopies(sender As Object, e As PrintDocumentEventArgs)
        ' The copy count is converted with CShort, so a stored value above 32767 throws an
        ' OverflowException.
        e.PrintDocument.PrinterSettings.Copies = CShort(InvoiceController.LoadCopyCount())
    End Sub

#Region "Eliminazione Tmp"

    ''' <summary>
    ''' Deletes the tmpObj keyed by _customerId, skipping an empty Guid. A key with no object gives
    ''' Nothing from GetObjectByKey, so Delete fails and the error is reported.
    ''' </summary>
    Private Sub DeleteTempObject()
        If Me._customerId <> Guid.Empty Then
            Try
                Dim tempTMP As tmpObj = GetMainSession().GetObjectByKey(Of tmpObj)(Me._customerId)
                tempTMP.Delete()
            Catch ex As Exception
                Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358748950), ex, ResourceStringResolver.GetString(358749050))
                reporter.ShowErrorDialog(True)
            End Try
        End If

    End Sub

#End Region

    Friend Function HasRows() As Boolean
        Return GetTempDocuments().Count > 0
    End Function

    ''' <summary>
    ''' Returns True when the rows cannot be used: there are none, or none passes ShouldRegister.
    ''' silent hides only the message boxes. In the second case the per-row report of skipReg,
    ''' idArticolo, qta and totRigoIvato is sent in both modes. Returns False when at least one row
    ''' qualifies.
    ''' </summary>
    Friend Function ReportInvalidRows(ByVal silent As Boolean) As Boolean
        If GetTempDocuments().Count = 0 Then
            If Not silent Then
                XtraMessageBox.Show(ResourceStringResolver.GetString(358748849), ResourceStringResolver.GetString(358748820), MessageBoxButtons.OK, MessageBoxIcon.Hand)
            End If
            Return True
        End If

        If GetTempDocuments().AsEnumerable().Count(AddressOf ShouldRegister) = 0 Then
            If Not silent Then
                XtraMessageBox.Show(ResourceStringResolver.GetString(358748808), ResourceStringResolver.GetString(358748875), MessageBoxButtons.OK, MessageBoxIcon.Hand)
            End If
            Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358748875), Nothing, ResourceStringResolver.GetString(358748709))
            Dim sb As New StringBuilder()
            For Each riga As tmp.tmpDoc In GetTempDocuments()
                sb.AppendLine(String.Format(ResourceStringResolver.GetString(358748779), riga.skipReg, riga.idArticolo, riga.qta, riga.totRigoIvato))
            Next
            reporter.SetDetails(sb.ToString())
            reporter.SendReport()
            Return True
        End If

        Return False
    End Function

End Class
