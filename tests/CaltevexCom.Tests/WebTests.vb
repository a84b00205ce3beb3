' Web-shop connection settings: host, key and secret saved from the settings form are shown again when it reopens; its
' enabled flag is stored as the bytes the settings read back.
Public Class WebTests

    <Fact>
    Public Sub ShopConnectionSettingsAreSavedAndShownAgain()
        UseFreshStore()
        Dim host = "http://127.0.0.1:" & New Random().Next(20000, 30000) & "/"
        Using form As New SettingsForm()
            form.Show()
            form.HostEdit.Text = host
            form.KeyEdit.Text = "ck_test"
            form.SecretEdit.Text = "cs_test"
            form.EnabledCheck.Checked = True
            form.SaveButton.PerformClick()
        End Using
        Using s As New Session()
            Assert.Equal(BitConverter.GetBytes(True), s.ExecuteScalar("SELECT valore FROM tINI"))
        End Using

        Using form As New SettingsForm()
            form.Show()
            Assert.Equal(host, form.HostEdit.Text)
            Assert.Equal("ck_test", form.KeyEdit.Text)
            Assert.Equal("cs_test", form.SecretEdit.Text)
        End Using
    End Sub

End Class
