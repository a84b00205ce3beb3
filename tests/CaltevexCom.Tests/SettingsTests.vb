' Settings: the configuration window's settings and the settings lists, records typed into their edit forms saved to the store.

Public Class SettingsTests

    Private Shared Function AllControls(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(k) {k}.Concat(AllControls(k)))
    End Function

    Private Shared Sub Press(owner As Control, name As String)
        DirectCast(AllControls(owner).Single(Function(c) c.Name = name), SimpleButton).PerformClick()
        Application.DoEvents()
    End Sub

    ' The configuration window as the main window's tile opens it, on settings and a database of the test's own.
    Private Shared Sub WithConfiguration(act As Action(Of ConfigurationForm))
        UseFreshStore()
        Using settings = UseOwnSettings(IO.Path.Combine(IO.Path.GetTempPath(), "caltevex-settings-" & Guid.NewGuid().ToString("N"))), cfg As New ConfigurationForm()
            cfg.Show()
            Application.DoEvents()
            act(cfg)
        End Using
    End Sub

    ' Types the mail server and the report and mail recipients (the advanced page's first two values, with its third, which
    ' offers the period report's mail) into the configuration window and saves them with OK; the company is the current one.
    Private Shared Sub ConfigureRecipients(cfg As ConfigurationForm, mail As LocalMailServer)
        Startup.SetCurrentCompany(New Company(New Session()) With {.gid = Guid.NewGuid(), .descrizione = "Negozio", .email = "negozio@test.example"})
        Startup.GetCurrentCompany().Save()
        cfg.GetSmtpHostTextEdit().EditValue = "127.0.0.1"
        cfg.GetSmtpPortSpinEdit().EditValue = mail.Port
        cfg.GetReportRecipientTextEdit().EditValue = "titolare@test.example"
        cfg.GetMailRecipientTextEdit().EditValue = "commercialista@test.example"
        cfg.GetCalendarYearTextEdit().EditValue = "2025"
        Press(cfg, "OkButton")
    End Sub

    ' Report recipient: the period report's mail (its export button) goes to the report recipient the configuration saved.
    <Fact>
    Public Sub PeriodReportIsMailedToTheConfiguredRecipient()
        WithConfiguration(
            Sub(cfg)
                Using mail As New LocalMailServer(), main = UseMainWindow(), answers = TestData.AnswerMessages(), report As New frmReportGiornaliero()
                    ConfigureRecipients(cfg, mail)
                    report.Show()
                    report.ExportButton.PerformClick()
                    Dim until = Now.AddSeconds(20)
                    While (mail.Messages.Count = 0 OrElse Startup.GetMainForm().GetReportWorker().IsBusy) AndAlso Now < until
                        Application.DoEvents()
                    End While
                    Dim sent = Assert.Single(mail.Messages)
                    Assert.Contains("To: titolare@test.example", sent)
                    Assert.Contains("From: negozio@test.example", sent)
                End Using
            End Sub)
    End Sub

    ' Mail recipient: the saved documents page mails the chosen document's PDF to the mail recipient the configuration saved.
    <Fact>
    Public Sub SavedDocumentIsMailedToTheConfiguredRecipient()
        WithConfiguration(
            Sub(cfg)
                Using mail As New LocalMailServer(), main = UseMainWindow(), host As New Form(), answers = AnswerMessages(DialogResult.OK, New List(Of String))
                    ConfigureRecipients(cfg, mail)
                    Using uow As New UnitOfWork(), scratch As New Session(New SimpleDataLayer(New InMemoryDataStore()))
                        DocumentBuilder.ToTmpDoc(New articolo(uow) With {.gid = Guid.NewGuid(), .idArticolo = "ART1", .descrizione = "Vaso", .listinoVenditaIvato = 12.2D}, scratch, 1D)
                        Dim data As New SavedDocumentService()
                        data.SetTimestamp(Today)
                        Dim note = New DocumentBuilder(uow).SaveHeader(New XPCollection(Of tmp.tmpDoc)(scratch), New cliente(uow) With {.gid = Guid.NewGuid(), .idCliente = 120, .descrizione = "Rossi"}, Guid.Empty, True, data, DocumentBuilder.TypeText(DocumentBuilder.eTipoDocumento.DeliveryNote))
                        uow.CommitChanges()
                    End Using
                    Dim page As New DocumentsControl()
                    host.Controls.Add(page)
                    host.Show()
                    page.xpcDocumenti.Criteria = Nothing
                    page.xpcDocumenti.Reload()
                    page.grid_row.SelectRow(0)
                    OnDialog(Of EmailComposeForm)(Sub(f) f.DialogResult = DialogResult.OK)
                    page.btnMail.PerformClick()
                    Dim sent = Assert.Single(mail.Messages)
                    Assert.Contains("To: commercialista@test.example", sent)
                    Assert.Contains("content-disposition: attachment", sent)
                End Using
            End Sub)
    End Sub

    ' Company details: the name and e-mail typed on the company page are saved and shown when the page opens again on the
    ' stored record (as after a restart; the mails' sender is read there); a bank account added to the company from its
    ' dialog is listed, and deleted again.
    <Fact>
    Public Sub CompanyDetailsAreSavedAndABankAccountAddedAndDeleted()
        UseFreshStore()
        Dim bank As New banca(New Session()) With {.gid = Guid.NewGuid(), .descrizione = "Banca Test"}
        bank.Save()
        Startup.SetCurrentCompany(New Company(New Session()) With {.gid = Guid.NewGuid()})
        Startup.GetCurrentCompany().Save()
        Using main = UseMainWindow(), answers = AnswerMessages(DialogResult.Yes, New List(Of String))
            Using host As New Form(), page As New CompanyDetailsControl()
                host.Controls.Add(page)
                host.Show()
                EditWindowFieldsTests.Typed(page.CompanyNameEdit, "Negozio Bianchi")
                EditWindowFieldsTests.Typed(page.PhoneEdit, "negozio@bianchi.example")
                OnDialog(Of BankEditForm)(Sub(f)
                                              f.SetName("Conto principale")
                                              f.SetNoteText("IT60X0542811101000000123456")
                                              f.SetBankId(bank.gid)
                                              f.ButtonConferma.PerformClick()
                                          End Sub)
                page.AddAccountButton.PerformClick()
                page.HeaderPanel.GetActionButton().PerformClick()
            End Using
            Using host As New Form(), page As New CompanyDetailsControl()
                host.Controls.Add(page)
                host.Show()
                Assert.Equal({"Negozio Bianchi", "negozio@bianchi.example"}, {page.CompanyNameEdit.Text, page.PhoneEdit.Text})
                Assert.Equal("Conto principale", CType(page.ResourceView.GetRow(0), aziRisorse).descrizione)
                page.ResourceView.FocusedRowHandle = 0
                page.DeleteResourceButton.PerformClick()
            End Using
        End Using
        Using s As New Session()
            Assert.Empty(New XPCollection(Of aziRisorse)(s))
        End Using
    End Sub

    ' Company details: a choice picked in the yes/no box of the company tab (the one left of the last) is kept, and the
    ' company name stays as it was.
    <Fact>
    Public Sub CompanyYesNoChoiceKeepsTheCompanyName()
        UseFreshStore()
        Startup.SetCurrentCompany(New Company(New Session()) With {.gid = Guid.NewGuid(), .descrizione = "Negozio Bianchi"})
        Startup.GetCurrentCompany().Save()
        Using main = UseMainWindow(), answers = AnswerMessages(DialogResult.Yes, New List(Of String))
            Using host As New Form(), page As New CompanyDetailsControl()
                host.Controls.Add(page)
                host.Show()
                page.AccountTypeEdit.SelectedIndex = 2
                page.AccountTypeEdit.DoValidate()
                Assert.Equal("Negozio Bianchi", CType(page.CompanyCollection(0), Company).descrizione)
                page.HeaderPanel.GetActionButton().PerformClick()
            End Using
            Using host As New Form(), page As New CompanyDetailsControl()
                host.Controls.Add(page)
                host.Show()
                Assert.Equal({"Negozio Bianchi", "Si"}, {page.CompanyNameEdit.Text, page.AccountTypeEdit.Text})
            End Using
        End Using
    End Sub

    ' Fiscal and receipt printer settings: each printer type's settings window (its Open button, by the type chosen) saves what
    ' is typed; the one whose report folder is required stays open without it.
    <Fact>
    Public Sub PrinterSettingsAreSavedByPrinterType()
        WithConfiguration(
            Sub(cfg)
                Dim open = Sub(mode As Integer)
                               cfg.GetModeComboBox().SelectedIndex = mode
                               Press(cfg, "OpenDialog")
                           End Sub
                OnDialog(Of ContactDetailsForm)(Sub(d)
                                                    d.CodeEdit.EditValue = "5551234"
                                                    d.DescriptionEdit.EditValue = "Negozio Rossi"
                                                    d.OkButton.PerformClick()
                                                End Sub)
                open(2)
                Assert.Equal("Negozio Rossi", ReceiptPrinter3.Intestazione)
                OnDialog(Of SettingsForm2)(Sub(d)
                                               d.MaskedTextEdit.EditValue = "127.0.0.1"
                                               d.IntegerSpinEdit.EditValue = 9101D
                                               d.OkButton.PerformClick()
                                           End Sub)
                open(10)
                Assert.Equal({"127.0.0.1", "9101"}, {ReceiptPrinter2.GetHost(), CStr(ReceiptPrinter2.GetPort())})
                OnDialog(Of SettingsForm3)(Sub(d)
                                               d.BaudRateCombo.EditValue = 19200
                                               d.OkButton.PerformClick()
                                           End Sub)
                open(3)
                Assert.Equal(19200, FiscalPrinter.LoadBaudRate())
                Dim openWithoutFolder As Boolean
                OnDialog(Of SettingsForm4)(Sub(d)
                                               d.NameTextEdit.EditValue = ""
                                               d.OkButton.PerformClick()
                                               openWithoutFolder = d.DialogResult = DialogResult.None
                                               d.NameTextEdit.EditValue = "/tmp/report"
                                               d.OkButton.PerformClick()
                                           End Sub)
                open(9)
                Assert.True(openWithoutFolder)
                Assert.Equal("/tmp/report", ReceiptPrinter5.GetReportPath())
                Dim access = IO.Path.GetTempFileName()
                OnDialog(Of ExportDialog)(Sub(d)
                                              d.cmbCartella.EditValue = IO.Path.GetTempPath()
                                              d.TxtNomeFile.EditValue = "scontrini"
                                              d.cmbFolderName.EditValue = access
                                              d.ButtonOK.PerformClick()
                                          End Sub)
                open(7)
                IO.File.Delete(access)
                Assert.Equal({IO.Path.Combine(IO.Path.GetTempPath(), "scontrini"), access}, {ExportPaths.GetOutputPath(), ExportPaths.GetViewerPath()})
            End Sub)
    End Sub

    ' Receipt printer settings: the shop's telephone number typed in the receipt printer's settings window is saved as typed,
    ' its leading zero kept.
    <Fact>
    Public Sub ReceiptPrinterTelephoneIsSavedAsTyped()
        WithConfiguration(
            Sub(cfg)
                OnDialog(Of ContactDetailsForm)(Sub(d)
                                                    d.CodeEdit.EditValue = "0612345678"
                                                    d.OkButton.PerformClick()
                                                End Sub)
                cfg.GetModeComboBox().SelectedIndex = 2
                Press(cfg, "OpenDialog")
                Assert.Equal("0612345678", CStr(ReceiptPrinter3.Telefono))
            End Sub)
    End Sub

    ' Document printers: the printer typed in the print settings window (from the configuration window) is saved.
    <Fact>
    Public Sub DocumentPrinterIsSaved()
        WithConfiguration(
            Sub(cfg)
                OnDialog(Of PrintSettingsDialog)(Sub(d)
                                                     d.PrinterNameEdit.EditValue = "Ufficio"
                                                     d.CheckEdit.Checked = True
                                                     d.OkButton.PerformClick()
                                                 End Sub)
                Press(cfg, "ShowDetailsDialog")
                Assert.Equal("Ufficio", PrinterSettings.GetPrinterName())
                Assert.True(PrinterSettings.GetPrintEnabled())
            End Sub)
    End Sub

    ' Invoice series: two new series (the first an e-invoice one and the default), each with a counter of its own starting at
    ' 0; a series with no name is refused; the second is then made the default.
    <Fact>
    Public Sub InvoiceSeriesAreCreatedAndOneMadeDefault()
        WithConfiguration(
            Sub(cfg)
                Dim create = Sub(name As String, eInvoice As Boolean, isDefault As Boolean)
                                 OnDialog(Of NameDialog)(Sub(d)
                                                             d.SetText(name)
                                                             d.SetStateSwitchOn(eInvoice)
                                                             d.SetCheckBoxChecked(isDefault)
                                                             d.OkButton.PerformClick()
                                                             If d.DialogResult = DialogResult.None Then d.Close()
                                                         End Sub)
                                 Press(cfg, "CreateInvoiceSeries")
                             End Sub
                Dim messages As New List(Of String)
                Using AnswerMessages(DialogResult.OK, messages)
                    create("A", True, True)
                    create("B", False, False)
                    create("", False, False)
                End Using
                Assert.Single(messages)
                Assert.Equal(2, cfg.GetSeriesGridView().RowCount)
                cfg.GetSeriesGridView().FocusedRowHandle = 1
                Press(cfg, "SetSeriesAsDefault")
                Using uow As New UnitOfWork()
                    Dim series = New XPCollection(Of fattureSerie)(uow).ToDictionary(Function(s) s.serie)
                    Assert.Equal({"A", "B"}, series.Keys.OrderBy(Function(k) k))
                    Assert.True(series("A").fatturaElettronica)
                    Assert.False(series("B").fatturaElettronica)
                    Assert.True(series("B").predefinito)
                    Assert.NotEqual(series("A").costante.gid, series("B").costante.gid)
                    Assert.Equal(0, series("B").costante.valore)
                End Using
            End Sub)
    End Sub


    ' Database maintenance: after their questions, deleting the old database files removes them and rebuilding producer
    ' discounts gives each of two producers one, then says so.
    <Fact>
    Public Sub DatabaseMaintenanceDeletesOldFilesAndRebuildsProducerDiscounts()
        WithConfiguration(
            Sub(cfg)
                Dim old = {AppPaths.GetDefaultDatabasePath(), AppPaths.GetSecondaryDatabasePath(), AppPaths.GetTertiaryDatabasePath()}
                For Each f In old
                    IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(f))
                    IO.File.WriteAllText(f, "x")
                Next
                Using uow As New UnitOfWork()
                    For Each name In {"Rossi", "Bianchi"}
                        Dim p As New produttori(uow) With {.gid = Guid.NewGuid(), .descrizione = name}
                    Next
                    uow.CommitChanges()
                End Using
                Dim messages As New List(Of String)
                Using AnswerMessages(DialogResult.Yes, messages)
                    Press(cfg, "DeleteFiles")
                    Press(cfg, "ResetData")
                End Using
                Assert.All(old, Sub(f) Assert.False(IO.File.Exists(f)))
                Assert.Equal(ResourceStringResolver.GetString(358954987), messages.Last())
                Using uow As New UnitOfWork()
                    Assert.Equal({"Bianchi", "Rossi"}, New XPCollection(Of sconto)(uow).Select(Function(s) s.produttore.descrizione).OrderBy(Function(n) n))
                End Using
            End Sub)
    End Sub

    ' Database maintenance, upgrade: after its question, the upgrade of the database file recomputes each article's ordered
    ' quantity from the open supplier orders, then says it is done (both messages' texts are hidden, under one caption).
    <Fact>
    Public Sub DatabaseUpgradeRecomputesTheOrderedQuantities()
        Dim f = Function(id As Integer) ResourceStringResolver.GetString(id)
        WithConfiguration(
            Sub(cfg)
                IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(AppPaths.GetDatabaseFile()))
                XpoDefault.DataLayer = XpoDefault.GetDataLayer(AppPaths.GetDatabaseConnectionString(), AutoCreateOption.DatabaseAndSchema)
                Using uow As New UnitOfWork()
                    Dim a As New articolo(uow) With {.gid = Guid.NewGuid(), .idArticolo = "A1"}
                    Dim order As New ordineTes(uow) With {.gid = Guid.NewGuid(), .numOrdine = 1}
                    Dim r As New ordineRig(uow) With {.gid = Guid.NewGuid(), .ordine = order, .articolo = a, .qtaOrdinata = 6D}
                    uow.CommitChanges()
                End Using
                Dim messages As New List(Of String)
                Using AnswerMessages(DialogResult.Yes, messages)
                    Press(cfg, "Maintenance")
                End Using
                Assert.Equal({f(358943463), f(358943463)}, messages)
                Using uow As New UnitOfWork()
                    Assert.Equal(6D, New XPCollection(Of articolo)(uow).Single().ordinato)
                End Using
                UseFreshStore()
                IO.File.Delete(AppPaths.GetDatabaseFile())
            End Sub)
    End Sub

    ' A settings page as the main window shows it (in its window, activated), on a database of the test's own.
    Private Shared Sub WithPage(Of T As Control)(page As T, act As Action(Of T))
        Using main = UseMainWindow(), host As New Form()
            page.Dock = DockStyle.Fill
            host.Controls.Add(page)
            host.Show()
            Application.DoEvents()
            TryCast(page, IActivatable)?.onActivate()
            act(page)
        End Using
    End Sub

    Private Shared Function RowOf(Of T)(view As DevExpress.XtraGrid.Views.Grid.GridView, match As Func(Of T, Boolean)) As Integer
        Return Enumerable.Range(0, view.RowCount).First(Function(i) match(CType(view.GetRow(i), T)))
    End Function

    ' Answers the edit window the toolbar button opens: types into it, leaves each field (which hands its value to the record)
    ' and confirms it as the save button does; a window that refuses is cancelled.
    Private Shared Sub Confirm(Of T As ToolbarForm)(button As SimpleButton, type As Action(Of T))
        OnDialog(Of T)(Sub(d)
                           type(d)
                           For Each edit In AllControls(d).OfType(Of BaseEdit)()
                               edit.DoValidate()
                           Next
                           d.ConfirmDialog()
                           If d.DialogResult = DialogResult.None Then d.CancelDialog()
                       End Sub)
        button.PerformClick()
        Application.DoEvents()
    End Sub

    ' Service status check (the configuration's status button): the request is posted to the service, here a small server on
    ' 127.0.0.1 reached through the proxy setting (the service's address is hidden), and its answer of a valid service is
    ' shown as such (the request's method, the answer's field names and the message's text are hidden strings).
    <Fact>
    Public Sub ServiceStatusCheckShowsTheServicesAnswer()
        Dim f = Function(id As Integer) ResourceStringResolver.GetString(id)
        Dim answer = f(358703610) & "=" & f(358703264) & "&" & f(358703250) & "=12.50&" & f(358703232) & "=3&" & f(358703344) & "=7"
        Using proxy As New LocalProxy(answer)
            WithConfiguration(
                Sub(cfg)
                    Dim messages As New List(Of String)
                    Using AnswerMessages(DialogResult.OK, messages)
                        Press(cfg, "ShowStatus")
                    End Using
                    Assert.Equal({f(358943117)}, messages)
                End Sub)
            Assert.StartsWith(f(358703607) & " " & f(358704880) & " ", proxy.Request.Result)
        End Using
    End Sub

    ' Banks: two banks added from the list's new button, the first then renamed from its edit button.
    <Fact>
    Public Sub BanksAreAddedAndEdited()
        UseFreshStore()
        WithPage(New BankListForm(),
            Sub(page)
                For Each b In {"Banca Uno", "Banca Due"}
                    Confirm(Of BankEditForm2)(page.GetTopPanel().FirstButton, Sub(d) d.DescriptionEdit.EditValue = b)
                Next
                Assert.Equal(2, page.GridView.RowCount)
                page.GridView.FocusedRowHandle = RowOf(Of banca)(page.GridView, Function(b) b.descrizione = "Banca Uno")
                Confirm(Of BankEditForm2)(page.GetTopPanel().ThirdButton, Sub(d) d.CodeEdit.EditValue = "Roma")
            End Sub)
        Using uow As New UnitOfWork()
            Assert.Equal({"Banca Due ", "Banca Uno Roma"}, New XPCollection(Of banca)(uow).Select(Function(b) b.descrizione & " " & b.localita).OrderBy(Function(s) s))
        End Using
    End Sub

    ' Banks, send: the focused bank is sent to the invoicing service's host (a web server on 127.0.0.1) and keeps the id
    ' it answers with.
    <Fact>
    Public Sub BankIsSentAndKeepsTheServicesId()
        UseFreshStore()
        Dim gid = Guid.NewGuid(), rid = Guid.NewGuid()
        Using uow As New UnitOfWork()
            Dim b As New banca(uow) With {.gid = gid, .descrizione = "Banca Uno"}
            uow.CommitChanges()
        End Using
        Using settings = UseOwnSettings(IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString())), service As New LocalWebServer("{""rid"":""" & rid.ToString() & """}")
            EndpointProvider.SetHost(service.Url)
            WithPage(New BankListForm(),
                Sub(page)
                    page.GridView.FocusedRowHandle = 0
                    page.GetTopPanel().SixthButton.PerformClick()
                End Sub)
            Assert.Single(service.Requests)
        End Using
        Using s As New Session()
            Assert.Equal(rid, s.GetObjectByKey(Of banca)(gid).rid)
        End Using
    End Sub

    ' Workstations: a workstation renamed from the list's edit button keeps the name typed; the other is left as it was. The
    ' list shows the workstations by a hidden criterion, which the test lifts.
    <Fact>
    Public Sub WorkstationIsRenamed()
        UseFreshStore()
        Using uow As New UnitOfWork()
            For Each name In {"Cassa 1", "Cassa 2"}
                Dim p As New postazioni(uow) With {.gid = Guid.NewGuid(), .descrizione = name}
            Next
            uow.CommitChanges()
        End Using
        WithPage(New PostazioniListForm(),
            Sub(page)
                page.Stations.Criteria = Nothing
                page.Stations.Reload()
                page.GridView.FocusedRowHandle = RowOf(Of postazioni)(page.GridView, Function(p) p.descrizione = "Cassa 1")
                Confirm(Of WorkstationEditForm)(page.GetTopPanel().ThirdButton, Sub(d) d.NameEdit.EditValue = "Banco")
            End Sub)
        Using uow As New UnitOfWork()
            Assert.Equal({"Banco", "Cassa 2"}, New XPCollection(Of postazioni)(uow).Select(Function(p) p.descrizione).OrderBy(Function(n) n))
        End Using
    End Sub

    ' Operators: with the licence in force no operator is added (the new button is off); an operator edited from the list gets
    ' a password (its window, from the operator's window), a colour and its allowed functions (the functions window,
    ' confirmed after the question that all functions are allowed); another left with no name is refused.
    <Fact>
    Public Sub OperatorsAreEditedWithPasswordColourAndFunctions()
        UseFreshStore()
        Using uow As New UnitOfWork()
            For Each name In {"mario", "luigi"}
                Dim st As New staff(uow) With {.gid = Guid.NewGuid(), .nome = name, .dataCreazione = Now}
            Next
            uow.CommitChanges()
        End Using
        WithPage(New StaffListForm(),
            Sub(page)
                Assert.False(page.GetTopPanel().FirstButton.Enabled)
                page.GridView.FocusedRowHandle = RowOf(Of staff)(page.GridView, Function(st) st.nome = "mario")
                Confirm(Of StaffEditForm)(page.GetTopPanel().ThirdButton,
                    Sub(d)
                        OnDialog(Of PasswordDialog)(Sub(p)
                                                        p.PasswordEdit.EditValue = "segreta"
                                                        p.txtConferma.EditValue = "segreta"
                                                        p.btnOK.PerformClick()
                                                    End Sub)
                        d.PasswordButton.PerformClick()
                        d.ColorPicker.EditValue = Drawing.Color.Red
                        OnDialog(Of ExclusionDialog)(Sub(x) x.ConfirmButton.PerformClick())
                        Using AnswerMessages(DialogResult.Yes, New List(Of String))
                            d.PermissionsButton.PerformClick()
                        End Using
                    End Sub)
                page.GridView.FocusedRowHandle = RowOf(Of staff)(page.GridView, Function(st) st.nome = "luigi")
                Confirm(Of StaffEditForm)(page.GetTopPanel().ThirdButton, Sub(d) d.MandatoryEdit.EditValue = "")
            End Sub)
        Using uow As New UnitOfWork()
            Dim staff = New XPCollection(Of staff)(uow).ToDictionary(Function(s) s.nome)
            Assert.Equal({"luigi", "mario"}, staff.Keys.OrderBy(Function(k) k))
            Assert.Equal(CryptoHelper.ComputeTextHash("segreta"), staff("mario").passWord)
            Assert.Equal(Drawing.Color.Red.ToArgb(), staff("mario").colore.ToArgb())
            Assert.Same(staff("mario"), Assert.Single(New XPCollection(Of permesso)(uow)).utente)
        End Using
    End Sub

    ' Countries: two added; one with a description already in the list is refused.
    <Fact>
    Public Sub CountriesAreAddedAndADuplicateRefused()
        UseFreshStore()
        Dim messages As New List(Of String)
        WithPage(New CountryListForm(),
            Sub(page)
                Using AnswerMessages(DialogResult.OK, messages)
                    For Each c In {"FR Francia", "CH Svizzera", "FX Francia"}
                        Confirm(Of NationEditForm)(page.GetTopPanel().FirstButton,
                            Sub(d)
                                d.sigla_istatTextEdit.EditValue = c.Split(" "c)(0)
                                d.DescriptionEdit.EditValue = c.Split(" "c)(1)
                            End Sub)
                    Next
                End Using
            End Sub)
        Assert.Single(messages)
        Using uow As New UnitOfWork()
            Assert.Equal({"CH", "FR"}, New XPCollection(Of nazione)(uow).Select(Function(n) n.sigla).OrderBy(Function(s) s))
        End Using
    End Sub

    ' Payment terms: two added (description, deposit, instalments), the first then edited.
    <Fact>
    Public Sub PaymentTermsAreAddedAndEdited()
        UseFreshStore()
        Dim type = Function(values As Object()) New Action(Of PaymentEditForm)(
            Sub(d)
                Dim edits = AllControls(d).OfType(Of BaseEdit)().ToList()
                For i = 0 To values.Length - 1
                    If values(i) IsNot Nothing Then edits(i).EditValue = values(i)
                Next
            End Sub)
        WithPage(New PaymentForm(),
            Sub(page)
                Confirm(Of PaymentEditForm)(page.GetTopPanel().FirstButton, type({"30 giorni", 10D, 1D}))
                Confirm(Of PaymentEditForm)(page.GetTopPanel().FirstButton, type({"60/90", Nothing, 2D}))
                page.GridView.FocusedRowHandle = RowOf(Of pagamento)(page.GridView, Function(p) p.descrizione = "30 giorni")
                Confirm(Of PaymentEditForm)(page.GetTopPanel().ThirdButton, type({"30 gg fm"}))
            End Sub)
        Using uow As New UnitOfWork()
            Assert.Equal({"30 gg fm 10 1", "60/90 0 2"}, New XPCollection(Of pagamento)(uow).Select(Function(p) $"{p.descrizione} {p.acconto:0} {p.nRate}").OrderBy(Function(s) s))
        End Using
    End Sub

    ' Cash denominations: two added (name, value, in or out); one whose direction is neither is refused.
    <Fact>
    Public Sub CashDenominationsAreAddedAndABadOneRefused()
        UseFreshStore()
        WithPage(New CurrencyListForm(),
            Sub(page)
                For Each c In {New Object() {"Banconota 50", 50D, 1}, New Object() {"Moneta 2", 2D, 0}, New Object() {"Gettone", 1D, 2}}
                    Confirm(Of EntityEditForm)(page.GetTopPanel().FirstButton,
                        Sub(d)
                            d.NameEdit.EditValue = c(0)
                            d.AmountEdit.EditValue = c(1)
                            d.StatusEdit.EditValue = c(2)
                        End Sub)
                Next
            End Sub)
        Using uow As New UnitOfWork()
            Assert.Equal({"Banconota 50", "Moneta 2"}, New XPCollection(Of contante)(uow).Select(Function(c) c.descrizione).OrderBy(Function(s) s))
        End Using
    End Sub

    ' The licence page shows that no licence is activated; activating is refused (the licence stays in force) and the
    ' activation window stays open with the state the licensing component gives.
    <Fact>
    Public Sub LicencePageShowsTheStateAndActivationIsRefused()
        UseFreshStore()
        Dim messages As New List(Of String)
        Dim state As String = Nothing
        WithPage(New LicenseControl(),
            Sub(page)
                Assert.Equal(ResourceStringResolver.GetString(359006392), page.StatusLabel.Text)
                OnDialog(Of ActivationForm)(Sub(d)
                                                Using AnswerMessages(DialogResult.OK, messages)
                                                    AllControls(d).OfType(Of TextEdit)().First().EditValue = "ABCD-1234"
                                                    AllControls(d).OfType(Of SimpleButton)().Single(Function(b) b.Text = "Attiva").PerformClick()
                                                    Application.DoEvents()
                                                End Using
                                                If d.DialogResult = DialogResult.None Then state = AllControls(d).OfType(Of Label)().Last().Text
                                                d.Close()
                                            End Sub)
                page.ActivateButton.PerformClick()
            End Sub)
        Assert.Equal(LicenseService.getCurrentLicenseStatus().ToString(), state)
        Assert.Single(messages)
    End Sub

    ' The utilities page's daily reading (X) writes the reading's command for the receipt printer into the documents folder.
    <Fact>
    Public Sub UtilitiesPageWritesTheDailyReading()
        UseFreshStore()
        Dim dir = IO.Path.Combine(IO.Path.GetTempPath(), "caltevex-utility-" & Guid.NewGuid().ToString("N"))
        Using UseOwnSettings(dir)
            IO.Directory.CreateDirectory(IO.Path.Combine(dir, "documenti"))
            AppPaths.SetStoredFolder(IO.Path.Combine(dir, "documenti"))
            WithPage(New UtilityControl(), Sub(page) AllControls(page).OfType(Of SimpleButton)().First().PerformClick())
            Assert.Equal({ResourceStringResolver.GetString(358668507), ResourceStringResolver.GetString(358668337)}, IO.File.ReadAllLines(IO.Path.Combine(dir, "documenti", ReceiptPrinter6.ReadReceiptPath())))
        End Using
    End Sub

    ' Label settings: a title saved empty loads back empty.
    <Fact>
    Public Sub LabelSettingsKeepAnEmptyTitle()
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), "caltevex-label-" & Guid.NewGuid().ToString("N"), "etichetta.xml")
        Dim saved As New XmlSettings()
        saved.SetTitle(String.Empty)
        saved.SaveSettings(file)
        Dim loaded As New XmlSettings()
        loaded.LoadSettings(file)
        Assert.Equal(String.Empty, loaded.GetTitle())
    End Sub

    ' Transport reasons: a new reason typed in is saved, and an existing one is not re-saved without the list's check.
    <Fact>
    Public Sub TransportReasonFormSavesNewReason()
        UseFreshStore()
        Using uow As New UnitOfWork()
            Dim cause As New causaliTrasporto(uow)
            Using edit As New TransportCauseEditor(cause, Nothing)
                edit.Show()
                edit.DescriptionEdit.EditValue = "Conto visione"
                edit.ValidateChildren()
                edit.ConfirmDialog()
                Assert.Throws(Of Exception)(Sub() edit.ConfirmDialog())
            End Using
            uow.CommitChanges()
        End Using

        Using uow As New UnitOfWork()
            Assert.Equal("Conto visione", Assert.Single(New XPCollection(Of causaliTrasporto)(uow)).descrizione)
        End Using
    End Sub

End Class
