' Lists VAT code records in a grid bound to an XPO collection, and handles TopPanel and grid
' events to add, edit, delete, filter, print, customize the layout of and publish them. Add and
' edit open VatCodeEditForm, which calls back into saveEntity to stamp and commit the record. The
' mSession field carries the edit unit of work from evtEdit into that callback, and back to
' evtEdit for rollback on cancel. A license and clock check in the constructor sets bShowAdmin,
' which shapes the grid configuration and decides whether filters are applied; layout saving
' repeats the check. Making a record the default first clears the flag on every row with a bulk
' SQL update.
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports CALTEVEX.COM.dati

Public NotInheritable Class VatCodeForm
    ''' <summary>
    ''' License status from the constructor check; it stays Invalid if the lookup throws.
    ''' </summary>
    Dim iv As LicenseStatus = LicenseStatus.Invalid
    ''' <summary>
    ''' Stays True unless the constructor finds an allowed license and an unexpired clock; it is
    ''' passed to ConfigureGridView and read by evtFiltri.
    ''' </summary>
    Dim bShowAdmin As Boolean = True
    ''' <summary>
    ''' Unit of work shared with saveEntity: evtEdit sets it before opening the editor so the
    ''' callback commits through that unit; when it is Nothing, saveEntity creates and disposes its
    ''' own nested unit.
    ''' </summary>
    Dim mSession As UnitOfWork = Nothing

    Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        CType(RepositoryItemLookUpEdit2, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DataSource = ElectronicInvoiceExporter.LoadVatChargeabilities()
        ' The chargeability column shows the chargeability description and stores its id in esigibilita.
        CType(RepositoryItemLookUpEdit2, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DisplayMember = "descrizione"
        CType(RepositoryItemLookUpEdit2, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).ValueMember = "id"

        ' Key that evtSaveLayout passes to AppPaths.BuildTitle when storing the grid layout.
        _layoutKey = "iva"
        Me.TopPanel.BindGridClient(Me.GridControl1)
        Try
            iv = LicenseService.GetLicenseStatus(20UI, 14UI, True, False)
        Catch ex As Exception
            ' A failed license lookup counts as an invalid license, which leaves bShowAdmin True.
            iv = LicenseStatus.Invalid
        End Try

        ' Both conditions must hold; an expired clock keeps bShowAdmin True even with a valid
        ' license.
        If AppPaths.IsStateAllowed(iv) AndAlso Not AppPaths.IsClockExpired() Then
            bShowAdmin = False
        End If

        Me.ConfigureGridView(Me.GridView1, bShowAdmin)
        ' The sixth button is handled by evtRefresh.
        Me.TopPanel.SetSixthButtonItemVisible(True)
    End Sub

    ''' <summary>
    ''' Callback for VatCodeEditForm, reporting success through b. A record with an empty gid is
    ''' treated as new and gets a fresh gid and creation date, and every save updates the
    ''' modification date. On failure a new record's gid returns to Guid.Empty, so a retry treats it
    ''' as new again.
    ''' </summary>
    Friend Sub saveEntity(ByRef k As BASE_ALL, ByRef b As Boolean)
        b = False
        ' Records whether the unit was created here, so Finally disposes a local unit even after a
        ' failure.
        Dim sessioneLocale As Boolean = IsNothing(mSession)
        If (IsNothing(mSession)) Then
            mSession = Me.DataSession.BeginNestedUnitOfWork()
        End If
        Dim newEntity As Boolean
        Try
            If k.gid = Guid.Empty Then
                k.gid = Guid.NewGuid()
                k.dataCreazione = Date.Now
                newEntity = True
            End If
            k.dataUltimaModifica = Date.Now
            k.Save()
            mSession.CommitChanges() 'aggiempio invio al database
            b = True
        Catch ex As Exception
            XtraMessageBox.Show("Errore salvataggio", "Codici IVA", MessageBoxButtons.OK, MessageBoxIcon.Error)
            If (newEntity) Then
                k.gid = Guid.Empty
            End If
            b = False
        Finally
            ' The nested Try clears mSession even if Dispose throws. evtEdit's unit is kept after a
            ' failure, so a retry saves the same object and a cancel rolls it back.
            If b OrElse sessioneLocale Then
                Try
                    mSession.Dispose()
                Finally
                    mSession = Nothing
                End Try
            End If
        End Try
    End Sub


    Private Sub evtAddNew() Handles TopPanel.FirstButtonClicked

        ' The record is created in DataSession and mSession is Nothing here, so saveEntity opens a
        ' nested unit for it.
        Dim k As New codiciIVA(Me.DataSession)

        Dim f As New VatCodeEditForm(k, AddressOf saveEntity)
        Try
            If f.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Try
                    ' When the new record is default, the SQL clears the flag on every row, then
                    ' the flag is assigned and saved again so this record is written as default
                    ' after the reset; DropIdentityMap discards cached objects still holding the
                    ' old flags.
                    If k.isDefault = True Then
                        Me.DataSession.ExecuteNonQuery("update codiciIVA set isDefault=0")
                        k.isDefault = True
                        k.Save()
                        XpoCollectionSource1.Add(k)
                        Me.DataSession.DropIdentityMap()
                    End If
                    Me.XpoCollectionSource1.Reload()
                Catch ex As Exception
                    XtraMessageBox.Show("Errore salvataggio", "Codici IVA", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            End If
        Finally
            f.Dispose()
        End Try
    End Sub

    Private Sub evtEdit() Handles TopPanel.ThirdButtonClicked


        Dim k As codiciIVA = ViewHelpers.GetFocusedRow(Of codiciIVA)(GridView1)

        If k Is Nothing Then
            XtraMessageBox.Show("Selezionare un elemento", "Modifica iva", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' A standalone unit loads its own copy of the focused row, so editor changes stay out of
        ' DataSession until saveEntity commits them.
        mSession = New UnitOfWork
        Dim kM = mSession.GetObjectByKey(Of codiciIVA)(k.gid)

        ' The flag before editing is kept to detect a change from non-default to default. Example:
        ' A is default and B is edited to default; the SQL sets both A and B to 0, and the
        ' temporary unit then sets B back to True.
        Dim isDefaultValue As Boolean = kM.isDefault
        Dim f As New VatCodeEditForm(kM, AddressOf saveEntity)
        Try
            If f.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Try
                    If isDefaultValue = False AndAlso kM.isDefault = True Then
                        ' una nuova voce è stata settata di default,
                        ' devo rimuovere l'indicazione di default a tutte i valori che la avevano
                        Me.DataSession.ExecuteNonQuery("update codiciIVA set isDefault=0")
                        Me.DataSession.DropIdentityMap()
                        ' A fresh unit loads the row as it stands after the bulk reset and commits
                        ' isDefault = True; if the row is not found, nothing is set.
                        Dim mSessionTMP As New UnitOfWork()
                        Try
                            Dim ij = mSessionTMP.GetObjectByKey(Of codiciIVA)(kM.gid)
                            If (Not (IsNothing(ij))) Then
                                ij.isDefault = True
                                mSessionTMP.CommitChanges()
                            End If
                        Finally
                            mSessionTMP.Dispose()
                        End Try

                    End If
                    Me.XpoCollectionSource1.Reload()
                Catch ex As Exception
                    Dim errDialogg As New ErrorReporter("Codici IVA", ex, "Errore salvataggio")
                    errDialogg.ShowErrorDialog(True)
                    Me.XpoCollectionSource1.Reload()
                End Try
            Else
                ' On cancel, a unit kept after a failed save is rolled back to discard the edits;
                ' mSession is already Nothing if saveEntity disposed it.
                If mSession IsNot Nothing Then
                    mSession.RollbackTransaction() 'Rollback modifiche
                    mSession.Dispose()
                    mSession = Nothing
                End If
            End If
        Finally
            f.Dispose()
        End Try
    End Sub

    Private Sub evtDelete() Handles TopPanel.FourthButtonClicked


        Dim k As codiciIVA = ViewHelpers.GetFocusedRow(Of codiciIVA)(GridView1)

        If k Is Nothing Then
            Exit Sub
        End If

        ' Deletion is refused while any article or family references the code.
        If k.Articolis.Count > 0 Then
            XtraMessageBox.Show("Non e' possibile rimuovere Iva associata ad Articoli", "Iva", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub

        End If

        If k.famiglie.Count > 0 Then
            XtraMessageBox.Show("Non e' possibile rimuovere Iva associata ad Famiglie", "Iva", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub

        End If

        If MessageBox.Show(String.Format("Sei sicuro di eliminare {0} - {1} ?", k.IdIva, k.descrizione), "Eliminare iva", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Try
                ' The row is deleted in its own session, then the source is reloaded from the
                ' database.
                k.Delete()
                XpoCollectionSource1.Remove(k)
                XpoCollectionSource1.Reload()
            Catch ex As Exception
                MessageBox.Show("Errore cancellazione", "Cancellazione", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If


    End Sub

    ''' <summary>
    ''' The dialog starts from the grid's current filter; the chosen criteria are applied to the
    ''' grid only when bShowAdmin is False.
    ''' </summary>
    Private Sub evtFiltri() Handles TopPanel.FlyoutConfirmed
        Dim vF As New FilterDialog
        Try
            vF.SetGridControl(Me.GridControl1)
            vF.FilterControl.FilterCriteria = CType(Me.GridView1, DevExpress.XtraGrid.Views.Base.ColumnView).ActiveFilterCriteria
            If vF.ShowDialog(Startup.GetMainForm()) = Windows.Forms.DialogResult.OK Then
                If Me.bShowAdmin Then
                    Exit Sub
                Else
                    If Me.bShowAdmin Then
                        XtraMessageBox.Show("Non è possibile chiudere il programma, attendere il completamento delle operazioni...", "Filtri", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        CType(Me.GridView1, DevExpress.XtraGrid.Views.Base.ColumnView).ActiveFilterCriteria = vF.FilterControl.FilterCriteria
                    End If

                End If


            End If
        Finally
            vF.Dispose()
        End Try
    End Sub

    Private Sub evtEditable(ByVal val As Boolean) Handles TopPanel.CheckedChanged
        ' The checked value maps straight to ReadOnly, so checking the option makes the grid
        ' read-only.
        Me.GridView1.OptionsBehavior.ReadOnly = val
    End Sub

    ''' <summary>
    ''' Runs when the customization form closes. License and clock are checked again at that moment,
    ''' with a failed lookup counting as invalid; either failure shows a message and saves nothing.
    ''' </summary>
    Private Sub evtSaveLayout(ByVal sender As Object, ByVal e As EventArgs)
        Dim state As LicenseStatus = LicenseStatus.Invalid
        Try
            state = LicenseService.GetLicenseStatus(20UI, 14UI, True, False)
        Catch ex As Exception
        End Try
        If AppPaths.IsStateAllowed(state) Then
            If AppPaths.IsClockExpired() Then
                MessageBox.Show("Salvataggio layout non consentito: data di sistema non valida", "Layout", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
        Else
            MessageBox.Show("Salvataggio layout non consentito: licenza non valida", "Layout", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Me.GridView1.SaveLayoutToRegistry(AppPaths.BuildTitle(_layoutKey))
        ' Unsubscribing here means the layout is saved once for each customization session.
        RemoveHandler GridView1.HideCustomizationForm, AddressOf evtSaveLayout
    End Sub

    Private Sub evtLayoutCustomization() Handles TopPanel.FlyoutCancelled
        Me.GridView1.ShowCustomization()
        ' Removing before adding keeps a single subscription when customization is opened
        ' repeatedly; removing a handler that is not attached has no effect.
        RemoveHandler GridView1.HideCustomizationForm, AddressOf evtSaveLayout
        AddHandler GridView1.HideCustomizationForm, AddressOf evtSaveLayout
    End Sub

    Private Sub evtRowUpdated(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GridView1.RowUpdated
        ' Inline grid edits are stamped with the modification time and saved in the row's own
        ' session.
        Dim currObj As codiciIVA = CType(e.Row, codiciIVA)
        currObj.dataUltimaModifica = Date.Now
        currObj.Save()

    End Sub



    Private Sub evtPrint() Handles TopPanel.FlyoutReset

        ' The preview opens only when printing is available.
        If Me.GridControl1.IsPrintingAvailable = True Then
            Me.GridControl1.ShowRibbonPrintPreview()
        End If
    End Sub

    Private Sub evtRefresh() Handles TopPanel.SixthButtonClicked
        Dim xp As codiciIVA = ViewHelpers.GetFocusedRow(Of codiciIVA)(GridView1)

        If xp Is Nothing Then
            XtraMessageBox.Show("Nessun elemento selezionato ", "Aggiorna", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Exit Sub
        End If
        ' The log window is opened before publishing starts.
        Startup.ShowLogWindow()
        Try
            ' The focused code is published through VatCodeSync, then reloaded from DataSession.
            ' Any error goes to ErrorReporter.SendReport and to the log.
            VatCodeSync.PublishVatCode(xp)
            Me.DataSession.Reload(xp)
        Catch ex As Exception
            Dim errDialogg As New ErrorReporter("Errore ricaricamento dati", ex, "Ricaricamento dati")
            errDialogg.SendReport()
            Startup.WriteLogWithResult("Errore ricaricamento dati", CaltevexCom.clsWLog.LogLevel.[Error])
        End Try

    End Sub

End Class
