''' <summary>Picks one or more cups from the list; GetSelectedCoppe returns the ticked ones.</summary>
Public Class CoppaSelectionForm
    Inherits SimpleDialog

    ''' <summary>
    ''' Each item shows its "descrizione" value, and CheckOnClick ticks an item with a single click.
    ''' </summary>
    Private ReadOnly CoppaList As New DevExpress.XtraEditors.CheckedListBoxControl With {.Dock = DockStyle.Fill, .CheckOnClick = True, .DisplayMember = "descrizione"}

    Public Sub New(ByVal coppe As IEnumerable)
        Text = "Coppe"
        For Each c In coppe
            CoppaList.Items.Add(c)
        Next
        Body.Controls.Add(CoppaList)
        Body.SetColumnSpan(CoppaList, 2)
        ClientSize = New Size(360, 400)
    End Sub

    Public Function GetSelectedCoppe() As List(Of CALTEVEX.COM.dati.coppa)
        ' OfType keeps only ticked items that are coppa objects, so ticked items of any other type
        ' given to the constructor are left out.
        Return CoppaList.CheckedItems.OfType(Of CALTEVEX.COM.dati.coppa)().ToList()
    End Function
End Class
