''' <summary>
''' The plain dialog that the small screens build on: a column of captioned editors (or a grid)
''' over OK and Cancel buttons; OK and Cancel close the dialog with their DialogResult.
''' </summary>
Public Class SimpleDialog
    Inherits MainForm

    Protected ReadOnly Body As New TableLayoutPanel With {.Dock = DockStyle.Fill, .ColumnCount = 2, .AutoScroll = True, .Padding = New Padding(8)}
    Protected ReadOnly OkButton As New DevExpress.XtraEditors.SimpleButton With {.Text = "OK", .DialogResult = DialogResult.OK, .Width = 100}
    Protected ReadOnly CancelDialogButton As New DevExpress.XtraEditors.SimpleButton With {.Text = "Annulla", .DialogResult = DialogResult.Cancel, .Width = 100}

    Friend Sub New()
        Dim buttons As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .FlowDirection = FlowDirection.RightToLeft, .Height = 40, .Padding = New Padding(4)}
        buttons.Controls.Add(CancelDialogButton)
        buttons.Controls.Add(OkButton)
        Body.ColumnStyles.Add(New ColumnStyle(SizeType.AutoSize))
        Body.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100))
        Controls.Add(Body)
        Controls.Add(buttons)
        AcceptButton = OkButton
        CancelButton = CancelDialogButton
        StartPosition = FormStartPosition.CenterParent
        ClientSize = New Size(480, 260)
        SetAutoMaximized(True)
    End Sub

    ''' <summary>Adds a row: the caption on the left, the editor filling the rest.</summary>
    Protected Function AddRow(Of T As Control)(ByVal caption As String, ByVal editor As T) As T
        Body.Controls.Add(New Label With {.Text = caption, .AutoSize = True, .Anchor = AnchorStyles.Left})
        editor.Anchor = AnchorStyles.Left Or AnchorStyles.Right
        Body.Controls.Add(editor)
        Return editor
    End Function

    ''' <summary>Adds a read-only grid over both columns that shows the rows of the data source.</summary>
    Protected Function AddGrid(ByVal dataSource As Object) As DevExpress.XtraGrid.Views.Grid.GridView
        Dim grid As New DevExpress.XtraGrid.GridControl With {.Dock = DockStyle.Fill}
        Dim view As New DevExpress.XtraGrid.Views.Grid.GridView
        view.OptionsBehavior.Editable = False
        grid.MainView = view
        grid.DataSource = dataSource
        While Body.RowStyles.Count < Body.Controls.Count \ 2
            Body.RowStyles.Add(New RowStyle(SizeType.AutoSize))
        End While
        Body.RowStyles.Add(New RowStyle(SizeType.Percent, 100))
        Body.Controls.Add(grid)
        Body.SetColumnSpan(grid, 2)
        ClientSize = New Size(720, 420)
        Return view
    End Function
End Class
