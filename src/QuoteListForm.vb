' Lists saved quotes in a banded master-detail grid and drives their lifecycle: filtering by date
' range and customer, printing, emailing, issuing documents, converting to fiscal documents or
' delivery notes, changing status and deleting. Each refresh path drops the session identity map
' before reloading the collections so the grid shows current database values instead of cached
' objects. Quote status codes control which actions run. Moving into or out of status 2 reserves
' or releases article stock through QuoteWorkflow.UpdateStockForRows or ArticleStock. The master
' rows expose two detail relations: the quote lines and the documents linked to the quote.
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports CALTEVEX.COM.dati
Imports DevExpress.XtraEditors

Imports System.Threading
Imports System.IO

Partial Class QuoteListForm
    Implements IActivatable

    ''' <summary>
    ''' Starts at NO so the form has a defined state even when the license query in the constructor
    ''' throws.
    ''' </summary>
    Private licenseState As LicenseStatus = LicenseStatus.NO
    ''' <summary>
    ''' Starts True and is changed only in the constructor, and only when the license state is
    ''' allowed.
    ''' </summary>
    Private canWrite As Boolean = True

    Public Sub New()

        ' Chiamata richiesta dalla finestra di progettazione.
        InitializeComponent()

        ' Any exception from the license query is swallowed and treated as LicenseStatus.NO, so
        ' building the form never fails because of it.
        Try
            licenseState = LicenseService.eao(20UI, 14UI, True, False)
        Catch
            licenseState = LicenseStatus.NO
        End Try
        ' se l'utente può leggere verifichiamo se in scrittura
        If AppPaths.IsStateAllowed(licenseState) Then
            ' With an allowed state, canWrite becomes False when IsClockExpired returns False and
            ' True when it returns True. With a state that is not allowed, canWrite keeps its
            ' initial True.
            If Not AppPaths.IsClockExpired() Then
                canWrite = False
            Else
                canWrite = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sets the default window from the first day of the current month to today. For example,
    ''' opening on the 17th shows quotes dated from the 1st through the 17th.
    ''' </summary>
    Private Sub QuoteListForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' finestra - data da
        DateFromEdit.EditValue = New Date(Today.Year, Today.Month, 1)
        ' finestra - data a
        DateToEdit.EditValue = Today
        ' caricamento dati
        CaricaMask()
        ' The criteria must be set by CaricaMask before this first Load, or the collection would
        ' load with no date filter.
        DocumentsCollection.Load()
    End Sub

    ''' <summary>
    ''' Reloads the documents and clients without calling CaricaMask, so the filter already in place
    ''' stays active.
    ''' </summary>
    Public Sub onActivate() Implements IActivatable.onActivate
        Session.DropIdentityMap()
        Me.DocumentsCollection.Reload()
        Me.ClientsCollection.Reload()
    End Sub

    ''' <summary>
    ''' Builds the collection filter from the editors. Both date bounds are inclusive. When a
    ''' customer is chosen, the filter also matches the customer key through idCliente.[oid].
    ''' </summary>
    Private Sub CaricaMask()
        If ClientLookUp.EditValue IsNot Nothing Then
            ' The parameters are bound in order to the three "?" placeholders: from date, to date,
            ' then customer key.
            DocumentsCollection.Criteria =
                CriteriaOperator.Parse("data >= ? AND data <= ? and idCliente.[oid]=?", DateFromEdit.EditValue, DateToEdit.EditValue, ClientLookUp.EditValue)

        Else
            DocumentsCollection.Criteria =
                CriteriaOperator.Parse("data >= ? AND data <= ?", DateFromEdit.EditValue, DateToEdit.EditValue)
        End If

    End Sub

    ''' <summary>
    ''' Wraps the reload in BeginUpdate/EndUpdate so the grid repaints once. The Finally block makes
    ''' sure EndUpdate runs even when a reload throws, because otherwise the view would stay frozen.
    ''' </summary>
    Private Sub RefreshData()
        Try
            Me.BandedView.BeginUpdate()
            ' The identity map is dropped before reloading; otherwise objects already in the
            ' session would keep their stale property values.
            Session.DropIdentityMap()
            CaricaMask()
            Me.DocumentsCollection.Reload()
            Me.ClientsCollection.Reload()
        Finally
            Me.BandedView.EndUpdate()
        End Try
    End Sub

    Private Sub RefreshButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RefreshButton.Click
        RefreshData()
    End Sub

    Private Sub ActionsButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ActionsButton.Click
        ' Only the focused row is acted on. When nothing is focused, a warning is shown and
        ' nothing is printed.
        Dim row As savedDocTes = ViewHelpers.GetFocusedBandedRow(Of savedDocTes)(Me.BandedView)
        If row Is Nothing Then
            XtraMessageBox.Show("Selezionare un preventivo per effettuare la modifica", "Modifica preventivo", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        ' Prints the focused quote by its gid with an empty string argument and True as the final
        ' flag.
        QuoteWorkflow.PrintQuote(Session, row.gid, String.Empty, True)
    End Sub

    Private Sub PreviewButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PreviewButton.Click
        Dim preventivo As savedDocTes
        preventivo = ViewHelpers.GetFocusedBandedRow(Of savedDocTes)(Me.BandedView)
        If preventivo Is Nothing Then
            XtraMessageBox.Show("Selezionare un preventivo per effettuare la modifica", "Modifica preventivo", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        ' Emails the focused quote with an empty string as the second argument.
        QuoteWorkflow.SendQuoteEmail(preventivo, String.Empty)
    End Sub

    Private Sub PrintButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PrintButton.Click
        Dim preventivo As savedDocTes
        Dim maschera As DocumentIssueForm
        Dim filePath As String
        Dim docSession As DevExpress.Xpo.Session
        Dim riga As savedDocRig
        preventivo = ViewHelpers.GetFocusedBandedRow(Of savedDocTes)(Me.BandedView)
        If preventivo Is Nothing Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(359014074), "Modifica preventivo", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        ' Quotes in status 4 cannot be issued again, so the method stops here before any wait form
        ' or dialog is opened.
        If preventivo.statoPreventivo = 4 Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(359014026), ResourceStringResolver.GetString(359014083), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Startup.GetMainForm().ShowWaitForm()
        filePath = String.Empty
        ' The issue form is built from the quote gid, the PREVENTIVO document type and the
        ' customer gid. Its data layer is shared with docSession below.
        maschera = New DocumentIssueForm(preventivo.gid, DocumentBuilder.eTipoDocumento.PREVENTIVO, preventivo.idCliente.gid)
        Try
            docSession = New DevExpress.Xpo.Session(maschera.GetDataLayer())
            Try
                filePath = maschera.GetFilePath()
                ' Copies each quote line into the temporary document through docSession. A line
                ' that fails is skipped silently, so the dialog can open with only some of the
                ' lines.
                For Each riga In preventivo.savedDocRigs
                    Try
                        DocumentBuilder.ToTmpDoc(riga, docSession, Nothing)
                    Catch
                    End Try
                Next
                ' The quote and the list are reloaded only when the dialog is confirmed with OK.
                ' Cancelling leaves the grid as it was.
                If maschera.ShowDialog(Startup.GetMainForm()) = DialogResult.OK Then
                    Session.Reload(preventivo)
                    DocumentsCollection.Reload()
                End If
            Finally
                ' The nested Finally blocks dispose the session before the form that owns its data
                ' layer.
                docSession.Dispose()
            End Try
        Finally
            maschera.Dispose()
        End Try
        Startup.GetMainForm().CloseWaitForm()
        Try
            ' Waits 540 ms before deleting the file from GetFilePath. Any failure of the delete is
            ' ignored.
            Thread.Sleep(540)
            File.Delete(filePath)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Supplies values for the two unbound columns when the grid asks to read a cell. Other columns
    ''' and set requests are left untouched.
    ''' </summary>
    Private Sub BandedView_CustomUnboundColumnData(ByVal sender As Object, ByVal e As CustomColumnDataEventArgs) Handles BandedView.CustomUnboundColumnData
        If e.IsGetData Then
            If e.Column Is CustomerNameColumn Then
                ' ritorniamo la ragione sociale 1 del cliente
                Dim doc As savedDocTes = DirectCast(e.Row, savedDocTes)
                ' The name is filled only when the quote has exactly one savedDocDatis record.
                ' With none or several, the cell stays empty.
                If doc IsNot Nothing AndAlso doc.savedDocDatis.Count = 1 Then
                    e.Value = doc.savedDocDatis(0).ragioneSociale1
                End If
            ElseIf e.Column Is TotalColumn Then
                ' Evaluates on docTes a count of docPreventivo entries whose registroPreventivi
                ' equals 'PRVT'.
                e.Value = Session.Evaluate(GetType(docTes), CriteriaOperator.Parse("docPreventivo[registroPreventivi == 'PRVT'].Count"), CriteriaOperator.Parse("numDoc", DirectCast(e.Row, savedDocTes)))
            End If
        End If
    End Sub

    Private Sub ConvertButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ConvertButton.Click
        Dim row As savedDocTes = ViewHelpers.GetFocusedBandedRow(Of savedDocTes)(Me.BandedView)
        If row Is Nothing Then
            XtraMessageBox.Show("Selezionare un preventivo da trasformare", "Preventivo non trovato", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        ' Statuses 3 and 4 block conversion, each with its own message. Every other status
        ' proceeds to the dialog.
        If row.statoPreventivo = 3 Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(359013955), ResourceStringResolver.GetString(359013688), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        ' verifichiamo se è un preventivo da trasformare
        If row.statoPreventivo = 4 Then
            XtraMessageBox.Show("Preventivo già fatturato", "Preventivo", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        ' The False argument opens the dialog for choosing a document type rather than a status,
        ' which StatusButton_Click does with True.
        Dim maschera As DocumentEditDialog = New DocumentEditDialog(row, False)

        Try
            If maschera.ShowDialog(Startup.GetMainForm()) = DialogResult.OK Then
                ' creiamo il documento
                Dim docFact As QuoteWorkflow = New QuoteWorkflow(row, row.numDoc, maschera.GetSelectedCustomer())
                ' A delivery note is created without touching the quote's status or stock. Only
                ' the fiscal conversion path below marks the quote as invoiced.
                If maschera.GetDocumentType() = DocumentBuilder.eTipoDocumento.DeliveryNote Then
                    ' stampa del ddt
                    docFact.CreateDeliveryNote()
                Else
                    ' A payment method is read from the dialog only for receipts (SCONTRINO).
                    ' Every other type passes eNONE.
                    Dim sc As DocumentBuilder.PaymentType = DocumentBuilder.PaymentType.eNONE
                    If maschera.GetDocumentType() = DocumentBuilder.eTipoDocumento.SCONTRINO Then
                        sc = maschera.GetPaymentMethod()
                    End If
                    ' stampiamo il documento
                    If docFact.ConvertToFiscalDocument(maschera.GetDocumentType(), sc) Then
                        ' impostiamo su fatturato
                        If row.statoPreventivo = 2 Then
                            ' A quote still in status 2 has stock reserved, so that reservation is
                            ' released before the status moves to 4, matching the release
                            ' StatusButton_Click does when leaving status 2.
                            QuoteWorkflow.UpdateStockForRows(row, False)
                        End If
                        row.statoPreventivo = 4
                        ' The status changes only when ConvertToFiscalDocument returns True. On a
                        ' False result the quote stays convertible.
                        row.Save()
                    End If
                End If
            End If
        Finally
            maschera.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Returns True without any check when HasFeature2 is True. Otherwise it reads a counter from a
    ''' custom docTes field and returns False when the counter is 5 or more.
    ''' </summary>
    Private Function saltaTest() As Boolean
        If Not LicenseManager.HasFeature2() Then
            Try
                ' The evaluated value is converted to text and parsed as an integer. A null or
                ' non-numeric value throws and goes to the Catch below.
                Dim ctx As Integer = Integer.Parse(CStr(Session.Evaluate(Of docTes)(CriteriaOperator.Parse("valoreCampoPersonalizzato(Campo)"), CriteriaOperator.Parse("'Conta'", ResourceStringResolver.GetString(358640473)))))
                If ctx >= 5 Then
                    XtraMessageBox.Show("Raggiunto numero massimo di riattribuzione della licenza" & vbCr & "Reinstallando il prodotto, si potrà avere accesso al periodo di prova", "Test", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return False
                End If
            Catch myEx As Exception
                ' Any failure of the check is reported and counts as a negative result, so the
                ' function returns False rather than True.
                XtraMessageBox.Show("Errore sconosciuto nella verifica dell'utilizzo di NegozioFacile" & vbCr & "Verificare campo personalizzato nella maschera documenti", "Test", MessageBoxButtons.OK, MessageBoxIcon.Stop)
                Return False
            End Try
        End If
        Return True
    End Function

    '
    ' -> stato preventivo
    '
    Private Sub StatusButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles StatusButton.Click
        ' Changes the quote status through the same dialog used for conversion. Status 4 quotes
        ' are locked from here.
        Dim row As savedDocTes = ViewHelpers.GetFocusedBandedRow(Of savedDocTes)(Me.BandedView)
        If row Is Nothing Then
            XtraMessageBox.Show("Selezionare un preventivo da trasformare", "Preventivo non trovato", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        If row.statoPreventivo = 4 Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358913851), ResourceStringResolver.GetString(358913914), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        ' Disposal happens in the Finally block, so it also runs when the Exit Sub below leaves
        ' early.
        Dim maschera As DocumentEditDialog = New DocumentEditDialog(row, True)
        Try
            If maschera.ShowDialog(Startup.GetMainForm()) = DialogResult.OK Then
                ' Choosing the current status does nothing. This also stops a quote that is
                ' already confirmed from reserving its stock a second time.
                If row.statoPreventivo = CInt(maschera.GetSelectedStatus()) Then
                    Exit Sub
                End If
                ' Confirming reserves stock and stamps the confirmation time. For example, going
                ' from 2 to 1 instead releases the stock and resets dataConferma to
                ' DateTime.MinValue.
                If maschera.GetSelectedStatus() = QuoteWorkflow.QuoteStatus.CONFERMATO Then
                    QuoteWorkflow.UpdateStockForRows(row, True)
                    row.dataConferma = DateTime.Now
                    row.Save()
                ElseIf row.statoPreventivo = 2 Then
                    QuoteWorkflow.UpdateStockForRows(row, False)
                    row.dataConferma = DateTime.MinValue
                    row.Save()
                End If
                ' The new status is saved after any stock change. When the status only moves
                ' between values other than 2 and CONFIRMATO, this is the only save.
                row.statoPreventivo = CShort(maschera.GetSelectedStatus())
                row.Save()
                DocumentsCollection.Reload()
            End If
        Finally
            maschera.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Colours only the status cell. The value is read from StatusColumn, and codes outside the
    ''' five listed cases keep the default appearance.
    ''' </summary>
    Private Sub BandedView_RowCellStyle(ByVal sender As Object, ByVal e As RowCellStyleEventArgs) Handles BandedView.RowCellStyle
        If e.Column.FieldName = "statoPreventivo" Then
            Select Case CType(CInt(BandedView.GetRowCellValue(e.RowHandle, StatusColumn)), QuoteWorkflow.QuoteStatus)
                Case QuoteWorkflow.QuoteStatus.BOZZA
                    e.Appearance.BackColor = Color.FromArgb(215, 142, 0)
                    e.Appearance.ForeColor = Color.White
                Case QuoteWorkflow.QuoteStatus.RIFIUTATO
                    e.Appearance.BackColor = Color.Red
                    e.Appearance.ForeColor = Color.White
                Case QuoteWorkflow.QuoteStatus.INVIATO
                    e.Appearance.BackColor = Color.FromArgb(128, 200, 255)
                    e.Appearance.ForeColor = Color.FromArgb(4, 54, 85)
                Case QuoteWorkflow.QuoteStatus.CONFERMATO
                    e.Appearance.BackColor = Color.FromArgb(82, 210, 91)
                    e.Appearance.ForeColor = Color.FromArgb(0, 91, 45)
                Case QuoteWorkflow.QuoteStatus.FATTURATO
                    e.Appearance.BackColor = Color.Green
                    e.Appearance.ForeColor = Color.White
            End Select
        End If
    End Sub

    Private Sub DeleteButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DeleteButton.Click
        ' Blocks deletion when LoadFlag is set, the current operator is not an administrator, and
        ' their permissions do not allow legacy mode. If any of these conditions fails, deletion
        ' is allowed.
        If LabelCatalog.LoadFlag() AndAlso Startup.GetCurrentOperator().GetRole() <> LabelCatalog.UserRole.AMMINISTRATORE AndAlso Not LabelCatalog.CanUseLegacyMode(Startup.GetCurrentOperator().GetPermissions()) Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358760443), ResourceStringResolver.GetString(358760248), MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Exit Sub
        End If
        Dim preventivo As savedDocTes
        ' All changes happen in a nested unit of work. Nothing reaches the parent session until
        ' CommitChanges, and disposing it in Finally drops changes that were never committed.
        Dim unitOfW As NestedUnitOfWork = Session.BeginNestedUnitOfWork()
        Dim riga As savedDocRig
        Try
            preventivo = ViewHelpers.GetFocusedBandedRow(Of savedDocTes)(Me.BandedView)
            If preventivo Is Nothing Then
                XtraMessageBox.Show("Selezionare un preventivo da eliminare", "Preventivo non trovato", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            ' Loads the quote again inside the unit of work by gid, so the deletes apply to that
            ' copy. Null means it no longer exists.
            preventivo = unitOfW.GetObjectByKey(Of savedDocTes)(preventivo.gid)
            If preventivo Is Nothing Then
                XtraMessageBox.Show("Preventivo non trovato. E' possibile che questo documento sia stato trasformato in documento fattura e quindi non più utilizzabile", "Preventivo non trovato", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            Dim messaggio As String = String.Format("Il preventivo{0} inserito in data {1} verrà eliminato", preventivo.numDoc, preventivo.dataCreazione)
            If MessageBox.Show(messaggio, "Preventivo non trovato", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                ' se impegno impostato incrementiamo il carico
                Try
                    ' A quote in status 2 has reserved stock, so each line whose article moves
                    ' stock gets its quantity returned to the warehouse before the quote is
                    ' deleted.
                    If preventivo.statoPreventivo = 2 Then
                        ' carichiamo il magazzino ogni riga
                        For Each riga In preventivo.savedDocRigs
                            If riga.idArticolo IsNot Nothing AndAlso riga.idArticolo.movimentaMagazzino Then
                                ArticleStock.AdjustStockQuantity(riga.idArticolo, riga.Qta, False, True)
                            End If
                        Next
                    End If
                    ' Lines and data records are deleted before the header. Only CommitChanges
                    ' makes all of these deletes permanent together.
                    preventivo.Session.Delete(preventivo.savedDocRigs)
                    preventivo.Session.Save(preventivo.savedDocRigs)
                    preventivo.Session.Delete(preventivo.savedDocDatis)
                    preventivo.Session.Save(preventivo.savedDocDatis)
                    preventivo.Delete()
                    unitOfW.CommitChanges()
                    DocumentsCollection.Reload()
                Catch ex As Exception
                    ' Any failure during stock return or deletion is shown through ErrorReporter.
                    ' The commit is then skipped, and the unit of work discards the changes when
                    ' it is disposed.
                    Dim reporter As ErrorReporter = New ErrorReporter("Errore in eliminazione del preventivo", ex, "Eliminazione preventivo")
                    reporter.ShowErrorDialog(True)
                End Try

            End If
        Finally
            If unitOfW IsNot Nothing Then
                unitOfW.Dispose()
            End If
        End Try

    End Sub

    Private Sub BandedView_MasterRowGetRelationCount(ByVal sender As Object, ByVal e As MasterRowGetRelationCountEventArgs) Handles BandedView.MasterRowGetRelationCount
        ' Every master row has two relations: index 0 for the quote lines and index 1 for the
        ' linked documents.
        e.RelationCount = 2
    End Sub

    Private Sub BandedView_MasterRowEmpty(ByVal sender As Object, ByVal e As MasterRowEmptyEventArgs) Handles BandedView.MasterRowEmpty
        ' Only relation 1 can be reported empty. It is empty for an invalid handle, a null row or
        ' a quote with no linked documents. The lines relation always shows as expandable.
        If e.RelationIndex = 1 Then
            If e.RowHandle = DevExpress.XtraGrid.GridControl.InvalidRowHandle Then
                e.IsEmpty = True
            Else
                Dim doc As savedDocTes = DirectCast(Me.BandedView.GetRow(e.RowHandle), savedDocTes)
                If doc IsNot Nothing Then
                    e.IsEmpty = doc.docTesCollection.Count <= 0
                Else
                    e.IsEmpty = True
                End If
            End If
        Else
            e.IsEmpty = False
        End If

    End Sub

    Private Sub BandedView_MasterRowGetChildList(ByVal sender As Object, ByVal e As MasterRowGetChildListEventArgs) Handles BandedView.MasterRowGetChildList
        ' A null row leaves ChildList unset. Relation indexes other than 0 and 1 are ignored.
        Dim preventivo As savedDocTes = DirectCast(Me.BandedView.GetRow(e.RowHandle), savedDocTes)
        If preventivo Is Nothing Then Exit Sub
        If e.RelationIndex = 0 Then
            e.ChildList = preventivo.savedDocRigs
        ElseIf e.RelationIndex = 1 Then
            e.ChildList = preventivo.docTesCollection
        End If
    End Sub

    Private Sub BandedView_MasterRowGetRelationName(ByVal sender As Object, ByVal e As MasterRowGetRelationNameEventArgs) Handles BandedView.MasterRowGetRelationName
        If e.RelationIndex = 0 Then
            e.RelationName = "savedDocRigs"
        Else
            e.RelationName = "docTesCollection"
        End If
    End Sub

    Private Sub CalendarButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalendarButton.Click
        Me.CalendarFlyout.ShowBeakForm(False)
    End Sub

    Private Sub DateRangePicker_DateRangeChanged(ByVal val_dal As Date, ByVal val_al As Date) Handles DateRangePicker.DateRangeChanged
        Me.CalendarFlyout.HideBeakForm()
        Me.DateFromEdit.EditValue = val_dal
        Me.DateToEdit.EditValue = val_al
        ' Clicking RefreshButton through code runs RefreshData, which calls CaricaMask, so the new
        ' dates take effect as a filter before the reload.
        Me.RefreshButton.PerformClick()
    End Sub
End Class
