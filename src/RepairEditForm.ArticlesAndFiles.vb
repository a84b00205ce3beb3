' Manages the repair edit form's article rows and attached file rows, and saves the record.
' Articles come from a selection dialog, a description search, or a newly created article. All
' three paths go through AddArticleRow, which appends to ArticleRows and refreshes the grid.
' Removing a row that already has a gid records that gid in _deletedArticleIds, and file rows work
' the same way with FileRows and _deletedFileIds. SaveRecord runs inside a nested unit of work,
' gives a new record a gid, creation date and sequence number, and releases and clears the unit of
' work in its Finally block.
Imports CALTEVEX.COM.dati
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class RepairEditForm
    Inherits ToolbarForm


#Region " DICHIARAZIONI "

    Private listaArticoli As List(Of clsRiparazioneArticolo) 'contiene i dettagli 
#End Region

#Region " PROCEDURE & FUNZIONI "

    ''' <summary>
    ''' Gestisce il salvataggio dell'entità
    ''' </summary>
    Friend Sub SaveRecord(ByRef obj As BASE_ALL, ByRef bContinueOperation As Boolean)
        ' Starts as False so the caller sees a failure unless the commit path reaches its last
        ' step.
        bContinueOperation = False
        'crea la nuova sessione su cui lavorare soltanto se non è già stata creata in precedenza
        If UnitOfWork Is Nothing Then UnitOfWork = GetSession().BeginNestedUnitOfWork()
        ' Created only for a new record. It stays Nothing on an update, so the post-commit Save
        ' and the Dispose in Finally are skipped.
        Dim idCliente As SequenceCounter = Nothing
        Dim bDaIncrementare As Boolean
        Try
            'Gestisco la maschera normalmente
            If obj.gid = Guid.Empty Then
                ' An empty gid marks a new record. bDaIncrementare lets both error handlers reset
                ' the gid to Empty, so a retry treats the record as new again and draws a fresh
                ' number.
                obj.gid = Guid.NewGuid
                obj.dataCreazione = DateTime.Now
                bDaIncrementare = True
                ' The counter is bound to the nested unit of work's data layer. Its incremented
                ' value becomes idCliente, so on this path obj must be a cliente; otherwise the
                ' cast throws and the general handler catches it.
                idCliente = New SequenceCounter(CType(UnitOfWork.DataLayer, IDataLayer), "cliente", "idCliente", Guid.Empty)
                CType(obj, cliente).idCliente = idCliente.Increment(False)
            End If
            obj.dataUltimaModifica = DateTime.Now
            ' The counter is saved only after CommitChanges succeeds, so a failed commit does not
            ' persist the consumed number.
            obj.Save()
            'Commit della transazione
            UnitOfWork.CommitChanges()
            ' ok
            If Not idCliente Is Nothing Then
                idCliente.Save()
            End If
            bContinueOperation = True
        Catch ex As DevExpress.Xpo.DB.Exceptions.ConstraintViolationException
            ' A constraint violation is reported with the same message as other errors.
            ' bContinueOperation is still False from the start of the method.
            Dim reporter As New ErrorReporter(My.Resources.Messaggi.err_precisa_inserimento, ex, My.Resources.Messaggi.msg_titolo_errore)
            reporter.ShowErrorDialog(True)
            'rollback automatico
            If bDaIncrementare Then
                obj.gid = Guid.Empty
            End If
        Catch ex As Exception
            'se metto in bContinueOperation = False allora viene aperto un pannello con il messaggio di errore del SAVE che altrimenti sarebbe ignorato
            Dim reporter As New ErrorReporter(My.Resources.Messaggi.err_precisa_inserimento, ex, My.Resources.Messaggi.msg_titolo_errore)
            reporter.ShowErrorDialog(True)
            If bDaIncrementare Then
                obj.gid = Guid.Empty
            End If
            bContinueOperation = False
        Finally
            'Rilascio la transazione
            UnitOfWork.release()
            ' Clearing the field makes the next call open a fresh nested unit of work instead of
            ' reusing the released one.
            UnitOfWork = Nothing
            If Not idCliente Is Nothing Then
                idCliente.Dispose()
                idCliente = Nothing
            End If
        End Try
    End Sub

#End Region

#Region " GESTIONE EVENTI "


#Region "DETTAGLI RIPARAZIONE"

    ''' <summary>
    ''' Multi-select is turned on only when ctlEmissioneDocumento.LoadMultiSelect allows it. In
    ''' multi mode each selected id is looked up and ids that no longer resolve are skipped. Single
    ''' mode passes the looked-up article straight to AddArticleRow.
    ''' </summary>
    Private Sub AddArticleClick(ByVal sender As Object, ByVal e As EventArgs) Handles _saveButton.Click

        Using win As New ArticleSelectionForm2
            win.EnableMultiSelect(ctlEmissioneDocumento.LoadMultiSelect())
            If win.ShowDialog(Me) = DialogResult.OK Then
                If win.IsMultiSelect() Then
                    'Inserimento prodotti ricerca articolo
                    For Each id As Guid In win.SelectedIds()
                        Dim art As articolo = GetSession().GetObjectByKey(Of articolo)(id)
                        If Not art Is Nothing Then AddArticleRow(art)
                    Next
                Else
                    'Inserimento prodotto ricerca prodotto
                    Dim art As articolo = GetSession().GetObjectByKey(Of articolo)(win.SelectedGuid())
                    AddArticleRow(art)

                End If
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Wraps the article in a new detail built with the argument 1 and refreshes the grid. It then
    ''' clears and refocuses the barcode box so the next code can be typed at once.
    ''' </summary>
    Private Sub AddArticleRow(ByVal art As articolo)
        Dim det As New clsRiparazioneArticolo(art, 1)
        ' Because the gid stays empty, RemoveArticleClick does not queue this row for deletion if
        ' it is removed before saving.
        det.gid = Guid.Empty 'così viene salvato in base al riferimento al documento
        ArticleRows.Add(det)
        GetRecordsGridView.RefreshData()
        cmpCodiceABarre.Text = String.Empty
        cmpCodiceABarre.Focus()
    End Sub

    ''' <summary>
    ''' aggiunge un dettaglio alla lista
    ''' </summary>
    Private Sub AddArticleByCode(ByVal sender As Object, ByVal e As EventArgs) Handles _clearButton.Click
        If String.IsNullOrWhiteSpace(cmpCodiceABarre.Text) Then Return

        Dim arti As articolo = Nothing
        ' The text is passed as a parameter, so it is never parsed as criteria. Typing "abc"
        ' matches any barcode whose linked article description contains "abc", and FindObject
        ' returns a single match.
        Dim cod As CodiciABarre = GetSession().FindObject(Of CodiciABarre)(CriteriaOperator.Parse("articolo.descrizione LIKE '%' + ? + '%'", cmpCodiceABarre.Text))
        ' With no barcode match, the search falls back to article descriptions. If that also
        ' fails, a warning is shown and focus returns to the box with no row added.
        If cod Is Nothing Then
            arti = GetSession().FindObject(Of articolo)(CriteriaOperator.Parse("descrizione LIKE '%' + ? + '%'", cmpCodiceABarre.Text))
            If arti IsNot Nothing Then
                'ok
                AddArticleRow(arti)
            Else
                XtraMessageBox.Show(My.Resources.Messaggi.err_articolo_sconosciuto, My.Resources.Messaggi.msg_titolo_attenzione, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                cmpCodiceABarre.Focus()
                Return
            End If
        Else
            AddArticleRow(cod.idArticolo())
        End If
    End Sub

    ''' <summary>
    ''' Only rows already saved (non-empty gid) are queued for deletion.
    ''' BeginDataUpdate/EndDataUpdate make the grid refresh once after the removal.
    ''' </summary>
    Private Sub RemoveArticleClick(ByVal sender As Object, ByVal e As EventArgs) Handles DeleteButtonEdit.ButtonClick
        ''recupero la riga selezionata nella griglia
        Dim Det As clsRiparazioneArticolo = ViewHelpers.GetFocusedRow(Of clsRiparazioneArticolo)(GetRecordsGridView)
        If Det IsNot Nothing Then
            If Det.gid <> Guid.Empty Then _deletedArticleIds.Add(Det.gid)
            GetRecordsGridView.BeginDataUpdate()
            ArticleRows.Remove(Det)
            GetRecordsGridView.EndDataUpdate()
        End If
    End Sub

    ''' <summary>
    ''' Stamps the focused row's dataModifica whenever the grid reports that a row was committed.
    ''' </summary>
    Private Sub StampArticleModified(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles _recordsGridView.RowUpdated
        Dim riga As clsRiparazioneArticolo = ViewHelpers.GetFocusedRow(Of clsRiparazioneArticolo)(GetRecordsGridView)
        If riga IsNot Nothing Then riga.dataModifica = DateTime.Now
    End Sub
    ''' <summary>
    ''' Looks for articles whose description contains AppPaths.GetVersionLabel(). With none, it
    ''' tries SeedArticles, ignoring any exception, shows a message and returns without adding a
    ''' row. Otherwise it reuses the first match as the base for the new article.
    ''' </summary>
    Friend Sub CreateNewArticle()
        Dim ses As Session = GetSession()
        Dim articolo As articolo = Nothing
        Dim coll As XPCollection(Of articolo) = New XPCollection(Of articolo)(ses, CriteriaOperator.Parse("descrizione LIKE '%' + ? + '%'", AppPaths.GetVersionLabel()))
        Dim nPagine As Integer = coll.Count
        If nPagine = 0 Then
            'in questo caso può essere un cliente che è subentrato nell'uso del programma e in molti casi non ha ancora messo il prodotto NOT SOLD
            Try
                Startup.SeedArticles(GetSession())
            Catch
            End Try
            XtraMessageBox.Show(My.Resources.Messaggi.err_no_articoli, My.Resources.Messaggi.msg_titolo_attenzione, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        Else
            articolo = coll(0)
            ' Description and both prices are blanked before the dialog opens, so it starts empty
            ' rather than showing the matched article's values.
            articolo.descrizione = String.Empty
            articolo.listinoVendita = 0
            articolo.listinoVenditaIvato = 0

            Using win As New ArticleEditDialog(articolo, GetSession())
                If win.ShowDialog(Me.ParentForm) = DialogResult.OK Then
                    ' Fields are copied back only when the dialog closes with OK and its selection
                    ' mode is ArticleOptionKind.OK. Any other mode shows the association-failed
                    ' message.
                    If win.GetSelectionMode() = ArticleStock.ArticleOptionKind.OK Then
                        articolo.idCodiceIVA = win.GetSelectedVatCode()
                        articolo.listinoVendita = win.GetGrossPrice()
                        articolo.listinoVenditaIvato = win.GetNetPrice()
                        articolo.idDipartimento = win.GetSelectedDepartment()
                        articolo.descrizione = win.GetTitleText()
                        ' The till description is the full description cut down to
                        ' ArticleStock.GetDefaultLabelCount() characters.
                        articolo.descrizioneCassa = DateFormatter.Truncate(articolo.descrizione, ArticleStock.GetDefaultLabelCount())
                        UnitCost = win.GetRatePercent()
                        AddArticleRow(articolo)
                    Else
                        XtraMessageBox.Show(My.Resources.Messaggi.err_associazione_articolo_non_riuscita, My.Resources.Messaggi.msg_titolo_attenzione, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                End If
            End Using
        End If
    End Sub
    Private Sub NewArticleClick(ByVal sender As Object, ByVal e As EventArgs) Handles _cancelButton.Click
        CreateNewArticle()
    End Sub

    ''' <summary>
    ''' Reacts only when the edited column has the same name as GetDateColumn. It then recomputes
    ''' listino from listinoIvato and percIva through PriceMath.RemoveVat, or reports an error if no
    ''' focused row is found.
    ''' </summary>
    Private Sub ArticleCellChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles _recordsGridView.CellValueChanged

        If e.Column.Name = GetDateColumn.Name Then
            Dim riga As clsRiparazioneArticolo = ViewHelpers.GetFocusedRow(Of clsRiparazioneArticolo)(GetRecordsGridView)
            If riga IsNot Nothing Then
                riga.listino = PriceMath.RemoveVat(riga.listinoIvato, riga.percIva)
            Else
                Dim reporter As New ErrorReporter("Non ho trovato riga:", Nothing, My.Resources.Messaggi.msg_titolo_errore)
                reporter.ShowErrorDialog(True)
            End If
        End If
    End Sub

#End Region

#Region "GESTIONE FILES"
    ''' <summary>
    ''' Cancella on delete il file
    ''' </summary>
    Private Sub RemoveFileClick(ByVal sender As Object, ByVal e As EventArgs) Handles _openListButton.Click
        ' Deletion needs confirmation; answering No leaves the list unchanged.
        Dim riga As clsRiparazioneFile = ViewHelpers.GetFocusedRow(Of clsRiparazioneFile)(grdFileView)
        If riga IsNot Nothing Then
            If XtraMessageBox.Show(My.Resources.Messaggi.msg_cancella_file, My.Resources.Messaggi.msg_titolo_conferma, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Return
            ' As with articles, only files that already have a gid are queued for deletion.
            If riga.gid <> Guid.Empty Then _deletedFileIds.Add(riga.gid)
            grdFileView.BeginDataUpdate()
            FileRows.Remove(riga)
            grdFileView.EndDataUpdate()
        End If
    End Sub

    Private Sub AddFilesClick(ByVal sender As Object, ByVal e As EventArgs) Handles _openLinkButton.Click
        Using dlg As New OpenFileDialog
            ' The dialog filter is built by concatenating two helper texts with two resource
            ' strings.
            dlg.Filter = ViewHelpers.GetLabelText() & My.Resources.Fornitori.supportati & ViewHelpers.GetTitleText() & My.Resources.Fornitori.sql_vuoto
            dlg.CheckPathExists = True
            dlg.Multiselect = True
            If dlg.ShowDialog(Me) = DialogResult.OK Then
                'apre ciascun file selezionato
                For Each nomeFile As String In dlg.FileNames
                    ' Each selected file is added as a row, and the grid is refreshed once after
                    ' the loop rather than per file.
                    AddFile(nomeFile)
                Next
                grdFileView.RefreshData()
            End If
        End Using
    End Sub

    ''' <summary>
    ''' For "C:\doc\foto.jpg" the row is created with "foto" and "foto.jpg". fullPath keeps the
    ''' source path, which OpenFileClick uses until the file is saved.
    ''' </summary>
    Private Sub AddFile(ByVal fname As String)
        Dim onlyFileName As String = IO.Path.GetFileName(fname)
        Dim f As New clsRiparazioneFile(IO.Path.GetFileNameWithoutExtension(onlyFileName), onlyFileName)
        f.fullPath = fname
        FileRows.Add(f)
    End Sub

    Private Sub OpenFileClick(ByVal sender As Object, ByVal e As EventArgs) Handles _historyButtonRepository.ButtonClick
        'recupero il selezionato
        Dim riga As clsRiparazioneFile = ViewHelpers.GetFocusedRow(Of clsRiparazioneFile)(grdFileView)
        If riga IsNot Nothing Then
            'il percorso dei file è: Application.Values.AppDataFolder\NomeAzienda\Riparazioni

            'Se siamo in un aggiornamento e il file non è stato ancora salvato allora la sua path è nel corrispondente campo
            Dim fname As String = String.Empty
            ' The original fullPath is used while either the repair or this file row is unsaved.
            ' Otherwise the path is the document folder, then the repair codice, then nomeFile;
            ' for example, D:\Docs with R001 and foto.jpg gives D:\Docs\R001\foto.jpg.
            If DirectCast(DirectCast(Repair, BASE_ALL), BASE_ALL).gid = Guid.Empty Then
                fname = riga.fullPath
            Else
                If riga.gid = Guid.Empty Then
                    fname = riga.fullPath
                Else
                    fname = IO.Path.Combine(RepairInvoicing.GetDocumentFolderSetting(), Repair.codice, riga.nomeFile)
                End If
            End If
            ' Process.Start opens the file with its associated program. A missing file shows a
            ' warning instead of raising an exception.
            If IO.File.Exists(fname) Then
                Process.Start(fname)
            Else
                XtraMessageBox.Show(My.Resources.Messaggi.err_no_file_path, My.Resources.Messaggi.msg_titolo_attenzione, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        End If
    End Sub


#End Region

    ''' <summary>
    ''' Delegates conversion of the editor's value to ViewHelpers.ParseCurrencyEdit, which works on
    ''' the event arguments.
    ''' </summary>
    Private Sub FormatEditValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ConvertEditValueEventArgs)
        ViewHelpers.ParseCurrencyEdit(e)
    End Sub

#End Region


#Region " FUNZIONI & PROCEDURE "

    ''' <summary>
    ''' Moves keyboard focus to the description item through the layout control's focus helper.
    ''' </summary>
    Private Sub FocusDescription()
        LayoutControl1.FocusHelper.FocusElement(GetDescriptionItem, True)
    End Sub

    ''' <summary>
    ''' Passes straight to AppHelpers.SaveEntity with Nothing as its third argument.
    ''' DebuggerStepThrough makes the debugger step over this wrapper.
    ''' </summary>
    <DebuggerStepThrough()>
    Private Shared Sub ReadSaveState(ByRef obj As BASE_ALL, ByRef bContinueOperation As Boolean)
        AppHelpers.SaveEntity(obj, bContinueOperation, Nothing)
    End Sub

    ''' <summary>
    ''' Identical to ReadSaveState: it calls AppHelpers.SaveEntity with the same arguments.
    ''' </summary>
    <DebuggerStepThrough()>
    Private Shared Sub WriteSaveState(ByRef obj As BASE_ALL, ByRef bContinueOperation As Boolean)
        AppHelpers.SaveEntity(obj, bContinueOperation, Nothing)
    End Sub

#End Region


End Class
