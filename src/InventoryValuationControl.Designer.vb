<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InventoryValuationControl
    Inherits DevExpress.XtraEditors.XtraUserControl

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Session = New DevExpress.Xpo.Session(Me.components)
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.CodeColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.IdColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.QuantityColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.AmountColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.HiddenAmountColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.HiddenValueColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.HiddenCostColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PriceColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.WeightColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SeasonColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SeasonLookup = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.Seasons = New DevExpress.Xpo.XPCollection(Me.components)
        Me.SizeColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SizeLookup = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.Sizes = New DevExpress.Xpo.XPCollection(Me.components)
        Me.CategoryColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CategoryLookup = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.Categories = New DevExpress.Xpo.XPCollection(Me.components)
        Me.ProducerColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ProducerLookup = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.Producers = New DevExpress.Xpo.XPCollection(Me.components)
        Me.DescriptionColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TotalValueColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ComputedColumnA = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ComputedColumnB = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ComputedColumnC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SummaryColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColorColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColorLookup = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.Colors = New DevExpress.Xpo.XPCollection(Me.components)
        Me.CupColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CupLookup = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.Cups = New DevExpress.Xpo.XPCollection(Me.components)
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.FilterCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.CustomizeButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ExportButton = New DevExpress.XtraEditors.SimpleButton()
        Me.RefreshButton = New DevExpress.XtraEditors.SimpleButton()
        Me.DateEnableCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.FilterDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.PrintButton = New DevExpress.XtraEditors.SimpleButton()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.GridItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.PrintButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SpacerItem = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.ButtonGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.DateEnableItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DateItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.RefreshItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ExportItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CustomizeItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.FilterItem = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.Session, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SeasonLookup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Seasons, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SizeLookup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sizes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CategoryLookup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Categories, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProducerLookup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Producers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ColorLookup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Colors, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CupLookup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Cups, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.FilterCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEnableCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FilterDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FilterDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpacerItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEnableItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RefreshItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExportItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CustomizeItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FilterItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Session
        '
        Me.Session.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.Session.TrackPropertiesModifications = False
        '
        'GridControl1
        '
        Me.GridControl1.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridControl1.Location = New System.Drawing.Point(12, 65)
        Me.GridControl1.MainView = Me.GridView
        Me.GridControl1.Name = ResourceStringResolver.GetString(358725468)
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.CategoryLookup, Me.ProducerLookup, Me.SizeLookup, Me.SeasonLookup, Me.ColorLookup, Me.CupLookup})
        Me.GridControl1.Size = New System.Drawing.Size(827, 414)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'GridView
        '
        Me.GridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.CodeColumn, Me.IdColumn, Me.QuantityColumn, Me.AmountColumn, Me.HiddenAmountColumn, Me.HiddenValueColumn, Me.HiddenCostColumn, Me.PriceColumn, Me.WeightColumn, Me.SeasonColumn, Me.SizeColumn, Me.CategoryColumn, Me.ProducerColumn, Me.DescriptionColumn, Me.TotalValueColumn, Me.ComputedColumnA, Me.ComputedColumnB, Me.ComputedColumnC, Me.SummaryColumn, Me.ColorColumn, Me.CupColumn})
        Me.GridView.GridControl = Me.GridControl1
        Me.GridView.Name = ResourceStringResolver.GetString(358725451)
        Me.GridView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView.OptionsBehavior.ReadOnly = True
        Me.GridView.OptionsView.ShowFooter = True
        '
        'CodeColumn
        '
        Me.CodeColumn.FieldName = ResourceStringResolver.GetString(358619109)
        Me.CodeColumn.Name = ResourceStringResolver.GetString(358725371)
        Me.CodeColumn.Visible = True
        Me.CodeColumn.VisibleIndex = 0
        '
        'IdColumn
        '
        Me.IdColumn.FieldName = ResourceStringResolver.GetString(358632968)
        Me.IdColumn.Name = ResourceStringResolver.GetString(358724255)
        '
        'QuantityColumn
        '
        Me.QuantityColumn.Caption = ResourceStringResolver.GetString(358691673)
        Me.QuantityColumn.FieldName = ResourceStringResolver.GetString(359037134)
        Me.QuantityColumn.Name = ResourceStringResolver.GetString(358755219)
        Me.QuantityColumn.Visible = True
        Me.QuantityColumn.VisibleIndex = 10
        '
        'AmountColumn
        '
        Me.AmountColumn.DisplayFormat.FormatString = ResourceStringResolver.GetString(358634584)
        Me.AmountColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.AmountColumn.FieldName = ResourceStringResolver.GetString(358724685)
        Me.AmountColumn.Name = ResourceStringResolver.GetString(358724518)
        Me.AmountColumn.Visible = True
        Me.AmountColumn.VisibleIndex = 8
        '
        'HiddenAmountColumn
        '
        Me.HiddenAmountColumn.DisplayFormat.FormatString = ResourceStringResolver.GetString(358634584)
        Me.HiddenAmountColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.HiddenAmountColumn.FieldName = ResourceStringResolver.GetString(358724579)
        Me.HiddenAmountColumn.Name = ResourceStringResolver.GetString(358724569)
        '
        'HiddenValueColumn
        '
        Me.HiddenValueColumn.DisplayFormat.FormatString = ResourceStringResolver.GetString(358634584)
        Me.HiddenValueColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.HiddenValueColumn.FieldName = ResourceStringResolver.GetString(358885025)
        Me.HiddenValueColumn.Name = ResourceStringResolver.GetString(359036978)
        '
        'HiddenCostColumn
        '
        Me.HiddenCostColumn.DisplayFormat.FormatString = ResourceStringResolver.GetString(358634584)
        Me.HiddenCostColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.HiddenCostColumn.FieldName = ResourceStringResolver.GetString(358885115)
        Me.HiddenCostColumn.Name = ResourceStringResolver.GetString(359036951)
        '
        'PriceColumn
        '
        Me.PriceColumn.DisplayFormat.FormatString = ResourceStringResolver.GetString(358634584)
        Me.PriceColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.PriceColumn.FieldName = ResourceStringResolver.GetString(358724842)
        Me.PriceColumn.Name = ResourceStringResolver.GetString(358724807)
        Me.PriceColumn.Visible = True
        Me.PriceColumn.VisibleIndex = 9
        '
        'WeightColumn
        '
        Me.WeightColumn.DisplayFormat.FormatString = ResourceStringResolver.GetString(358634584)
        Me.WeightColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.WeightColumn.FieldName = ResourceStringResolver.GetString(358724632)
        Me.WeightColumn.Name = ResourceStringResolver.GetString(358724734)
        '
        'SeasonColumn
        '
        Me.SeasonColumn.ColumnEdit = Me.SeasonLookup
        Me.SeasonColumn.FieldName = ResourceStringResolver.GetString(358884740)
        Me.SeasonColumn.Name = ResourceStringResolver.GetString(358735814)
        Me.SeasonColumn.Visible = True
        Me.SeasonColumn.VisibleIndex = 4
        '
        'SeasonLookup
        '
        Me.SeasonLookup.AutoHeight = False
        Me.SeasonLookup.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SeasonLookup.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358618943), ResourceStringResolver.GetString(358618943), 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358727541), ResourceStringResolver.GetString(358727541), 34, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far)})
        Me.SeasonLookup.DataSource = Me.Seasons
        Me.SeasonLookup.DisplayMember = ResourceStringResolver.GetString(358618943)
        Me.SeasonLookup.Name = ResourceStringResolver.GetString(359037045)
        Me.SeasonLookup.NullText = ""
        Me.SeasonLookup.ValueMember = ResourceStringResolver.GetString(358619135)
        '
        'Seasons
        '
        Me.Seasons.ObjectType = GetType(CALTEVEX.COM.dati.stagione)
        Me.Seasons.Session = Me.Session
        '
        'SizeColumn
        '
        Me.SizeColumn.ColumnEdit = Me.SizeLookup
        Me.SizeColumn.FieldName = ResourceStringResolver.GetString(358633047)
        Me.SizeColumn.Name = ResourceStringResolver.GetString(358723708)
        Me.SizeColumn.Visible = True
        Me.SizeColumn.VisibleIndex = 5
        '
        'SizeLookup
        '
        Me.SizeLookup.AutoHeight = False
        Me.SizeLookup.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SizeLookup.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358618943), ResourceStringResolver.GetString(358618943), 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358723692), ResourceStringResolver.GetString(358723692), 70, DevExpress.Utils.FormatType.Numeric, "", False, DevExpress.Utils.HorzAlignment.Far, DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.SizeLookup.DataSource = Me.Sizes
        Me.SizeLookup.DisplayMember = ResourceStringResolver.GetString(358618943)
        Me.SizeLookup.Name = ResourceStringResolver.GetString(359037027)
        Me.SizeLookup.NullText = ""
        Me.SizeLookup.ValueMember = ResourceStringResolver.GetString(358619135)
        '
        'Sizes
        '
        Me.Sizes.ObjectType = GetType(CALTEVEX.COM.dati.taglia)
        Me.Sizes.Session = Me.Session
        '
        'CategoryColumn
        '
        Me.CategoryColumn.ColumnEdit = Me.CategoryLookup
        Me.CategoryColumn.FieldName = ResourceStringResolver.GetString(358632907)
        Me.CategoryColumn.Name = ResourceStringResolver.GetString(358799811)
        Me.CategoryColumn.Visible = True
        Me.CategoryColumn.VisibleIndex = 2
        '
        'CategoryLookup
        '
        Me.CategoryLookup.AutoHeight = False
        Me.CategoryLookup.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CategoryLookup.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358632907), ResourceStringResolver.GetString(358692637), 83, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358618943), ResourceStringResolver.GetString(358618943), 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.CategoryLookup.DataSource = Me.Categories
        Me.CategoryLookup.DisplayMember = ResourceStringResolver.GetString(358618943)
        Me.CategoryLookup.Name = ResourceStringResolver.GetString(359037011)
        Me.CategoryLookup.NullText = ""
        Me.CategoryLookup.ValueMember = ResourceStringResolver.GetString(358619135)
        '
        'Categories
        '
        Me.Categories.ObjectType = GetType(CALTEVEX.COM.dati.Merceologiche)
        Me.Categories.Session = Me.Session
        '
        'ProducerColumn
        '
        Me.ProducerColumn.ColumnEdit = Me.ProducerLookup
        Me.ProducerColumn.FieldName = ResourceStringResolver.GetString(358632942)
        Me.ProducerColumn.Name = ResourceStringResolver.GetString(358766380)
        Me.ProducerColumn.Visible = True
        Me.ProducerColumn.VisibleIndex = 3
        '
        'ProducerLookup
        '
        Me.ProducerLookup.AutoHeight = False
        Me.ProducerLookup.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ProducerLookup.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358632942), ResourceStringResolver.GetString(358725242), 73, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358618943), ResourceStringResolver.GetString(358618943), 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358725206), ResourceStringResolver.GetString(358725191), 62, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.ProducerLookup.DataSource = Me.Producers
        Me.ProducerLookup.DisplayMember = ResourceStringResolver.GetString(358618943)
        Me.ProducerLookup.Name = ResourceStringResolver.GetString(359037005)
        Me.ProducerLookup.NullText = ""
        Me.ProducerLookup.ValueMember = ResourceStringResolver.GetString(358619135)
        '
        'Producers
        '
        Me.Producers.ObjectType = GetType(CALTEVEX.COM.dati.produttori)
        Me.Producers.Session = Me.Session
        '
        'DescriptionColumn
        '
        Me.DescriptionColumn.FieldName = ResourceStringResolver.GetString(358618943)
        Me.DescriptionColumn.Name = ResourceStringResolver.GetString(358725335)
        Me.DescriptionColumn.Visible = True
        Me.DescriptionColumn.VisibleIndex = 1
        '
        'TotalValueColumn
        '
        Me.TotalValueColumn.Caption = ResourceStringResolver.GetString(358763506)
        Me.TotalValueColumn.DisplayFormat.FormatString = ResourceStringResolver.GetString(358634584)
        Me.TotalValueColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TotalValueColumn.FieldName = ResourceStringResolver.GetString(359032761)
        Me.TotalValueColumn.Name = ResourceStringResolver.GetString(359032761)
        Me.TotalValueColumn.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, ResourceStringResolver.GetString(359032761), ResourceStringResolver.GetString(358724838))})
        Me.TotalValueColumn.UnboundExpression = ResourceStringResolver.GetString(359032735)
        Me.TotalValueColumn.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
        Me.TotalValueColumn.Visible = True
        Me.TotalValueColumn.VisibleIndex = 11
        '
        'ComputedColumnA
        '
        Me.ComputedColumnA.Caption = ResourceStringResolver.GetString(359032828)
        Me.ComputedColumnA.DisplayFormat.FormatString = ResourceStringResolver.GetString(358634584)
        Me.ComputedColumnA.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ComputedColumnA.FieldName = ResourceStringResolver.GetString(358898518)
        Me.ComputedColumnA.Name = ResourceStringResolver.GetString(358898518)
        Me.ComputedColumnA.OptionsColumn.ShowInCustomizationForm = False
        Me.ComputedColumnA.UnboundExpression = ResourceStringResolver.GetString(359032786)
        Me.ComputedColumnA.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
        '
        'ComputedColumnB
        '
        Me.ComputedColumnB.Caption = ResourceStringResolver.GetString(359032637)
        Me.ComputedColumnB.DisplayFormat.FormatString = ResourceStringResolver.GetString(358634584)
        Me.ComputedColumnB.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ComputedColumnB.FieldName = ResourceStringResolver.GetString(359032606)
        Me.ComputedColumnB.Name = ResourceStringResolver.GetString(359032606)
        Me.ComputedColumnB.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, ResourceStringResolver.GetString(359032606), ResourceStringResolver.GetString(358724838))})
        Me.ComputedColumnB.UnboundExpression = ResourceStringResolver.GetString(358763280)
        Me.ComputedColumnB.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
        Me.ComputedColumnB.Visible = True
        Me.ComputedColumnB.VisibleIndex = 12
        '
        'ComputedColumnC
        '
        Me.ComputedColumnC.Caption = ResourceStringResolver.GetString(359032586)
        Me.ComputedColumnC.DisplayFormat.FormatString = ResourceStringResolver.GetString(358634584)
        Me.ComputedColumnC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ComputedColumnC.FieldName = ResourceStringResolver.GetString(359032675)
        Me.ComputedColumnC.Name = ResourceStringResolver.GetString(359032675)
        Me.ComputedColumnC.OptionsColumn.ShowInCustomizationForm = False
        Me.ComputedColumnC.UnboundExpression = ResourceStringResolver.GetString(359032664)
        Me.ComputedColumnC.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
        '
        'SummaryColumn
        '
        Me.SummaryColumn.Caption = ResourceStringResolver.GetString(359032489)
        Me.SummaryColumn.FieldName = ResourceStringResolver.GetString(359032565)
        Me.SummaryColumn.Name = ResourceStringResolver.GetString(359032565)
        Me.SummaryColumn.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, ResourceStringResolver.GetString(359032565), ResourceStringResolver.GetString(358724838))})
        Me.SummaryColumn.UnboundExpression = ResourceStringResolver.GetString(359032555)
        Me.SummaryColumn.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
        '
        'ColorColumn
        '
        Me.ColorColumn.Caption = ResourceStringResolver.GetString(358633058)
        Me.ColorColumn.ColumnEdit = Me.ColorLookup
        Me.ColorColumn.FieldName = ResourceStringResolver.GetString(358633058)
        Me.ColorColumn.Name = ResourceStringResolver.GetString(358727624)
        Me.ColorColumn.Visible = True
        Me.ColorColumn.VisibleIndex = 6
        '
        'ColorLookup
        '
        Me.ColorLookup.AutoHeight = False
        Me.ColorLookup.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ColorLookup.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358618943), ResourceStringResolver.GetString(358618943), 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.ColorLookup.DataSource = Me.Colors
        Me.ColorLookup.DisplayMember = ResourceStringResolver.GetString(358618943)
        Me.ColorLookup.Name = ResourceStringResolver.GetString(359032371)
        Me.ColorLookup.NullText = ""
        Me.ColorLookup.ValueMember = ResourceStringResolver.GetString(358619135)
        '
        'Colors
        '
        Me.Colors.ObjectType = GetType(CALTEVEX.COM.dati.colore)
        Me.Colors.Session = Me.Session
        '
        'CupColumn
        '
        Me.CupColumn.Caption = ResourceStringResolver.GetString(358633048)
        Me.CupColumn.ColumnEdit = Me.CupLookup
        Me.CupColumn.FieldName = ResourceStringResolver.GetString(358633048)
        Me.CupColumn.Name = ResourceStringResolver.GetString(358727297)
        Me.CupColumn.Visible = True
        Me.CupColumn.VisibleIndex = 7
        '
        'CupLookup
        '
        Me.CupLookup.AutoHeight = False
        Me.CupLookup.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CupLookup.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358618943), ResourceStringResolver.GetString(358618943), 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.CupLookup.DataSource = Me.Cups
        Me.CupLookup.DisplayMember = ResourceStringResolver.GetString(358618943)
        Me.CupLookup.Name = ResourceStringResolver.GetString(359032355)
        Me.CupLookup.ValueMember = ResourceStringResolver.GetString(358619135)
        '
        'Cups
        '
        Me.Cups.ObjectType = GetType(CALTEVEX.COM.dati.coppa)
        Me.Cups.Session = Me.Session
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.FilterCheck)
        Me.LayoutControl.Controls.Add(Me.CustomizeButton)
        Me.LayoutControl.Controls.Add(Me.ExportButton)
        Me.LayoutControl.Controls.Add(Me.RefreshButton)
        Me.LayoutControl.Controls.Add(Me.DateEnableCheck)
        Me.LayoutControl.Controls.Add(Me.FilterDateEdit)
        Me.LayoutControl.Controls.Add(Me.PrintButton)
        Me.LayoutControl.Controls.Add(Me.GridControl1)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl.Name = ResourceStringResolver.GetString(358643298)
        Me.LayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(928, 286, 250, 350)
        Me.LayoutControl.Root = Me.RootGroup
        Me.LayoutControl.Size = New System.Drawing.Size(851, 491)
        Me.LayoutControl.TabIndex = 1
        Me.LayoutControl.Text = ResourceStringResolver.GetString(358643298)
        '
        'FilterCheck
        '
        Me.FilterCheck.Location = New System.Drawing.Point(256, 12)
        Me.FilterCheck.Name = ResourceStringResolver.GetString(358886617)
        Me.FilterCheck.Properties.Caption = ResourceStringResolver.GetString(359032338)
        Me.FilterCheck.Size = New System.Drawing.Size(125, 19)
        Me.FilterCheck.StyleController = Me.LayoutControl
        Me.FilterCheck.TabIndex = 10
        '
        'CustomizeButton
        '
        Me.CustomizeButton.Image = ImageResources.DevExpress_Save_32x32
        Me.CustomizeButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.CustomizeButton.Location = New System.Drawing.Point(792, 12)
        Me.CustomizeButton.Name = ResourceStringResolver.GetString(358924009)
        Me.CustomizeButton.Size = New System.Drawing.Size(47, 49)
        Me.CustomizeButton.StyleController = Me.LayoutControl
        Me.CustomizeButton.TabIndex = 9
        Me.CustomizeButton.Text = ResourceStringResolver.GetString(358728440)
        '
        'ExportButton
        '
        Me.ExportButton.Image = ImageResources.DevExpress_Print_32x32
        Me.ExportButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.ExportButton.Location = New System.Drawing.Point(476, 12)
        Me.ExportButton.Name = ResourceStringResolver.GetString(359032434)
        Me.ExportButton.Size = New System.Drawing.Size(133, 49)
        Me.ExportButton.StyleController = Me.LayoutControl
        Me.ExportButton.TabIndex = 8
        Me.ExportButton.Text = ResourceStringResolver.GetString(359032421)
        '
        'RefreshButton
        '
        Me.RefreshButton.Image = ImageResources.DevExpress_InsertItem_32x32
        Me.RefreshButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.RefreshButton.Location = New System.Drawing.Point(186, 12)
        Me.RefreshButton.Name = ResourceStringResolver.GetString(358757751)
        Me.RefreshButton.Size = New System.Drawing.Size(66, 49)
        Me.RefreshButton.StyleController = Me.LayoutControl
        Me.RefreshButton.TabIndex = 7
        Me.RefreshButton.Text = ResourceStringResolver.GetString(358747047)
        '
        'DateEnableCheck
        '
        Me.DateEnableCheck.Location = New System.Drawing.Point(17, 36)
        Me.DateEnableCheck.Name = ResourceStringResolver.GetString(359032410)
        Me.DateEnableCheck.Properties.Caption = ""
        Me.DateEnableCheck.Size = New System.Drawing.Size(21, 19)
        Me.DateEnableCheck.StyleController = Me.LayoutControl
        Me.DateEnableCheck.TabIndex = 6
        '
        'FilterDateEdit
        '
        Me.FilterDateEdit.EditValue = Nothing
        Me.FilterDateEdit.Enabled = False
        Me.FilterDateEdit.Location = New System.Drawing.Point(42, 36)
        Me.FilterDateEdit.Name = ResourceStringResolver.GetString(358833688)
        Me.FilterDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FilterDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FilterDateEdit.Size = New System.Drawing.Size(135, 20)
        Me.FilterDateEdit.StyleController = Me.LayoutControl
        Me.FilterDateEdit.TabIndex = 5
        '
        'PrintButton
        '
        Me.PrintButton.Image = ImageResources.DevExpress_Zoom_32x32
        Me.PrintButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.PrintButton.Location = New System.Drawing.Point(613, 12)
        Me.PrintButton.Name = ResourceStringResolver.GetString(358810433)
        Me.PrintButton.Size = New System.Drawing.Size(129, 49)
        Me.PrintButton.StyleController = Me.LayoutControl
        Me.PrintButton.TabIndex = 4
        Me.PrintButton.Text = ResourceStringResolver.GetString(358746517)
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = ResourceStringResolver.GetString(358645110)
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.GridItem, Me.PrintButtonItem, Me.SpacerItem, Me.ButtonGroup, Me.RefreshItem, Me.ExportItem, Me.CustomizeItem, Me.EmptySpaceItem, Me.FilterItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = ResourceStringResolver.GetString(358631559)
        Me.RootGroup.Size = New System.Drawing.Size(851, 491)
        Me.RootGroup.Text = ResourceStringResolver.GetString(358631559)
        Me.RootGroup.TextVisible = False
        '
        'GridItem
        '
        Me.GridItem.Control = Me.GridControl1
        Me.GridItem.CustomizationFormText = ResourceStringResolver.GetString(358645100)
        Me.GridItem.Location = New System.Drawing.Point(0, 53)
        Me.GridItem.Name = ResourceStringResolver.GetString(358645100)
        Me.GridItem.Size = New System.Drawing.Size(831, 418)
        Me.GridItem.Text = ResourceStringResolver.GetString(358645100)
        Me.GridItem.TextSize = New System.Drawing.Size(0, 0)
        Me.GridItem.TextToControlDistance = 0
        Me.GridItem.TextVisible = False
        '
        'PrintButtonItem
        '
        Me.PrintButtonItem.Control = Me.PrintButton
        Me.PrintButtonItem.CustomizationFormText = ResourceStringResolver.GetString(358645061)
        Me.PrintButtonItem.Location = New System.Drawing.Point(601, 0)
        Me.PrintButtonItem.MinSize = New System.Drawing.Size(46, 42)
        Me.PrintButtonItem.Name = ResourceStringResolver.GetString(358645061)
        Me.PrintButtonItem.Size = New System.Drawing.Size(133, 53)
        Me.PrintButtonItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.PrintButtonItem.Text = ResourceStringResolver.GetString(358645061)
        Me.PrintButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.PrintButtonItem.TextToControlDistance = 0
        Me.PrintButtonItem.TextVisible = False
        '
        'SpacerItem
        '
        Me.SpacerItem.AllowHotTrack = False
        Me.SpacerItem.CustomizationFormText = ResourceStringResolver.GetString(358644756)
        Me.SpacerItem.Location = New System.Drawing.Point(373, 0)
        Me.SpacerItem.Name = ResourceStringResolver.GetString(358644756)
        Me.SpacerItem.Size = New System.Drawing.Size(91, 53)
        Me.SpacerItem.Text = ResourceStringResolver.GetString(358644756)
        Me.SpacerItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'ButtonGroup
        '
        Me.ButtonGroup.CustomizationFormText = ResourceStringResolver.GetString(358963473)
        Me.ButtonGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.DateEnableItem, Me.DateItem})
        Me.ButtonGroup.Location = New System.Drawing.Point(0, 0)
        Me.ButtonGroup.Name = ResourceStringResolver.GetString(358746363)
        Me.ButtonGroup.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.ButtonGroup.Size = New System.Drawing.Size(174, 53)
        Me.ButtonGroup.Text = ResourceStringResolver.GetString(358963473)
        '
        'DateEnableItem
        '
        Me.DateEnableItem.Control = Me.DateEnableCheck
        Me.DateEnableItem.CustomizationFormText = ResourceStringResolver.GetString(358644883)
        Me.DateEnableItem.Location = New System.Drawing.Point(0, 0)
        Me.DateEnableItem.Name = ResourceStringResolver.GetString(358644883)
        Me.DateEnableItem.Size = New System.Drawing.Size(25, 24)
        Me.DateEnableItem.Text = ResourceStringResolver.GetString(358644883)
        Me.DateEnableItem.TextSize = New System.Drawing.Size(0, 0)
        Me.DateEnableItem.TextToControlDistance = 0
        Me.DateEnableItem.TextVisible = False
        '
        'DateItem
        '
        Me.DateItem.Control = Me.FilterDateEdit
        Me.DateItem.CustomizationFormText = ResourceStringResolver.GetString(358644922)
        Me.DateItem.Location = New System.Drawing.Point(25, 0)
        Me.DateItem.Name = ResourceStringResolver.GetString(358644922)
        Me.DateItem.Size = New System.Drawing.Size(139, 24)
        Me.DateItem.Text = ResourceStringResolver.GetString(358644922)
        Me.DateItem.TextLocation = DevExpress.Utils.Locations.Right
        Me.DateItem.TextSize = New System.Drawing.Size(0, 0)
        Me.DateItem.TextToControlDistance = 0
        Me.DateItem.TextVisible = False
        '
        'RefreshItem
        '
        Me.RefreshItem.Control = Me.RefreshButton
        Me.RefreshItem.CustomizationFormText = ResourceStringResolver.GetString(358644872)
        Me.RefreshItem.Location = New System.Drawing.Point(174, 0)
        Me.RefreshItem.MinSize = New System.Drawing.Size(46, 42)
        Me.RefreshItem.Name = ResourceStringResolver.GetString(358644872)
        Me.RefreshItem.Size = New System.Drawing.Size(70, 53)
        Me.RefreshItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.RefreshItem.Text = ResourceStringResolver.GetString(358644872)
        Me.RefreshItem.TextSize = New System.Drawing.Size(0, 0)
        Me.RefreshItem.TextToControlDistance = 0
        Me.RefreshItem.TextVisible = False
        '
        'ExportItem
        '
        Me.ExportItem.Control = Me.ExportButton
        Me.ExportItem.CustomizationFormText = ResourceStringResolver.GetString(358644961)
        Me.ExportItem.Location = New System.Drawing.Point(464, 0)
        Me.ExportItem.MinSize = New System.Drawing.Size(46, 42)
        Me.ExportItem.Name = ResourceStringResolver.GetString(358644961)
        Me.ExportItem.Size = New System.Drawing.Size(137, 53)
        Me.ExportItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.ExportItem.Text = ResourceStringResolver.GetString(358644961)
        Me.ExportItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ExportItem.TextToControlDistance = 0
        Me.ExportItem.TextVisible = False
        '
        'CustomizeItem
        '
        Me.CustomizeItem.Control = Me.CustomizeButton
        Me.CustomizeItem.CustomizationFormText = ResourceStringResolver.GetString(358644934)
        Me.CustomizeItem.Location = New System.Drawing.Point(780, 0)
        Me.CustomizeItem.MinSize = New System.Drawing.Size(46, 42)
        Me.CustomizeItem.Name = ResourceStringResolver.GetString(358644934)
        Me.CustomizeItem.Size = New System.Drawing.Size(51, 53)
        Me.CustomizeItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.CustomizeItem.Text = ResourceStringResolver.GetString(358644934)
        Me.CustomizeItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CustomizeItem.TextToControlDistance = 0
        Me.CustomizeItem.TextVisible = False
        '
        'EmptySpaceItem
        '
        Me.EmptySpaceItem.AllowHotTrack = False
        Me.EmptySpaceItem.CustomizationFormText = ResourceStringResolver.GetString(358643858)
        Me.EmptySpaceItem.Location = New System.Drawing.Point(734, 0)
        Me.EmptySpaceItem.Name = ResourceStringResolver.GetString(358643858)
        Me.EmptySpaceItem.Size = New System.Drawing.Size(46, 53)
        Me.EmptySpaceItem.Text = ResourceStringResolver.GetString(358643858)
        Me.EmptySpaceItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'FilterItem
        '
        Me.FilterItem.Control = Me.FilterCheck
        Me.FilterItem.CustomizationFormText = ResourceStringResolver.GetString(358644799)
        Me.FilterItem.Location = New System.Drawing.Point(244, 0)
        Me.FilterItem.Name = ResourceStringResolver.GetString(358644799)
        Me.FilterItem.Size = New System.Drawing.Size(129, 53)
        Me.FilterItem.Text = ResourceStringResolver.GetString(358644799)
        Me.FilterItem.TextSize = New System.Drawing.Size(0, 0)
        Me.FilterItem.TextToControlDistance = 0
        Me.FilterItem.TextVisible = False
        '
        'InventoryValuationControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LayoutControl)
        Me.Name = ResourceStringResolver.GetString(358622912)
        Me.Size = New System.Drawing.Size(851, 491)
        CType(Me.Session, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SeasonLookup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Seasons, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SizeLookup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sizes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CategoryLookup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Categories, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProducerLookup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Producers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ColorLookup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Colors, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CupLookup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Cups, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.FilterCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEnableCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FilterDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FilterDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpacerItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEnableItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RefreshItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ExportItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CustomizeItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FilterItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Session As DevExpress.Xpo.Session
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents CodeColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents IdColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents QuantityColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents AmountColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents HiddenAmountColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents HiddenValueColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents HiddenCostColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PriceColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents WeightColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SeasonColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SizeColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CategoryColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ProducerColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DescriptionColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents GridItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Seasons As DevExpress.Xpo.XPCollection
    Friend WithEvents Categories As DevExpress.Xpo.XPCollection
    Friend WithEvents Producers As DevExpress.Xpo.XPCollection
    Friend WithEvents Sizes As DevExpress.Xpo.XPCollection
    Friend WithEvents SeasonLookup As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents SizeLookup As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents CategoryLookup As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents ProducerLookup As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents TotalValueColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ComputedColumnA As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ComputedColumnB As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ComputedColumnC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PrintButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DateEnableCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents FilterDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents SpacerItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents ButtonGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents DateEnableItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DateItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents RefreshButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RefreshItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SummaryColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ExportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExportItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CustomizeButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CustomizeItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents FilterCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents FilterItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ColorColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColorLookup As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents Colors As DevExpress.Xpo.XPCollection
    Friend WithEvents CupColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CupLookup As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents Cups As DevExpress.Xpo.XPCollection
End Class
