''' <summary>The sheet of a purchase order: number, supplier, totals and the ordered rows.</summary>
Public Class OrderSheetReport
    Inherits SimpleReport

    Private ReadOnly RowsDetail As DevExpress.XtraReports.UI.DetailBand

    Public Sub New(ByVal orderId As Guid)
        MyBase.New("Ordine", "numOrdine", "fornitore.descrizione", "totaleIvato", "note")
        RowsDetail = AddRows("ordineRigs", "idArticolo.idArticolo", "descrizione", "qtaOrdinata")
        DataSource = New DevExpress.Xpo.XPCollection(Of CALTEVEX.COM.dati.ordineTes)(New DevExpress.Xpo.Session(), DevExpress.Data.Filtering.CriteriaOperator.Parse("gid = ?", orderId))
    End Sub

    ''' <summary>The band of the order's rows, whose sort fields order them.</summary>
    Public Function GetDetailBand() As DevExpress.XtraReports.UI.DetailBand
        Return RowsDetail
    End Function
End Class
