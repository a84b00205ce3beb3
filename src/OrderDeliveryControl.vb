' Lets an operator pick an order, review its rows in a grid and confirm delivery, which adjusts
' each article's ordered quantity and stock and then marks the order chiuso. Choosing an order in
' the lookup filters the OrderRows collection. The process button checks the delivered quantities
' and sets mUseLotti and mAdminMode from the license status. It then gathers rows with expiring
' articles into an OrderLotsForm dialog before walking every row to update stock. All reads and
' writes share the control's Session, which onActivate clears so data is fetched fresh.
Imports DevExpress.XtraEditors
Imports CALTEVEX.COM.dati

Public NotInheritable Class OrderDeliveryControl
    Implements IActivatable
    Public Sub New()

        ' Progettazione Windows Form richiede questa chiamata.
        InitializeComponent()

        Me.SupplierColumn.Visible = TagliaService.can_vedere
        ' Quantity visibility copies the supplier column, so both follow TagliaService.can_vedere
        ' together.
        Me.QuantityColumn.Visible = Me.SupplierColumn.Visible
        Me.StatusColumn.Visible = TagliaService.can_vedere_prezzi

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().

    End Sub

    Public Sub onActivate() Implements IActivatable.onActivate
        ' Dropping the identity map makes the session forget cached objects, so the reloaded
        ' lookup and later GetObjectByKey calls read current database values rather than stale
        ' instances.
        Me.LookUpEdit.EditValue = Nothing
        Me.Session.DropIdentityMap()
        Me.LookUpSource.Reload()
    End Sub

    Private Sub LookUpEdit_EditValueChanged(sender As Object, e As EventArgs) Handles LookUpEdit.EditValueChanged
        Try
            ' Grid repainting is suspended while criteria change; the Finally EndUpdate runs even
            ' when the lookup fails, so the grid is never left frozen.
            Me.GridControl.BeginUpdate()
            Dim toRtn As CALTEVEX.COM.dati.ordineTes = Me.Session.GetObjectByKey(Of CALTEVEX.COM.dati.ordineTes)(Me.LookUpEdit.EditValue)
            ' Limits rows to those whose ordine.gid matches the selected header, using the same
            ' Session that feeds OrderRows.
            Me.OrderRows.Criteria = DevExpress.Data.Filtering.CriteriaOperator.Parse("[ordine.gid] = ?", toRtn)

            If Not (toRtn Is Nothing) Then
                ' While the found header is still loading, the message loop is pumped so the UI
                ' keeps responding.
                Do Until toRtn.IsLoading = False
                    System.Windows.Forms.Application.DoEvents()
                Loop
            End If
            ' Rows are loaded only after the new criteria are in place.
            Me.OrderRows.LoadingEnabled = True
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show("Errore nella ricerca degli ordini", "problema", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Me.GridControl.EndUpdate()
        End Try
    End Sub

    Private Function controlla() As Boolean
        Try
            ' Returns True as soon as any row has a delivered quantity above zero; if none does,
            ' including an empty row set, the user's answer decides.
            For Each cur As CALTEVEX.COM.dati.ordineRig In Me.OrderRows
                If cur.qtaConsegnata > 0 Then
                    Return True
                End If
            Next
            If DevExpress.XtraEditors.XtraMessageBox.Show("Attenzione: non hai confermato le quantità consegnate per queste righe d'ordine. Proseguire ugualmente?", "Attenzione", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
                Return True
            Else
                Return False
            End If
        Catch eee As Exception
            Return True
        End Try
    End Function

    ''' <summary>
    ''' Both flags are set on each process run from the license status; mAdminMode decides whether
    ''' stock movements keep the last used revision.
    ''' </summary>
    Dim mUseLotti, mAdminMode As Boolean
    ''' <summary>
    ''' Lot dialog, created only when an expiring article is found and disposed in Finally, so each
    ''' run starts with a new one.
    ''' </summary>
    Dim m_Host As OrderLotsForm = Nothing
    Private Sub ProcessButton_Click(sender As Object, e As EventArgs) Handles ProcessButton.Click
        If Me.LookUpEdit.EditValue Is Nothing Then
            DevExpress.XtraEditors.XtraMessageBox.Show("Seleziona prima un ordine", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ' Focus is moved through BeginInvoke so it happens after the message box closes and
            ' the click handler returns.
            Me.BeginInvoke(New MethodInvoker(Sub() Me.LayoutControl.FocusHelper.FocusElement(Me.LookUpItem, True)))
            Exit Sub
        Else
            If controlla() = False Then
                Exit Sub
            End If
            If DevExpress.XtraEditors.XtraMessageBox.Show("Confermi l'aggiornamento della disponibilità di queste risorse?", "Operazione", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                Dim statoLicenza As LicenseStatus
                Try
                    statoLicenza = LicenseService.GetLicenseStatus(20UI, 14UI, True, False)
                Catch ex As Exception
                    ' A failing license check is treated like a disallowed state.
                    statoLicenza = LicenseStatus.Invalid
                    mUseLotti = False
                    mAdminMode = True
                End Try
                ' An allowed state sets mUseLotti, and admin mode then depends only on whether the
                ' clock has expired.
                If AppPaths.IsStateAllowed(statoLicenza) Then
                    mUseLotti = True
                    If AppPaths.IsClockExpired() Then
                        mAdminMode = True
                    Else
                        mAdminMode = False
                    End If
                Else
                    mUseLotti = False
                    mAdminMode = True
                End If
                ' Example: allowed license and unexpired clock give mAdminMode False, so this is
                ' True; every other path passes False.
                Dim conservaUltimaRevisioneImpiegata As Boolean = Not mAdminMode

                Startup.GetMainForm().ShowProgress()
                Startup.GetMainForm().SetWaitCaption("Aggiornamento risorse in corso")
                ' The key is kept so later rows can be checked against it and the header fetched
                ' after the lookup is cleared.
                Dim gid_ordine_visualizza As Guid = Me.LookUpEdit.EditValue
                Dim contatore As Integer = 1
                Dim toLoad As Integer = Me.OrderRows.Count
                Try
                ' First pass: rows whose article has scade set go to one shared dialog with their
                ' delivered quantity; the dialog is built with the first such row's order gid.
                For Each cur As CALTEVEX.COM.dati.ordineRig In Me.OrderRows
                    If cur.articolo.scade Then
                        If m_Host Is Nothing Then
                            m_Host = New OrderLotsForm(cur.ordine.gid, Me.Session)
                        End If
                        m_Host.AddOrderLine(cur.articolo, cur.qtaConsegnata, cur.gid, cur.ordine.gid)
                    End If
                Next
                If Not m_Host Is Nothing Then
                    Startup.GetMainForm().CloseWaitForm()
                    ' The wait form is closed so the modal dialog can be used; cancelling it
                    ' leaves before any article is changed.
                    If m_Host.ShowDialog <> Windows.Forms.DialogResult.OK Then
                        m_Host.Dispose()
                        m_Host = Nothing
                        Exit Sub
                    Else
                        Startup.GetMainForm().ShowProgress()
                    End If
                End If

                ' Second pass; a row from another order throws into the Catch, stopping the
                ' remaining rows while earlier ones stay saved.
                For Each cur As CALTEVEX.COM.dati.ordineRig In Me.OrderRows
                    If cur.ordine.gid <> gid_ordine_visualizza Then
                        Throw New System.Exception("Fatal error")
                    Else
                        Startup.GetMainForm().SetWaitDescription(String.Format("Elaborazione {0} di {1}", contatore, toLoad))
                        contatore += 1
                        Dim reloaded As articolo = Me.Session.GetObjectByKey(Of articolo)(cur.articolo.gid)
                        Me.Session.Reload(reloaded) 'Ricarico qui perchè la valuation di mag  fa un po di magheggi
                        Dim risorsa_cur As CALTEVEX.COM.dati.articolo = reloaded
                        ' Example: ordinato 50 and qtaOrdinata 20 leaves 30; the full ordered
                        ' quantity is removed whatever was delivered.
                        risorsa_cur.ordinato -= cur.qtaOrdinata
                        reloaded.Save()
                        ' Expiring articles were handed to the lot dialog, so only non-expiring
                        ' ones with a delivery above zero get a stock movement here.
                        If cur.qtaConsegnata > 0 AndAlso Not reloaded.scade Then
                            ArticleStock.RecordStockMovement(reloaded, cur.qtaConsegnata, True, conservaUltimaRevisioneImpiegata, "Conferma di consegna", Nothing)
                        End If
                    End If
                Next
                Startup.GetMainForm().CloseWaitForm()
                Dim ordineChiuso As ordineTes = Me.Session.GetObjectByKey(Of ordineTes)(gid_ordine_visualizza)
                ' After closing the header, reloading the lookup, clearing the selection and
                ' reloading rows leaves the grid showing no order.
                ordineChiuso.chiuso = True
                ordineChiuso.Save()
                Me.LookUpSource.Reload()
                Me.LookUpEdit.EditValue = Nothing
                Me.OrderRows.Reload()
                Catch ex As Exception
                    Startup.GetMainForm().CloseWaitForm()
                    Dim errore As New ErrorReporter("Errore durante l'aggiornamento delle risorse", ex, "Aggiornamento")
                    errore.ShowErrorDialog(True)
                Finally
                If Not (Me.m_Host Is Nothing) Then
                    Me.m_Host.Dispose()
                    Me.m_Host = Nothing
                End If
                End Try
            End If
        End If

    End Sub

    Private Sub DeliverAllButton_Click(sender As Object, e As EventArgs) Handles DeliverAllButton.Click
        For Each toup As CALTEVEX.COM.dati.ordineRig In Me.OrderRows
            ' Example: qtaOrdinata 12 becomes qtaConsegnata 12, which also lets controlla pass
            ' without asking.
            toup.qtaConsegnata = toup.qtaOrdinata
            toup.Save()
        Next
    End Sub

    Private Sub ArticleLinkEdit_OpenLink(sender As Object, e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles ArticleLinkEdit.OpenLink
        ' When LabelCatalog.LoadFlag is set, only operators whose permissions pass
        ' CanUseStandardCache may open the article.
        If LabelCatalog.LoadFlag() Then
            If Not LabelCatalog.CanUseStandardCache(Startup.GetCurrentOperator().GetPermissions()) Then
                DevExpress.XtraEditors.XtraMessageBox.Show("Solo un utente con diritti amministrativi può aggiornare le risorse durante la gestione dell'archivio.", "informazione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
        End If
        Dim selection As ordineRig = ViewHelpers.GetFocusedRow(Of ordineRig)(Me.MainView)
        ' The focused row supplies the article, and handle_save is passed as the form's save
        ' callback.
        Dim con_show As New ArticleEditForm(selection.articolo, AddressOf Me.handle_save)
        Try
            con_show.ShowDialog(Me.ParentForm)
        Finally
            con_show.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Sets handled True only after the nested unit of work commits into the parent Session; a
    ''' record with an empty gid throws into the Catch, which reports the error and leaves handled
    ''' False.
    ''' </summary>
    Private Sub handle_save(ByRef record As BASE_ALL, ByRef handled As Boolean)
        handled = False
        Dim nested As DevExpress.Xpo.NestedUnitOfWork = Me.Session.BeginNestedUnitOfWork()
        Dim mIsNewRecord As Boolean
        Try
            If record.gid = Guid.Empty Then Throw New Exception("gid dell'articolo è vuoto")
            record.dataUltimaModifica = Date.Now
            record.Save()
            nested.CommitChanges()
            handled = True
        Catch ex As Exception
            Dim errore As New ErrorReporter("Errore durante il salvataggio", ex, "Salvataggio")
            errore.ShowErrorDialog(True)
            If mIsNewRecord Then
                record.gid = Guid.Empty
            End If
            handled = False
        Finally
            ' The nested unit is disposed whether or not the commit succeeded.
            nested.Dispose()
            nested = Nothing
        End Try
    End Sub


End Class
