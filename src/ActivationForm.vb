''' <summary>
''' Asks the activation code and asks the licensing component to validate the licence; the state
''' it answers is shown, and the screen closes with OK only when that state is allowed.
''' </summary>
Public Class ActivationForm
    Inherits SimpleDialog

    Private ReadOnly CodeEdit As New DevExpress.XtraEditors.TextEdit
    Private ReadOnly StateLabel As New Label With {.AutoSize = True}

    Public Sub New()
        Text = "Attivazione"
        AddRow("Codice di attivazione", CodeEdit)
        AddRow("Stato", StateLabel)
        StateLabel.Text = LicenseService.getCurrentLicenseStatus().ToString()
        OkButton.Text = "Attiva"
        OkButton.DialogResult = DialogResult.None
        AddHandler OkButton.Click, AddressOf Activate
        ClientSize = New Size(440, 140)
    End Sub

    Private Sub Activate(ByVal sender As Object, ByVal e As EventArgs)
        Dim state As LicenseStatus = LicenseService.ValidateLicenza(90UI, 14UI, True, False)
        StateLabel.Text = state.ToString()
        If AppPaths.IsStateAllowed(state) Then
            DialogResult = DialogResult.OK
        Else
            DevExpress.XtraEditors.XtraMessageBox.Show("Attivazione non riuscita: " & state.ToString(), Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
End Class
