' This code copies work-time settings from the form's editors into ScheduleForm, switches editors
' on and off, handles folder pickers and manages invoice series records. Creating a series uses
' its own XPO Session. It takes the next number from a SequenceCounter bound to the data session's
' DataLayer, builds a linked Costanti record with it, then reloads the series collection while
' grid updates are suspended. The grid's counter column is computed per row: reads return the
' linked constant's valore and writes go through a SequenceCounter keyed by that constant's
' idCostante. Several handlers return at once while _isDirty is set.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Xpo

Partial Public NotInheritable Class ConfigurationForm
    Inherits MainForm

    ''' <summary>
    ''' Each time editor may hold either a TimeSpan or a value CDate can convert, and each EditValue
    ''' must be non-null because GetType is called on it. In the Date branch only hours, minutes and
    ''' seconds are kept, so a value of 08:30 on any day reaches ScheduleForm as "08:30:00".
    ''' </summary>
    Private Sub ApplySchedule()
        ' The WeekDays selection is passed as its integer form.
        ScheduleForm.SetWorkWeekDays(CInt(GetWorkDaysEdit().WeekDays))

        Dim trn As TimeSpan
        Dim t2 As Date

        If GetWorkDayStartEdit().EditValue.GetType Is GetType(TimeSpan) Then
            trn = DirectCast(GetWorkDayStartEdit().EditValue, TimeSpan)
            ScheduleForm.SetWorkDayStart(trn.ToString)
        Else
            t2 = CDate(GetWorkDayStartEdit().EditValue)
            trn = New TimeSpan(t2.Hour, t2.Minute, t2.Second)
            ScheduleForm.SetWorkDayStart(trn.ToString)
        End If

        If GetWorkDayEndEdit().EditValue.GetType Is GetType(TimeSpan) Then
            trn = DirectCast(GetWorkDayEndEdit().EditValue, TimeSpan)
            ScheduleForm.SetWorkDayEnd(trn.ToString)
        Else
            t2 = CDate(GetWorkDayEndEdit().EditValue)
            trn = New TimeSpan(t2.Hour, t2.Minute, t2.Second)
            ScheduleForm.SetWorkDayEnd(trn.ToString)
        End If

        ScheduleForm.SetCustomWorkTimeEnabled(CBool(GetCustomWorkTimeCheck().EditValue))

        If GetLunchStartTimeEdit().EditValue.GetType Is GetType(TimeSpan) Then
            trn = DirectCast(GetLunchStartTimeEdit().EditValue, TimeSpan)
            ScheduleForm.SetLunchStart(trn.ToString)
        Else
            t2 = CDate(GetLunchStartTimeEdit().EditValue)
            trn = New TimeSpan(t2.Hour, t2.Minute, t2.Second)
            ScheduleForm.SetLunchStart(trn.ToString)
        End If

        If GetLunchEndTimeEdit().EditValue.GetType Is GetType(TimeSpan) Then
            trn = DirectCast(GetLunchEndTimeEdit().EditValue, TimeSpan)
            ScheduleForm.SetLunchEnd(trn.ToString)
        Else
            t2 = CDate(GetLunchEndTimeEdit().EditValue)
            trn = New TimeSpan(t2.Hour, t2.Minute, t2.Second)
            ScheduleForm.SetLunchEnd(trn.ToString)
        End If

        ScheduleForm.SetCustomVisibleTime(GetCustomVisibleTimeCheck().Checked)
    End Sub

    ''' <summary>
    ''' The flag is read through CBool on EditValue, so the lunch editors are enabled exactly when
    ''' custom work time is off.
    ''' </summary>
    Private Sub ToggleTimeEditorsEnabled(sender As Object, e As EventArgs)
        Dim isCustomWorkTime As Boolean = CBool(GetCustomWorkTimeCheck().EditValue)
        GetLunchStartTimeEdit().Enabled = Not isCustomWorkTime
        GetLunchEndTimeEdit().Enabled = Not isCustomWorkTime
    End Sub

    ''' <summary>
    ''' The picker starts at the current image folder. The editor changes only on OK, so cancelling
    ''' keeps the previous folder.
    ''' </summary>
    Private Sub EditTextValueDialog(sender As Object, e As ButtonPressedEventArgs)
        Using dlg As New FolderPicker
            dlg.SetInitialDirectory(CStr(GetImageFolderButtonEdit().EditValue))
            dlg.SetTitle(ResourceStringResolver.GetString(358954825))
            If dlg.ShowDialogForOwner(Me) = DialogResult.OK Then
                GetImageFolderButtonEdit().EditValue = dlg.GetFileName()
            End If
        End Using
    End Sub

    Private Sub ShowDetailsDialog(sender As Object, e As EventArgs)
        ' The print settings dialog is modal and is disposed when it closes.
        Using zz As New PrintSettingsDialog
            zz.ShowDialog(Me)
        End Using

    End Sub


    ''' <summary>
    ''' Adds a series only after the name dialog returns OK with a non-blank name. Errors during
    ''' creation are reported in a dialog and swallowed, and the grid reload after that runs in
    ''' either case.
    ''' </summary>
    Private Sub CreateInvoiceSeries(sender As Object, e As EventArgs)

        Dim serieStr As String = String.Empty
        Dim bPredefinito As Boolean
        Dim bFatturaElettronica As Boolean = False

        bPredefinito = False

        Using dlg As New NameDialog
            ' Cancelling leaves the method before any session or counter is created.
            If dlg.ShowDialog(Me) <> System.Windows.Forms.DialogResult.OK Then Exit Sub
            serieStr = dlg.GetText()
            bFatturaElettronica = dlg.GetStateSwitchOn()
            bPredefinito = dlg.GetCheckBoxChecked()
        End Using
        If String.IsNullOrWhiteSpace(serieStr) Then Exit Sub

        ' This session is separate from GetDataSession, while the counter below works on the data
        ' session's DataLayer.
        Dim oSession As New DevExpress.Xpo.Session

        Try

            ' The stored statement runs before the insert, and only when the new series is flagged
            ' as default.
            If bPredefinito Then
                oSession.ExecuteNonQuery(ResourceStringResolver.GetString(358954642))
            End If
            Dim oContatore As New SequenceCounter(GetDataSession().DataLayer, ResourceStringResolver.GetString(358954722), ResourceStringResolver.GetString(358954728), Guid.Empty)

            Try
                Dim myEc As CALTEVEX.COM.dati.fattureSerie
                Dim mycostante As CALTEVEX.COM.dati.Costanti

                myEc = New CALTEVEX.COM.dati.fattureSerie(oSession)
                myEc.gid = Guid.NewGuid
                myEc.dataCreazione = DateTime.Now
                myEc.dataUltimaModifica = DateTime.Now

                myEc.serie = serieStr
                myEc.fatturaElettronica = bFatturaElettronica
                myEc.predefinito = bPredefinito

                mycostante = New CALTEVEX.COM.dati.Costanti(oSession)
                mycostante.gid = Guid.NewGuid
                mycostante.dataCreazione = DateTime.Now
                mycostante.dataUltimaModifica = DateTime.Now

                ' The counter value is formatted with a stored format string and appended to a
                ' stored prefix to form the constant's idCostante. The counter is saved only at
                ' the end.
                Dim myContatoreId As Integer = oContatore.Increment(False)
                mycostante.idCostante = ResourceStringResolver.GetString(358954549) + myContatoreId.ToString(ResourceStringResolver.GetString(358954555))
                mycostante.descrizione = String.Format(ResourceStringResolver.GetString(358954528), serieStr)
                ' A new series' counter starts at 0.
                mycostante.valore = 0
                ' The constant is saved before the series references it, and the series is saved
                ' after that.
                mycostante.Save()
                myEc.costante = mycostante
                myEc.formato = ResourceStringResolver.GetString(358954509)
                myEc.Save()

                ' The counter is saved only after both records were saved, so a failure earlier
                ' leaves it unsaved. It is still disposed by the Finally block.
                oContatore.Save()
                oContatore.Dispose()
                oContatore = Nothing
            Catch ex1 As Exception
                Dim msgDlg As New ErrorReporter(ResourceStringResolver.GetString(358954611), ex1, ResourceStringResolver.GetString(358634157))
                msgDlg.ShowErrorDialog(True)
            Finally
                ' oContatore is still set here only when the Try block failed before it was
                ' cleared.
                If oContatore IsNot Nothing Then
                    oContatore.Dispose()
                    oContatore = Nothing
                End If
            End Try
        Finally
            If oSession IsNot Nothing Then oSession.Dispose()
        End Try

        Try

            GetSeriesGridView().BeginDataUpdate()

            GetSeriesCollection().Reload()

        Catch ex2 As Exception
            Dim msgDlg As New ErrorReporter(ex2.Message, ex2, ResourceStringResolver.GetString(358634157))
            msgDlg.ShowErrorDialog(True)
        Finally
            GetSeriesGridView().EndDataUpdate()
        End Try
    End Sub


    ''' <summary>
    ''' Supplies and stores the series counter column for rows of type fattureSerie and ignores
    ''' other rows. When a row has no linked constant, a report is sent without a dialog, and on
    ''' reads e.Value stays unset.
    ''' </summary>
    Private Sub HandleCustomColumnData(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnDataEventArgs)

        Dim myFatturaSerie As CALTEVEX.COM.dati.fattureSerie = TryCast(e.Row, CALTEVEX.COM.dati.fattureSerie)
        If myFatturaSerie Is Nothing Then Exit Sub

        If e.IsGetData Then
            If myFatturaSerie.costante Is Nothing Then
                Dim msgDlg As New ErrorReporter(ResourceStringResolver.GetString(358954586), Nothing, ResourceStringResolver.GetString(358634157))
                msgDlg.SendReport()
            Else
                e.Value = myFatturaSerie.costante.valore
            End If
        ElseIf e.IsSetData Then
            If myFatturaSerie.costante Is Nothing Then
                Dim msgDlg As New ErrorReporter(ResourceStringResolver.GetString(358954586), Nothing, ResourceStringResolver.GetString(358634157))
                msgDlg.SendReport()
            Else
                ' Writes go through a SequenceCounter keyed by the constant's idCostante, not
                ' through the constant object itself.
                Dim oContatore As New SequenceCounter(GetDataSession().DataLayer, myFatturaSerie.costante.idCostante, ResourceStringResolver.GetString(358954402), Guid.Empty)

                oContatore.SetValue(CInt(e.Value))
                oContatore.Save()
                oContatore.Dispose()
                oContatore = Nothing

                ' The constant is reloaded because the counter wrote to the store directly;
                ' without this the next read would show the old valore.
                GetDataSession().Reload(myFatturaSerie.costante)
            End If
        End If
    End Sub


    ''' <summary>
    ''' Toggles the focused series' default flag and does nothing when no row is focused. Grid
    ''' updates are suspended around each branch and resumed in Finally even if a save throws.
    ''' </summary>
    Private Sub SetSeriesAsDefault(sender As Object, e As EventArgs)

        Dim seriesView As DevExpress.XtraGrid.Views.Grid.GridView = GetSeriesGridView()
        Dim myFatturaSerie As CALTEVEX.COM.dati.fattureSerie = ViewHelpers.GetFocusedRow(Of CALTEVEX.COM.dati.fattureSerie)(seriesView)
        SetSeriesGridView(seriesView)

        If myFatturaSerie Is Nothing Then Exit Sub

        If myFatturaSerie.predefinito = True Then
            'lo tolgo come default
            Try
                GetSeriesGridView().BeginDataUpdate()

                myFatturaSerie.predefinito = False
                myFatturaSerie.Save()
            Finally
                GetSeriesGridView().EndDataUpdate()

            End Try


        Else
            Try
                GetSeriesGridView().BeginDataUpdate()
                Dim s As String = ResourceStringResolver.GetString(358954368)
                ' The statement runs on the row's own session, and the collection and the row are
                ' then reloaded. This way the flag set below is applied to current data and not to
                ' values loaded before the statement.
                myFatturaSerie.Session.ExecuteNonQuery(s)
                GetSeriesCollection().Reload()
                myFatturaSerie.Reload()

                myFatturaSerie.predefinito = True
                myFatturaSerie.Save()

            Finally
                GetSeriesGridView().EndDataUpdate()
            End Try
        End If

    End Sub

    ''' <summary>
    ''' EditValue must be non-null for ToString.
    ''' </summary>
    Private Sub BrowseFolder(sender As Object, e As ButtonPressedEventArgs)

        Using oDlg As New FolderBrowserDialog
            oDlg.SelectedPath = GetInvoiceFolderButtonEdit().EditValue.ToString
            If oDlg.ShowDialog() = System.Windows.Forms.DialogResult.OK Then

                ' An unwritable folder is rejected with a message, and the editor keeps its
                ' previous path.
                If FileUtilities.IsDirectoryWritable(oDlg.SelectedPath) Then
                    GetInvoiceFolderButtonEdit().EditValue = oDlg.SelectedPath
                Else
                    DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358954279), ResourceStringResolver.GetString(358954308), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Asterisk)
                End If

            End If
        End Using

    End Sub

    ''' <summary>
    ''' Copies the editor's text into its Tag only while _isDirty is False, so later edits made
    ''' while dirty leave the Tag unchanged.
    ''' </summary>
    Private Sub CopyTextToTag(sender As Object, e As EventArgs)

        If Me._isDirty Then Exit Sub
        Dim winContr As DevExpress.XtraEditors.TextEdit = TryCast(sender, DevExpress.XtraEditors.TextEdit)
        If winContr Is Nothing Then Exit Sub
        winContr.Tag = winContr.Text

    End Sub
    ''' <summary>
    ''' Runs only while the form is not dirty and the program toggle is on. It queries series
    ''' matching a stored criteria in a short-lived session and shows an information message if any
    ''' exist. The toggle itself is not changed.
    ''' </summary>
    Private Sub WarnIfSeriesExist(sender As Object, e As EventArgs)

        If Me._isDirty Then Exit Sub
        If GetProgramToggle().IsOn Then

            'cerco se esistono delle serie
            Using xsession = New DevExpress.Xpo.Session
                Using mycol = New DevExpress.Xpo.XPCollection(Of CALTEVEX.COM.dati.fattureSerie)(xsession, DevExpress.Data.Filtering.CriteriaOperator.Parse(ResourceStringResolver.GetString(358954150)))
                    If mycol.Count > 0 Then
                        DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358954137), ResourceStringResolver.GetString(358954088), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Asterisk)
                        Exit Sub
                    End If
                End Using
            End Using
        End If
    End Sub


    ''' <summary>
    ''' Both button editors are disabled while the stored printer is used for all documents.
    ''' </summary>
    Private Sub SyncEnabledWithCheckbox(sender As Object, e As EventArgs)
        GetSecondaryButtonEdit().Enabled = Not GetUseStoredPrinterCheckEdit().Checked
        GetPrimaryButtonEdit().Enabled = Not GetUseStoredPrinterCheckEdit().Checked
    End Sub

End Class
