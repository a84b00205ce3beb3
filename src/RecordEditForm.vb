''' <summary>
''' Edit dialog that shows the lookup field only for the third mode entry, and accepts with OK only
''' after the validation provider passes.
''' </summary>
Public NotInheritable Class RecordEditForm

    Private Sub ModeCombo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModeCombo.SelectedIndexChanged

        ' Any other index, including -1 when nothing is selected, hides the lookup item.
        If ModeCombo.SelectedIndex = 2 Then
            LookUpItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            LookUpItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

    End Sub

    Private Sub OkButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkButton.Click
        If ValidationProvider.Validate = True Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub
End Class
