' Copies the configuration form's editor values into the application's settings stores and then
' closes the form. OkButtonClick calls SaveAll. In read-only mode SaveAll runs only
' ApplyDataFolder; otherwise it runs the Apply procedures in a fixed sequence. Each Apply
' procedure reads controls through Get accessors and hands the values to static setters on other
' classes. The procedures share only the _isReadOnly, _isLoaded and _currentCustomerText fields.
' The printer-type combo's index decides which printer-specific values are stored and which
' missing-path warnings appear. An exception that escapes SaveAll is reported by OkButtonClick and
' leaves the form open.
Partial Public NotInheritable Class ConfigurationForm
    Inherits MainForm

#Region "Procedure Private"

    ''' <summary>
    ''' Stores article-code, size and cup, discount display, image, search, quantity, stock-block,
    ''' barcode and order settings. The stock mode is written first, from the same combo value that
    ''' the Select Case then converts with CInt to pick the mode-specific fields.
    ''' </summary>
    Private Sub ApplyEmissionSettings()

        ArticleStock.SetStockMode(GetArticleCodeTypeComboBox().EditValue)

        ' Only stock modes 1 and 2 store their extra fields. Other modes keep the previous
        ' category code length, separator and digit values.
        Select Case CInt(GetArticleCodeTypeComboBox().EditValue)

            Case 1
                ArticleStock.SetCategoryCodeLengthSetting(GetCategoryCodeLengthSpinEdit().EditValue)

            ' Mode 2 takes the separator from the editor's Text rather than its EditValue, so the
            ' value is stored as a string.
            Case 2
                ArticleStock.SetCodeSeparator(GetCodeSeparatorTextEdit().Text)
                ArticleStock.SetCodeDigits(GetCodeDigitsSpinEdit().EditValue)

        End Select

        TagliaService.SetSizeManagementEnabled(GetSizeManagementCheckEdit().Checked)

        TagliaService.SetCupManagementEnabled(GetCupManagementCheckEdit().Checked)

        ' The switch does two things: it stores the discount display mode, and it relabels the
        ' first element of the main form's menu tile at once. The cast to BaseTile throws if the
        ' menu item is another type, and OkButtonClick then reports the error.
        If GetSwitch69().IsOn Then

            SalesDiscounts.SaveDisplayMode(SalesDiscounts.DisplayMode.Extended)
            CType(Startup.GetMainForm().GetMenuTileItem(), DevExpress.XtraBars.Docking2010.Views.WindowsUI.BaseTile).Elements(0).Text = ResourceStringResolver.GetString(358615579)

        Else

            SalesDiscounts.SaveDisplayMode(SalesDiscounts.DisplayMode.Standard)
            CType(Startup.GetMainForm().GetMenuTileItem(), DevExpress.XtraBars.Docking2010.Views.WindowsUI.BaseTile).Elements(0).Text = ResourceStringResolver.GetString(358627481)

        End If

        ' The folder editor must hold a value, because ToString on Nothing throws. Leading and
        ' trailing spaces are trimmed before storing, so "  C:\img " becomes "C:\img".
        ImageHelper.SetSettingsFolder(GetImageFolderButtonEdit().EditValue.ToString.Trim)

        ImageHelper.SetThumbnailWidth(GetThumbnailWidthSpinEdit().EditValue)
        ImageHelper.SetThumbnailHeight(GetThumbnailHeightSpinEdit().EditValue)

        ArticleStock.SetFlagSetting(GetToggleSwitch1().IsOn)

        ArticleStock.SetSearchDelaySetting(GetSearchDelayTrackBar().Value)

        If GetQuantityDecimalsSwitch().IsOn Then
            ArticleStock.SetQuantityDecimalsSetting(GetQuantityDecimalsSpinEdit().EditValue)
        Else
            ' -1 is stored when the quantity-decimals switch is off.
            ArticleStock.SetQuantityDecimalsSetting(-1)
        End If

        ' The stock-block mode and the show-discounts value are passed as raw EditValue objects,
        ' so any conversion happens inside the setters.
        ArticleStock.SetStockBlockMode(GetStockBlockModeCombo().EditValue)
        ArticleStock.SetShowDiscountsSetting(GetImageComboBox2().EditValue)

        ArticleStock.SetPrintBarcodesSetting(GetPrintBarcodesSwitch().IsOn)

        OrderManager.SetSettingEnabled(GetOrderSettingSwitch().IsOn)

    End Sub
    ''' <summary>
    ''' Stores the launch mode, path and arguments, the supplier-order auto-import flag, the report
    ''' and mail recipients and the calendar year. The recipient and year editors are read with
    ''' ToString, so each must hold a non-Nothing value.
    ''' </summary>
    Private Sub ApplyDocumentOptions()

        AdvancedOptions.SetLaunchMode(GetLaunchModeRadioGroup().EditValue)
        AdvancedOptions.SetLaunchPath(GetLaunchPathTextEdit().EditValue)
        OrderManager.SetFlagSetting(GetAutoImportSupplierOrdersCheckEdit().Checked)

        AdvancedOptions.SetReportRecipient(GetReportRecipientTextEdit().EditValue.ToString)
        AdvancedOptions.SetMailRecipient(GetMailRecipientTextEdit().EditValue.ToString)
        AdvancedOptions.SetCalendarioAnno(GetCalendarYearTextEdit().EditValue.ToString)

        AdvancedOptions.SetLaunchArguments(GetLaunchArgumentsTextEdit().EditValue)

    End Sub
    ''' <summary>
    ''' Both paths return True. Failures surface either as exceptions, which OkButtonClick catches,
    ''' or as message boxes inside the Apply procedures, which do not stop the sequence.
    ''' </summary>
    Private Function SaveAll() As Boolean

        ' In read-only mode only the data folder is written: ApplyDataFolder takes its
        ' direct-store branch, an information message is shown, and every other setting is
        ' skipped.
        If _isReadOnly Then

            ApplyDataFolder()
            DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358941620), ResourceStringResolver.GetString(358941693), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
            Return True

        End If

        ' The sequence runs in this order with no rollback. If, for example, ApplyPrinterSettings
        ' throws, the connection settings are already stored, while ApplyFiscalSettings and
        ' everything after it never run.
        ApplyConnectionSettings()
        ApplyPrinterSettings()
        ApplyFiscalSettings()
        ApplyReceiptOptions()
        ApplyCustomerOptions()
        ApplyHeaderTexts()
        ApplyPrintOptions()
        ApplyDocumentOptions()
        ApplyEmissionSettings()
        ApplyTerminalOptions()
        ' ApplyDataFolder comes near the end, so its confirmation dialog appears after most other
        ' settings have already been written.
        ApplyDataFolder()
        ApplySchedule()

        Return True

    End Function
    ''' <summary>
    ''' Stores the SMTP host, port, security mode, authentication method and credentials. The port
    ''' is stored as the spin editor's value converted to a string.
    ''' </summary>
    Private Sub ApplyConnectionSettings()

        MailSettings.SetSmtpHost(GetSmtpHostTextEdit().EditValue.ToString)
        MailSettings.SetSmtpPort(GetSmtpPortSpinEdit().EditValue.ToString)

        ' The security mode and the authentication method are stored as the zero-based position of
        ' the selected value in the combo's item list, not as the item itself. For example,
        ' selecting the third entry stores 2.
        MailSettings.SetSecurityMode(GetSecurityModeComboBox().Properties.Items.IndexOf(GetSecurityModeComboBox().EditValue))
        MailSettings.SetAuthMethod(GetAuthMethodCombo().Properties.Items.IndexOf(GetAuthMethodCombo().EditValue))

        MailSettings.SetUsername(GetSmtpUserTextEdit().Text)
        MailSettings.SetPassword(GetSmtpPasswordTextEdit().Text)

    End Sub
    ''' <summary>
    ''' Stores the general receipt and printing settings first. It then stores the values specific
    ''' to the printer-type index, and finally the receipt text, insert position,
    ''' operator-management flag and maximize-window flag, which are written for every type.
    ''' </summary>
    Private Sub ApplyPrinterSettings()

        SettingsProvider.GetSettings()

        AppPaths.SetStoredFolder(GetStoredFolderEdit().EditValue)

        AppPaths.SetFlagEnabled(GetCashPaymentDialogCheckEdit().Checked)

        ' This and the next SelectedIndex values are stored as raw indices, so reordering the
        ' items of these combos changes the meaning of values that are already saved.
        CaltevexCom.ctlEmissioneDocumento.SaveFocusTarget(GetFocusTargetComboBox().SelectedIndex)

        CaltevexCom.ctlEmissioneDocumento.scontrinoParlante = GetSpokenReceiptComboBox().SelectedIndex

        ArticleStock.SetDefaultLabelCount(GetLabelCountSpinEdit().EditValue)

        CaltevexCom.ctlEmissioneDocumento.SavePrintFormat(GetPrinterTypeComboBox().SelectedIndex)

        ' Branches by printer-type index. Index 1 stores the port and status; 3 and 10 store
        ' fiscal counters; 5 stores an output file; 4 and 0 store a print mode; 2, 7 and 9 only
        ' warn. Any other index stores nothing type-specific.
        If GetPrinterTypeComboBox().SelectedIndex = 1 Then

            ' Every occurrence of a resource string is removed from the port value, and what
            ' remains is stored as the index.
            ReceiptWriter.SetStoredIndex(GetPrinterPortComboBox().EditValue.ToString.Replace(ResourceStringResolver.GetString(358941636), String.Empty))
            ReceiptWriter.SetStatusText(GetPrinterStatusEdit().Text)

        ElseIf GetPrinterTypeComboBox().SelectedIndex = 2 Then

            ' Nothing is stored for this printer type. An error appears when the driver path is
            ' blank or the file is absent on disk, but saving still continues.
            If String.IsNullOrWhiteSpace(ReceiptPrinter3.GetDriverPath()) OrElse Not IO.File.Exists(ReceiptPrinter3.GetDriverPath()) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358941642), ResourceStringResolver.GetString(358941326), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)

            End If


        ElseIf GetPrinterTypeComboBox().SelectedIndex = 3 Then

            ' Only port positions 0 through 8 are accepted. Any other position, including -1 when
            ' nothing is selected, shows an error and leaves the stored port unchanged.
            If GetPrinterPortComboBox().SelectedIndex < 0 OrElse GetPrinterPortComboBox().SelectedIndex > 8 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358941409), ResourceStringResolver.GetString(358941076), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
            Else
                FiscalPrinter.SavePortName(GetPrinterPortComboBox().EditValue)
            End If

            ' The counters are stored whether or not the port passed the range check.
            ApplyReceiptCounters()


        ElseIf GetPrinterTypeComboBox().SelectedIndex = 10 Then

            ApplyReceiptCounters()


        ElseIf GetPrinterTypeComboBox().SelectedIndex = 5 Then

            ' Type 5 and type 4 both read the same output-file editor, but they store its text
            ' through different classes.
            ReceiptPrinter7.SetOutputFileName(GetOutputFileTextEdit().Text)

        ElseIf GetPrinterTypeComboBox().SelectedIndex = 7 Then
            If String.IsNullOrWhiteSpace(ExportPaths.GetViewerPath) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358941176), ResourceStringResolver.GetString(358940929), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
            End If
        ElseIf GetPrinterTypeComboBox().SelectedIndex = 9 Then
            If String.IsNullOrWhiteSpace(ReceiptPrinter5.GetReportPath) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358941035), ResourceStringResolver.GetString(358940858), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
            End If

        ElseIf GetPrinterTypeComboBox().SelectedIndex = 4 Then

            ' For type 4, model index 1 maps to print mode 1 and every other index maps to 0. Type
            ' 0 below maps other indices to 2 instead.
            If GetPrinterModelComboBox().SelectedIndex = 1 Then
                ReceiptPrinter6.SavePrintMode(1)
            Else
                ReceiptPrinter6.SavePrintMode(0)
            End If

            ReceiptPrinter6.SaveReceiptPath(GetOutputFileTextEdit().Text)

        ElseIf GetPrinterTypeComboBox().SelectedIndex = 0 Then

            If GetPrinterModelComboBox().SelectedIndex = 1 Then
                ReceiptPrinter4.SetPrintMode(1)
            Else
                ReceiptPrinter4.SetPrintMode(2)
            End If

            Try
                ' Values above 1 are stored as entered, so 5 stores 5. A value of 1 or lower, such
                ' as 0, is written as 1, and only when the stored code is not already 1. A
                ' non-numeric value makes CInt throw, and the Catch below handles it.
                If CInt(GetCreditCardCodeSpinEdit().EditValue) > 1 Then
                    ReceiptPrinter4.SetCreditCardCode(GetCreditCardCodeSpinEdit().EditValue)
                Else
                    If ReceiptPrinter4.GetCreditCardCode <> 1 Then
                        ReceiptPrinter4.SetCreditCardCode(1)
                    End If
                End If
            Catch ex As Exception
                ' Each code has its own Try, so a bad credit-card value still lets the bancomat
                ' code be saved afterwards.
                DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358940805), ResourceStringResolver.GetString(358940864), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)

                ' The reporter is given Nothing as its exception, so the report carries only the
                ' formatted editor value set on the next line.
                Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358940692), Nothing, ResourceStringResolver.GetString(358940791))
                reporter.SetDetails(String.Format(ResourceStringResolver.GetString(358908596), GetCreditCardCodeSpinEdit().EditValue))
                reporter.SendReport()
            End Try

            Try
                If CInt(GetBancomatCodeSpinEdit().EditValue) > 1 Then
                    ReceiptPrinter4.SetBancomatCode(GetBancomatCodeSpinEdit().EditValue)
                Else
                    If ReceiptPrinter4.GetBancomatCode() <> 1 Then
                        ReceiptPrinter4.SetBancomatCode(1)
                    End If
                End If
            Catch ex As Exception
                DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358944701), ResourceStringResolver.GetString(358944759), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
                Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358940692), Nothing, ResourceStringResolver.GetString(358940791))
                reporter.SetDetails(String.Format(ResourceStringResolver.GetString(358908596), GetBancomatCodeSpinEdit().EditValue))
                reporter.SendReport()

            End Try

        End If

        ' From here on, the values are written for every printer type.
        CaltevexCom.ctlEmissioneDocumento.SaveReceiptText(GetReceiptTextEdit().Text)

        CaltevexCom.ctlEmissioneDocumento.leggiCFeStampaScontrino = GetReadTaxCodeCheckEdit().EditValue

        ' Index 0 stores tagliorapido. Any other index, including -1 when nothing is selected,
        ' stores goccia.
        If GetInsertPositionComboBox().SelectedIndex = 0 Then
            CaltevexCom.ctlEmissioneDocumento.SaveInsertPosition(CaltevexCom.ctlEmissioneDocumento.DocInsertPosition.tagliorapido)
        Else
            CaltevexCom.ctlEmissioneDocumento.SaveInsertPosition(CaltevexCom.ctlEmissioneDocumento.DocInsertPosition.goccia)
        End If

        If GetOperatorManagementSwitch().IsOn Then

            ' When the switch is on and _isLoaded is True, this block stores nothing, so the
            ' operator-management flag keeps its previous value.
            If _isLoaded = False Then

                Dim reset As Boolean = False

                Using session As New DevExpress.Xpo.Session

                    Dim ditte_coll As New DevExpress.Xpo.XPCollection(Of CALTEVEX.COM.dati.staff)(session)

                    ' A reset applies when the staff table is empty, or when it holds exactly one
                    ' record whose userName and passWord match the resource-string pair. Two or
                    ' more records never trigger a reset.
                    If ditte_coll.Count <= 1 Then

                        If ditte_coll.Count = 1 Then

                            ' The stored passWord is compared with the hash of a resource string,
                            ' so the record matches only if its password was hashed the same way
                            ' by CryptoHelper.ComputeTextHash.
                            If ditte_coll(0).userName = ResourceStringResolver.GetString(358702599) AndAlso ditte_coll(0).passWord = CryptoHelper.ComputeTextHash(ResourceStringResolver.GetString(358702603)) Then

                                reset = True
                            End If

                        Else
                            reset = True
                        End If
                    End If

                End Using

                ' On reset, only the information message is shown and the flag is not stored.
                ' Turning the switch on therefore has no lasting effect until another staff record
                ' exists.
                If reset Then

                    DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358944726), ResourceStringResolver.GetString(358944597), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)

                Else

                    If DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358944439), ResourceStringResolver.GetString(358944163), System.Windows.Forms.MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxIcon.Question, DevExpress.Utils.DefaultBoolean.True) = System.Windows.Forms.DialogResult.Yes Then
                        ' If starting the process fails, the error is shown and the flag is still
                        ' stored afterwards, because SaveFlag sits outside this Try.
                        Try
                            Process.Start(ResourceStringResolver.GetString(358944155))
                        Catch ex As Exception
                            Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358944222), ex, ResourceStringResolver.GetString(358944020))
                            reporter.ShowErrorDialog(True)
                        End Try

                    End If

                    LabelCatalog.SaveFlag(GetOperatorManagementSwitch().IsOn)

                End If

            End If

        Else
            ' The switch is off on this path, so this always stores False and needs no staff
            ' check.
            LabelCatalog.SaveFlag(GetOperatorManagementSwitch().IsOn)
        End If

        AppPaths.SetOptionEnabled(GetMaximizeWindowsCheckEdit().Checked)


    End Sub
    ''' <summary>
    ''' Shared by printer types 3 and 10. It stores the printer model, with index 1 saved as 2 and
    ''' anything else as 1, followed by the credit-card, bancomat and cheque codes converted to
    ''' Short.
    ''' </summary>
    Private Sub ApplyReceiptCounters()

        If GetPrinterModelComboBox().SelectedIndex = 1 Then
            FiscalPrinter.SavePrinterModel(2)
        Else
            FiscalPrinter.SavePrinterModel(1)
        End If

        Try

            ' CInt rounds half to even before CShort narrows the value, so 2.5 stores 2 and 3.5
            ' stores 4. A value above 32767 overflows CShort, and the Catch handles it.
            FiscalPrinter.SaveCreditCardCode(CShort(CInt(GetCreditCardCodeSpinEdit().EditValue)))

        Catch ex As Exception

            DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358940805), ResourceStringResolver.GetString(358940864), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
            Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358940692), Nothing, ResourceStringResolver.GetString(358940791))
            reporter.SetDetails(String.Format(ResourceStringResolver.GetString(358908596), GetCreditCardCodeSpinEdit().EditValue))
            reporter.SendReport()

        End Try


        Try

            FiscalPrinter.SaveBancomatCode(CShort(CInt(GetBancomatCodeSpinEdit().EditValue)))

        Catch ex As Exception

            DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358944701), ResourceStringResolver.GetString(358944759), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
            Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358940692), Nothing, ResourceStringResolver.GetString(358940791))
            reporter.SetDetails(String.Format(ResourceStringResolver.GetString(358908596), GetBancomatCodeSpinEdit().EditValue))
            reporter.SendReport()

        End Try

        Try
            ' Unlike the card and bancomat codes, a cheque code that cannot be converted falls
            ' back to storing 2, with no message or report.
            FiscalPrinter.SaveChequeCode(CShort(CInt(GetChequeCodeSpinEdit().EditValue)))
        Catch
            FiscalPrinter.SaveChequeCode(2)
        End Try

    End Sub
    ''' <summary>
    ''' Stores the privacy-report, printer-name, customer-balance and tax-code validation options,
    ''' the default category and the payment-ledger mode.
    ''' </summary>
    Private Sub ApplyFiscalSettings()

        AppHelpers.SetPrivacyReportEnabled(GetPrivacyReportCheckEdit().Checked)
        AppHelpers.SetPrinterName(GetPrivacyPrinterButtonEdit().EditValue)
        AppHelpers.SetCustomerBalanceEnabled(GetCustomerBalanceCheckEdit().Checked)

        AppHelpers.SetTaxCodeValidationEnabled(GetTaxCodeValidationSwitch().IsOn)

        Try
            ' If the editor value cannot be converted to a Guid, the exception is discarded and
            ' the stored default category is left unchanged.
            AppHelpers.SetDefaultCategoryId(CType(GetDefaultCategoryEdit().EditValue, Guid))
        Catch

        End Try

        DocumentFactory.SaveStoredMode(GetPaymentLedgerModeComboBox().EditValue)

    End Sub
    ''' <summary>
    ''' Stores the receipt options. Several are assigned directly to shared fields of
    ''' ctlEmissioneDocumento rather than passed through Save methods.
    ''' </summary>
    Private Sub ApplyReceiptOptions()

        CaltevexCom.ctlEmissioneDocumento.SavePrintDiscountLine(GetPrintDiscountLineCheckEdit().Checked)
        ' The editor holds seconds and the stored value is milliseconds: 1.5 becomes 1500. CInt
        ' rounds half to even, so 0.0025 seconds becomes 2.5 and is stored as 2.
        CaltevexCom.ctlEmissioneDocumento.SaveDefaultLimit(CInt(CDec(GetPrintDelaySpinEdit().EditValue) * 1000))

        CaltevexCom.ctlEmissioneDocumento.scontrinoRegalo_StampaBarcode = GetGiftReceiptBarcodeCheckEdit().Checked
        CaltevexCom.ctlEmissioneDocumento.scontrino_StampaBarcode = GetReceiptBarcodeSwitch().IsOn
        CaltevexCom.ctlEmissioneDocumento.UnoScontrinoRegaloPerOgniArticolo = GetGiftReceiptPerArticleCheckEdit().Checked

        CaltevexCom.ctlEmissioneDocumento.SaveSearchUnknownBarcode(GetSearchUnknownBarcodeCheckEdit().Checked)
        CaltevexCom.ctlEmissioneDocumento.SaveMultiSelect(GetMultiSelectSwitch().IsOn)

        ' This and the later field assignments take raw EditValue objects, so conversion to each
        ' field's type happens implicitly when they are assigned.
        CaltevexCom.ctlEmissioneDocumento.pulsantePagamentoUnico = GetSinglePaymentCheckEdit().EditValue

        CaltevexCom.ctlEmissioneDocumento.altezzaRighe = GetRowHeightSpinEdit().EditValue

        CaltevexCom.ctlEmissioneDocumento.verificaScontoMassimo = GetDiscountSwitch().IsOn

        CaltevexCom.ctlEmissioneDocumento.stampaBuonoSeScontrinoNegativo = GetNegativeReceiptVoucherRadioGroup().EditValue

    End Sub
    ''' <summary>
    ''' Stores invoice copies and numbering, the document printers and counter, the price lists, the
    ''' electronic-invoice export options and the portal credentials.
    ''' </summary>
    Private Sub ApplyCustomerOptions()

        InvoiceController.SaveCopyCount(GetCopyCountSpinEdit().EditValue)

        SavedDocumentService.SetPrintCopiesSetting(GetSavedDocumentCopiesSpinEdit().EditValue)
        InvoiceController.SaveNextNumber(GetNextNumberSpinEdit().EditValue)
        InvoiceController.SaveStoredPrinter(GetStoredPrinterEdit().EditValue)
        InvoiceController.SaveUseStoredPrinter(GetUseStoredPrinterCheckEdit().Checked)
        ' The two document printers are stored only when the stored-printer option is unchecked.
        ' Otherwise their previous values remain.
        If GetUseStoredPrinterCheckEdit().Checked = False Then
            SavedDocumentService.SetDefaultPrinter(GetSecondaryButtonEdit().EditValue)
            QuoteWorkflow.SetPrinterSetting(GetPrimaryButtonEdit().EditValue)
        End If

        SavedDocumentService.SetDocumentCounter(GetSavedDocumentCounterSpinEdit().EditValue)

        ' The preferred price list is stored only when it is set and differs from
        ' AppPaths.GetAppGuid. Otherwise the value saved earlier stays.
        If CType(GetPreferredPriceListLookUp().EditValue, Guid) <> AppPaths.GetAppGuid AndAlso Not GetPreferredPriceListLookUp().EditValue Is Nothing Then
            InvoiceController.SaveStoredGuid(GetPreferredPriceListLookUp().EditValue)

        End If

        If Not GetMainPriceListLookUp().EditValue Is Nothing Then
            InvoiceController.SaveOtherGuid(GetMainPriceListLookUp().EditValue)
        End If

        ElectronicInvoiceExporter.SetAutoSendEnabled(GetAutoSendSwitch().IsOn)

        ElectronicInvoiceExporter.SetInvoiceOutputFolder(GetInvoiceFolderButtonEdit().EditValue)
        ElectronicInvoiceExporter.SetProgressiveNumber(GetProgressiveNumberEdit().EditValue)



        ' Portal settings are saved only when the license has this feature. The password is taken
        ' from the editor's Tag, not its Text. Without the feature, a non-blank login produces an
        ' information message and nothing is stored.
        If LicenseManager.HasFeature4096() Then

            ConfigClient.SetLogin(GetLoginTextEdit().Text)
            ConfigClient.SetPassword(CStr(GetPasswordTextEdit().Tag))
            ConfigClient.SetDebugMode(GetDebugModeCheckEdit().Checked)
            ConfigClient.SetPortalSession(GetPortalSessionTextEdit().Text)


        ElseIf String.IsNullOrWhiteSpace(GetLoginTextEdit().Text) = False Then
            DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358943927), ResourceStringResolver.GetString(358943941), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)

        End If

        InvoiceController.SaveElectronicInvoicing(GetElectronicInvoiceSwitch().IsOn)

    End Sub
    ''' <summary>
    ''' The three values are stored exactly as typed, with no trimming or validation.
    ''' </summary>
    Private Sub ApplyHeaderTexts()

        PostRequest.SaveClientCode(GetClientCodeTextEdit().Text)
        PostRequest.SaveAccessToken(GetAccessTokenTextEdit().Text)
        PostRequest.SaveStoredCode(GetStoredCodeTextEdit().Text)

    End Sub
    ''' <summary>
    ''' Stores the affiliate-commission settings. The notification mode is saved as the combo's
    ''' SelectedIndex, so the order of its items defines the stored meaning.
    ''' </summary>
    Private Sub ApplyPrintOptions()

        AffiliateCommissions.WriteBoolSetting(GetAffiliateCommissionsCheckEdit().Checked)
        AffiliateCommissions.WriteDecimalSetting(GetAffiliatePercentSpinEdit().EditValue)
        AffiliateCommissions.WriteEmailBodyTemplate(GetEmailBodyMemoEdit().Text)
        AffiliateCommissions.WriteEmailSubject(GetEmailSubjectTextEdit().Text)

        AffiliateCommissions.WriteNotificationMode(GetNotificationModeComboBox().SelectedIndex)

        AffiliateCommissions.WriteIntSetting(GetLookUpBox39().EditValue)
        AffiliateCommissions.WriteSecondaryIntSetting(GetLookUpBox37().EditValue)

    End Sub
    ''' <summary>
    ''' Stores the contract numbering, the preview value, the contract print copies and the
    ''' temporary-document version.
    ''' </summary>
    Private Sub ApplyTerminalOptions()

        ContractService.SaveContractNumber(GetNextContractNumberSpinEdit().EditValue)
        ContractService.SetPreviewValue(GetSpinBox74().EditValue)
        ContractService.SetPrintCopies(GetContractCopiesSpinEdit().EditValue)


        ' An empty version editor stores -1. Otherwise the spin editor's Value is stored.
        If GetStoredVersionSpinEdit().EditValue Is Nothing Then
            TempDocumentRegistry.SetStoredVersion(-1)

        Else
            TempDocumentRegistry.SetStoredVersion(GetStoredVersionSpinEdit().Value)

        End If

    End Sub
    ''' <summary>
    ''' In editable mode with license feature 32, a changed path needs confirmation before it is
    ''' stored, and the new folder and the previous folder are then opened. Without that feature
    ''' nothing is stored. In read-only mode the path is stored directly, with no confirmation.
    ''' </summary>
    Private Sub ApplyDataFolder()

        If Not _isReadOnly Then

            If LicenseManager.HasFeature32() Then

                ' The new path is compared with _currentCustomerText, so re-saving an unchanged
                ' path skips the dialog entirely.
                If _currentCustomerText <> GetCustomDataPathButtonEdit().EditValue.ToString() Then
                    Dim confirmation = New ConfirmationForm()

                    Try
                        If confirmation.ShowDialog() = DialogResult.OK Then

                            ' If opening a folder fails, the new path may already be stored. The
                            ' warning then covers only the failed step.
                            Try
                                AppPaths.SetCustomDataPath(GetCustomDataPathButtonEdit().EditValue)
                                ViewHelpers.OpenFolder(GetCustomDataPathButtonEdit().EditValue, True)

                                ' A blank _currentCustomerText means no custom path was set, so
                                ' the default database folder is opened as the previous location.
                                If String.IsNullOrWhiteSpace(_currentCustomerText) Then
                                    ViewHelpers.OpenFolder(AppPaths.GetDatabasePath, True)
                                Else
                                    ViewHelpers.OpenFolder(_currentCustomerText, True)
                                End If

                            Catch ex As Exception
                                DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358943765), ResourceStringResolver.GetString(358943737), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Warning)
                            End Try

                        End If
                    Finally
                        ' Disposing in Finally releases the confirmation form even when the dialog
                        ' or the nested handler throws.
                        If confirmation IsNot Nothing Then confirmation.Dispose()
                    End Try
                End If

            End If

        Else

            AppPaths.SetCustomDataPath(GetCustomDataPathButtonEdit().EditValue)
        End If

    End Sub

