' The main window and the screens it opens (documents, order manager, log, setup, configuration, appointments), opened behind the licence check as the program opens them.
Imports System.Windows.Forms
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI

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

    ' Job: the main window opens (with its schedule window, hidden) and a tile opens its screen.
    <Fact>
    Public Sub MainWindowOpensAndATileOpensItsScreen()
        StartBehindTheLicence()
        Dim main As New MainForm2()
        Try
            main.Show()
            Application.DoEvents()
            Assert.NotNull(main.GetNavigationHost())
            Assert.False(main.GetNavigationHost().Visible)
            ClickTile(main, main.Tile78)
            Assert.Same(main.GetTileContainer01(), main.GetWindowsUIView().ActiveContentContainer)
            ClickTile(main, main.Tile1)
            Assert.IsType(Of VatCodeForm)(main.GetWindowsUIView().ActiveDocument.Control)
        Finally
            main.Hide()
        End Try
    End Sub

    ' Job: tiles checked on the home page (a right click) show the layout panel: its first button flips the checked tiles' size,
    ' its second saves the tile layout, with the new size, as this workstation's value and hides the panel.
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
                Using uow As New UnitOfWork()
                    Dim saved = Assert.Single(New XPCollection(Of tINI)(uow))
                    Assert.Contains($"Name=""{items(1).Name}"" Size=""{items(1).ItemSize}""", Text.Encoding.UTF8.GetString(CType(saved.valore, Byte())))
                End Using
            Finally
                main.Hide()
            End Try
        End Using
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

    ' Job: the log window opens with its four bullet images.
    <Fact>
    Public Sub LogWindowOpensWithItsBulletImages()
        StartBehindTheLicence()
        Using log As New LogForm()
            log.Show()
            Application.DoEvents()
            Assert.Equal({"bullet-red.png", "bullet-orange.png", "bullet-blue.png", "bullet-green.png"}, log.Images.Images.Keys.Cast(Of String)())
            log.Hide()
        End Using
    End Sub

    ' Job: the first-run setup wizard opens on its pages with the default mode chosen.
    <Fact>
    Public Sub SetupWizardOpensOnItsPages()
        StartBehindTheLicence()
        Using wizard As New SetupWizardForm()
            Assert.Equal(6, wizard.GetWizard().Pages.Count)
            Assert.Equal(1S, wizard.GetSelectedKind())
        End Using
    End Sub

    ' Jobs: the customer balances page, whose query is a hidden statement, and the promotions page of the demo edition,
    ' whose count is a hidden expression, open as the main window opens them; the unknown query returns no rows.
    <Fact>
    Public Sub PagesWithAHiddenQueryOrCountOpen()
        StartBehindTheLicence()
        Using balances As New PaymentListControl(), promotions As New PromotionsForm()
            Assert.Equal(0, balances.PaymentsGridView.RowCount)
            Assert.Equal(1, promotions.Promotions.TopReturnedObjects)
        End Using
    End Sub

    ' Job: the configuration window opens with its calendar editors and buttons in its layout.
    <Fact>
    Public Sub ConfigurationWindowHoldsItsCalendarEditors()
        StartBehindTheLicence()
        Using config As New ConfigurationForm()
            Dim inLayout = AllControls(config).ToList()
            Assert.Contains(config.GetWorkDayStartEdit(), inLayout)
            Assert.Contains(config.GetWorkDayEndEdit(), inLayout)
            Assert.Contains(config.GetWeekDaysEdit(), inLayout)
            Assert.Contains(inLayout, Function(c) c.Name = "OkButton")
        End Using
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
                                                   f.GetSmtpHostEdit().EditValue = "mail.negozio.test"
                                                   f.GetEndpointUserTextEdit().EditValue = "negozio7"
                                                   f.GetAccessTokenEdit().EditValue = "tok-42"
                                                   f.GetWorkDayStartEdit().EditValue = New TimeSpan(8, 30, 0)
                                                   DirectCast(AllControls(f).Single(Function(c) c.Name = "OkButton"), IButtonControl).PerformClick()
                                                   result = f.DialogResult
                                                   If result <> DialogResult.OK Then f.Close()
                                               End Sub)
                ClickTile(main, main.Tile69)
                Assert.Equal(DialogResult.OK, result)
                Dim shown As Object() = Nothing
                OnDialog(Of ConfigurationForm)(Sub(f)
                                                   shown = {f.GetSmtpHostEdit().EditValue, f.GetEndpointUserTextEdit().EditValue, f.GetAccessTokenEdit().EditValue, f.GetWorkDayStartEdit().EditValue}
                                                   f.Close()
                                               End Sub)
                ClickTile(main, main.Tile69)
                Assert.Equal(New Object() {"mail.negozio.test", "negozio7", "tok-42", New TimeSpan(8, 30, 0)}, shown)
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
