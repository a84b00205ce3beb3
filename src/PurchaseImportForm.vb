' Imports purchased quantities from a loaded spreadsheet or an XML file into article stock, and
' can also record them as a closed order. Loading a file raises the document-loaded handler, which
' builds the column list behind the four column lookups and enables them. The import button then
' walks the data rows with the chosen column indexes, resolving each row to an article and either
' creating a lot or adding a stock movement, all in one XPO session. notFoundList, errorList and
' lotArticleIds are rebuilt on each import, feed the not-found workbook, the error dialog and the
' summary, and lotArticleIds drives RefreshArticleTotals afterwards.
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.DXErrorProvider
Imports System.Text
Imports DevExpress.Data.Filtering
Imports System.IO

Imports CALTEVEX.COM.dati
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.Xpo.DB.Exceptions
Imports System.Xml

''' <summary>
''' onActivate is the IActivatable entry point; it resets the form to the no-file state each time
''' the view is shown.
''' </summary>
Public NotInheritable Class PurchaseImportForm
    Implements IActivatable
    Sub New()
        'Initializes the visual components of the class.
        InitializeComponent()
        ' The same feature check later decides whether lot totals are recalculated after an import
        ' and whether the lot count appears in the summary.
        If Not LicenseManager.HasFeature1() Then
            DetailsGroup.Visibility = LayoutVisibility.Never
        End If
    End Sub
    Private currentFileName As String = String.Empty
    Private columnNames As List(Of String)
    ''' <summary>
    ''' Shared data source of all four column lookups; each entry pairs a zero-based sheet column
    ''' index with its header text, so a lookup's EditValue is a cell index within a row.
    ''' </summary>
    Private sheetColumns As List(Of colonna)
    ''' <summary>
    ''' Rows whose code matched no article; each stored row index is used later to copy that sheet
    ''' row into the not-found workbook.
    ''' </summary>
    Private notFoundList As List(Of nonTrovato)
    Private errorList As List(Of clsErrore)
    ''' <summary>
    ''' Gid of each article that received a lot in the current import; an article on several rows
    ''' appears several times, and each occurrence triggers a full recalculation.
    ''' </summary>
    Private lotArticleIds As List(Of Guid)

    Private Sub BackButton_Click(a As Object, e As EventArgs) Handles BackButton.Click
        Startup.GetMainForm().GetWindowsUIView.Controller.Back()
    End Sub
    Private Sub FileButtonEdit_ButtonClick(a As Object,
                                           e As ButtonPressedEventArgs) Handles FileButtonEdit.ButtonClick
        Using openfile As New System.Windows.Forms.OpenFileDialog

            openfile.Title = " File "
            openfile.Filter = " File Excel XML (*.xml)|*.xml|All Files (*.*)|*.* "
            openfile.FileName = String.Empty
            openfile.CheckFileExists = True
            ' Only an OK result loads the file; cancelling keeps the current file and column
            ' mapping.
            If openfile.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then

                FileButtonEdit.EditValue = openfile.FileName
                ' A successful load raises Spreadsheet.DocumentLoaded, which rebuilds the column
                ' choices.
                LoadSpreadsheet()
            End If
        End Using
    End Sub
    Private Sub LoadSpreadsheet()
        Try
            ' If loading fails, the error dialog is shown and the lookups stay as they were, so
            ' they remain disabled after onActivate.
            Spreadsheet.LoadDocument(CStr(FileButtonEdit.EditValue))
            ' AutoFit on columns 0 to 20 only affects display, not the import.
            Spreadsheet.ActiveWorksheet.Columns.AutoFit(0, 20)
        Catch ex As Exception
            Dim reporter As New ErrorReporter("Nome File", ex, "sausaus")
            reporter.ShowErrorDialog(True)
        End Try

    End Sub

    Private Sub Spreadsheet_DocumentLoaded(a As Object,
                                           e As EventArgs) Handles Spreadsheet.DocumentLoaded
        EnableColumnSelectors()
        Dim headerRow As Row
        Dim usedRange As DevExpress.Spreadsheet.Range = Spreadsheet.ActiveWorksheet.GetUsedRange()

        ' Headers are read from row 0, and loop index i is used directly as the sheet column
        ' index, so the header must start at column A for the mapping to line up.
        Dim cn2 As Integer = usedRange.ColumnCount
        headerRow = Spreadsheet.ActiveWorksheet.Rows(0)
        columnNames = New List(Of String)
        sheetColumns = New List(Of colonna)
        For i As Integer = 0 To cn2 - 1
            columnNames.Add(headerRow(i).Value.ToString)
            AddColumn(headerRow(i).Value.ToString, i)
        Next
        ' ValueMember "riga" makes each lookup return the column index. For example, a header
        ' "Quantità" in column C gives an EditValue of 2, which the import reads as r3(2).
        CodeColumnLookUp.Properties.DataSource = sheetColumns
        CodeColumnLookUp.Properties.ValueMember = "riga"
        CodeColumnLookUp.Properties.DisplayMember = "nome"
        LotColumnLookUp.Properties.DataSource = sheetColumns
        LotColumnLookUp.Properties.ValueMember = "riga"
        LotColumnLookUp.Properties.DisplayMember = "nome"
        ExpiryColumnLookUp.Properties.DataSource = sheetColumns
        ExpiryColumnLookUp.Properties.ValueMember = "riga"
        ExpiryColumnLookUp.Properties.DisplayMember = "nome"
        QuantityColumnLookUp.Properties.DataSource = sheetColumns
        QuantityColumnLookUp.Properties.ValueMember = "riga"
        QuantityColumnLookUp.Properties.DisplayMember = "nome"
        ' Clearing the four selections forces a fresh mapping for every newly loaded file.
        CodeColumnLookUp.EditValue = Nothing
        QuantityColumnLookUp.EditValue = Nothing
        LotColumnLookUp.EditValue = Nothing
        ExpiryColumnLookUp.EditValue = Nothing
    End Sub
    Private Sub EnableColumnSelectors()
        SetColumnSelectorsEnabled(True)
    End Sub
    ''' <summary>
    ''' One switch covers the four lookups and the import button, so importing is only possible once
    ''' a document is loaded.
    ''' </summary>
    Private Sub SetColumnSelectorsEnabled(a As Boolean)
        QuantityColumnLookUp.Enabled = a
        CodeColumnLookUp.Enabled = a
        LotColumnLookUp.Enabled = a
        ExpiryColumnLookUp.Enabled = a
        ImportButton.Enabled = a

    End Sub

    ''' <summary>
    ''' The index is passed to colonna first and the header text second.
    ''' </summary>
    Private Sub AddColumn(a As String, e As Integer)
        Dim col As New colonna(e, a)
        sheetColumns.Add(col)

    End Sub

    Private Function ValidateInput() As Boolean
        ' Declared validation rules run first, and any failure stops the import before the
        ' supplier checks.
        If Not ValidationProvider.Validate Then Return False
        ' The mode values carry a trailing space and are compared literally. Supplier-code mode
        ' needs a supplier because its lookup criteria filter on that supplier.
        If PriceModeGroup.EditValue.ToString = "Codice Fornitore " Then
            If SupplierLookUp.EditValue Is Nothing Then
                SupplierLookUp.ErrorText = "E' obbligatorio indicare un fornitore "
                Return False
            End If
        End If
        ' An order without a supplier is allowed only if the user confirms; answering No moves
        ' focus to the supplier lookup.
        If CreateOrdersSwitch.IsOn AndAlso SupplierLookUp.EditValue Is Nothing Then
            If XtraMessageBox.Show("E' stato indicato un ordine ma non si è indicato  nessun fornitore , continuare ?",
                                   "Attenzione", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                SupplierLookUp.Focus()
                Return False
            End If
        End If
        If CreateOrdersSwitch.IsOn AndAlso SupplierLookUp.EditValue Is Nothing Then
            'HO CREATO L'ORDINE ANCHE SU UN FORNITORE NULL 
            If XtraMessageBox.Show("verra' creato un ordine senza fornitore , continuare ? ",
                                   "Creazione ordine", MessageBoxButtons.YesNo) = DialogResult.No Then

                Return False
            End If

        End If
        Return True
    End Function

    ''' <summary>
    ''' Runs whenever the view is activated: it clears the file path, shows a blank document and
    ''' disables the column selectors. Any error from CreateNewDocument is ignored.
    ''' </summary>
    Public Sub onActivate() Implements IActivatable.onActivate
        FileButtonEdit.EditValue = Nothing
        Try
            Spreadsheet.CreateNewDocument()
        Catch ex As Exception

        End Try
        SetColumnSelectorsEnabled(False)
    End Sub

    Private Sub ImportButton_Click(a As Object,
                                   e As EventArgs) Handles ImportButton.Click
        Dim uni As nonTrovato
        If Not ValidateInput() Then Return
        If XtraMessageBox.Show("Vuoi continuare con l'operazione ? ", "Conferma", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Return
        ' The lists are recreated per run, so the summary, the reports and RefreshArticleTotals
        ' reflect only this import.
        notFoundList = New List(Of nonTrovato)

        Dim forn As fornitore = Nothing
        errorList = New List(Of clsErrore)
        lotArticleIds = New List(Of Guid)
        ' contatoreGiacenze counts rows that created a lot; contaCode counts every row that
        ' succeeded, whether it created a lot or a movement.
        Dim contatoreGiacenze As Integer = 0
        Dim listaOrdine As New List(Of ItemAllocation)
        Dim contaCode As Integer
        Dim totNetto As Decimal = 0
        Dim totIvato As Decimal = 0
        Dim totListinoNetto As Decimal = 0
        Dim totListinoIvato As Decimal = 0
        Dim q3 As String
        Dim art As articolo
        ' A single session serves the article lookups, the lots and the order; the Finally block
        ' disposes it even on the early Return below.
        Dim se As New DevExpress.Xpo.Session

        Try
            If SupplierLookUp.EditValue IsNot Nothing Then
                forn = se.GetObjectByKey(Of fornitore)(SupplierLookUp.EditValue)
            End If
            ' This also stops the import when a supplier key was selected but no longer resolves
            ' to a fornitore.
            If CStr(PriceModeGroup.EditValue) = "Codice Fornitore " AndAlso forn Is Nothing Then
                Dim aa As New ErrorReporter("Specificare il fornitore ", Nothing, "Importazione")
                aa.ShowErrorDialog(True)
                Return
            End If
            Dim con As Int32
            Dim codiceArticolo As String
            Dim criteriaResult As CriteriaOperator
            Dim qta As Decimal
            Dim c3 As CriteriaOperator
            Dim r3 As Row
            ' Row 0 holds the headers, so the loop starts at 1. For example, 11 used rows give
            ' data rows 1 to 10.
            Dim rc As DevExpress.Spreadsheet.Range = Spreadsheet.ActiveWorksheet.GetUsedRange()
            Dim rowc As Integer = rc.RowCount

            Startup.GetMainForm().ShowWaitForm()
            Startup.GetMainForm().SetWaitCaption("Caricamento giacenze")

            For ciclo1 As Integer = 1 To rowc - 1
                Startup.GetMainForm().SetWaitDescription($"Elaborazione riga {ciclo1} su {rowc}")
                r3 = Spreadsheet.ActiveWorksheet.Rows(ciclo1)
                ' Column indexes are read from the lookups on every row; an empty lookup makes
                ' CInt throw, which is not caught inside the loop.
                con = CInt(CodeColumnLookUp.EditValue)
                codiceArticolo = r3(con).Value.ToString.Trim
                criteriaResult = Nothing
                q3 = CStr(PriceModeGroup.EditValue)
                ' Generic-code mode builds its criteria from a resource format string, with the
                ' code as the single parameter.
                If q3 = "Codice Generico " Then
                    Dim fmt As String = ResourceStringResolver.GetString(358650635)
                    Dim argss(0) As Object
                    argss(0) = codiceArticolo
                    criteriaResult = CriteriaOperator.Parse(fmt, argss)
                ElseIf q3 = "Codice Fornitore " Then
                    Dim fmt As String = ""
                    Dim argss(1) As Object
                    argss(0) = forn
                    argss(1) = codiceArticolo
                    fmt = "fornitore.gid=? and idArticoloFornitore=?"
                    criteriaResult = CriteriaOperator.Parse(fmt, argss)
                    ' More than one article with the same supplier code is ambiguous, so the row
                    ' is reported with the match count and skipped.
                    Dim c1 As Integer = ArticleStock.CountArticles(criteriaResult, se)
                    If c1 > 1 Then
                        errorList.Add(New clsErrore(ciclo1 + 1, codiceArticolo, $"PIù articoli con lo stesso  IDcodice fornitore {c1}"))
                        Continue For
                    End If
                End If
                art = Nothing

                ' When neither mode applies, criteriaResult stays Nothing and the code is treated
                ' as a barcode: a CodiciABarre match leads to its article by gid.
                If criteriaResult IsNot Nothing Then
                    art = se.FindObject(Of articolo)(criteriaResult)
                Else
                    Dim arg(0) As Object
                    arg(0) = codiceArticolo
                    c3 = CriteriaOperator.Parse(ResourceStringResolver.GetString(358640843), arg)
                    Dim o11 As CodiciABarre = se.FindObject(Of CodiciABarre)(c3)
                    If o11 IsNot Nothing Then
                        art = se.GetObjectByKey(Of articolo)(o11.idArticolo.gid)
                    End If
                End If

                ' Unmatched rows are neither counted nor added to the order; they only go to the
                ' not-found report.
                If art Is Nothing Then
                    notFoundList.Add(New nonTrovato(ciclo1, codiceArticolo))
                    Continue For
                End If
                Try
                    ' A quantity cell that cannot be converted throws here and falls into the
                    ' generic "errore imprevisto" catch.
                    qta = CDec(r3(CInt(QuantityColumnLookUp.EditValue)).Value.NumericValue)
                    ' Expiring articles get a lot through CreateLot, whose typed exceptions map to
                    ' the messages below; other articles get a direct stock movement.
                    If art.scade = True Then
                        lotArticleIds.Add(art.gid)
                        CreateLot(r3, art, se)
                        contaCode += 1
                        contatoreGiacenze += 1
                    Else
                        ArticleStock.AddStockMovement(art, qta, ResourceStringResolver.GetString(358984925))
                        contaCode += 1
                    End If

                    ' This is reached only when the row raised no exception. Each total adds price
                    ' times quantity; for example, prezzoAcquisto 2.50 and qta 4 add 10.00 to
                    ' totNetto.
                    listaOrdine.Add(New ItemAllocation(art.gid, qta))
                    totNetto = totNetto + art.prezzoAcquisto * qta
                    totIvato = totIvato + art.prezzoAcquistoIvato * qta
                    totListinoNetto = totListinoNetto + art.listinoVendita * qta
                    totListinoIvato = totListinoIvato + art.listinoVenditaIvato * qta

                Catch eq As ReceiptException
                    errorList.Add(New clsErrore(ciclo1, codiceArticolo, "Data mancante"))
                Catch rw As AppException
                    errorList.Add(New clsErrore(ciclo1, codiceArticolo, "lotto mancante "))
                Catch rww As SimpleFailureException
                    errorList.Add(New clsErrore(ciclo1, codiceArticolo, "lotto esistente"))
                Catch qty As ConstraintViolationException
                    errorList.Add(New clsErrore(ciclo1, codiceArticolo, "Lotto esistente"))
                Catch ex2 As Exception
                    errorList.Add(New clsErrore(ciclo1, codiceArticolo, "errore imprevisto "))
                End Try
            Next
            ' The order uses the rows and totals collected above, in the same session, so its
            ' lines reference the articles already loaded.
            If CreateOrdersSwitch.IsOn Then
                Startup.GetMainForm().SetWaitCaption("Inserimento documento")
                Startup.GetMainForm().SetWaitDescription("Conferma ordine")
                CreateOrder(forn, listaOrdine, totNetto, totIvato, totListinoNetto, totListinoIvato, se)
            End If

            ' The wait form closes before any dialog, so the dialogs below are not hidden behind
            ' it.
            Startup.GetMainForm().CloseWaitForm()
            ' Builds a temporary workbook from the header row plus each not-found row, shows it in
            ' SpreadsheetDialog, and then deletes the file.
            If notFoundList.Count > 0 Then
                Dim tempPath As String = System.IO.Path.Combine(FileUtilities.CreateTempDirectory(),
                                                                Path.ChangeExtension(Path.GetRandomFileName(), ABConstants.MODELLO_XLS_EXT))
                Using myWorkbook As New DevExpress.Spreadsheet.Workbook()
                    Dim worksheet1 As DevExpress.Spreadsheet.Worksheet = myWorkbook.Worksheets(0)
                    worksheet1.Name = "Articoli non trovati"

                    Dim fromRange = Spreadsheet.ActiveWorksheet.Rows(0)
                    Dim oc As DevExpress.Spreadsheet.Row = worksheet1.Rows(0)
                    oc.CopyFrom(fromRange)
                    Dim conta As Int32 = 1
                    For Each uni In notFoundList
                        ' Whole-row copy comes first. If it fails, values from columns 0 to 30 are
                        ' copied cell by cell, skipping any cell that errors, and formatting is
                        ' lost.
                        Try
                            Dim sourceRange As DevExpress.Spreadsheet.Row = worksheet1.Rows(conta)
                            sourceRange.CopyFrom(Spreadsheet.ActiveWorksheet.Rows(uni.riga))
                        Catch
                            For c4 As Integer = 0 To 30
                                Try
                                    Dim cmp As DevExpress.Spreadsheet.CellValue
                                    cmp = Spreadsheet.ActiveWorksheet.Rows(uni.riga)(c4).Value
                                    worksheet1(conta, c4).Value = cmp
                                Catch
                                End Try
                            Next
                        End Try
                        ' The output row advances even when a copy failed, so each not-found entry
                        ' keeps its own row.
                        conta += 1
                    Next
                    myWorkbook.SaveDocument(tempPath)

                End Using
                Using cw As New SpreadsheetDialog(tempPath)
                    cw.ShowDialog(ParentForm)
                End Using
                ' A failed delete is ignored and leaves the temporary file in place.
                Try
                    File.Delete(tempPath)
                Catch
                End Try
            End If


            If errorList.Count > 0 Then
                Using c2 As New ErrorListForm(errorList)
                    c2.ShowDialog(Me)
                End Using
            End If


            ' Recalculates stock totals for the articles that received lots; the wait form is
            ' closed in Finally and also before the error dialog.
            If LicenseManager.HasFeature1() Then
                Startup.GetMainForm().ShowWaitForm()
                Startup.GetMainForm().SetWaitCaption("Controllo codici")
                Try
                    RefreshArticleTotals()
                Catch ex As Exception
                    Startup.GetMainForm().CloseWaitForm()
                    Dim cw As New ErrorReporter("caricoarticolo", ex, "saus")
                    cw.ShowErrorDialog(True)
                Finally
                    Startup.GetMainForm().CloseWaitForm()
                End Try
            End If

        Finally
            se.Dispose()
        End Try
        ' The summary is built after the session is disposed and uses only counters and list
        ' sizes.
        Dim message As New System.Text.StringBuilder("Stato operazione")
        message.AppendLine()
        message.AppendLine("Articoli inseriti")
        message.AppendLine("Articoli non scaricati ( non c'erano giacenze ) " & contaCode)
        If LicenseManager.HasFeature1() Then
            message.AppendLine("Articoli con lotto inserito " & contatoreGiacenze)
        End If
        message.AppendLine("Articoli non trovati " & notFoundList.Count)
        message.AppendLine("Errori  " & errorList.Count)
        XtraMessageBox.Show(message.ToString, "fhh", MessageBoxButtons.OK, MessageBoxIcon.Information, DevExpress.Utils.DefaultBoolean.True)

    End Sub

    ''' <summary>
    ''' Reads the expiry, lot id and quantity from the mapped columns, rejects duplicates, and
    ''' creates and saves a lotto in the caller's session. Each kind of failure throws a distinct
    ''' exception type that ImportButton_Click translates into an error message.
    ''' </summary>
    Private Sub CreateLot(ByVal myRow As DevExpress.Spreadsheet.Row, ByVal art As articolo, e As DevExpress.Xpo.Session)
        Dim lottno As lotto
        Dim id As String
        Dim c As Date
        Try
            ' Any failure reading the expiry cell becomes ReceiptException, reported as a missing
            ' date.
            c = myRow(CInt(ExpiryColumnLookUp.EditValue)).Value.DateTimeValue
        Catch
            Throw New ReceiptException
        End Try
        ' A date whose Ticks are below 100, such as the default Date, is treated as missing.
        If c.Ticks < 100 Then Throw New ReceiptException
        Try
            ' A failure reading the lot cell becomes AppException, reported as a missing lot.
            id = myRow(CInt(LotColumnLookUp.EditValue)).Value.ToString
        Catch
            Throw New AppException
        End Try
        Dim qta As Decimal
        qta = CDec(myRow(CInt(QuantityColumnLookUp.EditValue)).Value.NumericValue)

        ' A lot id already present in the store is rejected as an existing lot.
        Dim r3 As lotto = e.FindObject(Of lotto)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358661353), id))
        If r3 IsNot Nothing Then Throw New SimpleFailureException

        ' LotExists also scans the objects the session has queued for saving, catching a lot id
        ' repeated within the same file.
        If LotExists(id, e) Then
            Throw New SimpleFailureException
        End If
        lottno = New lotto(e)
        lottno.gid = Guid.NewGuid


        lottno.dataCreazione = DateTime.Now
        lottno.dataUltimaModifica = DateTime.Now
        ' The expiry set here is replaced by the sheet date further down, before Save.
        lottno.dataScadenza = DateTime.Now
        lottno.idArticolo = art
        lottno.idLotto = id

        lottno.carico = qta
        lottno.dataScadenza = c
        lottno.Save()


    End Sub

    ''' <summary>
    ''' Returns True on the first pending lotto with an equal idLotto; otherwise it falls back to
    ''' the same store query used in CreateLot.
    ''' </summary>
    Private Function LotExists(ByVal a As String, e As DevExpress.Xpo.Session) As Boolean
        For Each cw As Object In e.GetObjectsToSave
            If TypeOf cw Is lotto Then
                Dim r As lotto = CType(cw, lotto)
                If r.idLotto = a Then Return True
            End If
        Next
        Dim cmp As lotto = e.FindObject(Of lotto)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358661353), a))
        If cmp IsNot Nothing Then Return True
        Return False
    End Function

    ''' <summary>
    ''' Uses its own session to reload each article in lotArticleIds and rebuild carico and scarico
    ''' from its lots. A missing article is sent as a report instead of being shown to the user.
    ''' </summary>
    Friend Sub RefreshArticleTotals()
        Dim n1 As articolo
        Dim c2 As lotto
        Using se As New DevExpress.Xpo.Session
            Dim tot As Int32 = lotArticleIds.Count
            Dim conta As Int32 = 1
            For Each uni In lotArticleIds
                Startup.GetMainForm().SetWaitDescription($"Calcolo giacenze articolo {conta} su {tot}")
                n1 = se.GetObjectByKey(Of articolo)(uni)
                If n1 IsNot Nothing Then
                    ' Resetting before summing keeps repeated ids from double counting. For
                    ' example, lots with carico 5 and 3 give carico 8 on every pass.
                    n1.carico = 0
                    n1.scarico = 0
                    n1.giacenza = 0
                    For Each c2 In n1.lotti
                        n1.carico += c2.carico
                        n1.scarico += c2.scarico

                    Next
                    n1.Save()
                Else
                    Dim reporter As New ErrorReporter("Conferma", Nothing, "CARICO ARTICOLO")
                    reporter.SetDetails("Impossibile trovare l'articolo con oid " & uni.ToString)
                    reporter.SendReport()
                End If
                conta += 1
            Next
        End Using

    End Sub
    ''' <summary>
    ''' Creates a closed order header with the four totals and a number from SequenceCounter, plus
    ''' one line per allocation numbered from 1. Each delivered quantity equals the ordered
    ''' quantity.
    ''' </summary>
    Private Shared Sub CreateOrder(ByVal a As fornitore, ByVal e As List(Of ItemAllocation),
      ByVal g As Decimal, r As Decimal,
                           s As Decimal, w As Decimal, as1 As DevExpress.Xpo.Session)
        ' The counter is saved only after all lines are created; Increment(False) supplies the
        ' order number.
        Dim fv3 As New SequenceCounter(as1.DataLayer, StringLookup.FetchTextSeven(), StringLookup.FetchTextEight(), Guid.Empty)
        Dim second As New ordineTes(as1)

        ' An error while setting the totals is shown, but the order is still created.
        Try
            second.totaleIvato = r
            second.totaleNetto = g
            second.totaleListinoIvato = w
            second.totaleListinoNetto = s
        Catch ex As Exception
            Dim reporter As New ErrorReporter("Totale conferma ordine", ex, "importazioneordini")
            reporter.ShowErrorDialog(True)
        End Try

        second.gid = Guid.NewGuid
        second.numOrdine = fv3.Increment(False)
        second.dataCreazione = DateTime.Now
        second.dataUltimaModifica = DateTime.Now
        ' Company and supplier are reloaded into as1, because an XPO object assigned to a property
        ' must belong to the same session.
        If Startup.GetCurrentCompany() IsNot Nothing Then second.azienda = as1.GetObjectByKey(Of Company)(Startup.GetCurrentCompany().gid)
        ' The supplier is optional here, which matches the confirmed no-supplier case in
        ' ValidateInput.
        If a IsNot Nothing Then second.fornitore = as1.GetObjectByKey(Of fornitore)(a.gid)

        second.chiuso = True
        Dim criterio3 As ordineRig
        Dim c3 As Integer = 1
        ' Line numbers follow the order of rows in the spreadsheet, starting at 1.
        For Each j1 In e
            criterio3 = New ordineRig(as1)
            criterio3.gid = Guid.NewGuid
            criterio3.ordine = second
            criterio3.nRiga = c3
            Dim art As articolo = as1.GetObjectByKey(Of articolo)(j1.GetIdentifier())

            criterio3.articolo = art
            criterio3.qtaOrdinata = j1.GetAmount()
            criterio3.qtaConsegnata = criterio3.qtaOrdinata
            criterio3.caricato = False
            criterio3.labels = False
            criterio3.dataCreazione = DateTime.Now
            criterio3.dataUltimaModifica = DateTime.Now
            criterio3.Save()
            c3 += 1
        Next
        fv3.Save()

    End Sub

    ''' <summary>
    ''' Imports stock from an XML file whose "ar" elements each describe an article. Each article is
    ''' found by its gid, or else by its code, and receives a stock movement. Expiring articles are
    ''' rejected because this path creates no lots.
    ''' </summary>
    Private Sub ImportXmlButton_Click(ByVal a As Object,
                                      e As EventArgs) Handles ImportXmlButton.Click

        Dim xmlFileName As String = String.Empty
        Using OpenFileDialog As New OpenFileDialog

            OpenFileDialog.Title = " File "
            OpenFileDialog.Filter = " File EXCEL (*.xml)|*.xml|All Files (*.*)|*.* "
            OpenFileDialog.Multiselect = False
            If OpenFileDialog.ShowDialog(Me.ParentForm) = Windows.Forms.DialogResult.OK Then _
                xmlFileName = OpenFileDialog.FileName
        End Using
        If String.IsNullOrEmpty(xmlFileName) Then Return
        If XtraMessageBox.Show("Continuare? ", "Conferma", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Return
        Startup.GetMainForm().ShowWaitForm()
        Startup.GetMainForm().SetWaitCaption("CConferma ordine")
        Startup.GetMainForm().SetWaitDescription("Lreview document")
        Dim doo As New System.Xml.XmlDocument()
        ' Setting XmlResolver to Nothing stops the document from resolving external resources
        ' during Load.
        doo.XmlResolver = Nothing
        Try
            doo.Load(xmlFileName)
        Catch ex As Exception
            ' CloseWaitForm is called before returning so the ShowWaitForm above is matched on this exit too.
            Startup.GetMainForm().CloseWaitForm()
            Dim reporter As New ErrorReporter("Nome File", ex, "")
            reporter.ShowErrorDialog(True)
            Return
        End Try

        notFoundList = New List(Of nonTrovato)
        errorList = New List(Of clsErrore)

        Dim proms As XmlNodeList = doo.GetElementsByTagName("ar")
        Dim totitms As Int32 = proms.Count
        Dim elems As Int32 = 0
        Using se As New DevExpress.Xpo.Session
            For Each prom As XmlElement In proms
                elems += 1
                Startup.GetMainForm().SetWaitDescription($"Elaborazione codice articolo {elems} su {totitms}")
                Dim art As articolo = Nothing

                Try
                    Dim idArticolo As String = String.Empty
                    ' A missing gid node or text that is not a GUID throws here and is recorded as
                    ' an unexpected error for that element.
                    Dim id As New Guid(prom.SelectSingleNode("gid").InnerText)
                    art = se.GetObjectByKey(Of articolo)(id)
                    ' If no article has that gid, the code child node is used with the same
                    ' generic-code criteria as the spreadsheet import.
                    If art Is Nothing Then
                        idArticolo = prom.SelectSingleNode(ResourceStringResolver.GetString(358618934)).InnerText
                        art = se.FindObject(Of articolo)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358650635), idArticolo))
                    End If

                    If art IsNot Nothing Then
                        ' Articles that need lots cannot be loaded by a plain movement, so they
                        ' are reported and skipped.
                        If art.scade = True Then
                            errorList.Add(New clsErrore(elems, art.idArticolo, "Articolo con giacenze articolo non scaricato"))
                            Continue For
                        End If

                        ' CDec parses the node text using the current culture's number format.
                        Dim t As Decimal = CDec(prom.SelectSingleNode(ResourceStringResolver.GetString(358661380)).InnerText)
                        ArticleStock.AddStockMovement(art, t, ResourceStringResolver.GetString(358984161))

                    Else
                        errorList.Add(New clsErrore(elems, idArticolo, "Codice articolo non presente"))
                    End If
                Catch ex As Exception
                    ' The article code is left empty when the failure happened before an article
                    ' was found.
                    errorList.Add(New clsErrore(elems, If(art Is Nothing, String.Empty, art.idArticolo), "errore imprevisto "))
                End Try

            Next
            ' The wait form is closed before the error list is shown; the completion message then
            ' appears regardless of errors.
            Startup.GetMainForm().CloseWaitForm()
            If errorList.Count > 0 Then
                Using c3 As New ErrorListForm(errorList)
                    c3.ShowDialog(Me)
                End Using
            End If

        End Using
        XtraMessageBox.Show("operazione completata", "Operazione conclusa", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub


End Class
