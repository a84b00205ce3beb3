' Event handlers and a loader for one part of the configuration form. They cover database
' maintenance (schema upgrade, deleting the database files, discount repair, customer balance
' rebuild), a remote verification status check, and switching the form between device modes.
' OnModeChanged reads the mode combo box index to decide which layout groups and items are shown
' and where payment codes come from: ReceiptPrinter4, ReceiptPrinter5 or FiscalPrinter.
' OnOpenDialogClick reads the same index to choose which settings dialog to open, so the two
' methods must agree on what each index means. LoadSchedulerSettings copies stored ScheduleForm
' values into the scheduler editors.
Imports System.IO
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraScheduler

Partial Public NotInheritable Class ConfigurationForm
    Inherits MainForm

	''' <summary>
	''' The upgrade runs only when the user answers Yes. Any exception from UpgradeDatabase goes to
	''' ErrorReporter, whose dialog is shown with False. The success message is reached only when
	''' the upgrade returns without throwing.
	''' </summary>
	Private Sub OnMaintenanceClick(sender As Object, e As EventArgs)
	    If (XtraMessageBox.Show(ResourceStringResolver.GetString(358943407), ResourceStringResolver.GetString(358943463), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes) Then
	        Try
	            SchemaUpdater.UpgradeDatabase()
	            XtraMessageBox.Show(ResourceStringResolver.GetString(358943451), ResourceStringResolver.GetString(358943463), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
	        Catch ex As Exception
	            Dim reporter = New ErrorReporter(ResourceStringResolver.GetString(358943265), ex, ResourceStringResolver.GetString(358634157))
	            reporter.ShowErrorDialog(False)
	        End Try
	    End If
	End Sub
	Private Sub OnShowStatusClick(sender As Object, e As EventArgs)
	    ' Only the Success kind counts as success. Any other status takes the error branch, which
	    ' formats a resource string together with the description returned by the verifier.
	    Dim res As PaymentEntry = RemoteVerifier.RequestVerification()

	    If res.GetKind() = PaymentEntry.VerificationStatus.Success Then
	        ' Format arguments are positional: 0 is the amount, 1 is a line break, 2 is the
	        ' quantity and 3 is the position. The resource format string must use those indices.
	        XtraMessageBox.Show(String.Format(ResourceStringResolver.GetString(358943312), res.GetAmount(), Environment.NewLine,
	                                          res.GetQuantity(), res.GetPosition()),
	                            ResourceStringResolver.GetString(358943117), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
	    Else
	        XtraMessageBox.Show(String.Format(ResourceStringResolver.GetString(358943207), ResourceStringResolver.GetString(358635765), res.GetDescription()),
	                            ResourceStringResolver.GetString(358943016), MessageBoxButtons.OK, MessageBoxIcon.Error)
	    End If
	End Sub
	''' <summary>
	''' Each mode index sets its own mix of visible layout groups, visible items and enabled option
	''' controls. A case sets only the controls it lists. For example, case 2 never touches
	''' ModeLayoutItem3 or OptionsControl1, so those keep whatever state the previously selected
	''' mode left. An index with no Case, such as -1 when nothing is selected, falls to Case Else.
	''' </summary>
	Private Sub OnModeChanged(sender As Object, e As EventArgs)
	    Select Case GetModeComboBox().SelectedIndex
	        Case 0
	            ' The printer model combo needs at least two items, because entries 0 and 1 are
	            ' relabelled in place. Print mode 1 selects index 1, and any other stored value
	            ' selects index 0.
	            GetPrinterModelComboBox().Properties.Items(0) = ResourceStringResolver.GetString(358933833)
	            GetPrinterModelComboBox().Properties.Items(1) = ResourceStringResolver.GetString(358933650)

	            If ReceiptPrinter4.GetPrintMode() = 1 Then
	                GetPrinterModelComboBox().SelectedIndex = 1
	            Else
	                GetPrinterModelComboBox().SelectedIndex = 0
	            End If
	            ' In mode 0 the three payment codes are read from ReceiptPrinter4, not
	            ' FiscalPrinter.
	            GetBancomatCodeSpinEdit().EditValue = ReceiptPrinter4.GetBancomatCode()
	            GetCreditCardCodeSpinEdit().EditValue = ReceiptPrinter4.GetCreditCardCode()
	            GetChequeCodeSpinEdit().EditValue = ReceiptPrinter4.GetChequeCode()

	            GetLayoutGroup13().Visibility = LayoutVisibility.Never
	            GetLayoutGroup10().Visibility = LayoutVisibility.Never
	            GetLayoutGroup47().Visibility = LayoutVisibility.Never
	            GetModeLayoutItem1().Visibility = LayoutVisibility.Always

	            GetLayoutItem4().Visibility = LayoutVisibility.Always
	            GetModeLayoutItem2().Visibility = LayoutVisibility.Always
	            GetLayoutItem5().Visibility = LayoutVisibility.Always
	            GetLayoutItem25().Visibility = LayoutVisibility.Always
	        Case 1
	            ' Mode 1 depends on a license feature. Without it, a message is shown, the combo
	            ' is set back to index 0, and Exit Sub skips every layout change for mode 1.
	            If LicenseManager.HasFeature8() = False Then
	                XtraMessageBox.Show(ResourceStringResolver.GetString(358943090), ResourceStringResolver.GetString(358942945), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
	                GetModeComboBox().SelectedIndex = 0
	                Exit Sub
	            End If
	            GetLayoutGroup13().Visibility = LayoutVisibility.Always
	            GetModeLayoutItem3().Visibility = LayoutVisibility.Always
	            GetLayoutGroup10().Visibility = LayoutVisibility.Never
	            GetLayoutGroup47().Visibility = LayoutVisibility.Never
	            GetModeLayoutItem1().Visibility = LayoutVisibility.Always
	            GetLayoutItem4().Visibility = LayoutVisibility.Never
	            GetModeLayoutItem2().Visibility = LayoutVisibility.Never
	            GetLayoutItem5().Visibility = LayoutVisibility.Never
	            GetLayoutItem25().Visibility = LayoutVisibility.Never
	            GetOptionsControl1().Enabled = True
	            GetOptionsControl2().Enabled = True
	        Case 2
	            GetLayoutGroup13().Visibility = LayoutVisibility.Never
	            GetLayoutGroup10().Visibility = LayoutVisibility.Always
	            GetLayoutGroup47().Visibility = LayoutVisibility.Never
	            GetModeLayoutItem1().Visibility = LayoutVisibility.Never
	            GetLayoutItem4().Visibility = LayoutVisibility.Never
	            GetModeLayoutItem2().Visibility = LayoutVisibility.Never
	            GetLayoutItem5().Visibility = LayoutVisibility.Never
	            GetLayoutItem25().Visibility = LayoutVisibility.Never
	            GetButton09().Text = ResourceStringResolver.GetString(358932528)
	        ' Modes 3 and 10 share this branch. The printer model mapping is the reverse of mode
	        ' 0: a stored model of 1 selects index 0, and anything else (for example 2) selects
	        ' index 1.
	        Case 3, 10
	            GetChequeCodeSpinEdit().EditValue = FiscalPrinter.LoadChequeCode()
	            GetCreditCardCodeSpinEdit().EditValue = FiscalPrinter.LoadCreditCardCode()
	            GetBancomatCodeSpinEdit().EditValue = FiscalPrinter.LoadBancomatCode()
	            GetPrinterModelComboBox().Properties.Items(0) = ResourceStringResolver.GetString(358942936)
	            GetPrinterModelComboBox().Properties.Items(1) = ResourceStringResolver.GetString(358942925)
	            Dim printerModel As Short = FiscalPrinter.LoadPrinterModel()
	            If printerModel = 1 Then
	                GetPrinterModelComboBox().SelectedIndex = 0
	            Else
	                GetPrinterModelComboBox().SelectedIndex = 1
	            End If

	            GetLayoutGroup13().Visibility = LayoutVisibility.Always
	            GetLayoutGroup10().Visibility = LayoutVisibility.Always
	            GetButton09().Text = ResourceStringResolver.GetString(358942782)
	            GetLayoutGroup47().Visibility = LayoutVisibility.Never
	            GetModeLayoutItem1().Visibility = LayoutVisibility.Never
	            GetOptionsControl1().Enabled = True
	            GetModeLayoutItem3().Visibility = LayoutVisibility.Never
	            GetLayoutItem4().Visibility = LayoutVisibility.Always
	            GetModeLayoutItem2().Visibility = LayoutVisibility.Always
	            GetLayoutItem5().Visibility = LayoutVisibility.Always
	            GetLayoutItem25().Visibility = LayoutVisibility.Always
	            ' Must stay after the shared assignments. Mode 10 overrides them and ends with
	            ' LayoutGroup13 hidden and a different button caption, while mode 3 keeps the
	            ' group visible.
	            If GetModeComboBox().SelectedIndex = 10 Then
	                GetLayoutGroup13().Visibility = LayoutVisibility.Never
	                GetButton09().Text = ResourceStringResolver.GetString(358942762)
	            End If
	        ' Modes 4 and 5 both show LayoutGroup47 and give LayoutItem48 a mode-specific caption.
	        ' Mode 4 also shows LayoutItem4, which mode 5 hides.
	        Case 4
	            GetLayoutItem48().Text = ResourceStringResolver.GetString(358948840)
	            GetLayoutGroup47().Visibility = LayoutVisibility.Always
	            GetLayoutGroup10().Visibility = LayoutVisibility.Never

	            GetLayoutGroup13().Visibility = LayoutVisibility.Never
	            GetModeLayoutItem1().Visibility = LayoutVisibility.Always
	            GetLayoutItem4().Visibility = LayoutVisibility.Always
	            GetModeLayoutItem2().Visibility = LayoutVisibility.Never
	            GetLayoutItem5().Visibility = LayoutVisibility.Never
	            GetLayoutItem25().Visibility = LayoutVisibility.Never
	        ' Unlike mode 4, mode 5 also disables OptionsControl1 and hides ModeLayoutItem3.
	        Case 5
	            GetLayoutGroup13().Visibility = LayoutVisibility.Never
	            GetLayoutGroup10().Visibility = LayoutVisibility.Never
	            GetLayoutGroup47().Visibility = LayoutVisibility.Always
	            GetLayoutItem48().Text = ResourceStringResolver.GetString(358942746)
	            GetOptionsControl1().Enabled = False

	            GetModeLayoutItem3().Visibility = LayoutVisibility.Never
	            GetModeLayoutItem1().Visibility = LayoutVisibility.Always
	            GetLayoutItem4().Visibility = LayoutVisibility.Never
	            GetModeLayoutItem2().Visibility = LayoutVisibility.Never
	            GetLayoutItem5().Visibility = LayoutVisibility.Never
	            GetLayoutItem25().Visibility = LayoutVisibility.Never
	        ' Mode 6 shows LayoutGroup10 with its own button caption. OnOpenDialogClick opens the
	        ' connection settings dialog for this index.
	        Case 6
	            GetLayoutGroup13().Visibility = LayoutVisibility.Never
	            GetLayoutGroup10().Visibility = LayoutVisibility.Always
	            GetLayoutGroup47().Visibility = LayoutVisibility.Never
	            GetOptionsControl1().Enabled = False
	            GetModeLayoutItem3().Visibility = LayoutVisibility.Never
	            GetModeLayoutItem1().Visibility = LayoutVisibility.Never
	            GetButton09().Text = ResourceStringResolver.GetString(358942846)
	            GetLayoutItem4().Visibility = LayoutVisibility.Never
	            GetModeLayoutItem2().Visibility = LayoutVisibility.Never
	            GetLayoutItem5().Visibility = LayoutVisibility.Never
	            GetLayoutItem25().Visibility = LayoutVisibility.Never
	        ' Mode 7 uses the same button caption as mode 2, but it also disables OptionsControl1.
	        ' OnOpenDialogClick opens the export dialog for this index.
	        Case 7
	            GetLayoutGroup13().Visibility = LayoutVisibility.Never
	            GetLayoutGroup10().Visibility = LayoutVisibility.Always
	            GetLayoutGroup47().Visibility = LayoutVisibility.Never
	            GetModeLayoutItem1().Visibility = LayoutVisibility.Never
	            GetOptionsControl1().Enabled = False
	            GetButton09().Text = ResourceStringResolver.GetString(358932528)
	            GetLayoutItem4().Visibility = LayoutVisibility.Never
	            GetModeLayoutItem2().Visibility = LayoutVisibility.Never
	            GetLayoutItem5().Visibility = LayoutVisibility.Never
	            GetLayoutItem25().Visibility = LayoutVisibility.Never
	        Case 8
	            ' Mode 8 loads only the bancomat and credit card codes from FiscalPrinter. The
	            ' cheque code editor keeps whatever value the previous mode loaded.
	            GetBancomatCodeSpinEdit().EditValue = FiscalPrinter.LoadBancomatCode()
	            GetCreditCardCodeSpinEdit().EditValue = FiscalPrinter.LoadCreditCardCode()
	            GetLayoutGroup13().Visibility = LayoutVisibility.Always
	            GetLayoutGroup10().Visibility = LayoutVisibility.Always
	            GetButton09().Text = ResourceStringResolver.GetString(358942782)
	            GetLayoutGroup47().Visibility = LayoutVisibility.Never
	            GetModeLayoutItem1().Visibility = LayoutVisibility.Never
	            GetOptionsControl1().Enabled = True

	            GetModeLayoutItem3().Visibility = LayoutVisibility.Never
	            GetLayoutItem4().Visibility = LayoutVisibility.Never
	            GetModeLayoutItem2().Visibility = LayoutVisibility.Never
	            GetLayoutItem5().Visibility = LayoutVisibility.Never
	            GetLayoutItem25().Visibility = LayoutVisibility.Never
	        Case 9
	            ' Mode 9 mixes sources. Bancomat and credit card codes come from ReceiptPrinter4,
	            ' and the cheque editor receives ReceiptPrinter5's transfer terminal code.
	            GetBancomatCodeSpinEdit().EditValue = ReceiptPrinter4.GetBancomatCode()
	            GetCreditCardCodeSpinEdit().EditValue = ReceiptPrinter4.GetCreditCardCode()
	            GetChequeCodeSpinEdit().EditValue = ReceiptPrinter5.GetTransferTerminalCode()

	            GetLayoutGroup13().Visibility = LayoutVisibility.Never
	            GetLayoutGroup10().Visibility = LayoutVisibility.Always
	            GetLayoutGroup47().Visibility = LayoutVisibility.Never

	            GetModeLayoutItem1().Visibility = LayoutVisibility.Always
	            GetLayoutItem4().Visibility = LayoutVisibility.Never
	            GetModeLayoutItem2().Visibility = LayoutVisibility.Always
	            GetLayoutItem5().Visibility = LayoutVisibility.Always
	            GetLayoutItem25().Visibility = LayoutVisibility.Always

	        Case Else
	            ' Any other index disables both option controls and shows ModeLayoutItem1. All
	            ' other groups and items keep their previous visibility.
	            GetOptionsControl1().Enabled = False

	            GetOptionsControl2().Enabled = False
	            GetModeLayoutItem1().Visibility = LayoutVisibility.Always
	    End Select
	End Sub
	Private Sub OnDeleteFilesClick(sender As Object, e As EventArgs)
	    If (XtraMessageBox.Show(ResourceStringResolver.GetString(358942804), ResourceStringResolver.GetString(358615339), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes) Then
	        Try
	            ' The three deletes share one Try. If one throws, the files after it are not
	            ' deleted. File.Delete does not treat an already missing file as an error.
	            File.Delete(AppPaths.GetDefaultDatabasePath())
	            File.Delete(AppPaths.GetSecondaryDatabasePath())
	            File.Delete(AppPaths.GetTertiaryDatabasePath())
	        Catch ex As Exception
	            ' In debug mode the raw message is shown. Otherwise the error is reported in a
	            ' message box.
	            If AppPaths.IsDebugMode() Then
	                MsgBox(ex.Message)
	            Else
	                XtraMessageBox.Show(ex.Message, ResourceStringResolver.GetString(358615339), MessageBoxButtons.OK, MessageBoxIcon.Error)
	            End If
	        End Try
	    End If
	End Sub
	Private Sub OnResetDataClick(sender As Object, e As EventArgs)
	    If (XtraMessageBox.Show(ResourceStringResolver.GetString(358954930), ResourceStringResolver.GetString(358954890), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes) Then
	        ' The discount steps run in this order, with no exception handling. A failure escapes
	        ' the handler, and the completion message is then not shown.
	        SalesDiscounts.EnsureDiscountsForProducers()
	        SalesDiscounts.RemoveDuplicateDiscounts()
	        XtraMessageBox.Show(ResourceStringResolver.GetString(358868091), ResourceStringResolver.GetString(358954987), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
	    End If
	End Sub
	Private Sub OnOpenDialogClick(sender As Object, e As EventArgs)
	    ' The dialog depends on the mode index from OnModeChanged. Indices 3 and 8 share
	    ' SettingsForm3, 10 opens SettingsForm2, and 0, 1, 4 and 5 open nothing. Each dialog is
	    ' disposed in Finally, even if ShowDialog throws.
	    If (GetModeComboBox().SelectedIndex = 2) Then
	        Dim frm = New ContactDetailsForm()
	        Try
	            frm.ShowDialog(Me)
	        Finally
	            If (Not frm Is Nothing) Then DirectCast(frm, IDisposable).Dispose()
	        End Try
	    ElseIf (GetModeComboBox().SelectedIndex = 6) Then
	        Dim frm = New ConnectionSettingsForm()
	        Try
	            frm.ShowDialog(Me)
	        Finally
	            If (Not frm Is Nothing) Then DirectCast(frm, IDisposable).Dispose()
	        End Try
	    ElseIf (GetModeComboBox().SelectedIndex = 7) Then
	        Dim frm = New ExportDialog()
	        Try
	            frm.ShowDialog(Me)
	        Finally
	            If (Not frm Is Nothing) Then DirectCast(frm, IDisposable).Dispose()
	        End Try
	    ElseIf (GetModeComboBox().SelectedIndex = 8 Or GetModeComboBox().SelectedIndex = 3) Then
	        Dim frm = New SettingsForm3()
	        Try
	            frm.ShowDialog(Me)
	        Finally
	            If (Not frm Is Nothing) Then DirectCast(frm, IDisposable).Dispose()
	        End Try
	    ElseIf (GetModeComboBox().SelectedIndex = 9) Then
	        Dim frm = New SettingsForm4()
	        Try
	            frm.ShowDialog(Me)
	        Finally
	            If (Not frm Is Nothing) Then DirectCast(frm, IDisposable).Dispose()
	        End Try
	    ElseIf (GetModeComboBox().SelectedIndex = 10) Then
	        Dim frm = New SettingsForm2()
	        Try
	            frm.ShowDialog(Me)
	        Finally
	            If (Not frm Is Nothing) Then DirectCast(frm, IDisposable).Dispose()
	        End Try
	    End If
	End Sub
	Private Sub OnFolderButtonPressed(sender As Object, e As ButtonPressedEventArgs)
	    ' The ellipsis button means "reset". It clears the custom path only when the data file
	    ' path differs from the database path and the user confirms. Any other button kind opens
	    ' the folder browser.
	    If e.Button.Kind = ButtonPredefines.Ellipsis Then
	        If AppPaths.GetDataFilePath() <> AppPaths.GetDatabasePath() Then
	            If (XtraMessageBox.Show(ResourceStringResolver.GetString(358954952), ResourceStringResolver.GetString(358954867), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes) Then
	                GetCustomDataPathButtonEdit().EditValue = String.Empty
	            End If
	        End If
	    Else
	        Using fbd = New FolderBrowserDialog()
	            ' The browser opens at the currently entered path. Cancelling leaves the edit
	            ' value unchanged.
	            fbd.SelectedPath = GetCustomDataPathButtonEdit().EditValue.ToString()
	            Dim result As DialogResult = fbd.ShowDialog()
	            If result = System.Windows.Forms.DialogResult.OK Then
	                GetCustomDataPathButtonEdit().EditValue = fbd.SelectedPath
	            End If
	        End Using
	    End If
	End Sub
	''' <summary>
	''' Checking the customer balance box forces the cash payment dialog box on and locks it.
	''' Unchecking only unlocks that box and leaves its value as it is.
	''' </summary>
	Private Sub OnCheckboxChanged(sender As Object, e As EventArgs)
	    If (GetCustomerBalanceCheckEdit().Checked) = True Then
	        GetCashPaymentDialogCheckEdit().Checked = True
	        GetCashPaymentDialogCheckEdit().Enabled = False
	    Else
	        GetCashPaymentDialogCheckEdit().Enabled = True
	    End If
	End Sub
	Private Sub OnRebuildClick(sender As Object, e As EventArgs)
	    ' The wait form is shown before Try, so CloseWaitForm in Finally always pairs with it,
	    ' even when recalculation throws.
	    Startup.GetMainForm().ShowWaitForm()
	    Try
	        Startup.GetMainForm().SetWaitCaption(ResourceStringResolver.GetString(358954832))
	        
	        ' Using disposes the unit of work after the recalculation, whether it returns or
	        ' throws.
	        Using unit = New UnitOfWork
	            AppHelpers.RecalculateCustomerBalances(unit)
	        End Using
	    Finally
	        Startup.GetMainForm().CloseWaitForm()
	    End Try
	End Sub
	Private Sub OnOpenFormClick(sender As Object, e As EventArgs)
	    ' The block list dialog is modal to this form and is disposed in Finally even if
	    ' ShowDialog throws.
	    Dim frm = New BlockListForm()
	    Try
	        frm.ShowDialog(Me)
	    Finally
	        If (Not frm Is Nothing) Then DirectCast(frm, IDisposable).Dispose()
	    End Try
	End Sub
	Private Sub OnSelectionChanged(sender As Object, e As EventArgs)
	    ' EditValue is converted with CInt. Value 2 shows group 6 and loads the code separator and
	    ' digit count, 1 shows group 7 and loads the category code length, and 0 hides both
	    ' groups. Any other value leaves visibility as it was.
	    Select Case CInt(GetArticleCodeTypeComboBox().EditValue)
	        Case 2
	            GetLayoutGroup6().Visibility = LayoutVisibility.Always
	            GetLayoutGroup7().Visibility = LayoutVisibility.Never

	            GetCodeSeparatorTextEdit().Text = ArticleStock.GetCodeSeparator()
	            ' The digit count goes in through the Text property as a string, not through
	            ' EditValue.
	            GetCodeDigitsSpinEdit().Text = CStr(ArticleStock.GetCodeDigits())
	        Case 1
	            GetLayoutGroup7().Visibility = LayoutVisibility.Always
	            GetLayoutGroup6().Visibility = LayoutVisibility.Never
	            GetCategoryCodeLengthSpinEdit().EditValue = ArticleStock.GetCategoryCodeLengthSetting()
	        Case 0
	            GetLayoutGroup7().Visibility = LayoutVisibility.Never
	            GetLayoutGroup6().Visibility = LayoutVisibility.Never
	    End Select
	End Sub
	Private Sub LoadSchedulerSettings()
	    ' The stored work week value is cast to the DevExpress WeekDays flags enum, so each set
	    ' bit marks one working day.
	    GetWorkDaysEdit().WeekDays = CType(ScheduleForm.GetWorkWeekDays(), WeekDays)
	    ' Stored times are strings parsed with TimeSpan.Parse. For example, "08:30" becomes 8
	    ' hours 30 minutes, and a malformed string throws FormatException, which stops loading the
	    ' remaining settings.
	    GetWorkDayStartEdit().EditValue = System.TimeSpan.Parse(ScheduleForm.GetWorkDayStart())
	    GetWorkDayEndEdit().EditValue = System.TimeSpan.Parse(ScheduleForm.GetWorkDayEnd())
	    Dim isLunchBreakHoursEnabled As Boolean = ScheduleForm.GetCustomWorkTimeEnabled()
	    GetCustomWorkTimeCheck().EditValue = isLunchBreakHoursEnabled
	    ' The lunch editors are enabled only when the custom work time flag is false. Checking the
	    ' flag disables both of them.
	    GetLunchStartTimeEdit().Enabled = Not isLunchBreakHoursEnabled
	    GetLunchEndTimeEdit().Enabled = Not isLunchBreakHoursEnabled
	    GetLunchStartTimeEdit().EditValue = System.TimeSpan.Parse(ScheduleForm.GetLunchStart())
	    GetLunchEndTimeEdit().EditValue = System.TimeSpan.Parse(ScheduleForm.GetLunchEnd())
	    GetCustomVisibleTimeCheck().Checked = ScheduleForm.GetCustomVisibleTime()
	End Sub
End Class
