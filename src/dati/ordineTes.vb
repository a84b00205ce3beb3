Imports DevExpress.Xpo

Namespace Global.CALTEVEX.COM.dati
    Public Class ordineTes
        Inherits BASE_ALL

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        Public Property chiuso As Boolean
        Public Property fornitore As fornitore
        Public Property azienda As Company
        Public Property numOrdine As Integer
        Public Property totaleIvato As Decimal
        Public Property totaleNetto As Decimal
        Public Property totaleListinoIvato As Decimal
        Public Property totaleListinoNetto As Decimal
        Public Property note As String
        Public Property commessa As String
        Public Property data_emissione As Date
        Public Property eSerie As String
        Public Property IsLoading As Boolean

        <Association("ordineTes-ordineRigs")>
        Public ReadOnly Property ordineRigs As XPCollection(Of ordineRig)
            Get
                Return GetCollection(Of ordineRig)("ordineRigs")
            End Get
        End Property
    End Class
End Namespace
