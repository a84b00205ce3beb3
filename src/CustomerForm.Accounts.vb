' Handles customer-form actions on loyalty points, the customer's account entries, the outstanding
' balance, affiliation reports, tax-code checks and anonymization. Account changes follow one
' sequence: edit the XPO objects, call AppHelpers.UpdateCustomerBalance, commit when DataSession
' is a UnitOfWork or NestedUnitOfWork, then refresh the grid source and balance display and reload
' Customer. Both report handlers first run ReloadFilteredData, which resets the date edits and
' re-queries the affiliations collection. They then bind that collection to a report shown in a
' modal ribbon preview. Loyalty-point deletion works through its own short-lived Session instead
' of DataSession.
Imports DevExpress.Xpo
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraReports.UI
Imports DevExpress.Data.Filtering
Imports CALTEVEX.COM.dati
Imports DevExpress.XtraPrinting.Preview
Imports DevExpress.XtraEditors
Imports System.ComponentModel

Partial Public NotInheritable Class CustomerForm
    Inherits ToolbarForm

    Private Sub DeleteFidelityPoint(sender As Object, e As EventArgs)

        ' The focused row is read before SetLoyaltyPointsView is handed the grid, so the deletion
        ' applies to the point focused when the handler started.
        Dim wGrid As GridView = GetLoyaltyPointsView()
        Dim wKey As fidelityPunto = ViewHelpers.GetFocusedRow(Of fidelityPunto)(wGrid)
        SetLoyaltyPointsView(wGrid)

        ' With no focused row there is nothing to delete, and no confirmation is shown.
        If wKey Is Nothing Then Return

        If XtraMessageBox.Show("Vuoi eliminare il punto?", "cancella", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Dim wSession As New Session
            Try
                ' The point is looked up again by gid in the separate session, so the delete
                ' happens on that session's copy and not on the object held by the grid
                ' collection.
                Dim wFinding = wSession.GetObjectByKey(Of fidelityPunto)(wKey.gid)
                If wFinding IsNot Nothing Then
                    ' The grid's instance is removed from the collection before the database
                    ' delete, and the collection is then reloaded so it matches the stored data
                    ' before RecalculatePoints runs.
                    GetLoyaltyPointsCollection().Remove(wKey)
                    wFinding.Delete()
                    GetLoyaltyPointsCollection().Reload()
                    RecalculatePoints()
                End If
            Finally
                ' Disposing in Finally releases the separate session even if the lookup or delete
                ' throws.
                wSession.Dispose()
            End Try
        End If

    End Sub


    Private Sub AddClientAccount(sender As Object, e As EventArgs)
        Dim frm As New AmountEditDialog
        Try
            ' Only an OK result creates an entry; the dialog is disposed on every path by the
            ' Finally block.
            If frm.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                Dim wClienteConto As New clienteConto(Me.DataSession)
                wClienteConto.gid = Guid.NewGuid
                wClienteConto.dataCreazione = CDate(frm.GetDateEdit().EditValue)
                wClienteConto.dataUltimaModifica = Date.Now
                ' The dialog's second amount becomes the credit and its first amount the debit.
                wClienteConto.credito = frm.GetSecondAmount()
                wClienteConto.debito = frm.GetFirstAmount()
                wClienteConto.cliente = Me.Customer
                ' The type is "A" only for a pure credit; for example credit 50 and debit 0 gives
                ' "A", while credit 50 and debit 10, or both zero, gives "D".
                If wClienteConto.credito > 0 And wClienteConto.debito = 0 Then
                    wClienteConto.tipo = "A"
                Else
                    wClienteConto.tipo = "D"
                End If
                wClienteConto.docTes = Nothing
                wClienteConto.Save()
                ' The balance is recalculated before the commit, so the new entry and the updated
                ' balance are committed together.
                AppHelpers.UpdateCustomerBalance(Customer, Me.DataSession)
                ' The check uses exact type identity, so a plain Session or a subclass of either
                ' unit-of-work type skips the explicit commit here.
                If Me.DataSession.GetType() Is GetType(NestedUnitOfWork) Then
                    CType(Me.DataSession, NestedUnitOfWork).CommitChanges()
                ElseIf Me.DataSession.GetType() Is GetType(UnitOfWork) Then
                    CType(Me.DataSession, UnitOfWork).CommitChanges()
                End If
                ' The saved entry is appended to the grid source directly rather than by reloading
                ' it, and Customer is then reloaded so balance fields reflect the committed state.
                GetAccountsSource().Add(wClienteConto)
                UpdateBalanceDisplay()
                Me.DataSession.Reload(Customer)
            End If
        Finally
            frm.Dispose()
        End Try
    End Sub


#Region "varie"
    Private Sub DeleteSelectedAccounts(sender As Object, e As EventArgs)
        If GetAccountsView().SelectedRowsCount < 1 Then
            XtraMessageBox.Show("nessun record selezionato", "attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If
        If XtraMessageBox.Show("Vuoi eliminare i record selezionati?", "cancella", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            ' Walks the selected rows from last to first, re-reading GetSelectedRows on each pass
            ' and deleting the row whose handle sits at position u.
            For u As Integer = GetAccountsView().SelectedRowsCount - 1 To 0 Step -1
                CType(GetAccountsView().GetRow(GetAccountsView().GetSelectedRows()(u)), clienteConto).Delete()
            Next
            ' Balance update, commit and reload follow the same order as in AddClientAccount, but
            ' the source is reloaded instead of edited in place because several rows may have
            ' gone.
            AppHelpers.UpdateCustomerBalance(Customer, DataSession)
            If DataSession.GetType() Is GetType(NestedUnitOfWork) Then
                CType(DataSession, NestedUnitOfWork).CommitChanges()
            ElseIf DataSession.GetType() Is GetType(UnitOfWork) Then
                CType(DataSession, UnitOfWork).CommitChanges()
            End If
            GetAccountsSource().Reload()
            UpdateBalanceDisplay()
            DataSession.Reload(Customer)
        End If
    End Sub
    Private Sub ResetOutstandingBalance(sender As Object, e As EventArgs)
        If XtraMessageBox.Show("Vuoi pulire il sospeso ?", "attenzione", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

            Try
                ' A nonzero balance asks whether to keep going and a zero balance asks whether to
                ' erase the history; answering No to either stops here.
                If CDec(GetBalanceEdit().EditValue) <> 0 Then
                    If XtraMessageBox.Show("Vuoi mantenere ?", "attenzione", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                        Return
                    End If
                ElseIf XtraMessageBox.Show("Vuoi eliminare la storia?", "attenzione", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                    Return
                End If
            Catch ex As Exception
                If XtraMessageBox.Show("Vuoi eliminare la storia?", "attenzione", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                    Return
                End If
            End Try


            ' Every entry in the accounts source is deleted and the collection saved, after which
            ' the customer's sospesoQuick field is set to zero.
            Me.DataSession.Delete(GetAccountsSource())
            Me.DataSession.Save(GetAccountsSource())
            Customer.sospesoQuick = 0
            Customer.Save()
            If Me.DataSession.GetType() Is GetType(NestedUnitOfWork) Then
                CType(Me.DataSession, NestedUnitOfWork).CommitChanges()
            ElseIf Me.DataSession.GetType() Is GetType(UnitOfWork) Then
                CType(Me.DataSession, UnitOfWork).CommitChanges()
            End If
            ' Customer is reloaded after the commit and before the display update, so the shown
            ' balance comes from the stored record.
            Me.DataSession.Reload(Customer)
            UpdateBalanceDisplay()
        End If
    End Sub

    Private Sub ShowRibbonPrintPreview2(sender As Object, e As EventArgs)
        ' Preview opens only when the grid reports printing as available; otherwise the click does
        ' nothing.
        If GetAccountsGrid().IsPrintingAvailable Then
            GetAccountsGrid().ShowRibbonPrintPreview()
        End If
    End Sub

    ''' <summary>
    ''' Runs only when GetTaxCodeValidationEnabled is on. A blank field or a customer with a
    ''' non-empty nation code is not checked.
    ''' </summary>
    Private Sub ValidateTaxCode(sender As Object, e As CancelEventArgs)
        If AppHelpers.GetTaxCodeValidationEnabled() Then
            Dim wEdit As TextEdit = CType(sender, TextEdit)
            If String.IsNullOrWhiteSpace(wEdit.Text) Then
                Return
            End If
            If Customer.idNazione IsNot Nothing AndAlso Customer.idNazione.sigla.ToUpper() <> "" Then
                Return
            End If
            ' On an invalid code the user chooses: No sets e.Cancel, which under WinForms
            ' validation keeps focus in the editor, while Yes accepts the text and clears the
            ' error.
            If Not TaxCodeValidator.IsValidTaxCode(wEdit.Text) Then
                If XtraMessageBox.Show("", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                    wEdit.ErrorText = ""
                    e.Cancel = True
                Else
                    wEdit.ErrorText = String.Empty
                End If
            Else
                wEdit.ErrorText = String.Empty
            End If
        End If
    End Sub

    Private Sub PrintReport(sender As Object, e As EventArgs)
        ' Reloading first resets both date edits to today, so the report parameters below receive
        ' those reset dates.
        ReloadFilteredData()
        Dim wReport As New AffiliationsReport
        Try
            wReport.DataSource = GetAffiliationsCollection()
            wReport.Parameters("pA").Value = GetEndDateEdit().EditValue
            wReport.Parameters("pDa").Value = GetStartDateEdit().EditValue
            Dim wTool As New ReportPrintTool(wReport)
            Try
                ' The wait form is shown before the preview is built and closed from the preview's
                ' Shown event, so it stays visible while the document is being generated.
                Startup.GetMainForm().ShowWaitForm()
                Dim wPreview As PrintPreviewRibbonFormEx = wTool.PreviewRibbonForm
                Dim wMain As MainForm2 = Startup.GetMainForm()
                AddHandler wPreview.Shown, Sub(previewSender As Object, previewArgs As EventArgs) wMain.CloseWaitForm()
                ' The preview is modal, so the tool and report are disposed only after the user
                ' closes it.
                wTool.ShowRibbonPreviewDialog()
            Finally
                wTool.Dispose()
            End Try
        Finally
            wReport.Dispose()
        End Try
    End Sub

    Private Sub PreviewReport(sender As Object, e As EventArgs)
        ' Same flow as PrintReport, but with a different report whose end and start parameters are
        ' parameter2 and parameter1.
        ReloadFilteredData()
        Dim wReport As New AffiliationResultsReport
        Try
            wReport.DataSource = GetAffiliationsCollection()
            wReport.Parameters("parameter2").Value = GetEndDateEdit().EditValue
            wReport.Parameters("parameter1").Value = GetStartDateEdit().EditValue
            Dim wTool As New ReportPrintTool(wReport)
            Try
                Startup.GetMainForm().ShowWaitForm()
                Dim wPreview As PrintPreviewRibbonFormEx = wTool.PreviewRibbonForm
                Dim wMain As MainForm2 = Startup.GetMainForm()
                AddHandler wPreview.Shown, Sub(previewSender As Object, previewArgs As EventArgs) wMain.CloseWaitForm()
                wTool.ShowRibbonPreviewDialog()
            Finally
                wTool.Dispose()
            End Try
        Finally
            wReport.Dispose()
        End Try
    End Sub

    Private Sub RefreshOnChange(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ReloadFilteredData()
    End Sub

    Private Sub ReloadFilteredData()
        ' The collection is bound to DataSession on each reload so its query and the Customer
        ' criterion use the form's session.
        GetAffiliationsCollection().Session = Me.DataSession
        GetEndDateEdit().EditValue = DateFormatter.GetEndOfDay(Now)
        ' Today has a zero time part, so the lower bound starts at midnight and includes all of
        ' today's records.
        GetStartDateEdit().EditValue = Today
        ' Limits the collection to this customer and to dates between the two edit values. The
        ' upper bound goes through GetEndOfDay.
        GetAffiliationsCollection().Criteria = CriteriaOperator.Parse("cliente=? AND data>=? AND data<=?", Me.Customer, GetStartDateEdit().EditValue, DateFormatter.GetEndOfDay(CDate(GetEndDateEdit().EditValue)))
        GetAffiliationsCollection().Reload()
    End Sub


#End Region

    Private Sub AnonymizeClientData(sender As Object, e As EventArgs)

        ' Two separate Yes answers are required before any field is changed.
        If XtraMessageBox.Show("L'operazione è irreversibile, confermare ?", "attenzione", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            If XtraMessageBox.Show("Sei sicuro, accidenti !", "attenzione", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                ' Text fields are replaced by asterisks of the same length through MaskText, while
                ' references and the birth date are set to Nothing.
                Me.Customer.descrizione = MaskText(Me.Customer.descrizione)
                Me.Customer.descrizione2 = MaskText(Me.Customer.descrizione2)
                Me.Customer.indirizzo = MaskText(Me.Customer.indirizzo)
                Me.Customer.CAP = MaskText(Me.Customer.CAP)
                Me.Customer.city = MaskText(Me.Customer.city)
                Me.Customer.provincia = MaskText(Me.Customer.provincia)
                Me.Customer.dataDiNascita = Nothing
                Me.Customer.idNazione = Nothing
                Me.Customer.PIVA = MaskText(Me.Customer.PIVA)
                Me.Customer.CF = MaskText(Me.Customer.CF)

                Me.Customer.idBanca = Nothing
                Me.Customer.IBAN = MaskText(Me.Customer.IBAN)


                Me.Customer.nominativoDiRiferimento = MaskText(Me.Customer.nominativoDiRiferimento)
                Me.Customer.telefono = MaskText(Me.Customer.telefono)
                Me.Customer.fax = MaskText(Me.Customer.fax)
                Me.Customer.email = MaskText(Me.Customer.email)
                Me.Customer.mobile = MaskText(Me.Customer.mobile)

                ' The customer is flagged out of business and the notes are emptied rather than
                ' masked.
                Me.Customer.outOfBusiness = True
                Me.Customer.presentatoDa = Nothing
                Me.Customer.note = String.Empty


            End If
        End If

    End Sub

    Friend Shared Function MaskText(s As String) As String
        ' Nothing, empty or whitespace-only input returns an empty string; any other text keeps
        ' its length, so "Rossi" becomes "*****".
        If String.IsNullOrWhiteSpace(s) Then Return String.Empty
        Return New String("*"c, s.Length)
    End Function

    Private Sub FocusDefaultEditor()
        ' Moves keyboard focus to the address item of the data layout.
        DataLayout().FocusHelper.FocusElement(AddressItem(), True)
    End Sub

End Class
