' Defines a sealed form class whose constructor only calls InitializeComponent.
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Grid

Public NotInheritable Class DashboardForm

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
