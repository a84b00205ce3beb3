Imports System.ComponentModel
Imports System.IO
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls

''' <summary>
''' Wizard that asks the user for the location of the database file. Both the Next button of its
''' first page and the Finish button proceed only when the path currently held by the form points to
''' an existing file.
''' </summary>
Public NotInheritable Class ImportWizardForm

    ''' <summary>
    ''' Exposes the path editor itself, so code outside the form can read or preset the path that
    ''' CheckDBFileExistSafe later reads back.
    ''' </summary>
    Friend Function GetFileEdit() As DevExpress.XtraEditors.ButtonEdit
        Return ttcPathToDatabase
    End Function

    ''' <summary>memorizza il valore del file selezionato;</summary>
    Private _selectedFilePath As String = String.Empty

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

    End Sub


    ''' <summary>
    ''' Opens a file picker limited to *.DB files. On OK the chosen path goes into both the field
    ''' and the editor, is checked for existence, and the result decides whether the first page may
    ''' advance.
    ''' </summary>
    Private Sub ttcPathToDatabase_ButtonClick(ByVal sender As Object,
                                              ByVal e As ButtonPressedEventArgs) _
                                              Handles ttcPathToDatabase.ButtonClick

        Me.OpenFileDialog1.Filter = "File DB|*.DB"
        ' Clearing the name stops the picker from preselecting an earlier choice.
        Me.OpenFileDialog1.FileName = String.Empty

        If OpenFileDialog1.ShowDialog(Me) = DialogResult.OK Then

            Me._selectedFilePath = Me.OpenFileDialog1.FileName
            ' mostro il valore
            Me.ttcPathToDatabase.EditValue = Me._selectedFilePath

            Dim pathToDBExist As Boolean

            ' The editor was just set to the same path, so the check reads it back unchanged and
            ' field and editor stay in agreement.
            pathToDBExist = CheckDBFileExistSafe()

            If (Not pathToDBExist) Then

                XtraMessageBox.Show("Il file <dati.db> non è stato trovato.",
                                    "Attenzione",
                                    MessageBoxButtons.OK,
                                    MessageBoxIcon.Error)

            End If

            ' Assigned on every successful pick, so a later pick of a missing file takes back
            ' permission granted by an earlier valid one.
            Me.WizardPage1.AllowNext = pathToDBExist

        End If

    End Sub

    ''' <summary>
    ''' controlla se il file con il database esiste;
    ''' </summary>
    ''' <returns>True se esiste; False altrimenti;</returns>
    Private Function CheckDBFileExistSafe() As Boolean

        ' lettura se valorizzato da EditValue.


        If (Not String.IsNullOrWhiteSpace(CStr(Me.ttcPathToDatabase.EditValue))) Then

            ' Text in the editor wins when it is not blank, so a path typed by hand replaces the
            ' last picked one.
            Me._selectedFilePath = CStr(Me.ttcPathToDatabase.EditValue)

        Else

            ' When the editor is blank it is refilled from the field. For example, clearing the
            ' box after picking C:\x\dati.db puts that path back and checks it again.
            Me.ttcPathToDatabase.EditValue = Me._selectedFilePath

        End If


        ' Any exception raised during the check is treated the same as a missing file.
        Try

            If (File.Exists(Me._selectedFilePath)) Then

                Return True

            End If

            Return False

        Catch

            Return False

        End Try

    End Function


    ''' <summary>
    ''' Runs each time the page is initialised, restoring the remembered path and recomputing
    ''' whether Next is allowed.
    ''' </summary>
    Private Sub WizardPage1_PageInit(ByVal sender As Object,
                                     ByVal e As EventArgs) _
                                     Handles WizardPage1.PageInit

        ' se il file <dati.db> esiste posso proseguire.
        Me.ttcPathToDatabase.EditValue = Me._selectedFilePath

        ' enable / disable controls
        ' o meglio: allow continue or not.
        Me.WizardPage1.AllowNext = Me.CheckDBFileExistSafe()

    End Sub


    ''' <summary>
    ''' The file is checked again at Finish because the editor may have been changed, or the file
    ''' removed, after the first page was left.
    ''' </summary>
    Private Sub ImportWizardForm_FinishClick(ByVal sender As Object,
                                             ByVal e As CancelEventArgs) _
                                             Handles WizardControl1.FinishClick

        ' controllo se è possibile proseguire,
        ' ossia, è stato indicato il percorso al file con il DB.
        If (Me.CheckDBFileExistSafe()) Then

            ' The result is set first, and then the main form reloads its configuration before
            ' showing progress.
            Me.DialogResult = DialogResult.OK

            ' ricarichiamo le impostazioni di configurazione.
            Startup.GetMainForm().ReloadConfiguration()
            Startup.GetMainForm().ShowProgress(ResourceStringResolver.GetString(358633515))

        Else

            ' On failure DialogResult is left untouched and only the message is shown.
            XtraMessageBox.Show("Non è stato indicato un percorso al DB valido.",
                                "Attenzione",
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Error)

        End If

    End Sub

    Private Sub WelcomeWizardPage1_Validated(ByVal sender As Object,
                                             ByVal e As EventArgs) _
                                             Handles WelcomeWizardPage1.Validated

    End Sub

    ''' <summary>
    ''' Shown once the form first appears, before the user interacts, to explain why the wizard is
    ''' being asked for.
    ''' </summary>
    Private Sub ImportWizardForm_Shown(ByVal sender As Object,
                                       ByVal e As EventArgs) _
                                       Handles Me.Shown


        XtraMessageBox.Show("Il programma si è connesso ad un Database che non è più disponibile: " +
                            "Indica il <percorso a dati.db> su questo computer tramite l'assistente che ti verrà mostrata.",
                            "Impossibile 'aprire altri documenti'",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Information)


    End Sub

End Class
