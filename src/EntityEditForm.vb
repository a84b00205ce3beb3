' Edits one contante record in a dialog, binding it to the form's data collection and session and
' choosing title and date captions by whether its gid is empty. ConfirmDialog runs field
' validation, then either hands the record to the supplied check handler or, with no handler,
' stamps a new gid and dates and saves it directly.
Imports CALTEVEX.COM.dati

Partial Public NotInheritable Class EntityEditForm
    Inherits ToolbarForm

    Private ReadOnly entity As contante

    Friend Sub New(ByVal record As contante, ByVal checkHandler As ToolbarForm.RecordCheckHandler)
        ' This call is required by the designer.
        InitializeComponent()

        Me.DataCollection.Session = record.Session
        entity = record

        DataSession = record.Session
        Validator = checkHandler

        Me.DataCollection.Add(record)

        ' An empty gid marks a record not yet saved, so both date captions show the current time.
        If record.gid = Guid.Empty Then
            Me.Text = "Nuovo..."
            Me.SetDateCaptions(Date.Now, Date.Now)
        Else
            Me.SetDateCaptions(record.dataCreazione, record.dataUltimaModifica)
            Me.Text = "Modifica..."
        End If

        Try
            ' If "dxlc" is missing or is not a DataLayoutControl, the empty Catch skips the hover
            ' highlighting silently.
            Dim layout As DevExpress.XtraDataLayout.DataLayoutControl = DirectCast(Me.Controls("dxlc"), DevExpress.XtraDataLayout.DataLayoutControl)

            'highlight focused items at mouseover
            layout.OptionsView.HighlightFocusedItem = True
            layout.OptionsView.AllowHotTrack = True

        Catch
        End Try

        'assign image
        If entity.immagine IsNot Nothing Then
            Me.PictureEdit.Image = entity.immagine
        End If
    End Sub

    Protected Friend Overrides Sub ConfirmDialog()

        'validate
        If Not Me.ValidationProvider.Validate() Then Exit Sub

        'gestione distribuita
        If Me.Validator IsNot Nothing Then

            Dim confirmed As Boolean = False

            ' confirmed starts False, so the base confirm runs only if the handler sets it True;
            ' the direct save below is skipped either way.
            Me.Validator.Invoke(Me.entity, confirmed)

            If confirmed Then MyBase.ConfirmDialog()
            Exit Sub
        End If

        'gestione con connessione persistente
        If Me.entity.gid <> Guid.Empty Then Throw New Exception("a")

        Try

            With Me.entity

                ' Only new records reach this point, since a non-empty gid throws first.
                .gid = Guid.NewGuid()
                .dataCreazione = Date.Now
                .dataUltimaModifica = Date.Now
                .Save()

            End With

            'tutto ok
            Me.DialogResult = System.Windows.Forms.DialogResult.OK

        Catch ex As Exception
            ' Clearing the gid keeps the record new, so confirming again retries the save instead
            ' of throwing.
            Me.entity.gid = Guid.Empty
            Dim reporter As New ErrorReporter("Errore", ex, "Errore durante il salvataggio")
            reporter.ShowErrorDialog(True)
        End Try

    End Sub

    Private Sub EntityEditForm_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        Me.NameEdit.Focus()
    End Sub

End Class
