''' <summary>
''' Asks over which document rows a remaining discount is spread; GetSelectedArticles returns the
''' Oid of each ticked row.
''' </summary>
Public Class DiscountDialog
    Inherits SimpleDialog

    Private ReadOnly RowList As New DevExpress.XtraEditors.CheckedListBoxControl With {.Dock = DockStyle.Fill, .CheckOnClick = True, .DisplayMember = "descrizione"}

    Public Sub New(ByVal discount As Decimal, ByVal rows As IEnumerable(Of CaltevexCom.tmp.tmpDoc))
        Text = "Sconto da ripartire: " & discount.ToString("C")
        For Each row In rows
            RowList.Items.Add(row, True)
        Next
        Body.Controls.Add(RowList)
        Body.SetColumnSpan(RowList, 2)
        ClientSize = New Size(480, 400)
    End Sub

    Public Function GetSelectedArticles() As List(Of Integer)
        Return RowList.CheckedItems.OfType(Of CaltevexCom.tmp.tmpDoc)().Select(Function(r) r.Oid).ToList()
    End Function
End Class
