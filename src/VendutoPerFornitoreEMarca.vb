Imports DevExpress.Xpo

''' <summary>
''' Row of the sales-by-supplier-and-brand view: NonPersistent, its rows come from the view's query.
''' </summary>
<NonPersistent>
Public Class VendutoPerFornitoreEMarca
    Inherits XPLiteObject

    Public Sub New(session As Session)
        MyBase.New(session)
    End Sub

    Public Property codice As Integer
    Public Property numero As String
    Public Property marca As String
    Public Property per_sconto As Decimal
    Public Property txt_sconto As Decimal
    Public Property euro As Decimal
    Public Property giacenza As Decimal
    Public Property ultimoAcquisto As Date
    Public Property quantita As Decimal
    Public Property euro_post_subdivisione As Decimal
    Public Property pezzo_subdivisione As Decimal
    Public Property id_subdivisione As Integer
    Public Property progressivo As Integer
    Public Property obsoleto As Boolean
End Class
