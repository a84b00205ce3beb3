' Stand-in for DevExpress.XtraScheduler.UI: the appointment form controller, the label/status/resource editors, and the scheduler's designer-made ribbon items (plain BarItems and ribbon pages).

Namespace DevExpress.XtraScheduler.UI

    ''' <summary>Edits a copy of an appointment; ApplyChanges copies it back and raises the storage's events.</summary>
    Public Class AppointmentFormController
        Private ReadOnly _control As SchedulerControl
        Private ReadOnly _source As Appointment
        Private ReadOnly _copy As New Appointment
        Private ReadOnly _isNew As Boolean

        Public Sub New(control As SchedulerControl, apt As Appointment)
            _control = control
            _source = apt
            _copy.CopyFrom(apt)
            _copy.Id = apt.Id
            _isNew = control?.Storage Is Nothing OrElse Not control.Storage.Appointments.Items.Contains(apt)
        End Sub

        Public ReadOnly Property Control As SchedulerControl
            Get
                Return _control
            End Get
        End Property
        Public ReadOnly Property SourceAppointment As Appointment
            Get
                Return _source
            End Get
        End Property
        Public ReadOnly Property EditedAppointmentCopy As Appointment
            Get
                Return _copy
            End Get
        End Property
        Public ReadOnly Property EditedPattern As Appointment
            Get
                Return _source.RecurrencePattern
            End Get
        End Property
        Public ReadOnly Property IsNewAppointment As Boolean
            Get
                Return _isNew
            End Get
        End Property
        Public Property Subject As String
            Get
                Return _copy.Subject
            End Get
            Set(value As String)
                _copy.Subject = value
            End Set
        End Property
        Public Property Description As String
            Get
                Return _copy.Description
            End Get
            Set(value As String)
                _copy.Description = value
            End Set
        End Property
        Public Property DisplayStart As DateTime
            Get
                Return _copy.Start
            End Get
            Set(value As DateTime)
                _copy.Start = value
            End Set
        End Property
        Public Property DisplayEnd As DateTime
            Get
                Return _copy.End
            End Get
            Set(value As DateTime)
                _copy.End = value
            End Set
        End Property
        Public Property ResourceId As Object
            Get
                Return _copy.ResourceId
            End Get
            Set(value As Object)
                _copy.ResourceId = value
            End Set
        End Property
        Public ReadOnly Property StatusId As Integer
            Get
                Return _copy.StatusId
            End Get
        End Property
        Public ReadOnly Property LabelId As Integer
            Get
                Return _copy.LabelId
            End Get
        End Property

        Public Sub SetStatus(status As AppointmentStatus)
            If status IsNot Nothing Then _copy.StatusId = status.Id
        End Sub
        Public Sub SetLabel(label As AppointmentStatus)
            If label IsNot Nothing Then _copy.LabelId = label.Id
        End Sub

        ''' <summary>Keeps the status the user chose (a busy-time rule would go here).</summary>
        Public Function UpdateAppointmentStatus(current As AppointmentStatus) As AppointmentStatus
            Return current
        End Function

        Public Overridable Function IsAppointmentChanged() As Boolean
            Return _isNew OrElse _copy.Start <> _source.Start OrElse _copy.End <> _source.End OrElse _copy.Subject <> _source.Subject OrElse
                _copy.Description <> _source.Description OrElse _copy.StatusId <> _source.StatusId OrElse _copy.LabelId <> _source.LabelId OrElse
                Not Equals(_copy.ResourceId, _source.ResourceId)
        End Function

        Public Function IsConflictResolved() As Boolean
            Return _control Is Nothing OrElse _control.CheckConflicts(_copy, _source)
        End Function

        Public Sub ApplyChanges()
            If IsAppointmentChanged() Then _control?.Apply(_copy, _source, _isNew)
        End Sub

        Public Sub DeleteAppointment()
            If Not _isNew Then _control?.Storage?.Delete(_source)
        End Sub
    End Class

    ''' <summary>A drop-down list of the storage's statuses; the value is the chosen status.</summary>
    Public Class AppointmentStatusEdit
        Inherits DevExpress.XtraEditors.ImageComboBoxEdit
        Private _storage As SchedulerStorage
        Public Property Storage As SchedulerStorage
            Get
                Return _storage
            End Get
            Set(value As SchedulerStorage)
                _storage = value
                Properties.Items.Clear()
                If value Is Nothing Then Return
                For Each c In Choices(value)
                    Properties.Items.Add(New DevExpress.XtraEditors.Controls.ImageComboBoxItem(c.Key, c.Value))
                Next
            End Set
        End Property
        Protected Overridable Function Choices(s As SchedulerStorage) As IEnumerable(Of KeyValuePair(Of String, Object))
            Return s.Appointments.Statuses.Select(Function(x) New KeyValuePair(Of String, Object)(x.DisplayName, x))
        End Function
        Public Property Status As AppointmentStatus
            Get
                Return TryCast(EditValue, AppointmentStatus)
            End Get
            Set(value As AppointmentStatus)
                EditValue = value
            End Set
        End Property
    End Class

    Public Class AppointmentLabelEdit
        Inherits AppointmentStatusEdit
        Protected Overrides Function Choices(s As SchedulerStorage) As IEnumerable(Of KeyValuePair(Of String, Object))
            Return s.Appointments.Labels.Select(Function(x) New KeyValuePair(Of String, Object)(x.DisplayName, x))
        End Function
        Public Property Label As AppointmentStatus
            Get
                Return Status
            End Get
            Set(value As AppointmentStatus)
                Status = value
            End Set
        End Property
    End Class

    ''' <summary>A drop-down list of the storage's resources; the value is the chosen resource's id.</summary>
    Public Class AppointmentResourceEdit
        Inherits AppointmentStatusEdit
        Protected Overrides Function Choices(s As SchedulerStorage) As IEnumerable(Of KeyValuePair(Of String, Object))
            Return s.Resources.Items.Select(Function(r) New KeyValuePair(Of String, Object)(r.Caption, r.Id))
        End Function
        Public Property ResourceId As Object
            Get
                Return EditValue
            End Get
            Set(value As Object)
                EditValue = value
            End Set
        End Property
    End Class

    ''' <summary>Seven check boxes, one for each day of the week.</summary>
    Public Class WeekDaysCheckEdit
        Inherits FlowLayoutPanel
        Private ReadOnly _boxes As New List(Of CheckBox)
        Public Sub New()
            AutoSize = True
            For i = 0 To 6
                Dim b As New CheckBox With {.Text = Globalization.CultureInfo.CurrentCulture.DateTimeFormat.AbbreviatedDayNames(i), .AutoSize = True, .Tag = 1 << i}
                _boxes.Add(b)
                Controls.Add(b)
            Next
        End Sub
        Public Property WeekDays As WeekDays
            Get
                Return CType(_boxes.Where(Function(b) b.Checked).Sum(Function(b) CInt(b.Tag)), WeekDays)
            End Get
            Set(value As WeekDays)
                For Each b In _boxes
                    b.Checked = (CInt(value) And CInt(b.Tag)) <> 0
                Next
            End Set
        End Property
    End Class

    Public Class RepositoryItemDuration
        Inherits DevExpress.XtraEditors.Repository.RepositoryItemComboBox
        Public Property ShowEmptyItem As Boolean
    End Class

    Public Class RepositoryItemResourcesComboBox
        Inherits DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    End Class

    Public Class ResourcesCheckedListBoxControl
        Inherits DevExpress.XtraEditors.CheckedListBoxControl
        Public Property SchedulerControl As SchedulerControl
    End Class

    Public Class ResourcesPopupCheckedListBoxControl
        Inherits DevExpress.XtraEditors.CheckedComboBoxEdit
        Public Property SchedulerControl As SchedulerControl
        Public ReadOnly Property ResourcesCheckedListBoxControl As New ResourcesCheckedListBoxControl
    End Class

    Public Class SchedulerBarController
        Inherits Component
        Implements ISupportInitialize
        Public ReadOnly Property BarItems As New List(Of BarItem)
        Public Property Control As SchedulerControl
        ''' <summary>
        ''' BeginInit and EndInit have empty bodies in this stub, and nothing else here connects the
        ''' items in BarItems to Control. The DevExpress controller connects its bar items to the
        ''' scheduler control's commands.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ' Designer-made commands: plain items (their scheduler commands are not wired).
    Public Class OpenScheduleItem : Inherits BarButtonItem : End Class
    Public Class SaveScheduleItem : Inherits BarButtonItem : End Class
    Public Class PrintPreviewItem : Inherits BarButtonItem : End Class
    Public Class PrintItem : Inherits BarButtonItem : End Class
    Public Class PrintPageSetupItem : Inherits BarButtonItem : End Class
    Public Class NewAppointmentItem : Inherits BarButtonItem : End Class
    Public Class NewRecurringAppointmentItem : Inherits BarButtonItem : End Class
    Public Class NavigateViewBackwardItem : Inherits BarButtonItem : End Class
    Public Class NavigateViewForwardItem : Inherits BarButtonItem : End Class
    Public Class GotoTodayItem : Inherits BarButtonItem : End Class
    Public Class ViewZoomInItem : Inherits BarButtonItem : End Class
    Public Class ViewZoomOutItem : Inherits BarButtonItem : End Class
    Public Class SwitchToDayViewItem : Inherits BarButtonItem : End Class
    Public Class SwitchToWorkWeekViewItem : Inherits BarButtonItem : End Class
    Public Class SwitchToWeekViewItem : Inherits BarButtonItem : End Class
    Public Class SwitchToMonthViewItem : Inherits BarButtonItem : End Class
    Public Class SwitchToTimelineViewItem : Inherits BarButtonItem : End Class
    Public Class SwitchToGanttViewItem : Inherits BarButtonItem : End Class
    Public Class GroupByNoneItem : Inherits BarButtonItem : End Class
    Public Class GroupByDateItem : Inherits BarButtonItem : End Class
    Public Class GroupByResourceItem : Inherits BarButtonItem : End Class
    Public Class SwitchTimeScalesItem : Inherits BarButtonItem : End Class
    Public Class ChangeScaleWidthItem : Inherits BarEditItem : End Class
    Public Class SwitchTimeScalesCaptionItem : Inherits BarButtonItem : End Class
    Public Class SwitchCompressWeekendItem : Inherits BarButtonItem : End Class
    Public Class SwitchShowWorkTimeOnlyItem : Inherits BarButtonItem : End Class
    Public Class SwitchCellsAutoHeightItem : Inherits BarButtonItem : End Class
    Public Class ChangeSnapToCellsUIItem : Inherits BarButtonItem : End Class
    Public Class EditAppointmentQueryItem : Inherits BarButtonItem : End Class
    Public Class EditOccurrenceUICommandItem : Inherits BarButtonItem : End Class
    Public Class EditSeriesUICommandItem : Inherits BarButtonItem : End Class
    Public Class DeleteAppointmentsItem : Inherits BarButtonItem : End Class
    Public Class DeleteOccurrenceItem : Inherits BarButtonItem : End Class
    Public Class DeleteSeriesItem : Inherits BarButtonItem : End Class
    Public Class SplitAppointmentItem : Inherits BarButtonItem : End Class
    Public Class ChangeAppointmentStatusItem : Inherits BarButtonItem : End Class
    Public Class ChangeAppointmentLabelItem : Inherits BarButtonItem : End Class
    Public Class ToggleRecurrenceItem : Inherits BarButtonItem : End Class
    Public Class ChangeAppointmentReminderItem : Inherits BarEditItem : End Class

    Public Class CalendarToolsRibbonPageCategory : Inherits RibbonPageCategory : End Class
    Public Class AppointmentRibbonPage : Inherits RibbonPage : End Class
    Public Class FileRibbonPage : Inherits RibbonPage : End Class
    Public Class HomeRibbonPage : Inherits RibbonPage : End Class
    Public Class ViewRibbonPage : Inherits RibbonPage : End Class
    Public Class ActionsRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class OptionsRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class CommonRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class PrintRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class AppointmentRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class NavigatorRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class ArrangeRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class ActiveViewRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class TimeScaleRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class LayoutRibbonPageGroup : Inherits RibbonPageGroup : End Class
End Namespace
