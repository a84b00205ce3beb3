' Rentals: contracts (new, edit, close), rented items (status, return) and contracts due (open a contract).
Public Class RentalTests

    ' Rental contracts (new, from the contracts page): the customer picked gets a contract with the amount typed and the next
    ' number of the contracts' counter, and the page lists it.
    <Fact>
    Public Sub NewContractTakesTheCounterNumberAndIsListed()
        ' Each test starts from UseFreshStore, so the Single, Empty and row-count assertions only
        ' see the objects that the test creates.
        UseFreshStore()
        Using uow As New UnitOfWork()
            Dim c As New cliente(uow) With {.gid = Guid.NewGuid(), .idCliente = 150, .descrizione = "Rossi"}
            Dim shop As New Company(uow) With {.gid = Guid.NewGuid()}
            ' The customer and company are committed before the page opens, so that Rossi is the
            ' only customer the picker can show at row 0.
            uow.CommitChanges()
            Startup.SetCurrentCompany(shop)
        End Using
        ' The counter is set to 41, so the contract created below is expected to take 42. The
        ' check on the stored contract confirms this.
        ContractService.SaveContractNumber(41)
        Using main = UseMainWindow(), host As New Windows.Forms.Form(), page As New RentalContractsControl With {.Dock = Windows.Forms.DockStyle.Fill}
            host.Controls.Add(page)
            host.Show()
            Windows.Forms.Application.DoEvents()
            ' Both dialog handlers are set up before NewContractButton is clicked, because the
            ' dialogs are modal. The ClientDialog handler is set up inside the picker handler, so
            ' it only waits for the dialog that follows a pick.
            OnDialog(Of CustomerPickerForm2)(Sub(f)
                                                 OnDialog(Of ClientDialog)(Sub(d)
                                                                               ' The amount of 50 goes into the first SpinEdit of
                                                                               ' the dialog's table layout, so that editor must
                                                                               ' stay the first spin editor there.
                                                                               d.Controls.OfType(Of Windows.Forms.TableLayoutPanel)().Single().Controls.OfType(Of DevExpress.XtraEditors.SpinEdit)().First().EditValue = 50D
                                                                               d.AcceptButton.PerformClick()
                                                                               ' If the accept click left DialogResult at None,
                                                                               ' setting Cancel still closes the modal dialog, so a
                                                                               ' refused input ends the test instead of hanging it.
                                                                               If d.DialogResult = Windows.Forms.DialogResult.None Then d.DialogResult = Windows.Forms.DialogResult.Cancel
                                                                           End Sub)
                                                 ' Pumping messages here lets the picker's grid fill
                                                 ' before row 0 is focused.
                                                 Windows.Forms.Application.DoEvents()
                                                 f.CustomerGridView.FocusedRowHandle = 0
                                                 f.SelectButton.PerformClick()
                                                 If f.DialogResult = Windows.Forms.DialogResult.None Then f.DialogResult = Windows.Forms.DialogResult.Cancel
                                             End Sub)
            page.NewContractButton.PerformClick()
            ' The detail view should now list exactly one row: the new contract.
            Assert.Equal(1, page.ItemsDetailView.RowCount)
        End Using
        Using uow As New UnitOfWork()
            Dim contract = Assert.Single(New XPCollection(Of contratto)(uow))
            ' The fields are compared as strings in one array, so a single failure shows all
            ' three: 41 + 1 = 42, 50D gives "50", and the customer is Rossi.
            Assert.Equal({"42", "50", "Rossi"}, {CStr(contract.num), CStr(CInt(contract.importo)), contract.idCliente.descrizione})
        End Using
    End Sub

    ''' <summary>
    ''' One contract holds two items of article R1, with states 0 and 1 and serials S0 and S1.
    ''' Closing it must release only the state-0 item and keep the other on the contract.
    ''' </summary>
    <Fact>
    Public Sub ClosingFreesOnlyTheItemsStillOutOnRent()
        UseFreshStore()
        Dim contractGid = Guid.NewGuid()
        Using uow As New UnitOfWork()
            Dim art As New articolo(uow) With {.gid = Guid.NewGuid(), .idArticolo = "R1"}
            Dim contract As New contratto(uow) With {.gid = contractGid}
            ' Each serial is built from its state ("S" & st), so the assertions can find an item
            ' by serial and know which state it started in.
            For Each st In {0, 1}
                contract.articoloInNoleggios.Add(New articoloInNoleggio(uow) With {.gid = Guid.NewGuid(), .idArticolo = art, .stato = st, .seriale = "S" & st, .via = "Via Roma 1", .city = "Milano"})
            Next
            uow.CommitChanges()
        End Using

        Using uow As New UnitOfWork()
            ' CloseContract runs on an object loaded in a new unit of work. The test commits that
            ' unit of work itself, and the result is read back in a third session.
            RentalContractsControl.CloseContract(uow.GetObjectByKey(Of contratto)(contractGid))
            uow.CommitChanges()
        End Using

        Using uow As New UnitOfWork()
            Dim contract = uow.GetObjectByKey(Of contratto)(contractGid)
            ' The return date must be stamped with the current time, so it is accepted if it falls
            ' within the last minute.
            Assert.InRange(contract.dataRientroEffettiva, Now.AddMinutes(-1), Now)
            Assert.Equal("S1", contract.articoloInNoleggios.Single().seriale)
            ' S0 is searched for across all items, because it has left the contract's list.
            Dim freed = New XPCollection(Of articoloInNoleggio)(uow).Single(Function(i) i.seriale = "S0")
            ' The freed item loses its contract, moves to state 2, and has its address cleared to
            ' empty strings rather than Nothing.
            Assert.Null(freed.idContratto)
            Assert.Equal(2, freed.stato)
            Assert.Equal(String.Empty, freed.via)
            Assert.Equal(String.Empty, freed.city)
        End Using
    End Sub

    ' A contract no. 7 of customer Rossi (Via Roma 1, Milano) on an article R1 of 10.00 (12.20 with VAT); with an item of
    ' serial S0 still out on rent when rented is set. Returns the contract's gid.
    Private Shared Function StoredContract(rented As Boolean) As Guid
        Using uow As New UnitOfWork()
            Dim c As New cliente(uow) With {.gid = Guid.NewGuid(), .descrizione = "Rossi", .indirizzo = "Via Roma 1", .city = "Milano"}
            Dim art As New articolo(uow) With {.gid = Guid.NewGuid(), .idArticolo = "R1", .descrizione = "Trapano", .listinoVendita = 10D, .listinoVenditaIvato = 12.2D}
            Dim contract As New contratto(uow) With {.gid = Guid.NewGuid(), .num = 7, .idCliente = c, .dataStipula = Today, .importo = 50D}
            ' The item copies the customer's address and is only added when rented is True.
            ' Without it the contract has no items.
            If rented Then contract.articoloInNoleggios.Add(New articoloInNoleggio(uow) With {.gid = Guid.NewGuid(), .idArticolo = art, .stato = 0, .seriale = "S0", .via = c.indirizzo, .city = c.city})
            uow.CommitChanges()
            ' The gid is read after the commit, while the unit of work is still open.
            Return contract.gid
        End Using
    End Function

    ' A rental page as the main window shows it.
    Private Shared Function Shown(Of T As Windows.Forms.Control)(host As Windows.Forms.Form, page As T) As T
        page.Dock = Windows.Forms.DockStyle.Fill
        host.Controls.Add(page)
        host.Show()
        ' Pumping messages lets the page load its grid before a test focuses a row or clicks a
        ' button.
        Windows.Forms.Application.DoEvents()
        Return page
    End Function

    ' Rental contracts (edit, from the contracts page): an article picked with its serial in the contract's window becomes a
    ' rented item of the contract, with the article's value and the customer's address; the note typed is kept.
    <Fact>
    Public Sub EditedContractTakesTheArticleAddedWithItsSerial()
        UseFreshStore()
        ' The contract starts with no items, so the single item asserted later is the one added
        ' through the dialog.
        Dim id = StoredContract(False)
        Using host As New Windows.Forms.Form()
            Dim page = Shown(host, New RentalContractsControl())
            OnDialog(Of ContractArticlesForm)(Sub(f)
                                                  OnDialog(Of ArticleEditDialog2)(Sub(d)
                                                                                      Dim edits = d.Controls.OfType(Of Windows.Forms.TableLayoutPanel)().Single().Controls
                                                                                      ' The lookup gets the gid of the only article in the
                                                                                      ' store, read through a separate Session.
                                                                                      edits.OfType(Of DevExpress.XtraEditors.LookUpEdit)().Single().EditValue = New XPCollection(Of articolo)(New Session()).Single().gid
                                                                                      ' The serial goes into the first plain TextEdit.
                                                                                      ' LookUpEdit and MemoEdit both derive from TextEdit,
                                                                                      ' so they are excluded by type.
                                                                                      edits.OfType(Of DevExpress.XtraEditors.TextEdit)().First(Function(e) TypeOf e IsNot DevExpress.XtraEditors.LookUpEdit AndAlso TypeOf e IsNot DevExpress.XtraEditors.MemoEdit).Text = "SN1"
                                                                                      d.AcceptButton.PerformClick()
                                                                                  End Sub)
                                                  ' The order matters: AddArticleButton opens
                                                  ' ArticleEditDialog2, handled above, and the note is
                                                  ' set before OK saves the form.
                                                  f.AddArticleButton.PerformClick()
                                                  f.NotesEdit.EditValue = "Consegna a domicilio"
                                                  f.OkButton.PerformClick()
                                              End Sub)
            ' The edit and close buttons act on the focused row, which here is the only stored
            ' contract.
            page.ItemsDetailView.FocusedRowHandle = 0
            page.EditContractButton.PerformClick()
        End Using
        Using uow As New UnitOfWork()
            Dim contract = uow.GetObjectByKey(Of contratto)(id)
            Assert.Equal("Consegna a domicilio", contract.note)
            Dim item = Assert.Single(contract.articoloInNoleggios)
            ' The item's value of 10 matches the article's price without VAT (10.00, not 12.20).
            ' CInt turns it into the "10" being compared.
            Assert.Equal({"R1", "SN1", "10", "Via Roma 1", "Milano"}, {item.idArticolo.idArticolo, item.seriale, CStr(CInt(item.valore)), item.via, item.city})
        End Using
    End Sub

    ' Rental contracts (close, from the contracts page): on Yes the item still out on rent comes back, and the return is stamped.
    <Fact>
    Public Sub ClosedContractFromThePageTakesBackItsItem()
        UseFreshStore()
        Dim id = StoredContract(True)
        ' The automatic answers to the confirmation message only apply inside this Using block.
        Using host As New Windows.Forms.Form(), answers = AnswerMessages()
            Dim page = Shown(host, New RentalContractsControl())
            page.ItemsDetailView.FocusedRowHandle = 0
            page.CloseContractButton.PerformClick()
        End Using
        Using uow As New UnitOfWork()
            Dim contract = uow.GetObjectByKey(Of contratto)(id)
            Assert.InRange(contract.dataRientroEffettiva, Now.AddMinutes(-1), Now)
            ' After closing, the contract has no items, but the item still exists in the store
            ' with state 2.
            Assert.Empty(contract.articoloInNoleggios)
            Assert.Equal(2, New XPCollection(Of articoloInNoleggio)(uow).Single().stato)
        End Using
    End Sub

    ' Rented items (status): the state and note chosen for the focused item are saved.
    <Fact>
    Public Sub RentedItemTakesTheStateChosen()
        UseFreshStore()
        ' The returned gid is not needed, because the store holds only one item.
        StoredContract(True)
        Using host As New Windows.Forms.Form()
            Dim page = Shown(host, New RentedItemsControl())
            OnDialog(Of ArticleEditDialog2)(Sub(d)
                                                Dim edits = d.Controls.OfType(Of Windows.Forms.TableLayoutPanel)().Single().Controls
                                                ' Choosing DISP in the combo box is expected to be
                                                ' stored as state 1, as the assertion below checks.
                                                edits.OfType(Of Windows.Forms.ComboBox)().Single().SelectedItem = RentalHelper.RentalStatus.DISP
                                                edits.OfType(Of DevExpress.XtraEditors.MemoEdit)().Single().Text = "Graffiato"
                                                d.AcceptButton.PerformClick()
                                            End Sub)
            page.MainGridView.FocusedRowHandle = 0
            page.EditButton.PerformClick()
        End Using
        Using uow As New UnitOfWork()
            Dim item = New XPCollection(Of articoloInNoleggio)(uow).Single()
            ' The serial stays S0, so only the state and the note change.
            Assert.Equal({"1", "Graffiato", "S0"}, {CStr(item.stato), item.note, item.seriale})
        End Using
    End Sub

    ' Rented items (return): on Yes the focused item, out on rent, comes back and its contract is closed.
    <Fact>
    Public Sub ReturnedItemClosesItsContract()
        UseFreshStore()
        Dim id = StoredContract(True)
        Using host As New Windows.Forms.Form(), answers = AnswerMessages()
            Dim page = Shown(host, New RentedItemsControl())
            page.MainGridView.FocusedRowHandle = 0
            page.ReleaseButton.PerformClick()
        End Using
        Using uow As New UnitOfWork()
            ' A contract that has not been closed keeps Date.MinValue, so any other date shows the
            ' return was stamped.
            Assert.NotEqual(Date.MinValue, uow.GetObjectByKey(Of contratto)(id).dataRientroEffettiva)
            Dim item = New XPCollection(Of articoloInNoleggio)(uow).Single()
            Assert.Null(item.idContratto)
            Assert.Equal(2, item.stato)
        End Using
    End Sub

    ' Contracts due (open contract): the contract of a row of the due list (which the list's hidden criterion would give) opens
    ' in the contract's window, and the note typed there is saved.
    <Fact>
    Public Sub DueContractOpensAndKeepsTheNoteTyped()
        UseFreshStore()
        Dim id = StoredContract(True)
        Using host As New Windows.Forms.Form()
            Dim page = Shown(host, New ContractsPanel())
            ' The grid gets one row directly, skipping the list's own criterion. Only the
            ' contract's gid and number are filled in.
            page.GridControl.DataSource = New List(Of clsContrattoEsito) From {New clsContrattoEsito With {.gidContratto = id, .numeroContratto = 7}}
            OnDialog(Of ContractArticlesForm)(Sub(f)
                                                  f.NotesEdit.EditValue = "Sollecitato"
                                                  f.OkButton.PerformClick()
                                              End Sub)
            page.BandedView.FocusedRowHandle = 0
            ' Raising OpenLink with empty arguments acts like clicking the link. The contract is
            ' taken from the focused row, so the row must be focused first.
            page.ContractLinkEdit.RaiseOpenLink(page.ContractLinkEdit, New DevExpress.XtraEditors.Controls.OpenLinkEventArgs(Nothing))
        End Using
        Using uow As New UnitOfWork()
            Assert.Equal("Sollecitato", uow.GetObjectByKey(Of contratto)(id).note)
        End Using
    End Sub

End Class
