''' <summary>
''' Edits one value of a document row (discount, price or quantity, named by the caption) for the
''' article shown; for a discount it also asks whether it is a percentage on the whole document
''' and whether it is on the list price.
''' </summary>
Public Class DiscountDialog2
    Inherits SimpleDialog

    Private ReadOnly ValueEdit As New DevExpress.XtraEditors.SpinEdit
    Private ReadOnly PercentCheck As New DevExpress.XtraEditors.CheckEdit With {.Text = "Percentuale su tutto il documento"}
    Private ReadOnly ListPriceCheck As New DevExpress.XtraEditors.CheckEdit With {.Text = "Sconto sul listino", .Checked = True}
    Friend ReadOnly barraSpaziatore As New DevExpress.XtraEditors.CheckEdit With {.Text = "Ricalcola"}

    Public Sub New(ByVal articleCode As String, ByVal description As String, ByVal caption As String, ByVal value As Decimal, ByVal isPrice As Boolean)
        Text = articleCode & " - " & description
        AddRow(caption, ValueEdit)
        AddRow("", PercentCheck)
        AddRow("", ListPriceCheck)
        AddRow("", barraSpaziatore)
        ValueEdit.EditValue = value
        barraSpaziatore.Visible = isPrice
        ClientSize = New Size(420, 200)
    End Sub

    Friend ReadOnly Property sconto As Decimal
        Get
            Return CDec(If(ValueEdit.EditValue, 0D))
        End Get
    End Property

    Friend ReadOnly Property valorePercentuale As Boolean
        Get
            Return PercentCheck.Checked
        End Get
    End Property

    Friend ReadOnly Property verificaImporto As SalesDiscounts.DiscountMode
        Get
            Return If(ListPriceCheck.Checked, SalesDiscounts.DiscountMode.scontoListino, CType(-1, SalesDiscounts.DiscountMode))
        End Get
    End Property
End Class
