Partial Public NotInheritable Class SetupWizardForm
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SetupWizardForm))
        Me.SetWizard(New DevExpress.XtraWizard.WizardControl())
        Me.SetWelcomePage(New DevExpress.XtraWizard.WelcomeWizardPage())
        Me.SetInputPage(New DevExpress.XtraWizard.WizardPage())
        Me.SetLayoutControl(New DevExpress.XtraLayout.LayoutControl())
        Me.SetRangeSpinEdit(New DevExpress.XtraEditors.SpinEdit())
        Me.SetCountSpinEdit(New DevExpress.XtraEditors.SpinEdit())
        Me.SetFolderTextEdit(New DevExpress.XtraEditors.TextEdit())
        Me.SetModeSelector(New DevExpress.XtraEditors.RadioGroup())
        Me.SetTitleLabel(New DevExpress.XtraEditors.LabelControl())
        Me.SetInputRootGroup(New DevExpress.XtraLayout.LayoutControlGroup())
        Me.SetFirstItem(New DevExpress.XtraLayout.LayoutControlItem())
        Me.SetSecondItem(New DevExpress.XtraLayout.LayoutControlItem())
        Me.SetSpacerItem(New DevExpress.XtraLayout.EmptySpaceItem())
        Me.SetFileGroup(New DevExpress.XtraLayout.LayoutControlGroup())
        Me.SetFileItem(New DevExpress.XtraLayout.LayoutControlItem())
        Me.SetFolderItem(New DevExpress.XtraLayout.LayoutControlItem())
        Me.SetModeGroup(New DevExpress.XtraLayout.LayoutControlGroup())
        Me.SetModeItem(New DevExpress.XtraLayout.LayoutControlItem())
        Me.SetModeSpacer(New DevExpress.XtraLayout.EmptySpaceItem())
        Me.SetCompletionPage(New DevExpress.XtraWizard.CompletionWizardPage())
        Me.SetOptionsPage(New DevExpress.XtraWizard.WizardPage())
        Me.SetLayoutHost(New DevExpress.XtraLayout.LayoutControl())
        Me.SetSupportLink(New DevExpress.XtraEditors.HyperLinkEdit())
        Me.SetSupportLabel(New DevExpress.XtraEditors.LabelControl())
        Me.SetPrivacyLink(New DevExpress.XtraEditors.HyperLinkEdit())
        Me.SetPrivacyLabel(New DevExpress.XtraEditors.LabelControl())
        Me.SetLicenseLink(New DevExpress.XtraEditors.HyperLinkEdit())
        Me.SetLicenseNoteLabel(New DevExpress.XtraEditors.LabelControl())
        Me.SetLanguageLink(New DevExpress.XtraEditors.HyperLinkEdit())
        Me.SetLicenseLabel(New DevExpress.XtraEditors.LabelControl())
        Me.SetDocsLink(New DevExpress.XtraEditors.HyperLinkEdit())
        Me.SetReleaseLink(New DevExpress.XtraEditors.HyperLinkEdit())
        Me.SetSubtitleLabel(New DevExpress.XtraEditors.LabelControl())
        Me.SetDescriptionLabel(New DevExpress.XtraEditors.LabelControl())
        Me.SetHelpLink(New DevExpress.XtraEditors.HyperLinkEdit())
        Me.SetHintLabel(New DevExpress.XtraEditors.LabelControl())
        Me.SetPathLabel(New DevExpress.XtraEditors.LabelControl())
        Me.SetBrowseEdit(New DevExpress.XtraEditors.ButtonEdit())
        Me.SetRootGroup(New DevExpress.XtraLayout.LayoutControlGroup())
        Me.SetTitleItem(New DevExpress.XtraLayout.LayoutControlItem())
        Me.SetPathItem(New DevExpress.XtraLayout.LayoutControlItem())
        Me.SetHelpItem(New DevExpress.XtraLayout.LayoutControlItem())
        Me.SetBrowseItem(New DevExpress.XtraLayout.LayoutControlItem())
        Me.SetDescriptionItem(New DevExpress.XtraLayout.LayoutControlItem())
        Me.SetModeDetailItem(New DevExpress.XtraLayout.LayoutControlItem())
        Me.SetReleaseItem(New DevExpress.XtraLayout.LayoutControlItem())
        Me.SetDocsItem(New DevExpress.XtraLayout.LayoutControlItem())
        Me.SetTopSpacer(New DevExpress.XtraLayout.EmptySpaceItem())
        Me.SetLicenseItem(New DevExpress.XtraLayout.LayoutControlItem())
        Me.SetLicenseTextItem(New DevExpress.XtraLayout.LayoutControlItem())
        Me.SetLicenseNoteItem(New DevExpress.XtraLayout.LayoutControlItem())
        Me.SetLicenseFooterItem(New DevExpress.XtraLayout.LayoutControlItem())
        Me.SetPrivacyItem(New DevExpress.XtraLayout.LayoutControlItem())
        Me.SetPrivacyNoteItem(New DevExpress.XtraLayout.LayoutControlItem())
        Me.SetSupportItem(New DevExpress.XtraLayout.LayoutControlItem())
        Me.SetSupportNoteItem(New DevExpress.XtraLayout.LayoutControlItem())
        Me.SetProgressPage(New DevExpress.XtraWizard.WizardPage())
        Me.SetProgressLayout(New DevExpress.XtraLayout.LayoutControl())
        Me.SetAcceptCheck(New DevExpress.XtraEditors.CheckEdit())
        Me.SetProgressLabel(New DevExpress.XtraEditors.LabelControl())
        Me.SetLanguageSelector(New DevExpress.XtraEditors.RadioGroup())
        Me.SetLanguageLabel(New DevExpress.XtraEditors.LabelControl())
        Me.SetLanguageGroup(New DevExpress.XtraLayout.LayoutControlGroup())
        Me.SetLanguageItem(New DevExpress.XtraLayout.LayoutControlItem())
        Me.SetLanguageHintItem(New DevExpress.XtraLayout.LayoutControlItem())
        Me.SetLanguageSpacer(New DevExpress.XtraLayout.EmptySpaceItem())
        Me.SetLanguageFooterItem(New DevExpress.XtraLayout.LayoutControlItem())
        Me.SetAcceptItem(New DevExpress.XtraLayout.LayoutControlItem())
        Me.SetSummaryPage(New DevExpress.XtraWizard.WizardPage())
        Me.SetSummaryLayout(New DevExpress.XtraLayout.LayoutControl())
        Me.SetProductEdit(New DevExpress.XtraEditors.TextEdit())
        Me.SetNameEdit(New DevExpress.XtraEditors.TextEdit())
        Me.SetPathEdit(New DevExpress.XtraEditors.TextEdit())
        Me.SetLocaleCombo(New DevExpress.XtraEditors.ComboBoxEdit())
        Me.SetVersionEdit(New DevExpress.XtraEditors.TextEdit())
        Me.SetSummaryLabel(New DevExpress.XtraEditors.LabelControl())
        Me.SetSummaryGroup(New DevExpress.XtraLayout.LayoutControlGroup())
        Me.SetSummaryItem(New DevExpress.XtraLayout.LayoutControlItem())
        Me.SetVersionItem(New DevExpress.XtraLayout.LayoutControlItem())
        Me.SetMiddleSpacer(New DevExpress.XtraLayout.EmptySpaceItem())
        Me.SetBottomSpacer(New DevExpress.XtraLayout.EmptySpaceItem())
        Me.SetNameItem(New DevExpress.XtraLayout.LayoutControlItem())
        Me.SetPathRowItem(New DevExpress.XtraLayout.LayoutControlItem())
        Me.SetLocaleItem(New DevExpress.XtraLayout.LayoutControlItem())
        Me.SetProductItem(New DevExpress.XtraLayout.LayoutControlItem())
        Me.SetFolderDialog(New System.Windows.Forms.FolderBrowserDialog())
        CType(Me.GetWizard(), System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GetWizard().SuspendLayout()
        Me.GetInputPage().SuspendLayout()
        CType(Me.GetLayoutControl(), System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GetLayoutControl().SuspendLayout()
        CType(Me.GetRangeSpinEdit().Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetCountSpinEdit().Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetFolderTextEdit().Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetModeSelector().Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetInputRootGroup(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetFirstItem(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetSecondItem(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetSpacerItem(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetFileGroup(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetFileItem(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetFolderItem(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetModeGroup(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetModeItem(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetModeSpacer(), System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GetOptionsPage().SuspendLayout()
        CType(Me.GetLayoutHost(), System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GetLayoutHost().SuspendLayout()
        CType(Me.GetSupportLink().Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetPrivacyLink().Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetLicenseLink().Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetLanguageLink().Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetDocsLink().Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetReleaseLink().Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetHelpLink().Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetBrowseEdit().Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetRootGroup(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetTitleItem(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetPathItem(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetHelpItem(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetBrowseItem(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetDescriptionItem(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetModeDetailItem(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetReleaseItem(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetDocsItem(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetTopSpacer(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetLicenseItem(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetLicenseTextItem(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetLicenseNoteItem(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetLicenseFooterItem(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetPrivacyItem(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetPrivacyNoteItem(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetSupportItem(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetSupportNoteItem(), System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GetProgressPage().SuspendLayout()
        CType(Me.GetProgressLayout(), System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GetProgressLayout().SuspendLayout()
        CType(Me.GetAcceptCheck().Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetLanguageSelector().Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetLanguageGroup(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetLanguageItem(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetLanguageHintItem(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetLanguageSpacer(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetLanguageFooterItem(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetAcceptItem(), System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GetSummaryPage().SuspendLayout()
        CType(Me.GetSummaryLayout(), System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GetSummaryLayout().SuspendLayout()
        CType(Me.GetProductEdit().Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetNameEdit().Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetPathEdit().Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetLocaleCombo().Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetVersionEdit().Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetSummaryGroup(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetSummaryItem(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetVersionItem(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetMiddleSpacer(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetBottomSpacer(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetNameItem(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetPathRowItem(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetLocaleItem(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetProductItem(), System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GetWizard()
        '
        Me.GetWizard().CancelText = ResourceStringResolver.GetString(358632549)
        Me.GetWizard().Controls.Add(Me.GetWelcomePage())
        Me.GetWizard().Controls.Add(Me.GetInputPage())
        Me.GetWizard().Controls.Add(Me.GetCompletionPage())
        Me.GetWizard().Controls.Add(Me.GetOptionsPage())
        Me.GetWizard().Controls.Add(Me.GetProgressPage())
        Me.GetWizard().Controls.Add(Me.GetSummaryPage())
        Me.GetWizard().Dock = System.Windows.Forms.DockStyle.Fill
        Me.GetWizard().FinishText = ResourceStringResolver.GetString(358632535)
        Me.GetWizard().HeaderImage = CType(ImageResources.WizardHeader, System.Drawing.Image)
        Me.GetWizard().Image = CType(resources.GetObject(ResourceStringResolver.GetString(358632539)), System.Drawing.Image)
        Me.GetWizard().ImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.GetWizard().Location = New System.Drawing.Point(0, 0)
        Me.GetWizard().Name = ResourceStringResolver.GetString(358632382)
        Me.GetWizard().NextText = ResourceStringResolver.GetString(358632363)
        Me.GetWizard().Pages.AddRange(New DevExpress.XtraWizard.BaseWizardPage() {Me.GetWelcomePage(), Me.GetInputPage(), Me.GetOptionsPage(), Me.GetProgressPage(), Me.GetSummaryPage(), Me.GetCompletionPage()})
        Me.GetWizard().PreviousText = ResourceStringResolver.GetString(358632347)
        Me.GetWizard().Size = New System.Drawing.Size(658, 510)
        Me.GetWizard().Text = ResourceStringResolver.GetString(358632329)
        Me.GetWizard().UseCancelButton = False
        '
        'GetWelcomePage()
        '
        Me.GetWelcomePage().IntroductionText = ResourceStringResolver.GetString(358632411)
        Me.GetWelcomePage().Name = ResourceStringResolver.GetString(358632071)
        Me.GetWelcomePage().ProceedText = ResourceStringResolver.GetString(358632188)
        Me.GetWelcomePage().Size = New System.Drawing.Size(441, 377)
        Me.GetWelcomePage().Text = ResourceStringResolver.GetString(358632132)
        '
        'GetInputPage()
        '
        Me.GetInputPage().Controls.Add(Me.GetLayoutControl())
        Me.GetInputPage().DescriptionText = ResourceStringResolver.GetString(358631998)
        Me.GetInputPage().Name = ResourceStringResolver.GetString(358632049)
        Me.GetInputPage().Size = New System.Drawing.Size(626, 365)
        Me.GetInputPage().Text = ResourceStringResolver.GetString(358632047)
        '
        'GetLayoutControl()
        '
        Me.GetLayoutControl().Controls.Add(Me.GetRangeSpinEdit())
        Me.GetLayoutControl().Controls.Add(Me.GetCountSpinEdit())
        Me.GetLayoutControl().Controls.Add(Me.GetFolderTextEdit())
        Me.GetLayoutControl().Controls.Add(Me.GetModeSelector())
        Me.GetLayoutControl().Controls.Add(Me.GetTitleLabel())
        Me.GetLayoutControl().Dock = System.Windows.Forms.DockStyle.Fill
        Me.GetLayoutControl().Location = New System.Drawing.Point(0, 0)
        Me.GetLayoutControl().Name = ResourceStringResolver.GetString(358632011)
        Me.GetLayoutControl().OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(626, 298, 250, 350)
        Me.GetLayoutControl().Root = Me.GetInputRootGroup()
        Me.GetLayoutControl().Size = New System.Drawing.Size(626, 365)
        Me.GetLayoutControl().TabIndex = 2
        Me.GetLayoutControl().Text = ResourceStringResolver.GetString(358632011)
        '
        'GetRangeSpinEdit()
        '
        Me.GetRangeSpinEdit().EditValue = New Decimal(New Integer() {2, 0, 0, 0})
        Me.GetRangeSpinEdit().Location = New System.Drawing.Point(206, 273)
        Me.GetRangeSpinEdit().Name = ResourceStringResolver.GetString(358631844)
        Me.GetRangeSpinEdit().Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, String.Empty, -1, True, False, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, String.Empty, Nothing, Nothing, True)})
        Me.GetRangeSpinEdit().Properties.IsFloatValue = False
        Me.GetRangeSpinEdit().Properties.Mask.EditMask = ResourceStringResolver.GetString(358631837)
        Me.GetRangeSpinEdit().Size = New System.Drawing.Size(105, 20)
        Me.GetRangeSpinEdit().StyleController = Me.GetLayoutControl()
        Me.GetRangeSpinEdit().TabIndex = 6
        '
        'GetCountSpinEdit()
        '
        Me.GetCountSpinEdit().EditValue = New Decimal(New Integer() {5, 0, 0, 0})
        Me.GetCountSpinEdit().Location = New System.Drawing.Point(444, 249)
        Me.GetCountSpinEdit().Name = ResourceStringResolver.GetString(358631811)
        Me.GetCountSpinEdit().Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, String.Empty, -1, True, False, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject2, String.Empty, Nothing, Nothing, True)})
        Me.GetCountSpinEdit().Properties.IsFloatValue = False
        Me.GetCountSpinEdit().Properties.Mask.EditMask = ResourceStringResolver.GetString(358631837)
        Me.GetCountSpinEdit().Size = New System.Drawing.Size(170, 20)
        Me.GetCountSpinEdit().StyleController = Me.GetLayoutControl()
        Me.GetCountSpinEdit().TabIndex = 5
        '
        'GetFolderTextEdit()
        '
        Me.GetFolderTextEdit().EditValue = ResourceStringResolver.GetString(358631931)
        Me.GetFolderTextEdit().Location = New System.Drawing.Point(141, 249)
        Me.GetFolderTextEdit().Name = ResourceStringResolver.GetString(358631905)
        Me.GetFolderTextEdit().Properties.MaxLength = 5
        Me.GetFolderTextEdit().Size = New System.Drawing.Size(170, 20)
        Me.GetFolderTextEdit().StyleController = Me.GetLayoutControl()
        Me.GetFolderTextEdit().TabIndex = 4
        '
        'GetModeSelector()
        '
        Me.GetModeSelector().EditValue = CType(1, Short)
        Me.GetModeSelector().Location = New System.Drawing.Point(12, 172)
        Me.GetModeSelector().Name = ResourceStringResolver.GetString(358631874)
        Me.GetModeSelector().Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(1, Short), ResourceStringResolver.GetString(358631742)), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(2, Short), ResourceStringResolver.GetString(358631704)), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(0, Short), ResourceStringResolver.GetString(358631805))})
        Me.GetModeSelector().Size = New System.Drawing.Size(602, 73)
        Me.GetModeSelector().StyleController = Me.GetLayoutControl()
        Me.GetModeSelector().TabIndex = 1
        '
        'GetTitleLabel()
        '
        Me.GetTitleLabel().AllowHtmlString = True
        Me.GetTitleLabel().AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.GetTitleLabel().Location = New System.Drawing.Point(12, 12)
        Me.GetTitleLabel().Name = ResourceStringResolver.GetString(358631772)
        Me.GetTitleLabel().Size = New System.Drawing.Size(602, 156)
        Me.GetTitleLabel().StyleController = Me.GetLayoutControl()
        Me.GetTitleLabel().TabIndex = 0
        Me.GetTitleLabel().Text = resources.GetString(ResourceStringResolver.GetString(358631752))
        '
        'GetInputRootGroup()
        '
        Me.GetInputRootGroup().CustomizationFormText = ResourceStringResolver.GetString(358631585)
        Me.GetInputRootGroup().EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.GetInputRootGroup().GroupBordersVisible = False
        Me.GetInputRootGroup().Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.GetFirstItem(), Me.GetSecondItem(), Me.GetSpacerItem(), Me.GetFileGroup(), Me.GetModeGroup()})
        Me.GetInputRootGroup().Location = New System.Drawing.Point(0, 0)
        Me.GetInputRootGroup().Name = ResourceStringResolver.GetString(358631559)
        Me.GetInputRootGroup().Size = New System.Drawing.Size(626, 365)
        Me.GetInputRootGroup().Text = ResourceStringResolver.GetString(358631559)
        Me.GetInputRootGroup().TextVisible = False
        '
        'GetFirstItem()
        '
        Me.GetFirstItem().Control = Me.GetTitleLabel()
        Me.GetFirstItem().CustomizationFormText = ResourceStringResolver.GetString(358631562)
        Me.GetFirstItem().Location = New System.Drawing.Point(0, 0)
        Me.GetFirstItem().Name = ResourceStringResolver.GetString(358631562)
        Me.GetFirstItem().Size = New System.Drawing.Size(606, 160)
        Me.GetFirstItem().Text = ResourceStringResolver.GetString(358631562)
        Me.GetFirstItem().TextSize = New System.Drawing.Size(0, 0)
        Me.GetFirstItem().TextToControlDistance = 0
        Me.GetFirstItem().TextVisible = False
        '
        'GetSecondItem()
        '
        Me.GetSecondItem().Control = Me.GetModeSelector()
        Me.GetSecondItem().CustomizationFormText = ResourceStringResolver.GetString(358631648)
        Me.GetSecondItem().Location = New System.Drawing.Point(0, 160)
        Me.GetSecondItem().Name = ResourceStringResolver.GetString(358631648)
        Me.GetSecondItem().Size = New System.Drawing.Size(606, 77)
        Me.GetSecondItem().Text = ResourceStringResolver.GetString(358631648)
        Me.GetSecondItem().TextSize = New System.Drawing.Size(0, 0)
        Me.GetSecondItem().TextToControlDistance = 0
        Me.GetSecondItem().TextVisible = False
        '
        'GetSpacerItem()
        '
        Me.GetSpacerItem().AllowHotTrack = False
        Me.GetSpacerItem().CustomizationFormText = ResourceStringResolver.GetString(358631622)
        Me.GetSpacerItem().Location = New System.Drawing.Point(0, 285)
        Me.GetSpacerItem().Name = ResourceStringResolver.GetString(358631622)
        Me.GetSpacerItem().Size = New System.Drawing.Size(606, 60)
        Me.GetSpacerItem().Text = ResourceStringResolver.GetString(358631622)
        Me.GetSpacerItem().TextSize = New System.Drawing.Size(0, 0)
        '
        'GetFileGroup()
        '
        Me.GetFileGroup().CustomizationFormText = ResourceStringResolver.GetString(358631472)
        Me.GetFileGroup().GroupBordersVisible = False
        Me.GetFileGroup().Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.GetFileItem(), Me.GetFolderItem()})
        Me.GetFileGroup().Location = New System.Drawing.Point(0, 237)
        Me.GetFileGroup().Name = ResourceStringResolver.GetString(358631472)
        Me.GetFileGroup().Size = New System.Drawing.Size(606, 24)
        Me.GetFileGroup().Text = ResourceStringResolver.GetString(358631472)
        '
        'GetFileItem()
        '
        Me.GetFileItem().Control = Me.GetFolderTextEdit()
        Me.GetFileItem().CustomizationFormText = ResourceStringResolver.GetString(358631465)
        Me.GetFileItem().Location = New System.Drawing.Point(0, 0)
        Me.GetFileItem().Name = ResourceStringResolver.GetString(358631448)
        Me.GetFileItem().Size = New System.Drawing.Size(303, 24)
        Me.GetFileItem().Text = ResourceStringResolver.GetString(358631465)
        Me.GetFileItem().TextSize = New System.Drawing.Size(126, 13)
        '
        'GetFolderItem()
        '
        Me.GetFolderItem().Control = Me.GetCountSpinEdit()
        Me.GetFolderItem().CustomizationFormText = ResourceStringResolver.GetString(358631550)
        Me.GetFolderItem().Location = New System.Drawing.Point(303, 0)
        Me.GetFolderItem().Name = ResourceStringResolver.GetString(358631505)
        Me.GetFolderItem().Size = New System.Drawing.Size(303, 24)
        Me.GetFolderItem().Text = ResourceStringResolver.GetString(358631550)
        Me.GetFolderItem().TextSize = New System.Drawing.Size(126, 13)
        '
        'GetModeGroup()
        '
        Me.GetModeGroup().CustomizationFormText = ResourceStringResolver.GetString(358643639)
        Me.GetModeGroup().GroupBordersVisible = False
        Me.GetModeGroup().Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.GetModeItem(), Me.GetModeSpacer()})
        Me.GetModeGroup().Location = New System.Drawing.Point(0, 261)
        Me.GetModeGroup().Name = ResourceStringResolver.GetString(358643639)
        Me.GetModeGroup().OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignModeGroup.AlignLocal
        Me.GetModeGroup().Size = New System.Drawing.Size(606, 24)
        Me.GetModeGroup().Text = ResourceStringResolver.GetString(358643639)
        '
        'GetModeItem()
        '
        Me.GetModeItem().Control = Me.GetRangeSpinEdit()
        Me.GetModeItem().CustomizationFormText = ResourceStringResolver.GetString(358643619)
        Me.GetModeItem().Location = New System.Drawing.Point(0, 0)
        Me.GetModeItem().Name = ResourceStringResolver.GetString(358643699)
        Me.GetModeItem().Size = New System.Drawing.Size(303, 24)
        Me.GetModeItem().Text = ResourceStringResolver.GetString(358643619)
        Me.GetModeItem().TextSize = New System.Drawing.Size(191, 13)
        '
        'GetModeSpacer()
        '
        Me.GetModeSpacer().AllowHotTrack = False
        Me.GetModeSpacer().CustomizationFormText = ResourceStringResolver.GetString(358643689)
        Me.GetModeSpacer().Location = New System.Drawing.Point(303, 0)
        Me.GetModeSpacer().Name = ResourceStringResolver.GetString(358643689)
        Me.GetModeSpacer().Size = New System.Drawing.Size(303, 24)
        Me.GetModeSpacer().Text = ResourceStringResolver.GetString(358643689)
        Me.GetModeSpacer().TextSize = New System.Drawing.Size(0, 0)
        '
        'GetCompletionPage()
        '
        Me.GetCompletionPage().FinishText = ResourceStringResolver.GetString(358643651)
        Me.GetCompletionPage().Name = ResourceStringResolver.GetString(358643487)
        Me.GetCompletionPage().ProceedText = ResourceStringResolver.GetString(358643571)
        Me.GetCompletionPage().Size = New System.Drawing.Size(441, 377)
        Me.GetCompletionPage().Text = ResourceStringResolver.GetString(358643344)
        '
        'GetOptionsPage()
        '
        Me.GetOptionsPage().Controls.Add(Me.GetLayoutHost())
        Me.GetOptionsPage().DescriptionText = ResourceStringResolver.GetString(358643443)
        Me.GetOptionsPage().Name = ResourceStringResolver.GetString(358643241)
        Me.GetOptionsPage().Size = New System.Drawing.Size(626, 365)
        Me.GetOptionsPage().Text = ResourceStringResolver.GetString(358643207)
        '
        'GetLayoutHost()
        '
        Me.GetLayoutHost().Controls.Add(Me.GetSupportLink())
        Me.GetLayoutHost().Controls.Add(Me.GetSupportLabel())
        Me.GetLayoutHost().Controls.Add(Me.GetPrivacyLink())
        Me.GetLayoutHost().Controls.Add(Me.GetPrivacyLabel())
        Me.GetLayoutHost().Controls.Add(Me.GetLicenseLink())
        Me.GetLayoutHost().Controls.Add(Me.GetLicenseNoteLabel())
        Me.GetLayoutHost().Controls.Add(Me.GetLanguageLink())
        Me.GetLayoutHost().Controls.Add(Me.GetLicenseLabel())
        Me.GetLayoutHost().Controls.Add(Me.GetDocsLink())
        Me.GetLayoutHost().Controls.Add(Me.GetReleaseLink())
        Me.GetLayoutHost().Controls.Add(Me.GetSubtitleLabel())
        Me.GetLayoutHost().Controls.Add(Me.GetDescriptionLabel())
        Me.GetLayoutHost().Controls.Add(Me.GetHelpLink())
        Me.GetLayoutHost().Controls.Add(Me.GetHintLabel())
        Me.GetLayoutHost().Controls.Add(Me.GetPathLabel())
        Me.GetLayoutHost().Controls.Add(Me.GetBrowseEdit())
        Me.GetLayoutHost().Dock = System.Windows.Forms.DockStyle.Fill
        Me.GetLayoutHost().Location = New System.Drawing.Point(0, 0)
        Me.GetLayoutHost().Name = ResourceStringResolver.GetString(358643298)
        Me.GetLayoutHost().Root = Me.GetRootGroup()
        Me.GetLayoutHost().Size = New System.Drawing.Size(626, 365)
        Me.GetLayoutHost().TabIndex = 3
        Me.GetLayoutHost().Text = ResourceStringResolver.GetString(358643298)
        '
        'GetSupportLink()
        '
        Me.GetSupportLink().EditValue = ResourceStringResolver.GetString(358643295)
        Me.GetSupportLink().Location = New System.Drawing.Point(12, 329)
        Me.GetSupportLink().Name = ResourceStringResolver.GetString(358643194)
        Me.GetSupportLink().Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.GetSupportLink().Properties.Appearance.Options.UseBackColor = True
        Me.GetSupportLink().Properties.Caption = ResourceStringResolver.GetString(358643159)
        Me.GetSupportLink().Size = New System.Drawing.Size(585, 20)
        Me.GetSupportLink().StyleController = Me.GetLayoutHost()
        Me.GetSupportLink().TabIndex = 14
        '
        'GetSupportLabel()
        '
        Me.GetSupportLabel().AllowHtmlString = True
        Me.GetSupportLabel().AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.GetSupportLabel().Location = New System.Drawing.Point(12, 312)
        Me.GetSupportLabel().Name = ResourceStringResolver.GetString(358642951)
        Me.GetSupportLabel().Size = New System.Drawing.Size(585, 13)
        Me.GetSupportLabel().StyleController = Me.GetLayoutHost()
        Me.GetSupportLabel().TabIndex = 12
        Me.GetSupportLabel().Text = ResourceStringResolver.GetString(358643056)
        '
        'GetPrivacyLink()
        '
        Me.GetPrivacyLink().EditValue = ResourceStringResolver.GetString(358642876)
        Me.GetPrivacyLink().Location = New System.Drawing.Point(12, 165)
        Me.GetPrivacyLink().Name = ResourceStringResolver.GetString(358642885)
        Me.GetPrivacyLink().Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.GetPrivacyLink().Properties.Appearance.Options.UseBackColor = True
        Me.GetPrivacyLink().Properties.Caption = ResourceStringResolver.GetString(358642750)
        Me.GetPrivacyLink().Size = New System.Drawing.Size(585, 20)
        Me.GetPrivacyLink().StyleController = Me.GetLayoutHost()
        Me.GetPrivacyLink().TabIndex = 13
        '
        'GetPrivacyLabel()
        '
        Me.GetPrivacyLabel().AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.GetPrivacyLabel().Location = New System.Drawing.Point(12, 148)
        Me.GetPrivacyLabel().Name = ResourceStringResolver.GetString(358642792)
        Me.GetPrivacyLabel().Size = New System.Drawing.Size(585, 13)
        Me.GetPrivacyLabel().StyleController = Me.GetLayoutHost()
        Me.GetPrivacyLabel().TabIndex = 10
        Me.GetPrivacyLabel().Text = ResourceStringResolver.GetString(358642757)
        '
        'GetLicenseLink()
        '
        Me.GetLicenseLink().EditValue = ResourceStringResolver.GetString(358642585)
        Me.GetLicenseLink().Location = New System.Drawing.Point(12, 288)
        Me.GetLicenseLink().Name = ResourceStringResolver.GetString(358642478)
        Me.GetLicenseLink().Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.GetLicenseLink().Properties.Appearance.Options.UseBackColor = True
        Me.GetLicenseLink().Properties.Caption = ResourceStringResolver.GetString(358642459)
        Me.GetLicenseLink().Size = New System.Drawing.Size(585, 20)
        Me.GetLicenseLink().StyleController = Me.GetLayoutHost()
        Me.GetLicenseLink().TabIndex = 12
        '
        'GetLicenseNoteLabel()
        '
        Me.GetLicenseNoteLabel().AllowHtmlString = True
        Me.GetLicenseNoteLabel().AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.GetLicenseNoteLabel().Location = New System.Drawing.Point(12, 271)
        Me.GetLicenseNoteLabel().Name = ResourceStringResolver.GetString(358642359)
        Me.GetLicenseNoteLabel().Size = New System.Drawing.Size(585, 13)
        Me.GetLicenseNoteLabel().StyleController = Me.GetLayoutHost()
        Me.GetLicenseNoteLabel().TabIndex = 11
        Me.GetLicenseNoteLabel().Text = ResourceStringResolver.GetString(358642339)
        '
        'GetLanguageLink()
        '
        Me.GetLanguageLink().EditValue = ResourceStringResolver.GetString(358642426)
        Me.GetLanguageLink().Location = New System.Drawing.Point(12, 206)
        Me.GetLanguageLink().Name = ResourceStringResolver.GetString(358642180)
        Me.GetLanguageLink().Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.GetLanguageLink().Properties.Appearance.Options.UseBackColor = True
        Me.GetLanguageLink().Properties.Caption = ResourceStringResolver.GetString(358642289)
        Me.GetLanguageLink().Size = New System.Drawing.Size(585, 20)
        Me.GetLanguageLink().StyleController = Me.GetLayoutHost()
        Me.GetLanguageLink().TabIndex = 10
        '
        'GetLicenseLabel()
        '
        Me.GetLicenseLabel().AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.GetLicenseLabel().Location = New System.Drawing.Point(12, 189)
        Me.GetLicenseLabel().Name = ResourceStringResolver.GetString(358642092)
        Me.GetLicenseLabel().Size = New System.Drawing.Size(585, 13)
        Me.GetLicenseLabel().StyleController = Me.GetLayoutHost()
        Me.GetLicenseLabel().TabIndex = 9
        Me.GetLicenseLabel().Text = ResourceStringResolver.GetString(358642072)
        '
        'GetDocsLink()
        '
        Me.GetDocsLink().EditValue = ResourceStringResolver.GetString(358642129)
        Me.GetDocsLink().Location = New System.Drawing.Point(12, 247)
        Me.GetDocsLink().Name = ResourceStringResolver.GetString(358642038)
        Me.GetDocsLink().Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.GetDocsLink().Properties.Appearance.Options.UseBackColor = True
        Me.GetDocsLink().Properties.Caption = ResourceStringResolver.GetString(358642019)
        Me.GetDocsLink().Size = New System.Drawing.Size(585, 20)
        Me.GetDocsLink().StyleController = Me.GetLayoutHost()
        Me.GetDocsLink().TabIndex = 8
        '
        'GetReleaseLink()
        '
        Me.GetReleaseLink().EditValue = ResourceStringResolver.GetString(358641837)
        Me.GetReleaseLink().Location = New System.Drawing.Point(12, 124)
        Me.GetReleaseLink().Name = ResourceStringResolver.GetString(358641865)
        Me.GetReleaseLink().Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.GetReleaseLink().Properties.Appearance.Options.UseBackColor = True
        Me.GetReleaseLink().Properties.Caption = ResourceStringResolver.GetString(358641698)
        Me.GetReleaseLink().Size = New System.Drawing.Size(585, 20)
        Me.GetReleaseLink().StyleController = Me.GetLayoutHost()
        Me.GetReleaseLink().TabIndex = 7
        '
        'GetSubtitleLabel()
        '
        Me.GetSubtitleLabel().AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.GetSubtitleLabel().Location = New System.Drawing.Point(12, 230)
        Me.GetSubtitleLabel().Name = ResourceStringResolver.GetString(358641747)
        Me.GetSubtitleLabel().Size = New System.Drawing.Size(585, 13)
        Me.GetSubtitleLabel().StyleController = Me.GetLayoutHost()
        Me.GetSubtitleLabel().TabIndex = 6
        Me.GetSubtitleLabel().Text = ResourceStringResolver.GetString(358641743)
        '
        'GetDescriptionLabel()
        '
        Me.GetDescriptionLabel().AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.GetDescriptionLabel().Location = New System.Drawing.Point(12, 107)
        Me.GetDescriptionLabel().Name = ResourceStringResolver.GetString(358645757)
        Me.GetDescriptionLabel().Size = New System.Drawing.Size(585, 13)
        Me.GetDescriptionLabel().StyleController = Me.GetLayoutHost()
        Me.GetDescriptionLabel().TabIndex = 5
        Me.GetDescriptionLabel().Text = ResourceStringResolver.GetString(358645737)
        '
        'GetHelpLink()
        '
        Me.GetHelpLink().EditValue = ResourceStringResolver.GetString(358645523)
        Me.GetHelpLink().Location = New System.Drawing.Point(12, 83)
        Me.GetHelpLink().Name = ResourceStringResolver.GetString(358645434)
        Me.GetHelpLink().Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.GetHelpLink().Properties.Appearance.Options.UseBackColor = True
        Me.GetHelpLink().Properties.Caption = ResourceStringResolver.GetString(358645399)
        Me.GetHelpLink().Size = New System.Drawing.Size(585, 20)
        Me.GetHelpLink().StyleController = Me.GetLayoutHost()
        Me.GetHelpLink().TabIndex = 4
        '
        'GetHintLabel()
        '
        Me.GetHintLabel().AllowHtmlString = True
        Me.GetHintLabel().AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.GetHintLabel().Cursor = System.Windows.Forms.Cursors.Default
        Me.GetHintLabel().Location = New System.Drawing.Point(12, 53)
        Me.GetHintLabel().Name = ResourceStringResolver.GetString(358645443)
        Me.GetHintLabel().Size = New System.Drawing.Size(585, 26)
        Me.GetHintLabel().StyleController = Me.GetLayoutHost()
        Me.GetHintLabel().TabIndex = 2
        Me.GetHintLabel().Text = ResourceStringResolver.GetString(358645311)
        '
        'GetPathLabel()
        '
        Me.GetPathLabel().Location = New System.Drawing.Point(12, 12)
        Me.GetPathLabel().Name = ResourceStringResolver.GetString(358645132)
        Me.GetPathLabel().Size = New System.Drawing.Size(392, 13)
        Me.GetPathLabel().StyleController = Me.GetLayoutHost()
        Me.GetPathLabel().TabIndex = 0
        Me.GetPathLabel().Text = ResourceStringResolver.GetString(358645240)
        '
        'GetBrowseEdit()
        '
        Me.GetBrowseEdit().Location = New System.Drawing.Point(12, 29)
        Me.GetBrowseEdit().Name = ResourceStringResolver.GetString(358645020)
        Me.GetBrowseEdit().Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.GetBrowseEdit().Size = New System.Drawing.Size(585, 20)
        Me.GetBrowseEdit().StyleController = Me.GetLayoutHost()
        Me.GetBrowseEdit().TabIndex = 1
        '
        'GetRootGroup()
        '
        Me.GetRootGroup().CustomizationFormText = ResourceStringResolver.GetString(358645110)
        Me.GetRootGroup().EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.GetRootGroup().GroupBordersVisible = False
        Me.GetRootGroup().Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.GetTitleItem(), Me.GetPathItem(), Me.GetHelpItem(), Me.GetBrowseItem(), Me.GetDescriptionItem(), Me.GetModeDetailItem(), Me.GetReleaseItem(), Me.GetDocsItem(), Me.GetTopSpacer(), Me.GetLicenseItem(), Me.GetLicenseTextItem(), Me.GetLicenseNoteItem(), Me.GetLicenseFooterItem(), Me.GetPrivacyItem(), Me.GetPrivacyNoteItem(), Me.GetSupportItem(), Me.GetSupportNoteItem()})
        Me.GetRootGroup().Location = New System.Drawing.Point(0, 0)
        Me.GetRootGroup().Name = ResourceStringResolver.GetString(358631559)
        Me.GetRootGroup().Size = New System.Drawing.Size(609, 371)
        Me.GetRootGroup().Text = ResourceStringResolver.GetString(358631559)
        Me.GetRootGroup().TextVisible = False
        '
        'GetTitleItem()
        '
        Me.GetTitleItem().Control = Me.GetPathLabel()
        Me.GetTitleItem().CustomizationFormText = ResourceStringResolver.GetString(358645100)
        Me.GetTitleItem().Location = New System.Drawing.Point(0, 0)
        Me.GetTitleItem().Name = ResourceStringResolver.GetString(358645100)
        Me.GetTitleItem().Size = New System.Drawing.Size(589, 17)
        Me.GetTitleItem().Text = ResourceStringResolver.GetString(358645100)
        Me.GetTitleItem().TextSize = New System.Drawing.Size(0, 0)
        Me.GetTitleItem().TextToControlDistance = 0
        Me.GetTitleItem().TextVisible = False
        '
        'GetPathItem()
        '
        Me.GetPathItem().Control = Me.GetBrowseEdit()
        Me.GetPathItem().CustomizationFormText = ResourceStringResolver.GetString(358645061)
        Me.GetPathItem().Location = New System.Drawing.Point(0, 17)
        Me.GetPathItem().Name = ResourceStringResolver.GetString(358645061)
        Me.GetPathItem().Size = New System.Drawing.Size(589, 24)
        Me.GetPathItem().Text = ResourceStringResolver.GetString(358645061)
        Me.GetPathItem().TextSize = New System.Drawing.Size(0, 0)
        Me.GetPathItem().TextToControlDistance = 0
        Me.GetPathItem().TextVisible = False
        '
        'GetHelpItem()
        '
        Me.GetHelpItem().Control = Me.GetHintLabel()
        Me.GetHelpItem().CustomizationFormText = ResourceStringResolver.GetString(358644922)
        Me.GetHelpItem().Location = New System.Drawing.Point(0, 41)
        Me.GetHelpItem().Name = ResourceStringResolver.GetString(358644922)
        Me.GetHelpItem().Size = New System.Drawing.Size(589, 30)
        Me.GetHelpItem().Text = ResourceStringResolver.GetString(358644922)
        Me.GetHelpItem().TextSize = New System.Drawing.Size(0, 0)
        Me.GetHelpItem().TextToControlDistance = 0
        Me.GetHelpItem().TextVisible = False
        '
        'GetBrowseItem()
        '
        Me.GetBrowseItem().Control = Me.GetHelpLink()
        Me.GetBrowseItem().CustomizationFormText = ResourceStringResolver.GetString(358644883)
        Me.GetBrowseItem().Location = New System.Drawing.Point(0, 71)
        Me.GetBrowseItem().Name = ResourceStringResolver.GetString(358644883)
        Me.GetBrowseItem().Size = New System.Drawing.Size(589, 24)
        Me.GetBrowseItem().Text = ResourceStringResolver.GetString(358644883)
        Me.GetBrowseItem().TextSize = New System.Drawing.Size(0, 0)
        Me.GetBrowseItem().TextToControlDistance = 0
        Me.GetBrowseItem().TextVisible = False
        '
        'GetDescriptionItem()
        '
        Me.GetDescriptionItem().Control = Me.GetDescriptionLabel()
        Me.GetDescriptionItem().CustomizationFormText = ResourceStringResolver.GetString(358644872)
        Me.GetDescriptionItem().Location = New System.Drawing.Point(0, 95)
        Me.GetDescriptionItem().Name = ResourceStringResolver.GetString(358644872)
        Me.GetDescriptionItem().Size = New System.Drawing.Size(589, 17)
        Me.GetDescriptionItem().Text = ResourceStringResolver.GetString(358644872)
        Me.GetDescriptionItem().TextSize = New System.Drawing.Size(0, 0)
        Me.GetDescriptionItem().TextToControlDistance = 0
        Me.GetDescriptionItem().TextVisible = False
        '
        'GetModeDetailItem()
        '
        Me.GetModeDetailItem().Control = Me.GetSubtitleLabel()
        Me.GetModeDetailItem().CustomizationFormText = ResourceStringResolver.GetString(358644961)
        Me.GetModeDetailItem().Location = New System.Drawing.Point(0, 218)
        Me.GetModeDetailItem().Name = ResourceStringResolver.GetString(358644961)
        Me.GetModeDetailItem().Size = New System.Drawing.Size(589, 17)
        Me.GetModeDetailItem().Text = ResourceStringResolver.GetString(358644961)
        Me.GetModeDetailItem().TextSize = New System.Drawing.Size(0, 0)
        Me.GetModeDetailItem().TextToControlDistance = 0
        Me.GetModeDetailItem().TextVisible = False
        '
        'GetReleaseItem()
        '
        Me.GetReleaseItem().Control = Me.GetReleaseLink()
        Me.GetReleaseItem().CustomizationFormText = ResourceStringResolver.GetString(358644934)
        Me.GetReleaseItem().Location = New System.Drawing.Point(0, 112)
        Me.GetReleaseItem().Name = ResourceStringResolver.GetString(358644934)
        Me.GetReleaseItem().Size = New System.Drawing.Size(589, 24)
        Me.GetReleaseItem().Text = ResourceStringResolver.GetString(358644934)
        Me.GetReleaseItem().TextSize = New System.Drawing.Size(0, 0)
        Me.GetReleaseItem().TextToControlDistance = 0
        Me.GetReleaseItem().TextVisible = False
        '
        'GetDocsItem()
        '
        Me.GetDocsItem().Control = Me.GetDocsLink()
        Me.GetDocsItem().CustomizationFormText = ResourceStringResolver.GetString(358644799)
        Me.GetDocsItem().Location = New System.Drawing.Point(0, 235)
        Me.GetDocsItem().Name = ResourceStringResolver.GetString(358644799)
        Me.GetDocsItem().Size = New System.Drawing.Size(589, 24)
        Me.GetDocsItem().Text = ResourceStringResolver.GetString(358644799)
        Me.GetDocsItem().TextSize = New System.Drawing.Size(0, 0)
        Me.GetDocsItem().TextToControlDistance = 0
        Me.GetDocsItem().TextVisible = False
        '
        'GetTopSpacer()
        '
        Me.GetTopSpacer().AllowHotTrack = False
        Me.GetTopSpacer().CustomizationFormText = ResourceStringResolver.GetString(358644756)
        Me.GetTopSpacer().Location = New System.Drawing.Point(0, 341)
        Me.GetTopSpacer().Name = ResourceStringResolver.GetString(358644756)
        Me.GetTopSpacer().Size = New System.Drawing.Size(589, 10)
        Me.GetTopSpacer().Text = ResourceStringResolver.GetString(358644756)
        Me.GetTopSpacer().TextSize = New System.Drawing.Size(0, 0)
        '
        'GetLicenseItem()
        '
        Me.GetLicenseItem().Control = Me.GetLicenseLabel()
        Me.GetLicenseItem().CustomizationFormText = ResourceStringResolver.GetString(358644750)
        Me.GetLicenseItem().Location = New System.Drawing.Point(0, 177)
        Me.GetLicenseItem().Name = ResourceStringResolver.GetString(358644750)
        Me.GetLicenseItem().Size = New System.Drawing.Size(589, 17)
        Me.GetLicenseItem().Text = ResourceStringResolver.GetString(358644750)
        Me.GetLicenseItem().TextSize = New System.Drawing.Size(0, 0)
        Me.GetLicenseItem().TextToControlDistance = 0
        Me.GetLicenseItem().TextVisible = False
        '
        'GetLicenseTextItem()
        '
        Me.GetLicenseTextItem().Control = Me.GetLanguageLink()
        Me.GetLicenseTextItem().CustomizationFormText = ResourceStringResolver.GetString(358644836)
        Me.GetLicenseTextItem().Location = New System.Drawing.Point(0, 194)
        Me.GetLicenseTextItem().Name = ResourceStringResolver.GetString(358644836)
        Me.GetLicenseTextItem().Size = New System.Drawing.Size(589, 24)
        Me.GetLicenseTextItem().Text = ResourceStringResolver.GetString(358644836)
        Me.GetLicenseTextItem().TextSize = New System.Drawing.Size(0, 0)
        Me.GetLicenseTextItem().TextToControlDistance = 0
        Me.GetLicenseTextItem().TextVisible = False
        '
        'GetLicenseNoteItem()
        '
        Me.GetLicenseNoteItem().Control = Me.GetLicenseNoteLabel()
        Me.GetLicenseNoteItem().CustomizationFormText = ResourceStringResolver.GetString(358644826)
        Me.GetLicenseNoteItem().Location = New System.Drawing.Point(0, 259)
        Me.GetLicenseNoteItem().Name = ResourceStringResolver.GetString(358644826)
        Me.GetLicenseNoteItem().Size = New System.Drawing.Size(589, 17)
        Me.GetLicenseNoteItem().Text = ResourceStringResolver.GetString(358644826)
        Me.GetLicenseNoteItem().TextSize = New System.Drawing.Size(0, 0)
        Me.GetLicenseNoteItem().TextToControlDistance = 0
        Me.GetLicenseNoteItem().TextVisible = False
        '
        'GetLicenseFooterItem()
        '
        Me.GetLicenseFooterItem().Control = Me.GetLicenseLink()
        Me.GetLicenseFooterItem().CustomizationFormText = ResourceStringResolver.GetString(358644656)
        Me.GetLicenseFooterItem().Location = New System.Drawing.Point(0, 276)
        Me.GetLicenseFooterItem().Name = ResourceStringResolver.GetString(358644656)
        Me.GetLicenseFooterItem().Size = New System.Drawing.Size(589, 24)
        Me.GetLicenseFooterItem().Text = ResourceStringResolver.GetString(358644656)
        Me.GetLicenseFooterItem().TextSize = New System.Drawing.Size(0, 0)
        Me.GetLicenseFooterItem().TextToControlDistance = 0
        Me.GetLicenseFooterItem().TextVisible = False
        '
        'GetPrivacyItem()
        '
        Me.GetPrivacyItem().Control = Me.GetPrivacyLabel()
        Me.GetPrivacyItem().CustomizationFormText = ResourceStringResolver.GetString(358644630)
        Me.GetPrivacyItem().Location = New System.Drawing.Point(0, 136)
        Me.GetPrivacyItem().Name = ResourceStringResolver.GetString(358644630)
        Me.GetPrivacyItem().Size = New System.Drawing.Size(589, 17)
        Me.GetPrivacyItem().Text = ResourceStringResolver.GetString(358644630)
        Me.GetPrivacyItem().TextSize = New System.Drawing.Size(0, 0)
        Me.GetPrivacyItem().TextToControlDistance = 0
        Me.GetPrivacyItem().TextVisible = False
        '
        'GetPrivacyNoteItem()
        '
        Me.GetPrivacyNoteItem().Control = Me.GetPrivacyLink()
        Me.GetPrivacyNoteItem().CustomizationFormText = ResourceStringResolver.GetString(358644620)
        Me.GetPrivacyNoteItem().Location = New System.Drawing.Point(0, 153)
        Me.GetPrivacyNoteItem().Name = ResourceStringResolver.GetString(358644620)
        Me.GetPrivacyNoteItem().Size = New System.Drawing.Size(589, 24)
        Me.GetPrivacyNoteItem().Text = ResourceStringResolver.GetString(358644620)
        Me.GetPrivacyNoteItem().TextSize = New System.Drawing.Size(0, 0)
        Me.GetPrivacyNoteItem().TextToControlDistance = 0
        Me.GetPrivacyNoteItem().TextVisible = False
        '
        'GetSupportItem()
        '
        Me.GetSupportItem().Control = Me.GetSupportLabel()
        Me.GetSupportItem().CustomizationFormText = ResourceStringResolver.GetString(358644706)
        Me.GetSupportItem().Location = New System.Drawing.Point(0, 300)
        Me.GetSupportItem().Name = ResourceStringResolver.GetString(358644706)
        Me.GetSupportItem().Size = New System.Drawing.Size(589, 17)
        Me.GetSupportItem().Text = ResourceStringResolver.GetString(358644706)
        Me.GetSupportItem().TextSize = New System.Drawing.Size(0, 0)
        Me.GetSupportItem().TextToControlDistance = 0
        Me.GetSupportItem().TextVisible = False
        '
        'GetSupportNoteItem()
        '
        Me.GetSupportNoteItem().Control = Me.GetSupportLink()
        Me.GetSupportNoteItem().CustomizationFormText = ResourceStringResolver.GetString(358644696)
        Me.GetSupportNoteItem().Location = New System.Drawing.Point(0, 317)
        Me.GetSupportNoteItem().Name = ResourceStringResolver.GetString(358644696)
        Me.GetSupportNoteItem().Size = New System.Drawing.Size(589, 24)
        Me.GetSupportNoteItem().Text = ResourceStringResolver.GetString(358644696)
        Me.GetSupportNoteItem().TextSize = New System.Drawing.Size(0, 0)
        Me.GetSupportNoteItem().TextToControlDistance = 0
        Me.GetSupportNoteItem().TextVisible = False
        '
        'GetProgressPage()
        '
        Me.GetProgressPage().Controls.Add(Me.GetProgressLayout())
        Me.GetProgressPage().DescriptionText = ResourceStringResolver.GetString(358644542)
        Me.GetProgressPage().Name = ResourceStringResolver.GetString(358644605)
        Me.GetProgressPage().Size = New System.Drawing.Size(626, 365)
        Me.GetProgressPage().Text = ResourceStringResolver.GetString(358644587)
        '
        'GetProgressLayout()
        '
        Me.GetProgressLayout().Controls.Add(Me.GetAcceptCheck())
        Me.GetProgressLayout().Controls.Add(Me.GetProgressLabel())
        Me.GetProgressLayout().Controls.Add(Me.GetLanguageSelector())
        Me.GetProgressLayout().Controls.Add(Me.GetLanguageLabel())
        Me.GetProgressLayout().Dock = System.Windows.Forms.DockStyle.Fill
        Me.GetProgressLayout().Location = New System.Drawing.Point(0, 0)
        Me.GetProgressLayout().Name = ResourceStringResolver.GetString(358644406)
        Me.GetProgressLayout().OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1264, 370, 250, 350)
        Me.GetProgressLayout().Root = Me.GetLanguageGroup()
        Me.GetProgressLayout().Size = New System.Drawing.Size(626, 365)
        Me.GetProgressLayout().TabIndex = 0
        Me.GetProgressLayout().Text = ResourceStringResolver.GetString(358644406)
        '
        'GetAcceptCheck()
        '
        Me.GetAcceptCheck().Location = New System.Drawing.Point(12, 134)
        Me.GetAcceptCheck().Name = ResourceStringResolver.GetString(358644387)
        Me.GetAcceptCheck().Properties.Caption = ResourceStringResolver.GetString(358644377)
        Me.GetAcceptCheck().Size = New System.Drawing.Size(602, 19)
        Me.GetAcceptCheck().StyleController = Me.GetProgressLayout()
        Me.GetAcceptCheck().TabIndex = 7
        '
        'GetProgressLabel()
        '
        Me.GetProgressLabel().AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.GetProgressLabel().Location = New System.Drawing.Point(12, 157)
        Me.GetProgressLabel().Name = ResourceStringResolver.GetString(358644454)
        Me.GetProgressLabel().Size = New System.Drawing.Size(602, 13)
        Me.GetProgressLabel().StyleController = Me.GetProgressLayout()
        Me.GetProgressLabel().TabIndex = 6
        Me.GetProgressLabel().Text = ResourceStringResolver.GetString(358644434)
        '
        'GetLanguageSelector()
        '
        Me.GetLanguageSelector().EditValue = True
        Me.GetLanguageSelector().Location = New System.Drawing.Point(12, 29)
        Me.GetLanguageSelector().Name = ResourceStringResolver.GetString(358644335)
        Me.GetLanguageSelector().Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(True, ResourceStringResolver.GetString(358644294)), New DevExpress.XtraEditors.Controls.RadioGroupItem(False, ResourceStringResolver.GetString(358644117))})
        Me.GetLanguageSelector().Size = New System.Drawing.Size(602, 101)
        Me.GetLanguageSelector().StyleController = Me.GetProgressLayout()
        Me.GetLanguageSelector().TabIndex = 5
        '
        'GetLanguageLabel()
        '
        Me.GetLanguageLabel().AllowHtmlString = True
        Me.GetLanguageLabel().AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.GetLanguageLabel().Location = New System.Drawing.Point(12, 12)
        Me.GetLanguageLabel().Name = ResourceStringResolver.GetString(358644202)
        Me.GetLanguageLabel().Size = New System.Drawing.Size(602, 13)
        Me.GetLanguageLabel().StyleController = Me.GetProgressLayout()
        Me.GetLanguageLabel().TabIndex = 4
        Me.GetLanguageLabel().Text = ResourceStringResolver.GetString(358644166)
        '
        'GetLanguageGroup()
        '
        Me.GetLanguageGroup().CustomizationFormText = ResourceStringResolver.GetString(358631559)
        Me.GetLanguageGroup().EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.GetLanguageGroup().GroupBordersVisible = False
        Me.GetLanguageGroup().Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.GetLanguageItem(), Me.GetLanguageHintItem(), Me.GetLanguageSpacer(), Me.GetLanguageFooterItem(), Me.GetAcceptItem()})
        Me.GetLanguageGroup().Location = New System.Drawing.Point(0, 0)
        Me.GetLanguageGroup().Name = ResourceStringResolver.GetString(358631559)
        Me.GetLanguageGroup().Size = New System.Drawing.Size(626, 365)
        Me.GetLanguageGroup().Text = ResourceStringResolver.GetString(358631559)
        Me.GetLanguageGroup().TextVisible = False
        '
        'GetLanguageItem()
        '
        Me.GetLanguageItem().Control = Me.GetLanguageLabel()
        Me.GetLanguageItem().CustomizationFormText = ResourceStringResolver.GetString(358644039)
        Me.GetLanguageItem().Location = New System.Drawing.Point(0, 0)
        Me.GetLanguageItem().Name = ResourceStringResolver.GetString(358644039)
        Me.GetLanguageItem().Size = New System.Drawing.Size(606, 17)
        Me.GetLanguageItem().Text = ResourceStringResolver.GetString(358644039)
        Me.GetLanguageItem().TextSize = New System.Drawing.Size(0, 0)
        Me.GetLanguageItem().TextToControlDistance = 0
        Me.GetLanguageItem().TextVisible = False
        '
        'GetLanguageHintItem()
        '
        Me.GetLanguageHintItem().Control = Me.GetLanguageSelector()
        Me.GetLanguageHintItem().CustomizationFormText = ResourceStringResolver.GetString(358643900)
        Me.GetLanguageHintItem().Location = New System.Drawing.Point(0, 17)
        Me.GetLanguageHintItem().Name = ResourceStringResolver.GetString(358643900)
        Me.GetLanguageHintItem().Size = New System.Drawing.Size(606, 105)
        Me.GetLanguageHintItem().Text = ResourceStringResolver.GetString(358643900)
        Me.GetLanguageHintItem().TextSize = New System.Drawing.Size(0, 0)
        Me.GetLanguageHintItem().TextToControlDistance = 0
        Me.GetLanguageHintItem().TextVisible = False
        '
        'GetLanguageSpacer()
        '
        Me.GetLanguageSpacer().AllowHotTrack = False
        Me.GetLanguageSpacer().CustomizationFormText = ResourceStringResolver.GetString(358643858)
        Me.GetLanguageSpacer().Location = New System.Drawing.Point(0, 162)
        Me.GetLanguageSpacer().Name = ResourceStringResolver.GetString(358643858)
        Me.GetLanguageSpacer().Size = New System.Drawing.Size(606, 183)
        Me.GetLanguageSpacer().Text = ResourceStringResolver.GetString(358643858)
        Me.GetLanguageSpacer().TextSize = New System.Drawing.Size(0, 0)
        '
        'GetLanguageFooterItem()
        '
        Me.GetLanguageFooterItem().Control = Me.GetProgressLabel()
        Me.GetLanguageFooterItem().CustomizationFormText = ResourceStringResolver.GetString(358643852)
        Me.GetLanguageFooterItem().Location = New System.Drawing.Point(0, 145)
        Me.GetLanguageFooterItem().Name = ResourceStringResolver.GetString(358643852)
        Me.GetLanguageFooterItem().Size = New System.Drawing.Size(606, 17)
        Me.GetLanguageFooterItem().Text = ResourceStringResolver.GetString(358643852)
        Me.GetLanguageFooterItem().TextSize = New System.Drawing.Size(0, 0)
        Me.GetLanguageFooterItem().TextToControlDistance = 0
        Me.GetLanguageFooterItem().TextVisible = False
        '
        'GetAcceptItem()
        '
        Me.GetAcceptItem().Control = Me.GetAcceptCheck()
        Me.GetAcceptItem().CustomizationFormText = ResourceStringResolver.GetString(358643938)
        Me.GetAcceptItem().Location = New System.Drawing.Point(0, 122)
        Me.GetAcceptItem().Name = ResourceStringResolver.GetString(358643938)
        Me.GetAcceptItem().Size = New System.Drawing.Size(606, 23)
        Me.GetAcceptItem().Text = ResourceStringResolver.GetString(358643938)
        Me.GetAcceptItem().TextSize = New System.Drawing.Size(0, 0)
        Me.GetAcceptItem().TextToControlDistance = 0
        Me.GetAcceptItem().TextVisible = False
        '
        'GetSummaryPage()
        '
        Me.GetSummaryPage().Controls.Add(Me.GetSummaryLayout())
        Me.GetSummaryPage().DescriptionText = ResourceStringResolver.GetString(358643928)
        Me.GetSummaryPage().Name = ResourceStringResolver.GetString(358643716)
        Me.GetSummaryPage().Size = New System.Drawing.Size(626, 365)
        Me.GetSummaryPage().Tag = ResourceStringResolver.GetString(358643826)
        Me.GetSummaryPage().Text = ResourceStringResolver.GetString(358643832)
        '
        'GetSummaryLayout()
        '
        Me.GetSummaryLayout().Controls.Add(Me.GetProductEdit())
        Me.GetSummaryLayout().Controls.Add(Me.GetNameEdit())
        Me.GetSummaryLayout().Controls.Add(Me.GetPathEdit())
        Me.GetSummaryLayout().Controls.Add(Me.GetLocaleCombo())
        Me.GetSummaryLayout().Controls.Add(Me.GetVersionEdit())
        Me.GetSummaryLayout().Controls.Add(Me.GetSummaryLabel())
        Me.GetSummaryLayout().Dock = System.Windows.Forms.DockStyle.Fill
        Me.GetSummaryLayout().Location = New System.Drawing.Point(0, 0)
        Me.GetSummaryLayout().Name = ResourceStringResolver.GetString(358643786)
        Me.GetSummaryLayout().Root = Me.GetSummaryGroup()
        Me.GetSummaryLayout().Size = New System.Drawing.Size(626, 365)
        Me.GetSummaryLayout().TabIndex = 1
        Me.GetSummaryLayout().Text = ResourceStringResolver.GetString(358643786)
        '
        'GetProductEdit()
        '
        Me.GetProductEdit().EditValue = ResourceStringResolver.GetString(358613713)
        Me.GetProductEdit().Location = New System.Drawing.Point(120, 96)
        Me.GetProductEdit().Name = ResourceStringResolver.GetString(358639527)
        Me.GetProductEdit().Size = New System.Drawing.Size(494, 20)
        Me.GetProductEdit().StyleController = Me.GetSummaryLayout()
        Me.GetProductEdit().TabIndex = 8
        '
        'GetNameEdit()
        '
        Me.GetNameEdit().Location = New System.Drawing.Point(120, 168)
        Me.GetNameEdit().Name = ResourceStringResolver.GetString(358639511)
        Me.GetNameEdit().Properties.UseSystemPasswordChar = True
        Me.GetNameEdit().Size = New System.Drawing.Size(494, 20)
        Me.GetNameEdit().StyleController = Me.GetSummaryLayout()
        Me.GetNameEdit().TabIndex = 7
        '
        'GetPathEdit()
        '
        Me.GetPathEdit().Location = New System.Drawing.Point(120, 144)
        Me.GetPathEdit().Name = ResourceStringResolver.GetString(358639493)
        Me.GetPathEdit().Size = New System.Drawing.Size(494, 20)
        Me.GetPathEdit().StyleController = Me.GetSummaryLayout()
        Me.GetPathEdit().TabIndex = 6
        '
        'GetLocaleCombo()
        '
        Me.GetLocaleCombo().Location = New System.Drawing.Point(120, 120)
        Me.GetLocaleCombo().Name = ResourceStringResolver.GetString(358639603)
        Me.GetLocaleCombo().Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GetLocaleCombo().Properties.Items.AddRange(New Object() {ResourceStringResolver.GetString(358639599), ResourceStringResolver.GetString(358639567)})
        Me.GetLocaleCombo().Size = New System.Drawing.Size(494, 20)
        Me.GetLocaleCombo().StyleController = Me.GetSummaryLayout()
        Me.GetLocaleCombo().TabIndex = 5
        '
        'GetVersionEdit()
        '
        Me.GetVersionEdit().Location = New System.Drawing.Point(120, 72)
        Me.GetVersionEdit().Name = ResourceStringResolver.GetString(358639402)
        Me.GetVersionEdit().Size = New System.Drawing.Size(494, 20)
        Me.GetVersionEdit().StyleController = Me.GetSummaryLayout()
        Me.GetVersionEdit().TabIndex = 4
        '
        'GetSummaryLabel()
        '
        Me.GetSummaryLabel().Location = New System.Drawing.Point(12, 12)
        Me.GetSummaryLabel().Name = ResourceStringResolver.GetString(358639366)
        Me.GetSummaryLabel().Size = New System.Drawing.Size(534, 26)
        Me.GetSummaryLabel().StyleController = Me.GetSummaryLayout()
        Me.GetSummaryLabel().TabIndex = 0
        Me.GetSummaryLabel().Text = ResourceStringResolver.GetString(358639475)
        '
        'GetSummaryGroup()
        '
        Me.GetSummaryGroup().CustomizationFormText = ResourceStringResolver.GetString(358639155)
        Me.GetSummaryGroup().EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.GetSummaryGroup().GroupBordersVisible = False
        Me.GetSummaryGroup().Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.GetSummaryItem(), Me.GetVersionItem(), Me.GetMiddleSpacer(), Me.GetBottomSpacer(), Me.GetNameItem(), Me.GetPathRowItem(), Me.GetLocaleItem(), Me.GetProductItem()})
        Me.GetSummaryGroup().Location = New System.Drawing.Point(0, 0)
        Me.GetSummaryGroup().Name = ResourceStringResolver.GetString(358631559)
        Me.GetSummaryGroup().Size = New System.Drawing.Size(626, 365)
        Me.GetSummaryGroup().Text = ResourceStringResolver.GetString(358631559)
        Me.GetSummaryGroup().TextVisible = False
        '
        'GetSummaryItem()
        '
        Me.GetSummaryItem().Control = Me.GetSummaryLabel()
        Me.GetSummaryItem().CustomizationFormText = ResourceStringResolver.GetString(358639145)
        Me.GetSummaryItem().Location = New System.Drawing.Point(0, 0)
        Me.GetSummaryItem().Name = ResourceStringResolver.GetString(358639145)
        Me.GetSummaryItem().Size = New System.Drawing.Size(606, 30)
        Me.GetSummaryItem().Text = ResourceStringResolver.GetString(358639145)
        Me.GetSummaryItem().TextSize = New System.Drawing.Size(0, 0)
        Me.GetSummaryItem().TextToControlDistance = 0
        Me.GetSummaryItem().TextVisible = False
        '
        'GetVersionItem()
        '
        Me.GetVersionItem().Control = Me.GetVersionEdit()
        Me.GetVersionItem().CustomizationFormText = ResourceStringResolver.GetString(358639119)
        Me.GetVersionItem().Location = New System.Drawing.Point(0, 60)
        Me.GetVersionItem().Name = ResourceStringResolver.GetString(358639216)
        Me.GetVersionItem().Size = New System.Drawing.Size(606, 24)
        Me.GetVersionItem().Text = ResourceStringResolver.GetString(358639190)
        Me.GetVersionItem().TextSize = New System.Drawing.Size(105, 13)
        '
        'GetMiddleSpacer()
        '
        Me.GetMiddleSpacer().AllowHotTrack = False
        Me.GetMiddleSpacer().CustomizationFormText = ResourceStringResolver.GetString(358639172)
        Me.GetMiddleSpacer().Location = New System.Drawing.Point(0, 30)
        Me.GetMiddleSpacer().Name = ResourceStringResolver.GetString(358639172)
        Me.GetMiddleSpacer().Size = New System.Drawing.Size(606, 30)
        Me.GetMiddleSpacer().Text = ResourceStringResolver.GetString(358639172)
        Me.GetMiddleSpacer().TextSize = New System.Drawing.Size(0, 0)
        '
        'GetBottomSpacer()
        '
        Me.GetBottomSpacer().AllowHotTrack = False
        Me.GetBottomSpacer().CustomizationFormText = ResourceStringResolver.GetString(358639038)
        Me.GetBottomSpacer().Location = New System.Drawing.Point(0, 180)
        Me.GetBottomSpacer().Name = ResourceStringResolver.GetString(358639038)
        Me.GetBottomSpacer().Size = New System.Drawing.Size(606, 165)
        Me.GetBottomSpacer().Text = ResourceStringResolver.GetString(358639038)
        Me.GetBottomSpacer().TextSize = New System.Drawing.Size(0, 0)
        '
        'GetNameItem()
        '
        Me.GetNameItem().Control = Me.GetLocaleCombo()
        Me.GetNameItem().CustomizationFormText = ResourceStringResolver.GetString(358639016)
        Me.GetNameItem().Location = New System.Drawing.Point(0, 108)
        Me.GetNameItem().Name = ResourceStringResolver.GetString(358638989)
        Me.GetNameItem().Size = New System.Drawing.Size(606, 24)
        Me.GetNameItem().Text = ResourceStringResolver.GetString(358639016)
        Me.GetNameItem().TextSize = New System.Drawing.Size(105, 13)
        '
        'GetPathRowItem()
        '
        Me.GetPathRowItem().Control = Me.GetPathEdit()
        Me.GetPathRowItem().CustomizationFormText = ResourceStringResolver.GetString(358639075)
        Me.GetPathRowItem().Location = New System.Drawing.Point(0, 132)
        Me.GetPathRowItem().Name = ResourceStringResolver.GetString(358639057)
        Me.GetPathRowItem().Size = New System.Drawing.Size(606, 24)
        Me.GetPathRowItem().Text = ResourceStringResolver.GetString(358639075)
        Me.GetPathRowItem().TextSize = New System.Drawing.Size(105, 13)
        '
        'GetLocaleItem()
        '
        Me.GetLocaleItem().Control = Me.GetNameEdit()
        Me.GetLocaleItem().CustomizationFormText = ResourceStringResolver.GetString(358638903)
        Me.GetLocaleItem().Location = New System.Drawing.Point(0, 156)
        Me.GetLocaleItem().Name = ResourceStringResolver.GetString(358638886)
        Me.GetLocaleItem().Size = New System.Drawing.Size(606, 24)
        Me.GetLocaleItem().Text = ResourceStringResolver.GetString(358638903)
        Me.GetLocaleItem().TextSize = New System.Drawing.Size(105, 13)
        '
        'GetProductItem()
        '
        Me.GetProductItem().Control = Me.GetProductEdit()
        Me.GetProductItem().CustomizationFormText = ResourceStringResolver.GetString(358638876)
        Me.GetProductItem().Location = New System.Drawing.Point(0, 84)
        Me.GetProductItem().Name = ResourceStringResolver.GetString(358638856)
        Me.GetProductItem().Size = New System.Drawing.Size(606, 24)
        Me.GetProductItem().Text = ResourceStringResolver.GetString(358638876)
        Me.GetProductItem().TextSize = New System.Drawing.Size(105, 13)
        '
        'GetFolderDialog()
        '
        Me.GetFolderDialog().ShowNewFolderButton = False
        '
        'SetupWizardForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(658, 510)
        Me.Controls.Add(Me.GetWizard())
        Me.Icon = CType(resources.GetObject(ResourceStringResolver.GetString(358635102)), System.Drawing.Icon)
        Me.Name = ResourceStringResolver.GetString(358638958)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ResourceStringResolver.GetString(358638931)
        CType(Me.GetWizard(), System.ComponentModel.ISupportInitialize).EndInit()
        Me.GetWizard().ResumeLayout(False)
        Me.GetInputPage().ResumeLayout(False)
        CType(Me.GetLayoutControl(), System.ComponentModel.ISupportInitialize).EndInit()
        Me.GetLayoutControl().ResumeLayout(False)
        CType(Me.GetRangeSpinEdit().Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetCountSpinEdit().Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetFolderTextEdit().Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetModeSelector().Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetInputRootGroup(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetFirstItem(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetSecondItem(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetSpacerItem(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetFileGroup(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetFileItem(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetFolderItem(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetModeGroup(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetModeItem(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetModeSpacer(), System.ComponentModel.ISupportInitialize).EndInit()
        Me.GetOptionsPage().ResumeLayout(False)
        CType(Me.GetLayoutHost(), System.ComponentModel.ISupportInitialize).EndInit()
        Me.GetLayoutHost().ResumeLayout(False)
        CType(Me.GetSupportLink().Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetPrivacyLink().Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetLicenseLink().Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetLanguageLink().Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetDocsLink().Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetReleaseLink().Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetHelpLink().Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetBrowseEdit().Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetRootGroup(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetTitleItem(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetPathItem(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetHelpItem(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetBrowseItem(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetDescriptionItem(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetModeDetailItem(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetReleaseItem(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetDocsItem(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetTopSpacer(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetLicenseItem(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetLicenseTextItem(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetLicenseNoteItem(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetLicenseFooterItem(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetPrivacyItem(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetPrivacyNoteItem(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetSupportItem(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetSupportNoteItem(), System.ComponentModel.ISupportInitialize).EndInit()
        Me.GetProgressPage().ResumeLayout(False)
        CType(Me.GetProgressLayout(), System.ComponentModel.ISupportInitialize).EndInit()
        Me.GetProgressLayout().ResumeLayout(False)
        CType(Me.GetAcceptCheck().Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetLanguageSelector().Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetLanguageGroup(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetLanguageItem(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetLanguageHintItem(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetLanguageSpacer(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetLanguageFooterItem(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetAcceptItem(), System.ComponentModel.ISupportInitialize).EndInit()
        Me.GetSummaryPage().ResumeLayout(False)
        CType(Me.GetSummaryLayout(), System.ComponentModel.ISupportInitialize).EndInit()
        Me.GetSummaryLayout().ResumeLayout(False)
        CType(Me.GetProductEdit().Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetNameEdit().Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetPathEdit().Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetLocaleCombo().Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetVersionEdit().Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetSummaryGroup(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetSummaryItem(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetVersionItem(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetMiddleSpacer(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetBottomSpacer(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetNameItem(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetPathRowItem(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetLocaleItem(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetProductItem(), System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
