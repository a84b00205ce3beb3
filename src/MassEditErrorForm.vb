' Displays the given clsMassEditErrorItem list in a grid; the public constructor runs designer
' setup before binding the list.
Imports DevExpress.XtraEditors.Repository

Public NotInheritable Class MassEditErrorForm
    Dim errorItems As List(Of CaltevexCom.clsMassEditErrorItem)

    Private Sub New()
        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    Public Sub New(items As List(Of CaltevexCom.clsMassEditErrorItem))
        Me.New()
        errorItems = items
        GridControl1.DataSource = items

    End Sub
End Class
