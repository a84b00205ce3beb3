' Shows one customer's documents in a master grid with two detail levels per document, plus a
' separate grid of that customer's movimento rows. From these grids the user can add a payment,
' spread an unassigned payment across open movements, toggle insoluto, delete documents and reset
' the customer's sheet. Every read and write goes through the form's XPO Session, and the
' cliente_gid constructor must be used because it loads currentCliente and cacheMovimenti, which
' the handlers rely on. Each write action calls Reline_Async to drop the identity map and reload
' the collections, then sets the flag returned by IsChanged. Both detail levels are fed from one
' cache keyed by a document gid.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports CALTEVEX.COM.dati

Partial Public NotInheritable Class CustomerMovementsForm

    ''' <summary>
    ''' Set by add payment, allocation, delete and reset. Read through IsChanged.
    ''' </summary>
    Private docTesChangedByAddDelpayment_flag As Boolean
    ''' <summary>
    ''' Key of the shown customer, kept so Reline_Async can fetch currentCliente again after the
    ''' identity map is dropped.
    ''' </summary>
    Private cliente_gid As Guid
    ''' <summary>
    ''' Used as the criteria parameter in every query here. It is Nothing when the key is not found
    ''' or when the parameterless constructor is used.
    ''' </summary>
    Private currentCliente As cliente
    ''' <summary>
    ''' Holds all of the customer's movimento rows, loaded once. Detail relation 0 narrows it with
    ''' an in-memory Filter for each document instead of running a new query.
    ''' </summary>
    Private cacheMovimenti As XPCollection(Of movimento)
    ''' <summary>
    ''' Holds the payment rows of the document whose gid is in docTesCache_gid. It is disposed and
    ''' rebuilt when a different document is expanded.
    ''' </summary>
    Private cachedView As XPDataView
    ''' <summary>
    ''' Gid of the document whose rows are in the two caches. Guid.Empty means no document, so the
    ''' next child-list request rebuilds the caches.
    ''' </summary>
    Private docTesCache_gid As Guid

#Region "Constructors"
    ''' <summary>
    ''' Only resets the fields and builds the controls. currentCliente and cacheMovimenti stay
    ''' Nothing, so the child-list and reload code that uses cacheMovimenti needs the cliente_gid
    ''' constructor.
    ''' </summary>
    Public Sub New()
        docTesChangedByAddDelpayment_flag = False
        cliente_gid = Guid.Empty
        docTesCache_gid = Guid.Empty
        InitializeComponent()
    End Sub

    Public Sub New(ByVal cliente_gid As Guid)
        ' Chaining to New() first makes sure the collections bound to controls exist before they
        ' receive criteria.
        Me.New()
        Me.cliente_gid = cliente_gid
        currentCliente = Me.Session.GetObjectByKey(Of cliente)(cliente_gid)
        cacheMovimenti = New XPCollection(Of movimento)(Me.Session)
        cacheMovimenti.Criteria = CriteriaOperator.Parse("idCliente = ?", currentCliente)
        ' Loaded synchronously because the child-list handler filters this collection as soon as a
        ' row is expanded.
        cacheMovimenti.Load()

        Me.MovementCollection.Criteria = CriteriaOperator.Parse("idCliente = ?", currentCliente)
        Me.MovementCollection.LoadingEnabled = True
        ' The bound movements grid loads asynchronously, so the form can show before its rows
        ' arrive.
        Me.MovementCollection.LoadAsync()
    End Sub

#End Region

    Private Sub CustomerMovementsForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ' Starts the asynchronous document load before the title and button state are set.
        LoadsAsync()
        If currentCliente IsNot Nothing Then
            ' Formats a resource template with the customer's idCliente and RagioneSociale. The
            ' title is skipped when the customer was not found.
            Me.TitleLabel.Text = String.Format(ResourceStringResolver.GetString(358646157), currentCliente.idCliente, currentCliente.RagioneSociale)
        End If
        Using xpc As New XPCollection(Of movimento)(Me.Session)
            ' Same criteria as button_diviso_Click, so the button is disabled exactly when that
            ' handler would find nothing to allocate.
            xpc.Criteria = New GroupOperator(GroupOperatorType.And, New CriteriaOperator() {New BinaryOperator("idParent.idCliente", Me.currentCliente), New BinaryOperator("idParent", True)})
            If xpc.Count <= 0 Then
                Me.AllocatePaymentButton.Enabled = False
            End If
        End Using
    End Sub

