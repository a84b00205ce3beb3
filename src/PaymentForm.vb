' Shows payment records in a grid, loaded through XPO collections, with commands to add, edit,
' delete, filter, customize the layout and print. The constructor reads a license status once.
' Unless that status is allowed and the clock check has not expired, the page runs in a restricted
' mode that caps payments at three rows and hides the filter editor. New and edit dialogs get
' SavePayment as their save callback, and edits run in a unit of work kept in xpom_uow, which
' SavePayment commits and a cancelled edit rolls back. After a confirmed dialog with changes, the
' session identity map is dropped and the collections are reloaded.
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB.Exceptions

Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Imports CALTEVEX.COM.dati

Public NotInheritable Class PaymentForm
    Inherits PageHostControl

#Region " XPO "

    ''' <summary>
    ''' Set only in the constructor; it starts as NotLicensed, so a failed lookup leaves the most
    ''' restrictive value in place.
    ''' </summary>
    Private ReadOnly xpom_permessiBuono As LicenseStatus = LicenseStatus.NotLicensed
    ''' <summary>
    ''' True means restricted mode; it stays True unless the constructor finds an allowed status
    ''' whose clock check has not expired.
    ''' </summary>
    Private ReadOnly xpom_permessoSupportatoInLettura As Boolean = True


    ''' <summary>
    ''' Shared by comandoModifica, which creates it for an edit, and SavePayment, which commits it
    ''' or opens its own nested unit when it is Nothing.
    ''' </summary>
    Private xpom_uow As UnitOfWork = Nothing

    Public Sub New()
        InitializeComponent()

        _layoutKey = ResourceStringResolver.GetString(359014434)

        ' Any exception from the lookup is swallowed and treated as NotLicensed, which keeps
        ' restricted mode on.
        Try
            xpom_permessiBuono = LicenseService.GetLicenseStatus(20UI, 14UI, True, False)
        Catch
            xpom_permessiBuono = LicenseStatus.NotLicensed
        End Try

        ' Restricted mode is cleared only when both checks pass; a status that is not allowed
        ' skips this block and keeps the initial True.
        If AppPaths.IsStateAllowed(xpom_permessiBuono) Then
            If Not AppPaths.IsClockExpired() Then
                xpom_permessoSupportatoInLettura = False
            Else
                xpom_permessoSupportatoInLettura = True
            End If
        End If

        If xpom_permessoSupportatoInLettura Then
            ' TopReturnedObjects of 3 makes the collection fetch at most three payments.
            DirectCast(Pagamenti, XPBaseCollection).TopReturnedObjects = 3
            GridView.OptionsFilter.AllowFilterEditor = False
        End If

        ' Loading is enabled only after the cap is set, so the first fetch already respects it.
        DirectCast(Pagamenti, XPBaseCollection).LoadingEnabled = True

        ConfigureGridView(GridView, xpom_permessoSupportatoInLettura)
    End Sub


