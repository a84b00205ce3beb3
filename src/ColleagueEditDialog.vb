''' <summary>
''' Collects a linked document kind, chosen from a lookup filled on load, plus name, date,
''' description, code and secondary text. The OK handler closes the dialog only after validation
''' passes, and callers then read the entered values through the getter functions.
''' </summary>
Public NotInheritable Class ColleagueEditDialog
    Private Sub ColleagueEditDialog_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The lookup shows CtlDescrizione but stores Prg as its EditValue, so that is the value
        ' GetDocumentKind later converts.
        Me.TypeLookUp.Properties.DataSource = ElectronicInvoiceExporter.GetLinkedDocumentKinds()
        Me.TypeLookUp.Properties.DisplayMember = "CtlDescrizione"
        Me.TypeLookUp.Properties.ValueMember = "Prg"
    End Sub

    Private Function controllaDati() As Boolean
        ' Clears any earlier error so a corrected selection no longer shows the old message.
        Me.TypeLookUp.ErrorText = String.Empty

        If Me.TypeLookUp.EditValue Is Nothing Then
            DevExpress.XtraEditors.XtraMessageBox.Show("Selezionare un tipo DDT!", "Dati Incompleti")
            Me.TypeLookUp.ErrorText = "Selezionare un tipo DDT!"
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' When validation fails, DialogResult stays unset and the dialog remains open for correction.
    ''' </summary>
    Private Sub BtnAnnulla2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OkButton.Click
        If Me.controllaDati = True Then
            Me.DialogResult = DialogResult.OK
        End If
    End Sub

    Public Function GetDocumentKind() As ElectronicInvoiceExporter.eDOC_COLLEGATI
        ' EditValue holds the selected Prg, which is converted to Integer and returned as the enum
        ' value.
        Return CInt(Me.TypeLookUp.EditValue)
    End Function

    Public Function GetNameValue() As String
        Return Me.NameTextEdit.Text
    End Function
    Public Function GetDateValue() As Date
        Return Me.DateEdit.EditValue
    End Function

    Public Function GetDescriptionValue() As String
        Return Me.DescriptionTextEdit.Text
    End Function

    Public Function GetCodeValue() As String
        Return Me.CodeTextEdit.Text
    End Function

    Public Function GetSecondaryValue() As String
        Return Me.SecondaryTextEdit.Text
    End Function

End Class
