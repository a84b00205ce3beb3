''' <summary>
''' Dialog form that closes the DevExpress splash screen form once it is shown. Errors from closing
''' it are swallowed, but in debug mode their full text is displayed. Clicking OK calls
''' LicenseManager.ShowLicenseStatus.
''' </summary>
Public NotInheritable Class MessageDialog
    Inherits MainForm

    Private Sub messageNotAvaible_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub MessageDialog_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        Catch ex As Exception
            If AppPaths.IsDebugMode() Then
                MsgBox(ex.ToString)
            End If
        End Try
    End Sub

    Private Sub OkButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkButton.Click
        LicenseManager.ShowLicenseStatus()
    End Sub
End Class
