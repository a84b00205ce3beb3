Imports DevExpress.Xpo

Namespace Global.CALTEVEX.COM.dati
    Public Class ordineRig
        Inherits BASE_ALL

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        <Association("articolo-ordineRigs")>
        Public Property articolo As articolo
        Public Property qtaConsegnata As Decimal
        Public Property qtaOrdinata As Decimal
        <Association("ordineTes-ordineRigs")>
        Public Property ordine As ordineTes
        Public Property nRiga As Integer
        Public Property caricato As Boolean
        Public Property labels As Boolean

        <Association("ordineRig-ordineLotti")>
        Public ReadOnly Property ordineLotti As XPCollection(Of ordineLotto)
            Get
                Return GetCollection(Of ordineLotto)("ordineLotti")
            End Get
        End Property
    End Class
End Namespace
