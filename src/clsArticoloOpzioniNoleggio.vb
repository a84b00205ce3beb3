''' <summary>
''' Rental option of an article: net and VAT-inclusive amounts, quantity, the cash department and
''' VAT ids, the VAT percentage and the rental interval. The two amounts and the percentage are
''' stored independently, so nothing here keeps importoIvato consistent with importoNetto.
''' eINTERVALLO2DateInterval turns the interval into a Visual Basic DateInterval for date
''' arithmetic, and two read-only aliases re-expose existing values while staying out of Json.NET
''' output.
''' </summary>
Public Class clsArticoloOpzioniNoleggio


    Public Sub New()

    End Sub

    Private _importoNetto As Decimal
    Private _quantità As Decimal
    Private _gidRepartoCassa As Guid
    Private _gidIVA As Guid
    Private _percentualeIVA As Decimal
    Private _intervallo As RentalInterval
    Private _importoIvato As Decimal
    ''' <summary>
    ''' Members take the default values 0 to 3, so a new instance's intervallo is ORARIO.
    ''' </summary>
    Public Enum RentalInterval
        ORARIO
        GIORNALIERO
        MENSILE
        ANNUALE
    End Enum
    ''' <summary>
    ''' Each of the four members maps to its DateInterval; for example GIORNALIERO gives
    ''' DateInterval.Day. A value outside the four members leaves d at its default,
    ''' DateInterval.Year. The ByRef argument is only read, never assigned.
    ''' </summary>
    Public Shared Function eINTERVALLO2DateInterval(ByRef intervallo As RentalInterval) As DateInterval
        Dim d As DateInterval
        Select Case intervallo
            Case RentalInterval.GIORNALIERO
                d = DateInterval.Day
            Case RentalInterval.ORARIO
                d = DateInterval.Hour
            Case RentalInterval.MENSILE
                d = DateInterval.Month
            Case RentalInterval.ANNUALE
                d = DateInterval.Year
        End Select
        Return d
    End Function
    Property importoIvato() As Decimal
        Get
            Return _importoIvato
        End Get
        Set(ByVal value As Decimal)
            _importoIvato = value
        End Set
    End Property
    Property importoNetto() As Decimal
        Get
            Return _importoNetto
        End Get
        Set(ByVal value As Decimal)
            _importoNetto = value
        End Set
    End Property
    Property intervallo() As RentalInterval
        Get
            Return _intervallo
        End Get
        Set(ByVal value As RentalInterval)
            _intervallo = value
        End Set
    End Property
    Property percentualeIVA() As Decimal
        Get
            Return _percentualeIVA
        End Get
        Set(ByVal value As Decimal)
            _percentualeIVA = value
        End Set
    End Property
    Property gidIVA() As Guid
        Get
            Return _gidIVA
        End Get
        Set(ByVal value As Guid)
            _gidIVA = value
        End Set
    End Property
    Property gidRepartoCassa() As Guid
        Get
            Return _gidRepartoCassa
        End Get
        Set(ByVal value As Guid)
            _gidRepartoCassa = value
        End Set
    End Property
    Property Quantità() As Decimal
        Get
            Return _quantità
        End Get
        Set(ByVal value As Decimal)
            _quantità = value
        End Set
    End Property

    ''' <summary>
    ''' Returns intervallo unchanged; JsonIgnore keeps this alias, and the one below it, out of
    ''' serialized JSON, so only the backing properties are written.
    ''' </summary>
    <Newtonsoft.Json.JsonIgnore>
    Public ReadOnly Property Nome As RentalInterval
        Get
            Return intervallo
        End Get
    End Property
    <Newtonsoft.Json.JsonIgnore>
    Public ReadOnly Property prezzoAddNoIVAMutliplo As Decimal
        Get
            Return importoNetto
        End Get
    End Property
End Class
