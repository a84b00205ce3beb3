''' <summary>
''' Lets the user choose a saved receipt from a filtered grid or browse to a .nf file, and closes
''' the dialog with OK once a choice is made. The caller reads the outcome afterwards through the
''' three getters. A file choice clears the selected object and stores the path, so a non-null
''' object marks a grid choice. Deleting removes the focused receipt from the collection and its
''' store, then reloads the list.
''' </summary>
Public NotInheritable Class ReceiptPickerForm

    ''' <summary>
    ''' Path picked by browsing; it stays empty when only the grid is used.
    ''' </summary>
    Private idScontrino As String = String.Empty

    ''' <summary>
    ''' Receipt chosen from the grid; reset to Nothing when a file is browsed instead.
    ''' </summary>
    Private tmpObj As CALTEVEX.COM.dati.tmpObj = Nothing

    Private Sub SelezionaSospesa_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The filter is set before Reload so the list only ever holds receipts of the saved kind.
        Receipts.Criteria = DevExpress.Data.Filtering.CriteriaOperator.Parse("tipo == ?", PrinterSettings.ReceiptKind.SCONTRINO_SALVATO)
        Receipts.Reload()
        If (Not LicenseManager.HasFeature32()) Then ThirdColumn.Visible = False
    End Sub

    Public Function GetSelectedReceipt() As CALTEVEX.COM.dati.tmpObj
        Return Me.tmpObj
    End Function

    Public Function IsKeepOpenChecked() As Boolean
        Return Me.KeepOpenCheck.Checked
    End Function

    Public Function GetSelectedFileName() As String
        Return Me.idScontrino
    End Function

#Region "Selezione file"

    Private Sub btnCaricaFile_Click(sender As System.Object, e As System.EventArgs) Handles BrowseButton.Click
        Using myFileDialog As New OpenFileDialog
            myFileDialog.Filter = "File NF (*.nf)|*.nf"
            myFileDialog.CheckFileExists = True
            myFileDialog.CheckPathExists = True
            ' On cancel nothing is changed and the picker stays open.
            If (myFileDialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK) Then
                Me.tmpObj = Nothing
                Me.idScontrino = myFileDialog.FileName
                ' Setting DialogResult closes a form shown with ShowDialog and passes OK back to
                ' the caller.
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If
        End Using
    End Sub

#End Region

#Region "Scelta scontrino"

    Private Sub btnSelezionaSC_Click(sender As System.Object, e As System.EventArgs) Handles ConfirmButton.Click
        ' On an empty grid no row has focus, so this is Nothing and the dialog stays open.
        Me.tmpObj = ViewHelpers.GetFocusedRow(Of CALTEVEX.COM.dati.tmpObj)(GridView)
        If Me.tmpObj Is Nothing Then
            DevExpress.XtraEditors.XtraMessageBox.Show("Non è presente nessuno scontrino da caricare")
        Else
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub

    Private Sub btnEliminaSC_Click(sender As System.Object, e As System.EventArgs) Handles DeleteButton.Click
        Dim selezTmp As CALTEVEX.COM.dati.tmpObj = ViewHelpers.GetFocusedRow(Of CALTEVEX.COM.dati.tmpObj)(GridView)

        If selezTmp Is Nothing Then
            DevExpress.XtraEditors.XtraMessageBox.Show("Non è presente nessuno scontrino da eliminare",
                                               "Attenzione",
                                               Windows.Forms.MessageBoxButtons.OK,
                                               Windows.Forms.MessageBoxIcon.Exclamation)
        Else
            Dim r As Windows.Forms.DialogResult = DevExpress.XtraEditors.XtraMessageBox.Show("Eliminare lo scontrino da quelli salvati?", "Attenzione", Windows.Forms.MessageBoxButtons.YesNo, Windows.Forms.MessageBoxIcon.Question)
            If (r = Windows.Forms.DialogResult.Yes) Then
                Try
                    ' The Finally block always pairs this with EndDataUpdate, so a failed delete
                    ' cannot leave the grid frozen.
                    Me.GridView.BeginDataUpdate()
                    Me.Receipts.Remove(selezTmp)
                    selezTmp.Delete()
                    Me.Receipts.Reload()
                Catch ex As Exception
                    Dim log As New ErrorReporter("Errore in eliminazione un tmp da scontrino", ex, "Controlla messaggio errore")
                    log.ShowErrorDialog(True)
                Finally
                    Me.GridView.EndDataUpdate()
                End Try
            End If
        End If
    End Sub

#End Region


End Class
