' Sealed report class whose constructor calls InitializeComponent; imports DevExpress XtraReports.
Imports DevExpress.XtraReports.UI

Public NotInheritable Class InventoryReport

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
