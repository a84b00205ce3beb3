' The web shop: its connection settings (host, key and secret saved from the settings form are shown again when it
' reopens; its enabled flag is stored as the bytes the settings read back), and what the program sends to it (against
' a server the test starts on 127.0.0.1).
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

    ' Payment types page, send to the shop: the focused payment type is sent to the shop's host and keeps the id
    ' the shop answers.
    <Fact>
    Public Sub SendsTheFocusedPaymentTypeToTheShop()
        UseFreshStore()
        Dim gid = Guid.NewGuid(), rid = Guid.NewGuid()
        Using uow As New UnitOfWork()
            Dim tp As New tipoPagamento(uow) With {.gid = gid, .sigla = "MP05", .descrizione = "Bonifico"}
            uow.CommitChanges()
        End Using
        Using settings = UseOwnSettings(IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString())), shop As New LocalWebServer("{""rid"":""" & rid.ToString() & """}"), main As New MainForm2(), page As New PaymentTypesForm()
            EndpointProvider.SetHost(shop.Url)
            page.Show()
            page.GridView1.FocusedRowHandle = 0
            page.GetTopPanel().SixthButton.PerformClick()
            Assert.Single(shop.Requests)
        End Using
        Using s As New Session()
            Assert.Equal(rid, s.GetObjectByKey(Of tipoPagamento)(gid).rid)
        End Using
    End Sub

End Class
