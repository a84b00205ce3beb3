<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial NotInheritable Class FaxEntryDialog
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
        Me.components = New System.ComponentModel.Container()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.MainLayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.FirstTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.FirstTextItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SecondTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SecondTextItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EnabledCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.EnabledCheckItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SpacerItem = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.DialogCancelButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CancelItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.OkButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OkItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ValidationProvider = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.MainLayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainLayoutControl.SuspendLayout()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirstTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirstTextItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondTextItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnabledCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnabledCheckItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpacerItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CancelItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OkItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValidationProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainLayoutControl
        '
        Me.MainLayoutControl.Controls.Add(Me.OkButton)
        Me.MainLayoutControl.Controls.Add(Me.DialogCancelButton)
        Me.MainLayoutControl.Controls.Add(Me.EnabledCheck)
        Me.MainLayoutControl.Controls.Add(Me.SecondTextEdit)
        Me.MainLayoutControl.Controls.Add(Me.FirstTextEdit)
        Me.MainLayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainLayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.MainLayoutControl.Name = ResourceStringResolver.GetString(358643298)
        Me.MainLayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(-683, 311, 250, 350)
        Me.MainLayoutControl.Root = Me.RootGroup
        Me.MainLayoutControl.Size = New System.Drawing.Size(494, 251)
        Me.MainLayoutControl.TabIndex = 0
        Me.MainLayoutControl.Text = ResourceStringResolver.GetString(358643298)
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = ResourceStringResolver.GetString(358645110)
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.FirstTextItem, Me.SecondTextItem, Me.EnabledCheckItem, Me.SpacerItem, Me.CancelItem, Me.OkItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = ResourceStringResolver.GetString(358645110)
        Me.RootGroup.Size = New System.Drawing.Size(494, 251)
        Me.RootGroup.Text = ResourceStringResolver.GetString(358645110)
        Me.RootGroup.TextVisible = False
        '
        'FirstTextEdit
        '
        Me.FirstTextEdit.Location = New System.Drawing.Point(88, 12)
        Me.FirstTextEdit.Name = ResourceStringResolver.GetString(358857830)
        Me.FirstTextEdit.Size = New System.Drawing.Size(394, 20)
        Me.FirstTextEdit.StyleController = Me.MainLayoutControl
        Me.FirstTextEdit.TabIndex = 4
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = ResourceStringResolver.GetString(358959449)
        Me.ValidationProvider.SetValidationRule(Me.FirstTextEdit, ConditionValidationRule1)
        '
        'FirstTextItem
        '
        Me.FirstTextItem.Control = Me.FirstTextEdit
        Me.FirstTextItem.CustomizationFormText = ResourceStringResolver.GetString(358959283)
        Me.FirstTextItem.Location = New System.Drawing.Point(0, 0)
        Me.FirstTextItem.Name = ResourceStringResolver.GetString(358645100)
        Me.FirstTextItem.Size = New System.Drawing.Size(474, 24)
        Me.FirstTextItem.Text = ResourceStringResolver.GetString(358959283)
        Me.FirstTextItem.TextSize = New System.Drawing.Size(73, 13)
        '
        'SecondTextEdit
        '
        Me.SecondTextEdit.Location = New System.Drawing.Point(88, 36)
        Me.SecondTextEdit.Name = ResourceStringResolver.GetString(358959276)
        Me.SecondTextEdit.Size = New System.Drawing.Size(394, 20)
        Me.SecondTextEdit.StyleController = Me.MainLayoutControl
        Me.SecondTextEdit.TabIndex = 5
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = ResourceStringResolver.GetString(358959449)
        Me.ValidationProvider.SetValidationRule(Me.SecondTextEdit, ConditionValidationRule2)
        '
        'SecondTextItem
        '
        Me.SecondTextItem.Control = Me.SecondTextEdit
        Me.SecondTextItem.CustomizationFormText = ResourceStringResolver.GetString(358827581)
        Me.SecondTextItem.Location = New System.Drawing.Point(0, 24)
        Me.SecondTextItem.Name = ResourceStringResolver.GetString(358645061)
        Me.SecondTextItem.Size = New System.Drawing.Size(474, 24)
        Me.SecondTextItem.Text = ResourceStringResolver.GetString(358827581)
        Me.SecondTextItem.TextSize = New System.Drawing.Size(73, 13)
        '
        'EnabledCheck
        '
        Me.EnabledCheck.Location = New System.Drawing.Point(12, 60)
        Me.EnabledCheck.Name = ResourceStringResolver.GetString(358959260)
        Me.EnabledCheck.Properties.Caption = ResourceStringResolver.GetString(358959242)
        Me.EnabledCheck.Size = New System.Drawing.Size(470, 19)
        Me.EnabledCheck.StyleController = Me.MainLayoutControl
        Me.EnabledCheck.TabIndex = 6
        '
        'EnabledCheckItem
        '
        Me.EnabledCheckItem.Control = Me.EnabledCheck
        Me.EnabledCheckItem.CustomizationFormText = ResourceStringResolver.GetString(358644922)
        Me.EnabledCheckItem.Location = New System.Drawing.Point(0, 48)
        Me.EnabledCheckItem.Name = ResourceStringResolver.GetString(358644922)
        Me.EnabledCheckItem.Size = New System.Drawing.Size(474, 23)
        Me.EnabledCheckItem.Text = ResourceStringResolver.GetString(358644922)
        Me.EnabledCheckItem.TextSize = New System.Drawing.Size(0, 0)
        Me.EnabledCheckItem.TextToControlDistance = 0
        Me.EnabledCheckItem.TextVisible = False
        '
        'SpacerItem
        '
        Me.SpacerItem.AllowHotTrack = False
        Me.SpacerItem.CustomizationFormText = ResourceStringResolver.GetString(358644756)
        Me.SpacerItem.Location = New System.Drawing.Point(0, 71)
        Me.SpacerItem.Name = ResourceStringResolver.GetString(358644756)
        Me.SpacerItem.Size = New System.Drawing.Size(474, 118)
        Me.SpacerItem.Text = ResourceStringResolver.GetString(358644756)
        Me.SpacerItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'DialogCancelButton
        '
        Me.DialogCancelButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.DialogCancelButton.Image = ImageResources.CancelIcon
        Me.DialogCancelButton.Location = New System.Drawing.Point(12, 201)
        Me.DialogCancelButton.Name = ResourceStringResolver.GetString(358728440)
        Me.DialogCancelButton.Size = New System.Drawing.Size(233, 38)
        Me.DialogCancelButton.StyleController = Me.MainLayoutControl
        Me.DialogCancelButton.TabIndex = 7
        Me.DialogCancelButton.Text = ResourceStringResolver.GetString(358632549)
        '
        'CancelItem
        '
        Me.CancelItem.Control = Me.DialogCancelButton
        Me.CancelItem.CustomizationFormText = ResourceStringResolver.GetString(358644883)
        Me.CancelItem.Location = New System.Drawing.Point(0, 189)
        Me.CancelItem.Name = ResourceStringResolver.GetString(358644883)
        Me.CancelItem.Size = New System.Drawing.Size(237, 42)
        Me.CancelItem.Text = ResourceStringResolver.GetString(358644883)
        Me.CancelItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CancelItem.TextToControlDistance = 0
        Me.CancelItem.TextVisible = False
        '
        'OkButton
        '
        Me.OkButton.Image = ImageResources.OkIcon
        Me.OkButton.Location = New System.Drawing.Point(249, 201)
        Me.OkButton.Name = ResourceStringResolver.GetString(358826173)
        Me.OkButton.Size = New System.Drawing.Size(233, 38)
        Me.OkButton.StyleController = Me.MainLayoutControl
        Me.OkButton.TabIndex = 8
        Me.OkButton.Text = ResourceStringResolver.GetString(358810362)
        '
        'OkItem
        '
        Me.OkItem.Control = Me.OkButton
        Me.OkItem.CustomizationFormText = ResourceStringResolver.GetString(358644872)
        Me.OkItem.Location = New System.Drawing.Point(237, 189)
        Me.OkItem.Name = ResourceStringResolver.GetString(358644872)
        Me.OkItem.Size = New System.Drawing.Size(237, 42)
        Me.OkItem.Text = ResourceStringResolver.GetString(358644872)
        Me.OkItem.TextSize = New System.Drawing.Size(0, 0)
        Me.OkItem.TextToControlDistance = 0
        Me.OkItem.TextVisible = False
        '
        'FaxEntryDialog
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7!, 17!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(494, 251)
        Me.Controls.Add(Me.MainLayoutControl)
        Me.Name = ResourceStringResolver.GetString(358959302)
        Me.Text = ResourceStringResolver.GetString(358959140)
        CType(Me.MainLayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainLayoutControl.ResumeLayout(False)
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirstTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirstTextItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondTextItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnabledCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnabledCheckItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpacerItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CancelItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OkItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValidationProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents MainLayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DialogCancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents EnabledCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SecondTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ValidationProvider As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents FirstTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FirstTextItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SecondTextItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EnabledCheckItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SpacerItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents CancelItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents OkItem As DevExpress.XtraLayout.LayoutControlItem
End Class
