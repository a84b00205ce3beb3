' Shows stockable articles in a grid and lets the user build a label print list from the selected
' rows. The constructor loads the articles, then sets limitedView from the status returned by
' LicenseService.eao and from AppPaths.IsClockExpired. In limited mode the grid returns at most
' 100 rows and the filter editor is off. Printing keeps a temporary in-memory XPO data layer and
' session, which are shared with a single ArticlePrintForm; closing that form disposes both. The
' filter and layout-saving actions check the status again before they apply anything. A search
' that matches no rows falls back to a barcode lookup.
Imports DevExpress.Xpo

Public NotInheritable Class ArticleListControl
    Implements IActivatable

    ''' <summary>
    ''' Starts as Invalid, so if eao throws, the control stays in its restricted state.
    ''' </summary>
    Private currentLicense As LicenseStatus = LicenseStatus.Invalid
    ''' <summary>
    ''' Starts True and is cleared only when the status is allowed and the clock has not expired.
    ''' </summary>
    Private limitedView As Boolean = True
    ''' <summary>
    ''' Non-Nothing while a print form is open; PrintButton_Click uses this to choose between
    ''' building a new list and adding to the open one.
    ''' </summary>
    Private printForm As ArticlePrintForm = Nothing

    Friend Sub New()
        MyBase.New()

        Me.InitializeComponent()

        ' The criteria must be set before Reload so that the first query already returns only
        ' stockable articles.
        Me.ArticleView.Criteria = ArticleStock.StockableArticleCriteria()
        Me.ArticleView.Reload()

        ' Any exception from eao is treated as an Invalid status instead of stopping construction.
        Try : Me.currentLicense = LicenseService.eao(20UI, 14UI, True, False) : Catch : Me.currentLicense = LicenseStatus.Invalid : End Try

        If AppPaths.IsStateAllowed(Me.currentLicense) Then
            If Not AppPaths.IsClockExpired() Then Me.limitedView = False Else Me.limitedView = True
        End If

        ' The cap is set before ApplyGridLayout, so a limited view never loads more than 100
        ' records.
        If Me.limitedView Then Me.ArticleView.TopReturnedRecords = 100

        '' aggiorno tutto
        Me.ApplyGridLayout()

    End Sub

