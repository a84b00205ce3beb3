''' <summary>Asks the user to confirm the change of the data folder: OK confirms, Cancel leaves it.</summary>
Public Class ConfirmationForm
    Inherits SimpleDialog

    Public Sub New()
        Text = "Conferma"
        AddRow("", New Label With {.Text = "Confermare il nuovo percorso dei dati?", .AutoSize = True})
        ClientSize = New Size(380, 120)
    End Sub
End Class
