' A modal dialog that collects an article id and a quantity. The parameterless constructor loads
' the Articles collection used by the F8 selection form. The Guid constructor instead presets the
' id, which on load fills the barcode editor, hides the ltcTotaleRc item and turns off F8. Typed
' codes are resolved in ProcessNewValue to the gid of a package article. OK closes only after
' validation passes, and callers then read GetSelectedId and GetQuantity.
Imports CALTEVEX.COM.dati

Public NotInheritable Class ArticleQuantityDialog
    ''' <summary>
    ''' Guid.Empty means no preset id. Load and KeyDown branch on this value.
    ''' </summary>
    Dim _vIdCollabili As Guid = Guid.Empty

    Sub New()

        MyBase.New

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere il codice di inizializzazione dopo la chiamata a InitializeComponent().
        Me.Articles.LoadingEnabled = True
        Me.Articles.Load()

    End Sub
    Sub New(ByVal IDCollabili As Guid)
        MyBase.New()
        InitializeComponent()
        Me._vIdCollabili = IDCollabili
    End Sub
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkButton.Click
        ' When validation fails, DialogResult stays unset and the dialog remains open.
        If Me.ValidationProvider.Validate Then
            Me.DialogResult = DialogResult.OK
            Exit Sub
        End If
    End Sub
    Public Function GetQuantity() As Integer
        Return Me.QuantityEdit.EditValue
    End Function
    Public Function GetSelectedId() As Guid
        Dim r As Object = Me.BarcodeEdit.EditValue
        ' Returning Nothing from a Guid function yields Guid.Empty, so an empty editor reads as
        ' Guid.Empty.
        If (r Is Nothing) Then Return Nothing
        Return CType(r, Guid)
    End Function
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Both branches copy the preset into the editor. Only the visibility of ltcTotaleRc
        ' differs.
        If Me._vIdCollabili = Guid.Empty Then
            ltcTotaleRc.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Me.BarcodeEdit.EditValue = Me._vIdCollabili
        Else
            ltcTotaleRc.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Me.BarcodeEdit.EditValue = Me._vIdCollabili
        End If
    End Sub

    Private Sub Form1_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' F8 picks from Articles, which only the parameterless constructor loads.
        If Me._vIdCollabili = Guid.Empty Then
            If e.KeyCode = Keys.F8 Then
                Using r As New ArticleSelectionForm2(Me.Articles)
                    If r.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                        Me.BarcodeEdit.EditValue = r.SelectedGuid()
                    End If
                End Using
            End If
        End If
    End Sub
    Private Sub LookUpEdit1_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles BarcodeEdit.EditValueChanged
    End Sub

    Private Sub LkCollabili_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs) Handles BarcodeEdit.ProcessNewValue
        ' Blank input is ignored and leaves the editor value unchanged.
        If String.IsNullOrWhiteSpace(e.DisplayValue.ToString) Then Exit Sub
        Dim bc As New PriceTagCodeParser(e.DisplayValue)
        Dim rBc As CodiciABarre = Nothing
        ' A recognised price-tag code is looked up by its extracted value only. Any other text is
        ' tried first as a barcode, then as an article code.
        If bc.HasEntry() Then
            rBc = Session.FindObject(Of CodiciABarre)(DevExpress.Data.Filtering.CriteriaOperator.Parse("[codiceABarre]=?", bc.ExtractValue()))
        Else
            rBc = Session.FindObject(Of CodiciABarre)(DevExpress.Data.Filtering.CriteriaOperator.Parse("[codiceABarre]=?", e.DisplayValue.ToString))
            If rBc Is Nothing Then
                Dim art As articolo = Session.FindObject(Of articolo)(DevExpress.Data.Filtering.CriteriaOperator.Parse("[codiceArticolo]=?", e.DisplayValue.ToString))
                ' Only articles flagged confezione are accepted. Other matches produce a warning
                ' and are not selected.
                If art IsNot Nothing AndAlso art.confezione Then
                    Me.BarcodeEdit.EditValue = art.gid
                    Exit Sub
                ElseIf art Is Nothing Then
                    DevExpress.XtraEditors.XtraMessageBox.Show("Codice non presente in archivio", "Errore")
                    Exit Sub
                Else
                    DevExpress.XtraEditors.XtraMessageBox.Show("Solo una confezione ha codice a barre", "NEGOZIO FACILE - CONFEZIONE", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If
            End If
        End If

        ' Here rBc comes from a barcode match. It is accepted only when its article is flagged
        ' confezione.
        If rBc IsNot Nothing Then
            If rBc.idArticolo.confezione Then
                Me.BarcodeEdit.EditValue = rBc.idArticolo.gid
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show("Solo una confezione ha codice a barre", "NEGOZIO FACILE - CONFEZIONE", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

        Else
            DevExpress.XtraEditors.XtraMessageBox.Show("Codice non presente in archivio", "Errore")
        End If
    End Sub
End Class
