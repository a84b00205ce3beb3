<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VettoreEditForm
    Inherits ToolbarForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

#Region "Windows Form Designer generated code"

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.VettoreCollection = New DevExpress.Xpo.XPCollection(Me.components)
        Me.LayoutControl = New DevExpress.XtraDataLayout.DataLayoutControl()
        Me.DescriptionEdit = New DevExpress.XtraEditors.TextEdit()
        Me.AddressEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TaxCodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CityEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PostalCodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.FiscalCodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PhoneEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CountryEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.CountryCollection = New DevExpress.Xpo.XPCollection(Me.components)
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.DetailsGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.DescriptionItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.AddressItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TaxCodeItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.FiscalCodeItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CountryItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CityItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.PostalCodeItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.PhoneItem = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.Session, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VettoreCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.DescriptionEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AddressEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TaxCodeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CityEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PostalCodeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FiscalCodeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PhoneEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CountryEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CountryCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DescriptionItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AddressItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TaxCodeItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FiscalCodeItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CountryItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CityItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PostalCodeItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PhoneItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'VettoreCollection
        '
        Me.VettoreCollection.LoadingEnabled = False
        Me.VettoreCollection.ObjectType = GetType(CALTEVEX.COM.dati.vettore)
        Me.VettoreCollection.Session = Me.Session
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.DescriptionEdit)
        Me.LayoutControl.Controls.Add(Me.AddressEdit)
        Me.LayoutControl.Controls.Add(Me.TaxCodeEdit)
        Me.LayoutControl.Controls.Add(Me.CityEdit)
        Me.LayoutControl.Controls.Add(Me.PostalCodeEdit)
        Me.LayoutControl.Controls.Add(Me.FiscalCodeEdit)
        Me.LayoutControl.Controls.Add(Me.PhoneEdit)
        Me.LayoutControl.Controls.Add(Me.CountryEdit)
        Me.LayoutControl.DataSource = Me.VettoreCollection
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 55)
        Me.LayoutControl.Name = "DataLayoutControl1"
        Me.LayoutControl.Root = Me.RootGroup
        Me.LayoutControl.Size = New System.Drawing.Size(727, 247)
        Me.LayoutControl.TabIndex = 5
        Me.LayoutControl.Text = "DataLayoutControl1"
        '
        'DescriptionEdit
        '
        Me.DescriptionEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.VettoreCollection, "descrizione", True))
        Me.DescriptionEdit.Location = New System.Drawing.Point(82, 12)
        Me.DescriptionEdit.MenuManager = Me.BarManager
        Me.DescriptionEdit.Name = "TextEditdescrizione"
        Me.DescriptionEdit.Size = New System.Drawing.Size(633, 20)
        Me.DescriptionEdit.StyleController = Me.LayoutControl
        Me.DescriptionEdit.TabIndex = 4
        '
        'AddressEdit
        '
        Me.AddressEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.VettoreCollection, "codice", True))
        Me.AddressEdit.Location = New System.Drawing.Point(82, 36)
        Me.AddressEdit.MenuManager = Me.BarManager
        Me.AddressEdit.Name = "TextEditcodice"
        Me.AddressEdit.Size = New System.Drawing.Size(633, 20)
        Me.AddressEdit.StyleController = Me.LayoutControl
        Me.AddressEdit.TabIndex = 5
        '
        'TaxCodeEdit
        '
        Me.TaxCodeEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.VettoreCollection, "telefono", True))
        Me.TaxCodeEdit.Location = New System.Drawing.Point(82, 60)
        Me.TaxCodeEdit.MenuManager = Me.BarManager
        Me.TaxCodeEdit.Name = "TextEdittelefono"
        Me.TaxCodeEdit.Properties.MaxLength = 8
        Me.TaxCodeEdit.Size = New System.Drawing.Size(115, 20)
        Me.TaxCodeEdit.StyleController = Me.LayoutControl
        Me.TaxCodeEdit.TabIndex = 6
        '
        'CityEdit
        '
        Me.CityEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.VettoreCollection, "email", True))
        Me.CityEdit.Location = New System.Drawing.Point(271, 60)
        Me.CityEdit.MenuManager = Me.BarManager
        Me.CityEdit.Name = "TextEditemail"
        Me.CityEdit.Size = New System.Drawing.Size(308, 20)
        Me.CityEdit.StyleController = Me.LayoutControl
        Me.CityEdit.TabIndex = 7
        '
        'PostalCodeEdit
        '
        Me.PostalCodeEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.VettoreCollection, "massimaleV", True))
        Me.PostalCodeEdit.Location = New System.Drawing.Point(653, 60)
        Me.PostalCodeEdit.MenuManager = Me.BarManager
        Me.PostalCodeEdit.Name = "TextEditmassimaleV"
        Me.PostalCodeEdit.Properties.MaxLength = 4
        Me.PostalCodeEdit.Size = New System.Drawing.Size(62, 20)
        Me.PostalCodeEdit.StyleController = Me.LayoutControl
        Me.PostalCodeEdit.TabIndex = 8
        '
        'FiscalCodeEdit
        '
        Me.FiscalCodeEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.VettoreCollection, "massimaleL", True))
        Me.FiscalCodeEdit.Location = New System.Drawing.Point(435, 84)
        Me.FiscalCodeEdit.MenuManager = Me.BarManager
        Me.FiscalCodeEdit.Name = "TextEditmassimaleL"
        Me.FiscalCodeEdit.Properties.MaxLength = 16
        Me.FiscalCodeEdit.Size = New System.Drawing.Size(280, 20)
        Me.FiscalCodeEdit.StyleController = Me.LayoutControl
        Me.FiscalCodeEdit.TabIndex = 9
        '
        'PhoneEdit
        '
        Me.PhoneEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.VettoreCollection, "massimaleA", True))
        Me.PhoneEdit.Location = New System.Drawing.Point(82, 84)
        Me.PhoneEdit.MenuManager = Me.BarManager
        Me.PhoneEdit.Name = "TextEditmassimaleA"
        Me.PhoneEdit.Properties.MaxLength = 20
        Me.PhoneEdit.Size = New System.Drawing.Size(279, 20)
        Me.PhoneEdit.StyleController = Me.LayoutControl
        Me.PhoneEdit.TabIndex = 10
        '
        'CountryEdit
        '
        Me.CountryEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.VettoreCollection, "idNazione", True))
        Me.CountryEdit.Location = New System.Drawing.Point(82, 108)
        Me.CountryEdit.MenuManager = Me.BarManager
        Me.CountryEdit.Name = "LookUpEditnazione"
        Me.CountryEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CountryEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", "descrizione", 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.CountryEdit.Properties.DataSource = Me.CountryCollection
        Me.CountryEdit.Properties.DisplayMember = "descrizione"
        Me.CountryEdit.Properties.NullText = "- inserire il codice ovvero il nome -"
        Me.CountryEdit.Properties.ValueMember = "gid"
        Me.CountryEdit.Size = New System.Drawing.Size(633, 20)
        Me.CountryEdit.StyleController = Me.LayoutControl
        Me.CountryEdit.TabIndex = 11
        '
        'CountryCollection
        '
        Me.CountryCollection.ObjectType = GetType(CALTEVEX.COM.dati.nazione)
        Me.CountryCollection.Session = Me.Session
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "LayoutControlGroup1"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.True
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.DetailsGroup})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "LayoutControlGroup1"
        Me.RootGroup.Size = New System.Drawing.Size(727, 247)
        Me.RootGroup.Text = "LayoutControlGroup1"
        Me.RootGroup.TextVisible = False
        '
        'DetailsGroup
        '
        Me.DetailsGroup.AllowDrawBackground = False
        Me.DetailsGroup.CustomizationFormText = "datiFiscali"
        Me.DetailsGroup.GroupBordersVisible = False
        Me.DetailsGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.DescriptionItem, Me.AddressItem, Me.TaxCodeItem, Me.FiscalCodeItem, Me.CountryItem, Me.CityItem, Me.PostalCodeItem, Me.PhoneItem})
        Me.DetailsGroup.Location = New System.Drawing.Point(0, 0)
        Me.DetailsGroup.Name = "datiFiscali"
        Me.DetailsGroup.Size = New System.Drawing.Size(707, 227)
        Me.DetailsGroup.Text = "datiFiscali"
        '
        'DescriptionItem
        '
        Me.DescriptionItem.Control = Me.DescriptionEdit
        Me.DescriptionItem.CustomizationFormText = "descrizione"
        Me.DescriptionItem.Location = New System.Drawing.Point(0, 0)
        Me.DescriptionItem.Name = "LayoutControlItem1"
        Me.DescriptionItem.Size = New System.Drawing.Size(707, 24)
        Me.DescriptionItem.Text = "descrizione"
        Me.DescriptionItem.TextSize = New System.Drawing.Size(67, 13)
        '
        'AddressItem
        '
        Me.AddressItem.Control = Me.AddressEdit
        Me.AddressItem.CustomizationFormText = "codice"
        Me.AddressItem.Location = New System.Drawing.Point(0, 24)
        Me.AddressItem.Name = "LayoutControlItem2"
        Me.AddressItem.Size = New System.Drawing.Size(707, 24)
        Me.AddressItem.Text = "codice"
        Me.AddressItem.TextSize = New System.Drawing.Size(67, 13)
        '
        'TaxCodeItem
        '
        Me.TaxCodeItem.Control = Me.TaxCodeEdit
        Me.TaxCodeItem.CustomizationFormText = "telefono"
        Me.TaxCodeItem.Location = New System.Drawing.Point(0, 48)
        Me.TaxCodeItem.Name = "LayoutControlItem4"
        Me.TaxCodeItem.Size = New System.Drawing.Size(189, 24)
        Me.TaxCodeItem.Text = "telefono"
        Me.TaxCodeItem.TextSize = New System.Drawing.Size(67, 13)
        '
        'FiscalCodeItem
        '
        Me.FiscalCodeItem.Control = Me.FiscalCodeEdit
        Me.FiscalCodeItem.CustomizationFormText = "massimaleL"
        Me.FiscalCodeItem.Location = New System.Drawing.Point(353, 72)
        Me.FiscalCodeItem.Name = "LayoutControlItem7"
        Me.FiscalCodeItem.Size = New System.Drawing.Size(354, 24)
        Me.FiscalCodeItem.Text = "email"
        Me.FiscalCodeItem.TextSize = New System.Drawing.Size(67, 13)
        '
        'CountryItem
        '
        Me.CountryItem.Control = Me.CountryEdit
        Me.CountryItem.CustomizationFormText = "nazione"
        Me.CountryItem.Location = New System.Drawing.Point(0, 96)
        Me.CountryItem.Name = "LayoutControlItem8"
        Me.CountryItem.Size = New System.Drawing.Size(707, 131)
        Me.CountryItem.Text = "nazione"
        Me.CountryItem.TextSize = New System.Drawing.Size(67, 13)
        '
        'CityItem
        '
        Me.CityItem.Control = Me.CityEdit
        Me.CityItem.CustomizationFormText = "email"
        Me.CityItem.Location = New System.Drawing.Point(189, 48)
        Me.CityItem.Name = "LayoutControlItem9"
        Me.CityItem.Size = New System.Drawing.Size(382, 24)
        Me.CityItem.Text = "qty"
        Me.CityItem.TextSize = New System.Drawing.Size(67, 13)
        '
        'PostalCodeItem
        '
        Me.PostalCodeItem.Control = Me.PostalCodeEdit
        Me.PostalCodeItem.CustomizationFormText = "massimaleV"
        Me.PostalCodeItem.Location = New System.Drawing.Point(571, 48)
        Me.PostalCodeItem.Name = "LayoutControlItem10"
        Me.PostalCodeItem.Size = New System.Drawing.Size(136, 24)
        Me.PostalCodeItem.Text = "massimaleV"
        Me.PostalCodeItem.TextSize = New System.Drawing.Size(67, 13)
        '
        'PhoneItem
        '
        Me.PhoneItem.Control = Me.PhoneEdit
        Me.PhoneItem.CustomizationFormText = "massimaleA"
        Me.PhoneItem.Location = New System.Drawing.Point(0, 72)
        Me.PhoneItem.Name = "LayoutControlItem11"
        Me.PhoneItem.Size = New System.Drawing.Size(353, 24)
        Me.PhoneItem.Text = "massimaleA"
        Me.PhoneItem.TextSize = New System.Drawing.Size(67, 13)
        '
        'VettoreEditForm
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.ClientSize = New System.Drawing.Size(727, 329)
        Me.Controls.Add(Me.LayoutControl)
        Me.Name = "VettoreEditForm"
        Me.Controls.SetChildIndex(Me.LayoutControl, 0)
        CType(Me.Session, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VettoreCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.DescriptionEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AddressEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TaxCodeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CityEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PostalCodeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FiscalCodeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PhoneEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CountryEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CountryCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DescriptionItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AddressItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TaxCodeItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FiscalCodeItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CountryItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CityItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PostalCodeItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PhoneItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents VettoreCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents LayoutControl As DevExpress.XtraDataLayout.DataLayoutControl
    Friend WithEvents DescriptionEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AddressEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TaxCodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CityEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PostalCodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FiscalCodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PhoneEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CountryEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents DetailsGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents DescriptionItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CountryItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents AddressItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TaxCodeItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PhoneItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CityItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents FiscalCodeItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PostalCodeItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CountryCollection As DevExpress.Xpo.XPCollection

#End Region

End Class
