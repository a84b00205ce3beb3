' A grid form lists cup records (coppa) and lets the user add, edit, delete, filter, customize and
' save the layout, print-preview, and sync a record with a server. The constructor checks the
' license once to decide whether the grid may be edited. Add and edit both open CoppaEditForm and
' pass SaveRecord as the callback that stores the record. SaveRecord commits through the shared
' XiaUnit field. The edit handler creates that unit before its dialog opens. Add leaves it
' Nothing, so SaveRecord opens a nested unit of work on Records.Session.
Imports DevExpress.Xpo
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors

Public Class RecordListForm

    Private PermessoArchivio As LicenseStatus = LicenseStatus.Forbidden
    ''' <summary>
    ''' Starts True and becomes False only when the license is allowed and the clock has not
    ''' expired. A forbidden status never reaches the assignment, so the default stays in force.
    ''' </summary>
    Private [readOnly] As Boolean = True

    Public Sub New()
        MyBase.New()

        InitializeComponent()
        _layoutKey = "GRIGLIA COPPE"
        TopPanel.BindGridClient(GridControl)

        Dim permission As LicenseStatus = LicenseStatus.Forbidden
        ' Any exception from the license check is treated as Forbidden, which keeps the grid
        ' read-only.
        Try
            permission = LicenseService.eao(20UI, 14UI, True, False)
        Catch
            permission = LicenseStatus.Forbidden
        End Try
        PermessoArchivio = permission
        If AppPaths.IsStateAllowed(permission) Then
            If Not AppPaths.IsClockExpired() Then
                [readOnly] = False
            Else
                [readOnly] = True
            End If
        End If
        ConfigureGridView(GridView, [readOnly])
        TopPanel.SetSixthButtonItemVisible(True)
    End Sub

    Protected Friend Overrides Sub onActivate()
        ' Dropping the identity map before reloading makes the collection read rows again from the
        ' database instead of reusing cached objects, so changes made elsewhere appear when the
        ' form is activated.
        DataSession.DropIdentityMap()
        Records.Reload()
    End Sub

    Private XiaUnit As UnitOfWork = Nothing
    ''' <summary>
    ''' oPass becomes True only after the commit succeeds. A record with an empty gid counts as new
    ''' and gets a fresh Guid and creation date. On failure the Guid goes back to Empty, so a retry
    ''' still treats the record as new. The Finally block disposes and clears XiaUnit every time, so
    ''' each unit commits at most once.
    ''' </summary>
    Friend Sub SaveRecord(ByRef iPass As CALTEVEX.COM.dati.BASE_ALL, ByRef oPass As Boolean)
        oPass = False
        ' When called from the add handler, XiaUnit is Nothing and a nested unit is opened here.
        ' When called from edit, the unit created by that handler is used.
        If XiaUnit Is Nothing Then
            XiaUnit = Records.Session.BeginNestedUnitOfWork()
        End If
        Dim iGuid As Boolean
        Try
            If iPass.gid = Guid.Empty Then
                iPass.gid = Guid.NewGuid
                iPass.dataCreazione = Date.Now
                iGuid = True
            End If
            iPass.dataUltimaModifica = Date.Now
            iPass.Save()
            XiaUnit.CommitChanges()
            oPass = True
        Catch ex As Exception
            If iGuid Then
                iPass.gid = Guid.Empty
            End If
            oPass = False
            Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358649031), ex, ResourceStringResolver.GetString(358634157))
            reporter.ShowErrorDialog(True)
        Finally
            XiaUnit.Dispose()
            XiaUnit = Nothing
        End Try
    End Sub

    Private Sub EventoSubRibbonPage1() Handles TopPanel.FirstButtonClicked
        ' The new record lives in DataSession. After OK it is saved again, added to Records, and
        ' the collection is reloaded.
        Dim u As New CALTEVEX.COM.dati.coppa(DataSession)
        Dim f As New CoppaEditForm(u, AddressOf SaveRecord)
        Try
            If f.ShowDialog() = DialogResult.OK Then
                Try
                    u.Save()
                    Records.Add(u)
                    Records.Reload()
                Catch ex As Exception
                    Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358649031), ex, ResourceStringResolver.GetString(358634157))
                    reporter.ShowErrorDialog(True)
                End Try
            End If
        Finally
            f.Dispose()
        End Try
    End Sub

    Private Sub EventoSubRibbonPage2() Handles TopPanel.ThirdButtonClicked
        Dim u As CALTEVEX.COM.dati.coppa = ViewHelpers.GetFocusedRow(Of CALTEVEX.COM.dati.coppa)(GridView)
        If u Is Nothing Then
            XtraMessageBox.Show("selezionare riga da modificare", "ATTENZIONE", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' The record is loaded by gid into a separate unit of work, so dialog edits stay apart
        ' from the grid's copy until SaveRecord commits this same unit.
        XiaUnit = New UnitOfWork
        Dim iPass As CALTEVEX.COM.dati.coppa = XiaUnit.GetObjectByKey(Of CALTEVEX.COM.dati.coppa)(u.gid)

        Dim f As New CoppaEditForm(iPass, AddressOf SaveRecord)
        Try
            If f.ShowDialog() = DialogResult.OK Then
                Try
                    Records.Reload()
                Catch ex As Exception
                    Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358649031), ex, ResourceStringResolver.GetString(358634157))
                    reporter.ShowErrorDialog(True)
                End Try
            End If
        Finally
            f.Dispose()
            ' SaveRecord already disposes and clears XiaUnit after a save attempt. This check
            ' covers a cancelled dialog, or one closed without saving.
            If XiaUnit IsNot Nothing Then
                XiaUnit.Dispose()
                XiaUnit = Nothing
            End If
        End Try

    End Sub

    Private Sub EventoSubRibbonPage3() Handles TopPanel.FourthButtonClicked
        Dim dsst As CALTEVEX.COM.dati.coppa = ViewHelpers.GetFocusedRow(Of CALTEVEX.COM.dati.coppa)(GridView)
        If dsst Is Nothing Then
            Exit Sub
        End If
        ' Deletion is refused while any articoli are linked to the record.
        If dsst.articoli.Count > 0 Then
            XtraMessageBox.Show("ATTENZIONE: l'elemento è collegato al documento sottostante.", "CANCELLA ", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        If XtraMessageBox.Show(String.Format(ResourceStringResolver.GetString(358991921), dsst.descrizione), "CANCELLA ", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then

            Try
                dsst.Delete()
                Records.Reload()
            Catch ex As Exception
                Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358661337), ex, ResourceStringResolver.GetString(358634157))
                reporter.ShowErrorDialog(True)
            End Try
        End If
    End Sub

    Private Sub EventoSubRibbonPage4() Handles TopPanel.FlyoutConfirmed
        Dim fm As New FilterDialog
        Try
            fm.SetGridControl(Me.GridControl)
            fm.FilterControl.FilterCriteria = GridView.ActiveFilterCriteria
            If fm.ShowDialog(Startup.GetMainForm()) = DialogResult.OK Then
                ' The filter dialog opens even in read-only mode, but the criteria chosen there
                ' are applied only when editing is allowed.
                If [readOnly] = True Then
                    XtraMessageBox.Show("la personalizzazione è disabilitata in visualizzazione", "ATTENZIONE", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    GridView.ActiveFilterCriteria = fm.FilterControl.FilterCriteria
                End If
            End If
        Finally
            fm.Dispose()
        End Try
    End Sub

    Private Sub SubRibbonPage4_Property1(ByVal Value As Boolean) Handles TopPanel.CheckedChanged
        ' Sets the grid's read-only option directly from the checkbox, without consulting or
        ' changing the [readOnly] field.
        GridView.OptionsBehavior.ReadOnly = Value
    End Sub

    Private Sub OnHideCustomizationForm(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The handler removes itself, so each customization session tries to save at most once.
        ' The FlyoutCancelled handler attaches it again every time customization opens.
        RemoveHandler Me.GridView.HideCustomizationForm, AddressOf OnHideCustomizationForm
        Dim permission As LicenseStatus = LicenseStatus.Forbidden
        Try
            ' An exception leaves the status Forbidden, so the layout is not saved.
            permission = LicenseService.eao(20UI, 14UI, True, False)
        Catch
        End Try
        If AppPaths.IsStateAllowed(permission) Then
            If AppPaths.IsClockExpired() Then
                MessageBox.Show("non hai i permessi per salvare il layout", "ATTENZIONE", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
        Else
            MessageBox.Show("non hai i permessi per salvare il layout", "ATTENZIONE", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' The layout is stored in the registry under a key built from _layoutKey.
        Me.GridView.SaveLayoutToRegistry(AppPaths.BuildTitle(_layoutKey))
    End Sub

    Private Sub SubRibbonPage4_Property2() Handles TopPanel.FlyoutCancelled
        Me.GridView.ShowCustomization()
        AddHandler Me.GridView.HideCustomizationForm, AddressOf OnHideCustomizationForm
    End Sub

    Private Sub GridView_RowUpdated(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GridView.RowUpdated
        ' After an in-grid edit, the modification time is refreshed and the row is saved through
        ' its own session.
        Dim b As CALTEVEX.COM.dati.coppa = e.Row
        b.dataUltimaModifica = DateTime.Now
        b.Save()
    End Sub

    Private Sub SubRibbonPage5_preview() Handles TopPanel.FlyoutReset
        ' Preview opens only when the grid reports that printing is available; otherwise nothing
        ' happens.
        If Me.GridControl.IsPrintingAvailable Then Me.GridControl.ShowRibbonPrintPreview()
    End Sub

    Private Sub SyncSelectedCup() Handles TopPanel.SixthButtonClicked
        Dim u As CALTEVEX.COM.dati.coppa = ViewHelpers.GetFocusedRow(Of CALTEVEX.COM.dati.coppa)(GridView)
        If u Is Nothing Then
            XtraMessageBox.Show("selezionare riga da modificare", "ATTENZIONE", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' The log window opens before the sync starts. After the sync, the record is re-read from
        ' its session so the grid shows stored values. Failures are sent as a report instead of
        ' shown in a dialog.
        Startup.ShowLogWindow()
        Try
            CupResultSync.SyncCupWithServer(u)
            u.Session.Reload(u)
        Catch ex As Exception
            Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358717092), ex, ResourceStringResolver.GetString(358731988))
            reporter.SendReport()
        End Try
    End Sub

End Class