#Region " Ricerche Xpo "


    Private Sub FrmRicArt_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Three or more rows means the cap is reached. The new button is then disabled unless
            ' the status is allowed and the clock is unexpired, which returns early. For example,
            ' with 5 rows and a status that is not allowed, the button is disabled with no
            ' message; with an allowed status but an expired clock, the message is shown first.
            If DirectCast(Pagamenti, XPBaseCollection).Count >= 3 Then
                If AppPaths.IsStateAllowed(xpom_permessiBuono) Then
                    If Not AppPaths.IsClockExpired() Then
                        Return
                    End If
                    XtraMessageBox.Show("Setup di lettura a 3 elementi.", "NegozioFacile", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
                TopPanel.DisableFirstButton()
            End If
        Catch ex As SchemaCorrectionNeededException
            Dim oLog As New ErrorReporter(String.Empty, ex, "Errore")
            Call oLog.ShowErrorDialog(True)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Runs when the page is activated, so each visit drops cached objects before reloading and
    ''' shows current data rather than stale instances.
    ''' </summary>
    Protected Friend Overrides Sub onActivate()
        Try
            GridView.BeginUpdate()
            ' Reset della identity map
            GetDataSession().DropIdentityMap()
            'Aggiornamento dell'elenco
            RefreshDataInternal()
        Catch ex As Exception
            Dim oLog As New ErrorReporter("Impossibile aggiornare l'elenco" & ControlChars.NewLine & ex.Message,
                               ex,
                               "Errore")
            oLog.ShowErrorDialog(False)
        Finally
            GridView.EndUpdate()
        End Try
    End Sub

    ''' <summary>
    ''' The cap is reapplied before the reload when restricted. TipiPagamento and Risorse are
    ''' reloaded with the payments, and EndUpdate in Finally resumes the grid even if a reload
    ''' throws.
    ''' </summary>
    Private Sub RefreshDataInternal()
        If xpom_permessoSupportatoInLettura Then
            DirectCast(Pagamenti, XPBaseCollection).TopReturnedObjects = 3
        End If

        Try
            GridView.BeginUpdate()
            DirectCast(Pagamenti, XPBaseCollection).Reload()


            DirectCast(TipiPagamento, XPBaseCollection).Reload()

            DirectCast(Risorse, XPBaseCollection).Reload()
        Finally
            GridView.EndUpdate()
        End Try
    End Sub

#Region " Salvataggio "

    ''' <summary>
    ''' Save callback handed to PaymentEditForm: it stamps identity and times on p, saves it and
    ''' commits xpom_uow, reporting the outcome through the ByRef success.
    ''' </summary>
    Friend Sub SavePayment(ByRef p As BASE_ALL, ByRef success As Boolean)
        success = False

        ' Records whether this call created the unit; when comandoModifica already set xpom_uow,
        ' the edited object belongs to that unit and it is committed instead.
        Dim uowLocale As Boolean = xpom_uow Is Nothing
        If xpom_uow Is Nothing Then
            xpom_uow = GetDataSession().BeginNestedUnitOfWork()
        End If
        Dim isNew As Boolean
        Try
            ' An empty gid marks a new object. It gets a fresh Guid and creation time, and isNew
            ' lets a failed save reset gid to Empty, so a retry is again treated as new.
            If p.gid = Guid.Empty Then
                p.gid = Guid.NewGuid()
                p.dataCreazione = DateTime.Now

                isNew = True
            End If
            p.dataUltimaModifica = DateTime.Now

            p.Save()

            xpom_uow.CommitChanges()

            success = True
        Catch ex As ConstraintViolationException
            XtraMessageBox.Show("Modifiche non salvate." & ControlChars.NewLine &
                                "Il nominativo è già presente.", "NegozioFacile", MessageBoxButtons.OK, MessageBoxIcon.Error)
            If isNew Then
                p.gid = Guid.Empty
            End If
        Catch ex As Exception
            Dim reporter As New ErrorReporter("Impossibile salvare le modifiche" & ControlChars.NewLine & ex.Message,
                             ex,
                             "Errore")

            reporter.ShowErrorDialog(False)
            If isNew Then
                p.gid = Guid.Empty
            End If


            success = False
        Finally
            ' A unit opened here is disposed and cleared after every attempt, so each call starts
            ' from a fresh one. The edit unit is kept after a failure so a retry saves the same object.
            If success OrElse uowLocale Then
                xpom_uow.Dispose()
                xpom_uow = Nothing
            End If
        End Try

    End Sub

#End Region

#Region " Comandi "

    ''' <summary>
    ''' The new payment is created in the page's data session, not in xpom_uow. On OK it is saved
    ''' again, added to Pagamenti and the collection is reloaded so the grid shows stored rows.
    ''' </summary>
    Private Sub comandoNuovo() Handles TopPanel.FirstButtonClicked
        Dim par As New pagamento(GetDataSession())

        Dim frmPar As New PaymentEditForm(par, AddressOf SavePayment)
        Try
            Dim dr As DialogResult = frmPar.ShowDialog(Startup.GetMainForm())

            If dr = Windows.Forms.DialogResult.OK Then
                Try
                    par.Save()

                    Pagamenti.Add(par)
                    DirectCast(Pagamenti, XPBaseCollection).Reload()
                    'Se è stata aggiunta una nuova entità, perde senso 
                    'qualsiasi referenza in memoria a dettagli 
                    'aggiunti in precedenza
                    If frmPar.xpui_dirtyFlag Then
                        GetDataSession().DropIdentityMap()
                        RefreshDataInternal()
                    End If
                Catch ex As Exception
                    Dim oLog As New ErrorReporter("Impossibile inserire l'elemento" & ControlChars.NewLine & ex.Message,
                                       ex,
                                       "Errore")
                    oLog.ShowErrorDialog(False)
                End Try

            End If
        Finally
            frmPar.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Edits the focused payment in a separate unit of work, so dialog changes stay apart from the
    ''' grid's session until SavePayment commits them.
    ''' </summary>
    Private Sub comandoModifica() Handles TopPanel.ThirdButtonClicked

        Dim par As pagamento = ViewHelpers.GetFocusedRow(Of pagamento)(GridView)

        If par Is Nothing Then
            XtraMessageBox.Show("Selezionare l'elemento da modificare", "Impossibile continuare", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If

        ' Kept in the field so that SavePayment commits this unit rather than opening a nested one
        ' of its own.
        xpom_uow = New UnitOfWork()

        ' The object is fetched again by gid into the new unit; the grid's own instance is never
        ' edited directly.
        Dim z As pagamento = DirectCast(xpom_uow.GetObjectByKey(Of pagamento)(par.gid), pagamento)

        Dim f As New PaymentEditForm(z, AddressOf SavePayment)

        Try
            Dim dr As DialogResult = f.ShowDialog()

            If dr = Windows.Forms.DialogResult.OK Then
                Try
                    DirectCast(Pagamenti, XPBaseCollection).Reload()
                    If f.xpui_dirtyFlag Then
                        GetDataSession().DropIdentityMap()
                        RefreshDataInternal()
                    End If
                Catch ex As Exception
                    Dim oLog As New ErrorReporter("Impossibile aggiornare l'elemento" & ControlChars.NewLine & ex.Message,
                                       ex,
                                       "Errore")
                    oLog.ShowErrorDialog(False)
                End Try
            Else
                ' On any result other than OK, a unit that is still held is rolled back and
                ' released; after a successful save SavePayment has already set the field to
                ' Nothing.
                If xpom_uow IsNot Nothing Then
                    xpom_uow.RollbackTransaction()
                    xpom_uow.Dispose()
                    xpom_uow = Nothing
                End If
            End If
        Finally
            f.Dispose()
        End Try

    End Sub

    Private Sub comandoElimina() Handles TopPanel.FourthButtonClicked
        Dim par As pagamento = ViewHelpers.GetFocusedRow(Of pagamento)(GridView)

        If par Is Nothing Then
            Return
        End If

        ' Deletion is refused while the payment still has related clienti entries.
        If Not par.clienti.Count = 0 Then
            XtraMessageBox.Show("L'elemento non può essere eliminato perchè ha dei movimenti in archivio." &
                                ControlChars.NewLine &
                                "Eliminare prima i movimenti di riferimento.",
                                "Elemento in uso",
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Warning)
            Return
        End If

        If XtraMessageBox.Show(String.Format("Eliminare definitivamente il pagamento '{0}'?", par.descrizione),
                               "Elimina pagamento",
                               MessageBoxButtons.YesNo,
                               MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

            ' The object is deleted, then removed from the collection and reloaded, so the grid
            ' drops the row at once.
            par.Delete()

            Pagamenti.Remove(par)

            DirectCast(Pagamenti, XPBaseCollection).Reload()
        End If
    End Sub


    ''' <summary>
    ''' The dialog opens with the grid's current criteria. In restricted mode a confirmed filter is
    ''' discarded by the early return, so only unrestricted pages apply it.
    ''' </summary>
    Private Sub comandoFiltro() Handles TopPanel.FlyoutConfirmed
        Dim f As New FilterDialog


        Try
            f.SetGridControl(GridHost)

            f.GetFilterControl().FilterCriteria = GridView.ActiveFilterCriteria

            Dim dr As DialogResult = f.ShowDialog(Startup.GetMainForm())
            If dr = Windows.Forms.DialogResult.OK Then
                If xpom_permessoSupportatoInLettura Then
                    'il filtro su questo elemento è fuorviante per gli utenti, 
                    'per cui non lo applico.
                    Return
                End If
                If xpom_permessoSupportatoInLettura Then
                    XtraMessageBox.Show("Filtro non applicato." & ChrW(13) & ChrW(10) &
                                        "E' attivo il limite di inserimento.",
                                        "NegozioFacile",
                                        MessageBoxButtons.OK,
                                        MessageBoxIcon.Information)
                Else
                    GridView.ActiveFilterCriteria = f.GetFilterControl().FilterCriteria
                End If

            End If
        Finally
            f.Dispose()
        End Try

    End Sub

#Region " Permessi "

    ''' <summary>
    ''' The event's value is copied straight into the grid's ReadOnly flag, so True makes the grid
    ''' read-only.
    ''' </summary>
    Private Sub Permessi_updateCommandsState(abilitaComandi As Boolean) Handles TopPanel.CheckedChanged
        GridView.OptionsBehavior.ReadOnly = abilitaComandi
    End Sub

#End Region

    ''' <summary>
    ''' Runs when the customization form closes. It saves the layout under the _layoutKey title only
    ''' if the status is allowed and the clock is unexpired; otherwise it shows a message and
    ''' returns with the handler still attached. After a save it detaches itself.
    ''' </summary>
    Private Sub SaveMyCustomizationFromCustomForm(sender As Object, e As EventArgs)
        Dim stato As LicenseStatus = LicenseStatus.NotLicensed
        Try
            stato = LicenseService.GetLicenseStatus(20UI, 14UI, True, False)
        Catch
        End Try

        If AppPaths.IsStateAllowed(stato) Then
            If AppPaths.IsClockExpired() Then
                MessageBox.Show(ResourceStringResolver.GetString(358723074), ResourceStringResolver.GetString(358722985), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            End If
        Else
            MessageBox.Show(ResourceStringResolver.GetString(358722944), ResourceStringResolver.GetString(358722985), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If

        GridView.SaveLayoutToRegistry(AppPaths.BuildTitle(_layoutKey))

        RemoveHandler GridView.HideCustomizationForm, AddressOf SaveMyCustomizationFromCustomForm
    End Sub

    Private Sub Custom() Handles TopPanel.FlyoutCancelled


        GridView.ShowCustomization()

        RemoveHandler GridView.HideCustomizationForm, AddressOf SaveMyCustomizationFromCustomForm
        ' Removing before adding keeps a single subscription, even when the customization form is
        ' opened several times.
        AddHandler GridView.HideCustomizationForm, AddressOf SaveMyCustomizationFromCustomForm


    End Sub

#End Region

#End Region

    ''' <summary>
    ''' Each committed row gets a new modification time and is saved at once in its own session.
    ''' </summary>
    Private Sub GridView_RowUpdated(sender As Object, e As RowObjectEventArgs) Handles GridView.RowUpdated
        'qui posso gestire l'evento per aggiornare la data ultima modifica
        'allo stesso momento.

        Dim p As pagamento = DirectCast(e.Row, pagamento)

        p.dataUltimaModifica = DateTime.Now

        p.Save()
    End Sub

    ''' <summary>
    ''' Uses the focused row rather than the event's row, stamping and saving after every single
    ''' cell edit.
    ''' </summary>
    Private Sub GridView_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles GridView.CellValueChanged
        'qui posso gestire l'evento per aggiornare la data ultima modifica
        'allo stesso momento.

        Dim p As pagamento = ViewHelpers.GetFocusedRow(Of pagamento)(GridView)

        p.dataUltimaModifica = DateTime.Now

        p.Save()
    End Sub

#Region " Pulsanti toolbar "

    Private Sub StampaToolBarClick() Handles TopPanel.FlyoutReset
        ' The preview opens only when the grid reports that printing is available; otherwise the
        ' command does nothing.
        If GridHost.IsPrintingAvailable Then
            'Apre la finestra per la gestione della stampa dell'elenco.
            GridHost.ShowRibbonPrintPreview()
        End If

    End Sub

#End Region


End Class
