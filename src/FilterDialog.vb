Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraEditors

''' <summary>
''' Dialog hosting a FilterControl bound to a grid, which relays the control's value-editor event to
''' outside subscribers.
''' </summary>
Public NotInheritable Class FilterDialog
    Friend Delegate Sub ValueEditorHandler(sender As DevExpress.XtraEditors.FilterControl, e As DevExpress.XtraEditors.Filtering.ShowValueEditorEventArgs)

    ''' <summary>
    ''' Raised once for each BeforeShowValueEditor of the FilterControl; callers attach through
    ''' AddValueEditorHandler.
    ''' </summary>
    Friend Event ShowingEditor As ValueEditorHandler

    Private _grid As DevExpress.XtraGrid.GridControl

    Friend Property mGrid As DevExpress.XtraGrid.GridControl
        Get
            Return _grid
        End Get
        Set(value As DevExpress.XtraGrid.GridControl)
            _grid = value
            ' Setting the grid as source is what fills the filter with that grid's columns.
            Me.FilterControl.SourceControl = _grid
        End Set
    End Property

    ''' <summary>
    ''' Subscribers get the very same args object the FilterControl passed in.
    ''' </summary>
    Private Sub BeforeShowValueEditor_FilterRow(sender As Object, e As DevExpress.XtraEditors.Filtering.ShowValueEditorEventArgs) Handles FilterControl.BeforeShowValueEditor
        ' The cast holds because this handler only receives FilterControl events; with no
        ' subscriber, RaiseEvent does nothing.
        RaiseEvent ShowingEditor(CType(sender, DevExpress.XtraEditors.FilterControl), e)
    End Sub

    Friend Function GetFilterControl() As DevExpress.XtraEditors.FilterControl
        Return FilterControl
    End Function

    ''' <summary>
    ''' Goes through mGrid rather than _grid so the FilterControl source is rebound as well.
    ''' </summary>
    Friend Sub SetGridControl(ByVal grid As DevExpress.XtraGrid.GridControl)
        mGrid = grid
    End Sub

    Friend Sub AddValueEditorHandler(ByVal handler As ValueEditorHandler)
        AddHandler ShowingEditor, handler
    End Sub

    ''' <summary>
    ''' Removes a handler only if it matches one added before, by method and target; otherwise
    ''' nothing happens.
    ''' </summary>
    Friend Sub RemoveValueEditorHandler(ByVal handler As ValueEditorHandler)
        RemoveHandler ShowingEditor, handler
    End Sub

End Class
