Namespace Global.CALTEVEX.COM.dati
    ''' <summary>
    ''' Holds a document's billing and shipping details as plain values. It is attached to a docTes
    ''' through the "docTes-datiFatt" association, and because the other end is a collection, one
    ''' docTes can own several of these rows.
    ''' </summary>
    Public Class datiFattura
        Inherits BASE_ALL

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        ''' <summary>
        ''' Name, address, tax codes and the d-prefixed destination fields are stored as text here
        ''' rather than read from the customer record, so nothing in this class updates them when
        ''' the customer changes.
        ''' </summary>
        Public Property ragioneSociale1 As String
        Public Property indirizzo As String
        Public Property CAP As String
        Public Property city As String
        Public Property provincia As String
        Public Property Nazione As String
        Public Property PIVA As String
        Public Property CF As String
        Public Property destinazioneAlt1 As String
        Public Property destinazioneAlt2 As String
        Public Property destinazioneAlt3 As String
        Public Property dCAP As String
        Public Property dCity As String
        Public Property dProv As String
        ''' <summary>
        ''' The association name must match docTes.datiFatt exactly; setting this reference adds the
        ''' row to that collection.
        ''' </summary>
        <Association("docTes-datiFatt")>
        Public Property idDocTes As docTes
        Public Property email As String
        ''' <summary>
        ''' Stored as String, unlike dataRitiro, so it is neither parsed nor checked as a date.
        ''' </summary>
        Public Property dataTrasporto As String
        Public Property tipoDocumento As String
        Public Property nomeAgente As String
        Public Property desPagamento As String
        Public Property desBanca As String
        Public Property s1 As Decimal
        Public Property d1 As Date?
        Public Property s2 As Decimal
        Public Property d2 As Date?
        Public Property s3 As Decimal
        Public Property d3 As Date?
        Public Property s4 As Decimal
        Public Property d4 As Date?
        Public Property s5 As Decimal
        Public Property d5 As Date?
        Public Property s6 As Decimal
        Public Property d6 As Date?
        Public Property r1Desc As String
        Public Property r1Ivato As Decimal
        Public Property r1Netto As Decimal
        Public Property causaleTrasporto As String
        Public Property aspettoBeni As String
        Public Property peso As String
        Public Property trasportoACura As String
        Public Property porto As String
        Public Property desVettore As String
        ''' <summary>
        ''' Not nullable, so an unset value reads as the Date default rather than Nothing.
        ''' </summary>
        Public Property dataRitiro As Date
        Public Property nColli As String
        ''' <summary>
        ''' Kept alongside desVettore; the reference and the text are stored separately and nothing
        ''' here keeps them in step.
        ''' </summary>
        Public Property idVettore As vettore
        Public Property riassuntoFidelity As String
    End Class
End Namespace
