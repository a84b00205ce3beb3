' Edits one bank entry: a required name, an IBAN-style text field, a bank chosen from a lookup and
' a check box. Callers fill the fields through the Set methods, show the form, and read the Get
' methods back once the confirm button has set DialogResult to OK. Typing an unknown bank into the
' lookup can create and save a new bank record on the spot.
Imports DevExpress.XtraEditors

Public NotInheritable Class BankEditForm
    ''' <summary>
    ''' Checks run in order and stop at the first failure, so DialogResult stays unset and the
    ''' dialog stays open.
    ''' </summary>
    Private Sub ButtonConferma_Click(sender As Object, e As EventArgs) Handles ButtonConferma.Click
        If String.IsNullOrWhiteSpace(TextEdit4.Text) Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358929889), ResourceStringResolver.GetString(358813480), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            TextEdit4.Focus()
            TextEdit4.ErrorText = ResourceStringResolver.GetString(358833400)
            Exit Sub
        Else
            TextEdit4.ErrorText = String.Empty
        End If


        ' An empty IBAN is only a warning: answering Yes lets confirmation go on.
        If String.IsNullOrWhiteSpace(TextEdit3.Text) Then
            If XtraMessageBox.Show(ResourceStringResolver.GetString(358929716), ResourceStringResolver.GetString(358815145), MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.No Then
                TextEdit3.Focus()
                Exit Sub
            End If
        End If

        ' An invalid IBAN can also be accepted by answering Yes.
        If IbanValidator.IsValid(TextEdit3.Text) = False Then
            If XtraMessageBox.Show(ResourceStringResolver.GetString(358929762), ResourceStringResolver.GetString(358815145), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                TextEdit3.SelectAll()
                TextEdit3.Focus()
                Exit Sub
            End If
        End If


        'campo obbligatorio
        If LookUpEdit1.EditValue Is Nothing Then
            ' The bank is required, with no way to skip it.
            XtraMessageBox.Show(ResourceStringResolver.GetString(358929538), ResourceStringResolver.GetString(358929642), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            LookUpEdit1.Focus()
            Exit Sub
        End If
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Public Function GetNoteText() As String
        ' Returns the same field that the confirm handler checks with IbanValidator.
        Return TextEdit3.Text
    End Function
    Public Sub SetNoteText(ByVal value As String)
        TextEdit3.Text = value
    End Sub


    Public Function GetBankId() As Guid
        If LookUpEdit1.EditValue Is Nothing Then
            ' Because the return type is Guid, Nothing comes back as Guid.Empty.
            Return Nothing
        Else
            Return LookUpEdit1.EditValue
        End If
    End Function
    Public Sub SetBankId(ByVal value As Guid)
        LookUpEdit1.EditValue = value
    End Sub

    Public Function GetName() As String
        Return TextEdit4.Text
    End Function
    Public Sub SetName(ByVal value As String)
        TextEdit4.Text = value
    End Sub

    Public Function GetChecked() As Boolean
        Return CheckEdit1.Checked
    End Function
    Public Sub SetChecked(ByVal value As Boolean)
        CheckEdit1.Checked = value
    End Sub

    ''' <summary>
    ''' Runs when the lookup text matches no existing item.
    ''' </summary>
    Private Sub LookUpEdit1_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs) Handles LookUpEdit1.ProcessNewValue

        ' Clearing the text clears the selection rather than creating a bank.
        If String.IsNullOrWhiteSpace(e.DisplayValue.ToString) Then
            LookUpEdit1.EditValue = Nothing
            Exit Sub
        End If

        If XtraMessageBox.Show(String.Format(ResourceStringResolver.GetString(358831173), e.DisplayValue), ResourceStringResolver.GetString(358830983), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            ' The new bank gets its own unit of work, so nothing is saved unless the detail form
            ' returns OK and the commit succeeds.
            Using wk As New DevExpress.Xpo.UnitOfWork
                Dim banca As New CALTEVEX.COM.dati.banca(wk)
                banca.descrizione = e.DisplayValue.ToString
                Using dettaglio As New BankEditForm2(banca, Nothing)
                    If dettaglio.ShowDialog = DialogResult.OK Then
                        Try
                            banca.Save()
                            wk.CommitChanges()
                            ' Reloads the committed bank through the form's own session so the
                            ' lookup collection holds an object from that session.
                            Dim nuovo As CALTEVEX.COM.dati.banca = Me.Session_versamento.GetObjectByKey(Of CALTEVEX.COM.dati.banca)(banca.gid)
                            If nuovo IsNot Nothing Then
                                Me.XpCollection1.Add(nuovo)
                                Me.XpCollection1.Reload()
                                Me.LookUpEdit1.Text = banca.descrizione
                                Me.LookUpEdit1.EditValue = banca.gid
                                Me.LookUpEdit1.ClosePopup()
                                ' Marks the typed value as handled so the editor accepts it.
                                e.Handled = True
                            End If
                        Catch ex As Exception
                            ' Save or commit errors are shown to the user, and the lookup is left
                            ' unchanged.
                            Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358733807), ex, ResourceStringResolver.GetString(358634157))
                            reporter.ShowErrorDialog(False)
                        End Try

                    End If
                End Using
            End Using
        End If
    End Sub
End Class
