' Shows an electronic invoice document's rows in a grid and saves them as an Excel 2007 workbook.
' The constructor binds the rows, Load selects them all, and Export writes only the selected rows,
' so any row the user deselects is left out.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting

Partial Public NotInheritable Class GridExportForm

    Friend Function GetGridControl() As DevExpress.XtraGrid.GridControl
        Return GridControl
    End Function
    Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Sub New(ByVal ivafe As CaltevexCom.clsFE_Document)
        ' Runs the designer setup first, so GridControl exists before its data source is set.
        Me.New()

        GridControl.DataSource = ivafe.righe
    End Sub
    Private Sub ExportButton_Click(sender As Object, e As EventArgs) Handles ExportButton.Click
        Dim dialog As New SaveFileDialog()

        Try

            ' Impostare il filtro appropriato.

            dialog.Filter = "Excel 2007 (*.xlsx)|*.xlsx"

            dialog.OverwritePrompt = True

            If dialog.ShowDialog(Me) = DialogResult.OK Then

                ' Imposta le opzioni di esportazione.

                Dim options As New XlsxExportOptions()
                options.SheetName = "FatturaElettronica"

                ' Raw data mode writes plain cell values without the grid's layout and formatting.
                options.RawDataMode = True
                GridView.OptionsPrint.PrintSelectedRowsOnly = True
                GridView.ExportToXlsx(dialog.FileName, options)

                ' On a form shown modally, this closes it and reports that a file was written;
                ' cancelling the save dialog leaves the form open.
                Me.DialogResult = DialogResult.OK
            End If
        Finally
            dialog.Dispose()
        End Try
    End Sub

    Private Sub GridExportForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        GridView.SelectAll()
    End Sub


End Class
