' Appointment card: the customer's recent appointments and no-shows, counted over the stored window.
Public Class AppointmentTests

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
