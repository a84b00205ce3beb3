' Shows license state: every onActivate call re-queries the license service, stores the result in
' the fields and writes one of three status texts to the label. The buttons open the activation
' dialog or a notice, start a process with a resource string, show license status, or request
' deactivation. Only onActivate refreshes the fields, so the buttons act on the state found at the
' last activation.
Partial Class LicenseControl
    Implements IActivatable

    ''' <summary>
    ''' Set only by VerificaStatoLicenza; it stays False until onActivate first runs, so before then
    ''' the activate button opens the dialog.
    ''' </summary>
    Private LicenzaAttivata As Boolean = False
    Private IsTrialLicense As Boolean = True
    Private DataScadenzaTrial As Date
    Private GiorniMancanti As Long

#Region " Inizializzazioni "
    Public Sub New()

        InitializeComponent()

    End Sub
#End Region

#Region " Eventi "
    Public Sub onActivate() Implements IActivatable.onActivate
        VerificaStatoLicenza()

        ' The dated message needs both the expiry date and the day count, and these are set in the
        ' same check only in the branch that clears IsTrialLicense.
        If Not LicenzaAttivata Then
            StatusLabel.Text = ResourceStringResolver.GetString(359006392)
        Else
            If IsTrialLicense Then
                StatusLabel.Text = ResourceStringResolver.GetString(359006412)
            Else
                StatusLabel.Text = String.Format(ResourceStringResolver.GetString(359010191), DataScadenzaTrial, GiorniMancanti)
            End If
        End If
    End Sub
    Private Sub VerificaStatoLicenza()
        Dim vr As LicenseStatus
        Try
            vr = LicenseService.eao(20UI, 14UI, True, False)
        Catch
            vr = LicenseStatus.Generico
            LicenzaAttivata = False
            IsTrialLicense = True
        End Try

        If AppPaths.IsStateAllowed(vr) Then
            LicenzaAttivata = True
            If AppPaths.IsClockExpired() Then
                IsTrialLicense = True
            Else
                IsTrialLicense = False
                DataScadenzaTrial = AppPaths.GetExpiryDate()
                ' DateDiff gives Today minus expiry, so an expiry 10 days ahead yields -10,
                ' negated to 10. A past date gives a negative count.
                GiorniMancanti = -DateDiff(DateInterval.Day, DataScadenzaTrial, Today)
            End If
        Else
            LicenzaAttivata = False
            IsTrialLicense = True
        End If
    End Sub
    Private Sub ActivateButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ActivateButton.Click
        If LicenzaAttivata Then
            DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(359010158) & ActionButton.Text, ResourceStringResolver.GetString(359010032), MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            ' The dialog is modal, and the label is not refreshed when it closes.
            Using ne As New ActivationForm()
                ne.ShowDialog()
            End Using
        End If
    End Sub
    Private Sub WebsiteButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WebsiteButton.Click
        System.Diagnostics.Process.Start(ResourceStringResolver.GetString(359010007))
    End Sub
    Private Sub ActionButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ActionButton.Click
        LicenseManager.ShowLicenseStatus()
    End Sub
    Private Sub DeactivateButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeactivateButton.Click
        Try
            ' If this throws, the warning box is shown instead of the success box. The fields are
            ' left unchanged either way.
            LicenseService.ead(False)
            DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(359009834), ResourceStringResolver.GetString(359009725), MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch
            DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(359009683), ResourceStringResolver.GetString(359009463), MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub
#End Region

End Class
