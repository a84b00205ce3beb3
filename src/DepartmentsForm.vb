' Runs a grid page of departments whose top-panel events drive adding, editing, deleting,
' filtering, column choosing, print preview and sending the focused department to a server. The
' add and edit handlers open a DepartmentForm and pass it SaveDepartment as a callback. That
' callback commits through the shared oUOW field, and each handler disposes any unit left in oUOW
' once its dialog closes. The constructor reads the license state once into bIsDemo, which shapes
' the grid configuration and decides whether a confirmed filter is applied.
Imports DevExpress.Xpo
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports CALTEVEX.COM.dati

Partial Public NotInheritable Class DepartmentsForm
  Inherits PageHostControl

  ' Message texts the code names; as in StringConstants.vb, each holds its own name.
  Private Const ErrorString As String = "ErrorString"
  Private Const ErrorLongString As String = "ErrorLongString"
  Private Const NessunRecordSelezionato As String = "NessunRecordSelezionato"
  Private Const NessunRecordSelezionatoLong As String = "NessunRecordSelezionatoLong"
  Private Const Conferma As String = "Conferma"
  Private Const FiltroNonDisponibile As String = "FiltroNonDisponibile"

  ''' <summary>
  ''' Kept from the constructor's check; the column-chooser handler repeats the check instead of
  ''' reading this field.
  ''' </summary>
  Private _licenseStatus As LicenseStatus = LicenseStatus.Unlicensed
  ''' <summary>
  ''' Starts True and becomes False only when the license state is allowed and the clock has not
  ''' expired, so any failure leaves the page in demo mode.
  ''' </summary>
  Private bIsDemo As Boolean = True
  ''' <summary>
  ''' Unit of work shared between the edit handlers and SaveDepartment; Nothing means SaveDepartment
  ''' must open a nested unit of its own.
  ''' </summary>
  Private oUOW As UnitOfWork = Nothing

  Public Sub New()
    MyBase.New()
    InitializeComponent()
    _layoutKey = stringhe.COMMON.cnf_resources.cnf_dipartimenti
    Me.GetTopPanel.BindGridClient(Me.MainGrid)

    Dim status As LicenseStatus = LicenseStatus.Unlicensed
    Try
      ' An exception here is treated as Unlicensed, which keeps bIsDemo True.
      status = LicenseService.eao(20UI, 14UI, True, False)
    Catch ex As Exception
      status = LicenseStatus.Unlicensed
    End Try
    _licenseStatus = status
    If AppPaths.IsStateAllowed(status) Then
      If Not AppPaths.IsClockExpired() Then
        bIsDemo = False
      Else
        bIsDemo = True
      End If
    End If

    ConfigureGridView(Me.GridView, bIsDemo)
    Me.GetTopPanel.SetSixthButtonItemVisible(True)
  End Sub

  Protected Friend Overrides Sub onActivate()
    ' Dropping the identity map makes the reload fetch fresh rows rather than cached objects.
    Me.GetDataSession.DropIdentityMap()
    Me.DepartmentList.Reload()
  End Sub

#Region "Save"
  ''' <summary>
  ''' Valid reports the outcome back to the calling dialog by reference; it is set True only after
  ''' CommitChanges succeeds.
  ''' </summary>
  Friend Sub SaveDepartment(ByRef obj As BASE_ALL, ByRef Valid As Boolean)
    Valid = False

    ' When editing, Modifica has already placed a UnitOfWork here, so the object is committed in
    ' the unit it was loaded from; when inserting, a nested unit of the list's session is started
    ' instead.
    If oUOW Is Nothing Then oUOW = Me.DepartmentList.Session.BeginNestedUnitOfWork()
    Dim isNew As Boolean
    Try
      ' if we add a new object, we won't to update it in database too, so first
      ' of all we check to see if the Object is an NEW one
      If obj.gid = Guid.Empty Then
        obj.gid = Guid.NewGuid
        obj.dataCreazione = DateTime.Now
        isNew = True
      End If

      obj.dataUltimaModifica = DateTime.Now
      obj.Save()
      oUOW.CommitChanges()
      Valid = True

    Catch ex As Exception
      ' Resetting gid to Empty makes a retry count as new again, so a failed first save followed
      ' by a good one gets a fresh Guid and creation date.
      If isNew Then
        obj.gid = Guid.Empty
      End If
      Valid = False
      Dim logg = New ErrorReporter(LOG_APP.Msg1 & Environment.NewLine & ex.Message, ex, LOG_APP.Error1)
      logg.ShowErrorDialog(True)

    Finally
      ' Cleared only after a successful commit, so a retry in the same dialog reuses the unit.
      If Valid Then
        oUOW.Dispose()
        oUOW = Nothing
      End If

    End Try
  End Sub

