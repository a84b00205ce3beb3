''' <summary>
''' The base of the sales report: grouped totals in a group footer (XrLabel18: XrLabel17 and
''' XrLabel30) and the report's closing totals in the report footer (XrLabel3: XrLabel4, XrLabel7,
''' XrLabel13 and XrLabel16); the derived report binds their values.
''' </summary>
Public Class SalesReportBase
    Inherits XtraReport

    Friend WithEvents XrLabel18 As New GroupFooterBand
    Friend WithEvents XrLabel3 As New ReportFooterBand
    Friend WithEvents XrLabel17 As New XRLabel
    Friend WithEvents XrLabel30 As New XRLabel
    Friend WithEvents XrLabel4 As New XRLabel
    Friend WithEvents XrLabel7 As New XRLabel
    Friend WithEvents XrLabel13 As New XRLabel
    Friend WithEvents XrLabel16 As New XRLabel

    Public Sub New()
        XrLabel18.Controls.AddRange({XrLabel30, XrLabel17})
        XrLabel3.Controls.AddRange({XrLabel13, XrLabel7, XrLabel4, XrLabel16})
    End Sub
End Class
