<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class StatisticGroupForm
    Inherits ToolbarForm

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    '''<summary>
    ''' Required method for Designer support - do not modify
    ''' the contents of this method with the code editor.
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Statistics = New DevExpress.Xpo.XPCollection(Me.components)
        Me.LayoutControl = New DevExpress.XtraDataLayout.DataLayoutControl
        Me.NameEdit = New DevExpress.XtraEditors.TextEdit
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup
        Me.FieldsGroup = New DevExpress.XtraLayout.LayoutControlGroup
        Me.NameItem = New DevExpress.XtraLayout.LayoutControlItem
        Me.SpacerItem = New DevExpress.XtraLayout.EmptySpaceItem
        CType(Me.GetSession(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Statistics, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.NameEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FieldsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NameItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpacerItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Statistics
        '
        Me.Statistics.LoadingEnabled = False
        Me.Statistics.ObjectType = GetType(CALTEVEX.COM.dati.gruppoStatistico)
        Me.Statistics.Session = Me.GetSession()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.NameEdit)
        Me.LayoutControl.DataSource = Me.Statistics
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 55)
        Me.LayoutControl.Name = "LayoutControl1"
        Me.LayoutControl.Root = Me.RootGroup
        Me.LayoutControl.Size = New System.Drawing.Size(727, 139)
        Me.LayoutControl.TabIndex = 5
        Me.LayoutControl.Text = "LayoutControl1"
        '
        'NameEdit
        '
        Me.NameEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.Statistics, "codice", True))
        Me.NameEdit.Location = New System.Drawing.Point(68, 12)
        Me.NameEdit.MenuManager = Me.GetBarManager()
        Me.NameEdit.Name = "txtcodice"
        Me.NameEdit.Size = New System.Drawing.Size(647, 20)
        Me.NameEdit.StyleController = Me.LayoutControl
        Me.NameEdit.TabIndex = 4
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "LayoutControlGroup3"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.FieldsGroup})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "LayoutControlGroup3"
        Me.RootGroup.Size = New System.Drawing.Size(727, 139)
        Me.RootGroup.Text = "LayoutControlGroup3"
        Me.RootGroup.TextVisible = False
        '
        'FieldsGroup
        '
        Me.FieldsGroup.AllowDrawBackground = False
        Me.FieldsGroup.CustomizationFormText = "LayoutControlGroup5"
        Me.FieldsGroup.GroupBordersVisible = False
        Me.FieldsGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.NameItem, Me.SpacerItem})
        Me.FieldsGroup.Location = New System.Drawing.Point(0, 0)
        Me.FieldsGroup.Name = "LayoutControlGroup5"
        Me.FieldsGroup.Size = New System.Drawing.Size(707, 119)
        Me.FieldsGroup.Text = "LayoutControlGroup5"
        '
        'NameItem
        '
        Me.NameItem.Control = Me.NameEdit
        Me.NameItem.CustomizationFormText = "codice"
        Me.NameItem.Location = New System.Drawing.Point(0, 0)
        Me.NameItem.Name = "layoutControlItem14"
        Me.NameItem.Size = New System.Drawing.Size(707, 24)
        Me.NameItem.Text = "codice"
        Me.NameItem.TextSize = New System.Drawing.Size(53, 13)
        '
        'SpacerItem
        '
        Me.SpacerItem.AllowHotTrack = False
        Me.SpacerItem.CustomizationFormText = "EmptySpaceItem1"
        Me.SpacerItem.Location = New System.Drawing.Point(0, 24)
        Me.SpacerItem.Name = "EmptySpaceItem1"
        Me.SpacerItem.Size = New System.Drawing.Size(707, 95)
        Me.SpacerItem.Text = "EmptySpaceItem1"
        Me.SpacerItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'StatisticGroupForm
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(727, 221)
        Me.Controls.Add(Me.LayoutControl)
        Me.Name = "StatisticGroupForm"
        Me.Text = "StatisticGroupForm"
        Me.Controls.SetChildIndex(Me.LayoutControl, 0)
        CType(Me.GetSession(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Statistics, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.NameEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FieldsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NameItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpacerItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Statistics As DevExpress.Xpo.XPCollection
    Friend WithEvents LayoutControl As DevExpress.XtraDataLayout.DataLayoutControl
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents NameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FieldsGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents NameItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SpacerItem As DevExpress.XtraLayout.EmptySpaceItem
#End Region

End Class
