''' <summary>
''' Modal dialog that closes with OK only once the text field holds non-blank input, which callers
''' then read through GetInputText.
''' </summary>
Public NotInheritable Class InputDialog

    Private Sub InputDialog_Load(sender As Object, e As EventArgs) Handles Me.Load
        LogoPicture.Image = ImageResources.aacf
    End Sub

    Private Sub OkButton_Click(sender As Object, e As EventArgs) Handles OkButton.Click
        If Not String.IsNullOrWhiteSpace(InputTextEdit.Text) Then
            ' Setting DialogResult closes a modal form, so empty or whitespace-only input never
            ' closes it here.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Else
            InputTextEdit.Focus()
            DevExpress.XtraEditors.XtraMessageBox.Show("Il campo ""Indirizzo e-mail"" è obbligatorio, compilarlo per inviare la richiesta di aggiornamento numeri di serie.", "Attenzione!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    Private Sub WebsiteLink_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles WebsiteLink.LinkClicked
        ' Passes the link's visible text to Process.Start, which opens it with the shell's default
        ' handler.
        System.Diagnostics.Process.Start(WebsiteLink.Text)
    End Sub

    ''' <summary>
    ''' Returns the text untrimmed, typed as Object.
    ''' </summary>
    Public Function GetInputText() As Object
        Return InputTextEdit.Text
    End Function

End Class
