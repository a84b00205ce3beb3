''' <summary>
''' Dialog that collects a customer, payment type, amount and date for a movement; callers read the
''' values back through the Get/Set pairs after ShowDialog returns OK. The constructors chain: the
''' Guid overload fixes and locks the customer, and the two-Guid overload also loads an existing
''' movement from Session and shows the amount still owed as read-only. Customer picking goes
''' through SelectCustomer, reached from the add button or F8 on the customer field, and does
''' nothing while the customer is locked. Once the customer field validates, a message is shown if
''' that customer has any settled movements.
''' </summary>
Public NotInheritable Class MovementEditForm
    ''' <summary>
    ''' Set only by the two-Guid constructor, and stays Nothing if no movement has that key.
    ''' </summary>
    Private myMovimento As CALTEVEX.COM.dati.movimento = Nothing

    Public Sub New()
        InitializeComponent()
    End Sub
    Public Sub New(ByVal cliente As Guid)
        Me.New()
        Me.CustomerLookUp.EditValue = cliente
        Me.CustomerLookUp.Enabled = False 'forza la chiusura del movimento verso il cliente specificato
    End Sub

    Public Sub New(ByVal cliente As Guid, ByVal movimento As Guid)
        Me.New(cliente)
        myMovimento = Session.GetObjectByKey(Of CALTEVEX.COM.dati.movimento)(movimento)
        If Not myMovimento Is Nothing Then
            ' Remaining amount is owed minus (received plus paid), so owed 100, received 30 and
            ' paid 20 gives 50. If the movement is not found, the amount stays editable.
            Me.AmountEdit.EditValue = myMovimento.importoDovuto - (myMovimento.importoRicevuto + myMovimento.pagato)
            Me.AmountEdit.ReadOnly = True

        End If
    End Sub

    Private Sub MovementEditForm_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        ' Load runs after every constructor, so a SetDate call made before the form is shown is
        ' overwritten with today.
        Me.DateEdit.EditValue = Today

    End Sub

    Public Function GetCustomerId() As Guid
        GetCustomerId = Me.CustomerLookUp.EditValue
    End Function
    Public Sub SetCustomerId(ByVal cliente As Guid)
        Me.CustomerLookUp.EditValue = cliente
    End Sub
    Public Function GetPaymentTypeId() As Guid
        GetPaymentTypeId = Me.PaymentTypeLookUp.EditValue
    End Function
    Public Sub SetPaymentTypeId(ByVal value As Guid)
        Me.PaymentTypeLookUp.EditValue = value
    End Sub

    Public Function GetAmount() As Decimal
        GetAmount = Me.AmountEdit.EditValue
    End Function
    Public Sub SetAmount(ByVal value As Decimal)
        Me.AmountEdit.EditValue = value
    End Sub

    Public Function GetDate() As Date
        GetDate = Me.DateEdit.EditValue
    End Function
    Public Sub SetDate(ByVal value As Date)
        Me.DateEdit.EditValue = value
    End Sub

    Private Sub OkButton_Click(sender As System.Object, e As System.EventArgs) Handles OkButton.Click
        ' DialogResult is set only when validation passes, so on failure the form stays open after
        ' the warning.
        If Not Me.ValidationProvider.Validate Then
            DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358825445), ResourceStringResolver.GetString(358825410), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        Else
            Me.DialogResult = DialogResult.OK
        End If
    End Sub

    Private Sub AddCustomerButton_Click(sender As System.Object, e As System.EventArgs) Handles AddCustomerButton.Click
        SelectCustomer(Customers)
    End Sub

    Friend Sub SelectCustomer(ByVal collectionClienti As DevExpress.Xpo.XPCollection)
        ' A disabled lookup means a constructor fixed the customer, so picking is ignored.
        If Me.CustomerLookUp.Enabled = False Then Exit Sub 'acquisisco solo se il cliente è nuovo (da scegliere) 
        Dim F As New CustomerPickerForm2(collectionClienti)
        Try
            If F.ShowDialog(Me.ParentForm) = Windows.Forms.DialogResult.OK Then
                ' The guid returned by the picker is re-read in this form's Session, using a
                ' resource criteria string with the guid as its parameter.
                Dim c As CALTEVEX.COM.dati.cliente = Session.FindObject(Of CALTEVEX.COM.dati.cliente)(DevExpress.Data.Filtering.CriteriaOperator.Parse(ResourceStringResolver.GetString(358661595), F.GetSelectedGuid()))
                If Not c Is Nothing Then
                    Me.CustomerLookUp.EditValue = c.gid
                    Me.PaymentTypeLookUp.Focus()
                Else
                    DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358825277), ResourceStringResolver.GetString(358751448), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    ' An unknown guid clears the lookup instead of keeping the previous customer.
                    Me.CustomerLookUp.EditValue = Nothing
                End If
            Else
                ' Cancelling the picker also clears any customer already chosen and returns focus
                ' to the field.
                Me.CustomerLookUp.EditValue = Nothing
                Me.CustomerLookUp.Focus()
            End If
        Finally
            F.Dispose()
        End Try
    End Sub

    Private Sub MovementEditForm_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F8 Then
            If Not Me.LayoutControl.ActiveControl Is Nothing Then
                ' The active control is matched against the customer lookup by name, so F8
                ' elsewhere in the layout does nothing.
                If Me.LayoutControl.ActiveControl.Name = Me.CustomerLookUp.Name Then 'siamo entrati sul field  cliente, lo sostituiamo

                    SelectCustomer(Customers)
                End If
            End If
        End If

    End Sub

    Private Sub CustomerLookUp_Validated(sender As System.Object, e As System.EventArgs) Handles CustomerLookUp.Validated
        ' A cleared or unmatched lookup value finds no customer and skips the check.
        Dim o As CALTEVEX.COM.dati.cliente = Me.Session.GetObjectByKey(Of CALTEVEX.COM.dati.cliente)(Me.CustomerLookUp.EditValue)
        If o Is Nothing Then Exit Sub
        Dim PO_movimento As New DevExpress.Xpo.XPCollection(Of CALTEVEX.COM.dati.movimento)(Me.Session)
        Try
            ' Matches movements of this customer whose saldato flag is True; reading Count loads
            ' them.
            PO_movimento.Criteria = New DevExpress.Data.Filtering.GroupOperator(DevExpress.Data.Filtering.GroupOperatorType.And, _
                                                                                          New DevExpress.Data.Filtering.BinaryOperator("cliente", o), _
                                                                                          New DevExpress.Data.Filtering.BinaryOperator("saldato", True) _
                                                                                          )

            If PO_movimento.Count > 0 Then DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358825303), ResourceStringResolver.GetString(358824969), MessageBoxButtons.OK, MessageBoxIcon.Information)

        Finally
            ' Disposed in Finally so the collection is released even if the message box throws.
            PO_movimento.Dispose()
        End Try
    End Sub
End Class
