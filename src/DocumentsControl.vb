' Lists saved documents for a date range, optionally narrowed to one customer, and offers actions
' on them: delete, reissue, print, save to file, mail, and merging several documents of one
' customer into a new invoice. The date editors and the customer lookup lc_pag feed getCriteria.
' ribind applies that criteria to xpcDocumenti, and reloadListaClienti uses the same criteria to
' rebuild the lookup from the customers found in those documents. The merge copies rows into a
' private in-memory session that makeStartDocSession opens and distroyStartDocSession closes
' around one merge. Deletion and reissue work through separate sessions of their own.
Imports System.IO
Imports CALTEVEX.COM.dati
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Data.Filtering

Public NotInheritable Class DocumentsControl
    Implements IActivatable

    ''' <summary>
    ''' In-memory data layer and session for the merge. They are set only between
    ''' makeStartDocSession and distroyStartDocSession, and are Nothing otherwise.
    ''' </summary>
    Dim ss_local_dataLayer As IDataLayer = Nothing
    Dim ss_local_session As Session = Nothing

    ''' <summary>
    ''' Result of the license query made in the constructor. It stays nessuno when that query
    ''' throws.
    ''' </summary>
    Private permessoCreaModificaDocumenti As LicenseStatus = LicenseStatus.nessuno
    ''' <summary>
    ''' Starts True and becomes False only when the license state is allowed and the clock check
    ''' does not report expiry.
    ''' </summary>
    Private soloLetturaMode As Boolean = True
    ''' <summary>
    ''' Non-loading collection that backs the customer lookup. It is disposed and rebuilt on every
    ''' reloadListaClienti, so no reference to it should be kept elsewhere.
    ''' </summary>
    Private lstClienti As XPCollection(Of cliente) = Nothing

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        '
        ' Calcolo del livello di pemessi
        Try
            ' Any exception from the license query is treated like having no permission, which
            ' leaves read-only mode on.
            permessoCreaModificaDocumenti = LicenseService.eao(20UI, 14UI, True, False)
        Catch
            permessoCreaModificaDocumenti = LicenseStatus.nessuno
        End Try

        If AppPaths.IsStateAllowed(permessoCreaModificaDocumenti) Then
            If Not AppPaths.IsClockExpired() Then
                soloLetturaMode = False
            Else
                soloLetturaMode = True
            End If
        End If
    End Sub

    Private Sub form_load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '
        ' Imposto le date a questo mese
        DateEditInizio.EditValue = New Date(Today.Year, Today.Month, 1)

        ' The default range runs from the first of the current month to today, e.g. on 15 March it
        ' is 1 March to 15 March.
        DateEditFine.EditValue = Today

        ' The criteria must be set before the first Load, so that the grid's first read is already
        ' limited to the date range.
        ribind()

        '
        ' Carico la pagina con i documenti
        xpcDocumenti.Load()

        '
        ' Carico la lista cliente
        reloadListaClienti()

        ' Binds the lookup again after the rebuild above; reloadListaClienti also sets the same
        ' binding in its Finally.
        lc_pag.Properties.DataSource = lstClienti
    End Sub

    ''' <summary>
    ''' Keeps the grid filter and the lookup contents in step. Callers still need to Reload
    ''' xpcDocumenti themselves to refetch the rows.
    ''' </summary>
    Private Sub ribind()
        xpcDocumenti.Criteria = getCriteria()

        '
        ' Carico le risorse disponibili per i clienti
        reloadListaClienti()
    End Sub

    ''' <summary>
    ''' Parse fills the positional parameters in order: start date, end of the end date, and the
    ''' customer key when one is chosen. Two different criteria strings cover the cases with and
    ''' without a customer.
    ''' </summary>
    Private Function getCriteria() As CriteriaOperator
        If lc_pag.EditValue IsNot Nothing Then
            Return CriteriaOperator.Parse(ResourceStringResolver.GetString(359001490), DateEditInizio.EditValue, DateFormatter.GetEndOfDay(CDate(DateEditFine.EditValue)), lc_pag.EditValue)
        End If

        ' Without a customer, every customer's documents in the range match. This is the path used
        ' when the lookup is cleared.
        Return CriteriaOperator.Parse(ResourceStringResolver.GetString(359001560), DateEditInizio.EditValue, DateFormatter.GetEndOfDay(CDate(DateEditFine.EditValue)))
    End Function

    ''' <summary>
    ''' Because getCriteria includes the selected customer, the lookup rebuilt while a customer is
    ''' selected holds only that customer. Clearing the selection brings back the full list for the
    ''' range.
    ''' </summary>
    Private Sub reloadListaClienti()
        '
        ' Carico le risorse disponibili per i clienti
        Dim listaClientiGid As New List(Of Guid)

        If lstClienti IsNot Nothing Then
            lstClienti.Dispose()
            lstClienti = Nothing
        End If

        ' The False argument turns off loading, so the collection holds only the customer copies
        ' added below and never queries the store.
        lstClienti = New XPCollection(Of cliente)(session_starting_doc_start, False)
        Try

            Using docCollection As New XPCollection(Of savedDocTes)(session_starting_doc_start, getCriteria())
                For Each mydoc As savedDocTes In docCollection
                    ' Customers with idCliente below 99, and documents without a customer, never
                    ' appear in the lookup.
                    If mydoc.idCliente IsNot Nothing AndAlso mydoc.idCliente.idCliente >= 99 Then
                        ' Deduplicates by gid, so a customer with ten documents in range still
                        ' appears once.
                        If listaClientiGid.Contains(mydoc.idCliente.gid) Then
                            Continue For
                        Else
                            ' Builds a separate object holding only the fields the lookup needs,
                            ' instead of adding the document's own customer object.
                            Dim cliente_tmp As New cliente(session_starting_doc_start)
                            cliente_tmp.gid = mydoc.idCliente.gid
                            cliente_tmp.descrizione = mydoc.idCliente.descrizione
                            cliente_tmp.descrizione2 = mydoc.idCliente.descrizione2
                            cliente_tmp.idCliente = mydoc.idCliente.idCliente
                            cliente_tmp.idPagamento = mydoc.idCliente.idPagamento
                            cliente_tmp.PIVA = mydoc.idCliente.PIVA

                            lstClienti.Add(cliente_tmp)

                            listaClientiGid.Add(mydoc.idCliente.gid)
                        End If
                    End If
                Next
            End Using

        Catch ex As Exception
            ' On any failure the list may be only partly filled; it is bound in Finally either way and
            ' the error is reported. In debug mode the debugger stops here.
            If AppPaths.IsDebugMode() Then
                Debugger.Break()
            End If
            Dim reporter As New ErrorReporter(ex.Message, ex, ResourceStringResolver.GetString(358634157))
            reporter.ShowErrorDialog(True)
        Finally
            lc_pag.Properties.DataSource = lstClienti
        End Try

    End Sub

    ''' <summary>
    ''' The schema for the types in the tmpDoc assembly is created on a throwaway session. The
    ''' working session then opens on the same data layer, so it sees that schema and the in-memory
    ''' store outlives the first session.
    ''' </summary>
    Private Sub makeStartDocSession()
        '
        ' Creo il dataStorage della sessione di docStart
        ss_local_dataLayer = New SimpleDataLayer(New InMemoryDataStore())
        Using sdoc_session As New Session(ss_local_dataLayer)
            sdoc_session.UpdateSchema(GetType(CaltevexCom.tmp.tmpDoc).Assembly)
            sdoc_session.CreateObjectTypeRecords()

            '
            ' Apro la sessione
            If ss_local_session IsNot Nothing Then
                ss_local_session.Dispose()
                ss_local_session = Nothing
            End If

            ss_local_session = New Session(ss_local_dataLayer)
            ss_local_session.Connect()
        End Using
    End Sub

    ''' <summary>
    ''' Disposes the session before the data layer it runs on. The fields must be set beforehand,
    ''' which the merge ensures by calling makeStartDocSession first.
    ''' </summary>
    Private Sub distroyStartDocSession()
        ' Disconnetto la sessione dal DB e la distruggo
        ss_local_session.Disconnect()
        ss_local_session.Dispose()
        ss_local_session = Nothing

        ss_local_dataLayer.Dispose()
        ss_local_dataLayer = Nothing
    End Sub

    ''' <summary>
    ''' Dropping the identity map makes the reloads below read fresh objects instead of cached ones,
    ''' so edits made in other views show up.
    ''' </summary>
    Public Sub onActivate() Implements IActivatable.onActivate
        '
        ' se è attiva carico il datastorage di base
        session_starting_doc_start.DropIdentityMap()

        ribind()
        xpcDocumenti.Reload()

        xpcClienti.Reload()
        xpcPagamenti.Reload()

        '
        ' Aggiorno la lista dei clienti
        reloadListaClienti()
    End Sub

    ''' <summary>
    ''' Only the right-hand button clears the value. Clearing it raises EditValueChanged, which
    ''' removes the customer filter.
    ''' </summary>
    Private Sub clearFilterCliente(ByVal sender As System.Object, ByVal e As ButtonPressedEventArgs) Handles lc_pag.ButtonClick
        If e.Button.Kind = ButtonPredefines.Right Then
            lc_pag.EditValue = Nothing
        End If
    End Sub

    Private Sub lc_pag_EditValueChanged(sender As Object, e As EventArgs) Handles lc_pag.EditValueChanged

        ribind()
        xpcDocumenti.Reload()
    End Sub


#Region "Aggregazione fatture e ddt"
    ''' <summary>
    ''' The merge needs a selected customer and at least one selected row. Rows are checked a second
    ''' time against that customer inside the loop.
    ''' </summary>
    Private Sub btn_doc_ins_click(sender As System.Object, e As System.EventArgs) Handles btn_aggrega.Click

        '=========================
        ' Controllo selezione cliente
        ' ========================
        If lc_pag.EditValue Is Nothing Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(359001374), ResourceStringResolver.GetString(358738167), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Return
        End If
        '=====================
        ' Recupero lista id DDT selezionati dalla lista
        '=====================
        Dim sel_nums() As Integer = grid_row.GetSelectedRows

        If sel_nums.Count = 0 Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(359001270), ResourceStringResolver.GetString(359001343), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Return
        End If

        ' The confirmation text depends on the count: one message for a single row, one for 11 or
        ' for counts whose text starts with a resource-given prefix, and a general one otherwise.
        Dim domanda As String = ResourceStringResolver.GetString(359001302)
        If sel_nums.Count = 1 Then
            domanda = ResourceStringResolver.GetString(359001137)
        ElseIf sel_nums.Count = 11 Or sel_nums.Count.ToString.StartsWith(ResourceStringResolver.GetString(358647597)) Then
            domanda = String.Format(ResourceStringResolver.GetString(359001113), sel_nums.Count)
        Else
            domanda = String.Format(ResourceStringResolver.GetString(359001194), sel_nums.Count)
        End If

        If XtraMessageBox.Show(domanda, ResourceStringResolver.GetString(359001343), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
            Return
        End If

        ' Opened just before the Try so that the Finally below closes it on every exit, including
        ' the early Returns for a missing customer or a low customer number.
        makeStartDocSession()

        Try
        ' The lookup's value is the customer's Guid key, as the cast when comparing rows also
        ' shows.
        Dim CurrentCliente As cliente = session_starting_doc_start.GetObjectByKey(Of cliente)(lc_pag.EditValue)
        If CurrentCliente Is Nothing Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358859507), ResourceStringResolver.GetString(358751448), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If

        ' Customers numbered below 100 are refused for merging.
        If CurrentCliente.idCliente < 100 Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358738152), ResourceStringResolver.GetString(358671877), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If

        '====================
        ' Controllo che il documento sia tutto dello stesso cliente
        ' ===================

        Dim disablelist As New List(Of Guid)

        For Each row As Integer In sel_nums
            Dim mydoc As savedDocTes = CType(grid_row.GetRow(row), savedDocTes)
            ' A row of another customer is reported and skipped. It never enters disablelist, so
            ' it is neither linked nor deleted later.
            If mydoc.idCliente.gid <> CType(lc_pag.EditValue, Guid) Then
                XtraMessageBox.Show(ResourceStringResolver.GetString(359001009), ResourceStringResolver.GetString(359000972), MessageBoxButtons.OK, MessageBoxIcon.Error)
                If AppPaths.IsDebugMode() Then Debugger.Break()
                Continue For
            End If

            disablelist.Add(mydoc.gid)

            ' The sort is added and the document reloaded before its rows are copied, so ToTmpDoc
            ' receives them in ascending order of that property.
            mydoc.savedDocRigs.Sorting.Add(New SortProperty(ResourceStringResolver.GetString(358646766), SortingDirection.Ascending))

            mydoc.Reload()
            ' A text row naming each source document's number and date goes in before that
            ' document's rows, so the temporary invoice has a header line per source.
            DocumentBuilder.AddTextRow(String.Format(ResourceStringResolver.GetString(358678008), mydoc.numDoc, mydoc.data), ss_local_session)

            For Each myRow As savedDocRig In mydoc.savedDocRigs
                DocumentBuilder.ToTmpDoc(myRow, ss_local_session, Nothing)
            Next
        Next

        ' A missing feature only shows a notice; the merge goes on.
        If Not LicenseManager.HasFeature2() Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358678099), ResourceStringResolver.GetString(358677910), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End If

        ' Stays 0 unless the loyalty flag is on, in which case it holds the customer's points.
        Dim cQuarta As Integer = 0

        If LoyaltyPoints.GetFlagSetting() Then
            cQuarta = LoyaltyPoints.GetCustomerPoints(CurrentCliente, Nothing)
        End If

        ' The invoice form starts with an empty entry list and reads its rows from the temporary
        ' session filled above.
        Using Doc As New DataEntryForm3(CurrentCliente, ss_local_session, New List(Of DocumentEntry), cQuarta, Guid.Empty, DocumentBuilder.eTipoDocumento.FATTURA, Guid.Empty)

            Doc.SetIsCancelled(False)
            Doc.SetIsDirty(False)

            ' Second pass over the same selection. Only documents accepted in the first pass are
            ' attached as linked delivery notes, by date and number.
            For Each row As Integer In sel_nums
                Dim mydoc As savedDocTes = CType(grid_row.GetRow(row), savedDocTes)
                If mydoc Is Nothing OrElse Not disablelist.Contains(mydoc.gid) Then Continue For

                Dim DDTFatturato As New CaltevexCom.clsDocCollegato
                DDTFatturato.tipoDoc = ElectronicInvoiceExporter.eDOC_COLLEGATI.DeliveryNote
                DDTFatturato.dataDoc = mydoc.dataDoc
                DDTFatturato.numDoc = CStr(mydoc.numDoc)

                Doc.AddLinkedDocument(DDTFatturato)
            Next

            ' The source documents are deleted only when the invoice dialog returns OK; cancelling
            ' leaves them untouched.
            If Doc.ShowDialog(Me.ParentForm) = DialogResult.OK Then
                ' Elimino i documenti aggregati
                Using sss As New Session
                    For Each gd As Guid In disablelist
                        Dim savD As savedDocTes = sss.GetObjectByKey(Of savedDocTes)(gd)

                        If savD Is Nothing Then
                            Dim lf As New ErrorReporter(ResourceStringResolver.GetString(358677770), Nothing, ResourceStringResolver.GetString(358634157))
                            lf.ShowErrorDialog(True)
                            Continue For
                        End If

                        Try
                            savD.Delete()
                        Catch ex As Exception
                            Dim lf As New ErrorReporter(ResourceStringResolver.GetString(358677967) + CStr(savD.numDoc), ex, ResourceStringResolver.GetString(358634157))
                            lf.ShowErrorDialog(True)
                            Continue For
                        End Try
                    Next
                End Using

                ' After deletion, the new document is printed or mailed according to what the
                ' dialog reports, looked up by the gid it returns.
                Select Case Doc.GetCurrentKind()
                    Case DocumentBuilder.DialogAction.Stampa
                        InvoiceController.PrintInvoice(session_starting_doc_start, Doc.GetDocumentGid(), String.Empty, False)

                    Case DocumentBuilder.DialogAction.Email
                        InvoiceController.EmailInvoice(session_starting_doc_start.GetObjectByKey(Of docTes)(Doc.GetDocumentGid()), String.Empty)

                End Select

                ' This raises EditValueChanged, which rebinds and reloads the grid without the
                ' customer filter.
                lc_pag.EditValue = Nothing

                ' Rimuovo il cliente dalla lista
                lstClienti.Remove(CType(lc_pag.GetSelectedDataRow(), cliente))
            End If
        End Using

        Finally
            ' Always closes the temporary session and data layer, even after an exception or an
            ' early Return inside the Try.
            distroyStartDocSession()
        End Try

    End Sub

#End Region

    '
    ' Filtro avanzato sulla griglia
    Private Sub btn_status_Click(sender As System.Object, e As System.EventArgs) Handles btn_status.Click
        ' The dialog starts from the filter now active on the grid, so the user edits it rather
        ' than starting over.
        Using dlg As New FilterDialog
            dlg.SetGridControl(gr_doc)
            dlg.GetFilterControl().FilterCriteria = grid_row.ActiveFilterCriteria

            If dlg.ShowDialog(Startup.GetMainForm()) = DialogResult.OK Then
                ' The license is checked again here, at apply time. A failed query counts as no
                ' permission, and in that case the new filter is not applied.
                Dim permesso As LicenseStatus = LicenseStatus.nessuno
                Try
                    permesso = LicenseService.eao(20UI, 14UI, True, False)
                Catch
                End Try

                If AppPaths.IsStateAllowed(permesso) Then
                    If AppPaths.IsClockExpired() Then
                        MessageBox.Show(ResourceStringResolver.GetString(358732892), ResourceStringResolver.GetString(358722985), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                        Return
                    End If
                Else
                    MessageBox.Show(ResourceStringResolver.GetString(358732673), ResourceStringResolver.GetString(358722985), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                    Return
                End If

                grid_row.ActiveFilterCriteria = dlg.GetFilterControl().FilterCriteria
            End If
        End Using
    End Sub

    ''' <summary>
    ''' BeginUpdate and EndUpdate are paired in Finally, so the grid is not left locked if the
    ''' reload throws.
    ''' </summary>
    Private Sub btn_panel_update_date_Click(sender As System.Object, e As System.EventArgs) Handles btn_reload.Click
        Try
            grid_row.BeginUpdate()

            ribind()
            xpcDocumenti.Reload()

        Finally
            grid_row.EndUpdate()
        End Try
    End Sub

    '
    ' Funzione di cancellazione documento
    Private Sub DelSelectedDoc(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancellaRiemetti.Click
        '
        ' Permessi sui documenti fiscali
        If LabelCatalog.LoadFlag() AndAlso Startup.GetCurrentOperator().GetRole() <> LabelCatalog.UserRole.nessuno AndAlso Not LabelCatalog.CanUseLegacyMode(Startup.GetCurrentOperator().GetPermissions()) Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358760443), ResourceStringResolver.GetString(358760248), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If

        Using ss_tmp_session As New Session

            Dim curr_doc As savedDocTes = ViewHelpers.GetFocusedRow(Of savedDocTes)(grid_row)

            If curr_doc Is Nothing Then
                XtraMessageBox.Show(ResourceStringResolver.GetString(359001057), ResourceStringResolver.GetString(359000885), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return
            End If

            ' The document is read again by gid in its own session, so deletion works on the
            ' stored copy. If it is gone, the deletion stops with a message.
            Dim curr_doc_tes As savedDocTes = ss_tmp_session.GetObjectByKey(Of savedDocTes)(curr_doc.gid)

            If curr_doc_tes Is Nothing Then
                XtraMessageBox.Show(ResourceStringResolver.GetString(359000876), ResourceStringResolver.GetString(358661364), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return
            End If

            Dim domanda As String = String.Format(ResourceStringResolver.GetString(359000951), curr_doc_tes.numDoc, curr_doc_tes.dataCreazione)
            If MessageBox.Show(domanda, ResourceStringResolver.GetString(358661364), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                Dim eliminaOrigine As Boolean = True
                ' The user chooses whether the origin is deleted only when the document has one;
                ' otherwise eliminaOrigine stays True.
                If curr_doc_tes.dtOrigine <> Guid.Empty Then
                    eliminaOrigine = XtraMessageBox.Show(ResourceStringResolver.GetString(358765641), ResourceStringResolver.GetString(359000885), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes
                Else
                    eliminaOrigine = True
                End If

                Try
                    SavedDocumentService.DeleteSavedDocument(curr_doc_tes.gid, ss_tmp_session, eliminaOrigine, ResourceStringResolver.GetString(359000923))
                    ' The grid is reloaded only after a successful delete. A failure is reported
                    ' and the grid is left as it is.
                    xpcDocumenti.Reload()
                Catch ex As Exception
                    Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358661337), ex, ResourceStringResolver.GetString(358634157))
                    reporter.ShowErrorDialog(True)
                End Try
            End If

        End Using
    End Sub

    '
    ' Riemissione del documento selezionato
    Private Sub btn_showdetail_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_showdetail.Click
        ' Same role-based check as for deletion, but using the fast-path permission.
        If LabelCatalog.LoadFlag() AndAlso Startup.GetCurrentOperator().GetRole() <> LabelCatalog.UserRole.nessuno AndAlso Not LabelCatalog.CanUseFastPath(Startup.GetCurrentOperator().GetPermissions()) Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358754033), ResourceStringResolver.GetString(358760248), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If

        Dim curr_doc As savedDocTes = ViewHelpers.GetFocusedRow(Of savedDocTes)(grid_row)
        If curr_doc Is Nothing Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358753855), ResourceStringResolver.GetString(358758710), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If

        ' Only types listed in UpdatableDocumentTypes can be reissued. Invoiced documents are refused below.
        If Not DocumentBuilder.UpdatableDocumentTypes.Contains(curr_doc.tipoDoc) Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358753792), ResourceStringResolver.GetString(358753878), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Return
        End If

        If curr_doc.fatturato Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(359000761), ResourceStringResolver.GetString(359000778), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If

        ' ShowWaitForm here is paired with CloseWaitForm after both dialogs are disposed.
        Startup.GetMainForm().ShowWaitForm()

        Dim TmpFile As String = String.Empty
        ' The issue dialog owns the data layer and the temporary file path. The rows are copied
        ' into a session on that layer before the dialog is shown.
        Using dlg As New DocumentIssueForm(curr_doc.gid, DocumentBuilder.ParseTypeText(curr_doc.tipoDoc), curr_doc.idCliente.gid)
            Using issueSession As New Session(dlg.GetDataLayer())
                TmpFile = dlg.GetFilePath()

                For Each myRow As savedDocRig In curr_doc.savedDocRigs
                    ' A row that fails to copy is reported and skipped, so the dialog can still
                    ' open with the remaining rows.
                    Try
                        DocumentBuilder.ToTmpDoc(myRow, issueSession, Nothing)
                    Catch ex As Exception
                        Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358745530), ex, ResourceStringResolver.GetString(358753737))
                        reporter.ShowErrorDialog(True)
                    End Try
                Next

                ' On OK the document and both of its child collections are reloaded, so the grid
                ' shows the reissued contents.
                If dlg.ShowDialog(Startup.GetMainForm()) = DialogResult.OK Then
                    session_starting_doc_start.Reload(curr_doc)
                    curr_doc.savedDocRigs.Reload()
                    curr_doc.savedDocDatis.Reload()
                    xpcDocumenti.Reload()
                End If
            End Using
        End Using

        Startup.GetMainForm().CloseWaitForm()

        ' Waits 540 ms and then deletes the file named by the dialog. Any failure of the delete is
        ' ignored.
        Try
            Threading.Thread.Sleep(540)
            File.Delete(TmpFile)
        Catch
        End Try
    End Sub

    Private Sub btn_open_popup(ByVal sender As Object, ByVal e As EventArgs) Handles btn_periodo.Click
        ' Opens the panel whose date range selection is handled by openModificaDocumenti.
        ActionBarControl.ShowBeakForm(False)
    End Sub

    '
    ' Selezione del periodo
    Private Sub openModificaDocumenti(ByVal FromDate As Date, ByVal ToDate As Date) Handles dateRangePanel.DateRangeChanged
        '
        ' Inserisco le date e clicco il bottone di refresh che ricarica il tutto
        ActionBarControl.HideBeakForm()
        DateEditInizio.EditValue = FromDate
        DateEditFine.EditValue = ToDate
        ' Clicking through the reload button reuses its BeginUpdate, rebind and reload sequence.
        btn_reload.PerformClick()
    End Sub

    '
    ' Salvataggio del documento su file
    Private Sub btn_print_doc_to_file(ByVal sender As Object, ByVal e As EventArgs) Handles btn_disable.Click

        Dim curr_doc As savedDocTes = ViewHelpers.GetFocusedRow(Of savedDocTes)(grid_row)

        Using sdf As New SaveFileDialog
            sdf.Filter = ResourceStringResolver.GetString(359000608)
            sdf.DefaultExt = ResourceStringResolver.GetString(359000698)
            sdf.AddExtension = True

            If sdf.ShowDialog(Me.ParentForm) = DialogResult.OK Then
                ' An existing file is overwritten only after the user confirms; answering No ends
                ' the save.
                If File.Exists(sdf.FileName) Then
                    If XtraMessageBox.Show(ResourceStringResolver.GetString(359000672), ResourceStringResolver.GetString(359000487), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Return
                End If

                DocumentXml.SaveDocumentFile(curr_doc, sdf.FileName)

            End If

        End Using

    End Sub

    Private Sub btn_fast_print_event(ByVal sender As Object, ByVal e As EventArgs) Handles btn_print.Click
        Dim curr_doc As savedDocTes = ViewHelpers.GetFocusedRow(Of savedDocTes)(grid_row)

        If curr_doc Is Nothing Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358758710), ResourceStringResolver.GetString(358758677), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If

        SavedDocumentService.PrintSavedDocument(session_starting_doc_start, curr_doc.gid, String.Empty, True)
    End Sub

    ''' <summary>
    ''' This handler mails the focused document, using an empty string as the last argument.
    ''' </summary>
    Private Sub btnClone_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClone.Click
        Dim curr_doc As savedDocTes = ViewHelpers.GetFocusedRow(Of savedDocTes)(grid_row)

        If curr_doc Is Nothing Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358758710), ResourceStringResolver.GetString(358758677), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If

        SavedDocumentService.SendDocumentByEmail(curr_doc, String.Empty)
    End Sub

