<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MessageDialog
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

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form.
    'Può essere modificata in Progettazione Windows Form.
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.CancelButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OkButton = New DevExpress.XtraEditors.SimpleButton()
        Me.MessageLabel = New DevExpress.XtraEditors.LabelControl()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LabelItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SpacerItem = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.OkButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CancelButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LabelItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpacerItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OkButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CancelButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.CancelButton)
        Me.LayoutControl.Controls.Add(Me.OkButton)
        Me.LayoutControl.Controls.Add(Me.MessageLabel)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl.Name = "LayoutControl2"
        Me.LayoutControl.Root = Me.RootGroup
        Me.LayoutControl.Size = New System.Drawing.Size(551, 221)
        Me.LayoutControl.TabIndex = 0
        Me.LayoutControl.Text = "LayoutControl2"
        '
        'CancelButton
        '
        Me.CancelButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelButton.Image = ImageResources.zyc
        Me.CancelButton.Location = New System.Drawing.Point(277, 139)
        Me.CancelButton.Name = "CancelButton"
        Me.CancelButton.Size = New System.Drawing.Size(262, 70)
        Me.CancelButton.StyleController = Me.LayoutControl
        Me.CancelButton.TabIndex = 6
        Me.CancelButton.Text = "Esci"
        '
        'OkButton
        '
        Me.OkButton.Image = ImageResources.aacl
        Me.OkButton.Location = New System.Drawing.Point(12, 139)
        Me.OkButton.Name = "OkButton"
        Me.OkButton.Size = New System.Drawing.Size(261, 70)
        Me.OkButton.StyleController = Me.LayoutControl
        Me.OkButton.TabIndex = 5
        Me.OkButton.Text = "Inserisci codice autorizzazione"
        '
        'MessageLabel
        '
        Me.MessageLabel.Appearance.FontSizeDelta = 2
        Me.MessageLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.MessageLabel.Location = New System.Drawing.Point(12, 12)
        Me.MessageLabel.Name = "MessageLabel"
        Me.MessageLabel.Size = New System.Drawing.Size(527, 34)
        Me.MessageLabel.StyleController = Me.LayoutControl
        Me.MessageLabel.TabIndex = 4
        Me.MessageLabel.Text = "Per sbloccare questa versione, inserisci un codice di autorizzazione valido ricev" &
    "uto da VelroNo:"
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "RootGroup"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LabelItem, Me.SpacerItem, Me.OkButtonItem, Me.CancelButtonItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "RootGroup"
        Me.RootGroup.Size = New System.Drawing.Size(551, 221)
        Me.RootGroup.Text = "RootGroup"
        Me.RootGroup.TextVisible = False
        '
        'LabelItem
        '
        Me.LabelItem.Control = Me.MessageLabel
        Me.LabelItem.CustomizationFormText = "LabelItem"
        Me.LabelItem.Location = New System.Drawing.Point(0, 0)
        Me.LabelItem.Name = "LabelItem"
        Me.LabelItem.Size = New System.Drawing.Size(531, 38)
        Me.LabelItem.Text = "LabelItem"
        Me.LabelItem.TextSize = New System.Drawing.Size(0, 0)
        Me.LabelItem.TextToControlDistance = 0
        Me.LabelItem.TextVisible = False
        '
        'SpacerItem
        '
        Me.SpacerItem.AllowHotTrack = False
        Me.SpacerItem.CustomizationFormText = "SpacerItem"
        Me.SpacerItem.Location = New System.Drawing.Point(0, 38)
        Me.SpacerItem.Name = "SpacerItem"
        Me.SpacerItem.Size = New System.Drawing.Size(531, 89)
        Me.SpacerItem.Text = "SpacerItem"
        Me.SpacerItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'OkButtonItem
        '
        Me.OkButtonItem.Control = Me.OkButton
        Me.OkButtonItem.CustomizationFormText = "OkButtonItem"
        Me.OkButtonItem.Location = New System.Drawing.Point(0, 127)
        Me.OkButtonItem.Name = "OkButtonItem"
        Me.OkButtonItem.Size = New System.Drawing.Size(265, 74)
        Me.OkButtonItem.Text = "OkButtonItem"
        Me.OkButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.OkButtonItem.TextToControlDistance = 0
        Me.OkButtonItem.TextVisible = False
        '
        'CancelButtonItem
        '
        Me.CancelButtonItem.Control = Me.CancelButton
        Me.CancelButtonItem.CustomizationFormText = "CancelButtonItem"
        Me.CancelButtonItem.Location = New System.Drawing.Point(265, 127)
        Me.CancelButtonItem.MinSize = New System.Drawing.Size(47, 26)
        Me.CancelButtonItem.Name = "CancelButtonItem"
        Me.CancelButtonItem.Size = New System.Drawing.Size(266, 74)
        Me.CancelButtonItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.CancelButtonItem.Text = "CancelButtonItem"
        Me.CancelButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CancelButtonItem.TextToControlDistance = 0
        Me.CancelButtonItem.TextVisible = False
        '
        'messageNotAvaible
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(551, 221)
        Me.Controls.Add(Me.LayoutControl)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "messageNotAvaible"
        Me.Text = "Funzionalità non abilitata"
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LabelItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpacerItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OkButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CancelButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents MessageLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelItem As DevExpress.XtraLayout.LayoutControlItem
    Friend Shadows WithEvents CancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SpacerItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents OkButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CancelButtonItem As DevExpress.XtraLayout.LayoutControlItem
End Class
