' Customer editing form logic that fills defaults for new customers, shows their account balance
' and saves them on confirm. On load, a customer whose gid is Guid.Empty gets a default nazione
' record and the current company's siglaPV, and the grid's debit format and expiry column are
' adjusted. UpdateBalanceDisplay totals the entries in LogCollection and highlights a positive
' balance. ConfirmDialog first calls ValidateCustomer, then hands off to the Validator callback
' when one is set. Otherwise it inserts the new customer itself, taking idCliente from a
' SequenceCounter and saving that counter only after the customer.
Imports CALTEVEX.COM.dati
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraLayout
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository

Partial Public NotInheritable Class CustomerForm
    Inherits ToolbarForm

    Friend WithEvents CancelButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CloseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ActionsGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents SaveItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CancelItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ActionsSpacer As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents ExportItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CloseItem As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Despite its name, UpdateBalanceDisplay uses this editor to show the summed balance.
    ''' </summary>
    Friend WithEvents InternalCodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LogGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents LogView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LogItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LogDetailItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LogSpacer As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' UpdateBalanceDisplay enumerates this collection as clienteConto items.
    ''' </summary>
    Friend WithEvents LogCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents LogDateColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LogUserColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LogActionColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LogResultColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LogFooterSpacer As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents StartDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents EndDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents ApplyFilterButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FilterGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents StartDateItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EndDateItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents FilterSpacer As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents ApplyFilterItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ResetFilterButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ResetFilterItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents RefreshButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RefreshItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents HistoryGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents HistoryGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents HistoryCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents HistoryView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents HistoryDateColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents HistoryUserColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents HistoryChangeColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents HistoryOldValueColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents HistoryItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ActiveSwitch As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents NewsletterSwitch As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents ActiveSwitchItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents NewsletterSwitchItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents OpenMapButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OpenMapItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ExpiryDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents PrivacySwitch As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents ExpiryDateItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PrivacySwitchItem As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' OnFormLoad hides this column when EndpointProvider.GetHost returns blank.
    ''' </summary>
    Friend WithEvents ExpiryColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents EmailAltEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PhoneAltEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents EmailAltItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PhoneAltItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ConsentCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ConsentItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents WebAddressEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents WebAddressItem As DevExpress.XtraLayout.LayoutControlItem

    Private Sub OnFormLoad(ByVal e1 As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A Guid.Empty gid marks a customer that has not been saved yet, so defaults are applied
        ' only then.
        If Customer.gid = Guid.Empty Then
            ' FindObject returns Nothing when no nazione matches, and then no country default is
            ' set.
            Dim r As nazione = DataSession.FindObject(Of nazione)(DevExpress.Data.Filtering.CriteriaOperator.Parse(ResourceStringResolver.GetString(358686421)))
            If r IsNot Nothing Then
                ' Both the lookup editor and the customer object are set, so the form and the
                ' object start with the same country.
                OwnerLookUp.EditValue = r.gid
                Customer.idNazione = r
            End If
            ' If there is no current company, siglaPV keeps its existing value.
            If Startup.GetCurrentCompany() IsNot Nothing Then
                Customer.siglaPV = Startup.GetCurrentCompany().siglaPV
            End If
        End If

        ' A negative setting leaves the column's format as it is. Otherwise the count is appended
        ' to a resource prefix, so a setting of 2 ends the format string with "2".
        Dim NumeroCifreVisualizzazione As Int16 = ArticleStock.GetQuantityDecimalsSetting()
        If NumeroCifreVisualizzazione >= 0 Then
            GetDebitColumn.DisplayFormat.FormatType = FormatType.Numeric
            GetDebitColumn.DisplayFormat.FormatString = ResourceStringResolver.GetString(358681569) & NumeroCifreVisualizzazione
        End If

        ' A host that is Nothing, empty or only whitespace counts as missing.
        If String.IsNullOrWhiteSpace(EndpointProvider.GetHost()) = True Then
            ExpiryColumn.Visible = False
        End If
    End Sub

    Private Sub UpdateBalanceDisplay()
        ' The balance is each debito minus each credito. For example, entries of debit 100 with
        ' credit 30 and debit 0 with credit 50 give 20, which is positive and gets highlighted. An
        ' empty collection gives 0.
        Dim Debito As Decimal = 0
        For Each el As clienteConto In LogCollection
            Debito += el.debito
            Debito -= el.credito
        Next
        ' A zero or negative balance leaves the colours and font unchanged, and a highlight
        ' applied earlier is not cleared.
        If Debito > 0 Then
            InternalCodeEdit.ForeColor = Color.FromArgb(134, 4, 4)
            InternalCodeEdit.BackColor = Color.FromArgb(255, 255, 204)
            ' A new Font is needed because a font's style can't be changed in place; family and
            ' size are kept and only bold is added.
            InternalCodeEdit.Font = New Font(InternalCodeEdit.Font.FontFamily, InternalCodeEdit.Font.Size, FontStyle.Bold)
        End If
        InternalCodeEdit.EditValue = Debito
    End Sub

    Private Sub OnFormShown(ByVal e1 As Object, ByVal e As EventArgs) Handles Me.Shown
        ' BeginInvoke queues FocusDefaultEditor on the message loop, so it runs after Shown
        ' handling has finished.
        Me.BeginInvoke(New MethodInvoker(AddressOf FocusDefaultEditor))
    End Sub

    Protected Friend Overrides Sub ConfirmDialog()
        ' A failed ValidateCustomer stops the confirm, so neither the validator nor the save runs.
        If ValidateCustomer() = False Then
            Exit Sub
        End If
        If Validator IsNot Nothing Then
            ' The flag starts False, so the base confirm runs only if it is True after the
            ' validator call.
            Dim [continue] As Boolean = False
            Validator(DirectCast(Customer, BASE_ALL), [continue])
            If [continue] Then
                MyBase.ConfirmDialog()
            End If
        Else
            ' This path only inserts new customers. A customer that already has a gid raises an
            ' exception here, outside the Try, so the message box below does not catch it.
            If Customer.gid <> Guid.Empty Then
                Throw New Exception(ResourceStringResolver.GetString(358814727))
            End If
            Dim objNumerator As SequenceCounter = Nothing
            Dim customerSaved As Boolean = False
            Try
                With Customer
                    ' The gid and both timestamps are set before the id is taken, so they are all
                    ' in place when Save runs.
                    .gid = Guid.NewGuid
                    .dataCreazione = DateTime.Now
                    .dataUltimaModifica = DateTime.Now
                    ' The counter is opened on the session's data layer, so its value is read from
                    ' the same store the customer is saved to.
                    objNumerator = New SequenceCounter(DataSession.DataLayer, ResourceStringResolver.GetString(358649390), ResourceStringResolver.GetString(358649364), Guid.Empty)
                    ' Increment(False) supplies the next number for idCliente.
                    .idCliente = objNumerator.Increment(False)
                    .Save()
                    customerSaved = True
                    ' The counter is saved only after the customer save succeeds. A failed
                    ' customer save therefore leaves the stored counter unchanged.
                    If objNumerator IsNot Nothing Then
                        objNumerator.Save()
                    End If
                End With
                ' DialogResult is set to OK only when both saves have completed; on failure it is
                ' left unchanged.
                DialogResult = System.Windows.Forms.DialogResult.OK
            Catch ex As Exception
                ' Resetting gid to Guid.Empty after a failed customer save lets the user confirm
                ' again, since the check above rejects any customer that already has a gid; a
                ' customer already saved keeps its gid.
                If Not customerSaved Then
                    Customer.gid = Guid.Empty
                End If
                ' Any failure in the block, including the counter save, shows this message.
                XtraMessageBox.Show(ResourceStringResolver.GetString(358649031))
            Finally
                ' Dispose runs in Finally, so the counter is released on success and on failure
                ' alike.
                If objNumerator IsNot Nothing Then
                    objNumerator.Dispose()
                End If
            End Try
        End If
    End Sub

End Class
