<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ScheduleForm
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim TimeRuler1 As DevExpress.XtraScheduler.TimeRuler = New DevExpress.XtraScheduler.TimeRuler()
        Dim TimeRuler2 As DevExpress.XtraScheduler.TimeRuler = New DevExpress.XtraScheduler.TimeRuler()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.RibbonControl = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.OpenScheduleItem = New DevExpress.XtraScheduler.UI.OpenScheduleItem()
        Me.SaveScheduleItem = New DevExpress.XtraScheduler.UI.SaveScheduleItem()
        Me.PrintPreviewItem = New DevExpress.XtraScheduler.UI.PrintPreviewItem()
        Me.PrintItem = New DevExpress.XtraScheduler.UI.PrintItem()
        Me.PrintPageSetupItem = New DevExpress.XtraScheduler.UI.PrintPageSetupItem()
        Me.NewAppointmentItem = New DevExpress.XtraScheduler.UI.NewAppointmentItem()
        Me.NewRecurringAppointmentItem = New DevExpress.XtraScheduler.UI.NewRecurringAppointmentItem()
        Me.NavigateBackwardItem = New DevExpress.XtraScheduler.UI.NavigateViewBackwardItem()
        Me.NavigateForwardItem = New DevExpress.XtraScheduler.UI.NavigateViewForwardItem()
        Me.GotoTodayItem = New DevExpress.XtraScheduler.UI.GotoTodayItem()
        Me.ZoomInItem = New DevExpress.XtraScheduler.UI.ViewZoomInItem()
        Me.ZoomOutItem = New DevExpress.XtraScheduler.UI.ViewZoomOutItem()
        Me.SwitchToDayViewItem = New DevExpress.XtraScheduler.UI.SwitchToDayViewItem()
        Me.SwitchToWorkWeekViewItem = New DevExpress.XtraScheduler.UI.SwitchToWorkWeekViewItem()
        Me.SwitchToWeekViewItem = New DevExpress.XtraScheduler.UI.SwitchToWeekViewItem()
        Me.SwitchToMonthViewItem = New DevExpress.XtraScheduler.UI.SwitchToMonthViewItem()
        Me.SwitchToTimelineViewItem = New DevExpress.XtraScheduler.UI.SwitchToTimelineViewItem()
        Me.SwitchToGanttViewItem = New DevExpress.XtraScheduler.UI.SwitchToGanttViewItem()
        Me.GroupByNoneItem = New DevExpress.XtraScheduler.UI.GroupByNoneItem()
        Me.GroupByDateItem = New DevExpress.XtraScheduler.UI.GroupByDateItem()
        Me.GroupByResourceItem = New DevExpress.XtraScheduler.UI.GroupByResourceItem()
        Me.SwitchTimeScalesItem = New DevExpress.XtraScheduler.UI.SwitchTimeScalesItem()
        Me.ChangeScaleWidthItem = New DevExpress.XtraScheduler.UI.ChangeScaleWidthItem()
        Me.ScaleWidthRepository = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.SwitchTimeScalesCaptionItem = New DevExpress.XtraScheduler.UI.SwitchTimeScalesCaptionItem()
        Me.SwitchCompressWeekendItem = New DevExpress.XtraScheduler.UI.SwitchCompressWeekendItem()
        Me.SwitchShowWorkTimeOnlyItem = New DevExpress.XtraScheduler.UI.SwitchShowWorkTimeOnlyItem()
        Me.SwitchCellsAutoHeightItem = New DevExpress.XtraScheduler.UI.SwitchCellsAutoHeightItem()
        Me.ChangeSnapToCellsUIItem = New DevExpress.XtraScheduler.UI.ChangeSnapToCellsUIItem()
        Me.EditAppointmentQueryItem = New DevExpress.XtraScheduler.UI.EditAppointmentQueryItem()
        Me.EditOccurrenceItem = New DevExpress.XtraScheduler.UI.EditOccurrenceUICommandItem()
        Me.EditSeriesItem = New DevExpress.XtraScheduler.UI.EditSeriesUICommandItem()
        Me.DeleteAppointmentsItem = New DevExpress.XtraScheduler.UI.DeleteAppointmentsItem()
        Me.DeleteOccurrenceItem = New DevExpress.XtraScheduler.UI.DeleteOccurrenceItem()
        Me.DeleteSeriesItem = New DevExpress.XtraScheduler.UI.DeleteSeriesItem()
        Me.SplitAppointmentItem = New DevExpress.XtraScheduler.UI.SplitAppointmentItem()
        Me.ChangeAppointmentStatusItem = New DevExpress.XtraScheduler.UI.ChangeAppointmentStatusItem()
        Me.ChangeAppointmentLabelItem = New DevExpress.XtraScheduler.UI.ChangeAppointmentLabelItem()
        Me.ToggleRecurrenceItem = New DevExpress.XtraScheduler.UI.ToggleRecurrenceItem()
        Me.ChangeAppointmentReminderItem = New DevExpress.XtraScheduler.UI.ChangeAppointmentReminderItem()
        Me.DurationRepository = New DevExpress.XtraScheduler.UI.RepositoryItemDuration()
        Me.ResourcesBarEdit = New DevExpress.XtraBars.BarEditItem()
        Me.ResourcesComboRepository = New DevExpress.XtraScheduler.UI.RepositoryItemResourcesComboBox()
        Me.PrintButton = New DevExpress.XtraBars.BarButtonItem()
        Me.HideButton = New DevExpress.XtraBars.BarButtonItem()
        Me.CloseButton = New DevExpress.XtraBars.BarButtonItem()
        Me.CalendarToolsCategory = New DevExpress.XtraScheduler.UI.CalendarToolsRibbonPageCategory()
        Me.Scheduler = New DevExpress.XtraScheduler.SchedulerControl()
        Me.SchedulerStorage = New DevExpress.XtraScheduler.SchedulerStorage(Me.components)
        Me.AppointmentsSource = New DevExpress.Xpo.XPCollection(Me.components)
        Me.DataSession = New DevExpress.Xpo.Session(Me.components)
        Me.StaffSource = New DevExpress.Xpo.XPCollection(Me.components)
        Me.AppointmentPage = New DevExpress.XtraScheduler.UI.AppointmentRibbonPage()
        Me.ActionsGroup = New DevExpress.XtraScheduler.UI.ActionsRibbonPageGroup()
        Me.OptionsGroup = New DevExpress.XtraScheduler.UI.OptionsRibbonPageGroup()
        Me.FilePage = New DevExpress.XtraScheduler.UI.FileRibbonPage()
        Me.CommonGroup = New DevExpress.XtraScheduler.UI.CommonRibbonPageGroup()
        Me.PrintGroup = New DevExpress.XtraScheduler.UI.PrintRibbonPageGroup()
        Me.HomePage = New DevExpress.XtraScheduler.UI.HomeRibbonPage()
        Me.AppointmentGroup = New DevExpress.XtraScheduler.UI.AppointmentRibbonPageGroup()
        Me.NavigatorGroup = New DevExpress.XtraScheduler.UI.NavigatorRibbonPageGroup()
        Me.ArrangeGroup = New DevExpress.XtraScheduler.UI.ArrangeRibbonPageGroup()
        Me.ResourcesPageGroup = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.ViewPage = New DevExpress.XtraScheduler.UI.ViewRibbonPage()
        Me.ActiveViewGroup = New DevExpress.XtraScheduler.UI.ActiveViewRibbonPageGroup()
        Me.TimeScaleGroup = New DevExpress.XtraScheduler.UI.TimeScaleRibbonPageGroup()
        Me.LayoutGroup = New DevExpress.XtraScheduler.UI.LayoutRibbonPageGroup()
        Me.StatusBar = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.MainLayout = New DevExpress.XtraLayout.LayoutControl()
        Me.ResourceCountEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.ResourcesPopup = New DevExpress.XtraScheduler.UI.ResourcesPopupCheckedListBoxControl()
        Me.MiniCalendar = New DevExpress.XtraScheduler.DateNavigator()
        Me.LayoutRoot = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.SchedulerItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.MiniCalendarItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SplitterItem = New DevExpress.XtraLayout.SplitterItem()
        Me.ResourcesPopupItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ResourceCountItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BarController = New DevExpress.XtraScheduler.UI.SchedulerBarController()
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ScaleWidthRepository, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DurationRepository, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ResourcesComboRepository, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Scheduler, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SchedulerStorage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AppointmentsSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSession, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StaffSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainLayout.SuspendLayout()
        CType(Me.ResourceCountEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ResourcesPopup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ResourcesPopup.ResourcesCheckedListBoxControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MiniCalendar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutRoot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SchedulerItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MiniCalendarItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ResourcesPopupItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ResourceCountItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarController, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        Me.RibbonControl.ApplicationIcon = ImageResources.aabx
        Me.RibbonControl.ExpandCollapseItem.Id = 0
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl.ExpandCollapseItem, Me.OpenScheduleItem, Me.SaveScheduleItem, Me.PrintPreviewItem, Me.PrintItem, Me.PrintPageSetupItem, Me.NewAppointmentItem, Me.NewRecurringAppointmentItem, Me.NavigateBackwardItem, Me.NavigateForwardItem, Me.GotoTodayItem, Me.ZoomInItem, Me.ZoomOutItem, Me.SwitchToDayViewItem, Me.SwitchToWorkWeekViewItem, Me.SwitchToWeekViewItem, Me.SwitchToMonthViewItem, Me.SwitchToTimelineViewItem, Me.SwitchToGanttViewItem, Me.GroupByNoneItem, Me.GroupByDateItem, Me.GroupByResourceItem, Me.SwitchTimeScalesItem, Me.ChangeScaleWidthItem, Me.SwitchTimeScalesCaptionItem, Me.SwitchCompressWeekendItem, Me.SwitchShowWorkTimeOnlyItem, Me.SwitchCellsAutoHeightItem, Me.ChangeSnapToCellsUIItem, Me.EditAppointmentQueryItem, Me.EditOccurrenceItem, Me.EditSeriesItem, Me.DeleteAppointmentsItem, Me.DeleteOccurrenceItem, Me.DeleteSeriesItem, Me.SplitAppointmentItem, Me.ChangeAppointmentStatusItem, Me.ChangeAppointmentLabelItem, Me.ToggleRecurrenceItem, Me.ChangeAppointmentReminderItem, Me.ResourcesBarEdit, Me.PrintButton, Me.HideButton, Me.CloseButton})
        Me.RibbonControl.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl.MaxItemId = 44
        Me.RibbonControl.Name = ResourceStringResolver.GetString(358768461)
        Me.RibbonControl.OptionsTouch.ShowTouchUISelectorInQAT = True
        Me.RibbonControl.PageCategories.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageCategory() {Me.CalendarToolsCategory})
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.FilePage, Me.HomePage, Me.ViewPage})
        Me.RibbonControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ScaleWidthRepository, Me.DurationRepository, Me.ResourcesComboRepository})
        Me.RibbonControl.Size = New System.Drawing.Size(1026, 144)
        Me.RibbonControl.StatusBar = Me.StatusBar
        '
        'OpenScheduleItem
        '
        Me.OpenScheduleItem.Id = 1
        Me.OpenScheduleItem.Name = ResourceStringResolver.GetString(358768313)
        '
        'SaveScheduleItem
        '
        Me.SaveScheduleItem.Id = 2
        Me.SaveScheduleItem.Name = ResourceStringResolver.GetString(358768273)
        '
        'PrintPreviewItem
        '
        Me.PrintPreviewItem.Id = 3
        Me.PrintPreviewItem.Name = ResourceStringResolver.GetString(358768265)
        '
        'PrintItem
        '
        Me.PrintItem.Id = 4
        Me.PrintItem.Name = ResourceStringResolver.GetString(358768353)
        '
        'PrintPageSetupItem
        '
        Me.PrintPageSetupItem.Id = 5
        Me.PrintPageSetupItem.Name = ResourceStringResolver.GetString(358768350)
        '
        'NewAppointmentItem
        '
        Me.NewAppointmentItem.Id = 6
        Me.NewAppointmentItem.Name = ResourceStringResolver.GetString(358768180)
        '
        'NewRecurringAppointmentItem
        '
        Me.NewRecurringAppointmentItem.Id = 7
        Me.NewRecurringAppointmentItem.Name = ResourceStringResolver.GetString(358768170)
        '
        'NavigateBackwardItem
        '
        Me.NavigateBackwardItem.Id = 8
        Me.NavigateBackwardItem.Name = ResourceStringResolver.GetString(358768137)
        '
        'NavigateForwardItem
        '
        Me.NavigateForwardItem.Id = 9
        Me.NavigateForwardItem.Name = ResourceStringResolver.GetString(358768233)
        '
        'GotoTodayItem
        '
        Me.GotoTodayItem.Id = 10
        Me.GotoTodayItem.Name = ResourceStringResolver.GetString(358768200)
        '
        'ZoomInItem
        '
        Me.ZoomInItem.Id = 11
        Me.ZoomInItem.Name = ResourceStringResolver.GetString(358768037)
        '
        'ZoomOutItem
        '
        Me.ZoomOutItem.Id = 12
        Me.ZoomOutItem.Name = ResourceStringResolver.GetString(358768031)
        '
        'SwitchToDayViewItem
        '
        Me.SwitchToDayViewItem.Id = 13
        Me.SwitchToDayViewItem.Name = ResourceStringResolver.GetString(358768118)
        '
        'SwitchToWorkWeekViewItem
        '
        Me.SwitchToWorkWeekViewItem.Id = 14
        Me.SwitchToWorkWeekViewItem.Name = ResourceStringResolver.GetString(358768109)
        '
        'SwitchToWeekViewItem
        '
        Me.SwitchToWeekViewItem.Id = 15
        Me.SwitchToWeekViewItem.Name = ResourceStringResolver.GetString(358768077)
        '
        'SwitchToMonthViewItem
        '
        Me.SwitchToMonthViewItem.Id = 16
        Me.SwitchToMonthViewItem.Name = ResourceStringResolver.GetString(358767905)
        '
        'SwitchToTimelineViewItem
        '
        Me.SwitchToTimelineViewItem.Id = 17
        Me.SwitchToTimelineViewItem.Name = ResourceStringResolver.GetString(358767874)
        '
        'SwitchToGanttViewItem
        '
        Me.SwitchToGanttViewItem.Id = 18
        Me.SwitchToGanttViewItem.Name = ResourceStringResolver.GetString(358767970)
        Me.SwitchToGanttViewItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'GroupByNoneItem
        '
        Me.GroupByNoneItem.Id = 19
        Me.GroupByNoneItem.Name = ResourceStringResolver.GetString(358767943)
        '
        'GroupByDateItem
        '
        Me.GroupByDateItem.Id = 20
        Me.GroupByDateItem.Name = ResourceStringResolver.GetString(358767806)
        '
        'GroupByResourceItem
        '
        Me.GroupByResourceItem.Id = 21
        Me.GroupByResourceItem.Name = ResourceStringResolver.GetString(358767785)
        '
        'SwitchTimeScalesItem
        '
        Me.SwitchTimeScalesItem.Id = 22
        Me.SwitchTimeScalesItem.Name = ResourceStringResolver.GetString(358767756)
        '
        'ChangeScaleWidthItem
        '
        Me.ChangeScaleWidthItem.Edit = Me.ScaleWidthRepository
        Me.ChangeScaleWidthItem.Id = 23
        Me.ChangeScaleWidthItem.Name = ResourceStringResolver.GetString(358767840)
        Me.ChangeScaleWidthItem.UseCommandCaption = True
        '
        'ScaleWidthRepository
        '
        Me.ScaleWidthRepository.AutoHeight = False
        Me.ScaleWidthRepository.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ScaleWidthRepository.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.[Default]
        Me.ScaleWidthRepository.MaxValue = New Decimal(New Integer() {200, 0, 0, 0})
        Me.ScaleWidthRepository.MinValue = New Decimal(New Integer() {10, 0, 0, 0})
        Me.ScaleWidthRepository.Name = ResourceStringResolver.GetString(358767812)
        '
        'SwitchTimeScalesCaptionItem
        '
        Me.SwitchTimeScalesCaptionItem.Id = 24
        Me.SwitchTimeScalesCaptionItem.Name = ResourceStringResolver.GetString(358767654)
        '
        'SwitchCompressWeekendItem
        '
        Me.SwitchCompressWeekendItem.Id = 25
        Me.SwitchCompressWeekendItem.Name = ResourceStringResolver.GetString(358767621)
        '
        'SwitchShowWorkTimeOnlyItem
        '
        Me.SwitchShowWorkTimeOnlyItem.Id = 26
        Me.SwitchShowWorkTimeOnlyItem.Name = ResourceStringResolver.GetString(358767714)
        '
        'SwitchCellsAutoHeightItem
        '
        Me.SwitchCellsAutoHeightItem.Id = 27
        Me.SwitchCellsAutoHeightItem.Name = ResourceStringResolver.GetString(358767680)
        '
        'ChangeSnapToCellsUIItem
        '
        Me.ChangeSnapToCellsUIItem.Id = 28
        Me.ChangeSnapToCellsUIItem.Name = ResourceStringResolver.GetString(358767521)
        '
        'EditAppointmentQueryItem
        '
        Me.EditAppointmentQueryItem.Id = 29
        Me.EditAppointmentQueryItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.EditOccurrenceItem), New DevExpress.XtraBars.LinkPersistInfo(Me.EditSeriesItem)})
        Me.EditAppointmentQueryItem.Name = ResourceStringResolver.GetString(358767488)
        Me.EditAppointmentQueryItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'EditOccurrenceItem
        '
        Me.EditOccurrenceItem.Id = 30
        Me.EditOccurrenceItem.Name = ResourceStringResolver.GetString(358767584)
        '
        'EditSeriesItem
        '
        Me.EditSeriesItem.Id = 31
        Me.EditSeriesItem.Name = ResourceStringResolver.GetString(358767567)
        '
        'DeleteAppointmentsItem
        '
        Me.DeleteAppointmentsItem.Id = 32
        Me.DeleteAppointmentsItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.DeleteOccurrenceItem), New DevExpress.XtraBars.LinkPersistInfo(Me.DeleteSeriesItem)})
        Me.DeleteAppointmentsItem.Name = ResourceStringResolver.GetString(358767406)
        Me.DeleteAppointmentsItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'DeleteOccurrenceItem
        '
        Me.DeleteOccurrenceItem.Id = 33
        Me.DeleteOccurrenceItem.Name = ResourceStringResolver.GetString(358767360)
        '
        'DeleteSeriesItem
        '
        Me.DeleteSeriesItem.Id = 34
        Me.DeleteSeriesItem.Name = ResourceStringResolver.GetString(358767460)
        '
        'SplitAppointmentItem
        '
        Me.SplitAppointmentItem.Id = 35
        Me.SplitAppointmentItem.Name = ResourceStringResolver.GetString(358767452)
        '
        'ChangeAppointmentStatusItem
        '
        Me.ChangeAppointmentStatusItem.Id = 36
        Me.ChangeAppointmentStatusItem.Name = ResourceStringResolver.GetString(358767280)
        '
        'ChangeAppointmentLabelItem
        '
        Me.ChangeAppointmentLabelItem.Id = 37
        Me.ChangeAppointmentLabelItem.Name = ResourceStringResolver.GetString(358767263)
        '
        'ToggleRecurrenceItem
        '
        Me.ToggleRecurrenceItem.Id = 38
        Me.ToggleRecurrenceItem.Name = ResourceStringResolver.GetString(358767357)
        '
        'ChangeAppointmentReminderItem
        '
        Me.ChangeAppointmentReminderItem.Edit = Me.DurationRepository
        Me.ChangeAppointmentReminderItem.Id = 39
        Me.ChangeAppointmentReminderItem.Name = ResourceStringResolver.GetString(358767313)
        '
        'DurationRepository
        '
        Me.DurationRepository.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.DurationRepository.AutoHeight = False
        Me.DurationRepository.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DurationRepository.Name = ResourceStringResolver.GetString(358767162)
        Me.DurationRepository.NullValuePromptShowForEmptyValue = True
        Me.DurationRepository.ShowEmptyItem = True
        Me.DurationRepository.ValidateOnEnterKey = True
        '
        'ResourcesBarEdit
        '
        Me.ResourcesBarEdit.Caption = ResourceStringResolver.GetString(358767132)
        Me.ResourcesBarEdit.Edit = Me.ResourcesComboRepository
        Me.ResourcesBarEdit.Id = 40
        Me.ResourcesBarEdit.Name = ResourceStringResolver.GetString(358767132)
        '
        'ResourcesComboRepository
        '
        Me.ResourcesComboRepository.AutoHeight = False
        Me.ResourcesComboRepository.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ResourcesComboRepository.Name = ResourceStringResolver.GetString(358767115)
        '
        'PrintButton
        '
        Me.PrintButton.Caption = ResourceStringResolver.GetString(358767186)
        Me.PrintButton.Glyph = CType(ImageResources.aaef, System.Drawing.Image)
        Me.PrintButton.Id = 41
        Me.PrintButton.LargeGlyph = CType(ImageResources.aaeg, System.Drawing.Image)
        Me.PrintButton.Name = ResourceStringResolver.GetString(358767176)
        '
        'HideButton
        '
        Me.HideButton.Caption = ResourceStringResolver.GetString(358615332)
        Me.HideButton.Glyph = CType(ImageResources.zyb, System.Drawing.Image)
        Me.HideButton.Id = 42
        Me.HideButton.LargeGlyph = CType(ImageResources.zyc, System.Drawing.Image)
        Me.HideButton.Name = ResourceStringResolver.GetString(358767010)
        '
        'CloseButton
        '
        Me.CloseButton.Caption = ResourceStringResolver.GetString(358635154)
        Me.CloseButton.Glyph = CType(ImageResources.zyb, System.Drawing.Image)
        Me.CloseButton.Id = 43
        Me.CloseButton.LargeGlyph = CType(ImageResources.zyc, System.Drawing.Image)
        Me.CloseButton.Name = ResourceStringResolver.GetString(358766997)
        '
        'CalendarToolsCategory
        '
        Me.CalendarToolsCategory.Control = Me.Scheduler
        Me.CalendarToolsCategory.Name = ResourceStringResolver.GetString(358766980)
        Me.CalendarToolsCategory.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.AppointmentPage})
        Me.CalendarToolsCategory.Visible = False
        '
        'Scheduler
        '
        Me.Scheduler.GroupType = DevExpress.XtraScheduler.SchedulerGroupType.Resource
        Me.Scheduler.Location = New System.Drawing.Point(12, 36)
        Me.Scheduler.MenuManager = Me.RibbonControl
        Me.Scheduler.Name = ResourceStringResolver.GetString(358767087)
        Me.Scheduler.OptionsCustomization.AllowAppointmentConflicts = DevExpress.XtraScheduler.AppointmentConflictsMode.Custom
        Me.Scheduler.OptionsCustomization.AllowAppointmentMultiSelect = False
        Me.Scheduler.OptionsCustomization.AllowInplaceEditor = DevExpress.XtraScheduler.UsedAppointmentType.None
        Me.Scheduler.OptionsPrint.PrintStyle = DevExpress.XtraScheduler.Printing.SchedulerPrintStyleKind.Daily
        Me.Scheduler.OptionsView.ResourceHeaders.ImageSizeMode = DevExpress.XtraScheduler.HeaderImageSizeMode.CenterImage
        Me.Scheduler.OptionsView.ToolTipVisibility = DevExpress.XtraScheduler.ToolTipVisibility.Never
        Me.Scheduler.Size = New System.Drawing.Size(755, 283)
        Me.Scheduler.Start = New Date(2015, 5, 27, 0, 0, 0, 0)
        Me.Scheduler.Storage = Me.SchedulerStorage
        Me.Scheduler.TabIndex = 2
        Me.Scheduler.Text = ResourceStringResolver.GetString(358767087)
        Me.Scheduler.Views.DayView.ResourcesPerPage = 2
        Me.Scheduler.Views.DayView.TimeRulers.Add(TimeRuler1)
        Me.Scheduler.Views.WorkWeekView.TimeRulers.Add(TimeRuler2)
        '
        'SchedulerStorage
        '
        Me.SchedulerStorage.Appointments.CustomFieldMappings.Add(New DevExpress.XtraScheduler.AppointmentCustomFieldMapping(ResourceStringResolver.GetString(358634560), ResourceStringResolver.GetString(358767047)))
        Me.SchedulerStorage.Appointments.DataSource = Me.AppointmentsSource
        Me.SchedulerStorage.Appointments.Mappings.AllDay = ResourceStringResolver.GetString(358766902)
        Me.SchedulerStorage.Appointments.Mappings.AppointmentId = ResourceStringResolver.GetString(358619135)
        Me.SchedulerStorage.Appointments.Mappings.Description = ResourceStringResolver.GetString(358766907)
        Me.SchedulerStorage.Appointments.Mappings.End = ResourceStringResolver.GetString(358766867)
        Me.SchedulerStorage.Appointments.Mappings.Label = ResourceStringResolver.GetString(358766850)
        Me.SchedulerStorage.Appointments.Mappings.Location = ResourceStringResolver.GetString(358766966)
        Me.SchedulerStorage.Appointments.Mappings.RecurrenceInfo = ResourceStringResolver.GetString(358766973)
        Me.SchedulerStorage.Appointments.Mappings.ReminderInfo = ResourceStringResolver.GetString(358766934)
        Me.SchedulerStorage.Appointments.Mappings.ResourceId = ResourceStringResolver.GetString(358766917)
        Me.SchedulerStorage.Appointments.Mappings.Start = ResourceStringResolver.GetString(358766768)
        Me.SchedulerStorage.Appointments.Mappings.Status = ResourceStringResolver.GetString(358766753)
        Me.SchedulerStorage.Appointments.Mappings.Subject = ResourceStringResolver.GetString(358618943)
        Me.SchedulerStorage.Appointments.Mappings.Type = ResourceStringResolver.GetString(358766741)
        Me.SchedulerStorage.Resources.ColorSaving = DevExpress.XtraScheduler.ColorSavingType.Color
        Me.SchedulerStorage.Resources.DataSource = Me.StaffSource
        Me.SchedulerStorage.Resources.Mappings.Caption = ResourceStringResolver.GetString(358766744)
        Me.SchedulerStorage.Resources.Mappings.Color = ResourceStringResolver.GetString(358633058)
        Me.SchedulerStorage.Resources.Mappings.Id = ResourceStringResolver.GetString(358619135)
        Me.SchedulerStorage.Resources.Mappings.Image = ResourceStringResolver.GetString(358726714)
        '
        'AppointmentsSource
        '
        Me.AppointmentsSource.ObjectType = GetType(CALTEVEX.COM.dati.appuntamento)
        Me.AppointmentsSource.Session = Me.DataSession
        '
        'DataSession
        '
        Me.DataSession.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.DataSession.TrackPropertiesModifications = False
        '
        'StaffSource
        '
        Me.StaffSource.CriteriaString = ResourceStringResolver.GetString(358766835)
        Me.StaffSource.ObjectType = GetType(CALTEVEX.COM.dati.staff)
        Me.StaffSource.Session = Me.DataSession
        '
        'AppointmentPage
        '
        Me.AppointmentPage.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.ActionsGroup, Me.OptionsGroup})
        Me.AppointmentPage.Name = ResourceStringResolver.GetString(358766829)
        Me.AppointmentPage.Visible = False
        '
        'ActionsGroup
        '
        Me.ActionsGroup.ItemLinks.Add(Me.EditAppointmentQueryItem)
        Me.ActionsGroup.ItemLinks.Add(Me.DeleteAppointmentsItem)
        Me.ActionsGroup.ItemLinks.Add(Me.SplitAppointmentItem)
        Me.ActionsGroup.Name = ResourceStringResolver.GetString(358766798)
        '
        'OptionsGroup
        '
        Me.OptionsGroup.ItemLinks.Add(Me.ChangeAppointmentStatusItem)
        Me.OptionsGroup.ItemLinks.Add(Me.ChangeAppointmentLabelItem)
        Me.OptionsGroup.ItemLinks.Add(Me.ToggleRecurrenceItem)
        Me.OptionsGroup.ItemLinks.Add(Me.ChangeAppointmentReminderItem)
        Me.OptionsGroup.Name = ResourceStringResolver.GetString(358766624)
        '
        'FilePage
        '
        Me.FilePage.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.CommonGroup, Me.PrintGroup})
        Me.FilePage.Name = ResourceStringResolver.GetString(358766594)
        '
        'CommonGroup
        '
        Me.CommonGroup.ItemLinks.Add(Me.OpenScheduleItem)
        Me.CommonGroup.ItemLinks.Add(Me.SaveScheduleItem)
        Me.CommonGroup.ItemLinks.Add(Me.HideButton)
        Me.CommonGroup.Name = ResourceStringResolver.GetString(358766716)
        '
        'PrintGroup
        '
        Me.PrintGroup.ItemLinks.Add(Me.PrintButton)
        Me.PrintGroup.Name = ResourceStringResolver.GetString(358766673)
        Me.PrintGroup.Text = ""
        '
        'HomePage
        '
        Me.HomePage.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.AppointmentGroup, Me.NavigatorGroup, Me.ArrangeGroup, Me.ResourcesPageGroup})
        Me.HomePage.Name = ResourceStringResolver.GetString(358762421)
        '
        'AppointmentGroup
        '
        Me.AppointmentGroup.ItemLinks.Add(Me.NewAppointmentItem)
        Me.AppointmentGroup.Name = ResourceStringResolver.GetString(358762415)
        '
        'NavigatorGroup
        '
        Me.NavigatorGroup.ItemLinks.Add(Me.NavigateBackwardItem)
        Me.NavigatorGroup.ItemLinks.Add(Me.NavigateForwardItem)
        Me.NavigatorGroup.ItemLinks.Add(Me.GotoTodayItem)
        Me.NavigatorGroup.ItemLinks.Add(Me.ZoomInItem)
        Me.NavigatorGroup.ItemLinks.Add(Me.ZoomOutItem)
        Me.NavigatorGroup.Name = ResourceStringResolver.GetString(358762381)
        '
        'ArrangeGroup
        '
        Me.ArrangeGroup.ItemLinks.Add(Me.SwitchToDayViewItem)
        Me.ArrangeGroup.ItemLinks.Add(Me.SwitchToWorkWeekViewItem)
        Me.ArrangeGroup.ItemLinks.Add(Me.SwitchToWeekViewItem)
        Me.ArrangeGroup.ItemLinks.Add(Me.SwitchToMonthViewItem)
        Me.ArrangeGroup.ItemLinks.Add(Me.SwitchToTimelineViewItem)
        Me.ArrangeGroup.Name = ResourceStringResolver.GetString(358762477)
        '
        'ResourcesPageGroup
        '
        Me.ResourcesPageGroup.ItemLinks.Add(Me.CloseButton)
        Me.ResourcesPageGroup.Name = ResourceStringResolver.GetString(358762447)
        Me.ResourcesPageGroup.Text = ResourceStringResolver.GetString(358762279)
        '
        'ViewPage
        '
        Me.ViewPage.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.ActiveViewGroup, Me.TimeScaleGroup, Me.LayoutGroup})
        Me.ViewPage.Name = ResourceStringResolver.GetString(358762282)
        '
        'ActiveViewGroup
        '
        Me.ActiveViewGroup.ItemLinks.Add(Me.SwitchToDayViewItem)
        Me.ActiveViewGroup.ItemLinks.Add(Me.SwitchToWorkWeekViewItem)
        Me.ActiveViewGroup.ItemLinks.Add(Me.SwitchToWeekViewItem)
        Me.ActiveViewGroup.ItemLinks.Add(Me.SwitchToMonthViewItem)
        Me.ActiveViewGroup.ItemLinks.Add(Me.SwitchToTimelineViewItem)
        Me.ActiveViewGroup.Name = ResourceStringResolver.GetString(358762244)
        '
        'TimeScaleGroup
        '
        Me.TimeScaleGroup.ItemLinks.Add(Me.SwitchTimeScalesItem)
        Me.TimeScaleGroup.ItemLinks.Add(Me.ChangeScaleWidthItem)
        Me.TimeScaleGroup.ItemLinks.Add(Me.SwitchTimeScalesCaptionItem)
        Me.TimeScaleGroup.Name = ResourceStringResolver.GetString(358762341)
        '
        'LayoutGroup
        '
        Me.LayoutGroup.ItemLinks.Add(Me.SwitchCompressWeekendItem)
        Me.LayoutGroup.ItemLinks.Add(Me.SwitchShowWorkTimeOnlyItem)
        Me.LayoutGroup.ItemLinks.Add(Me.SwitchCellsAutoHeightItem)
        Me.LayoutGroup.ItemLinks.Add(Me.ChangeSnapToCellsUIItem)
        Me.LayoutGroup.Name = ResourceStringResolver.GetString(358762309)
        '
        'StatusBar
        '
        Me.StatusBar.Location = New System.Drawing.Point(0, 475)
        Me.StatusBar.Name = ResourceStringResolver.GetString(358762150)
        Me.StatusBar.Ribbon = Me.RibbonControl
        Me.StatusBar.Size = New System.Drawing.Size(1026, 31)
        '
        'MainLayout
        '
        Me.MainLayout.Controls.Add(Me.ResourceCountEdit)
        Me.MainLayout.Controls.Add(Me.ResourcesPopup)
        Me.MainLayout.Controls.Add(Me.MiniCalendar)
        Me.MainLayout.Controls.Add(Me.Scheduler)
        Me.MainLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainLayout.Location = New System.Drawing.Point(0, 144)
        Me.MainLayout.Name = ResourceStringResolver.GetString(358643298)
        Me.MainLayout.Root = Me.LayoutRoot
        Me.MainLayout.Size = New System.Drawing.Size(1026, 331)
        Me.MainLayout.TabIndex = 3
        Me.MainLayout.Text = ResourceStringResolver.GetString(358643298)
        '
        'ResourceCountEdit
        '
        Me.ResourceCountEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ResourceCountEdit.Location = New System.Drawing.Point(889, 12)
        Me.ResourceCountEdit.MenuManager = Me.RibbonControl
        Me.ResourceCountEdit.Name = ResourceStringResolver.GetString(358762128)
        Me.ResourceCountEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, CType(Nothing, System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, CType(Nothing, DevExpress.Utils.SuperToolTip), True), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.SpinLeft, "", -1, True, True, True, DevExpress.XtraEditors.ImageLocation.MiddleCenter, CType(Nothing, System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject2, "", Nothing, CType(Nothing, DevExpress.Utils.SuperToolTip), True), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.SpinRight)})
        Me.ResourceCountEdit.Properties.SpinStyle = DevExpress.XtraEditors.Controls.SpinStyles.Horizontal
        Me.ResourceCountEdit.Size = New System.Drawing.Size(125, 20)
        Me.ResourceCountEdit.StyleController = Me.MainLayout
        Me.ResourceCountEdit.TabIndex = 7
        '
        'ResourcesPopup
        '
        Me.ResourcesPopup.EditValue = ResourceStringResolver.GetString(358762229)
        Me.ResourcesPopup.Location = New System.Drawing.Point(88, 12)
        Me.ResourcesPopup.MenuManager = Me.RibbonControl
        Me.ResourcesPopup.Name = ResourceStringResolver.GetString(358762214)
        Me.ResourcesPopup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        '
        '
        '
        Me.ResourcesPopup.ResourcesCheckedListBoxControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ResourcesPopup.ResourcesCheckedListBoxControl.Location = New System.Drawing.Point(0, 0)
        Me.ResourcesPopup.ResourcesCheckedListBoxControl.Name = ""
        Me.ResourcesPopup.ResourcesCheckedListBoxControl.SchedulerControl = Me.Scheduler
        Me.ResourcesPopup.ResourcesCheckedListBoxControl.Size = New System.Drawing.Size(200, 100)
        Me.ResourcesPopup.ResourcesCheckedListBoxControl.TabIndex = 0
        Me.ResourcesPopup.SchedulerControl = Me.Scheduler
        Me.ResourcesPopup.Size = New System.Drawing.Size(690, 20)
        Me.ResourcesPopup.StyleController = Me.MainLayout
        Me.ResourcesPopup.TabIndex = 6
        '
        'MiniCalendar
        '
        Me.MiniCalendar.HotDate = Nothing
        Me.MiniCalendar.Location = New System.Drawing.Point(776, 36)
        Me.MiniCalendar.Name = ResourceStringResolver.GetString(358762189)
        Me.MiniCalendar.SchedulerControl = Me.Scheduler
        Me.MiniCalendar.Size = New System.Drawing.Size(238, 283)
        Me.MiniCalendar.TabIndex = 4
        '
        'LayoutRoot
        '
        Me.LayoutRoot.CustomizationFormText = ResourceStringResolver.GetString(358631559)
        Me.LayoutRoot.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutRoot.GroupBordersVisible = False
        Me.LayoutRoot.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.SchedulerItem, Me.MiniCalendarItem, Me.SplitterItem, Me.ResourcesPopupItem, Me.ResourceCountItem})
        Me.LayoutRoot.Location = New System.Drawing.Point(0, 0)
        Me.LayoutRoot.Name = ResourceStringResolver.GetString(358631559)
        Me.LayoutRoot.Size = New System.Drawing.Size(1026, 331)
        Me.LayoutRoot.Text = ResourceStringResolver.GetString(358631559)
        Me.LayoutRoot.TextVisible = False
        '
        'SchedulerItem
        '
        Me.SchedulerItem.Control = Me.Scheduler
        Me.SchedulerItem.CustomizationFormText = ResourceStringResolver.GetString(358762022)
        Me.SchedulerItem.Location = New System.Drawing.Point(0, 24)
        Me.SchedulerItem.Name = ResourceStringResolver.GetString(358762022)
        Me.SchedulerItem.Size = New System.Drawing.Size(759, 287)
        Me.SchedulerItem.Text = ResourceStringResolver.GetString(358762022)
        Me.SchedulerItem.TextSize = New System.Drawing.Size(0, 0)
        Me.SchedulerItem.TextToControlDistance = 0
        Me.SchedulerItem.TextVisible = False
        '
        'MiniCalendarItem
        '
        Me.MiniCalendarItem.Control = Me.MiniCalendar
        Me.MiniCalendarItem.CustomizationFormText = ResourceStringResolver.GetString(358762002)
        Me.MiniCalendarItem.Location = New System.Drawing.Point(764, 24)
        Me.MiniCalendarItem.Name = ResourceStringResolver.GetString(358762002)
        Me.MiniCalendarItem.Size = New System.Drawing.Size(242, 287)
        Me.MiniCalendarItem.Text = ResourceStringResolver.GetString(358762002)
        Me.MiniCalendarItem.TextSize = New System.Drawing.Size(0, 0)
        Me.MiniCalendarItem.TextToControlDistance = 0
        Me.MiniCalendarItem.TextVisible = False
        '
        'SplitterItem
        '
        Me.SplitterItem.AllowHotTrack = True
        Me.SplitterItem.CustomizationFormText = ResourceStringResolver.GetString(358761997)
        Me.SplitterItem.Location = New System.Drawing.Point(759, 24)
        Me.SplitterItem.Name = ResourceStringResolver.GetString(358761997)
        Me.SplitterItem.Size = New System.Drawing.Size(5, 287)
        '
        'ResourcesPopupItem
        '
        Me.ResourcesPopupItem.Control = Me.ResourcesPopup
        Me.ResourcesPopupItem.CustomizationFormText = ResourceStringResolver.GetString(358762105)
        Me.ResourcesPopupItem.Location = New System.Drawing.Point(0, 0)
        Me.ResourcesPopupItem.Name = ResourceStringResolver.GetString(358645061)
        Me.ResourcesPopupItem.Size = New System.Drawing.Size(770, 24)
        Me.ResourcesPopupItem.Text = ResourceStringResolver.GetString(358762105)
        Me.ResourcesPopupItem.TextSize = New System.Drawing.Size(73, 13)
        '
        'ResourceCountItem
        '
        Me.ResourceCountItem.Control = Me.ResourceCountEdit
        Me.ResourceCountItem.CustomizationFormText = ResourceStringResolver.GetString(358762067)
        Me.ResourceCountItem.Location = New System.Drawing.Point(770, 0)
        Me.ResourceCountItem.Name = ResourceStringResolver.GetString(358645100)
        Me.ResourceCountItem.Size = New System.Drawing.Size(236, 24)
        Me.ResourceCountItem.Text = ResourceStringResolver.GetString(358762060)
        Me.ResourceCountItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.ResourceCountItem.TextSize = New System.Drawing.Size(102, 13)
        Me.ResourceCountItem.TextToControlDistance = 5
        '
        'BarController
        '
        Me.BarController.BarItems.Add(Me.OpenScheduleItem)
        Me.BarController.BarItems.Add(Me.SaveScheduleItem)
        Me.BarController.BarItems.Add(Me.PrintPreviewItem)
        Me.BarController.BarItems.Add(Me.PrintItem)
        Me.BarController.BarItems.Add(Me.PrintPageSetupItem)
        Me.BarController.BarItems.Add(Me.NewAppointmentItem)
        Me.BarController.BarItems.Add(Me.NewRecurringAppointmentItem)
        Me.BarController.BarItems.Add(Me.NavigateBackwardItem)
        Me.BarController.BarItems.Add(Me.NavigateForwardItem)
        Me.BarController.BarItems.Add(Me.GotoTodayItem)
        Me.BarController.BarItems.Add(Me.ZoomInItem)
        Me.BarController.BarItems.Add(Me.ZoomOutItem)
        Me.BarController.BarItems.Add(Me.SwitchToDayViewItem)
        Me.BarController.BarItems.Add(Me.SwitchToWorkWeekViewItem)
        Me.BarController.BarItems.Add(Me.SwitchToWeekViewItem)
        Me.BarController.BarItems.Add(Me.SwitchToMonthViewItem)
        Me.BarController.BarItems.Add(Me.SwitchToTimelineViewItem)
        Me.BarController.BarItems.Add(Me.SwitchToGanttViewItem)
        Me.BarController.BarItems.Add(Me.GroupByNoneItem)
        Me.BarController.BarItems.Add(Me.GroupByDateItem)
        Me.BarController.BarItems.Add(Me.GroupByResourceItem)
        Me.BarController.BarItems.Add(Me.SwitchTimeScalesItem)
        Me.BarController.BarItems.Add(Me.ChangeScaleWidthItem)
        Me.BarController.BarItems.Add(Me.SwitchTimeScalesCaptionItem)
        Me.BarController.BarItems.Add(Me.SwitchCompressWeekendItem)
        Me.BarController.BarItems.Add(Me.SwitchShowWorkTimeOnlyItem)
        Me.BarController.BarItems.Add(Me.SwitchCellsAutoHeightItem)
        Me.BarController.BarItems.Add(Me.ChangeSnapToCellsUIItem)
        Me.BarController.BarItems.Add(Me.EditAppointmentQueryItem)
        Me.BarController.BarItems.Add(Me.EditOccurrenceItem)
        Me.BarController.BarItems.Add(Me.EditSeriesItem)
        Me.BarController.BarItems.Add(Me.DeleteAppointmentsItem)
        Me.BarController.BarItems.Add(Me.DeleteOccurrenceItem)
        Me.BarController.BarItems.Add(Me.DeleteSeriesItem)
        Me.BarController.BarItems.Add(Me.SplitAppointmentItem)
        Me.BarController.BarItems.Add(Me.ChangeAppointmentStatusItem)
        Me.BarController.BarItems.Add(Me.ChangeAppointmentLabelItem)
        Me.BarController.BarItems.Add(Me.ToggleRecurrenceItem)
        Me.BarController.BarItems.Add(Me.ChangeAppointmentReminderItem)
        Me.BarController.Control = Me.Scheduler
        '
        'ScheduleForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1026, 506)
        Me.Controls.Add(Me.MainLayout)
        Me.Controls.Add(Me.StatusBar)
        Me.Controls.Add(Me.RibbonControl)
        Me.Name = ResourceStringResolver.GetString(358761903)
        Me.Ribbon = Me.RibbonControl
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        MyBase.StatusBar = Me.StatusBar
        Me.Text = ResourceStringResolver.GetString(358761887)
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ScaleWidthRepository, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DurationRepository, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ResourcesComboRepository, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Scheduler, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SchedulerStorage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AppointmentsSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSession, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StaffSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainLayout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainLayout.ResumeLayout(False)
        CType(Me.ResourceCountEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ResourcesPopup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ResourcesPopup.ResourcesCheckedListBoxControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MiniCalendar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutRoot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SchedulerItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MiniCalendarItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ResourcesPopupItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ResourceCountItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarController, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents RibbonControl As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents StatusBar As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents OpenScheduleItem As DevExpress.XtraScheduler.UI.OpenScheduleItem
    Friend WithEvents SaveScheduleItem As DevExpress.XtraScheduler.UI.SaveScheduleItem
    Friend WithEvents PrintPreviewItem As DevExpress.XtraScheduler.UI.PrintPreviewItem
    Friend WithEvents PrintItem As DevExpress.XtraScheduler.UI.PrintItem
    Friend WithEvents PrintPageSetupItem As DevExpress.XtraScheduler.UI.PrintPageSetupItem
    Friend WithEvents NewAppointmentItem As DevExpress.XtraScheduler.UI.NewAppointmentItem
    Friend WithEvents NewRecurringAppointmentItem As DevExpress.XtraScheduler.UI.NewRecurringAppointmentItem
    Friend WithEvents NavigateBackwardItem As DevExpress.XtraScheduler.UI.NavigateViewBackwardItem
    Friend WithEvents NavigateForwardItem As DevExpress.XtraScheduler.UI.NavigateViewForwardItem
    Friend WithEvents GotoTodayItem As DevExpress.XtraScheduler.UI.GotoTodayItem
    Friend WithEvents ZoomInItem As DevExpress.XtraScheduler.UI.ViewZoomInItem
    Friend WithEvents ZoomOutItem As DevExpress.XtraScheduler.UI.ViewZoomOutItem
    Friend WithEvents SwitchToDayViewItem As DevExpress.XtraScheduler.UI.SwitchToDayViewItem
    Friend WithEvents SwitchToWorkWeekViewItem As DevExpress.XtraScheduler.UI.SwitchToWorkWeekViewItem
    Friend WithEvents SwitchToWeekViewItem As DevExpress.XtraScheduler.UI.SwitchToWeekViewItem
    Friend WithEvents SwitchToMonthViewItem As DevExpress.XtraScheduler.UI.SwitchToMonthViewItem
    Friend WithEvents SwitchToTimelineViewItem As DevExpress.XtraScheduler.UI.SwitchToTimelineViewItem
    Friend WithEvents SwitchToGanttViewItem As DevExpress.XtraScheduler.UI.SwitchToGanttViewItem
    Friend WithEvents GroupByNoneItem As DevExpress.XtraScheduler.UI.GroupByNoneItem
    Friend WithEvents GroupByDateItem As DevExpress.XtraScheduler.UI.GroupByDateItem
    Friend WithEvents GroupByResourceItem As DevExpress.XtraScheduler.UI.GroupByResourceItem
    Friend WithEvents SwitchTimeScalesItem As DevExpress.XtraScheduler.UI.SwitchTimeScalesItem
    Friend WithEvents ChangeScaleWidthItem As DevExpress.XtraScheduler.UI.ChangeScaleWidthItem
    Friend WithEvents ScaleWidthRepository As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Friend WithEvents SwitchTimeScalesCaptionItem As DevExpress.XtraScheduler.UI.SwitchTimeScalesCaptionItem
    Friend WithEvents SwitchCompressWeekendItem As DevExpress.XtraScheduler.UI.SwitchCompressWeekendItem
    Friend WithEvents SwitchShowWorkTimeOnlyItem As DevExpress.XtraScheduler.UI.SwitchShowWorkTimeOnlyItem
    Friend WithEvents SwitchCellsAutoHeightItem As DevExpress.XtraScheduler.UI.SwitchCellsAutoHeightItem
    Friend WithEvents ChangeSnapToCellsUIItem As DevExpress.XtraScheduler.UI.ChangeSnapToCellsUIItem
    Friend WithEvents EditAppointmentQueryItem As DevExpress.XtraScheduler.UI.EditAppointmentQueryItem
    Friend WithEvents EditOccurrenceItem As DevExpress.XtraScheduler.UI.EditOccurrenceUICommandItem
    Friend WithEvents EditSeriesItem As DevExpress.XtraScheduler.UI.EditSeriesUICommandItem
    Friend WithEvents DeleteAppointmentsItem As DevExpress.XtraScheduler.UI.DeleteAppointmentsItem
    Friend WithEvents DeleteOccurrenceItem As DevExpress.XtraScheduler.UI.DeleteOccurrenceItem
    Friend WithEvents DeleteSeriesItem As DevExpress.XtraScheduler.UI.DeleteSeriesItem
    Friend WithEvents SplitAppointmentItem As DevExpress.XtraScheduler.UI.SplitAppointmentItem
    Friend WithEvents ChangeAppointmentStatusItem As DevExpress.XtraScheduler.UI.ChangeAppointmentStatusItem
    Friend WithEvents ChangeAppointmentLabelItem As DevExpress.XtraScheduler.UI.ChangeAppointmentLabelItem
    Friend WithEvents ToggleRecurrenceItem As DevExpress.XtraScheduler.UI.ToggleRecurrenceItem
    Friend WithEvents ChangeAppointmentReminderItem As DevExpress.XtraScheduler.UI.ChangeAppointmentReminderItem
    Friend WithEvents DurationRepository As DevExpress.XtraScheduler.UI.RepositoryItemDuration
    Friend WithEvents CalendarToolsCategory As DevExpress.XtraScheduler.UI.CalendarToolsRibbonPageCategory
    Friend WithEvents Scheduler As DevExpress.XtraScheduler.SchedulerControl
    Friend WithEvents SchedulerStorage As DevExpress.XtraScheduler.SchedulerStorage
    Friend WithEvents AppointmentPage As DevExpress.XtraScheduler.UI.AppointmentRibbonPage
    Friend WithEvents ActionsGroup As DevExpress.XtraScheduler.UI.ActionsRibbonPageGroup
    Friend WithEvents OptionsGroup As DevExpress.XtraScheduler.UI.OptionsRibbonPageGroup
    Friend WithEvents FilePage As DevExpress.XtraScheduler.UI.FileRibbonPage
    Friend WithEvents CommonGroup As DevExpress.XtraScheduler.UI.CommonRibbonPageGroup
    Friend WithEvents PrintGroup As DevExpress.XtraScheduler.UI.PrintRibbonPageGroup
    Friend WithEvents HomePage As DevExpress.XtraScheduler.UI.HomeRibbonPage
    Friend WithEvents AppointmentGroup As DevExpress.XtraScheduler.UI.AppointmentRibbonPageGroup
    Friend WithEvents NavigatorGroup As DevExpress.XtraScheduler.UI.NavigatorRibbonPageGroup
    Friend WithEvents ArrangeGroup As DevExpress.XtraScheduler.UI.ArrangeRibbonPageGroup
    Friend WithEvents ViewPage As DevExpress.XtraScheduler.UI.ViewRibbonPage
    Friend WithEvents ActiveViewGroup As DevExpress.XtraScheduler.UI.ActiveViewRibbonPageGroup
    Friend WithEvents TimeScaleGroup As DevExpress.XtraScheduler.UI.TimeScaleRibbonPageGroup
    Friend WithEvents LayoutGroup As DevExpress.XtraScheduler.UI.LayoutRibbonPageGroup
    Friend WithEvents MainLayout As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents MiniCalendar As DevExpress.XtraScheduler.DateNavigator
    Friend WithEvents LayoutRoot As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents SchedulerItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents MiniCalendarItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SplitterItem As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents BarController As DevExpress.XtraScheduler.UI.SchedulerBarController
    Friend WithEvents AppointmentsSource As DevExpress.Xpo.XPCollection
    Friend WithEvents DataSession As DevExpress.Xpo.Session
    Friend WithEvents StaffSource As DevExpress.Xpo.XPCollection
    Friend WithEvents ResourcesBarEdit As DevExpress.XtraBars.BarEditItem
    Friend WithEvents ResourcesComboRepository As DevExpress.XtraScheduler.UI.RepositoryItemResourcesComboBox
    Friend WithEvents ResourcesPopup As DevExpress.XtraScheduler.UI.ResourcesPopupCheckedListBoxControl
    Friend WithEvents ResourcesPopupItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ResourceCountEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents ResourceCountItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PrintButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents HideButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents CloseButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ResourcesPageGroup As DevExpress.XtraBars.Ribbon.RibbonPageGroup

End Class
