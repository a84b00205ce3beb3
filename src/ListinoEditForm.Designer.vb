<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class ListinoEditForm
    Inherits ToolbarForm

    'Component overrides dispose to clean up the component list.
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
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.ListinoCollection = New DevExpress.Xpo.XPCollection(Me.components)
        Me.DataLayoutControl = New DevExpress.XtraDataLayout.DataLayoutControl()
        Me.NameEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TypeEdit = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.HeaderGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.NameItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TypeItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SpacerItem = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.ValidationProvider = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.GetSession(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ListinoCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataLayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DataLayoutControl.SuspendLayout()
        CType(Me.NameEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TypeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HeaderGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NameItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TypeItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpacerItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValidationProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ListinoCollection
        '
        Me.ListinoCollection.LoadingEnabled = False
        Me.ListinoCollection.ObjectType = GetType(CALTEVEX.COM.dati.listino)
        Me.ListinoCollection.Session = Me.GetSession()
        '
        'DataLayoutControl
        '
        Me.DataLayoutControl.Controls.Add(Me.NameEdit)
        Me.DataLayoutControl.Controls.Add(Me.TypeEdit)
        Me.DataLayoutControl.DataSource = Me.ListinoCollection
        Me.DataLayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataLayoutControl.Location = New System.Drawing.Point(0, 55)
        Me.DataLayoutControl.Name = "DataLayoutControl1"
        Me.DataLayoutControl.Root = Me.RootGroup
        Me.DataLayoutControl.Size = New System.Drawing.Size(727, 247)
        Me.DataLayoutControl.TabIndex = 5
        Me.DataLayoutControl.Text = "DataLayoutControl1"
        '
        'NameEdit
        '
        Me.NameEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ListinoCollection, "descrizione", True))
        Me.NameEdit.Location = New System.Drawing.Point(68, 12)
        Me.NameEdit.MenuManager = Me.GetBarManager()
        Me.NameEdit.Name = "TextEdit1"
        Me.NameEdit.Size = New System.Drawing.Size(647, 20)
        Me.NameEdit.StyleController = Me.DataLayoutControl
        Me.NameEdit.TabIndex = 4
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "Campo  obbligatorio"
        Me.ValidationProvider.SetValidationRule(Me.NameEdit, ConditionValidationRule1)
        '
        'TypeEdit
        '
        Me.TypeEdit.DataBindings.Add(New System.Windows.Forms.Binding("SelectedIndex", Me.ListinoCollection, "tipoListino", True))
        Me.TypeEdit.Location = New System.Drawing.Point(68, 36)
        Me.TypeEdit.MenuManager = Me.GetBarManager()
        Me.TypeEdit.Name = "ComboBoxEdit1"
        Me.TypeEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TypeEdit.Properties.Items.AddRange(New Object() {"Facile", "Dettaglio"})
        Me.TypeEdit.Size = New System.Drawing.Size(647, 20)
        Me.TypeEdit.StyleController = Me.DataLayoutControl
        Me.TypeEdit.TabIndex = 5
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "Root"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.HeaderGroup, Me.SpacerItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "Root"
        Me.RootGroup.Size = New System.Drawing.Size(727, 247)
        Me.RootGroup.Text = "Root"
        Me.RootGroup.TextVisible = False
        '
        'HeaderGroup
        '
        Me.HeaderGroup.AllowDrawBackground = False
        Me.HeaderGroup.CustomizationFormText = "LayoutControlGroup1"
        Me.HeaderGroup.GroupBordersVisible = False
        Me.HeaderGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.NameItem, Me.TypeItem})
        Me.HeaderGroup.Location = New System.Drawing.Point(0, 0)
        Me.HeaderGroup.Name = "LayoutControlGroup1"
        Me.HeaderGroup.Size = New System.Drawing.Size(707, 48)
        Me.HeaderGroup.Text = "LayoutControlGroup1"
        '
        'NameItem
        '
        Me.NameItem.Control = Me.NameEdit
        Me.NameItem.CustomizationFormText = "nome"
        Me.NameItem.Location = New System.Drawing.Point(0, 0)
        Me.NameItem.Name = "LayoutControlItem2"
        Me.NameItem.Size = New System.Drawing.Size(707, 24)
        Me.NameItem.Text = "nome"
        Me.NameItem.TextSize = New System.Drawing.Size(53, 13)
        '
        'TypeItem
        '
        Me.TypeItem.Control = Me.TypeEdit
        Me.TypeItem.CustomizationFormText = "Tipo:"
        Me.TypeItem.Location = New System.Drawing.Point(0, 24)
        Me.TypeItem.Name = "LayoutControlItem1"
        Me.TypeItem.Size = New System.Drawing.Size(707, 24)
        Me.TypeItem.Text = "Tipo"
        Me.TypeItem.TextSize = New System.Drawing.Size(53, 13)
        '
        'SpacerItem
        '
        Me.SpacerItem.AllowHotTrack = False
        Me.SpacerItem.CustomizationFormText = "EmptySpaceItem2"
        Me.SpacerItem.Location = New System.Drawing.Point(0, 48)
        Me.SpacerItem.Name = "EmptySpaceItem2"
        Me.SpacerItem.Size = New System.Drawing.Size(707, 179)
        Me.SpacerItem.Text = "EmptySpaceItem2"
        Me.SpacerItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'ListinoEditForm
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(727, 329)
        Me.Controls.Add(Me.DataLayoutControl)
        Me.Name = "ListinoEditForm"
        Me.SetAutoMaximized(True)
        Me.Text = "ListinoEditForm"
        Me.Controls.SetChildIndex(Me.DataLayoutControl, 0)
        CType(Me.GetSession(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ListinoCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataLayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DataLayoutControl.ResumeLayout(False)
        CType(Me.NameEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TypeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HeaderGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NameItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TypeItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpacerItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValidationProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ListinoCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents DataLayoutControl As DevExpress.XtraDataLayout.DataLayoutControl
    Friend WithEvents NameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TypeEdit As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents HeaderGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents NameItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TypeItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ValidationProvider As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents SpacerItem As DevExpress.XtraLayout.EmptySpaceItem

End Class