#End Region

  Private Sub Inserisci() Handles TopPanel.FirstButtonClicked
    Dim idt As Boolean = False
    Dim MyDip As Dipartimenti = New Dipartimenti(Me.GetDataSession)

    ' SaveDepartment runs inside the dialog, so the record may already be committed when OK
    ' returns.
    Using frm = New DepartmentForm(MyDip, AddressOf SaveDepartment)
      Dim r = frm.ShowDialog()
      If r = System.Windows.Forms.DialogResult.OK Then

        Try
          ' For a default department the CNF.UnCheckAll_Dipartimenti command runs first, and the
          ' identity map is dropped afterwards so the reload reads the rows that command touched.
          If MyDip.isDefault Then
            Me.GetDataSession.ExecuteNonQuery(CNF.UnCheckAll_Dipartimenti)
            idt = True
          End If

          MyDip.Save()
          Me.DepartmentList.Add(MyDip)

          If idt Then
            Me.GetDataSession.DropIdentityMap()
          End If

          Me.DepartmentList.Reload()
        Catch
          MessageBox.Show(LOG_APP.Error1, ErrorLongString, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
      End If
    End Using
    ' Disposes the unit SaveDepartment left behind when no commit succeeded, whatever the dialog
    ' result was.
    If oUOW IsNot Nothing Then
      oUOW.Dispose()
      oUOW = Nothing
    End If
  End Sub

  Private Sub Modifica() Handles TopPanel.ThirdButtonClicked
      Dim MyDip As Dipartimenti = DirectCast(GridView.GetFocusedRow, Dipartimenti)

      If MyDip Is Nothing Then
          DevExpress.XtraEditors.XtraMessageBox.Show(NessunRecordSelezionatoLong, NessunRecordSelezionato,
                                              MessageBoxButtons.OK, MessageBoxIcon.Information)
        Return
      End If
      ' The copy is loaded into a separate unit so that dialog edits do not touch the grid's
      ' object until SaveDepartment commits them.
      oUOW = New UnitOfWork()
      Dim MyDip2 As Dipartimenti = oUOW.GetObjectByKey(Of Dipartimenti)(MyDip.gid)
      Dim oldDef As Boolean = MyDip2.isDefault
      Dim idt As Boolean = False

      Using frm = New DepartmentForm(MyDip2, AddressOf SaveDepartment)

        Dim r = frm.ShowDialog()

        If r = System.Windows.Forms.DialogResult.OK Then

          Try
            ' Only a change from not-default to default runs the command; leaving the flag
            ' unchanged, or clearing it, skips this branch.
            If Not oldDef AndAlso MyDip2.isDefault Then
                Me.GetDataSession.ExecuteNonQuery(CNF.UnCheckAll_Dipartimenti)

                'Reload della dipartimenti...
                Using oUOW = New UnitOfWork()
                  Dim rec = oUOW.GetObjectByKey(Of Dipartimenti)(MyDip2.gid)
                  If rec IsNot Nothing Then
                    rec.isDefault = True
                    rec.Save()
                    oUOW.CommitChanges()
                  End If
                End Using

                idt = True
            End If

            If idt Then
                Me.GetDataSession.DropIdentityMap()
            End If

            Me.DepartmentList.Reload()

          Catch
            MessageBox.Show(LOG_APP.Error1, ErrorLongString, MessageBoxButtons.OK, MessageBoxIcon.Error)
          End Try
        End If
      End Using
      If oUOW IsNot Nothing Then
        oUOW.Dispose()
        oUOW = Nothing
      End If
  End Sub

  Private Sub Elimina() Handles TopPanel.FourthButtonClicked
    Dim MyDip As Dipartimenti = ViewHelpers.GetFocusedRow(Of Dipartimenti)(GridView)
    If MyDip Is Nothing Then
      DevExpress.XtraEditors.XtraMessageBox.Show(NessunRecordSelezionatoLong, NessunRecordSelezionato, MessageBoxButtons.OK, MessageBoxIcon.Information)
      Exit Sub
    End If
    ' A department that still has linked Articolis or famiglie is refused before the confirmation
    ' is shown; Articolis is checked first.
    If MyDip.Articolis.Count > 0 Then
      DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358729705), CNF.Conferma, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
      Exit Sub
    ElseIf MyDip.famiglie.Count > 0 Then
      DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358729552), CNF.Conferma, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
      Exit Sub
    End If

    ' The confirmation text is CNF.DeleteStr formatted with the department's id as {0} and its
    ' description as {1}.
    If MessageBox.Show(String.Format(CNF.DeleteStr, MyDip.idDipartimento, MyDip.descrizione), CNF.Conferma, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
      Try
        MyDip.Delete()
        Me.DepartmentList.Reload()

      Catch
        MessageBox.Show(CNF.DeleteError, ErrorString, MessageBoxButtons.OK, MessageBoxIcon.Error)
      End Try
    End If
  End Sub

  Private Sub Filter() Handles TopPanel.FlyoutConfirmed


    ' The dialog starts from the grid's current criteria, and the Finally block disposes it
    ' whatever the result.
    Dim frm = New FilterDialog()
    Try
      frm.SetGridControl(MainGrid)
      frm.GetFilterControl.FilterCriteria = GridView.ActiveFilterCriteria
      Dim r = frm.ShowDialog(Startup.GetMainForm())

      If r = Windows.Forms.DialogResult.OK Then
        ' In demo mode a confirmed filter is discarded, and a message is shown instead.
        If bIsDemo Then
          DevExpress.XtraEditors.XtraMessageBox.Show(FiltroNonDisponibile, Conferma, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
          GridView.ActiveFilterCriteria = frm.GetFilterControl.FilterCriteria
        End If
      End If

    Finally
      frm.Dispose()

    End Try
  End Sub

  Private Sub OnReadOnly(ByVal value As Boolean) Handles TopPanel.CheckedChanged
    GridView.OptionsBehavior.ReadOnly = value
  End Sub

  Private Sub On_HideCustomizationForm(sender As Object, e As EventArgs)
    Dim status As LicenseStatus = LicenseStatus.Unlicensed
    Try
      status = LicenseService.eao(20UI, 14UI, True, False)
    Catch ex As Exception
    End Try
    ' The layout is saved only when the license state is allowed and the clock has not expired;
    ' otherwise a message is shown and the handler stays attached.
    If AppPaths.IsStateAllowed(status) Then
      If AppPaths.IsClockExpired() Then
        System.Windows.Forms.MessageBox.Show(ResourceStringResolver.GetString(358723074), cfg.strings.Demo_Editor_Etichetta,
                                           System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
        Exit Sub
      End If
    Else
      System.Windows.Forms.MessageBox.Show(cfg.strings.Demo_Salva_Configurazione, cfg.strings.Demo_Editor_Etichetta,
                                         System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
      Exit Sub
    End If

    GridView.SaveLayoutToRegistry(AppPaths.BuildTitle(_layoutKey))

    ' Detaching after a save means the next column-chooser session has to attach the handler
    ' again.
    RemoveHandler GridView.HideCustomizationForm, AddressOf On_HideCustomizationForm
  End Sub

  Private Sub Column_chooser() Handles TopPanel.FlyoutCancelled
    GridView.ShowCustomization()
    ' Removing before adding keeps exactly one subscription, even when an earlier close left the
    ' handler attached.
    RemoveHandler GridView.HideCustomizationForm, AddressOf On_HideCustomizationForm
    AddHandler GridView.HideCustomizationForm, AddressOf On_HideCustomizationForm

  End Sub


  Private Sub OnRowUpdated(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GridView.RowUpdated
    ' Edits made directly in the grid cells are saved at once through the row's own session, with
    ' a new modification date.
    Dim objectCurrent As Dipartimenti = DirectCast(e.Row, Dipartimenti)
    objectCurrent.dataUltimaModifica = Date.Now
    objectCurrent.Save()
  End Sub

  Private Sub Anteprima() Handles TopPanel.FlyoutReset
    If Me.MainGrid.IsPrintingAvailable Then
      Me.MainGrid.ShowRibbonPrintPreview()

    End If
  End Sub

  Private Sub Relazioni() Handles TopPanel.SixthButtonClicked
    Dim myDip As Dipartimenti = ViewHelpers.GetFocusedRow(Of Dipartimenti)(GridView)
    Dim str As String = String.Empty
    If myDip Is Nothing Then
      DevExpress.XtraEditors.XtraMessageBox.Show(cfg.strings.NessunRecordSelezionatoLong, cfg.strings.NessunRecordSelezionato,
                                                   MessageBoxButtons.OK, MessageBoxIcon.Error)
      Exit Sub
    End If

    Startup.ShowLogWindow()
    Try
      DepartmentSync.SendDepartmentToServer(myDip)
      ' Reloading re-reads the department from its session after the server call.
      myDip.Session.Reload(myDip)

    Catch ex As Exception
      Dim log = New ErrorReporter(cfg.strings.msgExceptionGrave, ex, cfg.strings.LogTitleErrore)
      log.SetDetails(str)
      log.SendReport()
      ' On failure an error report is sent and an error entry is written to the log window opened
      ' above.
      Startup.WriteLogWithResult(cfg.strings.MsgCancellazioneAvvenuto1, CaltevexCom.clsWLog.LogLevel.Error)
    End Try

  End Sub


End Class
