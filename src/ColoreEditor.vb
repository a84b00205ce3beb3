' Dialog for creating or editing a colore record. The constructor binds the object and its session
' to the form's data source and sets the title and date captions based on whether the object
' already has a gid. On confirm, after the validation provider passes, a supplied
' RecordCheckHandler decides whether the dialog closes. Without a handler, only a new object with
' an empty gid is accepted: it gets a fresh gid and timestamps and is saved, and on failure the
' error is shown and the gid is reset.
Partial Public Class ColoreEditor
    Private ReadOnly objToEdit As CALTEVEX.COM.dati.colore

    Friend Sub New(obj_toEdit As CALTEVEX.COM.dati.colore, ext As RecordCheckHandler)
        ' Chiamata richiesta dalla finestra di progettazione
        InitializeComponent()
        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        Colori.Session = obj_toEdit.Session
        objToEdit = obj_toEdit

        DataSession = obj_toEdit.Session
        Validator = ext
        Colori.Add(obj_toEdit)

        ' An empty gid marks an object not yet saved, so both date captions show the current time.
        If obj_toEdit.gid = Guid.Empty Then
            Text = ResourceStringResolver.GetString(358827978)
            SetDateCaptions(DateTime.Now, DateTime.Now)
        Else
            SetDateCaptions(obj_toEdit.dataCreazione, obj_toEdit.dataUltimaModifica)
            Text = ResourceStringResolver.GetString(358827833)
        End If
        Try
            ' The layout control is looked up by name, and if the lookup or cast fails the form
            ' keeps its default highlighting.
            Dim d As DevExpress.XtraDataLayout.DataLayoutControl = DirectCast(Controls.Item(ResourceStringResolver.GetString(358793918)), DevExpress.XtraDataLayout.DataLayoutControl)
            d.OptionsView.HighlightFocusedItem = True
            d.OptionsView.AllowHotTrack = True
        Catch
        End Try
    End Sub


    Protected Friend Overrides Sub ConfirmDialog()
        If Me.ValidationProvider.Validate() = False Then Return
        If Validator IsNot Nothing Then
            Dim handled As Boolean = False
            ' The dialog closes only when the handler leaves handled set to True.
            Validator(objToEdit, handled)
            If Not handled Then Return
            MyBase.ConfirmDialog()
            Return
        End If
        ' Without a handler, an object that already has a gid is rejected.
        If objToEdit.gid <> Guid.Empty Then
            Throw New Exception(ResourceStringResolver.GetString(358814727))
        End If
        Try
            With objToEdit
                .gid = Guid.NewGuid
                .dataCreazione = DateTime.Now
                .dataUltimaModifica = DateTime.Now
                .Save()
            End With
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Catch ex As Exception
            ' Assigning Nothing to a Guid gives Guid.Empty, so a retry passes the check above and
            ' gets a new gid.
            objToEdit.gid = Nothing
            Dim UeMsg As New ErrorReporter(ResourceStringResolver.GetString(358649031), ex, ResourceStringResolver.GetString(358634157))
            UeMsg.ShowErrorDialog(True)
        End Try
    End Sub

    Private Sub ColoreEditor_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        Call DescriptionEdit.Focus()
    End Sub
End Class
