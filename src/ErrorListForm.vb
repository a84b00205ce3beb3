''' <summary>Lists the rows that an import or price update could not process, with the error of each.</summary>
Public Class ErrorListForm
    Inherits SimpleDialog

    Public Sub New(ByVal errors As List(Of clsErrore))
        Text = "Errori"
        AddGrid(errors)
        CancelDialogButton.Visible = False
    End Sub
End Class
