' Lets the user choose a category in a tree and keeps its Guid key in selectedId, which
' GetSelectedId returns after the dialog closes.
Partial Public NotInheritable Class WebCategoryPickerForm
    Inherits MainForm
    Private selectedId As Guid
    Public Sub New()
        InitializeComponent()
    End Sub
    Public Function GetSelectedId() As Guid
        Return selectedId
    End Function
    Public Sub SetSelectedId(ByVal pID As Guid)
        selectedId = pID
    End Sub
    Private Sub cmdSave_Click(sender As System.Object, e As System.EventArgs) Handles OkButton.Click
        ' If no node is focused, the dialog ends as Cancel and selectedId keeps its earlier value.
        If CategoryTree.FocusedNode Is Nothing Then
            DevExpress.XtraEditors.XtraMessageBox.Show("Nessuna categoria selezionata", "Informazione", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Information)
            DialogResult = Windows.Forms.DialogResult.Cancel
        Else
            ' Reads the key-field column of the focused node; CType throws if that value is not a
            ' Guid.
            selectedId = CType(CategoryTree.FocusedNode(CategoryTree.KeyFieldName), Guid)
            DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub
End Class
