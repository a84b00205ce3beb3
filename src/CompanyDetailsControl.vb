' Edits the first company in CompanyCollection and that company's bank resources. The constructor
' binds the form to that company, or creates one and adds it when the collection is empty, then
' shows its creation and modification dates. Saving runs the validation provider and checkDati,
' stamps the identity and timestamps, persists the company and navigates back. Cancelling only
' navigates back. Bank resources are added through a dialog that can mark the new one as default,
' and they are removed from the grid after confirmation.
Imports DevExpress.XtraEditors
Imports CALTEVEX.COM.dati

Public NotInheritable Class CompanyDetailsControl


    Public Sub New()
        InitializeComponent()
        ' An empty collection means no company exists yet. SalvaAndClose treats an empty gid as a
        ' first save.
        If CompanyCollection.Count = 0 Then
            _azienda = New Company(DataSession)
            CompanyCollection.Add(_azienda)
        Else
            _azienda = CType(CompanyCollection.Object(0), Company)
        End If
        UpdatePeriodCaptions(_azienda.dataCreazione, _azienda.dataUltimaModifica)

        TabbedGroup.SelectedTabPage = CompanyTab

    End Sub
    Protected Friend Sub UpdatePeriodCaptions(ByVal ssCre As Date, ByVal ssMod As Date)
        StartDateItem.Caption = "creato in data " + ssCre.ToShortDateString
        EndDateItem.Caption = "modificato in data " + ssMod.ToShortDateString
    End Sub

    Private _azienda As Company
    Private Function checkDati() As Boolean
        ' Saving is blocked when the check-digit field has text and CurrencyEdit has no selection
        ' past index 0. Index 0 and -1 (nothing selected) both fail.
        If Not String.IsNullOrWhiteSpace(CheckDigitEdit.Text) AndAlso CurrencyEdit.SelectedIndex < 1 Then
            Call XtraMessageBox.Show("nel caso di ripartizione sul costo di un servizio/prodotto è obbligatoria la presenza dell'aliquota Iva collegata ...", "NegozioFacile", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            CurrencyEdit.Focus()
            Return False
        End If
        Return True
    End Function

    Private Sub SalvaAndClose() Handles HeaderPanel.Save
        If Not Me.ValidationProvider.Validate Then
            Call XtraMessageBox.Show("Presenza di informazioni mancanti", "NegozioFacile", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        If Not Me.checkDati Then Exit Sub

        ' Identity and creation time are set only once. The modification time is refreshed on
        ' every save.
        If _azienda.gid = Guid.Empty Then
            _azienda.gid = Guid.NewGuid
            _azienda.dataCreazione = Date.Now
        End If
        _azienda.dataUltimaModifica = Date.Now

        ' Navigation back happens only after Save succeeds. On an exception the message is shown
        ' and the form stays open for another attempt.
        Try
            _azienda.Save()
            Startup.GetMainForm().GetWindowsUIView.Controller.Back()
        Catch ex As Exception
            Call XtraMessageBox.Show(ex.Message)
            Exit Sub
        End Try
    End Sub

    Private Sub esci() Handles HeaderPanel.Cancel
        Startup.GetMainForm().GetWindowsUIView.Controller.Back()
    End Sub


    Private Sub AddAccountButton_Click(sender As Object, e As EventArgs) Handles AddAccountButton.Click
        Dim f As New BankEditForm
        Try
            If f.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' Clears the default flag on every row of the aziRisorse table, with no company
                ' filter. A failure here is only reported, and the new resource is still inserted.
                If f.GetChecked Then
                    Try
                        Dim strSql As String = "update aziRisorse set predefinita=0"
                        DataSession.ExecuteNonQuery(strSql)
                    Catch ex As Exception
                        Dim report As New ErrorReporter("AddAccountButton_Click", ex, "CompanyDetailsControl")
                        report.SendReport()
                    End Try
                End If
                Dim _risorsaAzi As New aziRisorse(Me.DataSession)
                _risorsaAzi.gid = Guid.NewGuid
                _risorsaAzi.dataCreazione = Date.Now
                _risorsaAzi.dataUltimaModifica = Date.Now
                _risorsaAzi.descrizione = f.GetName
                _risorsaAzi.banca = DataSession.GetObjectByKey(Of banca)(f.GetBankId)
                _risorsaAzi.IBAN = f.GetNoteText
                ' The resource is linked to the current company, reloaded by gid in this form's
                ' session, not to _azienda.
                Dim _azie = DataSession.GetObjectByKey(Of Company)(Startup.GetCurrentCompany().gid)
                _risorsaAzi.azienda = _azie
                If f.GetChecked Then _risorsaAzi.predefinita = True
                _risorsaAzi.Save()
                Try
                    ' Grid updates are suspended while the collection changes. Finally resumes
                    ' them even if Reload throws.
                    ResourceView.BeginDataUpdate()
                    ResourceCollection.Add(_risorsaAzi)
                    ResourceCollection.Reload()
                Finally
                    ResourceView.EndDataUpdate()
                End Try
            End If
        Finally
            ' The dialog is disposed whether or not it returned OK.
            f.Dispose()
        End Try
    End Sub

    Private Sub TaxCodeEdit_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles TaxCodeEdit.Validating
        If TaxCodeValidator.IsValidTaxCode(CType(sender, TextEdit).Text) Then Exit Sub
        ' An invalid tax code can still be accepted with Yes. No cancels validation and keeps
        ' focus in the editor.
        If XtraMessageBox.Show("conferma inserimento valori nulli ?", "attenzione ...", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.No Then e.Cancel = True
    End Sub

    Private Sub VatNumberEdit_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles VatNumberEdit.Validating
        If TaxCodeValidator.IsValidVatNumber(VatNumberEdit.Text) Then Exit Sub
        ' The same rule as the tax code applies: Yes accepts an invalid VAT number, No cancels
        ' validation.
        If XtraMessageBox.Show("conferma inserimento valori nulli ?", "Attenzione ...", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.No Then e.Cancel = True
    End Sub

    Private Sub DeleteResourceButton_Click(sender As Object, e As System.EventArgs) Handles DeleteResourceButton.Click
        Dim dRow As aziRisorse
        dRow = ViewHelpers.GetFocusedRow(Of aziRisorse)(ResourceView)
        ' Does nothing when no row is focused.
        If dRow Is Nothing Then Return
        Dim ret = XtraMessageBox.Show("Conferma Eliminazione ???", "Eliminazione associazione titolo-libro", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If ret <> Windows.Forms.DialogResult.Yes Then Exit Sub

        ' The row is removed from the collection before deletion. Reload then resyncs the grid.
        ResourceCollection.Remove(dRow)
        dRow.Delete()
        ResourceCollection.Reload()
    End Sub


End Class
