' Form whose reset handler, after a Yes/No confirmation, deletes a per-user registry subtree and
' then shows a closing message whether or not the delete worked.
Imports DevExpress.XtraEditors

Public Class frmCustomEditLayout

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub ResetButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ResetButton.Click ' Reset Layout.
        ' The returned value is also the subkey name deleted below, so a blank value skips the
        ' reset without prompting.
        If Not String.IsNullOrWhiteSpace(Startup.GetLogFileName()) Then
            If XtraMessageBox.Show(ResourceStringResolver.GetString(358829322), ResourceStringResolver.GetString(358829241), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                Try
                    ' Opened writable because DeleteSubKeyTree needs write access; a missing key
                    ' yields Nothing and nothing is deleted.
                    Dim myRk As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(AppPaths.BuildSubtitle(System.String.Empty), True)
                    If (myRk Is Nothing = False) Then
                        myRk.DeleteSubKeyTree(Startup.GetLogFileName())
                        myRk.Close()
                        Startup.SetIsTrialMode(True)
                    End If
                Catch ex As Exception
                    ' Failures are reported, not rethrown, so the message below still shows.
                    Dim obj As New ErrorReporter(ResourceStringResolver.GetString(358829210), ex, ResourceStringResolver.GetString(358634157))
                    obj.SendReport()
                End Try
                XtraMessageBox.Show(ResourceStringResolver.GetString(358829296), ResourceStringResolver.GetString(358829075), MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
    End Sub

End Class
