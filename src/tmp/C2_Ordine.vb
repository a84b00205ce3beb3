' Defines three XPO persistent classes under namespace tmp, each inheriting XPObject, which
' supplies an integer key and a table mapping. caricoExtraOrdine carries an article reference,
' code, description and quantity. ordine carries an order row: article, supplier, variant
' attributes, quantities, prices and totals. ordineArticoliLotti ties an order and row to an
' article lot with expiry and quantities. Every setter calls SetPropertyValue, which stores the
' value and raises change notifications so the session knows what to write on commit. No member
' computes anything, so callers must set every total and quantity themselves.
Imports DevExpress.Xpo

Namespace tmp
''' <summary>
''' Extra-load row holding the article reference by guid and by code, a description and a quantity,
''' with no link to an ordine object.
''' </summary>
Public Class caricoExtraOrdine
    Inherits DevExpress.Xpo.XPObject

    Private fgidArticolo As Guid
    Public Property gidArticolo() As Guid
        Get
            Return fgidArticolo
        End Get
        Set(ByVal value As Guid)
            ' The name string passed to SetPropertyValue must match the property name, or change
            ' notifications report a stale name. The same rule holds for every setter in this
            ' file.
            SetPropertyValue("gidArticolo", fgidArticolo, value)
        End Set
    End Property

    Private fqta As Decimal
    Public Property qta() As Decimal
        Get
            Return fqta
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("qta", fqta, value)
        End Set
    End Property

    Private fidArticolo As String
    Public Property idArticolo() As String
        Get
            Return fidArticolo
        End Get
        Set(ByVal value As String)
            SetPropertyValue("idArticolo", fidArticolo, value)
        End Set
    End Property

    Private fdescrizione As String
    Public Property descrizione() As String
        Get
            Return fdescrizione
        End Get
        Set(ByVal value As String)
            SetPropertyValue("descrizione", fdescrizione, value)
        End Set
    End Property

    ''' <summary>
    ''' XPO needs this session constructor to create and to load objects, so it must stay public.
    ''' </summary>
    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' AfterConstruction runs only for objects created in code, not for ones loaded from the
    ''' database. It is the place for defaults and currently adds none.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
End Class

