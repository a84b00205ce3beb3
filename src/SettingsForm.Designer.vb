<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SettingsForm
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
        Me.LayoutControlMain = New DevExpress.XtraLayout.LayoutControl()
        Me.EnabledCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.SyncButton = New DevExpress.XtraEditors.SimpleButton()
        Me.TestButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SecretEdit = New DevExpress.XtraEditors.TextEdit()
        Me.KeyEdit = New DevExpress.XtraEditors.TextEdit()
        Me.HostEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SaveButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ButtonCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.CaptionEdit = New DevExpress.XtraEditors.TextEdit()
        Me.DescriptionEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TitleEdit = New DevExpress.XtraEditors.TextEdit()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.HeaderSpaceItem = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.CancelItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SaveItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TabGroup = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.SettingsPage = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ConnectionGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TitleItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DescriptionItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CaptionItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.FieldsGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.HostItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.KeyItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SecretItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TestButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LeftSpaceItem = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SyncPage = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.SyncButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.FillSpaceItem = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.RightSpaceItem = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.OptionsGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.CheckItem = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControlMain.SuspendLayout()
        CType(Me.EnabledCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecretEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KeyEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HostEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CaptionEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DescriptionEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TitleEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HeaderSpaceItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CancelItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SaveItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SettingsPage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ConnectionGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TitleItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DescriptionItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CaptionItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FieldsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HostItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KeyItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecretItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TestButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftSpaceItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SyncPage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SyncButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FillSpaceItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightSpaceItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControlMain
        '
        Me.LayoutControlMain.Controls.Add(Me.EnabledCheck)
        Me.LayoutControlMain.Controls.Add(Me.SyncButton)
        Me.LayoutControlMain.Controls.Add(Me.TestButton)
        Me.LayoutControlMain.Controls.Add(Me.SecretEdit)
        Me.LayoutControlMain.Controls.Add(Me.KeyEdit)
        Me.LayoutControlMain.Controls.Add(Me.HostEdit)
        Me.LayoutControlMain.Controls.Add(Me.SaveButton)
        Me.LayoutControlMain.Controls.Add(Me.ButtonCancel)
        Me.LayoutControlMain.Controls.Add(Me.CaptionEdit)
        Me.LayoutControlMain.Controls.Add(Me.DescriptionEdit)
        Me.LayoutControlMain.Controls.Add(Me.TitleEdit)
        Me.LayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlMain.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LayoutControlMain.Name = ResourceStringResolver.GetString(358643298)
        Me.LayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(705, 111, 250, 350)
        Me.LayoutControlMain.Root = Me.RootGroup
        Me.LayoutControlMain.Size = New System.Drawing.Size(721, 469)
        Me.LayoutControlMain.TabIndex = 0
        Me.LayoutControlMain.Text = ResourceStringResolver.GetString(358643298)
        '
        'EnabledCheck
        '
        Me.EnabledCheck.Location = New System.Drawing.Point(24, 361)
        Me.EnabledCheck.Name = ResourceStringResolver.GetString(358970819)
        Me.EnabledCheck.Properties.Caption = ResourceStringResolver.GetString(358970687)
        Me.EnabledCheck.Size = New System.Drawing.Size(673, 19)
        Me.EnabledCheck.StyleController = Me.LayoutControlMain
        Me.EnabledCheck.TabIndex = 14
        '
        'SyncButton
        '
        Me.SyncButton.Image = ImageResources.InfoIcon
        Me.SyncButton.Location = New System.Drawing.Point(24, 46)
        Me.SyncButton.Name = ResourceStringResolver.GetString(358970649)
        Me.SyncButton.Size = New System.Drawing.Size(334, 38)
        Me.SyncButton.StyleController = Me.LayoutControlMain
        Me.SyncButton.TabIndex = 13
        Me.SyncButton.Text = ResourceStringResolver.GetString(358970741)
        '
        'TestButton
        '
        Me.TestButton.Image = ImageResources.TestIcon
        Me.TestButton.Location = New System.Drawing.Point(509, 264)
        Me.TestButton.Name = ResourceStringResolver.GetString(358728440)
        Me.TestButton.Size = New System.Drawing.Size(176, 38)
        Me.TestButton.StyleController = Me.LayoutControlMain
        Me.TestButton.TabIndex = 12
        Me.TestButton.Text = ResourceStringResolver.GetString(358970731)
        '
        'SecretEdit
        '
        Me.SecretEdit.Location = New System.Drawing.Point(140, 240)
        Me.SecretEdit.Name = ResourceStringResolver.GetString(358970688)
        Me.SecretEdit.Size = New System.Drawing.Size(545, 20)
        Me.SecretEdit.StyleController = Me.LayoutControlMain
        Me.SecretEdit.TabIndex = 11
        '
        'KeyEdit
        '
        Me.KeyEdit.Location = New System.Drawing.Point(140, 216)
        Me.KeyEdit.Name = ResourceStringResolver.GetString(358970553)
        Me.KeyEdit.Size = New System.Drawing.Size(545, 20)
        Me.KeyEdit.StyleController = Me.LayoutControlMain
        Me.KeyEdit.TabIndex = 10
        '
        'HostEdit
        '
        Me.HostEdit.Location = New System.Drawing.Point(140, 192)
        Me.HostEdit.Name = ResourceStringResolver.GetString(358970515)
        Me.HostEdit.Size = New System.Drawing.Size(545, 20)
        Me.HostEdit.StyleController = Me.LayoutControlMain
        Me.HostEdit.TabIndex = 9
        '
        'SaveButton
        '
        Me.SaveButton.Image = ImageResources.OkIcon
        Me.SaveButton.Location = New System.Drawing.Point(362, 419)
        Me.SaveButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SaveButton.Name = ResourceStringResolver.GetString(358768534)
        Me.SaveButton.Size = New System.Drawing.Size(347, 38)
        Me.SaveButton.StyleController = Me.LayoutControlMain
        Me.SaveButton.TabIndex = 8
        Me.SaveButton.Text = ResourceStringResolver.GetString(358825891)
        '
        'ButtonCancel
        '
        Me.ButtonCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonCancel.Image = ImageResources.CancelIcon
        Me.ButtonCancel.Location = New System.Drawing.Point(12, 419)
        Me.ButtonCancel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ButtonCancel.Name = ResourceStringResolver.GetString(358741664)
        Me.ButtonCancel.Size = New System.Drawing.Size(346, 38)
        Me.ButtonCancel.StyleController = Me.LayoutControlMain
        Me.ButtonCancel.TabIndex = 7
        Me.ButtonCancel.Text = ResourceStringResolver.GetString(358632549)
        '
        'CaptionEdit
        '
        Me.CaptionEdit.Location = New System.Drawing.Point(140, 125)
        Me.CaptionEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CaptionEdit.Name = ResourceStringResolver.GetString(358970508)
        Me.CaptionEdit.Size = New System.Drawing.Size(545, 20)
        Me.CaptionEdit.StyleController = Me.LayoutControlMain
        Me.CaptionEdit.TabIndex = 6
        '
        'DescriptionEdit
        '
        Me.DescriptionEdit.Location = New System.Drawing.Point(140, 101)
        Me.DescriptionEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DescriptionEdit.Name = ResourceStringResolver.GetString(358970622)
        Me.DescriptionEdit.Size = New System.Drawing.Size(545, 20)
        Me.DescriptionEdit.StyleController = Me.LayoutControlMain
        Me.DescriptionEdit.TabIndex = 5
        '
        'TitleEdit
        '
        Me.TitleEdit.Location = New System.Drawing.Point(140, 77)
        Me.TitleEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TitleEdit.Name = ResourceStringResolver.GetString(358970594)
        Me.TitleEdit.Size = New System.Drawing.Size(545, 20)
        Me.TitleEdit.StyleController = Me.LayoutControlMain
        Me.TitleEdit.TabIndex = 4
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = ResourceStringResolver.GetString(358645110)
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.HeaderSpaceItem, Me.CancelItem, Me.SaveItem, Me.TabGroup, Me.OptionsGroup})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = ResourceStringResolver.GetString(358631559)
        Me.RootGroup.Size = New System.Drawing.Size(721, 469)
        Me.RootGroup.Text = ResourceStringResolver.GetString(358631559)
        Me.RootGroup.TextVisible = False
        '
        'HeaderSpaceItem
        '
        Me.HeaderSpaceItem.AllowHotTrack = False
        Me.HeaderSpaceItem.CustomizationFormText = ResourceStringResolver.GetString(358644756)
        Me.HeaderSpaceItem.Location = New System.Drawing.Point(0, 384)
        Me.HeaderSpaceItem.Name = ResourceStringResolver.GetString(358644756)
        Me.HeaderSpaceItem.Size = New System.Drawing.Size(701, 23)
        Me.HeaderSpaceItem.Text = ResourceStringResolver.GetString(358644756)
        Me.HeaderSpaceItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'CancelItem
        '
        Me.CancelItem.Control = Me.ButtonCancel
        Me.CancelItem.CustomizationFormText = ResourceStringResolver.GetString(358644883)
        Me.CancelItem.Location = New System.Drawing.Point(0, 407)
        Me.CancelItem.Name = ResourceStringResolver.GetString(358644883)
        Me.CancelItem.Size = New System.Drawing.Size(350, 42)
        Me.CancelItem.Text = ResourceStringResolver.GetString(358644883)
        Me.CancelItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CancelItem.TextToControlDistance = 0
        Me.CancelItem.TextVisible = False
        '
        'SaveItem
        '
        Me.SaveItem.Control = Me.SaveButton
        Me.SaveItem.CustomizationFormText = ResourceStringResolver.GetString(358644872)
        Me.SaveItem.Location = New System.Drawing.Point(350, 407)
        Me.SaveItem.Name = ResourceStringResolver.GetString(358644872)
        Me.SaveItem.Size = New System.Drawing.Size(351, 42)
        Me.SaveItem.Text = ResourceStringResolver.GetString(358644872)
        Me.SaveItem.TextSize = New System.Drawing.Size(0, 0)
        Me.SaveItem.TextToControlDistance = 0
        Me.SaveItem.TextVisible = False
        '
        'TabGroup
        '
        Me.TabGroup.CustomizationFormText = ResourceStringResolver.GetString(358809292)
        Me.TabGroup.Location = New System.Drawing.Point(0, 0)
        Me.TabGroup.Name = ResourceStringResolver.GetString(358809292)
        Me.TabGroup.SelectedTabPage = Me.SettingsPage
        Me.TabGroup.SelectedTabPageIndex = 0
        Me.TabGroup.Size = New System.Drawing.Size(701, 318)
        Me.TabGroup.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.SettingsPage, Me.SyncPage})
        Me.TabGroup.Text = ResourceStringResolver.GetString(358809292)
        '
        'SettingsPage
        '
        Me.SettingsPage.CustomizationFormText = ResourceStringResolver.GetString(358628177)
        Me.SettingsPage.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ConnectionGroup, Me.FieldsGroup})
        Me.SettingsPage.Location = New System.Drawing.Point(0, 0)
        Me.SettingsPage.Name = ResourceStringResolver.GetString(358746363)
        Me.SettingsPage.Size = New System.Drawing.Size(677, 272)
        Me.SettingsPage.Text = ResourceStringResolver.GetString(358628177)
        '
        'ConnectionGroup
        '
        Me.ConnectionGroup.CustomizationFormText = ResourceStringResolver.GetString(358970582)
        Me.ConnectionGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TitleItem, Me.DescriptionItem, Me.CaptionItem})
        Me.ConnectionGroup.Location = New System.Drawing.Point(0, 0)
        Me.ConnectionGroup.Name = ResourceStringResolver.GetString(358639155)
        Me.ConnectionGroup.Size = New System.Drawing.Size(677, 115)
        Me.ConnectionGroup.Text = ResourceStringResolver.GetString(358970582)
        '
        'TitleItem
        '
        Me.TitleItem.Control = Me.TitleEdit
        Me.TitleItem.CustomizationFormText = ResourceStringResolver.GetString(358970423)
        Me.TitleItem.Location = New System.Drawing.Point(0, 0)
        Me.TitleItem.Name = ResourceStringResolver.GetString(358645100)
        Me.TitleItem.Size = New System.Drawing.Size(653, 24)
        Me.TitleItem.Text = ResourceStringResolver.GetString(358970423)
        Me.TitleItem.TextSize = New System.Drawing.Size(101, 13)
        '
        'DescriptionItem
        '
        Me.DescriptionItem.Control = Me.DescriptionEdit
        Me.DescriptionItem.CustomizationFormText = ResourceStringResolver.GetString(358970404)
        Me.DescriptionItem.Location = New System.Drawing.Point(0, 24)
        Me.DescriptionItem.Name = ResourceStringResolver.GetString(358645061)
        Me.DescriptionItem.Size = New System.Drawing.Size(653, 24)
        Me.DescriptionItem.Text = ResourceStringResolver.GetString(358970404)
        Me.DescriptionItem.TextSize = New System.Drawing.Size(101, 13)
        '
        'CaptionItem
        '
        Me.CaptionItem.Control = Me.CaptionEdit
        Me.CaptionItem.CustomizationFormText = ResourceStringResolver.GetString(358970384)
        Me.CaptionItem.Location = New System.Drawing.Point(0, 48)
        Me.CaptionItem.Name = ResourceStringResolver.GetString(358644922)
        Me.CaptionItem.Size = New System.Drawing.Size(653, 24)
        Me.CaptionItem.Text = ResourceStringResolver.GetString(358970384)
        Me.CaptionItem.TextSize = New System.Drawing.Size(101, 13)
        '
        'FieldsGroup
        '
        Me.FieldsGroup.CustomizationFormText = ResourceStringResolver.GetString(358970375)
        Me.FieldsGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.HostItem, Me.KeyItem, Me.SecretItem, Me.TestButtonItem, Me.LeftSpaceItem})
        Me.FieldsGroup.Location = New System.Drawing.Point(0, 115)
        Me.FieldsGroup.Name = ResourceStringResolver.GetString(358631585)
        Me.FieldsGroup.Size = New System.Drawing.Size(677, 157)
        Me.FieldsGroup.Text = ResourceStringResolver.GetString(358970375)
        '
        'HostItem
        '
        Me.HostItem.Control = Me.HostEdit
        Me.HostItem.CustomizationFormText = ResourceStringResolver.GetString(358970465)
        Me.HostItem.Location = New System.Drawing.Point(0, 0)
        Me.HostItem.Name = ResourceStringResolver.GetString(358644961)
        Me.HostItem.Size = New System.Drawing.Size(653, 24)
        Me.HostItem.Text = ResourceStringResolver.GetString(358970465)
        Me.HostItem.TextSize = New System.Drawing.Size(101, 13)
        '
        'KeyItem
        '
        Me.KeyItem.Control = Me.KeyEdit
        Me.KeyItem.CustomizationFormText = ResourceStringResolver.GetString(358970458)
        Me.KeyItem.Location = New System.Drawing.Point(0, 24)
        Me.KeyItem.Name = ResourceStringResolver.GetString(358644934)
        Me.KeyItem.Size = New System.Drawing.Size(653, 24)
        Me.KeyItem.Text = ResourceStringResolver.GetString(358970458)
        Me.KeyItem.TextSize = New System.Drawing.Size(101, 13)
        '
        'SecretItem
        '
        Me.SecretItem.Control = Me.SecretEdit
        Me.SecretItem.CustomizationFormText = ResourceStringResolver.GetString(358970291)
        Me.SecretItem.Location = New System.Drawing.Point(0, 48)
        Me.SecretItem.Name = ResourceStringResolver.GetString(358644799)
        Me.SecretItem.Size = New System.Drawing.Size(653, 24)
        Me.SecretItem.Text = ResourceStringResolver.GetString(358970291)
        Me.SecretItem.TextSize = New System.Drawing.Size(101, 13)
        '
        'TestButtonItem
        '
        Me.TestButtonItem.Control = Me.TestButton
        Me.TestButtonItem.CustomizationFormText = ResourceStringResolver.GetString(358644039)
        Me.TestButtonItem.Location = New System.Drawing.Point(473, 72)
        Me.TestButtonItem.Name = ResourceStringResolver.GetString(358644039)
        Me.TestButtonItem.Size = New System.Drawing.Size(180, 42)
        Me.TestButtonItem.Text = ResourceStringResolver.GetString(358644039)
        Me.TestButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.TestButtonItem.TextToControlDistance = 0
        Me.TestButtonItem.TextVisible = False
        '
        'LeftSpaceItem
        '
        Me.LeftSpaceItem.AllowHotTrack = False
        Me.LeftSpaceItem.CustomizationFormText = ResourceStringResolver.GetString(358643858)
        Me.LeftSpaceItem.Location = New System.Drawing.Point(0, 72)
        Me.LeftSpaceItem.Name = ResourceStringResolver.GetString(358643858)
        Me.LeftSpaceItem.Size = New System.Drawing.Size(473, 42)
        Me.LeftSpaceItem.Text = ResourceStringResolver.GetString(358643858)
        Me.LeftSpaceItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'SyncPage
        '
        Me.SyncPage.CustomizationFormText = ResourceStringResolver.GetString(358970262)
        Me.SyncPage.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.SyncButtonItem, Me.FillSpaceItem, Me.RightSpaceItem})
        Me.SyncPage.Location = New System.Drawing.Point(0, 0)
        Me.SyncPage.Name = ResourceStringResolver.GetString(358807658)
        Me.SyncPage.Size = New System.Drawing.Size(677, 272)
        Me.SyncPage.Text = ResourceStringResolver.GetString(358970262)
        '
        'SyncButtonItem
        '
        Me.SyncButtonItem.Control = Me.SyncButton
        Me.SyncButtonItem.CustomizationFormText = ResourceStringResolver.GetString(358643900)
        Me.SyncButtonItem.Location = New System.Drawing.Point(0, 0)
        Me.SyncButtonItem.Name = ResourceStringResolver.GetString(358643900)
        Me.SyncButtonItem.Size = New System.Drawing.Size(338, 42)
        Me.SyncButtonItem.Text = ResourceStringResolver.GetString(358643900)
        Me.SyncButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.SyncButtonItem.TextToControlDistance = 0
        Me.SyncButtonItem.TextVisible = False
        '
        'FillSpaceItem
        '
        Me.FillSpaceItem.AllowHotTrack = False
        Me.FillSpaceItem.CustomizationFormText = ResourceStringResolver.GetString(358639172)
        Me.FillSpaceItem.Location = New System.Drawing.Point(0, 42)
        Me.FillSpaceItem.Name = ResourceStringResolver.GetString(358639172)
        Me.FillSpaceItem.Size = New System.Drawing.Size(677, 230)
        Me.FillSpaceItem.Text = ResourceStringResolver.GetString(358639172)
        Me.FillSpaceItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'RightSpaceItem
        '
        Me.RightSpaceItem.AllowHotTrack = False
        Me.RightSpaceItem.CustomizationFormText = ResourceStringResolver.GetString(358639038)
        Me.RightSpaceItem.Location = New System.Drawing.Point(338, 0)
        Me.RightSpaceItem.Name = ResourceStringResolver.GetString(358639038)
        Me.RightSpaceItem.Size = New System.Drawing.Size(339, 42)
        Me.RightSpaceItem.Text = ResourceStringResolver.GetString(358639038)
        Me.RightSpaceItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'OptionsGroup
        '
        Me.OptionsGroup.CustomizationFormText = ResourceStringResolver.GetString(358970264)
        Me.OptionsGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.CheckItem})
        Me.OptionsGroup.Location = New System.Drawing.Point(0, 318)
        Me.OptionsGroup.Name = ResourceStringResolver.GetString(358803110)
        Me.OptionsGroup.Size = New System.Drawing.Size(701, 66)
        Me.OptionsGroup.Text = ResourceStringResolver.GetString(358970264)
        '
        'CheckItem
        '
        Me.CheckItem.Control = Me.EnabledCheck
        Me.CheckItem.CustomizationFormText = ResourceStringResolver.GetString(358643852)
        Me.CheckItem.Location = New System.Drawing.Point(0, 0)
        Me.CheckItem.Name = ResourceStringResolver.GetString(358643852)
        Me.CheckItem.Size = New System.Drawing.Size(677, 23)
        Me.CheckItem.Text = ResourceStringResolver.GetString(358643852)
        Me.CheckItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CheckItem.TextToControlDistance = 0
        Me.CheckItem.TextVisible = False
        '
        'SettingsForm
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(721, 469)
        Me.Controls.Add(Me.LayoutControlMain)
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Name = ResourceStringResolver.GetString(358970252)
        Me.Text = ResourceStringResolver.GetString(358970361)
        CType(Me.LayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControlMain.ResumeLayout(False)
        CType(Me.EnabledCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecretEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KeyEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HostEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CaptionEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DescriptionEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TitleEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HeaderSpaceItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CancelItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SaveItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SettingsPage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ConnectionGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TitleItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DescriptionItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CaptionItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FieldsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HostItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KeyItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecretItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TestButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftSpaceItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SyncPage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SyncButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FillSpaceItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightSpaceItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LayoutControlMain As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ButtonCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CaptionEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DescriptionEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TitleEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents HeaderSpaceItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents CancelItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SaveItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SecretEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents KeyEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents HostEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TestButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SyncButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TabGroup As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents SyncPage As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents SyncButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SettingsPage As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ConnectionGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents TitleItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DescriptionItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CaptionItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents FieldsGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents HostItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents KeyItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SecretItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TestButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LeftSpaceItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents FillSpaceItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents RightSpaceItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EnabledCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OptionsGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents CheckItem As DevExpress.XtraLayout.LayoutControlItem
End Class
