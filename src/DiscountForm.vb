''' <summary>Asks for a quantity (the amount typed on the keypad); GetSelectedQuantity and GetAmount return it.</summary>
Public Class DiscountForm
    Inherits SimpleDialog

    Private ReadOnly QuantityEdit As New DevExpress.XtraEditors.SpinEdit

    Public Sub New()
        Text = "Quantità"
        AddRow("Quantità", QuantityEdit)
        QuantityEdit.EditValue = 1D
        ClientSize = New Size(320, 110)
    End Sub

    Public Function GetSelectedQuantity() As Decimal
        Return CDec(If(QuantityEdit.EditValue, 0D))
    End Function

    Public Function GetAmount() As Decimal
        Return GetSelectedQuantity()
    End Function
End Class
