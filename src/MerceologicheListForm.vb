Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports CALTEVEX.COM.dati
Imports DevExpress.XtraGrid.Views.Base

Public NotInheritable Class MerceologicheListForm
    Inherits PageHostControl

    ''' <summary>
    ''' Kept from the constructor's licence check; the layout save at customization close checks the
    ''' licence again on its own.
    ''' </summary>
    Private currentLicenseStatus As LicenseStatus = LicenseStatus.Invalid

    ' This will store whether the application has a risterable license 
    ' to use when saving the layout to the system registry.
    '''<summary>Indicates whether the save to the system registry should be prevented (True), or not (False)</summary>
    Private mbPreventSystemRegistryAccess As Boolean = True

    Public Sub New()

        InitializeComponent()

        'chiave del layout nel registro
        _layoutKey = "Wind_Classificazione_1_merceologica"

        TopPanel.BindGridClient(ItemGrid)

        '====================================================
        'VUOLE UN APPLICATION LICENSE
        '====================================================
        Dim status As LicenseStatus = LicenseStatus.Invalid

        ' Any failure of the licence query counts as an invalid licence, so the screen still
        ' opens.
        Try
            status = LicenseService.GetLicenseStatus(20UI, 14UI, True, False)
        Catch
            status = LicenseStatus.Invalid
        End Try

        currentLicenseStatus = status

        ' Registry access is enabled only when the licence state is allowed and the clock has not
        ' expired; in every other case the flag keeps its default True.
        If AppPaths.IsStateAllowed(status) Then

            'ogni volta ripeto il codice per testare anche se non presente in registry
            If (Not AppPaths.IsClockExpired()) Then
                mbPreventSystemRegistryAccess = False
            Else
                mbPreventSystemRegistryAccess = True
            End If

        End If

        ' Must run after the flag is set, because the grid setup receives its final value.
        ConfigureGridView(ItemView, mbPreventSystemRegistryAccess)

        TopPanel.SetSixthButtonItemVisible(True)

    End Sub

    Protected Friend Overrides Sub onActivate()
        ' Dropping the identity map first makes Reload read rows back from the database instead of
        ' reusing cached objects.
        DataSession.DropIdentityMap()
        MerceologicheItems.Reload()
    End Sub

#Region "salvataggio funzionale"
    Private unit_of_work As UnitOfWork = Nothing
    ''' <summary>
    ''' Callback for the edit form. It reports success through esito and commits through
    ''' unit_of_work, which modifica may already have created; otherwise a nested unit is opened on
    ''' DataSession.
    ''' </summary>
    Friend Sub SaveRecord(ByRef oggetto As BASE_ALL, ByRef esito As Boolean)

        esito = False

        If unit_of_work Is Nothing Then
            unit_of_work = DataSession.BeginNestedUnitOfWork
        End If

        Dim IsNeWW As Boolean = False

        Try

            ' An empty gid marks a record that has never been saved, so it gets a new key and a
            ' creation date.
            If oggetto.gid = Guid.Empty Then
                oggetto.gid = Guid.NewGuid()
                oggetto.dataCreazione = Date.Now
                IsNeWW = True
            End If

            oggetto.dataUltimaModifica = Date.Now
            oggetto.Save()

            unit_of_work.CommitChanges()
            esito = True

        Catch ex As Exception
            If IsNeWW Then
                ' Resetting the key on failure lets a retry treat the record as new again.
                oggetto.gid = Guid.Empty
            End If
            esito = False

            Dim msg As New ErrorReporter("Errore di save [" & Me.Name & "] ", ex, Application.StartupPath)
            msg.ShowErrorDialog(True)

        Finally

            ' The unit of work is released only on success, so a failed save can be retried in the
            ' same unit.
            If esito Then
                unit_of_work.Dispose()
                unit_of_work = Nothing
            End If

        End Try

    End Sub
#End Region

