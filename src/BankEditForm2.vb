' Edits one bank record in a dialog bound to that record's XPO session. The constructor binds the
' record and sets the captions according to whether its gid is empty. ConfirmDialog either leaves
' acceptance to the supplied check handler or, when there is none, stamps and saves a new record
' itself.
Option Explicit On
Imports DevExpress.Xpo
Imports CALTEVEX.COM.dati
Imports CALTEVEX.COM.db

Public NotInheritable Class BankEditForm2
    Private ReadOnly currentBank As banca = Nothing

    Friend Sub New(ByVal bankRecord As banca, ByVal checkHandler As ToolbarForm.RecordCheckHandler)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' The session is set before Add so that the collection and the record share one session.
        BankCollection.Session = bankRecord.Session
        currentBank = bankRecord
        Me.DataSession = bankRecord.Session
        Me.Validator = checkHandler
        BankCollection.Add(bankRecord)

        ' An empty gid marks an unsaved record, so both date captions show the current time.
        If currentBank.gid = Guid.Empty Then
            Me.Text = "Nuova Banca"
            SetDateCaptions(Date.Now, Date.Now)
        Else
            Me.SetDateCaptions(currentBank.dataCreazione, currentBank.dataUltimaModifica)
            Me.Text = "Modifica banca '" & currentBank.descrizione
        End If

    End Sub

    Protected Friend Overrides Sub ConfirmDialog()
        If Me.Validator IsNot Nothing Then
            Dim accepted As Boolean = False
            ' The handler decides by setting accepted, and only an accepted record reaches the
            ' base confirmation.
            Validator(currentBank, accepted)
            If accepted = True Then
                MyBase.ConfirmDialog()
            End If
        Else
            ' Without a handler only new records are saved here, and a record that already has a
            ' gid raises an exception.
            If currentBank.gid <> Guid.Empty Then Throw New Exception(ResourceStringResolver.GetString(358814727))
            Try
                With currentBank
                    .gid = Guid.NewGuid
                    .dataCreazione = Date.Now
                    .dataUltimaModifica = Date.Now
                    .Save()
                End With
                Me.DialogResult = DialogResult.OK
            Catch ex As Exception
                ' Clearing gid after a failure keeps the record counted as new, so a retry passes
                ' the check above.
                currentBank.gid = Guid.Empty
                Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358733807), ex, ResourceStringResolver.GetString(358634157))
                reporter.ShowErrorDialog(True)
            End Try
        End If
    End Sub

    Private Sub Form_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' BeginInvoke delays focusing until the messages already queued after Shown are handled.
        Me.BeginInvoke(New System.Windows.Forms.MethodInvoker(AddressOf FocusFirstField))
    End Sub
    Private Sub FocusFirstField()
        DataLayout.FocusHelper.FocusElement(DescriptionItem, True)
    End Sub
End Class
