' Edits one staff record in a dialog built on ToolbarForm, binding the record through
' StaffCollection and sharing its session. The constructor sets captions and locks controls by
' record state and operator role. Button handlers write the password hash, photo, role and
' exclusions straight onto the record. ConfirmDialog finishes the edit: it either hands the record
' to the caller's check handler or, without one, saves it as a new record with a fresh gid.
Imports DevExpress.XtraEditors

Public NotInheritable Class StaffEditForm
    Inherits ToolbarForm

    Private ReadOnly currentStaff As CALTEVEX.COM.dati.staff = Nothing
    Private permissionStore As PermissionStore = Nothing
    Private dirty As Boolean = False

    Friend Sub New(ByVal record As CALTEVEX.COM.dati.staff, ByVal checkHandler As ToolbarForm.RecordCheckHandler)

        ' La chiamata è richiesta dalla finestra di progettazione.
        InitializeComponent()
        ' The collection takes the record's session before the record is added, so both use one
        ' session.
        StaffCollection.Session = record.Session
        currentStaff = record

        DataSession = record.Session
        Validator = checkHandler

        StaffCollection.Add(record)
        ' An empty gid marks a record not yet saved; it has no permission store, so the
        ' permissions button stays off.
        If record.gid = Nothing Then
            Me.Text = "Nuovo staff"
            SetDateCaptions(Date.Now, Date.Now)
            PermissionsButton.Enabled = False

        Else
            SetDateCaptions(record.dataCreazione, record.dataUltimaModifica)

            Me.Text = "Staff " & currentStaff.descrizione
            permissionStore = New PermissionStore(currentStaff.gid,
                     currentStaff.nome, currentStaff.descrizione,
                     currentStaff.ruolo, currentStaff.colore)

            ' For the record with this one fixed gid, permissions and role cannot be changed here.
            Select Case record.gid.ToString
                Case "e9391c2f-4a47-40fb-8cc0-23dd92a4dd78"
                    PermissionsButton.Enabled = False
                    RoleComboBox.Enabled = False

            End Select

        End If
        ' When LabelCatalog.LoadFlag is set and the current operator's role is not 0, the
        ' permission, mandatory and role fields are locked for any record.
        If LabelCatalog.LoadFlag AndAlso Startup.GetCurrentOperator.GetRole <> 0 Then
            PermissionsButton.Enabled = False
            MandatoryEdit.Enabled = False
            RoleComboBox.Enabled = False
        End If

    End Sub

#Region "EVENT"

    Protected Friend Overrides Sub ConfirmDialog()
        If Not ValidationProvider.Validate Then Exit Sub

        ' Only new records need a password here; saved ones keep the hash they already have.
        If currentStaff.gid = Nothing AndAlso String.IsNullOrWhiteSpace(currentStaff.passWord) Then
            XtraMessageBox.Show("attenzione, è necessario inserire una password", "questo non va bene", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub

        End If

        ' The check handler sets accetta by reference; the base confirmation runs only when it
        ' comes back True, otherwise the form stays open.
        If Validator IsNot Nothing Then
            Dim accetta As Boolean = False
            Validator(currentStaff, accetta)
            If accetta Then MyBase.ConfirmDialog()
        Else
            ' Without a handler this path only creates records, so an existing gid is refused.
            If currentStaff.gid <> Nothing Then Throw New Exception("id non vuoto")
            Try
                With currentStaff
                    .gid = Guid.NewGuid
                    .dataCreazione = DateTime.Now
                    .dataUltimaModifica = DateTime.Now
                    .Save()
                End With
                Me.DialogResult = Windows.Forms.DialogResult.OK
            Catch ex As Exception
                ' The gid is reset on failure so a retry is still treated as new and passes the
                ' check above.
                currentStaff.gid = Nothing
                Dim reporter = New ErrorReporter("non è stato possibile salvare lo staff", ex, "msgerr2")
                reporter.ShowErrorDialog(True)
            End Try
        End If

    End Sub

    Private Sub PermissionsButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PermissionsButton.Click
        ' Exclusions are edited under role 3, so any other role is switched to 3 first; from role
        ' 0 the user must confirm, and No leaves role and exclusions untouched.
        If RoleComboBox.SelectedIndex <> 3 Then
            If RoleComboBox.SelectedIndex = 0 Then
                If XtraMessageBox.Show("questo permetterà all'utente di accedere a tutte le funzioni vuoi continuare?", "impostazione permessi", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
            End If
            RoleComboBox.SelectedIndex = 3
            currentStaff.ruolo = 3
        End If

        Using dialog = New ExclusionDialog(permissionStore)
            If dialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                PermissionStore.SaveRecordsFor(dialog.GetExcludedEntries, currentStaff)
            End If
        End Using

    End Sub

    Friend Function IsDirty() As Boolean
        Return dirty
    End Function


    Private Sub PasswordButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasswordButton.Click
        Using dialog = New PasswordDialog
            If dialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                ' Only the hash of the typed text is stored, and ConfirmDialog checks this value
                ' for new records.
                currentStaff.passWord = CryptoHelper.ComputeTextHash(dialog.PasswordEdit.Text)
            End If
        End Using
    End Sub

    Private Sub ColorPicker_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorPicker.EditValueChanged

    End Sub

    Private Sub LastNameEdit_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LastNameEdit.Validated
        If String.IsNullOrWhiteSpace(DisplayNameEdit.Text) Then
            Try
                ' The display name is last name plus first initial, e.g. Doe and Jane give DoeJ;
                ' an empty first name makes Substring throw, and the Catch leaves the display name
                ' empty.
                DisplayNameEdit.Text = String.Format("{0}{1}", LastNameEdit.Text, FirstNameEdit.Text.Substring(0, 1))
                currentStaff.nomeVisualizzato = DisplayNameEdit.Text
            Catch

            End Try
        End If
    End Sub

    Private Sub BrowsePhotoButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrowsePhotoButton.Click
        Using dialog = New OpenFileDialog
            dialog.Filter = ViewHelpers.GetLabelText
            dialog.CheckFileExists = True
            If dialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                ' The thumbnail is resized to the thumbnail height; the full photo is read from an
                ' in-memory copy of the file bytes, so the file is not held open.
                currentStaff.tImg = ImageHelper.LoadResizedBitmap(dialog.FileName, ImageHelper.GetThumbnailHeight)
                Dim oldFoto As Image = currentStaff.foto
                currentStaff.foto = Image.FromStream(New System.IO.MemoryStream(System.IO.File.ReadAllBytes(dialog.FileName)))
                ' The old image is disposed only after the record points to the new one.
                If oldFoto IsNot Nothing Then oldFoto.Dispose()
            End If
        End Using
    End Sub
#End Region

End Class
