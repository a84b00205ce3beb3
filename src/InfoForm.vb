''' <summary>Shows the program's name, version and where its data are.</summary>
Public Class InfoForm
    Inherits SimpleDialog

    Public Sub New()
        Text = "Informazioni"
        ' Name and version come from the application's assembly attributes.
        AddRow("Programma", New Label With {.Text = Application.ProductName, .AutoSize = True})
        AddRow("Versione", New Label With {.Text = Application.ProductVersion, .AutoSize = True})
        AddRow("Dati", New Label With {.Text = AppPaths.GetDatabaseFile(), .AutoSize = True})
        ' Every row is a read-only label, so the cancel button is hidden.
        CancelDialogButton.Visible = False
        ClientSize = New Size(440, 150)
    End Sub
End Class
