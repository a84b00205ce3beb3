' Runs the commands of a documents grid control: deleting a document along with its dependent
' records and stock effects, issuing or printing the focused document, saving grid layouts and
' filters behind a license check, and computing a custom total. Most handlers start from the
' focused docTes row of the record view and report outcomes through message boxes built from
' resource strings. Deletion writes through the document's own XPO Session and uses a second,
' per-call Session (cnV2) for lot and article lookups, which is disposed in Finally. onActivate
' drops the shared session's identity map before reloading the collections. Layout and filter
' saves follow the same order: LicenseService.CheckAccess, then IsStateAllowed, then
' IsClockExpired, and only then the write.
Imports CALTEVEX.COM.dati
Imports DevExpress.Xpo
Imports DevExpress.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraLayout

Partial Public NotInheritable Class DocumentsUserControl
    Inherits XtraUserControl
    Implements IActivatable

    ''' <summary>
    ''' Work runs in a fixed order: permission gate, selection check, linked-movement prompt,
    ''' type-specific confirmation, idParent block, optional extra confirmation, stock reversal,
    ''' origin update, and finally child and header deletion followed by a grid reload.
    ''' </summary>
    Private Sub DeleteDocument(sender As Object, e As EventArgs)
        ' The legacy-mode permission is required only when LoadFlag is set and the operator's role
        ' is not noInstall. In every other case this gate is skipped.
        If LabelCatalog.LoadFlag() AndAlso Startup.GetCurrentOperator().GetRole() <> LabelCatalog.UserRole.noInstall Then
            If Not LabelCatalog.CanUseLegacyMode(Startup.GetCurrentOperator().GetPermissions()) Then
                XtraMessageBox.Show(ResourceStringResolver.GetString(358760443), ResourceStringResolver.GetString(358760248), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
        End If
        Dim selDoc As docTes
        ' cnV2 is separate from selDoc.Session, so the lotto and articolo objects loaded through
        ' it belong to a different session. The outer Finally disposes it on every Exit Sub path
        ' as well.
        Dim cnV2 As New Session()
        Dim lot As lotto
        Dim art As articolo
        Dim msg As String
        Dim ars As articoloInNoleggio
        Try
            selDoc = GetCurrentDocument()
            If selDoc Is Nothing Then
                XtraMessageBox.Show(ResourceStringResolver.GetString(358661280), ResourceStringResolver.GetString(358661364), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            ' isAdmin becomes True only when the document has linked movements and the user
            ' chooses Yes. It later triggers TransferResidualMovements.
            Dim isAdmin As Boolean = False
            If DocumentFactory.HasLinkedMovements(selDoc) Then
                Dim dr As DialogResult = XtraMessageBox.Show(ResourceStringResolver.GetString(358760196), ResourceStringResolver.GetString(358760145), MessageBoxButtons.YesNo, MessageBoxIcon.Information)
                If dr = Windows.Forms.DialogResult.No Then Exit Sub
                isAdmin = True
            End If

            ' msg starts as a generic text. Each of the three known types replaces it with a
            ' format that takes numDoc as {0} and dataCreazione as {1}. Any other tipoDoc keeps
            ' the generic text.
            msg = ResourceStringResolver.GetString(358759991)
            Select Case selDoc.tipoDoc
                Case ResourceStringResolver.GetString(358640473)
                    msg = String.Format(ResourceStringResolver.GetString(358759965), selDoc.numDoc, selDoc.dataCreazione)
                Case ResourceStringResolver.GetString(358647565)
                    msg = String.Format(ResourceStringResolver.GetString(358760044), selDoc.numDoc, selDoc.dataCreazione)
                Case ResourceStringResolver.GetString(358647629)
                    msg = String.Format(ResourceStringResolver.GetString(358759857), selDoc.numDoc, selDoc.dataCreazione)
            End Select
            ' Nothing is changed unless the user answers Yes here.
            If MessageBox.Show(msg, ResourceStringResolver.GetString(358661364), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                If isAdmin Then
                    ' This call runs before the idParent loop below, so it has already taken
                    ' effect if that loop then stops the deletion.
                    CustomerMovementsForm.TransferResidualMovements(selDoc)
                End If
                ' A single movement with a non-null idParent stops the whole deletion. The check
                ' happens before any fidelity, stock or child record is touched.
                If selDoc.movimenti IsNot Nothing AndAlso selDoc.movimenti.Count > 0 Then
                    For Each k As movimento In selDoc.movimenti
                        If k.idParent IsNot Nothing Then
                            XtraMessageBox.Show(ResourceStringResolver.GetString(358759816), ResourceStringResolver.GetString(358732977), MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit Sub
                        End If
                    Next
                End If
                Try
                    ' If RequiresConfirmation throws, the error is sent with SendReport and
                    ' deletion continues without this extra prompt.
                    If DocumentBuilder.RequiresConfirmation(selDoc) Then
                        Dim dr2 As DialogResult = XtraMessageBox.Show(ResourceStringResolver.GetString(358759695), ResourceStringResolver.GetString(358624474), MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                        If dr2 = Windows.Forms.DialogResult.No Then Exit Sub
                    End If
                Catch ex As Exception
                    Dim errF As New ErrorReporter(ResourceStringResolver.GetString(358759662), ex, ResourceStringResolver.GetString(358634157))
                    errF.SendReport()
                End Try

                Try
                    ' Fidelity points, and each child collection further down, are removed with
                    ' the same Delete-then-Save pair on the document's session.
                    If selDoc.fidelityPuntoes IsNot Nothing AndAlso selDoc.fidelityPuntoes.Count > 0 Then
                        selDoc.Session.Delete(selDoc.fidelityPuntoes)
                        selDoc.Session.Save(selDoc.fidelityPuntoes)
                    End If
                    If selDoc.fidelityArticoloScaricatoes IsNot Nothing AndAlso selDoc.fidelityArticoloScaricatoes.Count > 0 Then
                        ' Redeemed fidelity items are given back to stock before their records go.
                        ' Expiring articles return through their lot, unless that lot has expired,
                        ' in which case an error dialog is shown and no stock is returned.
                        ' Non-expiring articles return to article stock.
                        For Each fsc As fidelityArticoloScaricato In selDoc.fidelityArticoloScaricatoes
                            If fsc.articolo.scade Then
                                If DateFormatter.IsLotExpired(fsc.lotto) Then
                                    Dim errF As New ErrorReporter(ResourceStringResolver.GetString(358759463), Nothing, ResourceStringResolver.GetString(358759540))
                                    errF.ShowErrorDialog(True)
                                Else
                                    LotStockService.AddStock(fsc.lotto, fsc.qta, ResourceStringResolver.GetString(358759299))
                                End If
                            Else
                                ArticleStock.AddStockMovement(fsc.articolo, fsc.qta, ResourceStringResolver.GetString(358759299))
                            End If
                        Next
                        selDoc.Session.Delete(selDoc.fidelityArticoloScaricatoes)
                        selDoc.Session.Save(selDoc.fidelityArticoloScaricatoes)
                    End If
                    ' Stock is reversed row by row only when the document has no origin (dtOrigine
                    ' is Guid.Empty) or is an advance (isAcconto). Otherwise the else branch
                    ' resets the origin document instead.
                    If selDoc.dtOrigine = Guid.Empty OrElse selDoc.isAcconto Then
                        For Each j As docRig In selDoc.docRigs
                            ' Rows with no article, a blank article code, or an excluded code
                            ' cause no stock change.
                            If j.idArticolo Is Nothing Then Continue For
                            If String.IsNullOrWhiteSpace(j.idArticolo.idArticolo) Then Continue For
                            If ArticleStock.IsExcludedCode(j.idArticolo.idArticolo) Then Continue For
                            If j.noleggio Then
                                ' A rental row first looks for the rented article by article and
                                ' serial. When none is found, exactly one unit is added to article
                                ' stock, whatever j.Qta holds.
                                ars = RentalHelper.FindRentedArticle(j.idArticolo, j.serial)
                                If ars IsNot Nothing Then
                                    RentalHelper.ReleaseRentedArticle(ars, ResourceStringResolver.GetString(358759375))
                                Else
                                    ArticleStock.AddStockMovement(j.idArticolo, 1, ResourceStringResolver.GetString(358759177))
                                End If
                            Else
                                If j.idLotto IsNot Nothing Then
                                    ' The lot is re-read through cnV2 by parsing a criteria with
                                    ' j.idLotto as its parameter. If no lot is found, the row
                                    ' causes no stock change.
                                    lot = cnV2.FindObject(Of lotto)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358661353), j.idLotto))
                                    If lot IsNot Nothing Then
                                        ' The sign depends on tipoDoc. The type checked here
                                        ' removes j.Qta, and every other type adds it back. For
                                        ' example, a row of 3 on that type takes 3 out, while on
                                        ' an ordinary document it puts 3 back.
                                        If selDoc.tipoDoc = ResourceStringResolver.GetString(358647629) Then 'nota reso
                                            LotStockService.RemoveStock(lot, j.Qta, ResourceStringResolver.GetString(358759088))
                                        Else
                                            LotStockService.AddStock(lot, j.Qta, ResourceStringResolver.GetString(358759159))
                                        End If
                                    End If
                                ElseIf j.idArticolo.movimentaMagazzino AndAlso Not j.idArticolo.scade Then
                                    ' The article is reloaded through cnV2 by its gid before stock
                                    ' is adjusted.
                                    art = cnV2.GetObjectByKey(Of articolo)(j.idArticolo.gid)
                                    If art IsNot Nothing Then
                                        If selDoc.tipoDoc = ResourceStringResolver.GetString(358647629) Then 'nota reso
                                            ArticleStock.RemoveStockMovement(art, j.Qta, ResourceStringResolver.GetString(358759107))
                                        Else
                                            ArticleStock.AddStockMovement(art, j.Qta, ResourceStringResolver.GetString(358759159))
                                        End If
                                    End If
                                End If
                            End If
                        Next

                        ' For an advance, the origin is looked up as a savedDocTes. It is deleted
                        ' only if the user agrees. An exception from the lookup or the deletion is
                        ' swallowed, and the document deletion continues.
                        If selDoc.isAcconto Then
                            Try
                                Dim orig_ord As savedDocTes = selDoc.Session.GetObjectByKey(Of savedDocTes)(selDoc.dtOrigine)
                                If orig_ord IsNot Nothing Then
                                    Dim dr3 As DialogResult = XtraMessageBox.Show(ResourceStringResolver.GetString(358758919), ResourceStringResolver.GetString(358759002), MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                                    If dr3 = Windows.Forms.DialogResult.Yes Then
                                        SavedDocumentService.DeleteSavedDocument(selDoc.dtOrigine, selDoc.Session, True, ResourceStringResolver.GetString(358758818))
                                    End If
                                End If
                            Catch

                            End Try
                        End If
                    Else
                        Try
                            ' For a derived document, the origin's payment mode is restored by
                            ' casting dtOrigine_MP to PaymentType and converting it to text, and
                            ' fatturato is reset to 0. The origin is then saved and reloaded in
                            ' the records collection's session so the grid shows the change. An
                            ' exception here is swallowed.
                            Dim orig_doc As docTes = selDoc.Session.GetObjectByKey(Of docTes)(selDoc.dtOrigine)
                            If orig_doc IsNot Nothing Then
                                orig_doc.modalitaPagamento = ViewHelpers.PaymentTypeToText(CType(selDoc.dtOrigine_MP, DocumentBuilder.PaymentType))
                                orig_doc.fatturato = 0
                                orig_doc.Save()
                                GetRecords().Session.Reload(orig_doc)
                            End If
                        Catch

                        End Try
                    End If

                    ' Children go first (movements, rows, invoice data, payments), then the
                    ' header, and then the grid reloads. No transaction is opened in this method,
                    ' so an exception part-way leaves the earlier steps in place and only shows
                    ' the error dialog.
                    selDoc.Session.Delete(selDoc.movimenti)
                    selDoc.Session.Save(selDoc.movimenti)
                    selDoc.Session.Delete(selDoc.docRigs)
                    selDoc.Session.Save(selDoc.docRigs)
                    selDoc.Session.Delete(selDoc.datiFatt)
                    selDoc.Session.Save(selDoc.datiFatt)
                    selDoc.Session.Delete(selDoc.pagamenti)
                    selDoc.Session.Save(selDoc.pagamenti)
                    selDoc.Delete()
                    GetRecords().Reload()
                Catch ex As Exception
                    Dim errF As New ErrorReporter(ResourceStringResolver.GetString(358758886), ex, ResourceStringResolver.GetString(358661337))
                    errF.ShowErrorDialog(True)
                End Try
            End If
        Finally
            ' This Finally also runs on each Exit Sub taken inside the Try.
            If cnV2 IsNot Nothing Then
                CType(cnV2, IDisposable).Dispose()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Every master row gets the same relation name, taken from one resource string.
    ''' </summary>
    Private Sub SetMasterRowRelationName(sender As Object, e As MasterRowGetRelationNameEventArgs)
        e.RelationName = ResourceStringResolver.GetString(358758850)
    End Sub


    ''' <summary>
    ''' The handler detaches itself from HideCustomizationForm first, so it runs at most once for
    ''' each time it is attached. It then writes the record view's layout to the registry under a
    ''' key built from Caption.
    ''' </summary>
    Private Sub SaveDefaultLayout(sender As Object, e As EventArgs)
        RemoveHandler GetRecordView().HideCustomizationForm, AddressOf SaveDefaultLayout
        ' If CheckAccess throws, frm_access keeps this initial value, and the checks below run
        ' against it.
        Dim frm_access As LicenseStatus = LicenseStatus.eADMIN
        Try
            frm_access = LicenseService.CheckAccess(20, 14, True, False)
        Catch

        End Try
        ' The state has to be allowed and the clock must not be expired. If either check fails, a
        ' message is shown and nothing is written.
        If AppPaths.IsStateAllowed(frm_access) Then
            If AppPaths.IsClockExpired() Then
                MessageBox.Show(ResourceStringResolver.GetString(358723074), ResourceStringResolver.GetString(358722985), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
        Else
            MessageBox.Show(ResourceStringResolver.GetString(358722944), ResourceStringResolver.GetString(358722985), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        GetRecordView().SaveLayoutToRegistry(AppPaths.BuildTitle(Me.Caption))
    End Sub

    ''' <summary>
    ''' This mirrors SaveDefaultLayout but saves the summary view. Its registry key is Caption plus
    ''' a resource suffix, so it stays separate from the record view's layout.
    ''' </summary>
    Private Sub SaveNamedLayout(sender As Object, e As EventArgs)
        RemoveHandler GetSummaryView().HideCustomizationForm, AddressOf SaveNamedLayout
        Dim frm_access As LicenseStatus = LicenseStatus.eADMIN
        Try
            frm_access = LicenseService.CheckAccess(20, 14, True, False)
        Catch

        End Try
        If AppPaths.IsStateAllowed(frm_access) Then
            If AppPaths.IsClockExpired() Then
                MessageBox.Show(ResourceStringResolver.GetString(358723074), ResourceStringResolver.GetString(358722985), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
        Else
            MessageBox.Show(ResourceStringResolver.GetString(358722944), ResourceStringResolver.GetString(358722985), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        GetSummaryView().SaveLayoutToRegistry(AppPaths.BuildTitle(Me.Caption & ResourceStringResolver.GetString(358757344)))
    End Sub

    ''' <summary>
    ''' The dialog opens preloaded with the record view's current filter. The license check runs
    ''' only after OK. If that check fails, the edited criteria are discarded and the grid keeps its
    ''' old filter.
    ''' </summary>
    Private Sub EditActiveFilter(sender As Object, e As EventArgs)

        Dim flt As New FilterDialog()
        Try
            flt.SetGridControl(GetRecordGrid())
            flt.GetFilterControl().FilterCriteria = GetRecordView().ActiveFilterCriteria
            If flt.ShowDialog(Startup.GetMainForm()) = Windows.Forms.DialogResult.OK Then
                Dim frm_access As LicenseStatus = LicenseStatus.eADMIN
                Try
                    frm_access = LicenseService.CheckAccess(20, 14, True, False)
                Catch

                End Try
                If AppPaths.IsStateAllowed(frm_access) Then
                    If AppPaths.IsClockExpired() Then
                        MessageBox.Show(ResourceStringResolver.GetString(358732892), ResourceStringResolver.GetString(358722985), MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Exit Sub
                    End If
                Else
                    MessageBox.Show(ResourceStringResolver.GetString(358732673), ResourceStringResolver.GetString(358722985), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
                GetRecordView().ActiveFilterCriteria = flt.GetFilterControl().FilterCriteria
            End If
        Finally
            ' flt is disposed on every path, including the early Exit Sub calls inside the OK
            ' branch.
            flt.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' The popup width is set to the editor width minus 4, and the height is kept. For example, a
    ''' 300-pixel editor gives a 296-pixel popup. The sender has to be a GridLookUpEdit, or the
    ''' CType throws.
    ''' </summary>
    Private Sub FitPopupToEditWidth(sender As Object, e As System.ComponentModel.CancelEventArgs)
        Dim edit As GridLookUpEdit = CType(sender, GridLookUpEdit)
        Dim props As DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit = edit.Properties
        Dim newWidth As Integer = edit.Width - 4
        Dim curSize As Size = edit.Properties.PopupFormSize
        Dim newSize As New Size(newWidth, curSize.Height)
        props.PopupFormSize = newSize
    End Sub

    Private Sub ProcessSelectedDocument()
        Dim view As GridView = GetRecordView()
        Dim focused As docTes = ViewHelpers.GetFocusedRow(Of docTes)(view)
        ' The view obtained above is written back through SetRecordView before the focused row is
        ' used.
        SetRecordView(view)
        Dim selDoc As docTes = focused
        If selDoc Is Nothing Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358758710), ResourceStringResolver.GetString(358758677), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        ' The question appears only for the first type, because AndAlso short-circuits. Answering
        ' No falls through to the check below, which rejects that type because it is neither of
        ' the two printable types.
        If selDoc.tipoDoc = ResourceStringResolver.GetString(358640473) AndAlso XtraMessageBox.Show(ResourceStringResolver.GetString(358758772), ResourceStringResolver.GetString(358758723), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            DocumentBuilder.ProcessReceipt(selDoc)
            Exit Sub
        End If
        If selDoc.tipoDoc <> ResourceStringResolver.GetString(358647565) AndAlso selDoc.tipoDoc <> ResourceStringResolver.GetString(358647629) Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358758560), ResourceStringResolver.GetString(358758654), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' The control's session is handed to PrintInvoice and then stored again through
        ' SetSession.
        Dim cn As Session = GetSession()
        InvoiceController.PrintInvoice(cn, selDoc.gid, String.Empty, True)
        SetSession(cn)
    End Sub

    Private Sub ShowPrintPreview()
        ' The ribbon preview opens only when the summary grid reports that printing is available.
        ' Otherwise nothing happens.
        If GetSummaryGrid().IsPrintingAvailable Then
            GetSummaryGrid().ShowRibbonPrintPreview()
        End If
    End Sub

    Private Sub CalculateTotalSummary(sender As Object, e As CustomSummaryEventArgs)
        ' Only the Calculate stage is handled, and Start and Finalize are left to the grid. Rows
        ' of the return-type tipoDoc subtract their value. Other rows add their value only when
        ' their payment text is none of eADEBITO, eFATTURATO or eBUONO. For example, rows of 100
        ' (other payment), 30 (return type) and 50 (eFATTURATO) give 100 - 30 = 70.
        If e.SummaryProcess = CustomSummaryProcess.Calculate Then
            If e.GetValue(ResourceStringResolver.GetString(358744227)).ToString() = ResourceStringResolver.GetString(358647629) Then
                e.TotalValue = e.TotalValue - e.FieldValue
            ElseIf Not (e.GetValue(ResourceStringResolver.GetString(358744418)) = ViewHelpers.PaymentTypeToText(DocumentBuilder.PaymentType.eADEBITO) OrElse
                        e.GetValue(ResourceStringResolver.GetString(358744418)) = ViewHelpers.PaymentTypeToText(DocumentBuilder.PaymentType.eFATTURATO) OrElse
                        e.GetValue(ResourceStringResolver.GetString(358744418)) = ViewHelpers.PaymentTypeToText(DocumentBuilder.PaymentType.eBUONO)) Then
                e.TotalValue = e.TotalValue + e.FieldValue
            End If
        End If
    End Sub

    Private Sub ShowDocumentsReport(sender As Object, e As EventArgs)
        ' The collection is bound to the control's session. Its criteria take the eADEBITO text
        ' and the date-from and date-to edit values as parameters.
        Dim d As XPCollection(Of docTes) = New XPCollection(Of docTes)(GetSession())
        Try
            d.Criteria = CriteriaOperator.Parse(ResourceStringResolver.GetString(358758633), ViewHelpers.PaymentTypeToText(DocumentBuilder.PaymentType.eADEBITO), GetDateFromEdit().EditValue, GetDateToEdit().EditValue)
            d.Load()
            ' An empty result shows an information message and skips the form. The Finally still
            ' disposes the collection.
            If d.Count = 0 Then
                XtraMessageBox.Show(ResourceStringResolver.GetString(358758423), ResourceStringResolver.GetString(358758508), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            Using dxc As New InvoiceIssueForm(d)
                dxc.ShowDialog(Me)
            End Using
        Finally
            d.Dispose()
        End Try
    End Sub


    Private Sub ClearEditValueOnButton(sender As Object, e As ButtonPressedEventArgs)
        ' Only the Delete-kind button clears the account filter editor. Other buttons are ignored.
        If e.Button.Kind = ButtonPredefines.Delete Then
            GetAccountFilterEdit().EditValue = Nothing
        End If
    End Sub


    Public Sub onActivate() Implements IActivatable.onActivate
        ' Without the feature, the export column is hidden. Nothing in this method makes it
        ' visible again.
        If Not LicenseManager.HasFeature32() Then
            GetExportColumn().Visible = False
        End If
        ' Dropping the identity map first makes the reloads below fetch fresh objects instead of
        ' cached instances changed elsewhere.
        GetSession().DropIdentityMap()
        GetLookups().Reload()
        GetRecords().Reload()
        GetReasons().Reload()
        GetDestinations().Reload()
    End Sub

    Private Sub IssueInvoice(sender As Object, e As EventArgs)
        Dim dr As Windows.Forms.DialogResult = XtraMessageBox.Show(ResourceStringResolver.GetString(358754228), ResourceStringResolver.GetString(358754190), MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If dr = Windows.Forms.DialogResult.No Then Exit Sub
        Dim pmt As CustomerPickerForm
        Dim selDoc As docTes
        If Not LicenseManager.HasFeature2() Then 'se non ho permessi per avere crediti illimitati, ne estraggo di massimo 5 per volta
            Try
                ' The Evaluate result is cast to String and then parsed. A null or non-numeric
                ' result throws, which lands in the Catch and stops the command.
                Dim doc_csi As Integer = Integer.Parse(CType(GetSession().Evaluate(Of docTes)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358680534)), CriteriaOperator.Parse(ResourceStringResolver.GetString(358680536), ResourceStringResolver.GetString(358647565))), String))
                ' A count of 5 or more blocks issuing. For example, with 4 issued the command goes
                ' on, and with 5 it stops here.
                If doc_csi >= 5 Then
                    XtraMessageBox.Show(ResourceStringResolver.GetString(358680520), ResourceStringResolver.GetString(358680463), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
            Catch
                XtraMessageBox.Show(ResourceStringResolver.GetString(358680245), ResourceStringResolver.GetString(358680279), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End Try
        End If

        Dim view As GridView = GetRecordView()
        Dim focused As docTes = ViewHelpers.GetFocusedRow(Of docTes)(view)
        SetRecordView(view)
        selDoc = focused
        If selDoc IsNot Nothing Then
            ' Only documents of the first type go on, and only if their payment text is not
            ' already the eFATTURATO text.
            If selDoc.tipoDoc <> ResourceStringResolver.GetString(358640473) Then
                XtraMessageBox.Show(ResourceStringResolver.GetString(358754277), ResourceStringResolver.GetString(358754245), MessageBoxButtons.OK, MessageBoxIcon.Information)
            ElseIf selDoc.modalitaPagamento = ViewHelpers.PaymentTypeToText(DocumentBuilder.PaymentType.eFATTURATO) Then
                XtraMessageBox.Show(ResourceStringResolver.GetString(358754086), ResourceStringResolver.GetString(358754245), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                pmt = New CustomerPickerForm()
                Try
                    ' The picker is preset with the document number and client. The code, client
                    ' and mode it returns are passed to DocumentIssuer.
                    pmt.SetCode(selDoc.numDoc)
                    pmt.SetSelectedClient(selDoc.idCliente)
                    If pmt.ShowDialog(Startup.GetMainForm()) = Windows.Forms.DialogResult.OK Then
                        ' Two of the picker's modes are refused when the document already has a
                        ' linked document (sdt_collegato is not Guid.Empty). Or evaluates both
                        ' GetMode calls.
                        If (pmt.GetMode() = ResourceStringResolver.GetString(358639838) Or pmt.GetMode() = ResourceStringResolver.GetString(358647581)) AndAlso selDoc.sdt_collegato <> Guid.Empty Then
                            XtraMessageBox.Show(ResourceStringResolver.GetString(358754163), ResourceStringResolver.GetString(358753948), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Exit Sub
                        End If
                        Dim tsk As DocumentIssuer = New DocumentIssuer(selDoc, pmt.GetCode(), pmt.GetSelectedClient(), pmt.GetMode())
                        tsk.IssueDocument()
                    End If
                Finally
                    ' pmt is disposed on every path out of the Try, including the Exit Sub above.
                    If pmt IsNot Nothing Then
                        CType(pmt, IDisposable).Dispose()
                    End If
                End Try
            End If
        Else
            XtraMessageBox.Show(ResourceStringResolver.GetString(358758710), ResourceStringResolver.GetString(358754245), MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub UpdateTabControls(sender As Object, e As LayoutTabPageChangedEventArgs)
        Dim en As Boolean = True
        ' Chart, pivot and list pages disable the buttons, and the summary page enables them. A
        ' page with any other name leaves en at its initial True.
        Select Case e.Page.Name
            Case GetChartGroup().Name, GetPivotGroup().Name, GetListGroup().Name
                en = False
            Case GetSummaryGroup().Name
                en = True
        End Select
        GetSearchButton2().Enabled = en
        GetClearButton().Enabled = en
        GetPrintButton().Enabled = en
        GetClearButton().Enabled = en
    End Sub
End Class
