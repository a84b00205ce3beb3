' Shows a received electronic invoice for review and turns it into a stored expense document. The
' constructor that takes the invoice fills the header fields and binds the lines and due dates.
' The Load handler then disables confirmation when a matching expense document already exists. The
' user assigns purchase accounts to selected lines and can create a new account from the lookup.
' Confirm writes the supplier if it is missing, then the header, one row per line and one due-date
' record per installment through DataSession, and exposes the new header's gid.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports CALTEVEX.COM.dati

Public NotInheritable Class ElectronicInvoiceForm

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ConfirmCheckItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
    End Sub

    ''' <summary>
    ''' Runs the parameterless constructor first so the designer controls exist before
    ''' caricaDocumento writes into them; this all happens before Load fires.
    ''' </summary>
    Public Sub New(ByVal documento As CaltevexCom.clsFE_Document)
        Me.New()
        docToImport = documento
        caricaDocumento()
    End Sub

    ''' <summary>
    ''' Invoice being imported; it is Nothing when the parameterless constructor is used, and then
    ''' both Load and caricaDocumento skip their work.
    ''' </summary>
    Private docToImport As CaltevexCom.clsFE_Document
    Private Sub importoDocumento_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        If docToImport IsNot Nothing Then
            Dim forn = getFornitoreByPIva()
            If forn IsNot Nothing Then
                ' An expense document counts as already imported when it has the same supplier,
                ' the same number and a document date in the same calendar year. When one exists,
                ' Confirm is disabled so the invoice cannot be written twice.
                Dim doc = DataSession.FindObject(Of documentoDiSpesa_Tes)(CriteriaOperator.Parse("idFornitore=? and numDocumento=? and year(dataDocumento)=?", forn, docToImport.datiGenerali.Numero, DateFormatter.ParseDate(docToImport.datiGenerali.strData).Year))
                If doc IsNot Nothing Then
                    ConfirmButton.Enabled = False
                    ConfirmButton.Text = ResourceStringResolver.GetString(358851798)
                End If
            End If
        End If
        ' Always opens on the lines tab, whether or not a duplicate was found.
        TabGroup.SelectedTabPage = LinesGroup
    End Sub

    Private Sub caricaDocumento()
        If docToImport Is Nothing Then
            Return
        End If

        SupplierNameEdit.Text = docToImport.azienda.denominazione
        SupplierCodeEdit.Text = docToImport.azienda.codice
        SupplierTaxCodeEdit.Text = docToImport.azienda.CodiceFiscale

        ' With no Sede, the address and city fields stay empty; otherwise the city reads as CAP,
        ' Comune, then Provincia in parentheses.
        If docToImport.azienda.Sede IsNot Nothing Then
            SupplierAddressEdit.Text = docToImport.azienda.Sede.indirizzo
            SupplierCityEdit.Text = String.Format("{0} {1} ({2})", docToImport.azienda.Sede.CAP, docToImport.azienda.Sede.Comune, docToImport.azienda.Sede.Provincia)
        End If


        CustomerNameEdit.Text = docToImport.cliente.denominazione

        If docToImport.cliente.Sede IsNot Nothing Then
            CustomerAddressEdit.Text = docToImport.cliente.Sede.indirizzo
            CustomerCityEdit.Text = String.Format("{0} {1} ({2})", docToImport.cliente.Sede.CAP, docToImport.cliente.Sede.Comune, docToImport.cliente.Sede.Provincia)
        End If

        CustomerCodeEdit.Text = docToImport.cliente.codice
        CustomerTaxCodeEdit.Text = docToImport.cliente.CodiceFiscale

        ' The grids are bound directly to the invoice's collections, so CorrelationId values set
        ' through the grid are the ones ConfirmButton_Click later reads.
        LinesSource.DataSource = docToImport.righe
        DueDatesGrid.DataSource = docToImport.scadenze

        DocumentNumberEdit.Text = docToImport.datiGenerali.Numero
        DocumentDateEdit.EditValue = docToImport.datiGenerali.data
        TotalAmountEdit.EditValue = docToImport.datiGenerali.ImportoTotale

    End Sub

    Private Sub AssignAccountButton_Click(sender As System.Object, e As System.EventArgs) Handles AssignAccountButton.Click

        Dim rows = LinesView.GetSelectedRows()
        If rows.Count = 0 Then
            XtraMessageBox.Show("Nessuna riga selezionata.", ResourceStringResolver.GetString(358851603), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return
        End If

        If AccountLookupEdit.EditValue Is Nothing Then
            XtraMessageBox.Show("Scegliere il conto di spesa.", ResourceStringResolver.GetString(358851514), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return
        End If

        Dim contoT = DataSession.GetObjectByKey(Of contoAcquisto)(AccountLookupEdit.EditValue)

        Try
            ' BeginDataUpdate suspends grid refresh while rows are edited; the Finally makes
            ' EndDataUpdate run even if a cast fails, so the view is not left frozen.
            LinesView.BeginDataUpdate()
            For Each selRow In rows
                Dim row = DirectCast(LinesView.GetRow(selRow), CaltevexCom.clsFE_Riga)
                ' The account key is stored as the line's CorrelationId; confirm resolves it with
                ' GetObjectByKey, and Guid.Empty marks a line that has no account.
                row.CorrelationId = CType(AccountLookupEdit.EditValue, Guid)
            Next
        Finally
            LinesView.EndDataUpdate()
        End Try
    End Sub

    ''' <summary>
    ''' Returns the supplier whose piva equals the invoice's azienda.codice, or Nothing for a blank
    ''' code or when no supplier matches.
    ''' </summary>
    Private Function getFornitoreByPIva() As fornitore

        If String.IsNullOrWhiteSpace(docToImport.azienda.codice) Then
            Return Nothing
        End If

        Return DataSession.FindObject(Of fornitore)(CriteriaOperator.Parse("piva=?", docToImport.azienda.codice))

    End Function

    Private Sub ConfirmButton_Click(sender As System.Object, e As System.EventArgs) Handles ConfirmButton.Click

        Dim forn As fornitore = Nothing

        ' A blank supplier code stops the import, because the supplier is both matched and created
        ' by that value.
        If String.IsNullOrWhiteSpace(docToImport.azienda.codice) Then
            XtraMessageBox.Show("Inserire il codice fiscale/partita iva del fornitore.", ResourceStringResolver.GetString(358851331), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        Else
            forn = DataSession.FindObject(Of fornitore)(CriteriaOperator.Parse("piva=?", docToImport.azienda.codice))
        End If

        ' Only the first line without an account raises the question; answering Yes exits the
        ' loop, so the user is asked at most once.
        For Each riga In docToImport.righe
            If riga.CorrelationId = Guid.Empty Then
                If XtraMessageBox.Show("Non sono stati definiti tutti i conti di spesa, si desidera continuare?", "Attenzione", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.No Then
                    Return
                Else
                    Exit For
                End If
            End If
        Next


        ' Creates the supplier when no match exists. The supplier is saved before the sequence
        ' counter, so a failed save returns before sg.Save and before any header or rows are
        ' written.
        If forn Is Nothing Then
            forn = New fornitore(DataSession)
            DateRanges.InitializeRecord(forn)
            DirectCast(forn, BASE_ALL_DESC).descrizione = DateFormatter.Right(docToImport.azienda.denominazione, 100)
            forn.piva = docToImport.azienda.codice
            If docToImport.azienda.Sede IsNot Nothing Then
                forn.cap = docToImport.azienda.Sede.CAP
                forn.via = docToImport.azienda.Sede.indirizzo
                forn.city = docToImport.azienda.Sede.Comune
                forn.provincia = docToImport.azienda.Sede.Provincia
            End If

            If Not String.IsNullOrWhiteSpace(docToImport.azienda.siglaNazione) Then
                forn.nazione = DataSession.FindObject(Of nazione)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358674963), docToImport.azienda.siglaNazione))
            End If

            Dim sg As New SequenceCounter(DataSession.DataLayer, StringLookup.FetchTextOne(), StringLookup.FetchTextTwo(), Guid.Empty)
            ' Using disposes the counter on every path, including the early Return in the Catch.
            Using sg
                forn.idFornitore = sg.Increment(False)
                Try
                    forn.Save()
                Catch ex As Exception
                    Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358851306), ex, ResourceStringResolver.GetString(358851273))
                    reporter.ShowErrorDialog(True)
                    Return
                End Try
                sg.Save()
            End Using

        End If


        Dim doc As New documentoDiSpesa_Tes(DataSession)
        DateRanges.InitializeRecord(doc)
        doc.idFornitore = forn
        doc.importoIvato = CDec(docToImport.datiGenerali.ImportoTotale)
        ' The net amount is the sum of the line totals. For example, lines of 100.00 and 50.50
        ' give 150.50, while importoIvato takes the invoice's declared total unchanged.
        Dim imponibileNetto As Decimal = 0D
        For Each r In docToImport.righe
            imponibileNetto += r.prezzoTotale
        Next
        doc.importoNetto = imponibileNetto
        ' Type code TD01, compared after ToUpper, maps to tipoDocumento 0, and every other code
        ' maps to 1.
        If docToImport.datiGenerali.tipo.ToUpper = "TD01" Then
            doc.tipoDocumento = 0
        Else
            doc.tipoDocumento = 1
        End If

        doc.dataDocumento = docToImport.datiGenerali.data
        doc.numDocumento = docToImport.datiGenerali.Numero
        doc.allegato = ExpenseDocumentForm.StoreAttachment(doc, docToImport.fullPath)
        doc.idInterno = DataFolder.GetNextInternalId(DataSession)

        If Not String.IsNullOrWhiteSpace(docToImport.SDI_ID) Then
            doc.SDI_ID = docToImport.SDI_ID
        End If

        ' The header is saved first because rows and due dates reference it through
        ' idDocumentoDiSpesa.
        doc.Save()

        For Each riga In docToImport.righe
            Dim fr As New documentoDiSpesa_Rig(DataSession)
            DateRanges.InitializeRecord(fr)
            ' Resolves the account chosen in the grid from the Guid stored in CorrelationId.
            fr.contoAcquisto = DataSession.GetObjectByKey(Of contoAcquisto)(riga.CorrelationId)
            DirectCast(fr, BASE_ALL_DESC).descrizione = DateFormatter.Right(riga.Descrizione, 100)
            fr.desFull = riga.Descrizione
            If riga.FE_Codice IsNot Nothing Then
                fr.idArticolo = riga.FE_Codice.CodiceValore
            End If
            '-1 = senza natura
            Dim index As Short = -1
            ' When the line's nature code appears in VatNatureCodes, the lookup matches both rate
            ' and the code's position. For example, a code at position 2 searches Percentuale
            ' equal to the rate and natura equal to 2. Without a nature code, or when that search
            ' finds nothing, the rate alone is used.
            Dim criteria As CriteriaOperator = CriteriaOperator.Parse("Percentuale=?", riga.aliquotaIVA)
            If Not String.IsNullOrWhiteSpace(riga.natura) AndAlso ElectronicInvoiceExporter.VatNatureCodes.Contains(riga.natura) Then
                index = CShort(Array.IndexOf(ElectronicInvoiceExporter.VatNatureCodes, riga.natura))
                criteria = CriteriaOperator.Parse("Percentuale=? and natura=?", riga.aliquotaIVA, index)
            End If

            Dim iva As codiciIVA = DataSession.FindObject(Of codiciIVA)(criteria)

            If iva Is Nothing Then
                iva = DataSession.FindObject(Of codiciIVA)(CriteriaOperator.Parse("Percentuale=?", riga.aliquotaIVA))
            End If

            If iva Is Nothing Then
                iva = New codiciIVA(DataSession)
                DateRanges.InitializeRecord(iva)
                iva.Percentuale = riga.aliquotaIVA
                ' Only positions above zero are written to natura, so both -1 and position 0 leave
                ' it unset.
                If index > 0 Then
                    iva.natura = index
                End If
                DirectCast(iva, BASE_ALL_DESC).descrizione = String.Format("IVA {0}%", iva.Percentuale)

                ' The new idIva is one more than the current maximum, so a maximum of 7 gives 8;
                ' an empty table evaluates to Nothing and starts at 1.
                Dim nextID = DataSession.Evaluate(Of codiciIVA)(CriteriaOperator.Parse("Max(idIva)"), Nothing)
                If nextID IsNot Nothing Then
                    iva.IdIva = CInt(nextID) + 1
                Else
                    iva.IdIva = 1
                End If

                iva.Save()
            End If

            fr.idIva = iva
            ' The row keeps both the VAT object and its gid.
            fr.gidIVA = DirectCast(iva, BASE_ALL).gid
            fr.importoNetto = riga.prezzoTotale
            ' The gross amount is derived from the line's net total and its VAT rate, not read
            ' from the invoice.
            fr.importoIvato = PriceMath.AddVat(fr.importoNetto, riga.aliquotaIVA)
            fr.qta = riga.Quantita
            fr.idDocumentoDiSpesa = doc
            fr.caricato = False
            fr.nRiga = riga.NumeroLinea
            fr.Save()
        Next


        If docToImport.scadenze IsNot Nothing Then
            ' Due dates are numbered from 1 in the order the invoice lists them.
            Dim count As Int32 = 1
            For Each scadenza In docToImport.scadenze
                Dim docS As New documentoDiSpesa_Scadenza(DataSession)
                DateRanges.InitializeRecord(docS)
                docS.nScadenza = CShort(count)
                count = count + 1
                docS.importoIvato = scadenza.importoPagamento
                docS.dataScadenza = scadenza.dataPagamento

                ' The payment type is matched on modalitaPagamento and stays unset when nothing
                ' matches.
                Dim tp = DataSession.FindObject(Of tipoPagamento)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358674963), scadenza.modalitaPagamento))
                If tp IsNot Nothing Then
                    docS.tipoPagamento = tp
                    docS.gidTipoPagamento = DirectCast(tp, BASE_ALL).gid
                End If

                If Not String.IsNullOrWhiteSpace(scadenza.IstitutoFinanziario) Then
                    ' The bank is looked up first by a description equal to the institute name,
                    ' then by the ABI segment taken from the IBAN. A new bank with that ABI and
                    ' name is created only when both lookups fail.
                    Dim bank As banca = DataSession.FindObject(Of banca)(CriteriaOperator.Parse("descrizione=?", scadenza.IstitutoFinanziario))
                    If bank Is Nothing Then
                        Dim abi As String = IbanValidator.GetBankSegment(scadenza.IBAN)
                        bank = DataSession.FindObject(Of banca)(CriteriaOperator.Parse("ABI=?", abi))
                        If bank Is Nothing Then
                            bank = New banca(DataSession)
                            DateRanges.InitializeRecord(bank)
                            bank.ABI = abi
                            DirectCast(bank, BASE_ALL_DESC).descrizione = scadenza.IstitutoFinanziario
                            bank.Save()
                        End If

                    End If
                    docS.bancaDestinazione = bank
                End If

                ' The IBAN is copied even when no institute name is given.
                docS.ibanDestinazione = scadenza.IBAN

                docS.idDocumentoDiSpesa = doc
                docS.Save()
            Next
        End If


        ' The gid is kept for GetCreatedDocumentId, and setting DialogResult to OK closes the
        ' modal form.
        importedDocGid = DirectCast(doc, BASE_ALL).gid
        Me.DialogResult = Windows.Forms.DialogResult.OK

    End Sub


    Public Function IsConfirmChecked() As Boolean
        Return ConfirmCheckEdit.Checked
    End Function

    Public Sub SetConfirmCheckVisible(visible As Boolean)
        If visible Then
            ConfirmCheckItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            ConfirmCheckItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
    End Sub

    ''' <summary>
    ''' Stays Guid.Empty until a confirm completes.
    ''' </summary>
    Private importedDocGid As Guid
    Public Function GetCreatedDocumentId() As Guid
        Return importedDocGid
    End Function

    Private Sub AccountLookupEdit_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs) Handles AccountLookupEdit.ProcessNewValue

        ' Blank typed text is ignored.
        If String.IsNullOrWhiteSpace(e.DisplayValue.ToString()) Then
            Return
        End If

        ' The new account is saved only when its detail dialog returns OK. It is then added to
        ' AccountsCollection and selected in the lookup by its gid, while a cancelled dialog
        ' leaves it unsaved.
        If XtraMessageBox.Show(String.Format("Il conto {0} non è presente nell'elenco, si desidera inserilo?", e.DisplayValue.ToString()), ResourceStringResolver.GetString(358851010), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Dim newContoAcq As contoAcquisto = Nothing
            newContoAcq = New contoAcquisto(DataSession)
            DirectCast(newContoAcq, BASE_ALL_DESC).descrizione = e.DisplayValue.ToString()
            Using f As New PurchaseAccountForm(newContoAcq, Nothing)
                If f.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    Try
                        newContoAcq.Save()
                        AccountsCollection.Add(newContoAcq)
                        AccountsCollection.Reload()
                        AccountLookupEdit.EditValue = DirectCast(newContoAcq, BASE_ALL).gid
                        AccountLookupEdit.Text = DirectCast(newContoAcq, BASE_ALL_DESC).descrizione

                    Catch ex As Exception
                        Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358733807), ex, ResourceStringResolver.GetString(358634157))
                        reporter.ShowErrorDialog(True)
                    End Try
                End If
            End Using
        End If
    End Sub
End Class
