' Declares the report class rptTesseraClienti, whose body here adds no members.
Imports DevExpress.XtraReports.UI
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraReports.Parameters
Imports System.Math
Public Class rptTesseraClienti

End Class