#Region " Gestione Articoli "

    ''' <summary>
    ''' Depends on limitedView, so it must run after the constructor has decided the mode. The
    ''' registry key built here is the same one that MainView_HideCustomizationForm saves to.
    ''' </summary>
    Private Sub ApplyGridLayout()

        If Not Me.limitedView Then
            '' ripristino il layout della griglia
            Me.MainView.RestoreLayoutFromRegistry(AppPaths.BuildTitle(ResourceStringResolver.GetString(359036490)))

            '' non posso cancellare i filtri dell'utente ma li rimuovo direttamente dalla griglia
            Me.MainView.OptionsFilter.AllowFilterEditor = True
            ' Filters saved with the restored layout are cleared from the grid, so each session
            ' starts unfiltered.
            Me.MainView.ActiveFilterCriteria = Nothing
            Me.MainView.FindFilterText = String.Empty

        Else
            Me.MainView.OptionsFilter.AllowFilterEditor = False
        End If

        Me.MainView.OptionsView.RowAutoHeight = True

    End Sub

    Private Sub ArticleListControl_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load

    End Sub

    ''' <summary>
    ''' Each call makes a new empty in-memory store and creates the schema for the assembly that
    ''' holds stampaArticoli. The temporary session used for this is disposed in Finally, even if
    ''' the schema update fails.
    ''' </summary>
    Private Sub CreatePrintDataLayer()
        Me.printDataLayer = New SimpleDataLayer(New DevExpress.Xpo.DB.InMemoryDataStore)
        Dim schemaSession As New Session(Me.printDataLayer) : Try : schemaSession.UpdateSchema(New System.Reflection.Assembly() {GetType(CALTEVEX.COM.dati.stampaArticoli).Assembly}) : schemaSession.CreateObjectTypeRecords() : Finally : schemaSession.Dispose() : End Try
    End Sub

    Private printSession As Session = Nothing
    Private printDataLayer As IDataLayer = Nothing
    Private selectedArticleIds As List(Of Integer) = Nothing

    ''' <summary>
    ''' The session and the data layer are released in separate Try blocks, so a failure on the
    ''' session still lets the data layer be disposed. Errors are ignored.
    ''' </summary>
    Private Sub ReleasePrintSession()
        Try
            If Me.printSession IsNot Nothing Then
                Me.printSession.Disconnect() : Me.printSession.Dispose() : Me.printSession = Nothing
            End If
        Catch
        End Try
        Try
            If Me.printDataLayer IsNot Nothing Then
                CType(Me.printDataLayer, IDisposable).Dispose() : Me.printDataLayer = Nothing
            End If
        Catch
        End Try
    End Sub

    Public Sub onActivate() Implements IActivatable.onActivate

        ' Print objects are released only when no print form is open, because an open form still
        ' uses printSession.
        If Me.printForm Is Nothing Then Me.ReleasePrintSession()
        ' When size management is off, the size, colour and gender columns are hidden. Nothing
        ' here makes them visible again.
        If Not TagliaService.IsSizeManagementEnabled() Then
            Me.SizeColumn.Visible = False
            Me.ColorColumn.Visible = False
            Me.GenderColumn.Visible = False
        End If

        '' cancello eventuali modifiche pendenti
        Me.DataSession.DropIdentityMap()
        ' After the identity map is dropped, these reloads fetch current values instead of cached
        ' objects.
        Me.ArticleView.Reload()
        Me.CategoryList.Reload()
        Me.ProducerList.Reload()
        Me.SupplierList.Reload()
        Me.GenderList.Reload()
        Me.SizeView.Reload()
        Me.ColorView.Reload()

    End Sub

#End Region

    Private Sub SearchBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles SearchBox.Properties.KeyDown
        ' When the user presses Enter with rows selected and no print form open, a message is
        ' shown and the key is marked handled.
        If e.KeyCode = Keys.Enter AndAlso Me.printForm Is Nothing AndAlso Me.MainView.SelectedRowsCount > 0 Then DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(359036320), ResourceStringResolver.GetString(358741933)) : e.Handled = True
    End Sub

#Region " Stampa etichette "

    Private Sub PrintButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PrintButton.Click

        ' With nothing selected, only a message is shown and no print objects are created.
        If Me.MainView.SelectedRowsCount < 1 Then DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358721571)) : Return

        Dim printIndex As Integer = 0 : Dim promotion As CALTEVEX.COM.dati.promozioneArticolo

        If Me.printForm Is Nothing Then
            Me.CreatePrintDataLayer()
            ' The session is bound to the data layer that was just created, so its records go into
            ' the in-memory store and not into DataSession.
            If Me.printSession Is Nothing Then Me.printSession = New Session(Me.printDataLayer)
            Dim printItems As New XPCollection(Of CALTEVEX.COM.dati.stampaArticoli)(Me.printSession)

            Dim selectedRows() As Integer = Me.MainView.GetSelectedRows : Dim art As CALTEVEX.COM.dati.articolo
            For Each rowHandle As Integer In selectedRows
                ' The article key comes from the ViewRecord column named by the resource string.
                ' Rows whose key finds no article are skipped.
                art = Me.DataSession.GetObjectByKey(Of CALTEVEX.COM.dati.articolo)(TryCast(Me.MainView.GetRow(rowHandle), DevExpress.Xpo.ViewRecord).Item(ResourceStringResolver.GetString(358619135)))
                If art IsNot Nothing Then
                    promotion = Nothing
                    ' promotion is reset before each call, so one article's promotion is not
                    ' carried to the next. The same printIndex and check-box options are passed
                    ' for every row.
                    Dim record As CALTEVEX.COM.dati.stampaArticoli = ArticleStock.BuildPrintRecordSingle(Me.printSession, printIndex, art, Me.OptionOneCheck.Checked, Me.OptionTwoCheck.Checked, String.Empty, promotion)
                    If record IsNot Nothing Then printItems.Add(record)
                End If
            Next

            ' The handler is attached so that closing the form releases the print session and data
            ' layer.
            Me.printForm = New ArticlePrintForm(printItems) : AddHandler Me.printForm.FormClosed, AddressOf Me.PrintForm_FormClosed
            Me.printForm.Show()
        Else
            '' ho già il layout mi limito ad aggiungere il pezzo cliccato
            Dim selectedRows() As Integer = Me.MainView.GetSelectedRows : Dim art As CALTEVEX.COM.dati.articolo

            For Each rowHandle As Integer In selectedRows

                art = Me.DataSession.GetObjectByKey(Of CALTEVEX.COM.dati.articolo)(TryCast(Me.MainView.GetRow(rowHandle), DevExpress.Xpo.ViewRecord).Item(ResourceStringResolver.GetString(358619135)))
                If art IsNot Nothing Then
                    ' Articles that already have a record in printSession are skipped, so
                    ' selecting the same rows again does not add duplicate labels.
                    If Me.printSession.FindObject(Of CALTEVEX.COM.dati.stampaArticoli)(DevExpress.Data.Filtering.CriteriaOperator.Parse(ResourceStringResolver.GetString(358650635), art.idArticolo)) Is Nothing Then
                        promotion = Nothing
                        Dim addedRecord As CALTEVEX.COM.dati.stampaArticoli = ArticleStock.BuildPrintRecordSingle(Me.printSession, printIndex, art, Me.OptionOneCheck.Checked, Me.OptionTwoCheck.Checked, String.Empty, promotion)
                        Me.printForm.AddPrintItem(addedRecord) : Me.printForm.Activate()
                    End If
                End If

            Next rowHandle
        End If

    End Sub

    ''' <summary>
    ''' Disposes the print session, the data layer and the form in that order. If any step throws,
    ''' the debugger breaks in debug mode. printForm is set to Nothing outside the Try, so the next
    ''' print click always starts a new list.
    ''' </summary>
    Private Sub PrintForm_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs)
        Try : RemoveHandler Me.printForm.FormClosed, AddressOf Me.PrintForm_FormClosed : Me.printSession.Dispose() : Me.printSession = Nothing : CType(Me.printDataLayer, IDisposable).Dispose() : Me.printDataLayer = Nothing : Me.printForm.Dispose() : Catch : If AppPaths.IsDebugMode() Then Debugger.Break()
        End Try : Me.printForm = Nothing
    End Sub

    ''' <summary>
    ''' The dialog starts with the grid's current filter. The status is checked only after OK; if
    ''' the check fails, a message is shown and the filter is left unchanged. Finally disposes the
    ''' dialog, even on the early Returns.
    ''' </summary>
    Private Sub FilterButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles FilterButton.Click
        Dim dialog As New FilterDialog
        Try
            dialog.SetGridControl(Me.MainGrid)
            dialog.GetFilterControl.FilterCriteria = Me.MainView.ActiveFilterCriteria

            If dialog.ShowDialog(Startup.GetMainForm()) = Windows.Forms.DialogResult.OK Then

                '' prima di eseguire l'azione mi sancisco che possa farlo
                Dim status As LicenseStatus = LicenseStatus.Invalid
                Try : status = LicenseService.eao(20UI, 14UI, True, False) : Catch : End Try
                If AppPaths.IsStateAllowed(status) Then
                    If AppPaths.IsClockExpired() Then MessageBox.Show(ResourceStringResolver.GetString(358732892), ResourceStringResolver.GetString(358722985), MessageBoxButtons.OK, MessageBoxIcon.Information) : Return
                Else
                    MessageBox.Show(ResourceStringResolver.GetString(358732673), ResourceStringResolver.GetString(358722985), MessageBoxButtons.OK, MessageBoxIcon.Information) : Return
                End If

                '' assegno il filtro a tutta la griglia
                Me.MainView.ActiveFilterCriteria = dialog.GetFilterControl.FilterCriteria

            End If
        Finally
            dialog.Dispose()
        End Try

    End Sub

#End Region

#Region " Personalizzazione griglia "

    ''' <summary>
    ''' Removing the handler before adding it leaves exactly one subscription, however many times
    ''' the button is clicked.
    ''' </summary>
    Private Sub CustomizeButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CustomizeButton.Click
        Me.MainView.ShowCustomization()
        RemoveHandler Me.MainView.HideCustomizationForm, AddressOf Me.MainView_HideCustomizationForm
        AddHandler Me.MainView.HideCustomizationForm, AddressOf Me.MainView_HideCustomizationForm
    End Sub

    ''' <summary>
    ''' The handler removes itself first, so it runs only once for each ShowCustomization. The
    ''' layout is saved only if the status check passes.
    ''' </summary>
    Private Sub MainView_HideCustomizationForm(ByVal sender As Object, ByVal e As EventArgs)
        '' dopo aver personalizzato tutto ritorno sullo stesso form e salvo il pezzo
        RemoveHandler Me.MainView.HideCustomizationForm, AddressOf Me.MainView_HideCustomizationForm

        '' prima di eseguire l'azione mi sancisco che possa farlo
        Dim status As LicenseStatus = LicenseStatus.Invalid
        Try : status = LicenseService.eao(20UI, 14UI, True, False) : Catch : End Try
        If AppPaths.IsStateAllowed(status) Then
            If AppPaths.IsClockExpired() Then MessageBox.Show(ResourceStringResolver.GetString(358723074), ResourceStringResolver.GetString(358722985), MessageBoxButtons.OK, MessageBoxIcon.Information) : Return
        Else
            MessageBox.Show(ResourceStringResolver.GetString(358722944), ResourceStringResolver.GetString(358722985), MessageBoxButtons.OK, MessageBoxIcon.Information) : Return
        End If

        '' salvo il layout della griglia
        Me.MainView.SaveLayoutToRegistry(AppPaths.BuildTitle(ResourceStringResolver.GetString(359036490)))

    End Sub

#End Region

#Region " Select permanente di filtro "

    ''' <summary>
    ''' Runs only when the search text is not empty and the filter left no rows. It then searches
    ''' barcodes, using the parser's extracted value if it has one and the raw text otherwise.
    ''' </summary>
    Private Sub MainView_ColumnFilterChanged(ByVal sender As Object, ByVal e As EventArgs) Handles MainView.ColumnFilterChanged
        If Not String.IsNullOrEmpty(CStr(Me.SearchBox.EditValue)) AndAlso Me.MainView.RowCount = 0 Then
            Dim parser As New PriceTagCodeParser(CStr(Me.SearchBox.EditValue)) : Dim criteria As DevExpress.Data.Filtering.CriteriaOperator = Nothing
            If parser.HasEntry() Then : criteria = DevExpress.Data.Filtering.CriteriaOperator.Parse(ResourceStringResolver.GetString(358640843), parser.ExtractValue()) : Else : criteria = DevExpress.Data.Filtering.CriteriaOperator.Parse(ResourceStringResolver.GetString(358640843), Me.SearchBox.EditValue) : End If
            Dim barcodes As New DevExpress.Xpo.XPCollection(Of CALTEVEX.COM.dati.CodiciABarre)(Me.DataSession, criteria) : Try
                ' With exactly one matching barcode, FindDelay is set to 0 while the search box is
                ' cleared, and the grid is filtered by that barcode's article id. The saved delay
                ' is then restored. With zero or several matches, only the search text is replaced
                ' by the parser's value, if it has one.
                If barcodes.Count = 1 Then
                    '' se trovo il codice a barre unico lo seleziono
                    Dim savedDelay As Integer = Me.SearchBox.Properties.FindDelay : Me.SearchBox.Properties.FindDelay = 0 : Me.SearchBox.EditValue = Nothing : Me.MainView.ActiveFilterCriteria = DevExpress.Data.Filtering.CriteriaOperator.Parse(ResourceStringResolver.GetString(358650635), barcodes(0).idArticolo.idArticolo) : Me.SearchBox.Properties.FindDelay = savedDelay
                Else
                    If parser.HasEntry() Then Me.SearchBox.EditValue = parser.ExtractValue()
                End If
            Finally
                ' The barcode collection is disposed in Finally, so it is released even if the
                ' filter assignment throws.
                barcodes.Dispose()
            End Try
        End If
    End Sub

#End Region

End Class
