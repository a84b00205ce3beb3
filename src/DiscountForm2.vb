' Lists discounts (sconto records) in a DevExpress grid and lets the user insert, edit, delete,
' filter and rearrange them. The top panel's events drive each action, and the insert and edit
' dialogs receive SaveRecord as their save callback. SaveRecord and mostraFormModifica share the
' _Uow field: editing opens a separate unit of work, and a successful save commits it, disposes it
' and clears the field. The license state is read in the constructor and again before a layout is
' saved.
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo

Public NotInheritable Class DiscountForm2
    Private licenzaOk As LicenseStatus = LicenseStatus.Invalid
    Private _permessoModifiche As Boolean = True
    ''' <summary>
    ''' Shared by mostraFormModifica, which opens it, and SaveRecord, which commits it; Nothing
    ''' means no edit is pending, so SaveRecord begins a nested unit of work from DataSession.
    ''' </summary>
    Private _Uow As UnitOfWork = Nothing
    Private _licExpired As Boolean = False

    Friend Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        _layoutKey = "FileLayoutsconti.xml"
        TopPanel.BindGridClient(GridControl)

        ' The status starts as Invalid so a throwing license call leaves the form in the same
        ' state as a refused one.
        Dim stato As LicenseStatus = LicenseStatus.Invalid
        Try
            stato = LicenseService.eao(20UI, 14UI, True, False)
        Catch ex As Exception
            stato = LicenseStatus.Invalid
        End Try
        licenzaOk = stato
        ' Only an allowed state with the clock not expired clears _permessoModifiche; every other
        ' case keeps the default True.
        If AppPaths.IsStateAllowed(stato) Then
            If Not AppPaths.IsClockExpired() Then
                _permessoModifiche = False
            Else
                _permessoModifiche = True
            End If
        End If

        ' _licExpired stays False unless _permessoModifiche was cleared, so in that case the
        ' buttons are disabled and the message below is shown.
        If Not _permessoModifiche Then
            _licExpired = LicenseManager.HasFeature2()
        End If

        ConfigureGridView(GridView, _permessoModifiche)

        If Not _licExpired Then
            TopPanel.DisableMainButtons()
            DiscountSource.TopReturnedObjects = 0
            XtraMessageBox.Show(ResourceStringResolver.GetString(359026281), ResourceStringResolver.GetString(358637498), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    Private Sub DiscountForm2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        'Ridimensiona le colonne se c'è spazio disponibile
        GridView.BestFitColumns(True)

    End Sub

    Protected Friend Overrides Sub onActivate()

        ' Dropping the identity map makes the reloads fetch fresh objects instead of reusing
        ' instances cached by the session.
        DataSession.DropIdentityMap()

        CategorySource.Reload()
        ProducerSource.Reload()
        DiscountSource.Reload()

    End Sub

    ''' <summary>
    ''' Called back by DiscountEditForm; result is ByRef so the dialog can tell whether the save
    ''' succeeded.
    ''' </summary>
    Friend Sub SaveRecord(ByRef entity As CALTEVEX.COM.dati.BASE_ALL, ByRef result As Boolean)
        result = False

        If _Uow Is Nothing Then
            _Uow = DataSession.BeginNestedUnitOfWork()
        End If
        Dim isNew As Boolean
        Try
            ' An empty gid marks an unsaved record: it must be a sconto with a merceologica, or
            ' the save stops before anything is written.
            If entity.gid = Guid.Empty Then
                Dim temp = TryCast(entity, CALTEVEX.COM.dati.sconto)
                If Not temp Is Nothing Then
                    If temp.merceologica Is Nothing Then
                        XtraMessageBox.Show("Selezionare una merceologica", ResourceStringResolver.GetString(359025796), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                        result = False
                        Return
                    End If
                Else
                    ' This throw is caught below, so the user sees the generic not-saved message.
                    Throw New Exception("Errore 235236236 - scriverlo nel campo nota")
                End If
                'Deve essere inserito
                entity.gid = Guid.NewGuid
                entity.dataCreazione = Date.Now()
                isNew = True
            End If
            ' dataUltimaModifica is set on every save, while dataCreazione is set only when the
            ' record is first inserted.
            entity.dataUltimaModifica = Date.Now()
            entity.Save()
            _Uow.CommitChanges()
            result = True
        Catch ex As Exception
            XtraMessageBox.Show("Elemento non salvato", ResourceStringResolver.GetString(358640676), MessageBoxButtons.OK, MessageBoxIcon.Hand)
            If isNew Then
                ' Resetting gid lets a retry take the insert path again and get a new key and
                ' creation date.
                entity.gid = Guid.Empty
            End If
            result = False
        Finally
            ' On failure the unit of work is kept, so a retry from the same dialog commits the
            ' same pending changes.
            If result Then
                _Uow.Dispose() : _Uow = Nothing
            End If
        End Try
    End Sub

    Private Sub mostraFormInserimento() Handles TopPanel.FirstButtonClicked
        ' The new record lives in DataSession itself, not in _Uow, so after OK it is saved again
        ' and added to the grid source.
        Dim scontoCorrente = New CALTEVEX.COM.dati.sconto(DataSession)

        Dim tf As New DiscountEditForm(scontoCorrente, AddressOf SaveRecord) 'creo il form di editing passando il session corrente
        Try
            If tf.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Try
                    scontoCorrente.Save()
                    DiscountSource.Add(scontoCorrente)
                    DiscountSource.Reload()
                Catch ex As Exception
                    Dim reporter As New ErrorReporter("Salvataggio sconto fallito", ex, "mostraFormInserimento")
                    reporter.ShowErrorDialog(True)
                End Try
            End If
        Finally
            tf.Dispose()
        End Try

    End Sub

    Private Sub mostraFormModifica() Handles TopPanel.ThirdButtonClicked
        Dim scontoCorrente = ViewHelpers.GetFocusedRow(Of CALTEVEX.COM.dati.sconto)(GridView)
        If scontoCorrente Is Nothing Then Return
        ' Any unit of work left over from an earlier failed or abandoned edit is disposed before a
        ' new one replaces it.
        If _Uow IsNot Nothing Then _Uow.Dispose()
        _Uow = New DevExpress.Xpo.UnitOfWork

        'carica una istanza distinta dello stesso modello
        Dim sco = _Uow.GetObjectByKey(Of CALTEVEX.COM.dati.sconto)(scontoCorrente.gid)

        ' The dialog edits the separate copy sco, so the grid's row object stays unchanged until
        ' the source reloads after a commit.
        Dim tf As New DiscountEditForm(sco, AddressOf SaveRecord) 'creo il form di editing
        Try
            If tf.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Try
                    DiscountSource.Reload()
                Catch ex As Exception
                    Dim reporter As New ErrorReporter("Salvataggio sconto fallito", ex, "mostraFormInserimento")
                    reporter.ShowErrorDialog(True)
                End Try
            Else
                'Annulla le modifiche fatte sul form
                _Uow.RollbackTransaction()
                _Uow.Dispose() : _Uow = Nothing
            End If
        Finally
            tf.Dispose()
        End Try
    End Sub

    Private Sub eliminaSelezionati() Handles TopPanel.FourthButtonClicked
        Dim sco = ViewHelpers.GetFocusedRow(Of CALTEVEX.COM.dati.sconto)(GridView)
        If sco Is Nothing Then Return
        ' A discount with no merceologica cannot be deleted here, and the confirmation text also
        ' reads its descrizione.
        If sco.merceologica Is Nothing Then
            XtraMessageBox.Show("Devi prima selezionare una merceologica", "Ricerca sconto fallita", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If
        If XtraMessageBox.Show(String.Format("Attenzione, stai eliminando lo sconto del produttore {0} della merceologica {1}" & vbCrLf & "vuoi proprio eliminarlo?", sco.produttore.descrizione, sco.merceologica.descrizione), "Attenzione", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Try
                ' Deleting first and then reloading keeps the grid in step with the data store;
                ' any failure is reported and the row stays.
                sco.Delete()
                DiscountSource.Remove(sco)
                DiscountSource.Reload()
            Catch ex As Exception
                Dim reporter As New ErrorReporter("Eliminazione sconto fallita", ex, "mostraFormInserimento")
                reporter.ShowErrorDialog(True)
            End Try
        End If
    End Sub

    Private Sub cercaNellaVista() Handles TopPanel.FlyoutConfirmed

        Using ff As New FilterDialog
            ff.SetGridControl(GridControl)
            ' The dialog opens with the grid's current filter, so the user edits it rather than
            ' starting from scratch.
            ff.GetFilterControl().FilterCriteria = GridView.ActiveFilterCriteria
            If ff.ShowDialog(Startup.GetMainForm()) = Windows.Forms.DialogResult.OK Then
                ' The chosen filter is applied only when _permessoModifiche is False; otherwise a
                ' message is shown and the grid filter stays unchanged.
                If _permessoModifiche Then
                    XtraMessageBox.Show(ResourceStringResolver.GetString(358733952), ResourceStringResolver.GetString(358637498), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                Else
                    GridView.ActiveFilterCriteria = ff.GetFilterControl().FilterCriteria
                End If

            End If
        End Using
    End Sub

    Private Sub impostaCrudDisponibile(ByVal b As Boolean) Handles TopPanel.CheckedChanged
        GridView.OptionsBehavior.ReadOnly = b
    End Sub

    ''' <summary>
    ''' Attached as a handler for HideCustomizationForm, so it runs when the column customization
    ''' window closes.
    ''' </summary>
    Private Sub salvaLayout(ByVal e As Object, ByVal s As System.EventArgs)
        Dim access As LicenseStatus = LicenseStatus.Invalid
        Try
            access = LicenseService.eao(20UI, 14UI, True, False)
        Catch ex As Exception
        End Try
        ' The license is checked again, and in either refused case the method returns before the
        ' layout is saved or the handler removed.
        If AppPaths.IsStateAllowed(access) Then
            If AppPaths.IsClockExpired() Then
                XtraMessageBox.Show(ResourceStringResolver.GetString(358723074), ResourceStringResolver.GetString(358722985), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                Return
            End If
        Else
            XtraMessageBox.Show(ResourceStringResolver.GetString(358722944), ResourceStringResolver.GetString(358722985), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Return
        End If
        ' The registry key comes from _layoutKey as processed by AppPaths.BuildTitle.
        GridView.SaveLayoutToRegistry(AppPaths.BuildTitle(_layoutKey))
        'salvataggio non forzato, evento rimosso
        RemoveHandler GridView.HideCustomizationForm, AddressOf salvaLayout

    End Sub

    Private Sub personalizzaLayout() Handles TopPanel.FlyoutCancelled

        GridView.ShowCustomization()
        ' RemoveHandler does nothing when the handler is not attached; removing it first keeps
        ' repeated clicks from attaching it twice.
        RemoveHandler GridView.HideCustomizationForm, AddressOf salvaLayout
        AddHandler GridView.HideCustomizationForm, AddressOf salvaLayout
    End Sub

    ''' <summary>
    ''' Inline grid edits bypass SaveRecord, so the row is stamped and saved directly in its own
    ''' session.
    ''' </summary>
    Private Sub grid_riga_aggiornata(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GridView.RowUpdated
        Dim sco As CALTEVEX.COM.dati.sconto = CType(e.Row, CALTEVEX.COM.dati.sconto)
        sco.dataUltimaModifica = Now
        sco.Save()
    End Sub

    ''' <summary>
    ''' Converts text typed into the numeric editor into a Decimal using the system currency
    ''' separator; blank, null or DBNull input returns without setting Handled, leaving the editor's
    ''' default parsing.
    ''' </summary>
    Private Sub senzaffisso(sender As Object, e As DevExpress.XtraEditors.Controls.ConvertEditValueEventArgs) Handles NumericEditor.ParseEditValue
        If e.Value Is Nothing Or e.Value Is DBNull.Value Or String.IsNullOrWhiteSpace(e.Value & String.Empty) Then
            ' Do nothing
            Exit Sub
        End If

        Dim nuovoValore As String = e.Value.ToString
        ' Text without the separator has its points replaced, but only when the separator is "€";
        ' for example "12.50" becomes "12€50" before parsing.
        If Not nuovoValore.Contains(AppPaths.GetCurrencySeparator()) Then
            ' Se non contiene l'affisso della valuta predefinita di sistema
            If AppPaths.GetCurrencySeparator() = "€" Then
                ' Se è € allora è un numero senza affisso, sostituisco il punto con il nuovo affisso di sistema (che è €, ma se cambia)

                ' Replace point with the correct affix (€)
                nuovoValore = nuovoValore.Replace(".", AppPaths.GetCurrencySeparator())

            End If

        Else
            ' Sostituisci l'affisso € con l'affisso valuta di sistema (che ora è €, ma potrebbe anche essere # o $)
            ' è un numero con affisso, sostituisco € con il nuovo affisso di sistema (che è €, ma se cambia)
            nuovoValore = nuovoValore.Replace("€", AppPaths.GetCurrencySeparator())
        End If

        ' Trasforma il testo in un valore decimale
        e.Value = Decimal.Parse(nuovoValore, Globalization.NumberStyles.Currency)

        ' Handled tells the editor the converted value is final; text that Decimal.Parse cannot
        ' read throws before this line.
        e.Handled = True
    End Sub

End Class
