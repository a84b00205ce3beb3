' Edits and saves an expense document header together with its expense lines and due dates, which
' are kept as in-memory copies in ItemsCollection and LinesCollection. CopyChildRecords clones the
' header's existing children into those collections and stores related objects as gid fields
' (gidIVA, gidContoAcquisto, gidTipoPagamento) rather than as references. On confirmation,
' ValidateBeforeSave and ValidateDueDatesTotal decide whether saving goes ahead. SaveExpenseLines
' and SaveDueDates then load the header in a fresh Session, copy each in-memory record onto a
' matching or new object there, and turn the gid fields back into references. Adding or deleting a
' line recalculates the totals, writes them to the header and then calls DistributeAmounts.
Imports DevExpress.Xpo
Imports CALTEVEX.COM.dati
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Controls

Partial Public NotInheritable Class ExpenseDocumentForm
    Inherits ToolbarForm

    Friend WithEvents PaymentLookUpItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PaymentLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents DueDatesItem As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Collection behind the payment lookup; HandleNewPaymentValue adds newly created payments to
    ''' it and reloads it.
    ''' </summary>
    Friend WithEvents PaymentMethods As DevExpress.Xpo.XPCollection
    Friend WithEvents AccountingAccounts As DevExpress.Xpo.XPCollection
    Friend WithEvents PaymentColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PaymentRepositoryEdit As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents PaymentView As DevExpress.Xpo.XPView
    Friend WithEvents VatCodes As DevExpress.Xpo.XPCollection
    Friend WithEvents AddRowButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents NoteEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NoteItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents RowsItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DeleteRowButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProtocolItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ProtocolNumberEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents InternalIdEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SpacerItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents TotalColumn As DevExpress.XtraGrid.Columns.GridColumn

    ''' <summary>
    ''' Runs on Load. When the header has no gid yet, the code treats it as a new document: it shows
    ''' its protocol number and takes the next internal id from DataFolder through DataSession.
    ''' Either way, the AdvancedGroup tab is selected.
    ''' </summary>
    Private Sub OnFormShown(sender As Object, e As EventArgs) Handles MyBase.Load
        If Me._currentExpense.gid = Guid.Empty Then
            Me.ProtocolNumberEdit.EditValue = Me._currentExpense.numProtocollo
            'il numero protocollo è un codiceCodifica se voglio che venga generato dalla classe codiceCodifica devo passare il gid = empty cioè new gid
            _currentExpense.idInterno = DataFolder.GetNextInternalId(Me.DataSession)
        End If
        Me.MainTabs.SelectedTabPage = Me.AdvancedGroup
    End Sub

    ''' <summary>
    ''' Lines go into ItemsCollection and due dates into LinesCollection; the two copies do not
    ''' depend on each other.
    ''' </summary>
    Private Sub CopyChildRecords()
        Me.CopyExpenseLines()
        Me.CopyDueDates()
    End Sub

    Private Sub CopyExpenseLines()
        ' The empty check is needed because the class info below is read from righe(0).
        If Me._currentExpense.righe.Count < 1 Then Exit Sub

        Dim info As DevExpress.Xpo.Metadata.XPClassInfo = Me._currentExpense.Session.Dictionary.GetClassInfo(Me._currentExpense.righe(0))

        ' Oid is the key and is never carried over. contoAcquisto and idIva are not copied as
        ' references; their gids are stored below in gidIVA and gidContoAcquisto, and
        ' SaveExpenseLines resolves those inside its own session.
        Dim propertiesToExclude() As String = New String() {"Oid", "contoAcquisto", "idIva"}

        For Each el As documentoDiSpesa_Rig In Me._currentExpense.righe
            ' The copy is created in _session, not in the header's Session.
            Dim mov As New documentoDiSpesa_Rig(Me._session)

            For Each piInfo As DevExpress.Xpo.Metadata.XPMemberInfo In info.PersistentProperties

                ' Names in DocumentXml.ExcludedFieldNames are skipped for every class in this
                ' file, in addition to the local list.
                If DocumentXml.ExcludedFieldNames.Contains(piInfo.Name) Then
                    Continue For
                ElseIf propertiesToExclude.Contains(piInfo.Name) Then
                    Continue For
                Else
                    mov.SetMemberValue(piInfo.Name, el.GetMemberValue(piInfo.Name))
                End If

            Next

            If el.idIva IsNot Nothing Then
                mov.gidIVA = el.idIva.gid
            End If
            If el.contoAcquisto IsNot Nothing Then
                mov.gidContoAcquisto = el.contoAcquisto.gid
            End If

            ' ItemsCollection is the list that SaveExpenseLines writes and RecalculateTotals sums.
            mov.Save()
            Me.ItemsCollection.Add(mov)
        Next
    End Sub

    Private Sub CopyDueDates()
        ' The empty check protects scadenze(0) on the next line.
        If Me._currentExpense.scadenze.Count < 1 Then Exit Sub

        Dim info As DevExpress.Xpo.Metadata.XPClassInfo = Me._currentExpense.Session.Dictionary.GetClassInfo(Me._currentExpense.scadenze(0))

        ' tipoPagamento is carried through gidTipoPagamento below instead of as a reference.
        Dim propertiesToExclude() As String = New String() {"Oid", "tipoPagamento", "bancaDestinazione"}

        For Each el As documentoDiSpesa_Scadenza In Me._currentExpense.scadenze
            Dim mov As New documentoDiSpesa_Scadenza(Me._session)

            For Each piInfo As DevExpress.Xpo.Metadata.XPMemberInfo In info.PersistentProperties

                If DocumentXml.ExcludedFieldNames.Contains(piInfo.Name) Then
                    Continue For
                ElseIf propertiesToExclude.Contains(piInfo.Name) Then
                    Continue For
                Else
                    mov.SetMemberValue(piInfo.Name, el.GetMemberValue(piInfo.Name))
                End If

            Next

            If el.tipoPagamento IsNot Nothing Then
                mov.gidTipoPagamento = el.tipoPagamento.gid
            End If
            Dim bancaDestinazione As banca = el.bancaDestinazione

            mov.Save()
            ' Due dates live in LinesCollection, which SaveDueDates, ValidateBeforeSave and
            ' ValidateDueDatesTotal all read.
            Me.LinesCollection.Add(mov)
        Next
    End Sub

    Private Sub SaveExpenseLines()
        If Me.ItemsCollection.Count > 0 Then

            ' Uses a separate Session that is disposed when the Using block ends. The header is
            ' fetched into it by gid so that each line can point to a parent from the same
            ' session.
            Using sessioneTarget As New Session
                'ottengo l'oggetto aperto su questa nuova sessione
                Dim t As documentoDiSpesa_Tes = sessioneTarget.GetObjectByKey(Of documentoDiSpesa_Tes)(Me._currentExpense.gid)
                ' The class info comes from a new instance created only to obtain the metadata.
                Dim info As DevExpress.Xpo.Metadata.XPClassInfo = Me.DataSession.Dictionary.GetClassInfo(New documentoDiSpesa_Rig(sessioneTarget))

                For Each r As documentoDiSpesa_Rig In Me.ItemsCollection
                    ' Works as an upsert by gid. A line whose gid already exists is loaded and
                    ' overwritten, and a line with a fresh gid from AddExpenseLine is created new,
                    ' so saving twice does not add the same gid twice.
                    Dim rigaTarget As documentoDiSpesa_Rig = sessioneTarget.GetObjectByKey(Of documentoDiSpesa_Rig)(r.gid)
                    If rigaTarget Is Nothing Then rigaTarget = New documentoDiSpesa_Rig(sessioneTarget)

                    ' Only ExcludedFieldNames is filtered here; the parent and reference members
                    ' are reassigned right after the loop.
                    For Each piInfo As DevExpress.Xpo.Metadata.XPMemberInfo In info.PersistentProperties

                        If DocumentXml.ExcludedFieldNames.Contains(piInfo.Name) Then
                            Continue For
                        Else
                            rigaTarget.SetMemberValue(piInfo.Name, r.GetMemberValue(piInfo.Name))
                        End If

                    Next

                    ' Sets the parent to the header from sessioneTarget, not to the in-memory
                    ' header object.
                    rigaTarget.idDocumentoDiSpesa = t

                    ' When gidIVA is empty, idIva keeps whatever the property loop assigned.
                    If r.gidIVA <> Guid.Empty Then
                        rigaTarget.idIva = sessioneTarget.GetObjectByKey(Of codiciIVA)(r.gidIVA)
                    End If

                    ' Unlike idIva, the account is resolved without checking its gid first.
                    rigaTarget.contoAcquisto = sessioneTarget.GetObjectByKey(Of contoAcquisto)(r.gidContoAcquisto)

                    ' sessioneTarget is a plain Session rather than a UnitOfWork, so each Save
                    ' writes that row immediately.
                    rigaTarget.Save()
                Next
            End Using
        End If
    End Sub

    Private Sub SaveDueDates()
        If Me.LinesCollection.Count > 0 Then

            ' Same pattern as SaveExpenseLines: the header is loaded by gid, and each due date is
            ' updated if its gid exists or created if not.
            Using sessioneTarget As New Session
                'ottengo l'oggetto aperto su questa nuova sessione
                Dim t As documentoDiSpesa_Tes = sessioneTarget.GetObjectByKey(Of documentoDiSpesa_Tes)(Me._currentExpense.gid)
                Dim info As DevExpress.Xpo.Metadata.XPClassInfo = Me.DataSession.Dictionary.GetClassInfo(New documentoDiSpesa_Scadenza(sessioneTarget))

                For Each r As documentoDiSpesa_Scadenza In Me.LinesCollection
                    Dim scad As documentoDiSpesa_Scadenza = sessioneTarget.GetObjectByKey(Of documentoDiSpesa_Scadenza)(r.gid)
                    If scad Is Nothing Then scad = New documentoDiSpesa_Scadenza(sessioneTarget)

                    For Each piInfo As DevExpress.Xpo.Metadata.XPMemberInfo In info.PersistentProperties

                        If DocumentXml.ExcludedFieldNames.Contains(piInfo.Name) Then
                            Continue For
                        Else
                            scad.SetMemberValue(piInfo.Name, r.GetMemberValue(piInfo.Name))
                        End If

                    Next

                    ' Links the due date to the header instance from sessioneTarget.
                    scad.idDocumentoDiSpesa = t

                    ' When gidTipoPagamento is empty, the payment type is left as the property
                    ' loop set it.
                    If r.gidTipoPagamento <> Guid.Empty Then
                        scad.tipoPagamento = sessioneTarget.GetObjectByKey(Of tipoPagamento)(r.gidTipoPagamento)
                    End If

                    scad.Save()
                Next
            End Using
        End If
    End Sub

    Protected Friend Overrides Sub ConfirmDialog()

        ' The validations run before either branch, so the due-date total check applies to both
        ' inserts and edits.
        If Not Me.ValidateBeforeSave Then Exit Sub

        If Me.Validator IsNot Nothing Then

            ' ok starts as False, and the children are saved and the base confirmation runs only
            ' if ok is True after Validator has been invoked with the header.
            Dim ok As Boolean = False
            Me.Validator.Invoke(Me._currentExpense, ok)
            If ok Then
                ' Lines are written before due dates, and both before MyBase.ConfirmDialog.
                Me.SaveExpenseLines()
                Me.SaveDueDates()

                MyBase.ConfirmDialog()
            End If

        Else
            ' Without a Validator this form only inserts. A document that already has a gid
            ' throws, and in this branch the header is saved, then its lines and due dates.
            If Me._currentExpense.gid <> Guid.Empty Then
                Throw New Exception("Questo documento è già stato salvato, procedimento non corretto!")
            Else
                Try

                    With Me._currentExpense
                        ' The header gets its gid here so that SaveExpenseLines and SaveDueDates
                        ' can find it by key in their own sessions.
                        .gid = Guid.NewGuid
                        .dataCreazione = Date.Now
                        .dataUltimaModifica = Date.Now
                        ' The header is saved before its children because both child saves look it
                        ' up by gid.
                        .Save()
                    End With
                    Me.SaveExpenseLines()
                    Me.SaveDueDates()
                    ' Setting DialogResult on a modal form closes it with OK.
                    Me.DialogResult = DialogResult.OK

                Catch ex As Exception

                    ' Resetting gid to empty lets a later confirm run the insert path again
                    ' instead of hitting the already-saved check.
                    Me._currentExpense.gid = Guid.Empty
                    Dim reporter As New ErrorReporter("Errore durante il salvataggio", ex, "Modulo documentoDiSpesa")
                    reporter.ShowErrorDialog(True)

                End Try
            End If

        End If

    End Sub

    Private Function ValidateBeforeSave() As Boolean
        Dim ok As Boolean = True

        ' AndAlso short-circuits, so the question appears only for an unsaved header with no due
        ' dates. Answering Yes moves on to the total check.
        If Me._currentExpense.gid = Guid.Empty AndAlso Me.LinesCollection.Count < 1 AndAlso DevExpress.XtraEditors.XtraMessageBox.Show("Questo documento non contiene alcuna scadenza, vuoi salvarlo comunque?", "Nessuna scadenza", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
            Return False
        End If

        ok = Me.ValidateDueDatesTotal()

        Return ok
    End Function

    ''' <summary>
    ''' Due-date gross amounts must equal the header's importoIvato exactly, as a Decimal comparison
    ''' with no tolerance. Example: header 122.00 against due dates 61.00 + 60.00 = 121.00 shows the
    ''' warning and returns False. With no due dates the result is True.
    ''' </summary>
    Private Function ValidateDueDatesTotal() As Boolean
        If Me.LinesCollection.Count > 0 Then

            Dim somma As Decimal = 0
            For i As Integer = 0 To Me.LinesCollection.Count - 1
                somma += CType(Me.LinesCollection(i), documentoDiSpesa_Scadenza).importoIvato
            Next
            If somma <> Me._currentExpense.importoIvato Then
                DevExpress.XtraEditors.XtraMessageBox.Show(String.Format("{0} = {1}" & vbCrLf & vbCrLf & "Totale import scadenze = {2}" & vbCrLf & vbCrLf & "ATTENZIONE: LA SOMMA DEI PAGAMENTI E' DIVERSO DAL TOTALE DOCUMENTO!", "Totale documento", Me._currentExpense.importoIvato, somma), "Verificare correttezza dei pagamenti", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If

        End If

        Return True
    End Function

    ''' <summary>
    ''' Focus is set on Shown rather than Load, after the form is visible.
    ''' </summary>
    Private Sub FocusMainControl(sender As Object, e As EventArgs) Handles Me.Shown
        Me.TypeEditor.Focus()
    End Sub

    Private Sub AddExpenseLine(sender As Object, e As EventArgs) Handles AddLineButton.Click

        ' The editor works on a UnitOfWork that is disposed without a commit. Only the entered
        ' values move into a new row in ItemsCollection.Session, with a new gid and timestamps.
        Using unitOfWork As New UnitOfWork
            Dim newDetail As New documentoDiSpesa_Rig(unitOfWork)
            'Create a Detail Editor window with the required Cancel and CommitChanges options.
            Using editor As New ExpenseLineForm(newDetail, Nothing)
                Dim risultato As DialogResult = editor.ShowDialog
                'Process the Detail Editor modification result.
                If risultato = DialogResult.OK Then
                    ' If the editor created an account, StatusView is reloaded so it can include
                    ' that account.
                    If editor.IsAccountAdded() Then
                        Me.StatusView.Reload()
                    End If
                    If editor.GetExpenseLine() IsNot Nothing Then
                        'istanzio new riga e popolo con le stesse informazioni dell'editor che in genere sono vuote. Trasferisco solo la riga da aggiungere alla lista delle righe in RAM.
                        Dim newRiga As New documentoDiSpesa_Rig(Me.ItemsCollection.Session)
                        newRiga.gid = Guid.NewGuid()
                        newRiga.dataCreazione = Date.Now
                        newRiga.dataUltimaModifica = Date.Now
                        newRiga.descrizione = editor.GetExpenseLine().descrizione
                        newRiga.importoIvato = editor.GetExpenseLine().importoIvato
                        newRiga.importoNetto = editor.GetExpenseLine().importoNetto
                        ' These two lines read idIva.gid and contoAcquisto.gid, so the edited line
                        ' needs both set.
                        newRiga.gidIVA = editor.GetExpenseLine().idIva.gid
                        newRiga.gidContoAcquisto = editor.GetExpenseLine().contoAcquisto.gid
                        newRiga.Save()
                        Me.ItemsCollection.Add(newRiga)
                    End If
                End If
            End Using
        End Using

        ' Totals are recalculated even when the editor was cancelled.
        Me.RecalculateTotals()
    End Sub

    ''' <summary>
    ''' Sums every row in ItemsCollection. Example: rows of 122/100 and 61/50 (gross/net) give 183
    ''' gross shown in CodeEditor and 150 net shown in TitleEditor.
    ''' </summary>
    Private Sub RecalculateTotals()
        Dim importoIvato As Decimal = 0
        Dim importoNetto As Decimal = 0
        For Each r As documentoDiSpesa_Rig In Me.ItemsCollection
            importoIvato += r.importoIvato
            importoNetto += r.importoNetto
        Next

        Me.CodeEditor.EditValue = importoIvato
        Me.TitleEditor.EditValue = importoNetto

        'ad ogni modifica delle righe aggiorno anche lo stato della testata .ildocumento. tanto il salvataggio effettivo avviene solo uscendo con ok
        Me._currentExpense.importoIvato = importoIvato
        Me._currentExpense.importoNetto = importoNetto

        ' DistributeAmounts runs after the header totals have been updated.
        Me.DistributeAmounts()
    End Sub

    Private Sub DeleteExpenseLine(sender As Object, e As EventArgs) Handles RemoveLineButton.Click
        Dim rigaVistaDaCancellare As documentoDiSpesa_Rig = DirectCast(ViewHelpers.GetFocusedRow(Of documentoDiSpesa_Rig)(Me.ItemsGridView), documentoDiSpesa_Rig)

        If rigaVistaDaCancellare IsNot Nothing Then
            If DevExpress.XtraEditors.XtraMessageBox.Show("Sei sicuro di voler cancellare la riga selezionata?", "Elimina", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then

                ' The stored copy is deleted by gid in its own Session; a line that was never
                ' saved is simply not found.
                Using s As New Session
                    Dim cancellaRiga As documentoDiSpesa_Rig = s.GetObjectByKey(Of documentoDiSpesa_Rig)(rigaVistaDaCancellare.gid)
                    If cancellaRiga IsNot Nothing Then cancellaRiga.Delete()
                End Using

                Try

                    ' BeginUpdate and EndUpdate group the grid refresh. Finally makes sure the
                    ' view is released and totals are recalculated even if removing the row
                    ' throws.
                    Me.ItemsGridView.BeginUpdate()
                    Me.ItemsCollection.Remove(rigaVistaDaCancellare)
                    rigaVistaDaCancellare.Delete()

                Catch ex As Exception
                Finally
                    Me.ItemsGridView.EndUpdate()
                    Me.RecalculateTotals()
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Creazione di un nuovo soggetto Pagamento.
    '''  Modifica automatica dei campi Pagamento
    ''' </summary>
    Private Sub HandleNewPaymentValue(sender As Object, e As ProcessNewValueEventArgs) Handles PaymentLookUp.ProcessNewValue
        'se il tasto canc viene premuto il valore diventa impostato ed esce null nel display value, in questo caso non voglio chiedere se creare una nuova causale e cancello il valore
        If String.IsNullOrWhiteSpace(e.DisplayValue.ToString) Then
            ' Clearing the text also clears the header's payment, so no creation prompt appears.
            Me.PaymentLookUp.EditValue = Nothing
            Me._currentExpense.pagamento = Nothing
            Exit Sub
        End If

        If DevExpress.XtraEditors.XtraMessageBox.Show(String.Format("Non esiste nessuna descrizione associata al valore digitato: {0}" & vbCrLf & vbCrLf & "Vuoi creare un nuovo pagamente?", e.DisplayValue), "Nuovo pagamento?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then

            ' The new payment is built in its own UnitOfWork and stored only when CommitChanges
            ' succeeds after the edit dialog returns OK.
            Using unit As New UnitOfWork

                Dim ric As New pagamento(unit)
                ric.descrizione = e.DisplayValue.ToString

                Using jh As New PaymentEditForm(ric, Nothing)
                    If jh.ShowDialog = DialogResult.OK Then

                        Try
                            ric.Save()
                            unit.CommitChanges()

                            ' The committed payment is fetched again through DataSession so the
                            ' header holds an object from the form's session rather than from the
                            ' disposed UnitOfWork.
                            Dim recuperato As pagamento = Me.DataSession.GetObjectByKey(Of pagamento)(ric.gid)
                            If recuperato IsNot Nothing Then

                                ' Adding to and reloading PaymentMethods lets the lookup list the
                                ' new entry before its text and gid are set.
                                Me.PaymentMethods.Add(recuperato)
                                Me.PaymentMethods.Reload()
                                Me.PaymentLookUp.Text = ric.descrizione
                                Me.PaymentLookUp.EditValue = ric.gid

                                Me._currentExpense.pagamento = recuperato

                                Me.PaymentLookUp.ClosePopup()
                            End If

                        Catch ex As Exception
                            Dim reporter As New ErrorReporter("Errore durante il salvataggio", ex, "Modulo documentoDiSpesa")
                            ' On failure the header's payment is left unchanged, and the error is
                            ' reported through ErrorReporter.
                            reporter.ShowErrorDialog(False)
                        End Try
                    End If
                End Using
            End Using
        End If

    End Sub

    Friend Function GetDialogSubtitle() As String
        Return _dialogSubtitle
    End Function

    Friend Function GetDialogTitle() As String
        Return _dialogTitle
    End Function

End Class
