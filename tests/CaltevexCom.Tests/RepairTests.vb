' Repairs: the repair statuses page.
Public Class RepairTests

    ' Repair statuses page (New): a status left blank is refused, the description typed is saved with the new status.
    <Fact>
    Public Sub NewStatusNeedsItsDescriptionAndIsSavedWithIt()
        UseFreshStore()
        Dim openWhenBlank As Boolean
        Using host As New System.Windows.Forms.Form(), page As New RepairStateForm()
            host.Controls.Add(page)
            host.Show()
            OnDialog(Of RepairStateForm2)(Sub(f)
                                              f._pnl_corpo.GetActionButton().PerformClick()
                                              openWhenBlank = f.DialogResult = System.Windows.Forms.DialogResult.None
                                              f.DescriptionEdit.EditValue = "In attesa del cliente"
                                              f._pnl_corpo.GetActionButton().PerformClick()
                                              If f.DialogResult <> System.Windows.Forms.DialogResult.OK Then f.Close()
                                          End Sub)
            page.GetTopPanel().FirstButton.PerformClick()
        End Using
        Assert.True(openWhenBlank)
        Using uow As New UnitOfWork()
            Assert.Equal("In attesa del cliente", Assert.Single(New XPCollection(Of riparazioneStato)(uow)).descrizione)
        End Using
    End Sub

End Class
