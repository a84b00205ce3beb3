' Shows the country records of a shared XPO session in a grid, where the user can add, edit,
' delete, filter, print, customize columns and export the focused record to a server. The
' constructor runs the license check once and leaves the grid read-only unless the returned state
' is allowed and the clock has not expired. The new and edit buttons open NationEditForm and pass
' SaveCountry as its save callback. That callback commits through unit_interno, a unit of work
' shared between the button handler that opens the dialog and the save itself. Marking a country
' as default clears isDefault on every row with SQL, sets the flag back on the chosen record and
' then reloads the list.
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base

Public Class CountryListForm
    Private postaAzilitata As LicenseStatus = LicenseStatus.NonAttivata
    ''' <summary>
    ''' Starts True and becomes False only in the constructor. ConfigureGridView and the filter
    ''' handler both read it.
    ''' </summary>
    Private pos_readonly As Boolean = True

    ''' <summary>
    ''' Nothing means no unit is open. ApriCorrente assigns this before opening the dialog, and
    ''' SaveCountry opens a nested unit only when it is still Nothing.
    ''' </summary>
    Private unit_interno As UnitOfWork = Nothing

    Public Sub New()
        InitializeComponent()

        ' salvaLayoutColonne passes this key to AppPaths.BuildTitle to name the registry entry for
        ' the saved column layout.
        _layoutKey = "8675F220-2D46-45AE-A81D-5DEEF38ACF2E"
        TopPanel.BindGridClient(CountryGrid)

        Dim stato As LicenseStatus = LicenseStatus.NonAttivata
        ' Any exception from the license call counts as not activated, so the grid stays
        ' read-only.
        Try
            stato = LicenseService.eao(20UI, 14UI, True, False)
        Catch ex As Exception
            stato = LicenseStatus.NonAttivata
        End Try
        postaAzilitata = stato

        ' Both tests must pass. An allowed state with an expired clock still leaves pos_readonly
        ' True.
        If AppPaths.IsStateAllowed(stato) AndAlso Not AppPaths.IsClockExpired() Then
            pos_readonly = False
        End If

        ConfigureGridView(CountryView, pos_readonly)
        TopPanel.SetSixthButtonItemVisible(True)
    End Sub

    ''' <summary>
    ''' Reports success through the ByRef finito, which becomes True only after Save and
    ''' CommitChanges both return. On failure it shows a message and undoes any key it assigned, so
    ''' the dialog can call it again.
    ''' </summary>
    Friend Sub SaveCountry(ByRef ogg As CALTEVEX.COM.dati.BASE_ALL, ByRef finito As Boolean)
        finito = False
        If unit_interno Is Nothing Then
            ' Used when no handler opened a unit first, as in apriNuovo. The nested unit is
            ' started from DataSession.
            unit_interno = Me.DataSession.BeginNestedUnitOfWork()
        End If
        Dim isInsert As Boolean
        Try

            ' An empty gid means the record has never been saved. It gets a new key and a creation
            ' date, and isInsert records this for the rollback in the Catch.
            If ogg.gid = Guid.Empty Then
                ogg.gid = Guid.NewGuid
                ogg.dataCreazione = Now
                isInsert = True
            End If

            ogg.dataUltimaModifica = Now

            ogg.Save()

            unit_interno.CommitChanges()

            finito = True


        Catch ex As Exception
            XtraMessageBox.Show("Si è verificato un errore durante la gestione dell'operazione.", ResourceStringResolver.GetString(358640676), MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Clearing the key again makes a retry run the insert branch once more. For example,
            ' if the first save of a new country fails, the second attempt generates a fresh Guid
            ' and creation date.
            If isInsert = True Then
                ogg.gid = Guid.Empty
            End If
            finito = False
        Finally
            ' unit_interno is disposed and cleared only after a successful save. After a failure
            ' it stays open, so a second save from the same dialog goes through the same unit.
            If finito Then
                unit_interno.Dispose()
                unit_interno = Nothing
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Creates the new country directly in DataSession. On OK the list reloads, and the
    ''' default-flag handling runs only when the new record was marked as default.
    ''' </summary>
    Private Sub apriNuovo() Handles TopPanel.FirstButtonClicked
        Dim nuovaNazione As New CALTEVEX.COM.dati.nazione(DataSession)
        Using fp As New NationEditForm(nuovaNazione, AddressOf SaveCountry)

            If fp.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Try
                    If nuovaNazione.isDefault = True Then
                        ' This SQL works outside the XPO objects and also clears the row that
                        ' SaveCountry just saved. The flag is therefore set and saved again, and
                        ' DropIdentityMap drops the cached objects that still hold their old
                        ' isDefault values.
                        DataSession.ExecuteNonQuery("UPDATE nazione SET isDefault=null")
                        nuovaNazione.isDefault = True
                        nuovaNazione.Save()
                        Countries.Add(nuovaNazione)
                        DataSession.DropIdentityMap()
                    End If
                    Countries.Reload()
                Catch ex As Exception
                    Dim log_ex As New ErrorReporter(ResourceStringResolver.GetString(358733807), ex, ResourceStringResolver.GetString(358634157))
                    log_ex.ShowErrorDialog(False)
                End Try

            End If
        End Using

    End Sub

    ''' <summary>
    ''' Edits a copy of the focused row, loaded by key into a new unit of work. SaveCountry finds
    ''' unit_interno already set and commits through it.
    ''' </summary>
    Private Sub ApriCorrente() Handles TopPanel.ThirdButtonClicked
        Dim objCorrente As CALTEVEX.COM.dati.nazione
        objCorrente = ViewHelpers.GetFocusedRow(Of CALTEVEX.COM.dati.nazione)(CountryView)

        If objCorrente Is Nothing Then
            XtraMessageBox.Show("Selezionare un elemento della lista" & vbCrLf & "e premere nuovamente il pulsante", ResourceStringResolver.GetString(358734396), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        unit_interno = New UnitOfWork

        Dim guid_predefinito_nuova As Guid = Guid.Empty
        Dim lst_locale As CALTEVEX.COM.dati.nazione = unit_interno.GetObjectByKey(Of CALTEVEX.COM.dati.nazione)(objCorrente.gid)
        ' Captured before the dialog opens, so the SQL reset runs only when a country changes from
        ' not default to default.
        Dim era_default As Boolean = lst_locale.isDefault
        Using fp As New NationEditForm(lst_locale, AddressOf SaveCountry)

            If fp.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Try
                    ' For example, if the row was not default and the user ticks it, every flag is
                    ' cleared and the key is kept. If it was already default, or is left unticked,
                    ' no reset happens.
                    If era_default = False Then
                        If lst_locale.isDefault = True Then
                            DataSession.ExecuteNonQuery("UPDATE nazione SET isDefault=null")
                            guid_predefinito_nuova = lst_locale.gid
                            DataSession.DropIdentityMap()
                        End If
                    End If

                    ' A separate unit reloads the remembered row after the SQL update and sets its
                    ' flag back. When the lookup returns Nothing, nothing is committed.
                    Using lst_DA_LISTINI_UFFICIALI As New UnitOfWork
                        Dim l_listino As CALTEVEX.COM.dati.nazione = lst_DA_LISTINI_UFFICIALI.GetObjectByKey(Of CALTEVEX.COM.dati.nazione)(guid_predefinito_nuova)
                        If Not (l_listino Is Nothing) Then
                            l_listino.isDefault = True
                            lst_DA_LISTINI_UFFICIALI.CommitChanges()
                        End If
                    End Using

                    Countries.Reload()

                Catch ex As Exception
                    Dim log_ex As New ErrorReporter(ResourceStringResolver.GetString(358733807), ex, ResourceStringResolver.GetString(358634157))
                    log_ex.ShowErrorDialog(False)


                End Try
            Else
                ' Runs when the dialog is cancelled. The unit opened for this edit is rolled back
                ' and released, and it is cleared so the next SaveCountry starts fresh.
                If unit_interno IsNot Nothing Then
                    unit_interno.RollbackTransaction()
                    unit_interno.Dispose()
                    unit_interno = Nothing
                End If
            End If
        End Using

    End Sub

    ''' <summary>
    ''' Refuses to delete a country that still has linked clients or agents. Otherwise it asks for
    ''' confirmation using the description, then deletes, removes from the collection and reloads.
    ''' </summary>
    Private Sub query_deleteListino() Handles TopPanel.FourthButtonClicked

        Dim objCorrente As CALTEVEX.COM.dati.nazione
        objCorrente = ViewHelpers.GetFocusedRow(Of CALTEVEX.COM.dati.nazione)(CountryView)

        If objCorrente Is Nothing Then
            Exit Sub
        End If

        ' The checks run in order, so a country with both clients and agents reports only the
        ' clients.
        If objCorrente.clienti.Count > 0 Then
            XtraMessageBox.Show("La nazione selezionata risulta essere associata a uno o più clienti e non può essere eliminata.", ResourceStringResolver.GetString(359019445), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        If objCorrente.agenti.Count > 0 Then
            XtraMessageBox.Show("La nazione selezionata risulta essere associata a uno o più agenti e non può essere eliminata.", ResourceStringResolver.GetString(359019445), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        If MessageBox.Show(String.Format("Sei sicuro di voler eliminare la nazione ""{0}""?", objCorrente.descrizione), ResourceStringResolver.GetString(359019445), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Try
                objCorrente.Delete()
                Countries.Remove(objCorrente)
                Countries.Reload()
            Catch ex As Exception
                Dim log_ex As New ErrorReporter(ResourceStringResolver.GetString(358733807), ex, ResourceStringResolver.GetString(358634157))
                log_ex.ShowErrorDialog(False)

            End Try
        End If

    End Sub


    ''' <summary>
    ''' The filter dialog opens with the view's current criteria. On OK they replace the active
    ''' filter only while the grid is editable; in read-only mode the filter stays unchanged.
    ''' </summary>
    Private Sub applicaCriteriFiltro() Handles TopPanel.FlyoutConfirmed
        Dim ft As New FilterDialog
        Try
            ft.SetGridControl(CountryGrid)
            ft.FilterControl.FilterCriteria = CountryView.ActiveFilterCriteria
            If ft.ShowDialog(Startup.GetMainForm()) = Windows.Forms.DialogResult.OK Then
                If pos_readonly = True Then
                    'non fa niente
                    Exit Sub
                Else
                    If pos_readonly = True Then
                        XtraMessageBox.Show("La modifica e la cancellazione dell'elenco risulta disattivata quando i criteri di filtro risultano attivi.", ResourceStringResolver.GetString(358637498), MessageBoxButtons.OK, MessageBoxIcon.Information)


                    Else
                        CountryView.ActiveFilterCriteria = ft.FilterControl.FilterCriteria

                        Exit Sub
                    End If
                End If
            End If
        Finally
            ft.Dispose()
        End Try

    End Sub

    Private Sub abilita_in_modifica(ByVal abilita As Boolean) Handles TopPanel.CheckedChanged
        ' The checked value goes straight into ReadOnly, so checked means read-only.
        CountryView.OptionsBehavior.ReadOnly = abilita
    End Sub

    ''' <summary>
    ''' Repeats the license and clock checks before writing the layout to the registry. On refusal
    ''' it returns before RemoveHandler, so the handler stays attached and runs again the next time
    ''' customization closes.
    ''' </summary>
    Private Sub salvaLayoutColonne(sender As Object, e As EventArgs)
        Dim stato As LicenseStatus = LicenseStatus.NonAttivata
        Try
            stato = LicenseService.eao(20UI, 14UI, True, False)
        Catch ex As Exception
        End Try

        If AppPaths.IsStateAllowed(stato) Then
            If AppPaths.IsClockExpired() Then
                MessageBox.Show(ResourceStringResolver.GetString(358723074), ResourceStringResolver.GetString(358722985), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
        Else
            MessageBox.Show(ResourceStringResolver.GetString(358722944), ResourceStringResolver.GetString(358722985), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        CountryView.SaveLayoutToRegistry(AppPaths.BuildTitle(_layoutKey))
        RemoveHandler CountryView.HideCustomizationForm, AddressOf salvaLayoutColonne
    End Sub

    Private Sub personalizzaColonne() Handles TopPanel.FlyoutCancelled
        CountryView.ShowCustomization()
        RemoveHandler CountryView.HideCustomizationForm, AddressOf salvaLayoutColonne
        ' Removing before adding keeps at most one subscription, however many times customization
        ' is opened.
        AddHandler CountryView.HideCustomizationForm, AddressOf salvaLayoutColonne
    End Sub

    ''' <summary>
    ''' Each cell edit stamps the modification time and saves at once. RowUpdated below does the
    ''' same when the row is committed.
    ''' </summary>
    Private Sub CountryView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles CountryView.CellValueChanged
        Dim objCorrente As CALTEVEX.COM.dati.nazione
        objCorrente = ViewHelpers.GetFocusedRow(Of CALTEVEX.COM.dati.nazione)(CountryView)
        objCorrente.dataUltimaModifica = Now
        objCorrente.Save()
    End Sub

    Private Sub CountryView_RowUpdated(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles CountryView.RowUpdated
        Dim objCorrente As CALTEVEX.COM.dati.nazione
        objCorrente = e.Row
        objCorrente.dataUltimaModifica = Now
        objCorrente.Save()
    End Sub

    Private Sub _stampa() Handles TopPanel.FlyoutReset
        If CountryGrid.IsPrintingAvailable = True Then
            CountryGrid.ShowRibbonPrintPreview()
        End If
    End Sub

    ''' <summary>
    ''' Needs a focused row. It shows the main form's wait panel, sends the country through
    ''' NazioneSyncHelper and checks the reply.
    ''' </summary>
    Private Sub esporta_excel() Handles TopPanel.SixthButtonClicked
        Dim objCorrente As CALTEVEX.COM.dati.nazione
        Dim risultatoComando As String = String.Empty
        objCorrente = ViewHelpers.GetFocusedRow(Of CALTEVEX.COM.dati.nazione)(CountryView)
        If objCorrente Is Nothing Then
            XtraMessageBox.Show("Selezionare un elemento della lista" & vbCrLf & "e premere nuovamente il pulsante", "Esportazione", MessageBoxButtons.OK, MessageBoxIcon.Stop)
        Else
            Startup.GetMainForm().ShowWaitForm()
            Startup.GetMainForm().SetWaitCaption("Esportazione...")
            Startup.GetMainForm().SetWaitDescription("Preparazione del comando da inviare...")
            Try
                Startup.GetMainForm().SetWaitDescription("Esecuzione del comando...")
                risultatoComando = NazioneSyncHelper.SyncNazioneWithServer(objCorrente)
                ' The deserialized value is discarded. A reply that does not parse as
                ' clsRisultatoOperazione throws here and reaches the error dialog.
                Newtonsoft.Json.JsonConvert.DeserializeObject(Of CaltevexCom.clsRisultatoOperazione)(risultatoComando)
            Catch ex As Exception
                Dim log_ex As New ErrorReporter("Errore durante la preparazione del comando di esportazione del listino." _
                                        , ex, ResourceStringResolver.GetString(358731988))
                ' Holds the raw reply when parsing failed, or String.Empty when the sync call
                ' itself threw.
                log_ex.SetDetails(risultatoComando)
                log_ex.ShowErrorDialog(True)
            Finally
                ' This runs on success and on failure, after ShowWaitForm was called at the start of the
                ' export.
                Startup.GetMainForm().CloseWaitForm()
            End Try
        End If
    End Sub
End Class
