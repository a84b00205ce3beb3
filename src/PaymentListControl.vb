' Shows a grid of client summaries and refreshes it at construction, on each activation and after
' any dialog that reports a change. LoadPayments replaces the bound XPDataView each time: it
' disposes the old view, fills a new one from a session query and binds it to PaymentsGrid.
' RegisterButton_Click takes an amount and customer from MovementEditForm and splits it across
' rows in AllocationForm. Each positive share becomes a movimento tied to one new document and to
' a parent movimento, and it updates that parent's document totals. Any amount left over is saved
' as a residuo movement.
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo

Public NotInheritable Class PaymentListControl
    Implements IActivatable

    ''' <summary>
    ''' Owned by this control and bound to PaymentsGrid, so LoadPayments disposes the old instance
    ''' before it creates a new one.
    ''' </summary>
    Private paymentsData As XPDataView

    Public Sub New()
        InitializeComponent()
        LoadPayments()
    End Sub

    ''' <summary>
    ''' Data is reloaded before the mode check, so the grid is current even when the notice about
    ''' the NotActive stored mode appears.
    ''' </summary>
    Public Sub onActivate() Implements IActivatable.onActivate
        LoadPayments()
        If DocumentFactory.GetStoredMode() = DocumentFactory.ActivationState.NotActive Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(359028909), ResourceStringResolver.GetString(359028777), MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub LoadPayments()
        If paymentsData IsNot Nothing Then
            paymentsData.Dispose()
            paymentsData = Nothing
        End If

        paymentsData = New XPDataView
        ' Properties come from the ClientSummary class info, and the query rows below are loaded
        ' against those properties.
        paymentsData.PopulateProperties(Me.Session.GetClassInfo(Of ClientSummary)())
        paymentsData.LoadData(Me.Session.ExecuteQuery(ReceiptTexts.GetSeparatorLine()))

        Try
            ' BeginDataUpdate holds back grid redraws while the source is swapped. The Finally
            ' block makes sure EndDataUpdate still runs if binding throws, so the view is not left
            ' suspended.
            PaymentsGridView.BeginDataUpdate()
            PaymentsGrid.DataSource = paymentsData
        Catch ex As Exception
            ' A binding failure is shown in an error dialog and does not propagate, so
            ' construction and activation carry on.
            Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358705887), ex, ResourceStringResolver.GetString(359028849))
            reporter.ShowErrorDialog(True)
        Finally
            PaymentsGridView.EndDataUpdate()
        End Try

    End Sub

    Private Sub RegisterButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RegisterButton.Click
        ' Set only when both dialogs return OK, and read after the Using blocks so the forms are
        ' disposed before the reload.
        Dim saved As Boolean = False
        Using editForm As New MovementEditForm()
            If editForm.ShowDialog(Me.Parent) = DialogResult.OK Then
                Using allocation As New AllocationForm(editForm.GetCustomerId())
                    allocation.SetTargetAmount(editForm.GetAmount())
                    If allocation.ShowDialog() = DialogResult.OK Then
                        saved = True
                        Dim document As CALTEVEX.COM.dati.docTes = DocumentFactory.CreateDocumentFromEditor(editForm, Session)
                        ' Starts at the full amount, and each allocated row reduces it. For
                        ' example, 100 with rows of 60 and 30 leaves 10, which becomes the
                        ' residual movement.
                        Dim remaining As Decimal = editForm.GetAmount()

                        For Each row As DataRow In allocation.GetRows().Rows
                            ' Rows with a zero or negative allocation are skipped and do not
                            ' reduce remaining.
                            If row(ResourceStringResolver.GetString(358900062)) > 0 Then
                                Dim movement As New CALTEVEX.COM.dati.movimento(Session)
                                movement.importoRicevuto = CDec(row(ResourceStringResolver.GetString(358900062)))
                                movement.importoDovuto = 0
                                movement.gid = Guid.NewGuid()
                                movement.dataCreazione = DateTime.Now
                                movement.dataUltimaModifica = DateTime.Now
                                movement.tipoPagamento = Session.GetObjectByKey(Of CALTEVEX.COM.dati.tipoPagamento)(editForm.PaymentTypeLookUp.EditValue)
                                movement.docTes = document
                                movement.dataMovimento = editForm.GetDate()
                                ' The parent key comes from the allocation row, and the lookup can
                                ' yield Nothing, which the check below allows for.
                                movement.idParent = Session.GetObjectByKey(Of CALTEVEX.COM.dati.movimento)(row(ResourceStringResolver.GetString(358619135)))
                                movement.Save()

                                ' The parent's document adds up what it has received, and
                                ' dataSaldo is set once, to this document's dataDoc, when
                                ' totDocIvato is reached. For example, totDocIvato 100 with 70
                                ' already received plus 30 now gives 100, so it is settled. A date
                                ' that is already set is kept.
                                If movement.idParent IsNot Nothing AndAlso movement.idParent.docTes IsNot Nothing Then
                                    movement.idParent.docTes.importoRicevuto += CDec(row(ResourceStringResolver.GetString(358900062)))
                                    If movement.idParent.docTes.totDocIvato <= movement.idParent.docTes.importoRicevuto Then
                                        If Not movement.idParent.docTes.dataSaldo.HasValue Then
                                            movement.idParent.docTes.dataSaldo = document.dataDoc
                                        End If
                                    End If
                                    movement.idParent.docTes.Save()
                                End If

                                remaining = remaining - row(ResourceStringResolver.GetString(358900062))
                                ' The loop stops as soon as the amount is used up exactly, so
                                ' later rows are ignored.
                                If remaining = 0 Then Exit For
                            End If
                        Next

                        If remaining > 0 Then
                            Dim residual As New CALTEVEX.COM.dati.movimento(Session)
                            ' Unlike the allocation movements, this one gets its initial fields
                            ' from DateRanges.InitializeRecord and not from explicit gid and date
                            ' assignments.
                            DateRanges.InitializeRecord(residual)
                            residual.tipoPagamento = Session.GetObjectByKey(Of CALTEVEX.COM.dati.tipoPagamento)(editForm.PaymentTypeLookUp.EditValue)
                            residual.docTes = document
                            residual.dataMovimento = editForm.GetDate()
                            residual.importoDovuto = 0
                            residual.importoRicevuto = remaining
                            residual.residuo = True
                            residual.Save()
                            ' Shows the leftover amount that was stored as residuo.
                            XtraMessageBox.Show(ResourceStringResolver.GetString(359024530) & CStr(remaining), ResourceStringResolver.GetString(359024581), MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    End If
                End Using
            End If
        End Using

        If saved Then
            LoadPayments()
        End If
    End Sub

    Private Sub EditButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditButton.Click
        ' Nothing when no row is focused, which leads to the warning and an early exit.
        Dim record As DataViewRecord = ViewHelpers.GetFocusedRow(Of DataViewRecord)(PaymentsGridView)
        If record Is Nothing Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358738167), ResourceStringResolver.GetString(358734557), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' The record's key is cast to Guid to open that customer's movements, and the grid reloads
        ' only when the form reports a change.
        Using movementsForm As New CustomerMovementsForm(CType(record(ResourceStringResolver.GetString(358754935)), Guid))
            movementsForm.ShowDialog(Me.ParentForm)
            If movementsForm.IsChanged() Then
                LoadPayments()
            End If
        End Using
    End Sub

    Private Sub NewButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewButton.Click
        Using paymentForm As New PaymentForm5()
            ' Reloads only on OK, so a cancelled form leaves the grid as it was.
            If paymentForm.ShowDialog(Me) = DialogResult.OK Then
                LoadPayments()
            End If
        End Using
    End Sub

End Class
