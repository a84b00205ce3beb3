' Loyalty: the prize catalogue (its page and edit window), the cards page and referral commissions.
Public Class FidelityTests

    ' Loyalty prize catalogue: a new prize is saved only once it has a VAT code and a till department, and an article prize needs its article.
    <Fact>
    Public Sub PrizeIsSavedOnlyWithVatDepartmentAndArticle()
        ' Every test starts from an empty store, so the Assert.Single reads further down see only
        ' the records this test creates.
        UseFreshStore()
        Using uow As New UnitOfWork()
            Dim prize As New fidelityPremio(uow)
            ' The window edits this same prize object, so after each confirm the test can read its
            ' gid to see whether it was saved.
            Using edit As New FidelityPremioForm2(prize, Nothing)
                edit.Show()
                edit.DescriptionEdit.EditValue = "Mug"
                edit.CassaDescriptionEdit.EditValue = "MUG"
                edit.AmountEdit.EditValue = 100
                ' Index 1 is the type read back below as tipo = 1, the article prize that needs an
                ' article picked.
                edit.TypeComboBox.SelectedIndex = 1
                ' Validation runs first, as leaving the fields would, so the confirm below works
                ' on validated values.
                edit.ValidateChildren()
                edit.ConfirmDialog()
                ' The gid still being Guid.Empty shows nothing was saved, because the article, VAT
                ' code and department are all missing and each lookup carries its own error text.
                Assert.Equal(Guid.Empty, prize.gid)
                Assert.NotEmpty(edit.ArticleLookUp.ErrorText)
                Assert.NotEmpty(edit.TaxCodeLookUp.ErrorText)
                Assert.NotEmpty(edit.DepartmentLookUp.ErrorText)
                ' The three references are set on the prize directly, not through the lookups, and
                ' are created in the same unit of work so they are committed together with it.
                prize.codiceIVA = New codiciIVA(uow) With {.gid = Guid.NewGuid(), .Percentuale = 22D}
                prize.repCassa = New Dipartimenti(uow) With {.gid = Guid.NewGuid()}
                prize.articolo = New articolo(uow) With {.gid = Guid.NewGuid()}
                edit.ConfirmDialog()
                Assert.NotEqual(Guid.Empty, prize.gid)
            End Using
            ' The commit comes after the window is disposed, and the second unit of work can only
            ' read what has been committed here.
            uow.CommitChanges()
        End Using

        Using uow As New UnitOfWork()
            Dim saved = Assert.Single(New XPCollection(Of fidelityPremio)(uow))
            Assert.Equal("Mug", saved.descrizione)
            Assert.Equal(1, saved.tipo)
        End Using
    End Sub

    ' Prizes page (New): the prize typed in its window, with the VAT code and department picked, is saved through the page's own save.
    <Fact>
    Public Sub NewPrizeFromThePrizesPageIsSaved()
        ' The VAT code and department are stored before the page opens, so each lookup has a
        ' single row and ItemIndex = 0 selects it.
        UseFreshStore()
        Using uow As New UnitOfWork()
            Dim iva As New codiciIVA(uow) With {.gid = Guid.NewGuid(), .descrizione = "22%", .Percentuale = 22D}
            Dim rep As New Dipartimenti(uow) With {.gid = Guid.NewGuid(), .descrizione = "Reparto 1"}
            uow.CommitChanges()
        End Using
        ' The result is set inside the dialog handler and checked only after the page and its host
        ' are disposed.
        Dim result As System.Windows.Forms.DialogResult
        Using host As New System.Windows.Forms.Form(), page As New FidelityPremioForm()
            host.Controls.Add(page)
            host.Show()
            ' The handler is registered before the New click below, because that click shows the
            ' window modally.
            OnDialog(Of FidelityPremioForm2)(Sub(f)
                                                 EditWindowFieldsTests.Typed(f.DescriptionEdit, "Mug")
                                                 EditWindowFieldsTests.Typed(f.CassaDescriptionEdit, "MUG")
                                                 EditWindowFieldsTests.Typed(f.AmountEdit, 100D)
                                                 f.TypeComboBox.SelectedIndex = 0
                                                 f.TaxCodeLookUp.ItemIndex = 0
                                                 f.DepartmentLookUp.ItemIndex = 0
                                                 f.ValidateChildren()
                                                 f._pnl_corpo.GetActionButton().PerformClick()
                                                 result = f.DialogResult
                                                 ' A window that did not return OK is closed, so the
                                                 ' modal call returns and the assertion after it can
                                                 ' report the failure.
                                                 If result <> System.Windows.Forms.DialogResult.OK Then f.Close()
                                             End Sub)
            ' The top panel's first button is the page's New, which opens FidelityPremioForm2.
            page.GetTopPanel().FirstButton.PerformClick()
        End Using
        Assert.Equal(System.Windows.Forms.DialogResult.OK, result)
        Using uow As New UnitOfWork()
            Dim saved = Assert.Single(New XPCollection(Of fidelityPremio)(uow))
            Assert.Equal(("Mug", "22%", "Reparto 1"), (saved.descrizione, saved.codiceIVA.descrizione, saved.repCassa.descrizione))
        End Using
    End Sub

    ' Referrals: a sale to a referred customer records the referrer's commission, each row rounded to cents on its own; a refund records none;
    ' the referrer's card lists it.
    <Fact>
    Public Sub SaleToReferredCustomerRecordsRoundedCommissionForTheReferrer()
        UseFreshStore()
        ' Worked case, reading 10 as a percent of listinoIvato × Qta: the rows give 37.05 → 3.705
        ' → 3.71 and 1.05 → 0.105 → 0.11, which sum to the asserted 3.82. Rounding the total once
        ' would give 38.10 → 3.81, and rounding midpoints to even would give 3.70 + 0.10 = 3.80.
        AffiliateCommissions.WriteDecimalSetting(10D)
        AffiliateCommissions.WriteNotificationMode(AffiliateCommissions.NotificationMode.nessuno)
        Using uow As New UnitOfWork()
            Dim referrer As New cliente(uow) With {.gid = Guid.NewGuid(), .idCliente = 1}
            ' presentatoDa links the buyer to the referrer, so the commission is credited to the
            ' referrer (idCliente 1), with the buyer (idCliente 2) as affiliato.
            Dim buyer As New cliente(uow) With {.gid = Guid.NewGuid(), .idCliente = 2, .presentatoDa = referrer}
            Dim sale As New docTes(uow) With {.gid = Guid.NewGuid(), .idCliente = buyer, .data = Date.Today}
            Dim r1 As New docRig(uow) With {.gid = Guid.NewGuid(), .idArt = "A1", .listinoIvato = 12.35D, .Qta = 3D, .idDocTes = sale}
            Dim r2 As New docRig(uow) With {.gid = Guid.NewGuid(), .idArt = "A2", .listinoIvato = 1.05D, .Qta = 1D, .idDocTes = sale}
            Dim refund As New docTes(uow) With {.gid = Guid.NewGuid(), .idCliente = buyer, .data = Date.Today}
            ' The negative quantity makes this document a refund, and Assert.Single below shows
            ' that recording it added no row.
            Dim r3 As New docRig(uow) With {.gid = Guid.NewGuid(), .idArt = "A1", .listinoIvato = 12.35D, .Qta = -1D, .idDocTes = refund}
            AffiliateCommissions.RecordAffiliateCommission(sale)
            AffiliateCommissions.RecordAffiliateCommission(refund)
            uow.CommitChanges()
        End Using

        Using uow As New UnitOfWork()
            ' A single row covers both lines of the sale together and none comes from the refund.
            Dim ris = Assert.Single(New XPCollection(Of affiliazioniRisultato)(uow))
            Assert.Equal(3.82D, ris.importo)
            Assert.Equal(1, ris.cliente.idCliente)
            Assert.Equal(2, ris.affiliato.idCliente)
            ' The referrer's card (with referrals on) lists the day's commission.
            Using UseOwnSettings(IO.Path.Combine(IO.Path.GetTempPath(), "caltevex-referral-" & Guid.NewGuid().ToString("N")))
                ' The setting is written inside UseOwnSettings, so it goes to the temporary
                ' settings folder created for this test.
                AffiliateCommissions.WriteBoolSetting(True)
                Using f As New CustomerForm(ris.cliente, Nothing)
                    Assert.Equal(1, f.GetAffiliationsCollection().Count)
                End Using
            End Using
        End Using
    End Sub

    ' Referrals, the customer card's report of a referrer's commissions: each date's footer counts the commissions of that date
    ' (two, from the same till), the report printing instead of failing on the till's name.
    <Fact>
    Public Sub CommissionsReportCountsTheCommissionsOfEachDate()
        UseFreshStore()
        Using uow As New UnitOfWork()
            Dim referrer As New cliente(uow) With {.gid = Guid.NewGuid(), .idCliente = 1}
            Dim till As New postazioni(uow) With {.gid = Guid.NewGuid(), .descrizione = "Cassa 1"}
            ' Both commissions share one date and one till, so the report's single date group must
            ' count 2.
            For Each amount In {3.82D, 1.5D}
                Dim sale As New docTes(uow) With {.gid = Guid.NewGuid(), .postazione = till, .totDocIvato = 38.2D}
                Dim ris As New affiliazioniRisultato(uow) With {.gid = Guid.NewGuid(), .cliente = referrer, .documento = sale, .importo = amount, .data = New Date(2025, 3, 4)}
            Next
            uow.CommitChanges()
        End Using
        Dim lines As String()
        Using uow As New UnitOfWork(), report As New AffiliationResultsReport()
            report.DataSource = New XPCollection(Of affiliazioniRisultato)(uow)
            ' The report is shown through the ribbon preview, and PreviewLines collects the text
            ' lines that the preview shows.
            lines = PreviewLines(Sub() Call New DevExpress.XtraReports.UI.ReportPrintTool(report).ShowRibbonPreviewDialog())
        End Using
        Assert.Contains(lines, Function(l) l.Contains("Tot. prodotti inseriti:") AndAlso l.Contains(" 2"))
    End Sub

    ' Loyalty cards page: the customers holding a card are listed with its number, those without one are not.
    <Fact>
    Public Sub CardsPageListsTheCustomersWithACard()
        UseFreshStore()
        Using uow As New UnitOfWork()
            ' Only the first customer has a tessera, so the second customer must not appear in the
            ' list.
            Dim holder As New cliente(uow) With {.gid = Guid.NewGuid(), .idCliente = 1, .descrizione = "Rossi", .tessera = "0001"}
            Dim other As New cliente(uow) With {.gid = Guid.NewGuid(), .idCliente = 2, .descrizione = "Bianchi"}
            uow.CommitChanges()
        End Using
        Using host As New System.Windows.Forms.Form(), page As New FidelityCardForm()
            host.Controls.Add(page)
            host.Show()
            ' Single fails if the page holds anything other than exactly one grid, and its main
            ' view is the grid view whose rows are checked.
            Dim view = CType(page.Controls.OfType(Of DevExpress.XtraGrid.GridControl)().Single().MainView, DevExpress.XtraGrid.Views.Grid.GridView)
            ' One row means the customer without a card was left out.
            Assert.Equal(1, view.RowCount)
            Assert.Equal("0001", CType(view.GetRow(0), cliente).tessera)
        End Using
    End Sub

End Class
