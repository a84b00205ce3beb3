''' <summary>
''' A dialog that collects a code text, a switch state and a check state: callers preset and read
''' them through the get/set pairs, and the OK handler sets the result to OK only once the text is
''' non-blank and at most 10 characters long.
''' </summary>
Public Class NameDialog

    Private Sub OkButton_Click(sender As Object, e As EventArgs) Handles OkButton.Click
        ' Clears the previous error first, so a corrected entry no longer shows the old marker.
        NameEdit.ErrorText = String.Empty

        ' Whitespace-only text such as "   " counts as empty; returning leaves DialogResult unset.
        If String.IsNullOrWhiteSpace(NameEdit.Text) Then
            DevExpress.XtraEditors.XtraMessageBox.Show("Attenzione è necessario specificare il codice dell'inventario", "NegozioFacile", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            NameEdit.ErrorText = "Obbligatorio"
            Return
        End If

        ' Length counts the raw text including spaces, so " ABCDEFGHIJ" (11 characters) is
        ' rejected.
        If NameEdit.Text.Length > 10 Then
            DevExpress.XtraEditors.XtraMessageBox.Show("Attenzione il codice puo' essere lungo al massimo 10 caratteri", "NegozioFacile", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            NameEdit.ErrorText = "Massimo 10 caratteri"
            Return
        End If

        DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    Public Function GetText() As String
        ' The text is returned untrimmed, exactly as validated.
        Return NameEdit.Text
    End Function

    Public Sub SetText(ByVal value As String)
        NameEdit.Text = value
    End Sub

    Public Function GetStateSwitchOn() As Boolean
        Return StateSwitch.IsOn
    End Function

    Public Sub SetStateSwitchOn(ByVal value As Boolean)
        StateSwitch.IsOn = value
    End Sub

    Public Function GetCheckBoxChecked() As Boolean
        Return CheckBox.Checked
    End Function

    Public Sub SetCheckBoxChecked(ByVal value As Boolean)
        CheckBox.Checked = value
    End Sub
End Class
