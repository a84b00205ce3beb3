Namespace Global.CALTEVEX.COM.dati
    ''' <summary>
    ''' Stores a promotion: type and subtype codes, a discount, a date range, a target customer
    ''' type, buy-and-pay counts, fidelity points, card and mix flags, and minimum-piece thresholds.
    ''' It owns its article rows through promozione-articoli.
    ''' </summary>
    Public Class promozione
        Inherits BASE_ALL_DESC

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        Public Property tipo As Integer
        Public Property sconto As Decimal
        Public Property dataFine As Date
        Public Property dataInizio As Date
        Public Property subTipo As Integer
        Public Property idTipoCliente As tipoCliente
        Public Property tipoSconto As Integer
        ''' <summary>
        ''' prendi and paghi are stored as plain counts, and this class applies no rule between
        ''' them.
        ''' </summary>
        Public Property prendi As Integer
        Public Property paghi As Integer
        Public Property puntiFidelity As Decimal
        Public Property soloConTessera As Boolean
        Public Property mixMatch As Boolean
        Public Property descrizioneCassa As String
        Public Property minPezziTrigger As Integer
        Public Property minPezzi As Integer

        ''' <summary>
        ''' Holds the promozioneArticolo rows whose idPromozione points at this promotion. Each row
        ''' carries its own price, discount and points.
        ''' </summary>
        <Association("promozione-articoli")>
        Public ReadOnly Property articoli As XPCollection(Of promozioneArticolo)
            Get
                Return GetCollection(Of promozioneArticolo)("articoli")
            End Get
        End Property
    End Class
End Namespace