''' <summary>
''' Order row combining article, supplier, variant and price data. Each amount is a stored Decimal
''' that nothing here recalculates.
''' </summary>
Public Class ordine
    Inherits DevExpress.Xpo.XPObject

    Private fgidArticolo As Guid
    Public Property gidArticolo() As Guid
        Get
            Return fgidArticolo
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("gidArticolo", fgidArticolo, value)
        End Set
    End Property

    Private fidArticolo As String
    Public Property idArticolo() As String
        Get
            Return fidArticolo
        End Get
        Set(ByVal value As String)
            SetPropertyValue("idArticolo", fidArticolo, value)
        End Set
    End Property

    Private fdescrizione As String
    Public Property descrizione() As String
        Get
            Return fdescrizione
        End Get
        Set(ByVal value As String)
            SetPropertyValue("descrizione", fdescrizione, value)
        End Set
    End Property

    Private fgidFornitore As Guid
    Public Property gidFornitore() As Guid
        Get
            Return fgidFornitore
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("gidFornitore", fgidFornitore, value)
        End Set
    End Property

    Private fcodiceFornitore As String
    Public Property codiceFornitore() As String
        Get
            Return fcodiceFornitore
        End Get
        Set(ByVal value As String)
            SetPropertyValue("codiceFornitore", fcodiceFornitore, value)
        End Set
    End Property

    ''' <summary>
    ''' qta and qtaInserita below are independent stored values, and no code here compares one with
    ''' the other.
    ''' </summary>
    Private fqta As Decimal
    Public Property qta() As Decimal
        Get
            Return fqta
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("qta", fqta, value)
        End Set
    End Property

    Private ftaglia As String
    Public Property taglia() As String
        Get
            Return ftaglia
        End Get
        Set(ByVal value As String)
            SetPropertyValue("taglia", ftaglia, value)
        End Set
    End Property

    Private fcolore As String
    Public Property colore() As String
        Get
            Return fcolore
        End Get
        Set(ByVal value As String)
            SetPropertyValue("colore", fcolore, value)
        End Set
    End Property

    Private fcoppa As String
    Public Property coppa() As String
        Get
            Return fcoppa
        End Get
        Set(ByVal value As String)
            SetPropertyValue("coppa", fcoppa, value)
        End Set
    End Property

    Private fqtaInserita As Decimal
    Public Property qtaInserita() As Decimal
        Get
            Return fqtaInserita
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("qtaInserita", fqtaInserita, value)
        End Set
    End Property

    ''' <summary>
    ''' prezzoUnitario, qta and totale are not linked: with qta 3 and prezzoUnitario 10, totale
    ''' stays at whatever was last assigned rather than becoming 30.
    ''' </summary>
    Private fprezzoUnitario As Decimal
    Public Property prezzoUnitario() As Decimal
        Get
            Return fprezzoUnitario
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("prezzoUnitario", fprezzoUnitario, value)
        End Set
    End Property

    Private ftotale As Decimal
    Public Property totale() As Decimal
        Get
            Return ftotale
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("totale", ftotale, value)
        End Set
    End Property

    ''' <summary>
    ''' totaleIvato is not derived from percIva: with totale 100 and percIva 22, it stays unchanged
    ''' until a caller sets it.
    ''' </summary>
    Private ftotaleIvato As Decimal
    Public Property totaleIvato() As Decimal
        Get
            Return ftotaleIvato
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("totaleIvato", ftotaleIvato, value)
        End Set
    End Property

    Private fprezzoAcquistoNetto As Decimal
    Public Property prezzoAcquistoNetto() As Decimal
        Get
            Return fprezzoAcquistoNetto
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("prezzoAcquistoNetto", fprezzoAcquistoNetto, value)
        End Set
    End Property

    Private fprezzoAcquistoIvato As Decimal
    Public Property prezzoAcquistoIvato() As Decimal
        Get
            Return fprezzoAcquistoIvato
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("prezzoAcquistoIvato", fprezzoAcquistoIvato, value)
        End Set
    End Property

    Private ftotRigoAcquisto As Decimal
    Public Property totRigoAcquisto() As Decimal
        Get
            Return ftotRigoAcquisto
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("totRigoAcquisto", ftotRigoAcquisto, value)
        End Set
    End Property

    Private ftotRigoAcquistoIvato As Decimal
    Public Property totRigoAcquistoIvato() As Decimal
        Get
            Return ftotRigoAcquistoIvato
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("totRigoAcquistoIvato", ftotRigoAcquistoIvato, value)
        End Set
    End Property

    Private fgenere As String
    Public Property genere() As String
        Get
            Return fgenere
        End Get
        Set(ByVal value As String)
            SetPropertyValue("genere", fgenere, value)
        End Set
    End Property

    ''' <summary>
    ''' percIva is stored as given, so no scale (22 or 0.22) is enforced here.
    ''' </summary>
    Private fpercIva As Decimal
    Public Property percIva() As Decimal
        Get
            Return fpercIva
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("percIva", fpercIva, value)
        End Set
    End Property

    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

    ''' <summary>
    ''' PersistentAlias gives no column of its own: a filter such as totNetto &gt; 50 is evaluated
    ''' against totRigoAcquisto. totNettoListino and totNettoListinoIvato likewise alias totale and
    ''' totaleIvato.
    ''' </summary>
    <PersistentAlias("totRigoAcquisto")> Public ReadOnly Property totNetto As Decimal
    <PersistentAlias("totale")> Public ReadOnly Property totNettoListino As Decimal
    <PersistentAlias("totaleIvato")> Public ReadOnly Property totNettoListinoIvato As Decimal
End Class

