Imports CALTEVEX.COM.dati

Public NotInheritable Class AmountEditDialog

    Friend Function GetDateEdit() As DevExpress.XtraEditors.DateEdit
        Return DateEdit
    End Function
    ''' <summary>
    ''' Hold the amounts parsed by ConfirmDialog; GetFirstAmount and GetSecondAmount return them, so
    ''' both stay 0 until a confirm runs.
    ''' </summary>
    Private credito_ As Decimal = 0
    Private debito_ As Decimal = 0

    Public Sub New()
        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        Me.DateEdit.EditValue = Today
        Me.SecondAmountSpin.Focus()
    End Sub

    ''' <summary>
    ''' Credit fills SecondAmountSpin and debit fills FirstAmountSpin, the same pairing
    ''' ConfirmDialog uses when it stores into credito_ and debito_.
    ''' </summary>
    Public Sub New(p As clienteConto)
        Me.New()
        Me.DateEdit.EditValue = p.dataCreazione
        Me.SecondAmountSpin.EditValue = p.credito
        Me.FirstAmountSpin.EditValue = p.debito
    End Sub

    Protected Friend Overrides Sub ConfirmDialog()
        If String.IsNullOrWhiteSpace(Me.FirstAmountSpin.Text) Then
            ' Assigning Nothing to a Decimal gives 0, so a blank field reads back as zero.
            debito_ = Nothing
        Else
            Try
                debito_ = CDec(Me.FirstAmountSpin.EditValue)
            Catch ex As Exception
                Dim reporter As New ErrorReporter(msg.btn_NOERROR, Nothing, msg.ERRORE_CENTRO_RIPARAZIONE)
                reporter.SetDetails(bsd.msg.NUMERO_NON_VALIDO & Me.FirstAmountSpin.Text)
                reporter.ShowErrorDialog(True)
                Me.FirstAmountSpin.Focus()
                ' Leaving before DialogResult is set keeps the dialog open, and the second field
                ' is not parsed.
                Exit Sub
            End Try
        End If

        If String.IsNullOrWhiteSpace(Me.SecondAmountSpin.Text) Then
            credito_ = Nothing
        Else
            Try
                credito_ = CDec(Me.SecondAmountSpin.EditValue)
            Catch ex As Exception
                Dim reporter As New ErrorReporter(msg.btn_NOERROR, Nothing, msg.ERRORE_CENTRO_RIPARAZIONE)
                reporter.SetDetails(bsd.msg.NUMERO_NON_VALIDO & Me.SecondAmountSpin.Text)
                reporter.ShowErrorDialog(True)
                Me.SecondAmountSpin.Focus()
                ' debito_ has already been updated at this point, even though the dialog stays
                ' open.
                Exit Sub
            End Try
        End If
        ' Reached only when each field is either blank or converts to Decimal.
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Public Function GetFirstAmount() As Decimal
        Return debito_
    End Function
    Public Function GetSecondAmount() As Decimal
        Return credito_
    End Function

End Class
