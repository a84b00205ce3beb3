' Lets the user pick a file and import it in one of two modes set by a radio group. The browse
' button fills the path editor; the import button validates, asks for confirmation before a mode-1
' import, then passes the path and mode to ImportInventoryXml.
Imports DevExpress.XtraEditors

Public NotInheritable Class ImportDialog

    Private Sub TxtFileCedole_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles TxtFileCedole.ButtonClick
        ' Cancelling the dialog leaves the previous path unchanged.
        If DialogoApriFile.ShowDialog() = Windows.Forms.DialogResult.OK Then
            TxtFileCedole.EditValue = DialogoApriFile.FileName
        End If
    End Sub

    Private Sub CmdImporta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdImporta.Click
        ' Nothing is imported unless every rule on the error provider passes.
        If DxErrorProvider1.Validate() Then
            'nb è stato deciso che in caso si volesse reimportare il file 1 invece che il file 2 , la procedura bloccherà l'utente
            If CStr(RdgTipoSorgente.EditValue) = "Cedole Condomino 1" Then
                ' Answering No aborts the import.
                If XtraMessageBox.Show("L'import del file CST1R1 delle cedole cancellerà i dati relativi all'import dell'CST1R2 precedente(Relativo alla seconda parte del 104 multiplo), confermare import? iva" _
                     , ResourceStringResolver.GetString(358887429), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                    Exit Sub
                End If
            End If
            ' Any selection other than "Cedole Condomino 1" maps to the mode-2 import.
            InventoryOperations.ImportInventoryXml(TxtFileCedole.EditValue, If(RdgTipoSorgente.EditValue.ToString() = "Cedole Condomino 1", InventoryOperations.ImportMode.CedoleSpese_1_iva, InventoryOperations.ImportMode.CedoleSpese_2_iva))
        End If
    End Sub
End Class
