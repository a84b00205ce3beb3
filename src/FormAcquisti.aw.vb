' Validates an expense document before sending its registration data, and assigns it the next
' protocol number. SaveInvoice runs a chain of guard checks, each showing a message and returning
' early, then fills an UpdateService from the document's fields and builds a request with one
' update item. AssignProtocolNumber sets the registration date and protocol number on the shared
' _currentExpense that SaveInvoice later checks. The small exception class carries a fixed
' resource message.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports CALTEVEX.COM.dati

Partial Public NotInheritable Class ExpenseDocumentForm
    Inherits ToolbarForm

    Private ReadOnly _currentExpense As documentoDiSpesa_Tes

    Private Sub SaveInvoice(sender As Object, e As EventArgs)
        If _currentExpense.gid = Guid.Empty Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358837939), ResourceStringResolver.GetString(358837973), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        If _currentExpense.numProtocollo <= 0 Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358837961), ResourceStringResolver.GetString(358837776), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            GetProtocolNumberEdit().Focus()
            Exit Sub
        End If
        ' A DateTime left at its default has Ticks 0, so any value below 100 counts as no
        ' registration date.
        If _currentExpense.dataRegistrazione.Ticks < 100 Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358837880), ResourceStringResolver.GetString(358837824), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            GetEndDateEditor().Focus()
            Exit Sub
        End If
        If Not LicenseManager.HasFeature4096() Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358837673), ResourceStringResolver.GetString(358716190), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Dim service = New UpdateService()
        service.SetDescription(_currentExpense.SDI_ID)
        service.SetCategory(_currentExpense.numDocumento)
        service.SetStartDate(DateFormatter.toDataFattureCheck(_currentExpense.dataDocumento))
        ' With a supplier country, the reference is formatted from its country code and VAT
        ' number; without one, the description taken from SDI_ID must be non-blank or saving
        ' stops.
        If _currentExpense.idFornitore.nazione IsNot Nothing Then
            Dim s = _currentExpense.idFornitore.nazione.sigla
            service.SetReference(String.Format(ResourceStringResolver.GetString(358837548), _currentExpense.idFornitore.nazione.sigla, _currentExpense.idFornitore.piva))
        Else

            ' ReSharper disable once ConvertIfStatementToReturnStatement
            If String.IsNullOrWhiteSpace(service.GetDescription()) Then
                XtraMessageBox.Show(ResourceStringResolver.GetString(358837521), ResourceStringResolver.GetString(358837414), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
        End If
        Dim fu As New clsTTFatturaUpdate(service)
        Dim i As New List(Of clsTTFatturaUpdate_Item) From {
            service.CreateUpdateItem(_currentExpense.sezionale, CStr(_currentExpense.numProtocollo), _currentExpense.dataRegistrazione)
            }
        ' The same single item is added to fu.items and also passed to BuildUpdateRequest.
        For Each item As clsTTFatturaUpdate_Item In i
            fu.items.Add(item)
        Next
        service.BuildUpdateRequest(i)

        ConfirmDialog()
    End Sub

    Private Sub AssignProtocolNumber(sender As Object, e As EventArgs)
        ' An empty date editor gets today in both the editor and the field, so the year filter
        ' below always has a date.
        If GetEndDateEditor().EditValue Is DBNull.Value Then
            GetEndDateEditor().EditValue = Today
            _currentExpense.dataRegistrazione = Today
        End If

        Dim id = DataSession.Evaluate(Of documentoDiSpesa_Tes)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358837379)),
                                                               CriteriaOperator.Parse(ResourceStringResolver.GetString(358837496), Year(_currentExpense.dataRegistrazione), _currentExpense.sezionale))
        ' The evaluated value is incremented, e.g. 41 gives 42; with no match numbering restarts
        ' at 1. Only the no-match branch also writes the editor.
        If id IsNot Nothing Then
            _currentExpense.numProtocollo = CInt(id) + 1
        Else
            GetProtocolNumberEdit().EditValue = 1
            _currentExpense.numProtocollo = 1
        End If
    End Sub
End Class

Public NotInheritable Class ExpenseInvoiceDefaults
    Inherits AppException2
    Public Sub New()
        MyBase.New(ResourceStringResolver.GetString(358629915))
    End Sub
End Class
