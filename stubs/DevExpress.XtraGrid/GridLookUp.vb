' Stand-in for the DevExpress grid lookup editors (GridLookUpEdit, SearchLookUpEdit and their repository items): lookups
' whose pop-up is a grid view, kept here beside the grid views. The view shows the editor's rows, with the row of its
' value focused.

Namespace DevExpress.XtraEditors
    Public Class GridLookUpEdit
        Inherits LookUpEditBase
        Public Sub New(Optional item As RepositoryItem = Nothing)
            MyBase.New(item)
        End Sub
        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemGridLookUpEdit()
        End Function
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)> Public Shadows ReadOnly Property Properties As RepositoryItemGridLookUpEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemGridLookUpEdit)
            End Get
        End Property
        ''' <summary>The visible columns of the pop-up view, when it has them.</summary>
        Protected Overrides Function PopupColumns() As List(Of KeyValuePair(Of String, String))
            Dim cols As New List(Of KeyValuePair(Of String, String))
            For Each c In Properties.View.Columns
                If c.Visible AndAlso Not String.IsNullOrEmpty(c.FieldName) Then cols.Add(New KeyValuePair(Of String, String)(c.FieldName, If(c.Caption, c.FieldName)))
            Next
            Return If(cols.Count > 0, cols, MyBase.PopupColumns())
        End Function
        ''' <summary>Before the change is told, the pop-up view shows the editor's rows and focuses the chosen one.</summary>
        Protected Overrides Sub OnEditValueChanged()
            Dim view = Properties.View
            view.SetSource(Properties.DataSource, "")
            Dim row = Properties.GetDataSourceRowByKeyValue(EditValue)
            view.FocusedRowHandle = Enumerable.Range(0, view.RowCount).Where(Function(i) view.GetRow(i) Is row AndAlso row IsNot Nothing).DefaultIfEmpty(XtraGrid.GridControl.InvalidRowHandle).First()
            MyBase.OnEditValueChanged()
        End Sub
    End Class

    Public Class SearchLookUpEdit
        Inherits GridLookUpEdit
        Public Sub New(Optional item As RepositoryItem = Nothing)
            MyBase.New(item)
        End Sub
        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemSearchLookUpEdit()
        End Function
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)> Public Shadows ReadOnly Property Properties As RepositoryItemSearchLookUpEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemSearchLookUpEdit)
            End Get
        End Property
        Protected Overrides ReadOnly Property ShowSearchBox As Boolean
            Get
                Return True
            End Get
        End Property
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Repository
    Public Class RepositoryItemGridLookUpEdit
        Inherits RepositoryItemLookUpEditBase
        ''' <summary>The grid view shown in the pop-up; a plain one until the designer gives its own.</summary>
        Public Property View As GridView = New GridView()
        Public Overrides Function CreateEditor() As BaseEdit
            Return New GridLookUpEdit(Me)
        End Function
    End Class
    Public Class RepositoryItemSearchLookUpEdit
        Inherits RepositoryItemGridLookUpEdit
        Public Overrides Function CreateEditor() As BaseEdit
            Return New SearchLookUpEdit(Me)
        End Function
    End Class
End Namespace
