' Registers stock loads made outside an order and keeps each one as a caricoExtraOrdine in a
' separate local database, which the ExtraLoads list shows. The operator picks an article by
' barcode, article code, lot code, lookup or search dialog, and each route ends in SelectArticle.
' SelectArticle picks a lot for articles with expiry and then either calls RegisterLoad at once
' (fixed quantity) or moves focus to the quantity field. RegisterLoad changes stock, saves the
' load record and calls ResetInput. The constructor must open the local session and fill
' uowCarichiExtraOrdine, an in-memory list pairing article gids with searchable codes, before any
' lookup filters it.
Option Explicit On

Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports CALTEVEX.COM.dati
Imports DevExpress.Data.Filtering
Imports CaltevexCom.tmp
Imports System.Globalization

Public NotInheritable Class ExtraLoadControl
    Inherits DevExpress.XtraEditors.XtraUserControl
    Implements IActivatable

    ''' <summary>
    ''' Shared by every instance; each construction replaces it in InitLocalDatabase, so the newest
    ''' control's data layer is the one stored here.
    ''' </summary>
    Private Shared dl As DevExpress.Xpo.IDataLayer
    ''' <summary>
    ''' Bound to LocalSession in InitLocalDatabase with DeleteObjectOnRemove set, so removing an
    ''' item from it also deletes the stored object.
    ''' </summary>
    Private WithEvents uowOrdineArticoliLotti As DevExpress.Xpo.XPCollection(Of ordineArticoliLotti)
    Private stampaOrdineArticoliLotto As DevExpress.Xpo.NestedUnitOfWork = Nothing
    ''' <summary>
    ''' Built only by LoadSearchCodes; each entry pairs an article gid with one code (a barcode,
    ''' article code or lot code). Every reader sets Filter first and then reads Count, because the
    ''' filter stays on the collection between calls.
    ''' </summary>
    Private uowCarichiExtraOrdine As DevExpress.Xpo.XPCollection(Of CaltevexCom.testClass)
    Private lottoSelezionato As lotto = Nothing
    ''' <summary>
    ''' Purchase price at the moment of selection; -1 means no reference price, which makes
    ''' RegisterLoad skip the price-change prompt because that prompt needs a value of 0 or more.
    ''' </summary>
    Private prezzoArticoloOrigianale As Decimal
    ''' <summary>
    ''' Starts as Demo and stays Demo if the license call in the constructor throws.
    ''' </summary>
    Private statoLicenza As LicenseStatus = LicenseStatus.Demo
    ''' <summary>
    ''' While true, LoadSearchCodes stops adding barcodes once the list passes 200 entries.
    ''' </summary>
    Private associazioneAttiva As Boolean = True
    ''' <summary>
    ''' Quantity display format ("f" plus the configured decimals); it stays empty when the setting
    ''' is negative, and SelectArticle then falls back to CStr.
    ''' </summary>
    Private formatoQta As String = String.Empty
    ''' <summary>
    ''' Together with ultimoLottoAssociato, this holds the last article and lot pair. With LotCheck
    ''' ticked, scanning the same article again reuses that lot without opening the picker.
    ''' </summary>
    Dim ultimoArticoloAssociatoAlLotto As Guid = Guid.Empty
    Dim ultimoLottoAssociato As Guid = Guid.Empty

    Friend Sub New()

        MyBase.New()

        Me.InitializeComponent()

        ' Limits the article list to codes that ArticleStock does not exclude.
        Me.ArticleList.Criteria = ArticleStock.ExcludedCodesCriteria()

        ' Must run before anything uses LocalSession, ExtraLoads or uowOrdineArticoliLotti.
        Me.InitLocalDatabase()

        Try
            Me.statoLicenza = LicenseService.eao(20UI, 14UI, True, False)
        Catch ex As Exception
            Me.statoLicenza = LicenseStatus.Demo
        End Try

        ' associazioneAttiva changes only when the license state is allowed; otherwise it keeps
        ' its initial True, so the barcode cap applies.
        If AppPaths.IsStateAllowed(Me.statoLicenza) Then
            If AppPaths.IsClockExpired() Then
                Me.associazioneAttiva = True
            Else
                Me.associazioneAttiva = False
            End If
        End If

        ' Passing False disables loading, so the collection holds only the objects that
        ' LoadSearchCodes adds and never queries the store itself.
        Me.uowCarichiExtraOrdine = New DevExpress.Xpo.XPCollection(Of CaltevexCom.testClass)(Me.DataSession, False)
        ' A failure while loading codes is shown but does not stop construction, and any entries
        ' already added stay in the list.
        Try
            Me.LoadSearchCodes()
        Catch ex As Exception
            XtraMessageBox.Show("Errore inizializzazione " & ex.Message)
        End Try

        Me.ArticleLookUp.EditValue = Nothing
        Me.ArticleLookUp.Properties.TextEditStyle = TextEditStyles.Standard
        Me.ArticleLookUp.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        ' Typed text is checked against a RegEx mask; text that matches no lookup item arrives in
        ' ProcessNewValue.
        Me.ArticleLookUp.Properties.Mask.EditMask = "<\d{13}>"

        ' Price editing is turned off when LabelCatalog.LoadFlag is set and CanUseStandardCache
        ' returns False for the current operator's permissions.
        If LabelCatalog.LoadFlag() AndAlso LabelCatalog.CanUseStandardCache(Startup.GetCurrentOperator().GetPermissions()) = False Then
            Me.PriceEdit.Enabled = False
        End If

        Dim precision As Short = ArticleStock.GetQuantityDecimalsSetting()

        ' A negative setting leaves the editor defaults in place. Example: a value of 2 gives
        ' display "f2" (1.50) and edit "n2", which also shows group separators.
        If precision >= 0 Then
            Me.QuantityEditor.Properties.DisplayFormat.FormatType = FormatType.Numeric
            Me.QuantityEditor.Properties.DisplayFormat.FormatString = "f" & precision
            Me.QuantityEditor.Properties.EditFormat.FormatType = FormatType.Numeric
            Me.QuantityEditor.Properties.EditFormat.FormatString = "n" & precision
            Me.formatoQta = "f" & precision
            Me.QuantityColumn.DisplayFormat.FormatType = FormatType.Numeric
            Me.QuantityColumn.DisplayFormat.FormatString = "f" & precision
        End If

    End Sub

    ''' <summary>
    ''' Dropping the identity map makes the reload fetch fresh objects instead of reusing cached
    ''' ones, so articles changed elsewhere show current data when the control is activated again.
    ''' </summary>
    Public Sub onActivate() Implements IActivatable.onActivate
        Me.DataSession.DropIdentityMap()
        Me.ArticleList.Reload()
    End Sub

    Private Sub LoadSearchCodes()

        ' First pass adds barcodes with their article gids; the 200-entry cap applies only inside
        ' this loop.
        For Each i In (From i1 In New DevExpress.Xpo.XPQuery(Of CodiciABarre)(Me.DataSession) Where i1.codiceABarre <> String.Empty Select New With {i1.idArticolo.gid, i1.codiceABarre})
            Me.uowCarichiExtraOrdine.Add(New CaltevexCom.testClass(Me.DataSession, i.gid, i.codiceABarre))
            If Me.associazioneAttiva AndAlso Me.uowCarichiExtraOrdine.Count > 200 Then
                XtraMessageBox.Show("Troppi elementi da caricare da settare valore più ricerca più precisa", "Esempio S.r.l.", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit For
            End If
        Next

        ' Autocomplete suggests and appends from a custom list of barcodes, article codes and,
        ' depending on the lot feature, lot codes.
        Me.BarcodeEdit.MaskBox.AutoCompleteCustomSource.Clear()
        Me.BarcodeEdit.MaskBox.AutoCompleteSource = AutoCompleteSource.CustomSource
        Me.BarcodeEdit.MaskBox.AutoCompleteMode = AutoCompleteMode.SuggestAppend

        ' These autocomplete arrays are always loaded in full, whatever the cap on the search list
        ' above.
        Me.BarcodeEdit.MaskBox.AutoCompleteCustomSource.AddRange((From i1 In New DevExpress.Xpo.XPQuery(Of CodiciABarre)(Me.DataSession) Where i1.codiceABarre <> String.Empty Select i1.codiceABarre).ToArray)
        Me.BarcodeEdit.MaskBox.AutoCompleteCustomSource.AddRange((From i1 In New DevExpress.Xpo.XPQuery(Of articolo)(Me.DataSession) Where i1.idArticolo <> String.Empty Select i1.idArticolo).ToArray)

        ' Article codes go into the same list, so typing an article code resolves through the same
        ' contains filter as a barcode.
        For Each i In (From i1 In New DevExpress.Xpo.XPQuery(Of articolo)(Me.DataSession) Where i1.idArticolo <> String.Empty Select New With {i1.gid, i1.idArticolo})
            Me.uowCarichiExtraOrdine.Add(New CaltevexCom.testClass(Me.DataSession, i.gid, i.idArticolo))
        Next

        ' Any exception from the lot query or the loop lands in the catch, which reports lot
        ' handling as off; entries added before the failure remain.
        Try
            Dim lotti = From i1 In New DevExpress.Xpo.XPQuery(Of lotto)(Me.DataSession) Where i1.idLotto <> String.Empty Select New With {i1.idArticolo.gid, i1.idLotto}

            ' With the feature on, every lot goes into the search list and every lot code into
            ' autocomplete.
            If LicenseManager.HasFeature1() Then
                For Each j In lotti
                    Me.uowCarichiExtraOrdine.Add(New CaltevexCom.testClass(Me.DataSession, j.gid, j.idLotto))
                Next

                Me.BarcodeEdit.MaskBox.AutoCompleteCustomSource.AddRange((From i1 In New DevExpress.Xpo.XPQuery(Of lotto)(Me.DataSession) Select i1.idLotto).ToArray)
            Else
                ' Without the feature, only the first five lots are added, and lot codes get no
                ' autocomplete. The message appears as soon as the fifth lot is added, even when
                ' there are exactly five.
                Dim conto As Integer = 0
                'carico i primi 5 
                For Each j In lotti
                    Me.uowCarichiExtraOrdine.Add(New CaltevexCom.testClass(Me.DataSession, j.gid, j.idLotto))
                    conto = conto + 1

                    If conto >= 5 Then
                        XtraMessageBox.Show("La ricerca avanzata lotti non è attiva, la lookup contiene solo i primi 5", "Esempio S.r.l.", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Exit For
                    End If
                Next
            End If
        Catch ex As Exception
            XtraMessageBox.Show("Gestione lotti spenta, o non previsto per questo tipo di documento", "Esempio S.r.l.", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    ''' <summary>
    ''' Opens the local store for extra loads. Only caricoExtraOrdine is registered in the metadata,
    ''' and DatabaseAndSchema creates the database and tables when they are missing.
    ''' </summary>
    Private Sub InitLocalDatabase()
        Dim metadata As New DevExpress.Xpo.Metadata.ReflectionDictionary
        metadata.CollectClassInfos(New System.Type() {GetType(caricoExtraOrdine)})

        ' The company data folder is created before the data layer opens.
        If Not System.IO.Directory.Exists(AppPaths.GetCompanyDataPath()) Then
            System.IO.Directory.CreateDirectory(AppPaths.GetCompanyDataPath())
        End If

        dl = DevExpress.Xpo.XpoDefault.GetDataLayer(AppPaths.GetTertiaryConnectionString(), metadata, DevExpress.Xpo.DB.AutoCreateOption.DatabaseAndSchema)

        ' The designer-created session is disposed and replaced by one on dl, so ExtraLoads must
        ' be rebound and reloaded afterwards.
        Me.LocalSession.Dispose()
        Me.LocalSession = Nothing
        Me.LocalSession = New DevExpress.Xpo.Session(dl)
        Me.LocalSession.Connect()

        Me.ExtraLoads.Session = Me.LocalSession
        Me.ExtraLoads.Reload()

        Me.uowOrdineArticoliLotti = New DevExpress.Xpo.XPCollection(Of ordineArticoliLotti)
        Me.uowOrdineArticoliLotti.Session = Me.LocalSession
        Me.uowOrdineArticoliLotti.DeleteObjectOnRemove = True
        Me.uowOrdineArticoliLotti.Reload()
    End Sub

    ''' <summary>
    ''' Shows the selection dialog over ArticleList, pre-filled with the search text; on Cancel
    ''' nothing changes.
    ''' </summary>
    Public Sub OpenArticleSearch(testoRicerca As String)

        Using f As New ArticleSelectionForm2(Me.ArticleList, testoRicerca)
            If f.ShowDialog(Me) = DialogResult.OK Then
                ' Set before the call because SelectArticle reads the article from
                ' ArticleLookUp.EditValue.
                Me.ArticleLookUp.EditValue = f.SelectedGuid()
                Me.SelectArticle(f.SelectedGuid())
            End If
        End Using

    End Sub

    Private Sub AddButton_Click(sender As System.Object, e As System.EventArgs) Handles AddButton.Click
        Me.RegisterLoad()
    End Sub

    ''' <summary>
    ''' Checks the quantity and may update the purchase price. It then applies the stock change (to
    ''' the lot for articles with expiry, to the article otherwise), saves a caricoExtraOrdine in
    ''' LocalSession and clears the input.
    ''' </summary>
    Private Sub RegisterLoad()

        Dim quantita As Decimal = 0
        Try
            ' Parses in the current culture with no leading sign and no thousands separator: a
            ' trailing sign such as 3- gives -3, which the check below rejects, while -3 or a
            ' grouped 1.000 fails here.
            quantita = Decimal.Parse(Me.QuantityEditor.Text, NumberStyles.AllowTrailingSign Or NumberStyles.AllowDecimalPoint)
        Catch ex As Exception
            XtraMessageBox.Show("La quanità inserita non è valida", "Esempio S.r.l.", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ' BeginInvoke delays the focus change until the current event has finished, after the
            ' message box closes.
            Me.BeginInvoke(New MethodInvoker(Sub() Me.LayoutControl.FocusHelper.FocusElement(Me.QuantityItem, True)))
            Exit Sub
        End Try

        ' Zero is rejected as well as negative values.
        If quantita <= 0 Then
            XtraMessageBox.Show("La quanità inserita deve essere maggiore di 0, l'oggetto non verrà caricato.", "Articolo senza quantità", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.BeginInvoke(New MethodInvoker(Sub() Me.LayoutControl.FocusHelper.FocusElement(Me.QuantityItem, True)))
            Exit Sub
        End If

        Dim articoloTemp As articolo = Me.DataSession.GetObjectByKey(Of articolo)(Me.ArticleLookUp.EditValue)

        If Not articoloTemp Is Nothing Then
            ' The price check runs only when the quantity is not fixed.
            If Me.FixedQuantityCheck.Checked = False Then

                Try
                    ' Example: original 10.00 and field 12.50 prompt the operator; Yes saves 12.50
                    ' and the current time on the article. An empty field makes CDec throw, which
                    ' is reported rather than shown. Finally resets the reference to -1, so the
                    ' prompt appears at most once per selection.
                    If Me.prezzoArticoloOrigianale >= 0 AndAlso Decimal.Compare(CDec(Me.PriceEdit.EditValue), Me.prezzoArticoloOrigianale) <> 0 Then
                        If XtraMessageBox.Show("Il costo del prodotto è cambiato. Vuoi aggiornarlo sulla scheda dell'articolo?", "Esempio S.r.l.", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                            articoloTemp.prezzoAcquisto = CDec(Me.PriceEdit.EditValue)
                            articoloTemp.dataUltimaModifica = Date.Now
                            articoloTemp.Save()
                        End If
                    End If
                Catch ex As Exception
                    Dim reporter As New ErrorReporter("Errore gestione costo articolo", ex, "impostazioni.costoArticolo")
                    reporter.SendReport()
                Finally
                    Me.prezzoArticoloOrigianale = -1
                End Try

            End If

            ' Articles with expiry need a lot. The stock moves on that lot, and the record stores
            ' the lot code in idArticolo.
            If articoloTemp.scade Then

                If Not Me.lottoSelezionato Is Nothing Then
                    LotStockService.ApplyStockChange(Me.lottoSelezionato, quantita, True, "Carico lotto x riga su ordine", Nothing)
                    Dim carico1 As caricoExtraOrdine = New caricoExtraOrdine(Me.LocalSession)
                    carico1.gidArticolo = articoloTemp.gid
                    carico1.idArticolo = Me.lottoSelezionato.idLotto
                    carico1.descrizione = articoloTemp.descrizione
                    carico1.qta = quantita
                    carico1.Save()
                    Me.ExtraLoads.Add(carico1)
                Else
                    ' Without a lot, no stock change and no record are made, but ResetInput still
                    ' runs below and clears the selection.
                    Dim reporter As New ErrorReporter("Seleziona un lotto", Nothing, "impostazioni.associaLotto.selezionaLottoDaAfrontareDalCANVAS")
                    reporter.SendReport()
                    XtraMessageBox.Show("Se il lotto non è presente inseriscilo dalla scheda articolo", "Gestione lotti", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If

            Else
                ' Other articles move stock on the article itself, and the record stores the
                ' article code.
                ArticleStock.ApplyStockMovement(articoloTemp, quantita, True, "Carico x riga su ordine")

                Dim carico1 As caricoExtraOrdine = New caricoExtraOrdine(Me.LocalSession)
                carico1.gidArticolo = articoloTemp.gid
                carico1.idArticolo = articoloTemp.idArticolo
                carico1.descrizione = articoloTemp.descrizione
                carico1.qta = quantita
                carico1.Save()
                Me.ExtraLoads.Add(carico1)
            End If

            Me.ResetInput()
        Else
            ' The input is kept so the operator can correct it.
            XtraMessageBox.Show("Articolo non trovato", "Esempio S.r.l.", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If

    End Sub

    ''' <summary>
    ''' Typed text that is not a lookup item is matched as a substring against the search codes. The
    ''' first match sets the article and shows its code in BarcodeEdit; no match leaves everything
    ''' unchanged.
    ''' </summary>
    Private Sub ArticleLookUp_ProcessNewValue(sender As System.Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs) Handles ArticleLookUp.ProcessNewValue

        If String.IsNullOrWhiteSpace(e.DisplayValue.ToString) Then Exit Sub

        Me.uowCarichiExtraOrdine.Filter = CriteriaOperator.Parse("contains(codiceABarre,?)", e.DisplayValue.ToString)
        If Me.uowCarichiExtraOrdine.Count > 0 Then
            ' The stored id is rebuilt as a Guid through its string form so the lookup gets a Guid
            ' value.
            Me.ArticleLookUp.EditValue = New Guid(Me.uowCarichiExtraOrdine(0).id.ToString)
            Me.BarcodeEdit.Text = Me.uowCarichiExtraOrdine(0).barcode
        End If

    End Sub

    ''' <summary>
    ''' Loads the chosen article's purchase price into PriceEdit and keeps it as the reference for
    ''' RegisterLoad's change prompt.
    ''' </summary>
    Private Sub ArticleLookUp_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles ArticleLookUp.EditValueChanged

        If Me.ArticleLookUp.EditValue Is Nothing Then Exit Sub

        Try
            ' A blank string value is ignored, just like Nothing.
            If Me.ArticleLookUp.EditValue.GetType Is GetType(String) AndAlso String.IsNullOrWhiteSpace(CStr(Me.ArticleLookUp.EditValue)) Then
                Exit Sub
            End If
        Catch ex As Exception
            If AppPaths.IsDebugMode() Then
                Debugger.Break()
            End If
        End Try

        Try
            ' A value that cannot be used as a key throws here and gets the same "not found"
            ' message from the outer catch.
            Dim articleTemp As articolo = Me.DataSession.GetObjectByKey(Of articolo)(Me.ArticleLookUp.EditValue)

            If articleTemp Is Nothing Then
                XtraMessageBox.Show("Articolo non trovato", "Esempio S.r.l.", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                Try
                    Me.PriceEdit.EditValue = articleTemp.prezzoAcquisto
                    Me.prezzoArticoloOrigianale = articleTemp.prezzoAcquisto
                Catch ex As Exception
                    Me.PriceEdit.Text = String.Empty
                    Me.prezzoArticoloOrigianale = -1
                End Try
            End If
        Catch ex As Exception
            XtraMessageBox.Show("Articolo non trovato", "Esempio S.r.l.", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub ArticleLookUp_QueryPopUp(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles ArticleLookUp.QueryPopUp
        Dim barTemp As DevExpress.XtraEditors.LookUpEdit = CType(sender, DevExpress.XtraEditors.LookUpEdit)
        ' The popup width follows the editor width minus 4 pixels, and its height is kept.
        barTemp.Properties.PopupFormSize = New Size(barTemp.Width - 4, barTemp.Properties.PopupFormSize.Height)
    End Sub

    ''' <summary>
    ''' Builds a temporary in-memory store, turns each extra load into a stampaArticoli record and
    ''' shows the print form. The store, session and collection are disposed when the dialog closes.
    ''' </summary>
    Private Sub PrintButton_Click(sender As System.Object, e As System.EventArgs) Handles PrintButton.Click

        Using dlTemp As New DevExpress.Xpo.SimpleDataLayer(New DevExpress.Xpo.DB.InMemoryDataStore)

            Using unitTemp As New DevExpress.Xpo.Session(dlTemp)

                Using col1 As New DevExpress.Xpo.XPCollection(Of stampaArticoli)(unitTemp)

                    ' The schema for the stampaArticoli assembly must exist in the new store
                    ' before any record is created.
                    unitTemp.UpdateSchema(GetType(stampaArticoli).Assembly)
                    unitTemp.CreateObjectTypeRecords()
                    Dim ii As Integer = 0

                    For Each i As caricoExtraOrdine In Me.ExtraLoads
                        ' Loads whose article no longer exists in DataSession are skipped.
                        Dim articolotemp As articolo = Me.DataSession.GetObjectByKey(Of articolo)(i.gidArticolo)
                        If Not articolotemp Is Nothing Then
                            Dim stampadettangle As stampaArticoli

                            ' Convert.ToInt32 rounds to the nearest whole number, with halves
                            ' going to the even number: 2.4 becomes 2, 2.5 becomes 2 and 3.5
                            ' becomes 4.
                            stampadettangle = ArticleStock.BuildPrintRecord(unitTemp, ii, articolotemp, Convert.ToInt32(i.qta), False, String.Empty, Nothing)

                            col1.Add(stampadettangle)

                        End If
                    Next

                    Using frm As New ArticlePrintForm(col1)
                        frm.ShowDialog(Startup.GetMainForm())
                    End Using
                End Using
            End Using
        End Using

    End Sub

    Private Sub DeleteButton_Click(sender As System.Object, e As System.EventArgs) Handles DeleteButton.Click
        If XtraMessageBox.Show("Confermi di cancellare la lista dei carichi impostati", "Cancellazione", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            ' Passing a collection to Session.Delete deletes every caricoExtraOrdine in the local
            ' database.
            Me.LocalSession.Delete(New DevExpress.Xpo.XPCollection(Of caricoExtraOrdine)(Me.LocalSession))
        End If
    End Sub

    ''' <summary>
    ''' Clears the per-selection state. The last article and lot Guids are kept on purpose, so
    ''' LotCheck can reuse the lot on the next scan.
    ''' </summary>
    Private Sub ResetInput()

        Me.lottoSelezionato = Nothing
        Me.prezzoArticoloOrigianale = -1
        Me.BarcodeEdit.Text = String.Empty
        Me.PriceEdit.Text = String.Empty
        Me.ArticleLookUp.EditValue = Nothing

        ' With fixed quantity, the editor is set back to 1 for the next scan.
        If Me.FixedQuantityCheck.Checked Then
            Me.QuantityEditor.EditValue = 1
        End If

        Me.BarcodeEdit.Focus()
    End Sub

    ''' <summary>
    ''' Runs when the barcode field is left. Price-tag codes are searched by their extracted value
    ''' and other text as typed. One match selects the article, several show a report and stop, and
    ''' none opens the search dialog or a message, depending on a setting.
    ''' </summary>
    Private Sub BarcodeEdit_Validated(sender As System.Object, e As System.EventArgs) Handles BarcodeEdit.Validated
        Dim ripulito As PriceTagCodeParser

        Try
            If String.IsNullOrWhiteSpace(Me.BarcodeEdit.Text) Then Exit Sub
        Catch ex As Exception
            Dim reporter As New ErrorReporter("Barcode non riconosciuto", ex, "impostazioni.barcode")
            reporter.ShowErrorDialog(True)
            If AppPaths.IsDebugMode() Then
                Debugger.Break()
            End If
        End Try

        ripulito = New PriceTagCodeParser(Me.BarcodeEdit.Text)
        Dim idArticolotemp As Guid
        If ripulito.HasEntry() Then
            Me.uowCarichiExtraOrdine.Filter = CriteriaOperator.Parse("contains(codiceABarre,?)", ripulito.ExtractValue())
        Else
            Me.uowCarichiExtraOrdine.Filter = CriteriaOperator.Parse("contains(codiceABarre,?)", Me.BarcodeEdit.Text)
        End If

        ' Count reflects the filter set just above. The match is a substring, so "123" matches
        ' both "1234" and "51230" and counts as ambiguous.
        If Me.uowCarichiExtraOrdine.Count = 1 Then
            idArticolotemp = Me.uowCarichiExtraOrdine(0).id
            Me.ArticleLookUp.EditValue = New Guid(idArticolotemp.ToString)
            Me.SelectArticle(New Guid((Me.uowCarichiExtraOrdine(0).id.ToString)))
        ElseIf Me.uowCarichiExtraOrdine.Count > 1 Then

            Dim reporter As ErrorReporter
            reporter = New ErrorReporter("Trovato più di un articolo", Nothing, "documentiArcaRicercaAvanzata")
            reporter.SetDetails("Elementi trovati " & Me.uowCarichiExtraOrdine.Count)
            ' At most 12 codes are listed: the loop exits after adding index 11.
            For i As Integer = 0 To Me.uowCarichiExtraOrdine.Count - 1
                reporter.SetDetails(reporter.GetDetails() & "; " & Me.uowCarichiExtraOrdine(i).barcode)
                If i > 10 Then Exit For
            Next
            reporter.ShowErrorDialog(True)
            Exit Sub
        Else
            ' This setting decides whether an unknown code opens the search dialog with the typed
            ' text.
            If CaltevexCom.ctlEmissioneDocumento.LoadSearchUnknownBarcode() Then
                Me.OpenArticleSearch(Me.BarcodeEdit.Text)
                Exit Sub
            Else
                Me.ArticleLookUp.EditValue = Nothing
                XtraMessageBox.Show("Articolo non trovato", "Gestione lotti", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.BarcodeEdit.Focus()
                Exit Sub
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reads the article from ArticleLookUp.EditValue and, for articles with expiry, gets a lot,
    ''' either reused or picked. It fills the quantity from a price-tag code, then registers the
    ''' load at once with fixed quantity or moves focus to the quantity field.
    ''' </summary>
    Private Sub SelectArticle(idArtService As Guid)

        Try
            ' Parsed before BarcodeEdit is overwritten with the article code further down.
            Dim ripulito As New PriceTagCodeParser(Me.BarcodeEdit.Text)

            Dim articolotemp As articolo = Me.DataSession.GetObjectByKey(Of articolo)(Me.ArticleLookUp.EditValue)

            If articolotemp Is Nothing Then
                XtraMessageBox.Show("Articolo non trovato", "Esempio S.r.l.", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            'controllo se il campo dello scade è settato, se settato assegno il lotto
            If articolotemp.scade Then
                Me.lottoSelezionato = Nothing
                ' With LotCheck, scanning the same article again fetches the remembered lot. A
                ' different article is remembered with an empty lot; Guid.Empty finds no lot, so
                ' the picker opens.
                If Me.LotCheck.Checked Then
                    'lotto già caricato
                    If articolotemp.gid = Me.ultimoArticoloAssociatoAlLotto Then
                        Me.lottoSelezionato = Me.DataSession.GetObjectByKey(Of lotto)(Me.ultimoLottoAssociato)
                    Else
                        'reset immagazzinamento lotto artcolo
                        Me.ultimoArticoloAssociatoAlLotto = articolotemp.gid
                        Me.ultimoLottoAssociato = Guid.Empty
                    End If
                End If

                If Me.lottoSelezionato Is Nothing Then
                    'apro la ricerca per lotto di magazzino

                    Using fTemp As New ArticleLotPicker("Cerca lotto")
                        fTemp.SetArticle(articolotemp)
                        fTemp.SetLotRequired(False)

                        If fTemp.ShowDialog(Startup.GetMainForm()) = DialogResult.OK Then
                            Me.lottoSelezionato = Me.DataSession.GetObjectByKey(Of lotto)(fTemp.GetSelectedLot().gid)

                            If Me.lottoSelezionato Is Nothing Then
                                XtraMessageBox.Show("Documento non trovato", "Ricerca documento fallita", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Else
                                ' The remembered article comes from the lot's own article
                                ' reference; when the lot has none, the earlier value stays.
                                If Not Me.lottoSelezionato.idArticolo Is Nothing Then
                                    Me.ultimoArticoloAssociatoAlLotto = Me.lottoSelezionato.idArticolo.gid
                                End If
                                Me.ultimoLottoAssociato = Me.lottoSelezionato.gid
                            End If
                        Else
                            ' Cancelling the picker clears the input and stops without registering
                            ' anything.
                            Me.ResetInput()
                            XtraMessageBox.Show("Non hai associato nessun lotto all'articolo, usa utility lotti e nel form del carico scorte inserisci qta e codice a barre del codice", "Gestione lotti", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Exit Sub
                        End If
                    End Using

                End If
            Else
                ' An article without expiry clears the lot memory, so the next article with expiry
                ' always opens the picker.
                Me.lottoSelezionato = Nothing
                Me.ultimoArticoloAssociatoAlLotto = Guid.Empty
                Me.ultimoLottoAssociato = Guid.Empty
            End If

            ' For price-tag codes, the quantity comes from ReadPricePerUnit with the article's
            ' VAT-inclusive sale price, formatted with formatoQta when one is set.
            If ripulito.HasEntry() Then
                If Not String.IsNullOrWhiteSpace(Me.formatoQta) Then
                    Me.QuantityEditor.Text = ripulito.ReadPricePerUnit(articolotemp.listinoVenditaIvato).ToString(Me.formatoQta)
                Else
                    Me.QuantityEditor.Text = CStr(ripulito.ReadPricePerUnit(articolotemp.listinoVenditaIvato))
                End If
            End If
            Me.BarcodeEdit.Text = articolotemp.idArticolo
            If Me.FixedQuantityCheck.Checked Then
                ' With fixed quantity, the load is registered at once using whatever
                ' QuantityEditor now holds, which is 1 or the value from the price tag.
                Me.RegisterLoad()
            Else
                Me.BeginInvoke(New MethodInvoker(Sub() Me.LayoutControl.FocusHelper.FocusElement(Me.QuantityItem, True)))
                Me.QuantityEditor.Focus()
                Me.QuantityEditor.SelectAll()
            End If
        Catch ex As Exception
            XtraMessageBox.Show("Articolo non trovato", "Esempio S.r.l.", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Fixed quantity locks the editor at 1; unticking unlocks it but keeps the current value.
    ''' </summary>
    Private Sub FixedQuantityCheck_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles FixedQuantityCheck.CheckedChanged

        If Me.FixedQuantityCheck.Checked Then
            Me.QuantityEditor.Text = "1"
            Me.QuantityEditor.Enabled = False
        Else
            Me.QuantityEditor.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Normalizes separators before parsing a typed price. If the text lacks the currency separator
    ''' and that separator is ";", dots become ";"; if the text contains it, any ";" is replaced by
    ''' it. Text that still cannot be parsed makes Decimal.Parse throw.
    ''' </summary>
    Private Sub PriceEdit_ParseEditValue(sender As System.Object, e As DevExpress.XtraEditors.Controls.ConvertEditValueEventArgs) Handles PriceEdit.ParseEditValue
        If e.Value Is Nothing Or e.Value Is DBNull.Value Or String.IsNullOrWhiteSpace(CStr(e.Value & String.Empty)) Then
            Exit Sub
        End If

        Dim valoreDaConvertireNelNumber As String = e.Value.ToString

        If valoreDaConvertireNelNumber.Contains(AppPaths.GetCurrencySeparator()) = False Then
            If AppPaths.GetCurrencySeparator() = ";" Then
                valoreDaConvertireNelNumber = valoreDaConvertireNelNumber.Replace(".", AppPaths.GetCurrencySeparator())
            End If
        Else
            valoreDaConvertireNelNumber = valoreDaConvertireNelNumber.Replace(";", AppPaths.GetCurrencySeparator())
        End If

        ' Parsed with Currency style in the current culture, which accepts a currency symbol,
        ' grouping and a sign.
        e.Value = Decimal.Parse(valoreDaConvertireNelNumber, NumberStyles.Currency)

        ' Handled tells the editor to keep the Decimal set in e.Value instead of doing its own
        ' conversion.
        e.Handled = True
    End Sub
End Class
