' Lets the user pick an XML file through a wizard, and lets them go on or finish only once the
' chosen path names an existing file. The path is kept in subFile and mirrored into the tbFile
' editor. checValidFile reconciles the two and tests that the file exists. The browse button, page
' init and Finish handlers all rely on it to set AllowNext or to close with OK. When the form is
' first shown, a yes/no prompt can open a web page in the default browser.
Imports DevExpress.XtraEditors

Public NotInheritable Class SetupWizardForm2

    Friend Function GetFileEdit() As DevExpress.XtraEditors.ButtonEdit
        Return tbFile
    End Function
    ''' <summary>
    ''' Stays empty until a file is browsed. While it is blank, checValidFile takes the editor text
    ''' instead.
    ''' </summary>
    Private subFile As String = String.Empty

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub SetupWizardForm2_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        If XtraMessageBox.Show("gui_setup_vuoi_configurare_la_locazione_del_database_adesso", "gui_titolo_setup_configurazione_database", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = DialogResult.Yes Then
            Try
                ' Opening a URL this way throws if no default handler is registered; the Catch
                ' turns that into a warning box.
                Process.Start("http://licenze.example/licenza.aspx")
            Catch
                XtraMessageBox.Show("gui_errore_impossibile_aprire_non_hai_installato_lo_software_corretto_browser_di_default", "gui_errore_impossibile_aprire_titolo", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End Try
        End If
    End Sub
    Private Sub tbFile_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles tbFile.ButtonClick
        openFile.Filter = "File Xml (*.xml)|*.xml"
        openFile.FileName = String.Empty
        ' FileName was cleared just above, so the dialog opens with no preselected file.
        If (openFile.ShowDialog(Me) = Windows.Forms.DialogResult.OK) Then
            subFile = openFile.FileName
            tbFile.EditValue = subFile
            Dim allowNext As Boolean = Me.checValidFile()
            If allowNext = False Then
                XtraMessageBox.Show("gui_errore_file_xml_selezionato_non_esistente", "gui_errore_validazione_file_titolo", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            Me.WizardPage1.AllowNext = allowNext
        End If
    End Sub
    ''' <summary>
    ''' A non-blank subFile wins over the editor. For example, after browsing "C:\a.xml", typing
    ''' "C:\b.xml" is reset back to "C:\a.xml" on the next check.
    ''' </summary>
    Private Function checValidFile() As Boolean
        If String.IsNullOrWhiteSpace(subFile) Then
            subFile = CStr(tbFile.EditValue)
        Else
            tbFile.EditValue = subFile
        End If
        Try
            ' File.Exists returns False for null, empty or malformed paths.
            If System.IO.File.Exists(subFile) Then
                Return True
            Else
                Return False
            End If
        Catch
            Return False
        End Try
    End Function

    Private Sub SetupWizardForm2_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles WelcomeWizardPage1.Validated

    End Sub
    Private Sub WizardControl1_FinishClick(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles WizardControl1.FinishClick
        If checValidFile() Then
            ' Setting DialogResult on a modal form closes it and returns OK to the caller.
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Startup.GetMainForm().ShowWaitForm()
            Startup.GetMainForm().SetWaitCaption("db_locazione_file_locazione_database_file_locazionexml")
        Else
            XtraMessageBox.Show("gui_errore_file_locazione_non_selezionato", "gui_errore_file_locazione_non_selezionato_titolo", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
    Private Sub WizardPage1_PageInit(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WizardPage1.PageInit
        tbFile.EditValue = subFile
        ' Re-checks on each page init so Next matches the current path.
        WizardPage1.AllowNext = checValidFile()
    End Sub
End Class
