' Report that shows the given customer name and, when a current company is set, that company's
' logo, description, street and CCP from ReportCompanyData.
Imports DevExpress.Utils
Imports DevExpress.XtraReports.UI
Public Class rptPreConto
    Public Sub New()
        InitializeComponent()
    End Sub
    Public Sub New(cliente As String)
        Me.New()
        ' Any exception here is swallowed, so the report is still built with whatever labels were
        ' set before the failure.
        Try
            Me.lblCliente.Text = cliente

            If Not Startup.GetCurrentCompany() Is Nothing Then
                xrLogo.Image = ReportCompanyData.GetLogo()
                lblRagioneSociale.Text = ReportCompanyData.GetDescription()
                lblIndirizzo.Text = ReportCompanyData.GetVia()
                lblCCP.Text = ReportCompanyData.GetCcp()
            End If

        Catch
        End Try
    End Sub

End Class
