<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ConfirmDialog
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ConfirmDialog))
        Me.OkButton = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.CancelDialogButton = New DevExpress.XtraEditors.SimpleButton()
        Me.MessageLabel = New DevExpress.XtraEditors.LabelControl()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.MessageItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.OkItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CancelItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SpacerItem = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MessageItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OkItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CancelItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpacerItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OkButton
        '
        Me.OkButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OkButton.Image = ImageResources.OkIcon
        Me.OkButton.Location = New System.Drawing.Point(284, 236)
        Me.OkButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.OkButton.Name = "ZSoloSalva"
        Me.OkButton.Size = New System.Drawing.Size(267, 38)
        Me.OkButton.StyleController = Me.LayoutControl
        Me.OkButton.TabIndex = 0
        Me.OkButton.Text = "Crea riepilogo (solo salva)"
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.CancelDialogButton)
        Me.LayoutControl.Controls.Add(Me.MessageLabel)
        Me.LayoutControl.Controls.Add(Me.OkButton)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl.Name = "LayoutControl1"
        Me.LayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1008, 176, 250, 350)
        Me.LayoutControl.Root = Me.RootGroup
        Me.LayoutControl.Size = New System.Drawing.Size(563, 286)
        Me.LayoutControl.TabIndex = 3
        Me.LayoutControl.Text = "LayoutControl1"
        '
        'CancelDialogButton
        '
        Me.CancelDialogButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CancelDialogButton.Image = ImageResources.CancelIcon
        Me.CancelDialogButton.Location = New System.Drawing.Point(12, 236)
        Me.CancelDialogButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CancelDialogButton.Name = "ZAnnulla"
        Me.CancelDialogButton.Size = New System.Drawing.Size(268, 38)
        Me.CancelDialogButton.StyleController = Me.LayoutControl
        Me.CancelDialogButton.TabIndex = 2
        Me.CancelDialogButton.Text = "Annulla"
        '
        'MessageLabel
        '
        Me.MessageLabel.AllowHtmlString = True
        Me.MessageLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.MessageLabel.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.MessageLabel.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.MessageLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.MessageLabel.Location = New System.Drawing.Point(12, 12)
        Me.MessageLabel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MessageLabel.Name = "LabelControl1"
        Me.MessageLabel.Size = New System.Drawing.Size(539, 112)
        Me.MessageLabel.StyleController = Me.LayoutControl
        Me.MessageLabel.TabIndex = 1
        Me.MessageLabel.Text = resources.GetString("LabelControl1.Text")
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "Root"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.True
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.MessageItem, Me.OkItem, Me.CancelItem, Me.SpacerItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "Root"
        Me.RootGroup.Size = New System.Drawing.Size(563, 286)
        Me.RootGroup.Text = "Root"
        Me.RootGroup.TextVisible = False
        '
        'MessageItem
        '
        Me.MessageItem.Control = Me.MessageLabel
        Me.MessageItem.CustomizationFormText = "LayoutControlItem5"
        Me.MessageItem.Location = New System.Drawing.Point(0, 0)
        Me.MessageItem.Name = "LayoutControlItem5"
        Me.MessageItem.Size = New System.Drawing.Size(543, 116)
        Me.MessageItem.Text = "LayoutControlItem5"
        Me.MessageItem.TextSize = New System.Drawing.Size(0, 0)
        Me.MessageItem.TextToControlDistance = 0
        Me.MessageItem.TextVisible = False
        '
        'OkItem
        '
        Me.OkItem.Control = Me.OkButton
        Me.OkItem.CustomizationFormText = "LayoutControlItem1"
        Me.OkItem.Location = New System.Drawing.Point(272, 224)
        Me.OkItem.Name = "LayoutControlItem1"
        Me.OkItem.Size = New System.Drawing.Size(271, 42)
        Me.OkItem.Text = "LayoutControlItem1"
        Me.OkItem.TextSize = New System.Drawing.Size(0, 0)
        Me.OkItem.TextToControlDistance = 0
        Me.OkItem.TextVisible = False
        '
        'CancelItem
        '
        Me.CancelItem.Control = Me.CancelDialogButton
        Me.CancelItem.CustomizationFormText = "LayoutControlItem2"
        Me.CancelItem.Location = New System.Drawing.Point(0, 224)
        Me.CancelItem.Name = "LayoutControlItem2"
        Me.CancelItem.Size = New System.Drawing.Size(272, 42)
        Me.CancelItem.Text = "LayoutControlItem2"
        Me.CancelItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CancelItem.TextToControlDistance = 0
        Me.CancelItem.TextVisible = False
        '
        'SpacerItem
        '
        Me.SpacerItem.AllowHotTrack = False
        Me.SpacerItem.CustomizationFormText = "EmptySpaceItem1"
        Me.SpacerItem.Location = New System.Drawing.Point(0, 116)
        Me.SpacerItem.Name = "EmptySpaceItem1"
        Me.SpacerItem.Size = New System.Drawing.Size(543, 108)
        Me.SpacerItem.Text = "EmptySpaceItem1"
        Me.SpacerItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'ConfirmDialog
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(563, 286)
        Me.Controls.Add(Me.LayoutControl)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Name = "ConfirmDialog"
        Me.SetAutoMaximized(True)
        Me.Text = "CREA RIEPILOGO DOCUMENTO"
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MessageItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OkItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CancelItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpacerItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents MessageLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CancelDialogButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents MessageItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents OkItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CancelItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SpacerItem As DevExpress.XtraLayout.EmptySpaceItem
End Class
