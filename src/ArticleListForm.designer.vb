Partial NotInheritable Class ArticleListForm
    Inherits PageHostControl

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container
        Me.PrimaryCollection = New DevExpress.Xpo.XPCollection(Me._components)
        Me.MainLayoutControl = New DevExpress.XtraLayout.LayoutControl
        Me.MainGridControl = New DevExpress.XtraGrid.GridControl
        Me.MainGridView = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.ColumnSlot01 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColumnSlot02 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColumnSlot03 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColumnSlot05 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColumnSlot04 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColumnSlot06 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColumnSlot07 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.LookUpEditSlot01 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.CollectionSlot01 = New DevExpress.Xpo.XPCollection(Me._components)
        Me.ColumnSlot08 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.LookUpEditSlot02 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.CollectionSlot02 = New DevExpress.Xpo.XPCollection(Me._components)
        Me.ColumnSlot09 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.LookUpEditSlot03 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.CollectionSlot03 = New DevExpress.Xpo.XPCollection(Me._components)
        Me.ColumnSlot10 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.LookUpEditSlot04 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.CollectionSlot04 = New DevExpress.Xpo.XPCollection(Me._components)
        Me.ColumnSlot11 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.TextEditSlot02 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.ColumnSlot12 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.TextEditSlot03 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.ColumnSlot13 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.TextEditSlot01 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.UnitColumn = New DevExpress.XtraGrid.Columns.GridColumn
        Me.NoteEditor = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.ColumnSlot14 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColumnSlot15 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColumnSlot16 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColumnSlot17 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColumnSlot18 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColumnSlot19 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.LookUpEditSlot05 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.CollectionSlot05 = New DevExpress.Xpo.XPCollection(Me._components)
        Me.ColumnSlot30 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.QuantityEditor = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.DiscountColumn = New DevExpress.XtraGrid.Columns.GridColumn
        Me.VatColumn = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColumnSlot20 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColumnSlot21 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.TextEditSlot04 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.ColumnSlot22 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColumnSlot23 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColumnSlot24 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColumnSlot25 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.LookUpEditSlot06 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.CollectionSlot06 = New DevExpress.Xpo.XPCollection(Me._components)
        Me.ColumnSlot26 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.LookUpEditSlot07 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.CollectionSlot07 = New DevExpress.Xpo.XPCollection(Me._components)
        Me.ColumnSlot27 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.LookUpEditSlot08 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.CollectionSlot09 = New DevExpress.Xpo.XPCollection(Me._components)
        Me.ColumnSlot28 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.LookUpEditSlot09 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.CollectionSlot08 = New DevExpress.Xpo.XPCollection(Me._components)
        Me.ColumnSlot29 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.LookUpEditSlot10 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.CollectionSlot10 = New DevExpress.Xpo.XPCollection(Me._components)
        Me.ColumnSlot31 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.LookUpEditSlot11 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.CollectionSlot11 = New DevExpress.Xpo.XPCollection(Me._components)
        Me.ColumnSlot32 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.CategoryLookup = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.ArticleCollection = New DevExpress.Xpo.XPCollection(Me._components)
        Me.ColumnSlot33 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.CodeColumn = New DevExpress.XtraGrid.Columns.GridColumn
        Me.DescriptionColumn = New DevExpress.XtraGrid.Columns.GridColumn
        Me.PriceColumn = New DevExpress.XtraGrid.Columns.GridColumn
        Me.QuantityColumn = New DevExpress.XtraGrid.Columns.GridColumn
        Me.TotalColumn = New DevExpress.XtraGrid.Columns.GridColumn
        Me.UnitLookup = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.SupplierCollection = New DevExpress.Xpo.XPCollection(Me._components)
        Me.CodeFilterColumn = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RemarksEditor = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.StatusColumn = New DevExpress.XtraGrid.Columns.GridColumn
        Me.DateColumn = New DevExpress.XtraGrid.Columns.GridColumn
        Me.BarcodeColumn = New DevExpress.XtraGrid.Columns.GridColumn
        Me.SerialColumn = New DevExpress.XtraGrid.Columns.GridColumn
        Me.LocationColumn = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ImageEditor = New DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit
        Me.LotColumn = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ExpiryColumn = New DevExpress.XtraGrid.Columns.GridColumn
        Me.NetColumn = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GrossColumn = New DevExpress.XtraGrid.Columns.GridColumn
        Me.TaxColumn = New DevExpress.XtraGrid.Columns.GridColumn
        Me.MarginColumn = New DevExpress.XtraGrid.Columns.GridColumn
        Me.WeightColumn = New DevExpress.XtraGrid.Columns.GridColumn
        Me.VolumeColumn = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColorColumn = New DevExpress.XtraGrid.Columns.GridColumn
        Me.SizeColumn = New DevExpress.XtraGrid.Columns.GridColumn
        Me.SupplierColumn = New DevExpress.XtraGrid.Columns.GridColumn
        Me.BrandColumn = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ModelColumn = New DevExpress.XtraGrid.Columns.GridColumn
        Me.NoteColumn = New DevExpress.XtraGrid.Columns.GridColumn
        Me.CommentColumn = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ReferenceColumn = New DevExpress.XtraGrid.Columns.GridColumn
        Me.CodeNoColumn = New DevExpress.XtraGrid.Columns.GridColumn
        Me.OrderColumn = New DevExpress.XtraGrid.Columns.GridColumn
        Me.DetailEditor = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.LabelColumn = New DevExpress.XtraGrid.Columns.GridColumn
        Me.DeliveryColumn = New DevExpress.XtraGrid.Columns.GridColumn
        Me.InvoiceColumn = New DevExpress.XtraGrid.Columns.GridColumn
        Me.StatusImageBox = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        Me.RootLayoutGroup = New DevExpress.XtraLayout.LayoutControlGroup
        Me.RootLayoutItem = New DevExpress.XtraLayout.LayoutControlItem
        Me.MainBarManager = New DevExpress.XtraBars.BarManager(Me._components)
        Me.ToolBar = New DevExpress.XtraBars.Bar
        Me.TotalItem = New DevExpress.XtraBars.BarStaticItem
        Me.PrintButton = New DevExpress.XtraBars.BarButtonItem
        Me.TopDock = New DevExpress.XtraBars.BarDockControl
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl
        Me.RightDock = New DevExpress.XtraBars.BarDockControl
        CType(Me.DataSession, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrimaryCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainLayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainLayoutControl.SuspendLayout()
        CType(Me.MainGridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEditSlot01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CollectionSlot01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEditSlot02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CollectionSlot02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEditSlot03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CollectionSlot03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEditSlot04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CollectionSlot04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditSlot02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditSlot03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditSlot01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NoteEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEditSlot05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CollectionSlot05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QuantityEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditSlot04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEditSlot06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CollectionSlot06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEditSlot07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CollectionSlot07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEditSlot08, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CollectionSlot09, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEditSlot09, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CollectionSlot08, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEditSlot10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CollectionSlot10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEditSlot11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CollectionSlot11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CategoryLookup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArticleCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitLookup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SupplierCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RemarksEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusImageBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootLayoutGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootLayoutItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainBarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TopPanel
        '
        Me.TopPanel.Size = New System.Drawing.Size(1008, 59)
        '
        'PrimaryCollection
        '
        Me.PrimaryCollection.ObjectType = GetType(CALTEVEX.COM.dati.articolo)
        Me.PrimaryCollection.Session = Me.DataSession
        '
        'MainLayoutControl
        '
        Me.MainLayoutControl.Controls.Add(Me.MainGridControl)
        Me.MainLayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainLayoutControl.Location = New System.Drawing.Point(0, 59)
        Me.MainLayoutControl.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.MainLayoutControl.Name = "LayoutControl"
        Me.MainLayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(754, 376, 250, 350)
        Me.MainLayoutControl.Root = Me.RootLayoutGroup
        Me.MainLayoutControl.Size = New System.Drawing.Size(1008, 379)
        Me.MainLayoutControl.TabIndex = 5
        Me.MainLayoutControl.Text = "LayoutControl"
        '
        'MainGridControl
        '
        Me.MainGridControl.Cursor = System.Windows.Forms.Cursors.Default
        Me.MainGridControl.DataSource = Me.PrimaryCollection
        Me.MainGridControl.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MainGridControl.Location = New System.Drawing.Point(12, 4)
        Me.MainGridControl.MainView = Me.MainGridView
        Me.MainGridControl.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MainGridControl.Name = "GridControlDestinazioniStampa"
        Me.MainGridControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.LookUpEditSlot01, Me.LookUpEditSlot02, Me.LookUpEditSlot03, Me.LookUpEditSlot04, Me.LookUpEditSlot05, Me.TextEditSlot01, Me.TextEditSlot02, Me.TextEditSlot03, Me.TextEditSlot04, Me.LookUpEditSlot06, Me.LookUpEditSlot07, Me.LookUpEditSlot08, Me.LookUpEditSlot09, Me.LookUpEditSlot10, Me.LookUpEditSlot11, Me.CategoryLookup, Me.NoteEditor, Me.UnitLookup, Me.RemarksEditor, Me.ImageEditor, Me.QuantityEditor, Me.DetailEditor, Me.StatusImageBox})
        Me.MainGridControl.Size = New System.Drawing.Size(984, 363)
        Me.MainGridControl.TabIndex = 9
        Me.MainGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.MainGridView})
        '
        'MainGridView
        '
        Me.MainGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColumnSlot01, Me.ColumnSlot02, Me.ColumnSlot03, Me.ColumnSlot05, Me.ColumnSlot04, Me.ColumnSlot06, Me.ColumnSlot07, Me.ColumnSlot08, Me.ColumnSlot09, Me.ColumnSlot10, Me.ColumnSlot11, Me.ColumnSlot12, Me.ColumnSlot13, Me.UnitColumn, Me.ColumnSlot14, Me.ColumnSlot15, Me.ColumnSlot16, Me.ColumnSlot17, Me.ColumnSlot18, Me.ColumnSlot19, Me.ColumnSlot30, Me.DiscountColumn, Me.VatColumn, Me.ColumnSlot20, Me.ColumnSlot21, Me.ColumnSlot22, Me.ColumnSlot23, Me.ColumnSlot24, Me.ColumnSlot25, Me.ColumnSlot26, Me.ColumnSlot27, Me.ColumnSlot28, Me.ColumnSlot29, Me.ColumnSlot31, Me.ColumnSlot32, Me.ColumnSlot33, Me.CodeColumn, Me.DescriptionColumn, Me.PriceColumn, Me.QuantityColumn, Me.TotalColumn, Me.CodeFilterColumn, Me.StatusColumn, Me.DateColumn, Me.BarcodeColumn, Me.SerialColumn, Me.LocationColumn, Me.LotColumn, Me.ExpiryColumn, Me.NetColumn, Me.GrossColumn, Me.TaxColumn, Me.MarginColumn, Me.WeightColumn, Me.VolumeColumn, Me.ColorColumn, Me.SizeColumn, Me.SupplierColumn, Me.BrandColumn, Me.ModelColumn, Me.NoteColumn, Me.CommentColumn, Me.ReferenceColumn, Me.CodeNoColumn, Me.OrderColumn, Me.LabelColumn, Me.DeliveryColumn, Me.InvoiceColumn})
        Me.MainGridView.GridControl = Me.MainGridControl
        Me.MainGridView.Name = "GridViewDestinazioniStampa"
        Me.MainGridView.OptionsDetail.EnableMasterViewMode = False
        Me.MainGridView.OptionsView.RowAutoHeight = True
        Me.MainGridView.OptionsView.ShowGroupPanel = False
        '
        'ColumnSlot01
        '
        Me.ColumnSlot01.FieldName = "Chiave"
        Me.ColumnSlot01.Name = "GridColumnDESTINAZIONEprogressivo"
        Me.ColumnSlot01.OptionsColumn.AllowEdit = False
        '
        'ColumnSlot02
        '
        Me.ColumnSlot02.FieldName = "ChiaveLocale"
        Me.ColumnSlot02.Name = "GridColumnDESTINAZIONEidLocale"
        Me.ColumnSlot02.OptionsColumn.AllowEdit = False
        '
        'ColumnSlot03
        '
        Me.ColumnSlot03.FieldName = ResourceStringResolver.GetString(358619135)
        Me.ColumnSlot03.Name = "GridColumnDESTINAZIONEchiaveProduttore"
        Me.ColumnSlot03.OptionsColumn.Printable = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColumnSlot03.OptionsColumn.ShowInCustomizationForm = False
        Me.ColumnSlot03.OptionsColumn.ShowInExpressionEditor = False
        '
        'ColumnSlot05
        '
        Me.ColumnSlot05.FieldName = "CodiceProduttore"
        Me.ColumnSlot05.Name = "GridColumnCodiceProduttore"
        Me.ColumnSlot05.Visible = True
        Me.ColumnSlot05.VisibleIndex = 0
        '
        'ColumnSlot04
        '
        Me.ColumnSlot04.FieldName = ResourceStringResolver.GetString(358618943)
        Me.ColumnSlot04.Name = "GridColumnCodProdFornitore"
        Me.ColumnSlot04.Visible = True
        Me.ColumnSlot04.VisibleIndex = 1
        '
        'ColumnSlot06
        '
        Me.ColumnSlot06.FieldName = "Descrizione"
        Me.ColumnSlot06.Name = "GridColumnDescrizione"
        '
        'ColumnSlot07
        '
        Me.ColumnSlot07.Caption = "Produttore"
        Me.ColumnSlot07.ColumnEdit = Me.LookUpEditSlot01
        Me.ColumnSlot07.FieldName = "Produttore"
        Me.ColumnSlot07.Name = "GridColumnPRODUTTOREdenominazione"
        Me.ColumnSlot07.Visible = True
        Me.ColumnSlot07.VisibleIndex = 3
        '
        'LookUpEditSlot01
        '
        Me.LookUpEditSlot01.AutoHeight = False
        Me.LookUpEditSlot01.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEditSlot01.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Denominazione", "Denominazione", 73, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358618943), ResourceStringResolver.GetString(358618943), 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Indirizzo", "Indirizzo", 62, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.LookUpEditSlot01.DataSource = Me.CollectionSlot01
        Me.LookUpEditSlot01.DisplayMember = ResourceStringResolver.GetString(358618943)
        Me.LookUpEditSlot01.Name = "rteProduttore"
        Me.LookUpEditSlot01.NullText = ""
        Me.LookUpEditSlot01.ValueMember = ResourceStringResolver.GetString(358619135)
        '
        'CollectionSlot01
        '
        Me.CollectionSlot01.ObjectType = GetType(CALTEVEX.COM.dati.produttori)
        Me.CollectionSlot01.Session = Me.DataSession
        '
        'ColumnSlot08
        '
        Me.ColumnSlot08.Caption = "Categoria privata"
        Me.ColumnSlot08.ColumnEdit = Me.LookUpEditSlot02
        Me.ColumnSlot08.FieldName = "CategoriaPrivata"
        Me.ColumnSlot08.Name = "GridColumnCategoriaPrivata"
        Me.ColumnSlot08.Visible = True
        Me.ColumnSlot08.VisibleIndex = 5
        '
        'LookUpEditSlot02
        '
        Me.LookUpEditSlot02.AutoHeight = False
        Me.LookUpEditSlot02.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEditSlot02.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Categoria", "Categoria", 39, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358618943), ResourceStringResolver.GetString(358618943), 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Figurativa", "Figurativa", 67, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far)})
        Me.LookUpEditSlot02.DataSource = Me.CollectionSlot02
        Me.LookUpEditSlot02.DisplayMember = ResourceStringResolver.GetString(358618943)
        Me.LookUpEditSlot02.Name = "cbxCategoriaCognitivea"
        Me.LookUpEditSlot02.NullText = ""
        Me.LookUpEditSlot02.ValueMember = ResourceStringResolver.GetString(358619135)
        '
        'CollectionSlot02
        '
        Me.CollectionSlot02.ObjectType = GetType(CALTEVEX.COM.dati.codiciIVA)
        Me.CollectionSlot02.Session = Me.DataSession
        '
        'ColumnSlot09
        '
        Me.ColumnSlot09.Caption = ResourceStringResolver.GetString(358724927)
        Me.ColumnSlot09.ColumnEdit = Me.LookUpEditSlot03
        Me.ColumnSlot09.FieldName = ResourceStringResolver.GetString(358724909)
        Me.ColumnSlot09.Name = ResourceStringResolver.GetString(358724866)
        '
        'LookUpEditSlot03
        '
        Me.LookUpEditSlot03.AutoHeight = False
        Me.LookUpEditSlot03.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEditSlot03.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Livello", "Livello", 82, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358618943), ResourceStringResolver.GetString(358618943), 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.LookUpEditSlot03.DataSource = Me.CollectionSlot03
        Me.LookUpEditSlot03.DisplayMember = ResourceStringResolver.GetString(358618943)
        Me.LookUpEditSlot03.Name = "RepositoryItemLookUpEdit4"
        Me.LookUpEditSlot03.NullText = ""
        Me.LookUpEditSlot03.ValueMember = ResourceStringResolver.GetString(358619135)
        '
        'CollectionSlot03
        '
        Me.CollectionSlot03.ObjectType = GetType(CALTEVEX.COM.dati.Dipartimenti)
        Me.CollectionSlot03.Session = Me.DataSession
        '
        'ColumnSlot10
        '
        Me.ColumnSlot10.Caption = ResourceStringResolver.GetString(358724935)
        Me.ColumnSlot10.ColumnEdit = Me.LookUpEditSlot04
        Me.ColumnSlot10.FieldName = ResourceStringResolver.GetString(358724799)
        Me.ColumnSlot10.Name = ResourceStringResolver.GetString(358724756)
        Me.ColumnSlot10.Visible = True
        Me.ColumnSlot10.VisibleIndex = 2
        '
        'LookUpEditSlot04
        '
        Me.LookUpEditSlot04.AutoHeight = False
        Me.LookUpEditSlot04.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEditSlot04.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Mnemonico", "Mnemonico", 83, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358618943), ResourceStringResolver.GetString(358618943), 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.LookUpEditSlot04.DataSource = Me.CollectionSlot04
        Me.LookUpEditSlot04.DisplayMember = ResourceStringResolver.GetString(358618943)
        Me.LookUpEditSlot04.Name = "rteGenere"
        Me.LookUpEditSlot04.NullText = ""
        Me.LookUpEditSlot04.ValueMember = ResourceStringResolver.GetString(358619135)
        '
        'CollectionSlot04
        '
        Me.CollectionSlot04.ObjectType = GetType(CALTEVEX.COM.dati.Merceologiche)
        Me.CollectionSlot04.Session = Me.DataSession
        '
        'ColumnSlot11
        '
        Me.ColumnSlot11.Caption = ResourceStringResolver.GetString(358624670)
        Me.ColumnSlot11.ColumnEdit = Me.TextEditSlot02
        Me.ColumnSlot11.DisplayFormat.FormatString = "f5"
        Me.ColumnSlot11.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColumnSlot11.FieldName = "PercMerceologica"
        Me.ColumnSlot11.Name = "GridColumn14"
        Me.ColumnSlot11.Visible = True
        Me.ColumnSlot11.VisibleIndex = 7
        '
        'TextEditSlot02
        '
        Me.TextEditSlot02.AutoHeight = False
        Me.TextEditSlot02.DisplayFormat.FormatString = "f5"
        Me.TextEditSlot02.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TextEditSlot02.EditFormat.FormatString = "f5"
        Me.TextEditSlot02.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TextEditSlot02.Name = "RepositoryItemTextEdit7"
        '
        'ColumnSlot12
        '
        Me.ColumnSlot12.Caption = "Perc. Img"
        Me.ColumnSlot12.ColumnEdit = Me.TextEditSlot03
        Me.ColumnSlot12.DisplayFormat.FormatString = "f5"
        Me.ColumnSlot12.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColumnSlot12.FieldName = "PercIva"
        Me.ColumnSlot12.Name = "GridColumn15"
        Me.ColumnSlot12.Visible = True
        Me.ColumnSlot12.VisibleIndex = 8
        '
        'TextEditSlot03
        '
        Me.TextEditSlot03.AutoHeight = False
        Me.TextEditSlot03.DisplayFormat.FormatString = "f5"
        Me.TextEditSlot03.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TextEditSlot03.EditFormat.FormatString = "f5"
        Me.TextEditSlot03.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TextEditSlot03.Name = ResourceStringResolver.GetString(358724691)
        '
        'ColumnSlot13
        '
        Me.ColumnSlot13.ColumnEdit = Me.TextEditSlot01
        Me.ColumnSlot13.DisplayFormat.FormatString = "f5"
        Me.ColumnSlot13.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColumnSlot13.FieldName = ResourceStringResolver.GetString(358724685)
        Me.ColumnSlot13.Name = ResourceStringResolver.GetString(358724518)
        Me.ColumnSlot13.Visible = True
        Me.ColumnSlot13.VisibleIndex = 6
        '
        'TextEditSlot01
        '
        Me.TextEditSlot01.AutoHeight = False
        Me.TextEditSlot01.DisplayFormat.FormatString = "f5"
        Me.TextEditSlot01.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TextEditSlot01.EditFormat.FormatString = "f5"
        Me.TextEditSlot01.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TextEditSlot01.Name = ResourceStringResolver.GetString(358724510)
        '
        'UnitColumn
        '
        Me.UnitColumn.Caption = ResourceStringResolver.GetString(358724598)
        Me.UnitColumn.ColumnEdit = Me.NoteEditor
        Me.UnitColumn.FieldName = ResourceStringResolver.GetString(358724579)
        Me.UnitColumn.Name = ResourceStringResolver.GetString(358724569)
        '
        'NoteEditor
        '
        Me.NoteEditor.AutoHeight = False
        Me.NoteEditor.DisplayFormat.FormatString = ResourceStringResolver.GetString(358634584)
        Me.NoteEditor.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.NoteEditor.EditFormat.FormatString = ResourceStringResolver.GetString(358681569)
        Me.NoteEditor.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.NoteEditor.Name = ResourceStringResolver.GetString(358724410)
        '
        'ColumnSlot14
        '
        Me.ColumnSlot14.FieldName = "Sconto1"
        Me.ColumnSlot14.Name = "GridColumn16"
        Me.ColumnSlot14.OptionsColumn.ShowInCustomizationForm = False
        '
        'ColumnSlot15
        '
        Me.ColumnSlot15.FieldName = "Sconto2"
        Me.ColumnSlot15.Name = "GridColumn17"
        Me.ColumnSlot15.OptionsColumn.ShowInCustomizationForm = False
        '
        'ColumnSlot16
        '
        Me.ColumnSlot16.FieldName = "Sconto3"
        Me.ColumnSlot16.Name = "GridColumn18"
        Me.ColumnSlot16.OptionsColumn.ShowInCustomizationForm = False
        '
        'ColumnSlot17
        '
        Me.ColumnSlot17.FieldName = "PercFornitore"
        Me.ColumnSlot17.Name = "GridColumn19"
        '
        'ColumnSlot18
        '
        Me.ColumnSlot18.FieldName = "ChiaveUtente"
        Me.ColumnSlot18.Name = "GridColumn21"
        '
        'ColumnSlot19
        '
        Me.ColumnSlot19.Caption = "Rag. Soc. Fornitore"
        Me.ColumnSlot19.ColumnEdit = Me.LookUpEditSlot05
        Me.ColumnSlot19.FieldName = "RagioneSociale"
        Me.ColumnSlot19.Name = "GridColumn20"
        Me.ColumnSlot19.Visible = True
        Me.ColumnSlot19.VisibleIndex = 4
        '
        'LookUpEditSlot05
        '
        Me.LookUpEditSlot05.AutoHeight = False
        Me.LookUpEditSlot05.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEditSlot05.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358632925), ResourceStringResolver.GetString(358724301), 65, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358618943), ResourceStringResolver.GetString(358618943), 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.LookUpEditSlot05.DataSource = Me.CollectionSlot05
        Me.LookUpEditSlot05.DisplayMember = ResourceStringResolver.GetString(358618943)
        Me.LookUpEditSlot05.Name = "rteFornitore"
        Me.LookUpEditSlot05.NullText = ""
        Me.LookUpEditSlot05.ValueMember = ResourceStringResolver.GetString(358619135)
        '
        'CollectionSlot05
        '
        Me.CollectionSlot05.ObjectType = GetType(CALTEVEX.COM.dati.fornitore)
        Me.CollectionSlot05.Session = Me.DataSession
        '
        'ColumnSlot30
        '
        Me.ColumnSlot30.Caption = ResourceStringResolver.GetString(358724152)
        Me.ColumnSlot30.ColumnEdit = Me.QuantityEditor
        Me.ColumnSlot30.FieldName = ResourceStringResolver.GetString(358724137)
        Me.ColumnSlot30.Name = ResourceStringResolver.GetString(358724137)
        Me.ColumnSlot30.UnboundExpression = ResourceStringResolver.GetString(358724123)
        Me.ColumnSlot30.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.ColumnSlot30.Visible = True
        Me.ColumnSlot30.VisibleIndex = 9
        '
        'QuantityEditor
        '
        Me.QuantityEditor.AutoHeight = False
        Me.QuantityEditor.Name = ResourceStringResolver.GetString(358724104)
        '
        'DiscountColumn
        '
        Me.DiscountColumn.Caption = ResourceStringResolver.GetString(358724199)
        Me.DiscountColumn.FieldName = ResourceStringResolver.GetString(358724183)
        Me.DiscountColumn.Name = ResourceStringResolver.GetString(358724167)
        Me.DiscountColumn.OptionsColumn.ReadOnly = True
        '
        'VatColumn
        '
        Me.VatColumn.Caption = ResourceStringResolver.GetString(358724018)
        Me.VatColumn.FieldName = ResourceStringResolver.GetString(358724000)
        Me.VatColumn.Name = ResourceStringResolver.GetString(358724000)
        Me.VatColumn.UnboundExpression = ResourceStringResolver.GetString(358723997)
        Me.VatColumn.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        '
        'ColumnSlot20
        '
        Me.ColumnSlot20.DisplayFormat.FormatString = "f5"
        Me.ColumnSlot20.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColumnSlot20.FieldName = ResourceStringResolver.GetString(358705618)
        Me.ColumnSlot20.Name = ResourceStringResolver.GetString(358724048)
        Me.ColumnSlot20.OptionsColumn.ShowInCustomizationForm = False
        '
        'ColumnSlot21
        '
        Me.ColumnSlot21.ColumnEdit = Me.TextEditSlot04
        Me.ColumnSlot21.DisplayFormat.FormatString = "f5"
        Me.ColumnSlot21.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColumnSlot21.FieldName = ResourceStringResolver.GetString(358724032)
        Me.ColumnSlot21.Name = ResourceStringResolver.GetString(358723878)
        Me.ColumnSlot21.OptionsColumn.ShowInCustomizationForm = False
        '
        'TextEditSlot04
        '
        Me.TextEditSlot04.AutoHeight = False
        Me.TextEditSlot04.Name = ResourceStringResolver.GetString(358723867)
        '
        'ColumnSlot22
        '
        Me.ColumnSlot22.Caption = ResourceStringResolver.GetString(358723964)
        Me.ColumnSlot22.FieldName = ResourceStringResolver.GetString(358723944)
        Me.ColumnSlot22.Name = ResourceStringResolver.GetString(358723908)
        Me.ColumnSlot22.OptionsColumn.ShowInCustomizationForm = False
        '
        'ColumnSlot23
        '
        Me.ColumnSlot23.FieldName = ResourceStringResolver.GetString(358723775)
        Me.ColumnSlot23.Name = ResourceStringResolver.GetString(358723754)
        '
        'ColumnSlot24
        '
        Me.ColumnSlot24.Caption = ResourceStringResolver.GetString(358723716)
        Me.ColumnSlot24.FieldName = ResourceStringResolver.GetString(358723825)
        Me.ColumnSlot24.Name = ResourceStringResolver.GetString(358723813)
        '
        'ColumnSlot25
        '
        Me.ColumnSlot25.Caption = "Codice setup"
        Me.ColumnSlot25.ColumnEdit = Me.LookUpEditSlot06
        Me.ColumnSlot25.FieldName = "CodiceSetup"
        Me.ColumnSlot25.Name = "GridColumn23"
        '
        'LookUpEditSlot06
        '
        Me.LookUpEditSlot06.AutoHeight = False
        Me.LookUpEditSlot06.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEditSlot06.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358684836), ResourceStringResolver.GetString(358684836), 31, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358618943), ResourceStringResolver.GetString(358618943), 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.LookUpEditSlot06.DataSource = Me.CollectionSlot06
        Me.LookUpEditSlot06.DisplayMember = ResourceStringResolver.GetString(358618943)
        Me.LookUpEditSlot06.Name = "cxbSetup"
        Me.LookUpEditSlot06.NullText = ""
        Me.LookUpEditSlot06.ValueMember = ResourceStringResolver.GetString(358619135)
        '
        'CollectionSlot06
        '
        Me.CollectionSlot06.ObjectType = GetType(CALTEVEX.COM.dati.tgSistema)
        Me.CollectionSlot06.Session = Me.DataSession
        '
        'ColumnSlot26
        '
        Me.ColumnSlot26.ColumnEdit = Me.LookUpEditSlot07
        Me.ColumnSlot26.FieldName = "TagliaChiave"
        Me.ColumnSlot26.Name = "GridColumn10"
        '
        'LookUpEditSlot07
        '
        Me.LookUpEditSlot07.AutoHeight = False
        Me.LookUpEditSlot07.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEditSlot07.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358618943), ResourceStringResolver.GetString(358618943), 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358723692), ResourceStringResolver.GetString(358723692), 70, DevExpress.Utils.FormatType.Numeric, "", False, DevExpress.Utils.HorzAlignment.Far, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358723674), ResourceStringResolver.GetString(358723658), 61, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.LookUpEditSlot07.DataSource = Me.CollectionSlot07
        Me.LookUpEditSlot07.DisplayMember = ResourceStringResolver.GetString(358618943)
        Me.LookUpEditSlot07.Name = "RepositoryItemLookUpEdit2"
        Me.LookUpEditSlot07.NullText = "GN10"
        Me.LookUpEditSlot07.ValueMember = ResourceStringResolver.GetString(358619135)
        '
        'CollectionSlot07
        '
        Me.CollectionSlot07.ObjectType = GetType(CALTEVEX.COM.dati.taglia)
        Me.CollectionSlot07.Session = Me.DataSession
        '
        'ColumnSlot27
        '
        Me.ColumnSlot27.ColumnEdit = Me.LookUpEditSlot08
        Me.ColumnSlot27.FieldName = "FamigliaChiave"
        Me.ColumnSlot27.Name = "GridColumn9"
        '
        'LookUpEditSlot08
        '
        Me.LookUpEditSlot08.AutoHeight = False
        Me.LookUpEditSlot08.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEditSlot08.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358618943), ResourceStringResolver.GetString(358618943), 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.LookUpEditSlot08.DataSource = Me.CollectionSlot09
        Me.LookUpEditSlot08.DisplayMember = ResourceStringResolver.GetString(358618943)
        Me.LookUpEditSlot08.Name = "RepositoryItemLookUpEdit3"
        Me.LookUpEditSlot08.ValueMember = ResourceStringResolver.GetString(358619135)
        '
        'CollectionSlot09
        '
        Me.CollectionSlot09.ObjectType = GetType(CALTEVEX.COM.dati.famiglia)
        Me.CollectionSlot09.Session = Me.DataSession
        '
        'ColumnSlot28
        '
        Me.ColumnSlot28.ColumnEdit = Me.LookUpEditSlot09
        Me.ColumnSlot28.FieldName = ResourceStringResolver.GetString(358727643)
        Me.ColumnSlot28.Name = ResourceStringResolver.GetString(358727624)
        '
        'LookUpEditSlot09
        '
        Me.LookUpEditSlot09.AutoHeight = False
        Me.LookUpEditSlot09.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEditSlot09.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358618943), ResourceStringResolver.GetString(358618943), 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near, DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.LookUpEditSlot09.DataSource = Me.CollectionSlot08
        Me.LookUpEditSlot09.DisplayMember = ResourceStringResolver.GetString(358618943)
        Me.LookUpEditSlot09.Name = "rteColore"
        Me.LookUpEditSlot09.ValueMember = ResourceStringResolver.GetString(358619135)
        '
        'CollectionSlot08
        '
        Me.CollectionSlot08.ObjectType = GetType(CALTEVEX.COM.dati.colore)
        Me.CollectionSlot08.Session = Me.DataSession
        '
        'ColumnSlot29
        '
        Me.ColumnSlot29.Caption = "Stagione"
        Me.ColumnSlot29.ColumnEdit = Me.LookUpEditSlot10
        Me.ColumnSlot29.FieldName = "StagioneDescrizione"
        Me.ColumnSlot29.Name = "GridColumn24"
        '
        'LookUpEditSlot10
        '
        Me.LookUpEditSlot10.AutoHeight = False
        Me.LookUpEditSlot10.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEditSlot10.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358618943), ResourceStringResolver.GetString(358618943), 80, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Codice", "Codice", 34, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far)})
        Me.LookUpEditSlot10.DataSource = Me.CollectionSlot10
        Me.LookUpEditSlot10.DisplayMember = ResourceStringResolver.GetString(358618943)
        Me.LookUpEditSlot10.Name = "rteStagione"
        Me.LookUpEditSlot10.ValueMember = ResourceStringResolver.GetString(358619135)
        '
        'CollectionSlot10
        '
        Me.CollectionSlot10.ObjectType = GetType(CALTEVEX.COM.dati.stagione)
        Me.CollectionSlot10.Session = Me.DataSession
        '
        'ColumnSlot31
        '
        Me.ColumnSlot31.Caption = ResourceStringResolver.GetString(358614614)
        Me.ColumnSlot31.ColumnEdit = Me.LookUpEditSlot11
        Me.ColumnSlot31.FieldName = ResourceStringResolver.GetString(358727508)
        Me.ColumnSlot31.Name = ResourceStringResolver.GetString(358727493)
        '
        'LookUpEditSlot11
        '
        Me.LookUpEditSlot11.AutoHeight = False
        Me.LookUpEditSlot11.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEditSlot11.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358618943), ResourceStringResolver.GetString(358618943), 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Descrizione", "Descrizione", 77, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.LookUpEditSlot11.DataSource = Me.CollectionSlot11
        Me.LookUpEditSlot11.DisplayMember = ResourceStringResolver.GetString(358618943)
        Me.LookUpEditSlot11.Name = "cxbStagione"
        Me.LookUpEditSlot11.ValueMember = ResourceStringResolver.GetString(358619135)
        '
        'CollectionSlot11
        '
        Me.CollectionSlot11.ObjectType = GetType(CALTEVEX.COM.dati.genere)
        Me.CollectionSlot11.Session = Me.DataSession
        '
        'ColumnSlot32
        '
        Me.ColumnSlot32.Caption = "Coppa"
        Me.ColumnSlot32.ColumnEdit = Me.CategoryLookup
        Me.ColumnSlot32.FieldName = "CoppaChiave"
        Me.ColumnSlot32.Name = "GridColumnCoppa"
        '
        'CategoryLookup
        '
        Me.CategoryLookup.AutoHeight = False
        Me.CategoryLookup.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CategoryLookup.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358618943), "Coppa", 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.CategoryLookup.DataSource = Me.ArticleCollection
        Me.CategoryLookup.DisplayMember = ResourceStringResolver.GetString(358618943)
        Me.CategoryLookup.Name = "rteCoppa"
        Me.CategoryLookup.ValueMember = ResourceStringResolver.GetString(358619135)
        '
        'ArticleCollection
        '
        Me.ArticleCollection.ObjectType = GetType(CALTEVEX.COM.dati.coppa)
        Me.ArticleCollection.Session = Me.DataSession
        '
        'ColumnSlot33
        '
        Me.ColumnSlot33.Caption = ResourceStringResolver.GetString(358727395)
        Me.ColumnSlot33.FieldName = ResourceStringResolver.GetString(358641025)
        Me.ColumnSlot33.Name = ResourceStringResolver.GetString(358727384)
        '
        'CodeColumn
        '
        Me.CodeColumn.FieldName = ResourceStringResolver.GetString(358727231)
        Me.CodeColumn.Name = ResourceStringResolver.GetString(358727212)
        '
        'DescriptionColumn
        '
        Me.DescriptionColumn.Caption = ResourceStringResolver.GetString(358727192)
        Me.DescriptionColumn.FieldName = ResourceStringResolver.GetString(358727177)
        Me.DescriptionColumn.Name = ResourceStringResolver.GetString(358727267)
        '
        'PriceColumn
        '
        Me.PriceColumn.FieldName = ResourceStringResolver.GetString(358727256)
        Me.PriceColumn.Name = ResourceStringResolver.GetString(358727093)
        '
        'QuantityColumn
        '
        Me.QuantityColumn.FieldName = ResourceStringResolver.GetString(358727085)
        Me.QuantityColumn.Name = ResourceStringResolver.GetString(358727064)
        '
        'TotalColumn
        '
        Me.TotalColumn.ColumnEdit = Me.UnitLookup
        Me.TotalColumn.FieldName = "UnitaDiMisuraChiave"
        Me.TotalColumn.Name = "GridColumn32"
        '
        'UnitLookup
        '
        Me.UnitLookup.AutoHeight = False
        Me.UnitLookup.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.UnitLookup.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358727135), ResourceStringResolver.GetString(358727107), 42, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358618943), ResourceStringResolver.GetString(358618943), 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.UnitLookup.DataSource = Me.SupplierCollection
        Me.UnitLookup.DisplayMember = ResourceStringResolver.GetString(358727135)
        Me.UnitLookup.Name = "rteGestioneUnitaDimisura"
        Me.UnitLookup.NullText = "GN10"
        Me.UnitLookup.ValueMember = ResourceStringResolver.GetString(358619135)
        '
        'SupplierCollection
        '
        Me.SupplierCollection.ObjectType = GetType(CALTEVEX.COM.dati.unitaDiMisura)
        Me.SupplierCollection.Session = Me.DataSession
        '
        'CodeFilterColumn
        '
        Me.CodeFilterColumn.ColumnEdit = Me.RemarksEditor
        Me.CodeFilterColumn.FieldName = ResourceStringResolver.GetString(358726969)
        Me.CodeFilterColumn.Name = ResourceStringResolver.GetString(358726935)
        '
        'RemarksEditor
        '
        Me.RemarksEditor.AutoHeight = False
        Me.RemarksEditor.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RemarksEditor.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RemarksEditor.Name = ResourceStringResolver.GetString(358726912)
        '
        'StatusColumn
        '
        Me.StatusColumn.FieldName = ResourceStringResolver.GetString(358727037)
        Me.StatusColumn.Name = ResourceStringResolver.GetString(358727016)
        '
        'DateColumn
        '
        Me.DateColumn.FieldName = ResourceStringResolver.GetString(358726978)
        Me.DateColumn.Name = ResourceStringResolver.GetString(358726837)
        '
        'BarcodeColumn
        '
        Me.BarcodeColumn.DisplayFormat.FormatString = ResourceStringResolver.GetString(358634584)
        Me.BarcodeColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BarcodeColumn.FieldName = ResourceStringResolver.GetString(358726819)
        Me.BarcodeColumn.Name = ResourceStringResolver.GetString(358726813)
        '
        'SerialColumn
        '
        Me.SerialColumn.DisplayFormat.FormatString = ResourceStringResolver.GetString(358634584)
        Me.SerialColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SerialColumn.FieldName = ResourceStringResolver.GetString(358726898)
        Me.SerialColumn.Name = ResourceStringResolver.GetString(358726889)
        '
        'LocationColumn
        '
        Me.LocationColumn.Caption = "um"
        Me.LocationColumn.ColumnEdit = Me.ImageEditor
        Me.LocationColumn.FieldName = "UM_Acquisto"
        Me.LocationColumn.Name = "GridColumn26"
        Me.LocationColumn.OptionsColumn.AllowEdit = False
        Me.LocationColumn.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.LocationColumn.OptionsColumn.ReadOnly = True
        Me.LocationColumn.OptionsFilter.AllowAutoFilter = False
        Me.LocationColumn.OptionsFilter.AllowFilter = False
        '
        'ImageEditor
        '
        Me.ImageEditor.Name = "rteImmaginiPiccole"
        Me.ImageEditor.ShowMenu = False
        Me.ImageEditor.ShowZoomSubMenu = DevExpress.Utils.DefaultBoolean.[True]
        Me.ImageEditor.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        '
        'LotColumn
        '
        Me.LotColumn.Caption = ResourceStringResolver.GetString(358726778)
        Me.LotColumn.FieldName = ResourceStringResolver.GetString(358726742)
        Me.LotColumn.Name = ResourceStringResolver.GetString(358726724)
        '
        'ExpiryColumn
        '
        Me.ExpiryColumn.DisplayFormat.FormatString = ResourceStringResolver.GetString(358634584)
        Me.ExpiryColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ExpiryColumn.FieldName = ResourceStringResolver.GetString(358726577)
        Me.ExpiryColumn.Name = ResourceStringResolver.GetString(358726574)
        '
        'NetColumn
        '
        Me.NetColumn.DisplayFormat.FormatString = ResourceStringResolver.GetString(358634584)
        Me.NetColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.NetColumn.FieldName = ResourceStringResolver.GetString(358726554)
        Me.NetColumn.Name = ResourceStringResolver.GetString(358726644)
        '
        'GrossColumn
        '
        Me.GrossColumn.Caption = ResourceStringResolver.GetString(358726637)
        Me.GrossColumn.FieldName = ResourceStringResolver.GetString(358641119)
        Me.GrossColumn.Name = ResourceStringResolver.GetString(358726599)
        '
        'TaxColumn
        '
        Me.TaxColumn.Caption = ResourceStringResolver.GetString(358726601)
        Me.TaxColumn.FieldName = ResourceStringResolver.GetString(358726434)
        Me.TaxColumn.Name = ResourceStringResolver.GetString(358726443)
        '
        'MarginColumn
        '
        Me.MarginColumn.Caption = ResourceStringResolver.GetString(358726431)
        Me.MarginColumn.FieldName = ResourceStringResolver.GetString(358726519)
        Me.MarginColumn.Name = ResourceStringResolver.GetString(358726524)
        '
        'WeightColumn
        '
        Me.WeightColumn.Caption = ResourceStringResolver.GetString(358726496)
        Me.WeightColumn.FieldName = ResourceStringResolver.GetString(358726488)
        Me.WeightColumn.Name = ResourceStringResolver.GetString(358726465)
        '
        'VolumeColumn
        '
        Me.VolumeColumn.Caption = ResourceStringResolver.GetString(358726325)
        Me.VolumeColumn.FieldName = ResourceStringResolver.GetString(358726319)
        Me.VolumeColumn.Name = ResourceStringResolver.GetString(358726292)
        '
        'ColorColumn
        '
        Me.ColorColumn.Caption = ResourceStringResolver.GetString(358726296)
        Me.ColorColumn.FieldName = ResourceStringResolver.GetString(358647677)
        Me.ColorColumn.Name = ResourceStringResolver.GetString(358726282)
        '
        'SizeColumn
        '
        Me.SizeColumn.Caption = ResourceStringResolver.GetString(358726385)
        Me.SizeColumn.FieldName = ResourceStringResolver.GetString(358726382)
        Me.SizeColumn.Name = ResourceStringResolver.GetString(358726355)
        '
        'SupplierColumn
        '
        Me.SupplierColumn.Caption = ResourceStringResolver.GetString(358726339)
        Me.SupplierColumn.FieldName = ResourceStringResolver.GetString(358647645)
        Me.SupplierColumn.Name = ResourceStringResolver.GetString(358726195)
        '
        'BrandColumn
        '
        Me.BrandColumn.Caption = ResourceStringResolver.GetString(358726182)
        Me.BrandColumn.FieldName = ResourceStringResolver.GetString(358647485)
        Me.BrandColumn.Name = ResourceStringResolver.GetString(358726167)
        '
        'ModelColumn
        '
        Me.ModelColumn.Caption = ResourceStringResolver.GetString(358726170)
        Me.ModelColumn.FieldName = ResourceStringResolver.GetString(358639838)
        Me.ModelColumn.Name = ResourceStringResolver.GetString(358726157)
        '
        'NoteColumn
        '
        Me.NoteColumn.FieldName = ResourceStringResolver.GetString(358682858)
        Me.NoteColumn.Name = ResourceStringResolver.GetString(358726256)
        '
        'CommentColumn
        '
        Me.CommentColumn.FieldName = ResourceStringResolver.GetString(358726255)
        Me.CommentColumn.Name = ResourceStringResolver.GetString(358726239)
        '
        'ReferenceColumn
        '
        Me.ReferenceColumn.FieldName = ResourceStringResolver.GetString(358701106)
        Me.ReferenceColumn.Name = ResourceStringResolver.GetString(358726218)
        '
        'CodeNoColumn
        '
        Me.CodeNoColumn.DisplayFormat.FormatString = ResourceStringResolver.GetString(358634584)
        Me.CodeNoColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CodeNoColumn.FieldName = ResourceStringResolver.GetString(358726049)
        Me.CodeNoColumn.Name = ResourceStringResolver.GetString(358726032)
        Me.CodeNoColumn.OptionsColumn.ReadOnly = True
        '
        'OrderColumn
        '
        Me.OrderColumn.Caption = ResourceStringResolver.GetString(358726030)
        Me.OrderColumn.ColumnEdit = Me.DetailEditor
        Me.OrderColumn.DisplayFormat.FormatString = ResourceStringResolver.GetString(358726129)
        Me.OrderColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.OrderColumn.FieldName = ResourceStringResolver.GetString(358726112)
        Me.OrderColumn.Name = ResourceStringResolver.GetString(358726112)
        Me.OrderColumn.UnboundExpression = ResourceStringResolver.GetString(358726110)
        Me.OrderColumn.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        '
        'DetailEditor
        '
        Me.DetailEditor.AutoHeight = False
        Me.DetailEditor.DisplayFormat.FormatString = ResourceStringResolver.GetString(358726095)
        Me.DetailEditor.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.DetailEditor.EditFormat.FormatString = ResourceStringResolver.GetString(358686254)
        Me.DetailEditor.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.DetailEditor.Name = ResourceStringResolver.GetString(358725943)
        '
        'LabelColumn
        '
        Me.LabelColumn.DisplayFormat.FormatString = ResourceStringResolver.GetString(358726129)
        Me.LabelColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.LabelColumn.FieldName = ResourceStringResolver.GetString(358725925)
        Me.LabelColumn.Name = ResourceStringResolver.GetString(358725911)
        '
        'DeliveryColumn
        '
        Me.DeliveryColumn.FieldName = ResourceStringResolver.GetString(358725892)
        Me.DeliveryColumn.Name = ResourceStringResolver.GetString(358725897)
        '
        'InvoiceColumn
        '
        Me.InvoiceColumn.ColumnEdit = Me.StatusImageBox
        Me.InvoiceColumn.FieldName = ResourceStringResolver.GetString(358641128)
        Me.InvoiceColumn.Name = ResourceStringResolver.GetString(358726009)
        '
        'StatusImageBox
        '
        Me.StatusImageBox.AutoHeight = False
        Me.StatusImageBox.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StatusImageBox.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem(ResourceStringResolver.GetString(358725995), CType(0, Short), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem(ResourceStringResolver.GetString(358725978), CType(1, Short), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem(ResourceStringResolver.GetString(358725966), CType(2, Short), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem(ResourceStringResolver.GetString(358725820), CType(3, Short), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem(ResourceStringResolver.GetString(358725807), CType(4, Short), -1)})
        Me.StatusImageBox.Name = ResourceStringResolver.GetString(358725770)
        '
        'RootLayoutGroup
        '
        Me.RootLayoutGroup.CustomizationFormText = "Ingredienti"
        Me.RootLayoutGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootLayoutGroup.GroupBordersVisible = False
        Me.RootLayoutGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.RootLayoutItem})
        Me.RootLayoutGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootLayoutGroup.Name = "Ingredienti"
        Me.RootLayoutGroup.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 2, 10)
        Me.RootLayoutGroup.Size = New System.Drawing.Size(1008, 379)
        Me.RootLayoutGroup.Text = "Ingredienti"
        Me.RootLayoutGroup.TextVisible = False
        '
        'RootLayoutItem
        '
        Me.RootLayoutItem.Control = Me.MainGridControl
        Me.RootLayoutItem.CustomizationFormText = "LayoutControlItemDefault"
        Me.RootLayoutItem.Location = New System.Drawing.Point(0, 0)
        Me.RootLayoutItem.Name = "LayoutControlItemDefault"
        Me.RootLayoutItem.Size = New System.Drawing.Size(988, 367)
        Me.RootLayoutItem.Text = "LayoutControlItemDefault"
        Me.RootLayoutItem.TextSize = New System.Drawing.Size(0, 0)
        Me.RootLayoutItem.TextToControlDistance = 0
        Me.RootLayoutItem.TextVisible = False
        '
        'MainBarManager
        '
        Me.MainBarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.ToolBar})
        Me.MainBarManager.DockControls.Add(Me.TopDock)
        Me.MainBarManager.DockControls.Add(Me.BottomDock)
        Me.MainBarManager.DockControls.Add(Me.LeftDock)
        Me.MainBarManager.DockControls.Add(Me.RightDock)
        Me.MainBarManager.Form = Me
        Me.MainBarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.TotalItem, Me.PrintButton})
        Me.MainBarManager.MaxItemId = 2
        Me.MainBarManager.StatusBar = Me.ToolBar
        '
        'ToolBar
        '
        Me.ToolBar.BarName = "Tools"
        Me.ToolBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.ToolBar.DockCol = 0
        Me.ToolBar.DockRow = 0
        Me.ToolBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.ToolBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.TotalItem), New DevExpress.XtraBars.LinkPersistInfo(Me.PrintButton, True)})
        Me.ToolBar.OptionsBar.AllowQuickCustomization = False
        Me.ToolBar.OptionsBar.DrawDragBorder = False
        Me.ToolBar.OptionsBar.UseWholeRow = True
        Me.ToolBar.Text = "Tools"
        '
        'TotalItem
        '
        Me.TotalItem.Caption = "DESTINAZIONI STAMPA"
        Me.TotalItem.Id = 0
        Me.TotalItem.Name = "BarStaticItemTitolo"
        Me.TotalItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'PrintButton
        '
        Me.PrintButton.Caption = "Esci"
        Me.PrintButton.Glyph = ImageResources.action_cancel
        Me.PrintButton.Id = 1
        Me.PrintButton.Name = "BarBottoneEsci"
        Me.PrintButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.PrintButton.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'TopDock
        '
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Size = New System.Drawing.Size(1008, 0)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 438)
        Me.BottomDock.Size = New System.Drawing.Size(1008, 27)
        '
        'LeftDock
        '
        Me.LeftDock.CausesValidation = False
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Location = New System.Drawing.Point(0, 0)
        Me.LeftDock.Size = New System.Drawing.Size(0, 438)
        '
        'RightDock
        '
        Me.RightDock.CausesValidation = False
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Location = New System.Drawing.Point(1008, 0)
        Me.RightDock.Size = New System.Drawing.Size(0, 438)
        '
        'ArticleListForm
        '
        Me.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.MainLayoutControl)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Name = "ModificaArticolo"
        Me.Size = New System.Drawing.Size(1008, 465)
        Me.Controls.SetChildIndex(Me.TopDock, 0)
        Me.Controls.SetChildIndex(Me.BottomDock, 0)
        Me.Controls.SetChildIndex(Me.RightDock, 0)
        Me.Controls.SetChildIndex(Me.LeftDock, 0)
        Me.Controls.SetChildIndex(Me.TopPanel, 0)
        Me.Controls.SetChildIndex(Me.MainLayoutControl, 0)
        CType(Me.DataSession, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrimaryCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainLayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainLayoutControl.ResumeLayout(False)
        CType(Me.MainGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEditSlot01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CollectionSlot01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEditSlot02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CollectionSlot02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEditSlot03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CollectionSlot03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEditSlot04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CollectionSlot04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditSlot02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditSlot03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditSlot01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NoteEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEditSlot05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CollectionSlot05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QuantityEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditSlot04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEditSlot06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CollectionSlot06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEditSlot07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CollectionSlot07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEditSlot08, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CollectionSlot09, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEditSlot09, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CollectionSlot08, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEditSlot10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CollectionSlot10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEditSlot11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CollectionSlot11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CategoryLookup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArticleCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitLookup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SupplierCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RemarksEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusImageBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootLayoutGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootLayoutItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainBarManager, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
