' Appointments: the articles of a new appointment; the appointment card's recent appointments and no-shows, counted over the stored window.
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

End Class
