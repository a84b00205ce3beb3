' Manages size records (taglia) in a grid, covering insert, edit, delete, filtering, layout
' saving, print preview and a per-row sync, with several actions limited by the license state. The
' constructor works out the license state once and stores a demo flag that later controls
' filtering. Insert and layout saving ask for the license state again each time. New and edited
' records are saved through TrySave, which SizeEditForm calls back through a delegate. TrySave and
' onEdit share the testateUowNestedMantainer unit of work, which TrySave commits and clears only
' when the save succeeds.
Imports CALTEVEX.COM.dati
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.Data.Filtering

Public Class SizeForm
    Private mIsLeEnabled As LicenseStatus = LicenseStatus.NONE
    ''' <summary>
    ''' Starts True and becomes False only when the license state is allowed and the clock has not
    ''' expired. It is passed to ConfigureGridView and read by onGetFiltro.
    ''' </summary>
    Private msiamoInDemo As Boolean = True
    ''' <summary>
    ''' Unit of work shared by onEdit, which creates it before opening the editor, and TrySave,
    ''' which commits it. When it is Nothing at save time, TrySave opens a nested unit of work from
    ''' the data session.
    ''' </summary>
    Private testateUowNestedMantainer As UnitOfWork = Nothing

    Public Sub New()

        ' Chiamata necessaria per la finestra di progettazione.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        GetTopPanel.BindGridClient(GetGridControl)
        ' capisco a che livello di licenza siamo
        Dim statoLicenza As LicenseStatus = LicenseStatus.NONE
        ' If the license query throws, the form treats it as state NONE and stays in demo mode.
        Try
            statoLicenza = LicenseService.eao(20UI, 14UI, True, False)
        Catch ex As Exception
            ' licenza demo
            statoLicenza = LicenseStatus.NONE
            msiamoInDemo = True
        End Try
        mIsLeEnabled = statoLicenza
        ' The demo flag is only cleared here. A state that is not allowed, or an expired clock,
        ' leaves it at its default of True.
        If AppPaths.IsStateAllowed(statoLicenza) Then
            If AppPaths.IsClockExpired() Then
                msiamoInDemo = True
            Else
                msiamoInDemo = False
            End If
        End If

        _layoutKey = ResourceStringResolver.GetString(359035702)
        ConfigureGridView(GetGridView, msiamoInDemo)

        If Not LicenseManager.HasFeature16() Then
            'controllo numero massimo taglie
            GetSizes.TopReturnedObjects = 5
            ' Without the feature, the collection is capped at 5 returned objects. A criteria
            ' expression is evaluated over taglia and its result parsed as an integer. A result of
            ' 1 or more, or any failure to evaluate or parse, disables the first (insert) button
            ' and shows a notice.
            Try
                Dim numeroTaglie As Integer = Int32.Parse(CStr(GetDataSession.Evaluate(Of taglia)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358680534)), Nothing)))
                If numeroTaglie >= 1 Then
                    GetTopPanel.SetFirstButtonEnabled(False)
                    Dim msg As String = ResourceStringResolver.GetString(359035683)
                    XtraMessageBox.Show(msg, ResourceStringResolver.GetString(359035572), MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Catch ex As Exception
                GetTopPanel.SetFirstButtonEnabled(False)
                Dim msg As String = ResourceStringResolver.GetString(359035549)
                XtraMessageBox.Show(msg, ResourceStringResolver.GetString(359035572), MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        End If
        ' The sixth button runs onReload, the per-row sync.
        GetTopPanel.SetSixthButtonItemVisible(True)
    End Sub

    Protected Friend Overrides Sub onActivate()
        ' Dropping the identity map makes the reloads below read fresh data instead of cached
        ' objects. Without it, changes committed through other units of work might not appear.
        GetDataSession.DropIdentityMap()
        GetSizes.Reload()
        GetSystemSettings.Reload()
    End Sub

    ''' <summary>
    ''' Reports success through the ByRef result. A Guid.Empty gid marks a new record, which gets a
    ''' new gid and a creation date. On an exception the gid goes back to Guid.Empty, so a retry is
    ''' still treated as an insert. The unit of work is kept after a failure, so a retry reuses it.
    ''' </summary>
    Friend Sub TrySave(ByRef dato As BASE_ALL, ByRef result As Boolean)
        result = False
        If testateUowNestedMantainer Is Nothing Then
            testateUowNestedMantainer = GetDataSession.BeginNestedUnitOfWork
        End If
        Dim isInsert As Boolean
        Try
            If dato.gid = Guid.Empty Then
                dato.gid = Guid.NewGuid
                dato.dataCreazione = Date.Now
                isInsert = True
            End If
            dato.dataUltimaModifica = Date.Now
            dato.Save()
            testateUowNestedMantainer.CommitChanges()
            result = True
        Catch ex As Exception
            If isInsert Then
                dato.gid = Guid.Empty
            End If
            result = False
            Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358649031), ex, ResourceStringResolver.GetString(358634157))
            reporter.ShowErrorDialog(True)
        Finally
            ' The unit of work is disposed only after a successful commit. After a failure the
            ' field still holds it for the next attempt or for onEdit to dispose.
            If result Then
                testateUowNestedMantainer.Dispose()
                testateUowNestedMantainer = Nothing
            End If
        End Try
    End Sub

    Private Sub onInsert() Handles TopPanel.FirstButtonClicked
        Dim LEtype As LicenseStatus = LicenseStatus.NONE
        Try
            LEtype = LicenseService.eao(20UI, 14UI, True, False)
        Catch
        End Try
        ' With an allowed state and a clock that has not expired, this check sets no limit. In
        ' every other case only one size may exist: for example, a state that is not allowed with
        ' GetSizes.Count = 1 shows a message and returns.
        If AppPaths.IsStateAllowed(LEtype) Then
            If AppPaths.IsClockExpired() Then
                If GetSizes.Count >= 1 Then
                    Dim msg As String = ResourceStringResolver.GetString(359035405)
                    XtraMessageBox.Show(msg, ResourceStringResolver.GetString(358998276), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
            End If
        Else
            If GetSizes.Count >= 1 Then
                Dim msg As String = ResourceStringResolver.GetString(359035290)
                XtraMessageBox.Show(msg, ResourceStringResolver.GetString(358625977), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
        End If

        Dim dato As New taglia(GetDataSession)
        ' An empty gid is what makes TrySave take the insert path.
        dato.gid = Guid.Empty
        Dim fedit As New SizeEditForm(dato, AddressOf Me.TrySave, Nothing)
        Try
            Dim res As DialogResult = fedit.ShowDialog(Me)
            If res = DialogResult.OK Then
                ' The record is added to the collection only on OK, so the grid shows it without a
                ' reload.
                GetSizes.Add(dato)
            End If
        Finally
            fedit.Dispose()
        End Try
    End Sub

    Private Sub onDelete() Handles TopPanel.FourthButtonClicked
        Dim dato As taglia = ViewHelpers.GetFocusedRow(Of taglia)(GetGridView)
        If dato Is Nothing Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358734557), ResourceStringResolver.GetString(359035186), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        ' A size still referenced by articles cannot be deleted.
        If dato.articoli.Count > 0 Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(359035183), ResourceStringResolver.GetString(359035212), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        If Not dato Is Nothing Then
            Dim res As DialogResult = XtraMessageBox.Show(ResourceStringResolver.GetString(359035050) & dato.shortDesc & ResourceStringResolver.GetString(358650708) & dato.descrizione, ResourceStringResolver.GetString(358900097), MessageBoxButtons.YesNo, MessageBoxIcon.Information)
            If res = DialogResult.Yes Then
                ' The object is deleted and then removed from the bound collection, so the row
                ' leaves the grid at once.
                dato.Delete()
                GetSizes.Remove(dato)
            End If
        End If
    End Sub

    Private Sub onEdit() Handles TopPanel.ThirdButtonClicked
        Dim dato As taglia = ViewHelpers.GetFocusedRow(Of taglia)(GetGridView)
        If dato Is Nothing Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358734557), ResourceStringResolver.GetString(358734396), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' Any unit of work left over, for example from a failed insert, is disposed first. The
        ' record is then loaded again by key into a new, independent unit of work. This keeps
        ' edits in the dialog away from the grid's object until TrySave commits them.
        If testateUowNestedMantainer IsNot Nothing Then
            testateUowNestedMantainer.Dispose()
        End If
        testateUowNestedMantainer = New UnitOfWork

        Dim datoEdit As taglia = testateUowNestedMantainer.GetObjectByKey(Of taglia)(dato.gid)
        If Not datoEdit Is Nothing Then
            Dim fed As New SizeEditForm(datoEdit, AddressOf Me.TrySave, Nothing)
            Try
                If fed.ShowDialog = DialogResult.OK Then
                    Try
                        ' After a successful edit, reloading makes the grid show the committed
                        ' values.
                        GetSizes.Reload()
                    Catch ex As Exception
                        Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358834214), ex, ResourceStringResolver.GetString(358634157))
                        reporter.ShowErrorDialog(True)
                    End Try
                End If
            Finally
                fed.Dispose()
            End Try
        End If
        ' Runs whatever the dialog result. After a successful save TrySave has already set the
        ' field to Nothing.
        If testateUowNestedMantainer IsNot Nothing Then
            testateUowNestedMantainer.Dispose()
            testateUowNestedMantainer = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Opens the filter dialog with the grid's current criteria. In demo mode the chosen filter is
    ''' thrown away and a message is shown.
    ''' </summary>
    Private Sub onGetFiltro() Handles TopPanel.FlyoutConfirmed
        Dim ff As New FilterDialog
        Try
            ff.SetGridControl(Me.GetGridControl)
            ff.GetFilterControl.FilterCriteria = GetGridView.ActiveFilterCriteria

            Dim d As DialogResult = ff.ShowDialog(Startup.GetMainForm())
            If d = DialogResult.OK Then
                If msiamoInDemo Then
                    XtraMessageBox.Show(ResourceStringResolver.GetString(358733952), ResourceStringResolver.GetString(358637498), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    GetGridView.ActiveFilterCriteria = ff.GetFilterControl.FilterCriteria
                End If
            End If

        Finally
            ff.Dispose()
        End Try
    End Sub

    Private Sub setReadonly(ByVal val As Boolean) Handles TopPanel.CheckedChanged
        GetGridView.OptionsBehavior.ReadOnly = val
    End Sub

    ''' <summary>
    ''' A one-shot handler that removes itself first, because onPersonalizzaGrid adds it again each
    ''' time customization opens. The layout is saved to the registry only when the license state is
    ''' allowed and the clock has not expired.
    ''' </summary>
    Private Sub onCuestomizaLayout_restoreLayout(ByVal sender As Object, ByVal e As EventArgs)
        RemoveHandler Me.GetGridView.HideCustomizationForm, New EventHandler(AddressOf onCuestomizaLayout_restoreLayout)
        Dim tmpL As LicenseStatus = LicenseStatus.NONE
        Try
            tmpL = LicenseService.eao(20UI, 14UI, True, False)
        Catch
        End Try
        If AppPaths.IsStateAllowed(tmpL) Then
            If AppPaths.IsClockExpired() Then
                XtraMessageBox.Show(ResourceStringResolver.GetString(358723074), ResourceStringResolver.GetString(358722985), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
        Else
            XtraMessageBox.Show(ResourceStringResolver.GetString(358722944), ResourceStringResolver.GetString(358722985), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Me.GetGridView.SaveLayoutToRegistry(AppPaths.BuildTitle(_layoutKey))
    End Sub

    Private Sub onPersonalizzaGrid() Handles TopPanel.FlyoutCancelled
        ' The handler is attached after customization is shown, so the layout is handled when the
        ' customization form closes.
        Me.GetGridView.ShowCustomization()
        AddHandler Me.GetGridView.HideCustomizationForm, New EventHandler(AddressOf onCuestomizaLayout_restoreLayout)
    End Sub

    ''' <summary>
    ''' Inline grid edits get a modification time and are saved in the row object's own session, not
    ''' through TrySave.
    ''' </summary>
    Private Sub onGridRowUpdated(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GetGridView.RowUpdated
        Dim dato As taglia = DirectCast(e.Row, taglia)
        dato.dataUltimaModifica = Date.Now
        dato.Save()
    End Sub

    Private Sub vistaRidottaDettagliata() Handles TopPanel.FlyoutReset
        ' The print preview opens only when printing is available.
        If GetGridControl.IsPrintingAvailable Then
            GetGridControl.ShowRibbonPrintPreview()
        End If
    End Sub

    Private Sub onReload() Handles TopPanel.SixthButtonClicked
        ' Syncs the focused size and then reloads it from its session so the grid shows the synced
        ' values. Failures are sent as a report and written to the log instead of showing a
        ' dialog.
        Dim dato As taglia = ViewHelpers.GetFocusedRow(Of taglia)(GetGridView)
        If dato Is Nothing Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358732121), ResourceStringResolver.GetString(358731920), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            Startup.ShowLogWindow()
            Try
                TagliaService.syncTaglieOne(dato)
                dato.Session.Reload(dato)
            Catch ex As Exception
                Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358717092), ex, ResourceStringResolver.GetString(358731988))
                reporter.SendReport()
                Startup.WriteLogWithResult(ResourceStringResolver.GetString(359035119), CaltevexCom.clsWLog.LogLevel.[ERROR])
            End Try
        End If
    End Sub

End Class
