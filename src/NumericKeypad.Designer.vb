<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NumericKeypad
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

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla utilizzando l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NumericKeypad))
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.DecimalButton = New DevExpress.XtraEditors.SimpleButton()
        Me.BackspaceButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ClearButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ZeroButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SubmitButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ThreeButton = New DevExpress.XtraEditors.SimpleButton()
        Me.TwoButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OneButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SixButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FiveButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FourButton = New DevExpress.XtraEditors.SimpleButton()
        Me.NegateButton = New DevExpress.XtraEditors.SimpleButton()
        Me.NineButton = New DevExpress.XtraEditors.SimpleButton()
        Me.EightButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SevenButton = New DevExpress.XtraEditors.SimpleButton()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.SevenItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EightItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.NineItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.NegateItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.FourItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.FiveItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SixItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.OneItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TwoItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ThreeItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SubmitItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ZeroItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ClearItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BackspaceItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DecimalItem = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SevenItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EightItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NineItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NegateItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FourItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FiveItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SixItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OneItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TwoItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ThreeItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SubmitItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ZeroItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClearItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BackspaceItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DecimalItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.DecimalButton)
        Me.LayoutControl.Controls.Add(Me.BackspaceButton)
        Me.LayoutControl.Controls.Add(Me.ClearButton)
        Me.LayoutControl.Controls.Add(Me.ZeroButton)
        Me.LayoutControl.Controls.Add(Me.SubmitButton)
        Me.LayoutControl.Controls.Add(Me.ThreeButton)
        Me.LayoutControl.Controls.Add(Me.TwoButton)
        Me.LayoutControl.Controls.Add(Me.OneButton)
        Me.LayoutControl.Controls.Add(Me.SixButton)
        Me.LayoutControl.Controls.Add(Me.FiveButton)
        Me.LayoutControl.Controls.Add(Me.FourButton)
        Me.LayoutControl.Controls.Add(Me.NegateButton)
        Me.LayoutControl.Controls.Add(Me.NineButton)
        Me.LayoutControl.Controls.Add(Me.EightButton)
        Me.LayoutControl.Controls.Add(Me.SevenButton)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl.Name = ResourceStringResolver.GetString(358643298)
        Me.LayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1030, 307, 250, 350)
        Me.LayoutControl.Root = Me.RootGroup
        Me.LayoutControl.Size = New System.Drawing.Size(475, 271)
        Me.LayoutControl.TabIndex = 1
        Me.LayoutControl.Text = ResourceStringResolver.GetString(358643298)
        '
        'DecimalButton
        '
        Me.DecimalButton.AllowFocus = False
        Me.DecimalButton.Appearance.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358627232), 12.0!, System.Drawing.FontStyle.Bold)
        Me.DecimalButton.Appearance.Options.UseFont = True
        Me.DecimalButton.Location = New System.Drawing.Point(368, 204)
        Me.DecimalButton.Name = ResourceStringResolver.GetString(359038402)
        Me.DecimalButton.Size = New System.Drawing.Size(103, 63)
        Me.DecimalButton.StyleController = Me.LayoutControl
        Me.DecimalButton.TabIndex = 18
        Me.DecimalButton.Text = ResourceStringResolver.GetString(358693353)
        '
        'BackspaceButton
        '
        Me.BackspaceButton.AllowFocus = False
        Me.BackspaceButton.Appearance.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358627232), 12.0!, System.Drawing.FontStyle.Bold)
        Me.BackspaceButton.Appearance.Options.UseFont = True
        Me.BackspaceButton.Image = CType(resources.GetObject(ResourceStringResolver.GetString(359038259)), System.Drawing.Image)
        Me.BackspaceButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.BackspaceButton.Location = New System.Drawing.Point(121, 204)
        Me.BackspaceButton.Name = ResourceStringResolver.GetString(359038248)
        Me.BackspaceButton.Size = New System.Drawing.Size(117, 63)
        Me.BackspaceButton.StyleController = Me.LayoutControl
        Me.BackspaceButton.TabIndex = 17
        '
        'ClearButton
        '
        Me.ClearButton.AllowFocus = False
        Me.ClearButton.Image = CType(resources.GetObject(ResourceStringResolver.GetString(359038215)), System.Drawing.Image)
        Me.ClearButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.ClearButton.Location = New System.Drawing.Point(242, 204)
        Me.ClearButton.Name = ResourceStringResolver.GetString(359038333)
        Me.ClearButton.Size = New System.Drawing.Size(122, 63)
        Me.ClearButton.StyleController = Me.LayoutControl
        Me.ClearButton.TabIndex = 16
        '
        'ZeroButton
        '
        Me.ZeroButton.AllowFocus = False
        Me.ZeroButton.Appearance.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358627232), 12.0!, System.Drawing.FontStyle.Bold)
        Me.ZeroButton.Appearance.Options.UseFont = True
        Me.ZeroButton.Location = New System.Drawing.Point(4, 204)
        Me.ZeroButton.Name = ResourceStringResolver.GetString(359038313)
        Me.ZeroButton.Size = New System.Drawing.Size(113, 63)
        Me.ZeroButton.StyleController = Me.LayoutControl
        Me.ZeroButton.TabIndex = 15
        Me.ZeroButton.Text = ResourceStringResolver.GetString(358647789)
        '
        'SubmitButton
        '
        Me.SubmitButton.AllowFocus = False
        Me.SubmitButton.Image = CType(resources.GetObject(ResourceStringResolver.GetString(359038300)), System.Drawing.Image)
        Me.SubmitButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.SubmitButton.Location = New System.Drawing.Point(368, 70)
        Me.SubmitButton.Name = ResourceStringResolver.GetString(359038281)
        Me.SubmitButton.Size = New System.Drawing.Size(103, 130)
        Me.SubmitButton.StyleController = Me.LayoutControl
        Me.SubmitButton.TabIndex = 14
        '
        'ThreeButton
        '
        Me.ThreeButton.AllowFocus = False
        Me.ThreeButton.Appearance.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358627232), 12.0!, System.Drawing.FontStyle.Bold)
        Me.ThreeButton.Appearance.Options.UseFont = True
        Me.ThreeButton.Location = New System.Drawing.Point(242, 137)
        Me.ThreeButton.Name = ResourceStringResolver.GetString(359038136)
        Me.ThreeButton.Size = New System.Drawing.Size(122, 63)
        Me.ThreeButton.StyleController = Me.LayoutControl
        Me.ThreeButton.TabIndex = 13
        Me.ThreeButton.Text = ResourceStringResolver.GetString(358647749)
        '
        'TwoButton
        '
        Me.TwoButton.AllowFocus = False
        Me.TwoButton.Appearance.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358627232), 12.0!, System.Drawing.FontStyle.Bold)
        Me.TwoButton.Appearance.Options.UseFont = True
        Me.TwoButton.Location = New System.Drawing.Point(121, 137)
        Me.TwoButton.Name = ResourceStringResolver.GetString(359038127)
        Me.TwoButton.Size = New System.Drawing.Size(117, 63)
        Me.TwoButton.StyleController = Me.LayoutControl
        Me.TwoButton.TabIndex = 12
        Me.TwoButton.Text = ResourceStringResolver.GetString(358652020)
        '
        'OneButton
        '
        Me.OneButton.AllowFocus = False
        Me.OneButton.Appearance.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358627232), 12.0!, System.Drawing.FontStyle.Bold)
        Me.OneButton.Appearance.Options.UseFont = True
        Me.OneButton.Location = New System.Drawing.Point(4, 137)
        Me.OneButton.Name = ResourceStringResolver.GetString(359038098)
        Me.OneButton.Size = New System.Drawing.Size(113, 63)
        Me.OneButton.StyleController = Me.LayoutControl
        Me.OneButton.TabIndex = 11
        Me.OneButton.Text = ResourceStringResolver.GetString(358647773)
        '
        'SixButton
        '
        Me.SixButton.AllowFocus = False
        Me.SixButton.Appearance.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358627232), 12.0!, System.Drawing.FontStyle.Bold)
        Me.SixButton.Appearance.Options.UseFont = True
        Me.SixButton.Location = New System.Drawing.Point(242, 70)
        Me.SixButton.Name = ResourceStringResolver.GetString(359038105)
        Me.SixButton.Size = New System.Drawing.Size(122, 63)
        Me.SixButton.StyleController = Me.LayoutControl
        Me.SixButton.TabIndex = 10
        Me.SixButton.Text = ResourceStringResolver.GetString(358647613)
        '
        'FiveButton
        '
        Me.FiveButton.AllowFocus = False
        Me.FiveButton.Appearance.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358627232), 12.0!, System.Drawing.FontStyle.Bold)
        Me.FiveButton.Appearance.Options.UseFont = True
        Me.FiveButton.Location = New System.Drawing.Point(121, 70)
        Me.FiveButton.Name = ResourceStringResolver.GetString(359038092)
        Me.FiveButton.Size = New System.Drawing.Size(117, 63)
        Me.FiveButton.StyleController = Me.LayoutControl
        Me.FiveButton.TabIndex = 9
        Me.FiveButton.Text = ResourceStringResolver.GetString(358647605)
        '
        'FourButton
        '
        Me.FourButton.AllowFocus = False
        Me.FourButton.Appearance.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358627232), 12.0!, System.Drawing.FontStyle.Bold)
        Me.FourButton.Appearance.Options.UseFont = True
        Me.FourButton.Location = New System.Drawing.Point(4, 70)
        Me.FourButton.Name = ResourceStringResolver.GetString(359038195)
        Me.FourButton.Size = New System.Drawing.Size(113, 63)
        Me.FourButton.StyleController = Me.LayoutControl
        Me.FourButton.TabIndex = 8
        Me.FourButton.Text = ResourceStringResolver.GetString(358647757)
        '
        'NegateButton
        '
        Me.NegateButton.AllowFocus = False
        Me.NegateButton.Appearance.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358627232), 12.0!, System.Drawing.FontStyle.Bold)
        Me.NegateButton.Appearance.Options.UseFont = True
        Me.NegateButton.Image = CType(resources.GetObject(ResourceStringResolver.GetString(359038182)), System.Drawing.Image)
        Me.NegateButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.NegateButton.Location = New System.Drawing.Point(368, 4)
        Me.NegateButton.Name = ResourceStringResolver.GetString(359038175)
        Me.NegateButton.Size = New System.Drawing.Size(103, 62)
        Me.NegateButton.StyleController = Me.LayoutControl
        Me.NegateButton.TabIndex = 7
        '
        'NineButton
        '
        Me.NineButton.AllowFocus = False
        Me.NineButton.Appearance.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358627232), 12.0!, System.Drawing.FontStyle.Bold)
        Me.NineButton.Appearance.Options.UseFont = True
        Me.NineButton.Location = New System.Drawing.Point(242, 4)
        Me.NineButton.Name = ResourceStringResolver.GetString(359038154)
        Me.NineButton.Size = New System.Drawing.Size(122, 62)
        Me.NineButton.StyleController = Me.LayoutControl
        Me.NineButton.TabIndex = 6
        Me.NineButton.Text = ResourceStringResolver.GetString(358647765)
        '
        'EightButton
        '
        Me.EightButton.AllowFocus = False
        Me.EightButton.Appearance.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358627232), 12.0!, System.Drawing.FontStyle.Bold)
        Me.EightButton.Appearance.Options.UseFont = True
        Me.EightButton.Location = New System.Drawing.Point(121, 4)
        Me.EightButton.Name = ResourceStringResolver.GetString(359038001)
        Me.EightButton.Size = New System.Drawing.Size(117, 62)
        Me.EightButton.StyleController = Me.LayoutControl
        Me.EightButton.TabIndex = 5
        Me.EightButton.Text = ResourceStringResolver.GetString(358647597)
        '
        'SevenButton
        '
        Me.SevenButton.AllowFocus = False
        Me.SevenButton.Appearance.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358627232), 12.0!, System.Drawing.FontStyle.Bold)
        Me.SevenButton.Appearance.Options.UseFont = True
        Me.SevenButton.Location = New System.Drawing.Point(4, 4)
        Me.SevenButton.Name = ResourceStringResolver.GetString(359037988)
        Me.SevenButton.Size = New System.Drawing.Size(113, 62)
        Me.SevenButton.StyleController = Me.LayoutControl
        Me.SevenButton.TabIndex = 4
        Me.SevenButton.Text = ResourceStringResolver.GetString(358647589)
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = ResourceStringResolver.GetString(358631559)
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.SevenItem, Me.EightItem, Me.NineItem, Me.NegateItem, Me.FourItem, Me.FiveItem, Me.SixItem, Me.OneItem, Me.TwoItem, Me.ThreeItem, Me.SubmitItem, Me.ZeroItem, Me.ClearItem, Me.BackspaceItem, Me.DecimalItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = ResourceStringResolver.GetString(358631559)
        Me.RootGroup.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.RootGroup.Size = New System.Drawing.Size(475, 271)
        Me.RootGroup.Text = ResourceStringResolver.GetString(358631559)
        Me.RootGroup.TextVisible = False
        '
        'SevenItem
        '
        Me.SevenItem.BestFitWeight = 25
        Me.SevenItem.Control = Me.SevenButton
        Me.SevenItem.CustomizationFormText = ResourceStringResolver.GetString(359037995)
        Me.SevenItem.Location = New System.Drawing.Point(0, 0)
        Me.SevenItem.MinSize = New System.Drawing.Size(1, 1)
        Me.SevenItem.Name = ResourceStringResolver.GetString(359037995)
        Me.SevenItem.Size = New System.Drawing.Size(117, 66)
        Me.SevenItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.SevenItem.Text = ResourceStringResolver.GetString(359037995)
        Me.SevenItem.TextSize = New System.Drawing.Size(0, 0)
        Me.SevenItem.TextToControlDistance = 0
        Me.SevenItem.TextVisible = False
        '
        'EightItem
        '
        Me.EightItem.BestFitWeight = 25
        Me.EightItem.Control = Me.EightButton
        Me.EightItem.CustomizationFormText = ResourceStringResolver.GetString(359037982)
        Me.EightItem.Location = New System.Drawing.Point(117, 0)
        Me.EightItem.MinSize = New System.Drawing.Size(1, 1)
        Me.EightItem.Name = ResourceStringResolver.GetString(359037982)
        Me.EightItem.Size = New System.Drawing.Size(121, 66)
        Me.EightItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EightItem.Text = ResourceStringResolver.GetString(359037982)
        Me.EightItem.TextSize = New System.Drawing.Size(0, 0)
        Me.EightItem.TextToControlDistance = 0
        Me.EightItem.TextVisible = False
        '
        'NineItem
        '
        Me.NineItem.BestFitWeight = 25
        Me.NineItem.Control = Me.NineButton
        Me.NineItem.CustomizationFormText = ResourceStringResolver.GetString(359037957)
        Me.NineItem.Location = New System.Drawing.Point(238, 0)
        Me.NineItem.MinSize = New System.Drawing.Size(1, 1)
        Me.NineItem.Name = ResourceStringResolver.GetString(359037957)
        Me.NineItem.Size = New System.Drawing.Size(126, 66)
        Me.NineItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.NineItem.Text = ResourceStringResolver.GetString(359037957)
        Me.NineItem.TextSize = New System.Drawing.Size(0, 0)
        Me.NineItem.TextToControlDistance = 0
        Me.NineItem.TextVisible = False
        '
        'NegateItem
        '
        Me.NegateItem.BestFitWeight = 25
        Me.NegateItem.Control = Me.NegateButton
        Me.NegateItem.CustomizationFormText = ResourceStringResolver.GetString(359037960)
        Me.NegateItem.Location = New System.Drawing.Point(364, 0)
        Me.NegateItem.MinSize = New System.Drawing.Size(1, 1)
        Me.NegateItem.Name = ResourceStringResolver.GetString(359037960)
        Me.NegateItem.Size = New System.Drawing.Size(107, 66)
        Me.NegateItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.NegateItem.Text = ResourceStringResolver.GetString(359037960)
        Me.NegateItem.TextSize = New System.Drawing.Size(0, 0)
        Me.NegateItem.TextToControlDistance = 0
        Me.NegateItem.TextVisible = False
        '
        'FourItem
        '
        Me.FourItem.BestFitWeight = 25
        Me.FourItem.Control = Me.FourButton
        Me.FourItem.CustomizationFormText = ResourceStringResolver.GetString(359038055)
        Me.FourItem.Location = New System.Drawing.Point(0, 66)
        Me.FourItem.MinSize = New System.Drawing.Size(1, 1)
        Me.FourItem.Name = ResourceStringResolver.GetString(359038055)
        Me.FourItem.Size = New System.Drawing.Size(117, 67)
        Me.FourItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.FourItem.Text = ResourceStringResolver.GetString(359038055)
        Me.FourItem.TextSize = New System.Drawing.Size(0, 0)
        Me.FourItem.TextToControlDistance = 0
        Me.FourItem.TextVisible = False
        '
        'FiveItem
        '
        Me.FiveItem.BestFitWeight = 25
        Me.FiveItem.Control = Me.FiveButton
        Me.FiveItem.CustomizationFormText = ResourceStringResolver.GetString(359038058)
        Me.FiveItem.Location = New System.Drawing.Point(117, 66)
        Me.FiveItem.MinSize = New System.Drawing.Size(1, 1)
        Me.FiveItem.Name = ResourceStringResolver.GetString(359038058)
        Me.FiveItem.Size = New System.Drawing.Size(121, 67)
        Me.FiveItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.FiveItem.Text = ResourceStringResolver.GetString(359038058)
        Me.FiveItem.TextSize = New System.Drawing.Size(0, 0)
        Me.FiveItem.TextToControlDistance = 0
        Me.FiveItem.TextVisible = False
        '
        'SixItem
        '
        Me.SixItem.BestFitWeight = 25
        Me.SixItem.Control = Me.SixButton
        Me.SixItem.CustomizationFormText = ResourceStringResolver.GetString(359038033)
        Me.SixItem.Location = New System.Drawing.Point(238, 66)
        Me.SixItem.MinSize = New System.Drawing.Size(1, 1)
        Me.SixItem.Name = ResourceStringResolver.GetString(359038033)
        Me.SixItem.Size = New System.Drawing.Size(126, 67)
        Me.SixItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.SixItem.Text = ResourceStringResolver.GetString(359038033)
        Me.SixItem.TextSize = New System.Drawing.Size(0, 0)
        Me.SixItem.TextToControlDistance = 0
        Me.SixItem.TextVisible = False
        '
        'OneItem
        '
        Me.OneItem.BestFitWeight = 25
        Me.OneItem.Control = Me.OneButton
        Me.OneItem.CustomizationFormText = ResourceStringResolver.GetString(359038020)
        Me.OneItem.Location = New System.Drawing.Point(0, 133)
        Me.OneItem.MinSize = New System.Drawing.Size(1, 1)
        Me.OneItem.Name = ResourceStringResolver.GetString(359038020)
        Me.OneItem.Size = New System.Drawing.Size(117, 67)
        Me.OneItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.OneItem.Text = ResourceStringResolver.GetString(359038020)
        Me.OneItem.TextSize = New System.Drawing.Size(0, 0)
        Me.OneItem.TextToControlDistance = 0
        Me.OneItem.TextVisible = False
        '
        'TwoItem
        '
        Me.TwoItem.BestFitWeight = 25
        Me.TwoItem.Control = Me.TwoButton
        Me.TwoItem.CustomizationFormText = ResourceStringResolver.GetString(359038027)
        Me.TwoItem.Location = New System.Drawing.Point(117, 133)
        Me.TwoItem.MinSize = New System.Drawing.Size(1, 1)
        Me.TwoItem.Name = ResourceStringResolver.GetString(359038027)
        Me.TwoItem.Size = New System.Drawing.Size(121, 67)
        Me.TwoItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.TwoItem.Text = ResourceStringResolver.GetString(359038027)
        Me.TwoItem.TextSize = New System.Drawing.Size(0, 0)
        Me.TwoItem.TextToControlDistance = 0
        Me.TwoItem.TextVisible = False
        '
        'ThreeItem
        '
        Me.ThreeItem.BestFitWeight = 25
        Me.ThreeItem.Control = Me.ThreeButton
        Me.ThreeItem.CustomizationFormText = ResourceStringResolver.GetString(359037886)
        Me.ThreeItem.Location = New System.Drawing.Point(238, 133)
        Me.ThreeItem.MinSize = New System.Drawing.Size(1, 1)
        Me.ThreeItem.Name = ResourceStringResolver.GetString(359037886)
        Me.ThreeItem.Size = New System.Drawing.Size(126, 67)
        Me.ThreeItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.ThreeItem.Text = ResourceStringResolver.GetString(359037886)
        Me.ThreeItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ThreeItem.TextToControlDistance = 0
        Me.ThreeItem.TextVisible = False
        '
        'SubmitItem
        '
        Me.SubmitItem.BestFitWeight = 25
        Me.SubmitItem.Control = Me.SubmitButton
        Me.SubmitItem.CustomizationFormText = ResourceStringResolver.GetString(359037861)
        Me.SubmitItem.Location = New System.Drawing.Point(364, 66)
        Me.SubmitItem.MinSize = New System.Drawing.Size(1, 1)
        Me.SubmitItem.Name = ResourceStringResolver.GetString(359037861)
        Me.SubmitItem.Size = New System.Drawing.Size(107, 134)
        Me.SubmitItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.SubmitItem.Text = ResourceStringResolver.GetString(359037861)
        Me.SubmitItem.TextSize = New System.Drawing.Size(0, 0)
        Me.SubmitItem.TextToControlDistance = 0
        Me.SubmitItem.TextVisible = False
        '
        'ZeroItem
        '
        Me.ZeroItem.BestFitWeight = 25
        Me.ZeroItem.Control = Me.ZeroButton
        Me.ZeroItem.CustomizationFormText = ResourceStringResolver.GetString(359037844)
        Me.ZeroItem.Location = New System.Drawing.Point(0, 200)
        Me.ZeroItem.MinSize = New System.Drawing.Size(1, 1)
        Me.ZeroItem.Name = ResourceStringResolver.GetString(359037844)
        Me.ZeroItem.Size = New System.Drawing.Size(117, 67)
        Me.ZeroItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.ZeroItem.Text = ResourceStringResolver.GetString(359037844)
        Me.ZeroItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ZeroItem.TextToControlDistance = 0
        Me.ZeroItem.TextVisible = False
        '
        'ClearItem
        '
        Me.ClearItem.BestFitWeight = 25
        Me.ClearItem.Control = Me.ClearButton
        Me.ClearItem.CustomizationFormText = ResourceStringResolver.GetString(359037851)
        Me.ClearItem.Location = New System.Drawing.Point(238, 200)
        Me.ClearItem.MinSize = New System.Drawing.Size(1, 1)
        Me.ClearItem.Name = ResourceStringResolver.GetString(359037851)
        Me.ClearItem.Size = New System.Drawing.Size(126, 67)
        Me.ClearItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.ClearItem.Text = ResourceStringResolver.GetString(359037851)
        Me.ClearItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ClearItem.TextToControlDistance = 0
        Me.ClearItem.TextVisible = False
        '
        'BackspaceItem
        '
        Me.BackspaceItem.BestFitWeight = 25
        Me.BackspaceItem.Control = Me.BackspaceButton
        Me.BackspaceItem.CustomizationFormText = ResourceStringResolver.GetString(359037834)
        Me.BackspaceItem.Location = New System.Drawing.Point(117, 200)
        Me.BackspaceItem.MinSize = New System.Drawing.Size(1, 1)
        Me.BackspaceItem.Name = ResourceStringResolver.GetString(359037834)
        Me.BackspaceItem.Size = New System.Drawing.Size(121, 67)
        Me.BackspaceItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BackspaceItem.Text = ResourceStringResolver.GetString(359037834)
        Me.BackspaceItem.TextSize = New System.Drawing.Size(0, 0)
        Me.BackspaceItem.TextToControlDistance = 0
        Me.BackspaceItem.TextVisible = False
        '
        'DecimalItem
        '
        Me.DecimalItem.BestFitWeight = 25
        Me.DecimalItem.Control = Me.DecimalButton
        Me.DecimalItem.CustomizationFormText = ResourceStringResolver.GetString(358644656)
        Me.DecimalItem.Location = New System.Drawing.Point(364, 200)
        Me.DecimalItem.MinSize = New System.Drawing.Size(24, 32)
        Me.DecimalItem.Name = ResourceStringResolver.GetString(359037948)
        Me.DecimalItem.Size = New System.Drawing.Size(107, 67)
        Me.DecimalItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.DecimalItem.Text = ResourceStringResolver.GetString(359037948)
        Me.DecimalItem.TextSize = New System.Drawing.Size(0, 0)
        Me.DecimalItem.TextToControlDistance = 0
        Me.DecimalItem.TextVisible = False
        '
        'NumericKeypad
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LayoutControl)
        Me.Name = ResourceStringResolver.GetString(359037935)
        Me.Size = New System.Drawing.Size(475, 271)
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SevenItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EightItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NineItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NegateItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FourItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FiveItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SixItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OneItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TwoItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ThreeItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SubmitItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ZeroItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClearItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BackspaceItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DecimalItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents BackspaceButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ClearButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ZeroButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SubmitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ThreeButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TwoButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OneButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SixButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FiveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FourButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents NegateButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents NineButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents EightButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SevenButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents DecimalButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SevenItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EightItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents NineItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents NegateItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents FourItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents FiveItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SixItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents OneItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TwoItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ThreeItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SubmitItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ZeroItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ClearItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BackspaceItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DecimalItem As DevExpress.XtraLayout.LayoutControlItem

End Class
