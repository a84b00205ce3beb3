' Validates and saves customer data in this form and lets the user add lookup records, branches,
' notes, SMS messages, a privacy printout and loyalty points. The lookup-creation handlers for
' country, payment and bank, and the branch handlers, each work in their own UnitOfWork. After
' committing, they load the new or changed record again by gid through the form's session or the
' branch collection's session, so editors and Customer only reference objects from that session.
' IsLoaded is the change flag read by HasChanges. Affiliations queues loyalty movements entered
' before the customer has a gid.
Imports System.ComponentModel
Imports System.IO
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Xpo.DB
Imports DevExpress.Xpo.DB.Exceptions
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraReports.UI
Imports CALTEVEX.COM
Imports System.Math

Partial Public NotInheritable Class CustomerForm
    Inherits ToolbarForm

    ''' <summary>
    ''' Runs the checks in a fixed order and stops at the first failure: it shows a message, often
    ''' moves focus, and returns False. Besides validating, it also writes a default recipient code
    ''' into Customer when none was entered.
    ''' </summary>
    Private Function ValidateCustomer() As Boolean

        ' The provider's rules run before any database lookup, so incomplete fiscal fields stop
        ' validation without querying.
        If Not GetValidationProvider.Validate() Then
            XtraMessageBox.Show("Inserimento dati fiscali non completato.", ResourceStringResolver.GetString(358825410), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            GetValidationProvider.GetInvalidControls()
            Return False
        End If

        'verifica tessera codice
        If Not String.IsNullOrWhiteSpace(Customer.tessera) Then
            Using s As New Session
                ' Searches for a customer holding the same card code. A match is a conflict only
                ' when its gid differs from the current customer, so re-saving a customer with its
                ' own card passes.
                Dim t = GetSession().FindObject(Of dati.cliente)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358751563), Customer.tessera))
                If t IsNot Nothing AndAlso t.gid <> Customer.gid Then
                    XtraMessageBox.Show(String.Format("Codice tessera già associato al cliente {0}. {1}Impossibile continuare.", t.descrizione, ResourceStringResolver.GetString(358635765)), ResourceStringResolver.GetString(358831668), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
            End Using
        End If

        'EditValue =  null when lookupedit text value is empty
        If OwnerLookUp.EditValue Is Nothing Then
            ' A missing country blocks saving outright, with an error icon rather than the yes/no
            ' choice offered for a duplicate VAT number.
            XtraMessageBox.Show("Compilare correttamente il campo nazione.", ResourceStringResolver.GetString(358825410), MessageBoxButtons.OK, MessageBoxIcon.Error)
            OwnerLookUp.Focus()
            Return False
        End If

        'Check if there is already a customer with the same pIva
        If Customer.gid = Guid.Empty AndAlso Not String.IsNullOrWhiteSpace(Customer.PIVA) Then
            ' Only new customers (empty gid) are checked, so editing an existing customer never
            ' prompts. The message names the first match found, and answering Yes lets the save go
            ' ahead despite the duplicate.
            Dim customers As New XPCollection(Of dati.cliente)(GetSession(), CriteriaOperator.Parse(ResourceStringResolver.GetString(358831735), Customer.PIVA))
            If customers.Count > 0 Then
                If XtraMessageBox.Show(String.Format("Esiste già un cliente con la stessa P.IVA ({0}) associato al cliente (id={1}) : {2}. Continuare?", Customer.PIVA, customers(0).idCliente, customers(0).RagioneSociale, ResourceStringResolver.GetString(358635765)), ResourceStringResolver.GetString(358831499), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Return False
            End If
        End If

        ' The tax-code validator is called directly with a fresh CancelEventArgs. Its result is
        ' read back from the editor's ErrorText, not from the Cancel flag.
        ValidateTaxCode(ValidatedNameEdit, New System.ComponentModel.CancelEventArgs)
        If Not String.IsNullOrEmpty(ValidatedNameEdit.ErrorText) Then Return False

        ' A blank recipient code becomes seven zeros, which is accepted as is. Any other value
        ' must be 6 or 7 characters: "ABC123" (6) passes, while "ABC12" (5) fails, switches to the
        ' first tab and focuses the editor.
        If String.IsNullOrWhiteSpace(Customer.codiceDestinatario) Then
            Customer.codiceDestinatario = "0000000"
        ElseIf Customer.codiceDestinatario <> "0000000" Then
            Dim cd = Customer.codiceDestinatario.Length
            If cd <> 6 AndAlso cd <> 7 Then
                XtraMessageBox.Show("Il codice destinatario fatturazione elettronica deve essere di 6 o 7 caratteri.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                TabsGroup.SelectedTabPageIndex = 0
                GetRecipientCodeEdit.Focus()
                Return False
            End If
        End If

        ' The error text is cleared first so a message from an earlier failed attempt does not
        ' remain after the date is corrected.
        GetLastPurchaseDateEdit.ErrorText = String.Empty
        ' DBNull means no date was entered and skips the check. Otherwise the date must not be
        ' after today.
        If GetLastPurchaseDateEdit.EditValue IsNot DBNull.Value AndAlso Not DateFormatter.IsNotAfterToday(CDate(GetLastPurchaseDateEdit.EditValue)) Then
            GetLastPurchaseDateEdit.Focus()
            GetLastPurchaseDateEdit.ErrorText = "La data deve essere antecedente o coincidente con la data di sistema"
            XtraMessageBox.Show("Data ultimo acquisto errata.", ResourceStringResolver.GetString(358825410), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If

        Return True

    End Function

    ''' <summary>
    ''' Handles a value typed into the country lookup that matches no existing record, and offers to
    ''' create it. Blank text clears the selection instead.
    ''' </summary>
    Private Sub CreateCountry(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)

        If String.IsNullOrWhiteSpace(e.DisplayValue.ToString()) Then
            OwnerLookUp.EditValue = Nothing
            Return
        End If

        If XtraMessageBox.Show(String.Format("La nazione '{0}' non è presente nell'archivio delle nazioni. Vuoi inserirla?", e.DisplayValue), "Inserimento nazione", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then Return

        ' The new country gets its own UnitOfWork and is prefilled with the typed text. Nothing is
        ' saved unless the edit dialog returns OK.
        Using s As New UnitOfWork
            Dim obje As New dati.nazione(s) With {.descrizione = e.DisplayValue.ToString()}
            Using fm As New NationEditForm(obje, Nothing)
                If fm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    Try

                        'Se sto inserendo la nazione di default allora, prima di salvare, devo togliere il default dalle altre nazioni
                        If obje.isDefault Then
                            ' Clearing isDefault on every row of tblNazione before saving means
                            ' the new default country is the only row left flagged.
                            s.ExecuteNonQuery("UPDATE tblNazione SET isDefault = 0;")
                            obje.isDefault = True
                            obje.Save()
                        Else
                            obje.Save()

                        End If

                        ' After commit the record is loaded again by gid from DataSession, so the
                        ' lookup and Customer.idNazione hold an object from the form's session. If
                        ' it is not found, the handler exits without touching the editor.
                        s.CommitChanges()
                        Dim nazione = DataSession.GetObjectByKey(Of dati.nazione)(obje.gid)
                        If nazione Is Nothing Then Return
                        ' The record is added to and reloaded into OrdersCollection before
                        ' EditValue is set to its gid, so the lookup can resolve the new key.
                        OrdersCollection.Add(nazione)
                        OrdersCollection.Reload()
                        OwnerLookUp.Text = obje.descrizione
                        OwnerLookUp.EditValue = obje.gid
                        Customer.idNazione = nazione

                        'Close the popup editor
                        OwnerLookUp.ClosePopup()
                        ' Setting DisplayValue and Handled tells the editor the typed value was
                        ' processed and now exists in its list.
                        e.DisplayValue = obje.descrizione
                        e.Handled = True

                        ' Marks the form as changed, since HasChanges returns this flag.
                        IsLoaded = True

                    Catch ex As Exception
                        ' A failure while saving or refreshing shows the error dialog. The
                        ' UnitOfWork is then disposed by Using without another commit.
                        Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358733807), ex, ResourceStringResolver.GetString(358634157))
                        reporter.ShowErrorDialog(False)
                    End Try
                End If

            End Using
        End Using

    End Sub

    ''' <summary>
    ''' Same flow as the country handler for the preferred-payment lookup. There is no default-flag
    ''' step; the record goes into InvoicesCollection and Customer.idPagamento.
    ''' </summary>
    Private Sub CreatePayment(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)

        If String.IsNullOrWhiteSpace(e.DisplayValue.ToString()) Then
            beClientePagPreferito.EditValue = Nothing
            Return
        End If

        If XtraMessageBox.Show(String.Format("Il pagamento '{0}' non è presente nell'archivio dei pagamenti. Vuoi inserirlo?", e.DisplayValue), "Inserimento pagamento", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then Return

        Using s As New UnitOfWork
            Dim obje As New dati.pagamento(s) With {.descrizione = e.DisplayValue.ToString()}
            Using fm As New PaymentEditForm(obje, Nothing)
                If fm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    Try


                        obje.Save()

                        s.CommitChanges()
                        ' Loaded again through DataSession so Customer.idPagamento points at an
                        ' object in the form's session.
                        Dim pag = DataSession.GetObjectByKey(Of dati.pagamento)(obje.gid)
                        If pag Is Nothing Then Return
                        InvoicesCollection.Add(pag)
                        InvoicesCollection.Reload()
                        beClientePagPreferito.Text = obje.descrizione
                        beClientePagPreferito.EditValue = obje.gid
                        Customer.idPagamento = pag

                        'Close the popup editor
                        beClientePagPreferito.ClosePopup()

                        IsLoaded = True

                    Catch ex As Exception
                        Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358733807), ex, ResourceStringResolver.GetString(358634157))
                        reporter.ShowErrorDialog(False)
                    End Try
                End If

            End Using
        End Using

    End Sub

    ''' <summary>
    ''' Same flow for the bank lookup. The saved bank is added to PaymentsCollection, selected in
    ''' TypeLookUp and assigned to Customer.idBanca.
    ''' </summary>
    Private Sub CreateBank(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)

        If String.IsNullOrWhiteSpace(e.DisplayValue.ToString()) Then
            TypeLookUp.EditValue = Nothing
            Return
        End If

        If XtraMessageBox.Show(String.Format("La banca '{0}' non è presente nell'archivio delle banche. Vuoi inserirla?", e.DisplayValue), "Inserimento banca", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then Return

        Using s As New UnitOfWork
            Dim obje As New dati.banca(s) With {.descrizione = e.DisplayValue.ToString()}
            Using fm As New BankEditForm2(obje, Nothing)
                If fm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    Try


                        obje.Save()

                        s.CommitChanges()
                        Dim banca = DataSession.GetObjectByKey(Of dati.banca)(obje.gid)
                        If banca Is Nothing Then Return
                        PaymentsCollection.Add(banca)
                        PaymentsCollection.Reload()
                        TypeLookUp.Text = obje.descrizione
                        TypeLookUp.EditValue = obje.gid
                        Customer.idBanca = banca

                        'Close the popup editor
                        TypeLookUp.ClosePopup()
                        ' Handled tells the lookup the new value was processed.
                        e.Handled = True

                        IsLoaded = True

                    Catch ex As Exception
                        Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358733807), ex, ResourceStringResolver.GetString(358634157))
                        reporter.ShowErrorDialog(False)
                    End Try
                End If

            End Using
        End Using

    End Sub

    ''' <summary>
    ''' True once a lookup-creation handler has inserted and selected a new record.
    ''' </summary>
    Public Function HasChanges() As Boolean
        Return IsLoaded
    End Function

    ''' <summary>
    ''' Returns the form's own list, not a copy, so callers see and can change the queue of
    ''' movements added while the customer had no gid.
    ''' </summary>
    Friend Function GetPendingMovements() As List(Of SessionTicket)
        Return Affiliations
    End Function

    Private Sub OnTabChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraLayout.LayoutTabPageChangedEventArgs)
        ' Branches are bound only when tab index 1 is selected: the collection is pointed at
        ' Customer's session, filtered on this customer, enabled and reloaded. Each time the tab
        ' is opened, the branches are queried again.
        If TabsGroup.SelectedTabPageIndex = 1 Then
            xpcSedi.Session = Customer.Session
            xpcSedi.Criteria = CriteriaOperator.Parse("idCliente=?", Customer)
            xpcSedi.LoadingEnabled = True
            xpcSedi.Reload()
        ElseIf TabsGroup.SelectedTabPage.Name = GetAffiliationsGroup.Name Then
        End If
    End Sub

    Private Sub AddBranch(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Using uow As New UnitOfWork
            Dim oggetto As New dati.clienteSede(uow)
            oggetto.gid = Guid.Empty
            ' The owning customer is loaded into the same UnitOfWork because XPO objects that
            ' reference each other must belong to one session.
            Dim c = uow.GetObjectByKey(Of dati.cliente)(Customer.gid)
            oggetto.idCliente = c
            Using fm As New SiteEditForm(oggetto)
                If fm.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                    Try
                        uow.CommitChanges()
                    Catch e1 As ConstraintViolationException
                        XtraMessageBox.Show("Impossibile salvare i dati inseriti. Verificare l'univocità della chiave primaria", "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Return
                    End Try

                    ' The committed branch is loaded into xpcSedi's own session and added, so the
                    ' grid shows it without a full reload. If it is not found, nothing is added.
                    Dim oggetto2 = xpcSedi.Session.GetObjectByKey(Of dati.clienteSede)(oggetto.gid)
                    If oggetto2 IsNot Nothing Then
                        xpcSedi.Add(oggetto2)
                    End If
                End If
            End Using
        End Using


    End Sub

    Private Sub EditBranch(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Using uow As New UnitOfWork
            ' The focused row is used only for its gid. Editing happens on a copy in a fresh
            ' UnitOfWork, so cancelling the dialog discards changes when the UnitOfWork is
            ' disposed.
            Dim obje = ViewHelpers.GetFocusedRow(Of dati.clienteSede)(ItemsGridView)
            Dim oggetto = uow.GetObjectByKey(Of dati.clienteSede)(obje.gid)
            Using fm As New SiteEditForm(oggetto)
                If fm.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                    uow.CommitChanges()
                    ' The reload picks up the committed edits, since the grid's object was never
                    ' edited directly.
                    xpcSedi.Reload()
                End If
            End Using
        End Using
    End Sub

    Private Sub DeleteBranch(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim obje = ViewHelpers.GetFocusedRow(Of dati.clienteSede)(ItemsGridView)
        Using uow As New UnitOfWork
            ' Checks that the branch still exists in the database before asking for confirmation.
            Dim oggetto = uow.GetObjectByKey(Of dati.clienteSede)(obje.gid)
            If oggetto Is Nothing Then
                XtraMessageBox.Show("Sede selezionata non più presente nel database.", "Sede non presente", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If
            If MessageBox.Show(String.Format("Sei sicuro di voler eliminare la sede '{0}' ?", oggetto.descrizione), "Rimuovi sede", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                Try
                    ' Deletion is committed inside the Try. Any exception is reported as the
                    ' branch being referenced elsewhere.
                    oggetto.Delete()
                    uow.CommitChanges()
                    ' The collection holds objects from its own session; removal plus reload drops
                    ' the deleted row from the grid.
                    xpcSedi.Remove(oggetto)
                    xpcSedi.Reload()
                Catch
                    MessageBox.Show("Sede selezionata utilizzata in altra parte del database. Impossibile eliminare.", "Sede usata in altra parte del database.", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try

            End If
        End Using
    End Sub

    Private Sub SendSms(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If String.IsNullOrWhiteSpace(Customer.mobile) Then
            XtraMessageBox.Show("Campo cellulare non compilato.", "Numero di telefono non impostato", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If
        ' Separators are stripped and a leading "00" is removed. For example, "0039-333/123.456"
        ' becomes "0039333123456" and then "39333123456".
        Dim numeroCellulare = Customer.mobile.Replace("-", String.Empty).Replace(".", String.Empty).Replace("/", String.Empty).Replace("(", String.Empty).Replace(")", String.Empty)
        If numeroCellulare.StartsWith("00") Then
            numeroCellulare = Mid(numeroCellulare, 3)
        End If
        Dim p As New SmsMessage()
        ' The recipient name is descrizione2 when it is not blank, otherwise descrizione.
        p.SetRecipientName(CStr(IIf(String.IsNullOrWhiteSpace(Customer.descrizione2), Customer.descrizione, Customer.descrizione2)))
        p.SetMobileNumber(numeroCellulare)
        Using f As New NotificationForm(False, False)
            f.SetMessage(p)
            f.ShowDialog(Me)
        End Using

    End Sub

    Private Sub OpenCustomerNotes(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The notes dialog receives Customer itself, so the customer must already be saved
        ' (non-empty gid).
        If Customer.gid = Guid.Empty Then
            XtraMessageBox.Show("Salvare prima il cliente e dopo aggiungere i dati bancari.", "Nessun cliente in corso", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If
        Using fm As New CustomerNotesForm(Customer)
            fm.ShowDialog(Me)
        End Using


    End Sub

    Private Sub PrintPrivacyReport(sender As Object, e As EventArgs)
        If Customer.gid = Guid.Empty Then
            XtraMessageBox.Show("Salvare prima il cliente e poi procedere con stampa informativa/privacy.", "Nessun cliente in corso", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If


        ' The logo is obtained before the report is built and disposed at the end, after both
        ' Using blocks have closed.
        Dim logo = ReportCompanyData.GetLogo()
        Using r As New CaltevexCom.rptInformativaPrivacy
            Dim l As New List(Of dati.cliente)
            l.Add(Customer)
            ' Company name and address come from the current company. Without one, the user is
            ' told and both parameters print as "-".
            If Startup.GetCurrentCompany() IsNot Nothing Then
                r.Parameters("pAziRagSoc").Value = Startup.GetCurrentCompany().descrizione
                r.Parameters("pAziIndirizzo").Value = String.Format("{0}, {1} {2} {3}", Startup.GetCurrentCompany().via, Startup.GetCurrentCompany().cap, Startup.GetCurrentCompany().city, Startup.GetCurrentCompany().prov)
            Else

                XtraMessageBox.Show("Seleziona prima la filiale dalla quale stai lavorando.", "Nessuna azienda specificata", MessageBoxButtons.OK, MessageBoxIcon.Information)
                r.Parameters("pAziRagSoc").Value = "-"
                r.Parameters("pAziIndirizzo").Value = "-"
            End If

            ' A custom layout replaces the built-in one only when CanEdit is False and the
            ' resolved layout file exists.
            If Not CanEdit AndAlso File.Exists(ReportDataBuilder.ResolveText(ResourceStringResolver.GetString(358649354), AppPaths.DocumentKind.INFORMATIVA)) Then
                'Personalizzo il layout se presente
                r.LoadLayout(ReportDataBuilder.ResolveText(ResourceStringResolver.GetString(358649354), AppPaths.DocumentKind.INFORMATIVA))
            End If


            ' The report's data source is a one-item list holding the current customer.
            r.DataSource = l
            Try
                ' Logo assignment is wrapped so a failure does not stop printing. In debug mode,
                ' execution halts at Stop for inspection.
                If logo IsNot Nothing AndAlso r.picAziLogo IsNot Nothing Then
                    r.picAziLogo.Image = logo
                    r.picAziLogo.Sizing = DevExpress.XtraPrinting.ImageSizeMode.ZoomImage
                    r.picAziLogo.Visible = True

                End If
            Catch ex As Exception
                If AppPaths.IsDebugMode() Then Stop
            End Try

            Using pt As New ReportPrintTool(r)
                ' The main form's wait form is shown before the modal preview. PreviewHandler
                ' closes it when the preview's Shown event fires, so it covers the load time.
                Startup.GetMainForm().ShowWaitForm()

                Dim xx As New CustomerForm.PreviewHandler
                xx._target = Startup.GetMainForm()
                AddHandler pt.PreviewRibbonForm.Shown, AddressOf xx.OnSubmit
                pt.ShowRibbonPreviewDialog()

            End Using

        End Using

        If logo IsNot Nothing Then logo.Dispose()

    End Sub

    Friend Sub SelectFromPicker()

        Using f As New CustomerPickerForm2
            ' The picker is owned by the parent form. Only OK replaces the referrer, with the
            ' selected gid.
            If f.ShowDialog(Me.ParentForm) = System.Windows.Forms.DialogResult.OK Then
                GetReferrerLookUp.EditValue = f.GetSelectedGuid()
            End If
        End Using

    End Sub

    Private Sub OnKeyDownHandleF8(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' F8 opens the referrer picker.
        If e.KeyCode = Keys.F8 Then
            Me.SelectFromPicker()
        End If
    End Sub
#Region "Sezione fidelity"

    ''' <summary>
    ''' Reperisce i dati della fidelità per mostrarli alla pagina
    ''' </summary>
    Private Function RecalculatePoints() As Object

        ' Positive entries add to totAcc and negative ones to totDare. For +10, +5 and -3 this
        ' gives totAcc 15 and totDare -3, so the label reads "A: 15", "3", "Totale: 12".
        Dim totAcc As Integer = 0
        Dim totDare As Integer = 0
        For Each ft As CALTEVEX.COM.dati.fidelityPunto In GetLoyaltyPointsCollection
            If ft.punti < 0 Then
                totDare = totDare + ft.punti
            Else
                totAcc = totAcc + ft.punti
            End If
        Next

        ' Shows accrued points, the magnitude of points used, and the net balance.
        GetPointsSummaryLabel.Text = String.Format("A: {0}" & vbNewLine & "{1}" & vbNewLine & "Totale: {2}", totAcc, Abs(totDare), totAcc + totDare)

        Return Nothing

    End Function

    Private Sub AddLoyaltyPoints(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim oggetto As CALTEVEX.COM.dati.fidelityPunto
        Using fm As New LoyaltyPointsForm

            fm.SetCustomerName(Customer.RagioneSociale)
            'Show dialog e aggiungi al documento
            If fm.ShowDialog() = Windows.Forms.DialogResult.OK Then

                ' A customer without a gid cannot be referenced yet, so the movement is queued in
                ' Affiliations with its points, date and kind id. GetPendingMovements exposes that
                ' queue.
                If Customer.gid = Guid.Empty Then

                    Dim movi As New SessionTicket(fm.GetPoints(), fm.GetDate(), fm.GetMovementKindId())
                    Affiliations.Add(movi)
                    XtraMessageBox.Show("Check-point aggiunti temporaneamente al cliente. Verranno salvati quanto verra salvato il documento.", "Check-point provvisorio", MessageBoxButtons.OK, MessageBoxIcon.Information)

                Else
                    'Aggiungi punti fedeltà
                    Using s As New DevExpress.Xpo.Session
                        oggetto = New dati.fidelityPunto(s)

                        oggetto.gid = Guid.NewGuid
                        oggetto.punti = fm.GetPoints()
                        ' The customer is loaded into this session so the new record's reference
                        ' stays within one session.
                        oggetto.cliente = s.GetObjectByKey(Of dati.cliente)(Customer.gid)
                        oggetto.docTes = Nothing
                        oggetto.dataCreazione = fm.GetDate()
                        oggetto.dataUltimaModifica = DateTime.Now

                        Dim tm As dati.fidelityTipiMovimento = Nothing
                        ' Errors while loading the movement kind are swallowed, and the record is
                        ' then saved with no kind.
                        Try
                            tm = s.GetObjectByKey(Of dati.fidelityTipiMovimento)(fm.GetMovementKindId())
                        Catch
                        End Try
                        oggetto.tipoMovimento = tm
                        oggetto.siglaPV = ReportCompanyData.GetSiglaPv()


                        oggetto.Save()

                        ' The saved record is found again through DataSession, added to the
                        ' loyalty collection, reloaded, and the summary label is recalculated.
                        Dim z = DataSession.FindObject(Of dati.fidelityPunto)(CriteriaOperator.Parse("gid=?", oggetto.gid))
                        GetLoyaltyPointsCollection.Add(z)
                        GetLoyaltyPointsCollection.Reload()

                        RecalculatePoints()

                    End Using

                End If

            End If
        End Using
    End Sub
#End Region


    ''' <summary>
    ''' Attached to the print preview's Shown event: when the preview is up, the target's wait form is
    ''' closed.
    ''' </summary>
    Friend NotInheritable Class PreviewHandler
        ''' <summary>
        ''' Set by PrintPrivacyReport to the main form that showed the wait form. If left Nothing,
        ''' OnSubmit does nothing.
        ''' </summary>
        Friend _target As MainForm2

        Friend Sub OnSubmit(ByVal sender As Object, ByVal e As EventArgs)
            If _target IsNot Nothing Then _target.CloseWaitForm()
        End Sub
    End Class
End Class
