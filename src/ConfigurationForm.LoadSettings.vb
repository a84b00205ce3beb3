' Fills the configuration form's editors, switches and layout items from stored settings when the
' form opens. The Load handler sets `_isDirty` around `LoadAllSettings`, which runs a fixed
' sequence of loader methods. Each loader reads values from static settings holders (mail, receipt
' printers, invoices, affiliates, advanced options, contracts, article stock) and assigns them to
' controls. Several loaders branch on the stored print format or on `LicenseManager` feature
' checks to decide which controls get values. Some read failures are caught and passed to
' `ErrorReporter`, so loading continues with the remaining settings.
Imports DevExpress.XtraLayout.Utils

Partial Public NotInheritable Class ConfigurationForm
    Inherits MainForm

    ''' <summary>
    ''' These editors and layout items are declared `WithEvents` so their events can be bound with
    ''' `Handles` clauses. Several of them receive stored values below, for example
    ''' `_printModeComboBox` in `LoadPrintSettings` and `_roundingCheck` in `LoadDiscountSettings`.
    ''' </summary>
    Friend WithEvents _enableSwitch As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents _enableSwitchItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _summaryCodeTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _summaryCodeItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _autoPrintCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _autoPrintCheckItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _discountSwitch As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents _discountSwitchItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _codeTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _codeTextEditItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _printModeComboBox As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents _printModeComboBoxItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _paymentRadioGroup As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents _paymentRadioGroupItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _roundingCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _primaryButtonEdit As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents _secondaryButtonEdit As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents _settingsGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents _primaryButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _secondaryButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _extraItem As DevExpress.XtraLayout.LayoutControlItem

    ''' <summary>
    ''' `_isDirty` is raised for the whole of `LoadAllSettings` and cleared afterwards. Whatever
    ''' editor change events do while values are assigned, the form finishes loading with `_isDirty`
    ''' False.
    ''' </summary>
    Private Sub OnFormLoad(sender As Object, e As EventArgs) Handles MyBase.Load
        _isDirty = True
        LoadAllSettings()
        _isDirty = False
        ' The same `HasFeature32` check gates filling the custom data path in
        ' `LoadReceiptSettings`, so layout item 19 is shown only when that path was loaded.
        If LicenseManager.HasFeature32() Then
            GetLayoutItem19.Visibility = LayoutVisibility.Always
        Else
            GetLayoutItem19.Visibility = LayoutVisibility.Never
        End If
        ' The tab and group visibility are set after all values are loaded, so the form opens on
        ' the first tab page with group 3 hidden.
        GetSettingsTabGroup.SelectedTabPageIndex = 0
        GetLayoutGroup3.Visibility = LayoutVisibility.Never
    End Sub

    ''' <summary>
    ''' The call order is the order in which values reach the editors. `LoadOperatorSettings` runs
    ''' before `LoadTotalsSettings` even though it is defined after it.
    ''' </summary>
    Private Sub LoadAllSettings()
        LoadGeneralSettings()
        LoadReceiptSettings()
        LoadPrintSettings()
        LoadDisplaySettings()
        LoadDiscountSettings()
        LoadFooterSettings()
        LoadCustomerSettings()
        LoadAdvancedSettings()
        LoadOperatorSettings()
        LoadTotalsSettings()
        LoadSchedulerSettings()
    End Sub

    Private Sub LoadGeneralSettings()

        Try

            GetSmtpHostTextEdit.EditValue = MailSettings.GetSmtpHost()
            GetSmtpPortSpinEdit.EditValue = MailSettings.GetSmtpPort()

            ' The stored security mode is used as an index into the combo's Items. An out-of-range
            ' value throws. The exception is reported together with the stored value, and the
            ' selection falls back to the first item.
            Try
                GetSecurityModeComboBox.EditValue = GetSecurityModeComboBox.Properties.Items(MailSettings.GetSecurityMode)
            Catch ex As Exception
                Dim log = New ErrorReporter(ResourceStringResolver.GetString(358942177), ex, ResourceStringResolver.GetString(358942153))
                log.SetDetails(ResourceStringResolver.GetString(358941983) & MailSettings.GetSecurityMode)
                log.SendReport()
                GetSecurityModeComboBox.SelectedIndex = 0
            End Try

            ' Same indexing as the security mode, but the catch has no fallback selection, so on
            ' failure the combo keeps whatever value it already had.
            Try
                GetAuthMethodCombo.EditValue = GetAuthMethodCombo.Properties.Items(MailSettings.GetAuthMethod)
            Catch ex As Exception
                Dim log = New ErrorReporter(ResourceStringResolver.GetString(358942177), ex, ResourceStringResolver.GetString(358942071))
                log.SetDetails(ResourceStringResolver.GetString(358942033) & MailSettings.GetAuthMethod)
                log.SendReport()
            End Try

            GetSmtpUserTextEdit.EditValue = MailSettings.GetUsername()
            GetSmtpPasswordTextEdit.EditValue = MailSettings.GetPassword()
        Catch ex As Exception
            ' Only failures outside the two inner Try blocks reach here. In read-only mode they
            ' are dropped silently; otherwise an error dialog is shown and the remaining loaders
            ' still run.
            If _isReadOnly Then Return
            Dim log = New ErrorReporter(ResourceStringResolver.GetString(358942177), ex, ResourceStringResolver.GetString(358941870))
            log.ShowErrorDialog(True)
        End Try

    End Sub

    Private Sub LoadReceiptSettings()

        GetAppIdEdit.EditValue = AppPaths.LoadStoredAppId()
        GetStoredFolderEdit.EditValue = AppPaths.GetStoredFolder()

        GetCashPaymentDialogCheckEdit.Checked = AppPaths.IsFlagEnabled
        GetFocusTargetComboBox.SelectedIndex = CaltevexCom.ctlEmissioneDocumento.LoadFocusTarget
        GetSpokenReceiptComboBox.SelectedIndex = CaltevexCom.ctlEmissioneDocumento.scontrinoParlante
        GetLabelCountSpinEdit.EditValue = ArticleStock.GetDefaultLabelCount()
        ' The printer type combo index is taken directly from the stored print format. The
        ' `SelectedIndex` checks further down therefore depend on that format's numeric value.
        GetPrinterTypeComboBox.SelectedIndex = CaltevexCom.ctlEmissioneDocumento.LoadPrintFormat

        ' Only one branch runs, chosen by the stored print format, and each branch fills a
        ' different subset of the port, model and payment-code editors. Editors a branch does not
        ' touch keep their previous values.
        Try

            If CaltevexCom.ctlEmissioneDocumento.LoadPrintFormat = CaltevexCom.ctlEmissioneDocumento.DocumentAction.stampanteCFeRemota Then
                ' The port index is derived by dropping the first three characters of the stored
                ' port name, parsing the rest and subtracting one. For example, a name whose
                ' remaining text is "4" selects index 3. A short or non-numeric name throws and is
                ' caught below.
                GetPrinterPortComboBox.SelectedIndex = Integer.Parse(FiscalPrinter.LoadPortName().Substring(3)) - 1
                GetCreditCardCodeSpinEdit.EditValue = FiscalPrinter.LoadCreditCardCode
                GetBancomatCodeSpinEdit.EditValue = FiscalPrinter.LoadBancomatCode
                GetChequeCodeSpinEdit.EditValue = FiscalPrinter.LoadChequeCode

                ' Any model value other than 2 maps to the first model entry. Only 2 selects the
                ' second.
                Dim driverType As Short = FiscalPrinter.LoadPrinterModel()
                If driverType = 2 Then
                    GetPrinterModelComboBox.SelectedIndex = 1
                Else
                    GetPrinterModelComboBox.SelectedIndex = 0
                End If
            ElseIf CaltevexCom.ctlEmissioneDocumento.LoadPrintFormat = CaltevexCom.ctlEmissioneDocumento.DocumentAction.ticketSmart Then
                If ReceiptPrinter4.GetPrintMode() = 1 Then
                    GetPrinterModelComboBox.SelectedIndex = 1
                Else
                    GetPrinterModelComboBox.SelectedIndex = 0
                End If

                GetCreditCardCodeSpinEdit.EditValue = ReceiptPrinter4.GetCreditCardCode
                GetBancomatCodeSpinEdit.EditValue = ReceiptPrinter4.GetBancomatCode
                GetChequeCodeSpinEdit.EditValue = ReceiptPrinter4.GetChequeCode
            ElseIf CaltevexCom.ctlEmissioneDocumento.LoadPrintFormat = CaltevexCom.ctlEmissioneDocumento.DocumentAction.resetOrderSmart Then
                GetStoredFolderEdit.EditValue = AppPaths.GetStoredFolder()
            ElseIf CaltevexCom.ctlEmissioneDocumento.LoadPrintFormat = CaltevexCom.ctlEmissioneDocumento.DocumentAction.stampanteCFeTimbro Then
                If ReceiptPrinter6.ReadPrintMode = 1 Then
                    GetPrinterModelComboBox.SelectedIndex = 1
                Else
                    GetPrinterModelComboBox.SelectedIndex = 0
                End If
            Else
                ' For all other formats the stored port index is one-based and is shifted by one
                ' to match the zero-based combo.
                GetPrinterPortComboBox.SelectedIndex = ReceiptWriter.GetStoredIndex - 1
            End If

            ' This check sits outside the If chain above, so the status text is read in addition
            ' to whatever that chain loaded.
            If CaltevexCom.ctlEmissioneDocumento.LoadPrintFormat = CaltevexCom.ctlEmissioneDocumento.DocumentAction.stampanteAXFiscale Then
                GetPrinterStatusEdit.Text = ReceiptWriter.GetStatusText
            End If
        Catch ex As Exception
            ' Any failure in the printer block shows an error dialog. Editors assigned before the
            ' failing call keep their new values, and the method carries on with the output file
            ' and receipt text.
            Dim log = New ErrorReporter(ResourceStringResolver.GetString(358941936), ex, ResourceStringResolver.GetString(358941918))
            log.ShowErrorDialog(True)
        End Try

        ' The choice here reads the combo's `SelectedIndex` rather than the stored format
        ' directly. Index 4 reads the path from `ReceiptPrinter6`, index 5 from `ReceiptPrinter7`,
        ' and any other index leaves the output file editor unchanged.
        If GetPrinterTypeComboBox.SelectedIndex = 4 Then
            GetOutputFileTextEdit.EditValue = ReceiptPrinter6.ReadReceiptPath()
        ElseIf GetPrinterTypeComboBox.SelectedIndex = 5 Then
            GetOutputFileTextEdit.EditValue = ReceiptPrinter7.GetOutputFileName()
        End If

        GetReceiptTextEdit.EditValue = CaltevexCom.ctlEmissioneDocumento.LoadReceiptText
        GetReadTaxCodeCheckEdit.EditValue = CaltevexCom.ctlEmissioneDocumento.leggiCFeStampaScontrino
        GetInsertPositionComboBox.SelectedIndex = CaltevexCom.ctlEmissioneDocumento.LoadInsertPosition

        If LicenseManager.HasFeature32() Then

            GetCustomDataPathButtonEdit.EditValue = AppPaths.GetCustomDataPath()
            ' A copy of the loaded path is kept in `_currentCustomerText`. This happens only when
            ' the feature check passes.
            _currentCustomerText = GetCustomDataPathButtonEdit.EditValue

        End If

        ' `_isLoaded` is set True only when the flag is on. The Else branch turns the switch off
        ' but does not reset `_isLoaded`.
        If LabelCatalog.LoadFlag() Then
            GetOperatorManagementSwitch.IsOn = True
            _isLoaded = True
        Else
            GetOperatorManagementSwitch.IsOn = False
        End If

        GetMaximizeWindowsCheckEdit.Checked = AppPaths.IsOptionEnabled

    End Sub

    Private Sub LoadPrintSettings()

        GetPrivacyReportCheckEdit.Checked = AppHelpers.GetPrivacyReportEnabled()
        GetPrivacyPrinterButtonEdit.EditValue = AppHelpers.GetPrinterName()
        GetCustomerBalanceCheckEdit.Checked = AppHelpers.GetCustomerBalanceEnabled()
        GetTaxCodeValidationSwitch.IsOn = AppHelpers.GetTaxCodeValidationEnabled()
        GetDefaultCategoryEdit.EditValue = AppHelpers.GetDefaultCategoryId()
        ' The stored mode is converted to Short before assignment. `ImageComboBoxEdit` selects the
        ' item whose Value equals `EditValue`, so a value of another numeric type would not match
        ' Short item values.
        _printModeComboBox.EditValue = CShort(DocumentFactory.GetStoredMode())

    End Sub

    Private Sub LoadDisplaySettings()

        GetPrintDiscountLineCheckEdit.Checked = CaltevexCom.ctlEmissioneDocumento.LoadPrintDiscountLine
        ' The stored limit is divided by 1000 with floating division, so a stored 2500 is shown as
        ' 2.5.
        GetPrintDelaySpinEdit.EditValue = CaltevexCom.ctlEmissioneDocumento.LoadDefaultLimit / 1000
        GetGiftReceiptBarcodeCheckEdit.Checked = CaltevexCom.ctlEmissioneDocumento.scontrinoRegalo_StampaBarcode
        GetGiftReceiptPerArticleCheckEdit.Checked = CaltevexCom.ctlEmissioneDocumento.UnoScontrinoRegaloPerOgniArticolo
        GetReceiptBarcodeSwitch.IsOn = CaltevexCom.ctlEmissioneDocumento.scontrino_StampaBarcode
        GetSearchUnknownBarcodeCheckEdit.Checked = CaltevexCom.ctlEmissioneDocumento.LoadSearchUnknownBarcode
        GetMultiSelectSwitch.IsOn = CaltevexCom.ctlEmissioneDocumento.LoadMultiSelect
        GetSinglePaymentCheckEdit.EditValue = CaltevexCom.ctlEmissioneDocumento.pulsantePagamentoUnico
        GetRowHeightSpinEdit.EditValue = CaltevexCom.ctlEmissioneDocumento.altezzaRighe
        _discountSwitch.IsOn = CaltevexCom.ctlEmissioneDocumento.verificaScontoMassimo
        _paymentRadioGroup.EditValue = CaltevexCom.ctlEmissioneDocumento.stampaBuonoSeScontrinoNegativo

    End Sub

    ''' <summary>
    ''' Loads copy counts, document numbering, printers, price lists and electronic invoice options,
    ''' mostly from `InvoiceController`, `SavedDocumentService` and `ElectronicInvoiceExporter`.
    ''' </summary>
    Private Sub LoadDiscountSettings()

        GetCopyCountSpinEdit.Value = InvoiceController.LoadCopyCount()
        GetSavedDocumentCopiesSpinEdit.Value = SavedDocumentService.GetPrintCopiesSetting()
        GetNextNumberSpinEdit.Value = InvoiceController.LoadNextNumber
        GetSavedDocumentCounterSpinEdit.Value = SavedDocumentService.GetDocumentCounter
        GetStoredPrinterEdit.EditValue = InvoiceController.LoadStoredPrinter()
        _roundingCheck.Checked = InvoiceController.LoadUseStoredPrinter()

        ' When `_roundingCheck` is on, both button edits show the `InvoiceController` stored
        ' printer. Otherwise each takes its own printer from `SavedDocumentService` or
        ' `QuoteWorkflow`.
        If _roundingCheck.Checked Then
            _secondaryButtonEdit.EditValue = InvoiceController.LoadStoredPrinter()
            _primaryButtonEdit.EditValue = InvoiceController.LoadStoredPrinter()
        Else
            _secondaryButtonEdit.EditValue = SavedDocumentService.GetDefaultPrinter()
            _primaryButtonEdit.EditValue = QuoteWorkflow.GetPrinterSetting()
        End If

        Dim idListinoPreferito = InvoiceController.LoadStoredGuid()
        ' An empty stored Guid falls back to the application Guid from `AppPaths`, so the
        ' preferred price list lookup always receives a value.
        If idListinoPreferito = Guid.Empty Then
            GetPreferredPriceListLookUp.EditValue = AppPaths.GetAppGuid()
        Else
            GetPreferredPriceListLookUp.EditValue = idListinoPreferito
        End If

        Dim idListinoPrincipale = InvoiceController.LoadOtherGuid
        ' Unlike the preferred list, an empty main price list Guid is not replaced; the lookup
        ' keeps its current value.
        If idListinoPrincipale <> Guid.Empty Then GetMainPriceListLookUp.EditValue = idListinoPrincipale

        GetAutoSendSwitch.IsOn = ElectronicInvoiceExporter.IsAutoSendEnabled()
        GetInvoiceFolderButtonEdit.EditValue = ElectronicInvoiceExporter.GetInvoiceOutputFolder()
        GetProgressiveNumberEdit.EditValue = ElectronicInvoiceExporter.GetNextProgressiveNumber()

        If LicenseManager.HasFeature4096() Then
            GetLoginTextEdit.EditValue = ConfigClient.GetLogin()
            ' The password is kept in the editor's `Tag`. The visible text is the encrypted
            ' password truncated to a length read late-bound from the `Tag` value via
            ' `CallByName`, using a property name from `ResourceStringResolver`.
            GetPasswordTextEdit.Tag = ConfigClient.GetPassword()
            GetPasswordTextEdit.Text = DateFormatter.Truncate(ConfigClient.GetEncryptedPassword, CInt(CallByName(GetPasswordTextEdit.Tag, ResourceStringResolver.GetString(358941763), CallType.Get)))
            _autoPrintCheck.Checked = ConfigClient.GetDebugMode()
            _codeTextEdit.Text = ConfigClient.GetPortalSession()
        End If

        GetElectronicInvoiceSwitch.IsOn = InvoiceController.LoadElectronicInvoicing()

    End Sub

    Private Sub LoadFooterSettings()

        GetClientCodeTextEdit.Text = PostRequest.LoadClientCode()
        GetAccessTokenTextEdit.Text = PostRequest.LoadAccessToken()
        GetStoredCodeTextEdit.Text = PostRequest.LoadStoredCode()

    End Sub

    Private Sub LoadCustomerSettings()

        GetAffiliateCommissionsCheckEdit.Checked = AffiliateCommissions.ReadBoolSetting()
        GetAffiliatePercentSpinEdit.EditValue = AffiliateCommissions.ReadDecimalSetting()
        GetEmailSubjectTextEdit.Text = AffiliateCommissions.ReadEmailSubject()
        GetEmailBodyMemoEdit.Text = AffiliateCommissions.ReadEmailBodyTemplate
        GetNotificationModeComboBox.SelectedIndex = AffiliateCommissions.ReadNotificationMode
        GetLookUpBox39.EditValue = AffiliateCommissions.ReadIntSetting()
        GetLookUpBox37.EditValue = AffiliateCommissions.ReadSecondaryIntSetting()

        GetLookUpBox39.EditValue = GetLookUpBox39.Properties.GetKeyValueByDisplayText(22)
        GetLookUpBox39.ItemIndex = 0
        GetLookUpBox39.Properties.GetDataSourceRowByKeyValue(22)
        GetLookUpBox39.EditValue = AffiliateCommissions.ReadIntSetting()

        ' The row index is found by searching the lookup's data source in the column named by the
        ' resource string for the stored secondary setting.
        GetLookUpBox37.ItemIndex = GetLookUpBox37.Properties.GetDataSourceRowIndex(ResourceStringResolver.GetString(358618881), AffiliateCommissions.ReadSecondaryIntSetting())

    End Sub

    Private Sub LoadAdvancedSettings()

        ' Converted to Short so the value matches the radio group's item values, following the
        ' same pattern as the print mode combo.
        GetLaunchModeRadioGroup.EditValue = CShort(AdvancedOptions.GetLaunchMode())
        GetLaunchPathTextEdit.EditValue = AdvancedOptions.GetLaunchPath()
        GetAutoImportSupplierOrdersCheckEdit.Checked = OrderManager.GetFlagSetting
        GetReportRecipientTextEdit.EditValue = AdvancedOptions.GetReportRecipient()
        GetMailRecipientTextEdit.EditValue = AdvancedOptions.GetMailRecipient
        GetCalendarYearTextEdit.EditValue = AdvancedOptions.CalendarioAnno
        _summaryCodeTextEdit.EditValue = AdvancedOptions.GetLaunchArguments()

    End Sub

    Private Sub LoadTotalsSettings()

        GetNextContractNumberSpinEdit.EditValue = ContractService.NextContractNumber
        GetSpinBox74.EditValue = ContractService.GetPreviewValue
        GetContractCopiesSpinEdit.EditValue = ContractService.GetPrintCopies
        ' A stored version of zero or less clears the spin editor by assigning Nothing instead of
        ' showing the number.
        If TempDocumentRegistry.GetStoredVersion > 0 Then
            GetStoredVersionSpinEdit.EditValue = TempDocumentRegistry.GetStoredVersion
        Else
            GetStoredVersionSpinEdit.EditValue = Nothing
        End If

    End Sub

    Private Sub LoadOperatorSettings()

        GetArticleCodeTypeComboBox.EditValue = CShort(ArticleStock.GetStockMode)
        GetSizeManagementCheckEdit.Checked = TagliaService.IsSizeManagementEnabled
        GetCupManagementCheckEdit.Checked = TagliaService.IsCupManagementEnabled
        ' The loaded mode is kept in `_currentProfile`. The switch is turned off only for
        ' `barcodeGS1`; every other mode turns it on.
        _currentProfile = SalesDiscounts.LoadDisplayMode
        If Me._currentProfile = SalesDiscounts.DisplayMode.barcodeGS1 Then
            GetSwitch69.IsOn = False
        Else
            GetSwitch69.IsOn = True
        End If
        GetImageFolderButtonEdit.EditValue = ImageHelper.GetSettingsFolder()
        GetThumbnailWidthSpinEdit.EditValue = ImageHelper.GetThumbnailWidth()
        GetThumbnailHeightSpinEdit.EditValue = ImageHelper.GetThumbnailHeight()

        GetToggleSwitch1.IsOn = ArticleStock.GetFlagSetting

        Dim baseVal As Integer

        baseVal = ArticleStock.GetSearchDelaySetting
        ' A stored search delay that fails the 0 to 25 check is replaced by 15, so the track bar
        ' never receives an out-of-range value.
        If DateFormatter.IsBetween(baseVal, 0, 25) Then
            GetSearchDelayTrackBar.Value = baseVal
        Else
            GetSearchDelayTrackBar.Value = 15
        End If

        Dim decimaliQuantita = ArticleStock.GetQuantityDecimalsSetting
        ' A negative setting means the option is off. The spin editor is disabled and keeps its
        ' previous value.
        If decimaliQuantita < 0 Then
            GetQuantityDecimalsSwitch.IsOn = False
            GetQuantityDecimalsSpinEdit.Enabled = False
        Else
            GetQuantityDecimalsSwitch.IsOn = True
            GetQuantityDecimalsSpinEdit.Enabled = True
            GetQuantityDecimalsSpinEdit.EditValue = decimaliQuantita
        End If

        GetStockBlockModeCombo.EditValue = ArticleStock.GetStockBlockMode
        GetImageComboBox2.EditValue = ArticleStock.GetShowDiscountsSetting

        ' `EditValue` is an Object, so this comparison with the enum member is late-bound. The
        ' button is disabled for `NESSUNA`, but this method does not re-enable it for other modes.
        If GetStockBlockModeCombo.EditValue = ArticleStock.StockBlockMode.NESSUNA Then
            GetSimpleButton1.Enabled = False
        End If

        GetPrintBarcodesSwitch.IsOn = ArticleStock.GetPrintBarcodesSetting
        GetOrderSettingSwitch.IsOn = OrderManager.GetSettingEnabled

    End Sub

    ''' <summary>
    ''' Applies the same rule as the quantity-decimals branch in `LoadOperatorSettings`: the spin
    ''' editor is enabled exactly when the switch is on. It has no `Handles` clause, so it runs only
    ''' where it is attached as a handler.
    ''' </summary>
    Private Sub SyncQuantityDecimalsEnabled(sender As Object, e As EventArgs)
        GetQuantityDecimalsSpinEdit.Enabled = GetQuantityDecimalsSwitch.IsOn
    End Sub

End Class
