' Routes the tile clicks of a DevExpress WindowsUI view to their actions: opening child forms,
' showing modal wizards, switching tile containers, starting shell processes and running
' background counts. Child forms go through OpenForm, which holds them in the _openForms slot
' table. CreateFormByName builds each form by reflection, SetStateCode stores its slot index on
' the form, and OnChildFormClosed reads that index back to dispose the form and free the slot. The
' wait-form helpers wrap SplashScreenManager, and the import handlers show the wait form before
' building a heavy form. The dashboard is held as a single instance in _dashboard, created on
' first use and cleared when it closes.
Imports CALTEVEX.COM.dati
Imports System.Reflection
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraSplashScreen

Partial Public NotInheritable Class MainForm2
    Inherits XtraForm

    ''' <summary>
    ''' Bound to Me.Shown, so the startup splash stays up until the main form is first displayed. A
    ''' failure to close it is reported only in debug mode and is otherwise ignored.
    ''' </summary>
    Private Sub OnSplashClosing(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        'qui verrà chiusa la splash screen
        Try
            SplashScreenManager.CloseForm(False)
        Catch ex As Exception
            If AppPaths.IsDebugMode() Then
                MsgBox(ex.ToString)
            End If
        End Try

    End Sub

    Private Sub OnExitClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Docking2010.ButtonEventArgs)
        Application.Exit()
    End Sub

