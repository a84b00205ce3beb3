' An exception type whose message comes from a fixed resource string id passed to its
' AppException2 base.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Grid

Public NotInheritable Class DataFolderSection
    Inherits AppException2
    Public Sub New()
        MyBase.New(ResourceStringResolver.GetString(358617637))
    End Sub
End Class
