<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class PaymentTypeForm
    Inherits ToolbarForm

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()

        Me.components = New System.ComponentModel.Container()
        Me.PaymentTypes = New DevExpress.Xpo.XPCollection(Me.components)
        Me.DataLayout = New DevExpress.XtraDataLayout.DataLayoutControl()
        Me.NameEdit = New DevExpress.XtraEditors.TextEdit()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.DetailsGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.NameItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CodeItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SpacerItem = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BottomSpaceItem = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.GetSession(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PaymentTypes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DataLayout.SuspendLayout()
        CType(Me.NameEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NameItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CodeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CodeItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpacerItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BottomSpaceItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PaymentTypes
        '
        Me.PaymentTypes.LoadingEnabled = False
        Me.PaymentTypes.ObjectType = GetType(CALTEVEX.COM.dati.tipoPagamento)
        Me.PaymentTypes.Session = Me.GetSession()
        '
        'DataLayout
        '
        Me.DataLayout.Controls.Add(Me.CodeEdit)
        Me.DataLayout.Controls.Add(Me.NameEdit)
        Me.DataLayout.DataSource = Me.PaymentTypes
        Me.DataLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataLayout.Location = New System.Drawing.Point(0, 55)
        Me.DataLayout.Name = ResourceStringResolver.GetString(358793918)
        Me.DataLayout.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(633, 565, 250, 350)
        Me.DataLayout.Root = Me.RootGroup
        Me.DataLayout.Size = New System.Drawing.Size(727, 146)
        Me.DataLayout.TabIndex = 5
        Me.DataLayout.Text = ResourceStringResolver.GetString(358793918)
        '
        'NameEdit
        '
        Me.NameEdit.DataBindings.Add(New System.Windows.Forms.Binding(ResourceStringResolver.GetString(358793286), Me.PaymentTypes, ResourceStringResolver.GetString(358618943), True))
        Me.NameEdit.Location = New System.Drawing.Point(111, 12)
        Me.NameEdit.MenuManager = Me.GetBarManager()
        Me.NameEdit.Name = ResourceStringResolver.GetString(358805524)
        Me.NameEdit.Properties.Appearance.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358627232), 10.0!)
        Me.NameEdit.Properties.Appearance.Options.UseFont = True
        Me.NameEdit.Size = New System.Drawing.Size(604, 24)
        Me.NameEdit.StyleController = Me.DataLayout
        Me.NameEdit.TabIndex = 4
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = ResourceStringResolver.GetString(358645110)
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.DetailsGroup})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = ResourceStringResolver.GetString(358631559)
        Me.RootGroup.Size = New System.Drawing.Size(727, 146)
        Me.RootGroup.Text = ResourceStringResolver.GetString(358631559)
        Me.RootGroup.TextVisible = False
        '
        'DetailsGroup
        '
        Me.DetailsGroup.AllowDrawBackground = False
        Me.DetailsGroup.CustomizationFormText = ResourceStringResolver.GetString(358809122)
        Me.DetailsGroup.GroupBordersVisible = False
        Me.DetailsGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.NameItem, Me.CodeItem, Me.SpacerItem, Me.BottomSpaceItem})
        Me.DetailsGroup.Location = New System.Drawing.Point(0, 0)
        Me.DetailsGroup.Name = ResourceStringResolver.GetString(358809122)
        Me.DetailsGroup.Size = New System.Drawing.Size(707, 126)
        Me.DetailsGroup.Text = ResourceStringResolver.GetString(358809122)
        '
        'NameItem
        '
        Me.NameItem.AppearanceItemCaption.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358627232), 10.0!)
        Me.NameItem.AppearanceItemCaption.Options.UseFont = True
        Me.NameItem.Control = Me.NameEdit
        Me.NameItem.CustomizationFormText = ResourceStringResolver.GetString(358825485)
        Me.NameItem.Location = New System.Drawing.Point(0, 0)
        Me.NameItem.Name = ResourceStringResolver.GetString(358808358)
        Me.NameItem.Size = New System.Drawing.Size(707, 28)
        Me.NameItem.Text = ResourceStringResolver.GetString(358825485)
        Me.NameItem.TextSize = New System.Drawing.Size(96, 17)
        '
        'CodeEdit
        '
        Me.CodeEdit.DataBindings.Add(New System.Windows.Forms.Binding(ResourceStringResolver.GetString(358793286), Me.PaymentTypes, ResourceStringResolver.GetString(358684836), True))
        Me.CodeEdit.Location = New System.Drawing.Point(111, 40)
        Me.CodeEdit.MenuManager = Me.GetBarManager()
        Me.CodeEdit.Name = ResourceStringResolver.GetString(358894714)
        Me.CodeEdit.Properties.Appearance.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358627232), 10.0!)
        Me.CodeEdit.Properties.Appearance.Options.UseFont = True
        Me.CodeEdit.Properties.MaxLength = 4
        Me.CodeEdit.Size = New System.Drawing.Size(107, 24)
        Me.CodeEdit.StyleController = Me.DataLayout
        Me.CodeEdit.TabIndex = 5
        '
        'CodeItem
        '
        Me.CodeItem.AppearanceItemCaption.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358627232), 10.0!)
        Me.CodeItem.AppearanceItemCaption.Options.UseFont = True
        Me.CodeItem.Control = Me.CodeEdit
        Me.CodeItem.CustomizationFormText = ResourceStringResolver.GetString(358807476)
        Me.CodeItem.Location = New System.Drawing.Point(0, 28)
        Me.CodeItem.Name = ResourceStringResolver.GetString(358645100)
        Me.CodeItem.Size = New System.Drawing.Size(210, 28)
        Me.CodeItem.Text = ResourceStringResolver.GetString(358807476)
        Me.CodeItem.TextSize = New System.Drawing.Size(96, 17)
        '
        'SpacerItem
        '
        Me.SpacerItem.AllowHotTrack = False
        Me.SpacerItem.CustomizationFormText = ResourceStringResolver.GetString(358644756)
        Me.SpacerItem.Location = New System.Drawing.Point(210, 28)
        Me.SpacerItem.Name = ResourceStringResolver.GetString(358644756)
        Me.SpacerItem.Size = New System.Drawing.Size(497, 28)
        Me.SpacerItem.Text = ResourceStringResolver.GetString(358644756)
        Me.SpacerItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'BottomSpaceItem
        '
        Me.BottomSpaceItem.AllowHotTrack = False
        Me.BottomSpaceItem.CustomizationFormText = ResourceStringResolver.GetString(358643858)
        Me.BottomSpaceItem.Location = New System.Drawing.Point(0, 56)
        Me.BottomSpaceItem.Name = ResourceStringResolver.GetString(358643858)
        Me.BottomSpaceItem.Size = New System.Drawing.Size(707, 70)
        Me.BottomSpaceItem.Text = ResourceStringResolver.GetString(358643858)
        Me.BottomSpaceItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'PaymentTypeForm
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.ClientSize = New System.Drawing.Size(727, 228)
        Me.Controls.Add(Me.DataLayout)
        Me.Name = ResourceStringResolver.GetString(358950987)
        Me.SetAutoMaximized(True)
        Me.Controls.SetChildIndex(Me.DataLayout, 0)
        CType(Me.GetSession(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PaymentTypes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataLayout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DataLayout.ResumeLayout(False)
        CType(Me.NameEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NameItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CodeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CodeItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpacerItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BottomSpaceItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PaymentTypes As DevExpress.Xpo.XPCollection
    Friend WithEvents DataLayout As DevExpress.XtraDataLayout.DataLayoutControl
    Friend WithEvents NameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents DetailsGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents NameItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CodeItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SpacerItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BottomSpaceItem As DevExpress.XtraLayout.EmptySpaceItem
End Class
