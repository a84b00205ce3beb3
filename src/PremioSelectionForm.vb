''' <summary>
''' A modal picker that returns the gid of a chosen premium row. Text typed in the search box
''' filters the grid live, and the navigation keys are passed on to the grid so focus can stay in
''' the search box. Enter, the confirm button or a double-click on a row stores that row's gid and
''' closes with OK. Escape closes with Abort and the cancel button closes with Cancel, and neither
''' changes the stored id. The caller may preset the id with SetSelectedGid and reads it with
''' GetSelectedGid after the dialog closes.
''' </summary>
Public NotInheritable Class PremioSelectionForm
    Private id As Guid = Guid.Empty
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub filtro_EditValueChanged(sender As Object, e As EventArgs) Handles SearchBox.EditValueChanged
        ' Each edit reapplies the grid's find filter with the whole current text, so the rows
        ' narrow as the user types.
        ResultsView.ApplyFindFilter(SearchBox.Text)
    End Sub
    ''' <summary>
    ''' Arrow and page keys are marked handled so the search box keeps focus while the grid's
    ''' focused row moves.
    ''' </summary>
    Private Sub filtro_KeyDown(sender As Object, e As KeyEventArgs) Handles SearchBox.KeyDown
        Select Case e.KeyCode
            Case Keys.Down
                ResultsView.MoveNext()
                e.Handled = True
            Case Keys.PageDown
                Dim grVi As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridViewInfo = ResultsView.GetViewInfo()
                ' The step is the visible row count minus two, so 12 visible rows moves the focus
                ' 10 rows down.
                ResultsView.MoveBy(grVi.RowsInfo.Count - 2)
                e.Handled = True
            Case Keys.Up
                ResultsView.MovePrev()
                e.Handled = True
            Case Keys.PageUp
                Dim grVi As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridViewInfo = ResultsView.GetViewInfo()
                ResultsView.MoveBy(-(grVi.RowsInfo.Count - 2))
                e.Handled = True
            Case Keys.Enter
                e.Handled = True
                seleziona()
            Case Keys.Escape
                Me.DialogResult = Windows.Forms.DialogResult.Abort
            Case Keys.Space
                ' The text is wrapped in the resource format only when it does not already contain
                ' the marker string, and the caret is then placed just before the last character.
                If Not SearchBox.Text.Contains(ResourceStringResolver.GetString(358618330)) Then
                    SearchBox.EditValue = String.Format(ResourceStringResolver.GetString(358920782), SearchBox.Text)
                    SearchBox.SelectionStart = SearchBox.Text.Length - 1
                End If
        End Select
    End Sub
    Private Sub GridView1_DoubleClick(sender As Object, e As EventArgs) Handles ResultsView.DoubleClick
        Dim info As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo
        Dim gpos As Point = ResultsView.GridControl.PointToClient(Control.MousePosition)
        info = ResultsView.CalcHitInfo(gpos)
        ' Clicks on headers or empty space select nothing and leave the dialog open.
        If info.InRow OrElse info.InRowCell Then
            Dim r As CALTEVEX.COM.dati.fidelityPremio = ResultsView.GetRow(info.RowHandle)
            id = r.gid
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub
    Private Sub seleziona()
        ' With no focused row nothing is stored and the dialog stays open.
        If ResultsView.GetFocusedRow IsNot Nothing Then
            Dim r As CALTEVEX.COM.dati.fidelityPremio = ResultsView.GetFocusedRow
            id = r.gid
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub
    Private Sub btEsci_click(sender As Object, e As EventArgs) Handles ConfirmButton.Click
        seleziona()
    End Sub
    Private Sub btSpegni_click(sender As Object, e As EventArgs) Handles CancelButton.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Public Function GetSelectedGid() As Guid
        Return id
    End Function
    Public Sub SetSelectedGid(id As Guid)
        Me.id = id
    End Sub
End Class
