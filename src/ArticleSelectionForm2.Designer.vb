<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ArticleSelectionForm2
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not (components Is Nothing) Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ArticleSelectionForm2))
        Me.Session = New DevExpress.Xpo.Session(Me.components)
        Me.GridControl = New DevExpress.XtraGrid.GridControl()
        Me.DataCollection = New DevExpress.Xpo.XPCollection(Me.components)
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.CodeColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DescriptionColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PriceColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.UnitColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.QuantityColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LocationColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CategoryColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BrandColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.VatColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.WeightColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BarcodeColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SupplierColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.StockColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MinStockColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.NotesColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DetailColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SearchEdit = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.ActiveOnlyCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.CustomizeButton = New DevExpress.XtraEditors.SimpleButton()
        Me.WholeWordCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.OkButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CancelSimpleButton = New DevExpress.XtraEditors.SimpleButton()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.SearchItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.GridItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CancelItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.OkItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.WholeWordItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CustomizeItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SpacerItem = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.ActiveOnlyItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SearchTimer = New System.Windows.Forms.Timer(Me.components)
        CType(Me.Session, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.ActiveOnlyCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WholeWordCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CancelItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OkItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WholeWordItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CustomizeItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpacerItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ActiveOnlyItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Session
        '
        Me.Session.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.Session.TrackPropertiesModifications = False
        '
        'GridControl
        '
        Me.GridControl.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridControl.DataSource = Me.DataCollection
        Me.GridControl.Location = New System.Drawing.Point(3, 58)
        Me.GridControl.MainView = Me.GridView
        Me.GridControl.Name = ResourceStringResolver.GetString(358725468)
        Me.GridControl.Size = New System.Drawing.Size(931, 300)
        Me.GridControl.TabIndex = 1
        Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'DataCollection
        '
        Me.DataCollection.ObjectType = GetType(CALTEVEX.COM.dati.articolo)
        Me.DataCollection.Session = Me.Session
        '
        'GridView
        '
        Me.GridView.Appearance.HeaderPanel.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358615222), 12.0!)
        Me.GridView.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView.Appearance.Row.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358615222), 12.0!)
        Me.GridView.Appearance.Row.Options.UseFont = True
        Me.GridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.CodeColumn, Me.DescriptionColumn, Me.PriceColumn, Me.UnitColumn, Me.QuantityColumn, Me.LocationColumn, Me.CategoryColumn, Me.BrandColumn, Me.VatColumn, Me.WeightColumn, Me.BarcodeColumn, Me.SupplierColumn, Me.StockColumn, Me.MinStockColumn, Me.NotesColumn, Me.DetailColumn})
        Me.GridView.GridControl = Me.GridControl
        Me.GridView.Name = ResourceStringResolver.GetString(358725451)
        Me.GridView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView.OptionsBehavior.Editable = False
        Me.GridView.OptionsDetail.EnableMasterViewMode = False
        Me.GridView.OptionsLayout.StoreDataSettings = False
        Me.GridView.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.Button
        Me.GridView.OptionsView.ShowAutoFilterRow = True
        Me.GridView.OptionsView.ShowGroupPanel = False
        Me.GridView.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.CodeColumn, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'CodeColumn
        '
        Me.CodeColumn.FieldName = ResourceStringResolver.GetString(358619109)
        Me.CodeColumn.Name = ResourceStringResolver.GetString(358725371)
        Me.CodeColumn.OptionsColumn.ReadOnly = True
        Me.CodeColumn.Visible = True
        Me.CodeColumn.VisibleIndex = 0
        Me.CodeColumn.Width = 120
        '
        'DescriptionColumn
        '
        Me.DescriptionColumn.FieldName = ResourceStringResolver.GetString(358618943)
        Me.DescriptionColumn.Name = ResourceStringResolver.GetString(358725335)
        Me.DescriptionColumn.OptionsColumn.ReadOnly = True
        Me.DescriptionColumn.Visible = True
        Me.DescriptionColumn.VisibleIndex = 1
        Me.DescriptionColumn.Width = 338
        '
        'PriceColumn
        '
        Me.PriceColumn.Caption = ResourceStringResolver.GetString(358681115)
        Me.PriceColumn.DisplayFormat.FormatString = ResourceStringResolver.GetString(358730677)
        Me.PriceColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.PriceColumn.FieldName = ResourceStringResolver.GetString(358724632)
        Me.PriceColumn.Name = ResourceStringResolver.GetString(358724734)
        Me.PriceColumn.OptionsColumn.ReadOnly = True
        Me.PriceColumn.Visible = True
        Me.PriceColumn.VisibleIndex = 6
        Me.PriceColumn.Width = 134
        '
        'UnitColumn
        '
        Me.UnitColumn.FieldName = ResourceStringResolver.GetString(358632968)
        Me.UnitColumn.Name = ResourceStringResolver.GetString(358724255)
        Me.UnitColumn.Visible = True
        Me.UnitColumn.VisibleIndex = 5
        Me.UnitColumn.Width = 122
        '
        'QuantityColumn
        '
        Me.QuantityColumn.Caption = ResourceStringResolver.GetString(358691982)
        Me.QuantityColumn.FieldName = ResourceStringResolver.GetString(358920618)
        Me.QuantityColumn.Name = ResourceStringResolver.GetString(358723708)
        Me.QuantityColumn.Visible = True
        Me.QuantityColumn.VisibleIndex = 2
        Me.QuantityColumn.Width = 72
        '
        'LocationColumn
        '
        Me.LocationColumn.Caption = ResourceStringResolver.GetString(358691896)
        Me.LocationColumn.FieldName = ResourceStringResolver.GetString(358920581)
        Me.LocationColumn.Name = ResourceStringResolver.GetString(358727624)
        Me.LocationColumn.Visible = True
        Me.LocationColumn.VisibleIndex = 3
        Me.LocationColumn.Width = 127
        '
        'CategoryColumn
        '
        Me.CategoryColumn.Caption = ResourceStringResolver.GetString(358691842)
        Me.CategoryColumn.FieldName = ResourceStringResolver.GetString(358920698)
        Me.CategoryColumn.Name = ResourceStringResolver.GetString(358727297)
        Me.CategoryColumn.Visible = True
        Me.CategoryColumn.VisibleIndex = 4
        '
        'BrandColumn
        '
        Me.BrandColumn.Caption = ResourceStringResolver.GetString(358808894)
        Me.BrandColumn.FieldName = ResourceStringResolver.GetString(358920658)
        Me.BrandColumn.Name = ResourceStringResolver.GetString(358727431)
        '
        'VatColumn
        '
        Me.VatColumn.Caption = ResourceStringResolver.GetString(358614614)
        Me.VatColumn.FieldName = ResourceStringResolver.GetString(358920649)
        Me.VatColumn.Name = ResourceStringResolver.GetString(358727493)
        '
        'WeightColumn
        '
        Me.WeightColumn.Caption = ResourceStringResolver.GetString(358692654)
        Me.WeightColumn.FieldName = ResourceStringResolver.GetString(358920494)
        Me.WeightColumn.Name = ResourceStringResolver.GetString(358920463)
        '
        'BarcodeColumn
        '
        Me.BarcodeColumn.Caption = ResourceStringResolver.GetString(358920569)
        Me.BarcodeColumn.FieldName = ResourceStringResolver.GetString(358920557)
        Me.BarcodeColumn.Name = ResourceStringResolver.GetString(358725134)
        '
        'SupplierColumn
        '
        Me.SupplierColumn.FieldName = ResourceStringResolver.GetString(358724685)
        Me.SupplierColumn.Name = ResourceStringResolver.GetString(358724518)
        '
        'StockColumn
        '
        Me.StockColumn.FieldName = ResourceStringResolver.GetString(358727177)
        Me.StockColumn.Name = ResourceStringResolver.GetString(358727267)
        '
        'MinStockColumn
        '
        Me.MinStockColumn.FieldName = ResourceStringResolver.GetString(358727085)
        Me.MinStockColumn.Name = ResourceStringResolver.GetString(358727064)
        '
        'NotesColumn
        '
        Me.NotesColumn.Caption = ResourceStringResolver.GetString(358726859)
        Me.NotesColumn.FieldName = ResourceStringResolver.GetString(358726714)
        Me.NotesColumn.Name = ResourceStringResolver.GetString(358730102)
        '
        'DetailColumn
        '
        Me.DetailColumn.Caption = ResourceStringResolver.GetString(358632984)
        Me.DetailColumn.FieldName = ResourceStringResolver.GetString(358641145)
        Me.DetailColumn.Name = ResourceStringResolver.GetString(358920524)
        '
        'SearchEdit
        '
        Me.SearchEdit.Location = New System.Drawing.Point(3, 2)
        Me.SearchEdit.Name = ResourceStringResolver.GetString(358920734)
        Me.SearchEdit.Properties.Appearance.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358615222), 12.0!)
        Me.SearchEdit.Properties.Appearance.Options.UseFont = True
        Me.SearchEdit.Size = New System.Drawing.Size(931, 26)
        Me.SearchEdit.StyleController = Me.LayoutControl
        Me.SearchEdit.TabIndex = 0
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.ActiveOnlyCheck)
        Me.LayoutControl.Controls.Add(Me.CustomizeButton)
        Me.LayoutControl.Controls.Add(Me.WholeWordCheck)
        Me.LayoutControl.Controls.Add(Me.OkButton)
        Me.LayoutControl.Controls.Add(Me.CancelSimpleButton)
        Me.LayoutControl.Controls.Add(Me.SearchEdit)
        Me.LayoutControl.Controls.Add(Me.GridControl)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl.Name = ResourceStringResolver.GetString(358643298)
        Me.LayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1153, 208, 250, 350)
        Me.LayoutControl.OptionsView.HighlightFocusedItem = True
        Me.LayoutControl.Root = Me.RootGroup
        Me.LayoutControl.Size = New System.Drawing.Size(937, 403)
        Me.LayoutControl.TabIndex = 2
        Me.LayoutControl.Text = ResourceStringResolver.GetString(358643298)
        '
        'ActiveOnlyCheck
        '
        Me.ActiveOnlyCheck.Location = New System.Drawing.Point(321, 32)
        Me.ActiveOnlyCheck.Name = ResourceStringResolver.GetString(358920378)
        Me.ActiveOnlyCheck.Properties.Caption = ResourceStringResolver.GetString(358920343)
        Me.ActiveOnlyCheck.Size = New System.Drawing.Size(349, 19)
        Me.ActiveOnlyCheck.StyleController = Me.LayoutControl
        Me.ActiveOnlyCheck.TabIndex = 9
        '
        'CustomizeButton
        '
        Me.CustomizeButton.Image = ImageResources.TableViewIcon
        Me.CustomizeButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.CustomizeButton.Location = New System.Drawing.Point(878, 32)
        Me.CustomizeButton.Name = ResourceStringResolver.GetString(358920333)
        Me.CustomizeButton.Size = New System.Drawing.Size(56, 22)
        Me.CustomizeButton.StyleController = Me.LayoutControl
        Me.CustomizeButton.TabIndex = 8
        '
        'WholeWordCheck
        '
        Me.WholeWordCheck.Location = New System.Drawing.Point(3, 32)
        Me.WholeWordCheck.Name = ResourceStringResolver.GetString(358920719)
        Me.WholeWordCheck.Properties.Caption = ResourceStringResolver.GetString(358920824)
        Me.WholeWordCheck.Size = New System.Drawing.Size(314, 19)
        Me.WholeWordCheck.StyleController = Me.LayoutControl
        Me.WholeWordCheck.TabIndex = 7
        '
        'OkButton
        '
        Me.OkButton.Image = CType(resources.GetObject(ResourceStringResolver.GetString(358920742)), System.Drawing.Image)
        Me.OkButton.Location = New System.Drawing.Point(470, 362)
        Me.OkButton.Name = ResourceStringResolver.GetString(358800094)
        Me.OkButton.Size = New System.Drawing.Size(464, 38)
        Me.OkButton.StyleController = Me.LayoutControl
        Me.OkButton.TabIndex = 6
        Me.OkButton.Text = ResourceStringResolver.GetString(358810362)
        '
        'CancelSimpleButton
        '
        Me.CancelSimpleButton.Image = ImageResources.CancelIcon
        Me.CancelSimpleButton.Location = New System.Drawing.Point(3, 362)
        Me.CancelSimpleButton.Name = ResourceStringResolver.GetString(358741664)
        Me.CancelSimpleButton.Size = New System.Drawing.Size(463, 38)
        Me.CancelSimpleButton.StyleController = Me.LayoutControl
        Me.CancelSimpleButton.TabIndex = 5
        Me.CancelSimpleButton.Text = ResourceStringResolver.GetString(358632549)
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = ResourceStringResolver.GetString(358645110)
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.SearchItem, Me.GridItem, Me.CancelItem, Me.OkItem, Me.WholeWordItem, Me.CustomizeItem, Me.SpacerItem, Me.ActiveOnlyItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = ResourceStringResolver.GetString(358631559)
        Me.RootGroup.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.RootGroup.Size = New System.Drawing.Size(937, 403)
        Me.RootGroup.Text = ResourceStringResolver.GetString(358631559)
        Me.RootGroup.TextVisible = False
        '
        'SearchItem
        '
        Me.SearchItem.Control = Me.SearchEdit
        Me.SearchItem.CustomizationFormText = ResourceStringResolver.GetString(358920441)
        Me.SearchItem.Location = New System.Drawing.Point(0, 0)
        Me.SearchItem.Name = ResourceStringResolver.GetString(358920441)
        Me.SearchItem.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 1, 2)
        Me.SearchItem.Size = New System.Drawing.Size(935, 29)
        Me.SearchItem.Text = ResourceStringResolver.GetString(358920441)
        Me.SearchItem.TextSize = New System.Drawing.Size(0, 0)
        Me.SearchItem.TextToControlDistance = 0
        Me.SearchItem.TextVisible = False
        '
        'GridItem
        '
        Me.GridItem.Control = Me.GridControl
        Me.GridItem.CustomizationFormText = ResourceStringResolver.GetString(358725860)
        Me.GridItem.Location = New System.Drawing.Point(0, 55)
        Me.GridItem.Name = ResourceStringResolver.GetString(358725860)
        Me.GridItem.Size = New System.Drawing.Size(935, 304)
        Me.GridItem.Text = ResourceStringResolver.GetString(358725860)
        Me.GridItem.TextSize = New System.Drawing.Size(0, 0)
        Me.GridItem.TextToControlDistance = 0
        Me.GridItem.TextVisible = False
        '
        'CancelItem
        '
        Me.CancelItem.Control = Me.CancelSimpleButton
        Me.CancelItem.CustomizationFormText = ResourceStringResolver.GetString(358645100)
        Me.CancelItem.Location = New System.Drawing.Point(0, 359)
        Me.CancelItem.Name = ResourceStringResolver.GetString(358645100)
        Me.CancelItem.Size = New System.Drawing.Size(467, 42)
        Me.CancelItem.Text = ResourceStringResolver.GetString(358645100)
        Me.CancelItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CancelItem.TextToControlDistance = 0
        Me.CancelItem.TextVisible = False
        '
        'OkItem
        '
        Me.OkItem.Control = Me.OkButton
        Me.OkItem.CustomizationFormText = ResourceStringResolver.GetString(358645061)
        Me.OkItem.Location = New System.Drawing.Point(467, 359)
        Me.OkItem.Name = ResourceStringResolver.GetString(358645061)
        Me.OkItem.Size = New System.Drawing.Size(468, 42)
        Me.OkItem.Text = ResourceStringResolver.GetString(358645061)
        Me.OkItem.TextSize = New System.Drawing.Size(0, 0)
        Me.OkItem.TextToControlDistance = 0
        Me.OkItem.TextVisible = False
        '
        'WholeWordItem
        '
        Me.WholeWordItem.Control = Me.WholeWordCheck
        Me.WholeWordItem.CustomizationFormText = ResourceStringResolver.GetString(358644922)
        Me.WholeWordItem.Location = New System.Drawing.Point(0, 29)
        Me.WholeWordItem.Name = ResourceStringResolver.GetString(358644922)
        Me.WholeWordItem.Size = New System.Drawing.Size(318, 26)
        Me.WholeWordItem.Text = ResourceStringResolver.GetString(358644922)
        Me.WholeWordItem.TextSize = New System.Drawing.Size(0, 0)
        Me.WholeWordItem.TextToControlDistance = 0
        Me.WholeWordItem.TextVisible = False
        '
        'CustomizeItem
        '
        Me.CustomizeItem.Control = Me.CustomizeButton
        Me.CustomizeItem.CustomizationFormText = ResourceStringResolver.GetString(358644883)
        Me.CustomizeItem.Location = New System.Drawing.Point(875, 29)
        Me.CustomizeItem.Name = ResourceStringResolver.GetString(358644883)
        Me.CustomizeItem.Size = New System.Drawing.Size(60, 26)
        Me.CustomizeItem.Text = ResourceStringResolver.GetString(358644883)
        Me.CustomizeItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CustomizeItem.TextToControlDistance = 0
        Me.CustomizeItem.TextVisible = False
        '
        'SpacerItem
        '
        Me.SpacerItem.AllowHotTrack = False
        Me.SpacerItem.CustomizationFormText = ResourceStringResolver.GetString(358644756)
        Me.SpacerItem.Location = New System.Drawing.Point(671, 29)
        Me.SpacerItem.Name = ResourceStringResolver.GetString(358644756)
        Me.SpacerItem.Size = New System.Drawing.Size(204, 26)
        Me.SpacerItem.Text = ResourceStringResolver.GetString(358644756)
        Me.SpacerItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'ActiveOnlyItem
        '
        Me.ActiveOnlyItem.Control = Me.ActiveOnlyCheck
        Me.ActiveOnlyItem.CustomizationFormText = ResourceStringResolver.GetString(358644872)
        Me.ActiveOnlyItem.Location = New System.Drawing.Point(318, 29)
        Me.ActiveOnlyItem.Name = ResourceStringResolver.GetString(358644872)
        Me.ActiveOnlyItem.Size = New System.Drawing.Size(353, 26)
        Me.ActiveOnlyItem.Text = ResourceStringResolver.GetString(358644872)
        Me.ActiveOnlyItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ActiveOnlyItem.TextToControlDistance = 0
        Me.ActiveOnlyItem.TextVisible = False
        '
        'SearchTimer
        '
        Me.SearchTimer.Interval = 200
        '
        'ArticleSelectionForm2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(937, 403)
        Me.Controls.Add(Me.LayoutControl)
        Me.Icon = CType(resources.GetObject(ResourceStringResolver.GetString(358635102)), System.Drawing.Icon)
        Me.Name = ResourceStringResolver.GetString(358920405)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = ResourceStringResolver.GetString(358741933)
        CType(Me.Session, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.ActiveOnlyCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WholeWordCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CancelItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OkItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WholeWordItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CustomizeItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpacerItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ActiveOnlyItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Session As DevExpress.Xpo.Session
    Friend WithEvents GridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents CodeColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DescriptionColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PriceColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SearchEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents SearchItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents GridItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DataCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CancelSimpleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CancelItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents OkItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents UnitColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents QuantityColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LocationColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents WholeWordCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents WholeWordItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CustomizeButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CustomizeItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SpacerItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents CategoryColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BrandColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents VatColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents WeightColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BarcodeColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SupplierColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents StockColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MinStockColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents NotesColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SearchTimer As System.Windows.Forms.Timer
    Friend WithEvents ActiveOnlyCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ActiveOnlyItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DetailColumn As DevExpress.XtraGrid.Columns.GridColumn
End Class
