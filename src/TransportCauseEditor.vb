''' <summary>
''' Dialog that edits one transport cause in that cause's data session. The constructor binds the
''' collection to the same session and adds the cause. It titles the form as new or edit depending
''' on whether gid is empty. On confirm, a supplied check handler decides whether the base confirm
''' runs. Without a handler, the cause is inserted as a new record.
''' </summary>
Public NotInheritable Class TransportCauseEditor
    Private stateFlag As Boolean = False

    Private ReadOnly editedCause As CALTEVEX.COM.dati.causaliTrasporto

    Friend Sub New(cause As CALTEVEX.COM.dati.causaliTrasporto, checkHandler As ToolbarForm.RecordCheckHandler)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        XpCollectionObbiettiviCapitoli.Session = cause.Session
        editedCause = cause
        DataSession = cause.Session
        Validator = checkHandler

        XpCollectionObbiettiviCapitoli.Add(cause)

        If cause.gid = Guid.Empty Then
            Me.Text = "Nuova causale di trasporto"
            SetDateCaptions(Date.Now, Date.Now)

        Else
            SetDateCaptions(cause.dataCreazione, cause.dataUltimaModifica)
            Me.Text = "Modifica causale di trasporto"
        End If
    End Sub

    Protected Friend Overrides Sub ConfirmDialog()
        If Me.Validator IsNot Nothing Then
            Dim res As Boolean = False
            Me.Validator.Invoke(editedCause, res)
            ' The base confirm runs only when the handler leaves res True; otherwise the dialog
            ' stays open.
            If res Then
                MyBase.ConfirmDialog()
            End If
        Else
            ' Without a handler, only unsaved records are accepted, and a cause that already has a
            ' gid is rejected.
            If editedCause.gid <> Guid.Empty Then
                Throw New Exception("Esiste giò un gid")
            End If
            Try
                With editedCause
                    .gid = Guid.NewGuid
                    .dataCreazione = Date.Now
                    .dataUltimaModifica = Date.Now
                    .Save()
                End With
                DialogResult = DialogResult.OK
            Catch
                ' Resetting gid keeps the cause looking unsaved, so a retry passes the check
                ' above; the dialog stays open because DialogResult is not set.
                editedCause.gid = Guid.Empty
                DevExpress.XtraEditors.XtraMessageBox.Show("Si è verificato un errore sul database.")
            End Try
        End If
    End Sub

    Private Sub TransportCauseEditor_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' BeginInvoke queues the focus call to run after the Shown handling finishes.
        Me.BeginInvoke(New MethodInvoker(Sub() LayoutControl.FocusHelper.FocusElement(EditorItem, True)))
    End Sub

End Class
