' Repairs: a new repair from the repairs page; the repair statuses page.
Public Class RepairTests

    ' Repairs page (Add): the repair is saved with its code and its first status in the history, and shows in the list once
    ' the page's filter button (its criterion is a hidden text) is off.
    <Fact>
    Public Sub NewRepairIsSavedWithItsFirstStatusAndListed()
        UseFreshStore()
        Dim customer = Guid.NewGuid()
        Using uow As New UnitOfWork()
            RepairInvoicing.SeedRepairStatuses(uow)
            Dim c As New cliente(uow) With {.gid = customer, .idCliente = 1, .descrizione = "Rossi"}
            uow.CommitChanges()
        End Using
        Dim status = RepairInvoicing.RepairStatusKeys()(1)
        Using host As New System.Windows.Forms.Form(), page As New RepairsControl()
            host.Controls.Add(page)
            host.Show()
            OnDialog(Of RepairEditForm)(Sub(f)
                                            OnDialog(Of RepairForm)(Sub(card) card.Close())
                                            f.GetStateLookup().EditValue = customer
                                            f.GetCityLookup().EditValue = status
                                            EditWindowFieldsTests.Typed(f.GetReviewDateEdit(), Today.AddDays(7))
                                            EditWindowFieldsTests.Typed(f.GetNameEdit(), "Schermo rotto")
                                            f.ConfirmDialog()
                                            If f.DialogResult <> System.Windows.Forms.DialogResult.OK Then f.Close()
                                        End Sub)
            page.AddButton.PerformClick()
            page.FilterToggle.Checked = False
            Assert.Equal(1, page.RepairView.RowCount)
        End Using
        Using uow As New UnitOfWork()
            Dim repair = Assert.Single(New XPCollection(Of riparazione)(uow))
            Assert.False(String.IsNullOrEmpty(repair.codice))
            Assert.Equal(status, repair.stato.stato.gid)
        End Using
    End Sub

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
