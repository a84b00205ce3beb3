<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class DiscountEditForm
    Inherits ToolbarForm

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso (Me.components IsNot Nothing) Then
            Me.components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Variabile di progettazione necessaria.
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Discounts = New DevExpress.Xpo.XPCollection(Me.components)
        Me.DataLayout = New DevExpress.XtraDataLayout.DataLayoutControl
        Me.ProducerLookup = New DevExpress.XtraEditors.LookUpEdit
        Me.Producers = New DevExpress.Xpo.XPCollection(Me.components)
        Me.CategoryLookup = New DevExpress.XtraEditors.LookUpEdit
        Me.Categories = New DevExpress.Xpo.XPCollection(Me.components)
        Me.TopSpin1 = New DevExpress.XtraEditors.SpinEdit
        Me.TopSpin2 = New DevExpress.XtraEditors.SpinEdit
        Me.TopSpin3 = New DevExpress.XtraEditors.SpinEdit
        Me.TopSpin4 = New DevExpress.XtraEditors.SpinEdit
        Me.TopSpin5 = New DevExpress.XtraEditors.SpinEdit
        Me.BottomSpin1 = New DevExpress.XtraEditors.SpinEdit
        Me.BottomSpin2 = New DevExpress.XtraEditors.SpinEdit
        Me.BottomSpin3 = New DevExpress.XtraEditors.SpinEdit
        Me.BottomSpin4 = New DevExpress.XtraEditors.SpinEdit
        Me.BottomSpin5 = New DevExpress.XtraEditors.SpinEdit
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup
        Me.TopGroup = New DevExpress.XtraLayout.LayoutControlGroup
        Me.ProducerItem = New DevExpress.XtraLayout.LayoutControlItem
        Me.CategoryItem = New DevExpress.XtraLayout.LayoutControlItem
        Me.DetailsGroup = New DevExpress.XtraLayout.LayoutControlGroup
        Me.TopSpinItem1 = New DevExpress.XtraLayout.LayoutControlItem
        Me.TopSpinItem2 = New DevExpress.XtraLayout.LayoutControlItem
        Me.TopSpinItem3 = New DevExpress.XtraLayout.LayoutControlItem
        Me.TopSpinItem4 = New DevExpress.XtraLayout.LayoutControlItem
        Me.TopSpinItem5 = New DevExpress.XtraLayout.LayoutControlItem
        Me.BottomSpinItem1 = New DevExpress.XtraLayout.LayoutControlItem
        Me.BottomSpinItem2 = New DevExpress.XtraLayout.LayoutControlItem
        Me.BottomSpinItem3 = New DevExpress.XtraLayout.LayoutControlItem
        Me.BottomSpinItem4 = New DevExpress.XtraLayout.LayoutControlItem
        Me.BottomSpinItem5 = New DevExpress.XtraLayout.LayoutControlItem
        Me.SpacerItem = New DevExpress.XtraLayout.EmptySpaceItem
        CType(Me.GetSession(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Discounts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DataLayout.SuspendLayout()
        CType(Me.ProducerLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Producers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CategoryLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Categories, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopSpin1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopSpin2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopSpin3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopSpin4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopSpin5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BottomSpin1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BottomSpin2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BottomSpin3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BottomSpin4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BottomSpin5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProducerItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CategoryItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopSpinItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopSpinItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopSpinItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopSpinItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopSpinItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BottomSpinItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BottomSpinItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BottomSpinItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BottomSpinItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BottomSpinItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpacerItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Discounts
        '
        Me.Discounts.LoadingEnabled = False
        Me.Discounts.ObjectType = GetType(CALTEVEX.COM.dati.sconto)
        Me.Discounts.Session = Me.GetSession()
        '
        'DataLayout
        '
        Me.DataLayout.Controls.Add(Me.ProducerLookup)
        Me.DataLayout.Controls.Add(Me.CategoryLookup)
        Me.DataLayout.Controls.Add(Me.TopSpin1)
        Me.DataLayout.Controls.Add(Me.TopSpin2)
        Me.DataLayout.Controls.Add(Me.TopSpin3)
        Me.DataLayout.Controls.Add(Me.TopSpin4)
        Me.DataLayout.Controls.Add(Me.TopSpin5)
        Me.DataLayout.Controls.Add(Me.BottomSpin1)
        Me.DataLayout.Controls.Add(Me.BottomSpin2)
        Me.DataLayout.Controls.Add(Me.BottomSpin3)
        Me.DataLayout.Controls.Add(Me.BottomSpin4)
        Me.DataLayout.Controls.Add(Me.BottomSpin5)
        Me.DataLayout.DataSource = Me.Discounts
        Me.DataLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataLayout.Location = New System.Drawing.Point(0, 55)
        Me.DataLayout.Name = ResourceStringResolver.GetString(358793918)
        Me.DataLayout.Root = Me.RootGroup
        Me.DataLayout.Size = New System.Drawing.Size(727, 249)
        Me.DataLayout.TabIndex = 5
        Me.DataLayout.Text = ResourceStringResolver.GetString(358793918)
        '
        'ProducerLookup
        '
        Me.ProducerLookup.DataBindings.Add(New System.Windows.Forms.Binding(ResourceStringResolver.GetString(358793286), Me.Discounts, ResourceStringResolver.GetString(358919531), True))
        Me.ProducerLookup.Location = New System.Drawing.Point(77, 12)
        Me.ProducerLookup.MenuManager = Me.GetBarManager()
        Me.ProducerLookup.Name = ResourceStringResolver.GetString(358925566)
        Me.ProducerLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ProducerLookup.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358632942), ResourceStringResolver.GetString(358725242), 40, DevExpress.Utils.FormatType.Numeric, String.Empty, True, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358618943), ResourceStringResolver.GetString(358618943), 100, DevExpress.Utils.FormatType.None, String.Empty, True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358725206), ResourceStringResolver.GetString(358725191), 50, DevExpress.Utils.FormatType.None, String.Empty, True, DevExpress.Utils.HorzAlignment.Near)})
        Me.ProducerLookup.Properties.DataSource = Me.Producers
        Me.ProducerLookup.Properties.DisplayMember = ResourceStringResolver.GetString(358618943)
        Me.ProducerLookup.Properties.NullText = ResourceStringResolver.GetString(358805658)
        Me.ProducerLookup.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.ProducerLookup.Properties.ValueMember = ResourceStringResolver.GetString(358619135)
        Me.ProducerLookup.Size = New System.Drawing.Size(638, 20)
        Me.ProducerLookup.StyleController = Me.DataLayout
        Me.ProducerLookup.TabIndex = 4
        '
        'Producers
        '
        Me.Producers.ObjectType = GetType(CALTEVEX.COM.dati.produttori)
        Me.Producers.Session = Me.GetSession()
        '
        'CategoryLookup
        '
        Me.CategoryLookup.DataBindings.Add(New System.Windows.Forms.Binding(ResourceStringResolver.GetString(358793286), Me.Discounts, ResourceStringResolver.GetString(358919536), True))
        Me.CategoryLookup.Location = New System.Drawing.Point(77, 36)
        Me.CategoryLookup.MenuManager = Me.GetBarManager()
        Me.CategoryLookup.Name = ResourceStringResolver.GetString(358724748)
        Me.CategoryLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CategoryLookup.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358632907), ResourceStringResolver.GetString(358692637), 40, DevExpress.Utils.FormatType.Numeric, String.Empty, True, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358618943), ResourceStringResolver.GetString(358618943), 100, DevExpress.Utils.FormatType.None, String.Empty, True, DevExpress.Utils.HorzAlignment.Near)})
        Me.CategoryLookup.Properties.DataSource = Me.Categories
        Me.CategoryLookup.Properties.DisplayMember = ResourceStringResolver.GetString(358618943)
        Me.CategoryLookup.Properties.NullText = ResourceStringResolver.GetString(358649595)
        Me.CategoryLookup.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CategoryLookup.Properties.ValueMember = ResourceStringResolver.GetString(358619135)
        Me.CategoryLookup.Size = New System.Drawing.Size(638, 20)
        Me.CategoryLookup.StyleController = Me.DataLayout
        Me.CategoryLookup.TabIndex = 5
        '
        'Categories
        '
        Me.Categories.ObjectType = GetType(CALTEVEX.COM.dati.Merceologiche)
        Me.Categories.Session = Me.GetSession()
        '
        'TopSpin1
        '
        Me.TopSpin1.DataBindings.Add(New System.Windows.Forms.Binding(ResourceStringResolver.GetString(358793286), Me.Discounts, ResourceStringResolver.GetString(358925546), True))
        Me.TopSpin1.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TopSpin1.Location = New System.Drawing.Point(62, 60)
        Me.TopSpin1.MenuManager = Me.GetBarManager()
        Me.TopSpin1.Name = ResourceStringResolver.GetString(358925532)
        Me.TopSpin1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TopSpin1.Size = New System.Drawing.Size(79, 20)
        Me.TopSpin1.StyleController = Me.DataLayout
        Me.TopSpin1.TabIndex = 6
        '
        'TopSpin2
        '
        Me.TopSpin2.DataBindings.Add(New System.Windows.Forms.Binding(ResourceStringResolver.GetString(358793286), Me.Discounts, ResourceStringResolver.GetString(358925517), True))
        Me.TopSpin2.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TopSpin2.Location = New System.Drawing.Point(195, 60)
        Me.TopSpin2.MenuManager = Me.GetBarManager()
        Me.TopSpin2.Name = ResourceStringResolver.GetString(358925375)
        Me.TopSpin2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TopSpin2.Size = New System.Drawing.Size(94, 20)
        Me.TopSpin2.StyleController = Me.DataLayout
        Me.TopSpin2.TabIndex = 7
        '
        'TopSpin3
        '
        Me.TopSpin3.DataBindings.Add(New System.Windows.Forms.Binding(ResourceStringResolver.GetString(358793286), Me.Discounts, ResourceStringResolver.GetString(358925356), True))
        Me.TopSpin3.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TopSpin3.Location = New System.Drawing.Point(343, 60)
        Me.TopSpin3.MenuManager = Me.GetBarManager()
        Me.TopSpin3.Name = ResourceStringResolver.GetString(358925342)
        Me.TopSpin3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TopSpin3.Size = New System.Drawing.Size(88, 20)
        Me.TopSpin3.StyleController = Me.DataLayout
        Me.TopSpin3.TabIndex = 8
        '
        'TopSpin4
        '
        Me.TopSpin4.DataBindings.Add(New System.Windows.Forms.Binding(ResourceStringResolver.GetString(358793286), Me.Discounts, ResourceStringResolver.GetString(358925327), True))
        Me.TopSpin4.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TopSpin4.Location = New System.Drawing.Point(485, 60)
        Me.TopSpin4.MenuManager = Me.GetBarManager()
        Me.TopSpin4.Name = ResourceStringResolver.GetString(358925425)
        Me.TopSpin4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TopSpin4.Size = New System.Drawing.Size(88, 20)
        Me.TopSpin4.StyleController = Me.DataLayout
        Me.TopSpin4.TabIndex = 9
        '
        'TopSpin5
        '
        Me.TopSpin5.DataBindings.Add(New System.Windows.Forms.Binding(ResourceStringResolver.GetString(358793286), Me.Discounts, ResourceStringResolver.GetString(358925422), True))
        Me.TopSpin5.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TopSpin5.Location = New System.Drawing.Point(627, 60)
        Me.TopSpin5.MenuManager = Me.GetBarManager()
        Me.TopSpin5.Name = ResourceStringResolver.GetString(358925392)
        Me.TopSpin5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TopSpin5.Size = New System.Drawing.Size(88, 20)
        Me.TopSpin5.StyleController = Me.DataLayout
        Me.TopSpin5.TabIndex = 10
        '
        'BottomSpin1
        '
        Me.BottomSpin1.DataBindings.Add(New System.Windows.Forms.Binding(ResourceStringResolver.GetString(358793286), Me.Discounts, ResourceStringResolver.GetString(358925377), True))
        Me.BottomSpin1.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.BottomSpin1.Location = New System.Drawing.Point(62, 84)
        Me.BottomSpin1.MenuManager = Me.GetBarManager()
        Me.BottomSpin1.Name = ResourceStringResolver.GetString(358925235)
        Me.BottomSpin1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BottomSpin1.Size = New System.Drawing.Size(79, 20)
        Me.BottomSpin1.StyleController = Me.DataLayout
        Me.BottomSpin1.TabIndex = 11
        '
        'BottomSpin2
        '
        Me.BottomSpin2.DataBindings.Add(New System.Windows.Forms.Binding(ResourceStringResolver.GetString(358793286), Me.Discounts, ResourceStringResolver.GetString(358925216), True))
        Me.BottomSpin2.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.BottomSpin2.Location = New System.Drawing.Point(195, 84)
        Me.BottomSpin2.MenuManager = Me.GetBarManager()
        Me.BottomSpin2.Name = ResourceStringResolver.GetString(358925202)
        Me.BottomSpin2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BottomSpin2.Size = New System.Drawing.Size(94, 20)
        Me.BottomSpin2.StyleController = Me.DataLayout
        Me.BottomSpin2.TabIndex = 12
        '
        'BottomSpin3
        '
        Me.BottomSpin3.DataBindings.Add(New System.Windows.Forms.Binding(ResourceStringResolver.GetString(358793286), Me.Discounts, ResourceStringResolver.GetString(358925187), True))
        Me.BottomSpin3.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.BottomSpin3.Location = New System.Drawing.Point(343, 84)
        Me.BottomSpin3.MenuManager = Me.GetBarManager()
        Me.BottomSpin3.Name = ResourceStringResolver.GetString(358925301)
        Me.BottomSpin3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BottomSpin3.Size = New System.Drawing.Size(88, 20)
        Me.BottomSpin3.StyleController = Me.DataLayout
        Me.BottomSpin3.TabIndex = 13
        '
        'BottomSpin4
        '
        Me.BottomSpin4.DataBindings.Add(New System.Windows.Forms.Binding(ResourceStringResolver.GetString(358793286), Me.Discounts, ResourceStringResolver.GetString(358925282), True))
        Me.BottomSpin4.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.BottomSpin4.Location = New System.Drawing.Point(485, 84)
        Me.BottomSpin4.MenuManager = Me.GetBarManager()
        Me.BottomSpin4.Name = ResourceStringResolver.GetString(358925268)
        Me.BottomSpin4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BottomSpin4.Size = New System.Drawing.Size(88, 20)
        Me.BottomSpin4.StyleController = Me.DataLayout
        Me.BottomSpin4.TabIndex = 14
        '
        'BottomSpin5
        '
        Me.BottomSpin5.DataBindings.Add(New System.Windows.Forms.Binding(ResourceStringResolver.GetString(358793286), Me.Discounts, ResourceStringResolver.GetString(358925253), True))
        Me.BottomSpin5.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.BottomSpin5.Location = New System.Drawing.Point(627, 84)
        Me.BottomSpin5.MenuManager = Me.GetBarManager()
        Me.BottomSpin5.Name = ResourceStringResolver.GetString(358925108)
        Me.BottomSpin5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BottomSpin5.Size = New System.Drawing.Size(88, 20)
        Me.BottomSpin5.StyleController = Me.DataLayout
        Me.BottomSpin5.TabIndex = 15
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = ResourceStringResolver.GetString(358631559)
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TopGroup})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = ResourceStringResolver.GetString(358631559)
        Me.RootGroup.Size = New System.Drawing.Size(727, 249)
        Me.RootGroup.Text = ResourceStringResolver.GetString(358631559)
        Me.RootGroup.TextVisible = False
        '
        'TopGroup
        '
        Me.TopGroup.AllowDrawBackground = False
        Me.TopGroup.CustomizationFormText = ResourceStringResolver.GetString(358809122)
        Me.TopGroup.GroupBordersVisible = False
        Me.TopGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ProducerItem, Me.CategoryItem, Me.DetailsGroup})
        Me.TopGroup.Location = New System.Drawing.Point(0, 0)
        Me.TopGroup.Name = ResourceStringResolver.GetString(358809122)
        Me.TopGroup.Size = New System.Drawing.Size(707, 229)
        Me.TopGroup.Text = ResourceStringResolver.GetString(358809122)
        '
        'ProducerItem
        '
        Me.ProducerItem.Control = Me.ProducerLookup
        Me.ProducerItem.CustomizationFormText = ResourceStringResolver.GetString(358632865)
        Me.ProducerItem.Location = New System.Drawing.Point(0, 0)
        Me.ProducerItem.Name = ResourceStringResolver.GetString(358925090)
        Me.ProducerItem.Size = New System.Drawing.Size(707, 24)
        Me.ProducerItem.Text = ResourceStringResolver.GetString(358632865)
        Me.ProducerItem.TextSize = New System.Drawing.Size(62, 13)
        '
        'CategoryItem
        '
        Me.CategoryItem.Control = Me.CategoryLookup
        Me.CategoryItem.CustomizationFormText = ResourceStringResolver.GetString(358632835)
        Me.CategoryItem.Location = New System.Drawing.Point(0, 24)
        Me.CategoryItem.Name = ResourceStringResolver.GetString(358925062)
        Me.CategoryItem.Size = New System.Drawing.Size(707, 24)
        Me.CategoryItem.Text = ResourceStringResolver.GetString(358632835)
        Me.CategoryItem.TextSize = New System.Drawing.Size(62, 13)
        '
        'DetailsGroup
        '
        Me.DetailsGroup.CustomizationFormText = ResourceStringResolver.GetString(358639155)
        Me.DetailsGroup.GroupBordersVisible = False
        Me.DetailsGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TopSpinItem1, Me.TopSpinItem2, Me.TopSpinItem3, Me.TopSpinItem4, Me.TopSpinItem5, Me.BottomSpinItem1, Me.BottomSpinItem2, Me.BottomSpinItem3, Me.BottomSpinItem4, Me.BottomSpinItem5, Me.SpacerItem})
        Me.DetailsGroup.Location = New System.Drawing.Point(0, 48)
        Me.DetailsGroup.Name = ResourceStringResolver.GetString(358639155)
        Me.DetailsGroup.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignModeGroup.AlignLocal
        Me.DetailsGroup.Size = New System.Drawing.Size(707, 181)
        Me.DetailsGroup.Text = ResourceStringResolver.GetString(358639155)
        '
        'TopSpinItem1
        '
        Me.TopSpinItem1.Control = Me.TopSpin1
        Me.TopSpinItem1.CustomizationFormText = ResourceStringResolver.GetString(358925176)
        Me.TopSpinItem1.Location = New System.Drawing.Point(0, 0)
        Me.TopSpinItem1.Name = ResourceStringResolver.GetString(358925163)
        Me.TopSpinItem1.Size = New System.Drawing.Size(133, 24)
        Me.TopSpinItem1.Text = ResourceStringResolver.GetString(358925176)
        Me.TopSpinItem1.TextSize = New System.Drawing.Size(47, 13)
        '
        'TopSpinItem2
        '
        Me.TopSpinItem2.Control = Me.TopSpin2
        Me.TopSpinItem2.CustomizationFormText = ResourceStringResolver.GetString(358925124)
        Me.TopSpinItem2.Location = New System.Drawing.Point(133, 0)
        Me.TopSpinItem2.Name = ResourceStringResolver.GetString(358924983)
        Me.TopSpinItem2.Size = New System.Drawing.Size(148, 24)
        Me.TopSpinItem2.Text = ResourceStringResolver.GetString(358925124)
        Me.TopSpinItem2.TextSize = New System.Drawing.Size(47, 13)
        '
        'TopSpinItem3
        '
        Me.TopSpinItem3.Control = Me.TopSpin3
        Me.TopSpinItem3.CustomizationFormText = ResourceStringResolver.GetString(358924960)
        Me.TopSpinItem3.Location = New System.Drawing.Point(281, 0)
        Me.TopSpinItem3.Name = ResourceStringResolver.GetString(358924947)
        Me.TopSpinItem3.Size = New System.Drawing.Size(142, 24)
        Me.TopSpinItem3.Text = ResourceStringResolver.GetString(358924960)
        Me.TopSpinItem3.TextSize = New System.Drawing.Size(47, 13)
        '
        'TopSpinItem4
        '
        Me.TopSpinItem4.Control = Me.TopSpin4
        Me.TopSpinItem4.CustomizationFormText = ResourceStringResolver.GetString(358924940)
        Me.TopSpinItem4.Location = New System.Drawing.Point(423, 0)
        Me.TopSpinItem4.Name = ResourceStringResolver.GetString(358925055)
        Me.TopSpinItem4.Size = New System.Drawing.Size(142, 24)
        Me.TopSpinItem4.Text = ResourceStringResolver.GetString(358924940)
        Me.TopSpinItem4.TextSize = New System.Drawing.Size(47, 13)
        '
        'TopSpinItem5
        '
        Me.TopSpinItem5.Control = Me.TopSpin5
        Me.TopSpinItem5.CustomizationFormText = ResourceStringResolver.GetString(358925032)
        Me.TopSpinItem5.Location = New System.Drawing.Point(565, 0)
        Me.TopSpinItem5.Name = ResourceStringResolver.GetString(358925019)
        Me.TopSpinItem5.Size = New System.Drawing.Size(142, 24)
        Me.TopSpinItem5.Text = ResourceStringResolver.GetString(358925032)
        Me.TopSpinItem5.TextSize = New System.Drawing.Size(47, 13)
        '
        'BottomSpinItem1
        '
        Me.BottomSpinItem1.Control = Me.BottomSpin1
        Me.BottomSpinItem1.CustomizationFormText = ResourceStringResolver.GetString(358924852)
        Me.BottomSpinItem1.Location = New System.Drawing.Point(0, 24)
        Me.BottomSpinItem1.Name = ResourceStringResolver.GetString(358924839)
        Me.BottomSpinItem1.Size = New System.Drawing.Size(133, 24)
        Me.BottomSpinItem1.Text = ResourceStringResolver.GetString(358924852)
        Me.BottomSpinItem1.TextSize = New System.Drawing.Size(47, 13)
        '
        'BottomSpinItem2
        '
        Me.BottomSpinItem2.Control = Me.BottomSpin2
        Me.BottomSpinItem2.CustomizationFormText = ResourceStringResolver.GetString(358924816)
        Me.BottomSpinItem2.Location = New System.Drawing.Point(133, 24)
        Me.BottomSpinItem2.Name = ResourceStringResolver.GetString(358924803)
        Me.BottomSpinItem2.Size = New System.Drawing.Size(148, 24)
        Me.BottomSpinItem2.Text = ResourceStringResolver.GetString(358924816)
        Me.BottomSpinItem2.TextSize = New System.Drawing.Size(47, 13)
        '
        'BottomSpinItem3
        '
        Me.BottomSpinItem3.Control = Me.BottomSpin3
        Me.BottomSpinItem3.CustomizationFormText = ResourceStringResolver.GetString(358924924)
        Me.BottomSpinItem3.Location = New System.Drawing.Point(281, 24)
        Me.BottomSpinItem3.Name = ResourceStringResolver.GetString(358924911)
        Me.BottomSpinItem3.Size = New System.Drawing.Size(142, 24)
        Me.BottomSpinItem3.Text = ResourceStringResolver.GetString(358924924)
        Me.BottomSpinItem3.TextSize = New System.Drawing.Size(47, 13)
        '
        'BottomSpinItem4
        '
        Me.BottomSpinItem4.Control = Me.BottomSpin4
        Me.BottomSpinItem4.CustomizationFormText = ResourceStringResolver.GetString(358924888)
        Me.BottomSpinItem4.Location = New System.Drawing.Point(423, 24)
        Me.BottomSpinItem4.Name = ResourceStringResolver.GetString(358924875)
        Me.BottomSpinItem4.Size = New System.Drawing.Size(142, 24)
        Me.BottomSpinItem4.Text = ResourceStringResolver.GetString(358924888)
        Me.BottomSpinItem4.TextSize = New System.Drawing.Size(47, 13)
        '
        'BottomSpinItem5
        '
        Me.BottomSpinItem5.Control = Me.BottomSpin5
        Me.BottomSpinItem5.CustomizationFormText = ResourceStringResolver.GetString(358924728)
        Me.BottomSpinItem5.Location = New System.Drawing.Point(565, 24)
        Me.BottomSpinItem5.Name = ResourceStringResolver.GetString(358924712)
        Me.BottomSpinItem5.Size = New System.Drawing.Size(142, 24)
        Me.BottomSpinItem5.Text = ResourceStringResolver.GetString(358924728)
        Me.BottomSpinItem5.TextSize = New System.Drawing.Size(47, 13)
        '
        'SpacerItem
        '
        Me.SpacerItem.AllowHotTrack = False
        Me.SpacerItem.CustomizationFormText = ResourceStringResolver.GetString(358644756)
        Me.SpacerItem.Location = New System.Drawing.Point(0, 48)
        Me.SpacerItem.Name = ResourceStringResolver.GetString(358644756)
        Me.SpacerItem.Size = New System.Drawing.Size(707, 133)
        Me.SpacerItem.Text = ResourceStringResolver.GetString(358644756)
        Me.SpacerItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'DiscountEditForm
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.ClientSize = New System.Drawing.Size(727, 329)
        Me.Controls.Add(Me.DataLayout)
        Me.Name = ResourceStringResolver.GetString(358924678)
        Me.Controls.SetChildIndex(Me.DataLayout, 0)
        CType(Me.GetSession(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Discounts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataLayout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DataLayout.ResumeLayout(False)
        CType(Me.ProducerLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Producers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CategoryLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Categories, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopSpin1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopSpin2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopSpin3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopSpin4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopSpin5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BottomSpin1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BottomSpin2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BottomSpin3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BottomSpin4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BottomSpin5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProducerItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CategoryItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopSpinItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopSpinItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopSpinItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopSpinItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopSpinItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BottomSpinItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BottomSpinItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BottomSpinItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BottomSpinItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BottomSpinItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpacerItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Discounts As DevExpress.Xpo.XPCollection
    Friend WithEvents DataLayout As DevExpress.XtraDataLayout.DataLayoutControl
    Friend WithEvents ProducerLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents CategoryLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents TopSpin1 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents TopSpin2 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents TopSpin3 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents TopSpin4 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents TopSpin5 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents BottomSpin1 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents BottomSpin2 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents BottomSpin3 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents BottomSpin4 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents BottomSpin5 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents TopGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ProducerItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CategoryItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TopSpinItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TopSpinItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TopSpinItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TopSpinItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TopSpinItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BottomSpinItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BottomSpinItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BottomSpinItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BottomSpinItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BottomSpinItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Producers As DevExpress.Xpo.XPCollection
    Friend WithEvents Categories As DevExpress.Xpo.XPCollection
    Friend WithEvents DetailsGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents SpacerItem As DevExpress.XtraLayout.EmptySpaceItem
End Class
