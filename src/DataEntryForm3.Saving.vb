' Validates and saves the document being edited in this data-entry window, either an invoice or a
' delivery-type document. OnSaveClicked drives the flow: it runs ValidateDocument, then
' SelectMovement, records which button was pressed in _buttonChoice, and then writes the header
' and rows for the current _documentType while a wait form is shown. Validation reads shared form
' state such as _customer, _payment, _linkedDocuments and the series lookup, and it sets
' _isElectronic. UpdateRecipientCode may copy a recipient code typed in the window onto the
' customer record. SaveDocumentHeader either rewrites the existing _savedDocument in place or
' builds a new header through DocumentBuilder.
Imports DevExpress.Xpo
Imports CALTEVEX.COM.dati
Imports CaltevexCom.tmp

Partial Public NotInheritable Class DataEntryForm3
    Inherits MainForm

    ''' <summary>
    ''' Returns True only when the document may be saved. Most failing checks show a message and
    ''' focus the editor concerned, both directly and through BeginInvoke, which queues a second
    ''' focus call to run after the current event has finished.
    ''' </summary>
    Private Function ValidateDocument() As Boolean
        ' A customer with no PIVA and an empty GetTextEdit5 field needs the user's Yes to go on;
        ' answering No cancels the save.
        If String.IsNullOrWhiteSpace(_customer.PIVA) Then
            If String.IsNullOrWhiteSpace(GetTextEdit5().Text) Then
                If DevExpress.XtraEditors.XtraMessageBox.Show(String.Format(ResourceStringResolver.GetString(358866196), _customer.idCliente), ResourceStringResolver.GetString(358866087), MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = System.Windows.Forms.DialogResult.No Then Return False
            End If
        End If

        If Me._documentType = DocumentBuilder.eTipoDocumento.FATTURA Then

            Dim lookUp As DevExpress.XtraEditors.LookUpEdit = GetCurrencyLookUp()
            ' Reads the row behind the selected invoice type, then writes the lookup back with
            ' SetCurrencyLookUp. Nothing here means no type is chosen, which blocks the save.
            Dim mfatturaTipi As fatturaTipi = ViewHelpers.GetLookUpSourceRow(Of fatturaTipi)(lookUp)
            SetCurrencyLookUp(lookUp)
            If mfatturaTipi Is Nothing Then
                DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358866067), ResourceStringResolver.GetString(358866147), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                CType(GetCurrencyLookUp(), Control).Focus()
                Me.BeginInvoke(New MethodInvoker(AddressOf FocusPrimaryEditor))
                Return False
            Else
                ' For the invoice type whose sigla matches this resource string, GetTextEdit13
                ' must be empty and at least one linked document is required. When no document is
                ' linked, the grid tab is selected so the user can add one.
                If mfatturaTipi.sigla = ResourceStringResolver.GetString(358671786) Then
                    If Not String.IsNullOrWhiteSpace(GetTextEdit13().Text) Then
                        DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358866124), ResourceStringResolver.GetString(358865951), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                        CType(GetTextEdit13(), Control).Focus()
                        Me.BeginInvoke(New MethodInvoker(AddressOf FocusSecondaryEditor))
                        Return False
                    End If
                    If _linkedDocuments.Count = 0 Then
                        DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358866035), ResourceStringResolver.GetString(358865822), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        GetMainTabs().SelectedTabPage = GetGridGroup()
                        Return False
                    End If
                End If
                ' Every other invoice type requires a payment. When a payment is present, a
                ' missing payment type or a blank type sigla sets mCancel instead of returning at
                ' once. The message is shown either way, but the save is refused only inside the
                ' electronic branch below.
                If _payment Is Nothing AndAlso mfatturaTipi.sigla <> ResourceStringResolver.GetString(358671786) Then
                    MessageBox.Show(ResourceStringResolver.GetString(358865890), ResourceStringResolver.GetString(358745677), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    CType(GetGridLookUpEdit2(), Control).Focus()
                    Me.BeginInvoke(New MethodInvoker(AddressOf FocusTertiaryEditor))
                    Return False
                Else
                    Dim mCancel As Boolean = False
                    If _payment IsNot Nothing Then
                        If _payment.idTipoPagamento Is Nothing Then
                            DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358865869), ResourceStringResolver.GetString(358865588), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            mCancel = True
                        Else
                            If String.IsNullOrWhiteSpace(_payment.idTipoPagamento.sigla) Then
                                DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358865558), ResourceStringResolver.GetString(358865588), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                mCancel = True
                            End If
                        End If
                    End If
                    ' Reset on each validation, then set again from the selected series.
                    _isElectronic = False
                    ' A Nothing EditValue converts to Guid.Empty, so no chosen series skips this
                    ' block and goes on to the electronic test.
                    Dim mSer As Guid = CType(GetCategoryLookUp().EditValue, Guid)
                    If mSer <> Guid.Empty Then
                        Dim mFatSer As fattureSerie = GetDataSession().GetObjectByKey(Of fattureSerie)(GetCategoryLookUp().EditValue)
                        If mFatSer IsNot Nothing AndAlso mFatSer.fatturaElettronica Then
                            _isElectronic = True
                        Else
                            ' A series that is not found, or is not flagged fatturaElettronica,
                            ' ends validation successfully here, before the recipient and carrier
                            ' checks.
                            Return True
                        End If
                    End If
                    ' `Or` does not short-circuit, so LoadElectronicInvoicing runs even when the series
                    ' is electronic.
                    If InvoiceController.LoadElectronicInvoicing() Or _isElectronic Then
                        If mCancel Then Return False
                        ' Refreshes the customer's recipient code before
                        ' ValidateCustomerForInvoice reads it.
                        UpdateRecipientCode()
                        If Not ElectronicInvoiceExporter.ValidateCustomerForInvoice(GetDataSession(), _customer) Then Return False

                        ' A selected carrier must have an idNazione; the message names the carrier
                        ' through its descrizione.
                        If GetTertiaryLookUp().EditValue IsNot Nothing Then
                            lookUp = GetTertiaryLookUp()
                            Dim mVett As vettore = ViewHelpers.GetLookUpSourceRow(Of vettore)(lookUp)
                            SetTertiaryLookUp(lookUp)
                            If mVett IsNot Nothing Then
                                If mVett.idNazione Is Nothing Then
                                    DevExpress.XtraEditors.XtraMessageBox.Show(String.Format(ResourceStringResolver.GetString(358865525), mVett.descrizione, ResourceStringResolver.GetString(358635765)), ResourceStringResolver.GetString(358673425), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                    Return False
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        Else
            ' For documents that are not invoices, an invalid recipient code only asks for
            ' confirmation. Answering Yes lets the save go on.
            If InvoiceController.LoadElectronicInvoicing() Then
                UpdateRecipientCode()
                If Not ElectronicInvoiceExporter.IsValidRecipientCode(_customer.codiceDestinatario) Then
                    If DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358865374), ResourceStringResolver.GetString(358865224), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.No Then Return False
                End If
            End If
        End If

        Return True
    End Function

    ''' <summary>
    ''' Reloads _customer so the stored codiceDestinatario is the one tested. A valid stored code is
    ''' never replaced. Otherwise the window's value is saved onto the customer when its text passes
    ''' IsValidRecipientCode, and the session then reloads the object.
    ''' </summary>
    Private Sub UpdateRecipientCode()
        _customer.Reload()
        If Not ElectronicInvoiceExporter.IsValidRecipientCode(_customer.codiceDestinatario) Then
            If ElectronicInvoiceExporter.IsValidRecipientCode(GetDateTextEdit().Text) Then
                _customer.codiceDestinatario = CStr(GetDateTextEdit().EditValue)
                _customer.Save()
                _customer.Session.Reload(_customer)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Handler for the save buttons; it stops without saving when either validation step fails.
    ''' </summary>
    Private Sub OnSaveClicked(sender As Object, e As EventArgs)
        GetActionDropDown().HideDropDown()
        If Not ValidateDocument() Then
            Exit Sub
        End If
        If Not SelectMovement() Then
            Exit Sub
        End If
        Try
            ' The pressed button is found by comparing its caption with each known button. An
            ' unmatched caption falls through to PREVENTIVO. If sender is not a SimpleButton, the
            ' cast throws, and the Catch reports the error and picks NOTACREDITO.
            Dim bn As DevExpress.XtraEditors.SimpleButton = CType(sender, DevExpress.XtraEditors.SimpleButton)
            Dim t As String = bn.Text
            If t = GetActionDropDown().Text Then
                _buttonChoice = DocumentBuilder.DialogAction.PREVENTIVO
                GoTo continua
            End If
            If t = GetCreditNoteButton().Text Then
                _buttonChoice = DocumentBuilder.DialogAction.NOTACREDITO
                GoTo continua
            End If
            If t = GetInvoiceButton().Text Then
                _buttonChoice = DocumentBuilder.DialogAction.FATTURA
                GoTo continua
            End If
            _buttonChoice = DocumentBuilder.DialogAction.PREVENTIVO
        Catch ex As Exception
            Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358640676), ex, ResourceStringResolver.GetString(358865045))
            reporter.SendReport()
            _buttonChoice = DocumentBuilder.DialogAction.NOTACREDITO
        End Try
' Reached from each GoTo and also after the Try block ends normally.
continua:
        Startup.GetMainForm().ShowWaitForm()
        Startup.GetMainForm().SetWaitCaption(ResourceStringResolver.GetString(358865088))
        If Me._documentType = DocumentBuilder.eTipoDocumento.FATTURA Then

            Dim mTes As docTes
            ' A Nothing header ends the save; the wait form is closed first so it does not stay
            ' open.
            mTes = SaveInvoiceHeader()
            If mTes Is Nothing Then
                Startup.GetMainForm().CloseWaitForm()
                Exit Sub
            End If
            Try
                ' A non-empty _documentGuid links the invoice to the riparazione with that key.
                If Me._documentGuid <> Guid.Empty Then
                    Dim mRip As riparazione = mTes.Session.GetObjectByKey(Of riparazione)(_documentGuid)
                    mTes.riparazione = mRip
                    mTes.Save()
                End If
                ' dPESO and uma are stored only when a start date is set and the bollo spin value
                ' is above zero. Errors here are reported but do not stop the save.
                If GetStartDateEdit().EditValue IsNot Nothing Then
                    If CType(GetBolloSpinEdit().EditValue, Decimal) > 0 Then
                        mTes.dPESO = CType(GetBolloSpinEdit().EditValue, Decimal)
                        mTes.uma = GetBolloTextEdit().Text
                        mTes.Save()
                    End If
                End If
            Catch ex As Exception
                Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358864930), ex, ResourceStringResolver.GetString(358865012))
                reporter.SendReport()
            End Try
            ' Fidelity data is built only when the flag setting is on; otherwise SaveInvoice
            ' receives Nothing.
            Dim mUpload As clsDatiPagamento = Nothing
            If LoyaltyPoints.GetFlagSetting() Then
                mUpload = BuildFidelityResult(mTes.gid, mTes.tipoDoc, mTes.dataDoc)
            End If
            SaveInvoice(mTes, mUpload)
            SavePayments(mTes)
            ' _isElectronic is recomputed from the saved header's series. A failed XML export
            ' shows an error dialog, but the form still closes with OK.
            _isElectronic = InvoiceController.IsElectronicInvoice(mTes.serie)
            If _isElectronic Then
                Try
                    _displayText = ElectronicInvoiceExporter.ExportInvoiceXml(mTes)
                Catch ex As Exception
                    Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358860689), ex, ResourceStringResolver.GetString(358860753))
                    reporter.ShowErrorDialog(True)
                End Try
            End If
            Me._documentGid = mTes.gid
        ElseIf Me._documentType = DocumentBuilder.eTipoDocumento.DeliveryNote Or Me._documentType = DocumentBuilder.eTipoDocumento.BUONO_DI_CONSEGNA Then

            Dim msavedDocTes As savedDocTes = Nothing
            msavedDocTes = SaveDocumentHeader()
            If msavedDocTes Is Nothing Then
                Startup.GetMainForm().CloseWaitForm()
                Exit Sub
            End If

            SaveDeliveryNote(msavedDocTes)
            Me._documentGid = msavedDocTes.gid

        Else
            ' Any other document type is reported with its value, and the form stays open without
            ' saving.
            Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358860651), Nothing, ResourceStringResolver.GetString(358860617))
            reporter.SetDetails(ResourceStringResolver.GetString(358860429) & CStr(_documentType))
            Startup.GetMainForm().CloseWaitForm()
            reporter.ShowErrorDialog(True)
            Exit Sub
        End If
        saveTabSelected()
        Startup.GetMainForm().CloseWaitForm()
        ' Setting DialogResult to OK closes the form when it is shown modally.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    ''' <summary>
    ''' Returns the saved header, or Nothing when the new-header path fails. OnSaveClicked treats
    ''' Nothing as a reason to stop.
    ''' </summary>
    Private Function SaveDocumentHeader() As savedDocTes
        If Me._savedDocument IsNot Nothing Then
            ' The existing rows are removed before SaveRows writes them again from _docItems, so
            ' an edited document does not keep its old rows beside the new ones.
            DocumentBuilder.DeleteSavedRows(True, Me._savedDocument, True)
            GetDataSession().Delete(Me._savedDocument.savedDocRigs)
            GetDataSession().Save(Me._savedDocument.savedDocRigs)

            ' The date, totals, customer and carrier are overwritten with the window's current
            ' values; idPagamento is always cleared.
            Me._savedDocument.dataDoc = CDate(GetDateEdit1().EditValue)
            Me._savedDocument.idPagamento = Nothing
            Me._savedDocument.totDoc = DocumentBuilder.GetTotal(_docItems)
            Me._savedDocument.totDocIvato = DocumentBuilder.GetTotalWithVat(_docItems)
            Me._savedDocument.idCliente = Me._customer
            Dim nDoc As Integer
            Try
                nDoc = Int32.Parse(CStr(GetQuantitySpin().EditValue))
            Catch
            End Try
            If GetTertiaryLookUp().EditValue IsNot Nothing Then
                Dim mVettore As vettore = GetDataSession().GetObjectByKey(Of vettore)(GetTertiaryLookUp().EditValue)
                If mVettore IsNot Nothing Then
                    Me._savedDocument.idVettore = mVettore
                End If
            End If
            Me._savedDocument.dataUltimaModifica = Date.Now
            _savedDocument.Save()
            Dim mClsFE As New DocumentBuilder(GetDataSession())
            mClsFE.SaveRows(Me._savedDocument, _docItems, _isDirty, True)
            Return Me._savedDocument
        Else
            ' There is no saved document yet, so a new header is built from the date, sequence and
            ' a description chosen by document type.
            Dim buonoDocTes As New SavedDocumentService
            buonoDocTes.SetTimestamp(CDate(GetDateEdit1().EditValue))
            Dim nDoc As Integer
            Try
                nDoc = Int32.Parse(CStr(GetQuantitySpin().EditValue))
            Catch
                ' A quantity value that cannot be parsed, for example an empty editor, numbers the
                ' document 1.
                nDoc = 1
            End Try
            buonoDocTes.SetSequence(nDoc)
            buonoDocTes.SetCode(String.Empty)
            If _documentType = DocumentBuilder.eTipoDocumento.BUONO_DI_CONSEGNA Then
                buonoDocTes.SetDescription(ResourceStringResolver.GetString(358647581))
            Else
                buonoDocTes.SetDescription(ResourceStringResolver.GetString(358639838))
            End If
            Dim mClsFE As New DocumentBuilder(GetDataSession())
            Dim mitem As savedDocTes = Nothing
            Try
                ' A Nothing carrier value converts to Guid.Empty here.
                mitem = mClsFE.SaveHeader(_docItems, _customer, CType(GetTertiaryLookUp().EditValue, Guid), _isDirty, buonoDocTes, ResourceStringResolver.GetString(358639838))
                ' A document numbered from its counter keeps the window's number, which the counter takes.
                If MoveNumberCounterOn() Then
                    mitem.numDoc = CInt(GetTextEdit1().Text)
                    mitem.Save()
                End If
            Catch ex As CupSyncException
                Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358860510), ex, ResourceStringResolver.GetString(358860338))
                reporter.ShowErrorDialog(True)
                Return Nothing
            Catch ex As Exception
                Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358860385), ex, ResourceStringResolver.GetString(358634157))
                reporter.ShowErrorDialog(True)
                Return Nothing
            End Try
            Return mitem

        End If
    End Function

End Class
