<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial NotInheritable Class WebOrderClientDialog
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
    'Non modificarla all'interno dell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.NonFiscalButton = New DevExpress.XtraEditors.CheckButton()
        Me.DataLayout = New DevExpress.XtraDataLayout.DataLayoutControl()
        Me.CreateClientButton = New DevExpress.XtraEditors.SimpleButton()
        Me.EditClientButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ClientLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.ClientCollection = New DevExpress.Xpo.XPCollection(Me.components)
        Me.Session = New DevExpress.Xpo.Session(Me.components)
        Me.InvoiceButton = New DevExpress.XtraEditors.CheckButton()
        Me.DeliveryNoteButton = New DevExpress.XtraEditors.CheckButton()
        Me.ConfirmButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CancelDialogButton = New DevExpress.XtraEditors.SimpleButton()
        Me.NameEdit = New DevExpress.XtraEditors.TextEdit()
        Me.WebClients = New DevExpress.Xpo.XPCollection(Me.components)
        Me.CashButton = New DevExpress.XtraEditors.CheckButton()
        Me.CreditCardButton = New DevExpress.XtraEditors.CheckButton()
        Me.DebitCardButton = New DevExpress.XtraEditors.CheckButton()
        Me.SurnameEdit = New DevExpress.XtraEditors.TextEdit()
        Me.GuidEdit = New DevExpress.XtraEditors.TextEdit()
        Me.AddressEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PostalCodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CityEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ProvinceEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PhoneEdit = New DevExpress.XtraEditors.TextEdit()
        Me.EmailEdit = New DevExpress.XtraEditors.TextEdit()
        Me.VatNumberEdit = New DevExpress.XtraEditors.TextEdit()
        Me.FiscalCodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ContentGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.OptionsGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.CashItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DebitCardItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CreditCardItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.NonFiscalItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LeftSpacerItem = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.RightSpacerItem = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.DeliveryNoteItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.InvoiceItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CancelItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ConfirmItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ClientDetailsGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.NameItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SurnameItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.GuidItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.AddressItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.PostalCodeItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmailItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ProvinceItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CityItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.PhoneItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.VatNumberItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.FiscalCodeItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ClientSelectGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ClientLookupItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ClientButtonsGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.EditClientItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CreateClientItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BottomSpacerItem = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.DataLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DataLayout.SuspendLayout()
        CType(Me.ClientLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Session, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NameEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WebClients, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SurnameEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GuidEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AddressEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PostalCodeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CityEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProvinceEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PhoneEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmailEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VatNumberEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FiscalCodeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ContentGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CashItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DebitCardItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CreditCardItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NonFiscalItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftSpacerItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightSpacerItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DeliveryNoteItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InvoiceItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CancelItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ConfirmItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientDetailsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NameItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SurnameItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GuidItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AddressItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PostalCodeItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmailItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProvinceItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CityItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PhoneItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VatNumberItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FiscalCodeItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientSelectGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientLookupItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientButtonsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditClientItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CreateClientItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BottomSpacerItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'NonFiscalButton
        '
        Me.NonFiscalButton.Appearance.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358615222), 12.0!)
        Me.NonFiscalButton.Appearance.Options.UseFont = True
        Me.NonFiscalButton.GroupIndex = 1
        Me.NonFiscalButton.Image = ImageResources.aaam
        Me.NonFiscalButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.NonFiscalButton.Location = New System.Drawing.Point(519, 339)
        Me.NonFiscalButton.Name = ResourceStringResolver.GetString(358960001)
        Me.NonFiscalButton.Size = New System.Drawing.Size(198, 77)
        Me.NonFiscalButton.StyleController = Me.DataLayout
        Me.NonFiscalButton.TabIndex = 15
        Me.NonFiscalButton.TabStop = False
        Me.NonFiscalButton.Text = ResourceStringResolver.GetString(358728497)
        '
        'DataLayout
        '
        Me.DataLayout.Controls.Add(Me.CreateClientButton)
        Me.DataLayout.Controls.Add(Me.EditClientButton)
        Me.DataLayout.Controls.Add(Me.ClientLookup)
        Me.DataLayout.Controls.Add(Me.InvoiceButton)
        Me.DataLayout.Controls.Add(Me.DeliveryNoteButton)
        Me.DataLayout.Controls.Add(Me.ConfirmButton)
        Me.DataLayout.Controls.Add(Me.CancelDialogButton)
        Me.DataLayout.Controls.Add(Me.NonFiscalButton)
        Me.DataLayout.Controls.Add(Me.NameEdit)
        Me.DataLayout.Controls.Add(Me.CashButton)
        Me.DataLayout.Controls.Add(Me.CreditCardButton)
        Me.DataLayout.Controls.Add(Me.DebitCardButton)
        Me.DataLayout.Controls.Add(Me.SurnameEdit)
        Me.DataLayout.Controls.Add(Me.GuidEdit)
        Me.DataLayout.Controls.Add(Me.AddressEdit)
        Me.DataLayout.Controls.Add(Me.PostalCodeEdit)
        Me.DataLayout.Controls.Add(Me.CityEdit)
        Me.DataLayout.Controls.Add(Me.ProvinceEdit)
        Me.DataLayout.Controls.Add(Me.PhoneEdit)
        Me.DataLayout.Controls.Add(Me.EmailEdit)
        Me.DataLayout.Controls.Add(Me.VatNumberEdit)
        Me.DataLayout.Controls.Add(Me.FiscalCodeEdit)
        Me.DataLayout.DataSource = Me.WebClients
        Me.DataLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataLayout.Location = New System.Drawing.Point(0, 0)
        Me.DataLayout.Name = ResourceStringResolver.GetString(358793918)
        Me.DataLayout.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(-741, 408, 250, 350)
        Me.DataLayout.Root = Me.RootGroup
        Me.DataLayout.Size = New System.Drawing.Size(741, 619)
        Me.DataLayout.TabIndex = 1
        Me.DataLayout.Text = ResourceStringResolver.GetString(358793918)
        '
        'CreateClientButton
        '
        Me.CreateClientButton.Image = ImageResources.aaec
        Me.CreateClientButton.Location = New System.Drawing.Point(372, 254)
        Me.CreateClientButton.Name = ResourceStringResolver.GetString(358960125)
        Me.CreateClientButton.Size = New System.Drawing.Size(345, 38)
        Me.CreateClientButton.StyleController = Me.DataLayout
        Me.CreateClientButton.TabIndex = 25
        Me.CreateClientButton.Text = ResourceStringResolver.GetString(358960087)
        '
        'EditClientButton
        '
        Me.EditClientButton.Image = ImageResources.OkIcon
        Me.EditClientButton.Location = New System.Drawing.Point(24, 254)
        Me.EditClientButton.Name = ResourceStringResolver.GetString(358960073)
        Me.EditClientButton.Size = New System.Drawing.Size(344, 38)
        Me.EditClientButton.StyleController = Me.DataLayout
        Me.EditClientButton.TabIndex = 24
        Me.EditClientButton.Text = ResourceStringResolver.GetString(358959910)
        '
        'ClientLookup
        '
        Me.ClientLookup.Location = New System.Drawing.Point(77, 230)
        Me.ClientLookup.Name = ResourceStringResolver.GetString(358799938)
        Me.ClientLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ClientLookup.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358744301), ResourceStringResolver.GetString(358833352), 85, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358821477), ResourceStringResolver.GetString(358821477), 48, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358821765), ResourceStringResolver.GetString(358821765), 27, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358959912), ResourceStringResolver.GetString(358960437), 56, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358695877), ResourceStringResolver.GetString(358695877), 34, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.ClientLookup.Properties.DataSource = Me.ClientCollection
        Me.ClientLookup.Properties.DisplayMember = ResourceStringResolver.GetString(358744301)
        Me.ClientLookup.Properties.ValueMember = ResourceStringResolver.GetString(358619135)
        Me.ClientLookup.Size = New System.Drawing.Size(640, 20)
        Me.ClientLookup.StyleController = Me.DataLayout
        Me.ClientLookup.TabIndex = 23
        '
        'ClientCollection
        '
        Me.ClientCollection.CriteriaString = ResourceStringResolver.GetString(358825546)
        Me.ClientCollection.ObjectType = GetType(CALTEVEX.COM.dati.cliente)
        Me.ClientCollection.Session = Me.Session
        '
        'Session
        '
        Me.Session.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.Session.TrackPropertiesModifications = False
        '
        'InvoiceButton
        '
        Me.InvoiceButton.Appearance.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358615222), 12.0!)
        Me.InvoiceButton.Appearance.Options.UseFont = True
        Me.InvoiceButton.GroupIndex = 1
        Me.InvoiceButton.Image = ImageResources.aabh
        Me.InvoiceButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.InvoiceButton.Location = New System.Drawing.Point(360, 420)
        Me.InvoiceButton.Name = ResourceStringResolver.GetString(358959897)
        Me.InvoiceButton.Size = New System.Drawing.Size(155, 77)
        Me.InvoiceButton.StyleController = Me.DataLayout
        Me.InvoiceButton.TabIndex = 16
        Me.InvoiceButton.TabStop = False
        Me.InvoiceButton.Text = ResourceStringResolver.GetString(358671877)
        '
        'DeliveryNoteButton
        '
        Me.DeliveryNoteButton.Appearance.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358615222), 12.0!)
        Me.DeliveryNoteButton.Appearance.Options.UseFont = True
        Me.DeliveryNoteButton.GroupIndex = 1
        Me.DeliveryNoteButton.Image = ImageResources.zzb
        Me.DeliveryNoteButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.DeliveryNoteButton.Location = New System.Drawing.Point(199, 420)
        Me.DeliveryNoteButton.Name = ResourceStringResolver.GetString(358959990)
        Me.DeliveryNoteButton.Size = New System.Drawing.Size(157, 77)
        Me.DeliveryNoteButton.StyleController = Me.DataLayout
        Me.DeliveryNoteButton.TabIndex = 22
        Me.DeliveryNoteButton.TabStop = False
        Me.DeliveryNoteButton.Text = ResourceStringResolver.GetString(358661245)
        '
        'ConfirmButton
        '
        Me.ConfirmButton.Image = ImageResources.OkIcon
        Me.ConfirmButton.Location = New System.Drawing.Point(372, 569)
        Me.ConfirmButton.Name = ResourceStringResolver.GetString(358800094)
        Me.ConfirmButton.Size = New System.Drawing.Size(357, 38)
        Me.ConfirmButton.StyleController = Me.DataLayout
        Me.ConfirmButton.TabIndex = 21
        Me.ConfirmButton.Text = ResourceStringResolver.GetString(358810362)
        '
        'CancelDialogButton
        '
        Me.CancelDialogButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelDialogButton.Image = ImageResources.CancelIcon
        Me.CancelDialogButton.Location = New System.Drawing.Point(12, 569)
        Me.CancelDialogButton.Name = ResourceStringResolver.GetString(358728440)
        Me.CancelDialogButton.Size = New System.Drawing.Size(356, 38)
        Me.CancelDialogButton.StyleController = Me.DataLayout
        Me.CancelDialogButton.TabIndex = 20
        Me.CancelDialogButton.Text = ResourceStringResolver.GetString(358632549)
        '
        'NameEdit
        '
        Me.NameEdit.DataBindings.Add(New System.Windows.Forms.Binding(ResourceStringResolver.GetString(358793286), Me.WebClients, ResourceStringResolver.GetString(358618943), True))
        Me.NameEdit.Location = New System.Drawing.Point(77, 43)
        Me.NameEdit.Name = ResourceStringResolver.GetString(358805524)
        Me.NameEdit.Size = New System.Drawing.Size(291, 20)
        Me.NameEdit.StyleController = Me.DataLayout
        Me.NameEdit.TabIndex = 4
        '
        'WebClients
        '
        Me.WebClients.LoadingEnabled = False
        Me.WebClients.ObjectType = GetType(CALTEVEX.COM.dati.webCliente)
        Me.WebClients.Session = Me.Session
        '
        'CashButton
        '
        Me.CashButton.Appearance.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358615222), 12.0!)
        Me.CashButton.Appearance.Options.UseFont = True
        Me.CashButton.GroupIndex = 1
        Me.CashButton.Image = ImageResources.aaai
        Me.CashButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.CashButton.Location = New System.Drawing.Point(24, 339)
        Me.CashButton.Name = ResourceStringResolver.GetString(358902559)
        Me.CashButton.Size = New System.Drawing.Size(171, 77)
        Me.CashButton.StyleController = Me.DataLayout
        Me.CashButton.TabIndex = 12
        Me.CashButton.TabStop = False
        Me.CashButton.Text = ResourceStringResolver.GetString(358671146)
        '
        'CreditCardButton
        '
        Me.CreditCardButton.Appearance.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358615222), 12.0!)
        Me.CreditCardButton.Appearance.Options.UseFont = True
        Me.CreditCardButton.GroupIndex = 1
        Me.CreditCardButton.Image = ImageResources.aaak
        Me.CreditCardButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.CreditCardButton.Location = New System.Drawing.Point(360, 339)
        Me.CreditCardButton.Name = ResourceStringResolver.GetString(358902735)
        Me.CreditCardButton.Size = New System.Drawing.Size(155, 77)
        Me.CreditCardButton.StyleController = Me.DataLayout
        Me.CreditCardButton.TabIndex = 14
        Me.CreditCardButton.TabStop = False
        Me.CreditCardButton.Text = ResourceStringResolver.GetString(358730806)
        '
        'DebitCardButton
        '
        Me.DebitCardButton.Appearance.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358615222), 12.0!)
        Me.DebitCardButton.Appearance.Options.UseFont = True
        Me.DebitCardButton.GroupIndex = 1
        Me.DebitCardButton.Image = ImageResources.aaan
        Me.DebitCardButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.DebitCardButton.Location = New System.Drawing.Point(199, 339)
        Me.DebitCardButton.Name = ResourceStringResolver.GetString(358902590)
        Me.DebitCardButton.Size = New System.Drawing.Size(157, 77)
        Me.DebitCardButton.StyleController = Me.DataLayout
        Me.DebitCardButton.TabIndex = 13
        Me.DebitCardButton.TabStop = False
        Me.DebitCardButton.Text = ResourceStringResolver.GetString(358902572)
        '
        'SurnameEdit
        '
        Me.SurnameEdit.DataBindings.Add(New System.Windows.Forms.Binding(ResourceStringResolver.GetString(358793286), Me.WebClients, ResourceStringResolver.GetString(358695929), True))
        Me.SurnameEdit.Location = New System.Drawing.Point(425, 43)
        Me.SurnameEdit.Name = ResourceStringResolver.GetString(358957004)
        Me.SurnameEdit.Size = New System.Drawing.Size(292, 20)
        Me.SurnameEdit.StyleController = Me.DataLayout
        Me.SurnameEdit.TabIndex = 7
        '
        'GuidEdit
        '
        Me.GuidEdit.DataBindings.Add(New System.Windows.Forms.Binding(ResourceStringResolver.GetString(358793286), Me.WebClients, ResourceStringResolver.GetString(358959995), True))
        Me.GuidEdit.Location = New System.Drawing.Point(77, 67)
        Me.GuidEdit.Name = ResourceStringResolver.GetString(358959981)
        Me.GuidEdit.Size = New System.Drawing.Size(640, 20)
        Me.GuidEdit.StyleController = Me.DataLayout
        Me.GuidEdit.TabIndex = 8
        '
        'AddressEdit
        '
        Me.AddressEdit.DataBindings.Add(New System.Windows.Forms.Binding(ResourceStringResolver.GetString(358793286), Me.WebClients, ResourceStringResolver.GetString(358959943), True))
        Me.AddressEdit.Location = New System.Drawing.Point(77, 91)
        Me.AddressEdit.Name = ResourceStringResolver.GetString(358959797)
        Me.AddressEdit.Size = New System.Drawing.Size(640, 20)
        Me.AddressEdit.StyleController = Me.DataLayout
        Me.AddressEdit.TabIndex = 9
        '
        'PostalCodeEdit
        '
        Me.PostalCodeEdit.DataBindings.Add(New System.Windows.Forms.Binding(ResourceStringResolver.GetString(358793286), Me.WebClients, ResourceStringResolver.GetString(358959787), True))
        Me.PostalCodeEdit.Location = New System.Drawing.Point(77, 115)
        Me.PostalCodeEdit.Name = ResourceStringResolver.GetString(358959769)
        Me.PostalCodeEdit.Size = New System.Drawing.Size(291, 20)
        Me.PostalCodeEdit.StyleController = Me.DataLayout
        Me.PostalCodeEdit.TabIndex = 10
        '
        'CityEdit
        '
        Me.CityEdit.DataBindings.Add(New System.Windows.Forms.Binding(ResourceStringResolver.GetString(358793286), Me.WebClients, ResourceStringResolver.GetString(358821765), True))
        Me.CityEdit.Location = New System.Drawing.Point(230, 139)
        Me.CityEdit.Name = ResourceStringResolver.GetString(358821181)
        Me.CityEdit.Size = New System.Drawing.Size(278, 20)
        Me.CityEdit.StyleController = Me.DataLayout
        Me.CityEdit.TabIndex = 11
        '
        'ProvinceEdit
        '
        Me.ProvinceEdit.DataBindings.Add(New System.Windows.Forms.Binding(ResourceStringResolver.GetString(358793286), Me.WebClients, ResourceStringResolver.GetString(358839916), True))
        Me.ProvinceEdit.Location = New System.Drawing.Point(77, 139)
        Me.ProvinceEdit.Name = ResourceStringResolver.GetString(358839890)
        Me.ProvinceEdit.Size = New System.Drawing.Size(96, 20)
        Me.ProvinceEdit.StyleController = Me.DataLayout
        Me.ProvinceEdit.TabIndex = 12
        '
        'PhoneEdit
        '
        Me.PhoneEdit.DataBindings.Add(New System.Windows.Forms.Binding(ResourceStringResolver.GetString(358793286), Me.WebClients, ResourceStringResolver.GetString(358821287), True))
        Me.PhoneEdit.Location = New System.Drawing.Point(565, 139)
        Me.PhoneEdit.Name = ResourceStringResolver.GetString(358821160)
        Me.PhoneEdit.Size = New System.Drawing.Size(152, 20)
        Me.PhoneEdit.StyleController = Me.DataLayout
        Me.PhoneEdit.TabIndex = 13
        '
        'EmailEdit
        '
        Me.EmailEdit.DataBindings.Add(New System.Windows.Forms.Binding(ResourceStringResolver.GetString(358793286), Me.WebClients, ResourceStringResolver.GetString(358839714), True))
        Me.EmailEdit.Location = New System.Drawing.Point(425, 115)
        Me.EmailEdit.Name = ResourceStringResolver.GetString(358839700)
        Me.EmailEdit.Size = New System.Drawing.Size(292, 20)
        Me.EmailEdit.StyleController = Me.DataLayout
        Me.EmailEdit.TabIndex = 14
        '
        'VatNumberEdit
        '
        Me.VatNumberEdit.DataBindings.Add(New System.Windows.Forms.Binding(ResourceStringResolver.GetString(358793286), Me.WebClients, ResourceStringResolver.GetString(358695877), True))
        Me.VatNumberEdit.Location = New System.Drawing.Point(425, 163)
        Me.VatNumberEdit.Name = ResourceStringResolver.GetString(358820957)
        Me.VatNumberEdit.Size = New System.Drawing.Size(292, 20)
        Me.VatNumberEdit.StyleController = Me.DataLayout
        Me.VatNumberEdit.TabIndex = 15
        '
        'FiscalCodeEdit
        '
        Me.FiscalCodeEdit.DataBindings.Add(New System.Windows.Forms.Binding(ResourceStringResolver.GetString(358793286), Me.WebClients, ResourceStringResolver.GetString(358799665), True))
        Me.FiscalCodeEdit.Location = New System.Drawing.Point(77, 163)
        Me.FiscalCodeEdit.Name = ResourceStringResolver.GetString(358820878)
        Me.FiscalCodeEdit.Size = New System.Drawing.Size(291, 20)
        Me.FiscalCodeEdit.StyleController = Me.DataLayout
        Me.FiscalCodeEdit.TabIndex = 16
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = ResourceStringResolver.GetString(358631559)
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ContentGroup})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = ResourceStringResolver.GetString(358631559)
        Me.RootGroup.Size = New System.Drawing.Size(741, 619)
        Me.RootGroup.Text = ResourceStringResolver.GetString(358631559)
        Me.RootGroup.TextVisible = False
        '
        'ContentGroup
        '
        Me.ContentGroup.AllowDrawBackground = False
        Me.ContentGroup.CustomizationFormText = ResourceStringResolver.GetString(358809122)
        Me.ContentGroup.GroupBordersVisible = False
        Me.ContentGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.OptionsGroup, Me.CancelItem, Me.ConfirmItem, Me.ClientDetailsGroup, Me.ClientSelectGroup, Me.BottomSpacerItem})
        Me.ContentGroup.Location = New System.Drawing.Point(0, 0)
        Me.ContentGroup.Name = ResourceStringResolver.GetString(358809122)
        Me.ContentGroup.Size = New System.Drawing.Size(721, 599)
        Me.ContentGroup.Text = ResourceStringResolver.GetString(358809122)
        '
        'OptionsGroup
        '
        Me.OptionsGroup.CustomizationFormText = ResourceStringResolver.GetString(358660502)
        Me.OptionsGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.CashItem, Me.DebitCardItem, Me.CreditCardItem, Me.NonFiscalItem, Me.LeftSpacerItem, Me.RightSpacerItem, Me.DeliveryNoteItem, Me.InvoiceItem})
        Me.OptionsGroup.Location = New System.Drawing.Point(0, 296)
        Me.OptionsGroup.Name = ResourceStringResolver.GetString(358807658)
        Me.OptionsGroup.Size = New System.Drawing.Size(721, 205)
        Me.OptionsGroup.Text = ResourceStringResolver.GetString(358660502)
        '
        'CashItem
        '
        Me.CashItem.Control = Me.CashButton
        Me.CashItem.CustomizationFormText = ResourceStringResolver.GetString(358645100)
        Me.CashItem.Location = New System.Drawing.Point(0, 0)
        Me.CashItem.Name = ResourceStringResolver.GetString(358645100)
        Me.CashItem.Size = New System.Drawing.Size(175, 81)
        Me.CashItem.Text = ResourceStringResolver.GetString(358645100)
        Me.CashItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CashItem.TextToControlDistance = 0
        Me.CashItem.TextVisible = False
        '
        'DebitCardItem
        '
        Me.DebitCardItem.Control = Me.DebitCardButton
        Me.DebitCardItem.CustomizationFormText = ResourceStringResolver.GetString(358645061)
        Me.DebitCardItem.Location = New System.Drawing.Point(175, 0)
        Me.DebitCardItem.Name = ResourceStringResolver.GetString(358645061)
        Me.DebitCardItem.Size = New System.Drawing.Size(161, 81)
        Me.DebitCardItem.Text = ResourceStringResolver.GetString(358645061)
        Me.DebitCardItem.TextSize = New System.Drawing.Size(0, 0)
        Me.DebitCardItem.TextToControlDistance = 0
        Me.DebitCardItem.TextVisible = False
        '
        'CreditCardItem
        '
        Me.CreditCardItem.Control = Me.CreditCardButton
        Me.CreditCardItem.CustomizationFormText = ResourceStringResolver.GetString(358644922)
        Me.CreditCardItem.Location = New System.Drawing.Point(336, 0)
        Me.CreditCardItem.Name = ResourceStringResolver.GetString(358644922)
        Me.CreditCardItem.Size = New System.Drawing.Size(159, 81)
        Me.CreditCardItem.Text = ResourceStringResolver.GetString(358644922)
        Me.CreditCardItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CreditCardItem.TextToControlDistance = 0
        Me.CreditCardItem.TextVisible = False
        '
        'NonFiscalItem
        '
        Me.NonFiscalItem.Control = Me.NonFiscalButton
        Me.NonFiscalItem.CustomizationFormText = ResourceStringResolver.GetString(358644883)
        Me.NonFiscalItem.Location = New System.Drawing.Point(495, 0)
        Me.NonFiscalItem.Name = ResourceStringResolver.GetString(358644883)
        Me.NonFiscalItem.Size = New System.Drawing.Size(202, 81)
        Me.NonFiscalItem.Text = ResourceStringResolver.GetString(358644883)
        Me.NonFiscalItem.TextSize = New System.Drawing.Size(0, 0)
        Me.NonFiscalItem.TextToControlDistance = 0
        Me.NonFiscalItem.TextVisible = False
        '
        'LeftSpacerItem
        '
        Me.LeftSpacerItem.AllowHotTrack = False
        Me.LeftSpacerItem.CustomizationFormText = ResourceStringResolver.GetString(358644756)
        Me.LeftSpacerItem.Location = New System.Drawing.Point(0, 81)
        Me.LeftSpacerItem.Name = ResourceStringResolver.GetString(358644756)
        Me.LeftSpacerItem.Size = New System.Drawing.Size(175, 81)
        Me.LeftSpacerItem.Text = ResourceStringResolver.GetString(358644756)
        Me.LeftSpacerItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'RightSpacerItem
        '
        Me.RightSpacerItem.AllowHotTrack = False
        Me.RightSpacerItem.CustomizationFormText = ResourceStringResolver.GetString(358643858)
        Me.RightSpacerItem.Location = New System.Drawing.Point(495, 81)
        Me.RightSpacerItem.Name = ResourceStringResolver.GetString(358643858)
        Me.RightSpacerItem.Size = New System.Drawing.Size(202, 81)
        Me.RightSpacerItem.Text = ResourceStringResolver.GetString(358643858)
        Me.RightSpacerItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'DeliveryNoteItem
        '
        Me.DeliveryNoteItem.Control = Me.DeliveryNoteButton
        Me.DeliveryNoteItem.CustomizationFormText = ResourceStringResolver.GetString(358643900)
        Me.DeliveryNoteItem.Location = New System.Drawing.Point(175, 81)
        Me.DeliveryNoteItem.Name = ResourceStringResolver.GetString(358643900)
        Me.DeliveryNoteItem.Size = New System.Drawing.Size(161, 81)
        Me.DeliveryNoteItem.Text = ResourceStringResolver.GetString(358643900)
        Me.DeliveryNoteItem.TextSize = New System.Drawing.Size(0, 0)
        Me.DeliveryNoteItem.TextToControlDistance = 0
        Me.DeliveryNoteItem.TextVisible = False
        '
        'InvoiceItem
        '
        Me.InvoiceItem.Control = Me.InvoiceButton
        Me.InvoiceItem.CustomizationFormText = ResourceStringResolver.GetString(358644961)
        Me.InvoiceItem.Location = New System.Drawing.Point(336, 81)
        Me.InvoiceItem.Name = ResourceStringResolver.GetString(358644961)
        Me.InvoiceItem.Size = New System.Drawing.Size(159, 81)
        Me.InvoiceItem.Text = ResourceStringResolver.GetString(358644961)
        Me.InvoiceItem.TextSize = New System.Drawing.Size(0, 0)
        Me.InvoiceItem.TextToControlDistance = 0
        Me.InvoiceItem.TextVisible = False
        '
        'CancelItem
        '
        Me.CancelItem.Control = Me.CancelDialogButton
        Me.CancelItem.CustomizationFormText = ResourceStringResolver.GetString(358644799)
        Me.CancelItem.Location = New System.Drawing.Point(0, 557)
        Me.CancelItem.Name = ResourceStringResolver.GetString(358644799)
        Me.CancelItem.Size = New System.Drawing.Size(360, 42)
        Me.CancelItem.Text = ResourceStringResolver.GetString(358644799)
        Me.CancelItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CancelItem.TextToControlDistance = 0
        Me.CancelItem.TextVisible = False
        '
        'ConfirmItem
        '
        Me.ConfirmItem.Control = Me.ConfirmButton
        Me.ConfirmItem.CustomizationFormText = ResourceStringResolver.GetString(358644039)
        Me.ConfirmItem.Location = New System.Drawing.Point(360, 557)
        Me.ConfirmItem.Name = ResourceStringResolver.GetString(358644039)
        Me.ConfirmItem.Size = New System.Drawing.Size(361, 42)
        Me.ConfirmItem.Text = ResourceStringResolver.GetString(358644039)
        Me.ConfirmItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ConfirmItem.TextToControlDistance = 0
        Me.ConfirmItem.TextVisible = False
        '
        'ClientDetailsGroup
        '
        Me.ClientDetailsGroup.CustomizationFormText = ResourceStringResolver.GetString(358959871)
        Me.ClientDetailsGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.NameItem, Me.SurnameItem, Me.GuidItem, Me.AddressItem, Me.PostalCodeItem, Me.EmailItem, Me.ProvinceItem, Me.CityItem, Me.PhoneItem, Me.VatNumberItem, Me.FiscalCodeItem})
        Me.ClientDetailsGroup.Location = New System.Drawing.Point(0, 0)
        Me.ClientDetailsGroup.Name = ResourceStringResolver.GetString(358645110)
        Me.ClientDetailsGroup.Size = New System.Drawing.Size(721, 187)
        Me.ClientDetailsGroup.Text = ResourceStringResolver.GetString(358959871)
        '
        'NameItem
        '
        Me.NameItem.Control = Me.NameEdit
        Me.NameItem.CustomizationFormText = ResourceStringResolver.GetString(358618943)
        Me.NameItem.Location = New System.Drawing.Point(0, 0)
        Me.NameItem.Name = ResourceStringResolver.GetString(358808358)
        Me.NameItem.Size = New System.Drawing.Size(348, 24)
        Me.NameItem.Text = ResourceStringResolver.GetString(358695916)
        Me.NameItem.TextSize = New System.Drawing.Size(50, 13)
        '
        'SurnameItem
        '
        Me.SurnameItem.Control = Me.SurnameEdit
        Me.SurnameItem.CustomizationFormText = ResourceStringResolver.GetString(358695929)
        Me.SurnameItem.Location = New System.Drawing.Point(348, 0)
        Me.SurnameItem.Name = ResourceStringResolver.GetString(358956719)
        Me.SurnameItem.Size = New System.Drawing.Size(349, 24)
        Me.SurnameItem.Text = ResourceStringResolver.GetString(358695929)
        Me.SurnameItem.TextSize = New System.Drawing.Size(50, 13)
        '
        'GuidItem
        '
        Me.GuidItem.Control = Me.GuidEdit
        Me.GuidItem.CustomizationFormText = ResourceStringResolver.GetString(358959995)
        Me.GuidItem.Location = New System.Drawing.Point(0, 24)
        Me.GuidItem.Name = ResourceStringResolver.GetString(358959853)
        Me.GuidItem.Size = New System.Drawing.Size(697, 24)
        Me.GuidItem.Text = ResourceStringResolver.GetString(358959995)
        Me.GuidItem.TextSize = New System.Drawing.Size(50, 13)
        '
        'AddressItem
        '
        Me.AddressItem.Control = Me.AddressEdit
        Me.AddressItem.CustomizationFormText = ResourceStringResolver.GetString(358959943)
        Me.AddressItem.Location = New System.Drawing.Point(0, 48)
        Me.AddressItem.Name = ResourceStringResolver.GetString(358959814)
        Me.AddressItem.Size = New System.Drawing.Size(697, 24)
        Me.AddressItem.Text = ResourceStringResolver.GetString(358959943)
        Me.AddressItem.TextSize = New System.Drawing.Size(50, 13)
        '
        'PostalCodeItem
        '
        Me.PostalCodeItem.Control = Me.PostalCodeEdit
        Me.PostalCodeItem.CustomizationFormText = ResourceStringResolver.GetString(358959787)
        Me.PostalCodeItem.Location = New System.Drawing.Point(0, 72)
        Me.PostalCodeItem.Name = ResourceStringResolver.GetString(358959679)
        Me.PostalCodeItem.Size = New System.Drawing.Size(348, 24)
        Me.PostalCodeItem.Text = ResourceStringResolver.GetString(358959787)
        Me.PostalCodeItem.TextSize = New System.Drawing.Size(50, 13)
        '
        'EmailItem
        '
        Me.EmailItem.Control = Me.EmailEdit
        Me.EmailItem.CustomizationFormText = ResourceStringResolver.GetString(358839714)
        Me.EmailItem.Location = New System.Drawing.Point(348, 72)
        Me.EmailItem.Name = ResourceStringResolver.GetString(358839674)
        Me.EmailItem.Size = New System.Drawing.Size(349, 24)
        Me.EmailItem.Text = ResourceStringResolver.GetString(358839714)
        Me.EmailItem.TextSize = New System.Drawing.Size(50, 13)
        '
        'ProvinceItem
        '
        Me.ProvinceItem.Control = Me.ProvinceEdit
        Me.ProvinceItem.CustomizationFormText = ResourceStringResolver.GetString(358839916)
        Me.ProvinceItem.Location = New System.Drawing.Point(0, 96)
        Me.ProvinceItem.Name = ResourceStringResolver.GetString(358839595)
        Me.ProvinceItem.Size = New System.Drawing.Size(153, 24)
        Me.ProvinceItem.Text = ResourceStringResolver.GetString(358839916)
        Me.ProvinceItem.TextSize = New System.Drawing.Size(50, 13)
        '
        'CityItem
        '
        Me.CityItem.Control = Me.CityEdit
        Me.CityItem.CustomizationFormText = ResourceStringResolver.GetString(358821765)
        Me.CityItem.Location = New System.Drawing.Point(153, 96)
        Me.CityItem.Name = ResourceStringResolver.GetString(358820506)
        Me.CityItem.Size = New System.Drawing.Size(335, 24)
        Me.CityItem.Text = ResourceStringResolver.GetString(358821765)
        Me.CityItem.TextSize = New System.Drawing.Size(50, 13)
        '
        'PhoneItem
        '
        Me.PhoneItem.Control = Me.PhoneEdit
        Me.PhoneItem.CustomizationFormText = ResourceStringResolver.GetString(358821287)
        Me.PhoneItem.Location = New System.Drawing.Point(488, 96)
        Me.PhoneItem.Name = ResourceStringResolver.GetString(358820488)
        Me.PhoneItem.Size = New System.Drawing.Size(209, 24)
        Me.PhoneItem.Text = ResourceStringResolver.GetString(358821287)
        Me.PhoneItem.TextSize = New System.Drawing.Size(50, 13)
        '
        'VatNumberItem
        '
        Me.VatNumberItem.Control = Me.VatNumberEdit
        Me.VatNumberItem.CustomizationFormText = ResourceStringResolver.GetString(358695877)
        Me.VatNumberItem.Location = New System.Drawing.Point(348, 120)
        Me.VatNumberItem.Name = ResourceStringResolver.GetString(358820371)
        Me.VatNumberItem.Size = New System.Drawing.Size(349, 24)
        Me.VatNumberItem.Text = ResourceStringResolver.GetString(358695877)
        Me.VatNumberItem.TextSize = New System.Drawing.Size(50, 13)
        '
        'FiscalCodeItem
        '
        Me.FiscalCodeItem.Control = Me.FiscalCodeEdit
        Me.FiscalCodeItem.CustomizationFormText = ResourceStringResolver.GetString(358799665)
        Me.FiscalCodeItem.Location = New System.Drawing.Point(0, 120)
        Me.FiscalCodeItem.Name = ResourceStringResolver.GetString(358820409)
        Me.FiscalCodeItem.Size = New System.Drawing.Size(348, 24)
        Me.FiscalCodeItem.Text = ResourceStringResolver.GetString(358799665)
        Me.FiscalCodeItem.TextSize = New System.Drawing.Size(50, 13)
        '
        'ClientSelectGroup
        '
        Me.ClientSelectGroup.CustomizationFormText = ResourceStringResolver.GetString(358959636)
        Me.ClientSelectGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ClientLookupItem, Me.ClientButtonsGroup})
        Me.ClientSelectGroup.Location = New System.Drawing.Point(0, 187)
        Me.ClientSelectGroup.Name = ResourceStringResolver.GetString(358746363)
        Me.ClientSelectGroup.Size = New System.Drawing.Size(721, 109)
        Me.ClientSelectGroup.Text = ResourceStringResolver.GetString(358959636)
        '
        'ClientLookupItem
        '
        Me.ClientLookupItem.Control = Me.ClientLookup
        Me.ClientLookupItem.CustomizationFormText = ResourceStringResolver.GetString(358710736)
        Me.ClientLookupItem.Location = New System.Drawing.Point(0, 0)
        Me.ClientLookupItem.Name = ResourceStringResolver.GetString(358644872)
        Me.ClientLookupItem.Size = New System.Drawing.Size(697, 24)
        Me.ClientLookupItem.Text = ResourceStringResolver.GetString(358710736)
        Me.ClientLookupItem.TextSize = New System.Drawing.Size(50, 13)
        '
        'ClientButtonsGroup
        '
        Me.ClientButtonsGroup.CustomizationFormText = ResourceStringResolver.GetString(358959625)
        Me.ClientButtonsGroup.GroupBordersVisible = False
        Me.ClientButtonsGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EditClientItem, Me.CreateClientItem})
        Me.ClientButtonsGroup.Location = New System.Drawing.Point(0, 24)
        Me.ClientButtonsGroup.Name = ResourceStringResolver.GetString(358959625)
        Me.ClientButtonsGroup.Size = New System.Drawing.Size(697, 42)
        Me.ClientButtonsGroup.Text = ResourceStringResolver.GetString(358959625)
        '
        'EditClientItem
        '
        Me.EditClientItem.Control = Me.EditClientButton
        Me.EditClientItem.CustomizationFormText = ResourceStringResolver.GetString(358644934)
        Me.EditClientItem.Location = New System.Drawing.Point(0, 0)
        Me.EditClientItem.Name = ResourceStringResolver.GetString(358644934)
        Me.EditClientItem.Size = New System.Drawing.Size(348, 42)
        Me.EditClientItem.Text = ResourceStringResolver.GetString(358644934)
        Me.EditClientItem.TextSize = New System.Drawing.Size(0, 0)
        Me.EditClientItem.TextToControlDistance = 0
        Me.EditClientItem.TextVisible = False
        '
        'CreateClientItem
        '
        Me.CreateClientItem.Control = Me.CreateClientButton
        Me.CreateClientItem.CustomizationFormText = ResourceStringResolver.GetString(358643852)
        Me.CreateClientItem.Location = New System.Drawing.Point(348, 0)
        Me.CreateClientItem.Name = ResourceStringResolver.GetString(358643852)
        Me.CreateClientItem.Size = New System.Drawing.Size(349, 42)
        Me.CreateClientItem.Text = ResourceStringResolver.GetString(358643852)
        Me.CreateClientItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CreateClientItem.TextToControlDistance = 0
        Me.CreateClientItem.TextVisible = False
        '
        'BottomSpacerItem
        '
        Me.BottomSpacerItem.AllowHotTrack = False
        Me.BottomSpacerItem.CustomizationFormText = ResourceStringResolver.GetString(358639172)
        Me.BottomSpacerItem.Location = New System.Drawing.Point(0, 501)
        Me.BottomSpacerItem.Name = ResourceStringResolver.GetString(358639172)
        Me.BottomSpacerItem.Size = New System.Drawing.Size(721, 56)
        Me.BottomSpacerItem.Text = ResourceStringResolver.GetString(358639172)
        Me.BottomSpacerItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'WebOrderClientDialog
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(741, 619)
        Me.Controls.Add(Me.DataLayout)
        Me.Name = ResourceStringResolver.GetString(358959713)
        Me.Text = ResourceStringResolver.GetString(358959710)
        CType(Me.DataLayout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DataLayout.ResumeLayout(False)
        CType(Me.ClientLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Session, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NameEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WebClients, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SurnameEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GuidEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AddressEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PostalCodeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CityEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProvinceEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PhoneEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmailEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VatNumberEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FiscalCodeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ContentGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CashItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DebitCardItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CreditCardItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NonFiscalItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftSpacerItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightSpacerItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DeliveryNoteItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InvoiceItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CancelItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ConfirmItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientDetailsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NameItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SurnameItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GuidItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AddressItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PostalCodeItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmailItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProvinceItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CityItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PhoneItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VatNumberItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FiscalCodeItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientSelectGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientLookupItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientButtonsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditClientItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CreateClientItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BottomSpacerItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents NonFiscalButton As DevExpress.XtraEditors.CheckButton
    Friend WithEvents CashButton As DevExpress.XtraEditors.CheckButton
    Friend WithEvents CreditCardButton As DevExpress.XtraEditors.CheckButton
    Friend WithEvents DebitCardButton As DevExpress.XtraEditors.CheckButton
    Friend WithEvents WebClients As DevExpress.Xpo.XPCollection
    Friend WithEvents Session As DevExpress.Xpo.Session
    Friend WithEvents DataLayout As DevExpress.XtraDataLayout.DataLayoutControl
    Friend WithEvents NameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SurnameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GuidEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AddressEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PostalCodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CityEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ProvinceEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PhoneEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents EmailEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents VatNumberEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FiscalCodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ContentGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents NameItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents AddressItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PostalCodeItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CityItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmailItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents VatNumberItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents FiscalCodeItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ProvinceItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PhoneItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SurnameItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents GuidItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents OptionsGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents CashItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DebitCardItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CreditCardItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents NonFiscalItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ConfirmButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CancelDialogButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LeftSpacerItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents RightSpacerItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents CancelItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ConfirmItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ClientLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ClientCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents InvoiceButton As DevExpress.XtraEditors.CheckButton
    Friend WithEvents DeliveryNoteButton As DevExpress.XtraEditors.CheckButton
    Friend WithEvents DeliveryNoteItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents InvoiceItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ClientDetailsGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ClientSelectGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ClientLookupItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CreateClientButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents EditClientButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ClientButtonsGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EditClientItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CreateClientItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BottomSpacerItem As DevExpress.XtraLayout.EmptySpaceItem
End Class
