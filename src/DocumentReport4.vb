' DevExpress report that suppresses its detail band each time it would print.
Partial Public NotInheritable Class DocumentReport4
    Inherits DevExpress.XtraReports.UI.XtraReport

    Public Sub New()
        InitializeComponent()
    End Sub


    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailBand.BeforePrint
        ' Cancelling skips this band's output for the current record.
        e.Cancel = True
    End Sub
End Class
