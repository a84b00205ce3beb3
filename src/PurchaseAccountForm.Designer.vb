<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PurchaseAccountForm
    Inherits ToolbarForm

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
        Me.components = New System.ComponentModel.Container()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.AccountCollection = New DevExpress.Xpo.XPCollection(Me.components)
        Me.LayoutControl = New DevExpress.XtraDataLayout.DataLayoutControl()
        Me.DescriptionEdit = New DevExpress.XtraEditors.TextEdit()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.AccountGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.AccountItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SpaceItem = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.ValidationProvider = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.GetSession(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AccountCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.DescriptionEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AccountGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AccountItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpaceItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValidationProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.AccountCollection.LoadingEnabled = False
        Me.AccountCollection.ObjectType = GetType(CALTEVEX.COM.dati.contoAcquisto)
        Me.AccountCollection.Session = Me.GetSession()
        Me.LayoutControl.Controls.Add(Me.DescriptionEdit)
        Me.LayoutControl.DataSource = Me.AccountCollection
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 55)
        Me.LayoutControl.Name = ResourceStringResolver.GetString(358793918)
        Me.LayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(761, 128, 250, 350)
        Me.LayoutControl.Root = Me.RootGroup
        Me.LayoutControl.Size = New System.Drawing.Size(727, 142)
        Me.LayoutControl.TabIndex = 5
        Me.LayoutControl.Text = ResourceStringResolver.GetString(358793918)
        Me.DescriptionEdit.DataBindings.Add(New System.Windows.Forms.Binding(ResourceStringResolver.GetString(358793286), Me.AccountCollection, ResourceStringResolver.GetString(358618943), True))
        Me.DescriptionEdit.Location = New System.Drawing.Point(68, 12)
        Me.DescriptionEdit.MenuManager = Me.GetBarManager()
        Me.DescriptionEdit.Name = ResourceStringResolver.GetString(358805524)
        Me.DescriptionEdit.Size = New System.Drawing.Size(647, 20)
        Me.DescriptionEdit.StyleController = Me.LayoutControl
        Me.DescriptionEdit.TabIndex = 4
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = ResourceStringResolver.GetString(358813480)
        Me.ValidationProvider.SetValidationRule(Me.DescriptionEdit, ConditionValidationRule1)
        Me.RootGroup.CustomizationFormText = ResourceStringResolver.GetString(358631559)
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.AccountGroup, Me.SpaceItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = ResourceStringResolver.GetString(358631559)
        Me.RootGroup.Size = New System.Drawing.Size(727, 142)
        Me.RootGroup.Text = ResourceStringResolver.GetString(358631559)
        Me.RootGroup.TextVisible = False
        Me.AccountGroup.AllowDrawBackground = False
        Me.AccountGroup.CustomizationFormText = ResourceStringResolver.GetString(358809122)
        Me.AccountGroup.GroupBordersVisible = False
        Me.AccountGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.AccountItem})
        Me.AccountGroup.Location = New System.Drawing.Point(0, 0)
        Me.AccountGroup.Name = ResourceStringResolver.GetString(358809122)
        Me.AccountGroup.Size = New System.Drawing.Size(707, 24)
        Me.AccountGroup.Text = ResourceStringResolver.GetString(358809122)
        Me.AccountItem.Control = Me.DescriptionEdit
        Me.AccountItem.CustomizationFormText = ResourceStringResolver.GetString(358618943)
        Me.AccountItem.Location = New System.Drawing.Point(0, 0)
        Me.AccountItem.Name = ResourceStringResolver.GetString(358808358)
        Me.AccountItem.Size = New System.Drawing.Size(707, 24)
        Me.AccountItem.Text = ResourceStringResolver.GetString(358618943)
        Me.AccountItem.TextSize = New System.Drawing.Size(53, 13)
        Me.SpaceItem.AllowHotTrack = False
        Me.SpaceItem.CustomizationFormText = ResourceStringResolver.GetString(358644756)
        Me.SpaceItem.Location = New System.Drawing.Point(0, 24)
        Me.SpaceItem.Name = ResourceStringResolver.GetString(358644756)
        Me.SpaceItem.Size = New System.Drawing.Size(707, 98)
        Me.SpaceItem.Text = ResourceStringResolver.GetString(358644756)
        Me.SpaceItem.TextSize = New System.Drawing.Size(0, 0)
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(727, 224)
        Me.Controls.Add(Me.LayoutControl)
        Me.Name = ResourceStringResolver.GetString(358827356)
        Me.Text = ResourceStringResolver.GetString(358827356)
        Me.Controls.SetChildIndex(Me.LayoutControl, 0)
        CType(Me.GetSession(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AccountCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.DescriptionEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AccountGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AccountItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpaceItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValidationProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents AccountCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents LayoutControl As DevExpress.XtraDataLayout.DataLayoutControl
    Friend WithEvents DescriptionEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents AccountGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents AccountItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SpaceItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents ValidationProvider As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
End Class
