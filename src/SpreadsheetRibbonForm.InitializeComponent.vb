' The spreadsheet window's designer part: the spreadsheet filling the form, and its accessor.
Partial Public NotInheritable Class SpreadsheetRibbonForm
    Inherits MainForm

    Private Shadows Sub InitializeComponent()
        Components = New System.ComponentModel.Container()
        Spreadsheet = New DevExpress.XtraSpreadsheet.SpreadsheetControl() With {.Dock = DockStyle.Fill}
        ClientSize = New Size(900, 600)
        Controls.Add(Spreadsheet)
        Spreadsheet.BringToFront()
    End Sub

    Friend Function GetSpreadsheet() As DevExpress.XtraSpreadsheet.SpreadsheetControl
        Return Spreadsheet
    End Function
End Class
