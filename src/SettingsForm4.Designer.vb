<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class SettingsForm4
    Inherits MainForm

    ''' <summary>
    ''' Richiesto da Progettazione Windows Form.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Libera le risorse in uso.
    ''' </summary>
    ''' <param name="disposing">true se le risorse gestite devono essere eliminate, false in caso contrario.</param>
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
		Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
		Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
		Me.FormLayout = New DevExpress.XtraLayout.LayoutControl()
		Me.OkButton = New DevExpress.XtraEditors.SimpleButton()
		Me.CancelButton = New DevExpress.XtraEditors.SimpleButton()
		Me.TopRightSpinEdit = New DevExpress.XtraEditors.SpinEdit()
		Me.TopLeftSpinEdit = New DevExpress.XtraEditors.SpinEdit()
		Me.NameTextEdit = New DevExpress.XtraEditors.TextEdit()
		Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
		Me.NameTextItem = New DevExpress.XtraLayout.LayoutControlItem()
		Me.TopLeftSpinItem = New DevExpress.XtraLayout.LayoutControlItem()
		Me.TopRightSpinItem = New DevExpress.XtraLayout.LayoutControlItem()
		Me.CancelButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
		Me.EmptySpaceItem = New DevExpress.XtraLayout.EmptySpaceItem()
		Me.OkButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
		Me.ValidationProvider = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
		Me.FlagCheckEdit = New DevExpress.XtraEditors.CheckEdit()
		Me.FlagItem = New DevExpress.XtraLayout.LayoutControlItem()
		Me.BottomSpinEdit = New DevExpress.XtraEditors.SpinEdit()
		Me.BottomSpinItem = New DevExpress.XtraLayout.LayoutControlItem()
		CType(Me.FormLayout, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.FormLayout.SuspendLayout()
		CType(Me.TopRightSpinEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.TopLeftSpinEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.NameTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.NameTextItem, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.TopLeftSpinItem, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.TopRightSpinItem, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.CancelButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.EmptySpaceItem, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.OkButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.ValidationProvider, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.FlagCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.FlagItem, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BottomSpinEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BottomSpinItem, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'FormLayout
		'
		Me.FormLayout.Controls.Add(Me.BottomSpinEdit)
		Me.FormLayout.Controls.Add(Me.FlagCheckEdit)
		Me.FormLayout.Controls.Add(Me.OkButton)
		Me.FormLayout.Controls.Add(Me.CancelButton)
		Me.FormLayout.Controls.Add(Me.TopRightSpinEdit)
		Me.FormLayout.Controls.Add(Me.TopLeftSpinEdit)
		Me.FormLayout.Controls.Add(Me.NameTextEdit)
		Me.FormLayout.Dock = System.Windows.Forms.DockStyle.Fill
		Me.FormLayout.Location = New System.Drawing.Point(0, 0)
		Me.FormLayout.Name = "LayoutControl1"
		Me.FormLayout.Root = Me.RootGroup
		Me.FormLayout.Size = New System.Drawing.Size(409, 185)
		Me.FormLayout.TabIndex = 0
		Me.FormLayout.Text = "LayoutControl1"
		'
		'OkButton
		'
		Me.OkButton.Image = CType(ImageResources.OkIcon, System.Drawing.Image)
		Me.OkButton.Location = New System.Drawing.Point(206, 135)
		Me.OkButton.Name = "btnOk"
		Me.OkButton.Size = New System.Drawing.Size(191, 38)
		Me.OkButton.StyleController = Me.FormLayout
		Me.OkButton.TabIndex = 8
		Me.OkButton.Text = "Ok"
		'
		'CancelButton
		'
		Me.CancelButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.CancelButton.Image = CType(ImageResources.CancelIcon, System.Drawing.Image)
		Me.CancelButton.Location = New System.Drawing.Point(12, 135)
		Me.CancelButton.Name = "btnCancel"
		Me.CancelButton.Size = New System.Drawing.Size(190, 38)
		Me.CancelButton.StyleController = Me.FormLayout
		Me.CancelButton.TabIndex = 7
		Me.CancelButton.Text = "Cancel"
		'
		'TopRightSpinEdit
		'
		Me.TopRightSpinEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
		Me.TopRightSpinEdit.Location = New System.Drawing.Point(304, 36)
		Me.TopRightSpinEdit.Name = "spneLottoCurrentNumber_Sinistri"
		Me.TopRightSpinEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, Nothing, True)})
		Me.TopRightSpinEdit.Properties.IsFloatValue = False
		Me.TopRightSpinEdit.Properties.Mask.EditMask = "N00"
		Me.TopRightSpinEdit.Size = New System.Drawing.Size(93, 20)
		Me.TopRightSpinEdit.StyleController = Me.FormLayout
		Me.TopRightSpinEdit.TabIndex = 6
		'
		'TopLeftSpinEdit
		'
		Me.TopLeftSpinEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
		Me.TopLeftSpinEdit.Location = New System.Drawing.Point(110, 36)
		Me.TopLeftSpinEdit.Name = "spneLottoCurrentNumber_Clienti"
		Me.TopLeftSpinEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject2, "", Nothing, Nothing, True)})
		Me.TopLeftSpinEdit.Properties.IsFloatValue = False
		Me.TopLeftSpinEdit.Properties.Mask.EditMask = "N00"
		Me.TopLeftSpinEdit.Size = New System.Drawing.Size(92, 20)
		Me.TopLeftSpinEdit.StyleController = Me.FormLayout
		Me.TopLeftSpinEdit.TabIndex = 5
		'
		'NameTextEdit
		'
		Me.NameTextEdit.EditValue = ""
		Me.NameTextEdit.Location = New System.Drawing.Point(110, 12)
		Me.NameTextEdit.Name = "edtDescrizione"
		Me.NameTextEdit.Size = New System.Drawing.Size(287, 20)
		Me.NameTextEdit.StyleController = Me.FormLayout
		Me.NameTextEdit.TabIndex = 4
		ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
		ConditionValidationRule1.ErrorText = "Bisogna inserire un valore."
		Me.ValidationProvider.SetValidationRule(Me.NameTextEdit, ConditionValidationRule1)
		'
		'RootGroup
		'
		Me.RootGroup.CustomizationFormText = "Root"
		Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
		Me.RootGroup.GroupBordersVisible = False
		Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.NameTextItem, Me.TopLeftSpinItem, Me.TopRightSpinItem, Me.CancelButtonItem, Me.EmptySpaceItem, Me.OkButtonItem, Me.FlagItem, Me.BottomSpinItem})
		Me.RootGroup.Location = New System.Drawing.Point(0, 0)
		Me.RootGroup.Name = "Root"
		Me.RootGroup.Size = New System.Drawing.Size(409, 185)
		Me.RootGroup.Text = "Root"
		Me.RootGroup.TextVisible = False
		'
		'NameTextItem
		'
		Me.NameTextItem.Control = Me.NameTextEdit
		Me.NameTextItem.CustomizationFormText = "Descrizione"
		Me.NameTextItem.Location = New System.Drawing.Point(0, 0)
		Me.NameTextItem.Name = "ItemForLottoCurriNumber_Clienti"
		Me.NameTextItem.Size = New System.Drawing.Size(389, 24)
		Me.NameTextItem.Text = "Descrizione"
		Me.NameTextItem.TextSize = New System.Drawing.Size(95, 13)
		'
		'TopLeftSpinItem
		'
		Me.TopLeftSpinItem.Control = Me.TopLeftSpinEdit
		Me.TopLeftSpinItem.CustomizationFormText = "Numero lotto corrente Clienti"
		Me.TopLeftSpinItem.Location = New System.Drawing.Point(0, 24)
		Me.TopLeftSpinItem.Name = "ItemForLottoCurriNumber_Sinistri"
		Me.TopLeftSpinItem.Size = New System.Drawing.Size(194, 24)
		Me.TopLeftSpinItem.Text = "Numero lotto corrente Clienti"
		Me.TopLeftSpinItem.TextSize = New System.Drawing.Size(95, 13)
		'
		'TopRightSpinItem
		'
		Me.TopRightSpinItem.Control = Me.TopRightSpinEdit
		Me.TopRightSpinItem.CustomizationFormText = "Numero lotto corrente sinistri"
		Me.TopRightSpinItem.Location = New System.Drawing.Point(194, 24)
		Me.TopRightSpinItem.Name = "ItemForLottoCurriNumber_Contabilita"
		Me.TopRightSpinItem.Size = New System.Drawing.Size(195, 24)
		Me.TopRightSpinItem.Text = "Numero lotto corrente sinistri"
		Me.TopRightSpinItem.TextSize = New System.Drawing.Size(95, 13)
		'
		'CancelButtonItem
		'
		Me.CancelButtonItem.Control = Me.CancelButton
		Me.CancelButtonItem.CustomizationFormText = "ItemForBtnCancel"
		Me.CancelButtonItem.Location = New System.Drawing.Point(0, 123)
		Me.CancelButtonItem.Name = "ItemForBtnCancel"
		Me.CancelButtonItem.Size = New System.Drawing.Size(194, 42)
		Me.CancelButtonItem.Text = "ItemForBtnCancel"
		Me.CancelButtonItem.TextSize = New System.Drawing.Size(0, 0)
		Me.CancelButtonItem.TextToControlDistance = 0
		Me.CancelButtonItem.TextVisible = False
		'
		'EmptySpaceItem
		'
		Me.EmptySpaceItem.AllowHotTrack = False
		Me.EmptySpaceItem.CustomizationFormText = "EmptySpaceItem1"
		Me.EmptySpaceItem.Location = New System.Drawing.Point(0, 95)
		Me.EmptySpaceItem.Name = "EmptySpaceItem1"
		Me.EmptySpaceItem.Size = New System.Drawing.Size(389, 28)
		Me.EmptySpaceItem.Text = "EmptySpaceItem1"
		Me.EmptySpaceItem.TextSize = New System.Drawing.Size(0, 0)
		'
		'OkButtonItem
		'
		Me.OkButtonItem.Control = Me.OkButton
		Me.OkButtonItem.CustomizationFormText = "ItemForBtnOk"
		Me.OkButtonItem.Location = New System.Drawing.Point(194, 123)
		Me.OkButtonItem.Name = "ItemForBtnOk"
		Me.OkButtonItem.Size = New System.Drawing.Size(195, 42)
		Me.OkButtonItem.Text = "ItemForBtnOk"
		Me.OkButtonItem.TextSize = New System.Drawing.Size(0, 0)
		Me.OkButtonItem.TextToControlDistance = 0
		Me.OkButtonItem.TextVisible = False
		'
		'FlagCheckEdit
		'
		Me.FlagCheckEdit.Location = New System.Drawing.Point(12, 84)
		Me.FlagCheckEdit.Name = "CheckEdit1"
		Me.FlagCheckEdit.Properties.Caption = "Trasforma virtuali in reali"
		Me.FlagCheckEdit.Size = New System.Drawing.Size(385, 19)
		Me.FlagCheckEdit.StyleController = Me.FormLayout
		Me.FlagCheckEdit.TabIndex = 9
		'
		'FlagItem
		'
		Me.FlagItem.Control = Me.FlagCheckEdit
		Me.FlagItem.CustomizationFormText = "TrasnomeVirtualiInReali"
		Me.FlagItem.Location = New System.Drawing.Point(0, 72)
		Me.FlagItem.Name = "TrasnomeVirtualiInReali"
		Me.FlagItem.Size = New System.Drawing.Size(389, 23)
		Me.FlagItem.Text = "TrasnomeVirtualiInReali"
		Me.FlagItem.TextSize = New System.Drawing.Size(0, 0)
		Me.FlagItem.TextToControlDistance = 0
		Me.FlagItem.TextVisible = False
		'
		'BottomSpinEdit
		'
		Me.BottomSpinEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
		Me.BottomSpinEdit.Location = New System.Drawing.Point(110, 60)
		Me.BottomSpinEdit.Name = "XtraspneLottoNumberBackup_Modelli"
		Me.BottomSpinEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.BottomSpinEdit.Size = New System.Drawing.Size(287, 20)
		Me.BottomSpinEdit.StyleController = Me.FormLayout
		Me.BottomSpinEdit.TabIndex = 10
		'
		'BottomSpinItem
		'
		Me.BottomSpinItem.Control = Me.BottomSpinEdit
		Me.BottomSpinItem.CustomizationFormText = "Numero Lotto backup modelli"
		Me.BottomSpinItem.Location = New System.Drawing.Point(0, 48)
		Me.BottomSpinItem.Name = "LayoutControlItem4"
		Me.BottomSpinItem.Size = New System.Drawing.Size(389, 24)
		Me.BottomSpinItem.Text = "Numero Lotto backup modelli"
		Me.BottomSpinItem.TextSize = New System.Drawing.Size(95, 13)
		'
		'SettingsForm4
		'
		Me.Appearance.Options.UseFont = True
		Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(409, 185)
		Me.Controls.Add(Me.FormLayout)
		Me.Name = "SettingsForm"
		Me.Text = "Settings"
		CType(Me.FormLayout, System.ComponentModel.ISupportInitialize).EndInit()
		Me.FormLayout.ResumeLayout(False)
		CType(Me.TopRightSpinEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.TopLeftSpinEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NameTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NameTextItem, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.TopLeftSpinItem, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.TopRightSpinItem, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.CancelButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.EmptySpaceItem, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.OkButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.ValidationProvider, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.FlagCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.FlagItem, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BottomSpinEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BottomSpinItem, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub

	Friend WithEvents FormLayout As DevExpress.XtraLayout.LayoutControl
	Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
	Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
	Friend Shadows WithEvents CancelButton As DevExpress.XtraEditors.SimpleButton
	Friend WithEvents TopLeftSpinEdit As DevExpress.XtraEditors.SpinEdit
	Friend WithEvents TopRightSpinEdit As DevExpress.XtraEditors.SpinEdit
	Friend WithEvents NameTextEdit As DevExpress.XtraEditors.TextEdit
	Friend WithEvents NameTextItem As DevExpress.XtraLayout.LayoutControlItem
	Friend WithEvents TopLeftSpinItem As DevExpress.XtraLayout.LayoutControlItem
	Friend WithEvents TopRightSpinItem As DevExpress.XtraLayout.LayoutControlItem
	Friend WithEvents CancelButtonItem As DevExpress.XtraLayout.LayoutControlItem
	Friend WithEvents EmptySpaceItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents OkButtonItem As DevExpress.XtraLayout.LayoutControlItem
	Friend WithEvents ValidationProvider As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
	Friend WithEvents BottomSpinEdit As DevExpress.XtraEditors.SpinEdit
	Friend WithEvents FlagCheckEdit As DevExpress.XtraEditors.CheckEdit
	Friend WithEvents FlagItem As DevExpress.XtraLayout.LayoutControlItem
	Friend WithEvents BottomSpinItem As DevExpress.XtraLayout.LayoutControlItem
End Class
