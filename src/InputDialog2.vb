' A dialog that collects one text value and closes with OK only after dxValidationProvider1
' passes. Callers read the value with GetInputText.
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors

Public NotInheritable Class InputDialog2
  Public Sub New()
    InitializeComponent()
  End Sub
  Private Sub bOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bOK.Click
    ' If validation fails, DialogResult is left unset, so the dialog stays open.
    If (dxValidationProvider1.Validate()) Then Me.DialogResult = DialogResult.OK
  End Sub
  Public Function GetInputText() As String
    Return CStr(teIPAddress.EditValue)
  End Function

  Private Sub teIPAddress_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles teIPAddress.KeyDown
    ' Enter with non-blank text clicks OK, which still runs validation.
    If e.KeyCode = Keys.Enter AndAlso Not String.IsNullOrWhiteSpace(CType(sender, TextEdit).Text) Then 'controllo se venga premuto enter per fare la stessa cosa del bOK
      bOK.PerformClick()
    End If
  End Sub
End Class
