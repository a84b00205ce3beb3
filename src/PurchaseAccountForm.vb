''' <summary>
''' Edits a single contoAcquisto record. The constructor binds the record to the form's collection
''' and data session, and sets the title and date captions according to whether gid is empty, which
''' marks a new record. Confirmation requires the validation provider to pass. If a validator
''' delegate was supplied, the base confirmation runs only when the delegate sets its flag argument.
''' Otherwise only a new record is accepted: it gets a fresh gid and timestamps and is saved, and if
''' saving fails gid is reset to empty so that a retry still treats it as new. Focus moves to the
''' account item after the form is shown.
''' </summary>
Public NotInheritable Class PurchaseAccountForm

    Private ReadOnly _conto As CALTEVEX.COM.dati.contoAcquisto = Nothing

    Friend Sub New(ByVal conto As CALTEVEX.COM.dati.contoAcquisto, ByVal validatore As ToolbarForm.RecordCheckHandler)
        InitializeComponent()
        Me.AccountCollection.Session = conto.Session
        _conto = conto
        DataSession = conto.Session
        Validator = validatore
        Me.AccountCollection.Add(conto)
        If conto.gid = Guid.Empty Then
            Text = ResourceStringResolver.GetString(358827288)
            SetDateCaptions(DateTime.Now, DateTime.Now)
        Else
            SetDateCaptions(conto.dataCreazione, conto.dataUltimaModifica)
            Text = ResourceStringResolver.GetString(358827388) & _conto.descrizione
        End If
    End Sub

    Protected Friend Overrides Sub ConfirmDialog()
        If Not Me.ValidationProvider.Validate() Then
            Return
        End If
        If Validator IsNot Nothing Then
            Dim confermato As Boolean = False
            Validator.Invoke(_conto, confermato)
            If confermato Then
                MyBase.ConfirmDialog()
            End If
        Else
            If _conto.gid <> Guid.Empty Then
                Throw New Exception(ResourceStringResolver.GetString(358814727))
            End If
            Try
                With _conto
                    .gid = Guid.NewGuid()
                    .dataCreazione = DateTime.Now
                    .dataUltimaModifica = DateTime.Now
                    .Save()
                End With
                Me.DialogResult = DialogResult.OK
            Catch ex As Exception
                _conto.gid = Guid.Empty
                Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358733807), ex, ResourceStringResolver.GetString(358634157))
                reporter.ShowErrorDialog(True)
            End Try
        End If
    End Sub

    Private Sub PurchaseAccountForm_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        Me.BeginInvoke(New MethodInvoker(Sub() Me.LayoutControl.FocusHelper.FocusElement(Me.AccountItem, True)))
    End Sub

End Class
