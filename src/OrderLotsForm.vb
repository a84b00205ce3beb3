' Stages the lots to load for one order: rows linking each order line to a stock lot live in a
' separate database reached through the form's own XPO data layer and session, while the final lot
' records and stock changes go through the caller's session `dsx`. The constructor builds the data
' layer and binds the staging collection to the grid, `AddOrderLine` seeds one row per order line,
' and the `Shown` handler filters the rows to `idOrdine`. Grid events then assign lots by lookup
' or by typing an expiry date, and let the user add or remove split rows. The save button checks
' lots and quantities, writes everything to `dsx`, and purges the staging rows.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Base
Imports CaltevexCom.tmp
Imports CALTEVEX.COM.dati
Imports DevExpress.Xpo.DB
Imports System.IO
Imports DevExpress.Xpo.Metadata
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraEditors.ViewInfo

Public NotInheritable Class OrderLotsForm
    ''' <summary>
    ''' Staging rows shown in the grid; with `DeleteObjectOnRemove` set, removing a row from this
    ''' collection also deletes it in `DataSession`.
    ''' </summary>
    Private WithEvents vwQtaDestinazione As XPCollection(Of ordineArticoliLotti)


    ''' <summary>
    ''' Shared by all instances and overwritten by each one that is built, so disposal goes through
    ''' `ownDataLayer` and never through this field.
    ''' </summary>
    Private Shared xpoDataLayer As IDataLayer
    ''' <summary>
    ''' The data layer created by this instance, released when the form is disposed.
    ''' </summary>
    Private ownDataLayer As IDataLayer = Nothing
    ''' <summary>
    ''' With this constructor `idOrdine` stays `Guid.Empty` and `dsx` stays `Nothing`.
    ''' </summary>
    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        Me.CreateXpoData()
    End Sub

    Dim idOrdine As Guid = Guid.Empty
    Dim dsx As Session = Nothing

    ''' <summary>
    ''' `idOrdine` drives the row filter applied when the form is shown; `dsx` is the session that
    ''' receives the lot records and stock changes on save.
    ''' </summary>
    Sub New(ByVal idOrdine As Guid, ByVal dsx As Session)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' `CreateXpoData` does not read `idOrdine` or `dsx`, so running it before they are
        ' assigned is harmless.
        Me.CreateXpoData()
        Me.idOrdine = idOrdine
        Me.dsx = dsx

    End Sub



    ''' <summary>
    ''' creazione del layer di accesso ai dati
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub CreateXpoData()
        ' The dictionary is seeded from the `ordine` type, and
        ' `AutoCreateOption.DatabaseAndSchema` lets XPO create the database and tables when they
        ' are missing.
        Dim dict As XPDictionary = New ReflectionDictionary()
        dict.CollectClassInfos(GetType(CaltevexCom.tmp.ordine))
        If Not Directory.Exists(AppPaths.GetCompanyDataPath()) Then
            Directory.CreateDirectory(AppPaths.GetCompanyDataPath())
        End If

        xpoDataLayer = XpoDefault.GetDataLayer(AppPaths.GetTertiaryConnectionString(), dict, AutoCreateOption.DatabaseAndSchema)
        ownDataLayer = xpoDataLayer

        ' init xpoData
        DataSession.Dispose()
        DataSession = Nothing
        ' The designer's `DataSession` is disposed and replaced by one bound to the new data
        ' layer, so the staging collection and every save of staging rows use the tertiary
        ' connection.
        DataSession = New Session(xpoDataLayer)
        DataSession.Connect()

        vwQtaDestinazione = New XPCollection(Of ordineArticoliLotti)
        vwQtaDestinazione.Session = Me.DataSession
        vwQtaDestinazione.DeleteObjectOnRemove = True

        ' `Reload` loads every stored staging row; narrowing them to this order only happens
        ' later, in the `Shown` handler.
        GridControl.DataSource = Me.vwQtaDestinazione
        Me.vwQtaDestinazione.Reload()

    End Sub


    ''' <summary>
    ''' Releases only the data layer this instance created, even if a later instance has since
    ''' replaced the shared `xpoDataLayer`.
    ''' </summary>
    Private Sub OrderLotsForm_Disposed(sender As Object, e As EventArgs) Handles MyBase.Disposed
        Dim _disposable As IDisposable = TryCast(ownDataLayer, IDisposable)
        If _disposable IsNot Nothing Then
            _disposable.Dispose()
        End If
        ownDataLayer = Nothing
    End Sub

    ''' <summary>
    ''' Does nothing when a staging row with the same `gidRiga` already exists, so calling it twice
    ''' for one order line adds no duplicate. A new row starts with `consegnato` and `daCaricare`
    ''' both equal to `quantita`; for example, 10 and 10 pass the per-article sum check. Because it
    ''' has no `idLotto`, it fails the lot check until a lot is chosen.
    ''' </summary>
    Friend Sub AddOrderLine(ByVal articolo As articolo, ByVal quantita As Decimal, ByVal gidRigaOrdine As Guid, ByVal gidOrdine As Guid)
        Dim _RigaGruppoCombinato As ordineArticoliLotti = Me.DataSession.FindObject(Of ordineArticoliLotti)(CriteriaOperator.Parse("gidRiga == ?", gidRigaOrdine))
        If _RigaGruppoCombinato Is Nothing Then
            _RigaGruppoCombinato = New ordineArticoliLotti(Me.DataSession)

            _RigaGruppoCombinato.idArticolo = articolo.idArticolo
            _RigaGruppoCombinato.gidArticolo = articolo.gid
            _RigaGruppoCombinato.desArticolo = articolo.descrizione
            _RigaGruppoCombinato.idLotto = Nothing
            _RigaGruppoCombinato.scadenza = Nothing
            _RigaGruppoCombinato.consegnato = quantita

            _RigaGruppoCombinato.daCaricare = quantita

            _RigaGruppoCombinato.gidOrdine = gidOrdine
            _RigaGruppoCombinato.gidRiga = gidRigaOrdine

            _RigaGruppoCombinato.Save()

            Me.vwQtaDestinazione.Add(_RigaGruppoCombinato)
        End If
    End Sub

    ''' <summary>
    ''' Copies the chosen lot's expiry, gid and id into the focused row, clears all three when the
    ''' lookup is emptied, and saves the row right away.
    ''' </summary>
    Private Sub collidLottoCaricoRepositoryItem_EditValueChanged(sender As Object, e As EventArgs) Handles LotLookup.EditValueChanged
        Dim _lookUpEdit As LookUpEdit = sender
        Dim _focusedObject As lotto = _lookUpEdit.Properties.GetDataSourceRowByKeyValue(_lookUpEdit.EditValue)

        Dim _rigaGruppoCombinato As ordineArticoliLotti = ViewHelpers.GetFocusedRow(Of ordineArticoliLotti)(Me.GridView)
        If _focusedObject IsNot Nothing Then
            _rigaGruppoCombinato.scadenza = _focusedObject.dataScadenza
            _rigaGruppoCombinato.gidLotto = _focusedObject.gid
            _rigaGruppoCombinato.idLotto = _focusedObject.idLotto
        Else
            _rigaGruppoCombinato.scadenza = Nothing
            _rigaGruppoCombinato.gidLotto = Nothing
            _rigaGruppoCombinato.idLotto = Nothing
        End If

        _rigaGruppoCombinato.Save()
    End Sub

    Dim gcListLOV As XPCollection(Of lotto) = Nothing

    Private Sub vis_gruppo_combinato_ShownEditor(sender As Object, e As EventArgs) Handles GridView.ShownEditor
        Dim _view As DevExpress.XtraGrid.Views.Grid.GridView = sender
        ' Each time the lot editor opens, its data source is replaced by a new collection on
        ' `LotSession` filtered by the row's article gid, so only that article's lots are offered.
        ' The collection is kept in `gcListLOV` so `HiddenEditor` can dispose it.
        If _view.FocusedColumn.FieldName = "idLotto" AndAlso TypeOf _view.ActiveEditor Is DevExpress.XtraEditors.LookUpEdit Then
            Dim lookupEdit As LookUpEdit = _view.ActiveEditor
            Dim rigaGruppoCombinato As ordineArticoliLotti = ViewHelpers.GetFocusedRow(Of ordineArticoliLotti)(Me.GridView)
            Dim lovCollection As XPCollection = lookupEdit.Properties.DataSource

            gcListLOV = New XPCollection(Of lotto)(Me.LotSession)
            gcListLOV.Criteria = CriteriaOperator.Parse("idArticolo.gid == ?", rigaGruppoCombinato.gidArticolo)
            lookupEdit.Properties.DataSource = gcListLOV
        ElseIf _view.FocusedColumn.Name = Me.ActionColumn.Name Then
            Dim selectedCombinato As ordineArticoliLotti = _view.GetFocusedRow
            Dim bEdit As ButtonEdit = _view.ActiveEditor
            If selectedCombinato.added Then
                bEdit.Properties.Buttons(0).Kind = ButtonPredefines.Minus
            Else
                bEdit.Properties.Buttons(0).Kind = ButtonPredefines.Plus
            End If
        End If

    End Sub

    ''' <summary>
    ''' Disposes the filtered lot collection built in `ShownEditor` once the lot editor closes.
    ''' </summary>
    Private Sub vis_gruppo_combinato_HiddenEditor(sender As Object, e As EventArgs) Handles GridView.HiddenEditor
        Dim _view As DevExpress.XtraGrid.Views.Grid.GridView = sender
        If _view.FocusedColumn.FieldName = "idLotto" Then
            If gcListLOV IsNot Nothing Then
                gcListLOV.Dispose()
                gcListLOV = Nothing
            End If
        End If

    End Sub

    ''' <summary>
    ''' Only sets `DialogResult` after the user confirms; a "No" leaves the form open.
    ''' </summary>
    Private Sub CancelButton_Click(sender As Object, e As EventArgs) Handles CancelButton.Click
        Dim result As DialogResult = XtraMessageBox.Show("Sei sicuro di voler uscire?", "ATTENZIONE", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If result = System.Windows.Forms.DialogResult.Yes Then
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        End If
    End Sub

    ''' <summary>
    ''' Despite its name, this runs on `Shown` and restricts the staging rows to the order passed
    ''' in.
    ''' </summary>
    Private Sub carico_Load(sender As Object, e As EventArgs) Handles MyBase.Shown
        Me.vwQtaDestinazione.Filter = CriteriaOperator.Parse("gidOrdine == ?", Me.idOrdine)
    End Sub

    ''' <summary>
    ''' Shows a message and returns `False` at the first problem found. It first rejects any row
    ''' with no `idLotto`. It then groups the rows by article and compares the total `consegnato`
    ''' with the total `daCaricare`. For example, an original row with consegnato 10 and daCaricare
    ''' 6 plus an added row with 0 and 3 gives 10 against 9, so the check fails.
    ''' </summary>
    Private Function controllaCaricatori() As Boolean
        ';-------------------------------------------------------------------
        ' Controllo se esistono righe senza lotto assegnato o con quantita caricate
        ' diverse da quelle consegnate per lo stesso articolo
        ';-------------------------------------------------------------------
        Dim _listRiga = (From _riga As ordineArticoliLotti In Me.vwQtaDestinazione
                         Where _riga.idLotto Is Nothing
                         Select _riga)

        If _listRiga.Count > 0 Then

            XtraMessageBox.Show("Esistono articoli senza lotto assegnato, controllare la riga in verde o editare la quantita ", "ATTENZIONE", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False

        End If

        Dim diffQuantita = (From g In Me.vwQtaDestinazione
                            Group g By g.gidArticolo Into h = Group
                            Select gidArticolo, quantitaConsegna = h.Sum(Function(x) x.consegnato), sumDifference = h.Sum(Function(x) x.daCaricare))

        For Each _item In diffQuantita

            If _item.quantitaConsegna <> _item.sumDifference Then
                ' The article is looked up in `LotSession` only to name it in the message.
                Dim _articoloOrdine = LotSession.GetObjectByKey(Of articolo)(_item.gidArticolo)
                If _articoloOrdine IsNot Nothing Then

                    XtraMessageBox.Show("Incogruenza fra quantita consegnate e caricate dell' articolo " & _articoloOrdine.idArticolo & " " & _articoloOrdine.descrizione & " da caricare:" & _item.quantitaConsegna & " caricato:" & _item.sumDifference & " controllare i caricatori", "ATTENZIONE", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Else
                    XtraMessageBox.Show("Incogruenza fra quantita consegnate e caricate - articolo non trovato - da caricare:" & _item.quantitaConsegna & " caricato:" & _item.sumDifference & " controllare i caricatori", "ATTENZIONE", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                End If
                Return False

            End If

        Next


        Return True
    End Function


    ''' <summary>
    ''' After the check passes, each staging row fetches its lot from `dsx` by `gidLotto`, applies a
    ''' stock change of `daCaricare` through `LotStockService`, and creates an `ordineLotto` tied to
    ''' the matching `ordineRig`, all in `dsx`. The staging rows are then deleted from
    ''' `DataSession`.
    ''' </summary>
    Private Sub btnGeneraCarico_Click(sender As Object, e As EventArgs) Handles SaveButton.Click

        ';-------------------------------------------------------------------
        ' Non mi fido dei caricatori appoggiati senza ordine di vendita, riverifico il sistema senza il caricatore
        ';-------------------------------------------------------------------
        If Not Me.controllaCaricatori() Then Exit Sub

        Try

            For Each riga As ordineArticoliLotti In vwQtaDestinazione
                Dim _lotto As lotto = Me.dsx.GetObjectByKey(Of lotto)(riga.gidLotto)

                LotStockService.ApplyStockChange(_lotto, riga.daCaricare, True, "lotto salvato da gruppo combinato", Nothing)

                Dim _rigaOrdine As ordineRig = Me.dsx.GetObjectByKey(Of ordineRig)(riga.gidRiga)
                Dim _nuovoOrdineLotto As New ordineLotto(Me.dsx)
                _nuovoOrdineLotto.idLotto = _lotto.idLotto
                _nuovoOrdineLotto.caricato = riga.daCaricare
                _nuovoOrdineLotto.ordineRig = _rigaOrdine
                _nuovoOrdineLotto.Save()

            Next

            '' svuoto la collection dei lotti trasposti sulla base dati
            Me.DataSession.Delete(Me.vwQtaDestinazione)
            ' `PurgeDeletedObjects` physically removes the rows marked deleted on the line above,
            ' instead of leaving them flagged in the staging database.
            Me.DataSession.PurgeDeletedObjects()

        Catch ex As Exception
            XtraMessageBox.Show("problema nella scrittura del documento, modifiche non salvate, controllare", "ERRORE", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Any exception in the loop or the purge closes the form with `Cancel`; `OK` is set
            ' only when everything ran without an exception.
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Return
        End Try

        Me.DialogResult = Windows.Forms.DialogResult.OK

    End Sub

    ''' <summary>
    ''' Runs when the expiry cell is edited and looks up lots in `LotSession` by the row's article
    ''' gid and the typed date. A single match is taken directly; several matches open
    ''' `ArticleLotPicker`, and cancelling it rejects the edit. No match offers to create a lot
    ''' through `LottoEditForm`, and declining rejects the edit. The found-lot branch sets `idLotto`
    ''' and `gidLotto` without calling `Save`.
    ''' </summary>
    Private Sub gruppo_combinato_grid_ValidatingEditor(sender As Object, e As BaseContainerValidateEditorEventArgs) Handles GridView.ValidatingEditor
        If GridView.FocusedColumn.Name = Me.ExpiryColumn.Name Then
            Dim selectedCombinato As ordineArticoliLotti = ViewHelpers.GetFocusedRow(Of ordineArticoliLotti)(Me.GridView)
            Dim xLotto As lotto = Nothing

            Dim vwLottoNegoziante As New XPCollection(Of lotto)(Me.LotSession, CriteriaOperator.Parse("idArticolo.gid == ? And dataScadenza == ?", selectedCombinato.gidArticolo, e.Value))
            If vwLottoNegoziante.Count = 1 Then
                xLotto = vwLottoNegoziante.Item(0)
            ElseIf vwLottoNegoziante.Count > 1 Then
                ' presenti doppio lotto, scelgo quello in ordine
                Using sceltaLotto As New ArticleLotPicker(selectedCombinato.gidArticolo, CDate(e.Value), "Articolo presente in più lotti, scegliere quale caricare")
                    If sceltaLotto.ShowDialog(Startup.GetMainForm()) = Windows.Forms.DialogResult.OK Then
                        ' The picked lot is reloaded by gid in `LotSession`, so it belongs to the
                        ' same session as the other lots.
                        xLotto = Me.LotSession.GetObjectByKey(Of lotto)(sceltaLotto.GetSelectedLot().gid)

                    Else
                        e.Valid = False
                        e.ErrorText = "Caricare doppio articolo"
                        Exit Sub
                    End If
                End Using
            End If

            If xLotto Is Nothing Then
                If XtraMessageBox.Show("Non esiste nessun lotto dell'articolo selezionato, vuoi inserirlo?", "ATTENZIONE", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    Dim nuovoLotto As New lotto(Me.LotSession)
                    Dim _articolo = Me.LotSession.GetObjectByKey(Of articolo)(selectedCombinato.gidArticolo)
                    nuovoLotto.idArticolo = _articolo
                    nuovoLotto.dataScadenza = CDate(e.Value)
                    Using comboLotti As New LottoEditForm(nuovoLotto, _articolo)
                        ' The amount field is disabled, so the new lot is created with the article
                        ' and expiry only.
                        comboLotti.GetAmountEdit().Enabled = False
                        If comboLotti.ShowDialog = Windows.Forms.DialogResult.OK Then
                            ' The new lot joins `LotSource` and is written into the row only when
                            ' the edit dialog returns `OK`.
                            Me.LotSource.Add(nuovoLotto)
                            selectedCombinato.idLotto = nuovoLotto.idLotto
                            selectedCombinato.scadenza = nuovoLotto.dataScadenza
                            selectedCombinato.gidLotto = nuovoLotto.gid
                            selectedCombinato.Save()
                        End If
                    End Using
                Else
                    e.Valid = False
                    e.ErrorText = "Inserire un lotto"
                End If
            Else
                selectedCombinato.idLotto = xLotto.idLotto
                selectedCombinato.gidLotto = xLotto.gid
            End If
        End If
    End Sub


    ''' <summary>
    ''' The button kind drawn or set for the row decides the action: `Plus` adds a split row,
    ''' anything else tries to remove one.
    ''' </summary>
    Private Sub ToggleEdit_Click(sender As Object, e As EventArgs) Handles ToggleEdit.Click
        Dim bEditor As ButtonEdit = TryCast(sender, ButtonEdit)
        If Not bEditor Is Nothing Then
            If bEditor.Properties.Buttons(0).Kind = ButtonPredefines.Plus Then
                AddLOTTO()
            Else
                RemoveLOTTO()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Adds a sibling row for the same article and order line with `consegnato` and `daCaricare`
    ''' both 0 and `added` set to `True`. The article's total delivered quantity stays the same, and
    ''' only the `daCaricare` the user enters counts toward the save check. Reloading inside
    ''' `BeginUpdate`/`EndUpdate` keeps the grid from repainting mid-change.
    ''' </summary>
    Private Sub AddLOTTO()
        If XtraMessageBox.Show("Vuoi aggiungere una riga?", "Add Riga", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.No Then Exit Sub

        Dim nuovoLOTTO As New ordineArticoliLotti(Me.DataSession)
        Dim selectedCombinato As ordineArticoliLotti = ViewHelpers.GetFocusedRow(Of ordineArticoliLotti)(Me.GridView)
        nuovoLOTTO.idArticolo = selectedCombinato.idArticolo
        nuovoLOTTO.gidArticolo = selectedCombinato.gidArticolo
        nuovoLOTTO.desArticolo = selectedCombinato.desArticolo
        nuovoLOTTO.idLotto = Nothing
        nuovoLOTTO.scadenza = Nothing
        nuovoLOTTO.consegnato = 0
        nuovoLOTTO.daCaricare = 0
        nuovoLOTTO.gidOrdine = selectedCombinato.gidOrdine
        nuovoLOTTO.gidRiga = selectedCombinato.gidRiga
        nuovoLOTTO.added = True
        nuovoLOTTO.Save()

        Me.vwQtaDestinazione.Add(nuovoLOTTO)
        Try
            Me.GridView.BeginUpdate()

            Me.vwQtaDestinazione.Reload()
        Finally
            Me.GridView.EndUpdate()
        End Try

    End Sub

    ''' <summary>
    ''' Only rows flagged `added` can be removed, so the seeded rows that carry the delivered
    ''' quantity stay in place. `Remove` already deletes the row through `DeleteObjectOnRemove`;
    ''' `Delete` is also called explicitly.
    ''' </summary>
    Private Sub RemoveLOTTO()
        Dim _lotto As ordineArticoliLotti = ViewHelpers.GetFocusedRow(Of ordineArticoliLotti)(Me.GridView)

        If Not _lotto.added Then
            XtraMessageBox.Show("Articolo non aggiunto, non può essere rimosso.", "Remove lotto", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        If XtraMessageBox.Show("Sei sicuro di voler rimuovere la riga del lotto ?", "Remove lotto", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.No Then
            Exit Sub
        End If
        Me.vwQtaDestinazione.Remove(_lotto)
        _lotto.Delete()

        Me.vwQtaDestinazione.Reload()
    End Sub


    ''' <summary>
    ''' Paints each row's action button as `Minus` or `Plus` according to `added`, because
    ''' `ShownEditor` only changes the kind of the editor that is currently active.
    ''' </summary>
    Private Sub vis_gruppo_combinato_RowCellStyle(sender As Object, e As RowCellCustomDrawEventArgs) Handles GridView.CustomDrawCell
        If e.Column.Name = Me.ActionColumn.Name Then
            Dim _lotto As ordineArticoliLotti = Me.GridView.GetRow(e.RowHandle)
            ' The cast assumes the action column's cell is drawn by a button editor whose first
            ' right button is the toggle.
            Dim viewInfo As ButtonEditViewInfo = CType(e.Cell, GridCellInfo).ViewInfo

            If _lotto.added Then
                viewInfo.RightButtons(0).Button.Caption = "sdddd"
                viewInfo.RightButtons(0).Button.Kind = ButtonPredefines.Minus
            Else
                viewInfo.RightButtons(0).Button.Kind = ButtonPredefines.Plus
            End If

        End If
    End Sub

End Class
