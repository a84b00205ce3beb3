Imports DevExpress.XtraEditors
Imports CALTEVEX.COM.dati

Public NotInheritable Class CategoryEditForm

    Private ReadOnly dati As Merceologiche
    Friend Sub New(ByVal dati As Merceologiche, ByVal nuovoModificaOk As RecordCheckHandler)
        InitializeComponent()
        Categories.Session = dati.Session
        Me.Categories.Session = dati.Session

        Me.dati = dati
        DataSession = dati.Session
        Me.Validator = nuovoModificaOk
        ' The collection does not load from the database, so this record is its only item and the
        ' bound editors show it.
        Categories.Add(dati)
        ' An empty gid marks a category not yet saved, so both date captions show the current
        ' time.
        If dati.gid = Guid.Empty Then
            Me.Text = "Nuova merceologia"
            SetDateCaptions((Date.Now), (Date.Now))
        Else
            SetDateCaptions((dati.dataCreazione), (dati.dataUltimaModifica))
            Me.Text = "Modifica merceologia"
        End If

    End Sub

    Protected Friend Overrides Sub ConfirmDialog()

        'con un singolo editcontrol (i dati sono in un grid o tutti i controlli sono quelli di una finestra antica)
        If Validator IsNot Nothing Then
            Dim ok As Boolean = False
            ' The callback reports through ok; the dialog closes only when it sets ok to True,
            ' otherwise it stays open for correction.
            Validator(dati, ok)
            If ok = True Then MyBase.ConfirmDialog()
        Else
            'se qui il gid non è vuoto significa che questo dato era preesistente, quindi
            'non dovrei comunque entrare in modifica, mai
            If dati.gid <> Guid.Empty Then Throw New Exception("Questo codice non dovrebbe")

            Try
                With dati
                    .gid = Guid.NewGuid
                    .dataCreazione = DateTime.Now
                    .dataUltimaModifica = DateTime.Now
                    .Save()
                End With
                ' Only a completed save sets OK; after a failure the dialog stays open.
                Me.DialogResult = Windows.Forms.DialogResult.OK
            Catch
                '26.06.2010 aggiunto Catch: se per qualsiasi motivo il save in dataBase non
                'va a buonfine diamo il guid in pasto al Gc altrimenti rimane in
                'memoria il riferimento ad un oggetto che non esiste sul databese, causando notevoli problemi

                dati.gid = Guid.Empty
                XtraMessageBox.Show("Non sono potuto riuscire nell'operazione di modifica")
            End Try
        End If
    End Sub

    Private Sub OkSimpleButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImageButton.Click
        dati.idMerceologica = MerceologicaOperations.NextMerceologicaId(DataSession)
        CodeEdit.Text = dati.idMerceologica.ToString
        DescriptionEdit.Focus()
        DescriptionEdit.SelectAll()
    End Sub

End Class
