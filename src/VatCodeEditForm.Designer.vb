<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VatCodeEditForm
    Inherits ToolbarForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(VatCodeEditForm))
        Me.DataLayout = New DevExpress.XtraDataLayout.DataLayoutControl()
        Me.NameEdit = New DevExpress.XtraEditors.TextEdit()
        Me.VatCodes = New DevExpress.Xpo.XPCollection(Me.components)
        Me.GroupLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.RateLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.ActiveEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.CaptionEdit = New DevExpress.XtraEditors.TextEdit()
        Me.DescriptionEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.GidItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ContentGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.DescriptionItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CodeItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CaptionItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.RateItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ActiveItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.GroupItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.NameItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BottomSpaceItem = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.GetSession(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DataLayout.SuspendLayout()
        CType(Me.NameEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VatCodes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RateLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ActiveEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CaptionEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DescriptionEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CodeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GidItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ContentGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DescriptionItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CodeItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CaptionItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RateItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ActiveItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NameItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BottomSpaceItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataLayout
        '
        Me.DataLayout.Controls.Add(Me.NameEdit)
        Me.DataLayout.Controls.Add(Me.GroupLookUp)
        Me.DataLayout.Controls.Add(Me.RateLookUp)
        Me.DataLayout.Controls.Add(Me.ActiveEdit)
        Me.DataLayout.Controls.Add(Me.CaptionEdit)
        Me.DataLayout.Controls.Add(Me.DescriptionEdit)
        Me.DataLayout.Controls.Add(Me.CodeEdit)
        Me.DataLayout.DataSource = Me.VatCodes
        Me.DataLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataLayout.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.GidItem})
        Me.DataLayout.Location = New System.Drawing.Point(0, 55)
        Me.DataLayout.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DataLayout.Name = "DataLayoutControl1"
        Me.DataLayout.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(461, 463, 250, 350)
        Me.DataLayout.Root = Me.RootGroup
        Me.DataLayout.Size = New System.Drawing.Size(824, 288)
        Me.DataLayout.TabIndex = 3
        Me.DataLayout.Text = "DataLayoutControl1"
        '
        'NameEdit
        '
        Me.NameEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.VatCodes, "percentualeIva", True))
        Me.NameEdit.Location = New System.Drawing.Point(12, 212)
        Me.NameEdit.MenuManager = Me.GetBarManager()
        Me.NameEdit.Name = "NameEdit"
        Me.NameEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.NameEdit.Properties.Appearance.Options.UseFont = True
        Me.NameEdit.Size = New System.Drawing.Size(800, 26)
        Me.NameEdit.StyleController = Me.DataLayout
        Me.NameEdit.TabIndex = 11
        '
        'VatCodes
        '
        Me.VatCodes.LoadingEnabled = False
        Me.VatCodes.ObjectType = GetType(CALTEVEX.COM.dati.codiciIVA)
        Me.VatCodes.Session = Me.GetSession()
        '
        'GroupLookUp
        '
        Me.GroupLookUp.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.VatCodes, "natura", True))
        Me.GroupLookUp.Location = New System.Drawing.Point(96, 142)
        Me.GroupLookUp.MenuManager = Me.GetBarManager()
        Me.GroupLookUp.Name = "GroupLookUp"
        Me.GroupLookUp.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.GroupLookUp.Properties.Appearance.Options.UseFont = True
        Me.GroupLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GroupLookUp.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("gid", "gid"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", "descrizione")})
        Me.GroupLookUp.Size = New System.Drawing.Size(716, 26)
        Me.GroupLookUp.StyleController = Me.DataLayout
        Me.GroupLookUp.TabIndex = 10
        '
        'RateLookUp
        '
        Me.RateLookUp.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.VatCodes, "esigibilita", True))
        Me.RateLookUp.Location = New System.Drawing.Point(301, 96)
        Me.RateLookUp.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RateLookUp.MenuManager = Me.GetBarManager()
        Me.RateLookUp.Name = "RateLookUp"
        Me.RateLookUp.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.RateLookUp.Properties.Appearance.Options.UseFont = True
        Me.RateLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RateLookUp.Size = New System.Drawing.Size(511, 26)
        Me.RateLookUp.StyleController = Me.DataLayout
        Me.RateLookUp.TabIndex = 9
        '
        'ActiveEdit
        '
        Me.ActiveEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.VatCodes, "ExportIva", True))
        Me.ActiveEdit.Location = New System.Drawing.Point(301, 12)
        Me.ActiveEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ActiveEdit.Name = "ActiveEdit"
        Me.ActiveEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.ActiveEdit.Properties.Appearance.Options.UseFont = True
        Me.ActiveEdit.Properties.Caption = ""
        Me.ActiveEdit.Size = New System.Drawing.Size(511, 19)
        Me.ActiveEdit.StyleController = Me.DataLayout
        Me.ActiveEdit.TabIndex = 8
        '
        'CaptionEdit
        '
        Me.CaptionEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.VatCodes, "descrizione", True))
        Me.CaptionEdit.Location = New System.Drawing.Point(96, 50)
        Me.CaptionEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CaptionEdit.Name = "CaptionEdit"
        Me.CaptionEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.CaptionEdit.Properties.Appearance.Options.UseFont = True
        Me.CaptionEdit.Size = New System.Drawing.Size(716, 26)
        Me.CaptionEdit.StyleController = Me.DataLayout
        Me.CaptionEdit.TabIndex = 5
        '
        'DescriptionEdit
        '
        Me.DescriptionEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.VatCodes, "note", True))
        Me.DescriptionEdit.Location = New System.Drawing.Point(96, 96)
        Me.DescriptionEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DescriptionEdit.MaximumSize = New System.Drawing.Size(117, 0)
        Me.DescriptionEdit.Name = "DescriptionEdit"
        Me.DescriptionEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.DescriptionEdit.Properties.Appearance.Options.UseFont = True
        Me.DescriptionEdit.Size = New System.Drawing.Size(117, 26)
        Me.DescriptionEdit.StyleController = Me.DataLayout
        Me.DescriptionEdit.TabIndex = 6
        '
        'CodeEdit
        '
        Me.CodeEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.VatCodes, "percentuale", True))
        Me.CodeEdit.Location = New System.Drawing.Point(96, 12)
        Me.CodeEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CodeEdit.MaximumSize = New System.Drawing.Size(117, 0)
        Me.CodeEdit.Name = "CodeEdit"
        Me.CodeEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.CodeEdit.Properties.Appearance.Options.UseFont = True
        Me.CodeEdit.Size = New System.Drawing.Size(117, 26)
        Me.CodeEdit.StyleController = Me.DataLayout
        Me.CodeEdit.TabIndex = 7
        '
        'GidItem
        '
        Me.GidItem.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.GidItem.AppearanceItemCaption.Options.UseFont = True
        Me.GidItem.CustomizationFormText = "gid"
        Me.GidItem.Location = New System.Drawing.Point(0, 0)
        Me.GidItem.Name = "GidItem"
        Me.GidItem.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 10)
        Me.GidItem.Size = New System.Drawing.Size(686, 46)
        Me.GidItem.Text = "gid"
        Me.GidItem.TextSize = New System.Drawing.Size(97, 19)
        Me.GidItem.TextToControlDistance = 5
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "Root"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ContentGroup})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "Root"
        Me.RootGroup.Size = New System.Drawing.Size(824, 288)
        Me.RootGroup.Text = "Root"
        Me.RootGroup.TextVisible = False
        '
        'ContentGroup
        '
        Me.ContentGroup.AllowDrawBackground = False
        Me.ContentGroup.CustomizationFormText = "Dati"
        Me.ContentGroup.GroupBordersVisible = False
        Me.ContentGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.DescriptionItem, Me.CodeItem, Me.CaptionItem, Me.RateItem, Me.ActiveItem, Me.GroupItem, Me.NameItem, Me.BottomSpaceItem})
        Me.ContentGroup.Location = New System.Drawing.Point(0, 0)
        Me.ContentGroup.Name = "Dati"
        Me.ContentGroup.Size = New System.Drawing.Size(804, 268)
        Me.ContentGroup.Text = "Dati"
        '
        'DescriptionItem
        '
        Me.DescriptionItem.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.DescriptionItem.AppearanceItemCaption.Options.UseFont = True
        Me.DescriptionItem.Control = Me.DescriptionEdit
        Me.DescriptionItem.CustomizationFormText = "note"
        Me.DescriptionItem.Location = New System.Drawing.Point(0, 76)
        Me.DescriptionItem.Name = "DescriptionItem"
        Me.DescriptionItem.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 10)
        Me.DescriptionItem.Size = New System.Drawing.Size(205, 46)
        Me.DescriptionItem.Text = "note"
        Me.DescriptionItem.TextSize = New System.Drawing.Size(81, 19)
        '
        'CodeItem
        '
        Me.CodeItem.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.CodeItem.AppearanceItemCaption.Options.UseFont = True
        Me.CodeItem.Control = Me.CodeEdit
        Me.CodeItem.CustomizationFormText = "percentuale"
        Me.CodeItem.Location = New System.Drawing.Point(0, 0)
        Me.CodeItem.Name = "CodeItem"
        Me.CodeItem.Size = New System.Drawing.Size(205, 30)
        Me.CodeItem.Text = "percentuale"
        Me.CodeItem.TextSize = New System.Drawing.Size(81, 19)
        '
        'CaptionItem
        '
        Me.CaptionItem.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.CaptionItem.AppearanceItemCaption.Options.UseFont = True
        Me.CaptionItem.Control = Me.CaptionEdit
        Me.CaptionItem.CustomizationFormText = "descrizione"
        Me.CaptionItem.Location = New System.Drawing.Point(0, 30)
        Me.CaptionItem.Name = "CaptionItem"
        Me.CaptionItem.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 10)
        Me.CaptionItem.Size = New System.Drawing.Size(804, 46)
        Me.CaptionItem.Text = "descrizione"
        Me.CaptionItem.TextSize = New System.Drawing.Size(81, 19)
        '
        'RateItem
        '
        Me.RateItem.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.RateItem.AppearanceItemCaption.Options.UseFont = True
        Me.RateItem.Control = Me.RateLookUp
        Me.RateItem.CustomizationFormText = "natura demoninazione iva"
        Me.RateItem.Location = New System.Drawing.Point(205, 76)
        Me.RateItem.Name = "RateItem"
        Me.RateItem.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 10)
        Me.RateItem.Size = New System.Drawing.Size(599, 46)
        Me.RateItem.Text = "natura demoninazione iva"
        Me.RateItem.TextSize = New System.Drawing.Size(81, 19)
        '
        'ActiveItem
        '
        Me.ActiveItem.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.ActiveItem.AppearanceItemCaption.Options.UseFont = True
        Me.ActiveItem.Control = Me.ActiveEdit
        Me.ActiveItem.CustomizationFormText = "export iva"
        Me.ActiveItem.Location = New System.Drawing.Point(205, 0)
        Me.ActiveItem.Name = "ActiveItem"
        Me.ActiveItem.Size = New System.Drawing.Size(599, 30)
        Me.ActiveItem.Text = "export iva"
        Me.ActiveItem.TextSize = New System.Drawing.Size(81, 19)
        '
        'GroupItem
        '
        Me.GroupItem.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.GroupItem.AppearanceItemCaption.Options.UseFont = True
        Me.GroupItem.Control = Me.GroupLookUp
        Me.GroupItem.CustomizationFormText = "codice iva"
        Me.GroupItem.Location = New System.Drawing.Point(0, 122)
        Me.GroupItem.Name = "GroupItem"
        Me.GroupItem.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 10)
        Me.GroupItem.Size = New System.Drawing.Size(804, 46)
        Me.GroupItem.Text = "codice iva"
        Me.GroupItem.TextSize = New System.Drawing.Size(81, 19)
        '
        'NameItem
        '
        Me.NameItem.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.NameItem.AppearanceItemCaption.Options.UseFont = True
        Me.NameItem.Control = Me.NameEdit
        Me.NameItem.CustomizationFormText = "percentuale iva riportata in fattura"
        Me.NameItem.Location = New System.Drawing.Point(0, 168)
        Me.NameItem.Name = "NameItem"
        Me.NameItem.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 10)
        Me.NameItem.Size = New System.Drawing.Size(804, 70)
        Me.NameItem.Text = "percentuale iva riportata in fattura"
        Me.NameItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.NameItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.NameItem.TextSize = New System.Drawing.Size(161, 19)
        Me.NameItem.TextToControlDistance = 5
        '
        'BottomSpaceItem
        '
        Me.BottomSpaceItem.AllowHotTrack = False
        Me.BottomSpaceItem.CustomizationFormText = "Span"
        Me.BottomSpaceItem.Location = New System.Drawing.Point(0, 238)
        Me.BottomSpaceItem.Name = "Span"
        Me.BottomSpaceItem.Size = New System.Drawing.Size(804, 30)
        Me.BottomSpaceItem.Text = "Span"
        Me.BottomSpaceItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'VatCodeEditForm
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(824, 370)
        Me.Controls.Add(Me.DataLayout)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Name = "VatCodeEditForm"
        Me.Text = "Aliquota iva"
        Me.Controls.SetChildIndex(Me.DataLayout, 0)
        CType(Me.GetSession(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataLayout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DataLayout.ResumeLayout(False)
        CType(Me.NameEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VatCodes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RateLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ActiveEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CaptionEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DescriptionEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CodeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GidItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ContentGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DescriptionItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CodeItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CaptionItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RateItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ActiveItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NameItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BottomSpaceItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents VatCodes As DevExpress.Xpo.XPCollection
    Friend WithEvents DataLayout As DevExpress.XtraDataLayout.DataLayoutControl
    Friend WithEvents CaptionEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DescriptionEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ContentGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents GidItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CaptionItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DescriptionItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CodeItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ActiveEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ActiveItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents RateLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents RateItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents NameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GroupLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents GroupItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents NameItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BottomSpaceItem As DevExpress.XtraLayout.EmptySpaceItem
End Class
