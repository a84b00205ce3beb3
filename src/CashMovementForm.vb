' Records a cash movement. TreePicker keypad events are passed to NumericKeypad, which acts on the
' layout control. The OK handler checks direction, amount and note, saves a new record in its own
' XPO session, and closes with OK; Cancel closes with Cancel.
Imports DevExpress.XtraEditors

Public NotInheritable Class CashMovementForm

    Private Sub TreePicker_Negate() Handles TreePicker.Negate
        Me.TreePicker.NegateEditValue(Me.LayoutControl)
    End Sub

    Private Sub TreePicker_KeyPressed(key As String) Handles TreePicker.KeyPressed
        NumericKeypad.InsertText(Me.LayoutControl, key)
    End Sub

    Private Sub TreePicker_Submit() Handles TreePicker.Submit
        NumericKeypad.SendKeystroke()
    End Sub

    Private Sub TreePicker_Backspace() Handles TreePicker.Backspace
        NumericKeypad.MoveCaretLeft(Me.LayoutControl)
    End Sub

    Private Sub TreePicker_Clear() Handles TreePicker.Clear
        NumericKeypad.MoveCaretRight(Me.LayoutControl)
    End Sub

    Private Sub OkButton_Click(sender As Object, e As EventArgs) Handles OkButton.Click

        ' A direction is required. If both boxes are checked, the amount is stored as an outflow.
        If InflowCheck.Checked = False AndAlso OutflowCheck.Checked = False Then
            XtraMessageBox.Show("Si prega di selezionare un verso !" + vbNewLine + "ENTRANO (+) o ESCONO (-)", "movimento non inserito", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        ' Only positive amounts pass; the sign comes from the direction alone, so 50 with outflow
        ' checked is stored as -50.
        If Me.AmountSpin.EditValue <= 0 Then
            XtraMessageBox.Show("Il valore DEVE essere maggiore di ZERO", "movimento non inserito", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        ' A blank note only asks for confirmation, and answering No leaves the dialog open.
        If String.IsNullOrWhiteSpace(Me.NoteMemo.Text) Then
            If XtraMessageBox.Show("Si desidera continuare anche senza inserire alcuna nota per il movimento di cassa ?", "movimento non inserito", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If
        End If

        Using ss As New DevExpress.Xpo.Session
            Try

                Dim r_movCassa As New CALTEVEX.COM.dati.movimentiDiCassa(ss)

                r_movCassa.gid = Guid.NewGuid
                r_movCassa.dataCreazione = Date.Now
                r_movCassa.dataUltimaModifica = Date.Now

                ' The workstation is looked up by the stored app id parsed as a Guid; a value that
                ' does not parse throws and ends in the error dialog.
                r_movCassa.postazione = ss.GetObjectByKey(Of CALTEVEX.COM.dati.postazioni)(New Guid(AppPaths.LoadStoredAppId()))

                r_movCassa.importo = If(OutflowCheck.Checked, -Me.AmountSpin.EditValue, Me.AmountSpin.EditValue)

                r_movCassa.data = Date.Now
                r_movCassa.note = NoteMemo.Text
                r_movCassa.Save()

                ' Set only after Save succeeds, so a failure reports the error and keeps the form
                ' open.
                Me.DialogResult = Windows.Forms.DialogResult.OK
            Catch ex As Exception
                Dim log As New ErrorReporter("fallito inseriemnto elemento in cassa", ex, "cassaModal:inserisci.vb")
                log.ShowErrorDialog(True)
            End Try
        End Using

    End Sub

    Private Sub CancelButton_Click(sender As Object, e As EventArgs) Handles CancelButton.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

End Class