#Region "Loads"

    ''' <summary>
    ''' Limits the document grid to this customer's documents that have one of six tipoDoc values
    ''' from the resources and mostraInScheda set. It is called on first load and again on reload so
    ''' the criteria hold the current cliente instance.
    ''' </summary>
    Private Sub UpdateComboBoxesGridLook()
        Dim inOperator_tipoDoc As InOperator
        Dim criteria As CriteriaOperator
        inOperator_tipoDoc = New InOperator("tipoDoc", New String() {ResourceStringResolver.GetString(358647565), ResourceStringResolver.GetString(358647629), ResourceStringResolver.GetString(358668079), ResourceStringResolver.GetString(358640473), ResourceStringResolver.GetString(358647485), ResourceStringResolver.GetString(358639838)})
        criteria = CriteriaOperator.And(New BinaryOperator("idCliente", Me.currentCliente), inOperator_tipoDoc, New BinaryOperator("mostraInScheda", True))
        Me.DocumentCollection.Criteria = criteria
    End Sub

    Private Sub LoadsAsync()
        UpdateComboBoxesGridLook()
        Me.DocumentCollection.LoadingEnabled = True
        Me.DocumentCollection.LoadAsync()
    End Sub

#End Region

#Region "Master-detail"

    Private Sub DocumentsView_MasterRowEmpty(sender As Object, e As MasterRowEmptyEventArgs) Handles DocumentsView.MasterRowEmpty
        ' Integer.MinValue is the grid's invalid row handle. Reporting not-empty there returns
        ' early, before GetRow is called.
        If e.RowHandle = Integer.MinValue Then
            e.IsEmpty = False
            Exit Sub
        End If
        Dim selectedDocTes = TryCast(Me.DocumentsView.GetRow(e.RowHandle), docTes)
        If selectedDocTes Is Nothing Then
            e.IsEmpty = False
        ElseIf e.RelationIndex = 0 Then
            ' Relation 0 is judged from the document's own movimenti collection, not from the
            ' cache.
            If selectedDocTes.movimenti.Count > 0 Then
                e.IsEmpty = False
            Else
                e.IsEmpty = True
            End If
        ElseIf e.RelationIndex = 1 AndAlso selectedDocTes.gid = docTesCache_gid Then
            e.IsEmpty = (cachedView.Count = 0)
        End If
    End Sub

    Private Sub DocumentsView_MasterRowGetChildList(sender As Object, e As MasterRowGetChildListEventArgs) Handles DocumentsView.MasterRowGetChildList
        ' Takes the focused row rather than e.RowHandle, so both caches are keyed by the focused
        ' document's gid.
        Dim selectedDocTes As docTes = ViewHelpers.GetFocusedRow(Of docTes)(Me.DocumentsView)
        If selectedDocTes Is Nothing Then
            ' Clearing the key forces a rebuild on the next call. ChildList is left unset here.
            docTesCache_gid = Guid.Empty
            Exit Sub
        End If

        If docTesCache_gid <> selectedDocTes.gid Then
            ' Filtering works over rows already loaded, so switching documents does not query
            ' cacheMovimenti again.
            cacheMovimenti.Filter = New BinaryOperator(ResourceStringResolver.GetString(358670010), selectedDocTes)

            If cachedView IsNot Nothing Then
                ' The previous view is disposed before it is replaced, so only one XPDataView is
                ' alive at a time.
                cachedView.Dispose()
                cachedView = Nothing
            End If
            cachedView = New XPDataView()
            ' Properties come from PaymentRecord's class info, so the query rows appear under its
            ' property names.
            cachedView.PopulateProperties(Me.Session.GetClassInfo(Of PaymentRecord)())
            ' Runs the query from ReceiptTexts.GetNoticeText with one named parameter bound to the
            ' document's gid.
            cachedView.LoadData(Me.Session.ExecuteQuery(ReceiptTexts.GetNoticeText(), New String() {ResourceStringResolver.GetString(358931181)}, New Object() {selectedDocTes.gid}))
            docTesCache_gid = selectedDocTes.gid

            ' A VisibleIndex of -1 hides a column. For this one document type, installment columns
            ' 1 and 5 are hidden and column 6 is shown at position 6. Every other type gets the
            ' reverse.
            If selectedDocTes.tipoDoc = ResourceStringResolver.GetString(358647485) Then
                Me.InstallmentsColumn1.VisibleIndex = -1
                Me.InstallmentsColumn5.VisibleIndex = -1
                Me.InstallmentsColumn6.VisibleIndex = 6
            Else
                Me.InstallmentsColumn1.VisibleIndex = 1
                Me.InstallmentsColumn5.VisibleIndex = 5
                Me.InstallmentsColumn6.VisibleIndex = -1
            End If
        End If

        Select Case e.RelationIndex
            Case 0
                Try
                    ' The Finally block runs EndDataUpdate even if the assignment throws, so the
                    ' detail view is not left in update mode.
                    Me.InstallmentsView.BeginDataUpdate()
                    e.ChildList = cacheMovimenti
                Finally
                    Me.InstallmentsView.EndDataUpdate()
                End Try
            Case 1
                Try
                    Me.PaymentsView.BeginDataUpdate()
                    e.ChildList = cachedView
                Finally
                    Me.PaymentsView.EndDataUpdate()
                End Try
        End Select
    End Sub

    Private Sub DocumentsView_MasterRowGetRelationCount(sender As Object, e As MasterRowGetRelationCountEventArgs) Handles DocumentsView.MasterRowGetRelationCount
        ' Every document row always reports two relations: index 0 for movements and index 1 for
        ' the payment view.
        e.RelationCount = 2
    End Sub

    Private Sub DocumentsView_MasterRowGetRelationName(sender As Object, e As MasterRowGetRelationNameEventArgs) Handles DocumentsView.MasterRowGetRelationName
        Select Case e.RelationIndex
            Case 0
                e.RelationName = ResourceStringResolver.GetString(358835977)
            Case 1
                e.RelationName = ResourceStringResolver.GetString(358629168)
        End Select
    End Sub

    ''' <summary>
    ''' Only the displayed caption changes here. For the same document type that swaps the
    ''' installment columns, relation 0 gets a different caption, while RelationName from the
    ''' handler above stays the same.
    ''' </summary>
    Private Sub DocumentsView_MasterRowGetRelationDisplayCaption(sender As Object, e As MasterRowGetRelationNameEventArgs) Handles DocumentsView.MasterRowGetRelationDisplayCaption
        Select Case e.RelationIndex
            Case 0
                Dim rowDocTes = TryCast(Me.DocumentsView.GetRow(e.RowHandle), docTes)
                If rowDocTes IsNot Nothing AndAlso rowDocTes.tipoDoc = ResourceStringResolver.GetString(358647485) Then
                    e.RelationName = ResourceStringResolver.GetString(358931165)
                Else
                    e.RelationName = ResourceStringResolver.GetString(358835977)
                End If
            Case 1
                e.RelationName = ResourceStringResolver.GetString(358629168)
        End Select
    End Sub

    Private Sub MovementsView_MasterRowGetRelationDisplayCaption(sender As Object, e As MasterRowGetRelationNameEventArgs) Handles MovementsView.MasterRowGetRelationDisplayCaption
        e.RelationName = ResourceStringResolver.GetString(358931149)
    End Sub

