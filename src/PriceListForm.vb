' Lists the price lists in a grid and lets the user create, duplicate, edit, delete, filter, print
' and open them, with a top panel whose button events drive each action. The constructor checks
' the license once and disables the editing buttons when it is not valid. Edits go through
' ListinoEditForm, which calls back into SaveListino. SaveListino shares the GUow field with
' modificaListino: editing sets GUow before the dialog opens, while new and duplicate leave it
' Nothing so SaveListino opens its own nested unit.
Imports CALTEVEX.COM.dati
Imports DevExpress.Xpo
Imports DevExpress.Utils
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraEditors

Public NotInheritable Class PriceListForm

    ''' <summary>
    ''' Result of the license check made in the constructor; filtroAvanzato and spostaa query the
    ''' license again and keep their own local copy.
    ''' </summary>
    Private GNumeroLicenza As LicenseStatus = LicenseStatus.Demo
    ''' <summary>
    ''' True blocks editing; it stays True unless the license state is allowed and the trial clock
    ''' has not expired.
    ''' </summary>
    Private primoTrialPeriodo As Boolean = True
    ''' <summary>
    ''' Unit of work that modificaListino opens for SaveListino; Nothing whenever no edit dialog is
    ''' open.
    ''' </summary>
    Private GUow As UnitOfWork = Nothing

    Public Sub New()
        MyBase.New()
        InitializeComponent()

        ' Key under which spostaa saves the grid layout to the registry.
        _layoutKey = "listini"

        TopPanel.BindGridClient(GridControl)

        Dim licenza As LicenseStatus = LicenseStatus.Demo
        Try
            licenza = LicenseService.eao(20UI, 14UI, True, False)
        Catch
            ' A failing license call falls back to Demo, which is then judged by IsStateAllowed
            ' like any other state.
            licenza = LicenseStatus.Demo
        End Try
        Me.GNumeroLicenza = licenza

        ' If the state is not allowed, primoTrialPeriodo keeps its initial True and editing is
        ' disabled below.
        If (AppPaths.IsStateAllowed(licenza)) Then

            If (Not AppPaths.IsClockExpired()) Then
                primoTrialPeriodo = False
            Else
                primoTrialPeriodo = True
            End If

        End If

        TopPanel.ShowSecondButtonItem()

        If (primoTrialPeriodo) Then
            XtraMessageBox.Show("Versione di prova: le modifiche ai listini sono disabilitate.", "NegozioFacile", MessageBoxButtons.OK, MessageBoxIcon.Information)
            TopPanel.DisableMainButtons()
        ElseIf (Not LicenseManager.HasFeature2()) Then
            TopPanel.DisableMainButtons()
            XtraMessageBox.Show("La licenza attiva non comprende la gestione dei listini.", "NegozioFacile", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

        ' The view is configured with the same flag that decides whether the buttons are disabled.
        ConfigureGridView(GridView, primoTrialPeriodo)

        TopPanel.ShowFifthButtonItem()

        TopPanel.FifthButton.Image = CType(ImageResources.aagm, Image)
        TopPanel.FifthButton.Text = "Vedi prezzi"
        Dim toolTipSalva As New SuperToolTip()
        Dim title As New ToolTipTitleItem()
        title.Text = "Vedi prezzi"
        Dim tip As New ToolTipItem()
        tip.Text = "Apre la pagina dei prezzi del listino selezionato."
        toolTipSalva.Items.Add(title)
        toolTipSalva.Items.Add(tip)

        TopPanel.FifthButton.SuperTip = toolTipSalva
    End Sub

    Protected Friend Overrides Sub onActivate()
        ' Clearing the identity map makes Reload read fresh rows instead of cached objects, so
        ' changes made elsewhere show up when the page is activated again.
        DataSession.DropIdentityMap()
        PriceLists.Reload()

    End Sub

    ''' <summary>
    ''' Save callback for ListinoEditForm; ko comes back True on success. It uses the GUow from
    ''' modificaListino when present, otherwise a nested unit on DataSession that it owns and
    ''' disposes.
    ''' </summary>
    Friend Sub SaveListino(ByRef a As BASE_ALL, ByRef ko As Boolean)
        ko = False
        Dim unitaLocale As Boolean = GUow Is Nothing
        If (GUow Is Nothing) Then
            GUow = DataSession.BeginNestedUnitOfWork()
        End If

        Dim primoLog As Boolean
        Try
            Dim cronometro As New Stopwatch

            ' An empty gid marks a new price list; it gets its key and creation date here, while
            ' every save updates the modification date.
            If a.gid = Guid.Empty Then
                a.gid = Guid.NewGuid()
                a.dataCreazione = DateTime.Now
                primoLog = True

            End If
            a.dataUltimaModifica = DateTime.Now
            a.Save()


            If (primoLog) Then
                Dim aaa As listino
                aaa = a
            End If
            GUow.CommitChanges()
            ko = True

        Catch ex As Exception
            Dim reporter As New ErrorReporter("GME_NFS", ex, "Errore grave")
            reporter.ShowErrorDialog(True)

            If (primoLog) Then
                ' Resetting the gid lets a retry from the dialog treat the object as new again and
                ' assign a fresh key and creation date.
                a.gid = Guid.Empty
            End If

            ko = False
        Finally

            ' A unit opened here is disposed after every attempt; modificaListino's GUow only after a
            ' successful commit, so after a failure a retry from the dialog commits in the same unit.
            If (ko) OrElse unitaLocale Then


                GUow.Dispose()
                GUow = Nothing

            End If
        End Try
    End Sub

    Private Sub nuovoListino() Handles TopPanel.FirstButtonClicked
        ' The new price list is built in DataSession and saved again once the dialog returns OK,
        ' then added to the bound list.
        Dim aggiornamento As New listino(DataSession)
        Using f As New ListinoEditForm(aggiornamento, AddressOf SaveListino)
            If (f.ShowDialog() = DialogResult.OK) Then
                Try
                    aggiornamento.Save()
                    PriceLists.Add(aggiornamento)
                    PriceLists.Reload()
                Catch ex As Exception
                    Dim reporter As New ErrorReporter("GME_EL", ex, "Errore")
                    reporter.ShowErrorDialog(True)
                End Try
            End If
        End Using
    End Sub

    Private Sub duplicaListino() Handles TopPanel.SecondButtonClicked

        ' The focused row is only the source of the rows to copy; the dialog edits a brand-new,
        ' empty price list.
        Dim a As listino = ViewHelpers.GetFocusedRow(Of listino)(GridView)

        If (a Is Nothing) Then
            XtraMessageBox.Show("Prima di effettuare un duplicato è necessario selezionare un componente dalla lista soprastante", "Errore", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return
        End If

        Dim aggiornamento As New listino(DataSession)

        Using f As New ListinoEditForm(aggiornamento, AddressOf SaveListino)
            If (f.ShowDialog() = DialogResult.OK) Then
                Try
                    aggiornamento.Save()
                    PriceLists.Add(aggiornamento)
                    PriceLists.Reload()

                    ' The row count feeds the wait form's progress text, e.g. with 3 source rows
                    ' it shows listino 1/3, 2/3, 3/3.
                    Dim aggiornati As Integer = a.listinoArticoli.Count
                    Dim i As Integer = 0
                    Try
                        Startup.GetMainForm().ShowWaitForm()
                        Startup.GetMainForm().SetWaitCaption("Attendere prego...aggiornamento listini in corso...")
                        For Each rc As listinoArticolo In a.listinoArticoli
                            i += 1
                            Startup.GetMainForm().SetWaitDescription(String.Format("listino {0}/{1}", i, aggiornati))

                            ' Each copy receives only the article, VAT flag, VAT id and cash
                            ' department of the source row.
                            PriceListArticleFactory.AddPriceListArticle(aggiornamento, rc.idArticolo, rc.ivato, rc.idIva, rc.idRepartoCassa)

                        Next

                    Catch ex As Exception
                        ' A failure while copying is reported separately from a failure saving the
                        ' header, which lands in the outer handler.
                        Dim reporter As New ErrorReporter("GME_DL", ex, "Errore")
                        reporter.ShowErrorDialog(True)
                    Finally
                        ' CloseWaitForm runs whether the copy succeeds or fails, matching the ShowWaitForm call
                        ' before the loop.
                        Startup.GetMainForm().CloseWaitForm()
                    End Try
                Catch ex As Exception
                    Dim reporter As New ErrorReporter("GME_EL", ex, "Errore")
                    reporter.ShowErrorDialog(True)
                End Try
            End If
        End Using
    End Sub

    Private Sub modificaListino() Handles TopPanel.ThirdButtonClicked
        Dim a As listino = ViewHelpers.GetFocusedRow(Of listino)(GridView)
        If (a Is Nothing) Then
            XtraMessageBox.Show("Prima di effettuare una modifica è necessario selezionare un componente dalla lista soprastante", "Modifica listino", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If

        ' The dialog edits a copy loaded into its own unit by gid, so cancelled changes never
        ' touch the object shown in the grid.
        GUow = New UnitOfWork

        Dim aggiornamento As listino = GUow.GetObjectByKey(Of listino)(a.gid)

        Using f As New ListinoEditForm(aggiornamento, AddressOf SaveListino)

            ' On OK, SaveListino has already committed and disposed GUow, so the method returns
            ' before the rollback below.
            If (f.ShowDialog = DialogResult.OK) Then

                Try
                    ' The identity map is dropped so the grid reloads the values committed through
                    ' the separate unit.
                    DataSession.DropIdentityMap()
                    PriceLists.Reload()
                    Return
                Catch ex As Exception
                    Dim reporter As New ErrorReporter("GME_AOC", ex, "Errore")
                    reporter.ShowErrorDialog(True)
                    Return
                End Try

            End If
            ' On cancel the unit is rolled back and cleared, so a later new or duplicate save
            ' opens its own nested unit.
            GUow.RollbackTransaction()
            GUow.Dispose()
            GUow = Nothing
        End Using
    End Sub

    Private Sub cancellaListino() Handles TopPanel.FourthButtonClicked
        Dim a As listino = ViewHelpers.GetFocusedRow(Of listino)(GridView)
        If (a Is Nothing) Then
            XtraMessageBox.Show("Prima di procedere è necessario selezionare un listino dalla lista soprastante", "Cancellazione listino", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If

        ' A price list still linked to any customer type cannot be deleted.
        If (a.tipoClientes.Count > 0) Then
            XtraMessageBox.Show("Non è possibile cancellare questo listino perchè è associato a uno o piu' clienti", "Cancellazione non consentita", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If

        If (XtraMessageBox.Show(String.Format("Attenzione cancellare il listino : '{0}' ?", a.descrizione), "Conferma cancellazione", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes) Then
            ' The article rows are deleted and saved before the price list itself is deleted.
            a.Session.Delete(a.listinoArticoli)
            a.Session.Save(a.listinoArticoli)
            a.Delete()
            PriceLists.Remove(a)
            PriceLists.Reload()
        End If

    End Sub

    Private Sub bloccaVistaPerModifiche(blocca As Boolean) Handles TopPanel.CheckedChanged
        Me.GridView.OptionsDetail.EnableMasterViewMode = False 'qeust riga serve ad impedire che si espandbnao le righe quando faccio modifiche....almeno cosi' credo
        ' The top panel's checked state switches the grid between read-only and editable.
        Me.GridView.OptionsBehavior.ReadOnly = blocca

    End Sub

    Private Sub filtroAvanzato() Handles TopPanel.FlyoutConfirmed
        Dim ff As New FilterDialog()
        Try
            ff.SetGridControl(GridControl)
            ' The dialog opens with the grid's current filter, so the user edits it rather than
            ' starting from scratch.
            ff.FilterControl.FilterCriteria = GridView.ActiveFilterCriteria
            If (ff.ShowDialog(Startup.GetMainForm()) = DialogResult.OK) Then
                ' The license is checked again at apply time; this local shadows the field of the
                ' same name.
                Dim GNumeroLicenza As LicenseStatus = LicenseStatus.Demo
                Try
                    GNumeroLicenza = LicenseService.eao(20UI, 14UI, True, False)
                Catch
                End Try

                If (AppPaths.IsStateAllowed(GNumeroLicenza)) Then

                    If (AppPaths.IsClockExpired()) Then
                        Windows.Forms.MessageBox.Show("Il periodo di prova è scaduto.", "NegozioFacile", MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Information)
                        Return
                    End If

                Else

                    Windows.Forms.MessageBox.Show("La licenza inserita non è valida.", "NegozioFacile", MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Information)
                    Return
                End If

                ' The filter is applied only when the license state is allowed and the trial clock
                ' has not expired.
                GridView.ActiveFilterCriteria = ff.FilterControl.FilterCriteria

            End If
        Finally
            ff.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Runs when the column customization window closes and stores the grid layout under the key
    ''' built from _layoutKey.
    ''' </summary>
    Private Sub spostaa(a As Object, e As EventArgs)
        ' The handler removes itself first, so each call to custom leads to one layout save.
        RemoveHandler GridView.HideCustomizationForm, AddressOf spostaa

        Dim GNumeroLicenza As LicenseStatus = LicenseStatus.Demo
        Try
            GNumeroLicenza = LicenseService.eao(20UI, 14UI, True, False)
        Catch
        End Try

        If (AppPaths.IsStateAllowed(GNumeroLicenza)) Then

            If (AppPaths.IsClockExpired()) Then
                Windows.Forms.MessageBox.Show("Il periodo di prova è scaduto.", "NegozioFacile", MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Information)
                Return
            End If

        Else

            Windows.Forms.MessageBox.Show("La licenza inserita non è valida.", "NegozioFacile", MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Information)
            Return
        End If


        ' Saving is skipped when the license check fails, so layout changes then last only for the
        ' session.
        GridView.SaveLayoutToRegistry(AppPaths.BuildTitle(_layoutKey))
    End Sub

    Private Sub custom() Handles TopPanel.FlyoutCancelled
        Me.GridView.ShowCustomization()
        ' Attaching after the window opens ties the layout save to the moment the user closes it.
        AddHandler GridView.HideCustomizationForm, AddressOf spostaa

    End Sub
    Private Sub postCellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView.CellValueChanged
        ' Inline edits in the grid are stored at once, stamping the focused price list's
        ' modification date.
        Dim a As listino = ViewHelpers.GetFocusedRow(Of listino)(GridView)
        a.dataUltimaModifica = DateTime.Now
        a.Save()
    End Sub


#Region "STAMPA"

    Private Sub stampa() Handles TopPanel.FlyoutReset
        ' Preview is offered only when the DevExpress printing library is available.
        If (GridControl.IsPrintingAvailable) Then
            GridControl.ShowRibbonPrintPreview()
        End If
    End Sub
#End Region
    Private Sub SottoListini() Handles TopPanel.FifthButtonClicked
        Dim a As listino = ViewHelpers.GetFocusedRow(Of listino)(GridView)
        If (a Is Nothing) Then
            XtraMessageBox.Show("Prima di procedere è necessario selezionare un listino dalla lista soprastante", "Vedi prezzi", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Return
        End If

        ' The chosen price list is stored in Startup before its prices page is captioned and
        ' activated.
        Startup.SetCurrentPriceList(a)
        Startup.GetMainForm().GetPriceListArticlePage().Caption = "Vedi prezzi: " & a.descrizione
        Startup.GetMainForm().GetWindowsUIView().ActivateContainer(DirectCast(Startup.GetMainForm().GetPriceListArticlePage(), IContentContainer))

    End Sub
End Class
