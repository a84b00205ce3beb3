''' <summary>
''' Dialog that collects an Access .mdb file, an export folder and an output file name, then stores
''' them through ExportPaths. On load it splits the stored output path into folder and file name and
''' shows the stored viewer path. The two browse buttons only fill the editors. OK runs Convalida,
''' and only when it passes are both paths written back to ExportPaths before the dialog closes with
''' DialogResult.OK.
''' </summary>
Public NotInheritable Class ExportDialog
    Inherits MainForm

    ''' <summary>
    ''' Checks run in order and stop at the first failure, so the user sees only one message; for
    ''' example, an existing .mdb with a missing folder shows only the folder message and returns
    ''' False.
    ''' </summary>
    Private Function Convalida() As Boolean
        ' se non e' valida, mostra l'errore all'utente
        If Me.DxValidationProvider.Validate = False Then
            Return False
        End If

        ' An empty editor gives Nothing from CStr, and File.Exists returns False for that, so a
        ' blank file path fails here.
        If Not IO.File.Exists(CStr(Me.cmbFolderName.EditValue)) Then
            DevExpress.XtraEditors.XtraMessageBox.Show("Il file di Access selezionato non esiste", "File non trovato", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If

        If Not IO.Directory.Exists(CStr(Me.cmbCartella.EditValue)) Then
            DevExpress.XtraEditors.XtraMessageBox.Show("La cartella di destinazione non esiste", "Cartella non valida", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If

        ' Writability is tested only after existence, so a missing folder and an unwritable one
        ' get different messages.
        If Not ViewHelpers.IsFolderWritable(CStr(Me.cmbCartella.EditValue)) Then
            DevExpress.XtraEditors.XtraMessageBox.Show("Impossibile scrivere nella cartella di destinazione", "Cartella non valida", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If

        Return True
    End Function

    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click

        Dim strFolder As String
        Dim strFileImport As String

        If Not Convalida() Then
            Exit Sub
        End If

        strFolder = CStr(Me.cmbCartella.EditValue)
        ' Rebuilds the path split at load: folder C:\Out and name dati.txt give C:\Out\dati.txt.
        ExportPaths.SetOutputPath(IO.Path.Combine(strFolder, CStr(Me.TxtNomeFile.EditValue)))
        strFileImport = CStr(Me.cmbFolderName.EditValue)
        ExportPaths.SetViewerPath(strFileImport)
        ' Setting DialogResult closes the modal dialog, which happens only after both paths are
        ' stored.
        Me.DialogResult = DialogResult.OK
    End Sub


    Private Sub ButtonSfoglia_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles cmbCartella.ButtonClick

        Dim FolderDialog As FolderPicker

        FolderDialog = New FolderPicker
        Try
            If Not String.IsNullOrWhiteSpace(Me.cmbCartella.Text) Then
                FolderDialog.SetInitialDirectory(Me.cmbCartella.Text) ' consente di passare, in modo predefinito, la cartella selezionata
            End If
            FolderDialog.SetTitle("Selezionare una cartella per l'esportazione dei file")
            ' On cancel the editor keeps its previous value.
            If FolderDialog.ShowDialogOnActiveWindow() = DialogResult.OK Then
                Me.cmbCartella.EditValue = FolderDialog.GetFileName()
            End If
        Finally
            FolderDialog.Dispose()
        End Try
    End Sub

    Private Sub SelezionaPercorsoDB_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles cmbFolderName.ButtonClick
        Dim openFileDialog As New System.Windows.Forms.OpenFileDialog()

        Try
            openFileDialog.Title = "Seleziona il file di Access che vuoi utilizzare"
            openFileDialog.Filter = "File di Access (*.mdb)|*.mdb"
            openFileDialog.Multiselect = False
            ' The dialog itself rejects names of missing files, and Convalida still checks
            ' existence again at OK.
            openFileDialog.CheckFileExists = True

            If openFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Me.cmbFolderName.EditValue = openFileDialog.FileName
            End If
        Finally
            openFileDialog.Dispose()
        End Try
    End Sub

    Private Sub ChildForm(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.cmbCartella.EditValue = IO.Path.GetDirectoryName(ExportPaths.GetOutputPath())
        Me.TxtNomeFile.EditValue = IO.Path.GetFileName(ExportPaths.GetOutputPath())
        Me.cmbFolderName.EditValue = ExportPaths.GetViewerPath()
    End Sub
End Class
