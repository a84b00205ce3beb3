' Lists payment types in a grid whose top-panel buttons add, edit, delete, filter, print and sync
' records. A license check made in the constructor decides whether filters may be applied and
' whether a customised grid layout is saved. Adding and editing both open PaymentTypeForm with
' SavePaymentType as its save callback. The two paths share m_UnitOfWork, which editTipoPagamento
' fills before opening the dialog and SavePaymentType otherwise creates for itself. After each
' change the XPO collection is reloaded; where committed database values must replace cached
' objects, the identity map is dropped first.
Imports DevExpress.XtraGrid.Views.Base
Imports CALTEVEX.COM.dati
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns

Public NotInheritable Class PaymentTypesForm
    Inherits PageHostControl

#Region "codice generato"
    Public Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()
        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        _layoutKey = ResourceStringResolver.GetString(359037372)
        TopPanel.BindGridClient(GridControl1)

        Dim vLivello As LicenseStatus = LicenseStatus.Nessuno
        ' A failing license call counts as status Nessuno, so the form still opens.
        Try
            vLivello = LicenseService.eao(20UI, 14UI, True, False)
        Catch ex As Exception
            vLivello = LicenseStatus.Nessuno
        End Try
        m_livelloSicurezza = vLivello

        ' m_UtenteAutorizzato keeps its initial True unless the status is allowed and the clock
        ' has not expired; only that case sets it False.
        If AppPaths.IsStateAllowed(vLivello) Then
            If Not AppPaths.IsClockExpired() Then
                m_UtenteAutorizzato = False
            Else
                m_UtenteAutorizzato = True
            End If
        End If

        ConfigureGridView(GridView1, m_UtenteAutorizzato)
        TopPanel.SetSixthButtonItemVisible(True)

    End Sub

