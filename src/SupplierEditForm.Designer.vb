<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial NotInheritable Class SupplierEditForm
    Inherits ToolbarForm

    'Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.SupplierCollection = New DevExpress.Xpo.XPCollection(Me.components)
        Me.DataLayoutControl = New DevExpress.XtraDataLayout.DataLayoutControl()
        Me.TitleEdit = New DevExpress.XtraEditors.TextEdit()
        Me.StatusSwitch = New DevExpress.XtraEditors.ToggleSwitch()
        Me.PriceEdit = New DevExpress.XtraEditors.TextEdit()
        Me.WebsiteEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PhoneEdit = New DevExpress.XtraEditors.TextEdit()
        Me.StreetEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PaymentEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.PaymentCollection = New DevExpress.Xpo.XPCollection(Me.components)
        Me.CountryEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.CountryCollection = New DevExpress.Xpo.XPCollection(Me.components)
        Me.FaxEdit = New DevExpress.XtraEditors.TextEdit()
        Me.DescriptionEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.AddressEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CityEdit = New DevExpress.XtraEditors.TextEdit()
        Me.QuantityEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PostalCodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SkuEdit = New DevExpress.XtraEditors.TextEdit()
        Me.VatCodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.NoteEdit = New DevExpress.XtraEditors.TextEdit()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.MainGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.AddressItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CityItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CodeItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DescriptionItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TopSpacerItem = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.QuantityItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.PostalCodeItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DetailsGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.SkuItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.NoteItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.VatCodeItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.FaxItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.StreetItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CountryItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BottomSpacerItem = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.PaymentItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.PaymentGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.PhoneItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.WebsiteItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.PriceItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.StatusItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TitleItem = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.GetSession(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SupplierCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataLayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DataLayoutControl.SuspendLayout()
        CType(Me.TitleEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusSwitch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PriceEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WebsiteEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PhoneEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StreetEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PaymentEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PaymentCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CountryEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CountryCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FaxEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DescriptionEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CodeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AddressEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CityEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QuantityEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PostalCodeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SkuEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VatCodeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NoteEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AddressItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CityItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CodeItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DescriptionItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopSpacerItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QuantityItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PostalCodeItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SkuItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NoteItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VatCodeItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FaxItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StreetItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CountryItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BottomSpacerItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PaymentItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PaymentGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PhoneItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WebsiteItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PriceItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TitleItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SupplierCollection
        '
        Me.SupplierCollection.LoadingEnabled = False
        Me.SupplierCollection.ObjectType = GetType(CALTEVEX.COM.dati.fornitore)
        Me.SupplierCollection.Session = Me.GetSession()
        '
        'DataLayoutControl
        '
        Me.DataLayoutControl.Controls.Add(Me.TitleEdit)
        Me.DataLayoutControl.Controls.Add(Me.StatusSwitch)
        Me.DataLayoutControl.Controls.Add(Me.PriceEdit)
        Me.DataLayoutControl.Controls.Add(Me.WebsiteEdit)
        Me.DataLayoutControl.Controls.Add(Me.PhoneEdit)
        Me.DataLayoutControl.Controls.Add(Me.StreetEdit)
        Me.DataLayoutControl.Controls.Add(Me.PaymentEdit)
        Me.DataLayoutControl.Controls.Add(Me.CountryEdit)
        Me.DataLayoutControl.Controls.Add(Me.FaxEdit)
        Me.DataLayoutControl.Controls.Add(Me.DescriptionEdit)
        Me.DataLayoutControl.Controls.Add(Me.CodeEdit)
        Me.DataLayoutControl.Controls.Add(Me.AddressEdit)
        Me.DataLayoutControl.Controls.Add(Me.CityEdit)
        Me.DataLayoutControl.Controls.Add(Me.QuantityEdit)
        Me.DataLayoutControl.Controls.Add(Me.PostalCodeEdit)
        Me.DataLayoutControl.Controls.Add(Me.SkuEdit)
        Me.DataLayoutControl.Controls.Add(Me.VatCodeEdit)
        Me.DataLayoutControl.Controls.Add(Me.NoteEdit)
        Me.DataLayoutControl.DataSource = Me.SupplierCollection
        Me.DataLayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataLayoutControl.Location = New System.Drawing.Point(0, 55)
        Me.DataLayoutControl.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DataLayoutControl.Name = "DataLayoutControl1"
        Me.DataLayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1285, 300, 250, 350)
        Me.DataLayoutControl.OptionsFocus.AllowFocusControlOnLabelClick = True
        Me.DataLayoutControl.OptionsView.HighlightFocusedItem = True
        Me.DataLayoutControl.Root = Me.RootGroup
        Me.DataLayoutControl.Size = New System.Drawing.Size(790, 487)
        Me.DataLayoutControl.TabIndex = 0
        Me.DataLayoutControl.Text = "DataLayoutControl1"
        '
        'TitleEdit
        '
        Me.TitleEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.SupplierCollection, "caf", True))
        Me.TitleEdit.Location = New System.Drawing.Point(83, 152)
        Me.TitleEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TitleEdit.Name = "txtHtmlContent"
        Me.TitleEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.TitleEdit.Properties.Appearance.Options.UseFont = True
        Me.TitleEdit.Size = New System.Drawing.Size(695, 24)
        Me.TitleEdit.StyleController = Me.DataLayoutControl
        Me.TitleEdit.TabIndex = 8
        '
        'StatusSwitch
        '
        Me.StatusSwitch.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.SupplierCollection, "zzganz2", True))
        Me.StatusSwitch.Location = New System.Drawing.Point(396, 410)
        Me.StatusSwitch.MenuManager = Me.GetBarManager()
        Me.StatusSwitch.Name = "SpinEdit3"
        Me.StatusSwitch.Properties.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[True]
        Me.StatusSwitch.Properties.OffText = "No"
        Me.StatusSwitch.Properties.OnText = "Si"
        Me.StatusSwitch.Size = New System.Drawing.Size(370, 24)
        Me.StatusSwitch.StyleController = Me.DataLayoutControl
        Me.StatusSwitch.TabIndex = 17
        '
        'PriceEdit
        '
        Me.PriceEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.SupplierCollection, "zzgant", True))
        Me.PriceEdit.Location = New System.Drawing.Point(114, 410)
        Me.PriceEdit.MenuManager = Me.GetBarManager()
        Me.PriceEdit.Name = "TextEdit1"
        Me.PriceEdit.Properties.DisplayFormat.FormatString = "d"
        Me.PriceEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.PriceEdit.Properties.EditFormat.FormatString = "d"
        Me.PriceEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.PriceEdit.Size = New System.Drawing.Size(278, 20)
        Me.PriceEdit.StyleController = Me.DataLayoutControl
        Me.PriceEdit.TabIndex = 16
        '
        'WebsiteEdit
        '
        Me.WebsiteEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.SupplierCollection, "cap", True))
        Me.WebsiteEdit.Location = New System.Drawing.Point(486, 386)
        Me.WebsiteEdit.MenuManager = Me.GetBarManager()
        Me.WebsiteEdit.Name = "TextEdit2"
        Me.WebsiteEdit.Size = New System.Drawing.Size(280, 20)
        Me.WebsiteEdit.StyleController = Me.DataLayoutControl
        Me.WebsiteEdit.TabIndex = 15
        '
        'PhoneEdit
        '
        Me.PhoneEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.SupplierCollection, "provincia", True))
        Me.PhoneEdit.Location = New System.Drawing.Point(114, 386)
        Me.PhoneEdit.MenuManager = Me.GetBarManager()
        Me.PhoneEdit.Name = "TextEdit13"
        Me.PhoneEdit.Properties.MaxLength = 20
        Me.PhoneEdit.Size = New System.Drawing.Size(278, 20)
        Me.PhoneEdit.StyleController = Me.DataLayoutControl
        Me.PhoneEdit.TabIndex = 14
        '
        'StreetEdit
        '
        Me.StreetEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.SupplierCollection, "city", True))
        Me.StreetEdit.Location = New System.Drawing.Point(81, 211)
        Me.StreetEdit.MenuManager = Me.GetBarManager()
        Me.StreetEdit.Name = "spinQta"
        Me.StreetEdit.Size = New System.Drawing.Size(685, 20)
        Me.StreetEdit.StyleController = Me.DataLayoutControl
        Me.StreetEdit.TabIndex = 9
        '
        'PaymentEdit
        '
        Me.PaymentEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.SupplierCollection, "pagamento", True))
        Me.PaymentEdit.Location = New System.Drawing.Point(463, 124)
        Me.PaymentEdit.MenuManager = Me.GetBarManager()
        Me.PaymentEdit.Name = "LookUpPagamento"
        Me.PaymentEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.PaymentEdit.Properties.Appearance.Options.UseFont = True
        Me.PaymentEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PaymentEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", "descrizione", 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("percentuale", "percentuale", 42, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far)})
        Me.PaymentEdit.Properties.DataSource = Me.PaymentCollection
        Me.PaymentEdit.Properties.DisplayMember = "descrizione"
        Me.PaymentEdit.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.PaymentEdit.Properties.ValueMember = "gid"
        Me.PaymentEdit.Size = New System.Drawing.Size(315, 24)
        Me.PaymentEdit.StyleController = Me.DataLayoutControl
        Me.PaymentEdit.TabIndex = 7
        '
        'PaymentCollection
        '
        Me.PaymentCollection.ObjectType = GetType(CALTEVEX.COM.dati.pagamento)
        Me.PaymentCollection.Session = Me.GetSession()
        '
        'CountryEdit
        '
        Me.CountryEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.SupplierCollection, "nazione", True))
        Me.CountryEdit.Location = New System.Drawing.Point(83, 124)
        Me.CountryEdit.MenuManager = Me.GetBarManager()
        Me.CountryEdit.Name = "LookUpNazione"
        Me.CountryEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.CountryEdit.Properties.Appearance.Options.UseFont = True
        Me.CountryEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CountryEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", "Nazione:", 76, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.CountryEdit.Properties.DataSource = Me.CountryCollection
        Me.CountryEdit.Properties.DisplayMember = "descrizione"
        Me.CountryEdit.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CountryEdit.Properties.ValueMember = "gid"
        Me.CountryEdit.Size = New System.Drawing.Size(305, 24)
        Me.CountryEdit.StyleController = Me.DataLayoutControl
        Me.CountryEdit.TabIndex = 6
        '
        'CountryCollection
        '
        Me.CountryCollection.ObjectType = GetType(CALTEVEX.COM.dati.nazione)
        Me.CountryCollection.Session = Me.GetSession()
        '
        'FaxEdit
        '
        Me.FaxEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.SupplierCollection, ResourceStringResolver.GetString(358799827), True))
        Me.FaxEdit.Location = New System.Drawing.Point(81, 291)
        Me.FaxEdit.Name = "spinRef"
        Me.FaxEdit.Size = New System.Drawing.Size(685, 20)
        Me.FaxEdit.StyleController = Me.DataLayoutControl
        Me.FaxEdit.TabIndex = 12
        '
        'DescriptionEdit
        '
        Me.DescriptionEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.SupplierCollection, "descrizione", True))
        Me.DescriptionEdit.Location = New System.Drawing.Point(83, 40)
        Me.DescriptionEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DescriptionEdit.Name = "TextEdit11"
        Me.DescriptionEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.DescriptionEdit.Properties.Appearance.Options.UseFont = True
        Me.DescriptionEdit.Size = New System.Drawing.Size(695, 24)
        Me.DescriptionEdit.StyleController = Me.DataLayoutControl
        Me.DescriptionEdit.TabIndex = 1
        '
        'CodeEdit
        '
        Me.CodeEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.SupplierCollection, "gid", True))
        Me.CodeEdit.Location = New System.Drawing.Point(83, 12)
        Me.CodeEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CodeEdit.Name = "TextEdit12"
        Me.CodeEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.CodeEdit.Properties.Appearance.Options.UseFont = True
        Me.CodeEdit.Size = New System.Drawing.Size(305, 24)
        Me.CodeEdit.StyleController = Me.DataLayoutControl
        Me.CodeEdit.TabIndex = 0
        '
        'AddressEdit
        '
        Me.AddressEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.SupplierCollection, "via", True))
        Me.AddressEdit.Location = New System.Drawing.Point(83, 68)
        Me.AddressEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.AddressEdit.Name = "TextEdit3"
        Me.AddressEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.AddressEdit.Properties.Appearance.Options.UseFont = True
        Me.AddressEdit.Size = New System.Drawing.Size(695, 24)
        Me.AddressEdit.StyleController = Me.DataLayoutControl
        Me.AddressEdit.TabIndex = 2
        '
        'CityEdit
        '
        Me.CityEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.SupplierCollection, "V", True))
        Me.CityEdit.Location = New System.Drawing.Point(289, 96)
        Me.CityEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CityEdit.Name = "TextEdit4"
        Me.CityEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.CityEdit.Properties.Appearance.Options.UseFont = True
        Me.CityEdit.Size = New System.Drawing.Size(327, 24)
        Me.CityEdit.StyleController = Me.DataLayoutControl
        Me.CityEdit.TabIndex = 4
        '
        'QuantityEdit
        '
        Me.QuantityEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.SupplierCollection, ResourceStringResolver.GetString(358839916), True))
        Me.QuantityEdit.Location = New System.Drawing.Point(83, 96)
        Me.QuantityEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.QuantityEdit.Name = ResourceStringResolver.GetString(358839890)
        Me.QuantityEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.QuantityEdit.Properties.Appearance.Options.UseFont = True
        Me.QuantityEdit.Size = New System.Drawing.Size(131, 24)
        Me.QuantityEdit.StyleController = Me.DataLayoutControl
        Me.QuantityEdit.TabIndex = 3
        '
        'PostalCodeEdit
        '
        Me.PostalCodeEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.SupplierCollection, "j", True))
        Me.PostalCodeEdit.Location = New System.Drawing.Point(691, 96)
        Me.PostalCodeEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PostalCodeEdit.Name = "txtPartitaIva"
        Me.PostalCodeEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.PostalCodeEdit.Properties.Appearance.Options.UseFont = True
        Me.PostalCodeEdit.Properties.MaxLength = 4
        Me.PostalCodeEdit.Size = New System.Drawing.Size(87, 24)
        Me.PostalCodeEdit.StyleController = Me.DataLayoutControl
        Me.PostalCodeEdit.TabIndex = 5
        '
        'SkuEdit
        '
        Me.SkuEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.SupplierCollection, "zzgobj", True))
        Me.SkuEdit.Location = New System.Drawing.Point(81, 235)
        Me.SkuEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SkuEdit.Name = "txtTelefono"
        Me.SkuEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.SkuEdit.Properties.Appearance.Options.UseFont = True
        Me.SkuEdit.Size = New System.Drawing.Size(685, 24)
        Me.SkuEdit.StyleController = Me.DataLayoutControl
        Me.SkuEdit.TabIndex = 10
        '
        'VatCodeEdit
        '
        Me.VatCodeEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.SupplierCollection, "telefono2", True))
        Me.VatCodeEdit.Location = New System.Drawing.Point(81, 263)
        Me.VatCodeEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.VatCodeEdit.Name = "TextEdit7"
        Me.VatCodeEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.VatCodeEdit.Properties.Appearance.Options.UseFont = True
        Me.VatCodeEdit.Size = New System.Drawing.Size(685, 24)
        Me.VatCodeEdit.StyleController = Me.DataLayoutControl
        Me.VatCodeEdit.TabIndex = 11
        '
        'NoteEdit
        '
        Me.NoteEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.SupplierCollection, "fax", True))
        Me.NoteEdit.Location = New System.Drawing.Point(81, 315)
        Me.NoteEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.NoteEdit.Name = "TextEdit10"
        Me.NoteEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.NoteEdit.Properties.Appearance.Options.UseFont = True
        Me.NoteEdit.Size = New System.Drawing.Size(685, 24)
        Me.NoteEdit.StyleController = Me.DataLayoutControl
        Me.NoteEdit.TabIndex = 13
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "Root"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.MainGroup})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "Root"
        Me.RootGroup.Size = New System.Drawing.Size(790, 487)
        Me.RootGroup.Text = "Root"
        Me.RootGroup.TextVisible = False
        '
        'MainGroup
        '
        Me.MainGroup.AllowDrawBackground = False
        Me.MainGroup.CustomizationFormText = "MansiyonKodu"
        Me.MainGroup.GroupBordersVisible = False
        Me.MainGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.AddressItem, Me.CityItem, Me.CodeItem, Me.DescriptionItem, Me.TopSpacerItem, Me.QuantityItem, Me.PostalCodeItem, Me.DetailsGroup, Me.CountryItem, Me.BottomSpacerItem, Me.PaymentItem, Me.PaymentGroup, Me.TitleItem})
        Me.MainGroup.Location = New System.Drawing.Point(0, 0)
        Me.MainGroup.Name = "MansiyonKodu"
        Me.MainGroup.Size = New System.Drawing.Size(770, 467)
        Me.MainGroup.Text = "MansiyonKodu"
        '
        'AddressItem
        '
        Me.AddressItem.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.AddressItem.AppearanceItemCaption.Options.UseFont = True
        Me.AddressItem.Control = Me.AddressEdit
        Me.AddressItem.CustomizationFormText = "indirizzo"
        Me.AddressItem.Location = New System.Drawing.Point(0, 56)
        Me.AddressItem.Name = "ItemForTelefon41"
        Me.AddressItem.Size = New System.Drawing.Size(770, 28)
        Me.AddressItem.Text = "indirizzo"
        Me.AddressItem.TextSize = New System.Drawing.Size(68, 17)
        '
        'CityItem
        '
        Me.CityItem.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.CityItem.AppearanceItemCaption.Options.UseFont = True
        Me.CityItem.Control = Me.CityEdit
        Me.CityItem.CustomizationFormText = "V"
        Me.CityItem.Location = New System.Drawing.Point(206, 84)
        Me.CityItem.Name = "ItemForKoltukSayisi"
        Me.CityItem.Size = New System.Drawing.Size(402, 28)
        Me.CityItem.Text = "Città:"
        Me.CityItem.TextSize = New System.Drawing.Size(68, 17)
        '
        'CodeItem
        '
        Me.CodeItem.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.CodeItem.AppearanceItemCaption.Options.UseFont = True
        Me.CodeItem.Control = Me.CodeEdit
        Me.CodeItem.CustomizationFormText = "ID assoluto:"
        Me.CodeItem.Location = New System.Drawing.Point(0, 0)
        Me.CodeItem.Name = "Locationfsm"
        Me.CodeItem.Size = New System.Drawing.Size(380, 28)
        Me.CodeItem.Text = "ID assoluto:"
        Me.CodeItem.TextSize = New System.Drawing.Size(68, 17)
        '
        'DescriptionItem
        '
        Me.DescriptionItem.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.DescriptionItem.AppearanceItemCaption.Options.UseFont = True
        Me.DescriptionItem.Control = Me.DescriptionEdit
        Me.DescriptionItem.CustomizationFormText = "descrizione"
        Me.DescriptionItem.Location = New System.Drawing.Point(0, 28)
        Me.DescriptionItem.Name = "ItemForKodu11"
        Me.DescriptionItem.Size = New System.Drawing.Size(770, 28)
        Me.DescriptionItem.Text = "descrizione"
        Me.DescriptionItem.TextSize = New System.Drawing.Size(68, 17)
        '
        'TopSpacerItem
        '
        Me.TopSpacerItem.AllowHotTrack = False
        Me.TopSpacerItem.CustomizationFormText = "emptySpaceItem2"
        Me.TopSpacerItem.Location = New System.Drawing.Point(380, 0)
        Me.TopSpacerItem.Name = "emptySpaceItem2"
        Me.TopSpacerItem.Size = New System.Drawing.Size(390, 28)
        Me.TopSpacerItem.Text = "emptySpaceItem2"
        Me.TopSpacerItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'QuantityItem
        '
        Me.QuantityItem.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.QuantityItem.AppearanceItemCaption.Options.UseFont = True
        Me.QuantityItem.Control = Me.QuantityEdit
        Me.QuantityItem.CustomizationFormText = ResourceStringResolver.GetString(358839916)
        Me.QuantityItem.Location = New System.Drawing.Point(0, 84)
        Me.QuantityItem.Name = "ItemForKamulastirma"
        Me.QuantityItem.Size = New System.Drawing.Size(206, 28)
        Me.QuantityItem.Text = "Ref. Interno:"
        Me.QuantityItem.TextSize = New System.Drawing.Size(68, 17)
        '
        'PostalCodeItem
        '
        Me.PostalCodeItem.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.PostalCodeItem.AppearanceItemCaption.Options.UseFont = True
        Me.PostalCodeItem.Control = Me.PostalCodeEdit
        Me.PostalCodeItem.CustomizationFormText = "j"
        Me.PostalCodeItem.Location = New System.Drawing.Point(608, 84)
        Me.PostalCodeItem.Name = "ItemForTelefon5"
        Me.PostalCodeItem.Size = New System.Drawing.Size(162, 28)
        Me.PostalCodeItem.Text = "Ref. Esterno:"
        Me.PostalCodeItem.TextSize = New System.Drawing.Size(68, 17)
        '
        'DetailsGroup
        '
        Me.DetailsGroup.CustomizationFormText = "Spazio tra objektler"
        Me.DetailsGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.SkuItem, Me.NoteItem, Me.VatCodeItem, Me.FaxItem, Me.StreetItem})
        Me.DetailsGroup.Location = New System.Drawing.Point(0, 168)
        Me.DetailsGroup.Name = "layoutControlGroup1"
        Me.DetailsGroup.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignModeGroup.AlignLocal
        Me.DetailsGroup.Size = New System.Drawing.Size(770, 175)
        Me.DetailsGroup.Text = "Spazio tra objektler"
        '
        'SkuItem
        '
        Me.SkuItem.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.SkuItem.AppearanceItemCaption.Options.UseFont = True
        Me.SkuItem.Control = Me.SkuEdit
        Me.SkuItem.CustomizationFormText = "CODICE FISCALE:"
        Me.SkuItem.Location = New System.Drawing.Point(0, 24)
        Me.SkuItem.Name = "ItemForKodu"
        Me.SkuItem.Size = New System.Drawing.Size(746, 28)
        Me.SkuItem.Text = "CODICE FISCALE:"
        Me.SkuItem.TextSize = New System.Drawing.Size(54, 17)
        '
        'NoteItem
        '
        Me.NoteItem.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.NoteItem.AppearanceItemCaption.Options.UseFont = True
        Me.NoteItem.Control = Me.NoteEdit
        Me.NoteItem.CustomizationFormText = "fax"
        Me.NoteItem.Location = New System.Drawing.Point(0, 104)
        Me.NoteItem.Name = "ItemForutil2"
        Me.NoteItem.Size = New System.Drawing.Size(746, 28)
        Me.NoteItem.Text = "fax"
        Me.NoteItem.TextSize = New System.Drawing.Size(54, 17)
        '
        'VatCodeItem
        '
        Me.VatCodeItem.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.VatCodeItem.AppearanceItemCaption.Options.UseFont = True
        Me.VatCodeItem.Control = Me.VatCodeEdit
        Me.VatCodeItem.CustomizationFormText = "telefono2"
        Me.VatCodeItem.Location = New System.Drawing.Point(0, 52)
        Me.VatCodeItem.Name = "ItemForKodu2"
        Me.VatCodeItem.Size = New System.Drawing.Size(746, 28)
        Me.VatCodeItem.Text = "telefono2"
        Me.VatCodeItem.TextSize = New System.Drawing.Size(54, 17)
        '
        'FaxItem
        '
        Me.FaxItem.Control = Me.FaxEdit
        Me.FaxItem.CustomizationFormText = "facsimile:"
        Me.FaxItem.Location = New System.Drawing.Point(0, 80)
        Me.FaxItem.Name = "NODocumentoPadrePanel"
        Me.FaxItem.Size = New System.Drawing.Size(746, 24)
        Me.FaxItem.Text = "facsimile:"
        Me.FaxItem.TextSize = New System.Drawing.Size(54, 13)
        '
        'StreetItem
        '
        Me.StreetItem.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.StreetItem.AppearanceItemCaption.Options.UseFont = True
        Me.StreetItem.Control = Me.StreetEdit
        Me.StreetItem.CustomizationFormText = "P. IVA:"
        Me.StreetItem.Location = New System.Drawing.Point(0, 0)
        Me.StreetItem.Name = "ItemForYukseklik"
        Me.StreetItem.Size = New System.Drawing.Size(746, 24)
        Me.StreetItem.Text = "P. IVA:"
        Me.StreetItem.TextSize = New System.Drawing.Size(54, 17)
        '
        'CountryItem
        '
        Me.CountryItem.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.CountryItem.AppearanceItemCaption.Options.UseFont = True
        Me.CountryItem.Control = Me.CountryEdit
        Me.CountryItem.CustomizationFormText = "Nazione:"
        Me.CountryItem.Location = New System.Drawing.Point(0, 112)
        Me.CountryItem.Name = "ItemForzz"
        Me.CountryItem.Size = New System.Drawing.Size(380, 28)
        Me.CountryItem.Text = "Nazione:"
        Me.CountryItem.TextSize = New System.Drawing.Size(68, 17)
        '
        'BottomSpacerItem
        '
        Me.BottomSpacerItem.AllowHotTrack = False
        Me.BottomSpacerItem.CustomizationFormText = "emptySpaceItem10"
        Me.BottomSpacerItem.Location = New System.Drawing.Point(0, 438)
        Me.BottomSpacerItem.Name = "emptySpaceItem10"
        Me.BottomSpacerItem.Size = New System.Drawing.Size(770, 29)
        Me.BottomSpacerItem.Text = "emptySpaceItem10"
        Me.BottomSpacerItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'PaymentItem
        '
        Me.PaymentItem.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.PaymentItem.AppearanceItemCaption.Options.UseFont = True
        Me.PaymentItem.Control = Me.PaymentEdit
        Me.PaymentItem.CustomizationFormText = "Pagamento:"
        Me.PaymentItem.Location = New System.Drawing.Point(380, 112)
        Me.PaymentItem.Name = "ItemForIletisim"
        Me.PaymentItem.Size = New System.Drawing.Size(390, 28)
        Me.PaymentItem.Text = "Pagamento:"
        Me.PaymentItem.TextSize = New System.Drawing.Size(68, 17)
        '
        'PaymentGroup
        '
        Me.PaymentGroup.CustomizationFormText = "Telefono e posta elettronica"
        Me.PaymentGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.PhoneItem, Me.WebsiteItem, Me.PriceItem, Me.StatusItem})
        Me.PaymentGroup.Location = New System.Drawing.Point(0, 343)
        Me.PaymentGroup.Name = "ItemForTelefon1"
        Me.PaymentGroup.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignModeGroup.AlignLocal
        Me.PaymentGroup.Size = New System.Drawing.Size(770, 95)
        Me.PaymentGroup.Text = "Telefono e posta elettronica"
        '
        'PhoneItem
        '
        Me.PhoneItem.Control = Me.PhoneEdit
        Me.PhoneItem.CustomizationFormText = "Provincia:"
        Me.PhoneItem.Location = New System.Drawing.Point(0, 0)
        Me.PhoneItem.Name = "ItemForeEMail"
        Me.PhoneItem.Size = New System.Drawing.Size(372, 24)
        Me.PhoneItem.Text = "Provincia:"
        Me.PhoneItem.TextSize = New System.Drawing.Size(87, 13)
        '
        'WebsiteItem
        '
        Me.WebsiteItem.Control = Me.WebsiteEdit
        Me.WebsiteItem.CustomizationFormText = "CAP:"
        Me.WebsiteItem.Location = New System.Drawing.Point(372, 0)
        Me.WebsiteItem.Name = "ItemForWebSitesi"
        Me.WebsiteItem.Size = New System.Drawing.Size(374, 24)
        Me.WebsiteItem.Text = "CAP:"
        Me.WebsiteItem.TextSize = New System.Drawing.Size(87, 13)
        '
        'PriceItem
        '
        Me.PriceItem.Control = Me.PriceEdit
        Me.PriceItem.CustomizationFormText = "Telefono:"
        Me.PriceItem.DataBindings.Add(New System.Windows.Forms.Binding(ResourceStringResolver.GetString(358808468), Me.SupplierCollection, "zzgant", True))
        Me.PriceItem.Location = New System.Drawing.Point(0, 24)
        Me.PriceItem.Name = "ItemForFirma"
        Me.PriceItem.Size = New System.Drawing.Size(372, 28)
        Me.PriceItem.Text = "Telefono:"
        Me.PriceItem.TextSize = New System.Drawing.Size(87, 13)
        '
        'StatusItem
        '
        Me.StatusItem.Control = Me.StatusSwitch
        Me.StatusItem.CustomizationFormText = "ItemForTelefon"
        Me.StatusItem.Location = New System.Drawing.Point(372, 24)
        Me.StatusItem.Name = "ItemForTelefon"
        Me.StatusItem.Size = New System.Drawing.Size(374, 28)
        Me.StatusItem.Text = "ItemForTelefon"
        Me.StatusItem.TextSize = New System.Drawing.Size(0, 0)
        Me.StatusItem.TextToControlDistance = 0
        Me.StatusItem.TextVisible = False
        '
        'TitleItem
        '
        Me.TitleItem.Control = Me.TitleEdit
        Me.TitleItem.CustomizationFormText = "emailADNasmi"
        Me.TitleItem.Location = New System.Drawing.Point(0, 140)
        Me.TitleItem.Name = "ItemForFax"
        Me.TitleItem.Size = New System.Drawing.Size(770, 28)
        Me.TitleItem.Text = "emailADNasmi"
        Me.TitleItem.TextSize = New System.Drawing.Size(68, 13)
        '
        'SupplierEditForm
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.ClientSize = New System.Drawing.Size(790, 569)
        Me.Controls.Add(Me.DataLayoutControl)
        Me.Name = "SupplierEditForm"
        Me.Controls.SetChildIndex(Me.DataLayoutControl, 0)
        CType(Me.GetSession(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SupplierCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataLayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DataLayoutControl.ResumeLayout(False)
        CType(Me.TitleEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusSwitch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PriceEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WebsiteEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PhoneEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StreetEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PaymentEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PaymentCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CountryEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CountryCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FaxEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DescriptionEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CodeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AddressEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CityEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QuantityEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PostalCodeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SkuEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VatCodeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NoteEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AddressItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CityItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CodeItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DescriptionItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopSpacerItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QuantityItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PostalCodeItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SkuItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NoteItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VatCodeItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FaxItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StreetItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CountryItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BottomSpacerItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PaymentItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PaymentGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PhoneItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WebsiteItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PriceItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TitleItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SupplierCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents DataLayoutControl As DevExpress.XtraDataLayout.DataLayoutControl
    Friend WithEvents DescriptionEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AddressEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CityEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents QuantityEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PostalCodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SkuEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents VatCodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NoteEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents MainGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents DescriptionItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CodeItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents AddressItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CityItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents QuantityItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PostalCodeItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SkuItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents VatCodeItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents NoteItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TopSpacerItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents DetailsGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents FaxEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FaxItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CountryEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents CountryItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BottomSpacerItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents CountryCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents PaymentCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents PaymentEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents PaymentItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents StatusSwitch As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents PriceEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents WebsiteEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PhoneEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents StreetEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents StreetItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PaymentGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents PhoneItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents WebsiteItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PriceItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents StatusItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TitleEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TitleItem As DevExpress.XtraLayout.LayoutControlItem
End Class
