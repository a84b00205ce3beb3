<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportSelectDialog
    Inherits MainForm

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
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.OkButton = New DevExpress.XtraEditors.SimpleButton()
        Me.AbortButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ValueEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ValueItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.AbortButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.OkButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ReportGrid = New DevExpress.XtraGrid.GridControl()
        Me.ReportView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SpacerItem = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.ValueEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValueItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AbortButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OkButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReportGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReportView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpacerItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.ReportGrid)
        Me.LayoutControl.Controls.Add(Me.OkButton)
        Me.LayoutControl.Controls.Add(Me.AbortButton)
        Me.LayoutControl.Controls.Add(Me.ValueEdit)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl.Name = "LayoutControl1"
        Me.LayoutControl.Root = Me.RootGroup
        Me.LayoutControl.Size = New System.Drawing.Size(590, 273)
        Me.LayoutControl.TabIndex = 0
        Me.LayoutControl.Text = "LayoutControl1"
        '
        'OkButton
        '
        Me.OkButton.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OkButton.Image = ImageResources.OkIcon
        Me.OkButton.Location = New System.Drawing.Point(295, 223)
        Me.OkButton.Name = "SimpleButton2"
        Me.OkButton.Size = New System.Drawing.Size(283, 38)
        Me.OkButton.StyleController = Me.LayoutControl
        Me.OkButton.TabIndex = 6
        Me.OkButton.Text = "OK"
        '
        'AbortButton
        '
        Me.AbortButton.DialogResult = System.Windows.Forms.DialogResult.Abort
        Me.AbortButton.Image = ImageResources.CancelIcon
        Me.AbortButton.Location = New System.Drawing.Point(12, 223)
        Me.AbortButton.Name = "SimpleButton1"
        Me.AbortButton.Size = New System.Drawing.Size(279, 38)
        Me.AbortButton.StyleController = Me.LayoutControl
        Me.AbortButton.TabIndex = 5
        Me.AbortButton.Text = "Annulla"
        '
        'ValueEdit
        '
        Me.ValueEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ValueEdit.Location = New System.Drawing.Point(160, 12)
        Me.ValueEdit.Name = "SpinEdit1"
        Me.ValueEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ValueEdit.Properties.IsFloatValue = False
        Me.ValueEdit.Properties.Mask.EditMask = "N00"
        Me.ValueEdit.Size = New System.Drawing.Size(418, 20)
        Me.ValueEdit.StyleController = Me.LayoutControl
        Me.ValueEdit.TabIndex = 4
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "LayoutControlGroup1"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ValueItem, Me.AbortButtonItem, Me.OkButtonItem, Me.GridItem, Me.SpacerItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "LayoutControlGroup1"
        Me.RootGroup.Size = New System.Drawing.Size(590, 273)
        Me.RootGroup.Text = "LayoutControlGroup1"
        Me.RootGroup.TextVisible = False
        '
        'ValueItem
        '
        Me.ValueItem.Control = Me.ValueEdit
        Me.ValueItem.CustomizationFormText = "Numero di etichette da stampare"
        Me.ValueItem.Location = New System.Drawing.Point(0, 0)
        Me.ValueItem.Name = "ItemForSpinEdit1"
        Me.ValueItem.Size = New System.Drawing.Size(570, 24)
        Me.ValueItem.Text = "Numero di etichette da stampare"
        Me.ValueItem.TextSize = New System.Drawing.Size(145, 13)
        '
        'AbortButtonItem
        '
        Me.AbortButtonItem.Control = Me.AbortButton
        Me.AbortButtonItem.CustomizationFormText = "ItemForSimpleButton2"
        Me.AbortButtonItem.Location = New System.Drawing.Point(0, 211)
        Me.AbortButtonItem.Name = "ItemForSimpleButton2"
        Me.AbortButtonItem.Size = New System.Drawing.Size(283, 42)
        Me.AbortButtonItem.Text = "ItemForSimpleButton2"
        Me.AbortButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.AbortButtonItem.TextToControlDistance = 0
        Me.AbortButtonItem.TextVisible = False
        '
        'OkButtonItem
        '
        Me.OkButtonItem.Control = Me.OkButton
        Me.OkButtonItem.CustomizationFormText = "ItemForSimpleButton1"
        Me.OkButtonItem.Location = New System.Drawing.Point(283, 211)
        Me.OkButtonItem.Name = "ItemForSimpleButton1"
        Me.OkButtonItem.Size = New System.Drawing.Size(287, 42)
        Me.OkButtonItem.Text = "ItemForSimpleButton1"
        Me.OkButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.OkButtonItem.TextToControlDistance = 0
        Me.OkButtonItem.TextVisible = False
        '
        'ReportGrid
        '
        Me.ReportGrid.Cursor = System.Windows.Forms.Cursors.Default
        Me.ReportGrid.Location = New System.Drawing.Point(12, 36)
        Me.ReportGrid.MainView = Me.ReportView
        Me.ReportGrid.Name = "GridControl1"
        Me.ReportGrid.Size = New System.Drawing.Size(566, 164)
        Me.ReportGrid.TabIndex = 7
        Me.ReportGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.ReportView})
        '
        'ReportView
        '
        Me.ReportView.GridControl = Me.ReportGrid
        Me.ReportView.Name = "GridView1"
        Me.ReportView.OptionsView.ShowGroupPanel = False
        '
        'GridItem
        '
        Me.GridItem.Control = Me.ReportGrid
        Me.GridItem.CustomizationFormText = "ItemForGridControl1"
        Me.GridItem.Location = New System.Drawing.Point(0, 24)
        Me.GridItem.Name = "ItemForGridControl1"
        Me.GridItem.Size = New System.Drawing.Size(570, 168)
        Me.GridItem.Text = "ItemForGridControl1"
        Me.GridItem.TextSize = New System.Drawing.Size(0, 0)
        Me.GridItem.TextToControlDistance = 0
        Me.GridItem.TextVisible = False
        '
        'SpacerItem
        '
        Me.SpacerItem.AllowHotTrack = False
        Me.SpacerItem.CustomizationFormText = "EmptySpaceItem1"
        Me.SpacerItem.Location = New System.Drawing.Point(0, 192)
        Me.SpacerItem.Name = "EmptySpaceItem1"
        Me.SpacerItem.Size = New System.Drawing.Size(570, 19)
        Me.SpacerItem.Text = "EmptySpaceItem1"
        Me.SpacerItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'ReportSelectDialog
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(590, 273)
        Me.Controls.Add(Me.LayoutControl)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "ScaricoEtichetta_0"
        Me.Text = "Scarico Etichetta"
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.ValueEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValueItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AbortButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OkButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReportGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReportView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpacerItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ValueEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents ValueItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AbortButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AbortButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents OkButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ReportGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents ReportView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SpacerItem As DevExpress.XtraLayout.EmptySpaceItem
End Class
