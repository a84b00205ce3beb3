' Keeps the dialog open until its validation provider passes, and exposes two text editors and a
' checkbox through getter and setter pairs, so callers can fill them before showing it and read
' them back after OK.
Imports DevExpress.XtraEditors

Public NotInheritable Class FaxEntryDialog
    Private Sub OkButton_Click(sender As System.Object, e As System.EventArgs) Handles OkButton.Click
        ' On failure a message box appears and DialogResult stays unset, so the dialog remains
        ' open for correction.
        If Not ValidationProvider.Validate Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358959119), ResourceStringResolver.GetString(358825410))
            Return
        End If

        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Public Function GetFirstText() As String
        Return Me.FirstTextEdit.Text

    End Function

    Public Sub SetFirstText(ByVal title As String)
        Me.FirstTextEdit.Text = title
    End Sub

    Public Function GetSecondText() As String
        Return Me.SecondTextEdit.Text

    End Function

    Public Sub SetSecondText(ByVal URL As String)
        Me.SecondTextEdit.Text = URL
    End Sub

    Public Function GetChecked() As Boolean
        Return Me.EnabledCheck.Checked

    End Function

    Public Sub SetChecked(ByVal full As Boolean)
        Me.EnabledCheck.Checked = full
    End Sub
End Class
