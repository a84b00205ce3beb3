''' <summary>
''' Modal confirmation form: OK asks LicenseService.eao for a LicenseStatus, stores it and closes
''' with OK, while Cancel closes without changing it; callers read the status through GetResult
''' after the dialog returns.
''' </summary>
Public NotInheritable Class ConfirmDialog
    ''' <summary>
    ''' Holds the status from the last OK click or SetResult call, whichever came last.
    ''' </summary>
    Private mRisposta As LicenseStatus

    Private Sub OkButton_Click(sender As System.Object, e As System.EventArgs) Handles OkButton.Click
        mRisposta = LicenseService.eao(90UI, 14UI, True, False)
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub
    Function GetResult() As LicenseStatus
        Return mRisposta
    End Function
    Sub SetResult(Val As LicenseStatus)
        mRisposta = Val
    End Sub


    Private Sub CancelDialogButton_Click(sender As System.Object, e As System.EventArgs) Handles CancelDialogButton.Click
        ' The stored status keeps its previous value, so callers should check DialogResult first.
        DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Protected Friend Overrides Function LoadFormIcon() As System.Drawing.Icon
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ConfirmDialog))
        ' Reads the icon from this form's embedded resources under the "$this.Icon" key.
        Return CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    End Function


End Class
