' Four XPO data classes, all marked NonPersistent so XPO creates no table for them, that only hold
' values assigned by callers. Most properties store into a private backing field through
' SetPropertyValue, which assigns the field passed ByRef and raises XPO's change notification
' under the given property name. A few are auto-properties that skip that step. No class computes
' anything: totals, margins and stock figures are exactly what the caller assigns. No property
' depends on another, so they can be filled in any order.
Imports DevExpress.Xpo

''' <summary>
''' Cash-entry row with a DateTime, a Decimal amount and a payment-type string; each setter routes
''' through SetPropertyValue, so a changed value raises a notification under the literal name given.
''' </summary>
<NonPersistent()> _
Public Class xpCassa
    Inherits DevExpress.Xpo.XPLiteObject

    Private _data As DateTime
    Public Property data() As DateTime
        Get
            Return _data
        End Get
        Set(ByVal value As DateTime)
            ' The name literal must match the property name exactly, because SetPropertyValue tags
            ' the change notification with it; a typo would report the change on a different or
            ' nonexistent property.
            SetPropertyValue("data", _data, value)
        End Set
    End Property
    Private _importo As Decimal

    Public Property importo() As Decimal
        Get
            Return _importo
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("importo", _importo, value)
        End Set
    End Property
    Private _tipoPagamento As String
    ''' <summary>
    ''' Size(100) declares a 100-character length for this string member in XPO's metadata.
    ''' </summary>
    <Size(100)> _
    Public Property tipoPagamento() As String
        Get
            Return _tipoPagamento
        End Get
        Set(value As String)
            SetPropertyValue("tipoPagamento", _tipoPagamento, value)
        End Set
    End Property

End Class

''' <summary>
''' Per-article revenue row holding an article key and description, a quantity, net and
''' VAT-inclusive totals, purchase-cost totals, three gain figures and a margin. Nothing here
''' derives one value from another; for example GuadagnoAcquisto is not computed from TotaleNettoIva
''' and TotaleAcquisto, so the caller must assign it.
''' </summary>
<NonPersistent()> _
Public Class xpReportRicavi
    Inherits DevExpress.Xpo.XPLiteObject

    <Size(100)> _
    Public Property idArticolo As String
        Get
            Return _idArticolo
        End Get
        Set(ByVal Value As String)
            ' Uses the generic SetPropertyValue(Of String) overload, unlike the Decimal setters
            ' below, which let the type be inferred; both forms assign the field passed ByRef.
            SetPropertyValue(Of String)("idArticolo", _idArticolo, Value)
        End Set
    End Property
    ''' <summary>
    ''' Size(SizeAttribute.Unlimited) removes the length limit here, whereas idArticolo above and
    ''' the descrizione of xpValorizzazioneEInventario are both capped at 100.
    ''' </summary>
    <Size(SizeAttribute.Unlimited)> _
    Public Property descrizione As String
        Get
            Return _descrizione
        End Get
        Set(Value As String)
            SetPropertyValue(Of String)("descrizione", _descrizione, Value)
        End Set
    End Property
    Private _qta As Decimal
    ''' <summary>
    ''' From here on the property names start with a capital letter, and each literal passed to
    ''' SetPropertyValue repeats that capitalised name.
    ''' </summary>
    Public Property Qta() As Decimal
        Get
            Return _qta
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("Qta", _qta, value)
        End Set
    End Property


    Private _totaleNettoIva As Decimal
    Public Property TotaleNettoIva() As Decimal
        Get
            Return _totaleNettoIva
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("TotaleNettoIva", _totaleNettoIva, value)
        End Set
    End Property
    Private _totaleIvato As Decimal
    Public Property TotaleIvato() As Decimal
        Get
            Return _totaleIvato
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("TotaleIvato", _totaleIvato, value)
        End Set
    End Property

    Private _totaleAcquisto As Decimal
    Public Property TotaleAcquisto() As Decimal
        Get
            Return _totaleAcquisto
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("TotaleAcquisto", _totaleAcquisto, value)
        End Set
    End Property

    Private _totaleAcquistoIvato As Decimal
    Public Property TotaleAcquistoIvato() As Decimal
        Get
            Return _totaleAcquistoIvato
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("TotaleAcquistoIvato", _totaleAcquistoIvato, value)
        End Set
    End Property

    Private _totaleAcquistoMedio As Decimal
    Public Property TotaleAcquistoMedio() As Decimal
        Get
            Return _totaleAcquistoMedio
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("TotaleAcquistoMedio", _totaleAcquistoMedio, value)
        End Set
    End Property

    Private _totaleAcquistoMedioIvato As Decimal
    Public Property TotaleAcquistoMedioIvato() As Decimal
        Get
            Return _totaleAcquistoMedioIvato
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("TotaleAcquistoMedioIvato", _totaleAcquistoMedioIvato, value)
        End Set
    End Property

    Private _totaleUltimoPrezzoAcquisto As Decimal
    Public Property TotaleUltimoPrezzoAcquisto() As Decimal
        Get
            Return _totaleUltimoPrezzoAcquisto
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("TotaleUltimoPrezzoAcquisto", _totaleUltimoPrezzoAcquisto, value)
        End Set
    End Property

    Private _totaleUltimoPrezzoAcquistoIvato As Decimal
    Public Property TotaleUltimoPrezzoAcquistoIvato() As Decimal
        Get
            Return _totaleUltimoPrezzoAcquistoIvato
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("TotaleUltimoPrezzoAcquistoIvato", _totaleUltimoPrezzoAcquistoIvato, value)
        End Set
    End Property

    Private _guadagnoAcquisto As Decimal
    Public Property GuadagnoAcquisto() As Decimal
        Get
            Return _guadagnoAcquisto
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("GuadagnoAcquisto", _guadagnoAcquisto, value)
        End Set
    End Property

    Private _guadagnoAcquistoMedio As Decimal
    Public Property GuadagnoAcquistoMedio() As Decimal
        Get
            Return _guadagnoAcquistoMedio
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("GuadagnoAcquistoMedio", _guadagnoAcquistoMedio, value)
        End Set
    End Property

    Private _guadagnoUltimoAcquisto As Decimal
    Public Property GuadagnoUltimoAcquisto() As Decimal
        Get
            Return _guadagnoUltimoAcquisto
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("GuadagnoUltimoAcquisto", _guadagnoUltimoAcquisto, value)
        End Set
    End Property
    Private _margine As Decimal
    Public Property Margine() As Decimal
        Get
            Return _margine
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("Margine", _margine, value)
        End Set
    End Property


    ''' <summary>
    ''' These backing fields for idArticolo and descrizione are declared after the properties that
    ''' use them; VB resolves class members regardless of order, so moving them changes nothing.
    ''' </summary>
    Private _idArticolo As String
    Private _descrizione As String

End Class

''' <summary>
''' Per-article stock-valuation row holding article and supplier codes, several Guid key fields,
''' purchase and list prices with and without VAT, and three Decimal quantity figures.
''' </summary>
<NonPersistent()> _
Public Class xpValorizzazioneEInventario
    Inherits DevExpress.Xpo.XPLiteObject

    Private _idArticolo As String
    <Size(100)> _
    Public Property idArticolo As String
        Get
            Return _idArticolo
        End Get
        Set(ByVal Value As String)
            ' In this setter and every explicit setter of this class, the property name given to
            ' SetPropertyValue comes from ResourceStringResolver.GetString with a numeric key
            ' instead of a literal, so the notification name depends on that lookup returning the
            ' matching string.
            SetPropertyValue(Of String)(ResourceStringResolver.GetString(358619109), _idArticolo, Value)
        End Set
    End Property
    Private _codiceFornitore As String
    <Size(100)> _
    Public Property codiceFornitore As String
        Get
            Return _codiceFornitore
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)(ResourceStringResolver.GetString(358632968), _codiceFornitore, Value)
        End Set
    End Property
    Private _descrizione As String
    <Size(100)> _
    Public Property descrizione As String
        Get
            Return _descrizione
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)(ResourceStringResolver.GetString(358618943), _descrizione, Value)
        End Set
    End Property
    Private _idMerceologica As Guid
    Public Property idMerceologica As Guid
        Get
            Return _idMerceologica
        End Get
        Set(ByVal Value As Guid)
            SetPropertyValue(Of Guid)(ResourceStringResolver.GetString(358632907), _idMerceologica, Value)
        End Set
    End Property
    Private _idProduttore As Guid
    Public Property idProduttore As Guid
        Get
            Return _idProduttore
        End Get
        Set(ByVal Value As Guid)
            SetPropertyValue(Of Guid)(ResourceStringResolver.GetString(358632942), _idProduttore, Value)
        End Set
    End Property
    Private _stagione As Guid
    Public Property stagione As Guid
        Get
            Return _stagione
        End Get
        Set(ByVal Value As Guid)
            SetPropertyValue(Of Guid)(ResourceStringResolver.GetString(358884740), _stagione, Value)
        End Set
    End Property
    Private _taglia As Guid
    Public Property taglia As Guid
        Get
            Return _taglia
        End Get
        Set(ByVal Value As Guid)
            SetPropertyValue(Of Guid)(ResourceStringResolver.GetString(358633047), _taglia, Value)
        End Set
    End Property
    ''' <summary>
    ''' colore and coppa are auto-properties with compiler-generated backing fields; assigning them
    ''' bypasses SetPropertyValue, so no XPO change notification is raised for either.
    ''' </summary>
    Public Property colore As Guid
    Public Property coppa As Guid

    Private _prezzoAcquisto As Decimal
    Public Property prezzoAcquisto As Decimal
        Get
            Return _prezzoAcquisto
        End Get
        Set(ByVal value As Decimal)
            ' The Decimal setters call the non-generic form, which infers the type argument from
            ' the ByRef field.
            SetPropertyValue(ResourceStringResolver.GetString(358724685), _prezzoAcquisto, value)
        End Set
    End Property
    Private _prezzoAcquistoIvato As Decimal
    Public Property prezzoAcquistoIvato As Decimal
        Get
            Return _prezzoAcquistoIvato
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(ResourceStringResolver.GetString(358724579), _prezzoAcquistoIvato, value)
        End Set
    End Property
    Private _prezzoAcquistoMedio As Decimal
    Public Property prezzoAcquistoMedio As Decimal
        Get
            Return _prezzoAcquistoMedio
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(ResourceStringResolver.GetString(358885025), _prezzoAcquistoMedio, value)
        End Set
    End Property
    Private _listinoVendita As Decimal
    Public Property listinoVendita As Decimal
        Get
            Return _listinoVendita
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(ResourceStringResolver.GetString(358724842), _listinoVendita, value)
        End Set
    End Property
    Private _listinoVenditaIvato As Decimal
    Public Property listinoVenditaIvato As Decimal
        Get
            Return _listinoVenditaIvato
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(ResourceStringResolver.GetString(358724632), _listinoVenditaIvato, value)
        End Set
    End Property
    ''' <summary>
    ''' The backing field is named _esi even though the property is esistenza, so search for both
    ''' names when tracing where the value is stored.
    ''' </summary>
    Private _esi As Decimal
    Public Property esistenza As Decimal
        Get
            Return _esi
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(ResourceStringResolver.GetString(358661380), _esi, value)
        End Set
    End Property
    Private _movimentato As Decimal
    Public Property movimentato As Decimal
        Get
            Return _movimentato
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(ResourceStringResolver.GetString(359031220), _movimentato, value)
        End Set
    End Property
    ''' <summary>
    ''' esistenza, movimentato and esiAl are independent Decimals; no setter keeps any relation
    ''' among them, so whoever fills the row is responsible for their consistency.
    ''' </summary>
    Private _esiAl As Decimal
    Public Property esiAl As Decimal
        Get
            Return _esiAl
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(ResourceStringResolver.GetString(359037134), _esiAl, value)
        End Set
    End Property

End Class

''' <summary>
''' Row with a Decimal total, a Decimal percentage and an Integer department number; all three are
''' auto-properties, so, unlike most members of the other classes, none of them raises an XPO change
''' notification when set.
''' </summary>
<NonPersistent()> _
Public Class xpVendutoPerReparto
    Inherits DevExpress.Xpo.XPLiteObject

    Public Property totIvato As Decimal
    Public Property percIva As Decimal
    Public Property repartoCassa As Integer
End Class
