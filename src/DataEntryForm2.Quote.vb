' Edits a quote form for one customer, creating a new quote or reworking a saved one, and saves it
' with its rows. LoadDocument runs first: it checks the license, adopts the customer's session,
' reloads any saved document in that session, binds the data sources, loads the temporary rows and
' fills the fields and totals in a fixed order. OnSaveClicked serves three buttons and records
' which one was pressed. A new quote goes through DocumentBuilder.SaveNewDocument, while an
' existing one has its rows deleted, its header updated and its rows rebuilt. The caller then
' reads GetSelectedAction and GetDocumentId after DialogResult OK.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports CALTEVEX.COM.dati
Imports CaltevexCom.tmp

Partial Public NotInheritable Class DataEntryForm2
    Inherits MainForm

    Friend WithEvents groupNotesTab As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents dateItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents docNumberItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents itemDetailC As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents internalNoteItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents itemDetailE As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents customerItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents docNumberEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents noteEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents internalNoteEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dateDelivery As DevExpress.XtraEditors.DateEdit
    Friend WithEvents textVehicle As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' LoadDocument binds this to ElectronicInvoiceExporter.GetLinkedDocumentKinds, showing
    ''' descVoce and storing gid.
    ''' </summary>
    Friend WithEvents customerLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents addressItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents itemDestination As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents itemContact As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents itemDelivery As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cityItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents itemTransport As DevExpress.XtraLayout.LayoutControlItem

#Region " Variables "

#End Region

