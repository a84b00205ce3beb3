' Extends MainForm with spreadsheet ribbon controls and with a helper that adds a worksheet named
' "nuovotes" to the document returned by GetSpreadsheet.
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraSpreadsheet.UI

Partial Public NotInheritable Class SpreadsheetRibbonForm
    Inherits MainForm

    ''' <summary>
    ''' These WithEvents fields hold the ribbon's window group, the bar controller and numbered
    ''' command buttons, so their events can be handled with Handles clauses.
    ''' </summary>
    Friend WithEvents WindowGroup As DevExpress.XtraSpreadsheet.UI.WindowRibbonPageGroup
    Friend WithEvents BarController As DevExpress.XtraSpreadsheet.UI.SpreadsheetBarController
    Friend WithEvents CommandButton132 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem
    Friend WithEvents CommandButton133 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem
    Friend WithEvents CommandButton134 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem
    Friend WithEvents CommandButton135 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem
    Friend WithEvents CommandButton136 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Private Sub HandleLoad(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub

    Friend Sub AddWorksheet()
        ' The "Taglie" sheet is looked up by name before the new sheet is added.
        Dim taglieSheet As Worksheet = GetSpreadsheet.Document.Worksheets("Taglie")
        Dim newSheet As Worksheet = GetSpreadsheet.Document.Worksheets.Add("nuovotes")

    End Sub
End Class
