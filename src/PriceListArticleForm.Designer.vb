<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PriceListArticleForm
    Inherits ToolbarForm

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
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule5 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule6 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.LinkCollection = New DevExpress.Xpo.XPCollection(Me.components)
        Me.DataLayout = New DevExpress.XtraDataLayout.DataLayoutControl()
        Me.MarginEdit = New DevExpress.XtraEditors.TextEdit()
        Me.DiscountEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PurchaseVatIncludedEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PurchasePriceEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SaleVatIncludedEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SalePriceEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PriceListLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.PriceListCollection = New DevExpress.Xpo.XPCollection(Me.components)
        Me.ArticleLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.ArticleCollection = New DevExpress.Xpo.XPCollection(Me.components)
        Me.NetEdit = New DevExpress.XtraEditors.TextEdit()
        Me.VatAmountEdit = New DevExpress.XtraEditors.TextEdit()
        Me.VatCodeLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.VatCodeCollection = New DevExpress.Xpo.XPCollection(Me.components)
        Me.DepartmentLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.DepartmentCollection = New DevExpress.Xpo.XPCollection(Me.components)
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ContentGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.PriceListItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ArticleItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.NetItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SpaceItem = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.VatAmountItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.VatCodeItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DepartmentItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemsGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.SalePriceItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SaleVatIncludedItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.PurchasePriceItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.PurchaseVatIncludedItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DiscountItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.MarginItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ValidationProvider = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.GetSession(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LinkCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DataLayout.SuspendLayout()
        CType(Me.MarginEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DiscountEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PurchaseVatIncludedEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PurchasePriceEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SaleVatIncludedEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SalePriceEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PriceListLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PriceListCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArticleLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArticleCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NetEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VatAmountEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VatCodeLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VatCodeCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DepartmentLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DepartmentCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ContentGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PriceListItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArticleItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NetItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpaceItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VatAmountItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VatCodeItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DepartmentItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SalePriceItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SaleVatIncludedItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PurchasePriceItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PurchaseVatIncludedItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DiscountItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MarginItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValidationProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LinkCollection
        '
        Me.LinkCollection.LoadingEnabled = False
        Me.LinkCollection.ObjectType = GetType(CALTEVEX.COM.dati.listinoArticolo)
        Me.LinkCollection.Session = Me.GetSession()
        '
        'DataLayout
        '
        Me.DataLayout.Controls.Add(Me.MarginEdit)
        Me.DataLayout.Controls.Add(Me.DiscountEdit)
        Me.DataLayout.Controls.Add(Me.PurchaseVatIncludedEdit)
        Me.DataLayout.Controls.Add(Me.PurchasePriceEdit)
        Me.DataLayout.Controls.Add(Me.SaleVatIncludedEdit)
        Me.DataLayout.Controls.Add(Me.SalePriceEdit)
        Me.DataLayout.Controls.Add(Me.PriceListLookUp)
        Me.DataLayout.Controls.Add(Me.ArticleLookUp)
        Me.DataLayout.Controls.Add(Me.NetEdit)
        Me.DataLayout.Controls.Add(Me.VatAmountEdit)
        Me.DataLayout.Controls.Add(Me.VatCodeLookUp)
        Me.DataLayout.Controls.Add(Me.DepartmentLookUp)
        Me.DataLayout.DataSource = Me.LinkCollection
        Me.DataLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataLayout.Location = New System.Drawing.Point(0, 55)
        Me.DataLayout.Name = "DataLayoutControl1"
        Me.DataLayout.Root = Me.RootGroup
        Me.DataLayout.Size = New System.Drawing.Size(727, 247)
        Me.DataLayout.TabIndex = 5
        Me.DataLayout.Text = "DataLayoutControl1"
        '
        'MarginEdit
        '
        Me.MarginEdit.Location = New System.Drawing.Point(579, 115)
        Me.MarginEdit.MenuManager = Me.GetBarManager()
        Me.MarginEdit.Name = "MarginEdit"
        Me.MarginEdit.Properties.DisplayFormat.FormatString = "{0:n0}"
        Me.MarginEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.MarginEdit.Properties.EditFormat.FormatString = "n0"
        Me.MarginEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.MarginEdit.Size = New System.Drawing.Size(124, 20)
        Me.MarginEdit.StyleController = Me.DataLayout
        Me.MarginEdit.TabIndex = 16
        '
        'DiscountEdit
        '
        Me.DiscountEdit.Location = New System.Drawing.Point(579, 91)
        Me.DiscountEdit.MenuManager = Me.GetBarManager()
        Me.DiscountEdit.Name = "DiscountEdit"
        Me.DiscountEdit.Properties.DisplayFormat.FormatString = "{0:n0}"
        Me.DiscountEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.DiscountEdit.Properties.EditFormat.FormatString = "n0"
        Me.DiscountEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.DiscountEdit.Size = New System.Drawing.Size(124, 20)
        Me.DiscountEdit.StyleController = Me.DataLayout
        Me.DiscountEdit.TabIndex = 15
        '
        'PurchaseVatIncludedEdit
        '
        Me.PurchaseVatIncludedEdit.Location = New System.Drawing.Point(337, 115)
        Me.PurchaseVatIncludedEdit.MenuManager = Me.GetBarManager()
        Me.PurchaseVatIncludedEdit.Name = "PurchaseVatIncludedEdit"
        Me.PurchaseVatIncludedEdit.Properties.DisplayFormat.FormatString = "c"
        Me.PurchaseVatIncludedEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.PurchaseVatIncludedEdit.Properties.ReadOnly = True
        Me.PurchaseVatIncludedEdit.Size = New System.Drawing.Size(165, 20)
        Me.PurchaseVatIncludedEdit.StyleController = Me.DataLayout
        Me.PurchaseVatIncludedEdit.TabIndex = 14
        '
        'PurchasePriceEdit
        '
        Me.PurchasePriceEdit.Location = New System.Drawing.Point(97, 115)
        Me.PurchasePriceEdit.MenuManager = Me.GetBarManager()
        Me.PurchasePriceEdit.Name = "PurchasePriceEdit"
        Me.PurchasePriceEdit.Properties.DisplayFormat.FormatString = "c"
        Me.PurchasePriceEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.PurchasePriceEdit.Properties.ReadOnly = True
        Me.PurchasePriceEdit.Size = New System.Drawing.Size(163, 20)
        Me.PurchasePriceEdit.StyleController = Me.DataLayout
        Me.PurchasePriceEdit.TabIndex = 13
        '
        'SaleVatIncludedEdit
        '
        Me.SaleVatIncludedEdit.Location = New System.Drawing.Point(337, 91)
        Me.SaleVatIncludedEdit.MenuManager = Me.GetBarManager()
        Me.SaleVatIncludedEdit.Name = "SaleVatIncludedEdit"
        Me.SaleVatIncludedEdit.Properties.DisplayFormat.FormatString = "c"
        Me.SaleVatIncludedEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SaleVatIncludedEdit.Properties.ReadOnly = True
        Me.SaleVatIncludedEdit.Size = New System.Drawing.Size(165, 20)
        Me.SaleVatIncludedEdit.StyleController = Me.DataLayout
        Me.SaleVatIncludedEdit.TabIndex = 12
        '
        'SalePriceEdit
        '
        Me.SalePriceEdit.Location = New System.Drawing.Point(97, 91)
        Me.SalePriceEdit.MenuManager = Me.GetBarManager()
        Me.SalePriceEdit.Name = "SalePriceEdit"
        Me.SalePriceEdit.Properties.DisplayFormat.FormatString = "c"
        Me.SalePriceEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SalePriceEdit.Properties.ReadOnly = True
        Me.SalePriceEdit.Size = New System.Drawing.Size(163, 20)
        Me.SalePriceEdit.StyleController = Me.DataLayout
        Me.SalePriceEdit.TabIndex = 11
        '
        'PriceListLookUp
        '
        Me.PriceListLookUp.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.LinkCollection, "idListino", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.PriceListLookUp.EnterMoveNextControl = True
        Me.PriceListLookUp.Location = New System.Drawing.Point(86, 12)
        Me.PriceListLookUp.MenuManager = Me.GetBarManager()
        Me.PriceListLookUp.Name = "PriceListLookUp"
        Me.PriceListLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PriceListLookUp.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", "nome", 150, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.PriceListLookUp.Properties.DataSource = Me.PriceListCollection
        Me.PriceListLookUp.Properties.DisplayMember = "descrizione"
        Me.PriceListLookUp.Properties.ValueMember = "gid"
        Me.PriceListLookUp.Size = New System.Drawing.Size(629, 20)
        Me.PriceListLookUp.StyleController = Me.DataLayout
        Me.PriceListLookUp.TabIndex = 4
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = ResourceStringResolver.GetString(358890213)
        Me.ValidationProvider.SetValidationRule(Me.PriceListLookUp, ConditionValidationRule1)
        '
        'PriceListCollection
        '
        Me.PriceListCollection.ObjectType = GetType(CALTEVEX.COM.dati.listino)
        Me.PriceListCollection.Session = Me.GetSession()
        '
        'ArticleLookUp
        '
        Me.ArticleLookUp.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.LinkCollection, "idArticolo", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ArticleLookUp.EnterMoveNextControl = True
        Me.ArticleLookUp.Location = New System.Drawing.Point(86, 36)
        Me.ArticleLookUp.MenuManager = Me.GetBarManager()
        Me.ArticleLookUp.Name = "ArticleLookUp"
        Me.ArticleLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ArticleLookUp.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("codice", "codice", 57, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", "nome", 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.ArticleLookUp.Properties.DataSource = Me.ArticleCollection
        Me.ArticleLookUp.Properties.DisplayMember = "descrizione"
        Me.ArticleLookUp.Properties.ValueMember = "gid"
        Me.ArticleLookUp.Size = New System.Drawing.Size(629, 20)
        Me.ArticleLookUp.StyleController = Me.DataLayout
        Me.ArticleLookUp.TabIndex = 5
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = ResourceStringResolver.GetString(358832901)
        Me.ValidationProvider.SetValidationRule(Me.ArticleLookUp, ConditionValidationRule2)
        '
        'ArticleCollection
        '
        Me.ArticleCollection.ObjectType = GetType(CALTEVEX.COM.dati.articolo)
        Me.ArticleCollection.Session = Me.GetSession()
        '
        'NetEdit
        '
        Me.NetEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.LinkCollection, "netto", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.NetEdit.EnterMoveNextControl = True
        Me.NetEdit.Location = New System.Drawing.Point(86, 175)
        Me.NetEdit.MenuManager = Me.GetBarManager()
        Me.NetEdit.Name = "NetEdit"
        Me.NetEdit.Properties.DisplayFormat.FormatString = "c"
        Me.NetEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.NetEdit.Properties.EditFormat.FormatString = ResourceStringResolver.GetString(358681569)
        Me.NetEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.NetEdit.Size = New System.Drawing.Size(275, 20)
        Me.NetEdit.StyleController = Me.DataLayout
        Me.NetEdit.TabIndex = 6
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.Greater
        ConditionValidationRule3.ErrorText = ResourceStringResolver.GetString(358890036)
        ConditionValidationRule3.Value1 = ResourceStringResolver.GetString(358647789)
        Me.ValidationProvider.SetValidationRule(Me.NetEdit, ConditionValidationRule3)
        '
        'VatAmountEdit
        '
        Me.VatAmountEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.LinkCollection, "ivato", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.VatAmountEdit.EnterMoveNextControl = True
        Me.VatAmountEdit.Location = New System.Drawing.Point(439, 175)
        Me.VatAmountEdit.MenuManager = Me.GetBarManager()
        Me.VatAmountEdit.Name = "VatAmountEdit"
        Me.VatAmountEdit.Properties.DisplayFormat.FormatString = "c"
        Me.VatAmountEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.VatAmountEdit.Properties.EditFormat.FormatString = ResourceStringResolver.GetString(358681569)
        Me.VatAmountEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.VatAmountEdit.Size = New System.Drawing.Size(276, 20)
        Me.VatAmountEdit.StyleController = Me.DataLayout
        Me.VatAmountEdit.TabIndex = 7
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.Greater
        ConditionValidationRule4.ErrorText = ResourceStringResolver.GetString(358890003)
        ConditionValidationRule4.Value1 = ResourceStringResolver.GetString(358647789)
        Me.ValidationProvider.SetValidationRule(Me.VatAmountEdit, ConditionValidationRule4)
        '
        'VatCodeLookUp
        '
        Me.VatCodeLookUp.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.LinkCollection, "idIva", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.VatCodeLookUp.EnterMoveNextControl = True
        Me.VatCodeLookUp.Location = New System.Drawing.Point(86, 151)
        Me.VatCodeLookUp.MenuManager = Me.GetBarManager()
        Me.VatCodeLookUp.Name = "VatCodeLookUp"
        Me.VatCodeLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.VatCodeLookUp.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358725077), "Lingua", 39, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", "nome", 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Percentuale", "Percentuale", 67, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far)})
        Me.VatCodeLookUp.Properties.DataSource = Me.VatCodeCollection
        Me.VatCodeLookUp.Properties.DisplayMember = "descrizione"
        Me.VatCodeLookUp.Properties.ValueMember = "gid"
        Me.VatCodeLookUp.Size = New System.Drawing.Size(275, 20)
        Me.VatCodeLookUp.StyleController = Me.DataLayout
        Me.VatCodeLookUp.TabIndex = 9
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = ResourceStringResolver.GetString(358723548)
        Me.ValidationProvider.SetValidationRule(Me.VatCodeLookUp, ConditionValidationRule5)
        '
        'VatCodeCollection
        '
        Me.VatCodeCollection.ObjectType = GetType(CALTEVEX.COM.dati.codiciIVA)
        Me.VatCodeCollection.Session = Me.GetSession()
        '
        'DepartmentLookUp
        '
        Me.DepartmentLookUp.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.LinkCollection, "idRepartoCassa", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.DepartmentLookUp.EnterMoveNextControl = True
        Me.DepartmentLookUp.Location = New System.Drawing.Point(439, 151)
        Me.DepartmentLookUp.MenuManager = Me.GetBarManager()
        Me.DepartmentLookUp.Name = "DepartmentLookUp"
        Me.DepartmentLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DepartmentLookUp.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("categoria", "categoria", 82, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", "nome", 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.DepartmentLookUp.Properties.DataSource = Me.DepartmentCollection
        Me.DepartmentLookUp.Properties.DisplayMember = "descrizione"
        Me.DepartmentLookUp.Properties.ValueMember = "gid"
        Me.DepartmentLookUp.Size = New System.Drawing.Size(276, 20)
        Me.DepartmentLookUp.StyleController = Me.DataLayout
        Me.DepartmentLookUp.TabIndex = 10
        ConditionValidationRule6.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule6.ErrorText = ResourceStringResolver.GetString(358890087)
        Me.ValidationProvider.SetValidationRule(Me.DepartmentLookUp, ConditionValidationRule6)
        '
        'DepartmentCollection
        '
        Me.DepartmentCollection.ObjectType = GetType(CALTEVEX.COM.dati.Dipartimenti)
        Me.DepartmentCollection.Session = Me.GetSession()
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "Root"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ContentGroup})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "Root"
        Me.RootGroup.Size = New System.Drawing.Size(727, 247)
        Me.RootGroup.Text = "Root"
        Me.RootGroup.TextVisible = False
        '
        'ContentGroup
        '
        Me.ContentGroup.AllowDrawBackground = False
        Me.ContentGroup.CustomizationFormText = "Item Information"
        Me.ContentGroup.GroupBordersVisible = False
        Me.ContentGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.PriceListItem, Me.ArticleItem, Me.NetItem, Me.SpaceItem, Me.VatAmountItem, Me.VatCodeItem, Me.DepartmentItem, Me.ItemsGroup})
        Me.ContentGroup.Location = New System.Drawing.Point(0, 0)
        Me.ContentGroup.Name = "Item Information"
        Me.ContentGroup.Size = New System.Drawing.Size(707, 227)
        Me.ContentGroup.Text = "Item Information"
        '
        'PriceListItem
        '
        Me.PriceListItem.Control = Me.PriceListLookUp
        Me.PriceListItem.CustomizationFormText = "Listino"
        Me.PriceListItem.Location = New System.Drawing.Point(0, 0)
        Me.PriceListItem.Name = "NomeLayoutControlItem"
        Me.PriceListItem.Size = New System.Drawing.Size(707, 24)
        Me.PriceListItem.Text = "Listino"
        Me.PriceListItem.TextSize = New System.Drawing.Size(71, 13)
        '
        'ArticleItem
        '
        Me.ArticleItem.Control = Me.ArticleLookUp
        Me.ArticleItem.CustomizationFormText = "Articolo"
        Me.ArticleItem.Location = New System.Drawing.Point(0, 24)
        Me.ArticleItem.Name = "IdDittaCodiceFiscale"
        Me.ArticleItem.Size = New System.Drawing.Size(707, 24)
        Me.ArticleItem.Text = "Articolo"
        Me.ArticleItem.TextSize = New System.Drawing.Size(71, 13)
        '
        'NetItem
        '
        Me.NetItem.Control = Me.NetEdit
        Me.NetItem.CustomizationFormText = "netto"
        Me.NetItem.Location = New System.Drawing.Point(0, 163)
        Me.NetItem.Name = "PartitaIva"
        Me.NetItem.Size = New System.Drawing.Size(353, 24)
        Me.NetItem.Text = "netto"
        Me.NetItem.TextSize = New System.Drawing.Size(71, 13)
        '
        'SpaceItem
        '
        Me.SpaceItem.AllowHotTrack = False
        Me.SpaceItem.CustomizationFormText = "EmptySpaceItem1"
        Me.SpaceItem.Location = New System.Drawing.Point(0, 187)
        Me.SpaceItem.Name = "EmptySpaceItem1"
        Me.SpaceItem.Size = New System.Drawing.Size(707, 40)
        Me.SpaceItem.Text = "EmptySpaceItem1"
        Me.SpaceItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'VatAmountItem
        '
        Me.VatAmountItem.Control = Me.VatAmountEdit
        Me.VatAmountItem.CustomizationFormText = "ivato"
        Me.VatAmountItem.Location = New System.Drawing.Point(353, 163)
        Me.VatAmountItem.Name = "Consulente"
        Me.VatAmountItem.Size = New System.Drawing.Size(354, 24)
        Me.VatAmountItem.Text = "ivato"
        Me.VatAmountItem.TextSize = New System.Drawing.Size(71, 13)
        '
        'VatCodeItem
        '
        Me.VatCodeItem.Control = Me.VatCodeLookUp
        Me.VatCodeItem.CustomizationFormText = ResourceStringResolver.GetString(358730724)
        Me.VatCodeItem.Location = New System.Drawing.Point(0, 139)
        Me.VatCodeItem.Name = "IdReparto"
        Me.VatCodeItem.Size = New System.Drawing.Size(353, 24)
        Me.VatCodeItem.Text = ResourceStringResolver.GetString(358730724)
        Me.VatCodeItem.TextSize = New System.Drawing.Size(71, 13)
        '
        'DepartmentItem
        '
        Me.DepartmentItem.Control = Me.DepartmentLookUp
        Me.DepartmentItem.CustomizationFormText = "Reparto Cassa"
        Me.DepartmentItem.Location = New System.Drawing.Point(353, 139)
        Me.DepartmentItem.Name = "DatiGestione"
        Me.DepartmentItem.Size = New System.Drawing.Size(354, 24)
        Me.DepartmentItem.Text = "Reparto Cassa"
        Me.DepartmentItem.TextSize = New System.Drawing.Size(71, 13)
        '
        'ItemsGroup
        '
        Me.ItemsGroup.CustomizationFormText = "ExtraInfo"
        Me.ItemsGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.SalePriceItem, Me.SaleVatIncludedItem, Me.PurchasePriceItem, Me.PurchaseVatIncludedItem, Me.DiscountItem, Me.MarginItem})
        Me.ItemsGroup.Location = New System.Drawing.Point(0, 48)
        Me.ItemsGroup.Name = "NotaLayoutGroup"
        Me.ItemsGroup.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignModeGroup.AlignLocal
        Me.ItemsGroup.Size = New System.Drawing.Size(707, 91)
        Me.ItemsGroup.Text = "ExtraInfo"
        '
        'SalePriceItem
        '
        Me.SalePriceItem.BestFitWeight = 50
        Me.SalePriceItem.Control = Me.SalePriceEdit
        Me.SalePriceItem.CustomizationFormText = "Prezzo di Vendita"
        Me.SalePriceItem.Location = New System.Drawing.Point(0, 0)
        Me.SalePriceItem.Name = "NumeroDocLayoutControlItem"
        Me.SalePriceItem.Size = New System.Drawing.Size(240, 24)
        Me.SalePriceItem.Text = "Prezzo di Vendita"
        Me.SalePriceItem.TextSize = New System.Drawing.Size(70, 13)
        '
        'SaleVatIncludedItem
        '
        Me.SaleVatIncludedItem.BestFitWeight = 50
        Me.SaleVatIncludedItem.Control = Me.SaleVatIncludedEdit
        Me.SaleVatIncludedItem.CustomizationFormText = "Prezzo di Vendita Ivato"
        Me.SaleVatIncludedItem.Location = New System.Drawing.Point(240, 0)
        Me.SaleVatIncludedItem.Name = "DataDocLayoutControlItem"
        Me.SaleVatIncludedItem.Size = New System.Drawing.Size(242, 24)
        Me.SaleVatIncludedItem.Text = "Prezzo di Vendita Ivato"
        Me.SaleVatIncludedItem.TextSize = New System.Drawing.Size(70, 13)
        '
        'PurchasePriceItem
        '
        Me.PurchasePriceItem.Control = Me.PurchasePriceEdit
        Me.PurchasePriceItem.CustomizationFormText = "Prezzo di Acquisto"
        Me.PurchasePriceItem.Location = New System.Drawing.Point(0, 24)
        Me.PurchasePriceItem.Name = "FornitoreLayoutControlItem"
        Me.PurchasePriceItem.Size = New System.Drawing.Size(240, 24)
        Me.PurchasePriceItem.Text = "Prezzo di Acquisto"
        Me.PurchasePriceItem.TextSize = New System.Drawing.Size(70, 13)
        '
        'PurchaseVatIncludedItem
        '
        Me.PurchaseVatIncludedItem.Control = Me.PurchaseVatIncludedEdit
        Me.PurchaseVatIncludedItem.CustomizationFormText = "Prezzo di Acquisto Ivato"
        Me.PurchaseVatIncludedItem.Location = New System.Drawing.Point(240, 24)
        Me.PurchaseVatIncludedItem.Name = "RagioneSociale"
        Me.PurchaseVatIncludedItem.Size = New System.Drawing.Size(242, 24)
        Me.PurchaseVatIncludedItem.Text = "Prezzo di Acquisto Ivato"
        Me.PurchaseVatIncludedItem.TextSize = New System.Drawing.Size(70, 13)
        '
        'DiscountItem
        '
        Me.DiscountItem.Control = Me.DiscountEdit
        Me.DiscountItem.CustomizationFormText = "Guadagno %"
        Me.DiscountItem.Location = New System.Drawing.Point(482, 0)
        Me.DiscountItem.Name = "CodiceLayoutControlItem"
        Me.DiscountItem.Size = New System.Drawing.Size(201, 24)
        Me.DiscountItem.Text = "Guadagno %"
        Me.DiscountItem.TextSize = New System.Drawing.Size(70, 13)
        '
        'MarginItem
        '
        Me.MarginItem.Control = Me.MarginEdit
        Me.MarginItem.CustomizationFormText = "Guadagno"
        Me.MarginItem.Location = New System.Drawing.Point(482, 24)
        Me.MarginItem.Name = "DescrizioneLayoutControlItem"
        Me.MarginItem.Size = New System.Drawing.Size(201, 24)
        Me.MarginItem.Text = "Guadagno"
        Me.MarginItem.TextSize = New System.Drawing.Size(70, 13)
        '
        'PriceListArticleForm
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(727, 329)
        Me.Controls.Add(Me.DataLayout)
        Me.Name = "ArticoliListiniPrezzi"
        Me.SetAutoMaximized(True)
        Me.Text = "ArticoliListiniPrezzi"
        Me.Controls.SetChildIndex(Me.DataLayout, 0)
        CType(Me.GetSession(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LinkCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataLayout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DataLayout.ResumeLayout(False)
        CType(Me.MarginEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DiscountEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PurchaseVatIncludedEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PurchasePriceEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SaleVatIncludedEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SalePriceEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PriceListLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PriceListCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArticleLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArticleCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NetEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VatAmountEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VatCodeLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VatCodeCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DepartmentLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DepartmentCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ContentGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PriceListItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArticleItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NetItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpaceItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VatAmountItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VatCodeItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DepartmentItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SalePriceItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SaleVatIncludedItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PurchasePriceItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PurchaseVatIncludedItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DiscountItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MarginItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValidationProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LinkCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents DataLayout As DevExpress.XtraDataLayout.DataLayoutControl
    Friend WithEvents PriceListLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ArticleLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents NetEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents VatAmountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents VatCodeLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents DepartmentLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ContentGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents PriceListItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ArticleItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents NetItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SpaceItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents VatAmountItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents VatCodeItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DepartmentItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ValidationProvider As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents ArticleCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents PriceListCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents VatCodeCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents DepartmentCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents SaleVatIncludedEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SalePriceEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SalePriceItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SaleVatIncludedItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PurchaseVatIncludedEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PurchasePriceEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PurchasePriceItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PurchaseVatIncludedItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents MarginEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DiscountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ItemsGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents DiscountItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents MarginItem As DevExpress.XtraLayout.LayoutControlItem
End Class