#Region "aggiungi"
    Private Sub aggiungi() Handles TopPanel.FirstButtonClicked

        'creo un OBJ da passare al form dati
        Dim nuova_merceologica As New Merceologiche(DataSession)

        'LANCIO IL FOMR CON ONSALVA CHE 
        Using m As New CategoryEditForm(nuova_merceologica, AddressOf SaveRecord)

            'SONO IN ADD
            If m.ShowDialog() = DialogResult.OK Then

                Try
                    'QUASI STO PER DIRE CHE FACCIO IL SAVE DELL'OGGETTO
                    nuova_merceologica.Save()

                    ' The object is added to the collection before the reload so the grid shows
                    ' it.
                    Me.MerceologicheItems.Add(nuova_merceologica)

                    'diventato bidirezionale posso anche fare un reload
                    Me.MerceologicheItems.Reload()
                Catch

                    XtraMessageBox.Show("no ci sono riuscitoa salvare""", "dati base", MessageBoxButtons.OK, MessageBoxIcon.Hand)

                End Try

            End If

            If unit_of_work IsNot Nothing Then
                unit_of_work.Dispose()
                unit_of_work = Nothing
            End If

        End Using

    End Sub
#End Region

#Region "modifica"
    Private Sub modifica() Handles TopPanel.ThirdButtonClicked

        'mi prendo l'oggetto selezionato
        Dim q As Merceologiche = ViewHelpers.GetFocusedRow(Of Merceologiche)(ItemView)

        'se nn ha valore allora esco
        If q Is Nothing Then
            XtraMessageBox.Show("l'oggetto deve sempre esistere", "dati base", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        'devo creare un oggetto sessione vera altrimenti non risco a salvare
        unit_of_work = New UnitOfWork()

        'recupero il mio oggetot ma in nuova soffitta
        Dim MY_OGGETTO As Merceologiche = unit_of_work.GetObjectByKey(Of Merceologiche)(q.gid)

        'apro in modalita modifica
        Using m As New CategoryEditForm(MY_OGGETTO, AddressOf SaveRecord)

            If m.ShowDialog = DialogResult.OK Then

                Try
                    DataSession.DropIdentityMap()
                    Me.MerceologicheItems.Reload()
                Catch
                    XtraMessageBox.Show("no ci sono riuscitoa salvare""", "dati base", MessageBoxButtons.OK, MessageBoxIcon.Hand)

                End Try
            Else

                ' On cancel the separate unit is rolled back and released, and the grid's object
                ' is left unchanged.
                unit_of_work.RollbackTransaction()
                unit_of_work.Dispose()
                unit_of_work = Nothing

            End If

        End Using

    End Sub
#End Region

#Region "elimina"
    Private Sub elimina() Handles TopPanel.FourthButtonClicked

        'mi prendo l'oggetto selezionato
        Dim q As Merceologiche = ViewHelpers.GetFocusedRow(Of Merceologiche)(ItemView)

        If q Is Nothing Then
            Exit Sub
        End If

        'prima di cancellare controllo che non abbia articoli
        If q.Articolis.Count > 0 Then
            XtraMessageBox.Show("non si può cancellare una merceologica che ha dei articoli", "merceologica", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        'prima di cancellare controllo che non abbia famiglie
        If q.famiglie.Count > 0 Then
            XtraMessageBox.Show("non si può cancellare una merceologica che ha dei famiglie", "merceologica", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        If XtraMessageBox.Show(String.Format("Sei sicuro di voler cancellare la merceologica [{0}-{1}]  ?", q.idMerceologica, q.descrizione), "cancella merceologica", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then

            Try
                ' The object is deleted first, then removed from the collection, then the grid is
                ' reloaded.
                q.Delete()

                Me.MerceologicheItems.Remove(q)

                Me.MerceologicheItems.Reload()

            Catch ex As Exception
                XtraMessageBox.Show("non ho potuto cancellare l'oggetto", "dati", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

        Else
            Exit Sub
        End If

    End Sub
#End Region

#Region " filtri di ricerca "
    Private Sub applica_filtro() Handles TopPanel.FlyoutConfirmed

        'creo il pannello dei filtri in modo dinamico
        Using filtro = New FilterDialog

            'passo la griglia collegata per poter prendere tutti i campi
            filtro.SetGridControl(Me.ItemGrid)

            'copio il filtro sulla finestra di ricerca
            filtro.GetFilterControl().FilterCriteria = Me.ItemView.ActiveFilterCriteria

            'se ho premuto su applica allora so che ho premuto il tasto applica
            If filtro.ShowDialog(Startup.GetMainForm()) = DialogResult.OK Then

                'controllo se registrato
                If mbPreventSystemRegistryAccess Then
                    'se non registrato mando il messaggio
                    XtraMessageBox.Show(ResourceStringResolver.GetString(358733952), "hints filtri", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    'se registrato allora applico il filtro
                    Me.ItemView.ActiveFilterCriteria = filtro.GetFilterControl().FilterCriteria
                End If
            End If

        End Using

    End Sub
#End Region

#Region "blocco griglia"
    Private Sub BBL(ByVal stato As Boolean) Handles TopPanel.CheckedChanged
        ' The toolbar check state switches in-place grid editing on or off.
        Me.ItemView.OptionsBehavior.ReadOnly = stato
    End Sub
#End Region

#Region "end load"
    ''' <summary>
    ''' Runs when the customization form closes. The licence is checked again here, and the layout
    ''' is saved only if the licence is allowed and the clock has not expired.
    ''' </summary>
    Private Sub WN_CLIENTI_toEndLoad(ByVal sender As Object, ByVal e As System.EventArgs)

        'controllo la validita
        Dim stato As LicenseStatus = LicenseStatus.Invalid

        Try
            stato = LicenseService.GetLicenseStatus(20UI, 14UI, True, False)
        Catch
        End Try

        If AppPaths.IsStateAllowed(stato) Then
            If AppPaths.IsClockExpired() Then
                XtraMessageBox.Show(ResourceStringResolver.GetString(358723074), "hints dati base", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
        Else
            XtraMessageBox.Show(ResourceStringResolver.GetString(358722944), "hints dati base", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        'salvataggio su registro windows
        Me.ItemView.SaveLayoutToRegistry(AppPaths.BuildTitle(_layoutKey))

        ' Detaching stops later closings from saving again until miocustom attaches the handler
        ' anew.
        RemoveHandler Me.ItemView.HideCustomizationForm, AddressOf WN_CLIENTI_toEndLoad

    End Sub
#End Region

#Region "gridcodoni"
    Private Sub miocustom() Handles TopPanel.FlyoutCancelled

        Me.ItemView.ShowCustomization()

        'QUANDO LO CHIUDO LANCIO IL SALVATAGGIO
        RemoveHandler Me.ItemView.HideCustomizationForm, AddressOf WN_CLIENTI_toEndLoad
        AddHandler Me.ItemView.HideCustomizationForm, AddressOf WN_CLIENTI_toEndLoad

    End Sub
#End Region

#Region "salvataggio dlle modifiche al volo"
    Private Sub salavataggio_al_volo(ByVal sender As Object, ByVal e As RowObjectEventArgs) Handles ItemView.RowUpdated

        ' Inline grid edits are saved at once in the row's own session, with the modification time
        ' updated.
        Dim corrente As Merceologiche = CType(e.Row, Merceologiche)
        corrente.dataUltimaModifica = Date.Now
        corrente.Save()

    End Sub
#End Region

#Region " STAMPE REPORT DEVEX "
    Private Sub preview() Handles TopPanel.FlyoutReset
        If ItemGrid.IsPrintingAvailable Then

            'apro l'anteprima con il nuovo sistema ribbon.
            Me.ItemGrid.ShowRibbonPrintPreview()

        End If
    End Sub
#End Region

#Region " ELMINA DALLA TASKBAR "
    Private Sub elimina_workflow() Handles TopPanel.SixthButtonClicked
        Dim q As Merceologiche = ViewHelpers.GetFocusedRow(Of Merceologiche)(ItemView)

        'se nn ha valore allora esco
        If q Is Nothing Then
            XtraMessageBox.Show("non ci sono oggetti da rimuovere", "oggetti in canna", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            Startup.ShowLogWindow()

            Try
                ' Errors from the send are reported and never rethrown. The row is reloaded
                ' afterwards to pick up any changes the send made.
                MerceologicaOperations.SendMerceologica(q)
                'alla fine faccio un reload
                q.Session.Reload(q)
            Catch exAHHH As Exception
                Dim reporter As New ErrorReporter("errore di eliminazione workflow", exAHHH, ResourceStringResolver.GetString(358731988))
                reporter.SendReport()
            End Try
        End If

    End Sub

#End Region

End Class
