Imports DevExpress.Xpo.Metadata
Imports DevExpress.Xpo


Namespace tmp
''' <summary>
''' Working row for a sale-document line. XPO maps it to the table named by this fixed string, not
''' by the class name, so renaming the class or its namespace keeps the same table. As an XPObject
''' it gets an integer Oid key that XPO assigns.
''' </summary>
<Persistent("{750574C8-F4DE-4938-9133-3AA48D001C8B}")> _
Public Class tmpDoc
    Inherits DevExpress.Xpo.XPObject

    ''' <summary>
    ''' XPO needs this session constructor to create and load instances, and every instance belongs
    ''' to the session passed in.
    ''' </summary>
    Sub New(ByVal session As Session)
        ' No field is given a value here; starting values for new rows are set in
        ' AfterConstruction, so this constructor runs the same way for new and loaded rows.
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Backing field for idArticolo. The getter returns it directly and only the setter writes it,
    ''' through SetPropertyValue. Assigning this field, or any other backing field below, directly
    ''' would change the value without going through that call.
    ''' </summary>
    Private fidArticolo As String
    ''' <summary>
    ''' No Size attribute, so the column gets XPO's default string length rather than the 250
    ''' characters given to descrizione and desCassa.
    ''' </summary>
    Public Property idArticolo As String
        Get
            Return fidArticolo
        End Get
        Set(value As String)
            ' Every setter goes through SetPropertyValue, which stores the value and raises change
            ' notification under the name the resolver returns. tmpAA and
            ' xpValorizzazioneEInventario reuse the same ids for matching properties, so keep them
            ' in step.
            SetPropertyValue(Of String)(ResourceStringResolver.GetString(358619109), fidArticolo, value)
        End Set
    End Property

    Private fgidArticolo As Guid
    ''' <summary>
    ''' Guid is a value type, so unlike the String idArticolo this property can never be Nothing.
    ''' Nothing in this class keeps the two article identifiers consistent with each other.
    ''' </summary>
    Public Property gidArticolo As Guid
        Get
            Return fgidArticolo
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)(ResourceStringResolver.GetString(358800119), fgidArticolo, value)
        End Set
    End Property

    Private fdescrizione As String
    ''' <summary>
    ''' Size(250) fixes the column length, so longer descriptions do not fit when saved.
    ''' </summary>
    <Size(250)> Public Property descrizione As String
        Get
            Return fdescrizione
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(ResourceStringResolver.GetString(358618943), fdescrizione, value)
        End Set
    End Property

    Private fdesCassa As String
    ''' <summary>
    ''' Capped at 250 characters, the same as descrizione.
    ''' </summary>
    <Size(250)> Public Property desCassa As String
        Get
            Return fdesCassa
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(ResourceStringResolver.GetString(358641418), fdesCassa, value)
        End Set
    End Property
    Private flistino As Decimal
    ''' <summary>
    ''' Decimal keeps prices exact in base 10, so sums and products of prices avoid binary
    ''' floating-point rounding.
    ''' </summary>
    Public Property listino As Decimal
        Get
            Return flistino
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(ResourceStringResolver.GetString(358730763), flistino, value)
        End Set
    End Property
    Private flistinoIvato As Decimal
    ''' <summary>
    ''' Stored as assigned. No setter in this class recomputes listinoIvato from listino and
    ''' percIva, so keeping the two in step is left to whoever writes them.
    ''' </summary>
    Public Property listinoIvato As Decimal
        Get
            Return flistinoIvato
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(ResourceStringResolver.GetString(358730682), flistinoIvato, value)
        End Set
    End Property
    Private fqta As Decimal
    ''' <summary>
    ''' Decimal rather than Integer, so fractional quantities such as 0.5 can be stored.
    ''' </summary>
    Public Property qta As Decimal
        Get
            Return fqta
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(ResourceStringResolver.GetString(358618365), fqta, value)
        End Set
    End Property

    Private fidIva As Guid
    Public Property idIva As Guid
        Get
            Return fidIva
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)(ResourceStringResolver.GetString(358618909), fidIva, value)
        End Set
    End Property

    Private fpercIva As Decimal
    ''' <summary>
    ''' The rate is kept on the row next to idIva, not looked up through it. Nothing here updates it
    ''' later, so a saved row keeps the percentage that was assigned to it.
    ''' </summary>
    Public Property percIva As Decimal
        Get
            Return fpercIva
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(ResourceStringResolver.GetString(358619049), fpercIva, value)
        End Set
    End Property
    Private ftotRigo As Decimal
    ''' <summary>
    ''' Not derived from qta, listino or sconto inside this class; whatever value is assigned is the
    ''' value that gets saved.
    ''' </summary>
    Public Property totRigo As Decimal
        Get
            Return ftotRigo
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(ResourceStringResolver.GetString(358730698), ftotRigo, value)
        End Set
    End Property
    Private ftotRigoIvato As Decimal
    ''' <summary>
    ''' Like totRigo, this total is never recalculated here, so it can differ from totRigo plus VAT
    ''' if only one of the two is updated.
    ''' </summary>
    Public Property totRigoIvato As Decimal
        Get
            Return ftotRigoIvato
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(ResourceStringResolver.GetString(358730541), ftotRigoIvato, value)
        End Set
    End Property

    ''' <summary>
    ''' Int16, so department numbers must stay within -32768 to 32767.
    ''' xpVendutoPerReparto.repartoCassa is an Integer.
    ''' </summary>
    Private fidDipartimento As Int16
    Public Property idDipartimento As Int16
        Get
            Return fidDipartimento
        End Get
        Set(value As Int16)
            SetPropertyValue(Of Int16)(ResourceStringResolver.GetString(358618881), fidDipartimento, value)
        End Set
    End Property
    Private fprezzoAcquisto As Decimal
    ''' <summary>
    ''' The purchase price and its VAT-inclusive form are two separate columns, with no link between
    ''' them in code.
    ''' </summary>
    Public Property prezzoAcquisto As Decimal
        Get
            Return fprezzoAcquisto
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(ResourceStringResolver.GetString(358724685), fprezzoAcquisto, value)
        End Set
    End Property
    Private fprezzoAcquistoIvato As Decimal
    Public Property prezzoAcquistoIvato As Decimal
        Get
            Return fprezzoAcquistoIvato
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(ResourceStringResolver.GetString(358724579), fprezzoAcquistoIvato, value)
        End Set
    End Property

    Private fprezzoAcquistoMedio As Decimal
    ''' <summary>
    ''' Stored as a Decimal, while its VAT-inclusive counterpart below is a String.
    ''' </summary>
    Public Property prezzoAcquistoMedio As Decimal
        Get
            Return fprezzoAcquistoMedio
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(ResourceStringResolver.GetString(358885025), fprezzoAcquistoMedio, value)
        End Set
    End Property
    Private fprezzoAcquistoMedioIvato As String
    ''' <summary>
    ''' Typed String, so the value is saved as text. Any arithmetic with prezzoAcquistoMedio needs a
    ''' parse first.
    ''' </summary>
    Public Property prezzoAcquistoMedioIvato As String
        Get
            Return fprezzoAcquistoMedioIvato
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(ResourceStringResolver.GetString(358885115), fprezzoAcquistoMedioIvato, value)
        End Set
    End Property

    Private fgidTipoCliente As Guid
    ''' <summary>
    ''' Another Guid reference, so it cannot be Nothing either.
    ''' </summary>
    Public Property gidTipoCliente As Guid
        Get
            Return fgidTipoCliente
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)(ResourceStringResolver.GetString(358989718), fgidTipoCliente, value)
        End Set
    End Property


    ''' <summary>
    ''' Nullable, so null is a state separate from 0. scontoOri has no such state and reads 0 when
    ''' unset.
    ''' </summary>
    Private fsconto As Nullable(Of Decimal)
    Public Property sconto As Nullable(Of Decimal)
        Get
            Return fsconto
        End Get
        Set(value As Nullable(Of Decimal))
            ' SetPropertyValue is called with Nullable(Of Decimal) as its type argument, so
            ' assigning Nothing stores a null rather than 0.
            SetPropertyValue(Of Nullable(Of Decimal))(ResourceStringResolver.GetString(358705618), fsconto, value)
        End Set
    End Property
    Private fscontoOri As Decimal
    Public Property scontoOri As Decimal
        Get
            Return fscontoOri
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(ResourceStringResolver.GetString(358989699), fscontoOri, value)
        End Set
    End Property
    Private flistinoNetto As Decimal
    ''' <summary>
    ''' Net list price, kept separately from listino and sconto and never computed from them here.
    ''' </summary>
    Public Property listinoNetto As Decimal
        Get
            Return flistinoNetto
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(ResourceStringResolver.GetString(358730610), flistinoNetto, value)
        End Set
    End Property
    Private flistinoNettoIvato As Decimal
    Public Property listinoNettoIvato As Decimal
        Get
            Return flistinoNettoIvato
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(ResourceStringResolver.GetString(358730424), flistinoNettoIvato, value)
        End Set
    End Property
    Private fIVASuListino As Boolean
    ''' <summary>
    ''' Like every Boolean property in this class, it starts as False on a new object. Only skipReg
    ''' and isTrigger are also assigned explicitly in AfterConstruction.
    ''' </summary>
    Public Property IVASuListino As Boolean
        Get
            Return fIVASuListino
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(ResourceStringResolver.GetString(358989811), fIVASuListino, value)
        End Set
    End Property
    Private fidLotto As String
    ''' <summary>
    ''' Size(20): lot codes longer than 20 characters do not fit the column.
    ''' </summary>
    <Size(20)> Public Property idLotto As String
        Get
            Return fidLotto
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(ResourceStringResolver.GetString(358619090), fidLotto, value)
        End Set
    End Property
    ''' <summary>
    ''' Nullable, so a line with no expiry holds null rather than a sentinel date.
    ''' </summary>
    Private fdataScadenza As Nullable(Of DateTime)
    Public Property dataScadenza As Nullable(Of DateTime)
        Get
            Return fdataScadenza
        End Get
        Set(value As Nullable(Of DateTime))
            ' The nullable type argument lets Nothing reach the column as a null, matching the
            ' field's type.
            SetPropertyValue(Of Nullable(Of DateTime))(ResourceStringResolver.GetString(358806391), fdataScadenza, value)
        End Set
    End Property
    Private ftaglia As String
    ''' <summary>
    ''' Free text with the default column length; nothing in this class limits which values it
    ''' takes.
    ''' </summary>
    Public Property taglia As String
        Get
            Return ftaglia
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(ResourceStringResolver.GetString(358633047), ftaglia, value)
        End Set
    End Property
    Private fcolore As String
    Public Property colore As String
        Get
            Return fcolore
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(ResourceStringResolver.GetString(358633058), fcolore, value)
        End Set
    End Property
    Private fcoppa As String
    Public Property coppa As String
        Get
            Return fcoppa
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(ResourceStringResolver.GetString(358633048), fcoppa, value)
        End Set
    End Property
    Private fesi As Decimal
    Public Property esi As Decimal
        Get
            Return fesi
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(ResourceStringResolver.GetString(358661380), fesi, value)
        End Set
    End Property
    Private fdisponibile As String
    ''' <summary>
    ''' Typed String, so it is saved as text and is not constrained to a number or a flag.
    ''' </summary>
    Public Property disponibile As String
        Get
            Return fdisponibile
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(ResourceStringResolver.GetString(358730031), fdisponibile, value)
        End Set
    End Property
    Private fsm As Decimal
    Public Property sm As Decimal
        Get
            Return fsm
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(ResourceStringResolver.GetString(358730236), fsm, value)
        End Set
    End Property
    Private fmm As Boolean
    Public Property mm As Boolean
        Get
            Return fmm
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(ResourceStringResolver.GetString(358730115), fmm, value)
        End Set
    End Property
    Private fskipReg As Boolean
    ''' <summary>
    ''' Reset to False for every new row in AfterConstruction; loaded rows keep their stored value.
    ''' </summary>
    Public Property skipReg As Boolean
        Get
            Return fskipReg
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(ResourceStringResolver.GetString(358989806), fskipReg, value)
        End Set
    End Property
    Private fisPromo As Boolean
    Public Property isPromo As Boolean
        Get
            Return fisPromo
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(ResourceStringResolver.GetString(358730200), fisPromo, value)
        End Set
    End Property
    Private fserial As String
    ''' <summary>
    ''' A plain string with the default column length, so long serial values are bounded by that
    ''' default rather than by an explicit Size.
    ''' </summary>
    Public Property serial As String
        Get
            Return fserial
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(ResourceStringResolver.GetString(358744682), fserial, value)
        End Set
    End Property

    Private fnoleggio As Boolean
    ''' <summary>
    ''' Stored independently of dataScadenzaNoleggio and dataFineNoleggio; setting this flag does
    ''' not fill either date.
    ''' </summary>
    Public Property noleggio As Boolean
        Get
            Return fnoleggio
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(ResourceStringResolver.GetString(358989776), fnoleggio, value)
        End Set
    End Property

    ''' <summary>
    ''' Nullable like dataScadenza, so a line with no rental due date holds null.
    ''' </summary>
    Private fdataScadenzaNoleggio As Nullable(Of DateTime)
    Public Property dataScadenzaNoleggio As Nullable(Of DateTime)
        Get
            Return fdataScadenzaNoleggio
        End Get
        Set(value As Nullable(Of DateTime))
            SetPropertyValue(Of Nullable(Of DateTime))(ResourceStringResolver.GetString(358827243), fdataScadenzaNoleggio, value)
        End Set
    End Property
    Private fvalore As Decimal
    Public Property valore As Decimal
        Get
            Return fvalore
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(ResourceStringResolver.GetString(358940011), fvalore, value)
        End Set
    End Property
    Private fvaloreIvato As Decimal
    ''' <summary>
    ''' A second stored amount next to valore, with no calculation linking the two in this class.
    ''' </summary>
    Public Property valoreIvato As Decimal
        Get
            Return fvaloreIvato
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(ResourceStringResolver.GetString(358826206), fvaloreIvato, value)
        End Set
    End Property
    ''' <summary>
    ''' ValueConverter turns the Image into bytes for storage and back on load. Unlimited size
    ''' leaves the column with no length cap, since image data easily exceeds a fixed size.
    ''' </summary>
    Private ftImg As Image
    <ValueConverter(GetType(ImageValueConverter))> _
    <Size(SizeAttribute.Unlimited)> _
    Public Property tImg As Image
        Get
            Return ftImg
        End Get
        Set(value As Image)
            SetPropertyValue(Of Image)(ResourceStringResolver.GetString(358726714), ftImg, value)
        End Set
    End Property

    Private fgidPromo As Guid
    ''' <summary>
    ''' Two separate promotion references are stored, this one and gidPromoVerifica. Each is written
    ''' only through its own setter.
    ''' </summary>
    Public Property gidPromo As Guid
        Get
            Return fgidPromo
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)(ResourceStringResolver.GetString(358989763), fgidPromo, value)
        End Set
    End Property
    Private flistinoOriIvato As Decimal
    ''' <summary>
    ''' Unlike the other price pairs, it has no non-VAT counterpart in this class.
    ''' </summary>
    Public Property listinoOriIvato As Decimal
        Get
            Return flistinoOriIvato
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(ResourceStringResolver.GetString(358989618), flistinoOriIvato, value)
        End Set
    End Property
    Private fgidPromoVerifica As Guid
    Public Property gidPromoVerifica As Guid
        Get
            Return fgidPromoVerifica
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)(ResourceStringResolver.GetString(358989612), fgidPromoVerifica, value)
        End Set
    End Property
    Private fisTrigger As Boolean
    ''' <summary>
    ''' Reset to False in AfterConstruction, together with skipReg.
    ''' </summary>
    Public Property isTrigger As Boolean
        Get
            Return fisTrigger
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(ResourceStringResolver.GetString(358989575), fisTrigger, value)
        End Set
    End Property

    Private fmargine As Decimal
    ''' <summary>
    ''' Stored as assigned; it is not computed here from the purchase and sale prices.
    ''' </summary>
    Public Property margine As Decimal
        Get
            Return fmargine
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(ResourceStringResolver.GetString(358725925), fmargine, value)
        End Set
    End Property
    Private fisLarge As Boolean
    Public Property isLarge As Boolean
        Get
            Return fisLarge
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(ResourceStringResolver.GetString(358989687), fisLarge, value)
        End Set
    End Property
    Private freso As Boolean
    Public Property reso As Boolean
        Get
            Return freso
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(ResourceStringResolver.GetString(358989689), freso, value)
        End Set
    End Property
    Private fNOPunti As Boolean
    Public Property NOPunti As Boolean
        Get
            Return fNOPunti
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(ResourceStringResolver.GetString(358730104), fNOPunti, value)
        End Set
    End Property
    Private fNOScontrino As Boolean
    Public Property NOScontrino As Boolean
        Get
            Return fNOScontrino
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(ResourceStringResolver.GetString(358730075), fNOScontrino, value)
        End Set
    End Property

    Private fcodiceFornitore As String
    ''' <summary>
    ''' Default-length string column, with no Size attribute.
    ''' </summary>
    Public Property codiceFornitore As String
        Get
            Return fcodiceFornitore
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(ResourceStringResolver.GetString(358632968), fcodiceFornitore, value)
        End Set
    End Property
    ''' <summary>
    ''' Not nullable, unlike dataScadenzaNoleggio, so an unset value reads as DateTime.MinValue.
    ''' </summary>
    Private fdataFineNoleggio As DateTime
    Public Property dataFineNoleggio As DateTime
        Get
            Return fdataFineNoleggio
        End Get
        Set(value As DateTime)
            ' The Guid argument follows the same rule as the other setters: the resolver id must
            ' match the one used for this property in related classes.
            SetPropertyValue(Of DateTime)(ResourceStringResolver.GetString(358989676), fdataFineNoleggio, value)
        End Set
    End Property

    Private fIVAEsigibilita As String
    ''' <summary>
    ''' Size(1): the column holds a single character.
    ''' </summary>
    <Size(1)> _
    Public Property IVAEsigibilita As String
        Get
            Return fIVAEsigibilita
        End Get
        Set(value As String)
            ' Values longer than one character do not fit the column, so callers must pass at most
            ' a single character.
            SetPropertyValue(Of String)(ResourceStringResolver.GetString(358989639), fIVAEsigibilita, value)
        End Set
    End Property

    ''' <summary>
    ''' Runs only when a new tmpDoc is created in code, not when a row is loaded. Loaded rows keep
    ''' their stored skipReg and isTrigger.
    ''' </summary>
    Overrides Sub AfterConstruction()
        ' Call the base first so XPO finishes its own setup before these assignments go through
        ' SetPropertyValue.
        MyBase.AfterConstruction()
        ' These assignments go through the property setters, so they use SetPropertyValue just as
        ' any later change does.
        skipReg = False
        isTrigger = False
    End Sub

    ''' <summary>
    ''' PersistentAlias means rowOrder has no column of its own. In criteria and sort expressions
    ''' XPO evaluates it as Oid, so ordering by rowOrder orders by the key.
    ''' </summary>
    <PersistentAlias("Oid")> Public ReadOnly Property rowOrder As Integer
    ''' <summary>
    ''' An auto-implemented read/write public property. XPO maps it like the others, but setting it
    ''' never goes through SetPropertyValue.
    ''' </summary>
    Public Property payCash As Decimal
    ''' <summary>
    ''' Alias of descrizione, so criteria and sorts on desArticolo act on the descrizione column.
    ''' </summary>
    <PersistentAlias("descrizione")> Public ReadOnly Property desArticolo As String
    ''' <summary>
    ''' A second alias of the same descrizione column, giving a third name for one stored value.
    ''' </summary>
    <PersistentAlias("descrizione")> Public ReadOnly Property DESC As String
    ''' <summary>
    ''' Auto-implemented like payCash, so assignments skip SetPropertyValue.
    ''' </summary>
    Public Property Provvig1 As Decimal
End Class
End Namespace
