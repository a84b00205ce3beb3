''' <summary>
''' One invoice line as read from DettagliLinee. Decimal amounts default to 0 and strings to Nothing
''' when their tag is absent.
''' </summary>
Public Class clsFE_Riga
    ''' <summary>
    ''' Never set by the loader, so it stays Guid.Empty unless a caller assigns it.
    ''' </summary>
    Private _correlationId As Guid
    Private _natura As String
    Private _idArticolo As String
    Private _aliquotaIVA As Decimal
    Private _sconto As Decimal
    Private _prezzoTotale As Decimal
    Private _PrezzoUnitario As Decimal
    Private _Quantita As Decimal
    Private _Descrizione As String
    ''' <summary>
    ''' These two fields hold object references that start as Nothing. The class never creates them,
    ''' so FE_Codice and scontoMaggiorazione can return Nothing, and callers must check before
    ''' reading their members.
    ''' </summary>
    Private _articoloFE As clsFE_CodiceArticolo
    Private _scontoMaggiorazione As clsFE_ScontoMaggiorazione
    ''' <summary>
    ''' The line number defaults to 0 until it is assigned. The read-only Riga property returns it.
    ''' </summary>
    Private _numeroLinea As Integer

    Public Property NumeroLinea() As Integer
        Get
            Return Me._numeroLinea
        End Get
        Set(value As Integer)
            Me._numeroLinea = value
        End Set
    End Property

    Public Property FE_Codice() As clsFE_CodiceArticolo
        Get
            Return _articoloFE
        End Get
        Set(value As clsFE_CodiceArticolo)
            Me._articoloFE = value
        End Set
    End Property

    ''' <summary>
    ''' The loader fills this from CodiceValore, the same text as FE_Codice.CodiceValore.
    ''' </summary>
    Public Property idArticolo() As String
        Get
            Return Me._idArticolo
        End Get
        Set(value As String)
            Me._idArticolo = value
        End Set
    End Property

    Public Property Descrizione() As String
        Get
            Return Me._Descrizione
        End Get
        Set(value As String)
            Me._Descrizione = value
        End Set
    End Property

    ''' <summary>
    ''' Quantita, PrezzoUnitario and prezzoTotale are stored separately, and none is derived from
    ''' the others. For example, a new instance given Quantita 2 and PrezzoUnitario 5 still reports
    ''' prezzoTotale 0 until that property is assigned.
    ''' </summary>
    Public Property Quantita() As Decimal
        Get
            Return Me._Quantita
        End Get
        Set(value As Decimal)
            Me._Quantita = value
        End Set
    End Property

    Public Property PrezzoUnitario() As Decimal
        Get
            Return Me._PrezzoUnitario
        End Get
        Set(value As Decimal)
            Me._PrezzoUnitario = value
        End Set
    End Property

    Public Property scontoMaggiorazione() As clsFE_ScontoMaggiorazione
        Get
            Return Me._scontoMaggiorazione
        End Get
        Set(value As clsFE_ScontoMaggiorazione)
            Me._scontoMaggiorazione = value
        End Set
    End Property

    ''' <summary>
    ''' After loading this holds the same value as scontoMaggiorazione.Percentuale. Setting one does
    ''' not change the other.
    ''' </summary>
    Public Property sconto() As Decimal
        Get
            Return Me._sconto
        End Get
        Set(value As Decimal)
            Me._sconto = value
        End Set
    End Property

    Public Property prezzoTotale() As Decimal
        Get
            Return Me._prezzoTotale
        End Get
        Set(value As Decimal)
            Me._prezzoTotale = value
        End Set
    End Property

    ''' <summary>
    ''' No rule links aliquotaIVA with natura. Each setter stores its value exactly as given,
    ''' whatever the other holds.
    ''' </summary>
    Public Property aliquotaIVA() As Decimal
        Get
            Return Me._aliquotaIVA
        End Get
        Set(value As Decimal)
            Me._aliquotaIVA = value
        End Set
    End Property

    Public Property natura() As String
        Get
            Return Me._natura
        End Get
        Set(value As String)
            Me._natura = value
        End Set
    End Property

    Public Property CorrelationId() As Guid
        Get
            Return Me._correlationId
        End Get
        Set(value As Guid)
            Me._correlationId = value
        End Set
    End Property

    ''' <summary>
    ''' Riga, CODICE, Tot_Imponibile and Prezzo_Singolo are read-only aliases. They read the
    ''' matching property on every call, so they follow later assignments, but they cannot be set
    ''' themselves.
    ''' </summary>
    Public ReadOnly Property Riga As Integer
        Get
            Return NumeroLinea
        End Get
    End Property
    ''' <summary>
    ''' CODICE reads idArticolo rather than FE_Codice. A caller who replaces only FE_Codice sees no
    ''' change here.
    ''' </summary>
    Public ReadOnly Property CODICE As String
        Get
            Return idArticolo
        End Get
    End Property
    ''' <summary>
    ''' Tot_Imponibile returns prezzoTotale unchanged. Neither sconto nor aliquotaIVA is applied to
    ''' it.
    ''' </summary>
    Public ReadOnly Property Tot_Imponibile As Decimal
        Get
            Return prezzoTotale
        End Get
    End Property
    ''' <summary>
    ''' Prezzo_Singolo is the stored PrezzoUnitario and is not recomputed from prezzoTotale divided
    ''' by Quantita.
    ''' </summary>
    Public ReadOnly Property Prezzo_Singolo As Decimal
        Get
            Return PrezzoUnitario
        End Get
    End Property
End Class
