<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ColleagueEditDialog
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
        Me.OkButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CancelButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SecondaryTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.DateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.CodeTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.DescriptionTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.NameTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TypeLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.LayoutRoot = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LookUpItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.NameItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DateItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DescriptionItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CodeItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SecondaryItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SpacerItem = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.CancelButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.OkButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.SecondaryTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CodeTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DescriptionTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NameTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TypeLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutRoot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NameItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DescriptionItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CodeItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondaryItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpacerItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CancelButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OkButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.OkButton)
        Me.LayoutControl.Controls.Add(Me.CancelButton)
        Me.LayoutControl.Controls.Add(Me.SecondaryTextEdit)
        Me.LayoutControl.Controls.Add(Me.DateEdit)
        Me.LayoutControl.Controls.Add(Me.CodeTextEdit)
        Me.LayoutControl.Controls.Add(Me.DescriptionTextEdit)
        Me.LayoutControl.Controls.Add(Me.NameTextEdit)
        Me.LayoutControl.Controls.Add(Me.TypeLookUp)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl.Name = "LayoutControl1"
        Me.LayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(667, 67, 250, 350)
        Me.LayoutControl.Root = Me.LayoutRoot
        Me.LayoutControl.Size = New System.Drawing.Size(491, 205)
        Me.LayoutControl.TabIndex = 0
        Me.LayoutControl.Text = "LayoutControl1"
        '
        'OkButton
        '
        Me.OkButton.Image = ImageResources.OkIcon
        Me.OkButton.Location = New System.Drawing.Point(227, 155)
        Me.OkButton.Name = "btnAnnulla"
        Me.OkButton.Size = New System.Drawing.Size(252, 38)
        Me.OkButton.StyleController = Me.LayoutControl
        Me.OkButton.TabIndex = 50
        Me.OkButton.Text = "Salva"
        '
        'CancelButton
        '
        Me.CancelButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelButton.Image = ImageResources.CancelIcon
        Me.CancelButton.Location = New System.Drawing.Point(12, 155)
        Me.CancelButton.Name = "btnSalva"
        Me.CancelButton.Size = New System.Drawing.Size(211, 38)
        Me.CancelButton.StyleController = Me.LayoutControl
        Me.CancelButton.TabIndex = 49
        Me.CancelButton.Text = "Annulla"
        '
        'SecondaryTextEdit
        '
        Me.SecondaryTextEdit.Location = New System.Drawing.Point(307, 84)
        Me.SecondaryTextEdit.Name = "txtIDF"
        Me.SecondaryTextEdit.Size = New System.Drawing.Size(172, 20)
        Me.SecondaryTextEdit.StyleController = Me.LayoutControl
        Me.SecondaryTextEdit.TabIndex = 48
        '
        'DateEdit
        '
        Me.DateEdit.EditValue = Nothing
        Me.DateEdit.Location = New System.Drawing.Point(302, 36)
        Me.DateEdit.Name = "TxtDataDDT"
        Me.DateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEdit.Size = New System.Drawing.Size(177, 20)
        Me.DateEdit.StyleController = Me.LayoutControl
        Me.DateEdit.TabIndex = 45
        '
        'CodeTextEdit
        '
        Me.CodeTextEdit.Location = New System.Drawing.Point(92, 84)
        Me.CodeTextEdit.Name = "TxtCliente"
        Me.CodeTextEdit.Size = New System.Drawing.Size(131, 20)
        Me.CodeTextEdit.StyleController = Me.LayoutControl
        Me.CodeTextEdit.TabIndex = 47
        '
        'DescriptionTextEdit
        '
        Me.DescriptionTextEdit.Location = New System.Drawing.Point(92, 60)
        Me.DescriptionTextEdit.Name = "txtIndirizzoEvasione"
        Me.DescriptionTextEdit.Size = New System.Drawing.Size(387, 20)
        Me.DescriptionTextEdit.StyleController = Me.LayoutControl
        Me.DescriptionTextEdit.TabIndex = 46
        '
        'NameTextEdit
        '
        Me.NameTextEdit.Location = New System.Drawing.Point(92, 36)
        Me.NameTextEdit.Name = "txtTargheAutomezzo"
        Me.NameTextEdit.Size = New System.Drawing.Size(126, 20)
        Me.NameTextEdit.StyleController = Me.LayoutControl
        Me.NameTextEdit.TabIndex = 44
        '
        'TypeLookUp
        '
        Me.TypeLookUp.Location = New System.Drawing.Point(92, 12)
        Me.TypeLookUp.Name = "LuTipoDDT"
        Me.TypeLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TypeLookUp.Size = New System.Drawing.Size(387, 20)
        Me.TypeLookUp.StyleController = Me.LayoutControl
        Me.TypeLookUp.TabIndex = 43
        '
        'LayoutRoot
        '
        Me.LayoutRoot.CustomizationFormText = "Root"
        Me.LayoutRoot.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutRoot.GroupBordersVisible = False
        Me.LayoutRoot.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LookUpItem, Me.NameItem, Me.DateItem, Me.DescriptionItem, Me.CodeItem, Me.SecondaryItem, Me.SpacerItem, Me.CancelButtonItem, Me.OkButtonItem})
        Me.LayoutRoot.Location = New System.Drawing.Point(0, 0)
        Me.LayoutRoot.Name = "Root"
        Me.LayoutRoot.Size = New System.Drawing.Size(491, 205)
        Me.LayoutRoot.Text = "Root"
        Me.LayoutRoot.TextVisible = False
        '
        'LookUpItem
        '
        Me.LookUpItem.Control = Me.TypeLookUp
        Me.LookUpItem.CustomizationFormText = "Tipo DDT"
        Me.LookUpItem.Location = New System.Drawing.Point(0, 0)
        Me.LookUpItem.Name = "LayoutControlItem1"
        Me.LookUpItem.Size = New System.Drawing.Size(471, 24)
        Me.LookUpItem.Text = "Tipo DDT"
        Me.LookUpItem.TextSize = New System.Drawing.Size(77, 13)
        '
        'NameItem
        '
        Me.NameItem.Control = Me.NameTextEdit
        Me.NameItem.CustomizationFormText = "Targhe Automezzo"
        Me.NameItem.Location = New System.Drawing.Point(0, 24)
        Me.NameItem.Name = "LayoutControlItem11"
        Me.NameItem.Size = New System.Drawing.Size(210, 24)
        Me.NameItem.Text = "Targhe Automezzo"
        Me.NameItem.TextSize = New System.Drawing.Size(77, 13)
        '
        'DateItem
        '
        Me.DateItem.Control = Me.DateEdit
        Me.DateItem.CustomizationFormText = "Data"
        Me.DateItem.Location = New System.Drawing.Point(210, 24)
        Me.DateItem.Name = "LayoutControlItem14"
        Me.DateItem.Size = New System.Drawing.Size(261, 24)
        Me.DateItem.Text = "Data"
        Me.DateItem.TextSize = New System.Drawing.Size(77, 13)
        '
        'DescriptionItem
        '
        Me.DescriptionItem.Control = Me.DescriptionTextEdit
        Me.DescriptionItem.CustomizationFormText = "Indirizzo Ev."
        Me.DescriptionItem.Location = New System.Drawing.Point(0, 48)
        Me.DescriptionItem.Name = "LayoutControlItem2"
        Me.DescriptionItem.Size = New System.Drawing.Size(471, 24)
        Me.DescriptionItem.Text = "Indirizzo Ev."
        Me.DescriptionItem.TextSize = New System.Drawing.Size(77, 13)
        '
        'CodeItem
        '
        Me.CodeItem.Control = Me.CodeTextEdit
        Me.CodeItem.CustomizationFormText = "Cliente"
        Me.CodeItem.Location = New System.Drawing.Point(0, 72)
        Me.CodeItem.Name = "LayoutControlItem3"
        Me.CodeItem.Size = New System.Drawing.Size(215, 24)
        Me.CodeItem.Text = "Cliente"
        Me.CodeItem.TextSize = New System.Drawing.Size(77, 13)
        '
        'SecondaryItem
        '
        Me.SecondaryItem.Control = Me.SecondaryTextEdit
        Me.SecondaryItem.CustomizationFormText = "ID Fiscale"
        Me.SecondaryItem.Location = New System.Drawing.Point(215, 72)
        Me.SecondaryItem.Name = "LayoutControlItem4"
        Me.SecondaryItem.Size = New System.Drawing.Size(256, 24)
        Me.SecondaryItem.Text = "ID Fiscale"
        Me.SecondaryItem.TextSize = New System.Drawing.Size(77, 13)
        '
        'SpacerItem
        '
        Me.SpacerItem.AllowHotTrack = False
        Me.SpacerItem.CustomizationFormText = "EmptySpaceItem4"
        Me.SpacerItem.Location = New System.Drawing.Point(0, 96)
        Me.SpacerItem.Name = "EmptySpaceItem4"
        Me.SpacerItem.Size = New System.Drawing.Size(471, 47)
        Me.SpacerItem.Text = "EmptySpaceItem4"
        Me.SpacerItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'CancelButtonItem
        '
        Me.CancelButtonItem.Control = Me.CancelButton
        Me.CancelButtonItem.CustomizationFormText = "LayoutControlItem13"
        Me.CancelButtonItem.Location = New System.Drawing.Point(0, 143)
        Me.CancelButtonItem.Name = "LayoutControlItem13"
        Me.CancelButtonItem.Size = New System.Drawing.Size(215, 42)
        Me.CancelButtonItem.Text = "LayoutControlItem13"
        Me.CancelButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CancelButtonItem.TextToControlDistance = 0
        Me.CancelButtonItem.TextVisible = False
        '
        'OkButtonItem
        '
        Me.OkButtonItem.Control = Me.OkButton
        Me.OkButtonItem.CustomizationFormText = "LayoutControlItem5"
        Me.OkButtonItem.Location = New System.Drawing.Point(215, 143)
        Me.OkButtonItem.Name = "LayoutControlItem5"
        Me.OkButtonItem.Size = New System.Drawing.Size(256, 42)
        Me.OkButtonItem.Text = "LayoutControlItem5"
        Me.OkButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.OkButtonItem.TextToControlDistance = 0
        Me.OkButtonItem.TextVisible = False
        '
        'ColleagueEditDialog
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(491, 205)
        Me.Controls.Add(Me.LayoutControl)
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Name = "ColleagueEditDialog"
        Me.Text = "ColleagueEditDialog"
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.SecondaryTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CodeTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DescriptionTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NameTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TypeLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutRoot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NameItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DescriptionItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CodeItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondaryItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpacerItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CancelButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OkButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutRoot As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents SecondaryTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents CodeTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DescriptionTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NameTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TypeLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LookUpItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents NameItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DateItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DescriptionItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CodeItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SecondaryItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SpacerItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CancelButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents OkButtonItem As DevExpress.XtraLayout.LayoutControlItem
End Class
