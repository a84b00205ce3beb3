' Stores the generate mode held in the Tag of whichever tile was clicked, then closes the dialog
' with OK so the caller can read it.
Option Explicit On
Option Strict On

Public NotInheritable Class ItemPickerDialog
    Dim fo As OrderManager.GenerateMode

    Private Sub All_Click(sender As Object, e As DevExpress.XtraEditors.TileItemEventArgs) Handles tiImportazioni.ItemClick, tiExport.ItemClick, tiDocumenti.ItemClick
        ' Each tile's Tag must hold an OrderManager.GenerateMode, or CType throws.
        fo = CType(CType(sender, DevExpress.XtraEditors.TileItem).Tag, OrderManager.GenerateMode)

        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    ''' <summary>
    ''' If no tile was clicked, this returns the enum's default value.
    ''' </summary>
    Friend Function GetSelectedChoice() As OrderManager.GenerateMode
        Return fo
    End Function

End Class
