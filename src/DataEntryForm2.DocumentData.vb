' Stores a snapshot of customer and delivery details for a saved document, keeps the form total
' current, and handles confirming a document from a payment dialog. SaveDocument works in a nested
' unit of work opened from the document's own session. It finds or creates the one detail record
' linked to the document's gid, fills it from either the loaded customer or the form fields, and
' commits back to the parent session. EditDocumentClick collects amount, type and payment data
' from a dialog. With no saved document it only keeps these values in form fields; otherwise it
' runs the quote confirmation and reloads the bound data and totals. UpdateTotal recomputes the
' total whenever the amount or extra editor changes.
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class DataEntryForm2
    Inherits MainForm

    Private Sub SaveDocument(ByRef document As CALTEVEX.COM.dati.savedDocTes)
        ' Edits made here reach the parent session only through CommitChanges. If an exception
        ' occurs first, they are not passed on, and Dispose still runs in Finally.
        Dim nestedUow As DevExpress.Xpo.NestedUnitOfWork = document.Session.BeginNestedUnitOfWork()
        Try
            Dim docData As CALTEVEX.COM.dati.savedDocDati = Nothing
            ' Looking up an existing detail record by the document's gid means repeated saves
            ' update one record rather than adding a new one each time.
            docData = nestedUow.FindObject(Of CALTEVEX.COM.dati.savedDocDati)(DevExpress.Data.Filtering.CriteriaOperator.Parse(ResourceStringResolver.GetString(358860201), document.gid))
            If (docData Is Nothing) Then
                ' A new record gets its own gid and creation date only once. Later saves keep both
                ' and only refresh the last-modified date.
                docData = New CALTEVEX.COM.dati.savedDocDati(nestedUow)
                docData.gid = System.Guid.NewGuid
                docData.dataCreazione = Date.Now
            End If
            docData.dataUltimaModifica = Date.Now
            ' The document is fetched again by key inside the nested unit of work, so the linked
            ' object belongs to the same session as docData.
            docData.idDocTes = nestedUow.GetObjectByKey(Of CALTEVEX.COM.dati.savedDocTes)(document.gid)
            docData.tipoDocumento = ResourceStringResolver.GetString(358647485)

            ' A customer whose id is above 100 supplies its data from the loaded customer object,
            ' cast to BASE_PFIS for the address and tax fields. Otherwise the typed-in form fields
            ' are used.
            If (Me._customer.idCliente > 100) Then
                docData.ragioneSociale1 = Me._customer.RagioneSociale
                docData.indirizzo = CType(Me._customer, CALTEVEX.COM.dati.BASE_PFIS).indirizzo
                docData.CAP = CType(Me._customer, CALTEVEX.COM.dati.BASE_PFIS).CAP
                docData.city = CType(Me._customer, CALTEVEX.COM.dati.BASE_PFIS).city
                docData.provincia = CType(Me._customer, CALTEVEX.COM.dati.BASE_PFIS).provincia
                ' When the customer has no country, Nazione keeps its previous value.
                If Not (Me._customer.idNazione Is Nothing) Then docData.Nazione = Me._customer.idNazione.descrizione
                docData.PIVA = CType(Me._customer, CALTEVEX.COM.dati.BASE_PFIS).PIVA
                docData.CF = CType(Me._customer, CALTEVEX.COM.dati.BASE_PFIS).CF
                docData.email = Me._customer.email
            Else
                docData.ragioneSociale1 = Me.txtCompanyName.Text
                docData.indirizzo = Me.txtAddress.Text
                docData.CAP = Me.txtPostalCode.Text
                docData.city = Me.txtCity.Text
                ' The province text goes through DateFormatter.Truncate with a length of 4 before
                ' it is stored.
                docData.provincia = DateFormatter.Truncate(Me.cboProvince.Text, 4)
                docData.email = Me.txtEmail.Text
                If (Not Me.lkeCountry.EditValue Is Nothing) Then
                    ' The lookup's edit value is used as a key in the nested session. An unknown
                    ' key stores an empty country name, and a null lookup leaves Nazione
                    ' unchanged.
                    Dim country As CALTEVEX.COM.dati.nazione = nestedUow.GetObjectByKey(Of CALTEVEX.COM.dati.nazione)(Me.lkeCountry.EditValue)
                    If country Is Nothing Then docData.Nazione = String.Empty Else docData.Nazione = country.descrizione
                End If
                docData.CF = Me.txtTaxCode.Text
                docData.PIVA = Me.txtVatNumber.Text
            End If

            ' With no delivery name, only the first alternate destination line is set, to a
            ' resource text. The other delivery fields keep whatever they held before.
            If String.IsNullOrWhiteSpace(Me.txtDelivery.Text) Then
                docData.destinazioneAlt1 = ResourceStringResolver.GetString(358863579)
            Else
                docData.destinazioneAlt1 = Me.txtDelivery.Text
                ' The second delivery line is built from the display texts of the postal code,
                ' city and province editors, while dCAP, dCity and dProv store those editors' edit
                ' values.
                docData.destinazioneAlt2 = String.Format(ResourceStringResolver.GetString(358826836), Me.cboDeliveryPostalCode.Text, Me.cboDeliveryCity.Text, Me.cboDeliveryProvince.Text)
                docData.destinazioneAlt3 = Me.txtDeliveryNotes.Text
                docData.dCAP = CStr(Me.cboDeliveryPostalCode.EditValue)
                docData.dCity = CStr(Me.cboDeliveryCity.EditValue)
                docData.dProv = CStr(Me.cboDeliveryProvince.EditValue)
            End If

            ' The agent, payment, bank, s/d pair, r1 and transport fields are reset on every save,
            ' so this path never carries their earlier values forward.
            docData.nomeAgente = String.Empty
            docData.desPagamento = String.Empty
            docData.desBanca = String.Empty
            docData.s1 = Nothing
            docData.d1 = Nothing
            docData.s2 = Nothing
            docData.d2 = Nothing
            docData.s3 = Nothing
            docData.d3 = Nothing
            docData.s4 = Nothing
            docData.d4 = Nothing
            docData.s5 = Nothing
            docData.d5 = Nothing
            docData.s6 = Nothing
            docData.d6 = Nothing
            docData.r1Desc = String.Empty
            docData.r1Ivato = Decimal.Zero
            docData.r1Netto = Decimal.Zero

            docData.causaleTrasporto = String.Empty
            docData.aspettoBeni = String.Empty
            docData.peso = String.Empty
            docData.trasportoACura = String.Empty
            docData.porto = String.Empty
            docData.dataTrasporto = String.Empty
            docData.desVettore = String.Empty
            docData.dataTrasporto = Nothing

            ' CommitChanges passes the nested changes to the parent session, which still has to
            ' commit them for them to reach the database.
            docData.Save()
            nestedUow.CommitChanges()

        Finally
            If (Not nestedUow Is Nothing) Then
                nestedUow.Dispose()
            End If
        End Try
    End Sub

    Private Sub UpdateTotal(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAmount.EditValueChanged, txtExtra.EditValueChanged
        ' The total is recomputed from the current amount and extra values each time either editor
        ' changes.
        Me.txtTotal.EditValue = PriceMath.ComputeDiscountPercent(CDec(Me.txtAmount.EditValue), CDec(Me.txtExtra.EditValue))
    End Sub

    Private Sub EditDocumentClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_editDocument.Click
        Dim errorField As String = String.Empty
        Using paymentDialog As New PaymentForm2
            ' The dialog starts from the form's current amount.
            paymentDialog.SetBaseAmount(CDec(Me.txtAmount.EditValue))
            If paymentDialog.ShowDialog(Me) = DialogResult.OK Then
                ' Only the invoice type requires a valid customer. On failure, the message names
                ' the field that ValidateClient reported in errorField, and nothing is stored or
                ' confirmed.
                If (paymentDialog.GetDocumentType() = DocumentBuilder.eTipoDocumento.FATTURA) AndAlso (Not InvoiceController.ValidateClient(Me._customer, errorField)) Then
                    XtraMessageBox.Show(String.Format(ResourceStringResolver.GetString(358902793), ResourceStringResolver.GetString(358635765), errorField), ResourceStringResolver.GetString(358902712), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return
                End If

                ' Without a saved document there is nothing to confirm, so after an informational
                ' message the dialog's choices are kept in the form's fields.
                If (Me._savedDocument Is Nothing) Then
                    XtraMessageBox.Show(ResourceStringResolver.GetString(358902684), ResourceStringResolver.GetString(358765314), MessageBoxButtons.OK, MessageBoxIcon.Information)

                    Me._amount = paymentDialog.GetAmount()
                    Me._bankId = paymentDialog.GetVatCodeId()
                    Me._categoryId = paymentDialog.GetDepartmentId()
                    Me._documentType = paymentDialog.GetDocumentType()
                    Me._paymentType = paymentDialog.GetPaymentMethod()
                Else
                    ' The wait form is shown before the confirmation and closed after the reloads
                    ' that follow it.
                    Startup.GetMainForm().ShowWaitForm()
                    Startup.GetMainForm().SetWaitCaption(ResourceStringResolver.GetString(358765314))
                    Dim workflow As New QuoteWorkflow
                    workflow.ConfirmQuote(Me._savedDocument, paymentDialog.GetAmount(), paymentDialog.GetVatCodeId(), paymentDialog.GetDepartmentId(), paymentDialog.GetDocumentType(), paymentDialog.GetPaymentMethod())
                    ' After ConfirmQuote, the details collection and the document are reloaded so
                    ' the form shows the stored state. The status combo's index is then taken from
                    ' the document's statoPreventivo value.
                    Me.xpcDetails.Reload()
                    Me.sessionDocument.Reload(Me._savedDocument)
                    Me.cboQuoteStatus.SelectedIndex = CInt(Me._savedDocument.statoPreventivo)
                    FillTotals()
                    Startup.GetMainForm().CloseWaitForm()
                End If
            End If
        End Using
    End Sub

End Class
