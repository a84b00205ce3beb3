Namespace Global.CALTEVEX.COM.dati
    ''' <summary>
    ''' Stores an external repair lab record with barcode, type, contact name, email, phone, city,
    ''' postcode and an sku string.
    ''' </summary>
    Public Class riparazioneLaboratorio
        Inherits BASE_ALL_DESC

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        Public Property barcode As String
        Public Property tipo As String
        Public Property nominativo As String
        Public Property email As String
        Public Property telefono As String
        Public Property citta As String
        Public Property cap As String
        Public Property sku As String
    End Class
End Namespace
