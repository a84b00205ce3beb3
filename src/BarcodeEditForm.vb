''' <summary>
''' Edits one barcode record in a dialog. The constructor binds the record and the article list to
''' the record's own XPO session, and locks the article picker when the record already has an
''' article. Confirming first runs the validation provider, then passes the record to the
''' caller-supplied accept handler, and closes through the base confirmation only if the handler
''' sets ok to True. The article picker can also be set by typing an article code, matched exactly
''' against idArticolo, or by pressing F8 to choose from a selection form over the same article
''' list.
''' </summary>
Public NotInheritable Class BarcodeEditForm
    Friend Delegate Sub BarcodeAcceptHandler(ByRef ab As CALTEVEX.COM.dati.CodiciABarre, ByRef ok As Boolean)
    Private editedBarcode As CALTEVEX.COM.dati.CodiciABarre
    Private editSession As DevExpress.Xpo.Session
    Private acceptHandler As BarcodeAcceptHandler = Nothing
    Friend Sub New(baseObject As CALTEVEX.COM.dati.CodiciABarre, cbksave As BarcodeAcceptHandler)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Both data sources use the record's session, the same one kept in editSession, so the
        ' chosen article comes from that session.
        Barcodes.Session = baseObject.Session
        Articles.Criteria = ArticleStock.ExcludedCodesCriteria()
        Articles.Session = baseObject.Session
        Me.editedBarcode = baseObject
        Me.editSession = baseObject.Session
        Me.acceptHandler = cbksave

        'add the BaseObject to the data-bound collection.
        Barcodes.Add(baseObject)

        If editedBarcode.idArticolo IsNot Nothing Then
            ArticleLookUp.Enabled = False
        End If

    End Sub
    Protected Friend Overrides Sub ConfirmDialog()
        If Me.acceptHandler Is Nothing Then Throw New Exception("Delegato di salvataggio non configurato.")
        Dim ok As Boolean = False
        If Me.ValidationProvider.Validate Then
            ' ok starts False, so a handler that does not set it keeps the dialog open.
            Me.acceptHandler(editedBarcode, ok)
            If ok Then MyBase.ConfirmDialog()
        End If
    End Sub
    Private Sub AcceptIfValid(sender As Object, e As EventArgs)
        ' This path only validates and sets the dialog result; the accept handler is not called
        ' here.
        If Me.ValidationProvider.Validate Then
            Me.DialogResult = DialogResult.OK
        End If
    End Sub
    Private Sub btMtMgr_OnPopup(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles ArticleLookUp.QueryPopUp
        Dim lookUp As DevExpress.XtraEditors.GridLookUpEdit = DirectCast(sender, DevExpress.XtraEditors.GridLookUpEdit)
        With lookUp.Properties
            ' Keeps the popup's height and sets its width to the editor's width minus 4 pixels.
            .PopupFormSize = New System.Drawing.Size(lookUp.Width - 4, .PopupFormSize.Height)
        End With
    End Sub
    Private Sub archivio_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs) Handles ArticleLookUp.ProcessNewValue
        ' Blank input is ignored and the current value stays.
        If String.IsNullOrWhiteSpace(e.DisplayValue) Then Exit Sub
        Dim matricola As CALTEVEX.COM.dati.articolo = GetSession().FindObject(Of CALTEVEX.COM.dati.articolo)(DevExpress.Data.Filtering.CriteriaOperator.Parse("[idArticolo] = ? ", e.DisplayValue))
        If matricola Is Nothing Then
            DevExpress.XtraEditors.XtraMessageBox.Show("Non ho trovato articoli con queste caratteristiche. Usare F8/View per maggiori dettagli.", "Errore", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' The editor holds the article's gid, not the typed code.
        ArticleLookUp.EditValue = matricola.gid
    End Sub
    Private Sub BarcodeEditForm_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F8 Then
            ' The selection form receives the same Articles collection, with its criteria and
            ' session.
            Using selection As New ArticleSelectionForm2(Me.Articles)
                If selection.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                    ArticleLookUp.EditValue = selection.SelectedGuid()
                End If
            End Using
        End If
    End Sub
End Class
