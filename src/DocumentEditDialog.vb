' A dialog shows a saved document's number and date and collects what is needed to turn it into
' another document: a customer, a document type and a payment method, or only a status when it is
' a quote. The constructor sets which layout items are visible for quote or non-quote mode. The
' Load and combo handlers then set which controls are enabled, and the Confirm click validates the
' choices before setting DialogResult OK. Callers read the choices back through GetDocumentType,
' GetSelectedCustomer, GetPaymentMethod and GetSelectedStatus. The new-customer button opens a
' prefilled CustomerForm whose save callback is SaveEntity, and SaveEntity shares m_uow.
Imports DevExpress.Xpo
Imports CALTEVEX.COM.dati

Public Class DocumentEditDialog

    ''' <summary>
    ''' Saved document read for the header, the current customer, the quote status and the prefill
    ''' data; it is not written here.
    ''' </summary>
    Private m_SAVEDDOC As savedDocTes
    ''' <summary>
    ''' True switches the dialog to quote mode: customer, type and payment are hidden and Confirm
    ''' skips validation.
    ''' </summary>
    Private m_IS_PREVENTIVO As Boolean
    ''' <summary>
    ''' Nested unit of work that SaveEntity creates on demand; its Finally disposes it and sets it
    ''' back to Nothing, so each save opens a fresh one.
    ''' </summary>
    Private m_uow As NestedUnitOfWork = Nothing

    Public Sub New(ByVal sv As savedDocTes, ByVal is_preventivo As Boolean)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        Me.m_SAVEDDOC = sv
        Me.m_IS_PREVENTIVO = is_preventivo

        Me.HeaderLabel.Text = String.Format(My.Resources.Generic_Con_Le_Info_Del & ": {0}, " & _
                                            My.Resources.GENERIC_Data & ": {1}", m_SAVEDDOC.numDoc, m_SAVEDDOC.data)


        ' The lookup is keyed by gid, and GetSelectedCustomer resolves the same key back to a
        ' cliente.
        Me.CustomerLookup.EditValue = m_SAVEDDOC.idCliente.gid

        ' A current customer id above 99 locks the customer choice, so only ids 0 to 99 stay
        ' changeable; for example id 100 disables both controls, while id 99 leaves them enabled.
        If m_SAVEDDOC.idCliente.idCliente > 99 Then
            Me.CustomerLookup.Enabled = False
            Me.NewCustomerButton.Enabled = False
        End If



        If (is_preventivo = True) Then

            CustomerLookupItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            DocumentTypeItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            PaymentGroup.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Me.StatusItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            NewCustomerItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

            ' The stored status number becomes the combo index directly, so item order must match
            ' the stored values and QuoteWorkflow.QuoteStatus, which GetSelectedStatus casts back.
            StatusCombo.SelectedIndex = CInt(sv.statoPreventivo)
            ConfirmButton.Text = My.Resources.Generic_Crea_Preventivo

        Else
            Me.StatusItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If


    End Sub

    Private Sub DocumentEditDialog_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        ' With status 4 the user is warned and Confirm is disabled, leaving only cancel.
        If m_SAVEDDOC.statoPreventivo = 4 Then

            DevExpress.XtraEditors.XtraMessageBox.Show(My.Resources.Bradetia_Gui_SAVEDOCDETAILS_PREV_ACCETTATO, _
                                                            My.Resources.APPLICATION_Message_Caption, _
                                                            MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ConfirmButton.Enabled = False

        End If

        ' Index 0 maps to FATTURA in GetDocumentType; when this changes the index, the
        ' SelectedIndexChanged handler disables the payment controls.
        Me.DocumentTypeCombo.SelectedIndex = 0

    End Sub


    Private Sub ConfirmButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConfirmButton.Click

        ' Quote mode closes with OK without any customer or type checks.
        If m_IS_PREVENTIVO = True Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Else

            'check existence cliente
            '-----------------------
            If Me.CustomerLookup.EditValue Is Nothing Then

                DevExpress.XtraEditors.XtraMessageBox.Show(My.Resources.Gui_Documenti_savedDocBrowser_NotifyNoClientSelected, _
                                                           My.Resources.APPLICATION_Message_Caption,
                                                           MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return

            Else

                ' Invoices and delivery notes need a customer id of at least 100; with id 42 the
                ' message appears and the dialog stays open.
                If ((Me.GetDocumentType() = DocumentBuilder.eTipoDocumento.FATTURA) Or (Me.GetDocumentType() = DocumentBuilder.eTipoDocumento.DeliveryNote)) AndAlso Me.GetSelectedCustomer.idCliente < 100 Then

                    DevExpress.XtraEditors.XtraMessageBox.Show(My.Resources.NewSavedDoc_FatturaNo_ClienteRegioneONazione, _
                                                            My.Resources.APPLICATION_Message_Caption,
                                                            MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If

                'avviso POS REGIONALE  SOLO IN CASO DI DDT
                If (Me.GetDocumentType = DocumentBuilder.eTipoDocumento.DeliveryNote AndAlso m_SAVEDDOC.docTesCollection.Count > 0) Then
                    ' Shown only for delivery notes whose document already has docTes entries; it
                    ' is informational and does not stop the OK below.
                    DevExpress.XtraEditors.XtraMessageBox.Show(My.Resources.Documenti_posRegionale_dropped_in_saveddoc, _
                                                        My.Resources.Documenti_Posregionale_attention, _
                                                        MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

                Me.DialogResult = Windows.Forms.DialogResult.OK

            End If
        End If

    End Sub

    Private Sub DocumentTypeCombo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DocumentTypeCombo.SelectedIndexChanged

        ' Only index 1, which GetDocumentType maps to SCONTRINO, enables payment selection.
        If Me.DocumentTypeCombo.SelectedIndex = 1 Then

            PaymentGroup.Enabled = True

        Else
            PaymentGroup.Enabled = False
        End If


        ' Each payment button is set from the group's state individually, so they follow it in
        ' both directions.
        DebitCardButton.Enabled = PaymentGroup.Enabled
        CashButton.Enabled = PaymentGroup.Enabled
        CreditCardButton.Enabled = PaymentGroup.Enabled
        TransferButton.Enabled = PaymentGroup.Enabled
        ChequeButton.Enabled = PaymentGroup.Enabled

    End Sub


    Private Sub NewCustomerButton_Click(sender As System.Object, e As System.EventArgs) Handles NewCustomerButton.Click


        ' New, unsaved customer created in the dialog's Session; it is saved only if the editor
        ' returns OK.
        Dim a_uow As cliente = New cliente(Me.Session)
        Dim a_editor As CustomerForm

        'caricamento automatico cliente in creazione
        '-------------------------------------------
        If m_SAVEDDOC.savedDocDatis.Count = 1 Then
            ' Prefill runs only when the document has exactly one savedDocDatis row. Any exception
            ' is swallowed, so the prefill may be partial and the editor still opens.
            Try

                a_uow.descrizione = m_SAVEDDOC.savedDocDatis(0).ragioneSociale1
                a_uow.descrizione2 = m_SAVEDDOC.savedDocDatis(0).ragioneSociale2
                a_uow.indirizzo = m_SAVEDDOC.savedDocDatis(0).indirizzo
                a_uow.CAP = m_SAVEDDOC.savedDocDatis(0).CAP
                a_uow.city = m_SAVEDDOC.savedDocDatis(0).city
                a_uow.provincia = m_SAVEDDOC.savedDocDatis(0).provincia
                a_uow.PIVA = m_SAVEDDOC.savedDocDatis(0).PIVA
                a_uow.CF = m_SAVEDDOC.savedDocDatis(0).CF
                a_uow.email = m_SAVEDDOC.savedDocDatis(0).email
                'Tipo di cliente
                '----------------
                Dim a_tipoCliente As tipoCliente = Nothing
                If (Not m_SAVEDDOC.idCliente Is Nothing) Then
                    If (Not m_SAVEDDOC.idCliente.idTipoCliente Is Nothing) Then
                        ' The customer type is fetched again by gid in this Session, so the new
                        ' customer references an object from its own session.
                        a_tipoCliente = Me.Session.GetObjectByKey(Of tipoCliente)(m_SAVEDDOC.idCliente.idTipoCliente.gid)
                        If a_tipoCliente Is Nothing = False Then
                            a_uow.idTipoCliente = a_tipoCliente
                        End If
                    End If
                End If

                'nazione
                '-------
                Dim a_Nazione As nazione = Nothing
                If String.IsNullOrWhiteSpace(m_SAVEDDOC.savedDocDatis(0).Nazione) = False Then
                    ' Nation is found with a criteria string from resources, with the document's
                    ' Nazione as its parameter; when nothing matches, the field is left unset.
                    a_Nazione = Me.Session.FindObject(Of nazione)(DevExpress.Data.Filtering.CriteriaOperator.Parse(My.Resources.LISTINI_Gui_Gestione_StringFilter_Nazione, m_SAVEDDOC.savedDocDatis(0).Nazione))
                    If a_Nazione Is Nothing = False Then a_uow.idNazione = a_Nazione
                End If


            Catch ex As Exception

            End Try
        End If


        ' The editor receives SaveEntity as its record-check callback, so saves requested inside
        ' the editor go through that method.
        a_editor = New CustomerForm(a_uow, New ToolbarForm.RecordCheckHandler(AddressOf SaveEntity))
        Try


            ' Any result other than OK returns without saving; the outer Finally still disposes
            ' the editor.
            If (a_editor.ShowDialog(Startup.GetMainForm()) <> Windows.Forms.DialogResult.OK) Then
                Return
            End If

            Try

                ' After the save, the lookup's source is reloaded so it contains the new record
                ' before EditValue is pointed at it below.
                a_uow.Save()

                'reload della sorgente dati
                Me.CustomersView.Reload()

                If Not a_editor.GetPendingMovements Is Nothing AndAlso a_editor.GetPendingMovements.Count > 0 Then


                    For Each itm In a_editor.GetPendingMovements


                        ' Each pending movement from the editor becomes a fidelityPunto linked to
                        ' the new customer. It gets a fresh gid, its creation date from
                        ' GetIssuedAt and its points from GetSequence.
                        Dim a_fidPointTMP As fidelityPunto = New fidelityPunto(Me.Session)
                        a_fidPointTMP.gid = Guid.NewGuid
                        a_fidPointTMP.dataCreazione = itm.GetIssuedAt()
                        a_fidPointTMP.dataUltimaModifica = Date.Now
                        a_fidPointTMP.punti = itm.GetSequence()

                        ' The movement type is set only for a non-empty token id; otherwise it
                        ' stays unset.
                        If (itm.GetTokenId() <> Guid.Empty) Then
                            a_fidPointTMP.tipoMovimento = Me.Session.GetObjectByKey(Of CALTEVEX.COM.dati.fidelityTipiMovimento)(itm.GetTokenId())
                        End If
                        a_fidPointTMP.cliente = a_uow
                        a_fidPointTMP.siglaPV = ReportCompanyData.GetSiglaPv()
                        a_fidPointTMP.Save()

                    Next

                End If

                Me.CustomerLookup.EditValue = a_uow.gid

                ' Printing the privacy report is offered only when that feature is enabled, and
                ' only after the user answers Yes.
                If AppHelpers.GetPrivacyReportEnabled() Then
                    If (DevExpress.XtraEditors.XtraMessageBox.Show(My.Resources.Progr_fedeltà_ask_if_open_map, _
                                                   My.Resources.Progr_fedeltà_ask_if_open_map_brief, _
                                                   MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes) Then
                        AppHelpers.PrintPrivacyReport(a_uow)
                    End If
                End If

                ' If the editor reports changes, the identity map is dropped so the reload fetches
                ' fresh rows instead of cached objects.
                If a_editor.HasChanges = True Then
                    Me.Session.DropIdentityMap()
                    Me.CustomersView.Reload()
                End If


            Catch ex As Exception
                ' Errors from saving or from the follow-up steps are reported here; the editor is
                ' still disposed by the outer Finally.
                Dim reporter As ErrorReporter = New ErrorReporter(My.Resources.Bradetia_Gui_SAVEDOCDETAILS_OBJ_SAVE_ERROR, _
                                                              ex,
                                                              My.Resources.app_general_ID)
                reporter.ShowErrorDialog(False)

            End Try


        Finally
            a_editor.Dispose()
        End Try

    End Sub

    'funzione di callback x creazione clienti e aziende
    '--------------------------------------------------
    Friend Sub SaveEntity(ByRef baseAllCasted As BASE_ALL, ByRef is_new As Boolean)


        ' is_new is returned ByRef to the editor and acts as a success flag: it becomes True only
        ' after the commit succeeds.
        is_new = False

        If Me.m_uow Is Nothing Then
            Me.m_uow = Me.Session.BeginNestedUnitOfWork()
        End If



        'sequence generation per cliente
        '-------------------------------
        Dim a_se As SequenceCounter = Nothing
        Dim is_new_tmp As Boolean


        Try

            'custom UUID generation if it'a a FRESH BASE_ALL
            '-----------------------------------------------
            If (baseAllCasted.gid = Guid.Empty) Then

                ' An empty gid marks an object never saved. It gets a gid and a creation date, and
                ' is_new_tmp records that so a failure can undo the gid.
                baseAllCasted.gid = Guid.NewGuid
                baseAllCasted.dataCreazione = Date.Now
                is_new_tmp = True

                ' SequenceCounter on the nested unit's data layer supplies the next customer id;
                ' the cast below means a new object here must be a cliente.
                a_se = New SequenceCounter(Me.m_uow.DataLayer, "leading_zero", "cliente", Guid.Empty)

                CType(baseAllCasted, CALTEVEX.COM.dati.cliente).idCliente = a_se.Increment(False)

            End If


            baseAllCasted.dataUltimaModifica = Date.Now
            baseAllCasted.Save()
            ' The nested unit is committed first, and the sequence counter is saved only after
            ' that commit succeeds.
            Me.m_uow.CommitChanges()

            If a_se Is Nothing = False Then
                a_se.Save()
            End If


            is_new = True

        Catch ex As DevExpress.Xpo.DB.Exceptions.ConstraintViolationException
            ' A gid assigned in this call is reset to empty, so the next attempt is treated as new
            ' again and draws a new id.
            If is_new_tmp = True Then
                baseAllCasted.gid = Guid.Empty
            End If


            DevExpress.XtraEditors.XtraMessageBox.Show(My.Resources.Bradetia_Gui_SAVEDOCDETAILS_OBJ_SAVE_ERRORINCONSISTENT,
                                               My.Resources.GENERIC_Title_Clienti,
                                               MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Exit Sub

        Catch ex As Exception


            If is_new_tmp = True Then
                baseAllCasted.gid = Guid.Empty
            End If

            is_new = False

            Dim reporter As ErrorReporter = New ErrorReporter(My.Resources.Bradetia_Gui_SAVEDOCDETAILS_OBJ_SAVE_ERROR, _
                                                          ex,
                                                          My.Resources.app_general_ID)
            reporter.ShowErrorDialog(True)
            Exit Sub

        Finally
            ' Runs on success and on both failure paths, so no nested unit outlives a single call.
            Me.m_uow.Dispose()
            Me.m_uow = Nothing

            If a_se Is Nothing = False Then
                a_se.Dispose()
            End If
        End Try


    End Sub

    Friend Function GetSelectedStatus() As QuoteWorkflow.QuoteStatus
        ' The combo index is cast straight to the enum, so index order must match QuoteStatus
        ' values.
        Return CType(Me.StatusCombo.SelectedIndex, QuoteWorkflow.QuoteStatus)

    End Function

    Friend Sub SetSelectedStatus(ByVal stato As QuoteWorkflow.QuoteStatus)
        Me.StatusCombo.SelectedIndex = stato

    End Sub
    Public Function GetDocumentType() As DocumentBuilder.eTipoDocumento

        ' Indexes 0, 1 and 2 map to invoice, receipt and delivery note; any other index is cast
        ' from StatusCombo's index.
        Select Case Me.DocumentTypeCombo.SelectedIndex
            Case 0
                Return DocumentBuilder.eTipoDocumento.FATTURA
            Case 1
                Return DocumentBuilder.eTipoDocumento.SCONTRINO
            Case 2
                Return DocumentBuilder.eTipoDocumento.DeliveryNote
            Case Else
                Return CType(Me.StatusCombo.SelectedIndex, DocumentBuilder.eTipoDocumento)
        End Select

    End Function
    Public Function GetSelectedCustomer() As CALTEVEX.COM.dati.cliente

        If Me.CustomerLookup.EditValue Is Nothing Then
            Return Nothing
        End If

        ' Resolved in the dialog's Session using the gid held by the lookup; with no selection the
        ' method returns Nothing.
        Return Me.Session.GetObjectByKey(Of CALTEVEX.COM.dati.cliente)(Me.CustomerLookup.EditValue)

    End Function
    Friend Function GetPaymentMethod() As DocumentBuilder.PaymentType


        ' Checks run in order, and eCASH is returned when none of the other four buttons is
        ' checked, whether or not CashButton is.
        If DebitCardButton.Checked Then
            Return DocumentBuilder.PaymentType.eBANCOMAT

        ElseIf CreditCardButton.Checked Then
            Return DocumentBuilder.PaymentType.eCCREDITO

        ElseIf TransferButton.Checked Then
            Return DocumentBuilder.PaymentType.eBONIFICO

        ElseIf ChequeButton.Checked Then
            Return DocumentBuilder.PaymentType.eASSEGNO

        Else
            Return DocumentBuilder.PaymentType.eCASH
        End If

    End Function

End Class
