<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ColorImportForm
    Inherits MainForm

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
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl
        Me.CancelImportButton = New DevExpress.XtraEditors.SimpleButton
        Me.ImportButton = New DevExpress.XtraEditors.SimpleButton
        Me.GridControl = New DevExpress.XtraGrid.GridControl
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup
        Me.GridItem = New DevExpress.XtraLayout.LayoutControlItem
        Me.ImportItem = New DevExpress.XtraLayout.LayoutControlItem
        Me.CancelItem = New DevExpress.XtraLayout.LayoutControlItem
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImportItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CancelItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.CancelImportButton)
        Me.LayoutControl.Controls.Add(Me.ImportButton)
        Me.LayoutControl.Controls.Add(Me.GridControl)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl.Name = "LayoutControl1"
        Me.LayoutControl.Root = Me.RootGroup
        Me.LayoutControl.Size = New System.Drawing.Size(673, 357)
        Me.LayoutControl.TabIndex = 3
        Me.LayoutControl.Text = "LayoutControl1"
        '
        'CancelImportButton
        '
        Me.CancelImportButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelImportButton.Image = ImageResources.CancelIcon
        Me.CancelImportButton.Location = New System.Drawing.Point(12, 307)
        Me.CancelImportButton.Name = "SimpleButton1"
        Me.CancelImportButton.Size = New System.Drawing.Size(322, 38)
        Me.CancelImportButton.StyleController = Me.LayoutControl
        Me.CancelImportButton.TabIndex = 6
        Me.CancelImportButton.Text = "Cancel"
        '
        'ImportButton
        '
        Me.ImportButton.Image = ImageResources.ImportIcon
        Me.ImportButton.Location = New System.Drawing.Point(338, 307)
        Me.ImportButton.Name = "SimpleButton2"
        Me.ImportButton.Size = New System.Drawing.Size(323, 38)
        Me.ImportButton.StyleController = Me.LayoutControl
        Me.ImportButton.TabIndex = 5
        Me.ImportButton.Text = "A-Ok"
        '
        'GridControl
        '
        Me.GridControl.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridControl.Location = New System.Drawing.Point(12, 12)
        Me.GridControl.MainView = Me.GridView
        Me.GridControl.Name = "GridControl1"
        Me.GridControl.Size = New System.Drawing.Size(649, 291)
        Me.GridControl.TabIndex = 4
        Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'GridView
        '
        Me.GridView.GridControl = Me.GridControl
        Me.GridView.Name = "GridView1"
        Me.GridView.OptionsView.ShowGroupPanel = False
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "Root"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.GridItem, Me.ImportItem, Me.CancelItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "Root"
        Me.RootGroup.Size = New System.Drawing.Size(673, 357)
        Me.RootGroup.Text = "Root"
        Me.RootGroup.TextVisible = False
        '
        'GridItem
        '
        Me.GridItem.Control = Me.GridControl
        Me.GridItem.CustomizationFormText = "LayoutControlItem1"
        Me.GridItem.Location = New System.Drawing.Point(0, 0)
        Me.GridItem.Name = "LayoutControlItem1"
        Me.GridItem.Size = New System.Drawing.Size(653, 295)
        Me.GridItem.Text = "LayoutControlItem1"
        Me.GridItem.TextSize = New System.Drawing.Size(0, 0)
        Me.GridItem.TextToControlDistance = 0
        Me.GridItem.TextVisible = False
        '
        'ImportItem
        '
        Me.ImportItem.Control = Me.ImportButton
        Me.ImportItem.CustomizationFormText = "LayoutControlItem2"
        Me.ImportItem.Location = New System.Drawing.Point(326, 295)
        Me.ImportItem.Name = "LayoutControlItem2"
        Me.ImportItem.Size = New System.Drawing.Size(327, 42)
        Me.ImportItem.Text = "LayoutControlItem2"
        Me.ImportItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ImportItem.TextToControlDistance = 0
        Me.ImportItem.TextVisible = False
        '
        'CancelItem
        '
        Me.CancelItem.Control = Me.CancelImportButton
        Me.CancelItem.CustomizationFormText = "LayoutControlItem3"
        Me.CancelItem.Location = New System.Drawing.Point(0, 295)
        Me.CancelItem.Name = "LayoutControlItem3"
        Me.CancelItem.Size = New System.Drawing.Size(326, 42)
        Me.CancelItem.Text = "LayoutControlItem3"
        Me.CancelItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CancelItem.TextToControlDistance = 0
        Me.CancelItem.TextVisible = False
        '
        'ColorImportForm
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(673, 357)
        Me.Controls.Add(Me.LayoutControl)
        Me.Name = "frmConteggio"
        Me.Text = "frmConteggio"
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImportItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CancelItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents CancelImportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ImportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents GridItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ImportItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CancelItem As DevExpress.XtraLayout.LayoutControlItem

End Class
