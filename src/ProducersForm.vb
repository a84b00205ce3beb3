' Maintains the producer records shown in a DevExpress grid bound to ProducersCollection, with
' TopPanel buttons to add, edit, delete, filter, customize, print and send a producer to a server.
' Adding and editing open ProducerEditForm with SaveProducer as its save callback. SaveProducer
' commits through the shared unit of work uoNestedProduttori. Editing creates that unit before the
' dialog opens; adding leaves it empty, so SaveProducer opens its own nested one. The module
' licence status is checked in the constructor, before a filter is applied and before a customized
' layout is saved.
Option Explicit On
Imports DevExpress.Xpo
Imports CALTEVEX.COM.dati

''' <summary>
''' Gestisce l'anagrafica dei produttori.
''' </summary>
Partial Public NotInheritable Class ProducersForm
    Dim _licenseStatus As LicenseStatus = LicenseStatus.Invalid
    Dim _layoutEnabled As Boolean = True
    ''' <summary>
    ''' Shared between mga_ModificaSelezionato and SaveProducer: when set, SaveProducer saves
    ''' through it instead of opening its own nested unit from DataSession.
    ''' </summary>
    Dim uoNestedProduttori As UnitOfWork = Nothing

    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        _layoutKey = ResourceStringResolver.GetString(358755403)

        ' Links the toolbar to the grid before the view is configured, so the button handlers
        ' below act on ProducersGrid.
        TopPanel.BindGridClient(ProducersGrid)
        Dim idmodulo As LicenseStatus = LicenseStatus.Invalid
        Try
            ' Any exception while reading the module status is treated as Invalid, so a failing
            ' licence service never stops the form from opening.
            idmodulo = LicenseService.GetModuleStatus(20UI, 14UI, True, False)
        Catch
            idmodulo = LicenseStatus.Invalid
        End Try

        _licenseStatus = idmodulo
        ' _layoutEnabled starts True and stays True when the status is not allowed; when it is
        ' allowed, it is True only if IsClockExpired returns True and False otherwise.
        If AppPaths.IsStateAllowed(idmodulo) Then
            If AppPaths.IsClockExpired() Then
                _layoutEnabled = True
            Else
                _layoutEnabled = False
            End If

        End If

        ConfigureGridView(MainView, _layoutEnabled)
        TopPanel.SetSixthButtonItemVisible(True)

    End Sub

    'ricarica i dati quando la vista viene riattivata
    Protected Friend Overrides Sub onActivate()
        ' Dropping the identity map first makes the reload read fresh rows instead of cached
        ' objects that another view may have changed.
        DataSession.DropIdentityMap()
        ProducersCollection.Reload()
    End Sub

    'esegue il salvataggio
    Friend Sub SaveProducer(ByRef pObj As BASE_ALL, ByRef pReturn As Boolean)

        pReturn = False
        ' A failed save keeps the edit's unit of work open, so a retry from the same edit dialog
        ' reuses it; it is disposed and cleared only after a successful commit. A unit opened here
        ' is disposed after every attempt.
        Dim unitaLocale As Boolean = uoNestedProduttori Is Nothing
        If uoNestedProduttori Is Nothing Then
            uoNestedProduttori = DataSession.BeginNestedUnitOfWork()
        End If

        Dim generatoreCodice As SequenceCounter = Nothing
        Dim inserimento As Boolean
        Try

            ' An empty gid marks a record not yet saved; this is the only path that assigns a new
            ' gid, creation date and idProduttore.
            If pObj.gid = Guid.Empty Then
                pObj.gid = Guid.NewGuid
                pObj.dataCreazione = DateTime.Now
                inserimento = True

                'contiene IDProduttore
                generatoreCodice = New SequenceCounter(uoNestedProduttori.DataLayer, StringLookup.FetchTextThree(), StringLookup.FetchTextFour(), Guid.Empty)
                ' Increment(False) yields the next code from the counter opened on the same data
                ' layer as the unit of work; the counter itself is saved only after the producer
                ' saves.
                CType(pObj, produttori).idProduttore = generatoreCodice.Increment(False)
            End If

            pObj.dataUltimaModifica = DateTime.Now
            pObj.Save()

            If generatoreCodice IsNot Nothing Then generatoreCodice.Save()

            If inserimento Then
                ' A new producer always gets a default discount, created in the producer's own
                ' session so it is committed together with it.
                SalesDiscounts.CreateDefaultDiscount(pObj.Session, CType(pObj, produttori))
            End If

            'conferma
            uoNestedProduttori.CommitChanges()

            pReturn = True
        Catch ex As Exception
            Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358755776), ex, ResourceStringResolver.GetString(358649031)) : reporter.ShowErrorDialog(True)
            If inserimento = True Then
                ' Resetting gid to empty makes a retry take the insert path again, which draws a
                ' fresh code and creation date.
                pObj.gid = Guid.Empty
            End If
            pReturn = False
        Finally
            If generatoreCodice IsNot Nothing Then generatoreCodice.Dispose()
            If pReturn = True OrElse unitaLocale Then
                uoNestedProduttori.Dispose()
                uoNestedProduttori = Nothing
            End If
        End Try

    End Sub

    ''' <summary>
    ''' The new object lives in DataSession, so SaveProducer receives an empty uoNestedProduttori
    ''' and opens and disposes its own nested unit.
    ''' </summary>
    Private Sub mga_InserisciNuovo() Handles TopPanel.FirstButtonClicked
        Dim oggetto As New produttori(DataSession)
        Dim dett As New ProducerEditForm(oggetto, AddressOf SaveProducer)
        Using dett
            If dett.ShowDialog = Windows.Forms.DialogResult.OK Then
                Try
                    ' After an OK dialog the object is saved again in DataSession and added to the
                    ' collection; the reload then aligns the grid with stored data.
                    oggetto.Save()
                    ProducersCollection.Add(oggetto)
                    ProducersCollection.Reload()
                Catch ex As Exception
                    Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358640676), ex, ResourceStringResolver.GetString(358634157)) : reporter.ShowErrorDialog(True)
                End Try
            End If
        End Using

    End Sub

    Private Sub mga_ModificaSelezionato() Handles TopPanel.ThirdButtonClicked
        Dim oggetto As produttori = ViewHelpers.GetFocusedRow(Of produttori)(MainView)
        If oggetto Is Nothing Then
            DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358734557), ResourceStringResolver.GetString(358734396), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' The edit copy is loaded by gid into a separate unit, so cancelling the dialog leaves the
        ' grid row untouched.
        uoNestedProduttori = New DevExpress.Xpo.UnitOfWork()
        Dim objModifica As produttori = uoNestedProduttori.GetObjectByKey(Of produttori)(oggetto.gid)

        Dim dett As New ProducerEditForm(objModifica, AddressOf SaveProducer)
        Using dett
            If dett.ShowDialog() = Windows.Forms.DialogResult.OK Then

                Try
                    ProducersCollection.Reload()
                Catch ex As Exception
                    Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358733807), ex, ResourceStringResolver.GetString(358634157)) : reporter.ShowErrorDialog(True)
                End Try
            Else
                ' On cancel the unit is rolled back and cleared, so the next add or edit does not
                ' reuse it. After a successful save, SaveProducer has already cleared it.
                uoNestedProduttori.RollbackTransaction()
                uoNestedProduttori.Dispose()
                uoNestedProduttori = Nothing
            End If
        End Using
    End Sub

    Private Sub mga_EliminaSelezionato() Handles TopPanel.FourthButtonClicked

        Dim oggetto As produttori = ViewHelpers.GetFocusedRow(Of produttori)(MainView)
        If oggetto Is Nothing Then Exit Sub

        ' A producer with linked articles or families is never deleted; the user is warned and
        ' nothing changes.
        If oggetto.Articoli.Count > 0 Then
            DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358755278), ResourceStringResolver.GetString(358755179), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        If oggetto.famiglie.Count > 0 Then
            DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358755149), ResourceStringResolver.GetString(358755179), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        Dim i As Integer
        Dim r As DialogResult = DevExpress.XtraEditors.XtraMessageBox.Show(String.Format(ResourceStringResolver.GetString(358755030), oggetto.idProduttore, CType(oggetto, BASE_ALL_DESC).descrizione), ResourceStringResolver.GetString(358755179), MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If r = Windows.Forms.DialogResult.Yes Then
            'cancello gli sconti
            If oggetto.sconti.Count > 0 Then
                ' Discounts are deleted from the last index down, so each delete cannot shift the
                ' position of those still to be removed.
                For i = oggetto.sconti.Count - 1 To 0 Step -1
                    oggetto.sconti.Object(i).Delete()
                Next
            End If

            oggetto.Delete()
            ProducersCollection.Remove(oggetto)
            ProducersCollection.Reload()
        End If

    End Sub

    Private Sub gestionePermessi(ByVal tPermesso As Boolean) Handles TopPanel.CheckedChanged
        MainView.OptionsDetail.EnableMasterViewMode = False
        ' A checked toolbar state makes the grid read-only; master-detail expansion is turned off
        ' either way.
        MainView.OptionsBehavior.ReadOnly = tPermesso

    End Sub

    Private Sub mga_Filtri() Handles TopPanel.FlyoutConfirmed

        'visualizza la form per i filtri
        Dim dett As New FilterDialog
        Using dett
            dett.SetGridControl(ProducersGrid)
            dett.GetFilterControl().FilterCriteria = MainView.ActiveFilterCriteria
            ' The licence is checked only after the user confirms. If the check rejects it, the
            ' previous filter stays active and the dialog's criteria are discarded.
            If dett.ShowDialog(Startup.GetMainForm()) = Windows.Forms.DialogResult.OK Then

                'blocco di restrizione per versione
                Dim momma As LicenseStatus = LicenseStatus.Invalid
                Try
                    ' An exception leaves the status at Invalid, which IsStateAllowed then judges
                    ' like any other status.
                    momma = LicenseService.GetModuleStatus(20UI, 14UI, True, False)
                Catch
                End Try
                If AppPaths.IsStateAllowed(momma) Then
                    If AppPaths.IsClockExpired() Then
                        MessageBox.Show(ResourceStringResolver.GetString(358732892), ResourceStringResolver.GetString(358722985), MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Exit Sub
                    End If
                Else
                    MessageBox.Show(ResourceStringResolver.GetString(358732673), ResourceStringResolver.GetString(358722985), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If

                MainView.ActiveFilterCriteria = dett.GetFilterControl().FilterCriteria

            End If
        End Using

    End Sub

    Private Sub gvAnagrafica_HideCustomizationForm(ByVal sender As Object, ByVal e As EventArgs)
        ' The handler removes itself first, so it runs once for each ShowCustomization call;
        ' registrations therefore do not pile up across repeated customizations.
        RemoveHandler MainView.HideCustomizationForm, AddressOf gvAnagrafica_HideCustomizationForm
        Dim idmodulo As LicenseStatus = LicenseStatus.Invalid
        Try
            idmodulo = LicenseService.GetModuleStatus(20UI, 14UI, True, False)
        Catch
        End Try


        If AppPaths.IsStateAllowed(idmodulo) Then
            If AppPaths.IsClockExpired() Then
                MessageBox.Show(ResourceStringResolver.GetString(358723074), ResourceStringResolver.GetString(358722985), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
        Else
            MessageBox.Show(ResourceStringResolver.GetString(358722944), ResourceStringResolver.GetString(358722985), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' The layout is stored under a registry key built from _layoutKey, and only when both
        ' licence checks above pass.
        MainView.SaveLayoutToRegistry(AppPaths.BuildTitle(_layoutKey))
    End Sub

    Private Sub mga_Personalizza() Handles TopPanel.FlyoutCancelled
        MainView.ShowCustomization()
        AddHandler MainView.HideCustomizationForm, AddressOf gvAnagrafica_HideCustomizationForm
    End Sub

    ''' <summary>
    ''' aggiorna il campo della data ultima modifica.
    ''' </summary>
    Private Sub gvDettaglio_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles MainView.CellValueChanged
        ' Each edited cell stamps the focused producer with the current time and saves it at once.
        Dim oggetto As produttori = ViewHelpers.GetFocusedRow(Of produttori)(MainView)

        'aggiorna le date della modifica
        oggetto.dataUltimaModifica = DateTime.Now
        oggetto.Save()
    End Sub

    Private Sub mga_StampaAnteprima() Handles TopPanel.FlyoutReset
        If ProducersGrid.IsPrintingAvailable Then ProducersGrid.ShowRibbonPrintPreview()
    End Sub

    Private Sub mga_StampaAnagrafica() Handles TopPanel.SixthButtonClicked
        Dim oggetto As produttori = ViewHelpers.GetFocusedRow(Of produttori)(MainView)
        If oggetto Is Nothing Then
            DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358732121), ResourceStringResolver.GetString(358731920), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Startup.ShowLogWindow()
        Try
            ProducerSyncService.SyncProducerToServer(oggetto)
        Catch ex As Exception
            ' Sync failures are sent as a report instead of shown in a dialog, and a log line is
            ' written to the log window opened above.
            Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358717092), ex, ResourceStringResolver.GetString(358731988)) : reporter.SendReport()
            Startup.WriteLogWithResult(ResourceStringResolver.GetString(358754877), CaltevexCom.clsWLog.LogLevel.Normal)
        End Try
    End Sub

End Class
