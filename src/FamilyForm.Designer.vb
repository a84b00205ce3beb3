<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FamilyForm
    Inherits PageHostControl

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
        Dim gridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Me.ArticleView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ArticleCodeColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ArticleDescriptionColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ArticleSizeColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SizeLookup = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.Sizes = New DevExpress.Xpo.XPCollection(Me.components)
        Me.ArticleColorColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColorLookup = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.Colors = New DevExpress.Xpo.XPCollection(Me.components)
        Me.CalculatedColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SortColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.NotesColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.FamilyGrid = New DevExpress.XtraGrid.GridControl()
        Me.Families = New DevExpress.Xpo.XPCollection(Me.components)
        Me.FamilyView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.KeyColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CodeColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ReferenceColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.NameColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ManufacturerColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ManufacturerLookup = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.Manufacturers = New DevExpress.Xpo.XPCollection(Me.components)
        Me.VatColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.VatLookup = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.VatCodes = New DevExpress.Xpo.XPCollection(Me.components)
        Me.DepartmentColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DepartmentLookup = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.Departments = New DevExpress.Xpo.XPCollection(Me.components)
        Me.CommodityColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CommodityLookup = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.CommodityCategories = New DevExpress.Xpo.XPCollection(Me.components)
        Me.NetPriceColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.NetPriceEdit = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.GrossPriceColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GrossPriceEdit = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.CostColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CostEdit = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.SupplierColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SupplierLookup = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.Suppliers = New DevExpress.Xpo.XPCollection(Me.components)
        Me.PrimaryCodeColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SecondaryCodeColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SizeSystemColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SizeSystemLookup = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.SizeSystems = New DevExpress.Xpo.XPCollection(Me.components)
        Me.SeasonColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SeasonLookup = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.Seasons = New DevExpress.Xpo.XPCollection(Me.components)
        Me.GenderColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GenderLookup = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.Genders = New DevExpress.Xpo.XPCollection(Me.components)
        Me.InfoColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.GridItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.RefreshTimer = New System.Windows.Forms.Timer(Me.components)
        CType(Me.GetDataSession(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArticleView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SizeLookup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sizes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ColorLookup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Colors, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FamilyGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Families, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FamilyView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ManufacturerLookup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Manufacturers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VatLookup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VatCodes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DepartmentLookup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Departments, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CommodityLookup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CommodityCategories, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NetPriceEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrossPriceEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CostEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SupplierLookup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Suppliers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SizeSystemLookup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SizeSystems, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SeasonLookup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Seasons, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GenderLookup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Genders, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ArticleView
        '
        Me.ArticleView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ArticleCodeColumn, Me.ArticleDescriptionColumn, Me.ArticleSizeColumn, Me.ArticleColorColumn, Me.CalculatedColumn, Me.SortColumn, Me.NotesColumn})
        Me.ArticleView.GridControl = Me.FamilyGrid
        Me.ArticleView.Name = "gvFiltraTagliaTagliaDetailView"
        Me.ArticleView.OptionsBehavior.Editable = False
        Me.ArticleView.OptionsBehavior.ReadOnly = True
        Me.ArticleView.OptionsView.ShowGroupPanel = False
        Me.ArticleView.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.SortColumn, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'ArticleCodeColumn
        '
        Me.ArticleCodeColumn.Caption = "Numero Pezzi"
        Me.ArticleCodeColumn.FieldName = "Numero Pezzi"
        Me.ArticleCodeColumn.Name = "gridColumn12"
        Me.ArticleCodeColumn.Visible = True
        Me.ArticleCodeColumn.VisibleIndex = 0
        '
        'ArticleDescriptionColumn
        '
        Me.ArticleDescriptionColumn.Caption = ResourceStringResolver.GetString(358682754)
        Me.ArticleDescriptionColumn.FieldName = "Caption"
        Me.ArticleDescriptionColumn.Name = "GridColumn13"
        Me.ArticleDescriptionColumn.Visible = True
        Me.ArticleDescriptionColumn.VisibleIndex = 1
        '
        'ArticleSizeColumn
        '
        Me.ArticleSizeColumn.Caption = "Taglia"
        Me.ArticleSizeColumn.ColumnEdit = Me.SizeLookup
        Me.ArticleSizeColumn.FieldName = "taglia"
        Me.ArticleSizeColumn.Name = "GridColumn14"
        Me.ArticleSizeColumn.Visible = True
        Me.ArticleSizeColumn.VisibleIndex = 2
        '
        'SizeLookup
        '
        Me.SizeLookup.AutoHeight = False
        Me.SizeLookup.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SizeLookup.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", "Caption", 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358723674), ResourceStringResolver.GetString(358806506), 61, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.SizeLookup.DataSource = Me.Sizes
        Me.SizeLookup.DisplayMember = "descrizione"
        Me.SizeLookup.Name = "RiLkpTaglie"
        Me.SizeLookup.NullText = "(non definito)"
        Me.SizeLookup.ValueMember = "gid"
        '
        'Sizes
        '
        Me.Sizes.ObjectType = GetType(CALTEVEX.COM.dati.taglia)
        Me.Sizes.Session = Me.GetDataSession()
        '
        'ArticleColorColumn
        '
        Me.ArticleColorColumn.Caption = "Taglia II° Grado"
        Me.ArticleColorColumn.ColumnEdit = Me.ColorLookup
        Me.ArticleColorColumn.FieldName = "taglia2"
        Me.ArticleColorColumn.Name = "gridColumn8"
        Me.ArticleColorColumn.Visible = True
        Me.ArticleColorColumn.VisibleIndex = 3
        '
        'ColorLookup
        '
        Me.ColorLookup.AutoHeight = False
        Me.ColorLookup.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ColorLookup.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", "Caption", 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.ColorLookup.DataSource = Me.Colors
        Me.ColorLookup.DisplayMember = "descrizione"
        Me.ColorLookup.Name = "RiLkpTaglie2"
        Me.ColorLookup.NullText = ResourceStringResolver.GetString(358725025)
        Me.ColorLookup.ValueMember = "gid"
        '
        'Colors
        '
        Me.Colors.ObjectType = GetType(CALTEVEX.COM.dati.colore)
        Me.Colors.Session = Me.GetDataSession()
        '
        'CalculatedColumn
        '
        Me.CalculatedColumn.Caption = "Genere"
        Me.CalculatedColumn.FieldName = ResourceStringResolver.GetString(359004283)
        Me.CalculatedColumn.Name = ResourceStringResolver.GetString(359004283)
        Me.CalculatedColumn.UnboundExpression = ResourceStringResolver.GetString(358886495)
        Me.CalculatedColumn.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.CalculatedColumn.Visible = True
        Me.CalculatedColumn.VisibleIndex = 5
        '
        'SortColumn
        '
        Me.SortColumn.Caption = "Titolo"
        Me.SortColumn.FieldName = "titolo"
        Me.SortColumn.Name = "GridColumn5"
        Me.SortColumn.SortMode = DevExpress.XtraGrid.ColumnSortMode.Value
        '
        'NotesColumn
        '
        Me.NotesColumn.Caption = "Operazioni"
        Me.NotesColumn.FieldName = ResourceStringResolver.GetString(358920698)
        Me.NotesColumn.Name = "GridColumn3"
        Me.NotesColumn.Visible = True
        Me.NotesColumn.VisibleIndex = 4
        '
        'FamilyGrid
        '
        Me.FamilyGrid.Cursor = System.Windows.Forms.Cursors.Default
        Me.FamilyGrid.DataSource = Me.Families
        gridLevelNode1.LevelTemplate = Me.ArticleView
        gridLevelNode1.RelationName = "Level1"
        Me.FamilyGrid.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {gridLevelNode1})
        Me.FamilyGrid.Location = New System.Drawing.Point(12, 12)
        Me.FamilyGrid.MainView = Me.FamilyView
        Me.FamilyGrid.Name = "GridControl1"
        Me.FamilyGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.CostEdit, Me.NetPriceEdit, Me.GrossPriceEdit, Me.VatLookup, Me.ManufacturerLookup, Me.DepartmentLookup, Me.CommodityLookup, Me.SupplierLookup, Me.SizeSystemLookup, Me.SizeLookup, Me.ColorLookup, Me.SeasonLookup, Me.GenderLookup})
        Me.FamilyGrid.ShowOnlyPredefinedDetails = True
        Me.FamilyGrid.Size = New System.Drawing.Size(845, 341)
        Me.FamilyGrid.TabIndex = 4
        Me.FamilyGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.FamilyView, Me.ArticleView})
        '
        'Families
        '
        Me.Families.ObjectType = GetType(CALTEVEX.COM.dati.famiglia)
        Me.Families.Session = Me.GetDataSession()
        '
        'FamilyView
        '
        Me.FamilyView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.KeyColumn, Me.CodeColumn, Me.ReferenceColumn, Me.NameColumn, Me.ManufacturerColumn, Me.VatColumn, Me.DepartmentColumn, Me.CommodityColumn, Me.NetPriceColumn, Me.GrossPriceColumn, Me.CostColumn, Me.SupplierColumn, Me.PrimaryCodeColumn, Me.SecondaryCodeColumn, Me.SizeSystemColumn, Me.SeasonColumn, Me.GenderColumn, Me.InfoColumn})
        Me.FamilyView.GridControl = Me.FamilyGrid
        Me.FamilyView.Name = "FamigliaView"
        Me.FamilyView.OptionsDetail.ShowDetailTabs = False
        Me.FamilyView.OptionsView.ShowGroupPanel = False
        '
        'KeyColumn
        '
        Me.KeyColumn.FieldName = ResourceStringResolver.GetString(358704922)
        Me.KeyColumn.Name = ResourceStringResolver.GetString(358725307)
        '
        'CodeColumn
        '
        Me.CodeColumn.FieldName = ResourceStringResolver.GetString(358711935)
        Me.CodeColumn.Name = ResourceStringResolver.GetString(358725266)
        '
        'ReferenceColumn
        '
        Me.ReferenceColumn.FieldName = "gid"
        Me.ReferenceColumn.Name = ResourceStringResolver.GetString(358725366)
        '
        'NameColumn
        '
        Me.NameColumn.FieldName = "descrizione"
        Me.NameColumn.Name = "Descrizione"
        Me.NameColumn.Visible = True
        Me.NameColumn.VisibleIndex = 0
        '
        'ManufacturerColumn
        '
        Me.ManufacturerColumn.ColumnEdit = Me.ManufacturerLookup
        Me.ManufacturerColumn.FieldName = "idProduttore"
        Me.ManufacturerColumn.Name = "colSIdProduttore"
        Me.ManufacturerColumn.Visible = True
        Me.ManufacturerColumn.VisibleIndex = 2
        '
        'ManufacturerLookup
        '
        Me.ManufacturerLookup.AutoHeight = False
        Me.ManufacturerLookup.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ManufacturerLookup.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358632942), ResourceStringResolver.GetString(358725242), 50, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", "Caption", 100, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358725206), ResourceStringResolver.GetString(358725191), 50, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.ManufacturerLookup.DataSource = Me.Manufacturers
        Me.ManufacturerLookup.DisplayMember = "descrizione"
        Me.ManufacturerLookup.Name = ResourceStringResolver.GetString(358999969)
        Me.ManufacturerLookup.ValueMember = "gid"
        '
        'Manufacturers
        '
        Me.Manufacturers.ObjectType = GetType(CALTEVEX.COM.dati.produttori)
        Me.Manufacturers.Session = Me.GetDataSession()
        '
        'VatColumn
        '
        Me.VatColumn.ColumnEdit = Me.VatLookup
        Me.VatColumn.FieldName = "idCodiceIVA"
        Me.VatColumn.Name = "GridColumn23"
        Me.VatColumn.Visible = True
        Me.VatColumn.VisibleIndex = 4
        '
        'VatLookup
        '
        Me.VatLookup.AutoHeight = False
        Me.VatLookup.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.VatLookup.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358725077), ResourceStringResolver.GetString(358725081), 39, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", "Caption", 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Aliquota", "Aliquota", 67, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far)})
        Me.VatLookup.DataSource = Me.VatCodes
        Me.VatLookup.DisplayMember = "descrizione"
        Me.VatLookup.Name = "rilkpLuCodiceIva"
        Me.VatLookup.ValueMember = "gid"
        '
        'VatCodes
        '
        Me.VatCodes.ObjectType = GetType(CALTEVEX.COM.dati.codiciIVA)
        Me.VatCodes.Session = Me.GetDataSession()
        '
        'DepartmentColumn
        '
        Me.DepartmentColumn.Caption = ResourceStringResolver.GetString(358724927)
        Me.DepartmentColumn.ColumnEdit = Me.DepartmentLookup
        Me.DepartmentColumn.FieldName = ResourceStringResolver.GetString(358724909)
        Me.DepartmentColumn.Name = ResourceStringResolver.GetString(358999963)
        '
        'DepartmentLookup
        '
        Me.DepartmentLookup.AutoHeight = False
        Me.DepartmentLookup.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DepartmentLookup.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358618881), ResourceStringResolver.GetString(358724979), 50, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", "Caption", 100, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.DepartmentLookup.DataSource = Me.Departments
        Me.DepartmentLookup.DisplayMember = "descrizione"
        Me.DepartmentLookup.Name = "rilkpDepartiment"
        Me.DepartmentLookup.ValueMember = "gid"
        '
        'Departments
        '
        Me.Departments.ObjectType = GetType(CALTEVEX.COM.dati.Dipartimenti)
        Me.Departments.Session = Me.GetDataSession()
        '
        'CommodityColumn
        '
        Me.CommodityColumn.Caption = "Categoria prodotti"
        Me.CommodityColumn.ColumnEdit = Me.CommodityLookup
        Me.CommodityColumn.FieldName = "idMerceologica"
        Me.CommodityColumn.Name = "colIVA"
        Me.CommodityColumn.Visible = True
        Me.CommodityColumn.VisibleIndex = 3
        '
        'CommodityLookup
        '
        Me.CommodityLookup.AutoHeight = False
        Me.CommodityLookup.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CommodityLookup.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358632907), ResourceStringResolver.GetString(358692637), 50, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", "Caption", 100, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.CommodityLookup.DataSource = Me.CommodityCategories
        Me.CommodityLookup.DisplayMember = "descrizione"
        Me.CommodityLookup.Name = "rilkpMerceologicaReparto"
        Me.CommodityLookup.ValueMember = "gid"
        '
        'CommodityCategories
        '
        Me.CommodityCategories.ObjectType = GetType(CALTEVEX.COM.dati.Merceologiche)
        Me.CommodityCategories.Session = Me.GetDataSession()
        '
        'NetPriceColumn
        '
        Me.NetPriceColumn.ColumnEdit = Me.NetPriceEdit
        Me.NetPriceColumn.FieldName = "listinoVendita"
        Me.NetPriceColumn.Name = "gclistinoNetto"
        Me.NetPriceColumn.Visible = True
        Me.NetPriceColumn.VisibleIndex = 5
        '
        'NetPriceEdit
        '
        Me.NetPriceEdit.AutoHeight = False
        Me.NetPriceEdit.DisplayFormat.FormatString = ResourceStringResolver.GetString(358724838)
        Me.NetPriceEdit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.NetPriceEdit.EditFormat.FormatString = ResourceStringResolver.GetString(358724671)
        Me.NetPriceEdit.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.NetPriceEdit.Name = "riLuIVenditaIVA"
        '
        'GrossPriceColumn
        '
        Me.GrossPriceColumn.ColumnEdit = Me.GrossPriceEdit
        Me.GrossPriceColumn.FieldName = "listinoVenditaIvato"
        Me.GrossPriceColumn.Name = "gc_verde"
        Me.GrossPriceColumn.Visible = True
        Me.GrossPriceColumn.VisibleIndex = 6
        '
        'GrossPriceEdit
        '
        Me.GrossPriceEdit.AutoHeight = False
        Me.GrossPriceEdit.DisplayFormat.FormatString = ResourceStringResolver.GetString(358724838)
        Me.GrossPriceEdit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GrossPriceEdit.EditFormat.FormatString = ResourceStringResolver.GetString(358724671)
        Me.GrossPriceEdit.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GrossPriceEdit.Name = "riLuIVendita"
        '
        'CostColumn
        '
        Me.CostColumn.ColumnEdit = Me.CostEdit
        Me.CostColumn.FieldName = ResourceStringResolver.GetString(358724685)
        Me.CostColumn.Name = ResourceStringResolver.GetString(358724518)
        '
        'CostEdit
        '
        Me.CostEdit.AutoHeight = False
        Me.CostEdit.DisplayFormat.FormatString = ResourceStringResolver.GetString(358634584)
        Me.CostEdit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CostEdit.EditFormat.FormatString = ResourceStringResolver.GetString(358681569)
        Me.CostEdit.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CostEdit.Name = ResourceStringResolver.GetString(358724510)
        '
        'SupplierColumn
        '
        Me.SupplierColumn.Caption = ResourceStringResolver.GetString(358724340)
        Me.SupplierColumn.ColumnEdit = Me.SupplierLookup
        Me.SupplierColumn.FieldName = ResourceStringResolver.GetString(358724324)
        Me.SupplierColumn.Name = ResourceStringResolver.GetString(358853337)
        '
        'SupplierLookup
        '
        Me.SupplierLookup.AutoHeight = False
        Me.SupplierLookup.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SupplierLookup.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358632925), ResourceStringResolver.GetString(358724301), 50, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", "Caption", 100, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.SupplierLookup.DataSource = Me.Suppliers
        Me.SupplierLookup.DisplayMember = "descrizione"
        Me.SupplierLookup.Name = "riLkpFornitori"
        Me.SupplierLookup.ValueMember = "gid"
        '
        'Suppliers
        '
        Me.Suppliers.ObjectType = GetType(CALTEVEX.COM.dati.fornitore)
        Me.Suppliers.Session = Me.GetDataSession()
        '
        'PrimaryCodeColumn
        '
        Me.PrimaryCodeColumn.FieldName = ResourceStringResolver.GetString(358723775)
        Me.PrimaryCodeColumn.Name = ResourceStringResolver.GetString(358723754)
        '
        'SecondaryCodeColumn
        '
        Me.SecondaryCodeColumn.FieldName = ResourceStringResolver.GetString(358723825)
        Me.SecondaryCodeColumn.Name = ResourceStringResolver.GetString(358723813)
        '
        'SizeSystemColumn
        '
        Me.SizeSystemColumn.Caption = ResourceStringResolver.GetString(358874527)
        Me.SizeSystemColumn.ColumnEdit = Me.SizeSystemLookup
        Me.SizeSystemColumn.FieldName = ResourceStringResolver.GetString(358723777)
        Me.SizeSystemColumn.Name = ResourceStringResolver.GetString(358982938)
        Me.SizeSystemColumn.Visible = True
        Me.SizeSystemColumn.VisibleIndex = 1
        '
        'SizeSystemLookup
        '
        Me.SizeSystemLookup.AutoHeight = False
        Me.SizeSystemLookup.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SizeSystemLookup.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", "Caption", 100, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358684836), ResourceStringResolver.GetString(358684836), 50, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.SizeSystemLookup.DataSource = Me.SizeSystems
        Me.SizeSystemLookup.DisplayMember = "descrizione"
        Me.SizeSystemLookup.Name = "riLuColore"
        Me.SizeSystemLookup.ValueMember = "gid"
        '
        'SizeSystems
        '
        Me.SizeSystems.ObjectType = GetType(CALTEVEX.COM.dati.tgSistema)
        Me.SizeSystems.Session = Me.GetDataSession()
        '
        'SeasonColumn
        '
        Me.SeasonColumn.Caption = "Stagione"
        Me.SeasonColumn.ColumnEdit = Me.SeasonLookup
        Me.SeasonColumn.FieldName = "stagione"
        Me.SeasonColumn.Name = "GridColumn2"
        '
        'SeasonLookup
        '
        Me.SeasonLookup.AutoHeight = False
        Me.SeasonLookup.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SeasonLookup.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", "Caption", 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358727541), ResourceStringResolver.GetString(358727541), 34, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far)})
        Me.SeasonLookup.DataSource = Me.Seasons
        Me.SeasonLookup.DisplayMember = "descrizione"
        Me.SeasonLookup.Name = ResourceStringResolver.GetString(358806448)
        Me.SeasonLookup.ValueMember = "gid"
        '
        'Seasons
        '
        Me.Seasons.ObjectType = GetType(CALTEVEX.COM.dati.stagione)
        Me.Seasons.Session = Me.GetDataSession()
        '
        'GenderColumn
        '
        Me.GenderColumn.ColumnEdit = Me.GenderLookup
        Me.GenderColumn.FieldName = ResourceStringResolver.GetString(358727508)
        Me.GenderColumn.Name = ResourceStringResolver.GetString(358735814)
        '
        'GenderLookup
        '
        Me.GenderLookup.AutoHeight = False
        Me.GenderLookup.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GenderLookup.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", ResourceStringResolver.GetString(358614614), 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.GenderLookup.DataSource = Me.Genders
        Me.GenderLookup.DisplayMember = "descrizione"
        Me.GenderLookup.Name = "rilkoCodiceDesc"
        Me.GenderLookup.ValueMember = "gid"
        '
        'Genders
        '
        Me.Genders.ObjectType = GetType(CALTEVEX.COM.dati.genere)
        Me.Genders.Session = Me.GetDataSession()
        '
        'InfoColumn
        '
        Me.InfoColumn.Caption = ResourceStringResolver.GetString(358990732)
        Me.InfoColumn.FieldName = ResourceStringResolver.GetString(358641119)
        Me.InfoColumn.Name = ResourceStringResolver.GetString(358726599)
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.FamilyGrid)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 59)
        Me.LayoutControl.Name = "LayoutControl2"
        Me.LayoutControl.Root = Me.Root
        Me.LayoutControl.Size = New System.Drawing.Size(869, 365)
        Me.LayoutControl.TabIndex = 1
        Me.LayoutControl.Text = "LayoutControl2"
        '
        'Root
        '
        Me.Root.CustomizationFormText = "Root"
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.GridItem})
        Me.Root.Location = New System.Drawing.Point(0, 0)
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(869, 365)
        Me.Root.Text = "Root"
        Me.Root.TextVisible = False
        '
        'GridItem
        '
        Me.GridItem.Control = Me.FamilyGrid
        Me.GridItem.CustomizationFormText = "PageFamiliaLayoutControlItem"
        Me.GridItem.Location = New System.Drawing.Point(0, 0)
        Me.GridItem.Name = "PageFamiliaLayoutControlItem"
        Me.GridItem.Size = New System.Drawing.Size(849, 345)
        Me.GridItem.Text = "PageFamiliaLayoutControlItem"
        Me.GridItem.TextSize = New System.Drawing.Size(0, 0)
        Me.GridItem.TextToControlDistance = 0
        Me.GridItem.TextVisible = False
        '
        'RefreshTimer
        '
        Me.RefreshTimer.Interval = 400
        '
        'FamilyForm
        '
        Me.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LayoutControl)
        Me.Name = ResourceStringResolver.GetString(358627196)
        Me.Controls.SetChildIndex(Me.TopPanel, 0)
        Me.Controls.SetChildIndex(Me.LayoutControl, 0)
        CType(Me.GetDataSession(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArticleView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SizeLookup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sizes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ColorLookup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Colors, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FamilyGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Families, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FamilyView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ManufacturerLookup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Manufacturers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VatLookup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VatCodes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DepartmentLookup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Departments, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CommodityLookup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CommodityCategories, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NetPriceEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrossPriceEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CostEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SupplierLookup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Suppliers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SizeSystemLookup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SizeSystems, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SeasonLookup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Seasons, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GenderLookup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Genders, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Families As DevExpress.Xpo.XPCollection
    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents Root As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents FamilyGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents FamilyView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Manufacturers As DevExpress.Xpo.XPCollection
    Friend WithEvents VatCodes As DevExpress.Xpo.XPCollection
    Friend WithEvents Departments As DevExpress.Xpo.XPCollection
    Friend WithEvents CommodityCategories As DevExpress.Xpo.XPCollection
    Friend WithEvents Suppliers As DevExpress.Xpo.XPCollection
    Friend WithEvents SizeSystems As DevExpress.Xpo.XPCollection
    Friend WithEvents KeyColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CodeColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ReferenceColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents NameColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ManufacturerColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents VatColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DepartmentColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CommodityColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents NetPriceColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GrossPriceColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CostColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SupplierColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PrimaryCodeColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SecondaryCodeColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SizeSystemColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CostEdit As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents NetPriceEdit As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents GrossPriceEdit As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents VatLookup As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents ManufacturerLookup As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents DepartmentLookup As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents CommodityLookup As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents SupplierLookup As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents SizeSystemLookup As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents ArticleView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ArticleCodeColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ArticleDescriptionColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ArticleSizeColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ArticleColorColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CalculatedColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Sizes As DevExpress.Xpo.XPCollection
    Friend WithEvents Colors As DevExpress.Xpo.XPCollection
    Friend WithEvents SizeLookup As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents ColorLookup As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RefreshTimer As System.Windows.Forms.Timer
    Friend WithEvents SortColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Seasons As DevExpress.Xpo.XPCollection
    Friend WithEvents SeasonColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SeasonLookup As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents NotesColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Genders As DevExpress.Xpo.XPCollection
    Friend WithEvents GenderColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GenderLookup As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents InfoColumn As DevExpress.XtraGrid.Columns.GridColumn
End Class
