''' <summary>The page of the fidelity cards: the customers that hold a card, with their card number.</summary>
Public Class FidelityCardForm
    Inherits DevExpress.XtraEditors.XtraUserControl

    Public Sub New()
        Dim grid As New DevExpress.XtraGrid.GridControl With {.Dock = DockStyle.Fill}
        Dim view As New DevExpress.XtraGrid.Views.Grid.GridView
        view.OptionsBehavior.Editable = False
        grid.MainView = view
        grid.DataSource = New DevExpress.Xpo.XPCollection(Of CALTEVEX.COM.dati.cliente)(New DevExpress.Xpo.Session(), DevExpress.Data.Filtering.CriteriaOperator.Parse("[tessera] Is Not Null And [tessera] <> ''"))
        Controls.Add(grid)
    End Sub
End Class
