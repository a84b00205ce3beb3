''' <summary>
''' The main window's appointment check-in page (fmpActivation): today's appointments, one
''' AppointmentControl each. Entering the salon bills the appointment at the till, which calls
''' onActivate again when it closes the appointment.
''' </summary>
Public Class ActivationHandler
    Inherits DevExpress.XtraEditors.XtraUserControl
    Implements IActivatable

    ''' <summary>
    ''' One session serves the daily query and the lookups by gid in Mark and OnEnterSalon, so the
    ''' appointment changed and saved there is the same object the list was built from.
    ''' </summary>
    Private ReadOnly _session As New DevExpress.Xpo.Session()
    Private ReadOnly _list As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .AutoScroll = True, .FlowDirection = FlowDirection.TopDown, .WrapContents = False}

    Public Sub New()
        Controls.Add(_list)
    End Sub

    Public Sub onActivate() Implements IActivatable.onActivate
        _list.Controls.Clear()
        ' The range runs from midnight today, included, to midnight tomorrow, excluded: a 23:59
        ' start is listed, a 00:00 start tomorrow is not. Reload rereads the store, so changes
        ' saved elsewhere appear.
        Using today As New DevExpress.Xpo.XPCollection(Of appuntamento)(_session, DevExpress.Data.Filtering.CriteriaOperator.Parse("dataInizio >= ? And dataInizio < ?", Date.Today, Date.Today.AddDays(1)))
            today.Reload()
            For Each app In today.OrderBy(Function(a) a.dataInizio)
                Dim item As New AppointmentControl With {.Appointment = app}
                AddHandler item.EnterSalon, AddressOf OnEnterSalon
                AddHandler item.WaitRequested, Sub(gid) Mark(gid, Sub(a) a.inAttesa = Date.Now)
                AddHandler item.CancelRequested, Sub(gid) Mark(gid, Sub(a) a.noShow = True)
                _list.Controls.Add(item)
            Next
        End Using
    End Sub

    Private Sub Mark(ByVal gid As Guid, ByVal change As Action(Of appuntamento))
        Dim app = _session.GetObjectByKey(Of appuntamento)(gid)
        change(app)
        app.Save()
        ' Saving and then calling onActivate rebuilds the whole list, so the control that was just
        ' marked is replaced by a fresh one.
        onActivate()
    End Sub

    Private Sub OnEnterSalon(ByVal gid As Guid)
        Dim app = _session.GetObjectByKey(Of appuntamento)(gid)
        app.inSalone = Date.Now
        app.Save()
        ' The arrival time is saved before the appointment becomes current and is handed to the
        ' dashboard.
        Startup.SetCurrentAppointment(app)
        Startup.GetMainForm().ShowDashboard()
        Startup.GetMainForm().GetDashboard().ShowAppointment(app, Me)
    End Sub
End Class
