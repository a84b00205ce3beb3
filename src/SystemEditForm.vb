' Edits one tgSistema record in a dialog, either renaming a stored one or inserting a new one. The
' constructor binds the record through a collection sharing its session, then picks title, date
' captions and icon by whether gid is empty. ConfirmDialog validates and may ask for confirmation.
' It then either passes the record to the caller's check handler or saves it itself as a new
' record.
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.Xpo

Partial Public NotInheritable Class SystemEditForm

#Region " CONSTRUCTOR & FIELD "
    Friend Sub New(ByVal modello As CALTEVEX.COM.dati.tgSistema, ByVal e As ToolbarForm.RecordCheckHandler)
        MyBase.New()
        InitializeComponent()

        DataSession = modello.Session
        editedRecord = modello
        Validator = e

        ' The collection uses the record's own session before the record is added, so the bound
        ' controls edit that same object.
        SystemCollection.Session = DataSession
        SystemCollection.Add(modello)

        ' An empty gid marks a record not yet stored, which gets insert wording and the current
        ' time for both date captions.
        If Not modello.gid = Guid.Empty Then
            Me.Text = "Ridenominazione di un dato identificativo in Sistema"
            SetDateCaptions(modello.dataCreazione, modello.dataUltimaModifica)

            DirectCast(Me, Form).Icon = ResourceImageHelper.CreateIconFromResourcesEx("edit.ico", GetType(ToolbarForm).Assembly)
        Else
            Me.Text = "Inserimento di un dato identificativo in Sistema"
            SetDateCaptions(Date.Now, Date.Now)

            DirectCast(Me, Form).Icon = ResourceImageHelper.CreateIconFromResourcesEx("aadd.ico", GetType(ToolbarForm).Assembly)
        End If
    End Sub

    Private editedRecord As CALTEVEX.COM.dati.tgSistema
    Private status As LicenseStatus = LicenseStatus.Modifica

    Private isActive As Boolean = True
#End Region

#Region " CONTROLLER PER I DATI "
    Private Sub SystemEditForm_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Me.CodeEdit.Focus()
    End Sub
#End Region

#Region " BINDING DATI "
    Protected Friend Overrides Sub ConfirmDialog()
        If Not Me.ValidationProvider.Validate Then Return
        If LicenseManager.HasFeature512() AndAlso
                String.IsNullOrEmpty(Me.FaxEdit.Text) AndAlso
                XtraMessageBox.Show("Sei sicuro di voler salvare questo dato senza indicare anche il modulo 'principale' ?", "Conferma", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.No Then Return

        If Not Validator Is Nothing Then
            Dim callback As Boolean = False

            ' The handler judges the record, and the base confirmation runs only if callback is
            ' True afterwards.
            Validator(editedRecord, callback)

            If callback Then MyBase.ConfirmDialog()
        Else
            ' Without a handler, only records with an empty gid are saved here.
            If Not editedRecord.gid = Guid.Empty Then
                Throw New Exception("Questo dato è già stato inserito")
            Else
                Try
                    With editedRecord
                        .gid = Guid.NewGuid
                        .dataCreazione = Date.Now
                        .dataUltimaModifica = Date.Now

                        .Save()
                    End With

                    Me.DialogResult = DialogResult.OK
                Catch ex As Exception
                    ' Resetting gid after a failed save keeps the record looking new, so
                    ' confirming again retries the insert instead of throwing.
                    editedRecord.gid = Guid.Empty

                    Dim b As New ErrorReporter("Errore nel salvataggio di un dato sensibile.", ex, "SystemEditForm.ConfirmDialog")
                    b.ShowErrorDialog(True)
                End Try
            End If
        End If
    End Sub
#End Region

#Region "GUI Controlli"

#End Region

End Class
