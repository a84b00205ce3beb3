''' <summary>
''' Shows bank records in a grid where the user can add, edit, delete, filter, print-preview and
''' customize them, and send the focused bank to the invoicing program. The constructor reads the
''' license level once and sets _toCustomize, which later decides whether a chosen filter is
''' applied. Add and edit open BankEditForm2 with SaveBank as its save callback. Edit first puts a
''' fresh unit of work in _uow, so SaveBank commits into it. Add leaves _uow empty, so SaveBank
''' opens a nested unit of work on the Banks session. Both handlers dispose and clear _uow when the
''' dialog closes, and every change ends with Banks.Reload to refresh the grid.
''' </summary>
Public NotInheritable Class BankListForm

    Private _licenseStatus As LicenseStatus = LicenseStatus.Nulla

    ''' <summary>
    ''' Stays True unless the license state is allowed and the clock is not expired; while True,
    ''' ufaFiltra discards the chosen filter and shows a message instead.
    ''' </summary>
    Private _toCustomize As Boolean = True

    ''' <summary>
    ''' Shared between the add/edit handlers and SaveBank; it is Nothing whenever no edit dialog is
    ''' open.
    ''' </summary>
    Private _uow As DevExpress.Xpo.UnitOfWork = Nothing

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        Me._layoutKey = "GrigliaBanche"
        Me.TopPanel.BindGridClient(Me.Grid)

        Dim lLevel As LicenseStatus = LicenseStatus.Nulla
        ' Any exception from the license query falls back to Nulla, so a failed lookup counts as
        ' not licensed.
        Try
            lLevel = LicenseService.ufaLivelloAbilitazione(20UI, 14UI, True, False)
        Catch ex As Exception
            lLevel = LicenseStatus.Nulla
        End Try
        _licenseStatus = lLevel

        ' Only the allowed-and-not-expired combination clears _toCustomize; a disallowed state
        ' keeps the initial True.
        If AppPaths.IsStateAllowed(lLevel) Then
            If Not AppPaths.IsClockExpired() Then
                _toCustomize = False
            Else

                _toCustomize = True
            End If
        End If
        Me.ConfigureGridView(Me.GridView, _toCustomize)
        Me.TopPanel.SetSixthButtonItemVisible(False)

    End Sub

    Protected Friend Overrides Sub onActivate()

        ' Dropping the identity map discards cached objects, so the reload reads current rows from
        ' the database instead of returning stale instances.
        Me.DataSession.DropIdentityMap()
        Me.Banks.Reload()

    End Sub

    ''' <summary>
    ''' Callback handed to BankEditForm2. It commits through _uow when ufaModifica has set one,
    ''' otherwise through a nested unit of work opened on the grid's session. After a successful
    ''' commit the Finally block disposes _uow and resets it to Nothing, ending the current unit of work.
    ''' </summary>
    Friend Sub SaveBank(ByRef Obj As CALTEVEX.COM.dati.BASE_ALL, ByRef result As Boolean)

        ' Starts as False so that an exception at any step reports failure back to the dialog.
        result = False

        If _uow Is Nothing Then
            _uow = Me.Banks.Session.BeginNestedUnitOfWork
        End If

        Dim isNew As Boolean
        Try


            ' An empty gid marks an object that was never saved, so it receives a new key and a
            ' creation date.
            If Obj.gid = Guid.Empty Then
                Obj.gid = Guid.NewGuid
                Obj.dataCreazione = Date.Now
                isNew = True
            End If
            Obj.dataUltimaModifica = Date.Now
            Obj.Save()
            _uow.CommitChanges()
            result = True
        Catch ex As Exception
            ' Clears only a key assigned in this call, so a retried save still treats the object
            ' as new.
            If isNew Then
                Obj.gid = Guid.Empty
            End If
            result = False

            Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358649031), ex, "NODATA")
            reporter.ShowErrorDialog(True)
        Finally
            ' On failure the unit of work stays open so the dialog can retry into it; the caller's
            ' Finally block disposes it later.
            If result Then
                _uow.Dispose()
                _uow = Nothing
            End If
        End Try


    End Sub


    Private Sub ufaNuovo() Handles TopPanel.FirstButtonClicked

        Dim Obj As CALTEVEX.COM.dati.banca
        ' Created in the grid's DataSession with _uow still Nothing, so the first SaveBank call
        ' opens a nested unit of work on the Banks session.
        Obj = New CALTEVEX.COM.dati.banca(Me.DataSession)

        Dim lForm As New BankEditForm2(Obj, AddressOf Me.SaveBank)

        Try

            ' On OK the object is saved again in its own session and added to the collection, then
            ' the reload refreshes the grid.
            If lForm.ShowDialog = Windows.Forms.DialogResult.OK Then
                Try
                    Obj.Save()
                    Me.Banks.Add(Obj)
                    Me.Banks.Reload()
                Catch ex As Exception
                    Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358649031), ex, "NODATA")
                    reporter.ShowErrorDialog(True)
                End Try
            End If
        Finally
            lForm.Dispose()
            ' Disposes a unit of work left open by a failed save or a cancelled dialog.
            If _uow IsNot Nothing Then
                _uow.Dispose()
                _uow = Nothing
            End If
        End Try

    End Sub

    Private Sub ufaModifica() Handles TopPanel.ThirdButtonClicked

        Dim Obj As CALTEVEX.COM.dati.banca = ViewHelpers.GetFocusedRow(Of CALTEVEX.COM.dati.banca)(Me.GridView)
        If Obj Is Nothing Then
            DevExpress.XtraEditors.XtraMessageBox.Show("Item selezionato non valido", "operazione non valida", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If

        ' A separate unit of work loads the bank by key, so edits in the dialog do not touch the
        ' grid's instance until SaveBank commits them.
        _uow = New DevExpress.Xpo.UnitOfWork
        Dim lObal As CALTEVEX.COM.dati.banca = _uow.GetObjectByKey(Of CALTEVEX.COM.dati.banca)(Obj.gid)
        Dim lForm As New BankEditForm2(lObal, AddressOf Me.SaveBank)
        Try
            If lForm.ShowDialog = Windows.Forms.DialogResult.OK Then
                Try
                    ' The reload brings the committed changes into the grid.
                    Me.Banks.Reload()
                Catch ex As Exception
                    Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358649031), ex, "NODATA")
                    reporter.ShowErrorDialog(True)
                End Try
            End If
        Finally
            lForm.Dispose()
            If _uow IsNot Nothing Then
                _uow.Dispose()
                _uow = Nothing
            End If
        End Try

    End Sub

    Private Sub uFaElimina() Handles TopPanel.FourthButtonClicked

        Dim Obj As CALTEVEX.COM.dati.banca = ViewHelpers.GetFocusedRow(Of CALTEVEX.COM.dati.banca)(Me.GridView)
        If Obj Is Nothing Then
            Return
        End If
        ' The focused bank is deleted only after the user answers Yes.
        If System.Windows.Forms.MessageBox.Show(String.Format("Sei sicuro di voler eliminare la banca {0}?", Obj.descrizione), "eliminare", Windows.Forms.MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
            Try
                Obj.Delete()
                Me.Banks.Reload()
            Catch ex As Exception
                Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358661337), ex, "NODATA")
                reporter.ShowErrorDialog(True)
            End Try
        End If

    End Sub

    Private Sub ufaFiltra() Handles TopPanel.FlyoutConfirmed

        Dim lForm As New FilterDialog
        Try
            lForm.SetGridControl(Me.Grid)
            ' The dialog starts from the grid's current filter.
            lForm.FilterControl.FilterCriteria = Me.GridView.ActiveFilterCriteria

            If lForm.ShowDialog(Startup.GetMainForm()) = Windows.Forms.DialogResult.OK Then
                ' In restricted mode the filter built in the dialog is dropped and an information
                ' message is shown.
                If _toCustomize Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358733952), ResourceStringResolver.GetString(358637498), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Information)
                Else
                    Me.GridView.ActiveFilterCriteria = lForm.FilterControl.FilterCriteria
                End If

            End If
        Finally
            lForm.Dispose()
        End Try

    End Sub

    Private Sub ufaEditabile(ByVal obj As Boolean) Handles TopPanel.CheckedChanged
        ' The checked state maps directly onto the grid's read-only option.
        Me.GridView.OptionsBehavior.ReadOnly = obj
    End Sub

    Private Sub onCustomizeHide(ByVal sender As Object, ByVal e As EventArgs)

        ' Runs when the customization form closes and checks the license again each time; a failed
        ' lookup leaves Nulla.
        Dim lLevel As LicenseStatus = LicenseStatus.Nulla
        Try
            lLevel = LicenseService.ufaLivelloAbilitazione(20UI, 14UI, True, False)
        Catch ex As Exception
        End Try

        ' The layout is saved only when the state is allowed and the clock is not expired; the
        ' other cases show a message and return with the handler still attached.
        If AppPaths.IsStateAllowed(lLevel) Then
            If AppPaths.IsClockExpired() Then
                System.Windows.Forms.MessageBox.Show(ResourceStringResolver.GetString(358723074), ResourceStringResolver.GetString(358722985), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Information)
                Return
            End If
        Else
            System.Windows.Forms.MessageBox.Show(ResourceStringResolver.GetString(358722944), ResourceStringResolver.GetString(358722985), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Information)
            Return
        End If

        GridView.SaveLayoutToRegistry(AppPaths.BuildTitle(Me._layoutKey))
        ' Detaching after the save makes the handler run once per customization session.
        RemoveHandler GridView.HideCustomizationForm, AddressOf onCustomizeHide

    End Sub


    Private Sub ufaCustomizza() Handles TopPanel.FlyoutCancelled
        GridView.ShowCustomization()
        ' Removing before adding keeps exactly one subscription, even when the button is clicked
        ' repeatedly.
        RemoveHandler GridView.HideCustomizationForm, AddressOf onCustomizeHide
        AddHandler GridView.HideCustomizationForm, AddressOf onCustomizeHide
    End Sub


    ''' <summary>
    ''' In-grid edits are saved at once with a fresh modification time; e.Row is assigned to a banca
    ''' variable.
    ''' </summary>
    Private Sub onUpdated(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GridView.RowUpdated
        Dim obj As CALTEVEX.COM.dati.banca = e.Row
        obj.dataUltimaModifica = Date.Now
        obj.Save()
    End Sub



    Private Sub ufaPreview() Handles TopPanel.FlyoutReset

        ' The preview opens only when printing support is available.
        If Me.Grid.IsPrintingAvailable Then
            Me.Grid.ShowRibbonPrintPreview()
        End If

    End Sub

    Private Sub ufaTrasmetti() Handles TopPanel.SixthButtonClicked

        Dim obj As CALTEVEX.COM.dati.banca = ViewHelpers.GetFocusedRow(Of CALTEVEX.COM.dati.banca)(Me.GridView)
        Dim strEsito As String = String.Empty

        If obj Is Nothing Then
            DevExpress.XtraEditors.XtraMessageBox.Show("selezione sul programma di fattura", "operazione non valida", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If
        ' The wait form is shown before the sync starts and is closed in the Finally block on
        ' every path.
        Startup.GetMainForm().ShowWaitForm()
        Startup.GetMainForm().SetWaitCaption("invio della banca al programma di fattura")
        Startup.GetMainForm().SetWaitDescription("Onorevole negoziante,<br/>" & _
                "stiamo trasmettendo le informazioni della banca selezionata al nostro programma di fattura. Attendere e verificare gli esiti.<br/>" & _
                "Cordialmente,<br/>" & _
                "Fabrikam Sistemi")

        Try
            ' The sync returns a string that is parsed as JSON; a parse error lands in the Catch
            ' block like a sync failure.
            strEsito = BankSyncService.SyncBankAccount(obj)
            Dim res As CaltevexCom.clsRisultatoOperazione = Newtonsoft.Json.JsonConvert.DeserializeObject(Of CaltevexCom.clsRisultatoOperazione)(strEsito)

            ' Reloading the object from its session shows values changed by the sync.
            obj.Session.Reload(obj)
        Catch ex As Exception
            Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358717092), ex, "Errore imprevisto nell'invio delle informazione al programma di fattura")
            ' The details hold the raw response, which is still empty if the sync threw before
            ' returning.
            reporter.SetDetails(strEsito)
            reporter.ShowErrorDialog(True)
        Finally
            Startup.GetMainForm().CloseWaitForm()
        End Try

    End Sub

End Class
