''' <summary>Asks the quantity to order for the articles named in the caption; the first typed character starts the value.</summary>
Public Class QuantityDialog
    Inherits SimpleDialog

    Private ReadOnly QuantityEdit As New DevExpress.XtraEditors.TextEdit

    Public Sub New(ByVal caption As String, ByVal firstCharacter As String)
        Text = "Quantità"
        AddRow("", New Label With {.Text = caption, .AutoSize = True})
        AddRow("Quantità", QuantityEdit)
        QuantityEdit.Text = If(IsNumeric(firstCharacter), firstCharacter, "1")
        ClientSize = New Size(380, 130)
    End Sub

    ''' <summary>The quantity typed, 0 when it is not a number.</summary>
    Friend Function GetQuantity() As Decimal
        Dim value As Decimal
        Return If(Decimal.TryParse(QuantityEdit.Text, value), value, 0D)
    End Function
End Class
