' Gift cards: saving a new card from its page and its edit form, and finding a card by code at the till to show its balance.
Public Class GiftCardTests

    ' Gift card create: the edit form saves a new card and refuses to re-save an existing one without the list's check.
    <Fact>
    Public Sub EditFormSavesNewCardAndRefusesExistingOneWithoutCheck()
        UseFreshStore()
        Dim card As giftCard
        Using uow As New UnitOfWork()
            card = New giftCard(uow)
            Using edit As New GiftCardForm(card, Nothing)
                edit.Show()
                edit.txtBarcoh.EditValue = "GC1"
                edit.ValidateChildren()
                edit.ConfirmDialog()
                Assert.Equal(System.Windows.Forms.DialogResult.OK, edit.DialogResult)
                Assert.Throws(Of Exception)(Sub() edit.ConfirmDialog())
            End Using
            uow.CommitChanges()
        End Using

        Using uow As New UnitOfWork()
            Dim saved = Assert.Single(New XPCollection(Of giftCard)(uow))
            Assert.Equal(card.gid, saved.gid)
            Assert.Equal("GC1", saved.bCode)
        End Using
    End Sub

    ' Gift cards page (New): the card keeps the amount and description typed, and opens with a movement of that amount.
    <Fact>
    Public Sub NewCardFromThePageKeepsItsAmountAndDescription()
        UseFreshStore()
        Using host As New System.Windows.Forms.Form(), page As New GiftCardForm2()
            host.Controls.Add(page)
            host.Show()
            OnDialog(Of GiftCardForm)(Sub(f)
                                          EditWindowFieldsTests.Typed(f.txtBarcoh, "GC1")
                                          EditWindowFieldsTests.Typed(f.TextEdit5, 50D)
                                          EditWindowFieldsTests.Typed(f.txtDescco, "Compleanno")
                                          f.ConfirmDialog()
                                          If f.DialogResult <> System.Windows.Forms.DialogResult.OK Then f.Close()
                                      End Sub)
            page.GetTopPanel().FirstButton.PerformClick()
        End Using
        Using uow As New UnitOfWork()
            Dim card = Assert.Single(New XPCollection(Of giftCard)(uow))
            Assert.Equal((50D, "Compleanno"), (card.importoIniziale, card.descrizione))
            Assert.Equal(50D, Assert.Single(card.giftCardsMovimenti).valore)
        End Using
    End Sub

    ' Paying with a gift card: the typed code finds the card, its balance is the sum of its movements, the rest is still owed.
    <Fact>
    Public Sub PaymentFormFindsCardByCodeAndShowsBalanceAndAmountStillOwed()
        UseFreshStore()
        Using uow As New UnitOfWork()
            Dim card As New giftCard(uow) With {.gid = Guid.NewGuid(), .bCode = "GC7", .intestatario = "Rossi"}
            Dim load As New giftCardsMovimento(uow) With {.gid = Guid.NewGuid(), .giftCard = card, .valore = 40D}
            Dim spent As New giftCardsMovimento(uow) With {.gid = Guid.NewGuid(), .giftCard = card, .valore = -10D}
            uow.CommitChanges()
        End Using

        Using pay As New GiftCardPaymentForm(50D, Nothing)
            pay.CodeEdit.Text = "GC7"
            pay.ValidateChildren()
            Assert.Equal("Rossi", CStr(pay.HolderEdit.EditValue))
            Assert.Equal(30D, CDec(pay.BalanceEdit.EditValue))
            Assert.Equal(20D, CDec(pay.RemainingBalanceEdit.EditValue))
        End Using
    End Sub

End Class
