''' <summary>
''' Holds an empty sealed class and a sealed form that edits a single decimal value in the txt
''' editor, with typed text converted by ViewHelpers.ParseCurrencyEdit.
''' </summary>
Public NotInheritable Class EmptyForm

End Class
Public NotInheritable Class ValueEditForm

    Public Sub New()
        MyBase.New()
        InitializeComponent()

        ' This runs after InitializeComponent, because the from-date and to-date bar items must
        ' exist before they can be hidden.
        Me.GetFromDateItem().Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.GetToDateItem().Visibility = DevExpress.XtraBars.BarItemVisibility.Never

    End Sub


    Private Sub txt_ParseEditValue(sender As Object, e As DevExpress.XtraEditors.Controls.ConvertEditValueEventArgs) Handles txt.ParseEditValue

        ViewHelpers.ParseCurrencyEdit(e)
    End Sub

    Public Function GetDecimalValue() As Decimal
        ' This relies on the ParseEditValue handler having left EditValue holding a value that
        ' CDec can convert.
        Return CDec(txt.EditValue)
    End Function
    Public Sub SetDecimalValue(ByVal value As Decimal)
        txt.EditValue = value
    End Sub

End Class
