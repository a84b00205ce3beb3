Partial Class DocumentsUserControl
    Inherits DevExpress.XtraEditors.XtraUserControl

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DocumentsUserControl))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.DetailView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.CategoryColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RecordColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RecordColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RecordColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DetailColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DetailColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RecordColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RecordColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DetailColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DetailColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DetailColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RecordGrid = New DevExpress.XtraGrid.GridControl()
        Me.Records = New DevExpress.Xpo.XPCollection(Me._components)
        Me.Session = New DevExpress.Xpo.Session(Me._components)
        Me.RecordView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.RecordColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RecordColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RecordColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RecordColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RecordColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RecordColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RecordColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RecordColumn12 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RecordColumn13 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LookupEditor = New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit()
        Me.Lookups = New DevExpress.Xpo.XPCollection(Me._components)
        Me.LookupView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LookupKeyColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LookupNameColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ExportColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RecordColumn15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RecordColumn16 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RecordColumn17 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RecordColumn18 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.StatusColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.StatusImageEditor = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.StatusImages = New DevExpress.Utils.ImageCollection(Me._components)
        Me.NumberColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DateColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.AmountColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Layout = New DevExpress.XtraLayout.LayoutControl()
        Me.SearchButton = New DevExpress.XtraEditors.SimpleButton()
        Me.RightToggle = New DevExpress.XtraEditors.ToggleSwitch()
        Me.ToolbarManager = New DevExpress.XtraBars.BarManager(Me._components)
        Me.MainBar = New DevExpress.XtraBars.Bar()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftToggle = New DevExpress.XtraEditors.ToggleSwitch()
        Me.ChartButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me.StationLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.Stations = New DevExpress.Xpo.XPCollection(Me._components)
        Me.Pivot2Button = New DevExpress.XtraEditors.SimpleButton()
        Me.PivotGrid2 = New DevExpress.XtraPivotGrid.PivotGridControl()
        Me.RowField2 = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.ColumnField2 = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.DataField2 = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.SummaryButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.ChartButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.ChartButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.MenuDropDown = New DevExpress.XtraEditors.DropDownButton()
        Me.PopupContainer = New DevExpress.XtraBars.PopupControlContainer(Me._components)
        Me.PopupLayout = New DevExpress.XtraLayout.LayoutControl()
        Me.PrintButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.MenuButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me.MenuButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.MenuButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.PopupGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.MenuButton1Item = New DevExpress.XtraLayout.LayoutControlItem()
        Me.MenuButton2Item = New DevExpress.XtraLayout.LayoutControlItem()
        Me.MenuButton3Item = New DevExpress.XtraLayout.LayoutControlItem()
        Me.PrintButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.RangeButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PivotStationLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.PivotButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SummaryButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.SummaryCheckButton = New DevExpress.XtraEditors.CheckButton()
        Me.OptionsDropDown = New DevExpress.XtraEditors.DropDownButton()
        Me.PivotGrid = New DevExpress.XtraPivotGrid.PivotGridControl()
        Me.RowField = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.ColumnField = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.DataField = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.SummaryGrid = New DevExpress.XtraGrid.GridControl()
        Me.SummaryView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.PivotColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PivotColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PivotColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PivotColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PivotColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PrintButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ExportButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CategoryLookup = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.CategoryView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.CategoryColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CategoryColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CategoryColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ClearButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SearchButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.ConfirmButton = New DevExpress.XtraEditors.SimpleButton()
        Me.StartDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.EndDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.MainGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.SearchItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ClearItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CategoryItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ExportItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.PrintItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.PageTabs = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.SummaryGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.SummaryItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SummarySpacer = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SummaryCheckItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SummaryButton1Item = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SummaryButton2Item = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SearchButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SpacerItem = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.ChartGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ChartItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ChartButton1Item = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ChartSpacer = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.ChartButton2Item = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ChartButton3Item = New DevExpress.XtraLayout.LayoutControlItem()
        Me.PivotGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.PivotItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.PivotButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.PivotSpacer = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.PivotStationItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.Pivot2Group = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.Pivot2Item = New DevExpress.XtraLayout.LayoutControlItem()
        Me.Pivot2ButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.Pivot2Spacer = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.StationItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.FilterItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.OptionsDropDownItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DateGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.StartDateItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EndDateItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.RangeButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.MenuDropDownItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LeftToggleItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.RightToggleItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.RangeFlyout = New DevExpress.Utils.FlyoutPanel()
        Me.RangeFlyoutControl = New DevExpress.Utils.FlyoutPanelControl()
        Me.RangePanel = New DateRangePanel()
        Me.StaffRecords = New DevExpress.Xpo.XPCollection(Me._components)
        Me.PaymentRecords = New DevExpress.Xpo.XPCollection(Me._components)
        CType(Me.DetailView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RecordGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Records, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Session, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RecordView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookupEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lookups, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookupView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusImageEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusImages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Layout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Layout.SuspendLayout()
        CType(Me.RightToggle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToolbarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftToggle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StationLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Stations, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PivotGrid2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupContainer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PopupContainer.SuspendLayout()
        CType(Me.PopupLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PopupLayout.SuspendLayout()
        CType(Me.PopupGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MenuButton1Item, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MenuButton2Item, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MenuButton3Item, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PivotStationLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PivotGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SummaryGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SummaryView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CategoryLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CategoryView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClearItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CategoryItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExportItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PageTabs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SummaryGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SummaryItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SummarySpacer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SummaryCheckItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SummaryButton1Item, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SummaryButton2Item, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpacerItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChartGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChartItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChartButton1Item, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChartSpacer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChartButton2Item, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChartButton3Item, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PivotGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PivotItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PivotButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PivotSpacer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PivotStationItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pivot2Group, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pivot2Item, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pivot2ButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pivot2Spacer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StationItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FilterItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionsDropDownItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RangeButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MenuDropDownItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftToggleItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightToggleItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RangeFlyout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RangeFlyout.SuspendLayout()
        CType(Me.RangeFlyoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RangeFlyoutControl.SuspendLayout()
        CType(Me.StaffRecords, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PaymentRecords, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DetailView
        '
        Me.DetailView.Appearance.HeaderPanel.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358615222), 12.0!)
        Me.DetailView.Appearance.HeaderPanel.Options.UseFont = True
        Me.DetailView.Appearance.Row.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358615222), 12.0!)
        Me.DetailView.Appearance.Row.Options.UseFont = True
        Me.DetailView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.CategoryColumn4, Me.RecordColumn1, Me.RecordColumn2, Me.RecordColumn3, Me.DetailColumn5, Me.DetailColumn6, Me.RecordColumn4, Me.RecordColumn5, Me.DetailColumn9, Me.DetailColumn10, Me.DetailColumn11})
        Me.DetailView.GridControl = Me.RecordGrid
        Me.DetailView.Name = ResourceStringResolver.GetString(358744908)
        Me.DetailView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.DetailView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.DetailView.OptionsBehavior.ReadOnly = True
        Me.DetailView.OptionsDetail.ShowDetailTabs = False
        Me.DetailView.OptionsView.ShowDetailButtons = False
        Me.DetailView.OptionsView.ShowGroupPanel = False
        Me.DetailView.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.CategoryColumn4, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'CategoryColumn4
        '
        Me.CategoryColumn4.Caption = ResourceStringResolver.GetString(358646766)
        Me.CategoryColumn4.FieldName = ResourceStringResolver.GetString(358646766)
        Me.CategoryColumn4.Name = ResourceStringResolver.GetString(358744764)
        Me.CategoryColumn4.OptionsColumn.AllowEdit = False
        Me.CategoryColumn4.OptionsColumn.ReadOnly = True
        '
        'RecordColumn1
        '
        Me.RecordColumn1.FieldName = ResourceStringResolver.GetString(358744751)
        Me.RecordColumn1.Name = ResourceStringResolver.GetString(358744723)
        Me.RecordColumn1.OptionsColumn.ReadOnly = True
        Me.RecordColumn1.Visible = True
        Me.RecordColumn1.VisibleIndex = 0
        '
        'RecordColumn2
        '
        Me.RecordColumn2.FieldName = ResourceStringResolver.GetString(358618943)
        Me.RecordColumn2.Name = ResourceStringResolver.GetString(358725335)
        Me.RecordColumn2.OptionsColumn.AllowEdit = False
        Me.RecordColumn2.OptionsColumn.ReadOnly = True
        Me.RecordColumn2.Visible = True
        Me.RecordColumn2.VisibleIndex = 1
        '
        'RecordColumn3
        '
        Me.RecordColumn3.FieldName = ResourceStringResolver.GetString(358730763)
        Me.RecordColumn3.Name = ResourceStringResolver.GetString(358730877)
        Me.RecordColumn3.OptionsColumn.AllowEdit = False
        Me.RecordColumn3.OptionsColumn.ReadOnly = True
        '
        'DetailColumn5
        '
        Me.DetailColumn5.Caption = ResourceStringResolver.GetString(358744706)
        Me.DetailColumn5.DisplayFormat.FormatString = ResourceStringResolver.GetString(358634584)
        Me.DetailColumn5.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.DetailColumn5.FieldName = ResourceStringResolver.GetString(358730424)
        Me.DetailColumn5.Name = ResourceStringResolver.GetString(358744803)
        Me.DetailColumn5.Visible = True
        Me.DetailColumn5.VisibleIndex = 3
        '
        'DetailColumn6
        '
        Me.DetailColumn6.Caption = ResourceStringResolver.GetString(358730487)
        Me.DetailColumn6.FieldName = ResourceStringResolver.GetString(358705618)
        Me.DetailColumn6.Name = ResourceStringResolver.GetString(358744797)
        Me.DetailColumn6.Visible = True
        Me.DetailColumn6.VisibleIndex = 4
        '
        'RecordColumn4
        '
        Me.RecordColumn4.DisplayFormat.FormatString = ResourceStringResolver.GetString(358730677)
        Me.RecordColumn4.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RecordColumn4.FieldName = ResourceStringResolver.GetString(358730682)
        Me.RecordColumn4.Name = ResourceStringResolver.GetString(358730665)
        Me.RecordColumn4.OptionsColumn.AllowEdit = False
        Me.RecordColumn4.OptionsColumn.ReadOnly = True
        Me.RecordColumn4.Visible = True
        Me.RecordColumn4.VisibleIndex = 5
        '
        'RecordColumn5
        '
        Me.RecordColumn5.FieldName = ResourceStringResolver.GetString(358741827)
        Me.RecordColumn5.Name = ResourceStringResolver.GetString(358744781)
        Me.RecordColumn5.OptionsColumn.AllowEdit = False
        Me.RecordColumn5.OptionsColumn.ReadOnly = True
        Me.RecordColumn5.Visible = True
        Me.RecordColumn5.VisibleIndex = 6
        '
        'DetailColumn9
        '
        Me.DetailColumn9.Caption = ResourceStringResolver.GetString(358744638)
        Me.DetailColumn9.FieldName = ResourceStringResolver.GetString(358744610)
        Me.DetailColumn9.Name = ResourceStringResolver.GetString(358744596)
        Me.DetailColumn9.Visible = True
        Me.DetailColumn9.VisibleIndex = 2
        '
        'DetailColumn10
        '
        Me.DetailColumn10.Caption = ResourceStringResolver.GetString(358744601)
        Me.DetailColumn10.FieldName = ResourceStringResolver.GetString(358619090)
        Me.DetailColumn10.Name = ResourceStringResolver.GetString(358744584)
        '
        'DetailColumn11
        '
        Me.DetailColumn11.Caption = ResourceStringResolver.GetString(358744697)
        Me.DetailColumn11.FieldName = ResourceStringResolver.GetString(358744682)
        Me.DetailColumn11.Name = ResourceStringResolver.GetString(358744671)
        '
        'RecordGrid
        '
        Me.RecordGrid.Cursor = System.Windows.Forms.Cursors.Default
        Me.RecordGrid.DataSource = Me.Records
        Me.RecordGrid.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358627232), 10.0!)
        GridLevelNode1.LevelTemplate = Me.DetailView
        GridLevelNode1.RelationName = ResourceStringResolver.GetString(358744652)
        Me.RecordGrid.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.RecordGrid.Location = New System.Drawing.Point(24, 175)
        Me.RecordGrid.MainView = Me.RecordView
        Me.RecordGrid.Name = ResourceStringResolver.GetString(358725468)
        Me.RecordGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.LookupEditor, Me.StatusImageEditor})
        Me.RecordGrid.ShowOnlyPredefinedDetails = True
        Me.RecordGrid.Size = New System.Drawing.Size(895, 248)
        Me.RecordGrid.TabIndex = 18
        Me.RecordGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.RecordView, Me.DetailView})
        '
        'Records
        '
        Me.Records.LoadingEnabled = False
        Me.Records.ObjectType = GetType(CALTEVEX.COM.dati.docTes)
        Me.Records.Session = Me.Session
        '
        'Session
        '
        Me.Session.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.Session.TrackPropertiesModifications = False
        '
        'RecordView
        '
        Me.RecordView.Appearance.HeaderPanel.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358627232), 10.0!)
        Me.RecordView.Appearance.HeaderPanel.Options.UseFont = True
        Me.RecordView.Appearance.Row.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358627232), 10.0!)
        Me.RecordView.Appearance.Row.Options.UseFont = True
        Me.RecordView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.RecordColumn6, Me.RecordColumn7, Me.RecordColumn14, Me.RecordColumn8, Me.RecordColumn9, Me.RecordColumn10, Me.RecordColumn11, Me.RecordColumn12, Me.RecordColumn13, Me.ExportColumn, Me.RecordColumn15, Me.RecordColumn16, Me.RecordColumn17, Me.RecordColumn18, Me.StatusColumn, Me.NumberColumn, Me.DateColumn, Me.AmountColumn})
        Me.RecordView.GridControl = Me.RecordGrid
        Me.RecordView.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, ResourceStringResolver.GetString(358744510), Nothing, ResourceStringResolver.GetString(358744492))})
        Me.RecordView.Name = ResourceStringResolver.GetString(358725451)
        Me.RecordView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.RecordView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.RecordView.OptionsBehavior.Editable = False
        Me.RecordView.OptionsBehavior.ReadOnly = True
        Me.RecordView.OptionsDetail.AllowExpandEmptyDetails = True
        Me.RecordView.OptionsView.ShowFooter = True
        '
        'RecordColumn6
        '
        Me.RecordColumn6.FieldName = ResourceStringResolver.GetString(358744472)
        Me.RecordColumn6.Name = ResourceStringResolver.GetString(358744461)
        Me.RecordColumn6.Visible = True
        Me.RecordColumn6.VisibleIndex = 0
        Me.RecordColumn6.Width = 60
        '
        'RecordColumn7
        '
        Me.RecordColumn7.DisplayFormat.FormatString = ResourceStringResolver.GetString(358744573)
        Me.RecordColumn7.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.RecordColumn7.FieldName = ResourceStringResolver.GetString(358744549)
        Me.RecordColumn7.Name = ResourceStringResolver.GetString(358744535)
        Me.RecordColumn7.Width = 108
        '
        'RecordColumn14
        '
        Me.RecordColumn14.Caption = ResourceStringResolver.GetString(358744516)
        Me.RecordColumn14.DisplayFormat.FormatString = ResourceStringResolver.GetString(358618956)
        Me.RecordColumn14.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RecordColumn14.FieldName = ResourceStringResolver.GetString(358744549)
        Me.RecordColumn14.Name = ResourceStringResolver.GetString(358744373)
        Me.RecordColumn14.Visible = True
        Me.RecordColumn14.VisibleIndex = 4
        Me.RecordColumn14.Width = 130
        '
        'RecordColumn8
        '
        Me.RecordColumn8.DisplayFormat.FormatString = ResourceStringResolver.GetString(358730677)
        Me.RecordColumn8.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RecordColumn8.FieldName = ResourceStringResolver.GetString(358744355)
        Me.RecordColumn8.Name = ResourceStringResolver.GetString(358744340)
        Me.RecordColumn8.OptionsColumn.AllowEdit = False
        Me.RecordColumn8.OptionsColumn.ReadOnly = True
        Me.RecordColumn8.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, ResourceStringResolver.GetString(358744355), ResourceStringResolver.GetString(358744324))})
        '
        'RecordColumn9
        '
        Me.RecordColumn9.DisplayFormat.FormatString = ResourceStringResolver.GetString(358730677)
        Me.RecordColumn9.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RecordColumn9.FieldName = ResourceStringResolver.GetString(358744510)
        Me.RecordColumn9.Name = ResourceStringResolver.GetString(358744329)
        Me.RecordColumn9.OptionsColumn.AllowEdit = False
        Me.RecordColumn9.OptionsColumn.ReadOnly = True
        Me.RecordColumn9.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom, ResourceStringResolver.GetString(358744510), ResourceStringResolver.GetString(358744324))})
        Me.RecordColumn9.Width = 68
        '
        'RecordColumn10
        '
        Me.RecordColumn10.FieldName = ResourceStringResolver.GetString(358744418)
        Me.RecordColumn10.Name = ResourceStringResolver.GetString(358744410)
        Me.RecordColumn10.OptionsColumn.AllowEdit = False
        Me.RecordColumn10.OptionsColumn.ReadOnly = True
        Me.RecordColumn10.Visible = True
        Me.RecordColumn10.VisibleIndex = 6
        Me.RecordColumn10.Width = 110
        '
        'RecordColumn11
        '
        Me.RecordColumn11.FieldName = ResourceStringResolver.GetString(358659900)
        Me.RecordColumn11.Name = ResourceStringResolver.GetString(358744241)
        Me.RecordColumn11.OptionsColumn.ReadOnly = True
        '
        'RecordColumn12
        '
        Me.RecordColumn12.FieldName = ResourceStringResolver.GetString(358744227)
        Me.RecordColumn12.Name = ResourceStringResolver.GetString(358744213)
        Me.RecordColumn12.OptionsColumn.AllowEdit = False
        Me.RecordColumn12.OptionsColumn.ReadOnly = True
        Me.RecordColumn12.Visible = True
        Me.RecordColumn12.VisibleIndex = 2
        Me.RecordColumn12.Width = 60
        '
        'RecordColumn13
        '
        Me.RecordColumn13.ColumnEdit = Me.LookupEditor
        Me.RecordColumn13.FieldName = ResourceStringResolver.GetString(358744194)
        Me.RecordColumn13.Name = ResourceStringResolver.GetString(358744318)
        Me.RecordColumn13.OptionsColumn.AllowEdit = False
        Me.RecordColumn13.OptionsColumn.ReadOnly = True
        Me.RecordColumn13.Visible = True
        Me.RecordColumn13.VisibleIndex = 3
        Me.RecordColumn13.Width = 174
        '
        'LookupEditor
        '
        Me.LookupEditor.AutoHeight = False
        Me.LookupEditor.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookupEditor.DataSource = Me.Lookups
        Me.LookupEditor.DisplayMember = ResourceStringResolver.GetString(358744301)
        Me.LookupEditor.Name = ResourceStringResolver.GetString(358744262)
        Me.LookupEditor.ValueMember = ResourceStringResolver.GetString(358619135)
        Me.LookupEditor.View = Me.LookupView
        '
        'Lookups
        '
        Me.Lookups.ObjectType = GetType(CALTEVEX.COM.dati.cliente)
        Me.Lookups.Session = Me.Session
        '
        'LookupView
        '
        Me.LookupView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.LookupKeyColumn, Me.LookupNameColumn})
        Me.LookupView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.LookupView.Name = ResourceStringResolver.GetString(358735726)
        Me.LookupView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.LookupView.OptionsView.ShowGroupPanel = False
        '
        'LookupKeyColumn
        '
        Me.LookupKeyColumn.FieldName = ResourceStringResolver.GetString(358744301)
        Me.LookupKeyColumn.Name = ResourceStringResolver.GetString(358744117)
        Me.LookupKeyColumn.Visible = True
        Me.LookupKeyColumn.VisibleIndex = 1
        Me.LookupKeyColumn.Width = 1374
        '
        'LookupNameColumn
        '
        Me.LookupNameColumn.FieldName = ResourceStringResolver.GetString(358618925)
        Me.LookupNameColumn.Name = ResourceStringResolver.GetString(358744109)
        Me.LookupNameColumn.Visible = True
        Me.LookupNameColumn.VisibleIndex = 0
        Me.LookupNameColumn.Width = 258
        '
        'ExportColumn
        '
        Me.ExportColumn.FieldName = ResourceStringResolver.GetString(358744089)
        Me.ExportColumn.Name = ResourceStringResolver.GetString(358744186)
        Me.ExportColumn.OptionsColumn.AllowEdit = False
        Me.ExportColumn.OptionsColumn.ReadOnly = True
        Me.ExportColumn.Visible = True
        Me.ExportColumn.VisibleIndex = 7
        Me.ExportColumn.Width = 51
        '
        'RecordColumn15
        '
        Me.RecordColumn15.Caption = ResourceStringResolver.GetString(358744150)
        Me.RecordColumn15.FieldName = ResourceStringResolver.GetString(358744154)
        Me.RecordColumn15.Name = ResourceStringResolver.GetString(358748081)
        Me.RecordColumn15.OptionsColumn.AllowEdit = False
        Me.RecordColumn15.OptionsColumn.ReadOnly = True
        Me.RecordColumn15.Visible = True
        Me.RecordColumn15.VisibleIndex = 8
        Me.RecordColumn15.Width = 57
        '
        'RecordColumn16
        '
        Me.RecordColumn16.Caption = ResourceStringResolver.GetString(358748064)
        Me.RecordColumn16.DisplayFormat.FormatString = ResourceStringResolver.GetString(358634584)
        Me.RecordColumn16.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RecordColumn16.FieldName = ResourceStringResolver.GetString(358748055)
        Me.RecordColumn16.Name = ResourceStringResolver.GetString(358748057)
        Me.RecordColumn16.Width = 47
        '
        'RecordColumn17
        '
        Me.RecordColumn17.Caption = ResourceStringResolver.GetString(358748150)
        Me.RecordColumn17.DisplayFormat.FormatString = ResourceStringResolver.GetString(358634584)
        Me.RecordColumn17.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RecordColumn17.FieldName = ResourceStringResolver.GetString(358735814)
        Me.RecordColumn17.Name = ResourceStringResolver.GetString(358735814)
        Me.RecordColumn17.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom, ResourceStringResolver.GetString(358735814), ResourceStringResolver.GetString(358724838))})
        Me.RecordColumn17.UnboundExpression = ResourceStringResolver.GetString(358748131)
        Me.RecordColumn17.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.RecordColumn17.Visible = True
        Me.RecordColumn17.VisibleIndex = 5
        Me.RecordColumn17.Width = 67
        '
        'RecordColumn18
        '
        Me.RecordColumn18.Caption = ResourceStringResolver.GetString(358748127)
        Me.RecordColumn18.FieldName = ResourceStringResolver.GetString(358748099)
        Me.RecordColumn18.Name = ResourceStringResolver.GetString(358747953)
        Me.RecordColumn18.Visible = True
        Me.RecordColumn18.VisibleIndex = 1
        Me.RecordColumn18.Width = 49
        '
        'StatusColumn
        '
        Me.StatusColumn.Caption = ResourceStringResolver.GetString(358747936)
        Me.StatusColumn.ColumnEdit = Me.StatusImageEditor
        Me.StatusColumn.FieldName = ResourceStringResolver.GetString(358747924)
        Me.StatusColumn.Name = ResourceStringResolver.GetString(358747908)
        Me.StatusColumn.Visible = True
        Me.StatusColumn.VisibleIndex = 9
        '
        'StatusImageEditor
        '
        Me.StatusImageEditor.AutoHeight = False
        Me.StatusImageEditor.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StatusImageEditor.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem(ResourceStringResolver.GetString(358748023), CType(0, Short), 0), New DevExpress.XtraEditors.Controls.ImageComboBoxItem(ResourceStringResolver.GetString(358748011), CType(1, Short), 1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem(ResourceStringResolver.GetString(358747995), CType(2, Short), 2), New DevExpress.XtraEditors.Controls.ImageComboBoxItem(ResourceStringResolver.GetString(358747979), CType(3, Short), 3), New DevExpress.XtraEditors.Controls.ImageComboBoxItem(ResourceStringResolver.GetString(358747808), CType(4, Short), 1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem(ResourceStringResolver.GetString(358747793), CType(5, Short), 4), New DevExpress.XtraEditors.Controls.ImageComboBoxItem(ResourceStringResolver.GetString(358747787), CType(6, Short), 5), New DevExpress.XtraEditors.Controls.ImageComboBoxItem(ResourceStringResolver.GetString(358618115), Nothing, -1)})
        Me.StatusImageEditor.Name = ResourceStringResolver.GetString(358747877)
        Me.StatusImageEditor.SmallImages = Me.StatusImages
        '
        'StatusImages
        '
        Me.StatusImages.ImageStream = CType(resources.GetObject(ResourceStringResolver.GetString(358747859)), DevExpress.Utils.ImageCollectionStreamer)
        Me.StatusImages.InsertGalleryImage(ResourceStringResolver.GetString(358747710), ResourceStringResolver.GetString(358747688), DevExpress.Images.ImageResourceCache.Default.GetImage(ResourceStringResolver.GetString(358747688)), 0)
        Me.StatusImages.Images.SetKeyName(0, ResourceStringResolver.GetString(358747710))
        Me.StatusImages.InsertGalleryImage(ResourceStringResolver.GetString(358747765), ResourceStringResolver.GetString(358747759), DevExpress.Images.ImageResourceCache.Default.GetImage(ResourceStringResolver.GetString(358747759)), 1)
        Me.StatusImages.Images.SetKeyName(1, ResourceStringResolver.GetString(358747765))
        Me.StatusImages.InsertGalleryImage(ResourceStringResolver.GetString(358747720), ResourceStringResolver.GetString(358747564), DevExpress.Images.ImageResourceCache.Default.GetImage(ResourceStringResolver.GetString(358747564)), 2)
        Me.StatusImages.Images.SetKeyName(2, ResourceStringResolver.GetString(358747720))
        Me.StatusImages.InsertGalleryImage(ResourceStringResolver.GetString(358747635), ResourceStringResolver.GetString(358747628), DevExpress.Images.ImageResourceCache.Default.GetImage(ResourceStringResolver.GetString(358747628)), 3)
        Me.StatusImages.Images.SetKeyName(3, ResourceStringResolver.GetString(358747635))
        Me.StatusImages.Images.SetKeyName(4, ResourceStringResolver.GetString(358747447))
        Me.StatusImages.InsertGalleryImage(ResourceStringResolver.GetString(358747427), ResourceStringResolver.GetString(358747418), DevExpress.Images.ImageResourceCache.Default.GetImage(ResourceStringResolver.GetString(358747418)), 5)
        Me.StatusImages.Images.SetKeyName(5, ResourceStringResolver.GetString(358747427))
        '
        'NumberColumn
        '
        Me.NumberColumn.Caption = ResourceStringResolver.GetString(358747492)
        Me.NumberColumn.FieldName = ResourceStringResolver.GetString(358747485)
        Me.NumberColumn.Name = ResourceStringResolver.GetString(358747318)
        '
        'DateColumn
        '
        Me.DateColumn.Caption = ResourceStringResolver.GetString(358747310)
        Me.DateColumn.FieldName = ResourceStringResolver.GetString(358747289)
        Me.DateColumn.Name = ResourceStringResolver.GetString(358747380)
        '
        'AmountColumn
        '
        Me.AmountColumn.Caption = ResourceStringResolver.GetString(358747374)
        Me.AmountColumn.FieldName = ResourceStringResolver.GetString(358747334)
        Me.AmountColumn.Name = ResourceStringResolver.GetString(358747338)
        '
        'Layout
        '
        Me.Layout.Controls.Add(Me.SearchButton)
        Me.Layout.Controls.Add(Me.RightToggle)
        Me.Layout.Controls.Add(Me.LeftToggle)
        Me.Layout.Controls.Add(Me.ChartButton3)
        Me.Layout.Controls.Add(Me.StationLookup)
        Me.Layout.Controls.Add(Me.Pivot2Button)
        Me.Layout.Controls.Add(Me.PivotGrid2)
        Me.Layout.Controls.Add(Me.SummaryButton2)
        Me.Layout.Controls.Add(Me.ChartButton2)
        Me.Layout.Controls.Add(Me.ChartButton1)
        Me.Layout.Controls.Add(Me.MenuDropDown)
        Me.Layout.Controls.Add(Me.RangeButton)
        Me.Layout.Controls.Add(Me.PivotStationLookup)
        Me.Layout.Controls.Add(Me.PivotButton)
        Me.Layout.Controls.Add(Me.SummaryButton1)
        Me.Layout.Controls.Add(Me.SummaryCheckButton)
        Me.Layout.Controls.Add(Me.OptionsDropDown)
        Me.Layout.Controls.Add(Me.PivotGrid)
        Me.Layout.Controls.Add(Me.SummaryGrid)
        Me.Layout.Controls.Add(Me.PrintButton)
        Me.Layout.Controls.Add(Me.ExportButton)
        Me.Layout.Controls.Add(Me.CategoryLookup)
        Me.Layout.Controls.Add(Me.ClearButton)
        Me.Layout.Controls.Add(Me.RecordGrid)
        Me.Layout.Controls.Add(Me.SearchButton2)
        Me.Layout.Controls.Add(Me.ConfirmButton)
        Me.Layout.Controls.Add(Me.StartDateEdit)
        Me.Layout.Controls.Add(Me.EndDateEdit)
        Me.Layout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Layout.Location = New System.Drawing.Point(0, 0)
        Me.Layout.Name = ResourceStringResolver.GetString(358643298)
        Me.Layout.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(-824, 381, 250, 350)
        Me.Layout.OptionsFocus.AllowFocusControlOnLabelClick = True
        Me.Layout.Root = Me.MainGroup
        Me.Layout.Size = New System.Drawing.Size(943, 447)
        Me.Layout.TabIndex = 0
        Me.Layout.Text = ResourceStringResolver.GetString(358643298)
        '
        'SearchButton
        '
        Me.SearchButton.Image = ImageResources.zzw
        Me.SearchButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.SearchButton.Location = New System.Drawing.Point(119, 133)
        Me.SearchButton.Name = ResourceStringResolver.GetString(358747197)
        Me.SearchButton.Size = New System.Drawing.Size(71, 38)
        Me.SearchButton.StyleController = Me.Layout
        ToolTipTitleItem1.Text = ResourceStringResolver.GetString(358747158)
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = ResourceStringResolver.GetString(358747147)
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.SearchButton.SuperTip = SuperToolTip1
        Me.SearchButton.TabIndex = 15
        Me.SearchButton.Text = ResourceStringResolver.GetString(358747047)
        '
        'RightToggle
        '
        Me.RightToggle.Location = New System.Drawing.Point(474, 71)
        Me.RightToggle.MenuManager = Me.ToolbarManager
        Me.RightToggle.Name = ResourceStringResolver.GetString(358747030)
        Me.RightToggle.Properties.OffText = ResourceStringResolver.GetString(358747015)
        Me.RightToggle.Properties.OnText = ResourceStringResolver.GetString(358747130)
        Me.RightToggle.Size = New System.Drawing.Size(457, 24)
        Me.RightToggle.StyleController = Me.Layout
        Me.RightToggle.TabIndex = 12
        '
        'ToolbarManager
        '
        Me.ToolbarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainBar})
        Me.ToolbarManager.DockControls.Add(Me.TopDock)
        Me.ToolbarManager.DockControls.Add(Me.BottomDock)
        Me.ToolbarManager.DockControls.Add(Me.LeftDock)
        Me.ToolbarManager.DockControls.Add(Me.RightDock)
        Me.ToolbarManager.Form = Me
        Me.ToolbarManager.MaxItemId = 0
        Me.ToolbarManager.StatusBar = Me.MainBar
        '
        'MainBar
        '
        Me.MainBar.BarName = ResourceStringResolver.GetString(358725846)
        Me.MainBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.MainBar.DockCol = 0
        Me.MainBar.DockRow = 0
        Me.MainBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.MainBar.OptionsBar.AllowQuickCustomization = False
        Me.MainBar.OptionsBar.DrawDragBorder = False
        Me.MainBar.OptionsBar.UseWholeRow = True
        Me.MainBar.Text = ResourceStringResolver.GetString(358725846)
        '
        'TopDock
        '
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Size = New System.Drawing.Size(943, 0)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 447)
        Me.BottomDock.Size = New System.Drawing.Size(943, 23)
        '
        'LeftDock
        '
        Me.LeftDock.CausesValidation = False
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Location = New System.Drawing.Point(0, 0)
        Me.LeftDock.Size = New System.Drawing.Size(0, 447)
        '
        'RightDock
        '
        Me.RightDock.CausesValidation = False
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Location = New System.Drawing.Point(943, 0)
        Me.RightDock.Size = New System.Drawing.Size(0, 447)
        '
        'LeftToggle
        '
        Me.LeftToggle.Location = New System.Drawing.Point(12, 71)
        Me.LeftToggle.MenuManager = Me.ToolbarManager
        Me.LeftToggle.Name = ResourceStringResolver.GetString(358747095)
        Me.LeftToggle.Properties.OffText = ResourceStringResolver.GetString(358747074)
        Me.LeftToggle.Properties.OnText = ResourceStringResolver.GetString(358746919)
        Me.LeftToggle.Size = New System.Drawing.Size(458, 24)
        Me.LeftToggle.StyleController = Me.Layout
        Me.LeftToggle.TabIndex = 11
        '
        'ChartButton3
        '
        Me.ChartButton3.Image = ImageResources.zyt
        Me.ChartButton3.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.ChartButton3.Location = New System.Drawing.Point(786, 133)
        Me.ChartButton3.Name = ResourceStringResolver.GetString(358746910)
        Me.ChartButton3.Size = New System.Drawing.Size(63, 38)
        Me.ChartButton3.StyleController = Me.Layout
        Me.ChartButton3.TabIndex = 25
        Me.ChartButton3.Text = ResourceStringResolver.GetString(358728440)
        '
        'StationLookup
        '
        Me.StationLookup.Location = New System.Drawing.Point(509, 149)
        Me.StationLookup.MenuManager = Me.ToolbarManager
        Me.StationLookup.Name = ResourceStringResolver.GetString(358746993)
        Me.StationLookup.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.StationLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StationLookup.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358618943), ResourceStringResolver.GetString(358746986), 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.StationLookup.Properties.DataSource = Me.Stations
        Me.StationLookup.Properties.DisplayMember = ResourceStringResolver.GetString(358618943)
        Me.StationLookup.Properties.NullText = ResourceStringResolver.GetString(358746971)
        Me.StationLookup.Properties.ValueMember = ResourceStringResolver.GetString(358619135)
        Me.StationLookup.Size = New System.Drawing.Size(410, 20)
        Me.StationLookup.StyleController = Me.Layout
        Me.StationLookup.TabIndex = 13
        '
        'Stations
        '
        Me.Stations.LoadingEnabled = False
        Me.Stations.ObjectType = GetType(CALTEVEX.COM.dati.postazioni)
        Me.Stations.Session = Me.Session
        '
        'Pivot2Button
        '
        Me.Pivot2Button.Image = ImageResources.aaeg
        Me.Pivot2Button.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.Pivot2Button.Location = New System.Drawing.Point(24, 133)
        Me.Pivot2Button.Name = ResourceStringResolver.GetString(358746815)
        Me.Pivot2Button.Size = New System.Drawing.Size(67, 38)
        Me.Pivot2Button.StyleController = Me.Layout
        Me.Pivot2Button.TabIndex = 12
        Me.Pivot2Button.Text = ResourceStringResolver.GetString(358746792)
        '
        'PivotGrid2
        '
        Me.PivotGrid2.Fields.AddRange(New DevExpress.XtraPivotGrid.PivotGridField() {Me.RowField2, Me.ColumnField2, Me.DataField2})
        Me.PivotGrid2.Location = New System.Drawing.Point(24, 175)
        Me.PivotGrid2.Name = ResourceStringResolver.GetString(358746759)
        Me.PivotGrid2.OptionsView.ShowColumnHeaders = False
        Me.PivotGrid2.OptionsView.ShowDataHeaders = False
        Me.PivotGrid2.OptionsView.ShowFilterHeaders = False
        Me.PivotGrid2.Size = New System.Drawing.Size(895, 248)
        Me.PivotGrid2.TabIndex = 14
        '
        'RowField2
        '
        Me.RowField2.Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        Me.RowField2.AreaIndex = 0
        Me.RowField2.Caption = ResourceStringResolver.GetString(358683438)
        Me.RowField2.CellFormat.FormatString = ResourceStringResolver.GetString(358639838)
        Me.RowField2.CellFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.RowField2.FieldName = ResourceStringResolver.GetString(358659900)
        Me.RowField2.Name = ResourceStringResolver.GetString(358746879)
        Me.RowField2.ValueFormat.FormatString = ResourceStringResolver.GetString(358744573)
        Me.RowField2.ValueFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        '
        'ColumnField2
        '
        Me.ColumnField2.Area = DevExpress.XtraPivotGrid.PivotArea.ColumnArea
        Me.ColumnField2.AreaIndex = 0
        Me.ColumnField2.FieldName = ResourceStringResolver.GetString(358746857)
        Me.ColumnField2.Name = ResourceStringResolver.GetString(358746821)
        '
        'DataField2
        '
        Me.DataField2.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.DataField2.AreaIndex = 0
        Me.DataField2.Caption = ResourceStringResolver.GetString(358746687)
        Me.DataField2.CellFormat.FormatString = ResourceStringResolver.GetString(358634584)
        Me.DataField2.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.DataField2.FieldName = ResourceStringResolver.GetString(358746657)
        Me.DataField2.Name = ResourceStringResolver.GetString(358746643)
        Me.DataField2.ValueFormat.FormatString = ResourceStringResolver.GetString(358634584)
        Me.DataField2.ValueFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        '
        'SummaryButton2
        '
        Me.SummaryButton2.Image = ImageResources.zyt
        Me.SummaryButton2.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.SummaryButton2.Location = New System.Drawing.Point(803, 133)
        Me.SummaryButton2.Name = ResourceStringResolver.GetString(358746628)
        Me.SummaryButton2.Size = New System.Drawing.Size(58, 38)
        Me.SummaryButton2.StyleController = Me.Layout
        Me.SummaryButton2.TabIndex = 16
        Me.SummaryButton2.Text = ResourceStringResolver.GetString(358728440)
        '
        'ChartButton2
        '
        Me.ChartButton2.Image = ImageResources.aaeg
        Me.ChartButton2.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.ChartButton2.Location = New System.Drawing.Point(853, 133)
        Me.ChartButton2.Name = ResourceStringResolver.GetString(358746746)
        Me.ChartButton2.Size = New System.Drawing.Size(66, 38)
        Me.ChartButton2.StyleController = Me.Layout
        Me.ChartButton2.TabIndex = 18
        Me.ChartButton2.Text = ResourceStringResolver.GetString(358728440)
        '
        'ChartButton1
        '
        Me.ChartButton1.Image = ImageResources.aafn
        Me.ChartButton1.Location = New System.Drawing.Point(24, 133)
        Me.ChartButton1.Name = ResourceStringResolver.GetString(358746709)
        Me.ChartButton1.Size = New System.Drawing.Size(162, 38)
        Me.ChartButton1.StyleController = Me.Layout
        Me.ChartButton1.TabIndex = 17
        Me.ChartButton1.Text = ResourceStringResolver.GetString(358746699)
        '
        'MenuDropDown
        '
        Me.MenuDropDown.DropDownControl = Me.PopupContainer
        Me.MenuDropDown.Image = ImageResources.aaeg
        Me.MenuDropDown.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.MenuDropDown.Location = New System.Drawing.Point(710, 12)
        Me.MenuDropDown.MenuManager = Me.ToolbarManager
        Me.MenuDropDown.Name = ResourceStringResolver.GetString(358746533)
        Me.MenuDropDown.Size = New System.Drawing.Size(90, 55)
        Me.MenuDropDown.StyleController = Me.Layout
        Me.MenuDropDown.TabIndex = 7
        Me.MenuDropDown.Text = ResourceStringResolver.GetString(358746517)
        '
        'PopupContainer
        '
        Me.PopupContainer.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PopupContainer.Controls.Add(Me.PopupLayout)
        Me.PopupContainer.Location = New System.Drawing.Point(327, 207)
        Me.PopupContainer.Manager = Me.ToolbarManager
        Me.PopupContainer.Name = ResourceStringResolver.GetString(358746502)
        Me.PopupContainer.Size = New System.Drawing.Size(258, 234)
        Me.PopupContainer.TabIndex = 20
        Me.PopupContainer.Visible = False
        '
        'PopupLayout
        '
        Me.PopupLayout.Controls.Add(Me.PrintButton2)
        Me.PopupLayout.Controls.Add(Me.MenuButton3)
        Me.PopupLayout.Controls.Add(Me.MenuButton2)
        Me.PopupLayout.Controls.Add(Me.MenuButton1)
        Me.PopupLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PopupLayout.Location = New System.Drawing.Point(0, 0)
        Me.PopupLayout.Name = ResourceStringResolver.GetString(358644406)
        Me.PopupLayout.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(484, 532, 250, 350)
        Me.PopupLayout.Root = Me.PopupGroup
        Me.PopupLayout.Size = New System.Drawing.Size(258, 234)
        Me.PopupLayout.TabIndex = 1
        Me.PopupLayout.Text = ResourceStringResolver.GetString(358644406)
        '
        'PrintButton2
        '
        Me.PrintButton2.Image = ImageResources.aagy
        Me.PrintButton2.Location = New System.Drawing.Point(3, 173)
        Me.PrintButton2.Name = ResourceStringResolver.GetString(358746619)
        Me.PrintButton2.Size = New System.Drawing.Size(252, 58)
        Me.PrintButton2.StyleController = Me.PopupLayout
        Me.PrintButton2.TabIndex = 6
        Me.PrintButton2.Text = ResourceStringResolver.GetString(358746603)
        '
        'MenuButton3
        '
        Me.MenuButton3.Image = ImageResources.aabc
        Me.MenuButton3.Location = New System.Drawing.Point(3, 115)
        Me.MenuButton3.Name = ResourceStringResolver.GetString(358746418)
        Me.MenuButton3.Size = New System.Drawing.Size(252, 54)
        Me.MenuButton3.StyleController = Me.PopupLayout
        Me.MenuButton3.TabIndex = 5
        Me.MenuButton3.Text = ResourceStringResolver.GetString(358746384)
        '
        'MenuButton2
        '
        Me.MenuButton2.Image = CType(resources.GetObject(ResourceStringResolver.GetString(358746494)), System.Drawing.Image)
        Me.MenuButton2.Location = New System.Drawing.Point(3, 56)
        Me.MenuButton2.Name = ResourceStringResolver.GetString(358746450)
        Me.MenuButton2.Size = New System.Drawing.Size(252, 55)
        Me.MenuButton2.StyleController = Me.PopupLayout
        Me.MenuButton2.TabIndex = 4
        Me.MenuButton2.Text = ResourceStringResolver.GetString(358746444)
        '
        'MenuButton1
        '
        Me.MenuButton1.Image = ImageResources.aaft
        Me.MenuButton1.Location = New System.Drawing.Point(3, 3)
        Me.MenuButton1.Name = ResourceStringResolver.GetString(358746262)
        Me.MenuButton1.Size = New System.Drawing.Size(252, 49)
        Me.MenuButton1.StyleController = Me.PopupLayout
        Me.MenuButton1.TabIndex = 0
        Me.MenuButton1.Text = ResourceStringResolver.GetString(358746241)
        '
        'PopupGroup
        '
        Me.PopupGroup.CustomizationFormText = ResourceStringResolver.GetString(358746363)
        Me.PopupGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.PopupGroup.GroupBordersVisible = False
        Me.PopupGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.MenuButton1Item, Me.MenuButton2Item, Me.MenuButton3Item, Me.PrintButtonItem})
        Me.PopupGroup.Location = New System.Drawing.Point(0, 0)
        Me.PopupGroup.Name = ResourceStringResolver.GetString(358746363)
        Me.PopupGroup.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.PopupGroup.Size = New System.Drawing.Size(258, 234)
        Me.PopupGroup.Text = ResourceStringResolver.GetString(358746363)
        Me.PopupGroup.TextVisible = False
        '
        'MenuButton1Item
        '
        Me.MenuButton1Item.Control = Me.MenuButton1
        Me.MenuButton1Item.CustomizationFormText = ResourceStringResolver.GetString(358644934)
        Me.MenuButton1Item.Location = New System.Drawing.Point(0, 0)
        Me.MenuButton1Item.MinSize = New System.Drawing.Size(120, 42)
        Me.MenuButton1Item.Name = ResourceStringResolver.GetString(358644934)
        Me.MenuButton1Item.Size = New System.Drawing.Size(256, 53)
        Me.MenuButton1Item.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.MenuButton1Item.Text = ResourceStringResolver.GetString(358644934)
        Me.MenuButton1Item.TextSize = New System.Drawing.Size(0, 0)
        Me.MenuButton1Item.TextToControlDistance = 0
        Me.MenuButton1Item.TextVisible = False
        '
        'MenuButton2Item
        '
        Me.MenuButton2Item.Control = Me.MenuButton2
        Me.MenuButton2Item.CustomizationFormText = ResourceStringResolver.GetString(358644630)
        Me.MenuButton2Item.Location = New System.Drawing.Point(0, 53)
        Me.MenuButton2Item.MinSize = New System.Drawing.Size(179, 42)
        Me.MenuButton2Item.Name = ResourceStringResolver.GetString(358644630)
        Me.MenuButton2Item.Size = New System.Drawing.Size(256, 59)
        Me.MenuButton2Item.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.MenuButton2Item.Text = ResourceStringResolver.GetString(358644630)
        Me.MenuButton2Item.TextSize = New System.Drawing.Size(0, 0)
        Me.MenuButton2Item.TextToControlDistance = 0
        Me.MenuButton2Item.TextVisible = False
        '
        'MenuButton3Item
        '
        Me.MenuButton3Item.Control = Me.MenuButton3
        Me.MenuButton3Item.CustomizationFormText = ResourceStringResolver.GetString(358644620)
        Me.MenuButton3Item.Location = New System.Drawing.Point(0, 112)
        Me.MenuButton3Item.MinSize = New System.Drawing.Size(180, 42)
        Me.MenuButton3Item.Name = ResourceStringResolver.GetString(358644620)
        Me.MenuButton3Item.Size = New System.Drawing.Size(256, 58)
        Me.MenuButton3Item.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.MenuButton3Item.Text = ResourceStringResolver.GetString(358644620)
        Me.MenuButton3Item.TextSize = New System.Drawing.Size(0, 0)
        Me.MenuButton3Item.TextToControlDistance = 0
        Me.MenuButton3Item.TextVisible = False
        '
        'PrintButtonItem
        '
        Me.PrintButtonItem.Control = Me.PrintButton2
        Me.PrintButtonItem.CustomizationFormText = ResourceStringResolver.GetString(358639145)
        Me.PrintButtonItem.Location = New System.Drawing.Point(0, 170)
        Me.PrintButtonItem.MinSize = New System.Drawing.Size(202, 42)
        Me.PrintButtonItem.Name = ResourceStringResolver.GetString(358639145)
        Me.PrintButtonItem.Size = New System.Drawing.Size(256, 62)
        Me.PrintButtonItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.PrintButtonItem.Text = ResourceStringResolver.GetString(358639145)
        Me.PrintButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.PrintButtonItem.TextToControlDistance = 0
        Me.PrintButtonItem.TextVisible = False
        '
        'RangeButton
        '
        Me.RangeButton.Appearance.Options.UseTextOptions = True
        Me.RangeButton.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.RangeButton.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.RangeButton.Image = ImageResources.zxj
        Me.RangeButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.RangeButton.Location = New System.Drawing.Point(342, 12)
        Me.RangeButton.Name = ResourceStringResolver.GetString(358746321)
        Me.RangeButton.Size = New System.Drawing.Size(49, 26)
        Me.RangeButton.StyleController = Me.Layout
        Me.RangeButton.TabIndex = 2
        Me.RangeButton.Text = ResourceStringResolver.GetString(358746166)
        '
        'PivotStationLookup
        '
        Me.PivotStationLookup.Location = New System.Drawing.Point(510, 149)
        Me.PivotStationLookup.MenuManager = Me.ToolbarManager
        Me.PivotStationLookup.Name = ResourceStringResolver.GetString(358746172)
        Me.PivotStationLookup.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.PivotStationLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PivotStationLookup.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358618943), ResourceStringResolver.GetString(358746986), 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.PivotStationLookup.Properties.DataSource = Me.Stations
        Me.PivotStationLookup.Properties.DisplayMember = ResourceStringResolver.GetString(358618943)
        Me.PivotStationLookup.Properties.NullText = ResourceStringResolver.GetString(358746971)
        Me.PivotStationLookup.Properties.ValueMember = ResourceStringResolver.GetString(358619135)
        Me.PivotStationLookup.Size = New System.Drawing.Size(409, 20)
        Me.PivotStationLookup.StyleController = Me.Layout
        Me.PivotStationLookup.TabIndex = 12
        '
        'PivotButton
        '
        Me.PivotButton.Image = ImageResources.aaeg
        Me.PivotButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.PivotButton.Location = New System.Drawing.Point(24, 133)
        Me.PivotButton.Name = ResourceStringResolver.GetString(358746152)
        Me.PivotButton.Size = New System.Drawing.Size(70, 38)
        Me.PivotButton.StyleController = Me.Layout
        Me.PivotButton.TabIndex = 11
        Me.PivotButton.Text = ResourceStringResolver.GetString(358746792)
        '
        'SummaryButton1
        '
        Me.SummaryButton1.Image = ImageResources.aaeg
        Me.SummaryButton1.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.SummaryButton1.Location = New System.Drawing.Point(24, 133)
        Me.SummaryButton1.Name = ResourceStringResolver.GetString(358746116)
        Me.SummaryButton1.Size = New System.Drawing.Size(70, 38)
        Me.SummaryButton1.StyleController = Me.Layout
        Me.SummaryButton1.TabIndex = 14
        Me.SummaryButton1.Text = ResourceStringResolver.GetString(358746236)
        '
        'SummaryCheckButton
        '
        Me.SummaryCheckButton.Checked = True
        Me.SummaryCheckButton.Image = ImageResources.aact
        Me.SummaryCheckButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.SummaryCheckButton.Location = New System.Drawing.Point(865, 133)
        Me.SummaryCheckButton.Name = ResourceStringResolver.GetString(358746193)
        Me.SummaryCheckButton.Size = New System.Drawing.Size(54, 38)
        Me.SummaryCheckButton.StyleController = Me.Layout
        ToolTipTitleItem2.Text = ResourceStringResolver.GetString(358746179)
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = ResourceStringResolver.GetString(358758330)
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.SummaryCheckButton.SuperTip = SuperToolTip2
        Me.SummaryCheckButton.TabIndex = 17
        '
        'OptionsDropDown
        '
        Me.OptionsDropDown.DropDownArrowStyle = DevExpress.XtraEditors.DropDownArrowStyle.Show
        Me.OptionsDropDown.Image = ImageResources.aadv
        Me.OptionsDropDown.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.OptionsDropDown.Location = New System.Drawing.Point(804, 12)
        Me.OptionsDropDown.MenuManager = Me.ToolbarManager
        Me.OptionsDropDown.Name = ResourceStringResolver.GetString(358758369)
        Me.OptionsDropDown.Size = New System.Drawing.Size(67, 55)
        Me.OptionsDropDown.StyleController = Me.Layout
        Me.OptionsDropDown.TabIndex = 8
        Me.OptionsDropDown.Text = ResourceStringResolver.GetString(358758363)
        '
        'PivotGrid
        '
        Me.PivotGrid.DataSource = Me.Records
        Me.PivotGrid.Fields.AddRange(New DevExpress.XtraPivotGrid.PivotGridField() {Me.RowField, Me.ColumnField, Me.DataField})
        Me.PivotGrid.Location = New System.Drawing.Point(24, 175)
        Me.PivotGrid.Name = ResourceStringResolver.GetString(358758346)
        Me.PivotGrid.OptionsView.ShowColumnHeaders = False
        Me.PivotGrid.OptionsView.ShowDataHeaders = False
        Me.PivotGrid.OptionsView.ShowFilterHeaders = False
        Me.PivotGrid.Size = New System.Drawing.Size(895, 248)
        Me.PivotGrid.TabIndex = 13
        '
        'RowField
        '
        Me.RowField.Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        Me.RowField.AreaIndex = 0
        Me.RowField.Caption = ResourceStringResolver.GetString(358758178)
        Me.RowField.CellFormat.FormatString = ResourceStringResolver.GetString(358744573)
        Me.RowField.CellFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.RowField.FieldName = ResourceStringResolver.GetString(358659900)
        Me.RowField.GrandTotalText = ResourceStringResolver.GetString(358758162)
        Me.RowField.Name = ResourceStringResolver.GetString(358758158)
        Me.RowField.ValueFormat.FormatString = ResourceStringResolver.GetString(358744573)
        Me.RowField.ValueFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        '
        'ColumnField
        '
        Me.ColumnField.Area = DevExpress.XtraPivotGrid.PivotArea.ColumnArea
        Me.ColumnField.AreaIndex = 0
        Me.ColumnField.FieldName = ResourceStringResolver.GetString(358744418)
        Me.ColumnField.Name = ResourceStringResolver.GetString(358758270)
        '
        'DataField
        '
        Me.DataField.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.DataField.AreaIndex = 0
        Me.DataField.CellFormat.FormatString = ResourceStringResolver.GetString(358634584)
        Me.DataField.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.DataField.GrandTotalText = ResourceStringResolver.GetString(358758227)
        Me.DataField.Name = ResourceStringResolver.GetString(358758209)
        Me.DataField.UnboundExpression = ResourceStringResolver.GetString(358758069)
        Me.DataField.UnboundFieldName = ResourceStringResolver.GetString(358758209)
        Me.DataField.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.DataField.ValueFormat.FormatString = ResourceStringResolver.GetString(358634584)
        Me.DataField.ValueFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        '
        'SummaryGrid
        '
        Me.SummaryGrid.Cursor = System.Windows.Forms.Cursors.Default
        Me.SummaryGrid.Location = New System.Drawing.Point(24, 175)
        Me.SummaryGrid.MainView = Me.SummaryView
        Me.SummaryGrid.MenuManager = Me.ToolbarManager
        Me.SummaryGrid.Name = ResourceStringResolver.GetString(358758035)
        Me.SummaryGrid.Size = New System.Drawing.Size(895, 248)
        Me.SummaryGrid.TabIndex = 10
        Me.SummaryGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.SummaryView})
        '
        'SummaryView
        '
        Me.SummaryView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.PivotColumn1, Me.PivotColumn2, Me.PivotColumn3, Me.PivotColumn4, Me.PivotColumn5})
        Me.SummaryView.GridControl = Me.SummaryGrid
        Me.SummaryView.Name = ResourceStringResolver.GetString(358758017)
        Me.SummaryView.OptionsView.ShowGroupPanel = False
        '
        'PivotColumn1
        '
        Me.PivotColumn1.Caption = ResourceStringResolver.GetString(358735668)
        Me.PivotColumn1.FieldName = ResourceStringResolver.GetString(358619109)
        Me.PivotColumn1.Name = ResourceStringResolver.GetString(358758129)
        Me.PivotColumn1.Visible = True
        Me.PivotColumn1.VisibleIndex = 0
        Me.PivotColumn1.Width = 86
        '
        'PivotColumn2
        '
        Me.PivotColumn2.Caption = ResourceStringResolver.GetString(358618943)
        Me.PivotColumn2.FieldName = ResourceStringResolver.GetString(358618943)
        Me.PivotColumn2.Name = ResourceStringResolver.GetString(358758122)
        Me.PivotColumn2.Visible = True
        Me.PivotColumn2.VisibleIndex = 2
        Me.PivotColumn2.Width = 467
        '
        'PivotColumn3
        '
        Me.PivotColumn3.Caption = ResourceStringResolver.GetString(358758084)
        Me.PivotColumn3.DisplayFormat.FormatString = ResourceStringResolver.GetString(358681569)
        Me.PivotColumn3.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.PivotColumn3.FieldName = ResourceStringResolver.GetString(358757943)
        Me.PivotColumn3.Name = ResourceStringResolver.GetString(358757944)
        Me.PivotColumn3.Visible = True
        Me.PivotColumn3.VisibleIndex = 3
        Me.PivotColumn3.Width = 34
        '
        'PivotColumn4
        '
        Me.PivotColumn4.Caption = ResourceStringResolver.GetString(358757930)
        Me.PivotColumn4.DisplayFormat.FormatString = ResourceStringResolver.GetString(358634584)
        Me.PivotColumn4.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.PivotColumn4.FieldName = ResourceStringResolver.GetString(358730698)
        Me.PivotColumn4.Name = ResourceStringResolver.GetString(358757915)
        Me.PivotColumn4.Visible = True
        Me.PivotColumn4.VisibleIndex = 4
        Me.PivotColumn4.Width = 105
        '
        'PivotColumn5
        '
        Me.PivotColumn5.Caption = ResourceStringResolver.GetString(358757901)
        Me.PivotColumn5.FieldName = ResourceStringResolver.GetString(358632968)
        Me.PivotColumn5.Name = ResourceStringResolver.GetString(358758013)
        Me.PivotColumn5.Visible = True
        Me.PivotColumn5.VisibleIndex = 1
        Me.PivotColumn5.Width = 66
        '
        'PrintButton
        '
        Me.PrintButton.Image = ImageResources.aach
        Me.PrintButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.PrintButton.Location = New System.Drawing.Point(459, 12)
        Me.PrintButton.Name = ResourceStringResolver.GetString(358757997)
        Me.PrintButton.Size = New System.Drawing.Size(71, 55)
        Me.PrintButton.StyleController = Me.Layout
        Me.PrintButton.TabIndex = 4
        Me.PrintButton.Text = ResourceStringResolver.GetString(358757978)
        '
        'ExportButton
        '
        Me.ExportButton.Image = ImageResources.aahm
        Me.ExportButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.ExportButton.Location = New System.Drawing.Point(534, 12)
        Me.ExportButton.Name = ResourceStringResolver.GetString(358731092)
        Me.ExportButton.Size = New System.Drawing.Size(89, 55)
        Me.ExportButton.StyleController = Me.Layout
        Me.ExportButton.TabIndex = 5
        Me.ExportButton.Text = ResourceStringResolver.GetString(358671877)
        '
        'CategoryLookup
        '
        Me.CategoryLookup.Location = New System.Drawing.Point(67, 42)
        Me.CategoryLookup.Name = ResourceStringResolver.GetString(358757962)
        Me.CategoryLookup.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.CategoryLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Right)})
        Me.CategoryLookup.Properties.DataSource = Me.Lookups
        Me.CategoryLookup.Properties.DisplayMember = ResourceStringResolver.GetString(358744301)
        Me.CategoryLookup.Properties.NullText = ResourceStringResolver.GetString(358757819)
        Me.CategoryLookup.Properties.ValueMember = ResourceStringResolver.GetString(358619135)
        Me.CategoryLookup.Properties.View = Me.CategoryView
        Me.CategoryLookup.Size = New System.Drawing.Size(324, 20)
        Me.CategoryLookup.StyleController = Me.Layout
        Me.CategoryLookup.TabIndex = 10
        '
        'CategoryView
        '
        Me.CategoryView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.CategoryColumn1, Me.CategoryColumn2, Me.CategoryColumn3})
        Me.CategoryView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.CategoryView.Name = ResourceStringResolver.GetString(358757779)
        Me.CategoryView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.CategoryView.OptionsView.ShowGroupPanel = False
        '
        'CategoryColumn1
        '
        Me.CategoryColumn1.FieldName = ResourceStringResolver.GetString(358618925)
        Me.CategoryColumn1.Name = ResourceStringResolver.GetString(358757769)
        Me.CategoryColumn1.Visible = True
        Me.CategoryColumn1.VisibleIndex = 0
        '
        'CategoryColumn2
        '
        Me.CategoryColumn2.FieldName = ResourceStringResolver.GetString(358744301)
        Me.CategoryColumn2.Name = ResourceStringResolver.GetString(358757861)
        Me.CategoryColumn2.Visible = True
        Me.CategoryColumn2.VisibleIndex = 1
        '
        'CategoryColumn3
        '
        Me.CategoryColumn3.FieldName = ResourceStringResolver.GetString(358757850)
        Me.CategoryColumn3.Name = ResourceStringResolver.GetString(358757825)
        Me.CategoryColumn3.Visible = True
        Me.CategoryColumn3.VisibleIndex = 2
        '
        'ClearButton
        '
        Me.ClearButton.Image = ImageResources.aabl
        Me.ClearButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.ClearButton.Location = New System.Drawing.Point(627, 12)
        Me.ClearButton.Name = ResourceStringResolver.GetString(358757683)
        Me.ClearButton.Size = New System.Drawing.Size(79, 55)
        Me.ClearButton.StyleController = Me.Layout
        Me.ClearButton.TabIndex = 6
        Me.ClearButton.Text = ResourceStringResolver.GetString(358757667)
        '
        'SearchButton2
        '
        Me.SearchButton2.Image = ImageResources.zzd
        Me.SearchButton2.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.SearchButton2.Location = New System.Drawing.Point(875, 12)
        Me.SearchButton2.Name = ResourceStringResolver.GetString(358757652)
        Me.SearchButton2.Size = New System.Drawing.Size(56, 55)
        Me.SearchButton2.StyleController = Me.Layout
        Me.SearchButton2.TabIndex = 9
        Me.SearchButton2.Text = ResourceStringResolver.GetString(358757637)
        Me.SearchButton2.ToolTip = ResourceStringResolver.GetString(358757637)
        '
        'ConfirmButton
        '
        Me.ConfirmButton.Image = ImageResources.zyk
        Me.ConfirmButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.ConfirmButton.Location = New System.Drawing.Point(395, 12)
        Me.ConfirmButton.Name = ResourceStringResolver.GetString(358757751)
        Me.ConfirmButton.Size = New System.Drawing.Size(60, 55)
        Me.ConfirmButton.StyleController = Me.Layout
        Me.ConfirmButton.TabIndex = 3
        Me.ConfirmButton.Text = ResourceStringResolver.GetString(358747047)
        Me.ConfirmButton.ToolTip = ResourceStringResolver.GetString(358757732)
        '
        'StartDateEdit
        '
        Me.StartDateEdit.EditValue = Nothing
        Me.StartDateEdit.Location = New System.Drawing.Point(232, 12)
        Me.StartDateEdit.Name = ResourceStringResolver.GetString(358757718)
        Me.StartDateEdit.Properties.Appearance.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358615222), 12.0!)
        Me.StartDateEdit.Properties.Appearance.Options.UseFont = True
        Me.StartDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StartDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StartDateEdit.Size = New System.Drawing.Size(106, 26)
        Me.StartDateEdit.StyleController = Me.Layout
        Me.StartDateEdit.TabIndex = 1
        '
        'EndDateEdit
        '
        Me.EndDateEdit.EditValue = Nothing
        Me.EndDateEdit.Location = New System.Drawing.Point(54, 12)
        Me.EndDateEdit.Name = ResourceStringResolver.GetString(358757721)
        Me.EndDateEdit.Properties.Appearance.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358615222), 12.0!)
        Me.EndDateEdit.Properties.Appearance.Options.UseFont = True
        Me.EndDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EndDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EndDateEdit.Size = New System.Drawing.Size(132, 26)
        Me.EndDateEdit.StyleController = Me.Layout
        Me.EndDateEdit.TabIndex = 0
        '
        'MainGroup
        '
        Me.MainGroup.CustomizationFormText = ResourceStringResolver.GetString(358631559)
        Me.MainGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.MainGroup.GroupBordersVisible = False
        Me.MainGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.SearchItem, Me.ClearItem, Me.CategoryItem, Me.ExportItem, Me.PrintItem, Me.PageTabs, Me.FilterItem, Me.OptionsDropDownItem, Me.DateGroup, Me.MenuDropDownItem, Me.LeftToggleItem, Me.RightToggleItem})
        Me.MainGroup.Location = New System.Drawing.Point(0, 0)
        Me.MainGroup.Name = ResourceStringResolver.GetString(358631559)
        Me.MainGroup.Size = New System.Drawing.Size(943, 447)
        Me.MainGroup.Text = ResourceStringResolver.GetString(358631559)
        Me.MainGroup.TextVisible = False
        '
        'SearchItem
        '
        Me.SearchItem.Control = Me.SearchButton2
        Me.SearchItem.CustomizationFormText = ResourceStringResolver.GetString(358757705)
        Me.SearchItem.Location = New System.Drawing.Point(863, 0)
        Me.SearchItem.MinSize = New System.Drawing.Size(46, 42)
        Me.SearchItem.Name = ResourceStringResolver.GetString(358757705)
        Me.SearchItem.Size = New System.Drawing.Size(60, 59)
        Me.SearchItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.SearchItem.Text = ResourceStringResolver.GetString(358757705)
        Me.SearchItem.TextSize = New System.Drawing.Size(0, 0)
        Me.SearchItem.TextToControlDistance = 0
        Me.SearchItem.TextVisible = False
        '
        'ClearItem
        '
        Me.ClearItem.Control = Me.ClearButton
        Me.ClearItem.CustomizationFormText = ResourceStringResolver.GetString(358757542)
        Me.ClearItem.Location = New System.Drawing.Point(615, 0)
        Me.ClearItem.Name = ResourceStringResolver.GetString(358757542)
        Me.ClearItem.Size = New System.Drawing.Size(83, 59)
        Me.ClearItem.Text = ResourceStringResolver.GetString(358757542)
        Me.ClearItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ClearItem.TextToControlDistance = 0
        Me.ClearItem.TextVisible = False
        '
        'CategoryItem
        '
        Me.CategoryItem.Control = Me.CategoryLookup
        Me.CategoryItem.CustomizationFormText = ResourceStringResolver.GetString(358710736)
        Me.CategoryItem.Location = New System.Drawing.Point(0, 30)
        Me.CategoryItem.Name = ResourceStringResolver.GetString(358757526)
        Me.CategoryItem.Size = New System.Drawing.Size(383, 29)
        Me.CategoryItem.Text = ResourceStringResolver.GetString(358710736)
        Me.CategoryItem.TextSize = New System.Drawing.Size(52, 13)
        '
        'ExportItem
        '
        Me.ExportItem.Control = Me.ExportButton
        Me.ExportItem.CustomizationFormText = ResourceStringResolver.GetString(358740933)
        Me.ExportItem.Location = New System.Drawing.Point(522, 0)
        Me.ExportItem.Name = ResourceStringResolver.GetString(358740933)
        Me.ExportItem.Size = New System.Drawing.Size(93, 59)
        Me.ExportItem.Text = ResourceStringResolver.GetString(358740933)
        Me.ExportItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ExportItem.TextToControlDistance = 0
        Me.ExportItem.TextVisible = False
        '
        'PrintItem
        '
        Me.PrintItem.Control = Me.PrintButton
        Me.PrintItem.CustomizationFormText = ResourceStringResolver.GetString(358757511)
        Me.PrintItem.Location = New System.Drawing.Point(447, 0)
        Me.PrintItem.Name = ResourceStringResolver.GetString(358757512)
        Me.PrintItem.Size = New System.Drawing.Size(75, 59)
        Me.PrintItem.Text = ResourceStringResolver.GetString(358757512)
        Me.PrintItem.TextSize = New System.Drawing.Size(0, 0)
        Me.PrintItem.TextToControlDistance = 0
        Me.PrintItem.TextVisible = False
        '
        'PageTabs
        '
        Me.PageTabs.CustomizationFormText = ResourceStringResolver.GetString(358757624)
        Me.PageTabs.Location = New System.Drawing.Point(0, 87)
        Me.PageTabs.Name = ResourceStringResolver.GetString(358757624)
        Me.PageTabs.SelectedTabPage = Me.SummaryGroup
        Me.PageTabs.SelectedTabPageIndex = 0
        Me.PageTabs.Size = New System.Drawing.Size(923, 340)
        Me.PageTabs.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.SummaryGroup, Me.ChartGroup, Me.PivotGroup, Me.Pivot2Group})
        Me.PageTabs.Text = ResourceStringResolver.GetString(358757624)
        '
        'SummaryGroup
        '
        Me.SummaryGroup.CustomizationFormText = ResourceStringResolver.GetString(358757610)
        Me.SummaryGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.SummaryItem, Me.SummarySpacer, Me.SummaryCheckItem, Me.SummaryButton1Item, Me.SummaryButton2Item, Me.SearchButtonItem, Me.SpacerItem})
        Me.SummaryGroup.Location = New System.Drawing.Point(0, 0)
        Me.SummaryGroup.Name = ResourceStringResolver.GetString(358757594)
        Me.SummaryGroup.Size = New System.Drawing.Size(899, 294)
        Me.SummaryGroup.Text = ResourceStringResolver.GetString(358757610)
        '
        'SummaryItem
        '
        Me.SummaryItem.Control = Me.RecordGrid
        Me.SummaryItem.CustomizationFormText = ResourceStringResolver.GetString(358725860)
        Me.SummaryItem.Location = New System.Drawing.Point(0, 42)
        Me.SummaryItem.Name = ResourceStringResolver.GetString(358725860)
        Me.SummaryItem.Size = New System.Drawing.Size(899, 252)
        Me.SummaryItem.Text = ResourceStringResolver.GetString(358725860)
        Me.SummaryItem.TextSize = New System.Drawing.Size(0, 0)
        Me.SummaryItem.TextToControlDistance = 0
        Me.SummaryItem.TextVisible = False
        '
        'SummarySpacer
        '
        Me.SummarySpacer.AllowHotTrack = False
        Me.SummarySpacer.CustomizationFormText = ResourceStringResolver.GetString(358644756)
        Me.SummarySpacer.Location = New System.Drawing.Point(170, 0)
        Me.SummarySpacer.Name = ResourceStringResolver.GetString(358644756)
        Me.SummarySpacer.Size = New System.Drawing.Size(609, 42)
        Me.SummarySpacer.Text = ResourceStringResolver.GetString(358644756)
        Me.SummarySpacer.TextSize = New System.Drawing.Size(0, 0)
        '
        'SummaryCheckItem
        '
        Me.SummaryCheckItem.Control = Me.SummaryCheckButton
        Me.SummaryCheckItem.CustomizationFormText = ResourceStringResolver.GetString(358644872)
        Me.SummaryCheckItem.Location = New System.Drawing.Point(841, 0)
        Me.SummaryCheckItem.Name = ResourceStringResolver.GetString(358644872)
        Me.SummaryCheckItem.Size = New System.Drawing.Size(58, 42)
        Me.SummaryCheckItem.Text = ResourceStringResolver.GetString(358644872)
        Me.SummaryCheckItem.TextSize = New System.Drawing.Size(0, 0)
        Me.SummaryCheckItem.TextToControlDistance = 0
        Me.SummaryCheckItem.TextVisible = False
        '
        'SummaryButton1Item
        '
        Me.SummaryButton1Item.Control = Me.SummaryButton1
        Me.SummaryButton1Item.CustomizationFormText = ResourceStringResolver.GetString(358644883)
        Me.SummaryButton1Item.Location = New System.Drawing.Point(0, 0)
        Me.SummaryButton1Item.Name = ResourceStringResolver.GetString(358644883)
        Me.SummaryButton1Item.Size = New System.Drawing.Size(74, 42)
        Me.SummaryButton1Item.Text = ResourceStringResolver.GetString(358644883)
        Me.SummaryButton1Item.TextSize = New System.Drawing.Size(0, 0)
        Me.SummaryButton1Item.TextToControlDistance = 0
        Me.SummaryButton1Item.TextVisible = False
        '
        'SummaryButton2Item
        '
        Me.SummaryButton2Item.Control = Me.SummaryButton2
        Me.SummaryButton2Item.CustomizationFormText = ResourceStringResolver.GetString(358644750)
        Me.SummaryButton2Item.Location = New System.Drawing.Point(779, 0)
        Me.SummaryButton2Item.MinSize = New System.Drawing.Size(1, 26)
        Me.SummaryButton2Item.Name = ResourceStringResolver.GetString(358644750)
        Me.SummaryButton2Item.Size = New System.Drawing.Size(62, 42)
        Me.SummaryButton2Item.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.SummaryButton2Item.Text = ResourceStringResolver.GetString(358644750)
        Me.SummaryButton2Item.TextSize = New System.Drawing.Size(0, 0)
        Me.SummaryButton2Item.TextToControlDistance = 0
        Me.SummaryButton2Item.TextVisible = False
        '
        'SearchButtonItem
        '
        Me.SearchButtonItem.Control = Me.SearchButton
        Me.SearchButtonItem.CustomizationFormText = ResourceStringResolver.GetString(358639145)
        Me.SearchButtonItem.Location = New System.Drawing.Point(95, 0)
        Me.SearchButtonItem.MinSize = New System.Drawing.Size(42, 42)
        Me.SearchButtonItem.Name = ResourceStringResolver.GetString(358757577)
        Me.SearchButtonItem.Size = New System.Drawing.Size(75, 42)
        Me.SearchButtonItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.SearchButtonItem.Text = ResourceStringResolver.GetString(358757577)
        Me.SearchButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.SearchButtonItem.TextToControlDistance = 0
        Me.SearchButtonItem.TextVisible = False
        '
        'SpacerItem
        '
        Me.SpacerItem.AllowHotTrack = False
        Me.SpacerItem.CustomizationFormText = ResourceStringResolver.GetString(358631622)
        Me.SpacerItem.Location = New System.Drawing.Point(74, 0)
        Me.SpacerItem.Name = ResourceStringResolver.GetString(358631622)
        Me.SpacerItem.Size = New System.Drawing.Size(21, 42)
        Me.SpacerItem.Text = ResourceStringResolver.GetString(358631622)
        Me.SpacerItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'ChartGroup
        '
        Me.ChartGroup.CustomizationFormText = ResourceStringResolver.GetString(358617094)
        Me.ChartGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ChartItem, Me.ChartButton1Item, Me.ChartSpacer, Me.ChartButton2Item, Me.ChartButton3Item})
        Me.ChartGroup.Location = New System.Drawing.Point(0, 0)
        Me.ChartGroup.Name = ResourceStringResolver.GetString(358757413)
        Me.ChartGroup.Size = New System.Drawing.Size(899, 294)
        Me.ChartGroup.Text = ResourceStringResolver.GetString(358617094)
        '
        'ChartItem
        '
        Me.ChartItem.Control = Me.SummaryGrid
        Me.ChartItem.CustomizationFormText = ResourceStringResolver.GetString(358645061)
        Me.ChartItem.Location = New System.Drawing.Point(0, 42)
        Me.ChartItem.Name = ResourceStringResolver.GetString(358645061)
        Me.ChartItem.Size = New System.Drawing.Size(899, 252)
        Me.ChartItem.Text = ResourceStringResolver.GetString(358645061)
        Me.ChartItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ChartItem.TextToControlDistance = 0
        Me.ChartItem.TextVisible = False
        '
        'ChartButton1Item
        '
        Me.ChartButton1Item.Control = Me.ChartButton1
        Me.ChartButton1Item.CustomizationFormText = ResourceStringResolver.GetString(358643900)
        Me.ChartButton1Item.Location = New System.Drawing.Point(0, 0)
        Me.ChartButton1Item.Name = ResourceStringResolver.GetString(358643900)
        Me.ChartButton1Item.Size = New System.Drawing.Size(166, 42)
        Me.ChartButton1Item.Text = ResourceStringResolver.GetString(358643900)
        Me.ChartButton1Item.TextSize = New System.Drawing.Size(0, 0)
        Me.ChartButton1Item.TextToControlDistance = 0
        Me.ChartButton1Item.TextVisible = False
        '
        'ChartSpacer
        '
        Me.ChartSpacer.AllowHotTrack = False
        Me.ChartSpacer.CustomizationFormText = ResourceStringResolver.GetString(358639172)
        Me.ChartSpacer.Location = New System.Drawing.Point(166, 0)
        Me.ChartSpacer.Name = ResourceStringResolver.GetString(358639172)
        Me.ChartSpacer.Size = New System.Drawing.Size(596, 42)
        Me.ChartSpacer.Text = ResourceStringResolver.GetString(358639172)
        Me.ChartSpacer.TextSize = New System.Drawing.Size(0, 0)
        '
        'ChartButton2Item
        '
        Me.ChartButton2Item.Control = Me.ChartButton2
        Me.ChartButton2Item.CustomizationFormText = ResourceStringResolver.GetString(358643852)
        Me.ChartButton2Item.Location = New System.Drawing.Point(829, 0)
        Me.ChartButton2Item.Name = ResourceStringResolver.GetString(358643852)
        Me.ChartButton2Item.Size = New System.Drawing.Size(70, 42)
        Me.ChartButton2Item.Text = ResourceStringResolver.GetString(358643852)
        Me.ChartButton2Item.TextSize = New System.Drawing.Size(0, 0)
        Me.ChartButton2Item.TextToControlDistance = 0
        Me.ChartButton2Item.TextVisible = False
        '
        'ChartButton3Item
        '
        Me.ChartButton3Item.Control = Me.ChartButton3
        Me.ChartButton3Item.CustomizationFormText = ResourceStringResolver.GetString(358643938)
        Me.ChartButton3Item.Location = New System.Drawing.Point(762, 0)
        Me.ChartButton3Item.Name = ResourceStringResolver.GetString(358643938)
        Me.ChartButton3Item.Size = New System.Drawing.Size(67, 42)
        Me.ChartButton3Item.Text = ResourceStringResolver.GetString(358643938)
        Me.ChartButton3Item.TextSize = New System.Drawing.Size(0, 0)
        Me.ChartButton3Item.TextToControlDistance = 0
        Me.ChartButton3Item.TextVisible = False
        '
        'PivotGroup
        '
        Me.PivotGroup.CustomizationFormText = ResourceStringResolver.GetString(358728691)
        Me.PivotGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.PivotItem, Me.PivotButtonItem, Me.PivotSpacer, Me.PivotStationItem})
        Me.PivotGroup.Location = New System.Drawing.Point(0, 0)
        Me.PivotGroup.Name = ResourceStringResolver.GetString(358757395)
        Me.PivotGroup.Size = New System.Drawing.Size(899, 294)
        Me.PivotGroup.Text = ResourceStringResolver.GetString(358728691)
        '
        'PivotItem
        '
        Me.PivotItem.Control = Me.PivotGrid
        Me.PivotItem.CustomizationFormText = ResourceStringResolver.GetString(358644922)
        Me.PivotItem.Location = New System.Drawing.Point(0, 42)
        Me.PivotItem.Name = ResourceStringResolver.GetString(358644922)
        Me.PivotItem.Size = New System.Drawing.Size(899, 252)
        Me.PivotItem.Text = ResourceStringResolver.GetString(358644922)
        Me.PivotItem.TextSize = New System.Drawing.Size(0, 0)
        Me.PivotItem.TextToControlDistance = 0
        Me.PivotItem.TextVisible = False
        '
        'PivotButtonItem
        '
        Me.PivotButtonItem.Control = Me.PivotButton
        Me.PivotButtonItem.CustomizationFormText = ResourceStringResolver.GetString(358644961)
        Me.PivotButtonItem.Location = New System.Drawing.Point(0, 0)
        Me.PivotButtonItem.Name = ResourceStringResolver.GetString(358644961)
        Me.PivotButtonItem.Size = New System.Drawing.Size(74, 42)
        Me.PivotButtonItem.Text = ResourceStringResolver.GetString(358644961)
        Me.PivotButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.PivotButtonItem.TextToControlDistance = 0
        Me.PivotButtonItem.TextVisible = False
        '
        'PivotSpacer
        '
        Me.PivotSpacer.AllowHotTrack = False
        Me.PivotSpacer.CustomizationFormText = ResourceStringResolver.GetString(358643858)
        Me.PivotSpacer.Location = New System.Drawing.Point(74, 0)
        Me.PivotSpacer.Name = ResourceStringResolver.GetString(358643858)
        Me.PivotSpacer.Size = New System.Drawing.Size(412, 42)
        Me.PivotSpacer.Text = ResourceStringResolver.GetString(358643858)
        Me.PivotSpacer.TextSize = New System.Drawing.Size(0, 0)
        '
        'PivotStationItem
        '
        Me.PivotStationItem.Control = Me.PivotStationLookup
        Me.PivotStationItem.CustomizationFormText = ResourceStringResolver.GetString(358757378)
        Me.PivotStationItem.Location = New System.Drawing.Point(486, 0)
        Me.PivotStationItem.Name = ResourceStringResolver.GetString(358757491)
        Me.PivotStationItem.Size = New System.Drawing.Size(413, 42)
        Me.PivotStationItem.Text = ResourceStringResolver.GetString(358746986)
        Me.PivotStationItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.PivotStationItem.TextSize = New System.Drawing.Size(52, 13)
        '
        'Pivot2Group
        '
        Me.Pivot2Group.CustomizationFormText = ResourceStringResolver.GetString(358728691)
        Me.Pivot2Group.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.Pivot2Item, Me.Pivot2ButtonItem, Me.Pivot2Spacer, Me.StationItem})
        Me.Pivot2Group.Location = New System.Drawing.Point(0, 0)
        Me.Pivot2Group.Name = ResourceStringResolver.GetString(358757487)
        Me.Pivot2Group.Size = New System.Drawing.Size(899, 294)
        Me.Pivot2Group.Text = ResourceStringResolver.GetString(358728691)
        '
        'Pivot2Item
        '
        Me.Pivot2Item.Control = Me.PivotGrid2
        Me.Pivot2Item.CustomizationFormText = ResourceStringResolver.GetString(358644836)
        Me.Pivot2Item.Location = New System.Drawing.Point(0, 42)
        Me.Pivot2Item.Name = ResourceStringResolver.GetString(358644836)
        Me.Pivot2Item.Size = New System.Drawing.Size(899, 252)
        Me.Pivot2Item.Text = ResourceStringResolver.GetString(358644836)
        Me.Pivot2Item.TextSize = New System.Drawing.Size(0, 0)
        Me.Pivot2Item.TextToControlDistance = 0
        Me.Pivot2Item.TextVisible = False
        '
        'Pivot2ButtonItem
        '
        Me.Pivot2ButtonItem.Control = Me.Pivot2Button
        Me.Pivot2ButtonItem.CustomizationFormText = ResourceStringResolver.GetString(358644826)
        Me.Pivot2ButtonItem.Location = New System.Drawing.Point(0, 0)
        Me.Pivot2ButtonItem.Name = ResourceStringResolver.GetString(358644826)
        Me.Pivot2ButtonItem.Size = New System.Drawing.Size(71, 42)
        Me.Pivot2ButtonItem.Text = ResourceStringResolver.GetString(358644826)
        Me.Pivot2ButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.Pivot2ButtonItem.TextToControlDistance = 0
        Me.Pivot2ButtonItem.TextVisible = False
        '
        'Pivot2Spacer
        '
        Me.Pivot2Spacer.AllowHotTrack = False
        Me.Pivot2Spacer.CustomizationFormText = ResourceStringResolver.GetString(358639038)
        Me.Pivot2Spacer.Location = New System.Drawing.Point(71, 0)
        Me.Pivot2Spacer.Name = ResourceStringResolver.GetString(358639038)
        Me.Pivot2Spacer.Size = New System.Drawing.Size(414, 42)
        Me.Pivot2Spacer.Text = ResourceStringResolver.GetString(358639038)
        Me.Pivot2Spacer.TextSize = New System.Drawing.Size(0, 0)
        '
        'StationItem
        '
        Me.StationItem.Control = Me.StationLookup
        Me.StationItem.CustomizationFormText = ResourceStringResolver.GetString(358746986)
        Me.StationItem.Location = New System.Drawing.Point(485, 0)
        Me.StationItem.Name = ResourceStringResolver.GetString(358644656)
        Me.StationItem.Size = New System.Drawing.Size(414, 42)
        Me.StationItem.Text = ResourceStringResolver.GetString(358746986)
        Me.StationItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.StationItem.TextSize = New System.Drawing.Size(52, 13)
        '
        'FilterItem
        '
        Me.FilterItem.Control = Me.ConfirmButton
        Me.FilterItem.CustomizationFormText = ResourceStringResolver.GetString(358757471)
        Me.FilterItem.Location = New System.Drawing.Point(383, 0)
        Me.FilterItem.Name = ResourceStringResolver.GetString(358757471)
        Me.FilterItem.Size = New System.Drawing.Size(64, 59)
        Me.FilterItem.Text = ResourceStringResolver.GetString(358757471)
        Me.FilterItem.TextSize = New System.Drawing.Size(0, 0)
        Me.FilterItem.TextToControlDistance = 0
        Me.FilterItem.TextVisible = False
        '
        'OptionsDropDownItem
        '
        Me.OptionsDropDownItem.Control = Me.OptionsDropDown
        Me.OptionsDropDownItem.CustomizationFormText = ResourceStringResolver.GetString(358645100)
        Me.OptionsDropDownItem.Location = New System.Drawing.Point(792, 0)
        Me.OptionsDropDownItem.Name = ResourceStringResolver.GetString(358645100)
        Me.OptionsDropDownItem.Size = New System.Drawing.Size(71, 59)
        Me.OptionsDropDownItem.Text = ResourceStringResolver.GetString(358645100)
        Me.OptionsDropDownItem.TextSize = New System.Drawing.Size(0, 0)
        Me.OptionsDropDownItem.TextToControlDistance = 0
        Me.OptionsDropDownItem.TextVisible = False
        '
        'DateGroup
        '
        Me.DateGroup.CustomizationFormText = ResourceStringResolver.GetString(358746363)
        Me.DateGroup.GroupBordersVisible = False
        Me.DateGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.StartDateItem, Me.EndDateItem, Me.RangeButtonItem})
        Me.DateGroup.Location = New System.Drawing.Point(0, 0)
        Me.DateGroup.Name = ResourceStringResolver.GetString(358746363)
        Me.DateGroup.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignModeGroup.AlignLocal
        Me.DateGroup.Size = New System.Drawing.Size(383, 30)
        Me.DateGroup.Text = ResourceStringResolver.GetString(358746363)
        '
        'StartDateItem
        '
        Me.StartDateItem.Control = Me.EndDateEdit
        Me.StartDateItem.CustomizationFormText = ResourceStringResolver.GetString(358757452)
        Me.StartDateItem.Location = New System.Drawing.Point(0, 0)
        Me.StartDateItem.Name = ResourceStringResolver.GetString(358757310)
        Me.StartDateItem.Size = New System.Drawing.Size(178, 30)
        Me.StartDateItem.Text = ResourceStringResolver.GetString(358757452)
        Me.StartDateItem.TextSize = New System.Drawing.Size(39, 13)
        '
        'EndDateItem
        '
        Me.EndDateItem.Control = Me.StartDateEdit
        Me.EndDateItem.CustomizationFormText = ResourceStringResolver.GetString(358757294)
        Me.EndDateItem.Location = New System.Drawing.Point(178, 0)
        Me.EndDateItem.Name = ResourceStringResolver.GetString(358757267)
        Me.EndDateItem.Size = New System.Drawing.Size(152, 30)
        Me.EndDateItem.Text = ResourceStringResolver.GetString(358757294)
        Me.EndDateItem.TextSize = New System.Drawing.Size(39, 13)
        '
        'RangeButtonItem
        '
        Me.RangeButtonItem.Control = Me.RangeButton
        Me.RangeButtonItem.CustomizationFormText = ResourceStringResolver.GetString(358644934)
        Me.RangeButtonItem.Location = New System.Drawing.Point(330, 0)
        Me.RangeButtonItem.MinSize = New System.Drawing.Size(27, 26)
        Me.RangeButtonItem.Name = ResourceStringResolver.GetString(358644934)
        Me.RangeButtonItem.Size = New System.Drawing.Size(53, 30)
        Me.RangeButtonItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.RangeButtonItem.Text = ResourceStringResolver.GetString(358644934)
        Me.RangeButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.RangeButtonItem.TextToControlDistance = 0
        Me.RangeButtonItem.TextVisible = False
        '
        'MenuDropDownItem
        '
        Me.MenuDropDownItem.Control = Me.MenuDropDown
        Me.MenuDropDownItem.CustomizationFormText = ResourceStringResolver.GetString(358746517)
        Me.MenuDropDownItem.Location = New System.Drawing.Point(698, 0)
        Me.MenuDropDownItem.Name = ResourceStringResolver.GetString(358644799)
        Me.MenuDropDownItem.Size = New System.Drawing.Size(94, 59)
        Me.MenuDropDownItem.Text = ResourceStringResolver.GetString(358644799)
        Me.MenuDropDownItem.TextSize = New System.Drawing.Size(0, 0)
        Me.MenuDropDownItem.TextToControlDistance = 0
        Me.MenuDropDownItem.TextVisible = False
        '
        'LeftToggleItem
        '
        Me.LeftToggleItem.Control = Me.LeftToggle
        Me.LeftToggleItem.CustomizationFormText = ResourceStringResolver.GetString(358644706)
        Me.LeftToggleItem.Location = New System.Drawing.Point(0, 59)
        Me.LeftToggleItem.Name = ResourceStringResolver.GetString(358644706)
        Me.LeftToggleItem.Size = New System.Drawing.Size(462, 28)
        Me.LeftToggleItem.Text = ResourceStringResolver.GetString(358644706)
        Me.LeftToggleItem.TextSize = New System.Drawing.Size(0, 0)
        Me.LeftToggleItem.TextToControlDistance = 0
        Me.LeftToggleItem.TextVisible = False
        '
        'RightToggleItem
        '
        Me.RightToggleItem.Control = Me.RightToggle
        Me.RightToggleItem.CustomizationFormText = ResourceStringResolver.GetString(358644696)
        Me.RightToggleItem.Location = New System.Drawing.Point(462, 59)
        Me.RightToggleItem.Name = ResourceStringResolver.GetString(358644696)
        Me.RightToggleItem.Size = New System.Drawing.Size(461, 28)
        Me.RightToggleItem.Text = ResourceStringResolver.GetString(358644696)
        Me.RightToggleItem.TextSize = New System.Drawing.Size(0, 0)
        Me.RightToggleItem.TextToControlDistance = 0
        Me.RightToggleItem.TextVisible = False
        '
        'RangeFlyout
        '
        Me.RangeFlyout.Controls.Add(Me.RangeFlyoutControl)
        Me.RangeFlyout.Location = New System.Drawing.Point(0, 0)
        Me.RangeFlyout.Name = ResourceStringResolver.GetString(358740824)
        Me.RangeFlyout.OwnerControl = Me.RangeButton
        Me.RangeFlyout.Size = New System.Drawing.Size(274, 284)
        Me.RangeFlyout.TabIndex = 15
        '
        'RangeFlyoutControl
        '
        Me.RangeFlyoutControl.Controls.Add(Me.RangePanel)
        Me.RangeFlyoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RangeFlyoutControl.FlyoutPanel = Me.RangeFlyout
        Me.RangeFlyoutControl.Location = New System.Drawing.Point(0, 0)
        Me.RangeFlyoutControl.Name = ResourceStringResolver.GetString(358740663)
        Me.RangeFlyoutControl.Size = New System.Drawing.Size(274, 284)
        Me.RangeFlyoutControl.TabIndex = 0
        '
        'RangePanel
        '
        Me.RangePanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RangePanel.Location = New System.Drawing.Point(2, 2)
        Me.RangePanel.Name = ResourceStringResolver.GetString(358757250)
        Me.RangePanel.Size = New System.Drawing.Size(270, 280)
        Me.RangePanel.TabIndex = 0
        '
        'StaffRecords
        '
        Me.StaffRecords.ObjectType = GetType(CALTEVEX.COM.dati.staff)
        Me.StaffRecords.Session = Me.Session
        '
        'PaymentRecords
        '
        Me.PaymentRecords.ObjectType = GetType(CALTEVEX.COM.dati.docTesPagamento)
        Me.PaymentRecords.Session = Me.Session
        '
        'DocumentsUserControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Layout)
        Me.Controls.Add(Me.PopupContainer)
        Me.Controls.Add(Me.RangeFlyout)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.Name = ResourceStringResolver.GetString(358628061)
        Me.Size = New System.Drawing.Size(943, 470)
        CType(Me.DetailView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RecordGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Records, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Session, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RecordView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookupEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lookups, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookupView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusImageEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusImages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Layout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Layout.ResumeLayout(False)
        CType(Me.RightToggle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToolbarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftToggle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StationLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Stations, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PivotGrid2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupContainer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PopupContainer.ResumeLayout(False)
        CType(Me.PopupLayout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PopupLayout.ResumeLayout(False)
        CType(Me.PopupGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MenuButton1Item, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MenuButton2Item, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MenuButton3Item, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PivotStationLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PivotGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SummaryGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SummaryView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CategoryLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CategoryView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClearItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CategoryItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ExportItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PageTabs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SummaryGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SummaryItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SummarySpacer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SummaryCheckItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SummaryButton1Item, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SummaryButton2Item, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpacerItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChartGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChartItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChartButton1Item, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChartSpacer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChartButton2Item, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChartButton3Item, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PivotGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PivotItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PivotButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PivotSpacer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PivotStationItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pivot2Group, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pivot2Item, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pivot2ButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pivot2Spacer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StationItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FilterItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionsDropDownItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RangeButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MenuDropDownItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftToggleItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightToggleItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RangeFlyout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RangeFlyout.ResumeLayout(False)
        CType(Me.RangeFlyoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RangeFlyoutControl.ResumeLayout(False)
        CType(Me.StaffRecords, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PaymentRecords, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

        WireEvents()
    End Sub
End Class
