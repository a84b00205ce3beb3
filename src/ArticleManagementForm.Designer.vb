Partial Class ArticleManagementForm
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ArticleManagementForm))
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.SetSession(New DevExpress.Xpo.Session(Me._components))
        Me.SetMainGrid(New DevExpress.XtraGrid.GridControl())
        Me.SetRecords(New DevExpress.Xpo.XPCollection(Me._components))
        Me.SetMainView(New DevExpress.XtraGrid.Views.Grid.GridView())
        Me.SetColumn01(New DevExpress.XtraGrid.Columns.GridColumn())
        Me.SetColumn02(New DevExpress.XtraGrid.Columns.GridColumn())
        Me.SetColumn03(New DevExpress.XtraGrid.Columns.GridColumn())
        Me.SetColumn04(New DevExpress.XtraGrid.Columns.GridColumn())
        Me.SetColumn05(New DevExpress.XtraGrid.Columns.GridColumn())
        Me.SetProducerColumn(New DevExpress.XtraGrid.Columns.GridColumn())
        Me.SetProducerLookUp(New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit())
        Me.SetProducerCollection(New DevExpress.Xpo.XPCollection(Me._components))
        Me.SetColumn07(New DevExpress.XtraGrid.Columns.GridColumn())
        Me.SetColumn08(New DevExpress.XtraGrid.Columns.GridColumn())
        Me.SetColumn09(New DevExpress.XtraGrid.Columns.GridColumn())
        Me.SetColumn10(New DevExpress.XtraGrid.Columns.GridColumn())
        Me.SetColumn11(New DevExpress.XtraGrid.Columns.GridColumn())
        Me.SetColumn12(New DevExpress.XtraGrid.Columns.GridColumn())
        Me.SetColorColumn(New DevExpress.XtraGrid.Columns.GridColumn())
        Me.SetColumn13(New DevExpress.XtraGrid.Columns.GridColumn())
        Me.SetColumn14(New DevExpress.XtraGrid.Columns.GridColumn())
        Me.SetColumn15(New DevExpress.XtraGrid.Columns.GridColumn())
        Me.SetColumn16(New DevExpress.XtraGrid.Columns.GridColumn())
        Me.SetColumn17(New DevExpress.XtraGrid.Columns.GridColumn())
        Me.SetColumn18(New DevExpress.XtraGrid.Columns.GridColumn())
        Me.SetColumn19(New DevExpress.XtraGrid.Columns.GridColumn())
        Me.SetSizeColumn(New DevExpress.XtraGrid.Columns.GridColumn())
        Me.SetColumn20(New DevExpress.XtraGrid.Columns.GridColumn())
        Me.SetArticleSizeColumn(New DevExpress.XtraGrid.Columns.GridColumn())
        Me.SetSizeLookUp(New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit())
        Me.SetSizeCollection(New DevExpress.Xpo.XPCollection(Me._components))
        Me.SetArticleColorColumn(New DevExpress.XtraGrid.Columns.GridColumn())
        Me.SetColorLookUp(New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit())
        Me.SetColorCollection(New DevExpress.Xpo.XPCollection(Me._components))
        Me.SetSizeSystemColumn(New DevExpress.XtraGrid.Columns.GridColumn())
        Me.SetSizeSystemLookUp(New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit())
        Me.SetSizeSystemCollection(New DevExpress.Xpo.XPCollection(Me._components))
        Me.SetArticleCupColumn(New DevExpress.XtraGrid.Columns.GridColumn())
        Me.SetCupLookUp(New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit())
        Me.SetCupCollection(New DevExpress.Xpo.XPCollection(Me._components))
        Me.SetArticleColumn(New DevExpress.XtraGrid.Columns.GridColumn())
        Me.SetArticleGenderColumn(New DevExpress.XtraGrid.Columns.GridColumn())
        Me.SetGenderLookUp(New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit())
        Me.SetGenderCollection(New DevExpress.Xpo.XPCollection(Me._components))
        Me.SetStockColumn(New DevExpress.XtraGrid.Columns.GridColumn())
        Me.SetLayout(New DevExpress.XtraLayout.LayoutControl())
        Me.SetApplyButton(New DevExpress.XtraEditors.SimpleButton())
        Me.SetCustomizeOrderGridButton(New DevExpress.XtraEditors.SimpleButton())
        Me.SetEnterQuantityButton(New DevExpress.XtraEditors.SimpleButton())
        Me.SetFilterButton(New DevExpress.XtraEditors.SimpleButton())
        Me.SetSaveOrderButton(New DevExpress.XtraEditors.SimpleButton())
        Me.SetClearOrderButton(New DevExpress.XtraEditors.SimpleButton())
        Me.SetSearch(New DevExpress.XtraEditors.SearchControl())
        Me.SetSecondaryGrid(New DevExpress.XtraGrid.GridControl())
        Me.SetSecondaryRecords(New DevExpress.Xpo.XPCollection(Me._components))
        Me.SetSecondarySession(New DevExpress.Xpo.Session(Me._components))
        Me.SetSecondaryView(New DevExpress.XtraGrid.Views.Grid.GridView())
        Me.SetColumn21(New DevExpress.XtraGrid.Columns.GridColumn())
        Me.SetColumn22(New DevExpress.XtraGrid.Columns.GridColumn())
        Me.SetColumn23(New DevExpress.XtraGrid.Columns.GridColumn())
        Me.SetColumn24(New DevExpress.XtraGrid.Columns.GridColumn())
        Me.SetColumn25(New DevExpress.XtraGrid.Columns.GridColumn())
        Me.SetColumn26(New DevExpress.XtraGrid.Columns.GridColumn())
        Me.SetOrderSizeColumn(New DevExpress.XtraGrid.Columns.GridColumn())
        Me.SetColumn32(New DevExpress.XtraGrid.Columns.GridColumn())
        Me.SetColumn27(New DevExpress.XtraGrid.Columns.GridColumn())
        Me.SetOrderCupColumn(New DevExpress.XtraGrid.Columns.GridColumn())
        Me.SetCodeColumn(New DevExpress.XtraGrid.Columns.GridColumn())
        Me.SetDescriptionColumn(New DevExpress.XtraGrid.Columns.GridColumn())
        Me.SetQuantityColumn(New DevExpress.XtraGrid.Columns.GridColumn())
        Me.SetPriceColumn(New DevExpress.XtraGrid.Columns.GridColumn())
        Me.SetVatColumn(New DevExpress.XtraGrid.Columns.GridColumn())
        Me.SetCupColumn(New DevExpress.XtraGrid.Columns.GridColumn())
        Me.SetLineTotalColumn(New DevExpress.XtraGrid.Columns.GridColumn())
        Me.SetOrderedColumn(New DevExpress.XtraGrid.Columns.GridColumn())
        Me.SetSupplierFilterLookUp(New DevExpress.XtraEditors.LookUpEdit())
        Me.SetSupplierCollection(New DevExpress.Xpo.XPCollection(Me._components))
        Me.SetLayoutRootGroup(New DevExpress.XtraLayout.LayoutControlGroup())
        Me.SetSupplierFilterItem(New DevExpress.XtraLayout.LayoutControlItem())
        Me.SetOrderGroup(New DevExpress.XtraLayout.LayoutControlGroup())
        Me.SetOrderGridItem(New DevExpress.XtraLayout.LayoutControlItem())
        Me.SetArticleGroup(New DevExpress.XtraLayout.LayoutControlGroup())
        Me.SetSearchItem(New DevExpress.XtraLayout.LayoutControlItem())
        Me.SetMainGridItem(New DevExpress.XtraLayout.LayoutControlItem())
        Me.SetSpacer(New DevExpress.XtraLayout.EmptySpaceItem())
        Me.SetFilterItem(New DevExpress.XtraLayout.LayoutControlItem())
        Me.SetEnterQuantityItem(New DevExpress.XtraLayout.LayoutControlItem())
        Me.SetCustomizeOrderGridItem(New DevExpress.XtraLayout.LayoutControlItem())
        Me.SetApplyItem(New DevExpress.XtraLayout.LayoutControlItem())
        Me.SetSpacerItem(New DevExpress.XtraLayout.EmptySpaceItem())
        Me.SetSplitter(New DevExpress.XtraLayout.SplitterItem())
        Me.SetClearOrderItem(New DevExpress.XtraLayout.LayoutControlItem())
        Me.SetSaveOrderItem(New DevExpress.XtraLayout.LayoutControlItem())
        Me.SetBarManager(New DevExpress.XtraBars.BarManager(Me._components))
        Me.SetToolBar(New DevExpress.XtraBars.Bar())
        Me.SetReorderButtonItem(New DevExpress.XtraBars.BarButtonItem())
        Me.SetTopDock(New DevExpress.XtraBars.BarDockControl())
        Me.SetLeftDock(New DevExpress.XtraBars.BarDockControl())
        Me.SetRightDock(New DevExpress.XtraBars.BarDockControl())
        Me.SetBottomDock(New DevExpress.XtraBars.BarDockControl())
        Me.SetFlyoutPanel(New DevExpress.Utils.FlyoutPanel())
        Me.SetFlyoutPanelControl(New DevExpress.Utils.FlyoutPanelControl())
        Me.SetLayoutControl(New DevExpress.XtraLayout.LayoutControl())
        Me.SetConfirmButton(New DevExpress.XtraEditors.SimpleButton())
        Me.SetCancelButton(New DevExpress.XtraEditors.SimpleButton())
        Me.SetRootGroup(New DevExpress.XtraLayout.LayoutControlGroup())
        Me.SetCancelItem(New DevExpress.XtraLayout.LayoutControlItem())
        Me.SetConfirmItem(New DevExpress.XtraLayout.LayoutControlItem())
        CType(Me.GetSession(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetMainGrid(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetRecords(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetMainView(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetProducerLookUp(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetProducerCollection(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetSizeLookUp(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetSizeCollection(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetColorLookUp(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetColorCollection(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetSizeSystemLookUp(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetSizeSystemCollection(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetCupLookUp(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetCupCollection(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetGenderLookUp(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetGenderCollection(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetLayout(), System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GetLayout().SuspendLayout()
        CType(Me.GetSearch().Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetSecondaryGrid(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetSecondaryRecords(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetSecondarySession(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetSecondaryView(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetSupplierFilterLookUp().Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetSupplierCollection(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetLayoutRootGroup(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetSupplierFilterItem(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetOrderGroup(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetOrderGridItem(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetArticleGroup(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetSearchItem(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetMainGridItem(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetSpacer(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetFilterItem(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetEnterQuantityItem(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetCustomizeOrderGridItem(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetApplyItem(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetSpacerItem(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetSplitter(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetClearOrderItem(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetSaveOrderItem(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetBarManager(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetFlyoutPanel(), System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GetFlyoutPanel().SuspendLayout()
        CType(Me.GetFlyoutPanelControl(), System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GetFlyoutPanelControl().SuspendLayout()
        CType(Me.GetLayoutControl(), System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GetLayoutControl().SuspendLayout()
        CType(Me.GetRootGroup(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetCancelItem(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetConfirmItem(), System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Session
        '
        Me.GetSession().AutoCreateOption = DevExpress.Xpo.DB.AutoCreateOption.None
        Me.GetSession().IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.GetSession().TrackPropertiesModifications = False
        '
        'MainGrid
        '
        Me.GetMainGrid().Cursor = System.Windows.Forms.Cursors.Default
        Me.GetMainGrid().DataSource = Me.GetRecords()
        Me.GetMainGrid().Location = New System.Drawing.Point(17, 292)
        Me.GetMainGrid().MainView = Me.GetMainView()
        Me.GetMainGrid().Name = ResourceStringResolver.GetString(358627301)
        Me.GetMainGrid().RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.GetSizeLookUp(), Me.GetColorLookUp(), Me.GetSizeSystemLookUp(), Me.GetCupLookUp(), Me.GetProducerLookUp(), Me.GetGenderLookUp()})
        Me.GetMainGrid().Size = New System.Drawing.Size(752, 142)
        Me.GetMainGrid().TabIndex = 0
        Me.GetMainGrid().ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GetMainView()})
        '
        'Records
        '
        Me.GetRecords().CriteriaString = ResourceStringResolver.GetString(359019285)
        Me.GetRecords().ObjectType = GetType(CALTEVEX.COM.dati.articolo)
        Me.GetRecords().Session = Me.GetSession()
        '
        'MainView
        '
        Me.GetMainView().Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GetColumn01(), Me.GetColumn02(), Me.GetColumn03(), Me.GetColumn04(), Me.GetColumn05(), Me.GetProducerColumn(), Me.GetColumn07(), Me.GetColumn08(), Me.GetColumn09(), Me.GetColumn10(), Me.GetColumn11(), Me.GetColumn12(), Me.GetColorColumn(), Me.GetColumn13(), Me.GetColumn14(), Me.GetColumn15(), Me.GetColumn16(), Me.GetColumn17(), Me.GetColumn18(), Me.GetColumn19(), Me.GetSizeColumn(), Me.GetColumn20(), Me.GetArticleSizeColumn(), Me.GetArticleColorColumn(), Me.GetSizeSystemColumn(), Me.GetArticleCupColumn(), Me.GetArticleColumn(), Me.GetArticleGenderColumn(), Me.GetStockColumn()})
        Me.GetMainView().GridControl = Me.GetMainGrid()
        Me.GetMainView().Name = ResourceStringResolver.GetString(359010837)
        Me.GetMainView().OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GetMainView().OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GetMainView().OptionsBehavior.Editable = False
        Me.GetMainView().OptionsBehavior.[ReadOnly] = True
        Me.GetMainView().OptionsDetail.EnableMasterViewMode = False
        Me.GetMainView().OptionsFind.FindFilterColumns = ResourceStringResolver.GetString(359019345)
        Me.GetMainView().OptionsSelection.MultiSelect = True
        Me.GetMainView().OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.GetMainView().OptionsView.ShowGroupPanel = False
        '
        'Column01
        '
        Me.GetColumn01().FieldName = ResourceStringResolver.GetString(358704922)
        Me.GetColumn01().Name = ResourceStringResolver.GetString(358725307)
        Me.GetColumn01().OptionsColumn.ReadOnly = True
        '
        'Column02
        '
        Me.GetColumn02().FieldName = ResourceStringResolver.GetString(358711935)
        Me.GetColumn02().Name = ResourceStringResolver.GetString(358725266)
        Me.GetColumn02().OptionsColumn.ReadOnly = True
        '
        'Column03
        '
        Me.GetColumn03().FieldName = ResourceStringResolver.GetString(358619135)
        Me.GetColumn03().Name = ResourceStringResolver.GetString(358725366)
        Me.GetColumn03().OptionsColumn.ReadOnly = True
        Me.GetColumn03().OptionsColumn.ShowInCustomizationForm = False
        '
        'Column04
        '
        Me.GetColumn04().FieldName = ResourceStringResolver.GetString(358618943)
        Me.GetColumn04().Name = ResourceStringResolver.GetString(358725335)
        Me.GetColumn04().OptionsColumn.ReadOnly = True
        Me.GetColumn04().Visible = True
        Me.GetColumn04().VisibleIndex = 2
        Me.GetColumn04().Width = 235
        '
        'Column05
        '
        Me.GetColumn05().FieldName = ResourceStringResolver.GetString(358619109)
        Me.GetColumn05().Name = ResourceStringResolver.GetString(358725371)
        Me.GetColumn05().OptionsColumn.ReadOnly = True
        Me.GetColumn05().Visible = True
        Me.GetColumn05().VisibleIndex = 1
        Me.GetColumn05().Width = 62
        '
        'ProducerColumn
        '
        Me.GetProducerColumn().ColumnEdit = Me.GetProducerLookUp()
        Me.GetProducerColumn().FieldName = ResourceStringResolver.GetString(358725143)
        Me.GetProducerColumn().Name = ResourceStringResolver.GetString(358755214)
        Me.GetProducerColumn().OptionsColumn.ReadOnly = True
        '
        'ArticleLookUp
        '
        Me.GetProducerLookUp().AutoHeight = False
        Me.GetProducerLookUp().Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GetProducerLookUp().Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358632942), ResourceStringResolver.GetString(358725242), 50, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358618943), ResourceStringResolver.GetString(358618943), 100, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358725206), ResourceStringResolver.GetString(358725191), 62, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.GetProducerLookUp().DataSource = Me.GetProducerCollection()
        Me.GetProducerLookUp().DisplayMember = ResourceStringResolver.GetString(358618943)
        Me.GetProducerLookUp().Name = ResourceStringResolver.GetString(358983131)
        Me.GetProducerLookUp().ValueMember = ResourceStringResolver.GetString(358619135)
        '
        'OrdersCollection
        '
        Me.GetProducerCollection().ObjectType = GetType(CALTEVEX.COM.dati.produttori)
        Me.GetProducerCollection().Session = Me.GetSession()
        '
        'Column07
        '
        Me.GetColumn07().FieldName = ResourceStringResolver.GetString(358729061)
        Me.GetColumn07().Name = ResourceStringResolver.GetString(359019186)
        Me.GetColumn07().OptionsColumn.ReadOnly = True
        Me.GetColumn07().OptionsColumn.ShowInCustomizationForm = False
        '
        'Column08
        '
        Me.GetColumn08().FieldName = ResourceStringResolver.GetString(358618881)
        Me.GetColumn08().Name = ResourceStringResolver.GetString(358729662)
        Me.GetColumn08().OptionsColumn.ReadOnly = True
        Me.GetColumn08().OptionsColumn.ShowInCustomizationForm = False
        '
        'Column09
        '
        Me.GetColumn09().FieldName = ResourceStringResolver.GetString(358632907)
        Me.GetColumn09().Name = ResourceStringResolver.GetString(358755932)
        Me.GetColumn09().OptionsColumn.ReadOnly = True
        Me.GetColumn09().OptionsColumn.ShowInCustomizationForm = False
        '
        'Column10
        '
        Me.GetColumn10().DisplayFormat.FormatString = ResourceStringResolver.GetString(358634584)
        Me.GetColumn10().DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GetColumn10().FieldName = ResourceStringResolver.GetString(358724842)
        Me.GetColumn10().Name = ResourceStringResolver.GetString(358724807)
        Me.GetColumn10().OptionsColumn.ReadOnly = True
        '
        'Column11
        '
        Me.GetColumn11().DisplayFormat.FormatString = ResourceStringResolver.GetString(358634584)
        Me.GetColumn11().DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GetColumn11().FieldName = ResourceStringResolver.GetString(358724632)
        Me.GetColumn11().Name = ResourceStringResolver.GetString(358724734)
        Me.GetColumn11().OptionsColumn.ReadOnly = True
        '
        'Column12
        '
        Me.GetColumn12().DisplayFormat.FormatString = ResourceStringResolver.GetString(358634584)
        Me.GetColumn12().DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GetColumn12().FieldName = ResourceStringResolver.GetString(358724685)
        Me.GetColumn12().Name = ResourceStringResolver.GetString(358724518)
        Me.GetColumn12().OptionsColumn.ReadOnly = True
        '
        'ColorColumn
        '
        Me.GetColorColumn().DisplayFormat.FormatString = ResourceStringResolver.GetString(358634584)
        Me.GetColorColumn().DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GetColorColumn().FieldName = ResourceStringResolver.GetString(358724579)
        Me.GetColorColumn().Name = ResourceStringResolver.GetString(358724569)
        '
        'Column13
        '
        Me.GetColumn13().FieldName = ResourceStringResolver.GetString(358724373)
        Me.GetColumn13().Name = ResourceStringResolver.GetString(358724358)
        Me.GetColumn13().OptionsColumn.ReadOnly = True
        Me.GetColumn13().OptionsColumn.ShowInCustomizationForm = False
        '
        'Column14
        '
        Me.GetColumn14().FieldName = ResourceStringResolver.GetString(358724470)
        Me.GetColumn14().Name = ResourceStringResolver.GetString(358724472)
        Me.GetColumn14().OptionsColumn.ReadOnly = True
        Me.GetColumn14().OptionsColumn.ShowInCustomizationForm = False
        '
        'Column15
        '
        Me.GetColumn15().FieldName = ResourceStringResolver.GetString(358724457)
        Me.GetColumn15().Name = ResourceStringResolver.GetString(358724440)
        Me.GetColumn15().OptionsColumn.ReadOnly = True
        Me.GetColumn15().OptionsColumn.ShowInCustomizationForm = False
        '
        'Column16
        '
        Me.GetColumn16().FieldName = ResourceStringResolver.GetString(358724278)
        Me.GetColumn16().Name = ResourceStringResolver.GetString(358724261)
        Me.GetColumn16().OptionsColumn.ReadOnly = True
        Me.GetColumn16().Visible = True
        Me.GetColumn16().VisibleIndex = 6
        Me.GetColumn16().Width = 49
        '
        'Column17
        '
        Me.GetColumn17().FieldName = ResourceStringResolver.GetString(358632968)
        Me.GetColumn17().Name = ResourceStringResolver.GetString(358724255)
        Me.GetColumn17().OptionsColumn.ReadOnly = True
        '
        'Column18
        '
        Me.GetColumn18().Caption = ResourceStringResolver.GetString(359019183)
        Me.GetColumn18().FieldName = ResourceStringResolver.GetString(359019162)
        Me.GetColumn18().Name = ResourceStringResolver.GetString(359019162)
        Me.GetColumn18().OptionsColumn.ReadOnly = True
        Me.GetColumn18().UnboundExpression = ResourceStringResolver.GetString(359019145)
        Me.GetColumn18().UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.GetColumn18().Visible = True
        Me.GetColumn18().VisibleIndex = 10
        Me.GetColumn18().Width = 67
        '
        'Column19
        '
        Me.GetColumn19().Caption = ResourceStringResolver.GetString(358691673)
        Me.GetColumn19().FieldName = ResourceStringResolver.GetString(359019016)
        Me.GetColumn19().Name = ResourceStringResolver.GetString(358730142)
        Me.GetColumn19().OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.GetColumn19().OptionsColumn.ReadOnly = True
        Me.GetColumn19().UnboundExpression = ResourceStringResolver.GetString(359019129)
        Me.GetColumn19().UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.GetColumn19().Visible = True
        Me.GetColumn19().VisibleIndex = 8
        Me.GetColumn19().Width = 49
        '
        'SizeColumn
        '
        Me.GetSizeColumn().Caption = ResourceStringResolver.GetString(358724018)
        Me.GetSizeColumn().FieldName = ResourceStringResolver.GetString(358724000)
        Me.GetSizeColumn().Name = ResourceStringResolver.GetString(358724000)
        Me.GetSizeColumn().UnboundExpression = ResourceStringResolver.GetString(358723997)
        Me.GetSizeColumn().UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.GetSizeColumn().Visible = True
        Me.GetSizeColumn().VisibleIndex = 9
        Me.GetSizeColumn().Width = 47
        '
        'Column20
        '
        Me.GetColumn20().Caption = ResourceStringResolver.GetString(359019073)
        Me.GetColumn20().FieldName = ResourceStringResolver.GetString(359018928)
        Me.GetColumn20().Name = ResourceStringResolver.GetString(359018915)
        Me.GetColumn20().Visible = True
        Me.GetColumn20().VisibleIndex = 7
        Me.GetColumn20().Width = 44
        '
        'ArticleSizeColumn
        '
        Me.GetArticleSizeColumn().Caption = ResourceStringResolver.GetString(358691982)
        Me.GetArticleSizeColumn().ColumnEdit = Me.GetSizeLookUp()
        Me.GetArticleSizeColumn().FieldName = ResourceStringResolver.GetString(358723599)
        Me.GetArticleSizeColumn().Name = ResourceStringResolver.GetString(358723708)
        Me.GetArticleSizeColumn().OptionsColumn.AllowEdit = False
        Me.GetArticleSizeColumn().OptionsColumn.ReadOnly = True
        Me.GetArticleSizeColumn().Visible = True
        Me.GetArticleSizeColumn().VisibleIndex = 3
        Me.GetArticleSizeColumn().Width = 47
        '
        'SizeLookUp
        '
        Me.GetSizeLookUp().AutoHeight = False
        Me.GetSizeLookUp().Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GetSizeLookUp().Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358618943), ResourceStringResolver.GetString(358618943), 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358723692), ResourceStringResolver.GetString(358723692), 70, DevExpress.Utils.FormatType.Numeric, "", False, DevExpress.Utils.HorzAlignment.Far, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358723674), ResourceStringResolver.GetString(358723658), 61, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.GetSizeLookUp().DataSource = Me.GetSizeCollection()
        Me.GetSizeLookUp().DisplayMember = ResourceStringResolver.GetString(358618943)
        Me.GetSizeLookUp().Name = ResourceStringResolver.GetString(358727608)
        Me.GetSizeLookUp().ValueMember = ResourceStringResolver.GetString(358619135)
        '
        'SizeCollection
        '
        Me.GetSizeCollection().ObjectType = GetType(CALTEVEX.COM.dati.taglia)
        Me.GetSizeCollection().Session = Me.GetSession()
        '
        'ArticleColorColumn
        '
        Me.GetArticleColorColumn().Caption = ResourceStringResolver.GetString(358691896)
        Me.GetArticleColorColumn().ColumnEdit = Me.GetColorLookUp()
        Me.GetArticleColorColumn().FieldName = ResourceStringResolver.GetString(358727643)
        Me.GetArticleColorColumn().Name = ResourceStringResolver.GetString(358727624)
        Me.GetArticleColorColumn().OptionsColumn.AllowEdit = False
        Me.GetArticleColorColumn().OptionsColumn.ReadOnly = True
        Me.GetArticleColorColumn().Visible = True
        Me.GetArticleColorColumn().VisibleIndex = 4
        Me.GetArticleColorColumn().Width = 47
        '
        'ColorLookUp
        '
        Me.GetColorLookUp().AutoHeight = False
        Me.GetColorLookUp().Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GetColorLookUp().Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358618943), ResourceStringResolver.GetString(358618943), 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near, DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.GetColorLookUp().DataSource = Me.GetColorCollection()
        Me.GetColorLookUp().DisplayMember = ResourceStringResolver.GetString(358618943)
        Me.GetColorLookUp().Name = ResourceStringResolver.GetString(358727480)
        Me.GetColorLookUp().ValueMember = ResourceStringResolver.GetString(358619135)
        '
        'ColorCollection
        '
        Me.GetColorCollection().ObjectType = GetType(CALTEVEX.COM.dati.colore)
        Me.GetColorCollection().Session = Me.GetSession()
        '
        'SizeSystemColumn
        '
        Me.GetSizeSystemColumn().ColumnEdit = Me.GetSizeSystemLookUp()
        Me.GetSizeSystemColumn().FieldName = ResourceStringResolver.GetString(358723796)
        Me.GetSizeSystemColumn().Name = ResourceStringResolver.GetString(359018908)
        Me.GetSizeSystemColumn().OptionsColumn.AllowEdit = False
        Me.GetSizeSystemColumn().OptionsColumn.ReadOnly = True
        '
        'SizeSystemLookUp
        '
        Me.GetSizeSystemLookUp().AutoHeight = False
        Me.GetSizeSystemLookUp().Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GetSizeSystemLookUp().Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358684836), ResourceStringResolver.GetString(358684836), 31, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358618943), ResourceStringResolver.GetString(358618943), 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.GetSizeSystemLookUp().DataSource = Me.GetSizeSystemCollection()
        Me.GetSizeSystemLookUp().DisplayMember = ResourceStringResolver.GetString(358618943)
        Me.GetSizeSystemLookUp().Name = ResourceStringResolver.GetString(358874663)
        Me.GetSizeSystemLookUp().ValueMember = ResourceStringResolver.GetString(358619135)
        '
        'SizeSystemCollection
        '
        Me.GetSizeSystemCollection().ObjectType = GetType(CALTEVEX.COM.dati.tgSistema)
        Me.GetSizeSystemCollection().Session = Me.GetSession()
        '
        'ArticleCupColumn
        '
        Me.GetArticleCupColumn().Caption = ResourceStringResolver.GetString(358691842)
        Me.GetArticleCupColumn().ColumnEdit = Me.GetCupLookUp()
        Me.GetArticleCupColumn().FieldName = ResourceStringResolver.GetString(358727313)
        Me.GetArticleCupColumn().Name = ResourceStringResolver.GetString(358727297)
        Me.GetArticleCupColumn().Visible = True
        Me.GetArticleCupColumn().VisibleIndex = 5
        Me.GetArticleCupColumn().Width = 47
        '
        'SupplierLookUp
        '
        Me.GetCupLookUp().AutoHeight = False
        Me.GetCupLookUp().Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GetCupLookUp().Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358618943), ResourceStringResolver.GetString(358691842), 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.GetCupLookUp().DataSource = Me.GetCupCollection()
        Me.GetCupLookUp().DisplayMember = ResourceStringResolver.GetString(358618943)
        Me.GetCupLookUp().Name = ResourceStringResolver.GetString(358727408)
        Me.GetCupLookUp().ValueMember = ResourceStringResolver.GetString(358619135)
        '
        'StockCollection
        '
        Me.GetCupCollection().ObjectType = GetType(CALTEVEX.COM.dati.coppa)
        Me.GetCupCollection().Session = Me.GetSession()
        '
        'ArticleColumn
        '
        Me.GetArticleColumn().FieldName = ResourceStringResolver.GetString(358724183)
        Me.GetArticleColumn().Name = ResourceStringResolver.GetString(358724167)
        '
        'TotalColumn
        '
        Me.GetArticleGenderColumn().ColumnEdit = Me.GetGenderLookUp()
        Me.GetArticleGenderColumn().FieldName = ResourceStringResolver.GetString(358727508)
        Me.GetArticleGenderColumn().Name = ResourceStringResolver.GetString(359018999)
        '
        'ProviderLookUp
        '
        Me.GetGenderLookUp().AutoHeight = False
        Me.GetGenderLookUp().Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GetGenderLookUp().Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358618943), ResourceStringResolver.GetString(358614614), 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.GetGenderLookUp().DataSource = Me.GetGenderCollection()
        Me.GetGenderLookUp().DisplayMember = ResourceStringResolver.GetString(358618943)
        Me.GetGenderLookUp().Name = ResourceStringResolver.GetString(359018980)
        Me.GetGenderLookUp().ValueMember = ResourceStringResolver.GetString(358619135)
        '
        'ItemsCollection
        '
        Me.GetGenderCollection().ObjectType = GetType(CALTEVEX.COM.dati.genere)
        Me.GetGenderCollection().Session = Me.GetSession()
        '
        'StockColumn
        '
        Me.GetStockColumn().FieldName = ResourceStringResolver.GetString(358632968)
        Me.GetStockColumn().Name = ResourceStringResolver.GetString(359018964)
        Me.GetStockColumn().OptionsColumn.AllowEdit = False
        '
        'Layout
        '
        Me.GetLayout().Controls.Add(Me.GetApplyButton())
        Me.GetLayout().Controls.Add(Me.GetCustomizeOrderGridButton())
        Me.GetLayout().Controls.Add(Me.GetEnterQuantityButton())
        Me.GetLayout().Controls.Add(Me.GetFilterButton())
        Me.GetLayout().Controls.Add(Me.GetSaveOrderButton())
        Me.GetLayout().Controls.Add(Me.GetClearOrderButton())
        Me.GetLayout().Controls.Add(Me.GetSearch())
        Me.GetLayout().Controls.Add(Me.GetMainGrid())
        Me.GetLayout().Controls.Add(Me.GetSecondaryGrid())
        Me.GetLayout().Controls.Add(Me.GetSupplierFilterLookUp())
        Me.GetLayout().Dock = System.Windows.Forms.DockStyle.Fill
        Me.GetLayout().Location = New System.Drawing.Point(0, 0)
        Me.GetLayout().Name = ResourceStringResolver.GetString(358643298)
        Me.GetLayout().OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1134, 216, 250, 350)
        Me.GetLayout().Root = Me.GetLayoutRootGroup()
        Me.GetLayout().Size = New System.Drawing.Size(786, 488)
        Me.GetLayout().TabIndex = 1
        Me.GetLayout().Text = ResourceStringResolver.GetString(358643298)
        '
        'ApplyButton
        '
        Me.GetApplyButton().Image = ImageResources.zzc
        Me.GetApplyButton().Location = New System.Drawing.Point(250, 266)
        Me.GetApplyButton().Name = ResourceStringResolver.GetString(359018954)
        Me.GetApplyButton().Size = New System.Drawing.Size(90, 22)
        Me.GetApplyButton().StyleController = Me.GetLayout()
        ToolTipTitleItem1.Text = ResourceStringResolver.GetString(359018785)
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = ResourceStringResolver.GetString(359018759)
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.GetApplyButton().SuperTip = SuperToolTip1
        Me.GetApplyButton().TabIndex = 12
        Me.GetApplyButton().Text = ResourceStringResolver.GetString(358800169)
        '
        'CustomizeOrderGridButton
        '
        Me.GetCustomizeOrderGridButton().Image = ImageResources.aabk
        Me.GetCustomizeOrderGridButton().Location = New System.Drawing.Point(409, 266)
        Me.GetCustomizeOrderGridButton().Name = ResourceStringResolver.GetString(358885136)
        Me.GetCustomizeOrderGridButton().Size = New System.Drawing.Size(94, 22)
        Me.GetCustomizeOrderGridButton().StyleController = Me.GetLayout()
        Me.GetCustomizeOrderGridButton().TabIndex = 11
        Me.GetCustomizeOrderGridButton().Text = ResourceStringResolver.GetString(359018857)
        '
        'EnterQuantityButton
        '
        Me.GetEnterQuantityButton().Image = ImageResources.aadf
        Me.GetEnterQuantityButton().Location = New System.Drawing.Point(97, 266)
        Me.GetEnterQuantityButton().Name = ResourceStringResolver.GetString(359018842)
        Me.GetEnterQuantityButton().Size = New System.Drawing.Size(78, 22)
        Me.GetEnterQuantityButton().StyleController = Me.GetLayout()
        ToolTipTitleItem2.Text = ResourceStringResolver.GetString(359018826)
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = ResourceStringResolver.GetString(359018656)
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.GetEnterQuantityButton().SuperTip = SuperToolTip2
        Me.GetEnterQuantityButton().TabIndex = 10
        Me.GetEnterQuantityButton().Text = ResourceStringResolver.GetString(359018700)
        '
        'FilterButton
        '
        Me.GetFilterButton().Image = ImageResources.aadf
        Me.GetFilterButton().Location = New System.Drawing.Point(17, 266)
        Me.GetFilterButton().Name = ResourceStringResolver.GetString(359018546)
        Me.GetFilterButton().Size = New System.Drawing.Size(76, 22)
        Me.GetFilterButton().StyleController = Me.GetLayout()
        ToolTipTitleItem3.Text = ResourceStringResolver.GetString(359018826)
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = ResourceStringResolver.GetString(359018516)
        ToolTipTitleItem4.LeftIndent = 6
        ToolTipTitleItem4.Text = ResourceStringResolver.GetString(359022522)
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        SuperToolTip3.Items.Add(ToolTipTitleItem4)
        Me.GetFilterButton().SuperTip = SuperToolTip3
        Me.GetFilterButton().TabIndex = 9
        '
        'SaveOrderButton
        '
        Me.GetSaveOrderButton().Image = CType(resources.GetObject(ResourceStringResolver.GetString(358741833)), System.Drawing.Image)
        Me.GetSaveOrderButton().Location = New System.Drawing.Point(5, 445)
        Me.GetSaveOrderButton().Name = ResourceStringResolver.GetString(358741664)
        Me.GetSaveOrderButton().Size = New System.Drawing.Size(386, 38)
        Me.GetSaveOrderButton().StyleController = Me.GetLayout()
        Me.GetSaveOrderButton().TabIndex = 8
        Me.GetSaveOrderButton().Text = ResourceStringResolver.GetString(358757637)
        '
        'ClearOrderButton
        '
        Me.GetClearOrderButton().Image = CType(resources.GetObject(ResourceStringResolver.GetString(359022481)), System.Drawing.Image)
        Me.GetClearOrderButton().Location = New System.Drawing.Point(395, 445)
        Me.GetClearOrderButton().Name = ResourceStringResolver.GetString(359022579)
        Me.GetClearOrderButton().Size = New System.Drawing.Size(386, 38)
        Me.GetClearOrderButton().StyleController = Me.GetLayout()
        Me.GetClearOrderButton().TabIndex = 7
        Me.GetClearOrderButton().Text = ResourceStringResolver.GetString(358810362)
        '
        'Search
        '
        Me.GetSearch().Client = Me.GetMainGrid()
        Me.GetSearch().Location = New System.Drawing.Point(507, 266)
        Me.GetSearch().Name = ResourceStringResolver.GetString(358634409)
        Me.GetSearch().Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Repository.SearchButton()})
        Me.GetSearch().Properties.Client = Me.GetMainGrid()
        Me.GetSearch().Properties.NullValuePrompt = ResourceStringResolver.GetString(359022571)
        Me.GetSearch().Size = New System.Drawing.Size(262, 20)
        Me.GetSearch().StyleController = Me.GetLayout()
        Me.GetSearch().TabIndex = 6
        '
        'SecondaryGrid
        '
        Me.GetSecondaryGrid().Cursor = System.Windows.Forms.Cursors.Default
        Me.GetSecondaryGrid().DataSource = Me.GetSecondaryRecords()
        Me.GetSecondaryGrid().Location = New System.Drawing.Point(17, 55)
        Me.GetSecondaryGrid().MainView = Me.GetSecondaryView()
        Me.GetSecondaryGrid().Name = ResourceStringResolver.GetString(358807290)
        Me.GetSecondaryGrid().Size = New System.Drawing.Size(752, 169)
        Me.GetSecondaryGrid().TabIndex = 5
        Me.GetSecondaryGrid().ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GetSecondaryView()})
        '
        'SecondaryRecords
        '
        Me.GetSecondaryRecords().ObjectType = GetType(CaltevexCom.tmp.ordine)
        Me.GetSecondaryRecords().Session = Me.GetSecondarySession()
        '
        'SecondarySession
        '
        Me.GetSecondarySession().IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.GetSecondarySession().TrackPropertiesModifications = False
        '
        'SecondaryView
        '
        Me.GetSecondaryView().Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GetColumn21(), Me.GetColumn22(), Me.GetColumn23(), Me.GetColumn24(), Me.GetColumn25(), Me.GetColumn26(), Me.GetOrderSizeColumn(), Me.GetColumn32(), Me.GetColumn27(), Me.GetOrderCupColumn(), Me.GetCodeColumn(), Me.GetDescriptionColumn(), Me.GetQuantityColumn(), Me.GetPriceColumn(), Me.GetVatColumn(), Me.GetCupColumn(), Me.GetLineTotalColumn(), Me.GetOrderedColumn()})
        Me.GetSecondaryView().GridControl = Me.GetSecondaryGrid()
        Me.GetSecondaryView().Name = ResourceStringResolver.GetString(359022387)
        Me.GetSecondaryView().OptionsNavigation.AutoFocusNewRow = True
        Me.GetSecondaryView().OptionsView.ShowFooter = True
        Me.GetSecondaryView().OptionsView.ShowGroupPanel = False
        '
        'Column21
        '
        Me.GetColumn21().FieldName = ResourceStringResolver.GetString(358667947)
        Me.GetColumn21().Name = ResourceStringResolver.GetString(358730791)
        Me.GetColumn21().OptionsColumn.ShowInCustomizationForm = False
        '
        'Column22
        '
        Me.GetColumn22().FieldName = ResourceStringResolver.GetString(358800119)
        Me.GetColumn22().Name = ResourceStringResolver.GetString(358800101)
        Me.GetColumn22().OptionsColumn.ShowInCustomizationForm = False
        '
        'Column23
        '
        Me.GetColumn23().FieldName = ResourceStringResolver.GetString(358619109)
        Me.GetColumn23().Name = ResourceStringResolver.GetString(359022371)
        Me.GetColumn23().OptionsColumn.AllowEdit = False
        Me.GetColumn23().Visible = True
        Me.GetColumn23().VisibleIndex = 0
        Me.GetColumn23().Width = 65
        '
        'Column24
        '
        Me.GetColumn24().FieldName = ResourceStringResolver.GetString(358618943)
        Me.GetColumn24().Name = ResourceStringResolver.GetString(358755257)
        Me.GetColumn24().OptionsColumn.AllowEdit = False
        Me.GetColumn24().Visible = True
        Me.GetColumn24().VisibleIndex = 1
        Me.GetColumn24().Width = 298
        '
        'Column25
        '
        Me.GetColumn25().FieldName = ResourceStringResolver.GetString(358963663)
        Me.GetColumn25().Name = ResourceStringResolver.GetString(359022364)
        Me.GetColumn25().OptionsColumn.ShowInCustomizationForm = False
        '
        'Column26
        '
        Me.GetColumn26().FieldName = ResourceStringResolver.GetString(358632968)
        Me.GetColumn26().Name = ResourceStringResolver.GetString(359022454)
        Me.GetColumn26().OptionsColumn.AllowEdit = False
        '
        'OrderSizeColumn
        '
        Me.GetOrderSizeColumn().Caption = ResourceStringResolver.GetString(358691982)
        Me.GetOrderSizeColumn().FieldName = ResourceStringResolver.GetString(358633047)
        Me.GetOrderSizeColumn().Name = ResourceStringResolver.GetString(359022444)
        Me.GetOrderSizeColumn().Visible = True
        Me.GetOrderSizeColumn().VisibleIndex = 2
        Me.GetOrderSizeColumn().Width = 39
        '
        'Column32
        '
        Me.GetColumn32().FieldName = ResourceStringResolver.GetString(358633058)
        Me.GetColumn32().Name = ResourceStringResolver.GetString(359022427)
        Me.GetColumn32().Visible = True
        Me.GetColumn32().VisibleIndex = 3
        Me.GetColumn32().Width = 160
        '
        'Column27
        '
        Me.GetColumn27().FieldName = ResourceStringResolver.GetString(358618365)
        Me.GetColumn27().Name = ResourceStringResolver.GetString(358730739)
        Me.GetColumn27().Visible = True
        Me.GetColumn27().VisibleIndex = 5
        Me.GetColumn27().Width = 99
        '
        'SupplierColumn
        '
        Me.GetOrderCupColumn().FieldName = ResourceStringResolver.GetString(358633048)
        Me.GetOrderCupColumn().Name = ResourceStringResolver.GetString(359022262)
        Me.GetOrderCupColumn().Visible = True
        Me.GetOrderCupColumn().VisibleIndex = 4
        Me.GetOrderCupColumn().Width = 59
        '
        'CodeColumn
        '
        Me.GetCodeColumn().FieldName = ResourceStringResolver.GetString(358985942)
        Me.GetCodeColumn().Name = ResourceStringResolver.GetString(359022244)
        Me.GetCodeColumn().OptionsColumn.ShowInCustomizationForm = False
        '
        'DescriptionColumn
        '
        Me.GetDescriptionColumn().Caption = ResourceStringResolver.GetString(359022225)
        Me.GetDescriptionColumn().DisplayFormat.FormatString = ResourceStringResolver.GetString(358634584)
        Me.GetDescriptionColumn().DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GetDescriptionColumn().FieldName = ResourceStringResolver.GetString(358985762)
        Me.GetDescriptionColumn().Name = ResourceStringResolver.GetString(359012142)
        Me.GetDescriptionColumn().Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, ResourceStringResolver.GetString(358985762), ResourceStringResolver.GetString(358744324))})
        '
        'QuantityColumn
        '
        Me.GetQuantityColumn().Caption = ResourceStringResolver.GetString(359022324)
        Me.GetQuantityColumn().DisplayFormat.FormatString = ResourceStringResolver.GetString(358634584)
        Me.GetQuantityColumn().DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GetQuantityColumn().FieldName = ResourceStringResolver.GetString(358985777)
        Me.GetQuantityColumn().Name = ResourceStringResolver.GetString(359022305)
        Me.GetQuantityColumn().Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, ResourceStringResolver.GetString(358985777), ResourceStringResolver.GetString(358744324))})
        '
        'PriceColumn
        '
        Me.GetPriceColumn().DisplayFormat.FormatString = ResourceStringResolver.GetString(358634584)
        Me.GetPriceColumn().DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GetPriceColumn().FieldName = ResourceStringResolver.GetString(358985744)
        Me.GetPriceColumn().Name = ResourceStringResolver.GetString(359022289)
        '
        'VatColumn
        '
        Me.GetVatColumn().DisplayFormat.FormatString = ResourceStringResolver.GetString(358634584)
        Me.GetVatColumn().DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GetVatColumn().FieldName = ResourceStringResolver.GetString(358724579)
        Me.GetVatColumn().Name = ResourceStringResolver.GetString(359022130)
        '
        'CupColumn
        '
        Me.GetCupColumn().Caption = ResourceStringResolver.GetString(358931948)
        Me.GetCupColumn().DisplayFormat.FormatString = ResourceStringResolver.GetString(358634584)
        Me.GetCupColumn().DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GetCupColumn().FieldName = ResourceStringResolver.GetString(358985846)
        Me.GetCupColumn().Name = ResourceStringResolver.GetString(359022100)
        Me.GetCupColumn().Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, ResourceStringResolver.GetString(358985846), ResourceStringResolver.GetString(358744324))})
        Me.GetCupColumn().Visible = True
        Me.GetCupColumn().VisibleIndex = 6
        '
        'GenderColumn
        '
        Me.GetLineTotalColumn().Caption = ResourceStringResolver.GetString(358922036)
        Me.GetLineTotalColumn().DisplayFormat.FormatString = ResourceStringResolver.GetString(358634584)
        Me.GetLineTotalColumn().DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GetLineTotalColumn().FieldName = ResourceStringResolver.GetString(358977315)
        Me.GetLineTotalColumn().Name = ResourceStringResolver.GetString(359022093)
        Me.GetLineTotalColumn().Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, ResourceStringResolver.GetString(358977315), ResourceStringResolver.GetString(358744324))})
        Me.GetLineTotalColumn().Visible = True
        Me.GetLineTotalColumn().VisibleIndex = 7
        '
        'OrderedColumn
        '
        Me.GetOrderedColumn().FieldName = ResourceStringResolver.GetString(358632862)
        Me.GetOrderedColumn().Name = ResourceStringResolver.GetString(358884719)
        '
        'Lookup
        '
        Me.GetSupplierFilterLookUp().Location = New System.Drawing.Point(52, 5)
        Me.GetSupplierFilterLookUp().Name = ResourceStringResolver.GetString(358634370)
        Me.GetSupplierFilterLookUp().Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.GetSupplierFilterLookUp().Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Right)})
        Me.GetSupplierFilterLookUp().Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358632925), ResourceStringResolver.GetString(358724301), 65, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358618943), ResourceStringResolver.GetString(358618943), 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.GetSupplierFilterLookUp().Properties.DataSource = Me.GetSupplierCollection()
        Me.GetSupplierFilterLookUp().Properties.DisplayMember = ResourceStringResolver.GetString(358618943)
        Me.GetSupplierFilterLookUp().Properties.NullText = ResourceStringResolver.GetString(359022191)
        Me.GetSupplierFilterLookUp().Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.GetSupplierFilterLookUp().Properties.ValueMember = ResourceStringResolver.GetString(358619135)
        Me.GetSupplierFilterLookUp().Size = New System.Drawing.Size(729, 20)
        Me.GetSupplierFilterLookUp().StyleController = Me.GetLayout()
        Me.GetSupplierFilterLookUp().TabIndex = 4
        '
        'FilteredRecords
        '
        Me.GetSupplierCollection().ObjectType = GetType(CALTEVEX.COM.dati.fornitore)
        Me.GetSupplierCollection().Session = Me.GetSession()
        '
        'LayoutRootGroup
        '
        Me.GetLayoutRootGroup().CustomizationFormText = ResourceStringResolver.GetString(358631559)
        Me.GetLayoutRootGroup().EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.GetLayoutRootGroup().GroupBordersVisible = False
        Me.GetLayoutRootGroup().Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.GetSupplierFilterItem(), Me.GetOrderGroup(), Me.GetArticleGroup(), Me.GetSplitter(), Me.GetClearOrderItem(), Me.GetSaveOrderItem()})
        Me.GetLayoutRootGroup().Location = New System.Drawing.Point(0, 0)
        Me.GetLayoutRootGroup().Name = ResourceStringResolver.GetString(358631559)
        Me.GetLayoutRootGroup().Padding = New DevExpress.XtraLayout.Utils.Padding(3, 3, 3, 3)
        Me.GetLayoutRootGroup().Size = New System.Drawing.Size(786, 488)
        Me.GetLayoutRootGroup().Text = ResourceStringResolver.GetString(358631559)
        Me.GetLayoutRootGroup().TextVisible = False
        '
        'SupplierFilterItem
        '
        Me.GetSupplierFilterItem().Control = Me.GetSupplierFilterLookUp()
        Me.GetSupplierFilterItem().CustomizationFormText = ResourceStringResolver.GetString(358724340)
        Me.GetSupplierFilterItem().Location = New System.Drawing.Point(0, 0)
        Me.GetSupplierFilterItem().Name = ResourceStringResolver.GetString(358808180)
        Me.GetSupplierFilterItem().Size = New System.Drawing.Size(780, 24)
        Me.GetSupplierFilterItem().Text = ResourceStringResolver.GetString(358724340)
        Me.GetSupplierFilterItem().TextSize = New System.Drawing.Size(44, 13)
        '
        'OrderGroup
        '
        Me.GetOrderGroup().CustomizationFormText = ResourceStringResolver.GetString(358945033)
        Me.GetOrderGroup().Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.GetOrderGridItem()})
        Me.GetOrderGroup().Location = New System.Drawing.Point(0, 24)
        Me.GetOrderGroup().Name = ResourceStringResolver.GetString(359022156)
        Me.GetOrderGroup().Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 4, 4)
        Me.GetOrderGroup().Size = New System.Drawing.Size(780, 206)
        Me.GetOrderGroup().Text = ResourceStringResolver.GetString(358945033)
        '
        'OrderGridItem
        '
        Me.GetOrderGridItem().Control = Me.GetSecondaryGrid()
        Me.GetOrderGridItem().CustomizationFormText = ResourceStringResolver.GetString(359022013)
        Me.GetOrderGridItem().Location = New System.Drawing.Point(0, 0)
        Me.GetOrderGridItem().Name = ResourceStringResolver.GetString(359022013)
        Me.GetOrderGridItem().Size = New System.Drawing.Size(756, 173)
        Me.GetOrderGridItem().Text = ResourceStringResolver.GetString(359022013)
        Me.GetOrderGridItem().TextSize = New System.Drawing.Size(0, 0)
        Me.GetOrderGridItem().TextToControlDistance = 0
        Me.GetOrderGridItem().TextVisible = False
        '
        'ArticleGroup
        '
        Me.GetArticleGroup().CustomizationFormText = ResourceStringResolver.GetString(358617094)
        Me.GetArticleGroup().Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.GetSearchItem(), Me.GetMainGridItem(), Me.GetSpacer(), Me.GetFilterItem(), Me.GetEnterQuantityItem(), Me.GetCustomizeOrderGridItem(), Me.GetApplyItem(), Me.GetSpacerItem()})
        Me.GetArticleGroup().Location = New System.Drawing.Point(0, 235)
        Me.GetArticleGroup().Name = ResourceStringResolver.GetString(359021997)
        Me.GetArticleGroup().Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 4, 4)
        Me.GetArticleGroup().Size = New System.Drawing.Size(780, 205)
        Me.GetArticleGroup().Text = ResourceStringResolver.GetString(358617094)
        '
        'SearchItem
        '
        Me.GetSearchItem().Control = Me.GetSearch()
        Me.GetSearchItem().CustomizationFormText = ResourceStringResolver.GetString(359021979)
        Me.GetSearchItem().Location = New System.Drawing.Point(490, 0)
        Me.GetSearchItem().Name = ResourceStringResolver.GetString(359021979)
        Me.GetSearchItem().Size = New System.Drawing.Size(266, 26)
        Me.GetSearchItem().Text = ResourceStringResolver.GetString(359021979)
        Me.GetSearchItem().TextSize = New System.Drawing.Size(0, 0)
        Me.GetSearchItem().TextToControlDistance = 0
        Me.GetSearchItem().TextVisible = False
        '
        'MainGridItem
        '
        Me.GetMainGridItem().Control = Me.GetMainGrid()
        Me.GetMainGridItem().CustomizationFormText = ResourceStringResolver.GetString(359022067)
        Me.GetMainGridItem().Location = New System.Drawing.Point(0, 26)
        Me.GetMainGridItem().Name = ResourceStringResolver.GetString(359022067)
        Me.GetMainGridItem().Size = New System.Drawing.Size(756, 146)
        Me.GetMainGridItem().Text = ResourceStringResolver.GetString(359022067)
        Me.GetMainGridItem().TextSize = New System.Drawing.Size(0, 0)
        Me.GetMainGridItem().TextToControlDistance = 0
        Me.GetMainGridItem().TextVisible = False
        '
        'Spacer
        '
        Me.GetSpacer().AllowHotTrack = False
        Me.GetSpacer().CustomizationFormText = ResourceStringResolver.GetString(358644756)
        Me.GetSpacer().Location = New System.Drawing.Point(162, 0)
        Me.GetSpacer().Name = ResourceStringResolver.GetString(358644756)
        Me.GetSpacer().Size = New System.Drawing.Size(71, 26)
        Me.GetSpacer().Text = ResourceStringResolver.GetString(358644756)
        Me.GetSpacer().TextSize = New System.Drawing.Size(0, 0)
        '
        'FilterItem
        '
        Me.GetFilterItem().Control = Me.GetFilterButton()
        Me.GetFilterItem().CustomizationFormText = ResourceStringResolver.GetString(358644922)
        Me.GetFilterItem().Location = New System.Drawing.Point(0, 0)
        Me.GetFilterItem().Name = ResourceStringResolver.GetString(358644922)
        Me.GetFilterItem().Size = New System.Drawing.Size(80, 26)
        Me.GetFilterItem().Text = ResourceStringResolver.GetString(358644922)
        Me.GetFilterItem().TextSize = New System.Drawing.Size(0, 0)
        Me.GetFilterItem().TextToControlDistance = 0
        Me.GetFilterItem().TextVisible = False
        '
        'EnterQuantityItem
        '
        Me.GetEnterQuantityItem().Control = Me.GetEnterQuantityButton()
        Me.GetEnterQuantityItem().CustomizationFormText = ResourceStringResolver.GetString(358644883)
        Me.GetEnterQuantityItem().Location = New System.Drawing.Point(80, 0)
        Me.GetEnterQuantityItem().Name = ResourceStringResolver.GetString(358644883)
        Me.GetEnterQuantityItem().Size = New System.Drawing.Size(82, 26)
        Me.GetEnterQuantityItem().Text = ResourceStringResolver.GetString(358644883)
        Me.GetEnterQuantityItem().TextSize = New System.Drawing.Size(0, 0)
        Me.GetEnterQuantityItem().TextToControlDistance = 0
        Me.GetEnterQuantityItem().TextVisible = False
        '
        'CustomizeOrderGridItem
        '
        Me.GetCustomizeOrderGridItem().Control = Me.GetCustomizeOrderGridButton()
        Me.GetCustomizeOrderGridItem().CustomizationFormText = ResourceStringResolver.GetString(358644872)
        Me.GetCustomizeOrderGridItem().Location = New System.Drawing.Point(392, 0)
        Me.GetCustomizeOrderGridItem().Name = ResourceStringResolver.GetString(358644872)
        Me.GetCustomizeOrderGridItem().Size = New System.Drawing.Size(98, 26)
        Me.GetCustomizeOrderGridItem().Text = ResourceStringResolver.GetString(358644872)
        Me.GetCustomizeOrderGridItem().TextSize = New System.Drawing.Size(0, 0)
        Me.GetCustomizeOrderGridItem().TextToControlDistance = 0
        Me.GetCustomizeOrderGridItem().TextVisible = False
        '
        'ApplyItem
        '
        Me.GetApplyItem().Control = Me.GetApplyButton()
        Me.GetApplyItem().CustomizationFormText = ResourceStringResolver.GetString(358644961)
        Me.GetApplyItem().Location = New System.Drawing.Point(233, 0)
        Me.GetApplyItem().Name = ResourceStringResolver.GetString(358644961)
        Me.GetApplyItem().Size = New System.Drawing.Size(94, 26)
        Me.GetApplyItem().Text = ResourceStringResolver.GetString(358644961)
        Me.GetApplyItem().TextSize = New System.Drawing.Size(0, 0)
        Me.GetApplyItem().TextToControlDistance = 0
        Me.GetApplyItem().TextVisible = False
        '
        'SpacerItem
        '
        Me.GetSpacerItem().AllowHotTrack = False
        Me.GetSpacerItem().CustomizationFormText = ResourceStringResolver.GetString(358643858)
        Me.GetSpacerItem().Location = New System.Drawing.Point(327, 0)
        Me.GetSpacerItem().Name = ResourceStringResolver.GetString(358643858)
        Me.GetSpacerItem().Size = New System.Drawing.Size(65, 26)
        Me.GetSpacerItem().Text = ResourceStringResolver.GetString(358643858)
        Me.GetSpacerItem().TextSize = New System.Drawing.Size(0, 0)
        '
        'Splitter
        '
        Me.GetSplitter().AllowHotTrack = True
        Me.GetSplitter().CustomizationFormText = ResourceStringResolver.GetString(358761997)
        Me.GetSplitter().Location = New System.Drawing.Point(0, 230)
        Me.GetSplitter().Name = ResourceStringResolver.GetString(358761997)
        Me.GetSplitter().Size = New System.Drawing.Size(780, 5)
        '
        'ClearOrderItem
        '
        Me.GetClearOrderItem().Control = Me.GetClearOrderButton()
        Me.GetClearOrderItem().CustomizationFormText = ResourceStringResolver.GetString(358645100)
        Me.GetClearOrderItem().Location = New System.Drawing.Point(390, 440)
        Me.GetClearOrderItem().Name = ResourceStringResolver.GetString(358645100)
        Me.GetClearOrderItem().Size = New System.Drawing.Size(390, 42)
        Me.GetClearOrderItem().Text = ResourceStringResolver.GetString(358645100)
        Me.GetClearOrderItem().TextSize = New System.Drawing.Size(0, 0)
        Me.GetClearOrderItem().TextToControlDistance = 0
        Me.GetClearOrderItem().TextVisible = False
        '
        'SaveOrderItem
        '
        Me.GetSaveOrderItem().Control = Me.GetSaveOrderButton()
        Me.GetSaveOrderItem().CustomizationFormText = ResourceStringResolver.GetString(358645061)
        Me.GetSaveOrderItem().Location = New System.Drawing.Point(0, 440)
        Me.GetSaveOrderItem().Name = ResourceStringResolver.GetString(358645061)
        Me.GetSaveOrderItem().Size = New System.Drawing.Size(390, 42)
        Me.GetSaveOrderItem().Text = ResourceStringResolver.GetString(358645061)
        Me.GetSaveOrderItem().TextSize = New System.Drawing.Size(0, 0)
        Me.GetSaveOrderItem().TextToControlDistance = 0
        Me.GetSaveOrderItem().TextVisible = False
        '
        'BarManager
        '
        Me.GetBarManager().Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.GetToolBar()})
        Me.GetBarManager().DockControls.Add(Me.GetTopDock())
        Me.GetBarManager().DockControls.Add(Me.GetLeftDock())
        Me.GetBarManager().DockControls.Add(Me.GetRightDock())
        Me.GetBarManager().DockControls.Add(Me.GetBottomDock())
        Me.GetBarManager().Form = Me
        Me.GetBarManager().Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.GetReorderButtonItem()})
        Me.GetBarManager().MaxItemId = 1
        Me.GetBarManager().StatusBar = Me.GetToolBar()
        '
        'ToolBar
        '
        Me.GetToolBar().BarName = ResourceStringResolver.GetString(358725846)
        Me.GetToolBar().CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.GetToolBar().DockCol = 0
        Me.GetToolBar().DockRow = 0
        Me.GetToolBar().DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.GetToolBar().LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.GetReorderButtonItem())})
        Me.GetToolBar().OptionsBar.AllowQuickCustomization = False
        Me.GetToolBar().OptionsBar.DrawDragBorder = False
        Me.GetToolBar().OptionsBar.UseWholeRow = True
        Me.GetToolBar().Text = ResourceStringResolver.GetString(358725846)
        '
        'ReorderButtonItem
        '
        Me.GetReorderButtonItem().Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.GetReorderButtonItem().Caption = ResourceStringResolver.GetString(358938398)
        Me.GetReorderButtonItem().Glyph = ImageResources.zys
        Me.GetReorderButtonItem().Id = 0
        Me.GetReorderButtonItem().Name = ResourceStringResolver.GetString(359022060)
        ToolTipTitleItem5.Text = ResourceStringResolver.GetString(359022043)
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = ResourceStringResolver.GetString(359021875)
        SuperToolTip4.Items.Add(ToolTipTitleItem5)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.GetReorderButtonItem().SuperTip = SuperToolTip4
        '
        'TopDock
        '
        Me.GetTopDock().CausesValidation = False
        Me.GetTopDock().Dock = System.Windows.Forms.DockStyle.Top
        Me.GetTopDock().Location = New System.Drawing.Point(0, 0)
        Me.GetTopDock().Size = New System.Drawing.Size(786, 0)
        '
        'LeftDock
        '
        Me.GetLeftDock().CausesValidation = False
        Me.GetLeftDock().Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GetLeftDock().Location = New System.Drawing.Point(0, 488)
        Me.GetLeftDock().Size = New System.Drawing.Size(786, 27)
        '
        'RightDock
        '
        Me.GetRightDock().CausesValidation = False
        Me.GetRightDock().Dock = System.Windows.Forms.DockStyle.Left
        Me.GetRightDock().Location = New System.Drawing.Point(0, 0)
        Me.GetRightDock().Size = New System.Drawing.Size(0, 488)
        '
        'BottomDock
        '
        Me.GetBottomDock().CausesValidation = False
        Me.GetBottomDock().Dock = System.Windows.Forms.DockStyle.Right
        Me.GetBottomDock().Location = New System.Drawing.Point(786, 0)
        Me.GetBottomDock().Size = New System.Drawing.Size(0, 488)
        '
        'FlyoutPanel
        '
        Me.GetFlyoutPanel().Controls.Add(Me.GetFlyoutPanelControl())
        Me.GetFlyoutPanel().Location = New System.Drawing.Point(0, 0)
        Me.GetFlyoutPanel().Name = ResourceStringResolver.GetString(358740824)
        Me.GetFlyoutPanel().OwnerControl = Me.GetMainGrid()
        Me.GetFlyoutPanel().Size = New System.Drawing.Size(214, 93)
        Me.GetFlyoutPanel().TabIndex = 6
        '
        'FlyoutPanelControl
        '
        Me.GetFlyoutPanelControl().Controls.Add(Me.GetLayoutControl())
        Me.GetFlyoutPanelControl().Dock = System.Windows.Forms.DockStyle.Fill
        Me.GetFlyoutPanelControl().FlyoutPanel = Me.GetFlyoutPanel()
        Me.GetFlyoutPanelControl().Location = New System.Drawing.Point(0, 0)
        Me.GetFlyoutPanelControl().Name = ResourceStringResolver.GetString(358740663)
        Me.GetFlyoutPanelControl().Size = New System.Drawing.Size(214, 93)
        Me.GetFlyoutPanelControl().TabIndex = 0
        '
        'LayoutControl
        '
        Me.GetLayoutControl().Controls.Add(Me.GetConfirmButton())
        Me.GetLayoutControl().Controls.Add(Me.GetCancelButton())
        Me.GetLayoutControl().Dock = System.Windows.Forms.DockStyle.Fill
        Me.GetLayoutControl().Location = New System.Drawing.Point(2, 2)
        Me.GetLayoutControl().Name = ResourceStringResolver.GetString(358644406)
        Me.GetLayoutControl().Root = Me.GetRootGroup()
        Me.GetLayoutControl().Size = New System.Drawing.Size(210, 89)
        Me.GetLayoutControl().TabIndex = 0
        Me.GetLayoutControl().Text = ResourceStringResolver.GetString(358644406)
        '
        'ConfirmButton
        '
        Me.GetConfirmButton().Image = ImageResources.zyt
        Me.GetConfirmButton().Location = New System.Drawing.Point(7, 48)
        Me.GetConfirmButton().Name = ResourceStringResolver.GetString(359021943)
        Me.GetConfirmButton().Size = New System.Drawing.Size(196, 34)
        Me.GetConfirmButton().StyleController = Me.GetLayoutControl()
        Me.GetConfirmButton().TabIndex = 5
        Me.GetConfirmButton().Text = ResourceStringResolver.GetString(359021929)
        '
        'CancelButton
        '
        Me.GetCancelButton().Image = ImageResources.zyt
        Me.GetCancelButton().Location = New System.Drawing.Point(7, 7)
        Me.GetCancelButton().Name = ResourceStringResolver.GetString(359021749)
        Me.GetCancelButton().Size = New System.Drawing.Size(196, 33)
        Me.GetCancelButton().StyleController = Me.GetLayoutControl()
        Me.GetCancelButton().TabIndex = 4
        Me.GetCancelButton().Text = ResourceStringResolver.GetString(359021737)
        '
        'RootGroup
        '
        Me.GetRootGroup().CustomizationFormText = ResourceStringResolver.GetString(358746363)
        Me.GetRootGroup().EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.GetRootGroup().GroupBordersVisible = False
        Me.GetRootGroup().Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.GetCancelItem(), Me.GetConfirmItem()})
        Me.GetRootGroup().Location = New System.Drawing.Point(0, 0)
        Me.GetRootGroup().Name = ResourceStringResolver.GetString(358746363)
        Me.GetRootGroup().Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.GetRootGroup().Size = New System.Drawing.Size(210, 89)
        Me.GetRootGroup().Text = ResourceStringResolver.GetString(358746363)
        Me.GetRootGroup().TextVisible = False
        '
        'ButtonItem
        '
        Me.GetCancelItem().Control = Me.GetCancelButton()
        Me.GetCancelItem().CustomizationFormText = ResourceStringResolver.GetString(358644961)
        Me.GetCancelItem().Location = New System.Drawing.Point(0, 0)
        Me.GetCancelItem().MinSize = New System.Drawing.Size(83, 26)
        Me.GetCancelItem().Name = ResourceStringResolver.GetString(359021815)
        Me.GetCancelItem().Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 4)
        Me.GetCancelItem().Size = New System.Drawing.Size(200, 39)
        Me.GetCancelItem().SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.GetCancelItem().Text = ResourceStringResolver.GetString(359021815)
        Me.GetCancelItem().TextSize = New System.Drawing.Size(0, 0)
        Me.GetCancelItem().TextToControlDistance = 0
        Me.GetCancelItem().TextVisible = False
        '
        'ReorderItem
        '
        Me.GetConfirmItem().Control = Me.GetConfirmButton()
        Me.GetConfirmItem().CustomizationFormText = ResourceStringResolver.GetString(359021803)
        Me.GetConfirmItem().Location = New System.Drawing.Point(0, 39)
        Me.GetConfirmItem().MinSize = New System.Drawing.Size(83, 26)
        Me.GetConfirmItem().Name = ResourceStringResolver.GetString(359021803)
        Me.GetConfirmItem().Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 4, 2)
        Me.GetConfirmItem().Size = New System.Drawing.Size(200, 40)
        Me.GetConfirmItem().SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.GetConfirmItem().Text = ResourceStringResolver.GetString(359021803)
        Me.GetConfirmItem().TextSize = New System.Drawing.Size(0, 0)
        Me.GetConfirmItem().TextToControlDistance = 0
        Me.GetConfirmItem().TextVisible = False
        '
        'ArticleManagementForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GetLayout())
        Me.Controls.Add(Me.GetFlyoutPanel())
        Me.Controls.Add(Me.GetRightDock())
        Me.Controls.Add(Me.GetBottomDock())
        Me.Controls.Add(Me.GetLeftDock())
        Me.Controls.Add(Me.GetTopDock())
        Me.Name = ResourceStringResolver.GetString(358622805)
        Me.Size = New System.Drawing.Size(786, 515)
        CType(Me.GetSession(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetMainGrid(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetRecords(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetMainView(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetProducerLookUp(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetProducerCollection(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetSizeLookUp(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetSizeCollection(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetColorLookUp(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetColorCollection(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetSizeSystemLookUp(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetSizeSystemCollection(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetCupLookUp(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetCupCollection(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetGenderLookUp(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetGenderCollection(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetLayout(), System.ComponentModel.ISupportInitialize).EndInit()
        Me.GetLayout().ResumeLayout(False)
        CType(Me.GetSearch().Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetSecondaryGrid(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetSecondaryRecords(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetSecondarySession(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetSecondaryView(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetSupplierFilterLookUp().Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetSupplierCollection(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetLayoutRootGroup(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetSupplierFilterItem(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetOrderGroup(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetOrderGridItem(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetArticleGroup(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetSearchItem(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetMainGridItem(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetSpacer(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetFilterItem(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetEnterQuantityItem(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetCustomizeOrderGridItem(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetApplyItem(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetSpacerItem(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetSplitter(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetClearOrderItem(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetSaveOrderItem(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetBarManager(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetFlyoutPanel(), System.ComponentModel.ISupportInitialize).EndInit()
        Me.GetFlyoutPanel().ResumeLayout(False)
        CType(Me.GetFlyoutPanelControl(), System.ComponentModel.ISupportInitialize).EndInit()
        Me.GetFlyoutPanelControl().ResumeLayout(False)
        CType(Me.GetLayoutControl(), System.ComponentModel.ISupportInitialize).EndInit()
        Me.GetLayoutControl().ResumeLayout(False)
        CType(Me.GetRootGroup(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetCancelItem(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetConfirmItem(), System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
