<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DataEntryForm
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.LayoutControl = New DevExpress.XtraDataLayout.DataLayoutControl()
        Me.NotesEdit = New DevExpress.XtraEditors.TextEdit()
        Me.Records = New DevExpress.Xpo.XPCollection(Me.components)
        Me.TitleEdit = New DevExpress.XtraEditors.TextEdit()
        Me.NumberEdit = New DevExpress.XtraEditors.TextEdit()
        Me.DateEdit = New DevExpress.XtraEditors.TextEdit()
        Me.NameEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ShortNameEdit = New DevExpress.XtraEditors.TextEdit()
        Me.RegionEdit = New DevExpress.XtraEditors.TextEdit()
        Me.YearEdit = New DevExpress.XtraEditors.TextEdit()
        Me.AddressEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ArticleEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PostalCodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.DescriptionEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PhotoEdit = New DevExpress.XtraEditors.PictureEdit()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.MainGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TitleItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DetailsGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.NameItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ShortNameItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.RegionItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.YearItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.AddressItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.NumberDateGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.NumberItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DateItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BottomGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ArticleItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.PostalCodeItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DescriptionItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.NotesItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.PhotoItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SpacerGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        CType(Me.GetSession(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.NotesEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Records, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TitleEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumberEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NameEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ShortNameEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RegionEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.YearEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AddressEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArticleEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PostalCodeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DescriptionEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PhotoEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TitleItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NameItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ShortNameItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RegionItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.YearItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AddressItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumberDateGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumberItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BottomGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArticleItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PostalCodeItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DescriptionItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NotesItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PhotoItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpacerGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.NotesEdit)
        Me.LayoutControl.Controls.Add(Me.TitleEdit)
        Me.LayoutControl.Controls.Add(Me.NumberEdit)
        Me.LayoutControl.Controls.Add(Me.DateEdit)
        Me.LayoutControl.Controls.Add(Me.NameEdit)
        Me.LayoutControl.Controls.Add(Me.ShortNameEdit)
        Me.LayoutControl.Controls.Add(Me.RegionEdit)
        Me.LayoutControl.Controls.Add(Me.YearEdit)
        Me.LayoutControl.Controls.Add(Me.AddressEdit)
        Me.LayoutControl.Controls.Add(Me.ArticleEdit)
        Me.LayoutControl.Controls.Add(Me.PostalCodeEdit)
        Me.LayoutControl.Controls.Add(Me.DescriptionEdit)
        Me.LayoutControl.Controls.Add(Me.PhotoEdit)
        Me.LayoutControl.DataSource = Me.Records
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 55)
        Me.LayoutControl.Name = ResourceStringResolver.GetString(358793918)
        Me.LayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1124, 208, 250, 350)
        Me.LayoutControl.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignMode.AlignInGroups
        Me.LayoutControl.OptionsView.HighlightFocusedItem = True
        Me.LayoutControl.OptionsView.UseParentAutoScaleFactor = True
        Me.LayoutControl.Root = Me.RootGroup
        Me.LayoutControl.Size = New System.Drawing.Size(791, 338)
        Me.LayoutControl.TabIndex = 5
        Me.LayoutControl.Text = ResourceStringResolver.GetString(358793918)
        '
        'NotesEdit
        '
        Me.NotesEdit.DataBindings.Add(New System.Windows.Forms.Binding(ResourceStringResolver.GetString(358793286), Me.Records, ResourceStringResolver.GetString(358840016), True))
        Me.NotesEdit.Location = New System.Drawing.Point(444, 289)
        Me.NotesEdit.Name = ResourceStringResolver.GetString(358840002)
        Me.NotesEdit.Size = New System.Drawing.Size(323, 20)
        Me.NotesEdit.StyleController = Me.LayoutControl
        Me.NotesEdit.TabIndex = 20
        '
        'Records
        '
        Me.Records.ObjectType = GetType(dati.Company)
        Me.Records.Session = Me.GetSession()
        '
        'TitleEdit
        '
        Me.TitleEdit.DataBindings.Add(New System.Windows.Forms.Binding(ResourceStringResolver.GetString(358793286), Me.Records, ResourceStringResolver.GetString(358618943), True))
        Me.TitleEdit.Location = New System.Drawing.Point(12, 28)
        Me.TitleEdit.Name = ResourceStringResolver.GetString(358805524)
        Me.TitleEdit.Size = New System.Drawing.Size(546, 20)
        Me.TitleEdit.StyleController = Me.LayoutControl
        Me.TitleEdit.TabIndex = 4
        '
        'NumberEdit
        '
        Me.NumberEdit.DataBindings.Add(New System.Windows.Forms.Binding(ResourceStringResolver.GetString(358793286), Me.Records, ResourceStringResolver.GetString(358839856), True))
        Me.NumberEdit.Location = New System.Drawing.Point(94, 198)
        Me.NumberEdit.Name = ResourceStringResolver.GetString(358839847)
        Me.NumberEdit.Size = New System.Drawing.Size(271, 20)
        Me.NumberEdit.StyleController = Me.LayoutControl
        Me.NumberEdit.TabIndex = 5
        '
        'DateEdit
        '
        Me.DateEdit.DataBindings.Add(New System.Windows.Forms.Binding(ResourceStringResolver.GetString(358793286), Me.Records, ResourceStringResolver.GetString(358839826), True))
        Me.DateEdit.Location = New System.Drawing.Point(439, 198)
        Me.DateEdit.Name = ResourceStringResolver.GetString(358839835)
        Me.DateEdit.Size = New System.Drawing.Size(328, 20)
        Me.DateEdit.StyleController = Me.LayoutControl
        Me.DateEdit.TabIndex = 6
        '
        'NameEdit
        '
        Me.NameEdit.DataBindings.Add(New System.Windows.Forms.Binding(ResourceStringResolver.GetString(358793286), Me.Records, ResourceStringResolver.GetString(358839816), True))
        Me.NameEdit.Location = New System.Drawing.Point(64, 83)
        Me.NameEdit.Name = ResourceStringResolver.GetString(358839934)
        Me.NameEdit.Size = New System.Drawing.Size(482, 20)
        Me.NameEdit.StyleController = Me.LayoutControl
        Me.NameEdit.TabIndex = 7
        '
        'ShortNameEdit
        '
        Me.ShortNameEdit.DataBindings.Add(New System.Windows.Forms.Binding(ResourceStringResolver.GetString(358793286), Me.Records, ResourceStringResolver.GetString(358839916), True))
        Me.ShortNameEdit.Location = New System.Drawing.Point(64, 107)
        Me.ShortNameEdit.Name = ResourceStringResolver.GetString(358839890)
        Me.ShortNameEdit.Size = New System.Drawing.Size(123, 20)
        Me.ShortNameEdit.StyleController = Me.LayoutControl
        Me.ShortNameEdit.TabIndex = 8
        '
        'RegionEdit
        '
        Me.RegionEdit.DataBindings.Add(New System.Windows.Forms.Binding(ResourceStringResolver.GetString(358793286), Me.Records, ResourceStringResolver.GetString(358821765), True))
        Me.RegionEdit.Location = New System.Drawing.Point(231, 107)
        Me.RegionEdit.Name = ResourceStringResolver.GetString(358821181)
        Me.RegionEdit.Size = New System.Drawing.Size(212, 20)
        Me.RegionEdit.StyleController = Me.LayoutControl
        Me.RegionEdit.TabIndex = 9
        '
        'YearEdit
        '
        Me.YearEdit.DataBindings.Add(New System.Windows.Forms.Binding(ResourceStringResolver.GetString(358793286), Me.Records, ResourceStringResolver.GetString(358839872), True))
        Me.YearEdit.Location = New System.Drawing.Point(487, 107)
        Me.YearEdit.Name = ResourceStringResolver.GetString(358839735)
        Me.YearEdit.Properties.MaxLength = 4
        Me.YearEdit.Size = New System.Drawing.Size(59, 20)
        Me.YearEdit.StyleController = Me.LayoutControl
        Me.YearEdit.TabIndex = 10
        '
        'AddressEdit
        '
        Me.AddressEdit.DataBindings.Add(New System.Windows.Forms.Binding(ResourceStringResolver.GetString(358793286), Me.Records, ResourceStringResolver.GetString(358839714), True))
        Me.AddressEdit.Location = New System.Drawing.Point(64, 131)
        Me.AddressEdit.Name = ResourceStringResolver.GetString(358839700)
        Me.AddressEdit.Size = New System.Drawing.Size(482, 20)
        Me.AddressEdit.StyleController = Me.LayoutControl
        Me.AddressEdit.TabIndex = 11
        '
        'ArticleEdit
        '
        Me.ArticleEdit.DataBindings.Add(New System.Windows.Forms.Binding(ResourceStringResolver.GetString(358793286), Me.Records, ResourceStringResolver.GetString(358839694), True))
        Me.ArticleEdit.Location = New System.Drawing.Point(70, 265)
        Me.ArticleEdit.Name = ResourceStringResolver.GetString(358839796)
        Me.ArticleEdit.Size = New System.Drawing.Size(324, 20)
        Me.ArticleEdit.StyleController = Me.LayoutControl
        Me.ArticleEdit.TabIndex = 12
        '
        'PostalCodeEdit
        '
        Me.PostalCodeEdit.DataBindings.Add(New System.Windows.Forms.Binding(ResourceStringResolver.GetString(358793286), Me.Records, ResourceStringResolver.GetString(358820985), True))
        Me.PostalCodeEdit.Location = New System.Drawing.Point(444, 265)
        Me.PostalCodeEdit.Name = ResourceStringResolver.GetString(358820975)
        Me.PostalCodeEdit.Size = New System.Drawing.Size(323, 20)
        Me.PostalCodeEdit.StyleController = Me.LayoutControl
        Me.PostalCodeEdit.TabIndex = 13
        '
        'DescriptionEdit
        '
        Me.DescriptionEdit.DataBindings.Add(New System.Windows.Forms.Binding(ResourceStringResolver.GetString(358793286), Me.Records, ResourceStringResolver.GetString(358695877), True))
        Me.DescriptionEdit.Location = New System.Drawing.Point(70, 289)
        Me.DescriptionEdit.Name = ResourceStringResolver.GetString(358820957)
        Me.DescriptionEdit.Size = New System.Drawing.Size(324, 20)
        Me.DescriptionEdit.StyleController = Me.LayoutControl
        Me.DescriptionEdit.TabIndex = 14
        '
        'PhotoEdit
        '
        Me.PhotoEdit.DataBindings.Add(New System.Windows.Forms.Binding(ResourceStringResolver.GetString(358793286), Me.Records, ResourceStringResolver.GetString(358839778), True))
        Me.PhotoEdit.Location = New System.Drawing.Point(562, 28)
        Me.PhotoEdit.Name = ResourceStringResolver.GetString(358839764)
        Me.PhotoEdit.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.PhotoEdit.Size = New System.Drawing.Size(217, 135)
        Me.PhotoEdit.StyleController = Me.LayoutControl
        Me.PhotoEdit.TabIndex = 19
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = ResourceStringResolver.GetString(358645110)
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.MainGroup, Me.SpacerGroup})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = ResourceStringResolver.GetString(358645110)
        Me.RootGroup.Size = New System.Drawing.Size(791, 338)
        Me.RootGroup.Text = ResourceStringResolver.GetString(358645110)
        Me.RootGroup.TextVisible = False
        '
        'MainGroup
        '
        Me.MainGroup.AllowDrawBackground = False
        Me.MainGroup.CustomizationFormText = ResourceStringResolver.GetString(358809122)
        Me.MainGroup.GroupBordersVisible = False
        Me.MainGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TitleItem, Me.DetailsGroup, Me.NumberDateGroup, Me.BottomGroup, Me.PhotoItem})
        Me.MainGroup.Location = New System.Drawing.Point(0, 0)
        Me.MainGroup.Name = ResourceStringResolver.GetString(358809122)
        Me.MainGroup.Size = New System.Drawing.Size(771, 313)
        Me.MainGroup.Text = ResourceStringResolver.GetString(358809122)
        '
        'TitleItem
        '
        Me.TitleItem.Control = Me.TitleEdit
        Me.TitleItem.CustomizationFormText = ResourceStringResolver.GetString(358618943)
        Me.TitleItem.Location = New System.Drawing.Point(0, 0)
        Me.TitleItem.Name = ResourceStringResolver.GetString(358808358)
        Me.TitleItem.Size = New System.Drawing.Size(550, 40)
        Me.TitleItem.Text = ResourceStringResolver.GetString(358833352)
        Me.TitleItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.TitleItem.TextSize = New System.Drawing.Size(75, 13)
        '
        'DetailsGroup
        '
        Me.DetailsGroup.CustomizationFormText = ResourceStringResolver.GetString(358682648)
        Me.DetailsGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.NameItem, Me.ShortNameItem, Me.RegionItem, Me.YearItem, Me.AddressItem})
        Me.DetailsGroup.Location = New System.Drawing.Point(0, 40)
        Me.DetailsGroup.Name = ResourceStringResolver.GetString(358839758)
        Me.DetailsGroup.Size = New System.Drawing.Size(550, 115)
        Me.DetailsGroup.Text = ResourceStringResolver.GetString(358682648)
        '
        'NameItem
        '
        Me.NameItem.Control = Me.NameEdit
        Me.NameItem.CustomizationFormText = ResourceStringResolver.GetString(358839816)
        Me.NameItem.Location = New System.Drawing.Point(0, 0)
        Me.NameItem.Name = ResourceStringResolver.GetString(358839610)
        Me.NameItem.Size = New System.Drawing.Size(526, 24)
        Me.NameItem.Text = ResourceStringResolver.GetString(358839816)
        Me.NameItem.TextSize = New System.Drawing.Size(37, 13)
        '
        'ShortNameItem
        '
        Me.ShortNameItem.Control = Me.ShortNameEdit
        Me.ShortNameItem.CustomizationFormText = ResourceStringResolver.GetString(358839916)
        Me.ShortNameItem.Location = New System.Drawing.Point(0, 24)
        Me.ShortNameItem.Name = ResourceStringResolver.GetString(358839595)
        Me.ShortNameItem.Size = New System.Drawing.Size(167, 24)
        Me.ShortNameItem.Text = ResourceStringResolver.GetString(358839916)
        Me.ShortNameItem.TextSize = New System.Drawing.Size(37, 13)
        '
        'RegionItem
        '
        Me.RegionItem.Control = Me.RegionEdit
        Me.RegionItem.CustomizationFormText = ResourceStringResolver.GetString(358821765)
        Me.RegionItem.Location = New System.Drawing.Point(167, 24)
        Me.RegionItem.Name = ResourceStringResolver.GetString(358820506)
        Me.RegionItem.Size = New System.Drawing.Size(256, 24)
        Me.RegionItem.Text = ResourceStringResolver.GetString(358839576)
        Me.RegionItem.TextSize = New System.Drawing.Size(37, 13)
        '
        'YearItem
        '
        Me.YearItem.Control = Me.YearEdit
        Me.YearItem.CustomizationFormText = ResourceStringResolver.GetString(358839872)
        Me.YearItem.Location = New System.Drawing.Point(423, 24)
        Me.YearItem.Name = ResourceStringResolver.GetString(358839564)
        Me.YearItem.Size = New System.Drawing.Size(103, 24)
        Me.YearItem.Text = ResourceStringResolver.GetString(358839872)
        Me.YearItem.TextSize = New System.Drawing.Size(37, 13)
        '
        'AddressItem
        '
        Me.AddressItem.Control = Me.AddressEdit
        Me.AddressItem.CustomizationFormText = ResourceStringResolver.GetString(358839714)
        Me.AddressItem.Location = New System.Drawing.Point(0, 48)
        Me.AddressItem.Name = ResourceStringResolver.GetString(358839674)
        Me.AddressItem.Size = New System.Drawing.Size(526, 24)
        Me.AddressItem.Text = ResourceStringResolver.GetString(358839714)
        Me.AddressItem.TextSize = New System.Drawing.Size(37, 13)
        '
        'NumberDateGroup
        '
        Me.NumberDateGroup.CustomizationFormText = ResourceStringResolver.GetString(358839639)
        Me.NumberDateGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.NumberItem, Me.DateItem})
        Me.NumberDateGroup.Location = New System.Drawing.Point(0, 155)
        Me.NumberDateGroup.Name = ResourceStringResolver.GetString(358639155)
        Me.NumberDateGroup.Size = New System.Drawing.Size(771, 67)
        Me.NumberDateGroup.Text = ResourceStringResolver.GetString(358839639)
        '
        'NumberItem
        '
        Me.NumberItem.Control = Me.NumberEdit
        Me.NumberItem.CustomizationFormText = ResourceStringResolver.GetString(358839856)
        Me.NumberItem.Location = New System.Drawing.Point(0, 0)
        Me.NumberItem.Name = ResourceStringResolver.GetString(358839618)
        Me.NumberItem.Size = New System.Drawing.Size(345, 24)
        Me.NumberItem.Text = ResourceStringResolver.GetString(358680978)
        Me.NumberItem.TextSize = New System.Drawing.Size(67, 13)
        '
        'DateItem
        '
        Me.DateItem.Control = Me.DateEdit
        Me.DateItem.CustomizationFormText = ResourceStringResolver.GetString(358839826)
        Me.DateItem.Location = New System.Drawing.Point(345, 0)
        Me.DateItem.Name = ResourceStringResolver.GetString(358839472)
        Me.DateItem.Size = New System.Drawing.Size(402, 24)
        Me.DateItem.Text = ResourceStringResolver.GetString(358681017)
        Me.DateItem.TextSize = New System.Drawing.Size(67, 13)
        '
        'BottomGroup
        '
        Me.BottomGroup.CustomizationFormText = ResourceStringResolver.GetString(358839456)
        Me.BottomGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ArticleItem, Me.PostalCodeItem, Me.DescriptionItem, Me.NotesItem})
        Me.BottomGroup.Location = New System.Drawing.Point(0, 222)
        Me.BottomGroup.Name = ResourceStringResolver.GetString(358631585)
        Me.BottomGroup.Size = New System.Drawing.Size(771, 91)
        Me.BottomGroup.Text = ResourceStringResolver.GetString(358839456)
        '
        'ArticleItem
        '
        Me.ArticleItem.Control = Me.ArticleEdit
        Me.ArticleItem.CustomizationFormText = ResourceStringResolver.GetString(358839694)
        Me.ArticleItem.Location = New System.Drawing.Point(0, 0)
        Me.ArticleItem.Name = ResourceStringResolver.GetString(358839443)
        Me.ArticleItem.Size = New System.Drawing.Size(374, 24)
        Me.ArticleItem.Text = ResourceStringResolver.GetString(358839694)
        Me.ArticleItem.TextSize = New System.Drawing.Size(43, 13)
        '
        'PostalCodeItem
        '
        Me.PostalCodeItem.Control = Me.PostalCodeEdit
        Me.PostalCodeItem.CustomizationFormText = ResourceStringResolver.GetString(358820985)
        Me.PostalCodeItem.Location = New System.Drawing.Point(374, 0)
        Me.PostalCodeItem.Name = ResourceStringResolver.GetString(358820136)
        Me.PostalCodeItem.Size = New System.Drawing.Size(373, 24)
        Me.PostalCodeItem.Text = ResourceStringResolver.GetString(358820985)
        Me.PostalCodeItem.TextSize = New System.Drawing.Size(43, 13)
        '
        'DescriptionItem
        '
        Me.DescriptionItem.Control = Me.DescriptionEdit
        Me.DescriptionItem.CustomizationFormText = ResourceStringResolver.GetString(358695877)
        Me.DescriptionItem.Location = New System.Drawing.Point(0, 24)
        Me.DescriptionItem.Name = ResourceStringResolver.GetString(358820371)
        Me.DescriptionItem.Size = New System.Drawing.Size(374, 24)
        Me.DescriptionItem.Text = ResourceStringResolver.GetString(358695877)
        Me.DescriptionItem.TextSize = New System.Drawing.Size(43, 13)
        '
        'NotesItem
        '
        Me.NotesItem.Control = Me.NotesEdit
        Me.NotesItem.CustomizationFormText = ResourceStringResolver.GetString(358839424)
        Me.NotesItem.Location = New System.Drawing.Point(374, 24)
        Me.NotesItem.Name = ResourceStringResolver.GetString(358839539)
        Me.NotesItem.Size = New System.Drawing.Size(373, 24)
        Me.NotesItem.Text = ResourceStringResolver.GetString(358839424)
        Me.NotesItem.TextSize = New System.Drawing.Size(43, 13)
        '
        'PhotoItem
        '
        Me.PhotoItem.Control = Me.PhotoEdit
        Me.PhotoItem.CustomizationFormText = ResourceStringResolver.GetString(358839520)
        Me.PhotoItem.Location = New System.Drawing.Point(550, 0)
        Me.PhotoItem.Name = ResourceStringResolver.GetString(358839511)
        Me.PhotoItem.Size = New System.Drawing.Size(221, 155)
        Me.PhotoItem.Text = ResourceStringResolver.GetString(358839520)
        Me.PhotoItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.PhotoItem.TextSize = New System.Drawing.Size(75, 13)
        '
        'SpacerGroup
        '
        Me.SpacerGroup.AllowDrawBackground = False
        Me.SpacerGroup.CustomizationFormText = ResourceStringResolver.GetString(358820742)
        Me.SpacerGroup.GroupBordersVisible = False
        Me.SpacerGroup.Location = New System.Drawing.Point(0, 313)
        Me.SpacerGroup.Name = ResourceStringResolver.GetString(358820742)
        Me.SpacerGroup.Size = New System.Drawing.Size(771, 5)
        Me.SpacerGroup.Text = ResourceStringResolver.GetString(358820742)
        '
        'DataEntryForm
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.ClientSize = New System.Drawing.Size(791, 420)
        Me.Controls.Add(Me.LayoutControl)
        Me.Name = ResourceStringResolver.GetString(358839493)
        Me.Controls.SetChildIndex(Me.LayoutControl, 0)
        CType(Me.GetSession(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.NotesEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Records, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TitleEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumberEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NameEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ShortNameEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RegionEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.YearEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AddressEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArticleEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PostalCodeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DescriptionEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PhotoEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TitleItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NameItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ShortNameItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RegionItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.YearItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AddressItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumberDateGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumberItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BottomGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArticleItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PostalCodeItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DescriptionItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NotesItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PhotoItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpacerGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LayoutControl As DevExpress.XtraDataLayout.DataLayoutControl
    Friend WithEvents TitleEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NumberEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ShortNameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RegionEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents YearEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AddressEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ArticleEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PostalCodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DescriptionEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents MainGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents TitleItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents NumberItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DateItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents NameItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ShortNameItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents RegionItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents YearItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents AddressItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ArticleItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PostalCodeItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DescriptionItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PhotoEdit As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents PhotoItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DetailsGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents NumberDateGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents BottomGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents NotesEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NotesItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Records As DevExpress.Xpo.XPCollection
    Friend WithEvents SpacerGroup As DevExpress.XtraLayout.LayoutControlGroup
    Private m_azi As dati.Company
End Class