#Region "gruppo principale"

    Private Sub OnHomeTileClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileClickEventArgs)
        OpenForm(ResourceStringResolver.GetString(358634481))
    End Sub

    ''' <summary>
    ''' Returns the first empty slot index, or -1 when every slot is taken. The loop bound is
    ''' inclusive, so _openForms must hold at least GetMaxVersion() + 1 entries. For example, with a
    ''' maximum of 3 and slots 0 and 1 in use, the result is 2.
    ''' </summary>
    Private Function FindFreeSlot() As Integer
        For i As Integer = 0 To AppPaths.GetMaxVersion()
            If _openForms(i) Is Nothing Then Return i
        Next
        Return -1
    End Function

    ''' <summary>
    ''' Matches on the Control.Name of each open form, so a form is found again only if its Name
    ''' equals the exact string later passed to OpenForm. Empty slots are skipped before the cast,
    ''' which keeps Nothing entries from being dereferenced.
    ''' </summary>
    Private Function FindSlotByName(ByVal NomeForm As String) As Integer
        For i As Integer = 0 To AppPaths.GetMaxVersion()
            If _openForms(i) IsNot Nothing AndAlso CType(_openForms(i), Control).Name = NomeForm Then Return i
        Next
        Return -1
    End Function

    ''' <summary>
    ''' Attached before the first Show, so it runs once per form: it brings the form to the front
    ''' and then unhooks itself. Each step has its own Try, so the handler is still removed even if
    ''' Activate fails.
    ''' </summary>
    Private Sub OnFormShown(ByVal sender As Object, ByVal e As EventArgs)
        Try
            CType(sender, Form).Activate()
        Catch
            If AppPaths.IsDebugMode() Then Debugger.Break()
        End Try
        Try
            RemoveHandler CType(sender, Form).Shown, AddressOf OnFormShown
        Catch
            If AppPaths.IsDebugMode() Then Debugger.Break()
        End Try
    End Sub

    ''' <summary>
    ''' Relies on the slot index that OpenForm stored with SetStateCode. Disposing the form and
    ''' clearing the entry lets FindFreeSlot reuse the slot and stops FindSlotByName from returning
    ''' a closed form.
    ''' </summary>
    Private Sub OnChildFormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs)
        Dim frm As MainForm = sender
        CType(_openForms(frm.GetStateCode()), Component).Dispose()
        _openForms(frm.GetStateCode()) = Nothing
    End Sub

    ''' <summary>
    ''' Single entry point for the tile-launched child forms: at most one instance per name, and no
    ''' more open forms than there are slots.
    ''' </summary>
    Friend Sub OpenForm(ByVal NomeForm As String)

        Dim i As Integer = FindSlotByName(NomeForm)

        If i >= 0 Then
            'la form è già aperta, la riporto su
            Dim frm As MainForm = _openForms(i)
            ' A minimized form would not come into view through Activate alone, so it is restored
            ' first.
            If frm.WindowState = FormWindowState.Minimized Then
                frm.WindowState = FormWindowState.Normal
            End If
            frm.Activate()
            frm = Nothing
        Else
            'apro una nuova form
            Dim k As Integer = FindFreeSlot()
            ' Every slot is taken: a warning is shown and nothing is created.
            If k < 0 Then
                XtraMessageBox.Show(ResourceStringResolver.GetString(358634450), ResourceStringResolver.GetString(358634240), MessageBoxButtons.OK,
                                        MessageBoxIcon.Warning)
                Return
            Else
                Try
                    ' The type name is a resource-supplied prefix joined to the trimmed name.
                    ' CreateFormByName may return Nothing, and the casts that follow then throw,
                    ' which lands in the Catch below.
                    _openForms(k) = CreateFormByName(ResourceStringResolver.GetString(358634343) & NomeForm.Trim)
                    ' Both handlers must be attached before Show: a Shown handler added afterwards
                    ' would never fire, and the state code must be set before the form can close.
                    AddHandler CType(_openForms(k), Form).FormClosed, AddressOf OnChildFormClosed
                    AddHandler CType(_openForms(k), Form).Shown, AddressOf OnFormShown
                    _openForms(k).SetStateCode(k)
                    CType(_openForms(k), Control).Show()

                Catch ex As Exception
                    Dim reporter As ErrorReporter = New ErrorReporter(ResourceStringResolver.GetString(358634322), ex, ResourceStringResolver.GetString(358634157))
                    reporter.SetDetails(ResourceStringResolver.GetString(358634192) & NomeForm)
                    reporter.ShowErrorDialog(True)
                End Try
                ' Runs even after a failed creation; the empty Catch absorbs the error raised when
                ' the slot holds nothing.
                Try
                    CType(_openForms(k), Form).Activate()
                Catch
                End Try
            End If
        End If

    End Sub

    ''' <summary>
    ''' Looks up the type by full name in the executing assembly first. If that fails, it matches
    ''' the upper-cased name against a fixed set of resource strings, each tied to a known form
    ''' type. When neither finds a type, ti stays Nothing and Activator.CreateInstance throws an
    ''' exception that is not caught here, so the caller's handler sees it. A constructor failure
    ''' arrives as TargetInvocationException; it is reported, and Nothing is returned.
    ''' </summary>
    Private Function CreateFormByName(ByVal NomeForm As String) As Object
        Dim asm As Assembly = Assembly.GetExecutingAssembly
        Dim ti As Type = asm.GetType(NomeForm.Trim)
        If ti Is Nothing Then
            Select Case NomeForm.ToUpper
                Case ResourceStringResolver.GetString(358634181)
                    ' Here an instance is built and disposed only to read its runtime type.
                    Using frm As New StockMovementForm
                        ti = frm.GetType()
                    End Using
                Case ResourceStringResolver.GetString(358634026)
                    Using frm As New DocumentPrintForm
                        ti = GetType(DocumentPrintForm)
                    End Using

                Case ResourceStringResolver.GetString(358634102)
                    ti = GetType(frmReportGiornaliero)
                Case ResourceStringResolver.GetString(358634065)
                    ti = GetType(frmReportIVAMensile)
                Case ResourceStringResolver.GetString(358633915)
                    ti = GetType(frmRicavi)
                Case ResourceStringResolver.GetString(358633887)
                    ti = GetType(frmDashboardVenduto)
                Case ResourceStringResolver.GetString(358633977)
                    ti = GetType(frmDashMovimentatoArticoli)
                Case ResourceStringResolver.GetString(358633930)
                    ti = GetType(frmVendutoPerProduttore)
                Case ResourceStringResolver.GetString(358633744)
                    ti = GetType(frmDashChiusure)
                Case ResourceStringResolver.GetString(358633854)
                    ti = GetType(frmVendutoPerFornitoreEMarca)
                Case ResourceStringResolver.GetString(358633793)
                    ti = GetType(frmTTScaricaFattureFornitori)
                Case ResourceStringResolver.GetString(358633616)
                    ti = GetType(frmTaglieColoriGriglia)
            End Select
        End If
        Dim i As Object = Nothing
        Try
            i = Activator.CreateInstance(ti)
        Catch ex As System.Reflection.TargetInvocationException
            Dim reporter As ErrorReporter = New ErrorReporter(ResourceStringResolver.GetString(358633721), ex, ResourceStringResolver.GetString(358634157))
            reporter.ShowErrorDialog(True)
        End Try
        Return i
    End Function

    ''' <summary>
    ''' The wait-form helpers all go through SplashScreenManager. ShowWaitForm parents the wait form
    ''' to the main form, and its overload parents it to a given owner.
    ''' </summary>
    <DebuggerStepThrough()> _
    Friend Sub ShowWaitForm()
        SplashScreenManager.ShowForm(Me, GetType(WaitForm1), True, True, False)
    End Sub

    <DebuggerStepThrough()> _
    Friend Sub ShowWaitForm(ByVal owner As Form)
        SplashScreenManager.ShowForm(owner, GetType(WaitForm1), True, True, False)
    End Sub

    ''' <summary>
    ''' Exceptions are swallowed, so this is harmless to call when no wait form is showing.
    ''' </summary>
    <DebuggerStepThrough()> _
    Friend Sub CloseWaitForm()
        Try
            SplashScreenManager.CloseForm(False)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Caption and description updates go to SplashScreenManager.Default, and any failure is
    ''' ignored.
    ''' </summary>
    <DebuggerStepThrough()> _
    Friend Sub SetWaitCaption(ByVal caption As String)
        Try
            SplashScreenManager.Default.SetWaitFormCaption(caption)
        Catch
        End Try
    End Sub

    <DebuggerStepThrough()> _
    Friend Sub SetWaitDescription(ByVal description As String)
        Try
            SplashScreenManager.Default.SetWaitFormDescription(description)
        Catch
        End Try
    End Sub

