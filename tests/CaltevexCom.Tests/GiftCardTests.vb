' Gift cards: saving a new card from its page and its edit form, topping one up and printing it, and finding a card by code at the till to show its balance.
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

    ' Gift cards page (New): the card keeps the amount and description typed, and opens with a movement of that amount; a
    ' description typed in another card's window that was closed without saving (Edit, cancel) stays unsaved.
    <Fact>
    Public Sub NewCardFromThePageKeepsItsAmountAndDescription()
        UseFreshStore()
        Using uow As New UnitOfWork()
            Dim card As New giftCard(uow) With {.gid = Guid.NewGuid(), .bCode = "GC0", .descrizione = "Natale"}
            uow.CommitChanges()
        End Using
        Using host As New System.Windows.Forms.Form(), page As New GiftCardForm2()
            host.Controls.Add(page)
            host.Show()
            page.MainView.FocusedRowHandle = 0
            OnDialog(Of GiftCardForm)(Sub(f)
                                          EditWindowFieldsTests.Typed(f.txtDescco, "Cambiata")
                                          f.CancelDialog()
                                      End Sub)
            page.GetTopPanel().ThirdButton.PerformClick()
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
            Dim card = New XPCollection(Of giftCard)(uow).Single(Function(c) c.bCode = "GC1")
            Assert.Equal((50D, "Compleanno"), (card.importoIniziale, card.descrizione))
            Assert.Equal(50D, Assert.Single(card.giftCardsMovimenti).valore)
            Assert.Equal("Natale", New XPCollection(Of giftCard)(uow).Single(Function(c) c.bCode = "GC0").descrizione)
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

    ' Gift cards page: Conteggi adds a movement of the amount typed to the focused card; the print button (label window OK)
    ' opens the card's print preview. What the card prints is selected by a hidden criterion.
    <Fact>
    Public Sub TopUpAddsAMovementAndTheCardIsPrinted()
        UseFreshStore()
        Dim key = Guid.NewGuid()
        Using uow As New UnitOfWork()
            Dim card As New giftCard(uow) With {.gid = key, .bCode = "GC1", .importoIniziale = 50D}
            Dim load As New giftCardsMovimento(uow) With {.gid = Guid.NewGuid(), .giftCard = card, .valore = 50D}
            uow.CommitChanges()
        End Using
        Dim shown As List(Of String)
        Using host As New System.Windows.Forms.Form(), page As New GiftCardForm2()
            host.Controls.Add(page)
            host.Show()
            page.MainView.FocusedRowHandle = 0
            OnDialog(Of ValueEditForm)(Sub(f)
                                           f.SetDecimalValue(20D)
                                           f.DialogResult = System.Windows.Forms.DialogResult.OK
                                       End Sub)
            page.GetTopPanel().FifthButton.PerformClick()
            OnDialog(Of ReportSelectDialog)(Sub(f) f.DialogResult = System.Windows.Forms.DialogResult.OK)
            shown = DialogsDuring(Sub() page.GetTopPanel().SecondButton.PerformClick())
        End Using
        Using uow As New UnitOfWork()
            Assert.Equal({20D, 50D}, uow.GetObjectByKey(Of giftCard)(key).giftCardsMovimenti.Select(Function(m) m.valore).OrderBy(Function(v) v))
        End Using
        Assert.Contains(shown, Function(t) t.StartsWith("PrintPreviewRibbonFormEx"))
    End Sub

End Class
