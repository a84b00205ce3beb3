<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImportSupplierForm
    Inherits MainForm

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
        Me.MainLayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.CancelImportButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ImportButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SuppliersGrid = New DevExpress.XtraGrid.GridControl()
        Me.SuppliersView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.GridItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ImportItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CancelItem = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.MainLayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainLayoutControl.SuspendLayout()
        CType(Me.SuppliersGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SuppliersView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImportItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CancelItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainLayoutControl
        '
        Me.MainLayoutControl.Controls.Add(Me.CancelImportButton)
        Me.MainLayoutControl.Controls.Add(Me.ImportButton)
        Me.MainLayoutControl.Controls.Add(Me.SuppliersGrid)
        Me.MainLayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainLayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.MainLayoutControl.Name = "dataLayoutControl1"
        Me.MainLayoutControl.Root = Me.RootGroup
        Me.MainLayoutControl.Size = New System.Drawing.Size(795, 402)
        Me.MainLayoutControl.TabIndex = 1
        Me.MainLayoutControl.Text = "dataLayoutControl1"
        '
        'CancelImportButton
        '
        Me.CancelImportButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelImportButton.Image = CType(ImageResources.CancelIcon, System.Drawing.Image)
        Me.CancelImportButton.Location = New System.Drawing.Point(12, 352)
        Me.CancelImportButton.Name = "CancelImportButton"
        Me.CancelImportButton.Size = New System.Drawing.Size(382, 38)
        Me.CancelImportButton.StyleController = Me.MainLayoutControl
        Me.CancelImportButton.TabIndex = 6
        Me.CancelImportButton.Text = "ANNULLA"
        '
        'ImportButton
        '
        Me.ImportButton.Image = CType(ImageResources.ImportIcon, System.Drawing.Image)
        Me.ImportButton.Location = New System.Drawing.Point(398, 352)
        Me.ImportButton.Name = "ImportButton"
        Me.ImportButton.Size = New System.Drawing.Size(385, 38)
        Me.ImportButton.StyleController = Me.MainLayoutControl
        Me.ImportButton.TabIndex = 5
        Me.ImportButton.Text = "APPROVA"
        '
        'SuppliersGrid
        '
        Me.SuppliersGrid.Cursor = System.Windows.Forms.Cursors.Default
        Me.SuppliersGrid.Location = New System.Drawing.Point(12, 12)
        Me.SuppliersGrid.MainView = Me.SuppliersView
        Me.SuppliersGrid.Name = "dataGridControl1"
        Me.SuppliersGrid.Size = New System.Drawing.Size(771, 336)
        Me.SuppliersGrid.TabIndex = 4
        Me.SuppliersGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.SuppliersView})
        '
        'SuppliersView
        '
        Me.SuppliersView.GridControl = Me.SuppliersGrid
        Me.SuppliersView.Name = "dataGridView1"
        Me.SuppliersView.OptionsView.ShowGroupPanel = False
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "dataLayoutControlGroup1"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.GridItem, Me.ImportItem, Me.CancelItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "dataLayoutControlGroup1"
        Me.RootGroup.Size = New System.Drawing.Size(795, 402)
        Me.RootGroup.Text = "dataLayoutControlGroup1"
        Me.RootGroup.TextVisible = False
        '
        'GridItem
        '
        Me.GridItem.Control = Me.SuppliersGrid
        Me.GridItem.CustomizationFormText = "dataLayoutControlItem1"
        Me.GridItem.Location = New System.Drawing.Point(0, 0)
        Me.GridItem.Name = "dataLayoutControlItem1"
        Me.GridItem.Size = New System.Drawing.Size(775, 340)
        Me.GridItem.Text = "dataLayoutControlItem1"
        Me.GridItem.TextSize = New System.Drawing.Size(0, 0)
        Me.GridItem.TextToControlDistance = 0
        Me.GridItem.TextVisible = False
        '
        'ImportItem
        '
        Me.ImportItem.Control = Me.ImportButton
        Me.ImportItem.CustomizationFormText = "btnApprova"
        Me.ImportItem.Location = New System.Drawing.Point(386, 340)
        Me.ImportItem.Name = "btnApprova"
        Me.ImportItem.Size = New System.Drawing.Size(389, 42)
        Me.ImportItem.Text = "btnApprova"
        Me.ImportItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ImportItem.TextToControlDistance = 0
        Me.ImportItem.TextVisible = False
        '
        'CancelItem
        '
        Me.CancelItem.Control = Me.CancelImportButton
        Me.CancelItem.CustomizationFormText = "btnAnnulla"
        Me.CancelItem.Location = New System.Drawing.Point(0, 340)
        Me.CancelItem.Name = "btnAnnulla"
        Me.CancelItem.Size = New System.Drawing.Size(386, 42)
        Me.CancelItem.Text = "btnAnnulla"
        Me.CancelItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CancelItem.TextToControlDistance = 0
        Me.CancelItem.TextVisible = False
        '
        'vMultiRow
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.ClientSize = New System.Drawing.Size(795, 402)
        Me.Controls.Add(Me.MainLayoutControl)
        Me.Name = "vMultiRow"
        CType(Me.MainLayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainLayoutControl.ResumeLayout(False)
        CType(Me.SuppliersGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SuppliersView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImportItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CancelItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents MainLayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents CancelImportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ImportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SuppliersGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents SuppliersView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents GridItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ImportItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CancelItem As DevExpress.XtraLayout.LayoutControlItem
End Class
