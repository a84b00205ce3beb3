' Stand-in for DevExpress.XtraScheduler (+ .Printing): appointments read from the bound data source through the field mappings, listed in order for the shown days; edits go through the storage's events.

Namespace DevExpress.XtraScheduler

    <Flags>
    Public Enum WeekDays
        Sunday = 1
        Monday = 2
        Tuesday = 4
        Wednesday = 8
        Thursday = 16
        Friday = 32
        Saturday = 64
        WorkDays = 62
        WeekendDays = 65
        EveryDay = 127
    End Enum

    Public Enum AppointmentConflictsMode
        Allowed
        Forbidden
        Custom
    End Enum

    Public Enum UsedAppointmentType
        None
        Recurring
        NonRecurring
        All
        [Custom]
    End Enum

    Public Enum SchedulerGroupType
        None
        [Date]
        Resource
    End Enum

    Public Enum HeaderImageSizeMode
        [Normal]
        CenterImage
        StretchImage
        ZoomImage
    End Enum

    Public Enum ToolTipVisibility
        [Standard]
        Always
        Never
    End Enum

    Public Enum ColorSavingType
        OleColor
        ArgbColor
        [Color]
    End Enum

    Public Class TimeInterval
        Public Sub New(start As DateTime, [end] As DateTime)
            Me.Start = start : Me.End = [end]
        End Sub
        Public Property Start As DateTime
        Public Property [End] As DateTime
    End Class

    Public Class TimeOfDayInterval
        Public Sub New(start As TimeSpan, [end] As TimeSpan)
            Me.Start = start : Me.End = [end]
        End Sub
        Public Property Start As TimeSpan
        Public Property [End] As TimeSpan
    End Class

    Public Class TimeRuler
        Public Property Caption As String
        Public Property Visible As Boolean = True
    End Class

    ''' <summary>An item of a storage: keeps its values and the data source row they came from.</summary>
    Public Class PersistentObject
        Friend Source As Object
        Public Property Id As Object
        Public ReadOnly Property CustomFields As New CustomFieldCollection
        Public Function GetSourceObject(storage As SchedulerStorage) As Object
            Return Source
        End Function
    End Class

    Public Class CustomFieldCollection
        Private ReadOnly _values As New Dictionary(Of String, Object)
        Default Public Property Item(name As String) As Object
            Get
                Dim v As Object = Nothing
                _values.TryGetValue(name, v)
                Return v
            End Get
            Set(value As Object)
                _values(name) = value
            End Set
        End Property
        Friend Sub CopyFrom(other As CustomFieldCollection)
            _values.Clear()
            For Each kv In other._values
                _values(kv.Key) = kv.Value
            Next
        End Sub
        Friend ReadOnly Property Names As IEnumerable(Of String)
            Get
                Return _values.Keys
            End Get
        End Property
    End Class

    Public Class Appointment
        Inherits PersistentObject
        Public Property Start As DateTime
        Public Property [End] As DateTime
        Public Property Subject As String
        Public Property Description As String
        Public Property Location As String
        Public Property AllDay As Boolean
        Public Property LabelId As Integer
        Public Property StatusId As Integer
        Public Property ResourceId As Object
        Public Property RecurrencePattern As Appointment
        Friend Sub CopyFrom(a As Appointment)
            Start = a.Start : [End] = a.End : Subject = a.Subject : Description = a.Description : Location = a.Location
            AllDay = a.AllDay : LabelId = a.LabelId : StatusId = a.StatusId : ResourceId = a.ResourceId
            CustomFields.CopyFrom(a.CustomFields)
        End Sub
        Friend Storage As SchedulerStorage
        Public Sub Delete()
            Storage?.Delete(Me)
        End Sub
    End Class

    Public Class AppointmentBaseCollection
        Inherits List(Of Appointment)
    End Class

    Public Class AppointmentStatus
        Public Sub New(id As Integer, color As Color, displayName As String)
            Me.Id = id : Me.Color = color : Me.DisplayName = displayName
        End Sub
        Public ReadOnly Property Id As Integer
        Public Property Color As Color
        Public Property DisplayName As String
        Public Overrides Function ToString() As String
            Return DisplayName
        End Function
    End Class

    Public Class AppointmentLabel
        Inherits AppointmentStatus
        Public Sub New(id As Integer, color As Color, displayName As String)
            MyBase.New(id, color, displayName)
        End Sub
    End Class

    Public Class AppointmentMappingInfo
        Public Property AllDay As String
        Public Property AppointmentId As String
        Public Property Description As String
        Public Property [End] As String
        Public Property Label As String
        Public Property Location As String
        Public Property RecurrenceInfo As String
        Public Property ReminderInfo As String
        Public Property ResourceId As String
        Public Property Start As String
        Public Property Status As String
        Public Property Subject As String
        Public Property Type As String
    End Class

    Public Class ResourceMappingInfo
        Public Property Caption As String
        Public Property Color As String
        Public Property Id As String
        Public Property Image As String
    End Class

    Public Class AppointmentCustomFieldMapping
        Public Sub New(name As String, member As String)
            Me.Name = name : Me.Member = member
        End Sub
        Public ReadOnly Property Name As String
        Public ReadOnly Property Member As String
    End Class

    Public Class Resource
        Inherits PersistentObject
        Public Property Caption As String
        Public Property Color As Color
    End Class

    Friend Module Binder
        ''' <summary>Reads a member of a data row by name; a name the row lacks gives Nothing.</summary>
        Function Read(row As Object, member As String) As Object
            If row Is Nothing OrElse String.IsNullOrEmpty(member) Then Return Nothing
            Dim p = TypeDescriptor.GetProperties(row).Find(member, True)
            Return If(p Is Nothing, Nothing, p.GetValue(row))
        End Function
        Sub Write(row As Object, member As String, value As Object)
            If row Is Nothing OrElse String.IsNullOrEmpty(member) Then Return
            Dim p = TypeDescriptor.GetProperties(row).Find(member, True)
            If p Is Nothing OrElse p.IsReadOnly Then Return
            If value IsNot Nothing AndAlso Not p.PropertyType.IsInstanceOfType(value) Then
                Dim t = If(Nullable.GetUnderlyingType(p.PropertyType), p.PropertyType)
                Try
                    value = If(t.IsEnum, [Enum].ToObject(t, value), Convert.ChangeType(value, t))
                Catch ex As Exception
                    Return
                End Try
            End If
            p.SetValue(row, value)
        End Sub
        Function Rows(source As Object) As IEnumerable(Of Object)
            If TypeOf source Is IListSource Then source = DirectCast(source, IListSource).GetList()
            If TypeOf source Is IEnumerable Then Return DirectCast(source, IEnumerable).Cast(Of Object)().ToList()
            Return Enumerable.Empty(Of Object)()
        End Function
    End Module

    Public Class ResourceStorage
        Public ReadOnly Property Mappings As New ResourceMappingInfo
        Public Property ColorSaving As ColorSavingType
        ''' <summary>
        ''' Setting this does not load the resources; they are read only on
        ''' SchedulerStorage.RefreshData or EndInit. DevExpress reloads resources when the data
        ''' source is set.
        ''' </summary>
        Public Property DataSource As Object
        Public ReadOnly Property Items As New List(Of Resource)
        Public ReadOnly Property Count As Integer
            Get
                Return Items.Count
            End Get
        End Property
        Default Public ReadOnly Property Item(index As Integer) As Resource
            Get
                Return Items(index)
            End Get
        End Property
        Friend Sub Load()
            Items.Clear()
            For Each r In Rows(DataSource)
                ' ColorSaving is ignored: a Color value is taken as it is and any Integer is read
                ' as ARGB. DevExpress uses ColorSaving to decide whether the stored value is an
                ' OLE color, an ARGB number or a Color.
                Dim c = Read(r, Mappings.Color)
                Items.Add(New Resource With {.Source = r, .Id = If(Read(r, Mappings.Id), r), .Caption = Convert.ToString(Read(r, Mappings.Caption)),
                          .Color = If(TypeOf c Is Color, DirectCast(c, Color), If(TypeOf c Is Integer, Color.FromArgb(CInt(c)), Color.Empty))})
            Next
        End Sub
    End Class

    Public Class AppointmentStorage
        Private _source As Object
        Friend Owner As SchedulerStorage
        Public ReadOnly Property Mappings As New AppointmentMappingInfo
        Public ReadOnly Property CustomFieldMappings As New List(Of AppointmentCustomFieldMapping)
        Public ReadOnly Property Items As New AppointmentBaseCollection
        Public ReadOnly Property Labels As New StatusCollection(Of AppointmentLabel)
        Public ReadOnly Property Statuses As New StatusCollection(Of AppointmentStatus)

        Public Sub New()
            For Each s In {"Free", "Tentative", "Busy", "OutOfOffice"}
                Statuses.Add(New AppointmentStatus(Statuses.Count, Color.Empty, s))
            Next
            ' Only a single uncoloured None label is added here. A DevExpress storage starts with
            ' a set of default coloured labels, such as Important, Business and Personal, and its
            ' statuses have colours too.
            Labels.Add(New AppointmentLabel(0, Color.Empty, "None"))
        End Sub

        Public Property DataSource As Object
            Get
                Return _source
            End Get
            Set(value As Object)
                _source = value
                Load()
            End Set
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return Items.Count
            End Get
        End Property
        Default Public ReadOnly Property Item(index As Integer) As Appointment
            Get
                Return Items(index)
            End Get
        End Property

        ''' <summary>Builds the appointments from the data source through the mappings.</summary>
        Friend Sub Load()
            Items.Clear()
            For Each r In Rows(_source)
                Dim a As New Appointment With {.Source = r, .Storage = Owner}
                FromRow(a)
                Items.Add(a)
            Next
        End Sub

        ''' <summary>
        ''' The RecurrenceInfo, ReminderInfo and Type mappings are never read or written in this
        ''' stub, so recurring appointments and reminders are not built from the row as they are in
        ''' DevExpress.
        ''' </summary>
        Private Sub FromRow(a As Appointment)
            Dim r = a.Source
            a.Id = Read(r, Mappings.AppointmentId)
            Dim v = Read(r, Mappings.Start) : If TypeOf v Is DateTime Then a.Start = CDate(v)
            v = Read(r, Mappings.End) : If TypeOf v Is DateTime Then a.End = CDate(v)
            a.Subject = Convert.ToString(Read(r, Mappings.Subject))
            a.Description = Convert.ToString(Read(r, Mappings.Description))
            a.Location = Convert.ToString(Read(r, Mappings.Location))
            v = Read(r, Mappings.AllDay) : If v IsNot Nothing Then a.AllDay = CBool(v)
            v = Read(r, Mappings.Label) : If IsNumeric(v) Then a.LabelId = CInt(v)
            v = Read(r, Mappings.Status) : If IsNumeric(v) Then a.StatusId = CInt(v)
            a.ResourceId = Read(r, Mappings.ResourceId)
            For Each m In CustomFieldMappings
                a.CustomFields(m.Name) = Read(r, m.Member)
            Next
        End Sub

        Friend Sub ToRow(a As Appointment)
            Dim r = a.Source
            Write(r, Mappings.AppointmentId, a.Id)
            Write(r, Mappings.Start, a.Start)
            Write(r, Mappings.End, a.End)
            Write(r, Mappings.Subject, a.Subject)
            Write(r, Mappings.Description, a.Description)
            Write(r, Mappings.Location, a.Location)
            Write(r, Mappings.AllDay, a.AllDay)
            Write(r, Mappings.Label, a.LabelId)
            Write(r, Mappings.Status, a.StatusId)
            Write(r, Mappings.ResourceId, a.ResourceId)
            For Each m In CustomFieldMappings
                Write(r, m.Member, a.CustomFields(m.Name))
            Next
        End Sub

        ''' <summary>Makes a new row in the data source: AddNew of a binding list, else an object of the list's ObjectType.</summary>
        Friend Function NewRow() As Object
            Dim src = _source
            If TypeOf src Is IBindingList AndAlso DirectCast(src, IBindingList).AllowNew Then Return DirectCast(src, IBindingList).AddNew()
            Dim t = TryCast(src?.GetType().GetProperty("ObjectType")?.GetValue(src), Type)
            If t Is Nothing Then Return Nothing
            Dim session = src.GetType().GetProperty("Session")?.GetValue(src)
            Dim row = If(session Is Nothing, Activator.CreateInstance(t), Activator.CreateInstance(t, session))
            If TypeOf src Is IList Then DirectCast(src, IList).Add(row)
            Return row
        End Function
    End Class

    Public Class StatusCollection(Of T As AppointmentStatus)
        Inherits List(Of T)
        Default Public Overloads ReadOnly Property Item(id As Object) As T
            Get
                Dim i = If(IsNumeric(id), CInt(id), 0)
                Return If(Me.FirstOrDefault(Function(s) s.Id = i), Me.FirstOrDefault())
            End Get
        End Property
    End Class

    Public Class PersistentObjectCancelEventArgs
        Inherits CancelEventArgs
        Public Sub New(obj As PersistentObject)
            [Object] = obj
        End Sub
        Public ReadOnly Property [Object] As PersistentObject
    End Class

    Public Class PersistentObjectsEventArgs
        Inherits EventArgs
        Public Sub New(objects As IEnumerable(Of PersistentObject))
            Me.Objects = objects.ToList()
        End Sub
        Public ReadOnly Property Objects As List(Of PersistentObject)
    End Class

    Public Delegate Sub PersistentObjectCancelEventHandler(sender As Object, e As PersistentObjectCancelEventArgs)
    Public Delegate Sub PersistentObjectsEventHandler(sender As Object, e As PersistentObjectsEventArgs)

    ''' <summary>Holds the appointments and resources; inserting, changing and deleting raise its events.</summary>
    Public Class SchedulerStorage
        Inherits Component
        Implements ISupportInitialize

        Public Sub New()
            Appointments.Owner = Me
        End Sub
        Public Sub New(container As IContainer)
            Me.New()
            container?.Add(Me)
        End Sub

        Public ReadOnly Property Appointments As New AppointmentStorage
        Public ReadOnly Property Resources As New ResourceStorage
        Friend Event Refreshed As EventHandler
        Public Event AppointmentInserting As PersistentObjectCancelEventHandler
        Public Event AppointmentDeleting As PersistentObjectCancelEventHandler
        Public Event AppointmentsInserted As PersistentObjectsEventHandler
        Public Event AppointmentsChanged As PersistentObjectsEventHandler
        Public Event AppointmentsDeleted As PersistentObjectsEventHandler

        Public Sub RefreshData()
            Appointments.Load()
            Resources.Load()
            RaiseEvent Refreshed(Me, EventArgs.Empty)
        End Sub

        Public Sub SetAppointmentId(apt As Appointment, id As Object)
            apt.Id = id
            Binder.Write(apt.Source, Appointments.Mappings.AppointmentId, id)
        End Sub

        ''' <summary>Adds a new appointment: AppointmentInserting may cancel; then a data row is made and AppointmentsInserted raised.</summary>
        Friend Function Insert(a As Appointment) As Boolean
            Dim e As New PersistentObjectCancelEventArgs(a)
            RaiseEvent AppointmentInserting(Me, e)
            If e.Cancel Then Return False
            a.Source = Appointments.NewRow()
            a.Storage = Me
            Appointments.ToRow(a)
            Appointments.Items.Add(a)
            RaiseEvent AppointmentsInserted(Me, New PersistentObjectsEventArgs({a}))
            RaiseEvent Refreshed(Me, EventArgs.Empty)
            Return True
        End Function

        ''' <summary>
        ''' No cancelable AppointmentChanging event is raised before the row is written. DevExpress
        ''' raises one, and its handlers can veto the change.
        ''' </summary>
        Friend Sub Change(a As Appointment)
            Appointments.ToRow(a)
            RaiseEvent AppointmentsChanged(Me, New PersistentObjectsEventArgs({a}))
            RaiseEvent Refreshed(Me, EventArgs.Empty)
        End Sub

        Friend Function Delete(a As Appointment) As Boolean
            Dim e As New PersistentObjectCancelEventArgs(a)
            RaiseEvent AppointmentDeleting(Me, e)
            If e.Cancel Then Return False
            ' Only the appointment is removed from Items; its row stays in DataSource. DevExpress
            ' removes the bound record from the data source when an appointment is deleted.
            Appointments.Items.Remove(a)
            RaiseEvent AppointmentsDeleted(Me, New PersistentObjectsEventArgs({a}))
            RaiseEvent Refreshed(Me, EventArgs.Empty)
            Return True
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            RefreshData()
        End Sub
    End Class

    Public Class AppointmentFormEventArgs
        Inherits EventArgs
        Public Sub New(apt As Appointment)
            Appointment = apt
        End Sub
        Public ReadOnly Property Appointment As Appointment
        Public Property DialogResult As DialogResult
        Public Property [ReadOnly] As Boolean
        Public Property OpenRecurrenceForm As Boolean
        Public Property Handled As Boolean
    End Class

    Public Class AppointmentConflictEventArgs
        Inherits EventArgs
        Public Sub New(apt As Appointment, conflicts As AppointmentBaseCollection)
            Appointment = apt : Me.Conflicts = conflicts
        End Sub
        Public ReadOnly Property Appointment As Appointment
        Public ReadOnly Property Conflicts As AppointmentBaseCollection
        Public Property AppointmentsConflict As Boolean = True
    End Class

    Public Class AppointmentViewInfo
        Public Property Appointment As Appointment
        Public Property DisplayText As String
        Public Property ToolTipText As String
    End Class

    Public Class AppointmentViewInfoCustomizingEventArgs
        Inherits EventArgs
        Public Sub New(info As AppointmentViewInfo)
            ViewInfo = info
        End Sub
        Public ReadOnly Property ViewInfo As AppointmentViewInfo
    End Class

    Public Class QueryWorkTimeEventArgs
        Inherits EventArgs
        Public Sub New(interval As TimeInterval, workTime As TimeOfDayInterval)
            Me.Interval = interval : Me.WorkTime = workTime
        End Sub
        Public ReadOnly Property Interval As TimeInterval
        Public Property WorkTime As TimeOfDayInterval
        Public ReadOnly Property WorkTimes As New List(Of TimeOfDayInterval)
    End Class

    Public Class WorkDaysCollection
        Inherits List(Of WeekDays)
        Public Sub BeginUpdate()
        End Sub
        Public Sub EndUpdate()
        End Sub
        Public Function IsWorkDay([date] As DateTime) As Boolean
            Dim d = CType(1 << CInt([date].DayOfWeek), WeekDays)
            Return Me.Any(Function(w) (w And d) <> 0)
        End Function
    End Class

    ''' <summary>A view of the scheduler: its visible hours and how many days it shows.</summary>
    Public Class SchedulerViewBase
        Friend Owner As SchedulerControl
        Friend Days As Integer
        Public Property ResourcesPerPage As Integer
        Public ReadOnly Property VisibleTime As New TimeOfDayInterval(TimeSpan.Zero, TimeSpan.FromDays(1))
        Public ReadOnly Property TimeRulers As New List(Of TimeRuler)
        Public Sub GotoTimeInterval(interval As TimeInterval)
            Owner.Start = interval.Start.Date
        End Sub
        Public Sub ReloadData()
            Owner?.Storage?.RefreshData()
        End Sub
    End Class

    ''' <summary>
    ''' Only a day view and a work-week view exist here. DevExpress also offers week, month,
    ''' timeline and other views.
    ''' </summary>
    Public Class SchedulerViews
        Public ReadOnly Property DayView As New SchedulerViewBase With {.Days = 1}
        Public ReadOnly Property WorkWeekView As New SchedulerViewBase With {.Days = 5}
    End Class

    ''' <summary>
    ''' Of these options, only AllowAppointmentConflicts (in CheckConflicts) and
    ''' AllowAppointmentCreate (for the Insert key) change behaviour in this stub. Multi-select and
    ''' the in-place editor settings have no effect.
    ''' </summary>
    Public Class SchedulerCustomizationOptions
        Public Property AllowAppointmentConflicts As AppointmentConflictsMode
        Public Property AllowAppointmentMultiSelect As Boolean = True
        Public Property AllowInplaceEditor As UsedAppointmentType = UsedAppointmentType.All
        Public Property AllowAppointmentCreate As UsedAppointmentType = UsedAppointmentType.All
    End Class

    Public Class ResourceHeaderOptions
        Public Property ImageSizeMode As HeaderImageSizeMode
    End Class

    Public Class SchedulerViewOptions
        Public ReadOnly Property ResourceHeaders As New ResourceHeaderOptions
        Public Property ToolTipVisibility As ToolTipVisibility
    End Class

    Public Class SchedulerPrintOptions
        Public Property PrintStyle As Printing.SchedulerPrintStyleKind
    End Class

    Public Class PrintStyleCollection
        Inherits List(Of Printing.SchedulerPrintStyle)
        Default Public Overloads ReadOnly Property Item(kind As Printing.SchedulerPrintStyleKind) As Printing.SchedulerPrintStyle
            Get
                Dim s = Me.FirstOrDefault(Function(x) x.Kind = kind)
                If s Is Nothing Then
                    s = If(kind = Printing.SchedulerPrintStyleKind.Daily, New Printing.DailyPrintStyle(), New Printing.SchedulerPrintStyle With {.Kind = kind})
                    Add(s)
                End If
                Return s
            End Get
        End Property
    End Class

    ''' <summary>Lists the appointments of the shown days in order of start; double-click edits, Insert adds, Delete removes.</summary>
    Public Class SchedulerControl
        Inherits Panel
        Implements ISupportInitialize, XtraPrinting.IPrintedLines

        ''' <summary>
        ''' A ListView on a Panel stands in for the drawn calendar of DevExpress. Appointments are
        ''' listed as rows grouped by day rather than laid out on a time grid.
        ''' </summary>
        Private ReadOnly _list As New ListView With {.Dock = DockStyle.Fill, .View = View.Details, .FullRowSelect = True, .HideSelection = False, .ShowItemToolTips = True}
        Private _storage As SchedulerStorage
        Private _start As DateTime = DateTime.Today
        Private _updates As Integer

        Public Sub New()
            Views.DayView.Owner = Me
            Views.WorkWeekView.Owner = Me
            ActiveView = Views.DayView
            _list.Columns.Add("Start", 130) : _list.Columns.Add("End", 130) : _list.Columns.Add("Subject", 300)
            Controls.Add(_list)
            AddHandler _list.DoubleClick, Sub() EditAppointment(SelectedAppointments.FirstOrDefault())
            AddHandler _list.KeyDown, AddressOf OnListKeyDown
        End Sub

        Public ReadOnly Property Views As New SchedulerViews
        Public ReadOnly Property WorkDays As New WorkDaysCollection From {WeekDays.WorkDays}
        Public ReadOnly Property OptionsCustomization As New SchedulerCustomizationOptions
        Public ReadOnly Property OptionsView As New SchedulerViewOptions
        Public ReadOnly Property OptionsPrint As New SchedulerPrintOptions
        Public ReadOnly Property PrintStyles As New PrintStyleCollection
        Public Property ActivePrintStyle As Printing.SchedulerPrintStyle
        ''' <summary>
        ''' GroupType is stored but ignored here; the list never groups by resource or date columns
        ''' the way the DevExpress scheduler does.
        ''' </summary>
        Public Property GroupType As SchedulerGroupType
        Public Property MenuManager As Object
        Public Property LookAndFeel As Object
        Public Event ActiveViewChanged As EventHandler
        Public Event AllowAppointmentConflicts As EventHandler(Of AppointmentConflictEventArgs)
        Public Event AppointmentViewInfoCustomizing As EventHandler(Of AppointmentViewInfoCustomizingEventArgs)
        Public Event EditAppointmentFormShowing As EventHandler(Of AppointmentFormEventArgs)
        Public Event QueryWorkTime As EventHandler(Of QueryWorkTimeEventArgs)

        Public ReadOnly Property DayView As SchedulerViewBase
            Get
                Return Views.DayView
            End Get
        End Property
        Public ReadOnly Property WorkWeekView As SchedulerViewBase
            Get
                Return Views.WorkWeekView
            End Get
        End Property

        Private _active As SchedulerViewBase
        Public Property ActiveView As SchedulerViewBase
            Get
                Return _active
            End Get
            Set(value As SchedulerViewBase)
                _active = value
                RaiseEvent ActiveViewChanged(Me, EventArgs.Empty)
                RefreshList()
            End Set
        End Property

        Public Property Storage As SchedulerStorage
            Get
                Return _storage
            End Get
            Set(value As SchedulerStorage)
                If _storage IsNot Nothing Then RemoveHandler _storage.Refreshed, AddressOf OnRefreshed
                _storage = value
                If _storage IsNot Nothing Then AddHandler _storage.Refreshed, AddressOf OnRefreshed
                RefreshList()
            End Set
        End Property

        Public Property Start As DateTime
            Get
                Return _start
            End Get
            Set(value As DateTime)
                _start = value.Date
                RefreshList()
            End Set
        End Property

        Public ReadOnly Property SelectedAppointments As AppointmentBaseCollection
            Get
                Dim c As New AppointmentBaseCollection
                c.AddRange(_list.SelectedItems.Cast(Of ListViewItem)().Select(Function(i) DirectCast(i.Tag, Appointment)))
                Return c
            End Get
        End Property

        Public Sub BeginUpdate()
            _updates += 1
        End Sub
        Public Sub EndUpdate()
            _updates = Math.Max(0, _updates - 1)
            RefreshList()
        End Sub

        ''' <summary>
        ''' This only records the chosen print style, and no preview window opens. DevExpress shows
        ''' a print preview of the scheduler.
        ''' </summary>
        Public Sub ShowPrintPreview(Optional style As Printing.SchedulerPrintStyle = Nothing)
            ActivePrintStyle = If(style, ActivePrintStyle)
        End Sub

        ''' <summary>Printed, it gives what its view shows: a line for each appointment of the shown days, with its times and text.</summary>
        Friend Function PrintedLines() As List(Of String) Implements XtraPrinting.IPrintedLines.PrintedLines
            Return _list.Items.Cast(Of ListViewItem)().Select(Function(i) String.Join("  ", i.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(c) c.Text)).TrimEnd()).ToList()
        End Function

        Private Sub OnRefreshed(sender As Object, e As EventArgs)
            RefreshList()
        End Sub

        ''' <summary>Work time of a day: the QueryWorkTime handler may change it.</summary>
        Private Function GetWorkTimes([date] As DateTime) As List(Of TimeOfDayInterval)
            Dim e As New QueryWorkTimeEventArgs(New TimeInterval([date], [date].AddDays(1)), New TimeOfDayInterval(TimeSpan.FromHours(8), TimeSpan.FromHours(17)))
            e.WorkTimes.Add(e.WorkTime)
            Dim before = e.WorkTime
            RaiseEvent QueryWorkTime(Me, e)
            If e.WorkTime IsNot before Then
                e.WorkTimes.Clear()
                e.WorkTimes.Add(e.WorkTime)
            End If
            Return e.WorkTimes
        End Function

        ' The days and their work times are laid out once the control has a window, as a drawn view is.
        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            RefreshList()
        End Sub

        Private Sub RefreshList()
            If _updates > 0 OrElse _active Is Nothing OrElse Not IsHandleCreated Then Return
            Dim [to] = _start.AddDays(If(_active.Days = 5, 7, Math.Max(1, _active.Days)))
            _list.BeginUpdate()
            _list.Items.Clear()
            If _storage IsNot Nothing Then
                _list.Groups.Clear()
                Dim d = _start
                While d < [to]
                    If _active.Days <> 5 OrElse WorkDays.IsWorkDay(d) Then
                        Dim g As New ListViewGroup(d.ToLongDateString() & "  " & String.Join(", ", GetWorkTimes(d).Select(Function(w) w.Start.ToString("hh\:mm") & "-" & w.End.ToString("hh\:mm"))))
                        _list.Groups.Add(g)
                        Dim day = d
                        For Each a In _storage.Appointments.Items.Where(Function(x) x.Start < day.AddDays(1) AndAlso x.End > day OrElse x.Start = day).OrderBy(Function(x) x.Start)
                            Dim info As New AppointmentViewInfo With {.Appointment = a, .DisplayText = a.Subject}
                            RaiseEvent AppointmentViewInfoCustomizing(Me, New AppointmentViewInfoCustomizingEventArgs(info))
                            _list.Items.Add(New ListViewItem({a.Start.ToString("g"), a.End.ToString("g"), info.DisplayText}, g) With {.Tag = a, .ToolTipText = info.ToolTipText})
                        Next
                    End If
                    d = d.AddDays(1)
                End While
            End If
            _list.EndUpdate()
        End Sub

        Private Sub OnListKeyDown(sender As Object, e As KeyEventArgs)
            If e.KeyCode = Keys.Delete AndAlso _storage IsNot Nothing Then
                For Each a In SelectedAppointments
                    _storage.Delete(a)
                Next
            ElseIf e.KeyCode = Keys.Insert AndAlso OptionsCustomization.AllowAppointmentCreate <> UsedAppointmentType.None Then
                Dim a = New Appointment With {.Start = _start.AddHours(9), .End = _start.AddHours(9.5)}
                EditAppointment(a)
            End If
        End Sub

        ''' <summary>Raises EditAppointmentFormShowing; its form applies the changes through AppointmentFormController.</summary>
        Public Sub EditAppointment(a As Appointment)
            ' If no handler sets Handled, nothing else happens in this stub. DevExpress shows its
            ' built-in appointment editing form in that case.
            If a Is Nothing Then Return
            Dim e As New AppointmentFormEventArgs(a)
            RaiseEvent EditAppointmentFormShowing(Me, e)
        End Sub

        Friend Function CheckConflicts(a As Appointment, source As Appointment) As Boolean
            If OptionsCustomization.AllowAppointmentConflicts = AppointmentConflictsMode.Allowed OrElse _storage Is Nothing Then Return True
            Dim c As New AppointmentBaseCollection
            c.AddRange(_storage.Appointments.Items.Where(Function(x) x IsNot source AndAlso x.Start < a.End AndAlso a.Start < x.End AndAlso Equals(x.ResourceId, a.ResourceId)))
            If c.Count = 0 Then Return True
            If OptionsCustomization.AllowAppointmentConflicts = AppointmentConflictsMode.Forbidden Then Return False
            Dim e As New AppointmentConflictEventArgs(a, c)
            RaiseEvent AllowAppointmentConflicts(Me, e)
            Return Not e.AppointmentsConflict
        End Function

        Friend Sub Apply(edited As Appointment, source As Appointment, isNew As Boolean)
            source.CopyFrom(edited)
            If isNew Then
                _storage?.Insert(source)
            Else
                _storage?.Change(source)
            End If
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            RefreshList()
        End Sub
    End Class

    ''' <summary>A month calendar; choosing a date moves its scheduler there.</summary>
    Public Class DateNavigator
        Inherits MonthCalendar
        Implements ISupportInitialize
        Public Property SchedulerControl As SchedulerControl
        Public Property HotDate As DateTime?
        ''' <summary>
        ''' Synchronisation runs one way only: choosing a date moves the scheduler, but changing the
        ''' scheduler's Start does not move this calendar, and HotDate is ignored. The DevExpress
        ''' DateNavigator follows the scheduler both ways.
        ''' </summary>
        Protected Overrides Sub OnDateSelected(e As DateRangeEventArgs)
            MyBase.OnDateSelected(e)
            If SchedulerControl IsNot Nothing Then SchedulerControl.Start = e.Start
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraScheduler.Printing
    Public Enum SchedulerPrintStyleKind
        [Default]
        Daily
        Weekly
        Monthly
        TriFold
        CalendarDetails
        Memo
    End Enum

    Public Class SchedulerPrintStyle
        Public Property Kind As SchedulerPrintStyleKind
    End Class

    Public Class DailyPrintStyle
        Inherits SchedulerPrintStyle
        Public Sub New()
            Kind = SchedulerPrintStyleKind.Daily
        End Sub
        Public Property CalendarHeaderVisible As Boolean = True
        Public Property PrintTime As DevExpress.XtraScheduler.TimeOfDayInterval
    End Class
End Namespace
