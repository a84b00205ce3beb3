' Appointments: the articles of a new appointment; the appointment card's recent appointments and no-shows, counted over the stored window; the calendar, shown from the main window, and its print.
Public Class AppointmentTests

    ' New appointment in the calendar (Insert): the articles added in its window are saved with it.
    <Fact>
    Public Sub ArticlesAddedInTheAppointmentWindowAreSavedWithTheAppointment()
        UseFreshStore()
        Dim gids = {Guid.NewGuid(), Guid.NewGuid()}
        Dim customer = Guid.NewGuid()
        Using uow As New UnitOfWork()
            Dim c As New cliente(uow) With {.gid = customer, .idCliente = 1, .descrizione = "Rossi"}
            For i = 0 To 1
                Dim a As New articolo(uow) With {.gid = gids(i), .idArticolo = "S" & i, .descrizione = "Piega " & i}
            Next
            uow.CommitChanges()
        End Using
        Using schedule As New ScheduleForm()
            OnDialog(Of AppointmentForm)(Sub(f)
                                             f.cmdanag.Focus()
                                             f.GridLookUpEdit1.EditValue = customer
                                             For Each gid In gids
                                                 ' The article picker lists nothing here (its criterion is a hidden text), so its choice is set as the user's pick.
                                                 OnDialog(Of ArticleSelectionForm2)(Sub(p)
                                                                                        GetType(ArticleSelectionForm2).GetField("_selectedGuid", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(p, gid)
                                                                                        p.DialogResult = System.Windows.Forms.DialogResult.OK
                                                                                    End Sub)
                                                 f.cmdanag.PerformClick()
                                             Next
                                             f.cmdincarico.PerformClick()
                                             If f.DialogResult <> System.Windows.Forms.DialogResult.OK Then f.Close()
                                         End Sub)
            schedule.Scheduler.EditAppointment(New DevExpress.XtraScheduler.Appointment With {.Start = Today.AddHours(9), .[End] = Today.AddHours(10)})
        End Using
        Using uow As New UnitOfWork()
            Dim app = Assert.Single(New XPCollection(Of appuntamento)(uow))
            Assert.Equal(gids.OrderBy(Function(g) g), app.appuntamentoArticoli.Select(Function(r) r.articolo.gid).OrderBy(Function(g) g))
        End Using
    End Sub

    <Fact>
    Public Sub CountsOnlyAppointmentsInsideTheWindowAndTellsNoHistoryApart()
        UseFreshStore()
        Using uow As New UnitOfWork()
            Dim c As New cliente(uow) With {.gid = Guid.NewGuid()}
            Assert.Equal(-1, AppointmentCounts.CountAppointmentsSince(c))
            Assert.Equal(-1, AppointmentCounts.CountAttendedAppointmentsSince(c))
            For Each a In {(Today.AddMonths(-4), True), (Today.AddDays(-3), False), (Today.AddDays(-7), True)}
                c.appuntamenti.Add(New appuntamento(uow) With {.gid = Guid.NewGuid(), .dataInizio = a.Item1, .noShow = a.Item2})
            Next
            Assert.Equal(2, AppointmentCounts.CountAppointmentsSince(c))
            Assert.Equal(1, AppointmentCounts.CountAttendedAppointmentsSince(c))
        End Using
    End Sub

    ' Job: the working days and hours saved with OK in the configuration window are the schedule's own when the main window
    ' shows it: its work days, and its day view widened by half an hour on each side of the work day.
    <Fact>
    Public Sub WorkingDaysAndHoursSetInTheConfigurationAreTheSchedules()
        UseFreshStore()
        Using settings = UseOwnSettings(IO.Path.Combine(IO.Path.GetTempPath(), "caltevex-schedule-" & Guid.NewGuid().ToString("N"))), main = UseMainWindow()
            Using cfg As New ConfigurationForm()
                cfg.Show()
                Application.DoEvents()
                For Each box In cfg.GetWorkDaysEdit().Controls.OfType(Of CheckBox)()
                    box.Checked = (CInt(box.Tag) And (DevExpress.XtraScheduler.WeekDays.Tuesday Or DevExpress.XtraScheduler.WeekDays.Saturday)) <> 0
                Next
                cfg.GetWorkDayStartEdit().EditValue = New TimeSpan(9, 0, 0)
                cfg.GetWorkDayEndEdit().EditValue = New TimeSpan(19, 0, 0)
                cfg.GetCustomVisibleTimeCheck().Checked = True
                DirectCast(Controls(cfg).Single(Function(c) c.Name = "OkButton"), IButtonControl).PerformClick()
            End Using
            Startup.GetMainForm().ShowScheduleForm()
            Dim schedule = Startup.GetMainForm().GetScheduleForm().Scheduler
            Dim monday = Today.AddDays(DayOfWeek.Monday - Today.DayOfWeek)
            Assert.Equal({False, True, False, False, False, True, False}, Enumerable.Range(0, 7).Select(Function(i) schedule.WorkDays.IsWorkDay(monday.AddDays(i))))
            Assert.Equal(New TimeSpan(8, 30, 0), schedule.DayView.VisibleTime.Start)
            Assert.Equal(New TimeSpan(19, 30, 0), schedule.DayView.VisibleTime.End)
            Startup.GetMainForm().GetScheduleForm().Visible = False
        End Using
    End Sub

    ' Job: the main window's calendar tile shows the appointment calendar.
    <Fact>
    Public Sub CalendarTileOfTheMainWindowShowsTheCalendar()
        UseFreshStore()
        Using settings = UseOwnSettings(IO.Path.Combine(IO.Path.GetTempPath(), "caltevex-calendar-" & Guid.NewGuid().ToString("N"))), main = UseMainWindow(), answers = AnswerMessages()
            Dim window = Startup.GetMainForm()
            window.Show()
            Application.DoEvents()
            Controls(window).OfType(Of Button)().Single(Function(b) b.Tag Is window.Tile94).PerformClick()
            Assert.True(window.GetScheduleForm().Visible)
            window.GetScheduleForm().Dispose()
            window.Hide()
        End Using
    End Sub

    ' Job: the calendar's print lists the appointments it shows, a line each with their times and customer; one of another
    ' day, out of the days on screen, is left out.
    <Fact>
    Public Sub CalendarPrintListsTheAppointmentsOnScreen()
        UseFreshStore()
        Dim customer As Guid
        Using uow As New UnitOfWork()
            customer = (New cliente(uow) With {.gid = Guid.NewGuid(), .idCliente = 1, .descrizione = "Rossi"}).gid
            uow.CommitChanges()
        End Using
        Using schedule As New ScheduleForm()
            schedule.Show()
            For Each day In {Today, Today.AddDays(1)}
                OnDialog(Of AppointmentForm)(Sub(f)
                                                 f.cmdanag.Focus()
                                                 f.GridLookUpEdit1.EditValue = customer
                                                 f.cmdincarico.PerformClick()
                                             End Sub)
                schedule.Scheduler.EditAppointment(New DevExpress.XtraScheduler.Appointment With {.Start = day.AddHours(9), .[End] = day.AddHours(10)})
            Next
            schedule.PrintButton.PerformClick()
            Using preview = Application.OpenForms.OfType(Of DevExpress.XtraPrinting.Preview.PrintPreviewRibbonFormEx)().Single()
                Dim lines = preview.Controls.OfType(Of TextBox)().Single().Lines
                Assert.Equal({Today.AddHours(9).ToString("g") & "  " & Today.AddHours(10).ToString("g") & "  Rossi"}, lines)
            End Using
        End Using
    End Sub

    ' Job: an appointment of today, entered in the salon from the main window's appointments page, is billed at the till with
    ' its articles (a cash receipt with their rows), and the sale closes the appointment (time out, actual duration).
    <Fact>
    Public Sub AppointmentEnteredInTheSalonIsBilledAtTheTillWithItsArticles()
        SalesTests.WithTill(Sub(till, dir)
            Dim gid = Guid.NewGuid()
            Using uow As New UnitOfWork()
                Dim app As New appuntamento(uow) With {.gid = gid, .dataInizio = Now, .resource = New staff(uow) With {.gid = Guid.NewGuid(), .nome = "Anna"}}
                For Each code In {"A1", "A3"}
                    app.appuntamentoArticoli.Add(New appuntamentoArticoli(uow) With {.gid = Guid.NewGuid(), .qta = 1D, .articolo = New XPCollection(Of articolo)(uow).Single(Function(a) a.idArticolo = code)})
                Next
                uow.CommitChanges()
            End Using
            Dim main = Startup.GetMainForm()
            ' The appointments page's tile, as the main window's view handles its click.
            main.GetWindowsUIView().GetType().GetMethod("OnTileClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(main.GetWindowsUIView(), {main.Tile60})
            Application.DoEvents()
            Dim page = Controls(main).OfType(Of ActivationHandler)().Single()
            DirectCast(Controls(page).Single(Function(c) c.Name = "btn_out"), IButtonControl).PerformClick()
            till.sendButton.PerformClick()
            Using uow As New UnitOfWork()
                Dim doc = Assert.Single(New XPCollection(Of docTes)(uow))
                Assert.Equal({"A1", "A3"}, doc.docRigs.OrderBy(Function(r) r.nRiga).Select(Function(r) r.idArticolo.idArticolo))
                Assert.Equal(27.5D, doc.totDocIvato)
                Dim app = uow.GetObjectByKey(Of appuntamento)(gid)
                Assert.True(app.outSalone.HasValue)
                Assert.Equal(0, app.durataEffettiva)
            End Using
            Assert.Null(Startup.GetCurrentAppointment())
        End Sub)
    End Sub

    ' Job: on the main window's appointments page, the wait button of an appointment of today marks it waiting (its time in
    ' waiting), not as a no-show; the out-of-waiting button marks it a no-show.
    <Fact>
    Public Sub WaitButtonMarksTheAppointmentWaitingAndOutButtonANoShow()
        UseFreshStore()
        Dim gids = {Guid.NewGuid(), Guid.NewGuid()}
        Using uow As New UnitOfWork()
            For i = 0 To 1
                Dim app As New appuntamento(uow) With {.gid = gids(i), .dataInizio = Today.AddHours(10 + i)}
            Next
            uow.CommitChanges()
        End Using
        Using host As New Form(), page As New ActivationHandler With {.Dock = DockStyle.Fill}
            host.Controls.Add(page)
            host.Show()
            page.onActivate()
            DirectCast(Controls(page).Where(Function(c) c.Name = "btn_in").First(), IButtonControl).PerformClick()
            DirectCast(Controls(page).Where(Function(c) c.Name = "btn_outAtt").Last(), IButtonControl).PerformClick()
        End Using
        Using uow As New UnitOfWork()
            Dim apps = gids.Select(Function(g) uow.GetObjectByKey(Of appuntamento)(g)).ToList()
            Assert.Equal({True, False}, apps.Select(Function(a) a.inAttesa.HasValue))
            Assert.Equal({False, True}, apps.Select(Function(a) a.noShow))
        End Using
    End Sub

End Class