#Region " Form "

    ''' <summary>
    ''' The order of steps matters. _savedDocument must be set before ConfigureDataSources, which
    ''' builds its row filter from it. _total must be computed before FillFields, which writes it to
    ''' txtDocumentoTotale, and FillTotals later reads it back from that box.
    ''' </summary>
    Private Sub LoadDocument(ByVal fh As cliente, ByVal s As DevExpress.Xpo.Session, ByVal editDs As savedDocTes, ByVal tDoc As DocumentBuilder.eTipoDocumento)
        '------------------------------------------------------------------
        'Init fase + Edit Document
        '------------------------------------------------------------------
        Me.CheckLicense()

        _previousDocumentType = tDoc
        _documentSession = s
        ' The form's own session is disposed and replaced by the customer's, so the customer, the
        ' saved document and the bound collections all share one session.
        Me.formSession.Dispose()
        Me.formSession = Nothing
        Me.formSession = fh.Session

        If Not (editDs Is Nothing) Then
            ' The passed document is fetched again by gid inside formSession, so edits and deletes
            ' apply to an object owned by that session.
            Me._savedDocument = Me.formSession.GetObjectByKey(Of savedDocTes)(editDs.gid)
        End If

        Me.ConfigureDataSources()

        'Binded data
        Me.XpoCollectionBindingSource.Add(fh)

        _customer = fh

        '------------------------------
        'Dati Annesi
        '------------------------------
        'Temporanea Righe
        _tempDocuments = New DevExpress.Xpo.XPCollection(Of tmpDoc)(_documentSession)
        ' The temporary rows come from _documentSession, the session passed in, not from
        ' formSession, and are kept in rowOrder ascending.
        _tempDocuments.Sorting.Add(New DevExpress.Xpo.SortProperty("rowOrder", DevExpress.Xpo.DB.SortingDirection.Ascending))
        _tempDocuments.LoadingEnabled = True
        _tempDocuments.Load()

        '------------------------------
        'Totale Documento
        '------------------------------
        _total = DocumentBuilder.GetTotalWithVat(_tempDocuments)

        Me.FillFields()

        '------------------------------
        'Xtra Dependences
        '------------------------------
        _isDirty = True

        ' The lookup is bound only after FillFields, so it does not take part in filling the
        ' fields.
        Me.customerLookUp.Properties.DataSource = ElectronicInvoiceExporter.GetLinkedDocumentKinds()
        Me.customerLookUp.Properties.DisplayMember = "descVoce"
        Me.customerLookUp.Properties.ValueMember = "gid"
    End Sub

    ''' <summary>
    ''' _documentId is set by OnSaveClicked after a successful save, so before any save it holds
    ''' whatever SetDocumentId last stored.
    ''' </summary>
    Public Function GetDocumentId() As Guid
        Return _documentId
    End Function

    Public Sub SetDocumentId(ByVal value As Guid)
        _documentId = value
    End Sub

    ''' <summary>
    ''' Without a saved document the row source has a session but no criteria and is never loaded,
    ''' so its Count stays 0 and FillTotals shows zeros.
    ''' </summary>
    Private Sub ConfigureDataSources()
        'Collections
        Me.XpoCollectionBindingSource.Session = Me.formSession
        Me.tmpDocBindingSource.Session = Me.formSession

        Me.tmpDocBindingSource.LoadingEnabled = True

        Me.docRigBindingSource.Session = Me.formSession

        If Not (Me._savedDocument Is Nothing) Then
            Me.docRigBindingSource.Criteria = CriteriaOperator.Parse("[gid] = ? ", Me._savedDocument)
            Me.docRigBindingSource.LoadingEnabled = True
            Me.docRigBindingSource.Load()
        End If
    End Sub

    ''' <summary>
    ''' A new quote gets today's date, a number from CountRevisions and the customer's registry
    ''' data. A saved quote gets its own header values. Its customer block comes from the registry
    ''' when idCliente is above 99, otherwise from the document's single savedDocDatis row.
    ''' </summary>
    Private Sub FillFields()
        '------------------------------------------------------------------
        'Update Data
        '------------------------------------------------------------------

        'Create New Copy
        If Me._savedDocument Is Nothing Then
            'Reset Date
            Me.txtDataDoc.EditValue = Today.Date

            ' CountRevisions can also disable the save buttons and show a warning while this field
            ' is being filled.
            Me.txtNumDoc.Text = CStr(Me.CountRevisions())    'Busy
            Me.txtRagSocCliente.EditValue = _customer.RagioneSociale
            Me.txtIndirizzoCliente.EditValue = _customer.indirizzo
            Me.txtPIvaCliente.EditValue = _customer.PIVA
            Me.txtCFiscaleCliente.EditValue = _customer.CF
            Me.txtCAPCliente.EditValue = _customer.CAP
            Me.txtCittaCliente.EditValue = _customer.city
            Me.txtProvCliente.EditValue = _customer.provincia
            Me.txtEmailCliente.EditValue = _customer.email
            ' The country code is set only when the customer has a nation, so otherwise the editor
            ' keeps its current value.
            If Not (_customer.idNazione Is Nothing) Then Me.txtCodNazione.EditValue = _customer.idNazione.gid
            Me.txtStato.SelectedIndex = 0
        Else
            'Doc Data
            Me.txtDataDoc.EditValue = _savedDocument.dataDoc
            Me.txtNoteCliente.EditValue = _savedDocument.note
            Me.txtNoteInterne.EditValue = _savedDocument.noteInterne
            Me.txtNumDoc.Text = CStr(CInt(_savedDocument.numDoc))
            Me.txtStato.SelectedIndex = _savedDocument.statoPreventivo

            'Dati Cliente da anagrafica
            If _customer.idCliente > 99 Then
                Me.txtRagSocCliente.EditValue = _customer.RagioneSociale
                Me.txtIndirizzoCliente.EditValue = _customer.indirizzo
                Me.txtPIvaCliente.EditValue = _customer.PIVA
                Me.txtCFiscaleCliente.EditValue = _customer.CF
                Me.txtCAPCliente.EditValue = _customer.CAP
                Me.txtCittaCliente.EditValue = _customer.city
                Me.txtProvCliente.EditValue = _customer.provincia
                Me.txtEmailCliente.EditValue = _customer.email

                If Not (_customer.idNazione Is Nothing) Then Me.txtCodNazione.EditValue = _customer.idNazione.gid
            Else
                ' The stored block is used only when there is exactly one savedDocDatis row. With
                ' none or several, the customer and destination fields are left as they are.
                If _savedDocument.savedDocDatis.Count = 1 Then
                    'Dati Cliente a Principale
                    Me.txtRagSocCliente.EditValue = _savedDocument.savedDocDatis(0).ragioneSociale1
                    Me.txtIndirizzoCliente.EditValue = _savedDocument.savedDocDatis(0).indirizzo
                    Me.txtPIvaCliente.EditValue = _savedDocument.savedDocDatis(0).PIVA
                    Me.txtCFiscaleCliente.EditValue = _savedDocument.savedDocDatis(0).CF
                    Me.txtCAPCliente.EditValue = _savedDocument.savedDocDatis(0).CAP
                    Me.txtCittaCliente.EditValue = _savedDocument.savedDocDatis(0).city
                    Me.txtProvCliente.EditValue = _savedDocument.savedDocDatis(0).provincia
                    Me.txtEmailCliente.EditValue = _savedDocument.savedDocDatis(0).email

                    ' The country code here still comes from _customer, not from the stored row.
                    If Not (_customer.idNazione Is Nothing) Then Me.txtCodNazione.EditValue = _customer.idNazione.gid

                    Me.txtDestAlternativa.EditValue = _savedDocument.savedDocDatis(0).destinazioneAlt1
                    Me.txtDestCAP.EditValue = _savedDocument.savedDocDatis(0).dCAP
                    Me.txtDestLocalita.EditValue = _savedDocument.savedDocDatis(0).dCity
                    Me.txtDestProv.EditValue = _savedDocument.savedDocDatis(0).dProv

                End If
            End If
        End If

        'Total Doc
        Me.txtDocumentoTotale.Text = _total.ToString("N2")

        ' The total and the number are always read-only. The customer fields below are locked only
        ' for registry customers, using the same above-99 rule as the filling step.
        Me.txtDocumentoTotale.ReadOnly = True

        Me.txtNumDoc.ReadOnly = True

        'RagSoc Prevent Frittata
        If _customer.idCliente > 99 Then
            Me.txtRagSocCliente.ReadOnly = True
            Me.txtIndirizzoCliente.Properties.ReadOnly = True
            Me.txtCAPCliente.ReadOnly = True
            Me.txtCittaCliente.ReadOnly = True
            Me.txtProvCliente.ReadOnly = True

            Me.txtPIvaCliente.ReadOnly = True
            Me.txtCFiscaleCliente.ReadOnly = True

            Me.txtEmailCliente.ReadOnly = True
        End If

        Me.FillTotals()
    End Sub

    ''' <summary>
    ''' The amount is summed in the database over docTes for the saved document as impTot times Qta,
    ''' cast to decimal(18,2). The percent shown is 100 minus PriceMath.ComputeDiscountPercent of
    ''' the document total and that amount. It is rounded to two places with midpoints away from
    ''' zero, so 12.345 becomes 12.35.
    ''' </summary>
    Private Sub FillTotals()

        'Totali Riga
        If Me.docRigBindingSource.Count = 0 Then
            Me.txtImportoDoc.EditValue = Decimal.Zero
            Me.txtScontoPercentuale.EditValue = Decimal.Zero
        Else
            Me.txtImportoDoc.EditValue = CDec(Me.formSession.Evaluate(GetType(docTes), CriteriaOperator.Parse("CAST(SUM([impTot] * [Qta]) as decimal(18,2))"), CriteriaOperator.Parse("[gid] = ? ", Me._savedDocument)))
            Me.txtScontoPercentuale.EditValue = Math.Round(100D - PriceMath.ComputeDiscountPercent(CDec(Me.txtDocumentoTotale.EditValue), CDec(Me.txtImportoDoc.EditValue)), 2, MidpointRounding.AwayFromZero)
        End If
    End Sub

    ''' <summary>
    ''' The next sequence value comes from a SequenceCounter on formSession's data layer for
    ''' baseTable and baseKey. It is returned whatever it is, even after the warning path runs.
    ''' </summary>
    Private Function CountRevisions() As Integer
        Dim counter As New SequenceCounter(Me.formSession.DataLayer, baseTable, baseKey, Guid.Empty)

        Try
            Dim val As Integer = counter.GetValuePlusOne(False)

            ' The check needs both conditions: with _hasFullAccess True, a value of 4 or more
            ' disables the save buttons and warns, while 3 passes silently.
            If (_hasFullAccess AndAlso val > 3) Then
                'Se è multiutenza ---------
                'Disbable Nuovo doc
                Me.SetButtonsEnabled(False)

                XtraMessageBox.Show("Il numero maggiore a tre permette solo apertura in sola lettura. Considerare l'unicità del documento", "Avviso", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If

            Return val
        Finally
            ' The counter is disposed in Finally, so it is released even when GetValuePlusOne
            ' throws.
            DirectCast(counter, IDisposable).Dispose()
        End Try
    End Function

    ''' <summary>
    ''' _headerData is set at the start of OnSaveClicked. It is None for btn_save, so the caller
    ''' reads this value after the dialog closes.
    ''' </summary>
    Public Function GetSelectedAction() As DocumentBuilder.DialogAction
        Return _headerData
    End Function

    ''' <summary>
    ''' Only btn_save and btn_saveOnCash are switched; btn_saveAndPrint keeps its state.
    ''' </summary>
    Private Sub SetButtonsEnabled(ByVal val As Boolean)
        Me.btn_save.Enabled = val
        Me.btn_saveOnCash.Enabled = val
    End Sub

#Region " License "

    Private Sub CheckLicense()
        '---------------------------------------------------
        'Operation Door
        '---------------------------------------------------
        Try
            ' Any exception from validation is treated as LicenseStatus.Invalid rather than raised
            ' to LoadDocument.
            _documentMode = LicenseService.ValidateLicenza(20UI, 14UI, True, False)
        Catch
            _documentMode = LicenseStatus.Invalid
        End Try

        ' _hasFullAccess is assigned only when the state is allowed, and then it equals the result
        ' of AppPaths.IsClockExpired. Otherwise it keeps its previous value.
        If AppPaths.IsStateAllowed(_documentMode) Then
            If Not AppPaths.IsClockExpired() Then
                _hasFullAccess = False
            Else
                _hasFullAccess = True
            End If
        End If
    End Sub

    Private Function CanSave() As Boolean
        'Serve solo ad identificare la possibilita di inserire DOCUMENTI REALI 

        Return True

    End Function
#End Region

#End Region

#Region " Preventivo - Concessione Risorse "

    ''' <summary>
    ''' One handler serves all three save buttons, and sender decides the recorded action. New
    ''' quotes and saved ones follow separate paths that both end in SaveDocument, setting
    ''' _documentId and closing with DialogResult OK.
    ''' </summary>
    Private Sub OnSaveClicked(ByVal sender As Object, ByVal e As EventArgs) Handles btn_save.Click, btn_saveOnCash.Click, btn_saveAndPrint.Click
        '------------------------------------------------------------------
        'Save Preventivo
        '------------------------------------------------------------------
        If Not Me.CanSave() Then Return

        _headerData = DocumentBuilder.DialogAction.None

        If sender Is Me.btn_saveOnCash Then
            _headerData = DocumentBuilder.DialogAction.SaveOnCash
        ElseIf sender Is Me.btn_saveAndPrint Then
            _headerData = DocumentBuilder.DialogAction.SaveAndPrint
        End If

        Startup.GetMainForm().ShowWaitForm()
        Startup.GetMainForm().SetWaitDescription("Salvataggio in corso")

        Dim dep_Manager As New DocumentBuilder(Me.formSession)
        Dim memx As savedDocTes

        If _savedDocument Is Nothing Then
            '-----------------------------------------------------
            'Gest delta
            '-----------------------------------------------------
            Dim fv As New QuoteWorkflow
            ' The date and both note fields are passed to the workflow object: customer notes to
            ' SetMailRecipient and internal notes to SetMailSubject. State index 2 marks it as
            ' sent.
            fv.SetLastSendDate(CDate(Me.txtDataDoc.EditValue))

            fv.SetMailRecipient(CStr(Me.txtNoteCliente.EditValue))
            fv.SetMailSubject(CStr(Me.txtNoteInterne.EditValue))

            'Init Preventivo
            If Me.txtStato.SelectedIndex = 2 Then fv.SetIsSent(True)

            'Save Preventivo
            memx = Nothing

            'new editor di documento
            Try
                ' Both catch branches close the wait form before showing an error and return, so
                ' the dialog stays open and _documentId is unchanged.
                memx = dep_Manager.SaveNewDocument(_tempDocuments, _customer, fv)

                'Errore generico
            Catch ex As CupSyncException
                Startup.GetMainForm().CloseWaitForm()
                XtraMessageBox.Show("Errore durante il salvataggio" & ex.Message, "Salvataggio terminato", MessageBoxButtons.OK, MessageBoxIcon.Information)

                Return

            Catch ex As Exception
                Startup.GetMainForm().CloseWaitForm()
                Dim reporter As New ErrorReporter("Errore durante il salvataggio", ex, "Err")
                reporter.ShowErrorDialog(True)

                Return
            End Try

            'KeyId per le sotto funzioni
            If memx Is Nothing Then
                ' A Nothing result closes the wait form and then throws, which leaves the handler
                ' without setting DialogResult.
                Startup.GetMainForm().CloseWaitForm()
                Throw New Exception("Errore in salvataggio")
            End If

            Me.SaveDocument(memx)

            _documentId = memx.gid

            'If acconto richiesto
            If _amount > 0 Then
                Startup.GetMainForm().SetWaitDescription("Salvataggio primo acconto")
                Dim gfa As New QuoteWorkflow
                gfa.ConfirmQuote(memx, _amount, _bankId, _categoryId, _documentType, _paymentType)
            End If

        Else
            '-----------------------------------------------------
            'Save Document by Object
            '-----------------------------------------------------

            '-----------------------------------------------------
            'Rollback
            'If Prevent -> cancella le rig inserite
            '-----------------------------------------------------
            If Me._savedDocument.statoPreventivo = 2 Then
                'Scorro per le cancellazioni
                Startup.GetMainForm().SetWaitDescription("Ripristino Magazzino ")
                ' When the saved quote was in state 2, each row's quantity is passed back through
                ' ArticleStock.AdjustStockQuantity, skipping rows without an article and excluded
                ' codes. This has to run before the Delete below, which removes these same rows.
                For Each ritem As savedDocRig In _savedDocument.savedDocRigs
                    If Not (ritem.idArticolo Is Nothing) Then
                        If Not ArticleStock.IsExcludedCode(ritem.idArticolo.idArticolo) Then _
                            ArticleStock.AdjustStockQuantity(ritem.idArticolo, ritem.Qta, False, True)
                    End If
                Next
            End If

            'Remove Old Component
            Me.formSession.Delete(Me._savedDocument.savedDocRigs)

            ' Header values come from the editors, and the totals are recomputed from the
            ' temporary rows rather than taken from the form's total box.
            Me._savedDocument.dataDoc = CDate(Me.txtDataDoc.EditValue)
            Me._savedDocument.note = CStr(Me.txtNoteCliente.EditValue)
            Me._savedDocument.noteInterne = CStr(Me.txtNoteInterne.EditValue)
            Me._savedDocument.dataUltimaModifica = Date.Now
            Me._savedDocument.statoPreventivo = CShort(Me.txtStato.SelectedIndex)
            Me._savedDocument.totDoc = DocumentBuilder.GetTotal(_tempDocuments)
            Me._savedDocument.totDocIvato = DocumentBuilder.GetTotalWithVat(_tempDocuments)

            ' jem8 is True only when the new state index is 2. For example, a quote saved in state
            ' 2 and saved again in state 2 has its stock restored above and its rows rebuilt with
            ' the flag set.
            Dim jem8 As Boolean = False
            If (Me.txtStato.SelectedIndex = 2) Then jem8 = True

            dep_Manager.UpdateDocumentRows(_tempDocuments, jem8, Me._savedDocument)

            Me._savedDocument.Save()

            Me.SaveDocument(Me._savedDocument)
            _documentId = Me._savedDocument.gid
        End If

        Me.DialogResult = DialogResult.OK
    End Sub

#End Region

End Class
