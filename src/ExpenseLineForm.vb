''' <summary>
''' Dialog for editing one expense document line. The constructor binds the form's collections and
''' validator to the line's session, adds the line to ExpenseLines, and picks the caption and date
''' captions by whether the line already has a gid. The net and VAT-inclusive amount editors
''' recompute each other when they are validated, using the selected tax code's percentage, and
''' write each result both to the other editor and to the line. Typing an unknown purchase account
''' offers to create it through PurchaseAccountForm and then selects it. After closing, callers read
''' GetExpenseLine and IsAccountAdded.
''' </summary>
Public NotInheritable Class ExpenseLineForm
    Inherits ToolbarForm

    ''' <summary>
    ''' Becomes True only after a new purchase account has been saved and selected in
    ''' AccountLookUp_ProcessNewValue.
    ''' </summary>
    Private accountAdded As Boolean = False
    Private ReadOnly currentLine As CALTEVEX.COM.dati.documentoDiSpesa_Rig = Nothing
    ''' <summary>
    ''' True only while aggiorna_importoIvato writes the VAT-inclusive value.
    ''' </summary>
    Private isComputingVat As Boolean

    Friend Sub New(ByVal expenseLine As CALTEVEX.COM.dati.documentoDiSpesa_Rig, ByVal callingForm As ToolbarForm.RecordCheckHandler)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        ExpenseLines.Session = expenseLine.Session

        ' currentLine is ReadOnly, so the constructor is the only place it can be assigned.
        currentLine = expenseLine

        DataSession = expenseLine.Session

        AccountsCollection.Session = DataSession
        TaxCodesCollection.Session = DataSession

        Validator = callingForm

        ' ExpenseLines had its session set to the line's own session above, before the line is
        ' added to it.
        ExpenseLines.Add(expenseLine)

        ' An empty gid marks a new record, so both the creation and last-modified captions show
        ' the current time.
        If expenseLine.gid = Guid.Empty Then 'record nuovo
            Me.Text = ResourceStringResolver.GetString(358841046)
            SetDateCaptions(Date.Now, Date.Now)
        Else
            SetDateCaptions(expenseLine.dataCreazione, expenseLine.dataUltimaModifica)
            Me.Text = ResourceStringResolver.GetString(358917174) & currentLine.descrizione
        End If

    End Sub

    Friend Function GetExpenseLine() As CALTEVEX.COM.dati.documentoDiSpesa_Rig
        Return currentLine
    End Function

    Protected Friend Overrides Sub ConfirmDialog()
        ' If validation fails, the dialog stays open and the base confirmation never runs.
        If ValidationProvider.Validate = False Then
            Exit Sub
        End If

        MyBase.ConfirmDialog()
    End Sub

    Private Sub ExpenseLineForm_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        ' BeginInvoke queues the focus call until after the Shown handler returns, so focus is set
        ' once the form has finished showing.
        Me.BeginInvoke(New MethodInvoker(Sub() LayoutControl.FocusHelper.FocusElement(DescriptionItem, True)))

    End Sub

    Private Sub componenteRicerca_descrizione_ParseEditValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ConvertEditValueEventArgs) Handles AmountEdit.ParseEditValue _
                                                                                                                                               , VatAmountEdit.ParseEditValue
        ' Both amount editors share one parsing routine for their currency text.
        ViewHelpers.ParseCurrencyEdit(e)
    End Sub

    ''' <summary>
    ''' Derives the net amount from the VAT-inclusive amount when that editor is validated. Empty
    ''' text leaves the net amount unchanged.
    ''' </summary>
    Private Sub aggiorna_importoNetto(sender As Object, e As System.EventArgs) Handles VatAmountEdit.Validated
        If String.IsNullOrWhiteSpace(VatAmountEdit.Text) = False Then

            Dim al As CALTEVEX.COM.dati.codiciIVA

            Try
                al = CType(TaxCodeLookUp.GetSelectedDataRow(), CALTEVEX.COM.dati.codiciIVA)

                ' With no tax code selected there is no percentage to apply, so the user is warned
                ' and nothing is written.
                If al Is Nothing Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358917009), ResourceStringResolver.GetString(358720189), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If

                ' Currency style accepts currency symbols and group separators. The same value is
                ' computed once for the editor and once for the line. A parse failure lands in the
                ' Catch and shows the error dialog.
                AmountEdit.EditValue = PriceMath.RemoveVat(Decimal.Parse(VatAmountEdit.Text, Globalization.NumberStyles.Currency), al.Percentuale)
                currentLine.importoNetto = PriceMath.RemoveVat(Decimal.Parse(VatAmountEdit.Text, Globalization.NumberStyles.Currency), al.Percentuale)
            Catch ex As Exception
                Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358916883), ex, ResourceStringResolver.GetString(358803828))
                reporter.ShowErrorDialog(True)
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Works in the opposite direction to aggiorna_importoNetto, from net to VAT-inclusive, and
    ''' uses the rounded VAT addition.
    ''' </summary>
    Private Sub aggiorna_importoIvato(sender As Object, e As System.EventArgs) Handles AmountEdit.Validated
        If String.IsNullOrWhiteSpace(AmountEdit.Text) = False Then

            Try
                ' A zero net amount leaves the VAT-inclusive amount untouched. If the value cannot
                ' be converted, the exception is swallowed and the computation goes on.
                If CDec(AmountEdit.EditValue) = 0 Then Exit Sub
            Catch ex As Exception
            End Try

            Try
                Dim al As CALTEVEX.COM.dati.codiciIVA
                Try
                    al = CType(TaxCodeLookUp.GetSelectedDataRow(), CALTEVEX.COM.dati.codiciIVA)

                    If al Is Nothing Then
                        DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358916986), ResourceStringResolver.GetString(358720189), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End If

                    isComputingVat = True

                    VatAmountEdit.EditValue = PriceMath.AddVatRounded(Decimal.Parse(AmountEdit.Text, Globalization.NumberStyles.Currency), al.Percentuale)
                    currentLine.importoIvato = PriceMath.AddVatRounded(Decimal.Parse(AmountEdit.Text, Globalization.NumberStyles.Currency), al.Percentuale)
                Catch ex As Exception
                    Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358916848), ex, ResourceStringResolver.GetString(358803828))
                    reporter.ShowErrorDialog(True)
                End Try
            Finally
                ' Clears the flag on every exit path, including the tax-code warning and the error
                ' dialog.
                isComputingVat = False
            End Try

        End If
    End Sub

    ''' <summary>
    ''' Raised when the text typed into the account lookup matches no existing account.
    ''' </summary>
    Private Sub AccountLookUp_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs) Handles AccountLookUp.ProcessNewValue

        If String.IsNullOrWhiteSpace(e.DisplayValue.ToString) = True Then Exit Sub

        If DevExpress.XtraEditors.XtraMessageBox.Show(String.Format(ResourceStringResolver.GetString(358850973), e.DisplayValue.ToString) _
            , ResourceStringResolver.GetString(358851010), MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then Exit Sub

        Dim ns As CALTEVEX.COM.dati.contoAcquisto = Nothing
        Dim uow As DevExpress.Xpo.Session = Nothing

        ' The test compares exact types. When DataSession is a unit of work, the new account is
        ' built in a separate plain Session, so saving it is kept apart from the line's pending
        ' work.
        If DataSession.GetType Is GetType(DevExpress.Xpo.NestedUnitOfWork) _
            Or DataSession.GetType Is GetType(DevExpress.Xpo.UnitOfWork) Then

            uow = New DevExpress.Xpo.Session
            ns = New CALTEVEX.COM.dati.contoAcquisto(uow)

        Else
            ns = New CALTEVEX.COM.dati.contoAcquisto(DataSession)

        End If

        ns.descrizione = e.DisplayValue.ToString

        Using frm As New PurchaseAccountForm(ns, Nothing)
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then 'add new item

                Try
                    ns.Save()

                    If uow Is Nothing = False Then

                        ' The saved account is fetched again by gid from DataSession, so the line
                        ' refers to an object from its own session rather than the temporary one.
                        Dim temp As CALTEVEX.COM.dati.contoAcquisto = DataSession.GetObjectByKey(Of CALTEVEX.COM.dati.contoAcquisto)(ns.gid)
                        AccountsCollection.Add(temp)
                        AccountsCollection.Reload()
                        AccountLookUp.EditValue = temp.gid
                        currentLine.contoAcquisto = temp
                        AccountLookUp.Text = temp.descrizione

                    Else
                        AccountsCollection.Add(ns)
                        AccountsCollection.Reload()
                        AccountLookUp.EditValue = ns.gid
                        currentLine.contoAcquisto = ns
                        AccountLookUp.Text = ns.descrizione

                    End If

                    ' Reached only when the save and the selection both succeeded without
                    ' throwing.
                    accountAdded = True
                Catch ex As Exception
                    Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358733807), ex, ResourceStringResolver.GetString(358634157))
                    reporter.ShowErrorDialog(True)
                End Try

            End If
        End Using

        ' The temporary session is disposed whether or not the account dialog was confirmed.
        If uow Is Nothing = False Then uow.Dispose()

    End Sub

    Friend Function IsAccountAdded() As Boolean
        Return accountAdded
    End Function

End Class
