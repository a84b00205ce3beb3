<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ArticleCatalogControl
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.Session = New DevExpress.Xpo.Session(Me.components)
        Me.Articles = New DevExpress.Xpo.XPCollection(Me.components)
        Me.Layout = New DevExpress.XtraLayout.LayoutControl()
        Me.ProcessButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FilterButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ImportButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ReadOnlyButton = New DevExpress.XtraEditors.CheckButton()
        Me.SearchControl = New DevExpress.XtraEditors.SearchControl()
        Me.Grid = New DevExpress.XtraGrid.GridControl()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ArticleColumn01 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ArticleColumn02 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ArticleColumn03 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ArticleColumn04 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ArticleColumn05 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ArticleColumn06 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LinkEditor = New DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit()
        Me.ArticleColumn07 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ProducerEditor = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.ProducersCollection = New DevExpress.Xpo.XPCollection(Me.components)
        Me.ArticleColumn08 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ArticleColumn09 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ArticleColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ArticleColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ArticleColumn12 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ArticleColumn13 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ArticleColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SizeEditor = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.SizesCollection = New DevExpress.Xpo.XPCollection(Me.components)
        Me.ArticleColumn15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ArticleColumn16 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ArticleColumn17 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ArticleColumn18 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColorEditor = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.ColorsCollection = New DevExpress.Xpo.XPCollection(Me.components)
        Me.ArticleColumn19 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.FamilyEditor = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.FamiliesCollection = New DevExpress.Xpo.XPCollection(Me.components)
        Me.ArticleColumn20 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ArticleColumn21 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ArticleColumn22 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ArticleColumn23 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ArticleColumn24 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CupEditor = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.CupsCollection = New DevExpress.Xpo.XPCollection(Me.components)
        Me.ArticleColumn25 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ArticleColumn26 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ArticleColumn27 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ArticleColumn28 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ArticleColumn29 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ArticleColumn30 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ArticleColumn31 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ArticleColumn32 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ArticleColumn33 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ArticleColumn34 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ArticleColumn35 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ArticleColumn36 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ArticleColumn37 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ArticleColumn38 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ArticleColumn39 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DeleteButton = New DevExpress.XtraEditors.SimpleButton()
        Me.MainGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.GridItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DeleteButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SearchItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ReadOnlyItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ImportItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.FilterItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SpacerItem = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.ProcessItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CategoriesCollection = New DevExpress.Xpo.XPCollection(Me.components)
        Me.CategoryEditor = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        CType(Me.Session, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Articles, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Layout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Layout.SuspendLayout()
        CType(Me.SearchControl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LinkEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProducerEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProducersCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SizeEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SizesCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ColorEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ColorsCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FamilyEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FamiliesCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CupEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CupsCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DeleteButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReadOnlyItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImportItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FilterItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpacerItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProcessItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CategoriesCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CategoryEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Session
        '
        Me.Session.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.Session.TrackPropertiesModifications = False
        '
        'Articles
        '
        Me.Articles.LoadingEnabled = False
        Me.Articles.ObjectType = GetType(CALTEVEX.COM.dati.articolo)
        Me.Articles.Session = Me.Session
        '
        'Layout
        '
        Me.Layout.Controls.Add(Me.ProcessButton)
        Me.Layout.Controls.Add(Me.FilterButton)
        Me.Layout.Controls.Add(Me.ImportButton)
        Me.Layout.Controls.Add(Me.ReadOnlyButton)
        Me.Layout.Controls.Add(Me.SearchControl)
        Me.Layout.Controls.Add(Me.DeleteButton)
        Me.Layout.Controls.Add(Me.Grid)
        Me.Layout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Layout.Location = New System.Drawing.Point(0, 0)
        Me.Layout.Name = ResourceStringResolver.GetString(358643298)
        Me.Layout.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(-396, 336, 250, 350)
        Me.Layout.Root = Me.MainGroup
        Me.Layout.Size = New System.Drawing.Size(922, 367)
        Me.Layout.TabIndex = 0
        Me.Layout.Text = ResourceStringResolver.GetString(358643298)
        '
        'ProcessButton
        '
        Me.ProcessButton.Image = ImageResources.aaae
        Me.ProcessButton.Location = New System.Drawing.Point(190, 12)
        Me.ProcessButton.Name = ResourceStringResolver.GetString(358983461)
        Me.ProcessButton.Size = New System.Drawing.Size(160, 38)
        Me.ProcessButton.StyleController = Me.Layout
        ToolTipTitleItem3.Text = ResourceStringResolver.GetString(358983448)
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = ResourceStringResolver.GetString(358983545)
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.ProcessButton.SuperTip = SuperToolTip3
        Me.ProcessButton.TabIndex = 20
        Me.ProcessButton.Text = ResourceStringResolver.GetString(358747047)
        '
        'FilterButton
        '
        Me.FilterButton.Image = ImageResources.aabl
        Me.FilterButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.FilterButton.Location = New System.Drawing.Point(578, 12)
        Me.FilterButton.Name = ResourceStringResolver.GetString(358983341)
        Me.FilterButton.Size = New System.Drawing.Size(42, 38)
        Me.FilterButton.StyleController = Me.Layout
        Me.FilterButton.TabIndex = 19
        Me.FilterButton.Text = ResourceStringResolver.GetString(358728440)
        '
        'ImportButton
        '
        Me.ImportButton.Image = ImageResources.aaab
        Me.ImportButton.Location = New System.Drawing.Point(354, 12)
        Me.ImportButton.Name = ResourceStringResolver.GetString(358983325)
        Me.ImportButton.Size = New System.Drawing.Size(171, 38)
        Me.ImportButton.StyleController = Me.Layout
        ToolTipTitleItem4.Text = ResourceStringResolver.GetString(358983307)
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = ResourceStringResolver.GetString(358983390)
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.ImportButton.SuperTip = SuperToolTip4
        Me.ImportButton.TabIndex = 18
        Me.ImportButton.Text = ResourceStringResolver.GetString(358914409)
        '
        'ReadOnlyButton
        '
        Me.ReadOnlyButton.Checked = True
        Me.ReadOnlyButton.Image = ImageResources.aact
        Me.ReadOnlyButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.ReadOnlyButton.Location = New System.Drawing.Point(624, 12)
        Me.ReadOnlyButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ReadOnlyButton.MaximumSize = New System.Drawing.Size(49, 0)
        Me.ReadOnlyButton.Name = ResourceStringResolver.GetString(358746193)
        Me.ReadOnlyButton.Size = New System.Drawing.Size(42, 38)
        Me.ReadOnlyButton.StyleController = Me.Layout
        ToolTipTitleItem1.Text = ResourceStringResolver.GetString(358983290)
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = ResourceStringResolver.GetString(358983248)
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.ReadOnlyButton.SuperTip = SuperToolTip1
        Me.ReadOnlyButton.TabIndex = 17
        '
        'SearchControl
        '
        Me.SearchControl.Client = Me.Grid
        Me.SearchControl.Location = New System.Drawing.Point(670, 12)
        Me.SearchControl.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SearchControl.MinimumSize = New System.Drawing.Size(0, 38)
        Me.SearchControl.Name = ResourceStringResolver.GetString(358634409)
        Me.SearchControl.Properties.Appearance.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358615222), 10.0!)
        Me.SearchControl.Properties.Appearance.Options.UseFont = True
        Me.SearchControl.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(48, DevExpress.XtraEditors.ImageLocation.MiddleCenter, ImageResources.zxs, True, True), New DevExpress.XtraEditors.Repository.SearchButton(48, DevExpress.XtraEditors.ImageLocation.MiddleCenter, ImageResources.aafq, True, True)})
        Me.SearchControl.Properties.Client = Me.Grid
        Me.SearchControl.Properties.FindDelay = 1500
        Me.SearchControl.Properties.NullValuePrompt = ResourceStringResolver.GetString(358891877)
        Me.SearchControl.Size = New System.Drawing.Size(240, 27)
        Me.SearchControl.StyleController = Me.Layout
        Me.SearchControl.TabIndex = 16
        '
        'Grid
        '
        Me.Grid.Cursor = System.Windows.Forms.Cursors.Default
        Me.Grid.DataSource = Me.Articles
        Me.Grid.Location = New System.Drawing.Point(12, 54)
        Me.Grid.MainView = Me.GridView
        Me.Grid.Name = ResourceStringResolver.GetString(358725468)
        Me.Grid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.SizeEditor, Me.ProducerEditor, Me.ColorEditor, Me.FamilyEditor, Me.CupEditor, Me.LinkEditor, Me.CategoryEditor})
        Me.Grid.Size = New System.Drawing.Size(898, 301)
        Me.Grid.TabIndex = 4
        Me.Grid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'GridView
        '
        Me.GridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ArticleColumn01, Me.ArticleColumn02, Me.ArticleColumn03, Me.ArticleColumn04, Me.ArticleColumn05, Me.ArticleColumn06, Me.ArticleColumn07, Me.ArticleColumn08, Me.ArticleColumn09, Me.ArticleColumn10, Me.ArticleColumn11, Me.ArticleColumn12, Me.ArticleColumn13, Me.ArticleColumn14, Me.ArticleColumn15, Me.ArticleColumn16, Me.ArticleColumn17, Me.ArticleColumn18, Me.ArticleColumn19, Me.ArticleColumn20, Me.ArticleColumn21, Me.ArticleColumn22, Me.ArticleColumn23, Me.ArticleColumn24, Me.ArticleColumn25, Me.ArticleColumn26, Me.ArticleColumn27, Me.ArticleColumn28, Me.ArticleColumn29, Me.ArticleColumn30, Me.ArticleColumn31, Me.ArticleColumn32, Me.ArticleColumn33, Me.ArticleColumn34, Me.ArticleColumn35, Me.ArticleColumn36, Me.ArticleColumn37, Me.ArticleColumn38, Me.ArticleColumn39})
        Me.GridView.GridControl = Me.Grid
        Me.GridView.Name = ResourceStringResolver.GetString(358725451)
        Me.GridView.OptionsBehavior.ReadOnly = True
        Me.GridView.OptionsDetail.EnableMasterViewMode = False
        Me.GridView.OptionsSelection.MultiSelect = True
        Me.GridView.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.GridView.OptionsView.ShowGroupPanel = False
        '
        'ArticleColumn01
        '
        Me.ArticleColumn01.FieldName = ResourceStringResolver.GetString(358704922)
        Me.ArticleColumn01.Name = ResourceStringResolver.GetString(358725307)
        '
        'ArticleColumn02
        '
        Me.ArticleColumn02.FieldName = ResourceStringResolver.GetString(358711935)
        Me.ArticleColumn02.Name = ResourceStringResolver.GetString(358725266)
        '
        'ArticleColumn03
        '
        Me.ArticleColumn03.FieldName = ResourceStringResolver.GetString(358619135)
        Me.ArticleColumn03.Name = ResourceStringResolver.GetString(358725366)
        Me.ArticleColumn03.Visible = True
        Me.ArticleColumn03.VisibleIndex = 1
        '
        'ArticleColumn04
        '
        Me.ArticleColumn04.FieldName = ResourceStringResolver.GetString(358623917)
        Me.ArticleColumn04.Name = ResourceStringResolver.GetString(358734668)
        Me.ArticleColumn04.OptionsColumn.ReadOnly = True
        '
        'ArticleColumn05
        '
        Me.ArticleColumn05.FieldName = ResourceStringResolver.GetString(358618943)
        Me.ArticleColumn05.Name = ResourceStringResolver.GetString(358725335)
        Me.ArticleColumn05.Visible = True
        Me.ArticleColumn05.VisibleIndex = 3
        '
        'ArticleColumn06
        '
        Me.ArticleColumn06.ColumnEdit = Me.LinkEditor
        Me.ArticleColumn06.FieldName = ResourceStringResolver.GetString(358619109)
        Me.ArticleColumn06.Name = ResourceStringResolver.GetString(358725371)
        Me.ArticleColumn06.Visible = True
        Me.ArticleColumn06.VisibleIndex = 2
        '
        'LinkEditor
        '
        Me.LinkEditor.AutoHeight = False
        Me.LinkEditor.Name = ResourceStringResolver.GetString(358983157)
        Me.LinkEditor.SingleClick = True
        '
        'ArticleColumn07
        '
        Me.ArticleColumn07.ColumnEdit = Me.ProducerEditor
        Me.ArticleColumn07.FieldName = ResourceStringResolver.GetString(358725143)
        Me.ArticleColumn07.Name = ResourceStringResolver.GetString(358983137)
        Me.ArticleColumn07.Visible = True
        Me.ArticleColumn07.VisibleIndex = 5
        '
        'ProducerEditor
        '
        Me.ProducerEditor.AutoHeight = False
        Me.ProducerEditor.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ProducerEditor.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358632942), ResourceStringResolver.GetString(358725242), 73, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358618943), ResourceStringResolver.GetString(358618943), 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358725206), ResourceStringResolver.GetString(358725191), 62, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.ProducerEditor.DataSource = Me.ProducersCollection
        Me.ProducerEditor.DisplayMember = ResourceStringResolver.GetString(358618943)
        Me.ProducerEditor.Name = ResourceStringResolver.GetString(358983131)
        Me.ProducerEditor.ValueMember = ResourceStringResolver.GetString(358619135)
        '
        'ProducersCollection
        '
        Me.ProducersCollection.ObjectType = GetType(CALTEVEX.COM.dati.produttori)
        Me.ProducersCollection.Session = Me.Session
        '
        'ArticleColumn08
        '
        Me.ArticleColumn08.FieldName = ResourceStringResolver.GetString(358725110)
        Me.ArticleColumn08.Name = ResourceStringResolver.GetString(358766380)
        '
        'ArticleColumn09
        '
        Me.ArticleColumn09.ColumnEdit = Me.CategoryEditor
        Me.ArticleColumn09.FieldName = ResourceStringResolver.GetString(358724799)
        Me.ArticleColumn09.Name = ResourceStringResolver.GetString(358793664)
        Me.ArticleColumn09.Visible = True
        Me.ArticleColumn09.VisibleIndex = 4
        '
        'ArticleColumn10
        '
        Me.ArticleColumn10.DisplayFormat.FormatString = ResourceStringResolver.GetString(358634584)
        Me.ArticleColumn10.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ArticleColumn10.FieldName = ResourceStringResolver.GetString(358724842)
        Me.ArticleColumn10.Name = ResourceStringResolver.GetString(358724807)
        '
        'ArticleColumn11
        '
        Me.ArticleColumn11.DisplayFormat.FormatString = ResourceStringResolver.GetString(358634584)
        Me.ArticleColumn11.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ArticleColumn11.FieldName = ResourceStringResolver.GetString(358724632)
        Me.ArticleColumn11.Name = ResourceStringResolver.GetString(358724734)
        Me.ArticleColumn11.Visible = True
        Me.ArticleColumn11.VisibleIndex = 10
        '
        'ArticleColumn12
        '
        Me.ArticleColumn12.DisplayFormat.FormatString = ResourceStringResolver.GetString(358634584)
        Me.ArticleColumn12.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ArticleColumn12.FieldName = ResourceStringResolver.GetString(358724685)
        Me.ArticleColumn12.Name = ResourceStringResolver.GetString(358724518)
        '
        'ArticleColumn13
        '
        Me.ArticleColumn13.DisplayFormat.FormatString = ResourceStringResolver.GetString(358634584)
        Me.ArticleColumn13.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ArticleColumn13.FieldName = ResourceStringResolver.GetString(358724579)
        Me.ArticleColumn13.Name = ResourceStringResolver.GetString(358724569)
        Me.ArticleColumn13.Visible = True
        Me.ArticleColumn13.VisibleIndex = 9
        '
        'ArticleColumn14
        '
        Me.ArticleColumn14.ColumnEdit = Me.SizeEditor
        Me.ArticleColumn14.FieldName = ResourceStringResolver.GetString(358723599)
        Me.ArticleColumn14.Name = ResourceStringResolver.GetString(358723708)
        Me.ArticleColumn14.SortMode = DevExpress.XtraGrid.ColumnSortMode.DisplayText
        Me.ArticleColumn14.Visible = True
        Me.ArticleColumn14.VisibleIndex = 6
        '
        'SizeEditor
        '
        Me.SizeEditor.AutoHeight = False
        Me.SizeEditor.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SizeEditor.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358618943), ResourceStringResolver.GetString(358618943), 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358982967), ResourceStringResolver.GetString(358884650), 46, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358723692), ResourceStringResolver.GetString(358723692), 70, DevExpress.Utils.FormatType.Numeric, "", False, DevExpress.Utils.HorzAlignment.Far, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358723674), ResourceStringResolver.GetString(358806506), 61, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358641119), ResourceStringResolver.GetString(358982950), 38, DevExpress.Utils.FormatType.Numeric, "", False, DevExpress.Utils.HorzAlignment.Far)})
        Me.SizeEditor.DataSource = Me.SizesCollection
        Me.SizeEditor.DisplayMember = ResourceStringResolver.GetString(358618943)
        Me.SizeEditor.Name = ResourceStringResolver.GetString(358982954)
        Me.SizeEditor.ValueMember = ResourceStringResolver.GetString(358619135)
        '
        'SizesCollection
        '
        Me.SizesCollection.ObjectType = GetType(CALTEVEX.COM.dati.taglia)
        Me.SizesCollection.Session = Me.Session
        '
        'ArticleColumn15
        '
        Me.ArticleColumn15.FieldName = ResourceStringResolver.GetString(358641025)
        Me.ArticleColumn15.Name = ResourceStringResolver.GetString(358727384)
        '
        'ArticleColumn16
        '
        Me.ArticleColumn16.FieldName = ResourceStringResolver.GetString(358723825)
        Me.ArticleColumn16.Name = ResourceStringResolver.GetString(358723813)
        '
        'ArticleColumn17
        '
        Me.ArticleColumn17.FieldName = ResourceStringResolver.GetString(358723777)
        Me.ArticleColumn17.Name = ResourceStringResolver.GetString(358982938)
        '
        'ArticleColumn18
        '
        Me.ArticleColumn18.ColumnEdit = Me.ColorEditor
        Me.ArticleColumn18.FieldName = ResourceStringResolver.GetString(358727643)
        Me.ArticleColumn18.Name = ResourceStringResolver.GetString(358982921)
        Me.ArticleColumn18.Visible = True
        Me.ArticleColumn18.VisibleIndex = 7
        '
        'ColorEditor
        '
        Me.ColorEditor.AutoHeight = False
        Me.ColorEditor.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ColorEditor.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358618943), ResourceStringResolver.GetString(358618943), 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.ColorEditor.DataSource = Me.ColorsCollection
        Me.ColorEditor.DisplayMember = ResourceStringResolver.GetString(358618943)
        Me.ColorEditor.Name = ResourceStringResolver.GetString(358983015)
        Me.ColorEditor.ValueMember = ResourceStringResolver.GetString(358619135)
        '
        'ColorsCollection
        '
        Me.ColorsCollection.ObjectType = GetType(CALTEVEX.COM.dati.colore)
        Me.ColorsCollection.Session = Me.Session
        '
        'ArticleColumn19
        '
        Me.ArticleColumn19.ColumnEdit = Me.FamilyEditor
        Me.ArticleColumn19.FieldName = ResourceStringResolver.GetString(358727552)
        Me.ArticleColumn19.Name = ResourceStringResolver.GetString(358982999)
        '
        'FamilyEditor
        '
        Me.FamilyEditor.AutoHeight = False
        Me.FamilyEditor.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FamilyEditor.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358618943), ResourceStringResolver.GetString(358618943), 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.FamilyEditor.DataSource = Me.FamiliesCollection
        Me.FamilyEditor.DisplayMember = ResourceStringResolver.GetString(358618943)
        Me.FamilyEditor.Name = ResourceStringResolver.GetString(358727661)
        Me.FamilyEditor.ValueMember = ResourceStringResolver.GetString(358619135)
        '
        'FamiliesCollection
        '
        Me.FamiliesCollection.ObjectType = GetType(CALTEVEX.COM.dati.famiglia)
        Me.FamiliesCollection.Session = Me.Session
        '
        'ArticleColumn20
        '
        Me.ArticleColumn20.FieldName = ResourceStringResolver.GetString(358982979)
        Me.ArticleColumn20.Name = ResourceStringResolver.GetString(358982835)
        '
        'ArticleColumn21
        '
        Me.ArticleColumn21.FieldName = ResourceStringResolver.GetString(358727464)
        Me.ArticleColumn21.Name = ResourceStringResolver.GetString(358982830)
        '
        'ArticleColumn22
        '
        Me.ArticleColumn22.FieldName = ResourceStringResolver.GetString(358982813)
        Me.ArticleColumn22.Name = ResourceStringResolver.GetString(358982799)
        '
        'ArticleColumn23
        '
        Me.ArticleColumn23.FieldName = ResourceStringResolver.GetString(358727508)
        Me.ArticleColumn23.Name = ResourceStringResolver.GetString(358982906)
        '
        'ArticleColumn24
        '
        Me.ArticleColumn24.ColumnEdit = Me.CupEditor
        Me.ArticleColumn24.FieldName = ResourceStringResolver.GetString(358727313)
        Me.ArticleColumn24.Name = ResourceStringResolver.GetString(358982889)
        Me.ArticleColumn24.Visible = True
        Me.ArticleColumn24.VisibleIndex = 8
        '
        'CupEditor
        '
        Me.CupEditor.AutoHeight = False
        Me.CupEditor.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CupEditor.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358618943), ResourceStringResolver.GetString(358618943), 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.CupEditor.DataSource = Me.CupsCollection
        Me.CupEditor.DisplayMember = ResourceStringResolver.GetString(358618943)
        Me.CupEditor.Name = ResourceStringResolver.GetString(358727408)
        Me.CupEditor.ValueMember = ResourceStringResolver.GetString(358619135)
        '
        'CupsCollection
        '
        Me.CupsCollection.ObjectType = GetType(CALTEVEX.COM.dati.coppa)
        Me.CupsCollection.Session = Me.Session
        '
        'ArticleColumn25
        '
        Me.ArticleColumn25.FieldName = ResourceStringResolver.GetString(358726714)
        Me.ArticleColumn25.Name = ResourceStringResolver.GetString(358730102)
        Me.ArticleColumn25.OptionsColumn.AllowIncrementalSearch = False
        Me.ArticleColumn25.OptionsColumn.ShowInExpressionEditor = False
        '
        'ArticleColumn26
        '
        Me.ArticleColumn26.FieldName = ResourceStringResolver.GetString(358726742)
        Me.ArticleColumn26.Name = ResourceStringResolver.GetString(358726724)
        '
        'ArticleColumn27
        '
        Me.ArticleColumn27.FieldName = ResourceStringResolver.GetString(358682858)
        Me.ArticleColumn27.Name = ResourceStringResolver.GetString(358726256)
        '
        'ArticleColumn28
        '
        Me.ArticleColumn28.FieldName = ResourceStringResolver.GetString(358726255)
        Me.ArticleColumn28.Name = ResourceStringResolver.GetString(358726239)
        '
        'ArticleColumn29
        '
        Me.ArticleColumn29.FieldName = ResourceStringResolver.GetString(358795890)
        Me.ArticleColumn29.Name = ResourceStringResolver.GetString(358982854)
        '
        'ArticleColumn30
        '
        Me.ArticleColumn30.FieldName = ResourceStringResolver.GetString(358641128)
        Me.ArticleColumn30.Name = ResourceStringResolver.GetString(358726009)
        '
        'ArticleColumn31
        '
        Me.ArticleColumn31.FieldName = ResourceStringResolver.GetString(358982709)
        Me.ArticleColumn31.Name = ResourceStringResolver.GetString(358982691)
        '
        'ArticleColumn32
        '
        Me.ArticleColumn32.Caption = ResourceStringResolver.GetString(358982684)
        Me.ArticleColumn32.FieldName = ResourceStringResolver.GetString(358641119)
        Me.ArticleColumn32.Name = ResourceStringResolver.GetString(358726599)
        Me.ArticleColumn32.Visible = True
        Me.ArticleColumn32.VisibleIndex = 12
        '
        'ArticleColumn33
        '
        Me.ArticleColumn33.FieldName = ResourceStringResolver.GetString(358982665)
        Me.ArticleColumn33.Name = ResourceStringResolver.GetString(358982780)
        Me.ArticleColumn33.OptionsColumn.ShowInCustomizationForm = False
        Me.ArticleColumn33.OptionsColumn.ShowInExpressionEditor = False
        '
        'ArticleColumn34
        '
        Me.ArticleColumn34.DisplayFormat.FormatString = ResourceStringResolver.GetString(358634584)
        Me.ArticleColumn34.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ArticleColumn34.FieldName = ResourceStringResolver.GetString(358726554)
        Me.ArticleColumn34.Name = ResourceStringResolver.GetString(358726644)
        Me.ArticleColumn34.Visible = True
        Me.ArticleColumn34.VisibleIndex = 11
        '
        'ArticleColumn35
        '
        Me.ArticleColumn35.DisplayFormat.FormatString = ResourceStringResolver.GetString(358634584)
        Me.ArticleColumn35.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ArticleColumn35.FieldName = ResourceStringResolver.GetString(358726577)
        Me.ArticleColumn35.Name = ResourceStringResolver.GetString(358726574)
        '
        'ArticleColumn36
        '
        Me.ArticleColumn36.FieldName = ResourceStringResolver.GetString(358796668)
        Me.ArticleColumn36.Name = ResourceStringResolver.GetString(358982766)
        Me.ArticleColumn36.Visible = True
        Me.ArticleColumn36.VisibleIndex = 13
        '
        'ArticleColumn37
        '
        Me.ArticleColumn37.FieldName = ResourceStringResolver.GetString(358982748)
        Me.ArticleColumn37.Name = ResourceStringResolver.GetString(358982729)
        Me.ArticleColumn37.OptionsColumn.ReadOnly = True
        Me.ArticleColumn37.OptionsColumn.ShowInCustomizationForm = False
        Me.ArticleColumn37.OptionsColumn.ShowInExpressionEditor = False
        '
        'ArticleColumn38
        '
        Me.ArticleColumn38.FieldName = ResourceStringResolver.GetString(358632984)
        Me.ArticleColumn38.Name = ResourceStringResolver.GetString(358755219)
        Me.ArticleColumn38.OptionsColumn.ReadOnly = True
        Me.ArticleColumn38.OptionsColumn.ShowInCustomizationForm = False
        Me.ArticleColumn38.OptionsColumn.ShowInExpressionEditor = False
        '
        'ArticleColumn39
        '
        Me.ArticleColumn39.Caption = ResourceStringResolver.GetString(358691673)
        Me.ArticleColumn39.FieldName = ResourceStringResolver.GetString(358641145)
        Me.ArticleColumn39.Name = ResourceStringResolver.GetString(358920524)
        Me.ArticleColumn39.OptionsColumn.ReadOnly = True
        Me.ArticleColumn39.Visible = True
        Me.ArticleColumn39.VisibleIndex = 14
        '
        'DeleteButton
        '
        Me.DeleteButton.Image = ImageResources.aaaf
        Me.DeleteButton.Location = New System.Drawing.Point(12, 12)
        Me.DeleteButton.Name = ResourceStringResolver.GetString(358982561)
        Me.DeleteButton.Size = New System.Drawing.Size(174, 38)
        Me.DeleteButton.StyleController = Me.Layout
        ToolTipTitleItem2.Text = ResourceStringResolver.GetString(358982557)
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = ResourceStringResolver.GetString(358982645)
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.DeleteButton.SuperTip = SuperToolTip2
        Me.DeleteButton.TabIndex = 5
        Me.DeleteButton.Text = ResourceStringResolver.GetString(358982557)
        '
        'MainGroup
        '
        Me.MainGroup.CustomizationFormText = ResourceStringResolver.GetString(358645110)
        Me.MainGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.MainGroup.GroupBordersVisible = False
        Me.MainGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.GridItem, Me.DeleteButtonItem, Me.SearchItem, Me.ReadOnlyItem, Me.ImportItem, Me.FilterItem, Me.SpacerItem, Me.ProcessItem})
        Me.MainGroup.Location = New System.Drawing.Point(0, 0)
        Me.MainGroup.Name = ResourceStringResolver.GetString(358631559)
        Me.MainGroup.Size = New System.Drawing.Size(922, 367)
        Me.MainGroup.Text = ResourceStringResolver.GetString(358631559)
        Me.MainGroup.TextVisible = False
        '
        'GridItem
        '
        Me.GridItem.Control = Me.Grid
        Me.GridItem.CustomizationFormText = ResourceStringResolver.GetString(358645100)
        Me.GridItem.Location = New System.Drawing.Point(0, 42)
        Me.GridItem.Name = ResourceStringResolver.GetString(358645100)
        Me.GridItem.Size = New System.Drawing.Size(902, 305)
        Me.GridItem.Text = ResourceStringResolver.GetString(358645100)
        Me.GridItem.TextSize = New System.Drawing.Size(0, 0)
        Me.GridItem.TextToControlDistance = 0
        Me.GridItem.TextVisible = False
        '
        'DeleteButtonItem
        '
        Me.DeleteButtonItem.Control = Me.DeleteButton
        Me.DeleteButtonItem.CustomizationFormText = ResourceStringResolver.GetString(358645061)
        Me.DeleteButtonItem.Location = New System.Drawing.Point(0, 0)
        Me.DeleteButtonItem.Name = ResourceStringResolver.GetString(358645061)
        Me.DeleteButtonItem.Size = New System.Drawing.Size(178, 42)
        Me.DeleteButtonItem.Text = ResourceStringResolver.GetString(358645061)
        Me.DeleteButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.DeleteButtonItem.TextToControlDistance = 0
        Me.DeleteButtonItem.TextVisible = False
        '
        'SearchItem
        '
        Me.SearchItem.Control = Me.SearchControl
        Me.SearchItem.CustomizationFormText = ResourceStringResolver.GetString(358644922)
        Me.SearchItem.Location = New System.Drawing.Point(658, 0)
        Me.SearchItem.MinSize = New System.Drawing.Size(54, 42)
        Me.SearchItem.Name = ResourceStringResolver.GetString(358644922)
        Me.SearchItem.Size = New System.Drawing.Size(244, 42)
        Me.SearchItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.SearchItem.Text = ResourceStringResolver.GetString(358644922)
        Me.SearchItem.TextSize = New System.Drawing.Size(0, 0)
        Me.SearchItem.TextToControlDistance = 0
        Me.SearchItem.TextVisible = False
        '
        'ReadOnlyItem
        '
        Me.ReadOnlyItem.Control = Me.ReadOnlyButton
        Me.ReadOnlyItem.CustomizationFormText = ResourceStringResolver.GetString(358644883)
        Me.ReadOnlyItem.Location = New System.Drawing.Point(612, 0)
        Me.ReadOnlyItem.Name = ResourceStringResolver.GetString(358644883)
        Me.ReadOnlyItem.Size = New System.Drawing.Size(46, 42)
        Me.ReadOnlyItem.Text = ResourceStringResolver.GetString(358644883)
        Me.ReadOnlyItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ReadOnlyItem.TextToControlDistance = 0
        Me.ReadOnlyItem.TextVisible = False
        '
        'ImportItem
        '
        Me.ImportItem.Control = Me.ImportButton
        Me.ImportItem.CustomizationFormText = ResourceStringResolver.GetString(358644872)
        Me.ImportItem.Location = New System.Drawing.Point(342, 0)
        Me.ImportItem.Name = ResourceStringResolver.GetString(358644872)
        Me.ImportItem.Size = New System.Drawing.Size(175, 42)
        Me.ImportItem.Text = ResourceStringResolver.GetString(358644872)
        Me.ImportItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ImportItem.TextToControlDistance = 0
        Me.ImportItem.TextVisible = False
        '
        'FilterItem
        '
        Me.FilterItem.Control = Me.FilterButton
        Me.FilterItem.CustomizationFormText = ResourceStringResolver.GetString(358644961)
        Me.FilterItem.Location = New System.Drawing.Point(566, 0)
        Me.FilterItem.Name = ResourceStringResolver.GetString(358644961)
        Me.FilterItem.Size = New System.Drawing.Size(46, 42)
        Me.FilterItem.Text = ResourceStringResolver.GetString(358644961)
        Me.FilterItem.TextSize = New System.Drawing.Size(0, 0)
        Me.FilterItem.TextToControlDistance = 0
        Me.FilterItem.TextVisible = False
        '
        'SpacerItem
        '
        Me.SpacerItem.AllowHotTrack = False
        Me.SpacerItem.CustomizationFormText = ResourceStringResolver.GetString(358644756)
        Me.SpacerItem.Location = New System.Drawing.Point(517, 0)
        Me.SpacerItem.Name = ResourceStringResolver.GetString(358644756)
        Me.SpacerItem.Size = New System.Drawing.Size(49, 42)
        Me.SpacerItem.Text = ResourceStringResolver.GetString(358644756)
        Me.SpacerItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'ProcessItem
        '
        Me.ProcessItem.Control = Me.ProcessButton
        Me.ProcessItem.CustomizationFormText = ResourceStringResolver.GetString(358644934)
        Me.ProcessItem.Location = New System.Drawing.Point(178, 0)
        Me.ProcessItem.Name = ResourceStringResolver.GetString(358644934)
        Me.ProcessItem.Size = New System.Drawing.Size(164, 42)
        Me.ProcessItem.Text = ResourceStringResolver.GetString(358644934)
        Me.ProcessItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ProcessItem.TextToControlDistance = 0
        Me.ProcessItem.TextVisible = False
        '
        'CategoriesCollection
        '
        Me.CategoriesCollection.ObjectType = GetType(CALTEVEX.COM.dati.Merceologiche)
        Me.CategoriesCollection.Session = Me.Session
        '
        'CategoryEditor
        '
        Me.CategoryEditor.AutoHeight = False
        Me.CategoryEditor.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CategoryEditor.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358632907), ResourceStringResolver.GetString(358692637), 83, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358618943), ResourceStringResolver.GetString(358618943), 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.CategoryEditor.DataSource = Me.CategoriesCollection
        Me.CategoryEditor.DisplayMember = ResourceStringResolver.GetString(358618943)
        Me.CategoryEditor.Name = ResourceStringResolver.GetString(358724748)
        Me.CategoryEditor.ValueMember = ResourceStringResolver.GetString(358619135)
        '
        'ArticleCatalogControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Layout)
        Me.Name = ResourceStringResolver.GetString(358623961)
        Me.Size = New System.Drawing.Size(922, 367)
        CType(Me.Session, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Articles, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Layout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Layout.ResumeLayout(False)
        CType(Me.SearchControl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LinkEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProducerEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProducersCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SizeEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SizesCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ColorEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ColorsCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FamilyEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FamiliesCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CupEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CupsCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DeleteButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReadOnlyItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImportItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FilterItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpacerItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProcessItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CategoriesCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CategoryEditor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Session As DevExpress.Xpo.Session
    Friend WithEvents Articles As DevExpress.Xpo.XPCollection
    Friend WithEvents Layout As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents Grid As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ArticleColumn01 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ArticleColumn02 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ArticleColumn03 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ArticleColumn04 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ArticleColumn05 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ArticleColumn06 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ArticleColumn07 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ArticleColumn08 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ArticleColumn09 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ArticleColumn10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ArticleColumn11 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ArticleColumn12 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ArticleColumn13 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ArticleColumn14 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ArticleColumn15 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ArticleColumn16 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ArticleColumn17 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ArticleColumn18 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ArticleColumn19 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ArticleColumn20 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ArticleColumn21 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ArticleColumn22 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ArticleColumn23 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ArticleColumn24 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ArticleColumn25 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ArticleColumn26 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ArticleColumn27 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ArticleColumn28 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ArticleColumn29 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ArticleColumn30 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ArticleColumn31 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ArticleColumn32 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ArticleColumn33 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ArticleColumn34 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ArticleColumn35 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ArticleColumn36 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ArticleColumn37 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ArticleColumn38 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ArticleColumn39 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MainGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents GridItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DeleteButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DeleteButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Public WithEvents SearchControl As DevExpress.XtraEditors.SearchControl
    Friend WithEvents SearchItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ReadOnlyButton As DevExpress.XtraEditors.CheckButton
    Friend WithEvents ReadOnlyItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SizesCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents SizeEditor As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents ImportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ImportItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ProducersCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents ProducerEditor As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents CategoriesCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents ColorsCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents CupsCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents FamiliesCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents ColorEditor As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents FamilyEditor As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents CupEditor As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents FilterButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FilterItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SpacerItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents ProcessButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProcessItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LinkEditor As DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit
    Friend WithEvents CategoryEditor As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
End Class
