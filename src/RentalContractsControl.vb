''' <summary>
''' noleggio
''' </summary>
Public NotInheritable Class RentalContractsControl
    Implements IActivatable

    ''' <summary>
    ''' Runs on each activation: forces the contract grid to initialize, leaves the item detail view
    ''' read-only, and drops the session's identity map so cached objects are discarded. The
    ''' contract list is then reloaded, so it shows the stored data rather than instances left over
    ''' from an earlier visit.
    ''' </summary>
    Public Sub onActivate() Implements IActivatable.onActivate
        Me.ContractGrid.ForceInitialize()
        Me.ItemsDetailView.OptionsBehavior.ReadOnly = False
        Me.ItemsDetailView.OptionsBehavior.ReadOnly = True
        Me.DataSession.DropIdentityMap()
        CType(Me.ContractsCollection, DevExpress.Xpo.XPBaseCollection).Reload()
    End Sub

    Private Sub EditContractButton_Click(sender As Object, e As EventArgs) Handles EditContractButton.Click
        ' The edit, delete, print and close handlers all act on the row focused in the item detail
        ' view; a Nothing result ends the handler without doing anything.
        Dim contr As CALTEVEX.COM.dati.contratto = ViewHelpers.GetFocusedRow(Of CALTEVEX.COM.dati.contratto)(Me.ItemsDetailView)
        Dim c As CALTEVEX.COM.dati.contratto = contr
        If c Is Nothing Then Exit Sub
        ' Only an OK result copies the sign date, term, amount and notes from the dialog into the
        ' contract; any other result leaves the contract untouched.
        Using frm As New ContractArticlesForm(c)
        If frm.ShowDialog = DialogResult.OK Then
            c.dataStipula = frm.GetSignDate()
            c.cadenza = frm.GetTerm()
            c.importo = frm.GetAmount()
            c.note = frm.GetNotes()
            c.Save()
            ' After saving, the contract is re-read from the session, then its item collection and
            ' the grid's collection are reloaded so every view shows the stored values.
            Me.DataSession.Reload(c)
            CType(c.articoloInNoleggios, DevExpress.Xpo.XPBaseCollection).Reload()
            CType(Me.ContractsCollection, DevExpress.Xpo.XPBaseCollection).Reload()
        End If
        End Using
    End Sub

    Private Sub NewContractButton_Click(sender As Object, e As EventArgs) Handles NewContractButton.Click
        Dim c As CALTEVEX.COM.dati.cliente = Nothing
        Using frm As New CustomerPickerForm2
            If frm.ShowDialog(Me.ParentForm) = DialogResult.OK Then
                ' The customer is looked up by the GUID the picker returns; if no object has that
                ' key, c stays Nothing and the message below is shown.
                c = Me.DataSession.GetObjectByKey(Of CALTEVEX.COM.dati.cliente)(frm.GetSelectedGuid())
            Else
                Exit Sub
            End If
        End Using ' rimuove frm dalla memoria
        If c Is Nothing Then
            DevExpress.XtraEditors.XtraMessageBox.Show("Non hai selezionato nessun cliente !", "Documento da creare a cliente", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        'questo serve a creare un CONTRATTO vuoto e allinearlo a questo cliente	
        'in modo da gestirlo con il documento vuoto
        Dim contr As CALTEVEX.COM.dati.contratto = New CALTEVEX.COM.dati.contratto(Me.DataSession)
        contr.idCliente = c
        ' The grid reloads only when this dialog returns OK and its tdoc is set; Cancel leaves
        ' without a message.
        Using frm As New ClientDialog(Nothing, c)
            If frm.ShowDialog() = DialogResult.OK Then
                If Not (frm.tdoc Is Nothing) Then
                    CType(Me.ContractsCollection, DevExpress.Xpo.XPBaseCollection).Reload()
                Else
                    DevExpress.XtraEditors.XtraMessageBox.Show("Nessun documento creato !", "Documento da creare a cliente", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

            Else
                Exit Sub
            End If
        End Using 'rimuove frm da memoria
    End Sub

    ''' <summary>
    ''' Walks the contract's items from last to first because clearing idContratto can take an item
    ''' out of this association collection; counting upward would then skip items.
    ''' </summary>
    Private Shared Sub aux_liberaArticoli(ByVal c As CALTEVEX.COM.dati.contratto) ' caso di contratto cancellazione forzata
        Dim ari As CALTEVEX.COM.dati.articoloInNoleggio
        For index = c.articoloInNoleggios.Count - 1 To 0 Step -1
            ari = c.articoloInNoleggios(index)
            ' Only items whose stato is 0 are changed: each is set to 2, its address fields are
            ' cleared, it is detached from the contract and saved.
            If ari.stato = 0 Then
                ari.stato = 2
                ari.via = String.Empty
                ari.prov = String.Empty
                ari.city = String.Empty
                ari.cap = String.Empty
                ari.idContratto = Nothing
                ari.Save()
                ' A stock-movement failure only shows a message and the loop goes on; the item has
                ' already been saved by then.
                Try
                    If Not ari.idArticolo Is Nothing Then
                        If (ari.idArticolo.movimentaMagazzino) Then
                            Dim p As String = "Apertura contratto"
                            ' Adds one unit per freed item, and only for articles that move stock.
                            ArticleStock.AddStockMovement(ari.idArticolo, 1, p) 'libero quelli impegnati x clienti

                        End If
                    End If
                Catch ex As System.Exception
                    DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, "Movimento magazzino", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            End If
        Next
    End Sub
    'cancella un contratto
    Private Sub DeleteContractButton_Click(sender As Object, e As EventArgs) Handles DeleteContractButton.Click
        Dim contr As CALTEVEX.COM.dati.contratto = ViewHelpers.GetFocusedRow(Of CALTEVEX.COM.dati.contratto)(Me.ItemsDetailView)
        Dim c As CALTEVEX.COM.dati.contratto = contr
        If c Is Nothing Then Exit Sub
        If DevExpress.XtraEditors.XtraMessageBox.Show(String.Format("Stai eliminando il Contratto Num:{0} del: {1} per: {2}" & vbCrLf & "Sei sicuro?", c.num, c.dataStipula, c.idCliente.RagioneSociale), _
                                                      "Cancella contratto", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

            ' Items are freed before deletion, so they stay stored but are no longer linked to the
            ' deleted contract.
            aux_liberaArticoli(c)
            ' The contract is taken out of the grid's collection before Delete and Save, and the
            ' reload at the end refreshes the list from the store.
            Me.ContractsCollection.Remove(c)
            c.Delete()

            c.Save()
            CType(Me.ContractsCollection, DevExpress.Xpo.XPBaseCollection).Reload()
        End If
    End Sub

    Private Sub RefreshButton_Click(sender As Object, e As EventArgs) Handles RefreshButton.Click
        Dim contr As CALTEVEX.COM.dati.contratto = ViewHelpers.GetFocusedRow(Of CALTEVEX.COM.dati.contratto)(Me.ItemsDetailView)
        Dim c As CALTEVEX.COM.dati.contratto = contr
        If c Is Nothing Then Exit Sub
        Dim newUnit As DevExpress.Xpo.Session = Me.DataSession
        ' Prints the focused contract by its gid through the control's current session, passing an
        ' empty string and True.
        ContractService.PrintContract(newUnit, c.gid, String.Empty, True)
        Me.DataSession = newUnit
    End Sub
    ''' <summary>
    ''' Shared so callers can close a contract without this control: frees its items as above, then
    ''' stamps the actual return date with the current local time and saves.
    ''' </summary>
    Friend Shared Sub CloseContract(ByVal c As CALTEVEX.COM.dati.contratto)
        aux_liberaArticoli(c)
        c.dataRientroEffettiva = DateTime.Now
        c.Save()
    End Sub

    Private Sub CloseContractButton_Click(sender As Object, e As EventArgs) Handles CloseContractButton.Click
        Dim contr As CALTEVEX.COM.dati.contratto = ViewHelpers.GetFocusedRow(Of CALTEVEX.COM.dati.contratto)(Me.ItemsDetailView)
        Dim c As CALTEVEX.COM.dati.contratto = contr
        If c Is Nothing Then
            DevExpress.XtraEditors.XtraMessageBox.Show("Non hai selezionato un contratto !", "Vendita articoli", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        ' Nothing is closed unless the user answers Yes.
        If DevExpress.XtraEditors.XtraMessageBox.Show("Sicuro di vendere tutti gli articoli marcati con SI ?", "Vendita articoli", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            CloseContract(c)
        End If
    End Sub

End Class
