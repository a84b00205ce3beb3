' The main window and the screens it opens (documents, order manager, log, configuration, appointments, the article import window), opened behind the licence check as the program opens them.

Public Class MainWindowScreensTests

    ' What Startup does after the licence check: the data layer and the company record.
    Private Shared Sub StartBehindTheLicence()
        UseFreshStore()
        Using X As New Session()
            Dim c As New Company(X) With {.gid = Guid.NewGuid(), .dataCreazione = Now, .dataUltimaModifica = Now}
            c.Save()
            Startup.SetCurrentCompany(c)
        End Using
    End Sub

    Private Shared Function AllControls(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(k) {k}.Concat(AllControls(k)))
    End Function

    ' Clicks the button that the tile view shows for the tile, as a user does.
    Private Shared Sub ClickTile(main As MainForm2, tile As BaseTile)
        AllControls(main).OfType(Of Button)().Single(Function(b) b.Tag Is tile).PerformClick()
        Application.DoEvents()
    End Sub

    ' Job: the main window opens (with its schedule window, hidden), its home page's subtitle tells the licence's state (here
    ' none), a tile opens its group of tiles and a tile there its screen.
    <Fact>
    Public Sub MainWindowOpensAndATileOpensItsScreen()
        StartBehindTheLicence()
        Dim main As New MainForm2()
        Try
            main.Show()
            Application.DoEvents()
            Assert.NotNull(main.GetScheduleForm())
            Assert.False(main.GetScheduleForm().Visible)
            Assert.Equal(ResourceStringResolver.GetString(358634610), main.GetHomeContainer().Subtitle)
            ClickTile(main, main.Tile78)
            Assert.Same(main.GetTileContainer2(), main.GetWindowsUIView().ActiveContentContainer)
            ClickTile(main, main.Tile1)
            Assert.IsType(Of VatCodeForm)(main.GetWindowsUIView().ActiveDocument.Control)
        Finally
            main.Hide()
        End Try
    End Sub

    ' Job: tiles checked on the home page (a right click) show the layout panel: its first button flips the checked tiles' size,
    ' its second saves the tile layout, with the new size, as this workstation's value and hides the panel; opening a screen
    ' then saves the view's layout, with the new size, as the value the next start restores (reading it back rests on the
    ' hidden criterion of ValueStore's lookup). Each value holds the layout written and no unused bytes after it.
    <Fact>
    Public Sub CheckedTilesAreResizedAndTheLayoutSaved()
        StartBehindTheLicence()
        Dim main As New MainForm2()
        Using UseOwnSettings(IO.Path.Combine(IO.Path.GetTempPath(), "caltevex-layout-" & Guid.NewGuid().ToString("N")))
            Try
                SettingsProvider.GetSettings().setValue(ResourceStringResolver.GetString(358682159), Guid.NewGuid().ToString(), ResourceStringResolver.GetString(358670069))
                main.Show()
                Application.DoEvents()
                Dim items = AllControls(main).OfType(Of DevExpress.XtraEditors.TileControl)().Single().Groups(0).Items
                Dim sizes = items.Select(Function(i) i.ItemSize).ToList()
                items(1).Checked = True
                Assert.True(main.GetNavigationPanel().Visible)
                Dim buttons = AllControls(main.GetNavigationPanel()).OfType(Of Button)().ToList()
                buttons(0).PerformClick()
                Assert.NotEqual(sizes(1), items(1).ItemSize)
                Assert.Equal(sizes(2), items(2).ItemSize)
                buttons(1).PerformClick()
                Assert.False(main.GetNavigationPanel().Visible)
                ClickTile(main, main.Tile78)
                ClickTile(main, main.Tile1)
                Using uow As New UnitOfWork()
                    Dim saved = New XPCollection(Of tINI)(uow).ToDictionary(Function(t) t.nome, Function(t) Text.Encoding.UTF8.GetString(CType(t.valore, Byte())))
                    Assert.Contains($"Name=""{items(1).Name}"" Size=""{items(1).ItemSize}""", saved(ResourceStringResolver.GetString(358631246)))
                    Dim large = If(items(1).ItemSize = DevExpress.XtraEditors.TileItemSize.Wide, "+", "")
                    Assert.Contains($"{vbTab}{items(1).Name}{large}{vbTab}", saved(ResourceStringResolver.GetString(358631079)))
                    Assert.DoesNotContain(vbNullChar, saved(ResourceStringResolver.GetString(358631246)))
                    Assert.DoesNotContain(vbNullChar, saved(ResourceStringResolver.GetString(358631079)))
                End Using
            Finally
                main.Hide()
            End Try
        End Using
    End Sub

    ' Job: the operator login (as Startup opens it when operators are on) makes the operator picked current once the password
    ' is typed; with the password left empty it does not.
    <Fact>
    Public Sub LoginMakesThePickedOperatorCurrent()
        StartBehindTheLicence()
        Dim ids As New List(Of Guid)
        Using uow As New UnitOfWork()
            For Each name In {"mario", "luigi"}
                ids.Add(New staff(uow) With {.gid = Guid.NewGuid(), .nome = name, .attivo = True, .passWord = CryptoHelper.ComputeTextHash("pw" & name)}.gid)
            Next
            uow.CommitChanges()
        End Using
        Startup.SetCurrentOperator(Nothing)
        Using login As New LoginForm()
            login.Show()
            login.UserLookUp.EditValue = ids(1)
            login.OkButton.PerformClick()
            Assert.Null(Startup.GetCurrentOperator())
            login.PasswordEdit.EditValue = "pwluigi"
            login.OkButton.PerformClick()
            Assert.Equal(ids(1), Startup.GetCurrentOperator().GetOwnerId())
            Assert.Equal(DialogResult.OK, login.DialogResult)
        End Using
        Startup.SetCurrentOperator(Nothing)
    End Sub

    ' Job: exit is refused, with a message, while the day's report is being mailed in the background (to a mail server on
    ' 127.0.0.1 that answers only when the test lets it); the main window stays open.
    <Fact>
    Public Sub ExitIsRefusedWhileTheReportIsMailed()
        StartBehindTheLicence()
        Startup.GetCurrentCompany().email = "negozio@example.com"
        Dim listener As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        listener.Start()
        Dim answer As New Threading.ManualResetEventSlim()
        Dim server = Threading.Tasks.Task.Run(
            Sub()
                Using client = listener.AcceptTcpClient(), stream = client.GetStream(), reader As New IO.StreamReader(stream), writer As New IO.StreamWriter(stream) With {.AutoFlush = True, .NewLine = vbCrLf}
                    answer.Wait()
                    writer.WriteLine("220 localhost")
                    Do
                        Dim line = reader.ReadLine()
                        If line Is Nothing OrElse line.StartsWith("QUIT") Then Exit Do
                        If line.StartsWith("DATA") Then
                            writer.WriteLine("354 go on")
                            Do : Loop Until reader.ReadLine() = "."
                        End If
                        writer.WriteLine("250 ok")
                    Loop
                    writer.WriteLine("221 bye")
                End Using
                listener.Stop()
            End Sub)
        Dim messages As New List(Of String)
        Dim tmr As New Timer With {.Interval = 50}
        AddHandler tmr.Tick, Sub()
                                 For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.GetType().Name = "MessageBoxForm" AndAlso x.Visible).ToList()
                                     messages.Add(f.Text)
                                     f.Close()
                                 Next
                             End Sub
        Dim main As New MainForm2()
        Using UseOwnSettings(IO.Path.Combine(IO.Path.GetTempPath(), "caltevex-exit-" & Guid.NewGuid().ToString("N")))
            Try
                SettingsProvider.GetSettings().setValue("ReportRecipient", "titolare@example.com", "AdvancedOptions")
                MailSettings.SetSmtpHost("127.0.0.1")
                MailSettings.SetSmtpPort(CType(listener.LocalEndpoint, Net.IPEndPoint).Port)
                main.Show()
                Application.DoEvents()
                main.RunReport(Nothing, Nothing, Nothing)
                Assert.True(main.GetReportWorker().IsBusy)
                tmr.Start()
                main.Close()
                Assert.True(main.Visible)
                Assert.Equal({ResourceStringResolver.GetString(358637191)}, messages)
            Finally
                tmr.Dispose()
                answer.Set()
                While main.GetReportWorker().IsBusy
                    Application.DoEvents()
                End While
                main.Hide()
            End Try
        End Using
        Assert.True(server.Wait(10000))
    End Sub

    ' Job: at start the birthdays alert tells that more than one customer (two of three) is born today; its button opens the
    ' tile page it names.
    <Fact>
    Public Sub BirthdayAlertAtStartOpensItsPage()
        StartBehindTheLicence()
        Using uow As New UnitOfWork()
            For Each born In {Today.AddYears(-30), Today.AddYears(-41), Today.AddDays(-3).AddYears(-20)}
                Dim c As New cliente(uow) With {.gid = Guid.NewGuid(), .dataDiNascita = born}
            Next
            uow.CommitChanges()
        End Using
        Dim main As New MainForm2()
        Try
            main.Show()
            While main.GetBirthdaysWorker().IsBusy
                Application.DoEvents()
            End While
            Application.DoEvents()
            Dim alert = Application.OpenForms.Cast(Of Form)().Single(Function(f) f.Text = ResourceStringResolver.GetString(358636424) AndAlso f.Owner Is main)
            Assert.Contains(ResourceStringResolver.GetString(358636451), AllControls(alert).Select(Function(c) c.Text))
            AllControls(alert).OfType(Of Button)().Single().PerformClick()
            Assert.Same(main.GetTileContainer2(), main.GetWindowsUIView().ActiveContentContainer)
            alert.Close()
        Finally
            main.Hide()
        End Try
    End Sub

    ' Job: the help and licence tiles open the program's information and the licence window, which shows the licence's state.
    <Fact>
    Public Sub HelpAndLicenceTilesOpenTheirWindows()
        StartBehindTheLicence()
        Dim main As New MainForm2()
        Try
            main.Show()
            Application.DoEvents()
            Dim info As String = Nothing, licence As List(Of String) = Nothing
            OnDialog(Of InfoForm)(Sub(f)
                                      info = AllControls(f).OfType(Of Label)().Last().Text
                                      f.Close()
                                  End Sub)
            ClickTile(main, main.Tile91)
            Assert.Equal(AppPaths.GetDatabaseFile(), info)
            OnDialog(Of LicenseForm)(Sub(f)
                                         licence = AllControls(f).Select(Function(c) c.Text).ToList()
                                         f.Close()
                                     End Sub)
            ClickTile(main, main.Tile93)
            Assert.Contains(LicenseService.getCurrentLicenseStatus().ToString(), licence)
        Finally
            main.Hide()
        End Try
    End Sub

    ' Job: the article import tile: its wizard, given a spreadsheet's path and finished, opens the import window on the sheet,
    ' whose value column offers the sheet's columns (after the fixed value) to map. The maps themselves are found by the
    ' hidden criterion 358681252, where an import stops.
    <Fact>
    Public Sub ArticleImportTileShowsTheSheetsColumns()
        StartBehindTheLicence()
        Dim sheet = IO.Path.Combine(IO.Path.GetTempPath(), "caltevex-articles-" & Guid.NewGuid().ToString("N") & ".xlsx")
        Using book As New DevExpress.Spreadsheet.Workbook()
            book.Worksheets(0)(0, 0).Value = "Codice" : book.Worksheets(0)(0, 1).Value = "Descrizione" : book.Worksheets(0)(0, 2).Value = "Prezzo"
            book.Worksheets(0)(1, 0).Value = "A1" : book.Worksheets(0)(1, 1).Value = "Vaso" : book.Worksheets(0)(1, 2).Value = 12.5
            book.SaveDocument(sheet)
        End Using
        Dim main As New MainForm2()
        Try
            Using answers = AnswerMessages()
                main.Show()
                Application.DoEvents()
                OnDialog(Of ImportWizardForm)(Sub(w)
                                                  w.WizardControl1.GoNext()
                                                  w.GetFileEdit().EditValue = sheet
                                                  w.WizardControl1.GoNext()
                                                  w.WizardControl1.Finish()
                                              End Sub)
                ClickTile(main, main.Tile73)
            End Using
            Using f = Application.OpenForms.OfType(Of SpreadsheetImportForm2)().Single()
                Assert.True(f.Visible)
                Assert.Equal({ResourceStringResolver.GetString(358760522), "Codice", "Descrizione", "Prezzo"}, DirectCast(f.LookupEditor.DataSource, XPCollection).Cast(Of memMaps.campiDaImportare)().Select(Function(c) c.descrizione))
            End Using
        Finally
            main.Hide()
            IO.File.Delete(sheet)
        End Try
    End Sub

    ' Job: the order manager tile opens the order manager with its status images under the designer's names.
    <Fact>
    Public Sub OrderManagerTileOpensWithItsStatusImages()
        StartBehindTheLicence()
        Dim main As New MainForm2()
        Try
            main.Show()
            Application.DoEvents()
            ClickTile(main, main.Tile98)
            ClickTile(main, main.Tile57)
            Dim orders = Assert.IsType(Of OrderManagerControl)(main.GetWindowsUIView().ActiveDocument.Control)
            Assert.Equal(7, orders.imgList.Images.Count)
            Assert.Equal("help_16x16.png", orders.imgList.Images.Keys(6))
        Finally
            main.Hide()
        End Try
    End Sub

    ' Job: a long operation's results go to the log window, which the first opens (with its four bullet images); the newest
    ' is listed first, and closing the window lets the next operation open a new one.
    <Fact>
    Public Sub LogWindowListsALongOperationsResults()
        StartBehindTheLicence()
        Startup.WriteLogWithResult("primo", clsWLog.LogLevel.Info)
        Startup.WriteLogWithResult("secondo", clsWLog.LogLevel.Warning)
        Dim log = Startup.GetLogWindow()
        Application.DoEvents()
        Assert.True(log.Visible)
        Assert.Equal({"bullet-red.png", "bullet-orange.png", "bullet-blue.png", "bullet-green.png"}, log.Images.Images.Keys.Cast(Of String)())
        Assert.Equal({"secondo", "primo"}, Enumerable.Range(0, log.LogView.RowCount).Select(Function(i) CType(log.LogView.GetRow(i), clsWLog).logEntry))
        log.CloseButton.PerformClick()
        Assert.Null(Startup.GetLogWindow())
    End Sub

    ' Promotions tile, demo edition: the page counts its promotions with a hidden expression, which has no value, and no catch
    ' of the page takes the failed count: the page does not open (the click fails, as the program's error window shows it), and
    ' the other tiles still open their screens.
    <Fact>
    Public Sub DemoEditionPromotionsPageDoesNotOpen()
        StartBehindTheLicence()
        Dim main As New MainForm2()
        Try
            main.Show()
            Application.DoEvents()
            ClickTile(main, main.Tile78)
            Assert.Throws(Of ArgumentNullException)(Sub() ClickTile(main, main.Tile37))
            Assert.Null(main.GetWindowsUIView().ActiveDocument)
            ClickTile(main, main.Tile1)
            Assert.IsType(Of VatCodeForm)(main.GetWindowsUIView().ActiveDocument.Control)
        Finally
            main.Hide()
        End Try
    End Sub

    ' Job: the configuration window (the main window's settings tile) saves what is typed there on OK, from the first step (mail)
    ' to the last (calendar), and closes with no error window; opened again, it shows those values.
    <Fact>
    Public Sub ConfigurationWindowSavesWhatIsTypedOnOk()
        StartBehindTheLicence()
        Dim errors As New List(Of String)
        Dim closeErrors As EventHandler = Sub()
                                              For Each e In Application.OpenForms.OfType(Of ErrorForm)().Where(Function(x) x.Visible AndAlso x.DialogResult = DialogResult.None).ToList()
                                                  errors.Add(e.Message)
                                                  e.DialogResult = DialogResult.Cancel
                                              Next
                                          End Sub
        Using UseOwnSettings(IO.Path.Combine(IO.Path.GetTempPath(), "caltevex-config-" & Guid.NewGuid().ToString("N")))
            Dim main As New MainForm2()
            AddHandler Application.Idle, closeErrors
            Try
                main.Show()
                Application.DoEvents()
                Dim result As DialogResult
                OnDialog(Of ConfigurationForm)(Sub(f)
                                                   f.GetSmtpHostTextEdit().EditValue = "mail.negozio.test"
                                                   f.GetReportRecipientTextEdit().EditValue = "negozio7"
                                                   f.GetAccessTokenTextEdit().EditValue = "tok-42"
                                                   f.GetWorkDayStartEdit().EditValue = New TimeSpan(8, 30, 0)
                                                   f.GetLookUpBox39().EditValue = 30
                                                   DirectCast(AllControls(f).Single(Function(c) c.Name = "OkButton"), IButtonControl).PerformClick()
                                                   result = f.DialogResult
                                                   If result <> DialogResult.OK Then f.Close()
                                               End Sub)
                ClickTile(main, main.Tile69)
                Assert.Equal(DialogResult.OK, result)
                Dim shown As Object() = Nothing
                OnDialog(Of ConfigurationForm)(Sub(f)
                                                   shown = {f.GetSmtpHostTextEdit().EditValue, f.GetReportRecipientTextEdit().EditValue, f.GetAccessTokenTextEdit().EditValue, f.GetWorkDayStartEdit().EditValue, f.GetLookUpBox39().EditValue}
                                                   f.Close()
                                               End Sub)
                ClickTile(main, main.Tile69)
                Assert.Equal(New Object() {"mail.negozio.test", "negozio7", "tok-42", New TimeSpan(8, 30, 0), 30}, shown)
                Assert.Empty(errors)
            Finally
                RemoveHandler Application.Idle, closeErrors
                main.Hide()
            End Try
        End Using
    End Sub

    ' Job: the scheduler opens an appointment in its edit window, which shows the appointment's values.
    <Fact>
    Public Sub AppointmentWindowShowsTheAppointment()
        StartBehindTheLicence()
        Using schedule As New ScheduleForm()
            Dim apt As New DevExpress.XtraScheduler.Appointment With {.Start = Today.AddHours(9), .[End] = Today.AddHours(10), .Description = "taglio"}
            Using edit As New AppointmentForm(schedule.Scheduler, apt, True, schedule.DataSession, False)
                Assert.Equal("taglio", edit.AppointmentDescriptioTxt.Text)
                Assert.Equal(Today.AddHours(9), edit.AppointmentSubjectDateEdit.DateTime)
            End Using
        End Using
    End Sub

End Class
