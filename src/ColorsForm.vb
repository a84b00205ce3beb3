' Maintains the list of colore records in a grid. The top panel's buttons add, edit, delete and
' sync a record, filter or print the grid, and customize its layout. Add and edit both open
' ColoreEditor with salva as the save callback, and they share the myUnit field. Edit sets myUnit
' to a fresh UnitOfWork before the dialog, while add leaves it Nothing so salva opens a nested
' unit on the list session. Each dialog handler disposes and clears myUnit in its Finally block. A
' LicenseStatus read in the constructor sets soloVisuale, which configures the grid and gates
' applying filters.
Imports DevExpress.XtraSplashScreen
Imports System.Drawing.Printing
Imports DevExpress.XtraTreeList
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports CALTEVEX.COM.dati
Imports System.ComponentModel
Imports DevExpress.XtraPrinting
Imports System.Drawing.Design
Imports System.ComponentModel.Design
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors

Public NotInheritable Class ColorsForm

    Private statoLicenza As LicenseStatus = LicenseStatus.Unknown
    ''' <summary>
    ''' Starts True and becomes False only when the constructor finds an allowed state and an
    ''' unexpired clock.
    ''' </summary>
    Private soloVisuale As Boolean = True

    Public Sub New()
        InitializeComponent()
        _layoutKey = ResourceStringResolver.GetString(358990746)
        TopPanel.BindGridClient(GC)
        Dim modalitaEsercizio As LicenseStatus = LicenseStatus.Unknown
        ' Any exception from eao falls back to Unknown, which is then passed to IsStateAllowed
        ' like any other status.
        Try
            modalitaEsercizio = LicenseService.eao(20UI, 14UI, True, False)
        Catch ex As Exception
            modalitaEsercizio = LicenseStatus.Unknown
        End Try
        statoLicenza = modalitaEsercizio
        ' A disallowed state skips this block, so soloVisuale keeps its default True.
        If AppPaths.IsStateAllowed(modalitaEsercizio) Then
            If Not AppPaths.IsClockExpired() Then
                soloVisuale = False
            Else
                soloVisuale = True
            End If
        End If
        ConfigureGridView(GV, soloVisuale)

        ' Shows the sixth button, whose click runs verificaUso4.
        TopPanel.SetSixthButtonItemVisible(True)
    End Sub

    Protected Friend Overrides Sub onActivate()
        ' Clearing the session's identity map before Reload makes the list fetch rows again
        ' instead of reusing objects already cached in the session.
        DataSession.DropIdentityMap()
        listaMain.Reload()
    End Sub

    Private myUnit As UnitOfWork = Nothing
    ''' <summary>
    ''' Callback handed to ColoreEditor. An empty gid marks a new record, which gets a fresh gid and
    ''' creation date before saving. It commits through myUnit if one is set; otherwise it opens a
    ''' nested unit of work on the list session. The Finally block disposes and clears myUnit
    ''' after a successful save.
    ''' </summary>
    Friend Sub salva(ByRef obj As CALTEVEX.COM.dati.BASE_ALL, ByRef res As Boolean)
        res = False

        ' In the add flow myUnit is Nothing here, so the commit goes through a unit nested in
        ' listaMain.Session; in the edit flow the caller has already set it.
        If myUnit Is Nothing Then
            myUnit = listaMain.Session.BeginNestedUnitOfWork
        End If

        Dim isnew As Boolean
        Try
            If obj.gid = Guid.Empty Then
                obj.gid = Guid.NewGuid
                obj.dataCreazione = Date.Now
                isnew = True

            End If
            obj.dataUltimaModifica = Date.Now
            obj.Save()
            myUnit.CommitChanges()


            res = True
        Catch ex As Exception
            ' Restoring the empty gid keeps a retried save on the new-record path, so it gets a
            ' fresh gid and creation date again.
            If isnew Then obj.gid = Guid.Empty
            res = False


            Dim mydlg = New ErrorReporter("La registrazione non é stata effettuataaaaa", ex, "Attenzione")
            mydlg.ShowErrorDialog(True)
        Finally
            ' After a failure myUnit stays set, so a retry from the editor commits through the
            ' same unit; the calling handler's Finally disposes it.
            If res AndAlso Not myUnit Is Nothing Then
                myUnit.Dispose()
                myUnit = Nothing
            End If
        End Try

    End Sub
    Private Sub NuovoEvent1() Handles TopPanel.FirstButtonClicked
        ' The new colore lives in the list session, and after OK it is saved there again, added to
        ' listaMain and the list is reloaded.
        Dim INDIRIZZO = New colore(listaMain.Session)
        Dim dlg = New ColoreEditor(INDIRIZZO, AddressOf salva)
        Try


            If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Try
                    INDIRIZZO.Save()
                    listaMain.Add(INDIRIZZO)
                    listaMain.Reload()

                Catch ex As Exception

                    Dim mydlg = New ErrorReporter("La registrazione non é stata effettuataaaaa", ex, "Attenzione")
                    mydlg.ShowErrorDialog(True)

                End Try

            End If
        Finally
            dlg.Dispose()
            ' Disposes a unit that salva left open because its last save failed.
            If Not myUnit Is Nothing Then
                myUnit.Dispose()
                myUnit = Nothing
            End If
        End Try


    End Sub
    Private Sub modificaEvent2() Handles TopPanel.ThirdButtonClicked
        Dim currentRow = ViewHelpers.GetFocusedRow(Of colore)(GV)
        If Not currentRow Is Nothing Then
            ' Set before the editor opens so salva commits through this unit; the record is loaded
            ' into it by gid, so edits stay apart from the grid's objects until commit.
            myUnit = New UnitOfWork
            Dim INDIRIZZO As colore = myUnit.GetObjectByKey(Of colore)(currentRow.gid)
            Dim dlg = New ColoreEditor(INDIRIZZO, AddressOf salva)
            Try

                If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    Try
                        ' Reloading shows the changes committed through myUnit.
                        listaMain.Reload()

                    Catch ex As Exception

                        Dim mydlg = New ErrorReporter("La registrazione non é stata effettuataaaaa", ex, "Attenzione")
                        mydlg.ShowErrorDialog(True)

                    End Try

                End If
            Finally
                dlg.Dispose()
                If Not myUnit Is Nothing Then
                    myUnit.Dispose()
                    myUnit = Nothing
                End If
            End Try
        Else
            XtraMessageBox.Show("Selezionare il colore da modificare", "selezionare la colore da modificare", MessageBoxButtons.OK, MessageBoxIcon.Information)


        End If


    End Sub

    Private Sub eliminaEvent3() Handles TopPanel.FourthButtonClicked
        Dim currentRow = ViewHelpers.GetFocusedRow(Of colore)(GV)

        If Not currentRow Is Nothing Then

            ' A colore still referenced by any articoli cannot be deleted.
            If currentRow.articoli.Count > 0 Then
                XtraMessageBox.Show("Il colore é utilizzato e non può essere eliminato", "conferma eliminazione", MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Else
                If MessageBox.Show(String.Format("Confermi eliminazione del seguente colore: {0}", currentRow.descrizione), "conferma eliminazione", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    Try

                        ' Deletes the grid's own object in the list session; the reload then drops
                        ' it from the grid.
                        currentRow.Delete()
                        listaMain.Reload()


                    Catch ex As Exception
                        Dim mydlg = New ErrorReporter("La colore non è stata cancellata", ex, "Attenzione")
                        mydlg.ShowErrorDialog(True)


                    End Try



                End If
            End If
        End If
    End Sub

    Private Sub configuraStampa6() Handles TopPanel.FlyoutConfirmed
        ' Opens a filter dialog seeded with the grid's current filter. In view-only mode the
        ' chosen filter is discarded with a message instead of being applied.
        Dim dlg = New FilterDialog()
        Try


            dlg.SetGridControl(GC)

            dlg.FilterControl.FilterCriteria = GV.ActiveFilterCriteria
            If dlg.ShowDialog(Startup.GetMainForm()) = Windows.Forms.DialogResult.OK Then
                If Me.soloVisuale Then
                    XtraMessageBox.Show(ResourceStringResolver.GetString(358733952), ResourceStringResolver.GetString(358637498), MessageBoxButtons.OK, MessageBoxIcon.Information)

                Else
                    GV.ActiveFilterCriteria = dlg.FilterControl.FilterCriteria
                End If

            End If

        Finally
            dlg.Dispose()
        End Try

    End Sub

    Private Sub impostaSoloVisualizzazione(ByVal sv As Boolean) Handles TopPanel.CheckedChanged
        ' The panel's check toggle switches the grid between editable and read-only.
        Me.GV.OptionsBehavior.ReadOnly = sv

    End Sub

    ''' <summary>
    ''' Runs when the customization form closes and repeats the constructor's status and clock
    ''' checks. The layout is saved to the registry under a title built from _layoutKey only when
    ''' both checks pass. On refusal it exits before removing itself, so it stays attached for the
    ''' next close.
    ''' </summary>
    Private Sub fjColori_HideCustomization(sender As Object, e As EventArgs)
        Dim mm = Me.GV
        Dim modalitaEsercizio As LicenseStatus = LicenseStatus.Unknown
        Try
            modalitaEsercizio = LicenseService.eao(20UI, 14UI, True, False)
        Catch ex As Exception
        End Try
        If AppPaths.IsStateAllowed(modalitaEsercizio) Then
            If AppPaths.IsClockExpired() Then
                MessageBox.Show(ResourceStringResolver.GetString(358723074), ResourceStringResolver.GetString(358722985), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                Exit Sub
            End If
        Else
            MessageBox.Show(ResourceStringResolver.GetString(358722944), ResourceStringResolver.GetString(358722985), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Exit Sub
        End If

        mm.SaveLayoutToRegistry(AppPaths.BuildTitle(_layoutKey))
        RemoveHandler Me.GV.HideCustomizationForm, AddressOf fjColori_HideCustomization
    End Sub


    Private Sub configuraLayout1() Handles TopPanel.FlyoutCancelled
        GV.ShowCustomization()

        RemoveHandler Me.GV.HideCustomizationForm, AddressOf fjColori_HideCustomization
        ' Removing before adding keeps a single subscription even when the layout button is
        ' pressed repeatedly.
        AddHandler Me.GV.HideCustomizationForm, AddressOf fjColori_HideCustomization

    End Sub

    Private Sub GV_RowUpdated(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GV.RowUpdated
        Dim tv As colore = CType(e.Row, colore)
        ' Inline grid edits stamp the modification date and save straight into the row's session,
        ' without going through salva or a unit of work.
        tv.dataUltimaModifica = Date.Now

        tv.Save()


    End Sub
    Private Sub stampa1() Handles TopPanel.FlyoutReset

        ' The print preview opens only when the grid reports printing is available.
        If (GC.IsPrintingAvailable) Then
            GC.ShowRibbonPrintPreview()
        End If


    End Sub

    Private Sub verificaUso4() Handles TopPanel.SixthButtonClicked
        Dim currentRow = ViewHelpers.GetFocusedRow(Of colore)(GV)
        If currentRow Is Nothing Then
            XtraMessageBox.Show("Selezionare la colore da visualizzare", ResourceStringResolver.GetString(358731920), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Startup.ShowLogWindow()
        Try

            ' After the sync, the object is reloaded from its session to pick up the synced
            ' values.
            ColorServerSync.SyncColor(currentRow)
            currentRow.Session.Reload(currentRow)

        Catch ex As Exception
            ' On failure, the error report is sent rather than shown, an error is logged, and the
            ' method exits before the success log entry.
            Dim mydlg = New ErrorReporter("Informazioni su colore", ex, ResourceStringResolver.GetString(358731988))

            mydlg.SendReport()
            Startup.WriteLogWithResult(ResourceStringResolver.GetString(358990680), clsWLog.LogLevel.Error)
            Exit Sub
        End Try
        Startup.WriteLogWithResult("dati di colore  caricati", clsWLog.LogLevel.Info)


    End Sub
End Class
