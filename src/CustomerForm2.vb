' Manages a grid of customers. The constructor checks the license and, when it is not allowed or
' the clock has expired, caps the grid at three rows and turns off the filter editor. Top-panel
' buttons add or edit a customer through CustomerForm, delete a customer after checking its
' dependent records, filter, save the layout, print and sync. Each dialog gets SaveClient as its
' save callback, and SaveClient shares the uow field with edited, so an edit opens the unit of
' work that SaveClient later commits. When a dialog reports changes, the identity map is dropped
' and caricaGrid reloads the grid.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports Newtonsoft.Json

Public NotInheritable Class CustomerForm2

    ''' <summary>
    ''' Starts as Invalid; the constructor replaces it with the license check result and keeps
    ''' Invalid if that check throws.
    ''' </summary>
    Private ReadOnly statoLicenza As LicenseStatus = LicenseStatus.Invalid
    ''' <summary>
    ''' Stays True unless the license state is allowed and the clock has not expired; being
    ''' ReadOnly, only the constructor sets it, and caricaGrid and plFiltri read it for the life of
    ''' the form.
    ''' </summary>
    Private ReadOnly _limitaRigheLette As Boolean = True
    ''' <summary>
    ''' Unit of work shared by edited and SaveClient; Nothing between edits, and disposed after a
    ''' successful save or a cancelled edit.
    ''' </summary>
    Private uow As DevExpress.Xpo.UnitOfWork = Nothing

    Public Sub New()
        Call InitializeComponent()

        ' caricaGrid parses the same resource string again, as Criteria, on every reload.
        Clients.Filter = CriteriaOperator.Parse(ResourceStringResolver.GetString(358996353))
        _layoutKey = ResourceStringResolver.GetString(358996474)
        GetTopPanel.BindGridClient(Grid)

        ' A license check that throws counts as an invalid license, so the grid ends up limited.
        Try
            statoLicenza = LicenseService.eao(20UI, 14UI, True, False)
        Catch ex As Exception
            statoLicenza = LicenseStatus.Invalid
        End Try

        'limito le righe lette se non si possiede il permesso
        If AppPaths.IsStateAllowed(statoLicenza) Then
            ' Example: an allowed state with an expired clock takes the Else branch and keeps the
            ' three-row cap, the same as an invalid state.
            If Not AppPaths.IsClockExpired() Then
                _limitaRigheLette = False
            Else
                _limitaRigheLette = True
            End If
        End If
        ' The cap is set before LoadingEnabled below, so the first load already returns at most
        ' three customers.
        If _limitaRigheLette Then
            'recupera solo 3 clienti
            Clients.TopReturnedObjects = 3
            'disabilita i filtri
            MainView.OptionsFilter.AllowFilterEditor = False
        End If

        Clients.LoadingEnabled = True
        Call ConfigureGridView(MainView, _limitaRigheLette)
        GetTopPanel.SetSixthButtonItemVisible(True)

    End Sub

    ''' <summary>
    ''' Runs on activation: drops the session's identity map so cached customer objects are not
    ''' reused, then reloads; errors show in a message box, and EndUpdate in Finally balances
    ''' BeginUpdate even on failure.
    ''' </summary>
    Protected Friend Overrides Sub onActivate()
        ' Mandatory
        Try
            MainView.BeginUpdate()
            GetDataSession().DropIdentityMap()
            caricaGrid()
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, String.Empty, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            MainView.EndUpdate()
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the customers with the fixed criteria, then the nation, bank and payment
    ''' collections; its BeginUpdate/EndUpdate pair nests inside the one in onActivate.
    ''' </summary>
    Private Sub caricaGrid()
        ' Re-applies the three-row cap before each reload on a limited form.
        If _limitaRigheLette Then
            Clients.TopReturnedObjects = 3
        End If
        Try
            MainView.BeginUpdate()
            Clients.Criteria = CriteriaOperator.Parse(ResourceStringResolver.GetString(358996353))

            Clients.Reload()

            NationsCollection.Reload()
            BanksCollection.Reload()
            PaymentsCollection.Reload()
        Finally
            MainView.EndUpdate()
        End Try

    End Sub

    ''' <summary>
    ''' Save callback given to CustomerForm. An item with an empty gid is treated as new: it gets a
    ''' fresh gid, a creation date and a customer number from a SequenceCounter. Then the
    ''' modification date is stamped, the item saved and the shared unit of work committed. saved
    ''' turns True only after the commit and the counter save both succeed; on an exception a new
    ''' item's gid goes back to Empty, so a retry takes the new-item path again.
    ''' </summary>
    Friend Sub SaveClient(ByRef item As CALTEVEX.COM.dati.BASE_ALL, ByRef saved As Boolean)
        saved = False

        ' Mandatory
        If uow Is Nothing Then
            ' When no edit is in progress, as when adding, a nested unit of work of the data
            ' session is opened here.
            uow = GetDataSession().BeginNestedUnitOfWork()

        End If
        Dim idElem As SequenceCounter = Nothing
        Dim nuovo As Boolean
        Try
            If item.gid = Guid.Empty Then
                item.gid = Guid.NewGuid
                item.dataCreazione = Date.Now
                nuovo = True
                ' The counter works on the unit of work's data layer and exists only for new
                ' items, so on updates idElem stays Nothing and its save and dispose are skipped.
                idElem = New SequenceCounter(uow.DataLayer, ResourceStringResolver.GetString(358649390), ResourceStringResolver.GetString(358649364), Guid.Empty)
                'aggiorno l'id del cliente
                CType(item, CALTEVEX.COM.dati.cliente).idCliente = idElem.Increment(False)
            End If

            item.dataUltimaModifica = Date.Now
            item.Save()

            ' The commit comes before idElem.Save, so a failed commit leaves the counter unsaved.
            uow.CommitChanges()


            If Not idElem Is Nothing Then
                idElem.Save()
            End If

            saved = True

        Catch ex As DevExpress.Xpo.DB.Exceptions.ConstraintViolationException
            ' Only a fixed message is shown here; saved is still False, so the unit of work is
            ' kept.
            If nuovo Then item.gid = Guid.Empty
            XtraMessageBox.Show(ResourceStringResolver.GetString(358913548), ResourceStringResolver.GetString(358649061), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        Catch ex As Exception
            If nuovo Then item.gid = Guid.Empty
            saved = False
            Dim errP As New ErrorReporter(ResourceStringResolver.GetString(358649031), ex, ResourceStringResolver.GetString(358634157))
            errP.ShowErrorDialog(True)
            Return
        Finally
            ' The unit of work is disposed and cleared only after a successful save; after a
            ' failure it stays open, so a retry from the dialog saves through the same unit.
            If saved Then
                If uow IsNot Nothing Then uow.Dispose()
                uow = Nothing
            End If
            ' The counter is disposed on every path, saved or not.
            If Not idElem Is Nothing Then idElem.Dispose()
        End Try


    End Sub


    ''' <summary>
    ''' Adds a customer: builds a new record in the data session and opens CustomerForm with
    ''' SaveClient as its callback. On OK the item is saved, added to the collection, and each
    ''' pending SessionTicket from the dialog becomes a fidelityPunto linked to the new customer.
    ''' </summary>
    Private Sub added() Handles TopPanel.FirstButtonClicked
        ' Mandatory: Create a new object
        Dim item As New CALTEVEX.COM.dati.cliente(GetDataSession())

        Dim f As New CustomerForm(item, AddressOf SaveClient)

        Try
            ' The dialog is owned by the main form; Finally disposes it whether or not OK was
            ' pressed.
            If f.ShowDialog(Startup.GetMainForm()) = DialogResult.OK Then
                Try
                    ' Mandatory
                    item.Save()
                    Clients.Add(item)
                    Clients.Reload()

                    'ora posso salvare il punto fidelity
                    If f.GetPendingMovements() IsNot Nothing AndAlso f.GetPendingMovements().Count > 0 Then
                        ' Per ticket: issue time becomes the creation date, GetSequence the
                        ' points, and a non-empty token id is looked up as the movement type; an
                        ' empty id leaves the type unset.
                        For Each p As SessionTicket In f.GetPendingMovements()
                            Dim pf As New CALTEVEX.COM.dati.fidelityPunto(GetDataSession())

                            pf.gid = Guid.NewGuid
                            pf.dataCreazione = p.GetIssuedAt()
                            pf.dataUltimaModifica = Date.Now
                            pf.punti = p.GetSequence()
                            If p.GetTokenId() <> Guid.Empty Then
                                Dim tm As CALTEVEX.COM.dati.fidelityTipiMovimento = GetDataSession().GetObjectByKey(Of CALTEVEX.COM.dati.fidelityTipiMovimento)(p.GetTokenId())
                                pf.tipoMovimento = tm
                            End If
                            pf.cliente = item
                            pf.Save()
                        Next
                    End If

                    ' The privacy report is offered only when its setting is on.
                    If AppHelpers.GetPrivacyReportEnabled() AndAlso XtraMessageBox.Show(ResourceStringResolver.GetString(358751294), ResourceStringResolver.GetString(358751258), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                        AppHelpers.PrintPrivacyReport(item)
                    End If

                    ' HasChanges is checked only after all saves; only then is the identity map
                    ' dropped and the grid reloaded.
                    If f.HasChanges() Then
                        GetDataSession().DropIdentityMap()
                        caricaGrid()
                    End If
                Catch ex As Exception
                    ' A failure in any step after OK lands here, and the steps after it are
                    ' skipped.
                    Dim errP As New ErrorReporter(ResourceStringResolver.GetString(358751358), ex, ResourceStringResolver.GetString(358634157))
                    errP.ShowErrorDialog(False)
                End Try
            End If

        Finally
            If Not f Is Nothing Then
                f.Dispose()
            End If

        End Try
    End Sub

    ''' <summary>
    ''' Edits the focused customer through a new unit of work: the row is fetched again by gid into
    ''' that unit, and the dialog works on that copy rather than the grid's object. Cancel rolls
    ''' back and disposes that unit of work.
    ''' </summary>
    Private Sub edited() Handles TopPanel.ThirdButtonClicked

        Dim item As CALTEVEX.COM.dati.cliente = Nothing, itemU As CALTEVEX.COM.dati.cliente = Nothing
        item = ViewHelpers.GetFocusedRow(Of CALTEVEX.COM.dati.cliente)(MainView)

        If item Is Nothing Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358734557), ResourceStringResolver.GetString(358734396), MessageBoxButtons.OK, MessageBoxIcon.Information)

            Return
        End If

        ' Mandatory: Create a new UnitOfWork for editing or deleting the object
        uow = New DevExpress.Xpo.UnitOfWork
        ' Because SaveClient only creates a unit of work when uow is Nothing, setting it here
        ' makes the dialog's save commit this one.
        itemU = uow.GetObjectByKey(Of CALTEVEX.COM.dati.cliente)(item.gid)

        Dim f As New CustomerForm(itemU, AddressOf SaveClient)

        Try
            ' Unlike added, this dialog is shown without an owner.
            If f.ShowDialog = DialogResult.OK Then
                Try
                    ' Mandatory
                    Clients.Reload()
                    If f.HasChanges() Then
                        GetDataSession().DropIdentityMap()
                        caricaGrid()
                    End If

                Catch
                    XtraMessageBox.Show(ResourceStringResolver.GetString(358733807), ResourceStringResolver.GetString(358640676), MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            Else
                ' Mandatory:
                ' The user clicked the 'Cancel' button,
                ' therefore discard the uow and all the changes.
                If uow IsNot Nothing Then
                    uow.RollbackTransaction()
                    uow.Dispose()
                End If
                ' Cleared so the next add starts from a new nested unit of work.
                uow = Nothing
            End If
        Finally
            If Not f Is Nothing Then
                f.Dispose()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the focused customer only when documenti, DDT, affiliati and contratti are all
    ''' empty; the first non-empty one stops with its own warning. After confirmation the fidelity
    ''' points, clienteSedes and clienteContoes are deleted and saved in the data session before the
    ''' customer itself.
    ''' </summary>
    Private Sub deleted() Handles TopPanel.FourthButtonClicked
        Dim item As CALTEVEX.COM.dati.cliente = Nothing
        item = ViewHelpers.GetFocusedRow(Of CALTEVEX.COM.dati.cliente)(MainView)

        If item Is Nothing Then
            ' No focused row returns silently, unlike edited, which shows a message.
            Return
        End If

        If item.documenti.Count > 0 Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358991421), ResourceStringResolver.GetString(358991448), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return
        End If

        If item.DDT.Count > 0 Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358991295), ResourceStringResolver.GetString(358991448), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return
        End If

        If item.affiliati.Count > 0 Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358991319), ResourceStringResolver.GetString(358991448), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return
        End If

        If item.contratti.Count > 0 Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358991222), ResourceStringResolver.GetString(358991448), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return
        End If
        ' The confirmation text is formatted with the customer's descrizione.
        If XtraMessageBox.Show(String.Format(ResourceStringResolver.GetString(358990998), item.descrizione), ResourceStringResolver.GetString(358991448), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            ' Mandatory
            GetDataSession().Delete(item.fidelityPuntoes)
            GetDataSession().Save(item.fidelityPuntoes)
            GetDataSession().Delete(item.clienteSedes)
            GetDataSession().Save(item.clienteSedes)
            GetDataSession().Delete(item.clienteContoes)
            GetDataSession().Save(item.clienteContoes)
            item.Delete()

            Clients.Remove(item)
            Clients.Reload()

        End If
    End Sub
    ''' <summary>
    ''' Opens FilterDialog preloaded with the view's active filter; on OK a limited form only shows
    ''' a message and keeps its filter, otherwise the chosen criteria become active. Finally
    ''' disposes the dialog.
    ''' </summary>
    Private Sub plFiltri() Handles TopPanel.FlyoutConfirmed
        Dim fp As New FilterDialog
        Try
            fp.SetGridControl(Grid)
            fp.GetFilterControl.FilterCriteria = MainView.ActiveFilterCriteria
            If fp.ShowDialog(Startup.GetMainForm()) = DialogResult.OK Then
                If _limitaRigheLette Then
                    XtraMessageBox.Show(ResourceStringResolver.GetString(358733952), ResourceStringResolver.GetString(358637498), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    MainView.ActiveFilterCriteria = fp.GetFilterControl.FilterCriteria
                End If
            End If
        Finally
            fp.Dispose()
        End Try
    End Sub
    Private Sub bloccoGriglia(ByVal b As Boolean) Handles TopPanel.CheckedChanged

        ' The top panel's check state locks or unlocks in-grid editing.
        MainView.OptionsBehavior.ReadOnly = b

    End Sub

    ''' <summary>
    ''' Runs when the customization form closes: repeats the license check and saves the layout to
    ''' the registry under a title built from _layoutKey only when the state is allowed and the
    ''' clock has not expired; otherwise it shows a message and returns.
    ''' </summary>
    Private Sub personalizzazione_griglia_chiusura(ByVal sender As Object, ByVal e As EventArgs)
        Dim lic As LicenseStatus = LicenseStatus.Invalid

        'richiama la licenza
        Try
            ' A failed check is swallowed and lic stays Invalid, which leads to the second
            ' message.
            lic = LicenseService.eao(20UI, 14UI, True, False)
        Catch ex As Exception
        End Try

        If AppPaths.IsStateAllowed(lic) Then
            If AppPaths.IsClockExpired() Then
                MessageBox.Show(ResourceStringResolver.GetString(358723074), ResourceStringResolver.GetString(358722985), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            End If
        Else
            MessageBox.Show(ResourceStringResolver.GetString(358722944), ResourceStringResolver.GetString(358722985), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If

        MainView.SaveLayoutToRegistry(AppPaths.BuildTitle(_layoutKey))

        ' The handler unhooks itself only after a save; after an early return it stays attached.
        RemoveHandler MainView.HideCustomizationForm, AddressOf personalizzazione_griglia_chiusura
    End Sub

    Private Sub personalizzazione_griglia() Handles TopPanel.FlyoutCancelled
        MainView.ShowCustomization()
        ' Removing before adding keeps repeated opens from stacking the close handler.
        RemoveHandler MainView.HideCustomizationForm, AddressOf personalizzazione_griglia_chiusura
        AddHandler MainView.HideCustomizationForm, AddressOf personalizzazione_griglia_chiusura

    End Sub

#Region " View Events "

    ''' <summary>
    ''' Stamps the modification date and saves the row as soon as an in-grid edit is committed; the
    ''' cast assumes each row is a cliente.
    ''' </summary>
    Private Sub view_RowUpdated(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles MainView.RowUpdated
        Dim item As CALTEVEX.COM.dati.cliente = CType(e.Row, CALTEVEX.COM.dati.cliente)
        item.dataUltimaModifica = Date.Now
        item.Save()
    End Sub


    Private Sub stampa() Handles TopPanel.FlyoutReset
        ' When printing is not available the click does nothing.
        If Grid.IsPrintingAvailable Then
            Grid.ShowRibbonPrintPreview()
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Sends the focused customer to AppHelpers.SyncCustomer while a wait form is shown, then
    ''' parses the JSON reply as clsRisultatoOperazione; the parsed object is not kept. A failed
    ''' call or an unparsable reply opens an error dialog with the reply as details, which stay
    ''' empty when the call itself throws. Finally closes the wait form on both paths.
    ''' </summary>
    Private Sub sincronizzaCliente() Handles TopPanel.SixthButtonClicked
        Dim item As CALTEVEX.COM.dati.cliente
        Dim risposta As String
        item = ViewHelpers.GetFocusedRow(Of CALTEVEX.COM.dati.cliente)(MainView)
        risposta = String.Empty

        If item Is Nothing Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358732121), ResourceStringResolver.GetString(358731920), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            Startup.GetMainForm().ShowWaitForm()
            Startup.GetMainForm().SetWaitCaption(ResourceStringResolver.GetString(358981952))
            Startup.GetMainForm().SetWaitDescription(ResourceStringResolver.GetString(358981806))
            Try
                ' This description replaces the one set just before the Try.
                Startup.GetMainForm().SetWaitDescription(ResourceStringResolver.GetString(358652164))
                risposta = AppHelpers.SyncCustomer(item)
                JsonConvert.DeserializeObject(Of CaltevexCom.clsRisultatoOperazione)(risposta)
            Catch ex As Exception
                Dim errP As New ErrorReporter(ResourceStringResolver.GetString(358717092), ex, ResourceStringResolver.GetString(358731988))
                errP.SetDetails(risposta)
                errP.ShowErrorDialog(True)
            Finally
                Startup.GetMainForm().CloseWaitForm()
            End Try
        End If
    End Sub

End Class
