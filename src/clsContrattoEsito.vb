''' <summary>
''' Result of checking one contract: customer and contact details, contract number and period, and
''' the amount owed against the amount spent. statoVerifica, ok and delta are derived on each read
''' from importoDovuto and importoSpeso, so setting those two is what changes the outcome. The
''' read-only contratto, data_inizio and data_scadenza_contratto aliases expose numeroContratto,
''' daData and aData under other names. The auto-implemented properties at the end carry billing and
''' scheduling settings that none of the derived values use.
''' </summary>
Public Class clsContrattoEsito
#Region "proprietà"
    ''' <summary>
    ''' Set explicitly to Guid.Empty, which is also the default for a Guid field.
    ''' </summary>
    Private _gidContratto As Guid = Guid.Empty
    Private _gidCliente As Guid
    Private _mobile As String
    Private _cap As String
    Private _ok As Boolean
    Private _statoVerifica As String
    Private _importoSpeso As Decimal
    ''' <summary>
    ''' Both amounts default to zero, so a new instance counts as covered and ok is True until
    ''' importoDovuto is set.
    ''' </summary>
    Private _importoDovuto As Decimal
    Private _aData As Date
    Private _daData As Date
    Private _note As String
    Private _provincia As String
    Private _città As String
    Private _indirizzo As String
    Private _telefono As String
    Private _cliente As String
    Private _numeroContratto As Integer
#End Region
#Region "proprietà implementate"
    Property numeroContratto() As Integer
        Get
            Return _numeroContratto
        End Get
        Set(ByVal value As Integer)
            _numeroContratto = value
        End Set
    End Property
    Public Property gidContratto() As Guid
        Get
            Return _gidContratto
        End Get
        Set(ByVal value As Guid)
            _gidContratto = value
        End Set
    End Property
    Public Property Cliente() As String
        Get
            Return _cliente
        End Get
        Set(ByVal value As String)
            _cliente = value
        End Set
    End Property
    Property gidCliente() As Guid
        Get
            Return _gidCliente
        End Get
        Set(ByVal value As Guid)
            _gidCliente = value
        End Set
    End Property
    Public Property telefono() As String
        Get
            Return _telefono
        End Get
        Set(ByVal value As String)
            _telefono = value
        End Set
    End Property
    Public Property mobile() As String
        Get
            Return _mobile
        End Get
        Set(ByVal value As String)
            _mobile = value
        End Set
    End Property
    Public Property indirizzo() As String
        Get
            Return _indirizzo
        End Get
        Set(ByVal value As String)
            _indirizzo = value
        End Set
    End Property
    Public Property cap() As String
        Get
            Return _cap
        End Get
        Set(ByVal value As String)
            _cap = value
        End Set
    End Property
    Public Property città() As String
        Get
            Return _città
        End Get
        Set(ByVal value As String)
            _città = value
        End Set
    End Property
    Public Property provincia() As String
        Get
            Return _provincia
        End Get
        Set(ByVal value As String)
            _provincia = value
        End Set
    End Property
    Public Property note() As String
        Get
            Return _note
        End Get
        Set(ByVal value As String)
            _note = value
        End Set
    End Property
    Public Property daData() As Date
        Get
            Return _daData
        End Get
        Set(ByVal value As Date)
            _daData = value
        End Set
    End Property
    Public Property aData() As Date
        Get
            Return _aData
        End Get
        Set(ByVal value As Date)
            _aData = value
        End Set
    End Property
    Public Property importoDovuto() As Decimal
        Get
            Return _importoDovuto
        End Get
        Set(ByVal value As Decimal)
            _importoDovuto = value
        End Set
    End Property
    Public Property importoSpeso() As Decimal
        Get
            Return _importoSpeso
        End Get
        Set(ByVal value As Decimal)
            _importoSpeso = value
        End Set
    End Property
    ''' <summary>
    ''' Returns one resource text when the amount spent covers the amount owed. Otherwise it returns
    ''' a formatted resource text filled with the shortfall; for owed 100 and spent 60 the argument
    ''' is 40.
    ''' </summary>
    Public ReadOnly Property statoVerifica() As String
        Get
            If _importoSpeso >= _importoDovuto Then
                Return ResourceStringResolver.GetString(358653535)
            Else
                ' The difference is passed as a Decimal and shaped by the format items inside the
                ' resource text.
                Return String.Format(ResourceStringResolver.GetString(358659960), (_importoDovuto - _importoSpeso))
            End If
        End Get
    End Property
    ''' <summary>
    ''' Same test as the first branch of statoVerifica, so ok is True exactly when statoVerifica
    ''' returns its covered text.
    ''' </summary>
    Public ReadOnly Property ok() As Boolean
        Get
            Return _importoDovuto <= _importoSpeso
        End Get
    End Property
    ''' <summary>
    ''' Clamped at zero: owed 100 and spent 120 gives 0, not -20, while owed 100 and spent 60 gives
    ''' 40.
    ''' </summary>
    Public ReadOnly Property delta() As Decimal
        Get
            If _importoSpeso >= _importoDovuto Then
                Return 0
            Else
                Return _importoDovuto - _importoSpeso
            End If
        End Get
    End Property
#End Region

    ''' <summary>
    ''' Read-only aliases that follow their source properties; they have no storage of their own.
    ''' </summary>
    Public ReadOnly Property contratto As Integer
        Get
            Return numeroContratto
        End Get
    End Property
    Public ReadOnly Property data_inizio As Date
        Get
            Return daData
        End Get
    End Property
    Public ReadOnly Property data_scadenza_contratto As Date
        Get
            Return aData
        End Get
    End Property
    ''' <summary>
    ''' Auto-implemented and stored as given, with dates defaulting to the Date minimum, numbers to
    ''' zero and flags to False.
    ''' </summary>
    Public Property dataInserimento As Date
    Public Property data_inizio_fatturazione As Date
    Public Property giorni_preavviso_rinnovo As Integer
    Public Property giorni_pagamento As Integer
    Public Property report As String
    Public Property stampa As Boolean
    Public Property daElaborare As Boolean
    Public Property speseMedio_Mese As Decimal
    Public Property data_ultima_elaborazione As Date
    Public Property dati_pagamento As String
End Class
