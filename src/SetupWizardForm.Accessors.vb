' The accessors and fields that SetupWizardForm's designer code uses.
Partial Public NotInheritable Class SetupWizardForm

    ''' <summary>
    ''' Each field starts as Nothing and then holds only what its setter last stored. No accessor in
    ''' this file creates, shows or disposes a control, so the setters must run before anything
    ''' reads through the getters.
    ''' </summary>
    Private _acceptCheck As DevExpress.XtraEditors.CheckEdit
    Private _acceptItem As DevExpress.XtraLayout.LayoutControlItem
    Private _bottomSpacer As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' _browseEdit is a ButtonEdit, an editor with its own embedded buttons, and it is a separate
    ''' field from _folderTextEdit. GetTextValue reads only _folderTextEdit, so text typed into
    ''' _browseEdit never reaches the caller through the read functions at the end of this class.
    ''' </summary>
    Private _browseEdit As DevExpress.XtraEditors.ButtonEdit
    Private _browseItem As DevExpress.XtraLayout.LayoutControlItem
    Private _descriptionLabel As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Fields typed LayoutControlItem, LayoutControlGroup or EmptySpaceItem are DevExpress layout
    ''' elements, not controls. An item wraps one control inside a LayoutControl, a group arranges
    ''' items, and an empty space item only takes up room.
    ''' </summary>
    Private _docsItem As DevExpress.XtraLayout.LayoutControlItem
    Private _docsLink As DevExpress.XtraEditors.HyperLinkEdit
    Private _firstItem As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' _folderDialog holds a FolderBrowserDialog reference only. None of these accessors shows it
    ''' or copies its SelectedPath into _folderTextEdit.
    ''' </summary>
    Private _folderDialog As System.Windows.Forms.FolderBrowserDialog
    Private _folderItem As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' _folderTextEdit is the editor behind GetTextValue. Whatever its Text holds when the caller
    ''' reads it is passed on as is, with no trimming and no check that the folder exists.
    ''' </summary>
    Private _folderTextEdit As DevExpress.XtraEditors.TextEdit
    Private _helpItem As DevExpress.XtraLayout.LayoutControlItem
    Private _helpLink As DevExpress.XtraEditors.HyperLinkEdit
    Private _hintLabel As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' _inputPage, _progressPage and _summaryPage are plain WizardPage objects. The order of these
    ''' declarations says nothing about the order in which the wizard shows its pages, which follows
    ''' the wizard's own Pages collection.
    ''' </summary>
    Private _inputPage As DevExpress.XtraWizard.WizardPage
    Private _languageFooterItem As DevExpress.XtraLayout.LayoutControlItem
    Private _languageGroup As DevExpress.XtraLayout.LayoutControlGroup
    Private _languageHintItem As DevExpress.XtraLayout.LayoutControlItem
    Private _languageItem As DevExpress.XtraLayout.LayoutControlItem
    Private _languageLabel As DevExpress.XtraEditors.LabelControl
    Private _languageLink As DevExpress.XtraEditors.HyperLinkEdit
    ''' <summary>
    ''' _languageSelector is the RadioGroup whose EditValue GetAltFlag passes to CBool. Each of its
    ''' items must therefore carry a value that CBool accepts, such as a Boolean, a number, or text
    ''' like "True".
    ''' </summary>
    Private _languageSelector As DevExpress.XtraEditors.RadioGroup
    Private _languageSpacer As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' The declarations include four LayoutControl fields: _layoutControl, _layoutHost,
    ''' _progressLayout and _summaryLayout. Each LayoutControl owns its own tree of groups and
    ''' items, so a layout item belongs to the hierarchy of one of them.
    ''' </summary>
    Private _layoutControl As DevExpress.XtraLayout.LayoutControl
    Private _layoutHost As DevExpress.XtraLayout.LayoutControl
    Private _licenseFooterItem As DevExpress.XtraLayout.LayoutControlItem
    Private _licenseItem As DevExpress.XtraLayout.LayoutControlItem
    Private _licenseLabel As DevExpress.XtraEditors.LabelControl
    Private _licenseLink As DevExpress.XtraEditors.HyperLinkEdit
    Private _licenseNoteItem As DevExpress.XtraLayout.LayoutControlItem
    Private _licenseNoteLabel As DevExpress.XtraEditors.LabelControl
    Private _licenseTextItem As DevExpress.XtraLayout.LayoutControlItem
    Private _localeCombo As DevExpress.XtraEditors.ComboBoxEdit
    Private _localeItem As DevExpress.XtraLayout.LayoutControlItem
    Private _middleSpacer As DevExpress.XtraLayout.EmptySpaceItem
    Private _modeDetailItem As DevExpress.XtraLayout.LayoutControlItem
    Private _modeGroup As DevExpress.XtraLayout.LayoutControlGroup
    Private _modeItem As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' _modeItem2 is the field behind GetDescriptionItem and SetDescriptionItem, not behind
    ''' GetModeItem. No accessor carries its own name, so searching for it by name finds only those
    ''' two members.
    ''' </summary>
    Private _modeItem2 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' _modeSelector is the RadioGroup that GetSelectedKind reads with CShort. Its item values must
    ''' be whole numbers, or numeric text, within the Short range of -32768 to 32767.
    ''' </summary>
    Private _modeSelector As DevExpress.XtraEditors.RadioGroup
    Private _modeSpacer As DevExpress.XtraLayout.EmptySpaceItem
    Private _nameEdit As DevExpress.XtraEditors.TextEdit
    Private _nameItem As DevExpress.XtraLayout.LayoutControlItem
    Private _pathEdit As DevExpress.XtraEditors.TextEdit
    Private _pathItem As DevExpress.XtraLayout.LayoutControlItem
    Private _pathLabel As DevExpress.XtraEditors.LabelControl
    Private _pathRowItem As DevExpress.XtraLayout.LayoutControlItem
    Private _privacyItem As DevExpress.XtraLayout.LayoutControlItem
    Private _privacyLabel As DevExpress.XtraEditors.LabelControl
    Private _privacyLink As DevExpress.XtraEditors.HyperLinkEdit
    Private _privacyNoteItem As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' _productEdit, _nameEdit, _versionEdit and _pathEdit are TextEdit fields that none of the
    ''' four read functions at the end of this class consults. Only _folderTextEdit feeds
    ''' GetTextValue.
    ''' </summary>
    Private _productEdit As DevExpress.XtraEditors.TextEdit
    Private _productItem As DevExpress.XtraLayout.LayoutControlItem
    Private _progressLabel As DevExpress.XtraEditors.LabelControl
    Private _progressLayout As DevExpress.XtraLayout.LayoutControl
    Private _progressPage As DevExpress.XtraWizard.WizardPage
    ''' <summary>
    ''' _rangeSpinEdit and _countSpinEdit are separate SpinEdit controls. A SpinEdit keeps its
    ''' number as a Decimal in Value, and none of the read functions at the end of this class
    ''' returns either one.
    ''' </summary>
    Private _rangeSpinEdit As DevExpress.XtraEditors.SpinEdit
    Private _releaseItem As DevExpress.XtraLayout.LayoutControlItem
    Private _releaseLink As DevExpress.XtraEditors.HyperLinkEdit
    ''' <summary>
    ''' _rootGroup and _rootGroup2 cross over in their accessor names. _rootGroup sits behind
    ''' GetInputRootGroup and SetInputRootGroup, while _rootGroup2 sits behind GetRootGroup and
    ''' SetRootGroup.
    ''' </summary>
    Private _rootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Private _rootGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Private _secondItem As DevExpress.XtraLayout.LayoutControlItem
    Private _spacerItem As DevExpress.XtraLayout.EmptySpaceItem
    Private _subtitleLabel As DevExpress.XtraEditors.LabelControl
    Private _summaryGroup As DevExpress.XtraLayout.LayoutControlGroup
    Private _summaryItem As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' _summaryLabel and _progressLabel are LabelControls whose Text is for display. No read
    ''' function in this class returns it to the caller.
    ''' </summary>
    Private _summaryLabel As DevExpress.XtraEditors.LabelControl
    Private _summaryLayout As DevExpress.XtraLayout.LayoutControl
    Private _summaryPage As DevExpress.XtraWizard.WizardPage
    Private _supportItem As DevExpress.XtraLayout.LayoutControlItem
    Private _supportLabel As DevExpress.XtraEditors.LabelControl
    Private _supportLink As DevExpress.XtraEditors.HyperLinkEdit
    Private _supportNoteItem As DevExpress.XtraLayout.LayoutControlItem
    Private _titleItem As DevExpress.XtraLayout.LayoutControlItem
    Private _titleLabel As DevExpress.XtraEditors.LabelControl
    Private _topSpacer As DevExpress.XtraLayout.EmptySpaceItem
    Private _versionEdit As DevExpress.XtraEditors.TextEdit
    Private _versionItem As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' _wizard holds the WizardControl. Replacing it through SetWizard swaps only this reference
    ''' and leaves the page fields pointing at the pages they held before.
    ''' </summary>
    Private _wizard As DevExpress.XtraWizard.WizardControl
    ''' <summary>
    ''' Every Get/Set pair in this class reads or overwrites one field with no checks. A setter
    ''' given Nothing clears its field, and a second call replaces the old reference without
    ''' removing the earlier control from its parent or disposing it.
    ''' </summary>
    Friend Function GetAcceptCheck() As DevExpress.XtraEditors.CheckEdit
        Return _acceptCheck
    End Function
    ''' <summary>
    ''' The setters are Friend, so any code in the same assembly can replace a control, not only the
    ''' form itself. Every later getter call then returns the new object.
    ''' </summary>
    Friend Sub SetAcceptCheck(value As DevExpress.XtraEditors.CheckEdit)
        _acceptCheck = value
    End Sub
    Friend Function GetAcceptItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _acceptItem
    End Function
    Friend Sub SetAcceptItem(value As DevExpress.XtraLayout.LayoutControlItem)
        _acceptItem = value
    End Sub
    ''' <summary>
    ''' GetBottomSpacer, GetMiddleSpacer, GetTopSpacer, GetModeSpacer, GetLanguageSpacer and
    ''' GetSpacerItem all return EmptySpaceItem objects. These hold no control and only reserve room
    ''' in a layout.
    ''' </summary>
    Friend Function GetBottomSpacer() As DevExpress.XtraLayout.EmptySpaceItem
        Return _bottomSpacer
    End Function
    Friend Sub SetBottomSpacer(value As DevExpress.XtraLayout.EmptySpaceItem)
        _bottomSpacer = value
    End Sub
    Friend Function GetBrowseEdit() As DevExpress.XtraEditors.ButtonEdit
        Return _browseEdit
    End Function
    Friend Sub SetBrowseEdit(value As DevExpress.XtraEditors.ButtonEdit)
        _browseEdit = value
    End Sub
    Friend Function GetBrowseItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _browseItem
    End Function
    Friend Sub SetBrowseItem(value As DevExpress.XtraLayout.LayoutControlItem)
        _browseItem = value
    End Sub
    ''' <summary>
    ''' Each page getter is typed by the page's own class, CompletionWizardPage here and
    ''' WelcomeWizardPage further down. Callers can therefore reach members of those classes without
    ''' a cast.
    ''' </summary>
    Friend Function GetCompletionPage() As DevExpress.XtraWizard.CompletionWizardPage
        Return _completionPage
    End Function
    Friend Sub SetCompletionPage(value As DevExpress.XtraWizard.CompletionWizardPage)
        _completionPage = value
    End Sub
    ''' <summary>
    ''' GetCountSpinEdit and GetRangeSpinEdit return different fields of the same type. Mixing the
    ''' two up still compiles, so only the names tell them apart.
    ''' </summary>
    Friend Function GetCountSpinEdit() As DevExpress.XtraEditors.SpinEdit
        Return _countSpinEdit
    End Function
    Friend Sub SetCountSpinEdit(value As DevExpress.XtraEditors.SpinEdit)
        _countSpinEdit = value
    End Sub
    Friend Function GetDescriptionLabel() As DevExpress.XtraEditors.LabelControl
        Return _descriptionLabel
    End Function
    Friend Sub SetDescriptionLabel(value As DevExpress.XtraEditors.LabelControl)
        _descriptionLabel = value
    End Sub
    Friend Function GetDocsItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _docsItem
    End Function
    Friend Sub SetDocsItem(value As DevExpress.XtraLayout.LayoutControlItem)
        _docsItem = value
    End Sub
    ''' <summary>
    ''' Each HyperLinkEdit getter, such as GetDocsLink, returns the link control itself. The target
    ''' it opens is set on the control, not held in any field of this class.
    ''' </summary>
    Friend Function GetDocsLink() As DevExpress.XtraEditors.HyperLinkEdit
        Return _docsLink
    End Function
    Friend Sub SetDocsLink(value As DevExpress.XtraEditors.HyperLinkEdit)
        _docsLink = value
    End Sub
    Friend Function GetFileGroup() As DevExpress.XtraLayout.LayoutControlGroup
        Return _fileGroup
    End Function
    Friend Sub SetFileGroup(value As DevExpress.XtraLayout.LayoutControlGroup)
        _fileGroup = value
    End Sub
    Friend Function GetFileItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _fileItem
    End Function
    Friend Sub SetFileItem(value As DevExpress.XtraLayout.LayoutControlItem)
        _fileItem = value
    End Sub
    Friend Function GetFirstItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _firstItem
    End Function
    Friend Sub SetFirstItem(value As DevExpress.XtraLayout.LayoutControlItem)
        _firstItem = value
    End Sub
    ''' <summary>
    ''' GetFolderDialog returns the same FolderBrowserDialog instance on every call until
    ''' SetFolderDialog replaces it. A path chosen earlier therefore stays in its SelectedPath
    ''' between showings.
    ''' </summary>
    Friend Function GetFolderDialog() As System.Windows.Forms.FolderBrowserDialog
        Return _folderDialog
    End Function
    Friend Sub SetFolderDialog(value As System.Windows.Forms.FolderBrowserDialog)
        _folderDialog = value
    End Sub
    Friend Function GetFolderItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _folderItem
    End Function
    Friend Sub SetFolderItem(value As DevExpress.XtraLayout.LayoutControlItem)
        _folderItem = value
    End Sub
    ''' <summary>
    ''' GetTextValue goes through this getter rather than the field. Replacing the editor with
    ''' SetFolderTextEdit therefore changes which control the returned text comes from.
    ''' </summary>
    Friend Function GetFolderTextEdit() As DevExpress.XtraEditors.TextEdit
        Return _folderTextEdit
    End Function
    Friend Sub SetFolderTextEdit(value As DevExpress.XtraEditors.TextEdit)
        _folderTextEdit = value
    End Sub
    Friend Function GetHelpItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _helpItem
    End Function
    Friend Sub SetHelpItem(value As DevExpress.XtraLayout.LayoutControlItem)
        _helpItem = value
    End Sub
    Friend Function GetHelpLink() As DevExpress.XtraEditors.HyperLinkEdit
        Return _helpLink
    End Function
    Friend Sub SetHelpLink(value As DevExpress.XtraEditors.HyperLinkEdit)
        _helpLink = value
    End Sub
    Friend Function GetHintLabel() As DevExpress.XtraEditors.LabelControl
        Return _hintLabel
    End Function
    Friend Sub SetHintLabel(value As DevExpress.XtraEditors.LabelControl)
        _hintLabel = value
    End Sub
    ''' <summary>
    ''' GetInputPage, GetProgressPage, GetSummaryPage and GetOptionsPage share the WizardPage type,
    ''' so the compiler cannot catch one page passed where another is meant.
    ''' </summary>
    Friend Function GetInputPage() As DevExpress.XtraWizard.WizardPage
        Return _inputPage
    End Function
    Friend Sub SetInputPage(value As DevExpress.XtraWizard.WizardPage)
        _inputPage = value
    End Sub
    Friend Function GetLanguageFooterItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _languageFooterItem
    End Function
    Friend Sub SetLanguageFooterItem(value As DevExpress.XtraLayout.LayoutControlItem)
        _languageFooterItem = value
    End Sub
    Friend Function GetLanguageGroup() As DevExpress.XtraLayout.LayoutControlGroup
        Return _languageGroup
    End Function
    Friend Sub SetLanguageGroup(value As DevExpress.XtraLayout.LayoutControlGroup)
        _languageGroup = value
    End Sub
    Friend Function GetLanguageHintItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _languageHintItem
    End Function
    Friend Sub SetLanguageHintItem(value As DevExpress.XtraLayout.LayoutControlItem)
        _languageHintItem = value
    End Sub
    Friend Function GetLanguageItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _languageItem
    End Function
    Friend Sub SetLanguageItem(value As DevExpress.XtraLayout.LayoutControlItem)
        _languageItem = value
    End Sub
    Friend Function GetLanguageLabel() As DevExpress.XtraEditors.LabelControl
        Return _languageLabel
    End Function
    Friend Sub SetLanguageLabel(value As DevExpress.XtraEditors.LabelControl)
        _languageLabel = value
    End Sub
    Friend Function GetLanguageLink() As DevExpress.XtraEditors.HyperLinkEdit
        Return _languageLink
    End Function
    Friend Sub SetLanguageLink(value As DevExpress.XtraEditors.HyperLinkEdit)
        _languageLink = value
    End Sub
    ''' <summary>
    ''' GetAltFlag reads through this getter. If it returns Nothing, GetAltFlag fails with a
    ''' NullReferenceException instead of returning False.
    ''' </summary>
    Friend Function GetLanguageSelector() As DevExpress.XtraEditors.RadioGroup
        Return _languageSelector
    End Function
    Friend Sub SetLanguageSelector(value As DevExpress.XtraEditors.RadioGroup)
        _languageSelector = value
    End Sub
    Friend Function GetLanguageSpacer() As DevExpress.XtraLayout.EmptySpaceItem
        Return _languageSpacer
    End Function
    Friend Sub SetLanguageSpacer(value As DevExpress.XtraLayout.EmptySpaceItem)
        _languageSpacer = value
    End Sub
    ''' <summary>
    ''' GetLayoutControl and GetLayoutHost both return LayoutControl objects, but from separate
    ''' fields. Swapping one for the other compiles and silently targets a different layout tree.
    ''' </summary>
    Friend Function GetLayoutControl() As DevExpress.XtraLayout.LayoutControl
        Return _layoutControl
    End Function
    Friend Sub SetLayoutControl(value As DevExpress.XtraLayout.LayoutControl)
        _layoutControl = value
    End Sub
    Friend Function GetLayoutHost() As DevExpress.XtraLayout.LayoutControl
        Return _layoutHost
    End Function
    Friend Sub SetLayoutHost(value As DevExpress.XtraLayout.LayoutControl)
        _layoutHost = value
    End Sub
    Friend Function GetLicenseFooterItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _licenseFooterItem
    End Function
    Friend Sub SetLicenseFooterItem(value As DevExpress.XtraLayout.LayoutControlItem)
        _licenseFooterItem = value
    End Sub
    Friend Function GetLicenseItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _licenseItem
    End Function
    Friend Sub SetLicenseItem(value As DevExpress.XtraLayout.LayoutControlItem)
        _licenseItem = value
    End Sub
    Friend Function GetLicenseLabel() As DevExpress.XtraEditors.LabelControl
        Return _licenseLabel
    End Function
    Friend Sub SetLicenseLabel(value As DevExpress.XtraEditors.LabelControl)
        _licenseLabel = value
    End Sub
    Friend Function GetLicenseLink() As DevExpress.XtraEditors.HyperLinkEdit
        Return _licenseLink
    End Function
    Friend Sub SetLicenseLink(value As DevExpress.XtraEditors.HyperLinkEdit)
        _licenseLink = value
    End Sub
    Friend Function GetLicenseNoteItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _licenseNoteItem
    End Function
    Friend Sub SetLicenseNoteItem(value As DevExpress.XtraLayout.LayoutControlItem)
        _licenseNoteItem = value
    End Sub
    Friend Function GetLicenseNoteLabel() As DevExpress.XtraEditors.LabelControl
        Return _licenseNoteLabel
    End Function
    Friend Sub SetLicenseNoteLabel(value As DevExpress.XtraEditors.LabelControl)
        _licenseNoteLabel = value
    End Sub
    Friend Function GetLicenseTextItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _licenseTextItem
    End Function
    Friend Sub SetLicenseTextItem(value As DevExpress.XtraLayout.LayoutControlItem)
        _licenseTextItem = value
    End Sub
    ''' <summary>
    ''' GetLocaleCombo returns a ComboBoxEdit. Like most editors here, none of the read functions at
    ''' the end of this class reads its value for the caller.
    ''' </summary>
    Friend Function GetLocaleCombo() As DevExpress.XtraEditors.ComboBoxEdit
        Return _localeCombo
    End Function
    Friend Sub SetLocaleCombo(value As DevExpress.XtraEditors.ComboBoxEdit)
        _localeCombo = value
    End Sub
    Friend Function GetLocaleItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _localeItem
    End Function
    Friend Sub SetLocaleItem(value As DevExpress.XtraLayout.LayoutControlItem)
        _localeItem = value
    End Sub
    Friend Function GetMiddleSpacer() As DevExpress.XtraLayout.EmptySpaceItem
        Return _middleSpacer
    End Function
    Friend Sub SetMiddleSpacer(value As DevExpress.XtraLayout.EmptySpaceItem)
        _middleSpacer = value
    End Sub
    Friend Function GetModeDetailItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _modeDetailItem
    End Function
    Friend Sub SetModeDetailItem(value As DevExpress.XtraLayout.LayoutControlItem)
        _modeDetailItem = value
    End Sub
    Friend Function GetModeGroup() As DevExpress.XtraLayout.LayoutControlGroup
        Return _modeGroup
    End Function
    Friend Sub SetModeGroup(value As DevExpress.XtraLayout.LayoutControlGroup)
        _modeGroup = value
    End Sub
    Friend Function GetModeItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _modeItem
    End Function
    Friend Sub SetModeItem(value As DevExpress.XtraLayout.LayoutControlItem)
        _modeItem = value
    End Sub
    ''' <summary>
    ''' GetDescriptionItem returns _modeItem2, while GetModeItem returns _modeItem. The two getters
    ''' never return the same field, and neither returns _descriptionLabel.
    ''' </summary>
    Friend Function GetDescriptionItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _modeItem2
    End Function
    ''' <summary>
    ''' SetDescriptionItem writes _modeItem2. Calling it changes what GetDescriptionItem returns and
    ''' leaves GetModeItem unchanged.
    ''' </summary>
    Friend Sub SetDescriptionItem(value As DevExpress.XtraLayout.LayoutControlItem)
        _modeItem2 = value
    End Sub
    ''' <summary>
    ''' GetSelectedKind reads through this getter. If no RadioGroup has been stored, that read
    ''' function throws a NullReferenceException rather than returning a default kind.
    ''' </summary>
    Friend Function GetModeSelector() As DevExpress.XtraEditors.RadioGroup
        Return _modeSelector
    End Function
    Friend Sub SetModeSelector(value As DevExpress.XtraEditors.RadioGroup)
        _modeSelector = value
    End Sub
    Friend Function GetModeSpacer() As DevExpress.XtraLayout.EmptySpaceItem
        Return _modeSpacer
    End Function
    Friend Sub SetModeSpacer(value As DevExpress.XtraLayout.EmptySpaceItem)
        _modeSpacer = value
    End Sub
    Friend Function GetNameEdit() As DevExpress.XtraEditors.TextEdit
        Return _nameEdit
    End Function
    Friend Sub SetNameEdit(value As DevExpress.XtraEditors.TextEdit)
        _nameEdit = value
    End Sub
    Friend Function GetNameItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _nameItem
    End Function
    Friend Sub SetNameItem(value As DevExpress.XtraLayout.LayoutControlItem)
        _nameItem = value
    End Sub
    Friend Function GetOptionsPage() As DevExpress.XtraWizard.WizardPage
        Return _optionsPage
    End Function
    Friend Sub SetOptionsPage(value As DevExpress.XtraWizard.WizardPage)
        _optionsPage = value
    End Sub
    Friend Function GetPathEdit() As DevExpress.XtraEditors.TextEdit
        Return _pathEdit
    End Function
    Friend Sub SetPathEdit(value As DevExpress.XtraEditors.TextEdit)
        _pathEdit = value
    End Sub
    Friend Function GetPathItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _pathItem
    End Function
    Friend Sub SetPathItem(value As DevExpress.XtraLayout.LayoutControlItem)
        _pathItem = value
    End Sub
    Friend Function GetPathLabel() As DevExpress.XtraEditors.LabelControl
        Return _pathLabel
    End Function
    Friend Sub SetPathLabel(value As DevExpress.XtraEditors.LabelControl)
        _pathLabel = value
    End Sub
    Friend Function GetPathRowItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _pathRowItem
    End Function
    Friend Sub SetPathRowItem(value As DevExpress.XtraLayout.LayoutControlItem)
        _pathRowItem = value
    End Sub
    Friend Function GetPrivacyItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _privacyItem
    End Function
    Friend Sub SetPrivacyItem(value As DevExpress.XtraLayout.LayoutControlItem)
        _privacyItem = value
    End Sub
    Friend Function GetPrivacyLabel() As DevExpress.XtraEditors.LabelControl
        Return _privacyLabel
    End Function
    Friend Sub SetPrivacyLabel(value As DevExpress.XtraEditors.LabelControl)
        _privacyLabel = value
    End Sub
    Friend Function GetPrivacyLink() As DevExpress.XtraEditors.HyperLinkEdit
        Return _privacyLink
    End Function
    Friend Sub SetPrivacyLink(value As DevExpress.XtraEditors.HyperLinkEdit)
        _privacyLink = value
    End Sub
    Friend Function GetPrivacyNoteItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _privacyNoteItem
    End Function
    Friend Sub SetPrivacyNoteItem(value As DevExpress.XtraLayout.LayoutControlItem)
        _privacyNoteItem = value
    End Sub
    Friend Function GetProductEdit() As DevExpress.XtraEditors.TextEdit
        Return _productEdit
    End Function
    Friend Sub SetProductEdit(value As DevExpress.XtraEditors.TextEdit)
        _productEdit = value
    End Sub
    Friend Function GetProductItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _productItem
    End Function
    Friend Sub SetProductItem(value As DevExpress.XtraLayout.LayoutControlItem)
        _productItem = value
    End Sub
    Friend Function GetProgressLabel() As DevExpress.XtraEditors.LabelControl
        Return _progressLabel
    End Function
    Friend Sub SetProgressLabel(value As DevExpress.XtraEditors.LabelControl)
        _progressLabel = value
    End Sub
    Friend Function GetProgressLayout() As DevExpress.XtraLayout.LayoutControl
        Return _progressLayout
    End Function
    Friend Sub SetProgressLayout(value As DevExpress.XtraLayout.LayoutControl)
        _progressLayout = value
    End Sub
    Friend Function GetProgressPage() As DevExpress.XtraWizard.WizardPage
        Return _progressPage
    End Function
    Friend Sub SetProgressPage(value As DevExpress.XtraWizard.WizardPage)
        _progressPage = value
    End Sub
    ''' <summary>
    ''' GetRangeSpinEdit returns the editor, not its number. A caller that needs the number reads
    ''' Value, a Decimal, and converts it itself.
    ''' </summary>
    Friend Function GetRangeSpinEdit() As DevExpress.XtraEditors.SpinEdit
        Return _rangeSpinEdit
    End Function
    Friend Sub SetRangeSpinEdit(value As DevExpress.XtraEditors.SpinEdit)
        _rangeSpinEdit = value
    End Sub
    Friend Function GetReleaseItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _releaseItem
    End Function
    Friend Sub SetReleaseItem(value As DevExpress.XtraLayout.LayoutControlItem)
        _releaseItem = value
    End Sub
    Friend Function GetReleaseLink() As DevExpress.XtraEditors.HyperLinkEdit
        Return _releaseLink
    End Function
    Friend Sub SetReleaseLink(value As DevExpress.XtraEditors.HyperLinkEdit)
        _releaseLink = value
    End Sub
    ''' <summary>
    ''' GetRootGroup returns _rootGroup2, not _rootGroup. Keep this mapping when renaming, or code
    ''' asking for the root group would receive the group behind GetInputRootGroup instead.
    ''' </summary>
    Friend Function GetRootGroup() As DevExpress.XtraLayout.LayoutControlGroup
        Return _rootGroup2
    End Function
    ''' <summary>
    ''' GetInputRootGroup returns _rootGroup, the field whose name has no trailing 2.
    ''' </summary>
    Friend Function GetInputRootGroup() As DevExpress.XtraLayout.LayoutControlGroup
        Return _rootGroup
    End Function
    ''' <summary>
    ''' SetInputRootGroup and SetRootGroup appear in the opposite order to their getters, but each
    ''' setter writes the field its same-named getter reads. A group stored through one pair is
    ''' therefore never returned by the other.
    ''' </summary>
    Friend Sub SetInputRootGroup(value As DevExpress.XtraLayout.LayoutControlGroup)
        _rootGroup = value
    End Sub
    Friend Sub SetRootGroup(value As DevExpress.XtraLayout.LayoutControlGroup)
        _rootGroup2 = value
    End Sub
    Friend Function GetSecondItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _secondItem
    End Function
    Friend Sub SetSecondItem(value As DevExpress.XtraLayout.LayoutControlItem)
        _secondItem = value
    End Sub
    Friend Function GetSpacerItem() As DevExpress.XtraLayout.EmptySpaceItem
        Return _spacerItem
    End Function
    Friend Sub SetSpacerItem(value As DevExpress.XtraLayout.EmptySpaceItem)
        _spacerItem = value
    End Sub
    Friend Function GetSubtitleLabel() As DevExpress.XtraEditors.LabelControl
        Return _subtitleLabel
    End Function
    Friend Sub SetSubtitleLabel(value As DevExpress.XtraEditors.LabelControl)
        _subtitleLabel = value
    End Sub
    Friend Function GetSummaryGroup() As DevExpress.XtraLayout.LayoutControlGroup
        Return _summaryGroup
    End Function
    Friend Sub SetSummaryGroup(value As DevExpress.XtraLayout.LayoutControlGroup)
        _summaryGroup = value
    End Sub
    Friend Function GetSummaryItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _summaryItem
    End Function
    Friend Sub SetSummaryItem(value As DevExpress.XtraLayout.LayoutControlItem)
        _summaryItem = value
    End Sub
    Friend Function GetSummaryLabel() As DevExpress.XtraEditors.LabelControl
        Return _summaryLabel
    End Function
    Friend Sub SetSummaryLabel(value As DevExpress.XtraEditors.LabelControl)
        _summaryLabel = value
    End Sub
    Friend Function GetSummaryLayout() As DevExpress.XtraLayout.LayoutControl
        Return _summaryLayout
    End Function
    Friend Sub SetSummaryLayout(value As DevExpress.XtraLayout.LayoutControl)
        _summaryLayout = value
    End Sub
    Friend Function GetSummaryPage() As DevExpress.XtraWizard.WizardPage
        Return _summaryPage
    End Function
    Friend Sub SetSummaryPage(value As DevExpress.XtraWizard.WizardPage)
        _summaryPage = value
    End Sub
    Friend Function GetSupportItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _supportItem
    End Function
    Friend Sub SetSupportItem(value As DevExpress.XtraLayout.LayoutControlItem)
        _supportItem = value
    End Sub
    Friend Function GetSupportLabel() As DevExpress.XtraEditors.LabelControl
        Return _supportLabel
    End Function
    Friend Sub SetSupportLabel(value As DevExpress.XtraEditors.LabelControl)
        _supportLabel = value
    End Sub
    Friend Function GetSupportLink() As DevExpress.XtraEditors.HyperLinkEdit
        Return _supportLink
    End Function
    Friend Sub SetSupportLink(value As DevExpress.XtraEditors.HyperLinkEdit)
        _supportLink = value
    End Sub
    Friend Function GetSupportNoteItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _supportNoteItem
    End Function
    Friend Sub SetSupportNoteItem(value As DevExpress.XtraLayout.LayoutControlItem)
        _supportNoteItem = value
    End Sub
    Friend Function GetTitleItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _titleItem
    End Function
    Friend Sub SetTitleItem(value As DevExpress.XtraLayout.LayoutControlItem)
        _titleItem = value
    End Sub
    Friend Function GetTitleLabel() As DevExpress.XtraEditors.LabelControl
        Return _titleLabel
    End Function
    Friend Sub SetTitleLabel(value As DevExpress.XtraEditors.LabelControl)
        _titleLabel = value
    End Sub
    Friend Function GetTopSpacer() As DevExpress.XtraLayout.EmptySpaceItem
        Return _topSpacer
    End Function
    Friend Sub SetTopSpacer(value As DevExpress.XtraLayout.EmptySpaceItem)
        _topSpacer = value
    End Sub
    Friend Function GetVersionEdit() As DevExpress.XtraEditors.TextEdit
        Return _versionEdit
    End Function
    Friend Sub SetVersionEdit(value As DevExpress.XtraEditors.TextEdit)
        _versionEdit = value
    End Sub
    Friend Function GetVersionItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _versionItem
    End Function
    Friend Sub SetVersionItem(value As DevExpress.XtraLayout.LayoutControlItem)
        _versionItem = value
    End Sub
    ''' <summary>
    ''' GetWelcomePage returns a WelcomeWizardPage, a different type from the plain WizardPage
    ''' fields above.
    ''' </summary>
    Friend Function GetWelcomePage() As DevExpress.XtraWizard.WelcomeWizardPage
        Return _welcomePage
    End Function
    Friend Sub SetWelcomePage(value As DevExpress.XtraWizard.WelcomeWizardPage)
        _welcomePage = value
    End Sub
    ''' <summary>
    ''' GetWizard returns the WizardControl reference as stored. The page getters return their own
    ''' fields independently of it, so changing one never updates the other.
    ''' </summary>
    Friend Function GetWizard() As DevExpress.XtraWizard.WizardControl
        Return _wizard
    End Function
    Friend Sub SetWizard(value As DevExpress.XtraWizard.WizardControl)
        _wizard = value
    End Sub


    ' What the start reads from the wizard once it closes with OK.
    Friend Function GetTextValue() As String
        ' Reads Text from whichever editor GetFolderTextEdit returns at call time, with no
        ' trimming or validation. A Nothing field makes this line throw a NullReferenceException.
        Return GetFolderTextEdit().Text
    End Function
    Friend Function GetAltFlag() As Boolean
        ' EditValue is an Object, so CBool converts it at run time. Nothing gives False, a Boolean
        ' passes through, 0 gives False and any other number gives True. Text such as "True" or
        ' "1" parses, and other text throws InvalidCastException.
        Return CBool(GetLanguageSelector().EditValue)
    End Function
    Friend Function IsOptionChecked() As Boolean
        ' Reads Checked from whichever CheckEdit GetAcceptCheck returns at call time, with no
        ' fallback value. A Nothing field throws a NullReferenceException.
        Return GetAcceptCheck().Checked
    End Function
    Friend Function GetSelectedKind() As Short
        ' CShort rounds fractions to the nearest even whole number and throws OverflowException
        ' outside -32768 to 32767. For example, an EditValue of 2 gives 2, 2.5 gives 2, 3.5 gives
        ' 4, Nothing gives 0, and 40000 throws.
        Return CShort(GetModeSelector().EditValue)
    End Function
End Class
