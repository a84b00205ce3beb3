' Lists expense-document due dates for a date range in a grid, and lets the user filter, reload,
' print and edit them. Loading sets the two date editors to the current month and runs the query
' through ricreaRicercaConFiltriAttivati, which the reload button also calls. Editing loads the
' focused row again into the shared _uowModifica unit of work and opens ExpenseDueForm on it. The
' form calls modificaScadenzaAction to save. That field links the two methods, and a successful
' save clears it. A new grid filter is applied only after a license check passes.
#Region "Imports"

Imports CALTEVEX.COM.dati
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Base
#End Region
Public NotInheritable Class ExpenseDeadlineControl

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub UserControlScadenze_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' EndDate gets the first day and StartDate the last day of the month, matching how the
        ' query reads them below.
        EndDate.EditValue = DateRanges.FirstDayOfCurrentMonth()
        StartDate.EditValue = DateRanges.LastDayOfCurrentMonth()

        ricreaRicercaConFiltriAttivati()
    End Sub

    Private Sub ricreaRicercaConFiltriAttivati()
        ricreaRicercaConFiltriAttivati(False)
    End Sub

    ''' <summary>
    ''' When aggiornaIdentityMap is True, the identity map is dropped so reloaded objects are read
    ''' again rather than served from the session cache.
    ''' </summary>
    Private Sub ricreaRicercaConFiltriAttivati(ByVal aggiornaIdentityMap As Boolean)

        ' Paired with EndDataUpdate in Finally, so the grid resumes updating even when the query
        ' fails.
        GridView.BeginDataUpdate()

        Try

            If aggiornaIdentityMap Then
                Session.DropIdentityMap()
            End If

            ' The criteria text comes from a resource string with two parameters. The lower bound
            ' is the start of EndDate's day and the upper bound is the end of StartDate's day,
            ' which makes both whole days inclusive.
            Documents.Criteria = CriteriaOperator.Parse(ResourceStringResolver.GetString(359004900), DateRanges.StartOfDay(CType(EndDate.EditValue, Date)), DateRanges.EndOfDay(CType(StartDate.EditValue, Date)))
            Documents.Reload()

        Catch ex As Exception

            Dim myerr As New ErrorReporter("Documenti di Spesa ", ex, ResourceStringResolver.GetString(359004709))
            myerr.ShowErrorDialog(True)

        Finally

            GridView.EndDataUpdate()

        End Try

    End Sub


    Private Sub UserControlScadenze_Filtra(sender As System.Object, e As System.EventArgs) Handles FilterButton.Click

        Dim fc As FilterDialog = New FilterDialog

        Try
            fc.SetGridControl(GridControl)

            fc.GetFilterControl().FilterCriteria = GridView.ActiveFilterCriteria

            ' Cancelling the dialog leaves the current filter untouched. The Finally block still
            ' disposes the dialog.
            If fc.ShowDialog(Startup.GetMainForm()) = Windows.Forms.DialogResult.OK Then

                ' If CheckAccess throws, the exception is swallowed and c keeps NonValorizzato,
                ' which then goes to IsStateAllowed like any other state.
                Dim c As LicenseStatus = LicenseStatus.NonValorizzato

                Try

                    c = LicenseService.CheckAccess(20UI, 14UI, True, False)

                Catch

                End Try

                ' The filter is applied only if the state is allowed and IsClockExpired is False.
                ' Each failing case shows a message and exits before the filter is assigned.
                If AppPaths.IsStateAllowed(c) Then

                    If AppPaths.IsClockExpired() Then

                        MessageBox.Show("Non hai i permessi per leggere le Scadenze", ResourceStringResolver.GetString(358722985), MessageBoxButtons.OK, MessageBoxIcon.Information)

                        Exit Sub

                    End If

                Else

                    MessageBox.Show("Non si dispone dei diritti per vedere le Scadenze dell'utente", ResourceStringResolver.GetString(358722985), MessageBoxButtons.OK, MessageBoxIcon.Information)

                    Exit Sub

                End If


                GridView.ActiveFilterCriteria = fc.GetFilterControl().FilterCriteria


            End If

        Finally

            fc.Dispose()

        End Try

    End Sub

    Private Sub UserControlCliente_Refresh(sender As System.Object, e As System.EventArgs) Handles ReloadButton.Click

        ricreaRicercaConFiltriAttivati(False)

    End Sub

    Private Sub UserControlCliente_Print(sender As System.Object, e As System.EventArgs) Handles PrintButton.Click

        If GridControl.IsPrintingAvailable Then
            GridControl.ShowRibbonPrintPreview()
        End If

    End Sub

    <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811")> _
    <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Reliability", "CA2000", MessageId:="ReturnValue")> _
    Private Sub modificaScadenzaAction(ByRef s As CALTEVEX.COM.dati.BASE_ALL, ByRef result As Boolean)

        result = False

        Dim transactionNestedScadenza As UnitOfWork = Nothing

        If _uowModifica Is Nothing Then

            transactionNestedScadenza = Session.BeginNestedUnitOfWork

        Else

            transactionNestedScadenza = _uowModifica

        End If


        Dim scadenza As documentoDiSpesa_Scadenza = Nothing

        Try

            ' A Nothing gid marks a new record: it gets a gid, creation time and a string id, and
            ' s must then be a documentoDiSpesa_Scadenza for the cast.
            If s.gid = Nothing Then

                s.gid = Guid.NewGuid

                s.dataCreazione = Date.Now

                scadenza = CType(s, documentoDiSpesa_Scadenza)

                scadenza.idDocumentoDiSpesa_Scadenza = Guid.NewGuid.ToString

            End If

            s.dataUltimaModifica = Date.Now

            s.Save()


            transactionNestedScadenza.CommitChanges()

            result = True


        Catch ex As Exception

            ' scadenza is set only for new records, so resetting gid lets a retry treat the record
            ' as new again.
            If Not scadenza Is Nothing Then

                s.gid = Nothing

            End If


            result = False

            Dim myerr As New ErrorReporter("Modifica Scadenza ", ex, ResourceStringResolver.GetString(358634157))
            myerr.ShowErrorDialog(True)

        Finally

            ' The unit of work is disposed and cleared only on success. After a failure it is kept
            ' so the still-open form can save again.
            If result Then

                transactionNestedScadenza.Dispose()

                _uowModifica = Nothing

            End If

        End Try

    End Sub


    <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811")> _
    <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Reliability", "CA2000", MessageId:="ReturnValue")> _
    Private Sub UserControlScadenze_modificaScadenza2(ByVal sender As System.Object, ByVal e As ButtonPressedEventArgs) Handles ActionButtonEdit.ButtonClick

        Dim r As documentoDiSpesa_Scadenza = ViewHelpers.GetFocusedRow(Of documentoDiSpesa_Scadenza)(GridView)

        If Not r Is Nothing Then

            If _uowModifica Is Nothing Then

                _uowModifica = New UnitOfWork

            End If

            ' Fetching by gid in _uowModifica keeps the form's changes apart from the grid's
            ' Session object until they are committed.
            Dim r1 As documentoDiSpesa_Scadenza = _uowModifica.GetObjectByKey(Of documentoDiSpesa_Scadenza)(r.gid)

            If Not r1 Is Nothing Then

                Dim sc As ExpenseDueForm = New ExpenseDueForm(r1, AddressOf modificaScadenzaAction)
                Try

                    If sc.ShowDialog(Me.ParentForm) = Windows.Forms.DialogResult.OK Then

                        ' After a committed save, the grid row and the collection are reloaded so
                        ' they show the stored values.
                        Session.Reload(r)

                        Documents.Reload()

                    Else
                        ' On cancel, uncommitted changes are discarded with the unit of work, so
                        ' the next edit starts fresh.
                        _uowModifica.Dispose()
                        _uowModifica = Nothing

                    End If

                Finally

                    sc.Dispose()

                End Try

            End If

        End If

    End Sub

#Region "Oggetti"

    ''' <summary>
    ''' Shared between the edit handler and modificaScadenzaAction. It is Nothing whenever no edit
    ''' is pending.
    ''' </summary>
    Private _uowModifica As UnitOfWork = Nothing

#End Region


End Class
