' Edits one riparazioneStato record in a dialog, placing it in a collection on the record's own
' session. The constructor sets the form caption and date captions for new or existing records. If
' the record's key is in RepairInvoicing.RepairStatusKeys, it reports and warns, then flags the
' form so the Shown handler closes it. ConfirmDialog validates the form, then either lets the
' supplied check handler decide, or assigns a fresh key and timestamps and saves a new record.
Imports DevExpress.XtraEditors.DXErrorProvider
Imports CALTEVEX.COM.dati

Public NotInheritable Class RepairStateForm2
    Private ReadOnly myDataSource As riparazioneStato = Nothing
    Private closeOnShown As Boolean = False

    Friend Sub New(ByVal a As riparazioneStato, ByVal e As ToolbarForm.RecordCheckHandler)
        MyBase.New()
        InitializeComponent()
        ' The collection takes the record's session before the record is added, so both use one
        ' session.
        Me.StatesCollection.Session = a.Session
        myDataSource = a
        Me.DataSession = a.Session
        Me.Validator = e
        Me.StatesCollection.Add(a)
        ' An empty gid marks a record not yet saved, so both date captions show the current time.
        If a.gid = Guid.Empty Then
            Me.Text = My.Resources.Dati_archivio_guardianRIP_string1
            SetDateCaptions(Date.Now, Date.Now)
        Else
            If RepairInvoicing.RepairStatusKeys().Contains(a.gid) Then
                Dim reporter As New ErrorReporter(My.Resources.errore_duranteFileString, Nothing, My.Resources.dimostraIllusString1)
                reporter.SendReport()

                DevExpress.XtraEditors.XtraMessageBox.Show(My.Resources.dimostraIllusString1, My.Resources.attecioneString1, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                ' Closing waits for Shown because the form is still being built, and Return skips
                ' the edit caption.
                closeOnShown = True
                Return
            End If
            SetDateCaptions(a.dataCreazione, a.dataUltimaModifica)
            Me.Text = My.Resources.modificaDatoString1 + myDataSource.descrizione
        End If
    End Sub

    Protected Friend Overrides Sub ConfirmDialog()
        If Not Me.ValidationProvider.Validate() Then Exit Sub
        If Me.Validator IsNot Nothing Then
            Dim aa As Boolean = False
            ' The handler sets aa to True to accept the record; if it stays False, the dialog
            ' stays open.
            Me.Validator(Me.myDataSource, aa)
            If aa Then MyBase.ConfirmDialog()
        Else
            ' Without a handler, only a record with an empty gid may be saved here.
            If Me.myDataSource.gid <> Guid.Empty Then
                Throw New Exception(My.Resources.gramUnaRoveatoSOURCEString1)
            End If
            Try
                With Me.myDataSource
                    .gid = Guid.NewGuid
                    .dataCreazione = Date.Now
                    .dataUltimaModifica = Date.Now
                    .Save()
                End With
                Me.DialogResult = DialogResult.OK
            Catch ex As Exception
                ' Restoring the empty key lets a retry take the new-record path again instead of
                ' throwing at the check above.
                Me.myDataSource.gid = Guid.Empty
                Dim reporter As New ErrorReporter(My.Resources.creaRireclameString1, ex, My.Resources.grupiDisneString1)
                reporter.ShowErrorDialog(True)
            End Try
        End If
    End Sub

    Private Sub RepairStateForm2_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        If closeOnShown Then
            ' BeginInvoke queues Close until the Shown handler has returned.
            MyBase.BeginInvoke(New MethodInvoker(AddressOf Me.Close))
            Return
        End If
        ' Focus is queued in the same way, so it runs after the form is shown.
        MyBase.BeginInvoke(New MethodInvoker(AddressOf Me.FocusDescriptionItem))
    End Sub
    Private Sub FocusDescriptionItem()
        Me.LayoutControl.FocusHelper.FocusElement(Me.DescriptionItem, True)
    End Sub
End Class
