''' <summary>
''' Edits one expense-document due record in a dialog. The constructor binds the record's session
''' and adds the record to the form's collection, then sets the caption and date labels according to
''' whether the record already has an id. On confirm, a supplied handler decides whether base
''' confirmation runs; without a handler, a new record gets an id and timestamps and is saved. After
''' the form is shown, focus moves to the quantity editor.
''' </summary>
Public NotInheritable Class ExpenseDueForm

    Private ReadOnly dueRecord As CALTEVEX.COM.dati.documentoDiSpesa_Scadenza = Nothing

    Friend Sub New(ByVal documentoDiSpesaScadenza As CALTEVEX.COM.dati.documentoDiSpesa_Scadenza, ByVal parent As ToolbarForm.RecordCheckHandler)
        InitializeComponent()
        Me.DueCollection.Session = documentoDiSpesaScadenza.Session
        Me.dueRecord = documentoDiSpesaScadenza
        Me.DataSession = documentoDiSpesaScadenza.Session
        Me.Validator = parent
        Me.DueCollection.Add(documentoDiSpesaScadenza)
        ' An empty gid marks a record not yet saved, so the current time fills both date labels.
        If documentoDiSpesaScadenza.gid = Guid.Empty Then
            Me.Text = ResourceStringResolver.GetString(358837448)
            Me.SetDateCaptions(Date.Now, Date.Now)
        Else
            Me.SetDateCaptions(documentoDiSpesaScadenza.dataCreazione, documentoDiSpesaScadenza.dataUltimaModifica)
            Me.Text = ResourceStringResolver.GetString(358837291)
        End If
    End Sub

    Protected Friend Overrides Sub ConfirmDialog()
        If Me.Validator IsNot Nothing Then
            Dim confirmed As Boolean = False
            ' The handler receives the flag and may set it; base confirmation runs only when it
            ' comes back true.
            Me.Validator.Invoke(Me.dueRecord, confirmed)
            If confirmed Then
                MyBase.ConfirmDialog()
            End If
        Else
            ' Without a handler, only unsaved records may be saved here; a record that already has
            ' a gid raises an error instead.
            If Me.dueRecord.gid <> Guid.Empty Then
                Throw New Exception(ResourceStringResolver.GetString(358814727))
            End If
            Try
                Dim ds As CALTEVEX.COM.dati.documentoDiSpesa_Scadenza = Me.dueRecord
                ds.gid = Guid.NewGuid
                ds.dataCreazione = Date.Now
                ds.dataUltimaModifica = Date.Now
                ds.Save()
                ds = Nothing

                Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Catch ex As Exception

                ' Restoring the empty gid keeps the record marked unsaved, so a later confirm can
                ' pass the check above and retry.
                Me.dueRecord.gid = Guid.Empty
                Dim reporter As New ErrorReporter("Errore nel salvataggio", ex, ResourceStringResolver.GetString(358634157))
                reporter.ShowErrorDialog(True)
            End Try
        End If
    End Sub

    Friend Function GetDocumentId() As Guid
        Return Me.dueRecord.gid
    End Function


#Region "Caricamento del controllo"


    Private Sub ExpenseDueForm_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' BeginInvoke defers focusing until the Shown handler returns and queued messages are
        ' processed.
        Me.BeginInvoke(New MethodInvoker(AddressOf Me.FocusQuantity))
    End Sub

    Private Sub FocusQuantity()
        Me.LayoutControl.FocusHelper.FocusElement(Me.QuantityEdit, True)
    End Sub

#End Region
End Class
