Partial Class ExclusionDialog
    Inherits MainForm

    Friend WithEvents LayoutGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EmptySpaceItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutGroup3 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutGroup4 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutGroup5 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutItem37 As DevExpress.XtraLayout.LayoutControlItem
End Class
