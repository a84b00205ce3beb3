Imports DevExpress.XtraEditors

Partial Public NotInheritable Class InputDialog3
    Inherits MainForm

    ''' <summary>
    ''' Every Get accessor returns Nothing until InitializeComponent has run its Set calls.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

End Class
