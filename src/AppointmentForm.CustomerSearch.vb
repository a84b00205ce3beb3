' Handles the customer part of the appointment form and the deletion of appointments. Typed text
' is matched against the autocomplete list. A single match selects that customer. Anything else
' offers to create a new customer, whose keys are then added to the list. Every path ends by
' setting the customer lookup and calling LoadCustomerDetails. A read-only flag blocks saving and
' deleting.
Imports CALTEVEX.COM.dati
Imports DevExpress.XtraEditors
Imports DevExpress.XtraScheduler
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Partial Public NotInheritable Class AppointmentForm
	Inherits MainForm

#Region "nuovo cliente"
	Private Sub OnEditCustomerClick(ByVal sender As Object, ByVal e As EventArgs)
		If Not _customer Is Nothing Then
			' Customers with an id below 100 cannot be edited; only a warning is shown.
			If _customer.idCliente < 100 Then
				DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358794744), ResourceStringResolver.GetString(358750928), MessageBoxButtons.OK, MessageBoxIcon.Warning)
				Exit Sub
			End If
			' The edit dialog saves through a nested unit of work under currUOW, which is disposed
			' when the dialog finishes.
			Using uow2 As UnitOfWork = currUOW.BeginNestedUnitOfWork
				Dim cName As New CustomerForm(_customer, Sub(ByRef b As CALTEVEX.COM.dati.BASE_ALL, ByRef ok As Boolean) AppHelpers.SaveEntity(b, ok, uow2))
				Try
					If cName.ShowDialog(Me.ParentForm) = DialogResult.OK Then
						LoadCustomerDetails()
					End If
				Finally
					cName.Dispose()
				End Try
			End Using
		End If
	End Sub
#End Region

	Private Sub FocusSearchText(sender As Object, e As System.EventArgs) Handles Me.Shown
		TextBox1.Focus()
	End Sub

	Private Sub ResetCustomerSearch()
		' Clears the selection by setting the lookup to the default Guid, then reloads the details
		' for it.
		NuovoClienteLookUpEdit.EditValue = AppHelpers.DefaultGuid()
		LoadCustomerDetails()
		TextBox1.SelectAll()
	End Sub

	Private Sub SearchCustomer(sender As Object, e As System.EventArgs)
		If (String.IsNullOrWhiteSpace(TextBox1.Text)) Then
			ResetCustomerSearch()
			Exit Sub

		End If

		' The filter criteria come from a resource string, with the typed text as its parameter.
		_autoCompleteList.Filter = CriteriaOperator.Parse(ResourceStringResolver.GetString(358743909), TextBox1.Text)

		' Only an exact single match selects automatically. Zero matches and several matches both
		' fall to the prompt.
		If _autoCompleteList.Count = 1 Then
			NuovoClienteLookUpEdit.EditValue = _autoCompleteList(0).id
			Me.TextBox2.Focus()
			LoadCustomerDetails()
		Else
			Select Case XtraMessageBox.Show(String.Format(ResourceStringResolver.GetString(358751401), TextBox1.Text, ResourceStringResolver.GetString(358635765)), ResourceStringResolver.GetString(358751448), MessageBoxButtons.YesNo, MessageBoxIcon.Question)

				Case Windows.Forms.DialogResult.Yes
					Dim cliente As New CALTEVEX.COM.dati.cliente(ClientesView.Session)
					Using dialogo As New CustomerForm(cliente, AddressOf TrySave)
						Select Case dialogo.ShowDialog(Me.ParentForm)

							Case Windows.Forms.DialogResult.OK
								Try
									cliente.Save()
									' Each new customer gets an autocomplete entry for its
									' idCliente. A second entry is added for its tessera when one
									' is set.
									_autoCompleteList.Add(New testClass(currUOW, cliente.gid, cliente.idCliente))
									If Not String.IsNullOrWhiteSpace(cliente.tessera) Then
										_autoCompleteList.Add(New testClass(currUOW, cliente.gid, cliente.tessera))
									End If
									TextBox1.Text = cliente.idCliente
									ClientesView.Add(cliente)
									ClientesView.Reload()
									NuovoClienteLookUpEdit.EditValue = cliente.gid
									LoadCustomerDetails()
								Catch ex As Exception
									Dim log As New ErrorReporter(ResourceStringResolver.GetString(358751358), ex, ResourceStringResolver.GetString(358634157))
									log.ShowErrorDialog(False)
								End Try

							Case Else
								ResetCustomerSearch()

						End Select
					End Using

				Case Else
					ResetCustomerSearch()
			End Select
		End If
	End Sub

	Private Sub OnSearchKeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs)
		If e.KeyCode = Keys.Enter Then
			' Marking Enter as handled stops the key from being processed further after
			' validation.
			Me.TextBox1.DoValidate()
			e.Handled = True
		ElseIf e.KeyCode = Keys.F8 Then
			SelectCustomer()
		End If
	End Sub

	Friend Function GetReadOnly() As Boolean
		Return _isReadOnly
	End Function

	Friend Sub SetReadOnly(value As Boolean)
		_isReadOnly = value
		' Only true disables the buttons; passing false leaves them as they were.
		If _isReadOnly Then
			salva.Enabled = False
			Me.DELAPATT.Enabled = False
		End If
	End Sub

	Private Sub OnDeleteAppointmentClick(sender As Object, e As EventArgs)
		If Not _appointmentController.IsNewAppointment Then
			If _isReadOnly Then
				DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358794559), ResourceStringResolver.GetString(358794497), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
			Else
				If DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358794593), ResourceStringResolver.GetString(358794402), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

					' When a recurrence pattern is being edited, only the first selected
					' appointment's pattern is deleted and the form stays open. Otherwise the
					' appointment is deleted and the form closes with Abort.
					If Not _appointmentController.EditedPattern Is Nothing Then
						Me.Scheduler.SelectedAppointments(0).RecurrencePattern.Delete()
					Else
						_appointmentController.DeleteAppointment()
						Me.DialogResult = Windows.Forms.DialogResult.Abort
						Me.Close()
					End If

				End If
			End If
		End If
	End Sub
End Class
