' A picker dialog that lists only the documents whose gid is in the given array and, on OK, stores
' the focused row's gid for the caller to read through GetSelectedId.
Imports DevExpress.Data.Filtering
Public NotInheritable Class DocumentPickerForm

    Public Sub New(ByVal documentIds() As Guid)
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Documents.Criteria = New InOperator("gid", documentIds)
        Documents.LoadingEnabled = True
    End Sub

    Private Sub OkButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkButton.Click
        Dim doc = ViewHelpers.GetFocusedRow(Of CALTEVEX.COM.dati.docTes)(GridView)
        ' With no focused row, the dialog stays open and DialogResult is not set.
        If doc Is Nothing Then
            DevExpress.XtraEditors.XtraMessageBox.Show("nessun documento selezionato", "NegozioFacile", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        gid = doc.gid
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    ''' <summary>
    ''' Stays Guid.Empty unless OK was clicked with a row focused.
    ''' </summary>
    Dim gid As Guid = Guid.Empty
    Public Function GetSelectedId() As Guid
        Return gid
    End Function
End Class
