<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CoppaImportForm
    Inherits MainForm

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
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnImport = New DevExpress.XtraEditors.SimpleButton()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.GridItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ImportButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CancelButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImportButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CancelButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.LayoutControl1.Controls.Add(Me.btnCancel)
        Me.LayoutControl1.Controls.Add(Me.btnImport)
        Me.LayoutControl1.Controls.Add(Me.GridControl1)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = ResourceStringResolver.GetString(358643298)
        Me.LayoutControl1.Root = Me.RootGroup
        Me.LayoutControl1.Size = New System.Drawing.Size(683, 337)
        Me.LayoutControl1.TabIndex = 4
        Me.LayoutControl1.Text = ResourceStringResolver.GetString(358643298)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Image = ImageResources.CancelIcon
        Me.btnCancel.Location = New System.Drawing.Point(12, 287)
        Me.btnCancel.Name = ResourceStringResolver.GetString(358826173)
        Me.btnCancel.Size = New System.Drawing.Size(327, 38)
        Me.btnCancel.StyleController = Me.LayoutControl1
        Me.btnCancel.TabIndex = 6
        Me.btnCancel.Text = ResourceStringResolver.GetString(358632549)
        Me.btnImport.Image = ImageResources.ImportIcon
        Me.btnImport.Location = New System.Drawing.Point(343, 287)
        Me.btnImport.Name = ResourceStringResolver.GetString(358810253)
        Me.btnImport.Size = New System.Drawing.Size(328, 38)
        Me.btnImport.StyleController = Me.LayoutControl1
        Me.btnImport.TabIndex = 5
        Me.btnImport.Text = ResourceStringResolver.GetString(358870649)
        Me.GridControl1.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridControl1.Location = New System.Drawing.Point(12, 12)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = ResourceStringResolver.GetString(358725468)
        Me.GridControl1.Size = New System.Drawing.Size(659, 271)
        Me.GridControl1.TabIndex = 4
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = ResourceStringResolver.GetString(358725451)
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.RootGroup.CustomizationFormText = ResourceStringResolver.GetString(358645110)
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.GridItem, Me.ImportButtonItem, Me.CancelButtonItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = ResourceStringResolver.GetString(358645110)
        Me.RootGroup.Size = New System.Drawing.Size(683, 337)
        Me.RootGroup.Text = ResourceStringResolver.GetString(358645110)
        Me.RootGroup.TextVisible = False
        Me.GridItem.Control = Me.GridControl1
        Me.GridItem.CustomizationFormText = ResourceStringResolver.GetString(358645100)
        Me.GridItem.Location = New System.Drawing.Point(0, 0)
        Me.GridItem.Name = ResourceStringResolver.GetString(358645100)
        Me.GridItem.Size = New System.Drawing.Size(663, 275)
        Me.GridItem.Text = ResourceStringResolver.GetString(358645100)
        Me.GridItem.TextSize = New System.Drawing.Size(0, 0)
        Me.GridItem.TextToControlDistance = 0
        Me.GridItem.TextVisible = False
        Me.ImportButtonItem.Control = Me.btnImport
        Me.ImportButtonItem.CustomizationFormText = ResourceStringResolver.GetString(358645061)
        Me.ImportButtonItem.Location = New System.Drawing.Point(331, 275)
        Me.ImportButtonItem.Name = ResourceStringResolver.GetString(358645061)
        Me.ImportButtonItem.Size = New System.Drawing.Size(332, 42)
        Me.ImportButtonItem.Text = ResourceStringResolver.GetString(358645061)
        Me.ImportButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ImportButtonItem.TextToControlDistance = 0
        Me.ImportButtonItem.TextVisible = False
        Me.CancelButtonItem.Control = Me.btnCancel
        Me.CancelButtonItem.CustomizationFormText = ResourceStringResolver.GetString(358644922)
        Me.CancelButtonItem.Location = New System.Drawing.Point(0, 275)
        Me.CancelButtonItem.Name = ResourceStringResolver.GetString(358644922)
        Me.CancelButtonItem.Size = New System.Drawing.Size(331, 42)
        Me.CancelButtonItem.Text = ResourceStringResolver.GetString(358644922)
        Me.CancelButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CancelButtonItem.TextToControlDistance = 0
        Me.CancelButtonItem.TextVisible = False
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(683, 337)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = ResourceStringResolver.GetString(358870132)
        Me.Text = ResourceStringResolver.GetString(358870132)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImportButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CancelButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnImport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents GridItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ImportButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CancelButtonItem As DevExpress.XtraLayout.LayoutControlItem
End Class