#End Region

#Region "Procedure Form"

    ''' <summary>
    ''' Any exception from SaveAll shows an error dialog and keeps the form open. Settings applied
    ''' before the failure remain stored. A modal form closes by setting DialogResult, and a
    ''' non-modal form closes with Close.
    ''' </summary>
    Private Sub OkButtonClick(sender As Object, e As EventArgs)

        Try
            If Not SaveAll() Then
                Exit Sub
            End If

        Catch ex As Exception
            Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358943684), ex, ResourceStringResolver.GetString(358943520))
            reporter.ShowErrorDialog(True)
            Exit Sub

        End Try

        If [Modal] Then
            DialogResult = DialogResult.OK
        Else
            Close()
        End If

    End Sub
    ''' <summary>
    ''' Writes no settings. It only closes the form, using DialogResult when shown modally.
    ''' </summary>
    Private Sub CancelButtonClick(sender As Object, e As EventArgs)
        If [Modal] Then
            DialogResult = DialogResult.Cancel
        Else
            Close()
        End If
    End Sub
    ''' <summary>
    ''' Opens the browser at the current folder value and copies the chosen path back into the
    ''' editor only on OK. The path is stored later, by ApplyPrinterSettings, when OK is pressed.
    ''' The editor must hold a value, because ToString on Nothing throws.
    ''' </summary>
    Private Sub FolderButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Dim folderDialog = New FolderBrowserDialog()

        Try
            folderDialog.SelectedPath = GetStoredFolderEdit().EditValue.ToString()

            If folderDialog.ShowDialog() = DialogResult.OK Then
                GetStoredFolderEdit().EditValue = folderDialog.SelectedPath
            End If
        Finally
            If folderDialog IsNot Nothing Then folderDialog.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Works for whichever ButtonEdit raised the event. The dialog edits the PrintDocument's
    ''' settings, and the chosen printer name is copied back into that editor only on OK. It is
    ''' stored only when the form is saved.
    ''' </summary>
    Private Sub PrinterButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)

        Dim btnEdit As DevExpress.XtraEditors.ButtonEdit = CType(sender, DevExpress.XtraEditors.ButtonEdit)

        Dim printerDialog = New PrintDialog()

        Try

            Dim pd = New Printing.PrintDocument()

            Try
                pd.PrinterSettings.PrinterName = btnEdit.EditValue
                printerDialog.Document = pd
                If printerDialog.ShowDialog(Me) = DialogResult.OK Then
                    btnEdit.EditValue = pd.PrinterSettings.PrinterName

                End If
            Finally
                If pd IsNot Nothing Then pd.Dispose()
            End Try

        Finally
            If printerDialog IsNot Nothing Then printerDialog.Dispose()
        End Try

    End Sub

#End Region

End Class
