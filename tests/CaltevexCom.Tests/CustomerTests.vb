' Customers: the customer card (its account tab and SMS) and the customer balances page.

Public Class CustomerTests

    ' Job 38: editing a customer card; an empty e-invoice recipient code is saved as 0000000.
    <Fact>
    Public Sub SavesAnEditedCustomerWithTheDefaultRecipientCode()
        UseFreshStore()
        Dim gid = Guid.NewGuid()
        Using uow As New UnitOfWork()
            Dim it As New nazione(uow) With {.gid = Guid.NewGuid(), .descrizione = "Italia", .sigla = "IT"}
            Dim c As New cliente(uow) With {.gid = gid, .idCliente = 150, .descrizione = "Rossi", .idNazione = it}
            uow.CommitChanges()
        End Using
        Using uow As New UnitOfWork(), uow2 = uow.BeginNestedUnitOfWork()
            Dim c = uow2.GetObjectByKey(Of cliente)(gid)
            Using f As New CustomerForm(c, Sub(ByRef b As BASE_ALL, ByRef ok As Boolean) AppHelpers.SaveEntity(b, ok, uow2))
                f.Show()
                f._pnl_corpo.GetActionButton().PerformClick()
            End Using
            uow.CommitChanges()
        End Using
        Using uow As New UnitOfWork()
            Assert.Equal("0000000", uow.GetObjectByKey(Of cliente)(gid).codiceDestinatario)
        End Using
    End Sub

    ' Job 43: anonymising a customer (confirmed twice) masks its texts, drops its links and closes it, once the card is saved.
    <Fact>
    Public Sub AnonymisesACustomer()
        UseFreshStore()
        Dim gid = Guid.NewGuid()
        Using uow As New UnitOfWork()
            Dim it As New nazione(uow) With {.gid = Guid.NewGuid(), .descrizione = "Italia", .sigla = "IT"}
            Dim c As New cliente(uow) With {.gid = gid, .idCliente = 150, .descrizione = "Rossi", .email = "r@x.it", .note = "vip", .idNazione = it}
            uow.CommitChanges()
        End Using
        Dim yes As EventHandler = Sub()
                                      Dim box = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(fm) fm.GetType().Name = "MessageBoxForm")
                                      If box IsNot Nothing Then box.DialogResult = If(box.Controls.OfType(Of Button)().Count() > 1, DialogResult.Yes, DialogResult.OK)
                                  End Sub
        AddHandler Application.Idle, yes
        Try
            Using uow As New UnitOfWork(), uow2 = uow.BeginNestedUnitOfWork()
                Using f As New CustomerForm(uow2.GetObjectByKey(Of cliente)(gid), Sub(ByRef b As BASE_ALL, ByRef ok As Boolean) AppHelpers.SaveEntity(b, ok, uow2))
                    f.Show()
                    f.CloseButton.PerformClick()
                    f._pnl_corpo.GetActionButton().PerformClick()
                End Using
                uow.CommitChanges()
            End Using
        Finally
            RemoveHandler Application.Idle, yes
        End Try
        Using uow As New UnitOfWork()
            Dim c = uow.GetObjectByKey(Of cliente)(gid)
            Assert.Equal({"*****", "******", ""}, {c.descrizione, c.email, c.note})
            Assert.Null(c.idNazione)
            Assert.True(c.outOfBusiness)
        End Using
    End Sub

    ' Two customers as the web order window creates them: surname in descrizione, first name in descrizione2.
    Private Shared Sub SaveCustomers()
        Using uow As New UnitOfWork()
            Dim a As New cliente(uow) With {.gid = Guid.NewGuid(), .idCliente = 150, .descrizione = "Rossi", .descrizione2 = "Mario", .city = "Roma", .telefono = "06123", .tipo = 99}
            Dim b As New cliente(uow) With {.gid = Guid.NewGuid(), .idCliente = 151, .descrizione = "Bianchi", .descrizione2 = "Anna", .Deleted = True}
            uow.CommitChanges()
        End Using
    End Sub

    ' New site of a customer (customer card, sites): the customer lookup offers the customers of type 99 only.
    <Fact>
    Public Sub NewSiteOffersTheCustomersOfItsType()
        UseFreshStore()
        SaveCustomers()
        Using uow As New UnitOfWork(), f As New SiteEditForm(New clienteSede(uow))
            f.Show()
            Assert.Equal("Rossi", Assert.Single(f.CustomerCollection.Cast(Of cliente)()).descrizione)
        End Using
    End Sub

    ' Editing a customer's site (customer card, sites, edit): the window shows the site's name, and a name typed there is saved.
    <Fact>
    Public Sub EditedSiteShowsAndSavesItsName()
        UseFreshStore()
        SaveCustomers()
        Dim gid = Guid.NewGuid()
        Using uow As New UnitOfWork()
            Dim site As New clienteSede(uow) With {.gid = gid, .descrizione = "Sede Milano", .citta = "Milano", .idCliente = uow.FindObject(Of cliente)(Nothing)}
            uow.CommitChanges()
        End Using
        Using uow As New UnitOfWork(), f As New SiteEditForm(uow.GetObjectByKey(Of clienteSede)(gid))
            f.Show()
            Assert.Equal("Sede Milano", f.NameEdit.Text)
            EditWindowFieldsTests.Typed(f.NameEdit, "Sede Roma")
            f.ConfirmDialog()
            Assert.Equal(DialogResult.OK, f.DialogResult)
            uow.CommitChanges()
        End Using
        Using s As New Session()
            Assert.Equal("Sede Roma", s.GetObjectByKey(Of clienteSede)(gid).descrizione)
        End Using
    End Sub

    ' Customers management page: it lists the customers sorted by name. Its own filter is the hidden criterion 358991091, which
    ' the test lifts, as its own step.
    <Fact>
    Public Sub ManagementPageListsTheCustomersSortedByName()
        UseFreshStore()
        SaveCustomers()
        Using f As New ManagementForm()
            f.Show()
            Application.DoEvents()
            f.CustomersSource.Filter = Nothing
            f.CustomersSource.Criteria = Nothing
            f.CustomersSource.Reload()
            Assert.Equal({"Anna", "Mario"}, Enumerable.Range(0, f.GridView.RowCount).Select(Function(i) f.GridView.GetRowCellValue(i, "nome")))
        End Using
    End Sub

    ' Customer picker (the till's F8): it lists the customers not deleted, with their name, and hands back the picked one.
    <Fact>
    Public Sub CustomerPickerListsTheCustomersNotDeleted()
        UseFreshStore()
        SaveCustomers()
        Using f As New CustomerPickerForm2()
            f.Show()
            Application.DoEvents()
            Assert.Equal(1, f.CustomerGridView.RowCount)
            Assert.Contains("Mario", CStr(f.CustomerGridView.GetRowCellValue(0, f.FourthColumn)))
            f.SelectButton.PerformClick()
            Assert.Equal("150", f.GetSelectedCode())
        End Using
    End Sub

    ' Customer picker on a given list of customers (as the payment windows open it): a double-click on a customer's row
    ' hands that customer back.
    <Fact>
    Public Sub CustomerPickerOnAGivenListTakesTheDoubleClickedCustomer()
        UseFreshStore()
        SaveCustomers()
        Using s As New Session(), f As New CustomerPickerForm2(New XPCollection(Of cliente)(s, CriteriaOperator.Parse("idCliente = 150")))
            f.Show()
            Application.DoEvents()
            Dim table = AllControls(f).OfType(Of DataGridView)().Single()
            Dim cell = table.GetCellDisplayRectangle(table.Columns.Cast(Of DataGridViewColumn)().First(Function(c) c.Visible).Index, 0, False)
            Dim at As New Drawing.Point(cell.X + cell.Width \ 2, cell.Y + cell.Height \ 2)
            Cursor.Position = table.PointToScreen(at)
            GetType(Control).GetMethod("OnMouseDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(table, {New MouseEventArgs(MouseButtons.Left, 2, at.X, at.Y, 0)})
            Assert.Equal(DialogResult.OK, f.DialogResult)
            Assert.Equal("150", f.GetSelectedCode())
        End Using
    End Sub

    ' Customer card, account tab: a debit of 100 and a credit of 30 typed in the amount dialog are stored with the
    ' customer's open balance of 70, which the tab shows; deleting the debit leaves the credit and a balance of -30. (The
    ' tab shows only with the sync-at-start setting, which the settings store finds by a hidden criterion, and lists the
    ' stored entries by another, so the test presses its buttons and reads the store.)
    <Fact>
    Public Sub AccountTabStoresEntriesAndTheOpenBalance()
        UseFreshStore()
        Dim gid = Guid.NewGuid()
        Using uow As New UnitOfWork()
            Dim c As New cliente(uow) With {.gid = gid, .idCliente = 150, .descrizione = "Rossi"}
            uow.CommitChanges()
        End Using
        Dim amounts = Sub(debit As Decimal, credit As Decimal) OnDialog(Of AmountEditDialog)(Sub(d)
                                                                                                 d.FirstAmountSpin.EditValue = debit
                                                                                                 d.SecondAmountSpin.EditValue = credit
                                                                                                 d.ConfirmDialog()
                                                                                             End Sub)
        Using uow As New UnitOfWork(), f As New CustomerForm(uow.GetObjectByKey(Of cliente)(gid), Sub(ByRef b As BASE_ALL, ByRef ok As Boolean) AppHelpers.SaveEntity(b, ok, uow)), answers = AnswerMessages()
            f.Show()
            amounts(100D, 0D)
            f.SaveButton2.PerformClick()
            amounts(0D, 30D)
            f.SaveButton2.PerformClick()
            Assert.Equal(70D, CDec(f.InternalCodeEdit.EditValue))
            Using s As New Session()
                Assert.Equal(70D, s.GetObjectByKey(Of cliente)(gid).sospesoQuick)
                Assert.Equal(2, New XPCollection(Of clienteConto)(s).Count)
            End Using
            f.LogView.FocusedRowHandle = 0
            f.LogView.SelectRow(0)
            f.CancelButton2.PerformClick()
        End Using
        Using s As New Session()
            Assert.Equal(-30D, s.GetObjectByKey(Of cliente)(gid).sospesoQuick)
            Assert.Equal({30D}, New XPCollection(Of clienteConto)(s).Select(Function(e) e.credito))
        End Using
    End Sub

    ' Customer balances page as the main window opens it, behind the licence check (the company, this workstation's id in
    ' settings of the test's own), with a customer Rossi and a payment type; runs the job and returns the customer's key.
    Private Shared Function OnBalancesPage(job As Action(Of PaymentListControl, Guid, Guid)) As Guid
        UseFreshStore()
        Dim customer = Guid.NewGuid(), type = Guid.NewGuid()
        Using uow As New UnitOfWork()
            Dim c As New cliente(uow) With {.gid = customer, .idCliente = 150, .descrizione = "Rossi"}
            Dim t As New tipoPagamento(uow) With {.gid = type, .sigla = "MP01", .descrizione = "Contanti"}
            Dim shop As New Company(uow) With {.gid = Guid.NewGuid(), .descrizione = "Negozio"}
            uow.CommitChanges()
            Startup.SetCurrentCompany(shop)
        End Using
        Using settings = UseOwnSettings(IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString())), main = UseMainWindow(), answers = AnswerMessages(), host As New Form(), page As New PaymentListControl()
            SettingsProvider.GetSettings().setValue(ResourceStringResolver.GetString(358682159), Guid.NewGuid().ToString(), ResourceStringResolver.GetString(358670069))
            host.Controls.Add(page)
            host.Show()
            job(page, customer, type)
        End Using
        Return customer
    End Function

    ' Customer balances page, register a payment received: 100 from a customer with an open instalment, the customer entered
    ' first and left for the other fields as a user does, with no open item to allocate it to (the allocation window lists
    ' them by hidden SQL), is kept as a residual movement on a payment document of the company.
    <Fact>
    Public Sub BalancesPageRegistersAPaymentReceived()
        Dim customer = OnBalancesPage(Sub(page, c, t)
                                          Using s As New UnitOfWork()
                                              Dim plan As New docTes(s) With {.gid = Guid.NewGuid(), .idCliente = s.GetObjectByKey(Of cliente)(c), .tipoDoc = ResourceStringResolver.GetString(358639838), .totDocIvato = 450D}
                                              Dim open As New movimento(s) With {.gid = Guid.NewGuid(), .docTes = plan, .nScadenza = 1, .importoDovuto = 450D}
                                              s.CommitChanges()
                                          End Using
                                          OnDialog(Of MovementEditForm)(Sub(f)
                                                                            f.CustomerLookUp.Focus()
                                                                            f.CustomerLookUp.EditValue = c
                                                                            f.PaymentTypeLookUp.Focus()
                                                                            f.PaymentTypeLookUp.EditValue = t
                                                                            f.AmountEdit.EditValue = 100D
                                                                            f.OkButton.PerformClick()
                                                                        End Sub)
                                          OnDialog(Of AllocationForm)(Sub(f) f.btnApplicaRipartizione.PerformClick())
                                          page.RegisterButton.PerformClick()
                                      End Sub)
        Using s As New Session()
            Dim m = Assert.Single(New XPCollection(Of movimento)(s).Where(Function(x) x.importoDovuto = 0D))
            Assert.Equal({100D, 1D}, {m.importoRicevuto, If(m.residuo, 1D, 0D)})
            Assert.Equal(customer, m.docTes.idCliente.gid)
            Assert.NotNull(m.docTes.idAzienda)
        End Using
    End Sub

    ' A new instalment plan of 1000 for the customer on the scheme given (saved first), due on the date given, from the balances
    ' page's new button.
    Private Shared Sub RecordPlan(page As PaymentListControl, customer As Guid, scheme As pagamento, due As Date, note As String)
        scheme.Save()
        OnDialog(Of PaymentForm5)(Sub(f)
                                      f.CustomerEdit.EditValue = customer
                                      f.AmountEdit.EditValue = 1000D
                                      f.DueDateEdit.EditValue = due
                                      f.NoteEdit.EditValue = note
                                      f.SchemeEdit.EditValue = scheme.gid
                                      f.SaveButton.PerformClick()
                                  End Sub)
        page.NewButton.PerformClick()
    End Sub

    ' Customer balances page, new instalment plan: 1000 on a payment scheme with a 10% down payment and no instalments gives
    ' a document of the customer with the down payment and the rest as its paid rows.
    <Fact>
    Public Sub BalancesPageRecordsADownPaymentPlan()
        Dim customer = OnBalancesPage(Sub(page, c, t) RecordPlan(page, c, New pagamento(New Session()) With {.gid = Guid.NewGuid(), .descrizione = "Acconto 10%", .acconto = 10D}, New Date(2025, 3, 31), "rif. 7"))
        Using s As New Session()
            Dim d = Assert.Single(New XPCollection(Of docTes)(s))
            Assert.Equal({customer.ToString(), "rif. 7"}, {d.idCliente.gid.ToString(), d.sNumDoc})
            Assert.Equal({100D, 900D}, d.movimenti.OrderBy(Function(m) m.nScadenza).Select(Function(m) m.importoDovuto))
            Assert.Equal(1000D, d.importoRicevuto)
        End Using
    End Sub

    ' Customer balances page, new instalment plan on a scheme of two instalments at 30 and 60 days (the second at the end of
    ' its month) with a 10% down payment: the down payment is paid, the rest falls due in two halves on those days.
    <Fact>
    Public Sub BalancesPageRecordsAnInstalmentPlan()
        OnBalancesPage(Sub(page, c, t) RecordPlan(page, c, New pagamento(New Session()) With {.gid = Guid.NewGuid(), .descrizione = "30/60 fm", .acconto = 10D, .nRate = 2, .s1 = 30, .s2 = 60, .FM2 = True}, New Date(2025, 1, 15), "rif. 8"))
        Using s As New Session()
            Dim rows = Assert.Single(New XPCollection(Of docTes)(s)).movimenti.OrderBy(Function(m) m.nScadenza).ToList()
            Assert.Equal({"100 100", "450 0 2025-02-15", "450 0 2025-03-31"}, rows.Select(Function(m) $"{m.importoDovuto:0} {m.importoRicevuto:0}" & If(m.nScadenza > 1, $" {m.dataMovimento:yyyy-MM-dd}", "")))
        End Using
    End Sub

    ' Customer balances page, a customer's movements (the window the page opens for the customer of the focused row, which
    ' the page lists by hidden SQL): paying an open instalment of 450 records a payment document of the customer whose
    ' movement pays that instalment, and the plan's document counts it as received.
    <Fact>
    Public Sub MovementsWindowRecordsThePaymentOfAnInstalment()
        Dim instalment = Guid.NewGuid()
        OnBalancesPage(Sub(page, c, t)
                           Using s As New UnitOfWork()
                               Dim plan As New docTes(s) With {.gid = Guid.NewGuid(), .idCliente = s.GetObjectByKey(Of cliente)(c), .tipoDoc = ResourceStringResolver.GetString(358639838), .totDocIvato = 900D, .mostraInScheda = True}
                               Dim m As New movimento(s) With {.gid = instalment, .docTes = plan, .nScadenza = 1, .importoDovuto = 450D, .dataMovimento = New Date(2025, 2, 15)}
                               s.CommitChanges()
                           End Using
                           Using w As New CustomerMovementsForm(c)
                               OnDialog(Of CustomerMovementsForm)(Sub(f)
                                                                      OnDialog(Of MovementEditForm)(Sub(e)
                                                                                                        e.PaymentTypeLookUp.EditValue = t
                                                                                                        e.OkButton.PerformClick()
                                                                                                    End Sub)
                                                                      f.MovementsView.FocusedRowHandle = 0
                                                                      f.AddPaymentButton.PerformClick()
                                                                      f.CloseButton.PerformClick()
                                                                  End Sub)
                               w.ShowDialog(page.ParentForm)
                               Assert.True(w.IsChanged())
                           End Using
                       End Sub)
        Using s As New Session()
            Dim paid = New XPCollection(Of movimento)(s).Single(Function(m) m.idParent IsNot Nothing)
            Assert.Equal({instalment.ToString(), "450", ResourceStringResolver.GetString(358647485)}, {paid.idParent.gid.ToString(), $"{paid.importoRicevuto:0}", paid.docTes.tipoDoc})
            Assert.Equal(450D, paid.idParent.docTes.importoRicevuto)
        End Using
    End Sub

    Private Shared Function AllControls(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(k) {k}.Concat(AllControls(k)))
    End Function

    ' Sends what the program posts to the SMS service's fixed address to the test's own web server instead.
    Private Class ToLocalServer
        Implements Net.IWebRequestCreate
        Friend Shared Url As String
        Public Function Create(uri As Uri) As Net.WebRequest Implements Net.IWebRequestCreate.Create
            Return Net.WebRequest.CreateDefault(New Uri(Url.TrimEnd("/"c) & uri.PathAndQuery))
        End Function
    End Class

    ' The SMS service's account, as the configuration holds it, and the test's web server that stands for the service.
    Private Shared Function StartSmsService() As LocalWebServer
        Dim sms As New LocalWebServer("RESULT=OK&ID=12")
        ToLocalServer.Url = sms.Url
        Net.WebRequest.RegisterPrefix("https://go.example/", New ToLocalServer())
        PostRequest.SaveClientCode("negozio7")
        PostRequest.SaveAccessToken("segreto")
        PostRequest.SaveStoredCode("NEGOZIOFACILE")
        Return sms
    End Function

    ' SMS from the customer's card: the text typed in the SMS window goes out as the message, from the sender the
    ' configuration holds, to the SMS service (a web server the test starts on 127.0.0.1).
    <Fact>
    Public Sub SendsAnSmsWithItsTextFromTheConfiguredSender()
        UseFreshStore()
        Dim gid = Guid.NewGuid()
        Using uow As New UnitOfWork()
            Dim c As New cliente(uow) With {.gid = gid, .idCliente = 150, .descrizione = "Rossi", .mobile = "333 123 4567"}
            uow.CommitChanges()
        End Using
        Using settings = UseOwnSettings(IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString())), sms = StartSmsService(), answers = AnswerMessages()
            Using uow As New UnitOfWork(), f As New CustomerForm(uow.GetObjectByKey(Of cliente)(gid), Sub(ByRef b As BASE_ALL, ByRef ok As Boolean) AppHelpers.SaveEntity(b, ok, uow))
                f.Show()
                OnDialog(Of NotificationForm)(Sub(n)
                                                  AllControls(n).OfType(Of DevExpress.XtraEditors.MemoEdit)().Single().Text = "Riparazione pronta"
                                                  n.AcceptButton.PerformClick()
                                              End Sub)
                f.SearchButton.PerformClick()
            End Using
            Dim body = Assert.Single(sms.Bodies)
            Assert.Contains("SENDER=NEGOZIOFACILE&", body)
            Assert.Contains("MESSAGE[0]=Riparazione+pronta&", body)
            Assert.Contains("RECIPIENTS[0]=333+123+4567&", body)
        End Using
    End Sub

    ' SMS of a repair (repairs page, SMS button): it goes to the customer's mobile with Italy's prefix before it; a number whose
    ' own digits start with 39 keeps them.
    <Fact>
    Public Sub SendsARepairSmsToTheCustomersMobileWithTheCountryPrefix()
        UseFreshStore()
        Using uow As New UnitOfWork()
            RepairInvoicing.SeedRepairStatuses(uow)
            Dim c As New cliente(uow) With {.gid = Guid.NewGuid(), .idCliente = 150, .descrizione = "Rossi", .mobile = "392 123 4567"}
            Dim r As New riparazione(uow) With {.gid = Guid.NewGuid(), .codice = "RIP_0001", .cliente = c, .dataCreazione = Now, .dataIngresso = Today}
            r.stato = New riparazioneStatoHistory(uow) With {.gid = Guid.NewGuid(), .riparazione = r, .stato = uow.GetObjectByKey(Of riparazioneStato)(RepairInvoicing.RepairStatusKeys()(1))}
            uow.CommitChanges()
        End Using
        Using settings = UseOwnSettings(IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString())), sms = StartSmsService(), answers = AnswerMessages()
            Using main = UseMainWindow(), host As New Form(), page As New RepairsControl()
                host.Controls.Add(page)
                host.Show()
                page.FilterToggle.Checked = False
                page.RepairView.FocusedRowHandle = 0
                OnDialog(Of NotificationForm)(Sub(n) n.AcceptButton.PerformClick())
                page.MenuPanel.ExportButton.PerformClick()
            End Using
            Assert.Contains("RECIPIENTS[0]=%2b393921234567&", Assert.Single(sms.Bodies))
        End Using
    End Sub

End Class
