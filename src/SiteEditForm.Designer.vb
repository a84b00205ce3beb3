<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class SiteEditForm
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
        Dim ValidationRuleHidden3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ValidationRuleHidden1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.SiteCollection = New DevExpress.Xpo.XPCollection(Me.components)
        Me.DataLayout = New DevExpress.XtraDataLayout.DataLayoutControl()
        Me.NameEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CustomerLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.CustomerCollection = New DevExpress.Xpo.XPCollection(Me.components)
        Me.ContactEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PostalCodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.AddressEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ProvinceEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CountryLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.CountryCollection = New DevExpress.Xpo.XPCollection(Me.components)
        Me.MainGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.DetailsGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.NameItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CustomerItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ContactItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.PostalCodeItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CountryItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.AddressItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ProvinceItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ValidationProvider = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.Session, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SiteCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DataLayout.SuspendLayout()
        CType(Me.NameEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CustomerLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CustomerCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ContactEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PostalCodeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AddressEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProvinceEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CountryLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CountryCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NameItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CustomerItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ContactItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PostalCodeItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CountryItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AddressItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProvinceItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValidationProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SiteCollection
        '
        Me.SiteCollection.LoadingEnabled = False
        Me.SiteCollection.ObjectType = GetType(CALTEVEX.COM.dati.clienteSede)
        Me.SiteCollection.Session = Me.Session
        '
        'DataLayout
        '
        Me.DataLayout.Controls.Add(Me.NameEdit)
        Me.DataLayout.Controls.Add(Me.CustomerLookUp)
        Me.DataLayout.Controls.Add(Me.ContactEdit)
        Me.DataLayout.Controls.Add(Me.PostalCodeEdit)
        Me.DataLayout.Controls.Add(Me.AddressEdit)
        Me.DataLayout.Controls.Add(Me.ProvinceEdit)
        Me.DataLayout.Controls.Add(Me.CountryLookUp)
        Me.DataLayout.DataSource = Me.SiteCollection
        Me.DataLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataLayout.Location = New System.Drawing.Point(0, 55)
        Me.DataLayout.Name = "Root"
        Me.DataLayout.Root = Me.MainGroup
        Me.DataLayout.Size = New System.Drawing.Size(727, 249)
        Me.DataLayout.TabIndex = 5
        Me.DataLayout.Text = "Root"
        '
        'NameEdit
        '
        Me.NameEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.SiteCollection, "descrizione", True))
        Me.NameEdit.Location = New System.Drawing.Point(69, 12)
        Me.NameEdit.MenuManager = Me.BarManager
        Me.NameEdit.Name = "guid"
        Me.NameEdit.Size = New System.Drawing.Size(646, 20)
        Me.NameEdit.StyleController = Me.DataLayout
        Me.NameEdit.TabIndex = 0
        ValidationRuleHidden3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ValidationRuleHidden3.ErrorText = "Inserire un nome per identificare il cliente"
        Me.ValidationProvider.SetValidationRule(Me.NameEdit, ValidationRuleHidden3)
        '
        'CustomerLookUp
        '
        Me.CustomerLookUp.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.SiteCollection, "idCliente", True))
        Me.CustomerLookUp.Location = New System.Drawing.Point(69, 36)
        Me.CustomerLookUp.MenuManager = Me.BarManager
        Me.CustomerLookUp.Name = "idCliente"
        Me.CustomerLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CustomerLookUp.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", "cliente", 85, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.CustomerLookUp.Properties.DataSource = Me.CustomerCollection
        Me.CustomerLookUp.Properties.DisplayMember = "descrizione"
        Me.CustomerLookUp.Properties.ValueMember = "gid"
        Me.CustomerLookUp.Size = New System.Drawing.Size(646, 20)
        Me.CustomerLookUp.StyleController = Me.DataLayout
        Me.CustomerLookUp.TabIndex = 5
        ValidationRuleHidden1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ValidationRuleHidden1.ErrorText = "Inserire un cliente"
        Me.ValidationProvider.SetValidationRule(Me.CustomerLookUp, ValidationRuleHidden1)
        '
        'CustomerCollection
        '
        Me.CustomerCollection.LoadingEnabled = False
        Me.CustomerCollection.ObjectType = GetType(CALTEVEX.COM.dati.cliente)
        Me.CustomerCollection.Session = Me.Session
        '
        'ContactEdit
        '
        Me.ContactEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.SiteCollection, "gidAzienda", True))
        Me.ContactEdit.Location = New System.Drawing.Point(69, 60)
        Me.ContactEdit.MenuManager = Me.BarManager
        Me.ContactEdit.Name = "gidAzienda"
        Me.ContactEdit.Size = New System.Drawing.Size(646, 20)
        Me.ContactEdit.StyleController = Me.DataLayout
        Me.ContactEdit.TabIndex = 6
        '
        'PostalCodeEdit
        '
        Me.PostalCodeEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.SiteCollection, "CAP", True))
        Me.PostalCodeEdit.Location = New System.Drawing.Point(69, 84)
        Me.PostalCodeEdit.MenuManager = Me.BarManager
        Me.PostalCodeEdit.Name = "cap"
        Me.PostalCodeEdit.Properties.MaxLength = 8
        Me.PostalCodeEdit.Size = New System.Drawing.Size(82, 20)
        Me.PostalCodeEdit.StyleController = Me.DataLayout
        Me.PostalCodeEdit.TabIndex = 7
        '
        'AddressEdit
        '
        Me.AddressEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.SiteCollection, "citta", True))
        Me.AddressEdit.Location = New System.Drawing.Point(212, 84)
        Me.AddressEdit.MenuManager = Me.BarManager
        Me.AddressEdit.Name = "citta"
        Me.AddressEdit.Size = New System.Drawing.Size(373, 20)
        Me.AddressEdit.StyleController = Me.DataLayout
        Me.AddressEdit.TabIndex = 8
        '
        'ProvinceEdit
        '
        Me.ProvinceEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.SiteCollection, "prov", True))
        Me.ProvinceEdit.Location = New System.Drawing.Point(646, 84)
        Me.ProvinceEdit.MenuManager = Me.BarManager
        Me.ProvinceEdit.Name = "prov"
        Me.ProvinceEdit.Properties.MaxLength = 4
        Me.ProvinceEdit.Size = New System.Drawing.Size(69, 20)
        Me.ProvinceEdit.StyleController = Me.DataLayout
        Me.ProvinceEdit.TabIndex = 9
        '
        'CountryLookUp
        '
        Me.CountryLookUp.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.SiteCollection, "nazione", True))
        Me.CountryLookUp.Location = New System.Drawing.Point(69, 108)
        Me.CountryLookUp.MenuManager = Me.BarManager
        Me.CountryLookUp.Name = "nazione"
        Me.CountryLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CountryLookUp.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", "italia", 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.CountryLookUp.Properties.DataSource = Me.CountryCollection
        Me.CountryLookUp.Properties.DisplayMember = "descrizione"
        Me.CountryLookUp.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CountryLookUp.Properties.ValueMember = "gid"
        Me.CountryLookUp.Size = New System.Drawing.Size(646, 20)
        Me.CountryLookUp.StyleController = Me.DataLayout
        Me.CountryLookUp.TabIndex = 10
        '
        'CountryCollection
        '
        Me.CountryCollection.ObjectType = GetType(CALTEVEX.COM.dati.nazione)
        Me.CountryCollection.Session = Me.Session
        '
        'MainGroup
        '
        Me.MainGroup.CustomizationFormText = "Root"
        Me.MainGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.MainGroup.GroupBordersVisible = False
        Me.MainGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.DetailsGroup})
        Me.MainGroup.Location = New System.Drawing.Point(0, 0)
        Me.MainGroup.Name = "Root"
        Me.MainGroup.Size = New System.Drawing.Size(727, 249)
        Me.MainGroup.Text = "Root"
        Me.MainGroup.TextVisible = False
        '
        'DetailsGroup
        '
        Me.DetailsGroup.AllowDrawBackground = False
        Me.DetailsGroup.CustomizationFormText = "dati"
        Me.DetailsGroup.GroupBordersVisible = False
        Me.DetailsGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.NameItem, Me.CustomerItem, Me.ContactItem, Me.PostalCodeItem, Me.CountryItem, Me.AddressItem, Me.ProvinceItem})
        Me.DetailsGroup.Location = New System.Drawing.Point(0, 0)
        Me.DetailsGroup.Name = "dati"
        Me.DetailsGroup.Size = New System.Drawing.Size(707, 229)
        Me.DetailsGroup.Text = "dati"
        '
        'NameItem
        '
        Me.NameItem.Control = Me.NameEdit
        Me.NameItem.CustomizationFormText = "Nome"
        Me.NameItem.Location = New System.Drawing.Point(0, 0)
        Me.NameItem.Name = "layoutControlItem1"
        Me.NameItem.Size = New System.Drawing.Size(707, 24)
        Me.NameItem.Text = "Nome"
        Me.NameItem.TextSize = New System.Drawing.Size(54, 13)
        '
        'CustomerItem
        '
        Me.CustomerItem.Control = Me.CustomerLookUp
        Me.CustomerItem.CustomizationFormText = "Cliente"
        Me.CustomerItem.Location = New System.Drawing.Point(0, 24)
        Me.CustomerItem.Name = "Nome"
        Me.CustomerItem.Size = New System.Drawing.Size(707, 24)
        Me.CustomerItem.Text = "Cliente"
        Me.CustomerItem.TextSize = New System.Drawing.Size(54, 13)
        '
        'ContactItem
        '
        Me.ContactItem.Control = Me.ContactEdit
        Me.ContactItem.CustomizationFormText = "Azienda"
        Me.ContactItem.Location = New System.Drawing.Point(0, 48)
        Me.ContactItem.Name = "layoutControlItem2"
        Me.ContactItem.Size = New System.Drawing.Size(707, 24)
        Me.ContactItem.Text = "Azienda"
        Me.ContactItem.TextSize = New System.Drawing.Size(54, 13)
        '
        'PostalCodeItem
        '
        Me.PostalCodeItem.Control = Me.PostalCodeEdit
        Me.PostalCodeItem.CustomizationFormText = "CAP"
        Me.PostalCodeItem.Location = New System.Drawing.Point(0, 72)
        Me.PostalCodeItem.Name = "cap"
        Me.PostalCodeItem.Size = New System.Drawing.Size(143, 24)
        Me.PostalCodeItem.Text = "CAP"
        Me.PostalCodeItem.TextSize = New System.Drawing.Size(54, 13)
        '
        'CountryItem
        '
        Me.CountryItem.Control = Me.CountryLookUp
        Me.CountryItem.CustomizationFormText = "Nazione"
        Me.CountryItem.Location = New System.Drawing.Point(0, 96)
        Me.CountryItem.Name = "nazione"
        Me.CountryItem.Size = New System.Drawing.Size(707, 133)
        Me.CountryItem.Text = "Nazione"
        Me.CountryItem.TextSize = New System.Drawing.Size(54, 13)
        '
        'AddressItem
        '
        Me.AddressItem.Control = Me.AddressEdit
        Me.AddressItem.CustomizationFormText = "Citta"
        Me.AddressItem.Location = New System.Drawing.Point(143, 72)
        Me.AddressItem.Name = "citta"
        Me.AddressItem.Size = New System.Drawing.Size(434, 24)
        Me.AddressItem.Text = "Citta"
        Me.AddressItem.TextSize = New System.Drawing.Size(54, 13)
        '
        'ProvinceItem
        '
        Me.ProvinceItem.Control = Me.ProvinceEdit
        Me.ProvinceItem.CustomizationFormText = "Prov"
        Me.ProvinceItem.Location = New System.Drawing.Point(577, 72)
        Me.ProvinceItem.Name = "prov"
        Me.ProvinceItem.Size = New System.Drawing.Size(130, 24)
        Me.ProvinceItem.Text = "Prov"
        Me.ProvinceItem.TextSize = New System.Drawing.Size(54, 13)
        '
        'wd
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.ClientSize = New System.Drawing.Size(727, 329)
        Me.Controls.Add(Me.DataLayout)
        Me.Name = "wd"
        Me.Controls.SetChildIndex(Me.DataLayout, 0)
        CType(Me.Session, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SiteCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataLayout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DataLayout.ResumeLayout(False)
        CType(Me.NameEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CustomerLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CustomerCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ContactEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PostalCodeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AddressEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProvinceEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CountryLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CountryCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NameItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CustomerItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ContactItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PostalCodeItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CountryItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AddressItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProvinceItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValidationProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents SiteCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents DataLayout As DevExpress.XtraDataLayout.DataLayoutControl
    Friend WithEvents NameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CustomerLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ContactEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PostalCodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AddressEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ProvinceEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CountryLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents CountryCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents MainGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents DetailsGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents NameItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CustomerItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ContactItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PostalCodeItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CountryItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents AddressItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ProvinceItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CustomerCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents ValidationProvider As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
End Class
