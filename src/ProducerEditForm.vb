' Edit dialog for one produttori record. The constructor puts the record in the form's collection
' and session and, for a new record, shows a proposed number from a sequence counter. It can also
' add a required-code rule and reveal the tab group. On confirm, a passed check handler decides
' whether the base confirmation runs. Without a handler, the form inserts the record itself, takes
' the real number, saves, creates a default discount and then saves the counter.
Imports CALTEVEX.COM.dati
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors

Public NotInheritable Class ProducerEditForm
    'viene usato con un business object
    Private ReadOnly xpcBusinessObject As produttori
    Dim conditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = Nothing


    Friend Sub New(ByVal businessObject As produttori, ByVal checkHandler As ToolbarForm.RecordCheckHandler)
        ' This call is required by the designer.
        InitializeComponent()
        ' The collection gets the record's session before the Add below, so both work in the same
        ' session.
        Me.Producers.Session = businessObject.Session
        Me.xpcBusinessObject = businessObject
        DataSession = businessObject.Session
        Validator = checkHandler
        Me.Producers.Add(businessObject)
        Me.IdEdit.Enabled = False
        ' An empty gid marks an unsaved record. The insert path in ConfirmDialog sets gid, and
        ' resets it to empty if saving fails.
        If businessObject.gid = Guid.Empty Then
            Me.Text = "Nuovo produttore"
            Using nrOper As New SequenceCounter(DataSession.DataLayer, StringLookup.FetchTextThree(), StringLookup.FetchTextFour(), Guid.Empty)
                ' GetValuePlusOne(False) only shows the next number. The insert path in
                ' ConfirmDialog assigns the number again with Increment.
                xpcBusinessObject.idProduttore = nrOper.GetValuePlusOne(False)
            End Using

            SetDateCaptions(Date.Now, Date.Now)
        Else
            SetDateCaptions(businessObject.dataCreazione, businessObject.dataUltimaModifica)
            Me.Text = "Modifica produttore"
        End If
        ' The producer code is required only in managed stock mode. Otherwise Validate applies no
        ' blank check to CodeEdit.
        If ArticleStock.GetStockMode() = ArticleStock.StockMode.Managed Then
            conditionValidationRule1 = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule
            conditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
            conditionValidationRule1.ErrorText = "Il codice produttore e' obbligatorio"
            Me.ValidationProvider.SetValidationRule(Me.CodeEdit, conditionValidationRule1)
        End If
        If LicenseManager.HasFeature512() Then
            Me.TabGroup.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        End If

    End Sub

    Protected Friend Overrides Sub ConfirmDialog()
        If Me.ValidationProvider.Validate = False Then Exit Sub

        Dim riuscito As Boolean
        ' riuscito starts False, so the base confirmation runs only if the handler sets it to
        ' True.
        If Validator IsNot Nothing Then
            riuscito = False
            Validator(xpcBusinessObject, riuscito)
            If riuscito = True Then
                MyBase.ConfirmDialog()
            End If
        Else
            ' Without a handler, this path only inserts: a record that already has a gid raises an
            ' exception instead of being updated.
            If xpcBusinessObject.gid <> Guid.Empty Then
                Throw New Exception("Aggiornamento non consentito, in tabella abbiamo gia' il codice:")
            End If
            Dim nrOp As SequenceCounter = Nothing
            Try
                With xpcBusinessObject
                    .gid = System.Guid.NewGuid
                    .dataCreazione = DateTime.Now
                    .dataUltimaModifica = DateTime.Now
                    ' The record is saved first, then its default discount is created, then the
                    ' counter is saved. If any step throws, the Catch block reports the error and
                    ' the dialog stays open.
                    nrOp = New SequenceCounter(DataSession.DataLayer, StringLookup.FetchTextThree(), StringLookup.FetchTextFour(), Guid.Empty)
                    .idProduttore = nrOp.Increment(False)
                    .Save()
                    SalesDiscounts.CreateDefaultDiscount(.Session, xpcBusinessObject)
                    If nrOp IsNot Nothing Then nrOp.Save()
                End With
                Me.DialogResult = Windows.Forms.DialogResult.OK
            Catch ex As Exception
                ' Restoring the empty gid lets a retry pass the insert-only check above.
                xpcBusinessObject.gid = Guid.Empty
                Dim err As New ErrorReporter("", ex, "Errore")
                err.ShowErrorDialog(True)
            Finally
                If nrOp IsNot Nothing Then
                    nrOp.Dispose()
                End If
            End Try

        End If
    End Sub

    Private Sub descrizione_validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles CodeEdit.Validating
        If String.IsNullOrWhiteSpace(CodeEdit.Text) = False Then
            ' A match with the same gid is the record itself and is accepted. Any other match
            ' cancels validation, which keeps focus on the field.
            Dim p As produttori = ProducerSyncService.FindProducerByName(Me.CodeEdit.Text, DataSession)
            If p IsNot Nothing AndAlso p.gid <> xpcBusinessObject.gid Then
                ' A non-null GCRecord marks a soft-deleted row, so the message points the user to
                ' the deleted-records menu.
                If p.GetMemberValue(DevExpress.Xpo.Metadata.Helpers.GCRecordField.StaticName) IsNot Nothing Then
                    XtraMessageBox.Show(String.Format("Il produttore {0} e' presente in tabella ma risulta cancellato.Usa il menu opzioni {1}", Me.CodeEdit.Text, "di Sistema--Risoluzione records cancellati"), "Errore", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Else
                    XtraMessageBox.Show(String.Format("il produttore {0} e' gia' associato a {1}", Me.CodeEdit.Text, p.descrizione), "Errore", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
                e.Cancel = True
            End If
        End If
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles BrowseButton.Click
        Dim openfile As New OpenFileDialog
        Try
            openfile.Filter = ViewHelpers.GetLabelText() & "|Tutti i file (*.*)|*.*"
            openfile.Multiselect = False
            openfile.CheckFileExists = True
            If openfile.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                ' The file is read once, and two separate streams give the editor and the record
                ' separate Image objects.
                Dim imgBytes As Byte() = System.IO.File.ReadAllBytes(openfile.FileName)
                Me.ImageEdit.Image = Image.FromStream(New System.IO.MemoryStream(imgBytes))
                xpcBusinessObject.immagine = Image.FromStream(New System.IO.MemoryStream(imgBytes))
            End If
        Finally
            openfile.Dispose()
        End Try
    End Sub

End Class
