Imports CALTEVEX.COM.dati

''' <summary>
''' elenco degli articoli in AC (automatico computer), che vengono bloccati dopo la loro immissione. In questo modo nn vengono ripetuti per errore...
''' </summary>
Partial Public NotInheritable Class BlockListForm
    Inherits MainForm

    ''' <summary>
    ''' The form stays open after a delete, because only OkButton sets a DialogResult.
    ''' </summary>
    Private Sub SimpleButton_delete_Click(sender As System.Object, e As System.EventArgs) Handles DeleteButton.Click
        Dim art As blocchi_AC = ViewHelpers.GetFocusedRow(Of blocchi_AC)(Me.GridView)
        ' With no focused row, such as an empty list, nothing is deleted and the user is warned.
        If Not art Is Nothing Then
            art.Delete()
        Else
            DevExpress.XtraEditors.XtraMessageBox.Show("devi selezionare il record da eliminare", "Elimina blocco", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If

    End Sub
End Class
