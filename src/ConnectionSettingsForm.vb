''' <summary>Shows the database file and the connection string the program uses.</summary>
Public Class ConnectionSettingsForm
    Inherits SimpleDialog

    Public Sub New()
        Text = "Connessione"
        AddRow("Database", New DevExpress.XtraEditors.TextEdit With {.Text = AppPaths.GetDatabaseFile(), .ReadOnly = True})
        AddRow("Connessione", New DevExpress.XtraEditors.TextEdit With {.Text = AppPaths.GetDatabaseConnectionString(), .ReadOnly = True})
        CancelDialogButton.Visible = False
    End Sub
End Class
