''' <summary>Lists the articles that could not be put in a promotion, with the reason of each.</summary>
Public Class ConflictForm
    Inherits SimpleDialog

    Friend Sub New(ByVal errors As List(Of clsPromozioniErroriDiInserimento))
        Text = "Articoli non inseriti"
        AddGrid(errors)
        CancelDialogButton.Visible = False
    End Sub
End Class
