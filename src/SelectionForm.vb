''' <summary>
''' Lists the articles that match more than one supplier row; GetCheckedGids returns the gids of the ticked
''' ones, which the caller leaves out of the update.
''' </summary>
Public Class SelectionForm
    Inherits SimpleDialog

    Private ReadOnly ItemList As New DevExpress.XtraEditors.CheckedListBoxControl With {.Dock = DockStyle.Fill, .CheckOnClick = True, .DisplayMember = "descrizione"}

    Public Sub New(ByVal items As IEnumerable(Of CaltevexCom.memMaps.tooMuch))
        Text = "Articoli da escludere"
        For Each item In items
            ItemList.Items.Add(item)
        Next
        Body.Controls.Add(ItemList)
        Body.SetColumnSpan(ItemList, 2)
        ClientSize = New Size(480, 400)
    End Sub

    Friend Function GetCheckedGids() As List(Of String)
        Return ItemList.CheckedItems.OfType(Of CaltevexCom.memMaps.tooMuch)().Select(Function(i) i.gid.ToString()).ToList()
    End Function
End Class
