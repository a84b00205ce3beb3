' Repairs: a new repair from the repairs page, its status, delivery, deposit and settlement, card and labels; the labs and
' repair statuses pages.
Public Class RepairTests

    ' A repair of customer Rossi (with a VAT number and a payment term, as an invoice needs) in status "Da ritirare", as the
    ' repairs page saves it (its edit window's customer binding is a hidden text); its key.
    Private Shared Function StoredRepair() As Guid
        UseFreshStore()
        Using uow As New UnitOfWork()
            RepairInvoicing.SeedRepairStatuses(uow)
            Dim c As New cliente(uow) With {.gid = Guid.NewGuid(), .idCliente = 150, .descrizione = "Rossi", .PIVA = "01234567890",
                .idPagamento = New pagamento(uow) With {.gid = Guid.NewGuid(), .descrizione = "Contanti"}}
            Dim r As New riparazione(uow) With {.gid = Guid.NewGuid(), .codice = "RIP_0001", .cliente = c, .dataCreazione = Now, .dataIngresso = Today}
            r.stato = New riparazioneStatoHistory(uow) With {.gid = Guid.NewGuid(), .riparazione = r, .stato = uow.GetObjectByKey(Of riparazioneStato)(RepairInvoicing.RepairStatusKeys()(1))}
            uow.CommitChanges()
            Return r.gid
        End Using
    End Function

    ' The repairs page in the main window, its filter button off and the repair focused, for the job.
    Private Shared Sub OnRepairsPage(job As Action(Of RepairsControl))
        Using main = UseMainWindow(), host As New System.Windows.Forms.Form(), page As New RepairsControl()
            host.Controls.Add(page)
            host.Show()
            page.FilterToggle.Checked = False
            page.RepairView.FocusedRowHandle = 0
            job(page)
        End Using
    End Sub

    ' Repairs page, status cell (read-only button off): the status picked in the status window (confirmed with its button
    ' captioned Ok) becomes the repair's status, with the first one kept in the history.
    <Fact>
    Public Sub StatusPickedFromTheListIsAddedToTheHistory()
        Dim repair = StoredRepair()
        Dim working = RepairInvoicing.RepairStatusKeys()(2)
        OnRepairsPage(Sub(page)
                          page.ReadOnlyToggle.Checked = False
                          Dim table = Controls(page.RepairGrid).OfType(Of System.Windows.Forms.DataGridView)().Single()
                          OnDialog(Of RepairStatusDialog)(Sub(f)
                                                              f.StatusLookUp.EditValue = working
                                                              Controls(f).OfType(Of DevExpress.XtraEditors.SimpleButton)().Single(Function(b) b.Text = "Ok").PerformClick()
                                                          End Sub)
                          table.CurrentCell = table(table.Columns.Cast(Of System.Windows.Forms.DataGridViewColumn)().Single(Function(c) c.Tag Is page.ColumnStatus).Index, 0)
                          table.BeginEdit(True)
                      End Sub)
        Using uow As New UnitOfWork()
            Assert.Equal(working, uow.GetObjectByKey(Of riparazione)(repair).stato.stato.gid)
            Assert.Equal(2, New XPCollection(Of riparazioneStatoHistory)(uow).Count)
        End Using
    End Sub

    ' Repairs page, Edit: the status picked in the edit window (its required fields typed again, as their bindings are hidden
    ' texts) is added to the repair's history; Delete (Yes) then removes the repair.
    <Fact>
    Public Sub EditAddsTheStatusPickedAndDeleteRemovesTheRepair()
        Dim repair = StoredRepair()
        Dim working = RepairInvoicing.RepairStatusKeys()(2)
        Dim statusAfterEdit As Guid, historyAfterEdit As Integer
        OnRepairsPage(Sub(page)
                          OnDialog(Of RepairEditForm)(Sub(f)
                                                          f.GetCustomerLookup().EditValue = CType(page.RepairView.GetRow(0), riparazione).cliente.gid
                                                          f.GetStatusLookup().EditValue = working
                                                          EditWindowFieldsTests.Typed(f.GetReviewDateEdit(), Today.AddDays(7))
                                                          EditWindowFieldsTests.Typed(f.GetDescriptionEdit(), "Schermo rotto")
                                                          f.ConfirmDialog()
                                                          If f.DialogResult <> System.Windows.Forms.DialogResult.OK Then f.Close()
                                                      End Sub)
                          page.EditButton.PerformClick()
                          Using uow As New UnitOfWork()
                              statusAfterEdit = uow.GetObjectByKey(Of riparazione)(repair).stato.stato.gid
                              historyAfterEdit = New XPCollection(Of riparazioneStatoHistory)(uow).Count
                          End Using
                          Using AnswerMessages()
                              page.DeleteButton.PerformClick()
                          End Using
                      End Sub)
        Assert.Equal(working, statusAfterEdit)
        Assert.Equal(2, historyAfterEdit)
        Using uow As New UnitOfWork()
            Assert.Empty(New XPCollection(Of riparazione)(uow))
        End Using
    End Sub

    ' Repairs page, actions menu, delivered (Yes): the repair is stamped as handed back today.
    <Fact>
    Public Sub DeliveredStampsTheReturnDate()
        Dim repair = StoredRepair()
        OnRepairsPage(Sub(page)
                          Using AnswerMessages()
                              page.MenuPanel.ConfirmButton.PerformClick()
                          End Using
                      End Sub)
        Using uow As New UnitOfWork()
            Assert.Equal(Today, uow.GetObjectByKey(Of riparazione)(repair).dataRiconsegna.Date)
        End Using
    End Sub

    ' Repairs page with no repair listed, actions menu: the totals (a message to pick a repair) and the card leave the page
    ' without an error.
    <Fact>
    Public Sub MenuTotalsAndCardWithNoRepairStopQuietly()
        UseFreshStore()
        OnRepairsPage(Sub(page)
                          Using AnswerMessages()
                              page.MenuPanel.CloseButton.PerformClick()
                              page.MenuPanel.ActionButton.PerformClick()
                          End Using
                      End Sub)
    End Sub

    ' Repairs page, totals: a deposit of 20 taken by invoice (through the invoice window, TD01) makes an invoice of 20 linked to
    ' the repair and books the deposit (one whose invoice window is closed first books nothing); settling it by invoice then
    ' makes the closing invoice and marks the repair settled.
    <Fact>
    Public Sub DepositAndSettlementAreInvoicedForTheRepair()
        Dim repair = StoredRepair()
        Dim vat = Guid.NewGuid(), department = Guid.NewGuid()
        Using uow As New UnitOfWork()
            ElectronicInvoiceExporter.SeedInvoiceTypes(uow)
            Dim carrier As New articolo(uow) With {.gid = Guid.NewGuid(), .idArticolo = "RACCONTO", .descrizione = "Acconto",
                .idCodiceIVA = New codiciIVA(uow) With {.gid = vat, .Percentuale = 22D, .descrizione = "IVA 22"},
                .idDipartimento = New Dipartimenti(uow) With {.gid = department, .idDipartimento = 1, .descrizione = "Reparto 1"}}
            uow.CommitChanges()
        End Using
        Dim invoice = Sub(d As DataEntryForm3)
                          d.GetCurrencyLookUp().EditValue = CType(d.GetCurrencyLookUp().Properties.DataSource, XPCollection).Cast(Of fatturaTipi)().Single(Function(t) t.sigla = "TD01").gid
                          d.GetInvoiceButton().PerformClick()
                      End Sub
        Dim deposit = Sub(answer As Action(Of DataEntryForm3))
                          OnDialog(Of TotalsDialog)(Sub(f)
                                                        OnDialog(Of DataEntryForm3)(answer)
                                                        Controls(f).OfType(Of DevExpress.XtraEditors.SpinEdit)().Single().EditValue = 20D
                                                        Dim lookUps = Controls(f).OfType(Of DevExpress.XtraEditors.LookUpEdit)().ToList()
                                                        lookUps(0).EditValue = vat
                                                        lookUps(1).EditValue = department
                                                        TotalsChoices(f, 0, DocumentBuilder.eTipoDocumento.FATTURA)
                                                    End Sub)
                      End Sub
        Dim booked As Decimal
        OnRepairsPage(Sub(page)
                          Using AnswerMessages()
                              deposit(Sub(d) d.Close())
                              page.TotalsButton.PerformClick()
                              deposit(invoice)
                              page.TotalsButton.PerformClick()
                              Using uow As New UnitOfWork()
                                  booked = uow.GetObjectByKey(Of riparazione)(repair).accontoVersato
                              End Using
                              OnDialog(Of TotalsDialog)(Sub(f)
                                                            OnDialog(Of DataEntryForm3)(invoice)
                                                            TotalsChoices(f, 1, DocumentBuilder.eTipoDocumento.FATTURA)
                                                        End Sub)
                              page.TotalsButton.PerformClick()
                          End Using
                      End Sub)
        Assert.Equal(20D, booked)
        Using uow As New UnitOfWork()
            Dim saved = uow.GetObjectByKey(Of riparazione)(repair)
            Assert.True(saved.Saldata)
            Assert.Equal(2, saved.docTesCollection.Count)
            Assert.Equal(20D, saved.docTesCollection.Max(Function(d) d.totDocIvato))
        End Using
    End Sub

    ' Repairs page, actions menu: the repair card and the labels (label window OK) print the repair's code and customer.
    <Fact>
    Public Sub CardAndLabelsPrintTheRepair()
        StoredRepair()
        Dim shown As New List(Of String)
        OnRepairsPage(Sub(page)
                          shown.AddRange(DialogsDuring(Sub() page.MenuPanel.ActionButton.PerformClick()))
                          OnDialog(Of ReportSelectDialog)(Sub(f) f.DialogResult = System.Windows.Forms.DialogResult.OK)
                          shown.AddRange(DialogsDuring(Sub() page.MenuPanel.RefreshButton.PerformClick()))
                      End Sub)
        Dim previews = shown.Where(Function(t) t.StartsWith("PrintPreviewRibbonFormEx")).ToList()
        Assert.Equal(2, previews.Count)
        Assert.All(previews, Sub(t) Assert.Contains("RIP_0001  Rossi", t))
    End Sub

    ' Labs page: Edit saves the phone typed in the lab window; Delete (Yes) removes the lab.
    <Fact>
    Public Sub LabIsEditedAndDeletedFromItsPage()
        UseFreshStore()
        Dim lab = Guid.NewGuid()
        Using uow As New UnitOfWork()
            Dim l As New riparazioneLaboratorio(uow) With {.gid = lab, .nominativo = "Mario", .telefono = "06123"}
            uow.CommitChanges()
        End Using
        Dim phoneAfterEdit As String
        Using host As New System.Windows.Forms.Form(), page As New RepairListForm()
            host.Controls.Add(page)
            host.Show()
            page._gv.FocusedRowHandle = 0
            OnDialog(Of RepairLabForm)(Sub(f)
                                           EditWindowFieldsTests.Typed(f.TextTelefono, "06999")
                                           f.ConfirmDialog()
                                       End Sub)
            page.GetTopPanel().ThirdButton.PerformClick()
            Using uow As New UnitOfWork()
                phoneAfterEdit = uow.GetObjectByKey(Of riparazioneLaboratorio)(lab).telefono
            End Using
            Using AnswerMessages()
                page.GetTopPanel().FourthButton.PerformClick()
            End Using
        End Using
        Assert.Equal("06999", phoneAfterEdit)
        Using uow As New UnitOfWork()
            Assert.Empty(New XPCollection(Of riparazioneLaboratorio)(uow))
        End Using
    End Sub

    ' Repair statuses page: a status of the shop's own is edited and deleted (Yes); the statuses the invoicing rests on are
    ' refused for deletion.
    <Fact>
    Public Sub OwnStatusIsEditedAndDeletedReservedOnesAreKept()
        UseFreshStore()
        Dim own = Guid.NewGuid()
        Using uow As New UnitOfWork()
            RepairInvoicing.SeedRepairStatuses(uow)
            Dim status As New riparazioneStato(uow) With {.gid = own, .descrizione = "Attesa"}
            uow.CommitChanges()
        End Using
        Dim descriptionAfterEdit As String
        Using host As New System.Windows.Forms.Form(), page As New RepairStateForm()
            host.Controls.Add(page)
            host.Show()
            Dim focus = Sub(status As Guid) page.GridView.FocusedRowHandle = Enumerable.Range(0, page.GridView.RowCount).Single(Function(r) CType(page.GridView.GetRow(r), riparazioneStato).gid = status)
            focus(own)
            OnDialog(Of RepairStateForm2)(Sub(f)
                                              f.DescriptionEdit.EditValue = "Attesa cliente"
                                              f._pnl_corpo.GetActionButton().PerformClick()
                                              If f.DialogResult <> System.Windows.Forms.DialogResult.OK Then f.Close()
                                          End Sub)
            page.GetTopPanel().ThirdButton.PerformClick()
            Using uow As New UnitOfWork()
                descriptionAfterEdit = uow.GetObjectByKey(Of riparazioneStato)(own).descrizione
            End Using
            Using AnswerMessages()
                focus(own)
                page.GetTopPanel().FourthButton.PerformClick()
                focus(RepairInvoicing.RepairStatusKeys()(1))
                page.GetTopPanel().FourthButton.PerformClick()
            End Using
        End Using
        Assert.Equal("Attesa cliente", descriptionAfterEdit)
        Using uow As New UnitOfWork()
            Assert.Equal(RepairInvoicing.RepairStatusKeys().OrderBy(Function(k) k), New XPCollection(Of riparazioneStato)(uow).Select(Function(x) x.gid).OrderBy(Function(k) k))
        End Using
    End Sub

    ' Picks the totals window's operation (0 the deposit, 1 the settlement) and document, and confirms it.
    Private Shared Sub TotalsChoices(f As TotalsDialog, operation As Integer, document As DocumentBuilder.eTipoDocumento)
        Dim combos = Controls(f).OfType(Of System.Windows.Forms.ComboBox)().ToList()
        combos(0).SelectedIndex = operation
        combos(1).SelectedItem = document
        f.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    ' Repairs page (Add), on the store as it is, with customer Rossi and the repair statuses: the edit window's required
    ' fields typed (their bindings are hidden texts), the job done in it, then OK; the repair card that follows is closed.
    Private Shared Sub AddRepair(job As Action(Of RepairEditForm), Optional listed As Action(Of RepairsControl) = Nothing)
        Dim customer = Guid.NewGuid()
        Using uow As New UnitOfWork()
            RepairInvoicing.SeedRepairStatuses(uow)
            Dim c As New cliente(uow) With {.gid = customer, .idCliente = 1, .descrizione = "Rossi"}
            uow.CommitChanges()
        End Using
        Using host As New System.Windows.Forms.Form(), page As New RepairsControl()
            host.Controls.Add(page)
            host.Show()
            OnDialog(Of RepairEditForm)(Sub(f)
                                            OnDialog(Of RepairForm)(Sub(card) card.Close())
                                            f.GetCustomerLookup().EditValue = customer
                                            f.GetStatusLookup().EditValue = RepairInvoicing.RepairStatusKeys()(1)
                                            EditWindowFieldsTests.Typed(f.GetReviewDateEdit(), Today.AddDays(7))
                                            EditWindowFieldsTests.Typed(f.GetDescriptionEdit(), "Schermo rotto")
                                            job(f)
                                            f.ConfirmDialog()
                                            If f.DialogResult <> System.Windows.Forms.DialogResult.OK Then f.Close()
                                        End Sub)
            page.AddButton.PerformClick()
            If listed IsNot Nothing Then listed(page)
        End Using
    End Sub

    ' Repairs page (Add): the repair is saved with its code and its first status in the history, and shows in the list once
    ' the page's filter button (its criterion is a hidden text) is off.
    <Fact>
    Public Sub NewRepairIsSavedWithItsFirstStatusAndListed()
        UseFreshStore()
        AddRepair(Sub(f)
                  End Sub,
                  Sub(page)
                      page.FilterToggle.Checked = False
                      Assert.Equal(1, page.RepairView.RowCount)
                  End Sub)
        Using uow As New UnitOfWork()
            Dim repair = Assert.Single(New XPCollection(Of riparazione)(uow))
            Assert.False(String.IsNullOrEmpty(repair.codice))
            Assert.Equal(RepairInvoicing.RepairStatusKeys()(1), repair.stato.stato.gid)
        End Using
    End Sub

    ' A repair added on a fresh store with two articles (V1 at 61, B1 at 24.4), typed by their description in the card's
    ' quick entry.
    Private Shared Sub AddRepairWithTwoArticles()
        UseFreshStore()
        Using uow As New UnitOfWork()
            Dim glass As New articolo(uow) With {.gid = Guid.NewGuid(), .idArticolo = "V1", .descrizione = "Vetro display", .listinoVendita = 50D, .listinoVenditaIvato = 61D}
            Dim battery As New articolo(uow) With {.gid = Guid.NewGuid(), .idArticolo = "B1", .descrizione = "Batteria", .listinoVendita = 20D, .listinoVenditaIvato = 24.4D}
            uow.CommitChanges()
        End Using
        AddRepair(Sub(f)
                      For Each typed In {"Vetro", "Batteria"}
                          f.GetQuickEntryEdit().Text = typed
                          f.GetAddByCodeButton().PerformClick()
                      Next
                  End Sub)
    End Sub

    ' Repair card (Add): two articles typed by their description in the card's quick entry are saved as the repair's rows,
    ' with their prices, and make its totals.
    <Fact>
    Public Sub ArticlesAddedToANewRepairAreSavedAsItsRows()
        AddRepairWithTwoArticles()
        Using uow As New UnitOfWork()
            Dim repair = Assert.Single(New XPCollection(Of riparazione)(uow))
            Dim rows = New XPCollection(Of riparazioneRiga)(uow).OrderBy(Function(r) r.idArticolo).ToList()
            Assert.Equal({"B1", "V1"}, rows.Select(Function(r) r.idArticolo))
            Assert.Equal({24.4D, 61D}, rows.Select(Function(r) r.listinoIvato))
            Assert.All(rows, Sub(r) Assert.Equal(repair.gid, r.riparazione.gid))
            Assert.Equal(85.4D, repair.importoIvato)
        End Using
    End Sub

    ' Repair card (Edit): of a repair saved with two articles, the one removed with its row's delete button goes from the
    ' store on saving; the other stays.
    <Fact>
    Public Sub ArticleRemovedWithItsRowButtonIsDeletedOnSaving()
        AddRepairWithTwoArticles()
        Dim removed As String = Nothing
        OnRepairsPage(Sub(page)
                          OnDialog(Of RepairEditForm)(Sub(f)
                                                          f.GetCustomerLookup().EditValue = New XPCollection(Of cliente)(f.DataSession).Single().gid
                                                          EditWindowFieldsTests.Typed(f.GetReviewDateEdit(), Today.AddDays(7))
                                                          EditWindowFieldsTests.Typed(f.GetDescriptionEdit(), "Schermo rotto")
                                                          removed = CType(f.GetRecordsGridView().GetRow(0), clsRiparazioneArticolo).idArticolo
                                                          Dim table = Controls(f.GetGridHost()).OfType(Of DataGridView)().Single()
                                                          table.CurrentCell = table(table.Columns.Cast(Of DataGridViewColumn)().Single(Function(c) c.Tag Is f.DeleteColumn).Index, 0)
                                                          table.BeginEdit(True)
                                                          CType(f.GetRecordsGridView().ActiveEditor, ButtonEdit).PerformClick(f.DeleteButtonEdit.Buttons(0))
                                                          f.ConfirmDialog()
                                                          If f.DialogResult <> DialogResult.OK Then f.Close()
                                                      End Sub)
                          page.EditButton.PerformClick()
                      End Sub)
        Using uow As New UnitOfWork()
            Assert.NotEqual(removed, Assert.Single(New XPCollection(Of riparazioneRiga)(uow)).idArticolo)
        End Using
    End Sub

    ' Repair card (Add), files: the file picked in the card's file dialog is copied into the repair's own folder under the
    ' repairs' documents folder (set here) and recorded with the repair; Delete (Yes) on the repairs page removes the copy.
    <Fact>
    Public Sub FilePickedForANewRepairIsKeptWithIt()
        UseFreshStore()
        Dim dir = IO.Path.Combine(IO.Path.GetTempPath(), "caltevex-repair-" & Guid.NewGuid().ToString("N"))
        Using UseOwnSettings(dir)
            Dim photo = IO.Path.Combine(dir, "foto.jpg")
            IO.Directory.CreateDirectory(dir)
            IO.File.WriteAllText(photo, "foto")
            RepairInvoicing.SetDocumentFolderSetting(IO.Path.Combine(dir, "Riparazioni"))
            AddRepair(Sub(f)
                          ChooseFile(photo)
                          f.GetAddFilesButton().PerformClick()
                      End Sub)
            Dim codice As String
            Using uow As New UnitOfWork()
                Dim repair = Assert.Single(New XPCollection(Of riparazione)(uow))
                codice = repair.codice
                Dim file = Assert.Single(New XPCollection(Of riparazioneDocumento)(uow))
                Assert.Equal({"foto.jpg", repair.codice}, {file.nomeFile, file.riparazione.codice})
                Assert.True(IO.File.Exists(IO.Path.Combine(dir, "Riparazioni", repair.codice, "foto.jpg")))
            End Using
            OnRepairsPage(Sub(page)
                              Using AnswerMessages()
                                  page.DeleteButton.PerformClick()
                              End Using
                          End Sub)
            Assert.False(IO.File.Exists(IO.Path.Combine(dir, "Riparazioni", codice, "foto.jpg")))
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
