''' <summary>
''' Edits a coppa record in a dialog, bound to the record's own data session, and titles it as new
''' or as a change depending on whether its gid is empty. On confirm, if no check handler was given,
''' it saves a new record directly with a fresh gid and timestamps. Otherwise it passes the record
''' to the handler and closes through the base class only when the returned flag is true.
''' </summary>
Public NotInheritable Class CoppaEditForm

    REM comunicazione con l'handler, non sono ammessi parametri in ingresso in quanto ci sono gia' nella classe base
    REM in uscita viene passato il risultato come booleano 

    Private ReadOnly m_editObject As CALTEVEX.COM.dati.coppa

    Friend Sub New(ByVal editObject As CALTEVEX.COM.dati.coppa, ByVal handler As RecordCheckHandler)
        MyBase.New()

        Me.InitializeComponent()

        ' The collection and the form use the record's session, so the record added below lives in
        ' that same session.
        Me.xpoDb.Session = editObject.Session
        Me.m_editObject = editObject
        Me.DataSession = Me.m_editObject.Session
        Me.Validator = handler

        Me.xpoDb.Add(editObject)

        ' An empty gid marks a record not yet saved, so both dates show the current time.
        If m_editObject.gid = Guid.Empty Then
            Me.Text = "Nuova "
            Me.SetDateCaptions(DateTime.Now, DateTime.Now)
        Else
            Me.SetDateCaptions(m_editObject.dataCreazione, m_editObject.dataUltimaModifica)
            Me.Text = "Modifica "
        End If

        Try
            ' The named lookup and cast may fail; the empty Catch makes these view options
            ' optional.
            Dim dataLayout As DevExpress.XtraDataLayout.DataLayoutControl = Me.Controls("dataLayoutControl")

            dataLayout.OptionsView.HighlightFocusedItem = True
            dataLayout.OptionsView.AllowHotTrack = True
        Catch
        End Try

    End Sub

    Protected Friend Overrides Sub ConfirmDialog()
        ' Field validation failing leaves the dialog open.
        If Not Me.dxErrorProvider.Validate Then
            Return
        End If

        REM controlla la validita'

        If IsNothing(Me.Validator) Then
            REM lato applicativo locale

            If Not m_editObject.gid = Guid.Empty Then
                ' The local path only creates records, so an existing gid throws.
                Throw New Exception(ResourceStringResolver.GetString(358814727))
            End If

            Try
                With m_editObject
                    .gid = Guid.NewGuid
                    .dataCreazione = DateTime.Now()
                    .dataUltimaModifica = DateTime.Now()

                    .Save()

                End With

                Me.DialogResult = DialogResult.OK

            Catch ex As Exception
                REM roll back
                Me.m_editObject.gid = Guid.Empty

                ' The gid was reset to empty above, so a retry passes the empty-gid check again.
                Dim reporter As ErrorReporter = New ErrorReporter(ResourceStringResolver.GetString(358649031), ex, ResourceStringResolver.GetString(358634157))

                reporter.ShowErrorDialog(True)
            End Try
        Else
            Dim save_success As Boolean = False

            Me.Validator(Me.m_editObject, save_success)

            ' Only a true flag after the handler call closes the dialog.
            If save_success Then
                MyBase.ConfirmDialog()
            End If
        End If
    End Sub


    Private Sub CoppaEditForm_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Me.tbGiri.Focus()
    End Sub
End Class
