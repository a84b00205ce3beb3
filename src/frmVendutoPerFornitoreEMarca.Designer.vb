<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVendutoPerFornitoreEMarca
    Inherits Global.CaltevexCom.MainForm

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificare nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.MainLayout = New DevExpress.XtraLayout.LayoutControl()
        Me.BarcodeCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me.BarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.SupplierLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.Suppliers = New DevExpress.Xpo.XPCollection(Me.components)
        Me.Session = New DevExpress.Xpo.Session(Me.components)
        Me.FilterButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PrintButton = New DevExpress.XtraEditors.SimpleButton()
        Me.RefreshButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FlyoutButton = New DevExpress.XtraEditors.SimpleButton()
        Me.Grid = New DevExpress.XtraGrid.GridControl()
        Me.SalesView = New DevExpress.Xpo.XPView(Me.components)
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.FirstDataColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SecondDataColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ThirdDataColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.FifthDataColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SixthDataColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.FourthDataColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ManufacturerColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ManufacturerEditor = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.Manufacturers = New DevExpress.Xpo.XPCollection(Me.components)
        Me.SupplierColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SupplierEditor = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.NinthDataColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TenthDataColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TwelfthDataColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.FourteenthDataColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BarcodeColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.EighthDataColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.EndDate = New DevExpress.XtraEditors.DateEdit()
        Me.StartDate = New DevExpress.XtraEditors.DateEdit()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.GridItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.FilterGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.StartDateItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EndDateItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.FlyoutButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SpacerItem = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.RefreshItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.PrintItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.FilterItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SupplierItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BarcodeItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.FlyoutPanel = New DevExpress.Utils.FlyoutPanel()
        Me.FlyoutPanelControl = New DevExpress.Utils.FlyoutPanelControl()
        Me.FlyoutLayout = New DevExpress.XtraLayout.LayoutControl()
        Me.DateRangePicker = New Global.CaltevexCom.DateRangePanel()
        Me.FlyoutRootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.FlyoutPickerItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SeventhDataColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.MainLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainLayout.SuspendLayout()
        CType(Me.BarcodeCheckBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SupplierLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Suppliers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Session, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SalesView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ManufacturerEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Manufacturers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SupplierEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FlyoutButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpacerItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RefreshItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FilterItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SupplierItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarcodeItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FlyoutPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlyoutPanel.SuspendLayout()
        CType(Me.FlyoutPanelControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlyoutPanelControl.SuspendLayout()
        CType(Me.FlyoutLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlyoutLayout.SuspendLayout()
        CType(Me.FlyoutRootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FlyoutPickerItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainLayout
        '
        Me.MainLayout.Controls.Add(Me.BarcodeCheckBox)
        Me.MainLayout.Controls.Add(Me.SupplierLookUp)
        Me.MainLayout.Controls.Add(Me.FilterButton)
        Me.MainLayout.Controls.Add(Me.PrintButton)
        Me.MainLayout.Controls.Add(Me.RefreshButton)
        Me.MainLayout.Controls.Add(Me.FlyoutButton)
        Me.MainLayout.Controls.Add(Me.Grid)
        Me.MainLayout.Controls.Add(Me.EndDate)
        Me.MainLayout.Controls.Add(Me.StartDate)
        Me.MainLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainLayout.Location = New System.Drawing.Point(0, 0)
        Me.MainLayout.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MainLayout.Name = "LayoutControl1"
        Me.MainLayout.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(-552, 386, 250, 350)
        Me.MainLayout.Root = Me.RootGroup
        Me.MainLayout.Size = New System.Drawing.Size(922, 602)
        Me.MainLayout.TabIndex = 0
        Me.MainLayout.Text = "LayoutControl1"
        '
        'BarcodeCheckBox
        '
        Me.BarcodeCheckBox.Location = New System.Drawing.Point(664, 12)
        Me.BarcodeCheckBox.MenuManager = Me.BarManager
        Me.BarcodeCheckBox.Name = "CheckEdit1"
        Me.BarcodeCheckBox.Properties.Caption = "Più dettaglio"
        Me.BarcodeCheckBox.Size = New System.Drawing.Size(179, 19)
        Me.BarcodeCheckBox.StyleController = Me.MainLayout
        Me.BarcodeCheckBox.TabIndex = 12
        '
        'BarManager
        '
        Me.BarManager.DockControls.Add(Me.TopDock)
        Me.BarManager.DockControls.Add(Me.BottomDock)
        Me.BarManager.DockControls.Add(Me.LeftDock)
        Me.BarManager.DockControls.Add(Me.RightDock)
        Me.BarManager.Form = Me
        Me.BarManager.MaxItemId = 0
        '
        'TopDock
        '
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Size = New System.Drawing.Size(922, 0)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 602)
        Me.BottomDock.Size = New System.Drawing.Size(922, 0)
        '
        'LeftDock
        '
        Me.LeftDock.CausesValidation = False
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Location = New System.Drawing.Point(0, 0)
        Me.LeftDock.Size = New System.Drawing.Size(0, 602)
        '
        'RightDock
        '
        Me.RightDock.CausesValidation = False
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Location = New System.Drawing.Point(922, 0)
        Me.RightDock.Size = New System.Drawing.Size(0, 602)
        '
        'SupplierLookUp
        '
        Me.SupplierLookUp.Location = New System.Drawing.Point(426, 12)
        Me.SupplierLookUp.MenuManager = Me.BarManager
        Me.SupplierLookUp.Name = "LookUpEdit1"
        Me.SupplierLookUp.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.SupplierLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.SupplierLookUp.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("progressivo", "progressivo", 65, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("nome", "nome", 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.SupplierLookUp.Properties.DataSource = Me.Suppliers
        Me.SupplierLookUp.Properties.DisplayMember = "nome"
        Me.SupplierLookUp.Properties.NullText = "Ragsoc"
        Me.SupplierLookUp.Properties.ValueMember = "id_anagraficheFornitori"
        Me.SupplierLookUp.Size = New System.Drawing.Size(234, 20)
        Me.SupplierLookUp.StyleController = Me.MainLayout
        Me.SupplierLookUp.TabIndex = 11
        '
        'Suppliers
        '
        Me.Suppliers.ObjectType = GetType(Global.CALTEVEX.COM.dati.fornitore)
        Me.Suppliers.Session = Me.Session
        '
        'Session
        '
        Me.Session.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.Session.TrackPropertiesModifications = False
        '
        'FilterButton
        '
        Me.FilterButton.Image = Global.CaltevexCom.ImageResources.aabl
        Me.FilterButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.FilterButton.Location = New System.Drawing.Point(305, 12)
        Me.FilterButton.Name = "SimpleButtonExport2Escel"
        Me.FilterButton.Size = New System.Drawing.Size(70, 44)
        Me.FilterButton.StyleController = Me.MainLayout
        Me.FilterButton.TabIndex = 10
        Me.FilterButton.Text = "Export to Excel"
        '
        'PrintButton
        '
        Me.PrintButton.Image = Global.CaltevexCom.ImageResources.aaeg
        Me.PrintButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.PrintButton.Location = New System.Drawing.Point(847, 12)
        Me.PrintButton.Name = "SimpleButtonFiltroAvanzato"
        Me.PrintButton.Size = New System.Drawing.Size(63, 44)
        Me.PrintButton.StyleController = Me.MainLayout
        Me.PrintButton.TabIndex = 9
        Me.PrintButton.Text = "Filtro"
        '
        'RefreshButton
        '
        Me.RefreshButton.Image = Global.CaltevexCom.ImageResources.zyk
        Me.RefreshButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.RefreshButton.Location = New System.Drawing.Point(244, 12)
        Me.RefreshButton.Name = "SimpleButtonAggiorna"
        Me.RefreshButton.Size = New System.Drawing.Size(57, 44)
        Me.RefreshButton.StyleController = Me.MainLayout
        Me.RefreshButton.TabIndex = 8
        Me.RefreshButton.Text = "Aggiorna"
        '
        'FlyoutButton
        '
        Me.FlyoutButton.Image = Global.CaltevexCom.ImageResources.zxk
        Me.FlyoutButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.FlyoutButton.Location = New System.Drawing.Point(192, 12)
        Me.FlyoutButton.Name = "SimpleButtonAiuto"
        Me.FlyoutButton.Size = New System.Drawing.Size(48, 44)
        Me.FlyoutButton.StyleController = Me.MainLayout
        Me.FlyoutButton.TabIndex = 7
        Me.FlyoutButton.Text = "Filtro"
        '
        'Grid
        '
        Me.Grid.Cursor = System.Windows.Forms.Cursors.Default
        Me.Grid.DataSource = Me.SalesView
        Me.Grid.Location = New System.Drawing.Point(12, 60)
        Me.Grid.MainView = Me.GridView
        Me.Grid.Name = "GridControl1"
        Me.Grid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.SupplierEditor, Me.ManufacturerEditor})
        Me.Grid.Size = New System.Drawing.Size(898, 530)
        Me.Grid.TabIndex = 6
        Me.Grid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'SalesView
        '
        Me.SalesView.ObjectType = GetType(VendutoPerFornitoreEMarca)
        Me.SalesView.Properties.AddRange(New DevExpress.Xpo.ViewProperty() {New DevExpress.Xpo.ViewProperty("id_anagraficheFornitori", DevExpress.Xpo.SortDirection.None, "[codice]", False, True), New DevExpress.Xpo.ViewProperty("nome", DevExpress.Xpo.SortDirection.None, "[numero]", False, True), New DevExpress.Xpo.ViewProperty("bar_code", DevExpress.Xpo.SortDirection.None, "[barcode]", False, True), New DevExpress.Xpo.ViewProperty("marca", DevExpress.Xpo.SortDirection.None, "[marca]", False, True), New DevExpress.Xpo.ViewProperty("TotalSconto_percentuale", DevExpress.Xpo.SortDirection.None, "[per_sconto]", False, True), New DevExpress.Xpo.ViewProperty("TotalSconto_valore", DevExpress.Xpo.SortDirection.None, "[txt_sconto]", False, True), New DevExpress.Xpo.ViewProperty("eur_subdivisione", DevExpress.Xpo.SortDirection.None, "[euro]", False, True), New DevExpress.Xpo.ViewProperty("giacenza", DevExpress.Xpo.SortDirection.None, "[giacenza]", False, True), New DevExpress.Xpo.ViewProperty("ultimoAcquisto", DevExpress.Xpo.SortDirection.None, "[ultimoAcquisto]", False, True), New DevExpress.Xpo.ViewProperty("qta_subdivisione", DevExpress.Xpo.SortDirection.None, "[quantita]", False, True), New DevExpress.Xpo.ViewProperty("eur_post_subdiv", DevExpress.Xpo.SortDirection.None, "[euro_post_subdivisione]", False, True), New DevExpress.Xpo.ViewProperty("pezzo_subdivisione", DevExpress.Xpo.SortDirection.None, "[pezzo_subdivisione]", False, True), New DevExpress.Xpo.ViewProperty("id_subdivisione", DevExpress.Xpo.SortDirection.None, "[id_subdivisione]", False, True), New DevExpress.Xpo.ViewProperty("progressivo", DevExpress.Xpo.SortDirection.None, "[progressivo]", False, True), New DevExpress.Xpo.ViewProperty("obsoleto", DevExpress.Xpo.SortDirection.None, "[obsoleto]", False, True)})
        Me.SalesView.Session = Me.Session
        '
        'GridView
        '
        Me.GridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.FirstDataColumn, Me.SecondDataColumn, Me.ThirdDataColumn, Me.FifthDataColumn, Me.SixthDataColumn, Me.FourthDataColumn, Me.ManufacturerColumn, Me.SupplierColumn, Me.NinthDataColumn, Me.TenthDataColumn, Me.TwelfthDataColumn, Me.FourteenthDataColumn, Me.BarcodeColumn, Me.EighthDataColumn, Me.SeventhDataColumn})
        Me.GridView.GridControl = Me.Grid
        Me.GridView.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "giacenza", Nothing, "Tot.: {0}")})
        Me.GridView.Name = "GridView1"
        Me.GridView.OptionsView.ShowFooter = True
        '
        'FirstDataColumn
        '
        Me.FirstDataColumn.FieldName = "id_anagraficheFornitori"
        Me.FirstDataColumn.Name = "gc_id"
        Me.FirstDataColumn.OptionsColumn.ReadOnly = True
        Me.FirstDataColumn.Visible = True
        Me.FirstDataColumn.VisibleIndex = 0
        '
        'SecondDataColumn
        '
        Me.SecondDataColumn.FieldName = "marca"
        Me.SecondDataColumn.Name = "gc_query"
        Me.SecondDataColumn.Visible = True
        Me.SecondDataColumn.VisibleIndex = 1
        '
        'ThirdDataColumn
        '
        Me.ThirdDataColumn.FieldName = "nome"
        Me.ThirdDataColumn.Name = "gc_codice"
        Me.ThirdDataColumn.Visible = True
        Me.ThirdDataColumn.VisibleIndex = 2
        '
        'FifthDataColumn
        '
        Me.FifthDataColumn.FieldName = "TotalSconto_percentuale"
        Me.FifthDataColumn.Name = "GridColumn2"
        Me.FifthDataColumn.Visible = True
        Me.FifthDataColumn.VisibleIndex = 4
        '
        'SixthDataColumn
        '
        Me.SixthDataColumn.FieldName = "TotalSconto_valore"
        Me.SixthDataColumn.Name = "GridColumnEur_subdivisione1"
        Me.SixthDataColumn.Visible = True
        Me.SixthDataColumn.VisibleIndex = 5
        '
        'FourthDataColumn
        '
        Me.FourthDataColumn.FieldName = "qta_subdivisione"
        Me.FourthDataColumn.Name = "gc_eur_post_subdiv"
        Me.FourthDataColumn.Visible = True
        Me.FourthDataColumn.VisibleIndex = 3
        '
        'ManufacturerColumn
        '
        Me.ManufacturerColumn.ColumnEdit = Me.ManufacturerEditor
        Me.ManufacturerColumn.FieldName = "id_subdivisione"
        Me.ManufacturerColumn.Name = "GridColumnqta_subdivisione"
        Me.ManufacturerColumn.Visible = True
        Me.ManufacturerColumn.VisibleIndex = 12
        '
        'ManufacturerEditor
        '
        Me.ManufacturerEditor.AutoHeight = False
        Me.ManufacturerEditor.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ManufacturerEditor.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id_subdivisione", "progressivo", 73, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("nome", "nome", 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("CodiceAndPezzo", "CodiceAndPezzo", 62, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.ManufacturerEditor.DataSource = Me.Manufacturers
        Me.ManufacturerEditor.DisplayMember = "nome"
        Me.ManufacturerEditor.Name = "RepositoryItemLookUpEdit2"
        Me.ManufacturerEditor.ValueMember = "id_anagraficheFornitori"
        '
        'Manufacturers
        '
        Me.Manufacturers.ObjectType = GetType(Global.CALTEVEX.COM.dati.produttori)
        Me.Manufacturers.Session = Me.Session
        '
        'SupplierColumn
        '
        Me.SupplierColumn.ColumnEdit = Me.SupplierEditor
        Me.SupplierColumn.FieldName = "progressivo"
        Me.SupplierColumn.Name = "GridColumnmarca"
        Me.SupplierColumn.Visible = True
        Me.SupplierColumn.VisibleIndex = 10
        '
        'SupplierEditor
        '
        Me.SupplierEditor.AutoHeight = False
        Me.SupplierEditor.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SupplierEditor.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("progressivo", "progressivo", 65, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("nome", "nome", 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.SupplierEditor.DataSource = Me.Suppliers
        Me.SupplierEditor.DisplayMember = "nome"
        Me.SupplierEditor.Name = "RepositoryItemLookUpEditMarca"
        Me.SupplierEditor.ValueMember = "id_anagraficheFornitori"
        '
        'NinthDataColumn
        '
        Me.NinthDataColumn.FieldName = "bar_code"
        Me.NinthDataColumn.Name = "GridColumnsconto"
        Me.NinthDataColumn.Visible = True
        Me.NinthDataColumn.VisibleIndex = 8
        '
        'TenthDataColumn
        '
        Me.TenthDataColumn.DisplayFormat.FormatString = "n2"
        Me.TenthDataColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TenthDataColumn.FieldName = "eur_subdivisione"
        Me.TenthDataColumn.Name = "GridColumnqta"
        Me.TenthDataColumn.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "eur_subdivisione", "{0:n2}")})
        Me.TenthDataColumn.Visible = True
        Me.TenthDataColumn.VisibleIndex = 9
        '
        'TwelfthDataColumn
        '
        Me.TwelfthDataColumn.DisplayFormat.FormatString = "n2"
        Me.TwelfthDataColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TwelfthDataColumn.FieldName = "giacenza"
        Me.TwelfthDataColumn.Name = "GridColumntotale"
        Me.TwelfthDataColumn.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "giacenza", "{0:n2}")})
        Me.TwelfthDataColumn.Visible = True
        Me.TwelfthDataColumn.VisibleIndex = 11
        '
        'FourteenthDataColumn
        '
        Me.FourteenthDataColumn.FieldName = "eur_post_subdiv"
        Me.FourteenthDataColumn.Name = "GridColumnpezzo"
        Me.FourteenthDataColumn.Visible = True
        Me.FourteenthDataColumn.VisibleIndex = 13
        '
        'BarcodeColumn
        '
        Me.BarcodeColumn.Caption = "Codice a barre"
        Me.BarcodeColumn.FieldName = "pezzo_subdivisione"
        Me.BarcodeColumn.Name = "GridColumnfornitore"
        Me.BarcodeColumn.Visible = True
        Me.BarcodeColumn.VisibleIndex = 14
        '
        'EighthDataColumn
        '
        Me.EighthDataColumn.FieldName = "obsoleto"
        Me.EighthDataColumn.Name = "GridColumnobsoleto"
        Me.EighthDataColumn.Visible = True
        Me.EighthDataColumn.VisibleIndex = 7
        '
        'EndDate
        '
        Me.EndDate.EditValue = Nothing
        Me.EndDate.Location = New System.Drawing.Point(59, 36)
        Me.EndDate.Name = "DateEditDal"
        Me.EndDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EndDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EndDate.Size = New System.Drawing.Size(129, 20)
        Me.EndDate.StyleController = Me.MainLayout
        Me.EndDate.TabIndex = 5
        '
        'StartDate
        '
        Me.StartDate.EditValue = Nothing
        Me.StartDate.Location = New System.Drawing.Point(59, 12)
        Me.StartDate.Name = "DateEditAl"
        Me.StartDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StartDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StartDate.Size = New System.Drawing.Size(129, 20)
        Me.StartDate.StyleController = Me.MainLayout
        Me.StartDate.TabIndex = 4
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "LayoutControlRoot"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.GridItem, Me.FilterGroup})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "LayoutControlRoot"
        Me.RootGroup.Size = New System.Drawing.Size(922, 602)
        Me.RootGroup.Text = "LayoutControlRoot"
        Me.RootGroup.TextVisible = False
        '
        'GridItem
        '
        Me.GridItem.Control = Me.Grid
        Me.GridItem.CustomizationFormText = "LayoutControlItem1"
        Me.GridItem.Location = New System.Drawing.Point(0, 48)
        Me.GridItem.Name = "LayoutControlItem1"
        Me.GridItem.Size = New System.Drawing.Size(902, 534)
        Me.GridItem.Text = "LayoutControlItem1"
        Me.GridItem.TextSize = New System.Drawing.Size(0, 0)
        Me.GridItem.TextToControlDistance = 0
        Me.GridItem.TextVisible = False
        '
        'FilterGroup
        '
        Me.FilterGroup.CustomizationFormText = "Grid"
        Me.FilterGroup.GroupBordersVisible = False
        Me.FilterGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.StartDateItem, Me.EndDateItem, Me.FlyoutButtonItem, Me.SpacerItem, Me.RefreshItem, Me.PrintItem, Me.FilterItem, Me.SupplierItem, Me.BarcodeItem})
        Me.FilterGroup.Location = New System.Drawing.Point(0, 0)
        Me.FilterGroup.Name = "Grid"
        Me.FilterGroup.Size = New System.Drawing.Size(902, 48)
        Me.FilterGroup.Text = "Grid"
        '
        'StartDateItem
        '
        Me.StartDateItem.Control = Me.StartDate
        Me.StartDateItem.CustomizationFormText = "LayoutControlItemal"
        Me.StartDateItem.Location = New System.Drawing.Point(0, 0)
        Me.StartDateItem.Name = "LayoutControlItemal"
        Me.StartDateItem.Size = New System.Drawing.Size(180, 24)
        Me.StartDateItem.Text = "Periodo dal"
        Me.StartDateItem.TextSize = New System.Drawing.Size(44, 13)
        '
        'EndDateItem
        '
        Me.EndDateItem.Control = Me.EndDate
        Me.EndDateItem.CustomizationFormText = "LayoutControlItemdal"
        Me.EndDateItem.Location = New System.Drawing.Point(0, 24)
        Me.EndDateItem.Name = "LayoutControlItemdal"
        Me.EndDateItem.Size = New System.Drawing.Size(180, 24)
        Me.EndDateItem.Text = "ed al"
        Me.EndDateItem.TextSize = New System.Drawing.Size(44, 13)
        '
        'FlyoutButtonItem
        '
        Me.FlyoutButtonItem.Control = Me.FlyoutButton
        Me.FlyoutButtonItem.CustomizationFormText = "LayoutControlItemproduttore"
        Me.FlyoutButtonItem.Location = New System.Drawing.Point(180, 0)
        Me.FlyoutButtonItem.MinSize = New System.Drawing.Size(46, 42)
        Me.FlyoutButtonItem.Name = "LayoutControlItemproduttore"
        Me.FlyoutButtonItem.Size = New System.Drawing.Size(52, 48)
        Me.FlyoutButtonItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.FlyoutButtonItem.Text = "LayoutControlItemproduttore"
        Me.FlyoutButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.FlyoutButtonItem.TextToControlDistance = 0
        Me.FlyoutButtonItem.TextVisible = False
        '
        'SpacerItem
        '
        Me.SpacerItem.AllowHotTrack = False
        Me.SpacerItem.CustomizationFormText = "EmptySpaceItem"
        Me.SpacerItem.Location = New System.Drawing.Point(652, 23)
        Me.SpacerItem.Name = "EmptySpaceItem"
        Me.SpacerItem.Size = New System.Drawing.Size(183, 25)
        Me.SpacerItem.Text = "EmptySpaceItem"
        Me.SpacerItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'RefreshItem
        '
        Me.RefreshItem.Control = Me.RefreshButton
        Me.RefreshItem.CustomizationFormText = "LayoutControlItemk"
        Me.RefreshItem.Location = New System.Drawing.Point(232, 0)
        Me.RefreshItem.MinSize = New System.Drawing.Size(42, 42)
        Me.RefreshItem.Name = "LayoutControlItemk"
        Me.RefreshItem.Size = New System.Drawing.Size(61, 48)
        Me.RefreshItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.RefreshItem.Text = "LayoutControlItemk"
        Me.RefreshItem.TextSize = New System.Drawing.Size(0, 0)
        Me.RefreshItem.TextToControlDistance = 0
        Me.RefreshItem.TextVisible = False
        '
        'PrintItem
        '
        Me.PrintItem.Control = Me.PrintButton
        Me.PrintItem.CustomizationFormText = "LayoutControlItem3"
        Me.PrintItem.Location = New System.Drawing.Point(835, 0)
        Me.PrintItem.MinSize = New System.Drawing.Size(46, 42)
        Me.PrintItem.Name = "LayoutControlItem3"
        Me.PrintItem.Size = New System.Drawing.Size(67, 48)
        Me.PrintItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.PrintItem.Text = "LayoutControlItem3"
        Me.PrintItem.TextSize = New System.Drawing.Size(0, 0)
        Me.PrintItem.TextToControlDistance = 0
        Me.PrintItem.TextVisible = False
        '
        'FilterItem
        '
        Me.FilterItem.Control = Me.FilterButton
        Me.FilterItem.CustomizationFormText = "LayoutControlItem5"
        Me.FilterItem.Location = New System.Drawing.Point(293, 0)
        Me.FilterItem.MinSize = New System.Drawing.Size(74, 42)
        Me.FilterItem.Name = "LayoutControlItem5"
        Me.FilterItem.Size = New System.Drawing.Size(74, 48)
        Me.FilterItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.FilterItem.Text = "LayoutControlItem5"
        Me.FilterItem.TextSize = New System.Drawing.Size(0, 0)
        Me.FilterItem.TextToControlDistance = 0
        Me.FilterItem.TextVisible = False
        '
        'SupplierItem
        '
        Me.SupplierItem.Control = Me.SupplierLookUp
        Me.SupplierItem.CustomizationFormText = "Fornitore"
        Me.SupplierItem.Location = New System.Drawing.Point(367, 0)
        Me.SupplierItem.Name = "LayoutControlItemde"
        Me.SupplierItem.Size = New System.Drawing.Size(285, 48)
        Me.SupplierItem.Text = "Fornitore"
        Me.SupplierItem.TextSize = New System.Drawing.Size(44, 13)
        '
        'BarcodeItem
        '
        Me.BarcodeItem.Control = Me.BarcodeCheckBox
        Me.BarcodeItem.CustomizationFormText = "LayoutControlItem2"
        Me.BarcodeItem.Location = New System.Drawing.Point(652, 0)
        Me.BarcodeItem.Name = "LayoutControlItem2"
        Me.BarcodeItem.Size = New System.Drawing.Size(183, 23)
        Me.BarcodeItem.Text = "LayoutControlItem2"
        Me.BarcodeItem.TextSize = New System.Drawing.Size(0, 0)
        Me.BarcodeItem.TextToControlDistance = 0
        Me.BarcodeItem.TextVisible = False
        '
        'FlyoutPanel
        '
        Me.FlyoutPanel.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.FlyoutPanel.Controls.Add(Me.FlyoutPanelControl)
        Me.FlyoutPanel.Location = New System.Drawing.Point(0, 0)
        Me.FlyoutPanel.Name = "DockManager"
        Me.FlyoutPanel.OwnerControl = Me.FlyoutButton
        Me.FlyoutPanel.Size = New System.Drawing.Size(257, 321)
        Me.FlyoutPanel.TabIndex = 5
        '
        'FlyoutPanelControl
        '
        Me.FlyoutPanelControl.AutoSize = True
        Me.FlyoutPanelControl.Controls.Add(Me.FlyoutLayout)
        Me.FlyoutPanelControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlyoutPanelControl.FlyoutPanel = Me.FlyoutPanel
        Me.FlyoutPanelControl.Location = New System.Drawing.Point(0, 0)
        Me.FlyoutPanelControl.Name = "FlyoutPanelControl1"
        Me.FlyoutPanelControl.Size = New System.Drawing.Size(257, 321)
        Me.FlyoutPanelControl.TabIndex = 0
        '
        'FlyoutLayout
        '
        Me.FlyoutLayout.Controls.Add(Me.DateRangePicker)
        Me.FlyoutLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlyoutLayout.Location = New System.Drawing.Point(2, 2)
        Me.FlyoutLayout.Name = "LayoutControl2"
        Me.FlyoutLayout.Root = Me.FlyoutRootGroup
        Me.FlyoutLayout.Size = New System.Drawing.Size(253, 317)
        Me.FlyoutLayout.TabIndex = 0
        Me.FlyoutLayout.Text = "LayoutControl2"
        '
        'DateRangePicker
        '
        Me.DateRangePicker.Location = New System.Drawing.Point(12, 12)
        Me.DateRangePicker.Name = "UscDateScrollingFiltro"
        Me.DateRangePicker.Size = New System.Drawing.Size(229, 293)
        Me.DateRangePicker.TabIndex = 4
        '
        'FlyoutRootGroup
        '
        Me.FlyoutRootGroup.CustomizationFormText = "LayoutControlGroup1"
        Me.FlyoutRootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.FlyoutRootGroup.GroupBordersVisible = False
        Me.FlyoutRootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.FlyoutPickerItem})
        Me.FlyoutRootGroup.Location = New System.Drawing.Point(0, 0)
        Me.FlyoutRootGroup.Name = "LayoutControlGroup1"
        Me.FlyoutRootGroup.Size = New System.Drawing.Size(253, 317)
        Me.FlyoutRootGroup.Text = "LayoutControlGroup1"
        Me.FlyoutRootGroup.TextVisible = False
        '
        'FlyoutPickerItem
        '
        Me.FlyoutPickerItem.Control = Me.DateRangePicker
        Me.FlyoutPickerItem.CustomizationFormText = "LayoutControlItem4"
        Me.FlyoutPickerItem.Location = New System.Drawing.Point(0, 0)
        Me.FlyoutPickerItem.Name = "LayoutControlItem4"
        Me.FlyoutPickerItem.Size = New System.Drawing.Size(233, 297)
        Me.FlyoutPickerItem.Text = "LayoutControlItem4"
        Me.FlyoutPickerItem.TextSize = New System.Drawing.Size(0, 0)
        Me.FlyoutPickerItem.TextToControlDistance = 0
        Me.FlyoutPickerItem.TextVisible = False
        '
        'SeventhDataColumn
        '
        Me.SeventhDataColumn.Caption = "[GridColumn14] c_bar_code"
        Me.SeventhDataColumn.FieldName = "TotalSconto_percentual%us246%ETotalSconto_valore"
        Me.SeventhDataColumn.Name = "GridColumnbcode"
        Me.SeventhDataColumn.Visible = True
        Me.SeventhDataColumn.VisibleIndex = 6
        '
        'Appearance
        '
        Me.Appearance.Options.UseFont = True
        '
        'frmVendutoPerFornitoreEMarca
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(922, 602)
        Me.Controls.Add(Me.MainLayout)
        Me.Controls.Add(Me.FlyoutPanel)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Name = "frmVendutoPerFornitoreEMarca"
        Me.Text = "Analisi Vendite per Prodotto"
        CType(Me.MainLayout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainLayout.ResumeLayout(False)
        CType(Me.BarcodeCheckBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SupplierLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Suppliers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Session, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SalesView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ManufacturerEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Manufacturers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SupplierEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FlyoutButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpacerItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RefreshItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FilterItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SupplierItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarcodeItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FlyoutPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlyoutPanel.ResumeLayout(False)
        Me.FlyoutPanel.PerformLayout()
        CType(Me.FlyoutPanelControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlyoutPanelControl.ResumeLayout(False)
        CType(Me.FlyoutLayout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlyoutLayout.ResumeLayout(False)
        CType(Me.FlyoutRootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FlyoutPickerItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MainLayout As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents FlyoutButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Grid As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents EndDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents StartDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents GridItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents FilterGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents StartDateItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EndDateItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents FlyoutButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SpacerItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents Session As DevExpress.Xpo.Session
    Friend WithEvents FirstDataColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SecondDataColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ThirdDataColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents FifthDataColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SixthDataColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents FourthDataColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents NinthDataColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TenthDataColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TwelfthDataColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents FlyoutPanel As DevExpress.Utils.FlyoutPanel
    Friend WithEvents FlyoutPanelControl As DevExpress.Utils.FlyoutPanelControl
    Friend WithEvents FlyoutLayout As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents DateRangePicker As Global.CaltevexCom.DateRangePanel
    Friend WithEvents FlyoutRootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents FlyoutPickerItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents RefreshButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RefreshItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PrintItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents FilterButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FilterItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SupplierLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SupplierItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Suppliers As DevExpress.Xpo.XPCollection
    Friend WithEvents SupplierColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SupplierEditor As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents Manufacturers As DevExpress.Xpo.XPCollection
    Friend WithEvents SalesView As DevExpress.Xpo.XPView
    Friend WithEvents ManufacturerColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ManufacturerEditor As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents FourteenthDataColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BarcodeColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BarcodeCheckBox As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents BarcodeItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EighthDataColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SeventhDataColumn As DevExpress.XtraGrid.Columns.GridColumn
End Class
