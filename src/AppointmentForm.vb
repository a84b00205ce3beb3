' A scheduler appointment editing form: its constructor keeps the scheduler control and the
' appointment, builds an AppointmentClientController around both, and binds and loads the lookup
' collection on the supplied XPO session. The controller's values are copied into the editors only
' after that lookup data is loaded. The appointment's Guid id picks the window caption, a flag
' switches the form to read-only, and a license query fills the mode and limit fields that the
' form keeps as state. Dispose releases the designer's component container before handing off to
' the base form.
Imports DevExpress.Xpo
Imports CALTEVEX.COM.dati

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class AppointmentForm
    Inherits MainForm

    ''' <summary>
    ''' Required designer variable.
    ''' </summary>
    Private _components As System.ComponentModel.IContainer

    Private _mainSession As DevExpress.Xpo.Session
    Private _resourceCollection As DevExpress.Xpo.XPCollection
    Private _layoutControl As DevExpress.XtraLayout.LayoutControl
    Private _rootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Private _rootItem As DevExpress.XtraLayout.LayoutControlItem
    Private _barManager As DevExpress.XtraBars.BarManager
    Private _toolbar As DevExpress.XtraBars.Bar
    Private _statusItem As DevExpress.XtraBars.BarStaticItem
    Private _dockTop As DevExpress.XtraBars.BarDockControl
    Private _dockBottom As DevExpress.XtraBars.BarDockControl
    Private _dockLeft As DevExpress.XtraBars.BarDockControl
    Private _dockRight As DevExpress.XtraBars.BarDockControl
    Private _resourceEdit As DevExpress.XtraScheduler.UI.AppointmentResourceEdit
    Private _resourceItem As DevExpress.XtraLayout.LayoutControlItem
    Private _startDateEdit As DevExpress.XtraEditors.DateEdit
    Private _endDateEdit As DevExpress.XtraEditors.DateEdit
    Private _startDateItem As DevExpress.XtraLayout.LayoutControlItem
    Private _endDateItem As DevExpress.XtraLayout.LayoutControlItem
    Private _statusEdit As DevExpress.XtraScheduler.UI.AppointmentStatusEdit
    Private _statusEditItem As DevExpress.XtraLayout.LayoutControlItem
    Private _labelEdit As DevExpress.XtraScheduler.UI.AppointmentLabelEdit
    Private _labelEditItem As DevExpress.XtraLayout.LayoutControlItem
    Private _saveButton As DevExpress.XtraEditors.SimpleButton
    Private _cancelButton As DevExpress.XtraEditors.SimpleButton
    Private _saveButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Private _cancelButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Private _descriptionEdit As DevExpress.XtraEditors.MemoEdit
    Private _descriptionItem As DevExpress.XtraLayout.LayoutControlItem
    Private _browseButton As DevExpress.XtraEditors.SimpleButton
    Private _gridControl As DevExpress.XtraGrid.GridControl
    Private _gridView As DevExpress.XtraGrid.Views.Grid.GridView
    Private _gridItem As DevExpress.XtraLayout.LayoutControlItem
    Private _gridPanelItem As DevExpress.XtraLayout.LayoutControlItem
    Private _contactCollection As DevExpress.Xpo.XPCollection
    Private _gridSession As DevExpress.Xpo.Session
    Private _resourceColumn As DevExpress.XtraGrid.Columns.GridColumn
    Private _startColumn As DevExpress.XtraGrid.Columns.GridColumn
    Private _endColumn As DevExpress.XtraGrid.Columns.GridColumn
    Private _statusColumn As DevExpress.XtraGrid.Columns.GridColumn
    Private _labelColumn As DevExpress.XtraGrid.Columns.GridColumn
    Private _subjectColumn As DevExpress.XtraGrid.Columns.GridColumn
    Private _addButton As DevExpress.XtraEditors.SimpleButton
    Private _addButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Private _removeButton As DevExpress.XtraEditors.SimpleButton
    Private _removeButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Private _validationProvider As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Private _subjectEdit As DevExpress.XtraEditors.TextEdit
    Private _subjectItem As DevExpress.XtraLayout.LayoutControlItem
    Private _customerLookup As DevExpress.XtraEditors.SearchLookUpEdit
    Private _customerGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Private _customerCodeColumn As DevExpress.XtraGrid.Columns.GridColumn
    Private _customerNameColumn As DevExpress.XtraGrid.Columns.GridColumn
    Private _customerCityColumn As DevExpress.XtraGrid.Columns.GridColumn
    Private _customerPhoneColumn As DevExpress.XtraGrid.Columns.GridColumn
    Private _customerEmailColumn As DevExpress.XtraGrid.Columns.GridColumn
    Private _locationEdit As DevExpress.XtraEditors.TextEdit
    Private _locationItem As DevExpress.XtraLayout.LayoutControlItem
    Private _phoneEdit As DevExpress.XtraEditors.TextEdit
    Private _phoneItem As DevExpress.XtraLayout.LayoutControlItem
    Private _notesEdit As DevExpress.XtraEditors.MemoEdit
    Private _notesItem As DevExpress.XtraLayout.LayoutControlItem
    Private _printButton As DevExpress.XtraEditors.SimpleButton
    Private _printButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Private _emailButton As DevExpress.XtraEditors.SimpleButton
    Private _emailButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Private _firstNameEdit As DevExpress.XtraEditors.TextEdit
    Private _lastNameEdit As DevExpress.XtraEditors.TextEdit
    Private _detailsGroup As DevExpress.XtraLayout.LayoutControlGroup
    Private _firstNameItem As DevExpress.XtraLayout.LayoutControlItem
    Private _lastNameItem As DevExpress.XtraLayout.LayoutControlItem
    Private _deleteButton As DevExpress.XtraEditors.SimpleButton
    Private Scheduler As DevExpress.XtraScheduler.SchedulerControl

    ''' <summary>
    ''' The appointment being edited; the controller built in the constructor wraps this same
    ''' instance together with the scheduler.
    ''' </summary>
    Private _appointment As DevExpress.XtraScheduler.Appointment

    ''' <summary>
    ''' Taken from the constructor's g argument and left False by default.
    ''' </summary>
    Private _isNew As Boolean = False
    Private _currentRowId As Integer

    Private _nestedUnitOfWork As UnitOfWork = Nothing
    Private _customer As cliente = Nothing
    Private _autoCompleteList As XPCollection(Of CaltevexCom.testClass)

    Private _dataSession As Session

    ''' <summary>
    ''' Starts at one.
    ''' </summary>
    Private _quantity As Decimal = 1D

    Private _itemCount As Integer = 0
    Private _appointmentController As AppointmentClientController
    ''' <summary>
    ''' Demo is both the default and the fallback value when the license query throws.
    ''' </summary>
    Private _mode As LicenseStatus = LicenseStatus.Demo
    ''' <summary>
    ''' Starts True and is overwritten in the constructor by the feature check.
    ''' </summary>
    Private _hasLimit As Boolean = True
    ''' <summary>
    ''' Set to True only when the constructor receives s as True.
    ''' </summary>
    Private _isReadOnly As Boolean = False

    ''' <summary>
    ''' The order of the steps matters: the fields used by the controller are set first, and the
    ''' designer controls and lookup collection are built between BeginUpdating and EndUpdating.
    ''' LoadFormFromController runs after that, so the editors it fills already exist and the lookup
    ''' data is present.
    ''' </summary>
    Public Sub New(ByVal a As DevExpress.XtraScheduler.SchedulerControl, ByVal e As DevExpress.XtraScheduler.Appointment, ByVal g As Boolean, ByVal r As Session, ByVal s As Boolean)
        MyBase.New()
        _isNew = g
        _appointmentController = New AppointmentClientController(a, e)
        _appointment = e
        Scheduler = a
        BeginUpdating()
        InitializeComponent()
        _dataSession = r
        ' The collection is pointed at the caller's session before Load, so its objects come from
        ' that session and not from a default one.
        LookupCollection.Session = r
        LookupCollection.Load()
        EndUpdating()
        LoadFormFromController()

        Dim idev As Object = e.Id 'appointment's ID from the Scheduling Data Base

        ' e.Id must hold a boxed Guid, because CType from Object to Guid throws
        ' InvalidCastException for any other value, including Nothing.
        Dim gID As Guid = CType(idev, Guid)

        ' An id equal to Guid.Empty, meaning the appointment has no stored id yet, takes the first
        ' resource caption; any other id takes the second.
        If gID = Guid.Empty Then Text = ResourceStringResolver.GetString(358800484) Else Text = ResourceStringResolver.GetString(358800477)
        ' When s is True the recurrence, info, activity, detail and customer controls are disabled
        ' and _isReadOnly is set; other controls are left as the designer created them.
        If s Then
            RecurrenceButton.Enabled = False
            InfoControl.Enabled = False
            _isReadOnly = True

            ActivityButton.Enabled = False
            DetailButton.Enabled = False
            CustomerButton.Enabled = False

        End If
        Try
            ' Any exception from the status query is swallowed and the mode falls back to Demo, so
            ' building the form never fails because of licensing.
            _mode = LicenseService.GetStatus(20UI, 14UI, True, False)
        Catch ex As Exception
            _mode = LicenseStatus.Demo
        End Try

        ' Only a positive feature check clears the limit; in every other case _hasLimit stays
        ' True.
        If LicenseManager.HasFeature1024() Then
            _hasLimit = False
        Else
            _hasLimit = True
        End If

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is disposed only on an explicit Dispose call (disposing True) and only if
        ' the designer created one; the base Dispose runs in every case.
        If (disposing AndAlso (Not (_components) Is Nothing)) Then
            _components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class
