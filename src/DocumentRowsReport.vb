' A DevExpress report that suppresses its detail rows while a flag is set; the flag starts True,
' so callers must pass False to SetPrintingCancelled before building the report.
Partial Public NotInheritable Class DocumentRowsReport

    Inherits DevExpress.XtraReports.UI.XtraReport

    Public Function IsPrintingCancelled() As Boolean

        IsPrintingCancelled = printingCancelled

    End Function

    Public Sub SetPrintingCancelled(ByVal value As Boolean)

        printingCancelled = value

    End Sub

    Private printingCancelled As Boolean = True

    Public Sub New()

        MyBase.New()
        'This call is required by the Report Designer.
        InitializeComponent()

    End Sub

    Private Sub DetailBand_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailBand.BeforePrint

        ' Read on every detail print, so a flag change affects rows printed afterwards.
        e.Cancel = printingCancelled

    End Sub

End Class
