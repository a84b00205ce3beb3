<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DecimalInputDialog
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
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.OkButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CancelSimpleButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ItemPanel = New NumericKeypad()
        Me.ValueEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ValueEditItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemPanelItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CancelItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.OkItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SpacerItem = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.ValueEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValueEditItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemPanelItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CancelItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OkItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpacerItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.OkButton)
        Me.LayoutControl.Controls.Add(Me.CancelSimpleButton)
        Me.LayoutControl.Controls.Add(Me.ItemPanel)
        Me.LayoutControl.Controls.Add(Me.ValueEdit)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LayoutControl.Name = "LayoutControl1"
        Me.LayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(698, 212, 250, 350)
        Me.LayoutControl.Root = Me.RootGroup
        Me.LayoutControl.Size = New System.Drawing.Size(541, 545)
        Me.LayoutControl.TabIndex = 0
        Me.LayoutControl.Text = "LayoutControl1"
        '
        'OkButton
        '
        Me.OkButton.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OkButton.Image = ImageResources.OkIcon
        Me.OkButton.Location = New System.Drawing.Point(272, 495)
        Me.OkButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.OkButton.Name = "simpleButton1"
        Me.OkButton.Size = New System.Drawing.Size(257, 38)
        Me.OkButton.StyleController = Me.LayoutControl
        Me.OkButton.TabIndex = 7
        Me.OkButton.Text = "Salva"
        '
        'CancelSimpleButton
        '
        Me.CancelSimpleButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelSimpleButton.Image = ImageResources.CancelIcon
        Me.CancelSimpleButton.Location = New System.Drawing.Point(12, 495)
        Me.CancelSimpleButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CancelSimpleButton.Name = "simpleButton2"
        Me.CancelSimpleButton.Size = New System.Drawing.Size(256, 38)
        Me.CancelSimpleButton.StyleController = Me.LayoutControl
        Me.CancelSimpleButton.TabIndex = 6
        Me.CancelSimpleButton.Text = "Esci"
        '
        'ItemPanel
        '
        Me.ItemPanel.SetNegative(False)
        Me.ItemPanel.Location = New System.Drawing.Point(12, 62)
        Me.ItemPanel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ItemPanel.Name = "Note1"
        Me.ItemPanel.Size = New System.Drawing.Size(517, 400)
        Me.ItemPanel.TabIndex = 5
        '
        'ValueEdit
        '
        Me.ValueEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ValueEdit.Location = New System.Drawing.Point(12, 28)
        Me.ValueEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ValueEdit.Name = "spinEdit1"
        Me.ValueEdit.Properties.Appearance.FontSizeDelta = 6
        Me.ValueEdit.Properties.Appearance.Options.UseFont = True
        Me.ValueEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ValueEdit.Properties.DisplayFormat.FormatString = "n0"
        Me.ValueEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ValueEdit.Properties.EditFormat.FormatString = "n0"
        Me.ValueEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ValueEdit.Size = New System.Drawing.Size(517, 30)
        Me.ValueEdit.StyleController = Me.LayoutControl
        Me.ValueEdit.TabIndex = 4
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "Root"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ValueEditItem, Me.ItemPanelItem, Me.CancelItem, Me.OkItem, Me.SpacerItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "Root"
        Me.RootGroup.Size = New System.Drawing.Size(541, 545)
        Me.RootGroup.Text = "Root"
        Me.RootGroup.TextVisible = False
        '
        'ValueEditItem
        '
        Me.ValueEditItem.Control = Me.ValueEdit
        Me.ValueEditItem.CustomizationFormText = "Durata in minuti"
        Me.ValueEditItem.Location = New System.Drawing.Point(0, 0)
        Me.ValueEditItem.Name = "layoutControlItem1"
        Me.ValueEditItem.Size = New System.Drawing.Size(521, 50)
        Me.ValueEditItem.Text = "Durata in minuti"
        Me.ValueEditItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.ValueEditItem.TextSize = New System.Drawing.Size(101, 13)
        '
        'ItemPanelItem
        '
        Me.ItemPanelItem.Control = Me.ItemPanel
        Me.ItemPanelItem.CustomizationFormText = "Note"
        Me.ItemPanelItem.Location = New System.Drawing.Point(0, 50)
        Me.ItemPanelItem.Name = "Note"
        Me.ItemPanelItem.Size = New System.Drawing.Size(521, 404)
        Me.ItemPanelItem.Text = "Note"
        Me.ItemPanelItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ItemPanelItem.TextToControlDistance = 0
        Me.ItemPanelItem.TextVisible = False
        '
        'CancelItem
        '
        Me.CancelItem.Control = Me.CancelSimpleButton
        Me.CancelItem.CustomizationFormText = "lci_simpleButton2"
        Me.CancelItem.Location = New System.Drawing.Point(0, 483)
        Me.CancelItem.Name = "lci_simpleButton2"
        Me.CancelItem.Size = New System.Drawing.Size(260, 42)
        Me.CancelItem.Text = "lci_simpleButton2"
        Me.CancelItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CancelItem.TextToControlDistance = 0
        Me.CancelItem.TextVisible = False
        '
        'OkItem
        '
        Me.OkItem.Control = Me.OkButton
        Me.OkItem.CustomizationFormText = "lci_spinEdit1"
        Me.OkItem.Location = New System.Drawing.Point(260, 483)
        Me.OkItem.Name = "lci_spinEdit1"
        Me.OkItem.Size = New System.Drawing.Size(261, 42)
        Me.OkItem.Text = "lci_spinEdit1"
        Me.OkItem.TextSize = New System.Drawing.Size(0, 0)
        Me.OkItem.TextToControlDistance = 0
        Me.OkItem.TextVisible = False
        '
        'SpacerItem
        '
        Me.SpacerItem.AllowHotTrack = False
        Me.SpacerItem.CustomizationFormText = "emptySpaceItem1"
        Me.SpacerItem.Location = New System.Drawing.Point(0, 454)
        Me.SpacerItem.Name = "emptySpaceItem1"
        Me.SpacerItem.Size = New System.Drawing.Size(521, 29)
        Me.SpacerItem.Text = "emptySpaceItem1"
        Me.SpacerItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'DecimalInputDialog
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(541, 545)
        Me.Controls.Add(Me.LayoutControl)
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Name = "DecimalInputDialog"
        Me.Text = "Apri stream"
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.ValueEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValueEditItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemPanelItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CancelItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OkItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpacerItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CancelSimpleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ItemPanel As NumericKeypad
    Friend WithEvents ValueEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents ItemPanelItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CancelItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents OkItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ValueEditItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SpacerItem As DevExpress.XtraLayout.EmptySpaceItem

End Class