#End Region
    Private m_livelloSicurezza As LicenseStatus = LicenseStatus.Nessuno
    ''' <summary>
    ''' Starts True, and the constructor may clear it before ConfigureGridView reads it; trovanome
    ''' blocks applying a filter while it is True.
    ''' </summary>
    Private m_UtenteAutorizzato As Boolean = True
    ''' <summary>
    ''' Shared by editTipoPagamento and SavePaymentType to decide who opened the unit of work and
    ''' who must dispose it.
    ''' </summary>
    Private m_UnitOfWork As DevExpress.Xpo.UnitOfWork = Nothing
    Protected Friend Overrides Sub onActivate()
        ' ricarico i dati
        DataSession.DropIdentityMap()
        xpCollection1.Reload()
    End Sub

    ''' <summary>
    ''' Save callback for PaymentTypeForm; e returns True only after CommitChanges succeeds. With no
    ''' unit of work open, as on the add path, it begins a nested one on the collection's session. A
    ''' record with an empty gid counts as new and gets a fresh Guid and creation date, while the
    ''' last-modified date is stamped on every save.
    ''' </summary>
    Friend Sub SavePaymentType(ByRef objToUpdate As BASE_ALL, ByRef e As Boolean)
        e = False
        Dim unitaLocale As Boolean = m_UnitOfWork Is Nothing
        If m_UnitOfWork Is Nothing Then
            m_UnitOfWork = xpCollection1.Session.BeginNestedUnitOfWork
        End If
        Dim bolDatiCambiati As Boolean
        Try

            If objToUpdate.gid = Guid.Empty Then
                objToUpdate.gid = Guid.NewGuid
                objToUpdate.dataCreazione = Date.Now
                bolDatiCambiati = True
            End If
            objToUpdate.dataUltimaModifica = Date.Now
            objToUpdate.Save()
            m_UnitOfWork.CommitChanges()
            e = True

        Catch ex As Exception
            ' Reverting gid to empty keeps the record new, so a retry assigns a fresh Guid and
            ' creation date instead of keeping a key that was never committed.
            If bolDatiCambiati Then
                objToUpdate.gid = Guid.Empty
            End If
            e = False
            Dim myException As New ErrorReporter(ResourceStringResolver.GetString(358649031), ex, ResourceStringResolver.GetString(358634157))
            myException.ShowErrorDialog(True)
        Finally
            ' A unit opened here is cleared after every attempt; editTipoPagamento's only after a
            ' successful commit, so a second save from the same dialog reuses the unit of work that
            ' owns the edited object.
            If e OrElse unitaLocale Then
                m_UnitOfWork.Dispose()
                m_UnitOfWork = Nothing
            End If
        End Try

    End Sub


    ''' <summary>
    ''' The new object belongs to DataSession; only after the dialog returns OK is it saved there,
    ''' added to the collection and the grid reloaded.
    ''' </summary>
    Private Sub addTipoPagamento() Handles TopPanel.FirstButtonClicked
        Dim obj As New tipoPagamento(DataSession)
        Dim frm As PaymentTypeForm = New PaymentTypeForm(obj, AddressOf SavePaymentType)
        Try
            If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' effettua il salvataggio
                Try
                    obj.Save()
                    xpCollection1.Add(obj)
                    xpCollection1.Reload()

                Catch ex As Exception
                    Dim myException As New ErrorReporter(ResourceStringResolver.GetString(358649031), ex, ResourceStringResolver.GetString(358634157))
                    myException.ShowErrorDialog(True)
                End Try
            End If
        Finally
            frm.Dispose()
        End Try

    End Sub
    Private Sub editTipoPagamento() Handles TopPanel.ThirdButtonClicked
        Dim objForUow As tipoPagamento = ViewHelpers.GetFocusedRow(Of tipoPagamento)(GridView1)
        If objForUow Is Nothing Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358734557), ResourceStringResolver.GetString(358734396), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
            Return
        End If
        ' A separate unit of work loads its own copy of the record by gid, so dialog edits leave
        ' the grid's object untouched until SavePaymentType commits them.
        m_UnitOfWork = New DevExpress.Xpo.UnitOfWork()
        Dim obj As tipoPagamento = m_UnitOfWork.GetObjectByKey(Of tipoPagamento)(objForUow.gid) ' creo una oggetto del dominio
        Dim frm As PaymentTypeForm = New PaymentTypeForm(obj, AddressOf SavePaymentType)
        Try
            If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Try
                    ' The grid's session still caches the old object; dropping its identity map
                    ' lets the reload show the committed values.
                    DataSession.DropIdentityMap()
                    xpCollection1.Reload()

                Catch ex As Exception
                    Dim myException As New ErrorReporter(ResourceStringResolver.GetString(358649031), ex, ResourceStringResolver.GetString(358634157))
                    myException.ShowErrorDialog(True)
                End Try
            End If
        Finally
            ' Disposes the unit of work when SavePaymentType left it open, for example after a
            ' cancel or a failed commit.
            If m_UnitOfWork IsNot Nothing Then
                m_UnitOfWork.Dispose()
                m_UnitOfWork = Nothing
            End If
            frm.Dispose()
        End Try

    End Sub
    Private Sub deleteTipoPagamento() Handles TopPanel.FourthButtonClicked
        Dim a As tipoPagamento = ViewHelpers.GetFocusedRow(Of tipoPagamento)(GridView1)
        If a Is Nothing Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358734557), ResourceStringResolver.GetString(358734396), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
            Return
        End If
        ' Deletion is refused while payments, accounts or supplier invoices refer to this type;
        ' checks run in that order and only the first non-empty collection is reported.
        If a.pagamenti.Count > 0 Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(359037353), ResourceStringResolver.GetString(358900097), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
            Return
        End If
        If a.conti.Count > 0 Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(359037239), ResourceStringResolver.GetString(358900097), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
            Return
        End If
        If a.FattureFornitori.Count > 0 Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(359037307), ResourceStringResolver.GetString(358900097), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
            Return
        End If
        ' The confirmation text receives the type's description at its format placeholder.
        If XtraMessageBox.Show(String.Format(ResourceStringResolver.GetString(358991921), a.descrizione), ResourceStringResolver.GetString(358900097), System.Windows.Forms.MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Try
                a.Delete()
                xpCollection1.Reload()
            Catch ex As Exception
                Dim myException As New ErrorReporter(ResourceStringResolver.GetString(358661337), ex, ResourceStringResolver.GetString(358634157))
                myException.ShowErrorDialog(True)
            End Try
        End If
    End Sub
    Private Sub trovanome() Handles TopPanel.FlyoutConfirmed
        Dim frmfind As New FilterDialog
        Try
            frmfind.SetGridControl(GridControl1)
            frmfind.FilterControl.FilterCriteria = Me.GridView1.ActiveFilterCriteria
            If frmfind.ShowDialog(Startup.GetMainForm()) = Windows.Forms.DialogResult.OK Then
                ' With m_UtenteAutorizzato True a message is shown instead; False copies the
                ' edited criteria onto the grid.
                If m_UtenteAutorizzato Then
                    XtraMessageBox.Show(ResourceStringResolver.GetString(358733952), ResourceStringResolver.GetString(358637498), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
                Else
                    GridView1.ActiveFilterCriteria = frmfind.FilterControl.FilterCriteria
                End If
            End If
        Finally
            frmfind.Dispose()
        End Try
    End Sub
    Private Sub abilitaModifica(ByVal bolValue As Boolean) Handles TopPanel.CheckedChanged
        ' A checked toggle makes the grid read-only; unchecked allows in-place edits, which
        ' GridView1_RowUpdated saves.
        Me.GridView1.OptionsBehavior.ReadOnly = bolValue
    End Sub
    ''' <summary>
    ''' Runs when the customization form closes. Only with an allowed status and an unexpired clock
    ''' is the layout saved and the handler detached; otherwise a message is shown and the handler
    ''' stays attached, so the next close checks again. Exceptions from the license call are
    ''' swallowed, leaving the status at Nessuno.
    ''' </summary>
    Private Sub abilitaNascondiAutorizzazioni(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim vLivello As LicenseStatus = LicenseStatus.Nessuno
        Try
            vLivello = LicenseService.eao(20UI, 14UI, True, False)
        Catch ex As Exception

        End Try
        If AppPaths.IsStateAllowed(vLivello) Then
            If AppPaths.IsClockExpired() Then
                System.Windows.Forms.MessageBox.Show(ResourceStringResolver.GetString(358723074), ResourceStringResolver.GetString(358722985), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
                Return
            End If
        Else
            System.Windows.Forms.MessageBox.Show(ResourceStringResolver.GetString(358722944), ResourceStringResolver.GetString(358722985), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
            Return
        End If
        GridView1.SaveLayoutToRegistry(AppPaths.BuildTitle(_layoutKey))
        RemoveHandler GridView1.HideCustomizationForm, AddressOf abilitaNascondiAutorizzazioni
    End Sub
    Private Sub CustomizeGridLayout() Handles TopPanel.FlyoutCancelled
        GridView1.ShowCustomization()
        ' Removing before adding keeps a single subscription however many times the customization
        ' form is opened.
        RemoveHandler GridView1.HideCustomizationForm, AddressOf abilitaNascondiAutorizzazioni
        AddHandler GridView1.HideCustomizationForm, AddressOf abilitaNascondiAutorizzazioni
    End Sub
    Private Sub GridView1_RowUpdated(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GridView1.RowUpdated
        ' In-place grid edits are stamped and saved at once in the grid's own session, without the
        ' dialog or SavePaymentType.
        Dim objForUow As tipoPagamento = CType(e.Row, tipoPagamento)
        objForUow.dataUltimaModifica = Date.Now
        objForUow.Save()
    End Sub
    Private Sub stampa() Handles TopPanel.FlyoutReset
        If GridControl1.IsPrintingAvailable Then GridControl1.ShowRibbonPrintPreview()
    End Sub
    ''' <summary>
    ''' Syncs the focused record. The status bar opened by ShowWaitForm is always closed by CloseWaitForm in Finally.
    ''' The raw JSON goes into the error details and stays empty if the sync call itself failed.
    ''' </summary>
    Private Sub tstS() Handles TopPanel.SixthButtonClicked
        Dim objForUow As tipoPagamento = ViewHelpers.GetFocusedRow(Of tipoPagamento)(GridView1)
        Dim goodJson As String = String.Empty
        If objForUow Is Nothing Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358732121), ResourceStringResolver.GetString(358731920), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
            Return
        Else
            Startup.GetMainForm().ShowWaitForm()
            Startup.GetMainForm().SetWaitCaption(ResourceStringResolver.GetString(358981952))
            Startup.GetMainForm().SetWaitDescription(ResourceStringResolver.GetString(358981806))
            Dim risultato As CaltevexCom.clsRisultatoOperazione
            Try
                Startup.GetMainForm().SetWaitDescription(ResourceStringResolver.GetString(358652164))
                goodJson = PaymentTypeSync.SyncPaymentType(objForUow)
                ' If deserialization throws, goodJson already holds the response, so the error
                ' details show the text that failed to parse.
                risultato = Newtonsoft.Json.JsonConvert.DeserializeObject(Of CaltevexCom.clsRisultatoOperazione)(goodJson)

            Catch ex As Exception
                Dim myException As New ErrorReporter(ResourceStringResolver.GetString(358717092), ex, ResourceStringResolver.GetString(358731988))
                myException.SetDetails(goodJson)
                myException.ShowErrorDialog(True)
            Finally
                Startup.GetMainForm().CloseWaitForm()
            End Try
        End If
    End Sub
End Class