''' <summary>
''' Lot detail for an order row. gidOrdine and gidRiga locate the row, and the lot fields are
''' optional.
''' </summary>
Public Class ordineArticoliLotti
    Inherits DevExpress.Xpo.XPObject

    Private fgidOrdine As Guid
    ''' <summary>
    ''' Indexed makes XPO create a non-unique index named idx_idOrdine when it updates the schema,
    ''' which speeds up fetching all lot rows of one order.
    ''' </summary>
    <Indexed(Name:="idx_idOrdine")>
    Public Property gidOrdine() As Guid
        Get
            Return fgidOrdine
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("gidOrdine", fgidOrdine, value)
        End Set
    End Property

    Private fgidRiga As Guid
    ''' <summary>
    ''' Same for row lookups, under the index name idx_idRiga.
    ''' </summary>
    <Indexed(Name:="idx_idRiga")>
    Public Property gidRiga() As Guid
        Get
            Return fgidRiga
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("gidRiga", fgidRiga, value)
        End Set
    End Property

    Private fgidArticolo As Guid
    Public Property gidArticolo() As Guid
        Get
            Return fgidArticolo
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("gidArticolo", fgidArticolo, value)
        End Set
    End Property

    Private fidArticolo As String
    ''' <summary>
    ''' Size(18) makes XPO create the column with a length of 18 characters, so longer codes will
    ''' not fit.
    ''' </summary>
    <Size(18)>
    Public Property idArticolo() As String
        Get
            Return fidArticolo
        End Get
        Set(ByVal value As String)
            SetPropertyValue("idArticolo", fidArticolo, value)
        End Set
    End Property

    Private fdesArticolo As String
    Public Property desArticolo() As String
        Get
            Return fdesArticolo
        End Get
        Set(ByVal value As String)
            SetPropertyValue("desArticolo", fdesArticolo, value)
        End Set
    End Property

    ''' <summary>
    ''' Nullable lets a row have no lot, stored as database NULL, unlike the plain Guid properties,
    ''' which always hold a value.
    ''' </summary>
    Private fgidLotto As Nullable(Of Guid)
    Public Property gidLotto() As Nullable(Of Guid)
        Get
            Return fgidLotto
        End Get
        Set(ByVal value As Nullable(Of Guid))
            SetPropertyValue("gidLotto", fgidLotto, value)
        End Set
    End Property

    ''' <summary>
    ''' Expiry can likewise be absent and is stored as NULL.
    ''' </summary>
    Private fscadenza As Nullable(Of Date)
    Public Property scadenza() As Nullable(Of Date)
        Get
            Return fscadenza
        End Get
        Set(ByVal value As Nullable(Of Date))
            SetPropertyValue("scadenza", fscadenza, value)
        End Set
    End Property

    Private fidLotto As String
    Public Property idLotto() As String
        Get
            Return fidLotto
        End Get
        Set(ByVal value As String)
            SetPropertyValue("idLotto", fidLotto, value)
        End Set
    End Property

    ''' <summary>
    ''' consegnato and daCaricare are separate stored amounts, and no code here keeps them
    ''' consistent with each other or with the order quantity.
    ''' </summary>
    Private fconsegnato As Decimal
    Public Property consegnato() As Decimal
        Get
            Return fconsegnato
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("consegnato", fconsegnato, value)
        End Set
    End Property

    Private fdaCaricare As Decimal
    Public Property daCaricare() As Decimal
        Get
            Return fdaCaricare
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("daCaricare", fdaCaricare, value)
        End Set
    End Property

    ''' <summary>
    ''' Starts as False on a new object until a caller sets it.
    ''' </summary>
    Private fadded As Boolean
    Public Property added() As Boolean
        Get
            Return fadded
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("added", fadded, value)
        End Set
    End Property

    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Runs only for newly created objects and sets no defaults, so numeric fields start at zero
    ''' and strings at Nothing.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

End Class
End Namespace