#End Region

    Private Sub OnStockTileClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileClickEventArgs)
        OpenForm(ResourceStringResolver.GetString(358633526))
    End Sub

    ''' <summary>
    ''' Shows the import wizard modally; only an OK result continues. The file path is copied out as
    ''' a string before the wizard is disposed at End Using, and ToString on an empty EditValue
    ''' throws. The import form is shown modeless and kept in _articleForm.
    ''' </summary>
    Private Sub OnImportArticlesClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileClickEventArgs)
        Using wizard As New ImportWizardForm
            If wizard.ShowDialog(Me) = DialogResult.OK Then
                ShowWaitForm()
                SetWaitCaption(ResourceStringResolver.GetString(358633515))
                _articleForm = New SpreadsheetImportForm2(wizard.GetFileEdit().EditValue.ToString())
                _articleForm.Show(Me)
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Lazily creates one shared instance, but only when licence feature 4096 is present; otherwise
    ''' it returns Nothing, and callers must check for it. Repeated calls return the same form until
    ''' ReleaseSupplierImportForm clears it.
    ''' </summary>
    Friend Function GetSupplierImportForm() As frmTTScaricaFattureFornitori
        If Not LicenseManager.HasFeature4096() Then
            Return Nothing
        End If
        If _scaricaFattureForm IsNot Nothing Then
            Return _scaricaFattureForm
        End If
        _scaricaFattureForm = New frmTTScaricaFattureFornitori
        Return _scaricaFattureForm
    End Function

    ''' <summary>
    ''' Disposes the shared instance and clears the field, so the next GetSupplierImportForm builds
    ''' a fresh form.
    ''' </summary>
    Friend Function ReleaseSupplierImportForm() As Object
        If _scaricaFattureForm IsNot Nothing Then
            _scaricaFattureForm.Dispose()
            _scaricaFattureForm = Nothing
        End If
    End Function

    ''' <summary>
    ''' Blocked when ServiceRestricted is set. The import form runs modally and is disposed once
    ''' ShowDialog returns.
    ''' </summary>
    Private Sub OnReportWizardClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileClickEventArgs)
        If ServiceRestricted Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358633487), ResourceStringResolver.GetString(358637498), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If
        Using wizard As New SupplierImportWizard
            If wizard.ShowDialog(Me) = DialogResult.OK Then
                ShowWaitForm()
                SetWaitCaption(ResourceStringResolver.GetString(358633515))
                _reportForm = New SupplierPriceImportForm
                _reportForm.SetFilePath(wizard.GetSelectedFilePath())
                _reportForm.SetSupplierId(wizard.GetSelectedProducerId())
                AddHandler _reportForm.FormClosed, AddressOf OnReportFormClosed
                ' A local reference is kept because OnReportFormClosed sets _reportForm to Nothing
                ' as the dialog closes. Without it, the Dispose call below would have no form to
                ' act on.
                Dim reportForm As Form = _reportForm
                reportForm.ShowDialog(Me)
                reportForm.Dispose()
            End If
        End Using
    End Sub

    Private Sub OnReportFormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs)
        _reportForm = Nothing
    End Sub

    ''' <summary>
    ''' This handler and the two like it only switch the WindowsUI view to a fixed tile container.
    ''' </summary>
    Private Sub ActivateFirstContainer(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileClickEventArgs)
        GetWindowsUIView().ActivateContainer(GetTileContainer7())
    End Sub

    Private Sub OnSalesTileClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileClickEventArgs)
        OpenForm(ResourceStringResolver.GetString(358637461))
    End Sub

    Private Sub OnPurchasesTileClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileClickEventArgs)
        OpenForm(ResourceStringResolver.GetString(358637453))
    End Sub

    Private Sub ActivateSecondContainer(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileClickEventArgs)
        GetWindowsUIView().ActivateContainer(GetTileContainer2())
    End Sub

    Private Sub OnAboutClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileClickEventArgs)
        Using dialog As New ImportDialog
            dialog.ShowDialog(Me)
        End Using
    End Sub

    ''' <summary>
    ''' Closing is refused while the report background worker is still busy. Otherwise
    ''' Application.Exit is called so that every other open form closes too.
    ''' </summary>
    Private Sub OnMainFormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        If GetReportWorker().IsBusy Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358637544), ResourceStringResolver.GetString(358637191), MessageBoxButtons.OK, MessageBoxIcon.Information)
            e.Cancel = True
            Return
        End If
        ' Already exiting: Application.Exit raises FormClosing again on Mono.
        If e.CloseReason = CloseReason.ApplicationExitCall Then Return
        Application.Exit()
    End Sub

    Private Sub ActivateThirdContainer(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileClickEventArgs)
        GetWindowsUIView().ActivateContainer(GetTileContainer8())
    End Sub

    Private Sub OnCustomersTileClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileClickEventArgs)
        OpenForm(ResourceStringResolver.GetString(358637306))
    End Sub

    Private Sub OnSuppliersTileClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileClickEventArgs)
        OpenForm(ResourceStringResolver.GetString(358637265))
    End Sub

    Private Sub OnArticlesTileClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileClickEventArgs)
        OpenForm(ResourceStringResolver.GetString(358637111))
    End Sub

    Private Sub OnOrdersTileClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileClickEventArgs)
        OpenForm(ResourceStringResolver.GetString(358637095))
    End Sub

    Private Sub OnInvoicesTileClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileClickEventArgs)
        OpenForm(ResourceStringResolver.GetString(358637085))
    End Sub

    Private Sub OnPaymentsTileClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileClickEventArgs)
        OpenForm(ResourceStringResolver.GetString(358637178))
    End Sub

    ''' <summary>
    ''' DoWork handler, which runs on the worker thread. It therefore opens its own XPO Session and
    ''' does not share the UI's. The resource string is a criteria with one parameter: today plus
    ''' LotStockService.DefaultRate() days. With a rate of 30, for example, the parameter is the
    ''' date 30 days after today. Reading Count runs the query, and the count becomes the worker
    ''' result.
    ''' </summary>
    Private Sub CountExpiringLots(ByVal sender As Object, ByVal e As DoWorkEventArgs)
        Using xpoSession As New Session
            Using lotti As New XPCollection(Of lotto)(xpoSession)
                With lotti
                    .Criteria = CriteriaOperator.Parse(ResourceStringResolver.GetString(358637140), DateAdd(DateInterval.Day, LotStockService.DefaultRate(), Today))
                End With
                e.Result = lotti.Count
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Completion handler on the UI side. Error is checked first because reading Result after a
    ''' failed DoWork throws, so a failure stays silent. A count of zero shows no alert.
    ''' </summary>
    Private Sub OnExpiringLotsCounted(ByVal sender As Object, ByVal e As RunWorkerCompletedEventArgs)
        If e.Error IsNot Nothing Then Return
        Dim count As Integer = CInt(e.Result)
        If count > 0 Then
            GetExpiringLotsAlerter().AllowHtmlText = True
            Dim info As New DevExpress.XtraBars.Alerter.AlertInfo(ResourceStringResolver.GetString(358636991), ResourceStringResolver.GetString(358636957), ImageResources.AlertIcon)
            GetExpiringLotsAlerter().Show(Me, info)
        End If
    End Sub

    ''' <summary>
    ''' Handled is set so the view does not go on to apply its own processing of the tile click.
    ''' </summary>
    Private Sub OnAlertTileClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileClickEventArgs)
        ShowDashboard()
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Keeps a single dashboard instance. The first call shows the wait form, creates the form and
    ''' hooks it so that it activates once on Shown and is released on FormClosed. Later calls only
    ''' restore it if minimized and bring it forward.
    ''' </summary>
    Friend Sub ShowDashboard()
        If GetDashboard() Is Nothing Then
            ShowWaitForm()
            SetWaitCaption(ResourceStringResolver.GetString(358637026))
            SetDashboard(New DocumentIssueForm())
            AddHandler GetDashboard().Shown, AddressOf OnFormShown
            AddHandler GetDashboard().FormClosed, AddressOf OnDashboardClosed
            GetDashboard().Show()
            GetDashboard().Activate()
        Else
            If GetDashboard().WindowState = FormWindowState.Minimized Then
                GetDashboard().WindowState = FormWindowState.Normal
            End If
            GetDashboard().Activate()
        End If
    End Sub

    ''' <summary>
    ''' Disposes the dashboard and clears the reference, so IsDashboardOpen returns False and the
    ''' next ShowDashboard builds a new one. Errors are swallowed, so closing never raises here.
    ''' </summary>
    Private Sub OnDashboardClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs)
        Try
            GetDashboard().Dispose()
            SetDashboard(Nothing)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' True from the moment ShowDashboard creates the form until its FormClosed handler clears it.
    ''' </summary>
    Friend Function IsDashboardOpen() As Boolean
        Return Not GetDashboard() Is Nothing
    End Function

    Friend Function GetDashboard() As DocumentIssueForm
        Return _dashboard
    End Function

    ''' <summary>
    ''' Blocked when ServiceRestricted is set. When no inventory record exists yet, the producer
    ''' wizard must first generate one from the user's choice and producer; cancelling returns
    ''' without navigating. Once at least one record exists, the inventory page opens directly. The
    ''' wizard's owner is Startup.GetMainForm() rather than Me.
    ''' </summary>
    Private Sub OnInventoryTileClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileClickEventArgs)
        If ServiceRestricted Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358636993), ResourceStringResolver.GetString(358637498), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If
        Using xpoSession As New Session
            Using inventari As New XPCollection(Of inventario)(xpoSession)
                If inventari.Count <= 0 Then
                    Using wizard As New ProducerWizardForm
                        If wizard.ShowDialog(Startup.GetMainForm()) = DialogResult.OK Then
                            InventoryOperations.GenerateInventory(wizard.GetChoiceValue(), wizard.GetSelectedProducerId())
                        Else
                            Return
                        End If
                    End Using
                End If
                GetWindowsUIView().ActivateContainer(GetInventoryPage())
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Starts the resource-string target through Process.Start. Any failure falls back to an
    ''' information box, and the support handler below shares the same message.
    ''' </summary>
    Private Sub OnWebsiteClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileClickEventArgs)
        Try
            Process.Start(ResourceStringResolver.GetString(358636824))
        Catch
            XtraMessageBox.Show(ResourceStringResolver.GetString(358636894), ResourceStringResolver.GetString(358636740), MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub OnSupportClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileClickEventArgs)
        Try
            Process.Start(ResourceStringResolver.GetString(358636580))
        Catch
            XtraMessageBox.Show(ResourceStringResolver.GetString(358636894), ResourceStringResolver.GetString(358636740), MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub OnHelpClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileClickEventArgs)
        Using info As New InfoForm
            info.ShowDialog(Me)
        End Using
    End Sub

    ''' <summary>
    ''' Same flow as the article import, but uses the setup wizard and keeps the modeless form in
    ''' _detailForm.
    ''' </summary>
    Private Sub OnOpenFileTileClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileClickEventArgs)
        Using wizard As New SetupWizardForm2
            If wizard.ShowDialog(Me) = DialogResult.OK Then
                ShowWaitForm()
                SetWaitCaption(ResourceStringResolver.GetString(358633515))
                _detailForm = New SpreadsheetImportForm(wizard.GetFileEdit().EditValue.ToString())
                _detailForm.Show(Me)
            End If
        End Using
    End Sub

    Private Sub OnLicenseClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileClickEventArgs)
        Using licenza As New LicenseForm
            licenza.ShowDialog(Me)
        End Using
    End Sub

    Private Sub OnCalendarTileClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileClickEventArgs)
        ShowScheduleForm()
    End Sub

    ''' <summary>
    ''' Compares birthdays by month and day only: DateAdd shifts each date by (1900 - its year)
    ''' years, so a 1985 value moves back 85 years into 1900. Because 1900 is not a leap year, a 29
    ''' February is clamped to 28 February. Ticks &gt; 10 drops unset dates, whose Ticks is 0. [to]
    ''' and [from] are built the same way, so the filter keeps only customers whose month and day
    ''' equal today's. The count becomes the worker result.
    ''' </summary>
    Private Sub CountUpcomingBirthdays(ByVal sender As Object, ByVal e As DoWorkEventArgs)
        Dim [to] As Date = DateAdd(DateInterval.Year, 1900 - Year(Today), Today)
        Dim [from] As Date = DateAdd(DateInterval.Year, 1900 - Year(Today), Today)
        Using xpoSession As New Session
            Using clienti As New XPCollection(Of cliente)(xpoSession)
                Dim query = From c In clienti.AsQueryable()
                            Where c.dataDiNascita.Ticks > 10 And (DateAdd(DateInterval.Year, 1900 - Year(c.dataDiNascita), c.dataDiNascita) >= [to] And DateAdd(DateInterval.Year, 1900 - Year(c.dataDiNascita), c.dataDiNascita) <= [from])
                e.Result = query.Count()
            End Using
        End Using
    End Sub

End Class