#Region "Invio Mail"
    Private Sub SendViaEmail(ByVal sender As Object, ByVal e As EventArgs) Handles btnModify.Click
        SendSavedDoc(False)
    End Sub

    Private Sub sendDetailed(ByVal sender As Object, ByVal e As EventArgs) Handles btnEma.Click
        SendSavedDoc(True)
    End Sub

    ''' <summary>
    ''' detail adds a PDF export next to the XML one. Both temporary files are named from the
    ''' document's number and date and placed in the log file folder.
    ''' </summary>
    Private Sub SendSavedDoc(ByVal detail As Boolean)
        If Not LicenseManager.IsLicensed() Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(359000477), ResourceStringResolver.GetString(358722985), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Return
        End If

        Dim curr_doc As savedDocTes = ViewHelpers.GetFocusedRow(Of savedDocTes)(grid_row)
        If curr_doc Is Nothing Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358758710), ResourceStringResolver.GetString(358758677), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If

        Startup.GetMainForm().ShowWaitForm()
        Startup.GetMainForm().SetWaitCaption(ResourceStringResolver.GetString(359000537))

        Dim nomeFile As String = String.Format(ResourceStringResolver.GetString(359000377), curr_doc.numDoc, curr_doc.dataDoc)
        Dim TmpFile As String = Path.Combine(AppPaths.GetLogFilePath(), nomeFile + ResourceStringResolver.GetString(358662941))
        Dim TmpFile_detail As String = Path.Combine(AppPaths.GetLogFilePath(), nomeFile + ResourceStringResolver.GetString(359000326))

        ' A file with the same name left over from an earlier send is removed before the new
        ' export.
        If File.Exists(TmpFile) Then File.Delete(TmpFile)

        '==============================
        ' Creo lista per raccogliere i nomi dei file da inviare
        ' =============================
        Dim lstFiles As New List(Of String)
        lstFiles.Add(TmpFile)

        ' Any failure in export or in the mail dialog ends the send and is reported.
        Try
            '
            ' Salvo il documento
            SavedDocumentService.ExportDocumentToXml(curr_doc, TmpFile)

            '
            ' Se richiesto invia dentro anche il PDF
            If detail Then
                SavedDocumentService.ExportDocumentToPdf(curr_doc, TmpFile_detail, String.Empty)
                lstFiles.Add(TmpFile_detail)
            End If

            '
            ' Definisco l'indirizzo a cui inviare il documento
            Dim indirizzo As String = String.Empty
            ' Falls back to an empty address when the customer or its email is missing. The
            ' compose dialog still gets a one-element list.
            If curr_doc.idCliente IsNot Nothing AndAlso Not String.IsNullOrWhiteSpace(curr_doc.idCliente.email) Then
                indirizzo = curr_doc.idCliente.email
            End If

            Dim to_list As String() = New String() {indirizzo}
            MailDialogHelper2.ShowComposeAndSend(to_list, nomeFile, lstFiles.ToArray())

            ' A failure to delete the XML file is ignored, so the send still counts as done.
            Try
                File.Delete(TmpFile)
            Catch
            End Try
        Catch ex As Exception
            Dim lf As New ErrorReporter(ex.Message, ex, ResourceStringResolver.GetString(358634157))
            lf.ShowErrorDialog(True)
        Finally
            ' The wait form is closed on success and on failure alike, balancing ShowWaitForm
            ' above.
            Startup.GetMainForm().CloseWaitForm()
        End Try

    End Sub

