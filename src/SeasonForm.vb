' Edits one season record in a toolbar dialog, titled as new or edit by whether its gid is empty.
' Confirm validates input, then either defers to the supplied check callback or itself stamps a
' gid and dates, saves, and closes with OK.
Imports DevExpress.Xpo

Public NotInheritable Class SeasonForm
    Inherits ToolbarForm

    Private ReadOnly _stagione As CALTEVEX.COM.dati.stagione
    Friend Sub New(ByVal stagione As CALTEVEX.COM.dati.stagione, ByVal cb As ToolbarForm.RecordCheckHandler)
        ' This call is required by the designer.
        InitializeComponent()


        ' The bound collection shares the record's session because the record is added to it
        ' below.
        Me.Seasons.Session = stagione.Session
        _stagione = stagione
        DataSession = stagione.Session
        Validator = cb


        Seasons.Add(stagione)
        If stagione.gid = Guid.Empty Then
            Me.Text = "Nuova Giacenza Stagionale"
            SetDateCaptions(Date.Now, Date.Now)
        Else
            SetDateCaptions(stagione.dataCreazione, stagione.dataUltimaModifica)
            Me.Text = "Modifica Giacenza Stagionale"
        End If
        ' A missing or differently typed layout control just leaves the highlight options unset.
        Try
            Dim c As DevExpress.XtraDataLayout.DataLayoutControl = Me.Controls("DataLayoutControl1")
            c.OptionsView.HighlightFocusedItem = True
            c.OptionsView.AllowHotTrack = True
        Catch ex As Exception

        End Try


    End Sub

    Protected Friend Overrides Sub ConfirmDialog()
        If Not ValidationProvider.Validate Then Exit Sub
        If Not Validator Is Nothing Then
            Dim done As Boolean = False
            ' The callback signals success through done, and only then does the base confirm run.
            Validator.Invoke(_stagione, done)
            If done Then
                MyBase.ConfirmDialog()
            End If
        Else
            If _stagione.gid <> Guid.Empty Then Throw New Exception("Tendi l'errore")
            Try
                With _stagione
                    .gid = Guid.NewGuid
                    .dataCreazione = Date.Now
                    .dataUltimaModifica = Date.Now
                    .Save()
                End With
                DialogResult = Windows.Forms.DialogResult.OK
            Catch ex As Exception
                ' Resetting gid lets a later confirm pass the empty-gid check and retry with a
                ' fresh gid.
                _stagione.gid = Guid.Empty
                Dim reporter As New ErrorReporter("Error during adding stagione", ex, "contattarci")
                reporter.ShowErrorDialog(True)
            End Try
        End If
    End Sub

    Private Sub Edit_stagione_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        NameEdit.Focus()
    End Sub
End Class
