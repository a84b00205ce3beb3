' Defines a validation rule that passes a TextEdit only when its value converts to a Decimal above
' zero, plus an empty SearchForm partial class over MainForm.
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors

Public NotInheritable Class PositiveAmountRule
    Inherits ValidationRule
    Public Overrides Function Validate(ByVal editControl As Control, ByVal e As Object) As Boolean
        Dim myEdit As TextEdit = CType(editControl, TextEdit)
        If myEdit Is Nothing Then
            Return False
        End If

        If String.IsNullOrWhiteSpace(myEdit.Text) Then
            Return False
        End If

        Try
            ' A failed conversion drops to the Catch and fails validation; for example, 12.5
            ' passes and 0 fails.
            Dim val As Decimal = CType(myEdit.EditValue, Decimal)
            If val <= 0 Then
                Return False
            End If
            Return True
        Catch
            Return False
        End Try
    End Function
End Class

Partial Public NotInheritable Class SearchForm
    Inherits MainForm

End Class
