' Lists repairs in a DevExpress grid bound to an XPO collection, and handles creating, editing,
' deleting, status changes, attached files, totals, notifications and printing for the focused
' repair. The constructor connects the action-list and menu-panel callbacks to private handlers.
' It then sets restricted mode from a license check and a clock check, and may disable adding and
' deleting. Add and edit open RepairEditForm with a callback to SaveRepair, which commits through
' the shared editUnitOfWork field. After the form returns OK, the handlers write status history,
' article rows with stock movements, and attached documents in the repair's own session. The print
' methods put a single repair into a one-item XPCollection and load a layout file only when
' licensed.
Imports System.IO
Imports DevExpress.Xpo
Imports DevExpress.XtraReports.UI
Imports CALTEVEX.COM.dati

''' <summary>
''' Implements IActivatable through onActivate, which refreshes the list from the database each time
''' it is called.
''' </summary>
Public NotInheritable Class RepairsControl
    Implements IActivatable

    ''' <summary>
    ''' Receives the license status read in the constructor, or Invalid when that check throws.
    ''' </summary>
    Private currentLicense As LicenseStatus = LicenseStatus.Invalid
    ''' <summary>
    ''' Starts True and becomes False only when the license status is allowed and the clock is not
    ''' expired. It is passed to ConfigureReadOnlyGrid, and while it is True, ShowFilterDialog
    ''' discards the chosen filter.
    ''' </summary>
    Private restrictedMode As Boolean = True
    ''' <summary>
    ''' Shared between EditButton_Click and SaveRepair. Edit stores a fresh UnitOfWork here, and
    ''' SaveRepair commits through it. When the field is Nothing, SaveRepair opens its own nested
    ''' unit on XpoSession. SaveRepair disposes and clears the field after a successful save; a
    ''' cancelled edit dialog rolls it back and clears it.
    ''' </summary>
    Private editUnitOfWork As DevExpress.Xpo.UnitOfWork = Nothing

    Public Sub New()
        MyBase.New()

        'qui viene fatta la Initialize delle componenti
        InitializeComponent()

        'collegamento dei comandi dei pannelli
        Me.ActionListControl.AddBottomButtonClickedHandler(AddressOf Me.PrintGrid)
        ' The action list's bottom, middle and top buttons map to grid print preview, the filter
        ' dialog and column customization.
        Me.ActionListControl.AddMiddleButtonClickedHandler(AddressOf Me.ShowFilterDialog)
        Me.ActionListControl.AddTopButtonClickedHandler(AddressOf Me.ShowColumnCustomization)
        ' The menu-panel event names do not match what the handlers do. Close shows totals, export
        ' sends the notification, action prints the card, a selected value is passed as a layout
        ' path to the report print, refresh prints labels, and confirm marks delivery.
        Me.MenuPanel.SubscribeCloseRequested(AddressOf Me.ShowSelectedRepairTotals)
        Me.MenuPanel.SubscribeExportRequested(AddressOf Me.SendSelectedRepairNotification)
        Me.MenuPanel.SubscribeActionRequested(AddressOf Me.PrintSelectedRepairCard)
        Me.MenuPanel.SubscribeValueSelected(AddressOf Me.PrintSelectedRepairReport)
        Me.MenuPanel.SubscribeRefreshRequested(AddressOf Me.PrintSelectedRepairLabels)
        Me.MenuPanel.SubscribeConfirmRequested(AddressOf Me.MarkSelectedRepairDelivered)

        'impostazione del component con la grid
        Me.SearchControl.Client = Me.RepairGrid

        ' Starts as Invalid so that any exception from the license call below leaves the control
        ' in restricted mode.
        Dim status As LicenseStatus = LicenseStatus.Invalid
        Try
            ' The numeric arguments are passed as they stand; SaveGridLayout repeats this same
            ' call with the same arguments.
            status = LicenseService.eao(20UI, 14UI, True, False)
        Catch ex As Exception
            status = LicenseStatus.Invalid
        End Try
        ' Stored but not read again by this control.
        Me.currentLicense = status

        ' When the status is not allowed, this branch is skipped and restrictedMode keeps its
        ' initial True. An allowed status with an expired clock sets it to True explicitly.
        If AppPaths.IsStateAllowed(status) Then
            If Not AppPaths.IsClockExpired() Then
                Me.restrictedMode = False
            Else
                Me.restrictedMode = True
            End If
        End If

        ' The same resource string is later passed through AppPaths.BuildTitle as the registry key
        ' used when SaveGridLayout stores the layout.
        ViewHelpers.ConfigureReadOnlyGrid(Me.RepairView, Me.restrictedMode, ResourceStringResolver.GetString(359024447))

        ' Runs only when the feature is absent. It counts every repair row, including deleted
        ' ones, because SelectDeleted is True. With 3 rows nothing happens; with 4 or more, a
        ' message is shown and both the add and delete buttons are disabled.
        If Not LicenseManager.HasFeature2048() Then
            'controllo se licenza consente inserimento di x riparazioni
            Using repairsCheck As XPCollection(Of riparazione) = New XPCollection(Of riparazione)(Me.XpoSession)
                repairsCheck.SelectDeleted = True
                If repairsCheck.Count > 3 Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(359024426), ResourceStringResolver.GetString(358637498), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.AddButton.Enabled = False
                    Me.DeleteButton.Enabled = False
                End If
            End Using
        End If
    End Sub

    ''' <summary>
    ''' Dropping the identity map discards cached objects, so the reload reads current database
    ''' values, including changes committed through separate units of work such as editUnitOfWork.
    ''' </summary>
    Public Sub onActivate() Implements IActivatable.onActivate
        Me.XpoSession.DropIdentityMap()
        Me.Repairs.Reload()
    End Sub

    ''' <summary>
    ''' Callback given to RepairEditForm. For a repair whose gid is Guid.Empty it assigns a new gid,
    ''' a creation date and a code from a sequence counter. It then stamps the modification date and
    ''' commits. saved is True only after CommitChanges returns. On any exception it shows an error
    ''' dialog, leaves saved False, and for a new repair puts gid back to Guid.Empty so the next
    ''' attempt runs the creation branch again.
    ''' </summary>
    Friend Sub SaveRepair(ByRef repair As riparazione, ByRef saved As Boolean)
        saved = False

        'init della transazione se non creata
        Dim unitLocale As Boolean = editUnitOfWork Is Nothing
        ' unitLocale records whether the unit is opened here (add path) or was supplied by
        ' EditButton_Click. The Finally block uses it to decide whether to dispose the unit.
        If editUnitOfWork Is Nothing Then editUnitOfWork = XpoSession.BeginNestedUnitOfWork

        Dim counter As SequenceCounter = Nothing
        ' Assigning Nothing to a Boolean gives False, so isNew stays False for repairs that
        ' already have a gid.
        Dim isNew As Boolean = Nothing

        Try
            'se creazione allora genero codice riparazione
            If (repair.gid = Guid.Empty) Then
                ' A Guid.Empty gid marks a repair that has never been saved. Only then are the
                ' gid, creation date and code assigned.
                repair.gid = Guid.NewGuid
                repair.dataCreazione = Date.Now
                isNew = True

                ' The counter works on the unit's DataLayer with an empty Guid as its last
                ' argument. Increment(False) returns the next number, which FormatDocumentNumber
                ' turns into the repair code.
                counter = New SequenceCounter(editUnitOfWork.DataLayer, ResourceStringResolver.GetString(358709547), ResourceStringResolver.GetString(358709521), Guid.Empty)
                repair.codice = RepairInvoicing.FormatDocumentNumber(counter.Increment(False))
            End If

            repair.dataUltimaModifica = Date.Now
            repair.Save()

            ' The counter is saved after repair.Save returns, so an exception from that Save
            ' leaves the counter unsaved.
            If (Not counter Is Nothing) Then
                counter.Save()
            End If

            ' saved is set only after this commit, so the Finally block disposes a unit supplied
            ' by EditButton_Click only when the commit succeeded.
            editUnitOfWork.CommitChanges()
            saved = True

        Catch ex As Exception
            Dim reporter As ErrorReporter = New ErrorReporter(ResourceStringResolver.GetString(358755776), ex, ResourceStringResolver.GetString(358649031))
            reporter.ShowErrorDialog(True)

            ' If a retry succeeds, the code and creation date left on the object are overwritten
            ' because the creation branch runs again.
            If isNew Then repair.gid = Guid.Empty

            saved = False
        Finally
            ' The counter is disposed whether or not the save succeeded.
            If Not counter Is Nothing Then
                counter.Dispose()
            End If

            ' A unit opened here is disposed after every attempt; the edit's unit only on success, so
            ' after a failure the same unit of work is reused by the next call.
            If saved OrElse unitLocale Then
                editUnitOfWork.Dispose()
                editUnitOfWork = Nothing
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Creates a status-history record in the repair's own session, links it to the repair and to
    ''' the status found by statusId, and makes it the repair's current state. The current status is
    ''' therefore read as repair.stato.stato, as EditButton_Click does. Add, edit and the grid
    ''' status column all go through this method.
    ''' </summary>
    Private Shared Sub AddStatusHistory(ByVal repair As riparazione, ByVal statusId As Guid)
        Dim history As New riparazioneStatoHistory(repair.Session)
        history.gid = Guid.NewGuid
        history.dataCreazione = Date.Now
        history.dataUltimaModifica = Date.Now
        history.riparazione = repair
        history.note = String.Empty

        Dim sts As riparazioneStato
        ' The status is looked up in repair.Session, so the history record, the status and the
        ' repair all share one session.
        sts = repair.Session.GetObjectByKey(Of riparazioneStato)(statusId)

        'setto lo stato e salvo lo storico
        history.stato = sts
        history.Save()

        ' repair.stato points at the history record, not at the status itself; each status change
        ' adds a new record.
        repair.stato = history
        repair.dataUltimaModifica = DateTime.Now
        repair.Save()
    End Sub

    Private Sub AddButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddButton.Click
        'inserimento nuova riparazione
        'si deve aprire la form di edit riparazione
        '-di inserimento del primo stato della riparazione
        '-creazione riparazione e inserimento in lista per id incrementali
        '-inserimento righe criteri della riparaizone nella griglia
        '-inserimento righe articoli della riparazione nella griglia

        Dim newRepair As riparazione = New riparazione(XpoSession)

        ' The form saves through this delegate. When editUnitOfWork is Nothing here, SaveRepair
        ' opens and disposes its own nested unit on each attempt.
        Using editForm As RepairEditForm = New RepairEditForm(newRepair, Sub(ByRef r As CALTEVEX.COM.dati.BASE_ALL, ByRef ok As Boolean) SaveRepair(r, ok))
            ' Everything below runs only after the form returns OK. Each step reports its own
            ' failure and the next step still runs.
            If editForm.ShowDialog() = DialogResult.OK Then
                Try
                    ' The repair is saved again in XpoSession, then added to the bound list and
                    ' reloaded so the grid shows it.
                    newRepair.Save()

                    'salvataggio riuscito aggiungo alla lista
                    Me.Repairs.Add(newRepair)
                    Me.Repairs.Reload()
                Catch ex As Exception
                    Dim reporter As ErrorReporter = New ErrorReporter(ResourceStringResolver.GetString(358640676), ex, ResourceStringResolver.GetString(358634157))
                    reporter.ShowErrorDialog(True)
                End Try

                Try
                    ' The status chosen in the form becomes the first history entry. The reload
                    ' then refreshes the repair's stato reference.
                    AddStatusHistory(newRepair, CType(editForm.GetStatusLookup.EditValue, Guid))
                    newRepair.Session.Reload(newRepair)

                Catch ex As Exception
                    Dim reporter As ErrorReporter = New ErrorReporter(ResourceStringResolver.GetString(359023560), ex, ResourceStringResolver.GetString(359023379))
                    reporter.ShowErrorDialog(True)
                End Try

                'inserisco o aggiorno le Articoli criteri della riparazione
                SaveRepairArticles(editForm.Articles, newRepair)

                'inserisco o aggiorno le documenti della riparazione
                SaveRepairDocuments(editForm.Files, newRepair)

                ' After all writes, the repair is opened in RepairForm, owned by the parent form.
                Using repairForm As RepairForm = New RepairForm(Me, newRepair)
                    repairForm.ShowDialog(Me.ParentForm)
                End Using

            End If
        End Using
    End Sub

    ''' <summary>
    ''' Looks up each id in XpoSession and deletes the rows it finds. Ids with no matching row are
    ''' skipped.
    ''' </summary>
    Private Sub DeleteRepairRows(ByVal rowIds As List(Of Guid))

        Dim row As riparazioneRiga
        For Each rowId As Guid In rowIds
            row = XpoSession.GetObjectByKey(Of riparazioneRiga)(rowId)
            If Not row Is Nothing Then
                row.Delete()
            End If
        Next

    End Sub

    ''' <summary>
    ''' Sums list price times quantity over every item in the list, both gross and net of VAT. For
    ''' example, items at 10 × 2 and 5 × 1 give a net total of 25. Items with an empty gid become
    ''' new rows. Existing rows first get a stock movement for the quantity difference, then get the
    ''' new quantity. Finally, both totals overwrite the repair's amounts.
    ''' </summary>
    Private Sub SaveRepairArticles(ByVal articles As List(Of CaltevexCom.clsRiparazioneArticolo), ByVal repair As riparazione)
        'inserisco o aggiorno le articoli della riparazione

        If (repair Is Nothing) Then Exit Sub

        Dim totalWithVat, total As Decimal

        Dim row As riparazioneRiga
        Dim article As articolo
        For Each item As CaltevexCom.clsRiparazioneArticolo In articles
            totalWithVat += (item.listinoIvato * item.qta)
            total += (item.listino * item.qta)

            If item.gid = Guid.Empty Then
                'insert
                InsertRepairRow(item, repair)
            Else
                'update
                row = repair.Session.GetObjectByKey(Of riparazioneRiga)(item.gid)

                'aggiornamento giacenza articolo
                If (row.qta <> item.qta) Then
                    ' For a stored quantity of 2 and a new quantity of 5, RemoveStockMovement
                    ' receives 3. For a new quantity of 1, it receives -1.
                    article = repair.Session.GetObjectByKey(Of articolo)(row.gidArticolo)
                    If Not article Is Nothing Then
                        ArticleStock.RemoveStockMovement(article, item.qta - row.qta, ResourceStringResolver.GetString(359023442))
                    End If
                End If

                ' The quantity is written before UpdateRepairRow is called. On this path row.qta
                ' already equals item.qta there, so the stock branch inside UpdateRepairRow does
                ' not run.
                row.qta = item.qta
                row.Save()

                ' Prices and the serial are copied only when the item's modification date differs
                ' from the row's last-modified date.
                If (item.dataModifica <> row.dataUltimaModifica) Then
                    UpdateRepairRow(item, row)
                End If

            End If
        Next

        ' The totals cover only the items in this list, whether they were inserted or updated.
        repair.importoIvato = totalWithVat
        repair.importo = total
        repair.Save()

    End Sub

    ''' <summary>
    ''' Copies the item's fields into a new row in the repair's session. The VAT code and department
    ''' are linked only when their ids are not Guid.Empty, and the VAT percentage is copied only
    ''' together with the VAT code. After saving, the full quantity is removed from the article's
    ''' stock when the article exists. For example, quantity 3 gives RemoveStockMovement(article,
    ''' 3).
    ''' </summary>
    Private Sub InsertRepairRow(ByVal item As CaltevexCom.clsRiparazioneArticolo, ByVal repair As riparazione)

        Dim row As riparazioneRiga = New riparazioneRiga(repair.Session)
        row.gid = Guid.NewGuid
        row.dataCreazione = Date.Now
        row.dataUltimaModifica = Date.Now
        row.gidArticolo = item.gidArticolo
        row.idArticolo = item.idArticolo
        row.descrizione = item.desArticolo
        row.desCassa = item.desCassa
        row.qta = item.qta
        row.listinoNetto = item.listinoNetto
        row.listinoNettoIvato = item.listinoNettoIvato
        row.listino = item.listino
        row.listinoIvato = item.listinoIvato
        If item.gidIva <> Guid.Empty Then
            Dim vatCode As codiciIVA = repair.Session.GetObjectByKey(Of codiciIVA)(item.gidIva)
            row.idIva = vatCode
            row.percIva = item.percIva
        End If
        If item.repCassa <> Guid.Empty Then
            Dim department As Dipartimenti = repair.Session.GetObjectByKey(Of Dipartimenti)(item.repCassa)
            row.repCassa = department
        End If
        row.serial = item.serial
        row.mostraInDocumento = item.mostraInDocumento
        row.riparazione = repair
        row.Save()

        Dim article As articolo
        article = repair.Session.GetObjectByKey(Of articolo)(row.gidArticolo)
        If Not article Is Nothing Then
            ArticleStock.RemoveStockMovement(article, row.qta, ResourceStringResolver.GetString(359023270))
        End If

    End Sub

    ''' <summary>
    ''' Copies prices and serial. When the quantity differs, it returns the old quantity to stock
    ''' and removes the new one. For example, old 2 and new 5 means adding 2 and removing 5, a net
    ''' change of -3. It then stamps the modification date.
    ''' </summary>
    Private Sub UpdateRepairRow(ByVal item As CaltevexCom.clsRiparazioneArticolo, ByVal row As riparazioneRiga)

        row.listinoIvato = item.listinoIvato
        row.listino = item.listino
        row.serial = item.serial

        If (row.qta <> item.qta) Then
            Dim art As articolo = row.Session.GetObjectByKey(Of articolo)(row.gidArticolo)
            ArticleStock.AddStockMovement(art, row.qta, ResourceStringResolver.GetString(359023240))
            ArticleStock.RemoveStockMovement(art, item.qta, ResourceStringResolver.GetString(359023325))
        End If

        row.qta = item.qta
        row.dataUltimaModifica = Date.Now
        row.Save()

    End Sub

    ''' <summary>
    ''' Items with an empty gid are copied and inserted by InsertRepairDocument. For existing
    ''' documents, only the description is updated, and only when it has changed.
    ''' </summary>
    Private Sub SaveRepairDocuments(ByVal files As List(Of CaltevexCom.clsRiparazioneFile), ByVal repair As riparazione)
        'inserisco o aggiorno le documenti della riparazione

        If (repair Is Nothing) Then Exit Sub

        Dim document As riparazioneDocumento

        For Each item As CaltevexCom.clsRiparazioneFile In files
            If item.gid = Guid.Empty Then
                'insert
                InsertRepairDocument(item, repair)
            Else
                'update
                document = repair.Session.GetObjectByKey(Of riparazioneDocumento)(item.gid)

                If (document.descrizione <> item.descrizione) Then
                    document.descrizione = item.descrizione
                    document.dataUltimaModifica = Date.Now
                    document.Save()
                End If

            End If
        Next

        repair.Save()

    End Sub

    ''' <summary>
    ''' Copies the source file to the document folder, in a subfolder named after the repair code,
    ''' keeping the same file name. The record stores only the file name; the delete paths rebuild
    ''' the full path from the folder setting and the code. If folder creation or the copy fails, an
    ''' error is shown and no record is inserted.
    ''' </summary>
    Private Sub InsertRepairDocument(ByVal item As CaltevexCom.clsRiparazioneFile, ByVal repair As riparazione)
        'nuovo doc: si deve copiare e salvare il file

        If System.IO.File.Exists(item.fullPath) Then

            Dim fileName As String = System.IO.Path.GetFileName(item.fullPath)

            Dim newFilePath As String = System.IO.Path.Combine(RepairInvoicing.GetDocumentFolderSetting(), repair.codice, fileName)
            Dim newDirectory As String = System.IO.Path.GetDirectoryName(newFilePath)

            If (Not System.IO.Directory.Exists(newDirectory)) Then
                Try
                    System.IO.Directory.CreateDirectory(newDirectory)
                Catch ex As Exception
                    Dim reporter As ErrorReporter = New ErrorReporter(ResourceStringResolver.GetString(359023137), ex, ResourceStringResolver.GetString(359023231))
                    reporter.ShowErrorDialog(True)
                    Exit Sub
                End Try
            End If

            'copio il doc
            Try
                ' File.Copy without the overwrite flag throws when a file of that name already
                ' exists in the repair's folder, so such a document is reported and not inserted.
                System.IO.File.Copy(item.fullPath, newFilePath)
            Catch ex As Exception
                DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, ResourceStringResolver.GetString(359023095), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End Try

            'inserisco la righe nel db
            Dim doc As riparazioneDocumento
            doc = New riparazioneDocumento(repair.Session)
            doc.gid = Guid.NewGuid
            doc.dataCreazione = Date.Now
            doc.dataUltimaModifica = Date.Now
            doc.riparazione = repair
            doc.descrizione = item.descrizione
            doc.nomeFile = fileName
            doc.Save()

        Else
            ' A source path that no longer exists produces an error message, and nothing is stored
            ' for that item.
            DevExpress.XtraEditors.XtraMessageBox.Show(String.Format(ResourceStringResolver.GetString(359023033), item.fullPath), ResourceStringResolver.GetString(359023095), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    ''' <summary>
    ''' For each id found in XpoSession, it deletes the physical file, then the record. A failed
    ''' file delete is shown as a warning, but the record is still deleted.
    ''' </summary>
    Private Sub DeleteRepairDocuments(ByVal documentIds As List(Of Guid))

        Dim document As riparazioneDocumento
        For Each documentId As Guid In documentIds
            document = XpoSession.GetObjectByKey(Of riparazioneDocumento)(documentId)
            If Not document Is Nothing Then

                'se esiste fisicamente lo rimuovo
                Try
                    System.IO.File.Delete(System.IO.Path.Combine(RepairInvoicing.GetDocumentFolderSetting(), document.riparazione.codice, document.nomeFile))
                Catch ex As Exception
                    DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(359023082) & document.nomeFile & ResourceStringResolver.GetString(359022909), ResourceStringResolver.GetString(359022854), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End Try

                document.Delete()
            End If
        Next

    End Sub

    Private Sub EditButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditButton.Click

        'modifica riparazione e righe
        'leggo stato corrente
        Dim oldStatus, newStatus As Guid
        ' Edit works on the focused grid row. With no row focused, a message is shown and nothing
        ' is opened.
        Dim repair As riparazione = ViewHelpers.GetFocusedRow(Of riparazione)(Me.RepairView)

        If (repair Is Nothing) Then
            DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358734557), ResourceStringResolver.GetString(358734396), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' A new independent UnitOfWork is stored in the field, so SaveRepair commits through it
        ' instead of opening a nested unit on XpoSession.
        editUnitOfWork = New DevExpress.Xpo.UnitOfWork()

        'recupero stato all'apertura dela form
        oldStatus = Guid.Empty
        ' Any missing link in the status chain leaves oldStatus as Guid.Empty. Any status chosen
        ' in the form then counts as a change.
        Try
            oldStatus = repair.stato.stato.gid
        Catch
        End Try

        'ricerco oggetto dentro la transazione
        Dim editedRepair As riparazione = editUnitOfWork.GetObjectByKey(Of riparazione)(repair.gid)

        ' The form edits the copy loaded inside editUnitOfWork. The history, article and document
        ' writes below use the grid's repair in its own session.
        Using editForm As RepairEditForm = New RepairEditForm(editedRepair, Sub(ByRef r As CALTEVEX.COM.dati.BASE_ALL, ByRef ok As Boolean) SaveRepair(r, ok))
            If editForm.ShowDialog() = DialogResult.OK Then

                'rileggo sulla transazione principale
                Try
                    ' Reloading the bound list lets the grid show the values committed through
                    ' editUnitOfWork.
                    Me.Repairs.Reload()
                Catch ex As Exception
                    Dim reporter As ErrorReporter = New ErrorReporter(ResourceStringResolver.GetString(358733807), ex, ResourceStringResolver.GetString(358634157))
                    reporter.ShowErrorDialog(True)
                End Try

                Try

                    newStatus = CType(editForm.GetStatusLookup.EditValue, Guid)

                    ' A history entry is added only when the status changed. The first Reload
                    ' picks up the committed edit; the second refreshes stato after the new
                    ' history record.
                    If newStatus <> oldStatus Then
                        repair.Session.Reload(repair)
                        AddStatusHistory(repair, newStatus)
                        repair.Session.Reload(repair)
                    End If

                Catch ex As Exception
                    Dim reporter As ErrorReporter = New ErrorReporter(ResourceStringResolver.GetString(359022947), ex, ResourceStringResolver.GetString(359022772))
                    reporter.ShowErrorDialog(True)
                End Try

                'cancello le righe della riparazione
                If editForm.DeletedArticleIds.Count > 0 Then
                    DeleteRepairRows(editForm.DeletedArticleIds)
                End If

                'cancello i docuenti della riparazione
                If editForm.DeletedFileIds.Count > 0 Then
                    DeleteRepairDocuments(editForm.DeletedFileIds)
                End If

                'inserisco o aggiorno le articoli della riparazione
                SaveRepairArticles(editForm.Articles, repair)

                'inserisco o aggiorno le documenti della riparazione
                SaveRepairDocuments(editForm.Files, repair)

            Else
                ' On cancel, the unit is rolled back and discarded. On OK it is not cleared here;
                ' SaveRepair clears it after a successful save.
                editUnitOfWork.RollbackTransaction()
                editUnitOfWork.Dispose()
                editUnitOfWork = Nothing
            End If
        End Using

    End Sub

    ''' <summary>
    ''' After confirmation, it deletes each attached file on disk, ignoring errors. It then deletes
    ''' the file records, then the repair. Finally it removes the repair from the bound list and
    ''' reloads the list.
    ''' </summary>
    Private Sub DeleteButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteButton.Click
        'cancellare riparazione e i documenti allegati

        Dim repair As riparazione = ViewHelpers.GetFocusedRow(Of riparazione)(Me.RepairView)
        If repair Is Nothing Then Exit Sub

        If DevExpress.XtraEditors.XtraMessageBox.Show(String.Format(ResourceStringResolver.GetString(359022819), repair.descrizione), ResourceStringResolver.GetString(359022626), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then

            'cancello i file associati
            If repair.files.Count > 0 Then
                For i As Integer = 0 To repair.files.Count - 1
                    Dim filePath As String = Path.Combine(RepairInvoicing.GetDocumentFolderSetting(), repair.codice, repair.files(i).nomeFile)
                    If File.Exists(filePath) Then
                        Try
                            File.Delete(filePath)
                        Catch

                        End Try
                    End If
                Next
                ' The file records are deleted and saved as a collection before the repair itself
                ' is deleted.
                repair.Session.Delete(repair.files)
                repair.Session.Save(repair.files)
            End If

            'delete ripara
            repair.Delete()
            Me.Repairs.Remove(repair)

            Me.Repairs.Reload()
        End If
    End Sub

    Private Sub ReadOnlyToggle_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReadOnlyToggle.CheckedChanged
        ' The toggle's checked state sets both its image and the grid's read-only flag.
        Me.ReadOnlyToggle.Image = If(Me.ReadOnlyToggle.Checked, ImageResources.aact, ImageResources.aahc)
        Me.RepairView.OptionsBehavior.ReadOnly = Me.ReadOnlyToggle.Checked
    End Sub

    Private Sub CloseFlyoutButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseFlyoutButton.Click
        Me.ActionFlyout.ShowBeakForm(False)
    End Sub

    ''' <summary>
    ''' When the grid is editable and the status column is focused, a status dialog replaces the
    ''' inline editor. Confirming the dialog adds a history entry for the chosen status.
    ''' </summary>
    Private Sub RepairView_ShowingEditor(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles RepairView.ShowingEditor
        ' In read-only mode the event is left untouched, so the grid's own read-only behaviour
        ' applies.
        If Me.RepairView.OptionsBehavior.ReadOnly Then Exit Sub

        If Me.RepairView.FocusedColumn.Name = Me.ColumnStatus.Name Then
            'Cambio stato della riparazione
            Dim repair As riparazione = ViewHelpers.GetFocusedRow(Of riparazione)(Me.RepairView)
            If Not repair Is Nothing Then
                Dim statusDialog As RepairStatusDialog = New RepairStatusDialog(repair)
                Try
                    If statusDialog.ShowDialog(Me.ParentForm) = Windows.Forms.DialogResult.OK Then
                        'inserisco storico stato
                        AddStatusHistory(repair, statusDialog.GetSelectedStatusId())

                        'rileggo
                        repair.Session.Reload(repair)
                    End If
                Finally
                    statusDialog.Dispose()
                End Try
            End If
            ' The editor is cancelled, so the inline editor does not open after the dialog.
            e.Cancel = True
        End If
    End Sub

    Private Sub ActionButtonEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ActionButtonEdit.Click
        ' The flyout is anchored to whichever control raised the click.
        Me.MenuFlyout.OwnerControl = sender
        Me.MenuFlyout.ShowBeakForm(False)
    End Sub

    Private Sub TotalsButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TotalsButton.Click

        ' Shows a warning when no row is focused; otherwise it opens the shared totals dialog.
        Dim repair As riparazione = ViewHelpers.GetFocusedRow(Of riparazione)(Me.RepairView)
        If (repair Is Nothing) Then
            DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(359022604), ResourceStringResolver.GetString(359022663), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        Else
            ShowRepairTotals(repair)
        End If
    End Sub

    ''' <summary>
    ''' Sums totDocIvato over the repair's documents and passes the sum to the dialog. For example,
    ''' documents of 100 and 50 give 150. On OK, if the chosen operation equals the resource string,
    ''' a payment is added with the dialog's values; any other operation settles the repair. The
    ''' method is Shared, so it needs no control instance.
    ''' </summary>
    Friend Shared Sub ShowRepairTotals(ByVal repair As riparazione)
        Dim totalsDialog As TotalsDialog
        Dim invoicing As RepairInvoicing
        Dim total As Decimal = 0
        For Each doc As docTes In repair.docTesCollection
            total += doc.totDocIvato
        Next

        totalsDialog = New TotalsDialog(repair, total)
        Try
            ' The dialog is owned by the main form and is disposed in Finally whatever the
            ' outcome.
            If totalsDialog.ShowDialog(Startup.GetMainForm()) = Windows.Forms.DialogResult.OK Then
                invoicing = New RepairInvoicing(repair)

                If totalsDialog.GetOperation() = ResourceStringResolver.GetString(358647573) Then
                    invoicing.AddRepairPayment(repair, totalsDialog.GetAmount(), totalsDialog.GetDescription(), totalsDialog.GetVatCodeId(), totalsDialog.GetDepartmentId(), totalsDialog.GetDocumentType(), totalsDialog.GetPaymentType(), totalsDialog.GetPayments())
                Else
                    invoicing.SettleRepair(totalsDialog.GetDocumentType(), totalsDialog.GetPaymentType(), totalsDialog.GetPayments())
                End If

            End If
        Finally
            totalsDialog.Dispose()
        End Try
    End Sub

    Private Sub FilterToggle_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FilterToggle.CheckedChanged

        ' When checked, the bound collection is filtered by criteria parsed from a resource
        ' string. When unchecked, the filter is cleared and all rows show.
        If Me.FilterToggle.Checked Then
            Me.Repairs.Filter = DevExpress.Data.Filtering.CriteriaOperator.Parse(ResourceStringResolver.GetString(359026616))
            Me.FilterToggle.Image = ImageResources.aacx
        Else
            Me.Repairs.Filter = Nothing
            Me.FilterToggle.Image = ImageResources.aaca
        End If

    End Sub

#Region " ui layout "

    ''' <summary>
    ''' Repeats the constructor's license and clock checks when the customization form closes. The
    ''' layout is saved only when the status is allowed and the clock is not expired. In the other
    ''' cases the method exits before removing the handler, so the check runs again on the next
    ''' close.
    ''' </summary>
    Private Sub SaveGridLayout(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'check della licenza
        Dim status As LicenseStatus = LicenseStatus.Invalid
        Try
            status = LicenseService.eao(20UI, 14UI, True, False)
        Catch
        End Try

        If AppPaths.IsStateAllowed(status) Then
            If AppPaths.IsClockExpired() Then
                MessageBox.Show(ResourceStringResolver.GetString(358723074), ResourceStringResolver.GetString(358722985), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
        Else
            MessageBox.Show(ResourceStringResolver.GetString(358722944), ResourceStringResolver.GetString(358722985), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        'salvataggio
        Me.RepairView.SaveLayoutToRegistry(AppPaths.BuildTitle(ResourceStringResolver.GetString(359024447)))

        'dispose della subscription all'evento
        RemoveHandler Me.RepairView.HideCustomizationForm, AddressOf Me.SaveGridLayout
    End Sub

    ''' <summary>
    ''' Each call detaches any earlier save handler and attaches it once.
    ''' </summary>
    Private Sub ShowColumnCustomization()
        Me.RepairView.ShowCustomization()

        'gestione dei change della lista per verifica licenza
        RemoveHandler Me.RepairView.HideCustomizationForm, AddressOf Me.SaveGridLayout
        ' Removing the handler first keeps the subscription count at one, however many times
        ' customization is opened.
        AddHandler Me.RepairView.HideCustomizationForm, AddressOf Me.SaveGridLayout
    End Sub

#End Region

#Region " Search control "

    ''' <summary>
    ''' The dialog opens with the grid's current criteria. In restricted mode an OK result is
    ''' discarded, and the grid keeps its filter.
    ''' </summary>
    Private Sub ShowFilterDialog()
        Using filterDialog As FilterDialog = New FilterDialog
            filterDialog.SetGridControl(Me.RepairGrid)

            filterDialog.GetFilterControl.FilterCriteria = Me.RepairView.ActiveFilterCriteria

            If (filterDialog.ShowDialog(Startup.GetMainForm()) = Windows.Forms.DialogResult.OK) Then

                If Me.restrictedMode Then
                    Exit Sub
                End If

                'NOTA: il filtro simpleFilter è sempre nel formato del grid control principale
                'quindi va bene applicare a tutte le griglie
                Me.RepairView.ActiveFilterCriteria = filterDialog.GetFilterControl.FilterCriteria

            End If
        End Using
    End Sub

#End Region

#Region " Grid Printing "
    Private Sub PrintGrid()
        ' The preview opens only when the grid reports that printing is available.
        If (Me.RepairGrid.IsPrintingAvailable) Then Me.RepairGrid.ShowRibbonPrintPreview()
    End Sub
#End Region

#Region " Riparazione: carico scheda e stampa"

    ''' <summary>
    ''' Loads the repair again from XpoSession by gid and puts it alone into a collection created
    ''' with loading disabled, so the report sees only that repair. A layout file is loaded only
    ''' when licensed and the resolved file exists; otherwise the report keeps its built-in layout.
    ''' The logo and company header are set after any layout load.
    ''' </summary>
    Friend Sub PrintRepairCard(ByVal source As riparazione)

        Dim repair As riparazione
        repair = Me.XpoSession.GetObjectByKey(Of riparazione)(source.gid)

        If Not repair Is Nothing Then
            Dim report As New CaltevexCom.rptRiparazioneScheda
            Using coll As New XPCollection(Of riparazione)(Me.XpoSession, False)
                coll.Add(repair)
                report.DataSource = coll

                'assegna logo
                ReportCompanyData.AddImageParameter(report)

                Using prt As New ReportPrintTool(report)

                    'impostazione layout predefinito
                    If LicenseManager.IsLicensed() Then
                        If File.Exists(ReportDataBuilder.ResolveText(ResourceStringResolver.GetString(358710526), AppPaths.DocumentKind.SCHEDA_RIPARAZIONE)) Then
                            report.LoadLayout(ReportDataBuilder.ResolveText(ResourceStringResolver.GetString(358710526), AppPaths.DocumentKind.SCHEDA_RIPARAZIONE))
                        End If
                    End If

                    report.Parameters(ResourceStringResolver.GetString(358652294)).Value = ReportCompanyData.GetLogo()

                    'intestazione report
                    report.Azi_RagioneSociale.Value = ReportCompanyData.GetDescription()
                    report.Azi_CapCittaProv.Value = ReportCompanyData.GetCcp()
                    report.Azi_Indirizzo.Value = ReportCompanyData.GetVia()
                    report.Azi_TelEmail.Value = ReportCompanyData.GetContactInfo()

                    prt.ShowRibbonPreviewDialog(Startup.GetMainForm(), DevExpress.LookAndFeel.UserLookAndFeel.Default)
                End Using
            End Using
        End If

    End Sub

    ''' <summary>
    ''' With a blank path, it prints the card. With a path that does not exist, it warns and then
    ''' prints the card. Otherwise it loads that layout when licensed, or shows a message and keeps
    ''' the built-in layout. Parameter prompts are turned off both on the report and on the print
    ''' tool.
    ''' </summary>
    Friend Sub PrintRepairReport(ByVal source As riparazione, ByVal layoutFile As String)
        If source Is Nothing Then Exit Sub
        Dim repair As riparazione
        ' The lookup uses source.gid, so callers must pass a repair that has a gid. A key not
        ' found in XpoSession skips the custom-layout branch.
        repair = Me.XpoSession.GetObjectByKey(Of riparazione)(source.gid)

        If String.IsNullOrWhiteSpace(layoutFile) Then
            'legge il layout configurato oppure carica quello standard
            PrintRepairCard(source)

        ElseIf Not System.IO.File.Exists(layoutFile) Then
            'Avviso: il file configurato non è stato trovato
            DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(359026589), ResourceStringResolver.GetString(359026493), MessageBoxButtons.OK, MessageBoxIcon.Error)
            PrintRepairCard(source)

        ElseIf Not repair Is Nothing Then
            Dim report As New CaltevexCom.rptRiparazioneScheda
            Using coll As New XPCollection(Of riparazione)(Me.XpoSession, False)
                coll.Add(repair)
                report.DataSource = coll

                If LicenseManager.IsLicensed() Then
                    report.LoadLayout(layoutFile)

                Else
                    DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(359026458), ResourceStringResolver.GetString(358722985), MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

                'nessun messaggio per utilizzo parametri
                report.RequestParameters = False

                'impostazione valori predefiniti ai parametri
                report.Parameters(ResourceStringResolver.GetString(358652294)).Value = ReportCompanyData.GetLogo()

                'intestazione report
                report.Azi_RagioneSociale.Value = ReportCompanyData.GetDescription()
                report.Azi_CapCittaProv.Value = ReportCompanyData.GetCcp()
                report.Azi_Indirizzo.Value = ReportCompanyData.GetVia()
                report.Azi_TelEmail.Value = ReportCompanyData.GetContactInfo()

                Using prt As New ReportPrintTool(report)
                    prt.AutoShowParametersPanel = False
                    prt.ShowRibbonPreviewDialog(Startup.GetMainForm(), DevExpress.LookAndFeel.UserLookAndFeel.Default)
                End Using
            End Using
        End If

    End Sub

    Private Sub ShowSelectedRepairTotals()
        Dim repair As riparazione = ViewHelpers.GetFocusedRow(Of riparazione)(Me.RepairView)
        ' The menu flyout is hidden before the null check, so it closes even when no row is
        ' focused.
        Me.MenuFlyout.HideBeakForm()

        If (repair Is Nothing) Then
            DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(359022604), ResourceStringResolver.GetString(359022663), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ShowRepairTotals(repair)
    End Sub

    ''' <summary>
    ''' After confirmation, it reloads the repair, stamps the delivery date with the current time,
    ''' saves it, reloads it again, and refreshes the list.
    ''' </summary>
    Private Sub MarkSelectedRepairDelivered()
        Dim repair As riparazione = ViewHelpers.GetFocusedRow(Of riparazione)(Me.RepairView)

        If (Not repair Is Nothing) Then
            If (DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(359026503), ResourceStringResolver.GetString(359026427), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes) Then
                Me.XpoSession.Reload(repair)
                repair.dataRiconsegna = Date.Now
                repair.Save()
                Me.XpoSession.Reload(repair)

                Me.Repairs.Reload()
            End If
        End If
    End Sub

#End Region

#Region " Riparaz Avviso "

    Friend Sub SendRepairNotification(ByVal repair As riparazione)
        Using notifyForm As NotificationForm = New NotificationForm(repair)
            notifyForm.SetRepair(repair)
            Dim message As SmsMessage
            message = New SmsMessage
            ' The recipient name is the customer's secondary description when it is not blank;
            ' otherwise it is the main description. The mobile number is normalized before it is
            ' set.
            message.SetRecipientName(IIf(String.IsNullOrWhiteSpace(repair.cliente.descrizione2), repair.cliente.descrizione, repair.cliente.descrizione2))
            message.SetMobileNumber(PostRequest.NormalizeNumber(repair.cliente.mobile))
            message.SetCode(repair.codice)
            message.SetDescription(repair.descrizione)

            notifyForm.SetMessage(message)

            ' The notification form is shown with the prepared message and disposed afterwards.
            notifyForm.ShowDialog(Me.ParentForm)
        End Using
    End Sub

    Private Sub SendSelectedRepairNotification()

        Dim repair As riparazione = ViewHelpers.GetFocusedRow(Of riparazione)(Me.RepairView)
        If (Not repair Is Nothing) Then
            SendRepairNotification(repair)
        End If

    End Sub

#End Region

#Region " etichette "

    ''' <summary>
    ''' Prints labels for the focused row, or shows a warning when none is focused.
    ''' </summary>
    Private Sub PrintSelectedRepairLabels()

        'print etichette
        Dim repair As riparazione = ViewHelpers.GetFocusedRow(Of riparazione)(Me.RepairView)
        If (Not repair Is Nothing) Then
            PrintRepairLabels(repair)
        Else
            DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(359022663), ResourceStringResolver.GetString(359026386), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If

    End Sub

    ''' <summary>
    ''' The dialog supplies a template name and a count. When licensed, it loads the chosen template
    ''' if it exists, otherwise the default label template if that exists. When not licensed, it
    ''' shows a message and uses the built-in layout. Margin warnings are switched off on both the
    ''' tool and the report.
    ''' </summary>
    Friend Sub PrintRepairLabels(ByVal repair As riparazione)

        Using selectDialog As ReportSelectDialog = New ReportSelectDialog(ReportTypeResolver.eTIPI_REPORT.RIPARAZIONE_ETICHETTE)
            If selectDialog.ShowDialog(Me.ParentForm) = Windows.Forms.DialogResult.OK Then
                Using labels As New CaltevexCom.rptRiparazioneEtichette
                    Using coll As New XPCollection(Of riparazione)(repair.Session, False)
                        coll.Add(repair)
                        labels.DataSource = coll

                        Dim fileTemplate As String = selectDialog.GetSelectedName()
                        'impostazione layout predefinito
                        If LicenseManager.IsLicensed() Then
                            If Not String.IsNullOrWhiteSpace(fileTemplate) AndAlso System.IO.File.Exists(fileTemplate) Then
                                labels.LoadLayout(fileTemplate)

                            Else
                                fileTemplate = ReportDataBuilder.ResolveText(ResourceStringResolver.GetString(358710475), AppPaths.DocumentKind.RIPARAZIONE_ETICHETTE)
                                If File.Exists(fileTemplate) Then labels.LoadLayout(fileTemplate)

                            End If

                        Else
                            DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(359026231), ResourceStringResolver.GetString(358722985), MessageBoxButtons.OK, MessageBoxIcon.Information)

                        End If

                        Using prt As New ReportPrintTool(labels)
                            prt.PrintingSystem.ShowMarginsWarning = False
                            labels.PrintingSystem.ShowMarginsWarning = False
                            labels.ShowPrintMarginsWarning = False

                            ' BlankDetailCount is taken from the dialog's spin value.
                            labels.ReportPrintOptions.BlankDetailCount = selectDialog.GetSpinValue()

                            prt.ShowRibbonPreviewDialog(Startup.GetMainForm(), DevExpress.LookAndFeel.UserLookAndFeel.Default)
                        End Using

                    End Using
                End Using
            End If
        End Using

    End Sub

#End Region

#Region " riparazione: carico scheda e stampa con report specifico"

    ''' <summary>
    ''' There is no null check here; PrintRepairReport returns at once when the repair is Nothing.
    ''' </summary>
    Private Sub PrintSelectedRepairReport(ByVal layoutFile As String)
        Dim repair As riparazione = ViewHelpers.GetFocusedRow(Of riparazione)(Me.RepairView)
        Me.MenuFlyout.HideBeakForm()
        PrintRepairReport(repair, layoutFile)
    End Sub

    ''' <summary>
    ''' The flyout is hidden first, then the card is printed only when a row is focused.
    ''' </summary>
    Private Sub PrintSelectedRepairCard()

        'scheda riparazione sel
        Dim repair As riparazione = ViewHelpers.GetFocusedRow(Of riparazione)(Me.RepairView)
        Me.MenuFlyout.HideBeakForm()
        If repair Is Nothing Then Exit Sub
        PrintRepairCard(repair)
    End Sub

#End Region

End Class
