' Edits a single listino record, shown through a one-item collection on the record's own session.
' The constructor picks the caption and date labels by whether gid is empty. On confirm, form
' validation runs first. A supplied record-check handler then decides whether the base confirm
' proceeds; without one, only a new record is saved here, with a fresh gid and timestamps.
Imports DevExpress.Xpo

Public NotInheritable Class ListinoEditForm


    Friend Sub New(ByVal dx As CALTEVEX.COM.dati.listino, ByVal dxEdit As ToolbarForm.RecordCheckHandler)
        MyBase.New()
        Me.InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.ListinoCollection.Session = dx.Session
        Me._dxListino = dx
        Me.DataSession = dx.Session
        Me.Validator = dxEdit
        Me.ListinoCollection.Add(dx)
        ' An empty gid marks a record not yet saved, so both date captions show the current time.
        If dx.gid = Guid.Empty Then
            Me.Text = "Nuovo listino"
            Me.SetDateCaptions(DateTime.Now, DateTime.Now)
        Else
            Me.SetDateCaptions(dx.dataCreazione, dx.dataUltimaModifica)
            Me.Text = "Modifica listino"
        End If

    End Sub

    Private ReadOnly _dxListino As CALTEVEX.COM.dati.listino

    Private Function checkTipo() As Boolean
        ' Only indices 0 and 1 pass; -1 (nothing selected) sets the error text and fails.
        If Me.TypeEdit.SelectedIndex < 0 OrElse Me.TypeEdit.SelectedIndex > 1 Then
            Me.TypeEdit.ErrorText = "Seleziona un tipo di listino"
            Return False
        Else
            Me.TypeEdit.ErrorText = String.Empty
            Return True
        End If
    End Function

    Protected Friend Overrides Sub ConfirmDialog()
        If Not Me.ValidationProvider.Validate Then Return

        If Validator IsNot Nothing Then
            Dim ok = False
            ' The base confirm runs only when ok is True after the handler returns.
            Validator.Invoke(_dxListino, ok)
            If ok Then
                MyBase.ConfirmDialog()
            End If
        Else
            ' Without a handler, only new records may be saved here; an existing gid throws.
            If _dxListino.gid <> Guid.Empty Then
                Throw New Exception("Metodo anomalo di salvataggio dati economici")
            Else
                Dim obj2Save As SequenceCounter = Nothing
                Try
                    With _dxListino
                        .gid = Guid.NewGuid()
                        .dataCreazione = DateTime.Now
                        .dataUltimaModifica = DateTime.Now
                        .Save()
                        If obj2Save IsNot Nothing Then obj2Save.Save()
                    End With
                    Me.DialogResult = System.Windows.Forms.DialogResult.OK
                Catch ex As Exception
                    ' Restoring the empty gid keeps the record marked as new, so another confirm
                    ' passes the new-record check again.
                    _dxListino.gid = Guid.Empty
                    DevExpress.XtraEditors.XtraMessageBox.Show("Si è verificato un errore durante il salvataggio delle informazioni su PC")
                Finally
                    If obj2Save IsNot Nothing Then obj2Save.Dispose()
                End Try
            End If
        End If
    End Sub


End Class
