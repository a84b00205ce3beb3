' InitializeComponent of ConfigurationForm: its settings editors in one layout, each under its name, with the buttons its handlers need; and the accessors the code uses.

Partial Public NotInheritable Class ConfigurationForm
    Inherits MainForm

    Private Sub InitializeComponent()
        _components = New System.ComponentModel.Container()
        _layoutControl = New LayoutControl With {.Dock = DockStyle.Fill}
        _printModeComboBox = New DevExpress.XtraEditors.ImageComboBoxEdit With {.Name = "PrintModeComboBox"}
        _summaryCodeTextEdit = New DevExpress.XtraEditors.TextEdit With {.Name = "SummaryCodeTextEdit"}
        _accessTokenEdit = New DevExpress.XtraEditors.TextEdit With {.Name = "AccessTokenEdit"}
        _appIdEdit = New DevExpress.XtraEditors.TextEdit With {.Name = "AppIdEdit"}
        _authMethodCombo = New DevExpress.XtraEditors.ComboBoxEdit With {.Name = "AuthMethodCombo"}
        _autoPrintCheck = New DevExpress.XtraEditors.CheckEdit With {.Name = "AutoPrintCheck"}
        _autoSendSwitch = New DevExpress.XtraEditors.ToggleSwitch With {.Name = "AutoSendSwitch"}
        _boolFlagSwitch = New DevExpress.XtraEditors.ToggleSwitch With {.Name = "BoolFlagSwitch"}
        _button09 = New DevExpress.XtraEditors.TextEdit With {.Name = "Button09"}
        _buttonBox18 = New DevExpress.XtraEditors.ButtonEdit With {.Name = "ButtonBox18"}
        _buttonBox55 = New DevExpress.XtraEditors.ButtonEdit With {.Name = "ButtonBox55"}
        _buttonEdit1 = New DevExpress.XtraEditors.ButtonEdit With {.Name = "ButtonEdit1"}
        _categoryLookUpEdit = New DevExpress.XtraEditors.LookUpEdit With {.Name = "CategoryLookUpEdit"}
        _checkBox08 = New DevExpress.XtraEditors.CheckEdit With {.Name = "CheckBox08"}
        _checkBox14 = New DevExpress.XtraEditors.CheckEdit With {.Name = "CheckBox14"}
        _checkBox22 = New DevExpress.XtraEditors.CheckEdit With {.Name = "CheckBox22"}
        _checkBox25 = New DevExpress.XtraEditors.CheckEdit With {.Name = "CheckBox25"}
        _checkBox49 = New DevExpress.XtraEditors.CheckEdit With {.Name = "CheckBox49"}
        _checkBox51 = New DevExpress.XtraEditors.CheckEdit With {.Name = "CheckBox51"}
        _checkBox52 = New DevExpress.XtraEditors.CheckEdit With {.Name = "CheckBox52"}
        _checkBox64 = New DevExpress.XtraEditors.CheckEdit With {.Name = "CheckBox64"}
        _checkEdit1 = New DevExpress.XtraEditors.CheckEdit With {.Name = "CheckEdit1"}
        _checkEdit2 = New DevExpress.XtraEditors.CheckEdit With {.Name = "CheckEdit2"}
        _checkEdit3 = New DevExpress.XtraEditors.CheckEdit With {.Name = "CheckEdit3"}
        _clientCodeEdit = New DevExpress.XtraEditors.TextEdit With {.Name = "ClientCodeEdit"}
        _codeSeparatorTextEdit = New DevExpress.XtraEditors.TextEdit With {.Name = "CodeSeparatorTextEdit"}
        _comboBox03 = New DevExpress.XtraEditors.ComboBoxEdit With {.Name = "ComboBox03"}
        _comboBox35 = New DevExpress.XtraEditors.ComboBoxEdit With {.Name = "ComboBox35"}
        _comboBoxEdit1 = New DevExpress.XtraEditors.ComboBoxEdit With {.Name = "ComboBoxEdit1"}
        _copyCountSpin = New DevExpress.XtraEditors.SpinEdit With {.Name = "CopyCountSpin"}
        _customVisibleTimeCheck = New DevExpress.XtraEditors.CheckEdit With {.Name = "CustomVisibleTimeCheck"}
        _discountSwitch = New DevExpress.XtraEditors.ToggleSwitch With {.Name = "DiscountSwitch"}
        _emailSubjectEdit = New DevExpress.XtraEditors.TextEdit With {.Name = "EmailSubjectEdit"}
        _endpointAddressTextEdit = New DevExpress.XtraEditors.TextEdit With {.Name = "EndpointAddressTextEdit"}
        _endpointPathTextEdit = New DevExpress.XtraEditors.TextEdit With {.Name = "EndpointPathTextEdit"}
        _endpointUserTextEdit = New DevExpress.XtraEditors.TextEdit With {.Name = "EndpointUserTextEdit"}
        _flagACheck = New DevExpress.XtraEditors.CheckEdit With {.Name = "FlagACheck"}
        _focusTargetCombo = New DevExpress.XtraEditors.ComboBoxEdit With {.Name = "FocusTargetCombo"}
        _folderButtonEdit = New DevExpress.XtraEditors.ButtonEdit With {.Name = "FolderButtonEdit"}
        _imageComboBox2 = New DevExpress.XtraEditors.ImageComboBoxEdit With {.Name = "ImageComboBox2"}
        _imageComboBox3 = New DevExpress.XtraEditors.ImageComboBoxEdit With {.Name = "ImageComboBox3"}
        _invoiceFolderButtonEdit = New DevExpress.XtraEditors.ButtonEdit With {.Name = "InvoiceFolderButtonEdit"}
        _labelCountEdit = New DevExpress.XtraEditors.SpinEdit With {.Name = "LabelCountEdit"}
        _codeTextEdit = New DevExpress.XtraEditors.TextEdit With {.Name = "LogPathTextEdit"}
        _loginEdit = New DevExpress.XtraEditors.TextEdit With {.Name = "LoginEdit"}
        _lookUpBox37 = New DevExpress.XtraEditors.LookUpEdit With {.Name = "LookUpBox37"}
        _lookUpBox39 = New DevExpress.XtraEditors.LookUpEdit With {.Name = "LookUpBox39"}
        _lookUpEdit1 = New DevExpress.XtraEditors.LookUpEdit With {.Name = "LookUpEdit1"}
        _lookUpEdit2 = New DevExpress.XtraEditors.LookUpEdit With {.Name = "LookUpEdit2"}
        _customWorkTimeCheck = New DevExpress.XtraEditors.ToggleSwitch With {.Name = "CustomWorkTimeCheck"}
        _lunchEndEdit = New DevExpress.XtraEditors.TimeEdit With {.Name = "LunchEndEdit"}
        _lunchStartEdit = New DevExpress.XtraEditors.TimeEdit With {.Name = "LunchStartEdit"}
        _memoBox31 = New DevExpress.XtraEditors.MemoEdit With {.Name = "MemoBox31"}
        _modeComboBox = New DevExpress.XtraEditors.ComboBoxEdit With {.Name = "ModeComboBox"}
        _nextNumberSpin = New DevExpress.XtraEditors.SpinEdit With {.Name = "NextNumberSpin"}
        _optionsControl1 = New DevExpress.XtraEditors.TextEdit With {.Name = "OptionsControl1"}
        _optionsControl2 = New DevExpress.XtraEditors.TextEdit With {.Name = "OptionsControl2"}
        _orderSettingSwitch = New DevExpress.XtraEditors.ToggleSwitch With {.Name = "OrderSettingSwitch"}
        _outputFileTextEdit = New DevExpress.XtraEditors.TextEdit With {.Name = "OutputFileTextEdit"}
        _passwordEdit = New DevExpress.XtraEditors.TextEdit With {.Name = "PasswordEdit"}
        _paymentRadioGroup = New DevExpress.XtraEditors.RadioGroup With {.Name = "PaymentRadioGroup"}
        _portCombo = New DevExpress.XtraEditors.ComboBoxEdit With {.Name = "PortCombo"}
        _primaryButtonEdit = New DevExpress.XtraEditors.ButtonEdit With {.Name = "PrimaryButtonEdit"}
        _printBarcodesSwitch = New DevExpress.XtraEditors.ToggleSwitch With {.Name = "PrintBarcodesSwitch"}
        _printCfReceiptEdit = New DevExpress.XtraEditors.CheckEdit With {.Name = "PrintCfReceiptEdit"}
        _printFormatCombo = New DevExpress.XtraEditors.ComboBoxEdit With {.Name = "PrintFormatCombo"}
        _printerStatusEdit = New DevExpress.XtraEditors.TextEdit With {.Name = "PrinterStatusEdit"}
        _programToggle = New DevExpress.XtraEditors.ToggleSwitch With {.Name = "ProgramToggle"}
        _progressiveNumberEdit = New DevExpress.XtraEditors.SpinEdit With {.Name = "ProgressiveNumberEdit"}
        _radioBox59 = New DevExpress.XtraEditors.RadioGroup With {.Name = "RadioBox59"}
        _receiptBarcodeSwitch = New DevExpress.XtraEditors.ToggleSwitch With {.Name = "ReceiptBarcodeSwitch"}
        _receiptTextEdit = New DevExpress.XtraEditors.TextEdit With {.Name = "ReceiptTextEdit"}
        _roundingCheck = New DevExpress.XtraEditors.CheckEdit With {.Name = "RoundingCheck"}
        _rowHeightEdit = New DevExpress.XtraEditors.SpinEdit With {.Name = "RowHeightEdit"}
        _secondaryButtonEdit = New DevExpress.XtraEditors.ButtonEdit With {.Name = "SecondaryButtonEdit"}
        _securityModeCombo = New DevExpress.XtraEditors.ComboBoxEdit With {.Name = "SecurityModeCombo"}
        _simpleButton1 = New DevExpress.XtraEditors.SimpleButton With {.Name = "SimpleButton1"}
        _singlePaymentButtonEdit = New DevExpress.XtraEditors.CheckEdit With {.Name = "SinglePaymentButtonEdit"}
        _smtpHostEdit = New DevExpress.XtraEditors.TextEdit With {.Name = "SmtpHostEdit"}
        _smtpPasswordEdit = New DevExpress.XtraEditors.TextEdit With {.Name = "SmtpPasswordEdit"}
        _smtpPortEdit = New DevExpress.XtraEditors.SpinEdit With {.Name = "SmtpPortEdit"}
        _smtpUserEdit = New DevExpress.XtraEditors.TextEdit With {.Name = "SmtpUserEdit"}
        _spinBox05 = New DevExpress.XtraEditors.SpinEdit With {.Name = "SpinBox05"}
        _spinBox20 = New DevExpress.XtraEditors.SpinEdit With {.Name = "SpinBox20"}
        _spinBox26 = New DevExpress.XtraEditors.SpinEdit With {.Name = "SpinBox26"}
        _spinBox73 = New DevExpress.XtraEditors.SpinEdit With {.Name = "SpinBox73"}
        _spinBox74 = New DevExpress.XtraEditors.SpinEdit With {.Name = "SpinBox74"}
        _spinBox77 = New DevExpress.XtraEditors.SpinEdit With {.Name = "SpinBox77"}
        _spinEdit1 = New DevExpress.XtraEditors.SpinEdit With {.Name = "SpinEdit1"}
        _spinEdit2 = New DevExpress.XtraEditors.SpinEdit With {.Name = "SpinEdit2"}
        _spinEdit3 = New DevExpress.XtraEditors.SpinEdit With {.Name = "SpinEdit3"}
        _spinEdit4 = New DevExpress.XtraEditors.SpinEdit With {.Name = "SpinEdit4"}
        _spinEdit5 = New DevExpress.XtraEditors.SpinEdit With {.Name = "SpinEdit5"}
        _spinEdit6 = New DevExpress.XtraEditors.SpinEdit With {.Name = "SpinEdit6"}
        _spinEdit7 = New DevExpress.XtraEditors.SpinEdit With {.Name = "SpinEdit7"}
        _spinEdit8 = New DevExpress.XtraEditors.SpinEdit With {.Name = "SpinEdit8"}
        _spinEdit9 = New DevExpress.XtraEditors.SpinEdit With {.Name = "SpinEdit9"}
        _spokenReceiptComboBox = New DevExpress.XtraEditors.ComboBoxEdit With {.Name = "SpokenReceiptComboBox"}
        _startOffsetCombo = New DevExpress.XtraEditors.ComboBoxEdit With {.Name = "StartOffsetCombo"}
        _storedCodeEdit = New DevExpress.XtraEditors.TextEdit With {.Name = "StoredCodeEdit"}
        _storedPrinterEdit = New DevExpress.XtraEditors.ButtonEdit With {.Name = "StoredPrinterEdit"}
        _storedVersionEdit = New DevExpress.XtraEditors.SpinEdit With {.Name = "StoredVersionEdit"}
        _switch44 = New DevExpress.XtraEditors.ToggleSwitch With {.Name = "Switch44"}
        _switch69 = New DevExpress.XtraEditors.ToggleSwitch With {.Name = "Switch69"}
        _switch71 = New DevExpress.XtraEditors.ToggleSwitch With {.Name = "Switch71"}
        _textBox58 = New DevExpress.XtraEditors.TextEdit With {.Name = "TextBox58"}
        _toggleSwitch1 = New DevExpress.XtraEditors.ToggleSwitch With {.Name = "ToggleSwitch1"}
        _toggleSwitch2 = New DevExpress.XtraEditors.ToggleSwitch With {.Name = "ToggleSwitch2"}
        _toggleSwitch3 = New DevExpress.XtraEditors.ToggleSwitch With {.Name = "ToggleSwitch3"}
        _trackBar1 = New DevExpress.XtraEditors.TrackBarControl With {.Name = "TrackBar1"}
        _weekDaysEdit = New DevExpress.XtraScheduler.UI.WeekDaysCheckEdit With {.Name = "WeekDaysEdit"}
        _dayEndTimeEdit = New DevExpress.XtraEditors.TimeEdit With {.Name = "DayEndTimeEdit"}
        _dayStartTimeEdit = New DevExpress.XtraEditors.TimeEdit With {.Name = "DayStartTimeEdit"}
        _dataSession41 = New DevExpress.Xpo.Session(_components)
        _seriesCollection = New DevExpress.Xpo.XPCollection(_dataSession41, GetType(CALTEVEX.COM.dati.fattureSerie))
        _seriesGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Dim seriesGrid As New DevExpress.XtraGrid.GridControl With {.Name = "SeriesGrid", .MainView = _seriesGridView, .DataSource = _seriesCollection}
        AddHandler _seriesGridView.CustomUnboundColumnData, AddressOf HandleCustomColumnData
        Dim buttons As New List(Of Control)
        For Each h In New KeyValuePair(Of String, EventHandler)() {New KeyValuePair(Of String, EventHandler)("OkButton", AddressOf OkButtonClick), New KeyValuePair(Of String, EventHandler)("CancelButton", AddressOf CancelButtonClick), New KeyValuePair(Of String, EventHandler)("Maintenance", AddressOf OnMaintenanceClick), New KeyValuePair(Of String, EventHandler)("ShowStatus", AddressOf OnShowStatusClick), New KeyValuePair(Of String, EventHandler)("DeleteFiles", AddressOf OnDeleteFilesClick), New KeyValuePair(Of String, EventHandler)("ResetData", AddressOf OnResetDataClick), New KeyValuePair(Of String, EventHandler)("OpenDialog", AddressOf OnOpenDialogClick), New KeyValuePair(Of String, EventHandler)("Rebuild", AddressOf OnRebuildClick), New KeyValuePair(Of String, EventHandler)("OpenForm", AddressOf OnOpenFormClick), New KeyValuePair(Of String, EventHandler)("ShowDetailsDialog", AddressOf ShowDetailsDialog), New KeyValuePair(Of String, EventHandler)("CreateInvoiceSeries", AddressOf CreateInvoiceSeries), New KeyValuePair(Of String, EventHandler)("SetSeriesAsDefault", AddressOf SetSeriesAsDefault)}
            Dim b As New SimpleButton With {.Name = h.Key, .Text = h.Key}
            AddHandler b.Click, h.Value
            buttons.Add(b)
        Next
        AcceptButton = DirectCast(buttons(0), IButtonControl)
        CancelButton = DirectCast(buttons(1), IButtonControl)
        AddHandler _folderButtonEdit.ButtonClick, AddressOf FolderButtonPressed
        AddHandler _buttonBox18.ButtonClick, AddressOf OnFolderButtonPressed
        AddHandler _buttonEdit1.ButtonClick, AddressOf EditTextValueDialog
        AddHandler _invoiceFolderButtonEdit.ButtonClick, AddressOf BrowseFolder
        AddHandler _passwordEdit.EditValueChanged, AddressOf CopyTextToTag
        AddHandler _primaryButtonEdit.ButtonClick, AddressOf PrinterButtonPressed
        AddHandler _secondaryButtonEdit.ButtonClick, AddressOf PrinterButtonPressed
        AddHandler _storedPrinterEdit.ButtonClick, AddressOf PrinterButtonPressed
        AddHandler _modeComboBox.SelectedIndexChanged, AddressOf OnModeChanged
        AddHandler _imageComboBox3.SelectedIndexChanged, AddressOf OnSelectionChanged
        AddHandler _checkBox64.CheckedChanged, AddressOf OnCheckboxChanged
        AddHandler _customWorkTimeCheck.CheckedChanged, AddressOf ToggleTimeEditorsEnabled
        AddHandler _roundingCheck.CheckedChanged, AddressOf SyncEnabledWithCheckbox
        AddHandler _toggleSwitch3.CheckedChanged, AddressOf SyncQuantityDecimalsEnabled
        AddHandler _programToggle.CheckedChanged, AddressOf WarnIfSeriesExist
        For i As Integer = 0 To 10
            _authMethodCombo.Properties.Items.Add(i.ToString())
            _comboBox03.Properties.Items.Add(i.ToString())
            _comboBox35.Properties.Items.Add(i.ToString())
            _comboBoxEdit1.Properties.Items.Add(i.ToString())
            _focusTargetCombo.Properties.Items.Add(i.ToString())
            _modeComboBox.Properties.Items.Add(i.ToString())
            _portCombo.Properties.Items.Add(i.ToString())
            _printFormatCombo.Properties.Items.Add(i.ToString())
            _securityModeCombo.Properties.Items.Add(i.ToString())
            _spokenReceiptComboBox.Properties.Items.Add(i.ToString())
            _startOffsetCombo.Properties.Items.Add(i.ToString())
            _printModeComboBox.Properties.Items.Add(New DevExpress.XtraEditors.Controls.ImageComboBoxItem(i.ToString(), CShort(i)))
            _imageComboBox2.Properties.Items.Add(New DevExpress.XtraEditors.Controls.ImageComboBoxItem(i.ToString(), i))
            _imageComboBox3.Properties.Items.Add(New DevExpress.XtraEditors.Controls.ImageComboBoxItem(i.ToString(), i))
            _paymentRadioGroup.Properties.Items.Add(New DevExpress.XtraEditors.Controls.RadioGroupItem(CShort(i), i.ToString()))
            _radioBox59.Properties.Items.Add(New DevExpress.XtraEditors.Controls.RadioGroupItem(CShort(i), i.ToString()))
        Next
        Dim priceLists As New DevExpress.Xpo.XPCollection(_dataSession41, GetType(CALTEVEX.COM.dati.listino))
        _lookUpEdit1.Properties.DataSource = priceLists : _lookUpEdit1.Properties.ValueMember = "gid" : _lookUpEdit1.Properties.DisplayMember = "descrizione"
        _lookUpEdit2.Properties.DataSource = priceLists : _lookUpEdit2.Properties.ValueMember = "gid" : _lookUpEdit2.Properties.DisplayMember = "descrizione"
        Dim y As Integer = 0
        For Each c As Control In New Control() {_printModeComboBox, _summaryCodeTextEdit, _accessTokenEdit, _appIdEdit, _authMethodCombo, _autoPrintCheck, _autoSendSwitch, _boolFlagSwitch, _button09, _buttonBox18, _buttonBox55, _buttonEdit1, _categoryLookUpEdit, _checkBox08, _checkBox14, _checkBox22, _checkBox25, _checkBox49, _checkBox51, _checkBox52, _checkBox64, _checkEdit1, _checkEdit2, _checkEdit3, _clientCodeEdit, _codeSeparatorTextEdit, _comboBox03, _comboBox35, _comboBoxEdit1, _copyCountSpin, _customVisibleTimeCheck, _discountSwitch, _emailSubjectEdit, _endpointAddressTextEdit, _endpointPathTextEdit, _endpointUserTextEdit, _flagACheck, _focusTargetCombo, _folderButtonEdit, _imageComboBox2, _imageComboBox3, _invoiceFolderButtonEdit, _labelCountEdit, _codeTextEdit, _loginEdit, _lookUpBox37, _lookUpBox39, _lookUpEdit1, _lookUpEdit2, _customWorkTimeCheck, _lunchEndEdit, _lunchStartEdit, _memoBox31, _modeComboBox, _nextNumberSpin, _optionsControl1, _optionsControl2, _orderSettingSwitch, _outputFileTextEdit, _passwordEdit, _paymentRadioGroup, _portCombo, _primaryButtonEdit, _printBarcodesSwitch, _printCfReceiptEdit, _printFormatCombo, _printerStatusEdit, _programToggle, _progressiveNumberEdit, _radioBox59, _receiptBarcodeSwitch, _receiptTextEdit, _roundingCheck, _rowHeightEdit, _secondaryButtonEdit, _securityModeCombo, _simpleButton1, _singlePaymentButtonEdit, _smtpHostEdit, _smtpPasswordEdit, _smtpPortEdit, _smtpUserEdit, _spinBox05, _spinBox20, _spinBox26, _spinBox73, _spinBox74, _spinBox77, _spinEdit1, _spinEdit2, _spinEdit3, _spinEdit4, _spinEdit5, _spinEdit6, _spinEdit7, _spinEdit8, _spinEdit9, _spokenReceiptComboBox, _startOffsetCombo, _storedCodeEdit, _storedPrinterEdit, _storedVersionEdit, _switch44, _switch69, _switch71, _textBox58, _toggleSwitch1, _toggleSwitch2, _toggleSwitch3, _trackBar1, _weekDaysEdit, _dayEndTimeEdit, _dayStartTimeEdit, seriesGrid}.Concat(buttons)
            _layoutControl.Controls.Add(c)
            Dim item = _layoutControl.Root.AddItem()
            item.Control = c
            item.Text = c.Name
            item.Location = New Point(0, y)
            item.Size = New Size(640, If(c Is seriesGrid, 160, 26))
            y += item.Size.Height + 2
        Next
        _layoutGroup10 = New DevExpress.XtraLayout.LayoutControlGroup With {.Name = "LayoutGroup10"}
        _layoutGroup13 = New DevExpress.XtraLayout.LayoutControlGroup With {.Name = "LayoutGroup13"}
        _layoutGroup3 = New DevExpress.XtraLayout.LayoutControlGroup With {.Name = "LayoutGroup3"}
        _layoutGroup47 = New DevExpress.XtraLayout.LayoutControlGroup With {.Name = "LayoutGroup47"}
        _layoutGroup6 = New DevExpress.XtraLayout.LayoutControlGroup With {.Name = "LayoutGroup6"}
        _layoutGroup7 = New DevExpress.XtraLayout.LayoutControlGroup With {.Name = "LayoutGroup7"}
        _layoutItem19 = New DevExpress.XtraLayout.LayoutControlItem With {.Name = "LayoutItem19"}
        _layoutItem25 = New DevExpress.XtraLayout.LayoutControlItem With {.Name = "LayoutItem25"}
        _layoutItem4 = New DevExpress.XtraLayout.LayoutControlItem With {.Name = "LayoutItem4"}
        _layoutItem48 = New DevExpress.XtraLayout.LayoutControlItem With {.Name = "LayoutItem48"}
        _layoutItem5 = New DevExpress.XtraLayout.LayoutControlItem With {.Name = "LayoutItem5"}
        _modeLayoutItem1 = New DevExpress.XtraLayout.LayoutControlItem With {.Name = "ModeLayoutItem1"}
        _modeLayoutItem2 = New DevExpress.XtraLayout.LayoutControlItem With {.Name = "ModeLayoutItem2"}
        _modeLayoutItem3 = New DevExpress.XtraLayout.LayoutControlItem With {.Name = "ModeLayoutItem3"}
        _settingsTabGroup = New DevExpress.XtraLayout.TabbedControlGroup With {.Name = "SettingsTabGroup"}
        Controls.Add(_layoutControl)
        ClientSize = New Size(700, 600)
    End Sub

    ''' <summary>
    ''' Each editor field below is created in InitializeComponent with a Name, and the layout loop
    ''' uses that Name as the caption of the editor's item, so changing a Name changes the label the
    ''' user sees. Items are stacked in one column at x 0, each 640 wide and 26 high with a 2 pixel
    ''' gap, so the first three land at y 0, 28 and 56.
    ''' </summary>
    Private _accessTokenEdit As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' Returns the field as it stands, with no null check; before InitializeComponent has run the
    ''' field is still Nothing, and the same holds for every accessor in this part.
    ''' </summary>
    Friend Function GetAccessTokenTextEdit() As DevExpress.XtraEditors.TextEdit
        Return _accessTokenEdit
    End Function
    ''' <summary>
    ''' Returns the image combo created as PrintModeComboBox, whose eleven items carry Short values
    ''' 0 to 10, so its EditValue is a Short, while the other two image combos hold Integer values.
    ''' </summary>
    Friend Function GetPaymentLedgerModeComboBox() As DevExpress.XtraEditors.ImageComboBoxEdit
        Return _printModeComboBox
    End Function
    Private _appIdEdit As DevExpress.XtraEditors.TextEdit
    Friend Function GetAppIdEdit() As DevExpress.XtraEditors.TextEdit
        Return _appIdEdit
    End Function
    ''' <summary>
    ''' Filled with the eleven strings "0" to "10", like every plain ComboBoxEdit here, so the
    ''' selected value is text and a caller wanting a number has to convert it.
    ''' </summary>
    Private _authMethodCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend Function GetAuthMethodCombo() As DevExpress.XtraEditors.ComboBoxEdit
        Return _authMethodCombo
    End Function
    ''' <summary>
    ''' Returns the check editor created under the Name AutoPrintCheck, which is the caption its
    ''' layout item shows.
    ''' </summary>
    Friend Function GetDebugModeCheckEdit() As DevExpress.XtraEditors.CheckEdit
        Return _autoPrintCheck
    End Function
    Private _autoSendSwitch As DevExpress.XtraEditors.ToggleSwitch
    Friend Function GetAutoSendSwitch() As DevExpress.XtraEditors.ToggleSwitch
        Return _autoSendSwitch
    End Function
    ''' <summary>
    ''' The switch returned here was created as BoolFlagSwitch, and that Name is its caption in the
    ''' layout.
    ''' </summary>
    Private _boolFlagSwitch As DevExpress.XtraEditors.ToggleSwitch
    Friend Function GetElectronicInvoiceSwitch() As DevExpress.XtraEditors.ToggleSwitch
        Return _boolFlagSwitch
    End Function
    ''' <summary>
    ''' A TextEdit captioned Button09 in the layout, with no event handler attached in
    ''' InitializeComponent.
    ''' </summary>
    Private _button09 As DevExpress.XtraEditors.TextEdit
    Friend Function GetButton09() As DevExpress.XtraEditors.TextEdit
        Return _button09
    End Function
    ''' <summary>
    ''' Its ButtonClick goes to OnFolderButtonPressed, which is a different handler from the
    ''' FolderButtonPressed wired to _folderButtonEdit, so the two folder editors react separately.
    ''' </summary>
    Private _buttonBox18 As DevExpress.XtraEditors.ButtonEdit
    Friend Function GetCustomDataPathButtonEdit() As DevExpress.XtraEditors.ButtonEdit
        Return _buttonBox18
    End Function
    Private _buttonBox55 As DevExpress.XtraEditors.ButtonEdit
    Friend Function GetPrivacyPrinterButtonEdit() As DevExpress.XtraEditors.ButtonEdit
        Return _buttonBox55
    End Function
    ''' <summary>
    ''' Its ButtonClick goes to EditTextValueDialog.
    ''' </summary>
    Private _buttonEdit1 As DevExpress.XtraEditors.ButtonEdit
    Friend Function GetImageFolderButtonEdit() As DevExpress.XtraEditors.ButtonEdit
        Return _buttonEdit1
    End Function
    Private _categoryLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend Function GetDefaultCategoryEdit() As DevExpress.XtraEditors.LookUpEdit
        Return _categoryLookUpEdit
    End Function
    Private _checkBox08 As DevExpress.XtraEditors.CheckEdit
    Friend Function GetSizeManagementCheckEdit() As DevExpress.XtraEditors.CheckEdit
        Return _checkBox08
    End Function
    Private _checkBox14 As DevExpress.XtraEditors.CheckEdit
    Friend Function GetCashPaymentDialogCheckEdit() As DevExpress.XtraEditors.CheckEdit
        Return _checkBox14
    End Function
    Private _checkBox22 As DevExpress.XtraEditors.CheckEdit
    Friend Function GetSearchUnknownBarcodeCheckEdit() As DevExpress.XtraEditors.CheckEdit
        Return _checkBox22
    End Function
    Private _checkBox25 As DevExpress.XtraEditors.CheckEdit
    Friend Function GetAffiliateCommissionsCheckEdit() As DevExpress.XtraEditors.CheckEdit
        Return _checkBox25
    End Function
    Private _checkBox49 As DevExpress.XtraEditors.CheckEdit
    Friend Function GetMaximizeWindowsCheckEdit() As DevExpress.XtraEditors.CheckEdit
        Return _checkBox49
    End Function
    Private _checkBox51 As DevExpress.XtraEditors.CheckEdit
    Friend Function GetCupManagementCheckEdit() As DevExpress.XtraEditors.CheckEdit
        Return _checkBox51
    End Function
    Private _checkBox52 As DevExpress.XtraEditors.CheckEdit
    Friend Function GetPrivacyReportCheckEdit() As DevExpress.XtraEditors.CheckEdit
        Return _checkBox52
    End Function
    ''' <summary>
    ''' Of the CheckBox-numbered fields, only this one gets a handler in InitializeComponent: its
    ''' CheckedChanged goes to OnCheckboxChanged.
    ''' </summary>
    Private _checkBox64 As DevExpress.XtraEditors.CheckEdit
    Friend Function GetCustomerBalanceCheckEdit() As DevExpress.XtraEditors.CheckEdit
        Return _checkBox64
    End Function
    Private _checkEdit1 As DevExpress.XtraEditors.CheckEdit
    Friend Function GetGiftReceiptBarcodeCheckEdit() As DevExpress.XtraEditors.CheckEdit
        Return _checkEdit1
    End Function
    Private _checkEdit2 As DevExpress.XtraEditors.CheckEdit
    Friend Function GetAutoImportSupplierOrdersCheckEdit() As DevExpress.XtraEditors.CheckEdit
        Return _checkEdit2
    End Function
    Private _checkEdit3 As DevExpress.XtraEditors.CheckEdit
    Friend Function GetGiftReceiptPerArticleCheckEdit() As DevExpress.XtraEditors.CheckEdit
        Return _checkEdit3
    End Function
    Private _clientCodeEdit As DevExpress.XtraEditors.TextEdit
    Friend Function GetClientCodeTextEdit() As DevExpress.XtraEditors.TextEdit
        Return _clientCodeEdit
    End Function
    Private _codeSeparatorTextEdit As DevExpress.XtraEditors.TextEdit
    Friend Function GetCodeSeparatorTextEdit() As DevExpress.XtraEditors.TextEdit
        Return _codeSeparatorTextEdit
    End Function
    ''' <summary>
    ''' Holds the same eleven text items, "0" to "10", as the other plain combos, so choosing the
    ''' fourth entry gives index 3 and text "3".
    ''' </summary>
    Private _comboBox03 As DevExpress.XtraEditors.ComboBoxEdit
    Friend Function GetInsertPositionComboBox() As DevExpress.XtraEditors.ComboBoxEdit
        Return _comboBox03
    End Function
    Private _comboBox35 As DevExpress.XtraEditors.ComboBoxEdit
    Friend Function GetNotificationModeComboBox() As DevExpress.XtraEditors.ComboBoxEdit
        Return _comboBox35
    End Function
    Private _comboBoxEdit1 As DevExpress.XtraEditors.ComboBoxEdit
    Friend Function GetPrinterModelComboBox() As DevExpress.XtraEditors.ComboBoxEdit
        Return _comboBoxEdit1
    End Function
    Private _copyCountSpin As DevExpress.XtraEditors.SpinEdit
    Friend Function GetCopyCountSpinEdit() As DevExpress.XtraEditors.SpinEdit
        Return _copyCountSpin
    End Function
    Private _customVisibleTimeCheck As DevExpress.XtraEditors.CheckEdit
    Friend Function GetCustomVisibleTimeCheck() As DevExpress.XtraEditors.CheckEdit
        Return _customVisibleTimeCheck
    End Function
    ''' <summary>
    ''' The XPO Session is created with the form's component container, which registers it there.
    ''' Both XPCollections built in InitializeComponent, the fattureSerie series and the listino
    ''' price lists, load through this one session, so objects from either belong to it and share
    ''' its state.
    ''' </summary>
    Private _dataSession41 As DevExpress.Xpo.Session
    Friend Function GetDataSession() As DevExpress.Xpo.Session
        Return _dataSession41
    End Function
    Friend Function GetDiscountSwitch() As DevExpress.XtraEditors.ToggleSwitch
        Return _discountSwitch
    End Function
    Private _emailSubjectEdit As DevExpress.XtraEditors.TextEdit
    Friend Function GetEmailSubjectTextEdit() As DevExpress.XtraEditors.TextEdit
        Return _emailSubjectEdit
    End Function
    ''' <summary>
    ''' Returns the editor created under the Name EndpointAddressTextEdit, which is also its
    ''' caption.
    ''' </summary>
    Private _endpointAddressTextEdit As DevExpress.XtraEditors.TextEdit
    Friend Function GetMailRecipientTextEdit() As DevExpress.XtraEditors.TextEdit
        Return _endpointAddressTextEdit
    End Function
    ''' <summary>
    ''' The editor returned here was created as EndpointPathTextEdit, and that Name is what its
    ''' layout item shows.
    ''' </summary>
    Private _endpointPathTextEdit As DevExpress.XtraEditors.TextEdit
    Friend Function GetCalendarYearTextEdit() As DevExpress.XtraEditors.TextEdit
        Return _endpointPathTextEdit
    End Function
    Private _endpointUserTextEdit As DevExpress.XtraEditors.TextEdit
    Friend Function GetReportRecipientTextEdit() As DevExpress.XtraEditors.TextEdit
        Return _endpointUserTextEdit
    End Function
    Private _flagACheck As DevExpress.XtraEditors.CheckEdit
    Friend Function GetPrintDiscountLineCheckEdit() As DevExpress.XtraEditors.CheckEdit
        Return _flagACheck
    End Function
    Private _focusTargetCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend Function GetFocusTargetComboBox() As DevExpress.XtraEditors.ComboBoxEdit
        Return _focusTargetCombo
    End Function
    ''' <summary>
    ''' Its ButtonClick goes to FolderButtonPressed.
    ''' </summary>
    Private _folderButtonEdit As DevExpress.XtraEditors.ButtonEdit
    Friend Function GetStoredFolderEdit() As DevExpress.XtraEditors.ButtonEdit
        Return _folderButtonEdit
    End Function
    ''' <summary>
    ''' Its items carry Integer values 0 to 10 with the same text, so EditValue is an Integer equal
    ''' to the chosen item's position.
    ''' </summary>
    Private _imageComboBox2 As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend Function GetImageComboBox2() As DevExpress.XtraEditors.ImageComboBoxEdit
        Return _imageComboBox2
    End Function
    ''' <summary>
    ''' SelectedIndexChanged goes to OnSelectionChanged, and the items carry Integer values 0 to 10,
    ''' so selecting the fifth item gives index 4 and EditValue 4.
    ''' </summary>
    Private _imageComboBox3 As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend Function GetArticleCodeTypeComboBox() As DevExpress.XtraEditors.ImageComboBoxEdit
        Return _imageComboBox3
    End Function
    ''' <summary>
    ''' Its ButtonClick goes to BrowseFolder.
    ''' </summary>
    Private _invoiceFolderButtonEdit As DevExpress.XtraEditors.ButtonEdit
    Friend Function GetInvoiceFolderButtonEdit() As DevExpress.XtraEditors.ButtonEdit
        Return _invoiceFolderButtonEdit
    End Function
    Private _labelCountEdit As DevExpress.XtraEditors.SpinEdit
    Friend Function GetLabelCountSpinEdit() As DevExpress.XtraEditors.SpinEdit
        Return _labelCountEdit
    End Function
    ''' <summary>
    ''' The six layout groups, the five layout items, the three mode items and the tab group are
    ''' each created at the end of InitializeComponent with only a Name set, after the editor column
    ''' has been stacked, so none of them changes the y positions computed in that loop.
    ''' </summary>
    Private _layoutGroup10 As DevExpress.XtraLayout.LayoutControlGroup
    Friend Function GetLayoutGroup10() As DevExpress.XtraLayout.LayoutControlGroup
        Return _layoutGroup10
    End Function
    Private _layoutGroup13 As DevExpress.XtraLayout.LayoutControlGroup
    Friend Function GetLayoutGroup13() As DevExpress.XtraLayout.LayoutControlGroup
        Return _layoutGroup13
    End Function
    Private _layoutGroup3 As DevExpress.XtraLayout.LayoutControlGroup
    Friend Function GetLayoutGroup3() As DevExpress.XtraLayout.LayoutControlGroup
        Return _layoutGroup3
    End Function
    Private _layoutGroup47 As DevExpress.XtraLayout.LayoutControlGroup
    Friend Function GetLayoutGroup47() As DevExpress.XtraLayout.LayoutControlGroup
        Return _layoutGroup47
    End Function
    Private _layoutGroup6 As DevExpress.XtraLayout.LayoutControlGroup
    Friend Function GetLayoutGroup6() As DevExpress.XtraLayout.LayoutControlGroup
        Return _layoutGroup6
    End Function
    Private _layoutGroup7 As DevExpress.XtraLayout.LayoutControlGroup
    Friend Function GetLayoutGroup7() As DevExpress.XtraLayout.LayoutControlGroup
        Return _layoutGroup7
    End Function
    Private _layoutItem19 As DevExpress.XtraLayout.LayoutControlItem
    Friend Function GetLayoutItem19() As DevExpress.XtraLayout.LayoutControlItem
        Return _layoutItem19
    End Function
    Private _layoutItem25 As DevExpress.XtraLayout.LayoutControlItem
    Friend Function GetLayoutItem25() As DevExpress.XtraLayout.LayoutControlItem
        Return _layoutItem25
    End Function
    Private _layoutItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend Function GetLayoutItem4() As DevExpress.XtraLayout.LayoutControlItem
        Return _layoutItem4
    End Function
    Private _layoutItem48 As DevExpress.XtraLayout.LayoutControlItem
    Friend Function GetLayoutItem48() As DevExpress.XtraLayout.LayoutControlItem
        Return _layoutItem48
    End Function
    Private _layoutItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend Function GetLayoutItem5() As DevExpress.XtraLayout.LayoutControlItem
        Return _layoutItem5
    End Function
    ''' <summary>
    ''' Returns the TextEdit held in _codeTextEdit, which was created with the Name LogPathTextEdit
    ''' and shows that caption.
    ''' </summary>
    Friend Function GetPortalSessionTextEdit() As DevExpress.XtraEditors.TextEdit
        Return _codeTextEdit
    End Function
    Private _loginEdit As DevExpress.XtraEditors.TextEdit
    Friend Function GetLoginTextEdit() As DevExpress.XtraEditors.TextEdit
        Return _loginEdit
    End Function
    Private _lookUpBox37 As DevExpress.XtraEditors.LookUpEdit
    Friend Function GetLookUpBox37() As DevExpress.XtraEditors.LookUpEdit
        Return _lookUpBox37
    End Function
    Private _lookUpBox39 As DevExpress.XtraEditors.LookUpEdit
    Friend Function GetLookUpBox39() As DevExpress.XtraEditors.LookUpEdit
        Return _lookUpBox39
    End Function
    ''' <summary>
    ''' _lookUpEdit1 and _lookUpEdit2 use the very same XPCollection of listino objects as
    ''' DataSource, so both lists always show the same rows. ValueMember gid makes EditValue the
    ''' row's gid, while descrizione is the text displayed; a row with gid 7 and descrizione "Base"
    ''' shows "Base" and yields 7.
    ''' </summary>
    Private _lookUpEdit1 As DevExpress.XtraEditors.LookUpEdit
    Friend Function GetPreferredPriceListLookUp() As DevExpress.XtraEditors.LookUpEdit
        Return _lookUpEdit1
    End Function
    ''' <summary>
    ''' Shares its collection object with _lookUpEdit1, so any change to that collection appears in
    ''' both lists at once.
    ''' </summary>
    Private _lookUpEdit2 As DevExpress.XtraEditors.LookUpEdit
    Friend Function GetMainPriceListLookUp() As DevExpress.XtraEditors.LookUpEdit
        Return _lookUpEdit2
    End Function
    ''' <summary>
    ''' This is a ToggleSwitch, not a CheckEdit, and the accessor returns that type; its
    ''' CheckedChanged goes to ToggleTimeEditorsEnabled.
    ''' </summary>
    Private _customWorkTimeCheck As DevExpress.XtraEditors.ToggleSwitch
    Friend Function GetCustomWorkTimeCheck() As DevExpress.XtraEditors.ToggleSwitch
        Return _customWorkTimeCheck
    End Function
    ''' <summary>
    ''' One of the TimeEdits laid out with the others; InitializeComponent sets only its Name.
    ''' </summary>
    Private _lunchEndEdit As DevExpress.XtraEditors.TimeEdit
    Friend Function GetLunchEndTimeEdit() As DevExpress.XtraEditors.TimeEdit
        Return _lunchEndEdit
    End Function
    Private _lunchStartEdit As DevExpress.XtraEditors.TimeEdit
    Friend Function GetLunchStartTimeEdit() As DevExpress.XtraEditors.TimeEdit
        Return _lunchStartEdit
    End Function
    Private _memoBox31 As DevExpress.XtraEditors.MemoEdit
    Friend Function GetEmailBodyMemoEdit() As DevExpress.XtraEditors.MemoEdit
        Return _memoBox31
    End Function
    ''' <summary>
    ''' SelectedIndexChanged goes to OnModeChanged; with items "0" to "10", picking the third entry
    ''' gives index 2 and text "2".
    ''' </summary>
    Friend Function GetModeComboBox() As DevExpress.XtraEditors.ComboBoxEdit
        Return _modeComboBox
    End Function
    ''' <summary>
    ''' Created with a Name only, separate from the layout items the loop adds to Root for each
    ''' editor.
    ''' </summary>
    Private _modeLayoutItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend Function GetModeLayoutItem1() As DevExpress.XtraLayout.LayoutControlItem
        Return _modeLayoutItem1
    End Function
    Private _modeLayoutItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend Function GetModeLayoutItem2() As DevExpress.XtraLayout.LayoutControlItem
        Return _modeLayoutItem2
    End Function
    Private _modeLayoutItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend Function GetModeLayoutItem3() As DevExpress.XtraLayout.LayoutControlItem
        Return _modeLayoutItem3
    End Function
    Private _nextNumberSpin As DevExpress.XtraEditors.SpinEdit
    Friend Function GetNextNumberSpinEdit() As DevExpress.XtraEditors.SpinEdit
        Return _nextNumberSpin
    End Function
    ''' <summary>
    ''' A TextEdit captioned OptionsControl1; no handler is attached to it in InitializeComponent.
    ''' </summary>
    Private _optionsControl1 As DevExpress.XtraEditors.TextEdit
    Friend Function GetOptionsControl1() As DevExpress.XtraEditors.TextEdit
        Return _optionsControl1
    End Function
    Private _optionsControl2 As DevExpress.XtraEditors.TextEdit
    Friend Function GetOptionsControl2() As DevExpress.XtraEditors.TextEdit
        Return _optionsControl2
    End Function
    Private _orderSettingSwitch As DevExpress.XtraEditors.ToggleSwitch
    Friend Function GetOrderSettingSwitch() As DevExpress.XtraEditors.ToggleSwitch
        Return _orderSettingSwitch
    End Function
    Private _outputFileTextEdit As DevExpress.XtraEditors.TextEdit
    Friend Function GetOutputFileTextEdit() As DevExpress.XtraEditors.TextEdit
        Return _outputFileTextEdit
    End Function
    ''' <summary>
    ''' EditValueChanged goes to CopyTextToTag, so the handler runs on each change of the editor's
    ''' value, typed or set from code.
    ''' </summary>
    Private _passwordEdit As DevExpress.XtraEditors.TextEdit
    Friend Function GetPasswordTextEdit() As DevExpress.XtraEditors.TextEdit
        Return _passwordEdit
    End Function
    ''' <summary>
    ''' Returns the radio group created as PaymentRadioGroup; its eleven items carry Short values 0
    ''' to 10 with text "0" to "10", so EditValue is a Short.
    ''' </summary>
    Friend Function GetNegativeReceiptVoucherRadioGroup() As DevExpress.XtraEditors.RadioGroup
        Return _paymentRadioGroup
    End Function
    Private _portCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend Function GetPrinterPortComboBox() As DevExpress.XtraEditors.ComboBoxEdit
        Return _portCombo
    End Function
    ''' <summary>
    ''' The primary, secondary and stored printer editors all send ButtonClick to the one
    ''' PrinterButtonPressed handler, which can tell them apart only through its sender argument.
    ''' </summary>
    Friend Function GetPrimaryButtonEdit() As DevExpress.XtraEditors.ButtonEdit
        Return _primaryButtonEdit
    End Function
    Private _printBarcodesSwitch As DevExpress.XtraEditors.ToggleSwitch
    Friend Function GetPrintBarcodesSwitch() As DevExpress.XtraEditors.ToggleSwitch
        Return _printBarcodesSwitch
    End Function
    Private _printCfReceiptEdit As DevExpress.XtraEditors.CheckEdit
    Friend Function GetReadTaxCodeCheckEdit() As DevExpress.XtraEditors.CheckEdit
        Return _printCfReceiptEdit
    End Function
    Private _printFormatCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend Function GetPrinterTypeComboBox() As DevExpress.XtraEditors.ComboBoxEdit
        Return _printFormatCombo
    End Function
    Private _printerStatusEdit As DevExpress.XtraEditors.TextEdit
    Friend Function GetPrinterStatusEdit() As DevExpress.XtraEditors.TextEdit
        Return _printerStatusEdit
    End Function
    ''' <summary>
    ''' CheckedChanged goes to WarnIfSeriesExist, so flipping this switch runs that handler every
    ''' time, before any save.
    ''' </summary>
    Private _programToggle As DevExpress.XtraEditors.ToggleSwitch
    Friend Function GetProgramToggle() As DevExpress.XtraEditors.ToggleSwitch
        Return _programToggle
    End Function
    Private _progressiveNumberEdit As DevExpress.XtraEditors.SpinEdit
    Friend Function GetProgressiveNumberEdit() As DevExpress.XtraEditors.SpinEdit
        Return _progressiveNumberEdit
    End Function
    ''' <summary>
    ''' Built with the same Short-valued items 0 to 10 as the payment radio group, so its EditValue
    ''' is a Short as well.
    ''' </summary>
    Private _radioBox59 As DevExpress.XtraEditors.RadioGroup
    Friend Function GetLaunchModeRadioGroup() As DevExpress.XtraEditors.RadioGroup
        Return _radioBox59
    End Function
    Private _receiptBarcodeSwitch As DevExpress.XtraEditors.ToggleSwitch
    Friend Function GetReceiptBarcodeSwitch() As DevExpress.XtraEditors.ToggleSwitch
        Return _receiptBarcodeSwitch
    End Function
    Private _receiptTextEdit As DevExpress.XtraEditors.TextEdit
    Friend Function GetReceiptTextEdit() As DevExpress.XtraEditors.TextEdit
        Return _receiptTextEdit
    End Function
    ''' <summary>
    ''' Returns _roundingCheck, whose CheckedChanged goes to SyncEnabledWithCheckbox.
    ''' </summary>
    Friend Function GetUseStoredPrinterCheckEdit() As DevExpress.XtraEditors.CheckEdit
        Return _roundingCheck
    End Function
    Private _rowHeightEdit As DevExpress.XtraEditors.SpinEdit
    Friend Function GetRowHeightSpinEdit() As DevExpress.XtraEditors.SpinEdit
        Return _rowHeightEdit
    End Function
    Friend Function GetSecondaryButtonEdit() As DevExpress.XtraEditors.ButtonEdit
        Return _secondaryButtonEdit
    End Function
    Private _securityModeCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend Function GetSecurityModeComboBox() As DevExpress.XtraEditors.ComboBoxEdit
        Return _securityModeCombo
    End Function
    ''' <summary>
    ''' An XPCollection of fattureSerie loaded through _dataSession41 and set as the DataSource of
    ''' the grid named SeriesGrid. That grid lives only in a local variable of InitializeComponent,
    ''' so this collection and _seriesGridView are the handles the form keeps to it.
    ''' </summary>
    Private _seriesCollection As DevExpress.Xpo.XPCollection
    Friend Function GetSeriesCollection() As DevExpress.Xpo.XPCollection
        Return _seriesCollection
    End Function
    ''' <summary>
    ''' The view is the series grid's MainView, and its CustomUnboundColumnData goes to
    ''' HandleCustomColumnData, which supplies the values of any unbound columns in that grid.
    ''' </summary>
    Private _seriesGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend Function GetSeriesGridView() As DevExpress.XtraGrid.Views.Grid.GridView
        Return _seriesGridView
    End Function
    ''' <summary>
    ''' Created with only a Name, after the column of editors has been stacked.
    ''' </summary>
    Private _settingsTabGroup As DevExpress.XtraLayout.TabbedControlGroup
    Friend Function GetSettingsTabGroup() As DevExpress.XtraLayout.TabbedControlGroup
        Return _settingsTabGroup
    End Function
    ''' <summary>
    ''' A SimpleButton laid out among the editors as SimpleButton1. The twelve handler buttons are
    ''' separate objects kept only in a local list; they are added after the grid through Concat,
    ''' and AcceptButton and CancelButton take the first two entries, OkButton and CancelButton, so
    ''' reordering that pair list changes which buttons answer Enter and Escape.
    ''' </summary>
    Private _simpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend Function GetSimpleButton1() As DevExpress.XtraEditors.SimpleButton
        Return _simpleButton1
    End Function
    Private _singlePaymentButtonEdit As DevExpress.XtraEditors.CheckEdit
    Friend Function GetSinglePaymentCheckEdit() As DevExpress.XtraEditors.CheckEdit
        Return _singlePaymentButtonEdit
    End Function
    Private _smtpHostEdit As DevExpress.XtraEditors.TextEdit
    Friend Function GetSmtpHostTextEdit() As DevExpress.XtraEditors.TextEdit
        Return _smtpHostEdit
    End Function
    Private _smtpPasswordEdit As DevExpress.XtraEditors.TextEdit
    Friend Function GetSmtpPasswordTextEdit() As DevExpress.XtraEditors.TextEdit
        Return _smtpPasswordEdit
    End Function
    ''' <summary>
    ''' One of the SpinEdits; InitializeComponent sets only its Name, so range and increment are
    ''' those of the library defaults.
    ''' </summary>
    Private _smtpPortEdit As DevExpress.XtraEditors.SpinEdit
    Friend Function GetSmtpPortSpinEdit() As DevExpress.XtraEditors.SpinEdit
        Return _smtpPortEdit
    End Function
    Private _smtpUserEdit As DevExpress.XtraEditors.TextEdit
    Friend Function GetSmtpUserTextEdit() As DevExpress.XtraEditors.TextEdit
        Return _smtpUserEdit
    End Function
    ''' <summary>
    ''' One of the SpinEdits laid out in the single column with the caption SpinBox05.
    ''' </summary>
    Private _spinBox05 As DevExpress.XtraEditors.SpinEdit
    Friend Function GetSavedDocumentCounterSpinEdit() As DevExpress.XtraEditors.SpinEdit
        Return _spinBox05
    End Function
    Private _spinBox20 As DevExpress.XtraEditors.SpinEdit
    Friend Function GetPrintDelaySpinEdit() As DevExpress.XtraEditors.SpinEdit
        Return _spinBox20
    End Function
    Private _spinBox26 As DevExpress.XtraEditors.SpinEdit
    Friend Function GetAffiliatePercentSpinEdit() As DevExpress.XtraEditors.SpinEdit
        Return _spinBox26
    End Function
    Private _spinBox73 As DevExpress.XtraEditors.SpinEdit
    Friend Function GetNextContractNumberSpinEdit() As DevExpress.XtraEditors.SpinEdit
        Return _spinBox73
    End Function
    ''' <summary>
    ''' Returned by its own accessor under the Name SpinBox74, which is also the caption its layout
    ''' item shows.
    ''' </summary>
    Private _spinBox74 As DevExpress.XtraEditors.SpinEdit
    Friend Function GetSpinBox74() As DevExpress.XtraEditors.SpinEdit
        Return _spinBox74
    End Function
    Private _spinBox77 As DevExpress.XtraEditors.SpinEdit
    Friend Function GetContractCopiesSpinEdit() As DevExpress.XtraEditors.SpinEdit
        Return _spinBox77
    End Function
    Private _spinEdit1 As DevExpress.XtraEditors.SpinEdit
    Friend Function GetSavedDocumentCopiesSpinEdit() As DevExpress.XtraEditors.SpinEdit
        Return _spinEdit1
    End Function
    Private _spinEdit2 As DevExpress.XtraEditors.SpinEdit
    Friend Function GetCreditCardCodeSpinEdit() As DevExpress.XtraEditors.SpinEdit
        Return _spinEdit2
    End Function
    Private _spinEdit3 As DevExpress.XtraEditors.SpinEdit
    Friend Function GetBancomatCodeSpinEdit() As DevExpress.XtraEditors.SpinEdit
        Return _spinEdit3
    End Function
    Private _spinEdit4 As DevExpress.XtraEditors.SpinEdit
    Friend Function GetThumbnailHeightSpinEdit() As DevExpress.XtraEditors.SpinEdit
        Return _spinEdit4
    End Function
    Private _spinEdit5 As DevExpress.XtraEditors.SpinEdit
    Friend Function GetThumbnailWidthSpinEdit() As DevExpress.XtraEditors.SpinEdit
        Return _spinEdit5
    End Function
    ''' <summary>
    ''' Its enabled state is tied to _toggleSwitch3, whose CheckedChanged goes to
    ''' SyncQuantityDecimalsEnabled.
    ''' </summary>
    Private _spinEdit6 As DevExpress.XtraEditors.SpinEdit
    Friend Function GetQuantityDecimalsSpinEdit() As DevExpress.XtraEditors.SpinEdit
        Return _spinEdit6
    End Function
    Private _spinEdit7 As DevExpress.XtraEditors.SpinEdit
    Friend Function GetChequeCodeSpinEdit() As DevExpress.XtraEditors.SpinEdit
        Return _spinEdit7
    End Function
    Private _spinEdit8 As DevExpress.XtraEditors.SpinEdit
    Friend Function GetCodeDigitsSpinEdit() As DevExpress.XtraEditors.SpinEdit
        Return _spinEdit8
    End Function
    Private _spinEdit9 As DevExpress.XtraEditors.SpinEdit
    Friend Function GetCategoryCodeLengthSpinEdit() As DevExpress.XtraEditors.SpinEdit
        Return _spinEdit9
    End Function
    Private _spokenReceiptComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend Function GetSpokenReceiptComboBox() As DevExpress.XtraEditors.ComboBoxEdit
        Return _spokenReceiptComboBox
    End Function
    ''' <summary>
    ''' Returns the combo created as StartOffsetCombo, filled with the same text items "0" to "10".
    ''' </summary>
    Private _startOffsetCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend Function GetStockBlockModeCombo() As DevExpress.XtraEditors.ComboBoxEdit
        Return _startOffsetCombo
    End Function
    Private _storedCodeEdit As DevExpress.XtraEditors.TextEdit
    Friend Function GetStoredCodeTextEdit() As DevExpress.XtraEditors.TextEdit
        Return _storedCodeEdit
    End Function
    Private _storedPrinterEdit As DevExpress.XtraEditors.ButtonEdit
    Friend Function GetStoredPrinterEdit() As DevExpress.XtraEditors.ButtonEdit
        Return _storedPrinterEdit
    End Function
    Private _storedVersionEdit As DevExpress.XtraEditors.SpinEdit
    Friend Function GetStoredVersionSpinEdit() As DevExpress.XtraEditors.SpinEdit
        Return _storedVersionEdit
    End Function
    ''' <summary>
    ''' A ToggleSwitch captioned Switch44; InitializeComponent attaches no handler to it.
    ''' </summary>
    Private _switch44 As DevExpress.XtraEditors.ToggleSwitch
    Friend Function GetOperatorManagementSwitch() As DevExpress.XtraEditors.ToggleSwitch
        Return _switch44
    End Function
    Private _switch69 As DevExpress.XtraEditors.ToggleSwitch
    Friend Function GetSwitch69() As DevExpress.XtraEditors.ToggleSwitch
        Return _switch69
    End Function
    Private _switch71 As DevExpress.XtraEditors.ToggleSwitch
    Friend Function GetTaxCodeValidationSwitch() As DevExpress.XtraEditors.ToggleSwitch
        Return _switch71
    End Function
    Private _textBox58 As DevExpress.XtraEditors.TextEdit
    Friend Function GetLaunchPathTextEdit() As DevExpress.XtraEditors.TextEdit
        Return _textBox58
    End Function
    Private _toggleSwitch1 As DevExpress.XtraEditors.ToggleSwitch
    Friend Function GetToggleSwitch1() As DevExpress.XtraEditors.ToggleSwitch
        Return _toggleSwitch1
    End Function
    Private _toggleSwitch2 As DevExpress.XtraEditors.ToggleSwitch
    Friend Function GetMultiSelectSwitch() As DevExpress.XtraEditors.ToggleSwitch
        Return _toggleSwitch2
    End Function
    ''' <summary>
    ''' CheckedChanged goes to SyncQuantityDecimalsEnabled, so toggling this switch runs that
    ''' handler each time.
    ''' </summary>
    Private _toggleSwitch3 As DevExpress.XtraEditors.ToggleSwitch
    Friend Function GetQuantityDecimalsSwitch() As DevExpress.XtraEditors.ToggleSwitch
        Return _toggleSwitch3
    End Function
    ''' <summary>
    ''' The only TrackBarControl in the layout, created with just a Name, so its range is the
    ''' control's default.
    ''' </summary>
    Private _trackBar1 As DevExpress.XtraEditors.TrackBarControl
    Friend Function GetSearchDelayTrackBar() As DevExpress.XtraEditors.TrackBarControl
        Return _trackBar1
    End Function
    ''' <summary>
    ''' Returns the editor created as SummaryCodeTextEdit, the second item in the column at y 28.
    ''' </summary>
    Friend Function GetLaunchArgumentsTextEdit() As DevExpress.XtraEditors.TextEdit
        Return _summaryCodeTextEdit
    End Function
    ''' <summary>
    ''' A WeekDaysCheckEdit from the XtraScheduler UI library, laid out like the plain editors as
    ''' the 111th item at y 3080.
    ''' </summary>
    Private _weekDaysEdit As DevExpress.XtraScheduler.UI.WeekDaysCheckEdit
    Friend Function GetWorkDaysEdit() As DevExpress.XtraScheduler.UI.WeekDaysCheckEdit
        Return _weekDaysEdit
    End Function
    Private _dayEndTimeEdit As DevExpress.XtraEditors.TimeEdit
    Friend Function GetWorkDayEndEdit() As DevExpress.XtraEditors.TimeEdit
        Return _dayEndTimeEdit
    End Function
    ''' <summary>
    ''' This TimeEdit is the last editor in the column, at y 3136; after it the series grid sits at
    ''' y 3164 with height 160, and the twelve buttons follow from y 3326 down to y 3634.
    ''' </summary>
    Private _dayStartTimeEdit As DevExpress.XtraEditors.TimeEdit
    Friend Function GetWorkDayStartEdit() As DevExpress.XtraEditors.TimeEdit
        Return _dayStartTimeEdit
    End Function
    ''' <summary>
    ''' Only the field changes: the grid's MainView and the CustomUnboundColumnData subscription
    ''' made in InitializeComponent stay with the earlier view, while GetSeriesGridView returns the
    ''' new one from then on.
    ''' </summary>
    Friend Sub SetSeriesGridView(value As DevExpress.XtraGrid.Views.Grid.GridView)
        _seriesGridView = value
    End Sub

End Class
