' Lists genere records in a DevExpress grid and drives them from TopPanel events for new, edit,
' delete, filter, layout customization and print. New and edit open GenreEditForm with SaveEntity
' as its save callback. SaveEntity commits through the unit of work held in MyUnitOfWork_nuovo,
' which ModificaGenre creates beforehand and which each caller's Finally releases once the dialog
' closes. A license check through LicenseService.eao in the constructor sets
' MyUserCanModifyLayout, which configures the grid and gates filtering, and the same check runs
' again before the grid layout is written to the registry.
Imports CALTEVEX.COM.dati
Imports DevExpress.Xpo


Partial Public NotInheritable Class GenreForm
    Inherits PageHostControl

    Private gestione_report_admin As LicenseStatus = LicenseStatus.Standard
    ''' <summary>
    ''' Starts True and is cleared only when the license state is allowed and the clock has not
    ''' expired; ConfigureGridView receives it, and FiltraScontrino applies a filter only while it
    ''' is False.
    ''' </summary>
    Private MyUserCanModifyLayout As Boolean = True

    Public Sub New()
        MyBase.New()

        'Il metodo "InitializeComponent" viene richiesto da Progettazione Windows Form.
        InitializeComponent()

        _layoutKey = "CatalogoGeneri"
        TopPanel.BindGridClient(GridControl1)

        Dim l_utente As LicenseStatus = LicenseStatus.Standard
        ' Any exception from the license call falls back to LicenseStatus.Standard.
        Try
            l_utente = LicenseService.eao(20UI, 14UI, True, False)
        Catch
            l_utente = LicenseStatus.Standard
        End Try

        gestione_report_admin = l_utente

        ' Worked cases: an allowed state with an unexpired clock gives False, an allowed state
        ' with an expired clock gives True, and a state that is not allowed leaves the initial
        ' True.
        If AppPaths.IsStateAllowed(l_utente) Then
            If AppPaths.IsClockExpired() Then
                MyUserCanModifyLayout = True
            Else
                MyUserCanModifyLayout = False
            End If
        End If

        ConfigureGridView(GridView, MyUserCanModifyLayout)

    End Sub

    Protected Friend Overrides Sub onActivate()
        ' Clears the session's cached objects first, so Reload reads current rows instead of
        ' reusing instances already in memory, such as after edits committed through a separate
        ' unit of work.
        DataSession.DropIdentityMap()
        Genres.Reload()
    End Sub


    Private MyUnitOfWork_nuovo As UnitOfWork = Nothing

    ''' <summary>
    ''' Disposes and forgets the shared unit of work so the next SaveEntity starts a fresh nested
    ''' one; does nothing when none is held.
    ''' </summary>
    Private Sub ReleaseUnitOfWork()
        If MyUnitOfWork_nuovo IsNot Nothing Then
            MyUnitOfWork_nuovo.Dispose()
            MyUnitOfWork_nuovo = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Save callback handed to GenreEditForm; it reports success through save_ok instead of
    ''' throwing, and it reuses MyUnitOfWork_nuovo when ModificaGenre has already set it, otherwise
    ''' it nests a new one under Genres.Session.
    ''' </summary>
    Friend Sub SaveEntity(ByRef current_dataRecord As BASE_ALL, ByRef save_ok As Boolean)

        save_ok = False

        If MyUnitOfWork_nuovo Is Nothing Then
            MyUnitOfWork_nuovo = Genres.Session.BeginNestedUnitOfWork()
        End If

        Dim l_isNew As Boolean

        Try

            ' An empty gid marks a record never saved: it gets a new key and a creation date, and
            ' l_isNew lets the failure path undo the key.
            If current_dataRecord.gid = Guid.Empty Then
                current_dataRecord.gid = Guid.NewGuid
                current_dataRecord.dataCreazione = Date.Now
                l_isNew = True
            End If

            current_dataRecord.dataUltimaModifica = Date.Now
            current_dataRecord.Save()

            MyUnitOfWork_nuovo.CommitChanges()

            save_ok = True
        Catch ex As Exception
            ' Putting gid back to Empty makes a retry treat the record as new again, so it
            ' receives a fresh key and creation date.
            If l_isNew Then
                current_dataRecord.gid = Guid.Empty
            End If
            save_ok = False
            Dim msg As New ErrorReporter("errore salvataggio", ex, ResourceStringResolver.GetString(358634157))
            msg.ShowErrorDialog(True)
        Finally
            ' The unit of work is released once the commit succeeds; after a failure it is kept so
            ' a retry from the dialog commits through it, and the caller releases it afterwards.
            If save_ok Then
                ReleaseUnitOfWork()
            End If
        End Try

    End Sub

    ''' <summary>
    ''' permette la registrazione di un nuovo elemento
    ''' </summary>
    Private Sub NuovoGenere() Handles TopPanel.FirstButtonClicked
        ' The new record lives in DataSession; after an OK it is saved again there, added to
        ' Genres and the list reloaded.
        Dim l_data_record_original As genere = New genere(DataSession)

        Dim frm As New GenreEditForm(l_data_record_original, AddressOf SaveEntity)

        Try
            If frm.ShowDialog = DialogResult.OK Then
                Try
                    l_data_record_original.Save()
                    Genres.Add(l_data_record_original)
                    Genres.Reload()
                Catch ex As Exception
                    Dim msg As New ErrorReporter("errore salvataggio", ex, ResourceStringResolver.GetString(358634157))
                    msg.ShowErrorDialog(True)
                End Try
            End If
        Finally
            frm.Dispose()
            ' Releasing here also covers a SaveEntity failure, which leaves the unit of work open.
            ReleaseUnitOfWork()
        End Try
    End Sub

    ''' <summary>
    ''' permette la modifica di un elemento preventivamente selezionato 
    ''' </summary>
    Private Sub ModificaGenere() Handles TopPanel.ThirdButtonClicked
        Dim l_data_record_original As genere = ViewHelpers.GetFocusedRow(Of genere)(GridView)

        Dim current_dataRecord As genere

        If l_data_record_original Is Nothing Then
            DevExpress.XtraEditors.XtraMessageBox.Show("chiave dato corrente non trovata na_amministratore.nome", "attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' The record is loaded again by gid into its own unit of work, so the dialog edits a copy
        ' rather than the grid's row; SaveEntity finds this unit of work already set and commits
        ' through it.
        MyUnitOfWork_nuovo = New DevExpress.Xpo.UnitOfWork
        current_dataRecord = MyUnitOfWork_nuovo.GetObjectByKey(Of genere)(l_data_record_original.gid)

        Dim frm As New GenreEditForm(current_dataRecord, AddressOf SaveEntity)

        Try
            If frm.ShowDialog = DialogResult.OK Then
                Try
                    ' Refreshes the grid so it shows what the dialog committed.
                    Genres.Reload()
                Catch ex As Exception
                    Dim msg As New ErrorReporter("errore salvataggio", ex, ResourceStringResolver.GetString(358634157))
                    msg.ShowErrorDialog(True)
                End Try
            End If
        Finally
            frm.Dispose()
            ReleaseUnitOfWork()
        End Try

    End Sub


    ''' <summary>
    ''' permette la cancellazione di un elemento preventivamente selezionato
    ''' </summary>
    Private Sub cancella() Handles TopPanel.FourthButtonClicked

        Dim current_dataRecord As genere = ViewHelpers.GetFocusedRow(Of genere)(GridView)

        If current_dataRecord Is Nothing Then
            DevExpress.XtraEditors.XtraMessageBox.Show("chiave dato corrente non trovata na_amministratore.nome", "attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' controllo se quel genere è in uso negli articoli (in tutta la base dati NegozioFacile)
        If current_dataRecord.articoli.Count > 0 Then
            DevExpress.XtraEditors.XtraMessageBox.Show("geenere_in_uso", "cancella un genere o una stagione", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If


        If MessageBox.Show(String.Format("conferma cancellazione elemento: {0}", current_dataRecord.descrizione), "cancella un genere o una stagione", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

            'cancella il record
            Try
                ' Deletes through the row's own object, then reloads so the row leaves the grid.
                current_dataRecord.Delete()
                Genres.Reload()
            Catch ex As Exception
                Dim msg As New ErrorReporter("errore cancellazione", ex, ResourceStringResolver.GetString(358634157))
                msg.ShowErrorDialog(True)
            End Try
        End If


    End Sub

    ''' <summary>
    ''' permette la manipolazione del filtro per l'estrazione dei dati
    ''' </summary>
    Private Sub FiltraScontrino() Handles TopPanel.FlyoutConfirmed
        Dim filter As New FilterDialog
        Try
            filter.SetGridControl(GridControl1)
            ' Seeds the dialog with the grid's active criteria so the user edits the current
            ' filter rather than starting empty.
            filter.FilterControl.FilterCriteria = GridView.ActiveFilterCriteria
            If filter.ShowDialog(Startup.GetMainForm()) = DialogResult.OK Then
                ' The chosen criteria are applied only when MyUserCanModifyLayout is False; when
                ' it is True the message is shown and the grid filter stays as it was.
                If MyUserCanModifyLayout Then
                    DevExpress.XtraEditors.XtraMessageBox.Show("filtraggio solo per admin", "informazione", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    GridView.ActiveFilterCriteria = filter.FilterControl.FilterCriteria
                End If
            End If
        Finally
            filter.Dispose()
        End Try
    End Sub

    Private Sub gr_eventoCustomizza(ByVal onoff As Boolean) Handles TopPanel.CheckedChanged
        ' Checked makes the grid read-only, which also stops the in-place edits that
        ' GridView_RowUpdated would save.
        GridView.OptionsBehavior.ReadOnly = onoff
    End Sub

    ''' <summary>
    ''' Runs when the customization form closes and writes the layout to the registry under the
    ''' title built from _layoutKey, but only if the license state is allowed and the clock has not
    ''' expired; either failing case shows a message and returns.
    ''' </summary>
    Private Sub InitTotalSpesaCustomSummary(ByVal sender As Object, ByVal e As System.EventArgs)

        ' verificamo se questa machine ha grosse problematiche di licensing allora 
        ' non salvie più la griglia
        Dim l_utente As LicenseStatus = LicenseStatus.Standard

        ' An exception leaves the Standard status, which then decides whether the layout may be
        ' saved.
        Try
            l_utente = LicenseService.eao(20UI, 14UI, True, False)
        Catch
        End Try
        If AppPaths.IsStateAllowed(l_utente) Then
            If AppPaths.IsClockExpired() Then
                MessageBox.Show("salvataggio impossibile #", ResourceStringResolver.GetString(358722985), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
        Else
            MessageBox.Show("spiacente non salvo la griglia mancano i requisiti minimi!", ResourceStringResolver.GetString(358722985), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        GridView.SaveLayoutToRegistry(AppPaths.BuildTitle(_layoutKey))

        ' Detaches only after a successful save; the early returns leave the handler attached
        ' until the next customization open replaces it.
        RemoveHandler GridView.HideCustomizationForm, New EventHandler(AddressOf InitTotalSpesaCustomSummary)

    End Sub


    Private Sub GridView_Customization() Handles TopPanel.FlyoutCancelled
        GridView.ShowCustomization()
        ' Detached and attached again on every open, so handlers do not pile up.
        RemoveHandler GridView.HideCustomizationForm, New EventHandler(AddressOf InitTotalSpesaCustomSummary)
        AddHandler GridView.HideCustomizationForm, New EventHandler(AddressOf InitTotalSpesaCustomSummary)
    End Sub

    Private Sub GridView_RowUpdated(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GridView.RowUpdated
        Dim row As genere = CType(e.Row, genere)
        ' Each in-place row edit stamps the modification time and saves the row at once, outside
        ' any unit of work used by the edit dialog.
        row.dataUltimaModifica = Date.Now
        row.Save()
    End Sub

    Private Sub stampa() Handles TopPanel.FlyoutReset
        ' The preview is skipped without a message when the grid reports printing unavailable.
        If Me.GridControl1.IsPrintingAvailable Then
            Me.GridControl1.ShowRibbonPrintPreview()
        End If
    End Sub

End Class
