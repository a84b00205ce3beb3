' Handles the attachment and instalment parts of an expense document form. It covers picking a
' file, naming and copying it into a per-year folder under the database path, and opening it
' again. It also generates, splits, edits, adds and deletes due-date instalments, and creates a
' supplier from text typed into the supplier lookup. Every handler acts on _currentExpense, and a
' gid of Guid.Empty marks a document not yet saved; that decides whether files are copied and
' whether instalments may be regenerated or split. The shared fields _dialogTitle and
' _dialogSubtitle carry the target and source paths from StoreAttachment to OpenAttachment.
' Instalment edits go through a short-lived _unitOfWork, and the results are copied back onto
' objects in _session.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraReports.UI
Imports CALTEVEX.COM.dati

Partial Public NotInheritable Class ExpenseDocumentForm
    Inherits ToolbarForm

#Region "Campi privati"

#End Region

#Region "Bottoni Allegato"
    ''' <summary>
    ''' Gestione selezione Allegato
    ''' </summary>
    Private Sub BrowseAttachment(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles SearchEditor.ButtonClick
        ' A document number is required because StoreAttachment builds the stored file name from
        ' it; after the warning, focus moves to the editor returned by GetInternalIdEdit.
        If String.IsNullOrWhiteSpace(_currentExpense.numDocumento) Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358835407), ResourceStringResolver.GetString(358835297), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            GetInternalIdEdit().Focus()
            Exit Sub
        End If

        ' Documents dated in an earlier calendar year need a Yes before continuing. Only the year
        ' parts are compared, so any date in the current year passes without a question.
        If Year(_currentExpense.dataDocumento) < Year(Today) Then
            If XtraMessageBox.Show(ResourceStringResolver.GetString(358835277) & CStr(Year(_currentExpense.dataDocumento)) & ResourceStringResolver.GetString(358835108), ResourceStringResolver.GetString(358835090), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                Exit Sub
            End If
        End If

        ' The dialog filter comes from a resource format string filled with the label text.
        Dim filtro As String = String.Format(ResourceStringResolver.GetString(358835188), ViewHelpers.GetLabelText())

        Using dialog As New OpenFileDialog
            dialog.Filter = filtro
            dialog.FileName = String.Empty
            dialog.Multiselect = False
            dialog.CheckFileExists = True
            ' On OK the chosen file goes to StoreAttachment, which sets _currentExpense.allegato
            ' to a path relative to the database folder, and the editor then shows that relative
            ' path.
            If dialog.ShowDialog(Me) = DialogResult.OK Then
                StoreAttachment(_currentExpense, dialog.FileName)
                GetSearchEditor().EditValue = _currentExpense.allegato
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Builds the archive name for an attachment and, for a saved document, copies the source file
    ''' there; ByRef lets it set allegato on the caller's object. The name is
    ''' {supplier}_{idInterno}_{prefix+number}{extension}, inside a folder named after the document
    ''' year. For example, an accompanying invoice with internal id 12, number 45, supplier
    ''' description SUPPLIER and a .pdf source gives SUPPLIER_12_FA45.pdf, provided sanitizing
    ''' leaves those texts unchanged.
    ''' </summary>
    Friend Shared Function StoreAttachment(ByRef documento As documentoDiSpesa_Tes, ByVal fileIn As String) As String
        Dim anno As String = CStr(Year(documento.dataDocumento))
        ' Fallback name part used when the document has no supplier.
        Dim fornitore As String = "CLIENTE ANONIMO"

        If Not IsNothing(documento.idFornitore) Then
            fornitore = FileUtilities.SanitizeFileName(documento.idFornitore.descrizione)
        End If

        Dim TipoDocName As String = String.Empty

        ' Only the three enTipoDocumento values get a two-letter prefix; any other type leaves it
        ' empty, so the name part is just the sanitized number.
        Select Case documento.tipoDocumento
            Case enTipoDocumento.FATTURA_IMMEDIATA
                TipoDocName = "FI"
            Case enTipoDocumento.FATTURA_ACCOMPAGNATORIA
                TipoDocName = "FA"
            Case enTipoDocumento.FATTURA_ENTE_PUBBLICO
                TipoDocName = "FP"
        End Select

        TipoDocName += FileUtilities.SanitizeFileName(documento.numDocumento)

        Dim fileExt As String = IO.Path.GetExtension(fileIn)
        ' The placeholder order puts {3} (prefix and number) before {2} (extension), so the
        ' extension stays at the end of the name.
        Dim fileRinominato As String = String.Format("{0}_{1}_{3}{2}", fornitore, documento.idInterno, fileExt, TipoDocName)

        Dim fileOut As String = IO.Path.Combine(DataFolder.GetDatabaseFilePath(), anno, fileRinominato)

        ' These shared fields keep the target and source paths after the call returns;
        ' OpenAttachment reads _dialogSubtitle to open the source file of a document not yet
        ' saved.
        _dialogTitle = fileOut
        _dialogSubtitle = fileIn

        ' Cuts off the database folder and the separator after it, so allegato becomes relative,
        ' such as <year>\SUPPLIER_12_FA45.pdf; OpenAttachment combines it back with the same
        ' folder. allegato is set here, before any copy or overwrite question.
        documento.allegato = _dialogTitle.Substring(DataFolder.GetDatabaseFilePath().Length + 1)
        ' Only a saved document gets the file copied now; for an unsaved one only the paths are
        ' recorded.
        If documento.gid <> Guid.Empty Then
            'salva subito il nuovo allegato
            FileUtilities.EnsureDirectory(IO.Path.GetDirectoryName(_dialogTitle))
            ' Declining the overwrite returns an empty string and copies nothing.
            If IO.File.Exists(_dialogTitle) Then
                If XtraMessageBox.Show("Attenzione già esiste un file con le stesso parametri.di identificazione" & ControlChars.NewLine & _
                 "Vuoi sovrascriverlo ?", "Conferma sovrascrittura", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                    Return String.Empty
                End If
            End If

            ' Overwriting is allowed because the user either confirmed it just above or no file
            ' existed at the target.
            System.IO.File.Copy(_dialogSubtitle, _dialogTitle, True)
        End If

        ' Returns the same relative path that was put into allegato.
        Return _dialogTitle.Substring(DataFolder.GetDatabaseFilePath().Length + 1)
    End Function

    ''' <summary>
    ''' Gestione Visualizzazione e Stampa Allegato
    ''' </summary>
    Private Sub OpenAttachment(ByVal sender As Object, ByVal e As System.EventArgs) Handles SearchButton.Click

        ' Saved documents open the archived copy from the database folder; unsaved ones fall back
        ' to the source file last chosen in BrowseAttachment.
        If _currentExpense.gid <> Guid.Empty Then
            Dim fileAllegato As String = IO.Path.Combine(DataFolder.GetDatabaseFilePath(), _currentExpense.allegato)
            If IO.File.Exists(fileAllegato) Then
                ' A file whose name ends with the resource-defined suffix, compared
                ' case-insensitively, is loaded into a document object and shown as a report. Any
                ' other file is opened through the shell with its associated program.
                If fileAllegato.EndsWith(ResourceStringResolver.GetString(358662941), StringComparison.InvariantCultureIgnoreCase) Then
                    Dim fxDocument As New CaltevexCom.clsFE_Document
                    fxDocument.caricaFile(fileAllegato)
                    Using frp As New DocumentReport5
                        frp.DataSource = fxDocument
                        ' Both footer subreports are bound to the same loaded document as the main
                        ' report, so lines and totals come from one source.
                        CType(frp.GetFooterLinesSubreport().ReportSource, XtraReport).DataSource = fxDocument
                        CType(frp.GetFooterTotalsSubreport().ReportSource, XtraReport).DataSource = fxDocument
                        Using pt As New ReportPrintTool(frp)
                            pt.ShowRibbonPreviewDialog()
                        End Using
                    End Using
                Else
                    Process.Start(fileAllegato)
                End If
            Else
                XtraMessageBox.Show("file non esistente", "stampa", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            ' _dialogSubtitle holds the last source file chosen and is checked for existence
            ' before it is opened.
            If Not String.IsNullOrWhiteSpace(_dialogSubtitle) AndAlso IO.File.Exists(_dialogSubtitle) Then
                Process.Start(_dialogSubtitle)
            Else
                XtraMessageBox.Show("non è selezionato nessun file", "stampa", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        End If

    End Sub

#End Region

#Region "Bottoni Scadenze"
    ''' <summary>
    ''' Gestione generazione scadenze automatiche
    ''' </summary>
    Private Sub GenerateInstallments(ByVal Sender As Object, ByVal e As System.EventArgs)
        ' A saved document shows a warning against regenerating instalments; only in debug mode
        ' does generation go on after it.
        If _currentExpense.gid <> Guid.Empty Then
            XtraMessageBox.Show("Per generare delle nuove scadenze è necessario cancellarle" & ControlChars.NewLine & _
                              "Una volta cancellate si possono rigenerare", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            If Not AppPaths.IsDebugMode() Then
                Exit Sub
            End If
        End If

        ' Sender must expose EditValue through late binding. OnPaymentTypeChanged passes the
        ' instalment-count item, so the requested count comes from that editor.
        Dim numeroGenerazione As Integer = CInt(Sender.EditValue)

        Dim nAddScadenza As Integer = 0
        Dim pagamentoDoc As pagamento = Nothing
        Dim tipoPagamentoDoc As tipoPagamento = Nothing

        ' With a payment chosen, its terms drive the due dates and its payment type goes to each
        ' new instalment; without one, instalments get no date and no type.
        If Not IsNothing(GetPaymentLookUp().EditValue) Then
            Dim lookUpPagamento As LookUpEdit = GetPaymentLookUp()
            pagamentoDoc = ViewHelpers.GetLookUpSourceRow(Of pagamento)(lookUpPagamento)
            SetPaymentLookUp(lookUpPagamento)
            tipoPagamentoDoc = pagamentoDoc.idTipoPagamento
        End If

        ' Nothing happens when the requested count is not larger than the current number of
        ' instalments, so lowering the count never removes any.
        If numeroGenerazione > GetLinesCollection().Count Then
            Dim nStartScadenza As Integer = 1
            Dim nPartitaScadenzaAggiungi As Integer
            ' An empty list is filled from 1 to the requested count, and the document total is
            ' then split across the new instalments.
            If GetLinesCollection().Count = 0 Then
                For i = nStartScadenza To numeroGenerazione
                    If Not pagamentoDoc Is Nothing Then
                        Dim dataScadenza As Date = Nothing
                        If Not IsNothing(GetDocumentDateEdit().EditValue) AndAlso GetDocumentDateEdit().EditValue IsNot DBNull.Value Then
                            ' Each term s1, s2, ... is a day count split into 30-day months and
                            ' leftover days. For example, 45 gives 1 month and 15 days, and 60
                            ' gives 2 months and 0 days. The months are added to the document date
                            ' first.
                            Dim nMesiScadenza As Integer = CShort(pagamentoDoc.GetMemberValue("s" & CStr(i))) \ 30
                            Dim nGiorniScadenza As Integer = CShort(pagamentoDoc.GetMemberValue("s" & CStr(i))) Mod 30

                            dataScadenza = DateAdd(DateInterval.Month, nMesiScadenza, CDate(GetDocumentDateEdit().EditValue))

                            If nGiorniScadenza > 0 Then
                                ' When the previous term is flagged FM, the leftover days count
                                ' from the previous instalment's date instead. Object(i - 2) is
                                ' the instalment created on the previous pass; this relies on
                                ' CreateInstallment appending in order to a list that started
                                ' empty.
                                If i > 1 AndAlso CBool(pagamentoDoc.GetMemberValue("FM" & CStr(i - 1))) Then
                                    Dim scadenzaPrec As documentoDiSpesa_Scadenza = CType(GetLinesCollection().Object(i - 2), documentoDiSpesa_Scadenza)
                                    dataScadenza = DateAdd(DateInterval.Day, nGiorniScadenza, scadenzaPrec.dataScadenza)
                                Else
                                    dataScadenza = DateAdd(DateInterval.Day, nGiorniScadenza, dataScadenza)
                                End If
                            End If

                            ' An FM flag on this term moves the date to the last day of its month,
                            ' after the day offset has been applied.
                            If CBool(pagamentoDoc.GetMemberValue("FM" & CStr(i))) Then
                                dataScadenza = New Date(dataScadenza.Year, dataScadenza.Month, Date.DaysInMonth(dataScadenza.Year, dataScadenza.Month))
                            End If

                            CreateInstallment(i, tipoPagamentoDoc, dataScadenza)
                        Else
                            ' Without a document date, the warning is shown once, on the first
                            ' term, and each instalment is still created without a due date.
                            If i = 1 Then
                                XtraMessageBox.Show("Inserire la data del documento" & ControlChars.NewLine & _
                                    "per gestione automatica delle scadenze per scadenze fisse", _
                                    "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            End If
                            AddInstallment(i, tipoPagamentoDoc)
                        End If
                    Else
                        AddInstallment(i, tipoPagamentoDoc)
                    End If
                Next

                ' Runs only after a fresh generation; instalments added in the other branch keep
                ' the zero amount CreateInstallment gives them.
                DistributeAmounts()
            Else
                '' ho già delle scadenze generate , aggiungo quel che manca

                nAddScadenza = numeroGenerazione - GetLinesCollection().Count
                ' New instalments are numbered after the highest nScadenza found, and CInt turns a
                ' missing maximum into 0. Additions go ahead only when IsBetween accepts that
                ' maximum against 1 and 6; otherwise only the error dialog is shown.
                nPartitaScadenzaAggiungi = CInt(_session.Evaluate(Of documentoDiSpesa_Scadenza)(CriteriaOperator.Parse("Max(nScadenza)"), Nothing))

                If DateFormatter.IsBetween(nPartitaScadenzaAggiungi, 1, 6) Then
                    If nAddScadenza > 0 Then
                        ' Each addition takes the next number after the running maximum, so with a
                        ' maximum of 3 and two missing, numbers 4 and 5 are added.
                        For i = 0 To nAddScadenza - 1
                            nPartitaScadenzaAggiungi += 1
                            AddInstallment(nPartitaScadenzaAggiungi, tipoPagamentoDoc)
                        Next
                    End If
                Else
                    Dim frm As New ErrorReporter("Numero Massimo raggiunto", Nothing, "err")
                    frm.ShowErrorDialog(True)
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' aggiunge una scadenza in automatico
    ''' </summary>
    Private Sub CreateInstallment(nPartita As Integer, tipoPag As tipoPagamento, dataScadenza As Date)

        ' Creates the instalment in _session, saves it and appends it to the lines collection;
        ' GenerateInstallments relies on this append order when chaining FM dates.
        Dim nuovaScadenza As New documentoDiSpesa_Scadenza(_session)
        nuovaScadenza.gid = Guid.NewGuid
        nuovaScadenza.dataCreazione = DateTime.Now
        nuovaScadenza.dataUltimaModifica = DateTime.Now
        ' A Date of Nothing is Date.MinValue, so the due date is set only when a real date is
        ' passed; AddInstallment passes Nothing and leaves it unset.
        If dataScadenza > Nothing Then nuovaScadenza.dataScadenza = dataScadenza
        nuovaScadenza.nScadenza = CShort(nPartita)
        ' Amounts start at zero and are filled in by DistributeAmounts or by editing.
        nuovaScadenza.importoIvato = 0D
        nuovaScadenza.note = String.Empty

        If Not IsNothing(tipoPag) Then
            nuovaScadenza.gidTipoPagamento = tipoPag.gid
        End If

        nuovaScadenza.Save()

        GetLinesCollection().Add(nuovaScadenza)

    End Sub
    ''' <summary>
    ''' Adds an instalment with the given number and payment type but no due date.
    ''' </summary>
    Private Sub AddInstallment(nPartita As Integer, tipoPag As tipoPagamento)
        CreateInstallment(nPartita, tipoPag, Nothing)
    End Sub

    ''' <summary>
    ''' When a supplier is picked, its default payment, if it has one, is copied to the payment
    ''' editor and to the current expense.
    ''' </summary>
    Private Sub OnSupplierChanged(sender As Object, e As EventArgs) Handles LookUpEditor.EditValueChanged
        If Not ViewHelpers.IsNullOrDbNull(GetLookUpEditor().EditValue) Then

            Dim lookUpFornitore As LookUpEdit = GetLookUpEditor()
            Dim fornitoreLook As fornitore = ViewHelpers.GetLookUpSourceRow(Of fornitore)(lookUpFornitore)
            SetLookUpEditor(lookUpFornitore)

            If Not IsNothing(fornitoreLook.pagamento) Then
                GetPaymentLookUp().EditValue = fornitoreLook.pagamento.gid
                _currentExpense.pagamento = fornitoreLook.pagamento
            End If
        End If
    End Sub

    ''' <summary>
    ''' On an unsaved document, changing the payment sets the instalment count to the payment's
    ''' nRate and regenerates; on a saved document only the warning appears.
    ''' </summary>
    Private Sub OnPaymentTypeChanged(sender As Object, e As EventArgs) Handles PaymentLookUp.EditValueChanged
        If _currentExpense.gid <> Guid.Empty Then
            XtraMessageBox.Show("Per generare delle nuove scadenze è necessario cancellarle" & ControlChars.NewLine & _
                              "Una volta cancellate si possono rigenerare", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        If Not IsNothing(GetPaymentLookUp().EditValue) Then

            Dim lookUpPagamento As LookUpEdit = GetPaymentLookUp()
            Dim pagamentoDoc As pagamento = ViewHelpers.GetLookUpSourceRow(Of pagamento)(lookUpPagamento)
            SetPaymentLookUp(lookUpPagamento)

            If Not IsNothing(pagamentoDoc) Then
                GetInstallmentCountItem().EditValue = pagamentoDoc.nRate

                ' Passing the count item as sender is how GenerateInstallments reads the requested
                ' count.
                GenerateInstallments(GetInstallmentCountItem(), New EventArgs)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Gestione ripartizione dell'importo fra le scadenze
    ''' </summary>
    Private Sub DistributeAmounts()
        ' Splitting is refused once the document has been saved.
        If _currentExpense.gid <> Guid.Empty Then
            XtraMessageBox.Show("Non è possibile ripartire le scadenze su di un allegato già salvato", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        If GetLinesCollection().Count > 0 Then
            Dim quantiPagamenti As Integer = GetLinesCollection().Count
            ' Every instalment except the last gets the rounded share, and the last takes the
            ' remainder so the sum equals the total. If RoundToCents turns 100.00 / 3 into 33.33,
            ' then 33.33 * 3 = 99.99 differs from 100.00, so the last gets 100.00 - 66.66 = 33.34.
            Dim valScadenza As Decimal = PriceMath.RoundToCents(_currentExpense.importoIvato / quantiPagamenti)
            Dim lastScadenza As Decimal = valScadenza

            If valScadenza * quantiPagamenti <> _currentExpense.importoIvato Then
                lastScadenza = _currentExpense.importoIvato - (valScadenza * (quantiPagamenti - 1))
            End If

            ' With one instalment this loop does not run, and the last-instalment step assigns the
            ' whole total.
            For i = 0 To quantiPagamenti - 2
                CType(GetLinesCollection().Object(i), documentoDiSpesa_Scadenza).importoIvato = valScadenza
                CType(GetLinesCollection().Object(i), documentoDiSpesa_Scadenza).Save()
            Next

            CType(GetLinesCollection().Object(quantiPagamenti - 1), documentoDiSpesa_Scadenza).importoIvato = lastScadenza
            CType(GetLinesCollection().Object(quantiPagamenti - 1), documentoDiSpesa_Scadenza).Save()
        End If
    End Sub

#End Region

#Region "Nested Unit Of Work"

    ''' <summary>
    ''' Salvataggio del record nel nested unit of work
    ''' </summary>
    Private Sub SaveRecord(ByRef obj As BASE_ALL, ByRef done As Boolean)
        ' Save callback handed to ExpenseDueForm. done reports the outcome to the caller and
        ' starts False, so every exit except full success reads as failure.
        done = False

        'controllo di istanziare una sola volta il nested unit of work
        If _unitOfWork Is Nothing Then
            ' When EditInstallment has already set _unitOfWork, that unit of work is used instead
            ' of a new nested one.
            _unitOfWork = GetSession().BeginNestedUnitOfWork()
        End If

        Dim cache As SequenceCounter = Nothing
        Dim isNew As Boolean

        Try
            ' An empty gid marks a new record, which gets a fresh gid, a creation time and the
            ' next counter value as its idFornitore.
            If obj.gid = Guid.Empty Then
                obj.gid = Guid.NewGuid
                obj.dataCreazione = DateTime.Now
                isNew = True
                ' The counter is built on the unit of work's data layer, and it is saved only
                ' after the commit succeeds.
                cache = New SequenceCounter(_unitOfWork.DataLayer, StringLookup.FetchTextOne(), StringLookup.FetchTextTwo(), Guid.Empty)
                CType(obj, fornitore).idFornitore = cache.Increment(False)
            End If
            obj.dataUltimaModifica = DateTime.Now

            obj.Save()
            _unitOfWork.CommitChanges()

            If Not cache Is Nothing Then
                cache.Save()
            End If
            done = True

        Catch ex As Exception
            ' Resetting the gid after a failed insert lets a retry take the new-record path again
            ' and draw a counter value anew.
            If isNew Then obj.gid = Guid.Empty
            done = False
            Dim frm As New ErrorReporter("Errore in memorizzazione dei dati", ex, "err")
            frm.ShowErrorDialog(True)
        Finally
            If Not cache Is Nothing Then
                cache.Dispose()
            End If
            ' The unit of work is released only after success; after a failure it stays in
            ' _unitOfWork, so a retry reuses it.
            If done Then
                _unitOfWork.Dispose()
                _unitOfWork = Nothing
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Modifica scadenze
    ''' </summary>
    Private Sub EditInstallment(Sender As Object, e As EventArgs) Handles SaveButton.Click

        Dim vistaScadenze As GridView = GetLinesGridView()
        Dim scadenzaSelez As documentoDiSpesa_Scadenza = ViewHelpers.GetFocusedRow(Of documentoDiSpesa_Scadenza)(vistaScadenze)
        SetLinesGridView(vistaScadenze)
        If IsNothing(scadenzaSelez) Then
            XtraMessageBox.Show("Non hai selezionato nessuna scadenza da modificare", "non hai selezionato niente", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' A separate unit of work holds the copy edited in the dialog, so cancelling leaves the
        ' _session object untouched; SaveRecord sees this instance and does not open a nested one.
        Me._unitOfWork = New DevExpress.Xpo.UnitOfWork

        Dim scadenzaNew As documentoDiSpesa_Scadenza = _unitOfWork.GetObjectByKey(Of documentoDiSpesa_Scadenza)(scadenzaSelez.gid)

        If Not IsNothing(scadenzaNew) Then
            Using dettagliScadenza As New ExpenseDueForm(scadenzaNew, AddressOf SaveRecord)
                If dettagliScadenza.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    Try

                        ' On OK the edited fields are copied onto the _session instance with the
                        ' same gid, then saved and reloaded, so the grid shows the stored values.
                        Dim scadenzaSess As documentoDiSpesa_Scadenza = _session.GetObjectByKey(Of documentoDiSpesa_Scadenza)(scadenzaNew.gid)

                        If Not IsNothing(scadenzaSess) Then

                            scadenzaSess.nScadenza = scadenzaNew.nScadenza
                            scadenzaSess.dataScadenza = scadenzaNew.dataScadenza
                            scadenzaSess.importoIvato = scadenzaNew.importoIvato
                            scadenzaSess.note = scadenzaNew.note
                            scadenzaSess.dataPagamento = scadenzaNew.dataPagamento

                            If Not scadenzaNew.tipoPagamento Is Nothing Then
                                scadenzaSess.gidTipoPagamento = scadenzaNew.tipoPagamento.gid
                            Else
                                ' A missing payment type is stored as Guid.Empty.
                                scadenzaSess.gidTipoPagamento = Guid.Empty
                            End If

                            scadenzaSess.Save()
                            _session.Reload(scadenzaSess)

                        End If
                    Catch ex As Exception
                        Dim frm As New ErrorReporter("Errore in modifica scadenza.", ex, "err")
                        frm.ShowErrorDialog(True)
                    End Try
                End If
            End Using
        End If
        ' SaveRecord may already have disposed and cleared the unit of work after a successful
        ' save, so it is checked before disposal.
        If Me._unitOfWork IsNot Nothing Then
            Me._unitOfWork.Dispose()
            Me._unitOfWork = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Aggiungi scadenze
    ''' </summary>
    Private Sub NewInstallment(Sender As Object, e As EventArgs)
        ' New instalments are drafted in their own unit of work and linked to the current expense
        ' header, loaded there by gid; the dialog gets no save callback.
        Me._unitOfWork = New DevExpress.Xpo.UnitOfWork

        Dim scadenzaNew As New documentoDiSpesa_Scadenza(Me._unitOfWork)
        Dim docScadenza As documentoDiSpesa_Tes = _unitOfWork.GetObjectByKey(Of documentoDiSpesa_Tes)(_currentExpense.gid)
        scadenzaNew.idDocumentoDiSpesa = docScadenza

        Using dettagliScadenza As New ExpenseDueForm(scadenzaNew, Nothing)
            If dettagliScadenza.ShowDialog(Me.Parent) = Windows.Forms.DialogResult.OK Then

                ' On OK a matching object with the same gid and field values is created in
                ' _session and saved; the unit of work is then committed and released.
                Dim scadenzaOrig As New documentoDiSpesa_Scadenza(_session)
                scadenzaOrig.gid = scadenzaNew.gid
                scadenzaOrig.nScadenza = scadenzaNew.nScadenza
                scadenzaOrig.dataScadenza = scadenzaNew.dataScadenza
                scadenzaOrig.importoIvato = scadenzaNew.importoIvato
                scadenzaOrig.note = scadenzaNew.note
                scadenzaOrig.dataPagamento = scadenzaNew.dataPagamento

                If Not scadenzaNew.tipoPagamento Is Nothing Then
                    scadenzaOrig.gidTipoPagamento = scadenzaNew.tipoPagamento.gid
                Else
                    scadenzaOrig.gidTipoPagamento = Guid.Empty
                End If

                scadenzaOrig.Save()
                Me._unitOfWork.CommitChanges()
                Me._unitOfWork.Dispose()
                Me._unitOfWork = Nothing


                ' The new instalment joins the lines collection, the count editor is set to the
                ' new total, and ValidateDueDatesTotal is called.
                GetLinesCollection().Add(scadenzaOrig)
                GetInstallmentCountItem().EditValue = GetLinesCollection().Count
                ValidateDueDatesTotal()
            End If
        End Using
        ' Also reached on cancel, when the unit of work is still set.
        If Me._unitOfWork IsNot Nothing Then
            Me._unitOfWork.Dispose()
            Me._unitOfWork = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Gestisce la cancellazione delle scadenze
    ''' </summary>
    Private Sub DeleteInstallment(Sender As Object, e As EventArgs) Handles CancelButton.Click
        Dim vistaScadenze As GridView = GetLinesGridView()
        Dim scadenzaGrid As documentoDiSpesa_Scadenza = ViewHelpers.GetFocusedRow(Of documentoDiSpesa_Scadenza)(vistaScadenze)
        SetLinesGridView(vistaScadenze)
        If IsNothing(scadenzaGrid) Then
            XtraMessageBox.Show("Non hai selezionato nessuna scadenza da eliminare", "non hai selezionato niente", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' A fresh session loads the instalment by gid for deletion. Using disposes it on every
        ' exit, including the early exit when deleting a paid instalment is declined.
        Using s As New DevExpress.Xpo.Session
            If XtraMessageBox.Show("Continuare a cancellare ?", "Elimina", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                ' Paid instalments need a second confirmation, whose message says the payment
                ' record is not removed.
                If scadenzaGrid.pagata Then
                    If XtraMessageBox.Show("La scadenza risulta pagata." & ControlChars.CrLf & _
                                           "Il pagamento non verrà cancellato !" & ControlChars.CrLf & ControlChars.CrLf & _
                                           "Vuoi continuare ?", _
                                           "Elimina", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                        Exit Sub
                    End If
                End If
                Dim scad2Remove As documentoDiSpesa_Scadenza = s.GetObjectByKey(Of documentoDiSpesa_Scadenza)(scadenzaGrid.gid)
                If IsNothing(scad2Remove) Then
                    XtraMessageBox.Show("Errore non previsto nella cancellazione della scadenza.", "Anomalia", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Else
                    ' The stored record is deleted through the fresh session; the grid object is
                    ' then removed from GetItemsCollection and deleted as well.
                    scad2Remove.Delete()
                    GetItemsCollection().Remove(scadenzaGrid)
                    scadenzaGrid.Delete()
                End If
            End If
        End Using


    End Sub
#End Region

#Region "Lookup Event"

    ''' <summary>
    ''' Gestione aggiunta fornitore
    ''' </summary>
    Private Sub CreateSupplier(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs) Handles LookUpEditor.ProcessNewValue
        ' Raised for text not found in the supplier lookup; blank text only clears the selection.
        If String.IsNullOrWhiteSpace(e.DisplayValue.ToString()) Then
            GetLookUpEditor().EditValue = Nothing
            Exit Sub
        End If


        ' Without a valid license, at most one supplier may exist. A count of one or more refuses
        ' the addition, and any error while counting refuses it too.
        If LicenseManager.GetLicenseStatus() <> LicenseManager.LicenseStatus.LICENSE_OK Then
            Try
                Dim dummy As Object = DataSession.Evaluate(GetType(fornitore), CriteriaOperator.Parse("Count()"), Nothing)
                Dim temp As Integer = CInt(dummy)
                If temp >= 1 Then
                    XtraMessageBox.Show("Non è possibile aggiungere un ulteriore fornitore" & ControlChars.NewLine & ControlChars.NewLine & _
                    "La versione di valutazione è limitata alla sola gestione di un fornitore" & ControlChars.NewLine & ControlChars.NewLine & _
                    "Acquistare il prodotto per rimuovere dei dati la limitazione.", "Assistenza", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                    Exit Sub
                End If
            Catch
                XtraMessageBox.Show("Si è verificato un errore inesperato al contatore dei dati inseriti in quanto la versione di valutazione ne permette l'inserimento limitato ad un record." & ControlChars.NewLine & ControlChars.NewLine & _
                    "Comunque non è possibile aggiungere un ulteriore fornitore" & ControlChars.NewLine & ControlChars.NewLine & _
                    "La versione di valutazione è limitata alla sola gestione di un fornitore" & ControlChars.NewLine & ControlChars.NewLine & _
                    "Acquistare il prodotto per rimuovere dei dati la limitazione.", "Limitazione", MessageBoxButtons.OK, MessageBoxIcon.Stop)
                Exit Sub
            End Try
        End If


        If XtraMessageBox.Show(String.Format("Il fornitore {0} non è presente. Verrà inserito. Continuare ?", e.DisplayValue.ToString()), "Nuovo fornitore", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            Dim nuovoFornitore As fornitore = Nothing
            Dim xpoSession As DevExpress.Xpo.Session = Nothing

            ' The type check is exact. When DataSession is a UnitOfWork or NestedUnitOfWork, the
            ' supplier is built in a separate plain Session so that Save writes it at once. It is
            ' then fetched from DataSession by gid, so the lookup and the expense hold
            ' DataSession's instance.
            If DataSession.GetType Is GetType(DevExpress.Xpo.NestedUnitOfWork) Or DataSession.GetType Is GetType(DevExpress.Xpo.UnitOfWork) Then
                xpoSession = New DevExpress.Xpo.Session
                nuovoFornitore = New fornitore(xpoSession)
            Else
                nuovoFornitore = New fornitore(DataSession)
            End If

            nuovoFornitore.descrizione = e.DisplayValue.ToString()

            Using dettagliFornitore As New SupplierEditForm(nuovoFornitore, Nothing)
                If dettagliFornitore.ShowDialog(Startup.GetMainForm()) = Windows.Forms.DialogResult.OK Then
                    Try
                        nuovoFornitore.Save()

                        If Not xpoSession Is Nothing Then
                            Dim fromSession As fornitore = DataSession.GetObjectByKey(Of fornitore)(nuovoFornitore.gid)
                            GetAccountingAccounts().Add(fromSession)
                            GetAccountingAccounts().Reload()

                            GetLookUpEditor().EditValue = fromSession.gid
                            GetLookUpEditor().Text = fromSession.descrizione
                            _currentExpense.idFornitore = fromSession
                        Else
                            GetAccountingAccounts().Add(nuovoFornitore)
                            GetAccountingAccounts().Reload()

                            GetLookUpEditor().EditValue = nuovoFornitore.gid
                            GetLookUpEditor().Text = nuovoFornitore.descrizione
                            _currentExpense.idFornitore = nuovoFornitore
                        End If

                        ' _isLoaded records that a supplier was created; IsSupplierCreated returns
                        ' it.
                        _isLoaded = True
                    Catch ex As Exception
                        Dim frm As New ErrorReporter("Errore in aggiunta fornitore.", ex, "err")
                        frm.ShowErrorDialog(True)
                    End Try
                End If
            End Using
            ' The separate session, if one was made, is disposed whether or not the dialog was
            ' confirmed.
            If xpoSession IsNot Nothing Then
                xpoSession.Dispose()
            End If
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Returns the _isLoaded flag typed as Object.
    ''' </summary>
    Friend Function IsSupplierCreated() As Object
        Return _isLoaded
    End Function

    ' documentoDiSpesa_Tes.tipoDocumento (an imported TD01 invoice is 0).
    Friend Enum enTipoDocumento
        ''' <summary>
        ''' Default numbering gives 0, 1 and 2. StoreAttachment maps these to the prefixes FI, FA
        ''' and FP, and any other value leaves the prefix empty.
        ''' </summary>
        FATTURA_IMMEDIATA
        FATTURA_ACCOMPAGNATORIA
        FATTURA_ENTE_PUBBLICO
    End Enum

End Class
