<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ElectronicInvoiceForm
    Inherits MainForm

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
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ElectronicInvoiceForm))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.MainLayout = New DevExpress.XtraLayout.LayoutControl()
        Me.ConfirmCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.TotalAmountEdit = New DevExpress.XtraEditors.TextEdit()
        Me.DocumentDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.DocumentNumberEdit = New DevExpress.XtraEditors.TextEdit()
        Me.DueDatesGrid = New DevExpress.XtraGrid.GridControl()
        Me.DueDatesView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.DueIndexColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DueDateColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DueAmountColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CancelButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ConfirmButton = New DevExpress.XtraEditors.SimpleButton()
        Me.AssignAccountButton = New DevExpress.XtraEditors.SimpleButton()
        Me.AccountLookupEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.AccountsCollection = New DevExpress.Xpo.XPCollection(Me.components)
        Me.DataSession = New DevExpress.Xpo.Session(Me.components)
        Me.CustomerTaxCodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CustomerCodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SupplierTaxCodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SupplierCodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CustomerCityEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SupplierCityEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CustomerAddressEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SupplierAddressEdit = New DevExpress.XtraEditors.TextEdit()
        Me.LinesGrid = New DevExpress.XtraGrid.GridControl()
        Me.LinesSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.LinesView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LineIdColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DescriptionColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.UnitCodeColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.QuantityColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.UnitPriceColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TotalAmountColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TaxRateColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TaxNatureColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TaxAmountColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.NetAmountColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.AccountCodeColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.AccountColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.AccountLookupRepository = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.ProductColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CustomerNameEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SupplierNameEdit = New DevExpress.XtraEditors.TextEdit()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.SupplierGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.SupplierNameItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SupplierAddressItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SupplierCityItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SupplierCodeItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SupplierTaxCodeItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CustomerGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.CustomerNameItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CustomerAddressItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CustomerCityItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CustomerCodeItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CustomerTaxCodeItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ConfirmItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CancelItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TabGroup = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LinesGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LinesItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.AccountLookupItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.AssignAccountItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DueDatesGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.DueDatesItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BottomGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.DocumentNumberItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DocumentDateItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TotalAmountItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ConfirmCheckItem = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.MainLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainLayout.SuspendLayout()
        CType(Me.ConfirmCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TotalAmountEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DocumentDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DocumentDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DocumentNumberEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DueDatesGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DueDatesView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AccountLookupEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AccountsCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSession, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CustomerTaxCodeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CustomerCodeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SupplierTaxCodeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SupplierCodeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CustomerCityEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SupplierCityEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CustomerAddressEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SupplierAddressEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LinesGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LinesSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LinesView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AccountLookupRepository, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CustomerNameEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SupplierNameEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SupplierGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SupplierNameItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SupplierAddressItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SupplierCityItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SupplierCodeItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SupplierTaxCodeItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CustomerGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CustomerNameItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CustomerAddressItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CustomerCityItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CustomerCodeItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CustomerTaxCodeItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ConfirmItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CancelItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LinesGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LinesItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AccountLookupItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AssignAccountItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DueDatesGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DueDatesItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BottomGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DocumentNumberItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DocumentDateItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TotalAmountItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ConfirmCheckItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainLayout
        '
        Me.MainLayout.Controls.Add(Me.ConfirmCheckEdit)
        Me.MainLayout.Controls.Add(Me.TotalAmountEdit)
        Me.MainLayout.Controls.Add(Me.DocumentDateEdit)
        Me.MainLayout.Controls.Add(Me.DocumentNumberEdit)
        Me.MainLayout.Controls.Add(Me.DueDatesGrid)
        Me.MainLayout.Controls.Add(Me.CancelButton)
        Me.MainLayout.Controls.Add(Me.ConfirmButton)
        Me.MainLayout.Controls.Add(Me.AssignAccountButton)
        Me.MainLayout.Controls.Add(Me.AccountLookupEdit)
        Me.MainLayout.Controls.Add(Me.CustomerTaxCodeEdit)
        Me.MainLayout.Controls.Add(Me.CustomerCodeEdit)
        Me.MainLayout.Controls.Add(Me.SupplierTaxCodeEdit)
        Me.MainLayout.Controls.Add(Me.SupplierCodeEdit)
        Me.MainLayout.Controls.Add(Me.CustomerCityEdit)
        Me.MainLayout.Controls.Add(Me.SupplierCityEdit)
        Me.MainLayout.Controls.Add(Me.CustomerAddressEdit)
        Me.MainLayout.Controls.Add(Me.SupplierAddressEdit)
        Me.MainLayout.Controls.Add(Me.LinesGrid)
        Me.MainLayout.Controls.Add(Me.CustomerNameEdit)
        Me.MainLayout.Controls.Add(Me.SupplierNameEdit)
        Me.MainLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainLayout.Location = New System.Drawing.Point(0, 0)
        Me.MainLayout.Name = "MainLayout"
        Me.MainLayout.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(926, 204, 526, 493)
        Me.MainLayout.Root = Me.RootGroup
        Me.MainLayout.Size = New System.Drawing.Size(781, 587)
        Me.MainLayout.TabIndex = 0
        Me.MainLayout.Text = "MainLayout"
        '
        'ConfirmCheckEdit
        '
        Me.ConfirmCheckEdit.Location = New System.Drawing.Point(12, 514)
        Me.ConfirmCheckEdit.Name = "ConfirmCheckEdit"
        Me.ConfirmCheckEdit.Properties.Caption = "Copia documento in verifiche allegati elettronici"
        Me.ConfirmCheckEdit.Size = New System.Drawing.Size(757, 19)
        Me.ConfirmCheckEdit.StyleController = Me.MainLayout
        Me.ConfirmCheckEdit.TabIndex = 24
        '
        'TotalAmountEdit
        '
        Me.TotalAmountEdit.Location = New System.Drawing.Point(631, 230)
        Me.TotalAmountEdit.Name = "TotalAmountEdit"
        Me.TotalAmountEdit.Properties.DisplayFormat.FormatString = "c2"
        Me.TotalAmountEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TotalAmountEdit.Properties.ReadOnly = True
        Me.TotalAmountEdit.Size = New System.Drawing.Size(126, 20)
        Me.TotalAmountEdit.StyleController = Me.MainLayout
        Me.TotalAmountEdit.TabIndex = 23
        '
        'DocumentDateEdit
        '
        Me.DocumentDateEdit.EditValue = Nothing
        Me.DocumentDateEdit.Location = New System.Drawing.Point(349, 230)
        Me.DocumentDateEdit.Name = "DocumentDateEdit"
        Me.DocumentDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DocumentDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DocumentDateEdit.Properties.ReadOnly = True
        Me.DocumentDateEdit.Size = New System.Drawing.Size(180, 20)
        Me.DocumentDateEdit.StyleController = Me.MainLayout
        Me.DocumentDateEdit.TabIndex = 22
        '
        'DocumentNumberEdit
        '
        Me.DocumentNumberEdit.Location = New System.Drawing.Point(122, 230)
        Me.DocumentNumberEdit.Name = "DocumentNumberEdit"
        Me.DocumentNumberEdit.Properties.ReadOnly = True
        Me.DocumentNumberEdit.Size = New System.Drawing.Size(125, 20)
        Me.DocumentNumberEdit.StyleController = Me.MainLayout
        Me.DocumentNumberEdit.TabIndex = 21
        '
        'DueDatesGrid
        '
        Me.DueDatesGrid.Cursor = System.Windows.Forms.Cursors.Default
        Me.DueDatesGrid.Location = New System.Drawing.Point(24, 300)
        Me.DueDatesGrid.MainView = Me.DueDatesView
        Me.DueDatesGrid.Name = "DueDatesGrid"
        Me.DueDatesGrid.Size = New System.Drawing.Size(733, 198)
        Me.DueDatesGrid.TabIndex = 20
        Me.DueDatesGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.DueDatesView})
        '
        'DueDatesView
        '
        Me.DueDatesView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.DueIndexColumn, Me.DueDateColumn, Me.DueAmountColumn})
        Me.DueDatesView.GridControl = Me.DueDatesGrid
        Me.DueDatesView.Name = "DueDatesView"
        Me.DueDatesView.OptionsView.ShowGroupPanel = False
        '
        'DueIndexColumn
        '
        Me.DueIndexColumn.Caption = "#"
        Me.DueIndexColumn.FieldName = "Id"
        Me.DueIndexColumn.Name = "DueIndexColumn"
        Me.DueIndexColumn.Visible = True
        Me.DueIndexColumn.VisibleIndex = 0
        '
        'DueDateColumn
        '
        Me.DueDateColumn.Caption = ResourceStringResolver.GetString(358838414)
        Me.DueDateColumn.FieldName = "Scadenza"
        Me.DueDateColumn.Name = "DueDateColumn"
        Me.DueDateColumn.Visible = True
        Me.DueDateColumn.VisibleIndex = 1
        '
        'DueAmountColumn
        '
        Me.DueAmountColumn.Caption = ResourceStringResolver.GetString(358746687)
        Me.DueAmountColumn.DisplayFormat.FormatString = "c2"
        Me.DueAmountColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.DueAmountColumn.FieldName = "ImportoIvato"
        Me.DueAmountColumn.Name = "DueAmountColumn"
        Me.DueAmountColumn.Visible = True
        Me.DueAmountColumn.VisibleIndex = 2
        '
        'CancelButton
        '
        Me.CancelButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelButton.Image = ImageResources.CancelIcon
        Me.CancelButton.Location = New System.Drawing.Point(12, 537)
        Me.CancelButton.Name = "CancelButton"
        Me.CancelButton.Size = New System.Drawing.Size(376, 38)
        Me.CancelButton.StyleController = Me.MainLayout
        Me.CancelButton.TabIndex = 19
        Me.CancelButton.Text = "Cancel"
        '
        'ConfirmButton
        '
        Me.ConfirmButton.Image = ImageResources.CheckIcon
        Me.ConfirmButton.Location = New System.Drawing.Point(392, 537)
        Me.ConfirmButton.Name = "ConfirmButton"
        Me.ConfirmButton.Size = New System.Drawing.Size(377, 38)
        Me.ConfirmButton.StyleController = Me.MainLayout
        Me.ConfirmButton.TabIndex = 18
        Me.ConfirmButton.Text = "Accetta"
        '
        'AssignAccountButton
        '
        Me.AssignAccountButton.Image = CType(resources.GetObject("SimpleButton3xcv6fvrbs9lw5i001h8zz.Image"), System.Drawing.Image)
        Me.AssignAccountButton.Location = New System.Drawing.Point(392, 300)
        Me.AssignAccountButton.Name = "AssignAccountButton"
        Me.AssignAccountButton.Size = New System.Drawing.Size(365, 22)
        Me.AssignAccountButton.StyleController = Me.MainLayout
        ToolTipTitleItem1.Text = "Nota"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Per i documenti emessi prima del 16/11/2015 il file allegato è la rappresentazione" & _
    " grafica del documento in pdf."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.AssignAccountButton.SuperTip = SuperToolTip1
        Me.AssignAccountButton.TabIndex = 17
        Me.AssignAccountButton.Text = "Apri file originale allegato"
        '
        'AccountLookupEdit
        '
        Me.AccountLookupEdit.Location = New System.Drawing.Point(122, 300)
        Me.AccountLookupEdit.Name = "AccountLookupEdit"
        Me.AccountLookupEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.AccountLookupEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", "Categoria spesa", 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.AccountLookupEdit.Properties.DataSource = Me.AccountsCollection
        Me.AccountLookupEdit.Properties.DisplayMember = "descrizione"
        Me.AccountLookupEdit.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.AccountLookupEdit.Properties.ValueMember = "gid"
        Me.AccountLookupEdit.Size = New System.Drawing.Size(266, 20)
        Me.AccountLookupEdit.StyleController = Me.MainLayout
        Me.AccountLookupEdit.TabIndex = 16
        '
        'AccountsCollection
        '
        Me.AccountsCollection.ObjectType = GetType(CALTEVEX.COM.dati.contoAcquisto)
        Me.AccountsCollection.Session = Me.DataSession
        '
        'DataSession
        '
        Me.DataSession.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.DataSession.TrackPropertiesModifications = False
        '
        'CustomerTaxCodeEdit
        '
        Me.CustomerTaxCodeEdit.Location = New System.Drawing.Point(582, 163)
        Me.CustomerTaxCodeEdit.Name = "CustomerTaxCodeEdit"
        Me.CustomerTaxCodeEdit.Size = New System.Drawing.Size(175, 20)
        Me.CustomerTaxCodeEdit.StyleController = Me.MainLayout
        Me.CustomerTaxCodeEdit.TabIndex = 15
        '
        'CustomerCodeEdit
        '
        Me.CustomerCodeEdit.Location = New System.Drawing.Point(404, 163)
        Me.CustomerCodeEdit.Name = "CustomerCodeEdit"
        Me.CustomerCodeEdit.Size = New System.Drawing.Size(174, 20)
        Me.CustomerCodeEdit.StyleController = Me.MainLayout
        Me.CustomerCodeEdit.TabIndex = 14
        '
        'SupplierTaxCodeEdit
        '
        Me.SupplierTaxCodeEdit.Location = New System.Drawing.Point(202, 163)
        Me.SupplierTaxCodeEdit.Name = "SupplierTaxCodeEdit"
        Me.SupplierTaxCodeEdit.Size = New System.Drawing.Size(174, 20)
        Me.SupplierTaxCodeEdit.StyleController = Me.MainLayout
        Me.SupplierTaxCodeEdit.TabIndex = 12
        '
        'SupplierCodeEdit
        '
        Me.SupplierCodeEdit.Location = New System.Drawing.Point(24, 163)
        Me.SupplierCodeEdit.Name = "SupplierCodeEdit"
        Me.SupplierCodeEdit.Size = New System.Drawing.Size(174, 20)
        Me.SupplierCodeEdit.StyleController = Me.MainLayout
        Me.SupplierCodeEdit.TabIndex = 11
        '
        'CustomerCityEdit
        '
        Me.CustomerCityEdit.Location = New System.Drawing.Point(404, 123)
        Me.CustomerCityEdit.Name = "CustomerCityEdit"
        Me.CustomerCityEdit.Size = New System.Drawing.Size(353, 20)
        Me.CustomerCityEdit.StyleController = Me.MainLayout
        Me.CustomerCityEdit.TabIndex = 10
        '
        'SupplierCityEdit
        '
        Me.SupplierCityEdit.Location = New System.Drawing.Point(24, 123)
        Me.SupplierCityEdit.Name = "SupplierCityEdit"
        Me.SupplierCityEdit.Size = New System.Drawing.Size(352, 20)
        Me.SupplierCityEdit.StyleController = Me.MainLayout
        Me.SupplierCityEdit.TabIndex = 9
        '
        'CustomerAddressEdit
        '
        Me.CustomerAddressEdit.Location = New System.Drawing.Point(404, 99)
        Me.CustomerAddressEdit.Name = "CustomerAddressEdit"
        Me.CustomerAddressEdit.Size = New System.Drawing.Size(353, 20)
        Me.CustomerAddressEdit.StyleController = Me.MainLayout
        Me.CustomerAddressEdit.TabIndex = 8
        '
        'SupplierAddressEdit
        '
        Me.SupplierAddressEdit.Location = New System.Drawing.Point(24, 99)
        Me.SupplierAddressEdit.Name = "SupplierAddressEdit"
        Me.SupplierAddressEdit.Size = New System.Drawing.Size(352, 20)
        Me.SupplierAddressEdit.StyleController = Me.MainLayout
        Me.SupplierAddressEdit.TabIndex = 7
        '
        'LinesGrid
        '
        Me.LinesGrid.Cursor = System.Windows.Forms.Cursors.Default
        Me.LinesGrid.DataSource = Me.LinesSource
        Me.LinesGrid.Location = New System.Drawing.Point(24, 326)
        Me.LinesGrid.MainView = Me.LinesView
        Me.LinesGrid.Name = "LinesGrid"
        Me.LinesGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.AccountLookupRepository})
        Me.LinesGrid.Size = New System.Drawing.Size(733, 172)
        Me.LinesGrid.TabIndex = 6
        Me.LinesGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.LinesView})
        '
        'LinesSource
        '
        Me.LinesSource.DataSource = GetType(CaltevexCom.clsFE_Riga)
        '
        'LinesView
        '
        Me.LinesView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.LineIdColumn, Me.DescriptionColumn, Me.UnitCodeColumn, Me.QuantityColumn, Me.UnitPriceColumn, Me.TotalAmountColumn, Me.TaxRateColumn, Me.TaxNatureColumn, Me.TaxAmountColumn, Me.NetAmountColumn, Me.AccountCodeColumn, Me.AccountColumn, Me.ProductColumn})
        Me.LinesView.GridControl = Me.LinesGrid
        Me.LinesView.Name = "LinesView"
        Me.LinesView.OptionsSelection.MultiSelect = True
        Me.LinesView.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.LinesView.OptionsView.ShowGroupPanel = False
        Me.LinesView.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ProductColumn, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'LineIdColumn
        '
        Me.LineIdColumn.FieldName = "NumeroLinea"
        Me.LineIdColumn.Name = "LineIdColumn"
        '
        'DescriptionColumn
        '
        Me.DescriptionColumn.Caption = ResourceStringResolver.GetString(358735668)
        Me.DescriptionColumn.FieldName = ResourceStringResolver.GetString(358852468)
        Me.DescriptionColumn.Name = "DescriptionColumn"
        Me.DescriptionColumn.Visible = True
        Me.DescriptionColumn.VisibleIndex = 2
        Me.DescriptionColumn.Width = 69
        '
        'UnitCodeColumn
        '
        Me.UnitCodeColumn.FieldName = ResourceStringResolver.GetString(358619109)
        Me.UnitCodeColumn.Name = "UnitCodeColumn"
        '
        'QuantityColumn
        '
        Me.QuantityColumn.FieldName = ResourceStringResolver.GetString(358682754)
        Me.QuantityColumn.Name = "QuantityColumn"
        Me.QuantityColumn.Visible = True
        Me.QuantityColumn.VisibleIndex = 3
        Me.QuantityColumn.Width = 69
        '
        'UnitPriceColumn
        '
        Me.UnitPriceColumn.FieldName = ResourceStringResolver.GetString(358686464)
        Me.UnitPriceColumn.Name = "UnitPriceColumn"
        Me.UnitPriceColumn.Visible = True
        Me.UnitPriceColumn.VisibleIndex = 4
        Me.UnitPriceColumn.Width = 69
        '
        'TotalAmountColumn
        '
        Me.TotalAmountColumn.FieldName = ResourceStringResolver.GetString(358686579)
        Me.TotalAmountColumn.Name = "TotalAmountColumn"
        Me.TotalAmountColumn.Visible = True
        Me.TotalAmountColumn.VisibleIndex = 5
        Me.TotalAmountColumn.Width = 69
        '
        'TaxRateColumn
        '
        Me.TaxRateColumn.FieldName = ResourceStringResolver.GetString(358852266)
        Me.TaxRateColumn.Name = "TaxRateColumn"
        Me.TaxRateColumn.Visible = True
        Me.TaxRateColumn.VisibleIndex = 6
        Me.TaxRateColumn.Width = 69
        '
        'TaxNatureColumn
        '
        Me.TaxNatureColumn.FieldName = ResourceStringResolver.GetString(358705618)
        Me.TaxNatureColumn.Name = "TaxNatureColumn"
        Me.TaxNatureColumn.Visible = True
        Me.TaxNatureColumn.VisibleIndex = 7
        Me.TaxNatureColumn.Width = 69
        '
        'TaxAmountColumn
        '
        Me.TaxAmountColumn.FieldName = ResourceStringResolver.GetString(358852334)
        Me.TaxAmountColumn.Name = "TaxAmountColumn"
        Me.TaxAmountColumn.Visible = True
        Me.TaxAmountColumn.VisibleIndex = 8
        Me.TaxAmountColumn.Width = 69
        '
        'NetAmountColumn
        '
        Me.NetAmountColumn.FieldName = ResourceStringResolver.GetString(358852151)
        Me.NetAmountColumn.Name = "NetAmountColumn"
        Me.NetAmountColumn.Visible = True
        Me.NetAmountColumn.VisibleIndex = 9
        Me.NetAmountColumn.Width = 74
        '
        'AccountCodeColumn
        '
        Me.AccountCodeColumn.FieldName = ResourceStringResolver.GetString(358832443)
        Me.AccountCodeColumn.Name = "AccountCodeColumn"
        '
        'AccountColumn
        '
        Me.AccountColumn.Caption = "Categoria spesa"
        Me.AccountColumn.ColumnEdit = Me.AccountLookupRepository
        Me.AccountColumn.FieldName = ResourceStringResolver.GetString(358858518)
        Me.AccountColumn.Name = "AccountColumn"
        Me.AccountColumn.Visible = True
        Me.AccountColumn.VisibleIndex = 1
        Me.AccountColumn.Width = 83
        '
        'AccountLookupRepository
        '
        Me.AccountLookupRepository.AutoHeight = False
        Me.AccountLookupRepository.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.AccountLookupRepository.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", ResourceStringResolver.GetString(358852210), 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.AccountLookupRepository.DataSource = Me.AccountsCollection
        Me.AccountLookupRepository.DisplayMember = "descrizione"
        Me.AccountLookupRepository.Name = "AccountLookupRepository"
        Me.AccountLookupRepository.ValueMember = "gid"
        '
        'ProductColumn
        '
        Me.ProductColumn.Caption = "NumeroLinea"
        Me.ProductColumn.FieldName = "NumeroLinea"
        Me.ProductColumn.Name = "ProductColumn"
        '
        'CustomerNameEdit
        '
        Me.CustomerNameEdit.Location = New System.Drawing.Point(404, 59)
        Me.CustomerNameEdit.Name = "CustomerNameEdit"
        Me.CustomerNameEdit.Size = New System.Drawing.Size(353, 20)
        Me.CustomerNameEdit.StyleController = Me.MainLayout
        Me.CustomerNameEdit.TabIndex = 5
        '
        'SupplierNameEdit
        '
        Me.SupplierNameEdit.Location = New System.Drawing.Point(24, 59)
        Me.SupplierNameEdit.Name = "SupplierNameEdit"
        Me.SupplierNameEdit.Size = New System.Drawing.Size(352, 20)
        Me.SupplierNameEdit.StyleController = Me.MainLayout
        Me.SupplierNameEdit.TabIndex = 4
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "Importa nuova spesa"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.SupplierGroup, Me.CustomerGroup, Me.ConfirmItem, Me.CancelItem, Me.TabGroup, Me.BottomGroup, Me.ConfirmCheckItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "RootGroup"
        Me.RootGroup.Size = New System.Drawing.Size(781, 587)
        Me.RootGroup.Text = "RootGroup"
        Me.RootGroup.TextVisible = False
        '
        'SupplierGroup
        '
        Me.SupplierGroup.CustomizationFormText = "Fornitore"
        Me.SupplierGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.SupplierNameItem, Me.SupplierAddressItem, Me.SupplierCityItem, Me.SupplierCodeItem, Me.SupplierTaxCodeItem})
        Me.SupplierGroup.Location = New System.Drawing.Point(0, 0)
        Me.SupplierGroup.Name = "SupplierGroup"
        Me.SupplierGroup.Size = New System.Drawing.Size(380, 187)
        Me.SupplierGroup.Text = "Fornitore"
        '
        'SupplierNameItem
        '
        Me.SupplierNameItem.Control = Me.SupplierNameEdit
        Me.SupplierNameItem.CustomizationFormText = ResourceStringResolver.GetString(358833352)
        Me.SupplierNameItem.Location = New System.Drawing.Point(0, 0)
        Me.SupplierNameItem.Name = "SupplierNameItem"
        Me.SupplierNameItem.Size = New System.Drawing.Size(356, 40)
        Me.SupplierNameItem.Text = ResourceStringResolver.GetString(358833352)
        Me.SupplierNameItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.SupplierNameItem.TextSize = New System.Drawing.Size(95, 13)
        '
        'SupplierAddressItem
        '
        Me.SupplierAddressItem.Control = Me.SupplierAddressEdit
        Me.SupplierAddressItem.CustomizationFormText = "Indirizzo"
        Me.SupplierAddressItem.Location = New System.Drawing.Point(0, 40)
        Me.SupplierAddressItem.Name = "SupplierAddressItem"
        Me.SupplierAddressItem.Size = New System.Drawing.Size(356, 40)
        Me.SupplierAddressItem.Text = "Indirizzo"
        Me.SupplierAddressItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.SupplierAddressItem.TextSize = New System.Drawing.Size(95, 13)
        '
        'SupplierCityItem
        '
        Me.SupplierCityItem.Control = Me.SupplierCityEdit
        Me.SupplierCityItem.CustomizationFormText = "SupplierCityItem"
        Me.SupplierCityItem.Location = New System.Drawing.Point(0, 80)
        Me.SupplierCityItem.Name = "SupplierCityItem"
        Me.SupplierCityItem.Size = New System.Drawing.Size(356, 24)
        Me.SupplierCityItem.Text = "SupplierCityItem"
        Me.SupplierCityItem.TextSize = New System.Drawing.Size(0, 0)
        Me.SupplierCityItem.TextToControlDistance = 0
        Me.SupplierCityItem.TextVisible = False
        '
        'SupplierCodeItem
        '
        Me.SupplierCodeItem.Control = Me.SupplierCodeEdit
        Me.SupplierCodeItem.CustomizationFormText = "Cod. fisc."
        Me.SupplierCodeItem.Location = New System.Drawing.Point(0, 104)
        Me.SupplierCodeItem.Name = "SupplierCodeItem"
        Me.SupplierCodeItem.Size = New System.Drawing.Size(178, 40)
        Me.SupplierCodeItem.Text = "Cod. fisc."
        Me.SupplierCodeItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.SupplierCodeItem.TextSize = New System.Drawing.Size(95, 13)
        '
        'SupplierTaxCodeItem
        '
        Me.SupplierTaxCodeItem.Control = Me.SupplierTaxCodeEdit
        Me.SupplierTaxCodeItem.CustomizationFormText = "P.IVA"
        Me.SupplierTaxCodeItem.Location = New System.Drawing.Point(178, 104)
        Me.SupplierTaxCodeItem.Name = "SupplierTaxCodeItem"
        Me.SupplierTaxCodeItem.Size = New System.Drawing.Size(178, 40)
        Me.SupplierTaxCodeItem.Text = "P.IVA"
        Me.SupplierTaxCodeItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.SupplierTaxCodeItem.TextSize = New System.Drawing.Size(95, 13)
        '
        'CustomerGroup
        '
        Me.CustomerGroup.CustomizationFormText = "Intestazione documento"
        Me.CustomerGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.CustomerNameItem, Me.CustomerAddressItem, Me.CustomerCityItem, Me.CustomerCodeItem, Me.CustomerTaxCodeItem})
        Me.CustomerGroup.Location = New System.Drawing.Point(380, 0)
        Me.CustomerGroup.Name = "CustomerGroup"
        Me.CustomerGroup.Size = New System.Drawing.Size(381, 187)
        Me.CustomerGroup.Text = "Intestazione documento"
        '
        'CustomerNameItem
        '
        Me.CustomerNameItem.Control = Me.CustomerNameEdit
        Me.CustomerNameItem.CustomizationFormText = ResourceStringResolver.GetString(358833352)
        Me.CustomerNameItem.Location = New System.Drawing.Point(0, 0)
        Me.CustomerNameItem.Name = "CustomerNameItem"
        Me.CustomerNameItem.Size = New System.Drawing.Size(357, 40)
        Me.CustomerNameItem.Text = ResourceStringResolver.GetString(358833352)
        Me.CustomerNameItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.CustomerNameItem.TextSize = New System.Drawing.Size(95, 13)
        '
        'CustomerAddressItem
        '
        Me.CustomerAddressItem.Control = Me.CustomerAddressEdit
        Me.CustomerAddressItem.CustomizationFormText = "Indirizzo"
        Me.CustomerAddressItem.Location = New System.Drawing.Point(0, 40)
        Me.CustomerAddressItem.Name = "CustomerAddressItem"
        Me.CustomerAddressItem.Size = New System.Drawing.Size(357, 40)
        Me.CustomerAddressItem.Text = "Indirizzo"
        Me.CustomerAddressItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.CustomerAddressItem.TextSize = New System.Drawing.Size(95, 13)
        '
        'CustomerCityItem
        '
        Me.CustomerCityItem.Control = Me.CustomerCityEdit
        Me.CustomerCityItem.CustomizationFormText = "CustomerCityItem"
        Me.CustomerCityItem.Location = New System.Drawing.Point(0, 80)
        Me.CustomerCityItem.Name = "CustomerCityItem"
        Me.CustomerCityItem.Size = New System.Drawing.Size(357, 24)
        Me.CustomerCityItem.Text = "CustomerCityItem"
        Me.CustomerCityItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CustomerCityItem.TextToControlDistance = 0
        Me.CustomerCityItem.TextVisible = False
        '
        'CustomerCodeItem
        '
        Me.CustomerCodeItem.Control = Me.CustomerCodeEdit
        Me.CustomerCodeItem.CustomizationFormText = "Cod. fisc."
        Me.CustomerCodeItem.Location = New System.Drawing.Point(0, 104)
        Me.CustomerCodeItem.Name = "CustomerCodeItem"
        Me.CustomerCodeItem.Size = New System.Drawing.Size(178, 40)
        Me.CustomerCodeItem.Text = "Cod. fisc."
        Me.CustomerCodeItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.CustomerCodeItem.TextSize = New System.Drawing.Size(95, 13)
        '
        'CustomerTaxCodeItem
        '
        Me.CustomerTaxCodeItem.Control = Me.CustomerTaxCodeEdit
        Me.CustomerTaxCodeItem.CustomizationFormText = "P.IVA"
        Me.CustomerTaxCodeItem.Location = New System.Drawing.Point(178, 104)
        Me.CustomerTaxCodeItem.Name = "CustomerTaxCodeItem"
        Me.CustomerTaxCodeItem.Size = New System.Drawing.Size(179, 40)
        Me.CustomerTaxCodeItem.Text = "P.IVA"
        Me.CustomerTaxCodeItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.CustomerTaxCodeItem.TextSize = New System.Drawing.Size(95, 13)
        '
        'ConfirmItem
        '
        Me.ConfirmItem.Control = Me.ConfirmButton
        Me.ConfirmItem.CustomizationFormText = "ConfirmItem"
        Me.ConfirmItem.Location = New System.Drawing.Point(380, 525)
        Me.ConfirmItem.Name = "ConfirmItem"
        Me.ConfirmItem.Size = New System.Drawing.Size(381, 42)
        Me.ConfirmItem.Text = "ConfirmItem"
        Me.ConfirmItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ConfirmItem.TextToControlDistance = 0
        Me.ConfirmItem.TextVisible = False
        '
        'CancelItem
        '
        Me.CancelItem.Control = Me.CancelButton
        Me.CancelItem.CustomizationFormText = "CancelItem"
        Me.CancelItem.Location = New System.Drawing.Point(0, 525)
        Me.CancelItem.Name = "CancelItem"
        Me.CancelItem.Size = New System.Drawing.Size(380, 42)
        Me.CancelItem.Text = "CancelItem"
        Me.CancelItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CancelItem.TextToControlDistance = 0
        Me.CancelItem.TextVisible = False
        '
        'TabGroup
        '
        Me.TabGroup.CustomizationFormText = "Tabbed Control Group"
        Me.TabGroup.Location = New System.Drawing.Point(0, 254)
        Me.TabGroup.Name = "TabGroup"
        Me.TabGroup.SelectedTabPage = Me.LinesGroup
        Me.TabGroup.SelectedTabPageIndex = 0
        Me.TabGroup.Size = New System.Drawing.Size(761, 248)
        Me.TabGroup.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LinesGroup, Me.DueDatesGroup})
        Me.TabGroup.Text = "TabGroup"
        '
        'LinesGroup
        '
        Me.LinesGroup.CustomizationFormText = "Righe"
        Me.LinesGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LinesItem, Me.AccountLookupItem, Me.AssignAccountItem})
        Me.LinesGroup.Location = New System.Drawing.Point(0, 0)
        Me.LinesGroup.Name = "LinesGroup"
        Me.LinesGroup.Size = New System.Drawing.Size(737, 202)
        Me.LinesGroup.Text = "Righe documento"
        '
        'LinesItem
        '
        Me.LinesItem.Control = Me.LinesGrid
        Me.LinesItem.CustomizationFormText = "Righe documento"
        Me.LinesItem.Location = New System.Drawing.Point(0, 26)
        Me.LinesItem.Name = "LinesItem"
        Me.LinesItem.Size = New System.Drawing.Size(737, 176)
        Me.LinesItem.Text = "Righe documento"
        Me.LinesItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.LinesItem.TextSize = New System.Drawing.Size(0, 0)
        Me.LinesItem.TextToControlDistance = 0
        Me.LinesItem.TextVisible = False
        '
        'AccountLookupItem
        '
        Me.AccountLookupItem.Control = Me.AccountLookupEdit
        Me.AccountLookupItem.CustomizationFormText = "AccountLookupItem"
        Me.AccountLookupItem.Location = New System.Drawing.Point(0, 0)
        Me.AccountLookupItem.Name = "AccountLookupItem"
        Me.AccountLookupItem.Size = New System.Drawing.Size(368, 26)
        Me.AccountLookupItem.Text = "Categoria spesa"
        Me.AccountLookupItem.TextSize = New System.Drawing.Size(95, 13)
        '
        'AssignAccountItem
        '
        Me.AssignAccountItem.Control = Me.AssignAccountButton
        Me.AssignAccountItem.CustomizationFormText = "AssignAccountItem"
        Me.AssignAccountItem.Location = New System.Drawing.Point(368, 0)
        Me.AssignAccountItem.Name = "AssignAccountItem"
        Me.AssignAccountItem.Size = New System.Drawing.Size(369, 26)
        Me.AssignAccountItem.Text = "AssignAccountItem"
        Me.AssignAccountItem.TextSize = New System.Drawing.Size(0, 0)
        Me.AssignAccountItem.TextToControlDistance = 0
        Me.AssignAccountItem.TextVisible = False
        '
        'DueDatesGroup
        '
        Me.DueDatesGroup.CustomizationFormText = "Scadenze"
        Me.DueDatesGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.DueDatesItem})
        Me.DueDatesGroup.Location = New System.Drawing.Point(0, 0)
        Me.DueDatesGroup.Name = "DueDatesGroup"
        Me.DueDatesGroup.Size = New System.Drawing.Size(737, 202)
        Me.DueDatesGroup.Text = "Scadenze pagamento"
        '
        'DueDatesItem
        '
        Me.DueDatesItem.Control = Me.DueDatesGrid
        Me.DueDatesItem.CustomizationFormText = "DueDatesItem"
        Me.DueDatesItem.Location = New System.Drawing.Point(0, 0)
        Me.DueDatesItem.Name = "DueDatesItem"
        Me.DueDatesItem.Size = New System.Drawing.Size(737, 202)
        Me.DueDatesItem.Text = "DueDatesItem"
        Me.DueDatesItem.TextSize = New System.Drawing.Size(0, 0)
        Me.DueDatesItem.TextToControlDistance = 0
        Me.DueDatesItem.TextVisible = False
        '
        'BottomGroup
        '
        Me.BottomGroup.CustomizationFormText = "Importi"
        Me.BottomGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.DocumentNumberItem, Me.DocumentDateItem, Me.TotalAmountItem})
        Me.BottomGroup.Location = New System.Drawing.Point(0, 187)
        Me.BottomGroup.Name = "BottomGroup"
        Me.BottomGroup.Size = New System.Drawing.Size(761, 67)
        Me.BottomGroup.Text = "Importi"
        '
        'DocumentNumberItem
        '
        Me.DocumentNumberItem.Control = Me.DocumentNumberEdit
        Me.DocumentNumberItem.CustomizationFormText = "Num"
        Me.DocumentNumberItem.Location = New System.Drawing.Point(0, 0)
        Me.DocumentNumberItem.Name = "DocumentNumberItem"
        Me.DocumentNumberItem.Size = New System.Drawing.Size(227, 24)
        Me.DocumentNumberItem.Text = "Num"
        Me.DocumentNumberItem.TextSize = New System.Drawing.Size(95, 13)
        '
        'DocumentDateItem
        '
        Me.DocumentDateItem.Control = Me.DocumentDateEdit
        Me.DocumentDateItem.CustomizationFormText = ResourceStringResolver.GetString(358818008)
        Me.DocumentDateItem.Location = New System.Drawing.Point(227, 0)
        Me.DocumentDateItem.Name = "DocumentDateItem"
        Me.DocumentDateItem.Size = New System.Drawing.Size(282, 24)
        Me.DocumentDateItem.Text = ResourceStringResolver.GetString(358818008)
        Me.DocumentDateItem.TextSize = New System.Drawing.Size(95, 13)
        '
        'TotalAmountItem
        '
        Me.TotalAmountItem.Control = Me.TotalAmountEdit
        Me.TotalAmountItem.CustomizationFormText = ResourceStringResolver.GetString(358765213)
        Me.TotalAmountItem.Location = New System.Drawing.Point(509, 0)
        Me.TotalAmountItem.Name = "TotalAmountItem"
        Me.TotalAmountItem.Size = New System.Drawing.Size(228, 24)
        Me.TotalAmountItem.Text = ResourceStringResolver.GetString(358765213)
        Me.TotalAmountItem.TextSize = New System.Drawing.Size(95, 13)
        '
        'ConfirmCheckItem
        '
        Me.ConfirmCheckItem.Control = Me.ConfirmCheckEdit
        Me.ConfirmCheckItem.CustomizationFormText = "LayoutControlItem24"
        Me.ConfirmCheckItem.Location = New System.Drawing.Point(0, 502)
        Me.ConfirmCheckItem.Name = "ConfirmCheckItem"
        Me.ConfirmCheckItem.Size = New System.Drawing.Size(761, 23)
        Me.ConfirmCheckItem.Text = "ConfirmCheckItem"
        Me.ConfirmCheckItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ConfirmCheckItem.TextToControlDistance = 0
        Me.ConfirmCheckItem.TextVisible = False
        '
        'ElectronicInvoiceForm
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(781, 587)
        Me.Controls.Add(Me.MainLayout)
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Name = "ElectronicInvoiceForm"
        Me.Text = ResourceStringResolver.GetString(358851905)
        CType(Me.MainLayout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainLayout.ResumeLayout(False)
        CType(Me.ConfirmCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TotalAmountEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DocumentDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DocumentDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DocumentNumberEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DueDatesGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DueDatesView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AccountLookupEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AccountsCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSession, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CustomerTaxCodeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CustomerCodeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SupplierTaxCodeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SupplierCodeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CustomerCityEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SupplierCityEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CustomerAddressEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SupplierAddressEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LinesGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LinesSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LinesView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AccountLookupRepository, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CustomerNameEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SupplierNameEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SupplierGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SupplierNameItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SupplierAddressItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SupplierCityItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SupplierCodeItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SupplierTaxCodeItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CustomerGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CustomerNameItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CustomerAddressItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CustomerCityItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CustomerCodeItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CustomerTaxCodeItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ConfirmItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CancelItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LinesGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LinesItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AccountLookupItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AssignAccountItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DueDatesGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DueDatesItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BottomGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DocumentNumberItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DocumentDateItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TotalAmountItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ConfirmCheckItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MainLayout As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents CustomerNameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SupplierNameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SupplierGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents SupplierNameItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CustomerGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents CustomerNameItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CustomerCityEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SupplierCityEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CustomerAddressEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SupplierAddressEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LinesGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents LinesView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SupplierAddressItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SupplierCityItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CustomerAddressItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CustomerCityItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LinesSource As System.Windows.Forms.BindingSource
    Friend WithEvents LineIdColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DescriptionColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents UnitCodeColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents QuantityColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents UnitPriceColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TotalAmountColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TaxRateColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TaxNatureColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TaxAmountColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents NetAmountColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents AccountCodeColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SupplierTaxCodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SupplierCodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SupplierCodeItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SupplierTaxCodeItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CustomerTaxCodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CustomerCodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CustomerCodeItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CustomerTaxCodeItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DataSession As DevExpress.Xpo.Session
    Friend WithEvents AccountsCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents AssignAccountButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AccountLookupEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents AccountColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents AccountLookupRepository As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend Shadows WithEvents CancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ConfirmButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ConfirmItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CancelItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DueDatesGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents DueDatesView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents TabGroup As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents DueDatesGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents DueDatesItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LinesGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LinesItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents AccountLookupItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents AssignAccountItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DueIndexColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DueDateColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DueAmountColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TotalAmountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DocumentDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents DocumentNumberEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BottomGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents DocumentNumberItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DocumentDateItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TotalAmountItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ConfirmCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ConfirmCheckItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ProductColumn As DevExpress.XtraGrid.Columns.GridColumn
End Class
