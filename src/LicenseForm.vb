''' <summary>Shows the state of the licence and the registration key; "Attiva" opens the activation screen.</summary>
Public Class LicenseForm
    Inherits SimpleDialog

    Private ReadOnly StateLabel As New Label With {.AutoSize = True}

    Public Sub New()
        Text = "Licenza"
        AddRow("Stato", StateLabel)
        ' The key sits in a read-only text edit, so it can be selected but not changed.
        AddRow("Chiave", New DevExpress.XtraEditors.TextEdit With {.Text = LicenseService.GetRegKey(), .[ReadOnly] = True})
        Dim activateButton As New DevExpress.XtraEditors.SimpleButton With {.Text = "Attiva"}
        AddHandler activateButton.Click, Sub()
                                             Using activation As New ActivationForm()
                                                 activation.ShowDialog(Me)
                                             End Using
                                             ' The status is read again after the activation
                                             ' window closes, so the label shows any activation
                                             ' made there.
                                             ShowState()
                                         End Sub
        AddRow("", activateButton)
        CancelDialogButton.Visible = False
        ' The label is filled before the dialog is first shown.
        ShowState()
    End Sub

    Private Sub ShowState()
        StateLabel.Text = LicenseService.getCurrentLicenseStatus().ToString()
    End Sub
End Class
