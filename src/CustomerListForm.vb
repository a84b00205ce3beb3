Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI
Imports DevExpress.Utils

Public NotInheritable Partial Class CustomerListForm
    Private listaa As List(Of CALTEVEX.COM.dati.cliente)
    Sub New(ByVal nuova As List(Of CALTEVEX.COM.dati.cliente))
        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()
        ' Aggiungere il codice di inizializzazione dopo la chiamata a InitializeComponent().
        listaa = nuova
        GridControl_referenze.DataSource = listaa
    End Sub

    Private Sub BottoneAnnulla_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BottoneAnnulla.Click
        ' Closing with Cancel tells the caller not to open the records in a document.
        DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub PulsanteOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PulsanteOK.Click
        ' Without printing support the click does nothing.
        If GridControl_referenze.IsPrintingAvailable Then
            GridControl_referenze.ShowRibbonPrintPreview()
        End If
    End Sub
End Class
