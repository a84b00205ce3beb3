<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SupplierForm

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Suppliers = New DevExpress.Xpo.XPCollection(Me.components)
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl
        Me.GridControl = New DevExpress.XtraGrid.GridControl
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.KeyColumn = New DevExpress.XtraGrid.Columns.GridColumn
        Me.CodeColumn = New DevExpress.XtraGrid.Columns.GridColumn
        Me.TaxIdColumn = New DevExpress.XtraGrid.Columns.GridColumn
        Me.DescriptionColumn = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RankColumn = New DevExpress.XtraGrid.Columns.GridColumn
        Me.AddressColumn = New DevExpress.XtraGrid.Columns.GridColumn
        Me.CityColumn = New DevExpress.XtraGrid.Columns.GridColumn
        Me.PostalCodeColumn = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ProvinceColumn = New DevExpress.XtraGrid.Columns.GridColumn
        Me.VatColumn = New DevExpress.XtraGrid.Columns.GridColumn
        Me.EmailColumn = New DevExpress.XtraGrid.Columns.GridColumn
        Me.PhoneColumn = New DevExpress.XtraGrid.Columns.GridColumn
        Me.FaxColumn = New DevExpress.XtraGrid.Columns.GridColumn
        Me.MobileColumn = New DevExpress.XtraGrid.Columns.GridColumn
        Me.CountryColumn = New DevExpress.XtraGrid.Columns.GridColumn
        Me.CountryLookupEdit = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.Countries = New DevExpress.Xpo.XPCollection(Me.components)
        Me.PaymentColumn = New DevExpress.XtraGrid.Columns.GridColumn
        Me.PaymentLookupEdit = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.Payments = New DevExpress.Xpo.XPCollection(Me.components)
        Me.DiscountColumn = New DevExpress.XtraGrid.Columns.GridColumn
        Me.DiscountEdit = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.BankAccountColumn = New DevExpress.XtraGrid.Columns.GridColumn
        Me.BankAccountEdit = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.NoteColumn = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ActiveColumn = New DevExpress.XtraGrid.Columns.GridColumn
        Me.WebColumn = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup
        Me.GridItem = New DevExpress.XtraLayout.LayoutControlItem
        Me.FlyoutPanel = New DevExpress.Utils.FlyoutPanel
        Me.FlyoutPanelControl = New DevExpress.Utils.FlyoutPanelControl
        Me.PhotoPanel = New ImageButtonPanel
        CType(Me.DataSession, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Suppliers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CountryLookupEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Countries, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PaymentLookupEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Payments, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DiscountEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BankAccountEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FlyoutPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlyoutPanel.SuspendLayout()
        CType(Me.FlyoutPanelControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlyoutPanelControl.SuspendLayout()
        Me.SuspendLayout()
        '
        'TopPanel
        '
        Me.TopPanel.Size = New System.Drawing.Size(803, 52)
        '
        'Suppliers
        '
        Me.Suppliers.ObjectType = GetType(CALTEVEX.COM.dati.fornitore)
        Me.Suppliers.Session = Me.DataSession
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.GridControl)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 52)
        Me.LayoutControl.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LayoutControl.Name = ResourceStringResolver.GetString(358643298)
        Me.LayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1117, 279, 250, 350)
        Me.LayoutControl.Root = Me.RootGroup
        Me.LayoutControl.Size = New System.Drawing.Size(803, 372)
        Me.LayoutControl.TabIndex = 1
        Me.LayoutControl.Text = ResourceStringResolver.GetString(358643298)
        '
        'GridControl
        '
        Me.GridControl.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridControl.DataSource = Me.Suppliers
        Me.GridControl.Location = New System.Drawing.Point(12, 4)
        Me.GridControl.MainView = Me.GridView
        Me.GridControl.Name = ResourceStringResolver.GetString(358725468)
        Me.GridControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.CountryLookupEdit, Me.PaymentLookupEdit, Me.DiscountEdit, Me.BankAccountEdit})
        Me.GridControl.Size = New System.Drawing.Size(779, 356)
        Me.GridControl.TabIndex = 9
        Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'GridView
        '
        Me.GridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.KeyColumn, Me.CodeColumn, Me.TaxIdColumn, Me.DescriptionColumn, Me.RankColumn, Me.AddressColumn, Me.CityColumn, Me.PostalCodeColumn, Me.ProvinceColumn, Me.VatColumn, Me.EmailColumn, Me.PhoneColumn, Me.FaxColumn, Me.MobileColumn, Me.CountryColumn, Me.PaymentColumn, Me.DiscountColumn, Me.BankAccountColumn, Me.NoteColumn, Me.ActiveColumn, Me.WebColumn})
        Me.GridView.GridControl = Me.GridControl
        Me.GridView.Name = ResourceStringResolver.GetString(358725451)
        Me.GridView.OptionsLayout.StoreDataSettings = False
        Me.GridView.OptionsView.ShowGroupPanel = False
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
        'TaxIdColumn
        '
        Me.TaxIdColumn.FieldName = ResourceStringResolver.GetString(358619135)
        Me.TaxIdColumn.Name = ResourceStringResolver.GetString(358725366)
        '
        'DescriptionColumn
        '
        Me.DescriptionColumn.FieldName = ResourceStringResolver.GetString(358618943)
        Me.DescriptionColumn.Name = ResourceStringResolver.GetString(358725335)
        Me.DescriptionColumn.Visible = True
        Me.DescriptionColumn.VisibleIndex = 1
        Me.DescriptionColumn.Width = 282
        '
        'RankColumn
        '
        Me.RankColumn.FieldName = ResourceStringResolver.GetString(358632925)
        Me.RankColumn.Name = ResourceStringResolver.GetString(358961319)
        Me.RankColumn.Visible = True
        Me.RankColumn.VisibleIndex = 0
        Me.RankColumn.Width = 68
        '
        'AddressColumn
        '
        Me.AddressColumn.FieldName = ResourceStringResolver.GetString(358839816)
        Me.AddressColumn.Name = ResourceStringResolver.GetString(358988624)
        Me.AddressColumn.Width = 253
        '
        'CityColumn
        '
        Me.CityColumn.FieldName = ResourceStringResolver.GetString(358821765)
        Me.CityColumn.Name = ResourceStringResolver.GetString(358821301)
        Me.CityColumn.Width = 225
        '
        'PostalCodeColumn
        '
        Me.PostalCodeColumn.FieldName = ResourceStringResolver.GetString(358839916)
        Me.PostalCodeColumn.Name = ResourceStringResolver.GetString(358988613)
        Me.PostalCodeColumn.Width = 98
        '
        'ProvinceColumn
        '
        Me.ProvinceColumn.FieldName = ResourceStringResolver.GetString(358821287)
        Me.ProvinceColumn.Name = ResourceStringResolver.GetString(358821271)
        Me.ProvinceColumn.Width = 87
        '
        'VatColumn
        '
        Me.VatColumn.FieldName = ResourceStringResolver.GetString(358821562)
        Me.VatColumn.Name = ResourceStringResolver.GetString(358996042)
        Me.VatColumn.Visible = True
        Me.VatColumn.VisibleIndex = 5
        '
        'EmailColumn
        '
        Me.EmailColumn.FieldName = ResourceStringResolver.GetString(358840784)
        Me.EmailColumn.Name = ResourceStringResolver.GetString(358998745)
        Me.EmailColumn.Visible = True
        Me.EmailColumn.VisibleIndex = 2
        Me.EmailColumn.Width = 179
        '
        'PhoneColumn
        '
        Me.PhoneColumn.FieldName = ResourceStringResolver.GetString(358799665)
        Me.PhoneColumn.Name = ResourceStringResolver.GetString(358988472)
        Me.PhoneColumn.Visible = True
        Me.PhoneColumn.VisibleIndex = 3
        Me.PhoneColumn.Width = 110
        '
        'FaxColumn
        '
        Me.FaxColumn.FieldName = ResourceStringResolver.GetString(358820985)
        Me.FaxColumn.Name = ResourceStringResolver.GetString(358996009)
        Me.FaxColumn.Width = 252
        '
        'MobileColumn
        '
        Me.MobileColumn.FieldName = ResourceStringResolver.GetString(358799827)
        Me.MobileColumn.Name = ResourceStringResolver.GetString(358998728)
        Me.MobileColumn.Visible = True
        Me.MobileColumn.VisibleIndex = 4
        Me.MobileColumn.Width = 122
        '
        'CountryColumn
        '
        Me.CountryColumn.ColumnEdit = Me.CountryLookupEdit
        Me.CountryColumn.FieldName = ResourceStringResolver.GetString(358871364)
        Me.CountryColumn.Name = ResourceStringResolver.GetString(358996433)
        '
        'CountryLookupEdit
        '
        Me.CountryLookupEdit.AutoHeight = False
        Me.CountryLookupEdit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CountryLookupEdit.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358618943), ResourceStringResolver.GetString(358618943), 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.CountryLookupEdit.DataSource = Me.Countries
        Me.CountryLookupEdit.DisplayMember = ResourceStringResolver.GetString(358618943)
        Me.CountryLookupEdit.Name = ResourceStringResolver.GetString(358960612)
        Me.CountryLookupEdit.NullText = ResourceStringResolver.GetString(358806624)
        Me.CountryLookupEdit.ValueMember = ResourceStringResolver.GetString(358619135)
        '
        'Countries
        '
        Me.Countries.ObjectType = GetType(CALTEVEX.COM.dati.nazione)
        Me.Countries.Session = Me.DataSession
        '
        'PaymentColumn
        '
        Me.PaymentColumn.ColumnEdit = Me.PaymentLookupEdit
        Me.PaymentColumn.FieldName = ResourceStringResolver.GetString(358871421)
        Me.PaymentColumn.Name = ResourceStringResolver.GetString(358735814)
        '
        'PaymentLookupEdit
        '
        Me.PaymentLookupEdit.AutoHeight = False
        Me.PaymentLookupEdit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PaymentLookupEdit.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358618943), ResourceStringResolver.GetString(358618943), 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358864754), ResourceStringResolver.GetString(358838391), 92, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358838369), ResourceStringResolver.GetString(358838357), 42, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358766420), ResourceStringResolver.GetString(358766420), 48, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far)})
        Me.PaymentLookupEdit.DataSource = Me.Payments
        Me.PaymentLookupEdit.DisplayMember = ResourceStringResolver.GetString(358618943)
        Me.PaymentLookupEdit.Name = ResourceStringResolver.GetString(358998567)
        Me.PaymentLookupEdit.ValueMember = ResourceStringResolver.GetString(358619135)
        '
        'Payments
        '
        Me.Payments.ObjectType = GetType(CALTEVEX.COM.dati.pagamento)
        Me.Payments.Session = Me.DataSession
        '
        'DiscountColumn
        '
        Me.DiscountColumn.ColumnEdit = Me.DiscountEdit
        Me.DiscountColumn.DisplayFormat.FormatString = ResourceStringResolver.GetString(358634584)
        Me.DiscountColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.DiscountColumn.FieldName = ResourceStringResolver.GetString(358871514)
        Me.DiscountColumn.Name = ResourceStringResolver.GetString(358998546)
        '
        'DiscountEdit
        '
        Me.DiscountEdit.AutoHeight = False
        Me.DiscountEdit.Name = ResourceStringResolver.GetString(358998539)
        '
        'BankAccountColumn
        '
        Me.BankAccountColumn.ColumnEdit = Me.BankAccountEdit
        Me.BankAccountColumn.FieldName = ResourceStringResolver.GetString(358871308)
        Me.BankAccountColumn.Name = ResourceStringResolver.GetString(358998648)
        '
        'BankAccountEdit
        '
        Me.BankAccountEdit.AutoHeight = False
        Me.BankAccountEdit.MaxLength = 20
        Me.BankAccountEdit.Name = ResourceStringResolver.GetString(358998612)
        '
        'NoteColumn
        '
        Me.NoteColumn.FieldName = ResourceStringResolver.GetString(358871341)
        Me.NoteColumn.Name = ResourceStringResolver.GetString(358998593)
        '
        'ActiveColumn
        '
        Me.ActiveColumn.FieldName = ResourceStringResolver.GetString(358871479)
        Me.ActiveColumn.Name = ResourceStringResolver.GetString(358998463)
        '
        'WebColumn
        '
        Me.WebColumn.FieldName = ResourceStringResolver.GetString(358839856)
        Me.WebColumn.Name = ResourceStringResolver.GetString(358998440)
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = ResourceStringResolver.GetString(358631559)
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.GridItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = ResourceStringResolver.GetString(358631559)
        Me.RootGroup.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 2, 10)
        Me.RootGroup.Size = New System.Drawing.Size(803, 372)
        Me.RootGroup.Text = ResourceStringResolver.GetString(358631559)
        Me.RootGroup.TextVisible = False
        '
        'GridItem
        '
        Me.GridItem.Control = Me.GridControl
        Me.GridItem.CustomizationFormText = ResourceStringResolver.GetString(358725860)
        Me.GridItem.Location = New System.Drawing.Point(0, 0)
        Me.GridItem.Name = ResourceStringResolver.GetString(358725860)
        Me.GridItem.Size = New System.Drawing.Size(783, 360)
        Me.GridItem.Text = ResourceStringResolver.GetString(358725860)
        Me.GridItem.TextSize = New System.Drawing.Size(0, 0)
        Me.GridItem.TextToControlDistance = 0
        Me.GridItem.TextVisible = False
        '
        'FlyoutPanel
        '
        Me.FlyoutPanel.Controls.Add(Me.FlyoutPanelControl)
        Me.FlyoutPanel.Location = New System.Drawing.Point(125, 184)
        Me.FlyoutPanel.Name = ResourceStringResolver.GetString(358740824)
        Me.FlyoutPanel.OptionsButtonPanel.ButtonPanelContentAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.FlyoutPanel.OptionsButtonPanel.Buttons.AddRange(New DevExpress.XtraEditors.ButtonPanel.IBaseButton() {New DevExpress.Utils.PeekFormButton()})
        Me.FlyoutPanel.Size = New System.Drawing.Size(86, 97)
        Me.FlyoutPanel.TabIndex = 12
        '
        'FlyoutPanelControl
        '
        Me.FlyoutPanelControl.Controls.Add(Me.PhotoPanel)
        Me.FlyoutPanelControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlyoutPanelControl.FlyoutPanel = Me.FlyoutPanel
        Me.FlyoutPanelControl.Location = New System.Drawing.Point(0, 0)
        Me.FlyoutPanelControl.Name = ResourceStringResolver.GetString(358740663)
        Me.FlyoutPanelControl.Size = New System.Drawing.Size(86, 97)
        Me.FlyoutPanelControl.TabIndex = 0
        '
        'PhotoPanel
        '
        Me.PhotoPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PhotoPanel.Location = New System.Drawing.Point(2, 2)
        Me.PhotoPanel.Name = ResourceStringResolver.GetString(358998426)
        Me.PhotoPanel.Size = New System.Drawing.Size(82, 93)
        Me.PhotoPanel.TabIndex = 0
        '
        'SupplierForm
        '
        Me.Appearance.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358627232), 10.0!)
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LayoutControl)
        Me.Controls.Add(Me.FlyoutPanel)
        Me.Name = ResourceStringResolver.GetString(358625933)
        Me.Size = New System.Drawing.Size(803, 424)
        Me.Controls.SetChildIndex(Me.TopPanel, 0)
        Me.Controls.SetChildIndex(Me.FlyoutPanel, 0)
        Me.Controls.SetChildIndex(Me.LayoutControl, 0)
        CType(Me.DataSession, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Suppliers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CountryLookupEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Countries, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PaymentLookupEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Payments, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DiscountEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BankAccountEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FlyoutPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlyoutPanel.ResumeLayout(False)
        CType(Me.FlyoutPanelControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlyoutPanelControl.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Suppliers As DevExpress.Xpo.XPCollection
    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Public WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents GridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents KeyColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CodeColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TaxIdColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DescriptionColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RankColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents AddressColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CityColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PostalCodeColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ProvinceColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents EmailColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PhoneColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents FaxColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MobileColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents FlyoutPanel As DevExpress.Utils.FlyoutPanel
    Friend WithEvents FlyoutPanelControl As DevExpress.Utils.FlyoutPanelControl
    Friend WithEvents PhotoPanel As ImageButtonPanel
    Friend WithEvents Countries As DevExpress.Xpo.XPCollection
    Friend WithEvents CountryColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CountryLookupEdit As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents Payments As DevExpress.Xpo.XPCollection
    Friend WithEvents PaymentColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PaymentLookupEdit As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents VatColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DiscountColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DiscountEdit As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents BankAccountColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents NoteColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ActiveColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BankAccountEdit As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents WebColumn As DevExpress.XtraGrid.Columns.GridColumn

End Class
