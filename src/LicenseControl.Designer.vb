<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial NotInheritable Class LicenseControl
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form 
    Private components As System.ComponentModel.IContainer

    Friend WithEvents MainLayout As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents WebsiteButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents NoteLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StatusLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StatusItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents NoteItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents WebsiteItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents FirstSpaceItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents ActivateButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ActivateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ActivateItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ActivateButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SecondSpaceItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents ThirdSpaceItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents ActionButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ActionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ActionLabelItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ActionButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents FourthSpaceItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents DeactivateButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DeactivateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DeactivateLabelItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DeactivateButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BottomSpaceItem As DevExpress.XtraLayout.EmptySpaceItem

#Region " Designer "
    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LicenseControl))
        Me.MainLayout = New DevExpress.XtraLayout.LayoutControl()
        Me.ActionButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ActionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ActivateButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ActivateLabel = New DevExpress.XtraEditors.LabelControl()
        Me.WebsiteButton = New DevExpress.XtraEditors.SimpleButton()
        Me.NoteLabel = New DevExpress.XtraEditors.LabelControl()
        Me.StatusLabel = New DevExpress.XtraEditors.LabelControl()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.StatusItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.NoteItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.WebsiteItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.FirstSpaceItem = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.ActivateItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ActivateButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SecondSpaceItem = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.ThirdSpaceItem = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.ActionLabelItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ActionButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.FourthSpaceItem = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.DeactivateLabel = New DevExpress.XtraEditors.LabelControl()
        Me.DeactivateLabelItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DeactivateButton = New DevExpress.XtraEditors.SimpleButton()
        Me.DeactivateButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BottomSpaceItem = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.MainLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainLayout.SuspendLayout()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NoteItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WebsiteItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirstSpaceItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ActivateItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ActivateButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondSpaceItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ThirdSpaceItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ActionLabelItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ActionButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FourthSpaceItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DeactivateLabelItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DeactivateButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BottomSpaceItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainLayout
        '
        Me.MainLayout.Controls.Add(Me.DeactivateButton)
        Me.MainLayout.Controls.Add(Me.DeactivateLabel)
        Me.MainLayout.Controls.Add(Me.ActionButton)
        Me.MainLayout.Controls.Add(Me.ActionLabel)
        Me.MainLayout.Controls.Add(Me.ActivateButton)
        Me.MainLayout.Controls.Add(Me.ActivateLabel)
        Me.MainLayout.Controls.Add(Me.WebsiteButton)
        Me.MainLayout.Controls.Add(Me.NoteLabel)
        Me.MainLayout.Controls.Add(Me.StatusLabel)
        Me.MainLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainLayout.Location = New System.Drawing.Point(0, 0)
        Me.MainLayout.Name = ResourceStringResolver.GetString(358643298)
        Me.MainLayout.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1145, 232, 250, 350)
        Me.MainLayout.Root = Me.RootGroup
        Me.MainLayout.Size = New System.Drawing.Size(597, 445)
        Me.MainLayout.TabIndex = 0
        Me.MainLayout.Text = ResourceStringResolver.GetString(358643298)
        '
        'ActionButton
        '
        Me.ActionButton.Appearance.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358627232), 10.0!)
        Me.ActionButton.Appearance.Options.UseFont = True
        Me.ActionButton.Image = ImageResources.aacl
        Me.ActionButton.Location = New System.Drawing.Point(440, 232)
        Me.ActionButton.Name = ResourceStringResolver.GetString(358818690)
        Me.ActionButton.Size = New System.Drawing.Size(145, 70)
        Me.ActionButton.StyleController = Me.MainLayout
        Me.ActionButton.TabIndex = 9
        Me.ActionButton.Text = ResourceStringResolver.GetString(358747047)
        '
        'ActionLabel
        '
        Me.ActionLabel.AllowHtmlString = True
        Me.ActionLabel.Appearance.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358627232), 10.0!)
        Me.ActionLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.ActionLabel.Location = New System.Drawing.Point(12, 232)
        Me.ActionLabel.Name = ResourceStringResolver.GetString(358645443)
        Me.ActionLabel.Size = New System.Drawing.Size(424, 59)
        Me.ActionLabel.StyleController = Me.MainLayout
        Me.ActionLabel.TabIndex = 8
        Me.ActionLabel.Text = ResourceStringResolver.GetString(359006910)
        '
        'ActivateButton
        '
        Me.ActivateButton.Appearance.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358627232), 10.0!)
        Me.ActivateButton.Appearance.Options.UseFont = True
        Me.ActivateButton.Image = ImageResources.aacm
        Me.ActivateButton.Location = New System.Drawing.Point(435, 148)
        Me.ActivateButton.Name = ResourceStringResolver.GetString(358823555)
        Me.ActivateButton.Size = New System.Drawing.Size(150, 70)
        Me.ActivateButton.StyleController = Me.MainLayout
        Me.ActivateButton.TabIndex = 8
        Me.ActivateButton.Text = ResourceStringResolver.GetString(359006777)
        '
        'ActivateLabel
        '
        Me.ActivateLabel.AllowHtmlString = True
        Me.ActivateLabel.Appearance.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358627232), 10.0!)
        Me.ActivateLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.ActivateLabel.Location = New System.Drawing.Point(12, 148)
        Me.ActivateLabel.Name = ResourceStringResolver.GetString(358645132)
        Me.ActivateLabel.Size = New System.Drawing.Size(419, 59)
        Me.ActivateLabel.StyleController = Me.MainLayout
        Me.ActivateLabel.TabIndex = 7
        Me.ActivateLabel.Text = ResourceStringResolver.GetString(359006763)
        '
        'WebsiteButton
        '
        Me.WebsiteButton.Appearance.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358627232), 10.0!)
        Me.WebsiteButton.Appearance.Options.UseFont = True
        Me.WebsiteButton.Image = ImageResources.zxh
        Me.WebsiteButton.Location = New System.Drawing.Point(434, 64)
        Me.WebsiteButton.Name = ResourceStringResolver.GetString(359006616)
        Me.WebsiteButton.Size = New System.Drawing.Size(151, 70)
        Me.WebsiteButton.StyleController = Me.MainLayout
        Me.WebsiteButton.TabIndex = 6
        Me.WebsiteButton.Text = ResourceStringResolver.GetString(359006605)
        '
        'NoteLabel
        '
        Me.NoteLabel.AllowHtmlString = True
        Me.NoteLabel.Appearance.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358627232), 10.0!)
        Me.NoteLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.NoteLabel.Location = New System.Drawing.Point(12, 64)
        Me.NoteLabel.Name = ResourceStringResolver.GetString(358631772)
        Me.NoteLabel.Size = New System.Drawing.Size(418, 42)
        Me.NoteLabel.StyleController = Me.MainLayout
        Me.NoteLabel.TabIndex = 5
        Me.NoteLabel.Text = ResourceStringResolver.GetString(359006716)
        '
        'StatusLabel
        '
        Me.StatusLabel.AllowHtmlString = True
        Me.StatusLabel.Appearance.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358627232), 14.0!)
        Me.StatusLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.StatusLabel.Location = New System.Drawing.Point(12, 12)
        Me.StatusLabel.Name = ResourceStringResolver.GetString(359006477)
        Me.StatusLabel.Size = New System.Drawing.Size(573, 25)
        Me.StatusLabel.StyleController = Me.MainLayout
        Me.StatusLabel.TabIndex = 4
        Me.StatusLabel.Text = ResourceStringResolver.GetString(358631772)
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = ResourceStringResolver.GetString(358631559)
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.StatusItem, Me.NoteItem, Me.WebsiteItem, Me.FirstSpaceItem, Me.ActivateItem, Me.ActivateButtonItem, Me.SecondSpaceItem, Me.ThirdSpaceItem, Me.ActionLabelItem, Me.ActionButtonItem, Me.FourthSpaceItem, Me.DeactivateLabelItem, Me.DeactivateButtonItem, Me.BottomSpaceItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = ResourceStringResolver.GetString(358631559)
        Me.RootGroup.Size = New System.Drawing.Size(597, 445)
        Me.RootGroup.Text = ResourceStringResolver.GetString(358631559)
        Me.RootGroup.TextVisible = False
        '
        'StatusItem
        '
        Me.StatusItem.Control = Me.StatusLabel
        Me.StatusItem.CustomizationFormText = ResourceStringResolver.GetString(358645100)
        Me.StatusItem.Location = New System.Drawing.Point(0, 0)
        Me.StatusItem.Name = ResourceStringResolver.GetString(358645100)
        Me.StatusItem.Size = New System.Drawing.Size(577, 29)
        Me.StatusItem.Text = ResourceStringResolver.GetString(358645100)
        Me.StatusItem.TextSize = New System.Drawing.Size(0, 0)
        Me.StatusItem.TextToControlDistance = 0
        Me.StatusItem.TextVisible = False
        '
        'NoteItem
        '
        Me.NoteItem.Control = Me.NoteLabel
        Me.NoteItem.CustomizationFormText = ResourceStringResolver.GetString(358645061)
        Me.NoteItem.Location = New System.Drawing.Point(0, 52)
        Me.NoteItem.Name = ResourceStringResolver.GetString(358645061)
        Me.NoteItem.Size = New System.Drawing.Size(422, 74)
        Me.NoteItem.Text = ResourceStringResolver.GetString(358645061)
        Me.NoteItem.TextSize = New System.Drawing.Size(0, 0)
        Me.NoteItem.TextToControlDistance = 0
        Me.NoteItem.TextVisible = False
        '
        'WebsiteItem
        '
        Me.WebsiteItem.Control = Me.WebsiteButton
        Me.WebsiteItem.CustomizationFormText = ResourceStringResolver.GetString(358644922)
        Me.WebsiteItem.Location = New System.Drawing.Point(422, 52)
        Me.WebsiteItem.Name = ResourceStringResolver.GetString(358644922)
        Me.WebsiteItem.Size = New System.Drawing.Size(155, 74)
        Me.WebsiteItem.Text = ResourceStringResolver.GetString(358644922)
        Me.WebsiteItem.TextSize = New System.Drawing.Size(0, 0)
        Me.WebsiteItem.TextToControlDistance = 0
        Me.WebsiteItem.TextVisible = False
        '
        'FirstSpaceItem
        '
        Me.FirstSpaceItem.AllowHotTrack = False
        Me.FirstSpaceItem.CustomizationFormText = ResourceStringResolver.GetString(358644756)
        Me.FirstSpaceItem.Location = New System.Drawing.Point(0, 29)
        Me.FirstSpaceItem.Name = ResourceStringResolver.GetString(358644756)
        Me.FirstSpaceItem.Size = New System.Drawing.Size(577, 23)
        Me.FirstSpaceItem.Text = ResourceStringResolver.GetString(358644756)
        Me.FirstSpaceItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'ActivateItem
        '
        Me.ActivateItem.Control = Me.ActivateLabel
        Me.ActivateItem.CustomizationFormText = ResourceStringResolver.GetString(358644883)
        Me.ActivateItem.Location = New System.Drawing.Point(0, 136)
        Me.ActivateItem.Name = ResourceStringResolver.GetString(358644883)
        Me.ActivateItem.Size = New System.Drawing.Size(423, 74)
        Me.ActivateItem.Text = ResourceStringResolver.GetString(358644883)
        Me.ActivateItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ActivateItem.TextToControlDistance = 0
        Me.ActivateItem.TextVisible = False
        '
        'ActivateButtonItem
        '
        Me.ActivateButtonItem.Control = Me.ActivateButton
        Me.ActivateButtonItem.CustomizationFormText = ResourceStringResolver.GetString(358644872)
        Me.ActivateButtonItem.Location = New System.Drawing.Point(423, 136)
        Me.ActivateButtonItem.Name = ResourceStringResolver.GetString(358644872)
        Me.ActivateButtonItem.Size = New System.Drawing.Size(154, 74)
        Me.ActivateButtonItem.Text = ResourceStringResolver.GetString(358644872)
        Me.ActivateButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ActivateButtonItem.TextToControlDistance = 0
        Me.ActivateButtonItem.TextVisible = False
        '
        'SecondSpaceItem
        '
        Me.SecondSpaceItem.AllowHotTrack = False
        Me.SecondSpaceItem.CustomizationFormText = ResourceStringResolver.GetString(358643858)
        Me.SecondSpaceItem.Location = New System.Drawing.Point(0, 210)
        Me.SecondSpaceItem.MaxSize = New System.Drawing.Size(0, 80)
        Me.SecondSpaceItem.MinSize = New System.Drawing.Size(10, 10)
        Me.SecondSpaceItem.Name = ResourceStringResolver.GetString(358643858)
        Me.SecondSpaceItem.Size = New System.Drawing.Size(577, 10)
        Me.SecondSpaceItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.SecondSpaceItem.Text = ResourceStringResolver.GetString(358643858)
        Me.SecondSpaceItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'ThirdSpaceItem
        '
        Me.ThirdSpaceItem.AllowHotTrack = False
        Me.ThirdSpaceItem.CustomizationFormText = ResourceStringResolver.GetString(358639172)
        Me.ThirdSpaceItem.Location = New System.Drawing.Point(0, 126)
        Me.ThirdSpaceItem.MaxSize = New System.Drawing.Size(0, 80)
        Me.ThirdSpaceItem.MinSize = New System.Drawing.Size(10, 10)
        Me.ThirdSpaceItem.Name = ResourceStringResolver.GetString(358639172)
        Me.ThirdSpaceItem.Size = New System.Drawing.Size(577, 10)
        Me.ThirdSpaceItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.ThirdSpaceItem.Text = ResourceStringResolver.GetString(358639172)
        Me.ThirdSpaceItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'ActionLabelItem
        '
        Me.ActionLabelItem.Control = Me.ActionLabel
        Me.ActionLabelItem.CustomizationFormText = ResourceStringResolver.GetString(358644961)
        Me.ActionLabelItem.Location = New System.Drawing.Point(0, 220)
        Me.ActionLabelItem.Name = ResourceStringResolver.GetString(358644961)
        Me.ActionLabelItem.Size = New System.Drawing.Size(428, 74)
        Me.ActionLabelItem.Text = ResourceStringResolver.GetString(358644961)
        Me.ActionLabelItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ActionLabelItem.TextToControlDistance = 0
        Me.ActionLabelItem.TextVisible = False
        '
        'ActionButtonItem
        '
        Me.ActionButtonItem.Control = Me.ActionButton
        Me.ActionButtonItem.CustomizationFormText = ResourceStringResolver.GetString(358644934)
        Me.ActionButtonItem.Location = New System.Drawing.Point(428, 220)
        Me.ActionButtonItem.Name = ResourceStringResolver.GetString(358644934)
        Me.ActionButtonItem.Size = New System.Drawing.Size(149, 74)
        Me.ActionButtonItem.Text = ResourceStringResolver.GetString(358644934)
        Me.ActionButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ActionButtonItem.TextToControlDistance = 0
        Me.ActionButtonItem.TextVisible = False
        '
        'FourthSpaceItem
        '
        Me.FourthSpaceItem.AllowHotTrack = False
        Me.FourthSpaceItem.CustomizationFormText = ResourceStringResolver.GetString(358639038)
        Me.FourthSpaceItem.Location = New System.Drawing.Point(0, 388)
        Me.FourthSpaceItem.Name = ResourceStringResolver.GetString(358639038)
        Me.FourthSpaceItem.Size = New System.Drawing.Size(577, 37)
        Me.FourthSpaceItem.Text = ResourceStringResolver.GetString(358639038)
        Me.FourthSpaceItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'DeactivateLabel
        '
        Me.DeactivateLabel.AllowHtmlString = True
        Me.DeactivateLabel.Appearance.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358627232), 10.0!)
        Me.DeactivateLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.DeactivateLabel.Location = New System.Drawing.Point(12, 320)
        Me.DeactivateLabel.Name = ResourceStringResolver.GetString(358645757)
        Me.DeactivateLabel.Size = New System.Drawing.Size(424, 76)
        Me.DeactivateLabel.StyleController = Me.MainLayout
        Me.DeactivateLabel.TabIndex = 9
        Me.DeactivateLabel.Text = resources.GetString(ResourceStringResolver.GetString(359006564))
        '
        'DeactivateLabelItem
        '
        Me.DeactivateLabelItem.Control = Me.DeactivateLabel
        Me.DeactivateLabelItem.CustomizationFormText = ResourceStringResolver.GetString(358644799)
        Me.DeactivateLabelItem.Location = New System.Drawing.Point(0, 308)
        Me.DeactivateLabelItem.Name = ResourceStringResolver.GetString(358644799)
        Me.DeactivateLabelItem.Size = New System.Drawing.Size(428, 80)
        Me.DeactivateLabelItem.Text = ResourceStringResolver.GetString(358644799)
        Me.DeactivateLabelItem.TextSize = New System.Drawing.Size(0, 0)
        Me.DeactivateLabelItem.TextToControlDistance = 0
        Me.DeactivateLabelItem.TextVisible = False
        '
        'DeactivateButton
        '
        Me.DeactivateButton.Appearance.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358627232), 10.0!)
        Me.DeactivateButton.Appearance.Options.UseFont = True
        Me.DeactivateButton.Image = ImageResources.aacm
        Me.DeactivateButton.Location = New System.Drawing.Point(440, 320)
        Me.DeactivateButton.Name = ResourceStringResolver.GetString(359006557)
        Me.DeactivateButton.Size = New System.Drawing.Size(145, 70)
        Me.DeactivateButton.StyleController = Me.MainLayout
        Me.DeactivateButton.TabIndex = 10
        Me.DeactivateButton.Text = ResourceStringResolver.GetString(359006536)
        '
        'DeactivateButtonItem
        '
        Me.DeactivateButtonItem.Control = Me.DeactivateButton
        Me.DeactivateButtonItem.CustomizationFormText = ResourceStringResolver.GetString(358644039)
        Me.DeactivateButtonItem.Location = New System.Drawing.Point(428, 308)
        Me.DeactivateButtonItem.Name = ResourceStringResolver.GetString(358644039)
        Me.DeactivateButtonItem.Size = New System.Drawing.Size(149, 80)
        Me.DeactivateButtonItem.Text = ResourceStringResolver.GetString(358644039)
        Me.DeactivateButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.DeactivateButtonItem.TextToControlDistance = 0
        Me.DeactivateButtonItem.TextVisible = False
        '
        'BottomSpaceItem
        '
        Me.BottomSpaceItem.AllowHotTrack = False
        Me.BottomSpaceItem.CustomizationFormText = ResourceStringResolver.GetString(358631622)
        Me.BottomSpaceItem.Location = New System.Drawing.Point(0, 294)
        Me.BottomSpaceItem.Name = ResourceStringResolver.GetString(358631622)
        Me.BottomSpaceItem.Size = New System.Drawing.Size(577, 14)
        Me.BottomSpaceItem.Text = ResourceStringResolver.GetString(358631622)
        Me.BottomSpaceItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'LicenseControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.MainLayout)
        Me.Name = ResourceStringResolver.GetString(358622216)
        Me.Size = New System.Drawing.Size(597, 445)
        CType(Me.MainLayout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainLayout.ResumeLayout(False)
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NoteItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WebsiteItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirstSpaceItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ActivateItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ActivateButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondSpaceItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ThirdSpaceItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ActionLabelItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ActionButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FourthSpaceItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DeactivateLabelItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DeactivateButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BottomSpaceItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region

End Class
