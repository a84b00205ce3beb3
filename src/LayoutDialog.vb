''' <summary>
''' Both tiles close the dialog with OK, so callers can tell the two choices apart only by the flag
''' they read through IsNewRequested afterwards.
''' </summary>
Public NotInheritable Class LayoutDialog
    Private selezioneIdentifier As Boolean = False

    Private Sub OkTile_ItemClick(sender As Object, e As DevExpress.XtraEditors.TileItemEventArgs) Handles OkTile.ItemClick
        selezioneIdentifier = False
        DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub
    Public Function IsNewRequested() As Boolean
        Return selezioneIdentifier
    End Function
    Public Sub SetNewRequested(value As Boolean)
        selezioneIdentifier = value
    End Sub

    Private Sub CreateTile_ItemClick(sender As Object, e As DevExpress.XtraEditors.TileItemEventArgs) Handles CreateTile.ItemClick
        ' The flag is set before DialogResult closes the modal form, so IsNewRequested returns
        ' True once the dialog returns.
        selezioneIdentifier = True
        DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub
End Class
