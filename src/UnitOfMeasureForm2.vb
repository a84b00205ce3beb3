''' <summary>
''' Lists units of measure in a grid and lets the user create, edit, delete, filter, customize and
''' print them from the top panel's buttons. The constructor checks the license once and stores
''' whether the grid runs in restricted mode, which later blocks applying filters. New and edited
''' records go through a modal UnitOfMeasureForm that calls back into SaveRecord. The unitOfWork
''' field is shared between onEdit and SaveRecord, so onEdit opens it before the dialog and disposes
''' it afterwards. Layout changes made in the customization window are saved to the registry under
''' _layoutKey only when a second license check passes.
''' </summary>
Public NotInheritable Class UnitOfMeasureForm2
	Public Sub New()
		InitializeComponent()
		_layoutKey = "{DC4C9EB3-17B1-47C2-B8C2-6B79A9ED1D73}"
		GetTopPanel.BindGridClient(GetGridControl)
		Dim stato As LicenseStatus = LicenseStatus.NotValid
		Try
			' Any exception from the license query counts as not valid and forces restricted mode.
			stato = LicenseService.GetLicenseStatus(20UI, 14UI, True, False)
		Catch ex As Exception
			stato = LicenseStatus.NotValid
			_staccatoDaListaBasePortr = True
		End Try
		_statoLicenza = stato
		' Restricted mode is cleared only when the state is allowed and the clock has not expired.
		' A state that is not allowed but raised no exception keeps the field's default of True.
		If AppPaths.IsStateAllowed(stato) Then
			If Not AppPaths.IsClockExpired() Then
				_staccatoDaListaBasePortr = False
			Else
				_staccatoDaListaBasePortr = True
			End If
		End If
		ConfigureGridView(GetGridView, _staccatoDaListaBasePortr)
	End Sub
	Private _statoLicenza As LicenseStatus = LicenseStatus.NotValid
	Private _staccatoDaListaBasePortr As Boolean = True
	Protected Friend Overrides Sub onActivate()
        ' Dropping the identity map makes Reload fetch fresh rows instead of reusing cached
        ' objects.
        GetDataSession().DropIdentityMap()

		GetUnits.Reload()
    End Sub
	Dim unitOfWork As DevExpress.Xpo.UnitOfWork = Nothing
	''' <summary>
	''' Stamps and saves the record, commits the shared unit of work and reports success through
	''' bResult. A record with an empty gid gets a new gid and a creation time. On failure the gid
	''' is reset to empty, so a retry is still treated as new. The unit of work is disposed only on
	''' success, so after a failure the same one is reused on the next attempt.
	''' </summary>
	Friend Sub SaveRecord(ByRef dato As CALTEVEX.COM.dati.BASE_ALL, ByRef bResult As Boolean)
		bResult = False
		Dim isNew As Boolean
		' When SaveRecord is called from onNew, no unit of work exists yet, so a nested one is
		' begun on the data session.
		If unitOfWork Is Nothing Then
			unitOfWork = GetDataSession().BeginNestedUnitOfWork()
		End If
		Try
			If dato.gid = Guid.Empty Then
				dato.gid = Guid.NewGuid
				dato.dataCreazione = Date.Now
				isNew = True
			End If
			dato.dataUltimaModifica = Date.Now
			dato.Save()
			unitOfWork.CommitChanges()

			bResult = True
		Catch ex As Exception
			If isNew Then dato.gid = Guid.Empty
			bResult = False


			Dim xtraEx As New ErrorReporter(Localizzazione.ERRORE_SALVATAGGIO_DATI, ex, "Ucontrolloiva.OnDatiModificati")
			xtraEx.ShowErrorDialog(True)
		Finally
			If bResult Then
				unitOfWork.Dispose()
				unitOfWork = Nothing
			End If
		End Try

	End Sub
	Private Sub onNew() Handles TopPanel.FirstButtonClicked
		Dim newDato As New CALTEVEX.COM.dati.unitaDiMisura(GetDataSession())
		' An empty gid makes SaveRecord treat the record as new.
		newDato.gid = Guid.Empty
		Using dlg As New UnitOfMeasureForm(newDato, AddressOf SaveRecord)
			If dlg.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
				Me.GetUnits.Add(newDato)
			End If
		End Using

	End Sub
	Private Sub onDelete() Handles TopPanel.FourthButtonClicked
		Dim gridView As DevExpress.XtraGrid.Views.Grid.GridView = Me.GetGridView
		Dim obj As CALTEVEX.COM.dati.unitaDiMisura = ViewHelpers.GetFocusedRow(Of CALTEVEX.COM.dati.unitaDiMisura)(gridView)
		Me.GetGridView = gridView
		If obj Is Nothing Then
			DevExpress.XtraEditors.XtraMessageBox.Show(Localizzazione.SELEZIONA_UN_RECORD_NA, Localizzazione.ELIMINAZIONE_DATO_NA, MessageBoxButtons.OK, MessageBoxIcon.Warning)
			Exit Sub
		End If

		' Units still referenced by articles cannot be deleted.
		If obj.articoli.Count > 0 Then

			DevExpress.XtraEditors.XtraMessageBox.Show(Localizzazione.IMPOSSIBILE_ELIMINARE_RECORD_NA, Localizzazione.ELIMINAZIONE_DATO_NA, MessageBoxButtons.OK, MessageBoxIcon.Warning)
			Exit Sub
		End If

		If obj IsNot Nothing AndAlso DevExpress.XtraEditors.XtraMessageBox.Show(Localizzazione.CONFERMA_ELIMINAZIONE_NA & " " & obj.descrizione, Localizzazione.ELIMINAZIONE_DATO_NA, MessageBoxButtons.YesNo, MessageBoxIcon.Information) = System.Windows.Forms.DialogResult.Yes Then
			obj.Delete()
			Me.GetUnits.Remove(obj)
		End If

	End Sub
	Private Sub onEdit() Handles TopPanel.ThirdButtonClicked

		Dim gridView As DevExpress.XtraGrid.Views.Grid.GridView = Me.GetGridView
		Dim obj As CALTEVEX.COM.dati.unitaDiMisura = ViewHelpers.GetFocusedRow(Of CALTEVEX.COM.dati.unitaDiMisura)(gridView)
		Me.GetGridView = gridView

		If obj Is Nothing Then
			DevExpress.XtraEditors.XtraMessageBox.Show(Localizzazione.SELEZIONA_UN_RECORD_NA, Localizzazione.DETTAGLIO_DATO_NA , MessageBoxButtons.OK, MessageBoxIcon.Information)

			Exit Sub
		End If

		' The edit works on a copy loaded in its own unit of work, so cancelling the dialog leaves
		' the grid's object untouched.
		unitOfWork = New DevExpress.Xpo.UnitOfWork
		Dim dato As CALTEVEX.COM.dati.unitaDiMisura = unitOfWork.GetObjectByKey(Of CALTEVEX.COM.dati.unitaDiMisura)(obj.gid)
		If dato IsNot Nothing Then
			Using dlg As New UnitOfMeasureForm(dato, AddressOf SaveRecord)
				If dlg.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
					Try
                        ' After a confirmed edit, the cache is dropped and the list is reloaded so
                        ' the committed changes appear.
                        GetDataSession().DropIdentityMap()
                        Me.GetUnits.Reload()

					Catch ex As Exception
						Dim xtraEx As New ErrorReporter(Localizzazione.ERRORE_RILETTURA_LISTA_DATI, ex, "Ucontrolloiva.OnDatiModificati")
						xtraEx.ShowErrorDialog(True)
					End Try
				End If
			End Using
		End If
		' SaveRecord clears the field on success; this branch covers a cancelled or failed edit.
		If unitOfWork IsNot Nothing Then
			unitOfWork.Dispose()
			unitOfWork = Nothing
		End If

	End Sub

	Private Sub onApplicaFiltro() Handles TopPanel.FlyoutConfirmed

		Using dlg As New FilterDialog
			dlg.SetGridControl(Me.GetGridControl)
            dlg.GetFilterControl().FilterCriteria = Me.GetGridView.ActiveFilterCriteria
			If dlg.ShowDialog(Startup.GetMainForm()) = System.Windows.Forms.DialogResult.OK Then
				' In restricted mode the chosen criteria are discarded and a message is shown.
				If _staccatoDaListaBasePortr Then
					DevExpress.XtraEditors.XtraMessageBox.Show(Localizzazione.IMPOSSIBILE_FILTRARE, Localizzazione.INFORMAZIONE_NA, MessageBoxButtons.OK, MessageBoxIcon.Information)

				Else
                    Me.GetGridView.ActiveFilterCriteria = dlg.GetFilterControl().FilterCriteria

				End If

			End If
		End Using
        
	End Sub
	
	Private Sub setReadOnly(ByVal bReadOnly As Boolean) Handles TopPanel.CheckedChanged
		Me.GetGridView.OptionsBehavior.ReadOnly = bReadOnly
	End Sub
	Private Sub GridView2_HideCustomizationForm(ByVal sender As Object, ByVal e As EventArgs)

		Dim stato As LicenseStatus = LicenseStatus.NotValid
		Try
			stato = LicenseService.GetLicenseStatus(20UI, 14UI, True, False)
		Catch ex As Exception
		End Try
		' Repeats the constructor's license check. If the check fails, the layout is not saved and
		' the handler stays attached.
		If AppPaths.IsStateAllowed(stato) Then
			If AppPaths.IsClockExpired() Then
				DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358723074), ResourceStringResolver.GetString(358722985), MessageBoxButtons.OK, MessageBoxIcon.Information)
				Exit Sub
			End If
		Else
			DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358722944), ResourceStringResolver.GetString(358722985), MessageBoxButtons.OK, MessageBoxIcon.Information)
			Exit Sub
		End If


		Me.GetGridView.SaveLayoutToRegistry(AppPaths.BuildTitle(_layoutKey))
		' The handler detaches itself after one save; onCustomize reattaches it each time
		' customization opens.
		RemoveHandler GetGridView.HideCustomizationForm, AddressOf GridView2_HideCustomizationForm
	End Sub
	
    Private Sub onCustomize() Handles TopPanel.FlyoutCancelled

		Me.GetGridView.ShowCustomization()
		' Removing the handler before adding it keeps one subscription even when customization is
		' opened repeatedly.
		RemoveHandler GetGridView.HideCustomizationForm, AddressOf GridView2_HideCustomizationForm
		AddHandler GetGridView.HideCustomizationForm, AddressOf GridView2_HideCustomizationForm
	End Sub
	Private Sub gridView_RowUpdated(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GetGridView.RowUpdated
		' Inline grid edits are saved directly, each with a fresh modification time.
		Dim objA As CALTEVEX.COM.dati.unitaDiMisura = CType(e.Row, CALTEVEX.COM.dati.unitaDiMisura)
		objA.dataUltimaModifica = DateTime.Now
		objA.Save()
    End Sub
    Private Sub onStampa() Handles TopPanel.FlyoutReset
        If GetGridControl.IsPrintingAvailable Then
            Me.GetGridControl.ShowRibbonPrintPreview()
        End If
    End Sub
End Class