#End Region

    ''' <summary>
    ''' One mail is composed per selected document, each to the address from AdvancedOptions.GetMailRecipient.
    ''' The list is cleared after each send, so every mail carries one PDF.
    ''' </summary>
    Private Sub btn_print_temp(sender As Object, e As EventArgs) Handles btnMail.Click
        popupControl.HidePopup()

        Dim curr_doc As savedDocTes
        Dim row_coll() As Integer = grid_row.GetSelectedRows()

        If row_coll.Count = 0 Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(359000333), ResourceStringResolver.GetString(359000250), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If

        Dim ListOfDocument As New List(Of String)

        For Each DocRow As Integer In row_coll
            ' cerco la riga
            curr_doc = CType(grid_row.GetRow(DocRow), savedDocTes)
            ' A row that cannot be read is reported and shown to the user, then skipped. The
            ' remaining documents are still mailed.
            If curr_doc Is Nothing Then
                Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(359000208), Nothing, ResourceStringResolver.GetString(359000202))
                reporter.SendReport()
                XtraMessageBox.Show(ResourceStringResolver.GetString(359000287), ResourceStringResolver.GetString(359000208), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Continue For
            End If

            Dim TmpFile As String = String.Format(ResourceStringResolver.GetString(359000377), curr_doc.numDoc, curr_doc.dataDoc)
            Dim TmpFolder As String = Path.Combine(AppPaths.GetLogFilePath(), TmpFile + ResourceStringResolver.GetString(359000326))

            ' A stale PDF with the same name is removed before export; the folder is made when missing, as the
            ' other exports to it do.
            If File.Exists(TmpFolder) Then File.Delete(TmpFolder)
            ' Created only after the old PDF check; if the folder already exists this does
            ' nothing.
            Directory.CreateDirectory(AppPaths.GetLogFilePath())
            '
            ' Faccio l'export
            SavedDocumentService.ExportDocumentToPdf(curr_doc, TmpFolder, String.Empty)
            ListOfDocument.Add(TmpFolder)

            MailDialogHelper2.ShowComposeAndSend(New String() {AdvancedOptions.GetMailRecipient()}, TmpFile, ListOfDocument.ToArray())

            ' Elimino tutti i file temporanei
            Try
                ' The first failed delete ends the loop and the error is ignored. The list is
                ' still cleared below, so the next document starts with an empty attachment list.
                For Each dfl As String In ListOfDocument
                    File.Delete(dfl)
                Next
            Catch
            End Try

            ListOfDocument.Clear()
        Next

    End Sub

End Class
