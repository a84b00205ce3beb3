''' <summary>
''' Login dialog that checks the chosen staff row's stored password against a hash of the typed text
''' and, on a match, registers that operator and sets the dialog result to OK. Clicking OK and
''' leaving the password box both run the same check.
''' </summary>
Public NotInheritable Class LoginForm


    Private Sub LoginForm_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' With this off, moving focus from the password box to OK does not raise its Validated
        ' event, so the check runs once.
        OkButton.CausesValidation = False
    End Sub

    Private Sub OkButton_Click(sender As Object, e As EventArgs) Handles OkButton.Click
        DoValidazione()
    End Sub

    Private Sub DoValidazione()
        ' Stops without a message when the validation provider's rules fail.
        If ValidationProvider.Validate = False Then Exit Sub
        Dim cs As CALTEVEX.COM.dati.staff = CType(UserLookUp.GetSelectedDataRow, CALTEVEX.COM.dati.staff)
        If Not cs Is Nothing Then
            If cs.passWord = CryptoHelper.ComputeTextHash(CStr(PasswordEdit.EditValue)) Then
                Startup.SetCurrentOperator(New PermissionStore(cs.gid, cs.nome, cs.descrizione, CType(cs.ruolo, LabelCatalog.UserRole), cs.colore))

                If Not cs.attivo Then
                    DevExpress.XtraEditors.XtraMessageBox.Show("Operatore Disabilitato", "ERRORE", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
                Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show("Password non corretta", "Errore", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                PasswordEdit.Focus()
                PasswordEdit.SelectAll()
            End If
        Else
            ' No selected row gets the same message as a wrong password.
            DevExpress.XtraEditors.XtraMessageBox.Show("Password non corretta", "Errore", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    Private Sub PasswordEdit_Validated(sender As Object, e As EventArgs) Handles PasswordEdit.Validated
        DoValidazione()
    End Sub
End Class
