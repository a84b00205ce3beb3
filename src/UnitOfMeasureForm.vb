' Adds or edits one unit-of-measure record in a dialog. The constructor binds both XPO collections
' to the record's session and picks add or edit captions and icon by whether the record's gid is
' empty. On confirm, the form is validated first; then a supplied callback decides whether the
' base confirmation runs, or, with no callback, a new record is saved with a fresh gid and
' timestamps.
Imports DevExpress.Xpo
Imports CALTEVEX.COM.dati
Imports DevExpress.Data.Filtering
Imports CALTEVEX.COM.lib
Imports DevExpress.XtraEditors

Public NotInheritable Class UnitOfMeasureForm
  Private ReadOnly currRecord As CALTEVEX.COM.dati.unitaDiMisura
    Friend Sub New(pRecord As CALTEVEX.COM.dati.unitaDiMisura, pcallBackForPossibleDelete As ToolbarForm.RecordCheckHandler)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Me.XpoUnitaDiMisura.Session = pRecord.Session
        Me.currRecord = pRecord
        Me.DataSession = pRecord.Session
        Me.Validator = pcallBackForPossibleDelete
        XpoUnitaDiMisura.Add(pRecord)

        XpoUnitaDiMisuraEdita.Session = Me.DataSession
        ' An empty gid marks a record not yet saved; the form assigns a gid only in ConfirmDialog.
        If pRecord.gid = System.Guid.Empty Then
            Me.Text = "Aggiungi unità di misura"
      Me.SetDateCaptions(System.DateTime.Now, System.DateTime.Now)
            Me.Icon = DevExpress.Utils.ResourceImageHelper.CreateIconFromResourcesEx("JalneFen.aggiungi.ico", GetType(ToolbarForm).Assembly)
        Else
            Me.Text = "Modifica unità di misura"
      Me.SetDateCaptions(pRecord.dataCreazione, pRecord.dataUltimaModifica)
            Me.Icon = DevExpress.Utils.ResourceImageHelper.CreateIconFromResourcesEx("JalneFen.modifica.ico", GetType(ToolbarForm).Assembly)
            ' Only existing records get a gid filter on the edit collection.
            Me.XpoUnitaDiMisuraEdita.Criteria = DevExpress.Data.Filtering.CriteriaOperator.Parse("gid = ?", pRecord.gid)
        End If
        Me.XpoUnitaDiMisuraEdita.LoadingEnabled = True
        Me.XpoUnitaDiMisuraEdita.Reload()

    End Sub
  Private Function sonoValido() As Boolean
    If Not Me.dxValidationProvider1.Validate Then
      Return False
    End If
    Return True
  End Function
  Protected Friend Overrides Sub ConfirmDialog()
    If Not sonoValido() Then Exit Sub

    If Me.Validator IsNot Nothing Then
      Dim doSave As Boolean = False
      ' doSave stays False, so nothing is confirmed, unless the handler changes it.
      Me.Validator.Invoke(Me.currRecord, doSave)
      If doSave Then
        MyBase.ConfirmDialog()
      End If
    Else
      ' Without a callback only new records may be saved; an existing gid throws.
      If Me.currRecord.gid <> System.Guid.Empty Then
        Throw New System.Exception(My.Resources.exc_nonEraNuovo)
      End If
      '--> Nuovo
      Try

        With Me.currRecord
          .gid = System.Guid.NewGuid
          .dataCreazione = System.DateTime.Now
          .dataUltimaModifica = System.DateTime.Now
          .Save()
        End With
        Me.DialogResult = Windows.Forms.DialogResult.OK
      Catch ex As Exception
        ' Restoring the empty gid keeps the record marked new, so a retry passes the check above
        ' and gets a fresh gid.
        Me.currRecord.gid = System.Guid.Empty
        Dim frm As ErrorReporter = New ErrorReporter(My.Resources.errore_, ex, My.Resources.Inserimento)
        frm.ShowErrorDialog(True)
      End Try
    End If


  End Sub

  Private Sub st_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
    Me.TextEdit_id.Focus()
  End Sub
End Class
