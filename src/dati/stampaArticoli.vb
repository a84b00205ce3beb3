Namespace Global.CALTEVEX.COM.dati
    Public Class stampaArticoli
        Inherits BASE_ALL_DESC

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        ' The label prints make one record per article and never set its key: each gets a new one.
        Public Overrides Sub AfterConstruction()
            ' XPO calls AfterConstruction only for objects newly created in code, not for ones
            ' loaded from the database, so a stored gid is kept on load; the base call comes
            ' first, so the Guid below is the last value written.
            MyBase.AfterConstruction()
            gid = Guid.NewGuid()
        End Sub

        ''' <summary>
        ''' rptBarCode prints idArticolo, descrizione, Taglia, colore and listinoIvato from lists of
        ''' these records, and rptFrontalini prints descrizione, listinoIvato and prezzoPromozione,
        ''' so renaming one of these properties breaks the report bound to it.
        ''' </summary>
        Public Property qtaRelativa As Decimal
        Public Property idArticolo As String
        Public Property listinoIvato As Decimal
        Public Property prezzoPromozione As Decimal
        Public Property listinoPerUdm As Decimal
        Public Property Taglia As String
        Public Property colore As String
        Public Property genere As String
        Public Property genere_abbr As String
        Public Property produttore As String
        Public Property merceologica As String
        Public Property desCassa As String
        Public Property CodiceFornitore As String
        ''' <summary>
        ''' This field is Decimal, while the sconto class keeps its values as Integer, so a value
        ''' such as 12.5 fits here but not there.
        ''' </summary>
        Public Property sconto As Decimal
        Public Property puntiFidelity As Decimal
        Public Property composizione As String
        Public Property listino1 As Decimal
        Public Property listino2 As Decimal
        Public Property listino3 As Decimal
        Public Property etichettaPrezzoPerUdM As String
        Public Property siglaUnitaDiMisura As String
        <Size(SizeAttribute.Unlimited), ValueConverter(GetType(ImageValueConverter))>
        Public Property tImg As Image
        Public Property imgFileName As String
        Public Property A As Decimal
        Public Property D As Decimal
        Public Property L As Decimal
        Public Property P As Decimal
        Public Property desEstesa As String
        Public Property Fornitore As String
        Public Property stampaBuonoRitiro As Boolean
        Public Property nEtichette As Integer
        Public Property listinoNetto As Decimal
        Public Property promozione As String
        Public Property scontoL1 As Decimal
        Public Property scontoL2 As Decimal
        Public Property ScontoL3 As Decimal
        Public Property listinoPerUdmPromo As Decimal
        Public Property listinoPerUdM_1 As Decimal
        Public Property listinoPerUdM_2 As Decimal
        Public Property listinoPerUdM_3 As Decimal
        ''' <summary>
        ''' The confezione fields, PesoLordo, pesoNetto and numColli are nullable, so a record can
        ''' hold no value instead of 0, while the plain Decimal fields above always hold a number.
        ''' </summary>
        Public Property confezione_A As Decimal?
        Public Property confezione_D As Decimal?
        Public Property confezione_L As Decimal?
        Public Property confezione_P As Decimal?
        Public Property PesoLordo As Decimal?
        Public Property pesoNetto As Decimal?
        Public Property numColli As Integer?
    End Class
End Namespace
