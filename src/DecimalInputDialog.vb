' Dialog for entering one decimal amount through an on-screen keypad. The caller sets a starting
' value with SetValue, shows the form, and reads GetValue after an OK result. Keypad events from
' ItemPanel go to NumericKeypad helpers acting on LayoutControl.
Imports DevExpress.XtraEditors
Partial Public NotInheritable Class DecimalInputDialog
    Inherits MainForm
    Public Sub New()
        InitializeComponent()
    End Sub
    Public Function GetValue() As Decimal
        ' CDec turns an empty EditValue (Nothing) into 0, and throws if the editor holds
        ' non-numeric text.
        Return CDec(ValueEdit.EditValue)
    End Function
    Public Sub SetValue(value As Decimal)
        ValueEdit.EditValue = value
    End Sub
    Private Sub DecimalInputDialog_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub
    Private Sub DecimalInputDialog_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Focus is set once the form is visible, so keypad and keyboard input reach the editor.
        ValueEdit.Focus()
    End Sub
    Private Sub ItemPanel_KeyPressed(text As String) Handles ItemPanel.KeyPressed
        NumericKeypad.InsertText(LayoutControl, text)
    End Sub
    Private Sub ItemPanel_Negate() Handles ItemPanel.Negate
        ValueEdit.EditValue = Decimal.Zero
    End Sub
    Private Sub ItemPanel_Backspace() Handles ItemPanel.Backspace
        NumericKeypad.MoveCaretLeft(LayoutControl)
    End Sub
    Private Sub ItemPanel_Submit() Handles ItemPanel.Submit
        ' On a modal form, setting DialogResult closes it and makes ShowDialog return OK.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
    Private Sub ItemPanel_Clear() Handles ItemPanel.Clear
        NumericKeypad.MoveCaretRight(LayoutControl)
    End Sub
End Class
