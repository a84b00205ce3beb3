Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports CALTEVEX.COM.dati

Partial Public Class OrderReport2
    Inherits DevExpress.XtraReports.UI.XtraReport

    ''' <summary>
    ''' Gives code in the same assembly access to the report's GroupDetail band.
    ''' </summary>
    Friend Function GetGroupDetail() As DevExpress.XtraReports.UI.DetailBand
        Return GroupDetail
    End Function

    Public Sub New()
        InitializeComponent()

    End Sub

    Public Sub New(ByVal bOrd As Guid)

        InitializeComponent()
        ' Restricts the collection to the one order whose Oid equals bOrd.
        Me.Orders.Criteria = CriteriaOperator.Parse("Oid = ?", bOrd)
        ' Loading is enabled before Load so the filtered order is fetched when the report is
        ' constructed.
        Me.Orders.LoadingEnabled = True
        Me.Orders.Load()
    End Sub
End Class
