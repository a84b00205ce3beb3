<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial NotInheritable Class NameDialog
    Inherits MainForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.CheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me.OkButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CancelButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OptionGroup = New DevExpress.XtraEditors.RadioGroup()
        Me.NameEdit = New DevExpress.XtraEditors.TextEdit()
        Me.StateSwitch = New DevExpress.XtraEditors.ToggleSwitch()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.NameItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.OptionGroupItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CancelButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.OkButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SwitchItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BottomSpaceItem = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.CheckBoxItem = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.CheckBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionGroup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NameEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StateSwitch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NameItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionGroupItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CancelButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OkButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SwitchItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BottomSpaceItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckBoxItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.CheckBox)
        Me.LayoutControl.Controls.Add(Me.OkButton)
        Me.LayoutControl.Controls.Add(Me.CancelButton)
        Me.LayoutControl.Controls.Add(Me.OptionGroup)
        Me.LayoutControl.Controls.Add(Me.NameEdit)
        Me.LayoutControl.Controls.Add(Me.StateSwitch)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl.Name = "LayoutControl1"
        Me.LayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1110, 217, 250, 350)
        Me.LayoutControl.Root = Me.RootGroup
        Me.LayoutControl.Size = New System.Drawing.Size(634, 239)
        Me.LayoutControl.TabIndex = 0
        Me.LayoutControl.Text = "LayoutControl1"
        '
        'CheckBox
        '
        Me.CheckBox.Location = New System.Drawing.Point(105, 64)
        Me.CheckBox.Name = "chkRestituzioneFornitori"
        Me.CheckBox.Properties.Caption = String.Empty
        Me.CheckBox.Size = New System.Drawing.Size(517, 19)
        Me.CheckBox.StyleController = Me.LayoutControl
        Me.CheckBox.TabIndex = 9
        '
        'OkButton
        '
        Me.OkButton.Image = ImageResources.OkIcon
        Me.OkButton.Location = New System.Drawing.Point(318, 189)
        Me.OkButton.Name = "btnSaveAndBackUp"
        Me.OkButton.Size = New System.Drawing.Size(304, 38)
        Me.OkButton.StyleController = Me.LayoutControl
        Me.OkButton.TabIndex = 7
        Me.OkButton.Text = "Salva"
        '
        'CancelButton
        '
        Me.CancelButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelButton.Image = ImageResources.CancelIcon
        Me.CancelButton.Location = New System.Drawing.Point(12, 189)
        Me.CancelButton.Name = "btnIndietro"
        Me.CancelButton.Size = New System.Drawing.Size(302, 38)
        Me.CancelButton.StyleController = Me.LayoutControl
        Me.CancelButton.TabIndex = 6
        Me.CancelButton.Text = "Indietro"
        '
        'OptionGroup
        '
        Me.OptionGroup.Location = New System.Drawing.Point(12, 103)
        Me.OptionGroup.Name = "rgsConsegna"
        Me.OptionGroup.Size = New System.Drawing.Size(610, 55)
        Me.OptionGroup.StyleController = Me.LayoutControl
        Me.OptionGroup.TabIndex = 5
        '
        'NameEdit
        '
        Me.NameEdit.Location = New System.Drawing.Point(105, 12)
        Me.NameEdit.Name = "txtCodiceInventarioAperto"
        Me.NameEdit.Properties.MaxLength = 10
        Me.NameEdit.Size = New System.Drawing.Size(517, 20)
        Me.NameEdit.StyleController = Me.LayoutControl
        Me.NameEdit.TabIndex = 4
        '
        'StateSwitch
        '
        Me.StateSwitch.Location = New System.Drawing.Point(105, 36)
        Me.StateSwitch.Name = "tsbFatturazione31DicembreCorrente"
        Me.StateSwitch.Properties.OffText = "No"
        Me.StateSwitch.Properties.OnText = "Sì"
        Me.StateSwitch.Size = New System.Drawing.Size(517, 24)
        Me.StateSwitch.StyleController = Me.LayoutControl
        Me.StateSwitch.TabIndex = 8
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = ResourceStringResolver.GetString(358645110)
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.NameItem, Me.OptionGroupItem, Me.CancelButtonItem, Me.OkButtonItem, Me.SwitchItem, Me.BottomSpaceItem, Me.CheckBoxItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "LayoutControlGroup1"
        Me.RootGroup.Size = New System.Drawing.Size(634, 239)
        Me.RootGroup.Text = "LayoutControlGroup1"
        Me.RootGroup.TextVisible = False
        '
        'NameItem
        '
        Me.NameItem.Control = Me.NameEdit
        Me.NameItem.CustomizationFormText = "Inventario aperto"
        Me.NameItem.Location = New System.Drawing.Point(0, 0)
        Me.NameItem.Name = "LayoutControlItem1"
        Me.NameItem.Size = New System.Drawing.Size(614, 24)
        Me.NameItem.Text = "Inventario aperto"
        Me.NameItem.TextSize = New System.Drawing.Size(90, 13)
        '
        'OptionGroupItem
        '
        Me.OptionGroupItem.Control = Me.OptionGroup
        Me.OptionGroupItem.CustomizationFormText = "Consegna"
        Me.OptionGroupItem.Location = New System.Drawing.Point(0, 75)
        Me.OptionGroupItem.Name = "LayoutControlItem4"
        Me.OptionGroupItem.Size = New System.Drawing.Size(614, 75)
        Me.OptionGroupItem.Text = "Consegna"
        Me.OptionGroupItem.TextLocation = DevExpress.Utils.Locations.Right
        Me.OptionGroupItem.TextSize = New System.Drawing.Size(90, 13)
        Me.OptionGroupItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'CancelButtonItem
        '
        Me.CancelButtonItem.Control = Me.CancelButton
        Me.CancelButtonItem.CustomizationFormText = "LayoutControlItem7"
        Me.CancelButtonItem.Location = New System.Drawing.Point(0, 177)
        Me.CancelButtonItem.Name = "LayoutControlItem7"
        Me.CancelButtonItem.Size = New System.Drawing.Size(306, 42)
        Me.CancelButtonItem.Text = "LayoutControlItem7"
        Me.CancelButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CancelButtonItem.TextToControlDistance = 0
        Me.CancelButtonItem.TextVisible = False
        '
        'OkButtonItem
        '
        Me.OkButtonItem.Control = Me.OkButton
        Me.OkButtonItem.CustomizationFormText = "LayoutControlItem5"
        Me.OkButtonItem.Location = New System.Drawing.Point(306, 177)
        Me.OkButtonItem.Name = "LayoutControlItem5"
        Me.OkButtonItem.Size = New System.Drawing.Size(308, 42)
        Me.OkButtonItem.Text = "LayoutControlItem5"
        Me.OkButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.OkButtonItem.TextToControlDistance = 0
        Me.OkButtonItem.TextVisible = False
        '
        'SwitchItem
        '
        Me.SwitchItem.Control = Me.StateSwitch
        Me.SwitchItem.CustomizationFormText = "Fatturazione al 31 dicembre"
        Me.SwitchItem.Location = New System.Drawing.Point(0, 24)
        Me.SwitchItem.Name = "LayoutControlItem6"
        Me.SwitchItem.Size = New System.Drawing.Size(614, 28)
        Me.SwitchItem.Text = "Fatturazione al 31 dicembre"
        Me.SwitchItem.TextSize = New System.Drawing.Size(90, 13)
        '
        'BottomSpaceItem
        '
        Me.BottomSpaceItem.AllowHotTrack = False
        Me.BottomSpaceItem.CustomizationFormText = "EmptySpaceItem3"
        Me.BottomSpaceItem.Location = New System.Drawing.Point(0, 150)
        Me.BottomSpaceItem.Name = "EmptySpaceItem3"
        Me.BottomSpaceItem.Size = New System.Drawing.Size(614, 27)
        Me.BottomSpaceItem.Text = "EmptySpaceItem3"
        Me.BottomSpaceItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'CheckBoxItem
        '
        Me.CheckBoxItem.Control = Me.CheckBox
        Me.CheckBoxItem.CustomizationFormText = "Restituzione a fornitori"
        Me.CheckBoxItem.Location = New System.Drawing.Point(0, 52)
        Me.CheckBoxItem.Name = "LayoutControlItem2"
        Me.CheckBoxItem.Size = New System.Drawing.Size(614, 23)
        Me.CheckBoxItem.Text = "Restituzione a fornitori"
        Me.CheckBoxItem.TextSize = New System.Drawing.Size(90, 13)
        '
        'NameDialog
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(634, 239)
        Me.Controls.Add(Me.LayoutControl)
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Name = "NameDialog"
        Me.SetAutoMaximized(True)
        Me.Text = "Apertura - Autenticazione"
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.CheckBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionGroup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NameEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StateSwitch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NameItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionGroupItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CancelButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OkButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SwitchItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BottomSpaceItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckBoxItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents NameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NameItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend Shadows WithEvents CancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OptionGroup As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents OptionGroupItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CancelButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents OkButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BottomSpaceItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents StateSwitch As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents SwitchItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CheckBox As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckBoxItem As DevExpress.XtraLayout.LayoutControlItem
End Class