#End Region

    Private Sub button_esci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButton.Click
        ' In a modal dialog, setting DialogResult closes the form and passes Cancel back to
        ' ShowDialog. Otherwise the form is closed directly.
        If Me.Modal Then
            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Else
            Me.Close()
        End If
    End Sub

#Region "Controls Event"

    ''' <summary>
    ''' Runs synchronously. Dropping the identity map makes the Reload calls read rows fresh from
    ''' the database. currentCliente is fetched again, and every criteria is rebuilt because the old
    ''' criteria hold the previous instance. Clearing docTesCache_gid makes the detail caches
    ''' rebuild on the next expand.
    ''' </summary>
    Private Sub Reline_Async()
        Me.Session.DropIdentityMap()
        docTesCache_gid = Guid.Empty
        currentCliente = Me.Session.GetObjectByKey(Of cliente)(Me.cliente_gid)

        cacheMovimenti.Criteria = CriteriaOperator.Parse("idCliente = ?", currentCliente)
        cacheMovimenti.Reload()

        UpdateComboBoxesGridLook()
        Me.DocumentCollection.Reload()

        Me.MovementCollection.Criteria = CriteriaOperator.Parse("idCliente = ?", currentCliente)
        Me.MovementCollection.Reload()
    End Sub

    Private Sub btn_add_payment_Click(sender As Object, e As EventArgs) Handles AddPaymentButton.Click
        'ricavo il movimento su cui cliccare
        Dim selectedMovimento As movimento = ViewHelpers.GetFocusedRow(Of movimento)(Me.MovementsView)

        ' A payment needs a focused movimento that is not of the excluded document type and still
        ' has an amount owing.
        If selectedMovimento Is Nothing Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358930979), ResourceStringResolver.GetString(358930946), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        If selectedMovimento.docTes IsNot Nothing AndAlso selectedMovimento.docTes.tipoDoc = ResourceStringResolver.GetString(358647485) Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358931041), ResourceStringResolver.GetString(358870499), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        ' Example: with importoDovuto 100, importoRicevuto 30 and pagato 70, 100 <= 100, so the
        ' row counts as settled and is refused. With pagato 60 the dialog opens.
        If selectedMovimento.importoDovuto <= (selectedMovimento.importoRicevuto + selectedMovimento.pagato) Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358930867), ResourceStringResolver.GetString(358930844), MessageBoxButtons.OK, MessageBoxIcon.Information) : Exit Sub
        End If

        Using fmx As New MovementEditForm(Me.currentCliente.gid, selectedMovimento.gid)
            If fmx.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' On OK a new document is made from the editor's values. A child movimento then
                ' records the received amount with importoDovuto zero and is linked to the
                ' selected row through idParent.
                Dim newDocTes_ = DocumentFactory.CreateDocumentFromEditor(fmx, Me.Session)
                Dim newMovimento = New movimento(Me.Session)
                newMovimento.gid = System.Guid.NewGuid()
                newMovimento.dataCreazione = Date.Now
                newMovimento.dataUltimaModifica = Date.Now
                newMovimento.importoRicevuto = fmx.GetAmount()
                newMovimento.importoDovuto = Decimal.Zero
                newMovimento.tipoPagamento = Me.Session.GetObjectByKey(Of tipoPagamento)(fmx.PaymentTypeLookUp.EditValue)
                newMovimento.docTes = newDocTes_
                newMovimento.dataMovimento = fmx.GetDate()
                newMovimento.idParent = selectedMovimento
                newMovimento.Save()

                If newMovimento.idParent IsNot Nothing AndAlso newMovimento.idParent.docTes IsNot Nothing Then
                    ' Adds the payment to the parent document. Example: totDocIvato 500,
                    ' importoRicevuto 450, payment 50 gives 500 <= 500, so dataSaldo takes the new
                    ' document's date unless it already has one.
                    newMovimento.idParent.docTes.importoRicevuto += fmx.GetAmount()

                    If newMovimento.idParent.docTes.totDocIvato <= newMovimento.idParent.docTes.importoRicevuto Then
                        If Not newMovimento.idParent.docTes.dataSaldo.HasValue Then newMovimento.idParent.docTes.dataSaldo = newDocTes_.dataDoc
                    End If

                    newMovimento.idParent.docTes.Save()
                End If

                ' Reloads before the flag is set so that the grids show the saved rows.
                Reline_Async()

                docTesChangedByAddDelpayment_flag = True
            End If
        End Using
    End Sub

    Private Sub button_delete_Click(sender As Object, e As EventArgs) Handles DeleteButton.Click
        'ricavo il documento su cui cliccare
        Dim selectedDocTes As docTes = ViewHelpers.GetFocusedRow(Of docTes)(Me.DocumentsView)

        If selectedDocTes Is Nothing Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358930934), ResourceStringResolver.GetString(358930901), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        ' Only two document types can be deleted. The second of them asks for an extra
        ' confirmation when DocumentFactory reports linked movements, and it uses a different
        ' final message.
        If selectedDocTes.tipoDoc <> ResourceStringResolver.GetString(358647485) And selectedDocTes.tipoDoc <> ResourceStringResolver.GetString(358639838) Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358930742), ResourceStringResolver.GetString(358930901), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        Dim messaggio = ResourceStringResolver.GetString(358930599)
        If selectedDocTes.tipoDoc = ResourceStringResolver.GetString(358639838) Then
            If DocumentFactory.HasLinkedMovements(selectedDocTes) Then
                If XtraMessageBox.Show(ResourceStringResolver.GetString(358930575), ResourceStringResolver.GetString(358930550), MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.No Then
                    Exit Sub
                End If
            End If
            messaggio = ResourceStringResolver.GetString(358930540)
        End If

        If XtraMessageBox.Show(messaggio, ResourceStringResolver.GetString(358838158), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub
        ' Returns True when it created or updated residual movimento rows. Those rows can be
        ' allocated, so the allocation button is enabled again.
        If TransferResidualMovements(selectedDocTes) Then
            Me.AllocatePaymentButton.Enabled = True
        End If
        ' d_saldo is never assigned, so it stays Nothing. Assigning it clears dataSaldo on each
        ' parent document that had one.
        Dim d_saldo As Date?
        For Each d_movimento As movimento In selectedDocTes.movimenti
            If d_movimento.idParent IsNot Nothing AndAlso d_movimento.idParent.docTes IsNot Nothing Then
                'riduco gli importi delle opere principali
                d_movimento.idParent.docTes.importoRicevuto -= d_movimento.importoRicevuto

                'se la fattura risulta saldata la ristabilisco come non saldata
                If d_movimento.idParent.docTes.dataSaldo.HasValue Then d_movimento.idParent.docTes.dataSaldo = d_saldo

                d_movimento.idParent.docTes.Save()
            End If
        Next

        ' Session.Delete marks every movement of the document as deleted, and Session.Save then
        ' writes those deletions.
        Me.Session.Delete(selectedDocTes.movimenti)
        Me.Session.Save(selectedDocTes.movimenti)

        ' The document is deleted after its movements and after the parent amounts have been
        ' adjusted.
        selectedDocTes.Delete()
        Reline_Async()

        docTesChangedByAddDelpayment_flag = True
    End Sub

    Private Sub term_select_fat_but_insoluto_Click(sender As Object, e As EventArgs) Handles ToggleInsolutoButton.Click
        Dim selectedMovimento As movimento = ViewHelpers.GetFocusedRow(Of movimento)(Me.MovementsView)
        ' Uses the same checks as adding a payment, then asks for confirmation with text that
        ' depends on the current insoluto value. This path does not reload the grids or set the
        ' changed flag.
        If selectedMovimento Is Nothing Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358930979), ResourceStringResolver.GetString(358930946), MessageBoxButtons.OK, MessageBoxIcon.Warning) : Exit Sub
        End If

        If selectedMovimento.docTes IsNot Nothing AndAlso selectedMovimento.docTes.tipoDoc = ResourceStringResolver.GetString(358647485) Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358931041), ResourceStringResolver.GetString(358870499), MessageBoxButtons.OK, MessageBoxIcon.Warning) : Exit Sub
        End If

        If selectedMovimento.insoluto Then
            If XtraMessageBox.Show(ResourceStringResolver.GetString(358926260), ResourceStringResolver.GetString(358926315), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub
            selectedMovimento.insoluto = False
            selectedMovimento.Save()
        Else
            If XtraMessageBox.Show(ResourceStringResolver.GetString(358926275), ResourceStringResolver.GetString(358926315), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub
            selectedMovimento.insoluto = True
            selectedMovimento.Save()
        End If

    End Sub

    Private Sub button_diviso_Click(sender As Object, e As EventArgs) Handles AllocatePaymentButton.Click
        Using dbCollectionMovimenti_ As New XPCollection(Of movimento)(Me.Session)
            ' Only the first matching movimento is allocated on each click.
            dbCollectionMovimenti_.Criteria = New GroupOperator(GroupOperatorType.And, New CriteriaOperator() {New BinaryOperator("idParent.idCliente", Me.currentCliente), New BinaryOperator("idParent", True)})
            If dbCollectionMovimenti_.Count = 0 Then
                XtraMessageBox.Show(ResourceStringResolver.GetString(358926109), ResourceStringResolver.GetString(358926206), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            Dim selected_movimento As movimento = dbCollectionMovimenti_(0)
            Dim selected_movimento_impDisponibile As Decimal
            Using fmx As New AllocationForm(Me.currentCliente.gid)
                ' AllocationForm is given the amount to spread. The positive nrDisponibile values
                ' in its rows must add up to at least that amount.
                fmx.SetTargetAmount(selected_movimento.importoRicevuto)
                'diminuisco gli importi dei movimenti attuali
                selected_movimento_impDisponibile = selected_movimento.importoRicevuto

                If fmx.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then

                    For Each targetRow As DataRow In fmx.GetRows().Rows
                        ' Example: importoRicevuto 300 with rows of 200 and 150 leaves -50, which
                        ' is not above zero, so allocation continues. Rows of 200 and 50 leave 50,
                        ' so a message is shown and the handler exits.
                        If targetRow("nrDisponibile") > 0 Then selected_movimento_impDisponibile -= targetRow("nrDisponibile")
                    Next

                    If selected_movimento_impDisponibile > Decimal.Zero Then
                        XtraMessageBox.Show(ResourceStringResolver.GetString(358926166), ResourceStringResolver.GetString(358926039), MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Exit Sub
                    End If

                    'risetto gli importi delle cose disponibili
                    selected_movimento_impDisponibile = selected_movimento.importoRicevuto

                    For Each row As DataRow In fmx.GetRows().Rows
                        If row("nrDisponibile") > 0 Then
                            Dim d_doc As movimento
                            d_doc = Me.Session.GetObjectByKey(Of movimento)(row("idMovimento"))

                            Dim targetDocMovimento As movimento
                            ' Reuses a movimento that already links the same document to the same
                            ' parent, so allocating again adds to the existing record instead of
                            ' creating a second one.
                            targetDocMovimento = Me.Session.FindObject(Of movimento)(CriteriaOperator.Parse("docTes = ? AND idParent = ?", selected_movimento.docTes, d_doc))

                            If targetDocMovimento Is Nothing Then
                                targetDocMovimento = New movimento(Me.Session)
                                ' A new record is set up by DateRanges.InitializeRecord before its
                                ' amounts are added.
                                DateRanges.InitializeRecord(targetDocMovimento)
                            End If

                            ' Uses += so a reused record keeps its earlier amount and gains the
                            ' new one.
                            targetDocMovimento.importoRicevuto += row("nrDisponibile")
                            targetDocMovimento.importoDovuto = Decimal.Zero
                            ' The payment type comes from the document's idPagamento when there is
                            ' one, and from the movimento's own tipoPagamento otherwise.
                            If selected_movimento.docTes IsNot Nothing AndAlso selected_movimento.docTes.idPagamento IsNot Nothing Then
                                targetDocMovimento.tipoPagamento = Me.Session.GetObjectByKey(Of tipoPagamento)(selected_movimento.docTes.idPagamento.gid)
                            ElseIf selected_movimento.tipoPagamento IsNot Nothing Then
                                targetDocMovimento.tipoPagamento = Me.Session.GetObjectByKey(Of tipoPagamento)(selected_movimento.tipoPagamento.gid)
                            End If

                            targetDocMovimento.docTes = selected_movimento.docTes
                            targetDocMovimento.dataMovimento = selected_movimento.dataMovimento
                            targetDocMovimento.idParent = Me.Session.GetObjectByKey(Of movimento)(row("idMovimento"))

                            targetDocMovimento.Save()

                            'aggiornamento doctes del movimento padre
                            If targetDocMovimento.idParent IsNot Nothing AndAlso targetDocMovimento.idParent.docTes IsNot Nothing Then
                                ' CDec converts the DataRow value, which is typed as Object,
                                ' before it is added to a Decimal.
                                targetDocMovimento.idParent.docTes.importoRicevuto += CDec(row("nrDisponibile"))
                                If targetDocMovimento.idParent.docTes.totDocIvato <= targetDocMovimento.idParent.docTes.importoRicevuto Then
                                    If Not targetDocMovimento.idParent.docTes.dataSaldo.HasValue Then targetDocMovimento.idParent.docTes.dataSaldo = selected_movimento.dataMovimento
                                End If

                                targetDocMovimento.idParent.docTes.Save()
                            End If

                            selected_movimento_impDisponibile -= row("nrDisponibile")
                            ' Exit For fires only when the remainder reaches exactly zero.
                            ' Example: 300 spread over rows of 200 and 100 stops after the second
                            ' row.
                            If selected_movimento_impDisponibile = Decimal.Zero Then Exit For
                        End If
                    Next

                    ' The source movimento is removed once its amount has been written to the
                    ' target rows.
                    selected_movimento.Delete()

                    Reline_Async()

                    docTesChangedByAddDelpayment_flag = True
                End If
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' For each movement of the document, finds a movimento that the resource-named property links
    ''' to that movement's gid. Its amounts are merged into a residual movimento for its own docTes:
    ''' an existing one is reused when found, otherwise a new one is created. The linked movimento
    ''' is then deleted. The function uses the document's session, so it can be shared, and returns
    ''' True if any transfer happened.
    ''' </summary>
    Friend Shared Function TransferResidualMovements(ByVal selectedDocTes As docTes) As Boolean
        Dim findedMovimento As movimento
        Dim findParentMovimento As movimento
        Dim res As Boolean = False

        For Each n_movimento As movimento In selectedDocTes.movimenti
            findParentMovimento = selectedDocTes.Session.FindObject(Of movimento)(New BinaryOperator(ResourceStringResolver.GetString(358669999), n_movimento.gid))

            If findParentMovimento IsNot Nothing Then
                ' FindObject returns the first movimento for that docTes, and the amounts below
                ' are added to whatever it already holds.
                findedMovimento = selectedDocTes.Session.FindObject(Of movimento)(CriteriaOperator.Parse("docTes = ?", findParentMovimento.docTes))

                If findedMovimento Is Nothing Then
                    findedMovimento = New movimento(selectedDocTes.Session)
                    DateRanges.InitializeRecord(findedMovimento)
                End If

                findedMovimento.dataMovimento = findParentMovimento.dataMovimento
                findedMovimento.docTes = findParentMovimento.docTes
                ' Clearing idParent and setting residuo marks the row as unassigned residual
                ' money.
                findedMovimento.idParent = Nothing
                findedMovimento.residuo = True
                findedMovimento.importoDovuto += findParentMovimento.importoDovuto
                findedMovimento.importoRicevuto += findParentMovimento.importoRicevuto
                findedMovimento.tipoPagamento = findParentMovimento.tipoPagamento
                findedMovimento.Save()
                findParentMovimento.Delete()
                res = True
            End If
        Next

        Return res
    End Function

    Private Sub term_redivid_frattura_Click(sender As Object, e As EventArgs) Handles ClearDocumentsButton.Click

        ' After confirmation, deletes every movimento whose parent belongs to the customer. It
        ' then deletes the customer's visible documents of the two deletable types and hides the
        ' rest, so child movements are removed before the documents they reference.
        If XtraMessageBox.Show(ResourceStringResolver.GetString(358925825), ResourceStringResolver.GetString(358925593), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub

        Dim inOperator_tipoDoc As New InOperator("tipoDoc", New String() {ResourceStringResolver.GetString(358647485), ResourceStringResolver.GetString(358639838)})

        Using dbCollectionDocMovimenti As New XPCollection(Of movimento)(Me.Session)
            dbCollectionDocMovimenti.Criteria = New BinaryOperator("idParent.idCliente", Me.currentCliente)
            Me.Session.Delete(dbCollectionDocMovimenti)
            Me.Session.Save(dbCollectionDocMovimenti)
        End Using

        Using dbDocTesDifferito As New XPCollection(Of docTes)(Me.Session)
            dbDocTesDifferito.Criteria = CriteriaOperator.And(New BinaryOperator("idCliente", Me.currentCliente), inOperator_tipoDoc, New BinaryOperator("mostraInScheda", True))
            Me.Session.Delete(dbDocTesDifferito)
            Me.Session.Save(dbDocTesDifferito)
        End Using

        Using dbDocTesDaConvertire As New XPCollection(Of docTes)(Me.Session)
            dbDocTesDaConvertire.Criteria = CriteriaOperator.And(New BinaryOperator("idCliente", Me.currentCliente), New BinaryOperator("mostraInScheda", True))
            ' Documents of other types that are still visible are not deleted. They only have
            ' mostraInScheda cleared, which drops them from the document grid criteria.
            For Each d_obj As docTes In dbDocTesDaConvertire
                d_obj.mostraInScheda = False
                d_obj.Save()
            Next
        End Using

        Reline_Async()

        docTesChangedByAddDelpayment_flag = True
    End Sub

    ''' <summary>
    ''' Lets the caller decide whether to refresh after the form closes. Once set, the flag never
    ''' goes back to False.
    ''' </summary>
    Public Function IsChanged() As Boolean
        Return docTesChangedByAddDelpayment_flag
    End Function

#End Region

End Class
