''' <summary>
''' The same view row with the article's bar code, for the detailed view.
''' </summary>
<NonPersistent>
Public Class VendutoPerFornitoreEMarcaWIthBarCode
    Inherits VendutoPerFornitoreEMarca

    Public Sub New(session As Session)
        MyBase.New(session)
    End Sub

    Public Property barcode As String
End Class
