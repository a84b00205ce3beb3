' Wires the form's document-based navigation. When the WindowsUI view needs a document's content,
' OnQueryDocumentControl builds a control chosen by the document's Tag. When the user moves to a
' document, OnDocumentNavigated saves the layout, activates the new content and attaches keyboard
' shortcuts that apply only to certain documents. Those shortcut handlers read the view's active
' document to reach its editor control. LoadClientsByAge runs client queries keyed to today's day
' and month, and the remaining handlers close the application or open configuration dialogs
' modally.
Imports DevExpress.Xpo
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraBars.Docking2010.Views
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI

Partial Public NotInheritable Class MainForm2
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Compares clients by day and month only: every date, including today, is moved into year 1900
    ''' so the year drops out. Both bounds come from Today, so MinDate and MaxDate are the same day,
    ''' and each range test below is in effect an equality test on that day.
    ''' </summary>
    Private Sub LoadClientsByAge()
        Dim oggiDopo As Date = Today
        Dim oggiPrima As Date = Today
        ' Adding 1900 minus the current year shifts Today to the same day and month in 1900. A 29
        ' February becomes 28 February, because DateAdd clamps to the last valid day and 1900 is
        ' not a leap year.
        Dim MinDate As Date = DateAdd(DateInterval.Year, 1900 - Year(oggiDopo), oggiDopo)
        Dim MaxDate As Date = DateAdd(DateInterval.Year, 1900 - Year(oggiPrima), oggiPrima)
        'DA QUI CONTROLLO PER DATA
        Using sessioneCLI As New Session
            Using coll1 As New XPCollection(Of CALTEVEX.COM.dati.cliente)(sessioneCLI)
                Dim query = coll1.AsQueryable
                ' Each birth date is normalized the same way as the bounds, so a client matches
                ' when the birthday falls on today's day and month, whatever the birth year.
                Dim queryC = From cl In query
                             Where DateAdd(DateInterval.Year, 1900 - Year(cl.dataDiNascita), cl.dataDiNascita) >= MinDate And DateAdd(DateInterval.Year, 1900 - Year(cl.dataDiNascita), cl.dataDiNascita) <= MaxDate
                ' The query is deferred and runs only when it is enumerated here.
                For Each cc As CALTEVEX.COM.dati.cliente In queryC
                Next
                Dim queryN As IEnumerable(Of CALTEVEX.COM.dati.cliente)
                ' AsEnumerable makes this filter run in memory over the loaded collection. It
                ' compares naturaG.dataInizio with the 1900-normalized MinDate, so only a start
                ' date stored in year 1900 can match.
                queryN = From c As CALTEVEX.COM.dati.cliente In coll1.AsEnumerable
                         Where c.naturaG.dataInizio = MinDate
                         Select c
                For Each cc As CALTEVEX.COM.dati.cliente In queryN
                Next
                'DA QUI NON CONOSCO LE DATE
                Dim queryBD = coll1.AsQueryable
                ' bDay is compared directly with bounds that lie in 1900, so it matches only when
                ' bDay holds exactly that 1900 day at midnight, the time component Today carries.
                Dim queryCBD = From c In queryBD
                               Where c.bDay >= MinDate And c.bDay <= MaxDate
                Dim queryCBDS = From c In queryCBD
                                Select c
                For Each cc As CALTEVEX.COM.dati.cliente In queryCBDS
                Next
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Runs on each move between documents. The previous document's handlers are removed first, so
    ''' repeated visits do not attach the same shortcut handler twice and fire it twice per key. The
    ''' layout is saved before the new content is activated.
    ''' </summary>
    Private Sub OnDocumentNavigated(a As Object, e As NavigationEventArgs)
        UnhookEditorKeyHandlers()
        SaveLayout()
        ' Content that implements IActivatable is told it became active, and other controls are
        ' left as they are. The Tag checks below call ToString on the Tag, so every document
        ' reaching this handler needs a Tag that is not Nothing.
        Dim h As IActivatable = TryCast(CType(e.Document, BaseDocument).Control, IActivatable)
        If h IsNot Nothing Then
            h.onActivate()
        End If
        ' The article editor gets digit-key reordering plus Ctrl+Up filtering, while the product
        ' document gets only F8 article search.
        If CType(e.Document, BaseDocument).Tag.ToString = "fmpCCC" Then
            AddHandler KeyPress, AddressOf OnEditorKeyPress
            AddHandler KeyDown, AddressOf OnEditorKeyDown
        ElseIf CType(e.Document, BaseDocument).Tag.ToString = "docProdotto" Then
            AddHandler KeyDown, AddressOf OnEditorF8KeyDown
        End If
    End Sub

    ''' <summary>
    ''' RemoveHandler with no matching subscription does nothing, so this can run on every
    ''' navigation whatever was attached before.
    ''' </summary>
    Private Sub UnhookEditorKeyHandlers()
        RemoveHandler KeyPress, AddressOf OnEditorKeyPress
        RemoveHandler KeyDown, AddressOf OnEditorF8KeyDown
        RemoveHandler KeyDown, AddressOf OnEditorKeyDown
    End Sub

    ''' <summary>
    ''' Raised when a document's content is first needed; the Tag string selects which control to
    ''' create. The tags fmp_azienda and fmpCompanyDetails both produce a CompanyDetailsControl.
    ''' </summary>
    Private Sub OnQueryDocumentControl(a As Object, e As QueryControlEventArgs)
        Select Case e.Document.Tag.ToString
            Case "fmpVatCode"
                e.Control = New VatCodeForm
            Case "fmpProducers"
                e.Control = New ProducersForm
            Case "fmpMerceologiche"
                e.Control = New MerceologicheListForm
            Case "fmpDepartments"
                e.Control = New DepartmentsForm
            Case "fmpArticleList"
                e.Control = New ArticleListForm
            Case "fmpBarcode"
                e.Control = New BarcodeForm
            Case "fmpDoc"
                e.Control = New CaltevexCom.ctlEmissioneDocumento(String.Empty)
            Case "fmpDocumentsUser"
                e.Control = New DocumentsUserControl
            Case "fmpSupplier"
                e.Control = New SupplierForm
            Case "fmp_azienda"
                e.Control = New CompanyDetailsControl
            Case "fmpCompanyExtra"
                e.Control = New CompanyExtraControl
            Case "fmpCCC"
                e.Control = New ArticleManagementForm
            Case "fmpOrderList"
                e.Control = New OrderListControl
            Case "fmpOrderDelivery"
                e.Control = New OrderDeliveryControl
            Case "fmpLicense"
                e.Control = New LicenseControl
            Case "fmpCompanyDetails"
                e.Control = New CompanyDetailsControl
            Case "fmpArticleListControl"
                e.Control = New ArticleListControl
            Case "fmpLotList"
                e.Control = New LotListControl
            Case "fmpCustomer"
                e.Control = New CustomerForm2
            Case "fmpCountryList"
                e.Control = New CountryListForm
            Case "fmpPayment"
                e.Control = New PaymentForm
            Case "fmpVettoreList"
                e.Control = New VettoreListForm
            Case "fmpTransportReason"
                e.Control = New TransportReasonForm
            Case "docProdotto"
                e.Control = New ExtraLoadControl
            Case "fmpInventory"
                e.Control = New InventoryView
            Case "fmpCustomerTypes"
                e.Control = New CustomerTypesForm
            Case "fmpDiscount"
                e.Control = New DiscountForm2
            Case "fmpManagement"
                e.Control = New ManagementForm
            Case "fmpDocuments"
                e.Control = New DocumentsControl
            Case "fmpUtility"
                e.Control = New UtilityControl
            Case "fmpSystemList"
                e.Control = New SystemListForm
            Case "fmpSize"
                e.Control = New SizeForm
            Case "fmpColors"
                e.Control = New ColorsForm
            Case "fmpFamily"
                e.Control = New FamilyForm
            Case "fmpSeasons"
                e.Control = New SeasonsForm
            Case "fmpPostazioniList"
                e.Control = New PostazioniListForm
            Case "fmpPromotions"
                e.Control = New PromotionsForm
            Case "fmpStaffList"
                e.Control = New StaffListForm
            Case "fmpGenre"
                e.Control = New GenreForm
            Case "fmpRecordList"
                e.Control = New RecordListForm
            Case "fmpFidelityPremio"
                e.Control = New FidelityPremioForm
            Case "fmpFidelityCard"
                e.Control = New FidelityCardForm
            Case "fmpPriceList"
                e.Control = New PriceListForm
            Case "fmpPriceListArticle"
                e.Control = New PriceListArticleForm2
            Case "fmpQuoteList"
                e.Control = New QuoteListForm
            Case "fmpUnitOfMeasure"
                e.Control = New UnitOfMeasureForm2
            Case "fmpRentalContracts"
                e.Control = New RentalContractsControl
            Case "fmpContracts"
                e.Control = New ContractsPanel
            Case "fmpRentedItems"
                e.Control = New RentedItemsControl
            Case "fmpGiftCard"
                e.Control = New GiftCardForm2
            Case "fmpExpenseDocuments"
                e.Control = New ExpenseDocumentsForm
            Case "fmpPurchaseAccounts"
                e.Control = New PurchaseAccountsForm
            Case "fmpPaymentTypes"
                e.Control = New PaymentTypesForm
            Case "fmpExpenseDeadline"
                e.Control = New ExpenseDeadlineControl
            Case "fmpCurrencyList"
                e.Control = New CurrencyListForm
            Case "fmpCategoryManager"
                e.Control = New CategoryManagerForm
            Case "fmpOrderManager"
                e.Control = New OrderManagerControl
            Case "fmpArticleCatalog"
                e.Control = New ArticleCatalogControl
            Case "fmpPurchaseImport"
                e.Control = New PurchaseImportForm
            Case "fmpActivation"
                e.Control = New ActivationHandler
            Case "fmpInventoryValuation"
                e.Control = New InventoryValuationControl
            Case "fmpRepairs"
                e.Control = New RepairsControl
            Case "fmpRepairList"
                e.Control = New RepairListForm
            Case "fmpRepairState"
                e.Control = New RepairStateForm
            Case "fmpPriceUpdate"
                e.Control = New PriceUpdateView
            Case "fmpBankList"
                e.Control = New BankListForm
            Case "fmpStatisticalGroup"
                e.Control = New StatisticalGroupForm
            Case "fmpPaymentList"
                e.Control = New PaymentListControl
            ' An unknown tag shows a message with the tag appended and still gets a
            ' CompanyDetailsControl, so the document never stays without content.
            Case Else
                DevExpress.XtraEditors.XtraMessageBox.Show("Missing Tag Control" & e.Document.Tag.ToString)
                e.Control = New CompanyDetailsControl
        End Select
    End Sub

    ''' <summary>
    ''' Application.Exit ends the message loop, so closing this form also closes any other forms
    ''' that are still open.
    ''' </summary>
    Private Sub OnFormClosed(a As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Application.Exit()
    End Sub

    ''' <summary>
    ''' Turns a digit typed in the article editor into a row reorder. The document is matched by its
    ''' ControlName "fv" rather than by Tag, and the implicit conversion requires that control to be
    ''' an ArticleManagementForm.
    ''' </summary>
    Private Sub OnEditorKeyPress(a As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        If GetWindowsUIView().ActiveDocument Is Nothing Then Exit Sub
        If GetWindowsUIView().ActiveDocument.ControlName = "fv" Then
            Dim f As ArticleManagementForm = GetWindowsUIView().ActiveDocument.Control
            If IsNumeric(e.KeyChar) Then
                If f.GetLayout().ActiveControl IsNot Nothing Then
                    Dim nomeControllo As String = f.GetLayout().ActiveControl.Name
                    ' Digits typed while focus is on these layout items, or on an item with no
                    ' name, are left to normal input instead of reordering rows.
                    If nomeControllo = "layoutControlItemDgrVuoto" Or nomeControllo = "LayoutControlItemLeft" Or String.IsNullOrWhiteSpace(nomeControllo) Then Exit Sub
                    If String.IsNullOrEmpty(nomeControllo) Then
                        Try
                            If f.GetLayout().ActiveControl.Parent.Name = "layoutControlItemDgrVuoto" Then Exit Sub
                        Catch
                        End Try
                    End If
                End If
                f.ReorderRows(e.KeyChar)
                ' Marking the key handled stops the digit from also reaching the focused editor.
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub OnEditorKeyDown(a As Object, e As KeyEventArgs)
        If GetWindowsUIView().ActiveDocument Is Nothing Then Exit Sub
        ' Comparisons bind tighter than And, and And and AndAlso evaluate left to right, so this
        ' reads as Ctrl held and Up pressed, then the "fv" check. Ctrl+Up clicks the editor's
        ' filter button.
        If e.Control And e.KeyCode = Keys.Up AndAlso GetWindowsUIView().ActiveDocument.ControlName = "fv" Then
            Dim f As ArticleManagementForm = GetWindowsUIView().ActiveDocument.Control
            f.GetFilterButton().PerformClick()
            e.Handled = True
        End If
    End Sub

    Private Sub OnEditorF8KeyDown(a As Object, e As KeyEventArgs)
        If GetWindowsUIView().ActiveDocument Is Nothing Then Exit Sub
        ' F8 opens article search with empty search text. The key is not marked handled, so other
        ' handlers still receive it.
        If GetWindowsUIView().ActiveDocument.Tag.ToString = "docProdotto" AndAlso e.KeyCode = Keys.F8 Then
            Dim f As ExtraLoadControl = GetWindowsUIView().ActiveDocument.Control
            f.OpenArticleSearch(String.Empty)
        End If
    End Sub

    Private Sub OnDeferredControlLoad(a As Object, e As DeferredControlLoadEventArgs)

    End Sub

    Private Sub OnExitButtonClick(a As Object, e As ButtonEventArgs)
        ' Application.Exit closes every open form, with the same effect as closing this form.
        Application.Exit()
    End Sub

    Private Sub OnOpenWindowTile(a As Object, e As TileClickEventArgs)
        ' ShowDialog blocks until the configuration form closes. Using then disposes it, because a
        ' form shown modally is not disposed when it closes.
        Using f As New ConfigurationForm
            f.ShowDialog()
        End Using
    End Sub

    Private Sub OnOpenDialogTile(a As Object, e As TileClickEventArgs)
        Using form As New SettingsForm
            ' This call passes Me as owner, so the settings dialog is owned by the main form and
            ' stays above it.
            form.ShowDialog(Me)
        End Using
    End Sub

End Class
