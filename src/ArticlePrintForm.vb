' This form lets the user pick a label layout and up to three price lists. It expands a collection
' of articles into one record per label and previews a barcode-tag or shelf-front report over
' those records. The constructor binds the grid to the incoming collection and its XPO session,
' and gives the price-list lookups a session of their own. It also lists the layout files in a
' filtered DataView and uses the license check to decide whether saved grid layouts and custom
' report layouts apply. PrintButton_Click picks the report from the selected layout row, and
' GetArticoliStampati builds the records, calling CalcolaListino once for each chosen price list.
' The main form's wait form stays up until the preview window is shown.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports CALTEVEX.COM.dati
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraReports.UI

Public NotInheritable Class ArticlePrintForm


#Region "Variabili Private"
    ''' <summary>
    ''' Articles shown in ArticleGridControl, which AddPrintItem and the Delete key edit and
    ''' GetArticoliStampati reads; the form reuses its Session.
    ''' </summary>
    Private _articoliDaInviareListino As XPCollection(Of stampaArticoli)
    ''' <summary>
    ''' Dataset of report layout files; the default view of table 0 feeds ListGridControl.
    ''' </summary>
    Private dsStampaArticoli As DataSet
    ''' <summary>
    ''' License state, which starts at Base and is reset to Base if the license call throws.
    ''' </summary>
    Private cPrintLayout As LicenseStatus = LicenseStatus.Base
    ''' <summary>
    ''' True means stock layouts: no saved grid layout, no filter editor and no custom report layout
    ''' files. It becomes False only when the license state is allowed and the clock has not
    ''' expired.
    ''' </summary>
    Private LoadDefaultLayout As Boolean = True
    ''' <summary>
    ''' Separate session used by ListinoView and to read the chosen listino objects, so price-list
    ''' reads stay apart from the article collection's session.
    ''' </summary>
    Private listinoSession As DevExpress.Xpo.Session
#End Region


    Friend Sub New(ByVal articoliDaInviareListino As XPCollection(Of stampaArticoli))
        InitializeComponent()

        'session separata
        listinoSession = New DevExpress.Xpo.Session()
        ' The lookup data is reloaded so that it comes from the new session rather than the
        ' designer-created one.
        ListinoView.Session = listinoSession
        ListinoView.Reload()
        ' The designer session is replaced by the collection's session, so ArticleCollection and
        ' the label records built in GetArticoliStampati share it with the passed articles.
        Session.Dispose()

        Session = Nothing
        Session = articoliDaInviareListino.Session

        _articoliDaInviareListino = articoliDaInviareListino

        ArticleCollection.Session = Session

        ArticleGridControl.DataSource = articoliDaInviareListino

        ' The dataset is created and filled from the report files, and the row filter limits which
        ' layout rows are listed.
        dsStampaArticoli = ReportDataBuilder.CreateDataSet()
        ReportDataBuilder.LoadReportFiles(dsStampaArticoli)
        dsStampaArticoli.Tables(0).DefaultView.RowFilter = ResourceStringResolver.GetString(358956197)
        ListGridControl.DataSource = dsStampaArticoli.Tables(0).DefaultView
        ' ForceInitialize builds the columns from the data source so that the Columns lookups
        ' below find them.
        ListGridControl.ForceInitialize()
        ListGridView.Columns("confezione_A").Visible = False
        ListGridView.Columns("confezione_A").OptionsColumn.ShowInCustomizationForm = False
        ' This column, whose name comes from the resource string, holds the layout file path that
        ' PrintButton_Click passes to the print methods.
        ListGridView.Columns(ResourceStringResolver.GetString(358710718)).Visible = False
        ListGridView.Columns(ResourceStringResolver.GetString(358710718)).OptionsColumn.ShowInCustomizationForm = False
        ListGridView.Columns("confezione_L").Visible = False
        ListGridView.Columns("confezione_L").OptionsColumn.ShowInCustomizationForm = False
        ' promozione displays as a whole number, for example 12.6 shows as 13.
        ArticleGridView.Columns("promozione").DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        ArticleGridView.Columns("promozione").DisplayFormat.FormatString = "n0"

        Try
            cPrintLayout = LicenseService.eao(20UI, 14UI, True, False)
        Catch ex As Exception
            cPrintLayout = LicenseStatus.Base ' default
        End Try

        ' If the state is not allowed, LoadDefaultLayout keeps its initial True.
        If AppPaths.IsStateAllowed(cPrintLayout) Then
            If Not AppPaths.IsClockExpired() Then
                LoadDefaultLayout = False
            Else
                LoadDefaultLayout = True
            End If
        End If

        ' This runs only after LoadDefaultLayout is decided, because RestoreLayout branches on it.
        Call RestoreLayout()

    End Sub

    ''' <summary>
    ''' With custom layouts, the view is restored from the registry under the same key that
    ''' SalvaImpostazioni writes. Any restored filter and find text is cleared so the grid opens
    ''' unfiltered. Either way idArticolo is hidden afterwards, whatever the saved layout says.
    ''' </summary>
    Private Sub RestoreLayout()

        If (LoadDefaultLayout = False) Then
            ArticleGridView.RestoreLayoutFromRegistry(AppPaths.BuildTitle("Stampa_Articoli_gridView1"))
            ' attivo le impostazioni personalizzate..
            ArticleGridView.OptionsFilter.AllowFilterEditor = True
            ArticleGridView.ActiveFilterCriteria = Nothing
            ArticleGridView.FindFilterText = String.Empty
        Else
            ArticleGridView.OptionsFilter.AllowFilterEditor = False
        End If

        ArticleGridView.Columns("idArticolo").Visible = False
        ArticleGridView.Columns("idArticolo").OptionsColumn.ShowInCustomizationForm = False
        ArticleGridView.Columns("idArticolo").OptionsColumn.ShowInExpressionEditor = False

        ArticleGridView.OptionsView.RowAutoHeight = True

    End Sub


    ''' <summary>
    ''' Size columns are hidden when size management is off, and the price-list group is hidden when
    ''' the discount display mode is No.
    ''' </summary>
    Private Sub Stampa_Articoli_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If (TagliaService.IsSizeManagementEnabled() = False) Then
            TenthColumn.Visible = False
            EleventhColumn.Visible = False
        End If

        'disattivo listini se non sono cassa
        If (SalesDiscounts.LoadDisplayMode() = SalesDiscounts.DisplayMode.No) Then
            LookupGroup.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

    End Sub

    Private Sub CloseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButton.Click
        Me.Close()
    End Sub

    Private Sub PrintButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintButton.Click

        ' Exactly one layout row is required, so zero or several selected rows give a warning and
        ' stop.
        If (ListGridView.SelectedRowsCount <> 1) Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358955470), ResourceStringResolver.GetString(358955280), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        Dim row As DataRow = ListGridView.GetDataRow(ListGridView.GetSelectedRows()(0))

        If (Not row Is Nothing) Then
            ' confezione_tipo chooses the report, and any other value prints nothing.
            ' Concatenating String.Empty turns the path cell into a string for the print method.
            Dim tipoConf As String = row("confezione_tipo").ToString()
            Select Case tipoConf
                Case "Cartellini" : Call StampaBarcode(row(ResourceStringResolver.GetString(358710718)) & String.Empty)
                Case "Frontalini" : Call StampaFrontalini(row(ResourceStringResolver.GetString(358710718)) & String.Empty)
            End Select
        Else
            XtraMessageBox.Show(ResourceStringResolver.GetString(358955380), ResourceStringResolver.GetString(358955353), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If


    End Sub

    ''' <summary>
    ''' Each article is copied nEtichette times, so an article with nEtichette = 3 gives three
    ''' identical records and 0 gives none. The chosen price lists are fetched once from
    ''' listinoSession before the loop. An empty lookup leaves its price, discount and per-unit
    ''' fields unset.
    ''' </summary>
    Private Function GetArticoliStampati() As List(Of stampaArticoli)
        Dim query As stampaArticoli
        Dim articoliStampati As New List(Of stampaArticoli)
        Dim l1 As listino = Nothing
        Dim l2 As listino = Nothing
        Dim l3 As listino = Nothing

        'ottengo  i listini
        If (Not Listino1Edit.EditValue Is Nothing) Then l1 = listinoSession.GetObjectByKey(Of listino)(Listino1Edit.EditValue)
        If (Not Listino2Edit.EditValue Is Nothing) Then l2 = listinoSession.GetObjectByKey(Of listino)(Listino2Edit.EditValue)
        If (Not Listino3Edit.EditValue Is Nothing) Then l3 = listinoSession.GetObjectByKey(Of listino)(Listino3Edit.EditValue)

        For Each articolo As stampaArticoli In _articoliDaInviareListino
            For i As Integer = 0 To articolo.nEtichette - 1
                ' Each copy is a new object in the form's Session and is not saved here.
                query = New stampaArticoli(Session)
                query.descrizione = articolo.descrizione
                query.listinoIvato = articolo.listinoIvato
                query.listinoNetto = articolo.listinoNetto
                query.promozione = articolo.promozione
                query.idArticolo = articolo.idArticolo
                query.Taglia = articolo.Taglia
                query.colore = articolo.colore
                query.genere = articolo.genere
                query.genere_abbr = articolo.genere_abbr
                query.produttore = articolo.produttore
                query.merceologica = articolo.merceologica
                query.desCassa = articolo.desCassa
                query.CodiceFornitore = articolo.CodiceFornitore
                query.prezzoPromozione = articolo.prezzoPromozione
                query.sconto = articolo.sconto
                query.puntiFidelity = articolo.puntiFidelity
                query.composizione = articolo.composizione
                If (Not l1 Is Nothing) Then
                    query.listino1 = CalcolaListino(l1, articolo.idArticolo)
                    ' The discount runs from listinoIvato to the price-list price and is rounded
                    ' to 2 decimals away from zero, for example 12.345 becomes 12.35.
                    query.scontoL1 = Math.Round(PriceMath.ComputeDiscountPercent(query.listinoIvato, query.listino1), 2, MidpointRounding.AwayFromZero)
                End If
                If (Not l2 Is Nothing) Then
                    query.listino2 = CalcolaListino(l2, articolo.idArticolo)
                    query.scontoL2 = Math.Round(PriceMath.ComputeDiscountPercent(query.listinoIvato, query.listino2), 2, MidpointRounding.AwayFromZero)
                End If
                If (Not l3 Is Nothing) Then
                    query.listino3 = CalcolaListino(l3, articolo.idArticolo)
                    query.ScontoL3 = Math.Round(PriceMath.ComputeDiscountPercent(query.listinoIvato, query.listino3), 2, MidpointRounding.AwayFromZero)
                End If
                ' Per-unit prices are filled only for a positive qtaRelativa, each from
                ' ArticleStock.ComputeRatio on the matching price.
                If (articolo.qtaRelativa > 0) Then
                    query.etichettaPrezzoPerUdM = articolo.etichettaPrezzoPerUdM
                    query.siglaUnitaDiMisura = articolo.siglaUnitaDiMisura
                    If (articolo.qtaRelativa = 0) Then
                        XtraMessageBox.Show(ResourceStringResolver.GetString(358650726) & articolo.idArticolo & ResourceStringResolver.GetString(358650708) & articolo.descrizione & ResourceStringResolver.GetString(358650716), ResourceStringResolver.GetString(358650619), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        query.listinoPerUdm = 0
                    Else
                        query.listinoPerUdm = ArticleStock.ComputeRatio(articolo.qtaRelativa, articolo.listinoIvato)
                        query.listinoPerUdmPromo = ArticleStock.ComputeRatio(articolo.qtaRelativa, CDec(articolo.prezzoPromozione))
                        If (Not l1 Is Nothing) Then query.listinoPerUdM_1 = ArticleStock.ComputeRatio(articolo.qtaRelativa, query.listino1)
                        If (Not l2 Is Nothing) Then query.listinoPerUdM_2 = ArticleStock.ComputeRatio(articolo.qtaRelativa, query.listino2)
                        If (Not l3 Is Nothing) Then query.listinoPerUdM_3 = ArticleStock.ComputeRatio(articolo.qtaRelativa, query.listino3)
                    End If
                End If
                query.tImg = articolo.tImg
                query.imgFileName = articolo.imgFileName
                query.confezione_A = articolo.confezione_A
                query.confezione_D = articolo.confezione_D
                query.confezione_L = articolo.confezione_L
                query.confezione_P = articolo.confezione_P
                query.A = articolo.A
                query.D = articolo.D
                query.L = articolo.L
                query.P = articolo.P
                query.PesoLordo = articolo.PesoLordo
                query.pesoNetto = articolo.pesoNetto
                query.desEstesa = articolo.desEstesa
                query.Fornitore = articolo.Fornitore
                query.stampaBuonoRitiro = articolo.stampaBuonoRitiro
                articoliStampati.Add(query)
            Next
        Next

        Return articoliStampati
    End Function
    ''' <summary>
    ''' The criteria filter the price list's articles to this id, and each call replaces the
    ''' previous filter. Exactly one match returns its VAT-inclusive price. No match or several
    ''' matches fall back to the article's own listinoVenditaIvato, read through the price list's
    ''' session, and a missing article gives 0.
    ''' </summary>
    Private Function CalcolaListino(ByVal l As listino, ByVal idArticolo As String) As Decimal
        If (Not l Is Nothing) Then
            l.listinoArticoli.Criteria = CriteriaOperator.Parse("[articolo.idArticolo] = ? ", idArticolo)
            'controllo se c'è già il valore di listino
            If (l.listinoArticoli.Count = 1) Then
                Return l.listinoArticoli(0).ivato
            Else
                Dim articolo As articolo = l.Session.FindObject(Of articolo)(CriteriaOperator.Parse("[idArticolo] = ?", idArticolo))
                If (Not articolo Is Nothing) Then
                    Return articolo.listinoVenditaIvato
                Else
                    Return 0
                End If
            End If
        Else
            Return 0
        End If
    End Function

    ''' <summary>
    ''' A layout file is loaded only when LoadDefaultLayout is False. The selected row's path is
    ''' used if it exists, then the default path from ResolveText. Otherwise the report keeps its
    ''' built-in layout.
    ''' </summary>
    Private Sub StampaBarcode(ByVal layOut As String)

        Dim query As List(Of stampaArticoli) = GetArticoliStampati()

        Using report As New CaltevexCom.rptBarCode(query)

            If (LoadDefaultLayout = False) Then
                If (Not String.IsNullOrWhiteSpace(layOut) AndAlso IO.File.Exists(layOut)) Then
                    report.LoadLayout(layOut)
                ElseIf (IO.File.Exists(ReportDataBuilder.ResolveText("Stampa_Articoli_rptBarcode", AppPaths.DocumentKind.ARTICOLI))) Then
                    report.LoadLayout(ReportDataBuilder.ResolveText("Stampa_Articoli_rptBarcode", AppPaths.DocumentKind.ARTICOLI))
                End If
            End If
            ' BlankDetailCount leaves that many empty detail entries before the first label.
            report.ReportPrintOptions.BlankDetailCount = CInt(BlankCountEdit.EditValue)

            Using r As New ReportPrintTool(report)

                report.PrintingSystem.ShowMarginsWarning = False
                ' The wait form opens before the preview and is closed by DrawInProgress_End when
                ' the preview form's Shown fires. The handler must be attached before
                ' ShowRibbonPreviewDialog, which is modal and returns only when the preview
                ' closes.
                Startup.GetMainForm().ShowWaitForm()


                'INIZIO DISEGNO
                AddHandler r.PreviewRibbonForm.Shown, AddressOf DrawInProgress_End
                r.ShowRibbonPreviewDialog()
                'FINE DISEGNO

            End Using
        End Using
    End Sub
    ''' <summary>
    ''' This matches StampaBarcode but uses the frontalini report and layout name, and it keeps the
    ''' margins warning.
    ''' </summary>
    Private Sub StampaFrontalini(ByVal layOut As String)

        Dim query As List(Of stampaArticoli) = GetArticoliStampati()

        Using report As New CaltevexCom.rptFrontalini(query)

            If (LoadDefaultLayout = False) Then
                If (Not String.IsNullOrWhiteSpace(layOut) AndAlso IO.File.Exists(layOut)) Then
                    report.LoadLayout(layOut)
                ElseIf (IO.File.Exists(ReportDataBuilder.ResolveText("Stampa_Articoli_rptFrontalini", AppPaths.DocumentKind.ARTICOLI))) Then
                    report.LoadLayout(ReportDataBuilder.ResolveText("Stampa_Articoli_rptFrontalini", AppPaths.DocumentKind.ARTICOLI))
                End If
            End If

            report.ReportPrintOptions.BlankDetailCount = CInt(BlankCountEdit.EditValue)

            Using r As New ReportPrintTool(report)
                Startup.GetMainForm().ShowWaitForm()

                'INIZIO DISEGNO
                AddHandler r.PreviewRibbonForm.Shown, AddressOf DrawInProgress_End
                r.ShowRibbonPreviewDialog()
                'FINE DISEGNO

            End Using
        End Using
    End Sub

    ''' <summary>
    ''' The article is added to the same collection the grid shows, so it appears there and gets
    ''' printed.
    ''' </summary>
    Friend Sub AddPrintItem(ByVal art As stampaArticoli)
        _articoliDaInviareListino.Add(art)
    End Sub

    Private Sub ArticleGridControl_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles ArticleGridControl.PreviewKeyDown
        ' After confirmation, the focused article is taken out of the collection and its
        ' persistent object is deleted in its session.
        If (e.KeyCode = Keys.Delete) Then
            If (XtraMessageBox.Show(ResourceStringResolver.GetString(358736925), ResourceStringResolver.GetString(358622272), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes) Then

                Dim currGrid As GridControl = CType(sender, GridControl)
                Dim currView As GridView = CType(currGrid.MainView, GridView)
                Dim currRow As stampaArticoli = CType(currView.GetFocusedRow(), stampaArticoli)
                ' Nothing happens when no row is focused.
                If (currRow Is Nothing) Then Exit Sub
                _articoliDaInviareListino.Remove(CType(currView.GetFocusedRow(), stampaArticoli))
                _articoliDaInviareListino.Remove(currRow)
                currRow.Delete()

            End If
        End If
    End Sub

    ' ritorno da chiusura form di attesa
    Private Sub DrawInProgress_End(ByVal sender As Object, ByVal e As EventArgs)
        ' This closes the wait form opened by StampaBarcode or StampaFrontalini once their preview
        ' window is visible.
        Startup.GetMainForm().CloseWaitForm()
    End Sub

    Private Sub CustomizeButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomizeButton.Click

        ArticleGridView.ShowCustomization()
        ' The handler is attached on every click. SalvaImpostazioni detaches it first, so it runs
        ' once per closing of the customization form.
        AddHandler ArticleGridView.HideCustomizationForm, AddressOf SalvaImpostazioni


    End Sub

    ''' <summary>
    ''' The license is checked again at save time, and an exception leaves it at Base. The layout is
    ''' saved only when the state is allowed and the clock has not expired. Otherwise a message is
    ''' shown and nothing is written.
    ''' </summary>
    Private Sub SalvaImpostazioni(ByVal sender As Object, ByVal e As EventArgs)

        RemoveHandler ArticleGridView.HideCustomizationForm, AddressOf SalvaImpostazioni

        ' controllo se ho le licenze di stampa differenziata cartellini / frontalini

        Dim MyInfoLicense As LicenseStatus = LicenseStatus.Base
        Try
            MyInfoLicense = LicenseService.eao(20UI, 14UI, True, False)
        Catch ex As Exception
        End Try


        If (AppPaths.IsStateAllowed(MyInfoLicense)) Then
            If (AppPaths.IsClockExpired()) Then
                MessageBox.Show(ResourceStringResolver.GetString(358723074), ResourceStringResolver.GetString(358722985), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
        Else
            MessageBox.Show(ResourceStringResolver.GetString(358722944), ResourceStringResolver.GetString(358722985), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' The key matches the one RestoreLayout reads, so the next opening with custom layouts
        ' restores this arrangement.
        ArticleGridView.SaveLayoutToRegistry(AppPaths.BuildTitle("Stampa_Articoli_gridView1"))


    End Sub


End Class
