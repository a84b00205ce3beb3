<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ProfileForm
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
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.CheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.OkButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CancelButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PasswordEdit = New DevExpress.XtraEditors.TextEdit()
        Me.EmailEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TypeComboBox = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.NameEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PathButtonEdit = New DevExpress.XtraEditors.ButtonEdit()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.NameItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TypeItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.PathItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmailItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.PasswordItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.Separator = New DevExpress.XtraLayout.SimpleSeparator()
        Me.LabelItem = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SpaceItem = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.OkItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CancelItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CheckItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BottomSpaceItem = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.CheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PasswordEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmailEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TypeComboBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NameEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PathButtonEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NameItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TypeItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PathItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmailItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PasswordItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Separator, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LabelItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpaceItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OkItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CancelItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BottomSpaceItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.CheckEdit)
        Me.LayoutControl.Controls.Add(Me.OkButton)
        Me.LayoutControl.Controls.Add(Me.CancelButton)
        Me.LayoutControl.Controls.Add(Me.PasswordEdit)
        Me.LayoutControl.Controls.Add(Me.EmailEdit)
        Me.LayoutControl.Controls.Add(Me.TypeComboBox)
        Me.LayoutControl.Controls.Add(Me.NameEdit)
        Me.LayoutControl.Controls.Add(Me.PathButtonEdit)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl.Name = "LayoutControl1"
        Me.LayoutControl.Root = Me.RootGroup
        Me.LayoutControl.Size = New System.Drawing.Size(518, 271)
        Me.LayoutControl.TabIndex = 0
        Me.LayoutControl.Text = "LayoutControl1"
        '
        'CheckEdit
        '
        Me.CheckEdit.Location = New System.Drawing.Point(123, 181)
        Me.CheckEdit.Name = "checkEdit1"
        Me.CheckEdit.Properties.Caption = "Permetti accesso con questo account al portale VIP."
        Me.CheckEdit.Size = New System.Drawing.Size(383, 19)
        Me.CheckEdit.StyleController = Me.LayoutControl
        Me.CheckEdit.TabIndex = 14
        '
        'OkButton
        '
        Me.OkButton.Image = CType(ImageResources.OkIcon, System.Drawing.Image)
        Me.OkButton.Location = New System.Drawing.Point(261, 221)
        Me.OkButton.Name = "btnOK"
        Me.OkButton.Size = New System.Drawing.Size(245, 38)
        Me.OkButton.StyleController = Me.LayoutControl
        Me.OkButton.TabIndex = 13
        Me.OkButton.Text = "Conferma"
        '
        'CancelButton
        '
        Me.CancelButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelButton.Image = CType(ImageResources.CancelIcon, System.Drawing.Image)
        Me.CancelButton.Location = New System.Drawing.Point(12, 221)
        Me.CancelButton.Name = "simpleButton1"
        Me.CancelButton.Size = New System.Drawing.Size(245, 38)
        Me.CancelButton.StyleController = Me.LayoutControl
        Me.CancelButton.TabIndex = 12
        Me.CancelButton.Text = "Annulla"
        '
        'PasswordEdit
        '
        Me.PasswordEdit.Location = New System.Drawing.Point(119, 157)
        Me.PasswordEdit.Name = "textEdit5"
        Me.PasswordEdit.Properties.UseSystemPasswordChar = True
        Me.PasswordEdit.Size = New System.Drawing.Size(387, 20)
        Me.PasswordEdit.StyleController = Me.LayoutControl
        Me.PasswordEdit.TabIndex = 10
        '
        'EmailEdit
        '
        Me.EmailEdit.Location = New System.Drawing.Point(119, 133)
        Me.EmailEdit.Name = "textEdit4"
        Me.EmailEdit.Size = New System.Drawing.Size(387, 20)
        Me.EmailEdit.StyleController = Me.LayoutControl
        Me.EmailEdit.TabIndex = 9
        '
        'TypeComboBox
        '
        Me.TypeComboBox.Location = New System.Drawing.Point(119, 85)
        Me.TypeComboBox.Name = "comboBoxEdit1"
        Me.TypeComboBox.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TypeComboBox.Properties.Items.AddRange(New Object() {"ARTICOLO", "RICERCA ARTICOLO"})
        Me.TypeComboBox.Size = New System.Drawing.Size(387, 20)
        Me.TypeComboBox.StyleController = Me.LayoutControl
        Me.TypeComboBox.TabIndex = 6
        '
        'NameEdit
        '
        Me.NameEdit.Location = New System.Drawing.Point(119, 61)
        Me.NameEdit.Name = "textEdit2"
        Me.NameEdit.Size = New System.Drawing.Size(387, 20)
        Me.NameEdit.StyleController = Me.LayoutControl
        Me.NameEdit.TabIndex = 4
        '
        'PathButtonEdit
        '
        Me.PathButtonEdit.EditValue = "$CREDENTIAL_KEY"
        Me.PathButtonEdit.Location = New System.Drawing.Point(119, 109)
        Me.PathButtonEdit.Name = "textEdit3"
        Me.PathButtonEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.PathButtonEdit.Size = New System.Drawing.Size(387, 20)
        Me.PathButtonEdit.StyleController = Me.LayoutControl
        Me.PathButtonEdit.TabIndex = 11
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "LayoutControlGroup1"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.NameItem, Me.TypeItem, Me.PathItem, Me.EmailItem, Me.PasswordItem, Me.Separator, Me.LabelItem, Me.SpaceItem, Me.OkItem, Me.CancelItem, Me.CheckItem, Me.BottomSpaceItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "LayoutControlGroup1"
        Me.RootGroup.Size = New System.Drawing.Size(518, 271)
        Me.RootGroup.Text = "LayoutControlGroup1"
        Me.RootGroup.TextVisible = False
        '
        'NameItem
        '
        Me.NameItem.Control = Me.NameEdit
        Me.NameItem.CustomizationFormText = "Nome "
        Me.NameItem.Location = New System.Drawing.Point(0, 49)
        Me.NameItem.Name = "Nome"
        Me.NameItem.Size = New System.Drawing.Size(498, 24)
        Me.NameItem.Text = "Nome "
        Me.NameItem.TextSize = New System.Drawing.Size(104, 13)
        '
        'TypeItem
        '
        Me.TypeItem.Control = Me.TypeComboBox
        Me.TypeItem.CustomizationFormText = "Tipo"
        Me.TypeItem.Location = New System.Drawing.Point(0, 73)
        Me.TypeItem.Name = "Tipo"
        Me.TypeItem.Size = New System.Drawing.Size(498, 24)
        Me.TypeItem.Text = "Tipo"
        Me.TypeItem.TextSize = New System.Drawing.Size(104, 13)
        '
        'PathItem
        '
        Me.PathItem.Control = Me.PathButtonEdit
        Me.PathItem.CustomizationFormText = "SubForm"
        Me.PathItem.Location = New System.Drawing.Point(0, 97)
        Me.PathItem.Name = "SubForm"
        Me.PathItem.Size = New System.Drawing.Size(498, 24)
        Me.PathItem.Text = "SubForm"
        Me.PathItem.TextSize = New System.Drawing.Size(104, 13)
        '
        'EmailItem
        '
        Me.EmailItem.Control = Me.EmailEdit
        Me.EmailItem.CustomizationFormText = "Immagine"
        Me.EmailItem.Location = New System.Drawing.Point(0, 121)
        Me.EmailItem.Name = "Immagine"
        Me.EmailItem.Size = New System.Drawing.Size(498, 24)
        Me.EmailItem.Text = "Immagine"
        Me.EmailItem.TextSize = New System.Drawing.Size(104, 13)
        '
        'PasswordItem
        '
        Me.PasswordItem.Control = Me.PasswordEdit
        Me.PasswordItem.CustomizationFormText = "Barcode"
        Me.PasswordItem.Location = New System.Drawing.Point(0, 145)
        Me.PasswordItem.Name = "Barcode"
        Me.PasswordItem.Size = New System.Drawing.Size(498, 24)
        Me.PasswordItem.Text = "Barcode"
        Me.PasswordItem.TextSize = New System.Drawing.Size(104, 13)
        '
        'Separator
        '
        Me.Separator.AllowHotTrack = False
        Me.Separator.CustomizationFormText = "simpleSeparator1"
        Me.Separator.Location = New System.Drawing.Point(0, 47)
        Me.Separator.Name = "simpleSeparator1"
        Me.Separator.Size = New System.Drawing.Size(498, 2)
        Me.Separator.Text = "simpleSeparator1"
        '
        'LabelItem
        '
        Me.LabelItem.AllowHotTrack = False
        Me.LabelItem.AppearanceItemCaption.FontSizeDelta = 6
        Me.LabelItem.AppearanceItemCaption.Options.UseFont = True
        Me.LabelItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LabelItem.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelItem.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LabelItem.CustomizationFormText = "Parametri del Profilo Accessi"
        Me.LabelItem.Location = New System.Drawing.Point(0, 0)
        Me.LabelItem.MinSize = New System.Drawing.Size(108, 23)
        Me.LabelItem.Name = "simpleLabelItem1"
        Me.LabelItem.Size = New System.Drawing.Size(498, 47)
        Me.LabelItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LabelItem.Text = "Parametri del Profilo Accessi"
        Me.LabelItem.TextSize = New System.Drawing.Size(104, 23)
        '
        'SpaceItem
        '
        Me.SpaceItem.AllowHotTrack = False
        Me.SpaceItem.CustomizationFormText = "emptySpaceItem4"
        Me.SpaceItem.Location = New System.Drawing.Point(0, 192)
        Me.SpaceItem.Name = "emptySpaceItem4"
        Me.SpaceItem.Size = New System.Drawing.Size(498, 17)
        Me.SpaceItem.Text = "emptySpaceItem4"
        Me.SpaceItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'OkItem
        '
        Me.OkItem.Control = Me.CancelButton
        Me.OkItem.CustomizationFormText = "layoutControlItem17"
        Me.OkItem.Location = New System.Drawing.Point(0, 209)
        Me.OkItem.Name = "layoutControlItem17"
        Me.OkItem.Size = New System.Drawing.Size(249, 42)
        Me.OkItem.Text = "layoutControlItem17"
        Me.OkItem.TextSize = New System.Drawing.Size(0, 0)
        Me.OkItem.TextToControlDistance = 0
        Me.OkItem.TextVisible = False
        '
        'CancelItem
        '
        Me.CancelItem.Control = Me.OkButton
        Me.CancelItem.CustomizationFormText = "layoutControlItem18"
        Me.CancelItem.Location = New System.Drawing.Point(249, 209)
        Me.CancelItem.Name = "layoutControlItem18"
        Me.CancelItem.Size = New System.Drawing.Size(249, 42)
        Me.CancelItem.Text = "layoutControlItem18"
        Me.CancelItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CancelItem.TextToControlDistance = 0
        Me.CancelItem.TextVisible = False
        '
        'CheckItem
        '
        Me.CheckItem.Control = Me.CheckEdit
        Me.CheckItem.CustomizationFormText = "layoutControlItem11"
        Me.CheckItem.Location = New System.Drawing.Point(111, 169)
        Me.CheckItem.Name = "layoutControlItem11"
        Me.CheckItem.Size = New System.Drawing.Size(387, 23)
        Me.CheckItem.Text = "layoutControlItem11"
        Me.CheckItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CheckItem.TextToControlDistance = 0
        Me.CheckItem.TextVisible = False
        '
        'BottomSpaceItem
        '
        Me.BottomSpaceItem.AllowHotTrack = False
        Me.BottomSpaceItem.CustomizationFormText = "emptySpaceItem5"
        Me.BottomSpaceItem.Location = New System.Drawing.Point(0, 169)
        Me.BottomSpaceItem.Name = "emptySpaceItem5"
        Me.BottomSpaceItem.Size = New System.Drawing.Size(111, 23)
        Me.BottomSpaceItem.Text = "emptySpaceItem5"
        Me.BottomSpaceItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'ProfileForm
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(518, 271)
        Me.Controls.Add(Me.LayoutControl)
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Name = "ProfileForm"
        Me.Text = "Profilo di accesso "
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.CheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PasswordEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmailEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TypeComboBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NameEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PathButtonEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NameItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TypeItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PathItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmailItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PasswordItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Separator, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LabelItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpaceItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OkItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CancelItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BottomSpaceItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents NameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents NameItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TypeComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents TypeItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend Shadows WithEvents CancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PasswordEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents EmailEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PathItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmailItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PasswordItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Separator As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents LabelItem As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SpaceItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents OkItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CancelItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CheckItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BottomSpaceItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents PathButtonEdit As DevExpress.XtraEditors.ButtonEdit
End Class
