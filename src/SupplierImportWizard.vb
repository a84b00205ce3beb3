Imports System.ComponentModel
Imports DevExpress.XtraEditors.DXErrorProvider

''' <summary>
''' DialogResult becomes OK only from Finish once all rules pass.
''' </summary>
Public NotInheritable Class SupplierImportWizard

    Public Sub New()

        ' La chiamata è richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().

    End Sub

    Private Sub SupplierPage_Validating(sender As Object, e As CancelEventArgs) Handles SupplierPage.Validating
        'ho dovuto mettere questo in quanto premedo il tasto backtrek ValidChildren()
        'mi faceva scattare l'evento Validete, dove chiedeva il dato obbligatorio
        'Sinceramente non capisco, comunque con questo funziona tutto
    End Sub

    Private Sub FileEdit_Click(ByVal sender As Object, e As EventArgs) Handles FileEdit.Click
        OpenFileDialog.Filter = ResourceStringResolver.GetString(358824271)
        OpenFileDialog.FileName = String.Empty
        If OpenFileDialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            FileEdit.EditValue = OpenFileDialog.FileName
        Else
            ' Cancelling empties the field, so the not-blank rule on FileEdit fails until a file
            ' is picked again.
            FileEdit.EditValue = Nothing
        End If
    End Sub

    Public Function GetSelectedFilePath() As String
        Return CStr(FileEdit.EditValue)
    End Function

    Public Function GetSelectedProducerId() As Guid
        Dim res As Object = ProducerLookUp.EditValue
        If res Is Nothing Then
            ' Nothing becomes the default Guid here, so callers get Guid.Empty rather than Nothing
            ' when no producer is selected.
            Return Nothing
        End If
        ' DirectCast needs EditValue to be a boxed Guid; any other type throws
        ' InvalidCastException.
        Return DirectCast(res, Guid)
    End Function

    Private Sub FilePage_Validating(sender As Object, e As CancelEventArgs) Handles FilePage.Validating
        ' ho dovuto mettere questo in quanto premedo il tasto backtrek ValidChildren()
        'mi faceva scattare l'evento Validete, dove chiedeva il dato obbligatorio
        'Sinceramente non capisco, comunque con questo funziona tutto
    End Sub

    Private Sub SupplierPage_PageValidating(sender As Object, e As DevExpress.XtraWizard.WizardPageValidatingEventArgs) Handles SupplierPage.PageValidating
        If Not ValidationProvider.Validate(ProducerLookUp) Then
            e.Valid = False
        End If
        If Not e.Valid Then
            DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(359031322))
        End If
    End Sub

    Private Sub WizardControl_FinishClick(sender As Object, e As CancelEventArgs) Handles WizardControl.FinishClick
        ' Checks every rule registered on the provider, both producer and file; cancelling keeps
        ' the wizard open.
        If ValidationProvider.Validate() Then
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Else
            DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358825445))
            e.Cancel = True
        End If
    End Sub

    Private Sub FilePage_PageValidating(sender As Object, e As DevExpress.XtraWizard.WizardPageValidatingEventArgs) Handles FilePage.PageValidating
        If Not ValidationProvider.Validate(FileEdit) Then
            e.Valid = False
        End If
    End Sub

    Private Sub ProducerLookUp_QueryPopUp(sender As Object, e As CancelEventArgs) Handles ProducerLookUp.QueryPopUp
        ' Recomputed on every opening so the popup follows the editor's current width; the height
        ' already set is kept.
        ProducerLookUp.Properties.PopupFormSize = New System.Drawing.Size(ProducerLookUp.Width - 4, ProducerLookUp.Properties.PopupFormSize.Height)

    End Sub

End Class
