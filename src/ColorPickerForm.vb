''' <summary>
''' Shows the rows of a caller-supplied XPO collection in a grid, and returns the ones the user
''' selects as colore objects. A search box filters the grid as the user types and passes navigation
''' keys on to it, so the user can move through rows without leaving the box. Pressing OK adds each
''' selected grid row to a list and closes the dialog with OK only if that list is not empty. The
''' caller then reads the list through GetSelectedColors.
''' </summary>
Public NotInheritable Class ColorPickerForm

    Dim xpc As DevExpress.Xpo.XPCollection = Nothing
    Private listcolor As List(Of CALTEVEX.COM.dati.colore) = Nothing

    Public Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InizializzaComponente().
        listcolor = New List(Of CALTEVEX.COM.dati.colore)
    End Sub
    ''' <summary>
    ''' Only this constructor binds the grid. LoadingEnabled on Colors is switched off before the
    ''' collection becomes the data source.
    ''' </summary>
    Public Sub New(xpc As DevExpress.Xpo.XPCollection)
        Me.New()

        Me.Colors.LoadingEnabled = False

        Me.xpc = xpc
        Me.GridControl.DataSource = Me.xpc
    End Sub
    Private Sub TextEditSearch_EditValueChanged(sender As Object, e As EventArgs) Handles SearchEdit.EditValueChanged
        GridView.ApplyFindFilter(SearchEdit.Text)
    End Sub

    Private Sub TextEditSearch_KeyDown(sender As Object, e As KeyEventArgs) Handles SearchEdit.KeyDown

        Select Case (e.KeyCode)
            Case Keys.Down
                GridView.MoveNext()
                e.Handled = True
                Exit Select
            Case Keys.Next
                Dim GridViewView As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridViewInfo = DirectCast(GridView.GetViewInfo(), DevExpress.XtraGrid.Views.Grid.ViewInfo.GridViewInfo)
                ' Page Down jumps by the laid-out row count minus two, so 12 rows of view info
                ' move the focus 10 rows.
                GridView.MoveBy(GridViewView.RowsInfo.Count - 2)
                e.Handled = True
                Exit Select
            Case Keys.Up
                GridView.MovePrev()
                e.Handled = True
                Exit Select
            Case Keys.Prior
                Dim GridViewView As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridViewInfo = DirectCast(GridView.GetViewInfo(), DevExpress.XtraGrid.Views.Grid.ViewInfo.GridViewInfo)
                ' Page Up uses the same count, negated.
                GridView.MoveBy(-(GridViewView.RowsInfo.Count - 2))
                e.Handled = True
                Exit Select
            Case Keys.Escape
                ' Setting DialogResult closes the form when it is shown modally.
                Me.DialogResult = DialogResult.Abort
                Exit Select
        End Select

    End Sub

    Private Sub ColorPickerForm_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' BeginInvoke postpones the focus call until after the Shown handler returns.
        Me.BeginInvoke(DirectCast(Sub()
                                      Me.LayoutControl.FocusHelper.FocusElement(Me.SearchEditItem, True)
                                      Exit Sub
                                  End Sub, Windows.Forms.MethodInvoker))
    End Sub

    Private Sub SimpleButtonOk_Click(sender As Object, e As EventArgs) Handles OkButton.Click
        For Each i_index As Integer In Me.GridView.GetSelectedRows

            Try
                listcolor.Add(TryCast(Me.GridView.GetRow(i_index), CALTEVEX.COM.dati.colore))
            Catch ex As Exception
                Dim reporter As New ErrorReporter(Me.Name, ex, "SimpleButtonOk_Click")
                reporter.ShowErrorDialog(True)
            End Try

        Next i_index
        ' With nothing selected, DialogResult stays unset and the dialog remains open.
        If listcolor.Count > 0 Then
            Me.DialogResult = DialogResult.OK
        End If
    End Sub

    Public Function GetSelectedColors() As List(Of CALTEVEX.COM.dati.colore)
        ' This returns the form's own list rather than a copy.
        Return listcolor
    End Function
End Class
