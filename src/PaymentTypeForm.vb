' Edits one tipoPagamento in a dialog. The constructor binds the record and its session to the
' form, then sets the caption and date labels according to whether gid is empty. ConfirmDialog
' defers to the supplied validator when there is one, and otherwise gives a new record a gid and
' timestamps and saves it.
Imports CALTEVEX.COM.dati

Partial Public NotInheritable Class PaymentTypeForm
    Private ReadOnly paymentType As tipoPagamento

    Friend Sub New(ByVal obj As tipoPagamento, ByVal recordCheck As ToolbarForm.RecordCheckHandler)

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        PaymentTypes.Session = obj.Session

        paymentType = obj
        MyBase.DataSession = obj.Session
        MyBase.Validator = recordCheck
        PaymentTypes.Add(obj)

        ' An empty gid marks an unsaved record, so both date captions show the current time.
        If obj.gid = Guid.Empty Then
            Me.Text = ResourceStringResolver.GetString(358950914)
            SetDateCaptions(Date.Now, Date.Now)
        Else
            SetDateCaptions(obj.dataCreazione, obj.dataUltimaModifica)
            Me.Text = ResourceStringResolver.GetString(358951009)
        End If

    End Sub

    Protected Friend Overrides Sub ConfirmDialog()
        If MyBase.Validator IsNot Nothing Then
            Dim accepted As Boolean = False
            MyBase.Validator.Invoke(paymentType, accepted)
            ' The base confirmation runs only if the handler left accepted set to True.
            If accepted Then
                MyBase.ConfirmDialog()
            End If

            ' With a validator present, the save path below is never reached.
            Exit Sub
        End If

        ' Without a validator, only a new record may be saved, and an existing one throws.
        If paymentType.gid <> Guid.Empty Then
            Throw New System.Exception(ResourceStringResolver.GetString(358814727))
        Else
            Try
                With Me.paymentType
                    .gid = Guid.NewGuid()
                    .dataCreazione = Date.Now
                    .dataUltimaModifica = Date.Now
                    .Save()
                End With
                Me.DialogResult = Windows.Forms.DialogResult.OK
            Catch
                ' Resetting gid keeps the record marked as new, so a retry takes this save branch
                ' again.
                paymentType.gid = Guid.Empty
                DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358649031))
            End Try
        End If
    End Sub
End Class
