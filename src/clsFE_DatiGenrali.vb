''' <summary>
''' General data of a document: type, currency, number, and the date and total kept as their
''' original strings. The data and ImportoTotale properties parse those strings on every read, so a
''' bad value surfaces only when it is read, not when it is set.
''' </summary>
Public Class clsFE_DatiGenrali
    Private _tipoDocumento As String
    Private _sImportoTotale As String
    Private _numero As String
    Private _strData As String
    Private _divisa As String
    Private _tipo As String

    Property tipo() As String
        Get
            Return _tipo
        End Get
        Set(ByVal value As String)
            _tipo = value
        End Set
    End Property
    Property tipoDocumento() As String
        Get
            Return _tipoDocumento
        End Get
        Set(ByVal value As String)
            _tipoDocumento = value
        End Set
    End Property
    Property divisa() As String
        Get
            Return _divisa
        End Get
        Set(ByVal value As String)
            _divisa = value
        End Set
    End Property
    Property strData() As String
        Get
            Return _strData
        End Get
        Set(ByVal value As String)
            _strData = value
        End Set
    End Property
    ''' <summary>
    ''' Parsed by DateFormatter.ParseDate each time, with no caching.
    ''' </summary>
    Public ReadOnly Property data() As Date
        Get
            Return DateFormatter.ParseDate(_strData)
        End Get
    End Property
    Property Numero() As String
        Get
            Return _numero
        End Get
        Set(ByVal value As String)
            _numero = value
        End Set
    End Property
    Property sImportoTotale() As String
        Get
            Return _sImportoTotale
        End Get
        Set(ByVal value As String)
            _sImportoTotale = value
        End Set
    End Property
    ''' <summary>
    ''' Declared without As, so it returns Object holding a Decimal. The invariant culture reads
    ''' "1234.50" as 1234.50, Nothing becomes 0, and non-numeric text throws FormatException.
    ''' </summary>
    ReadOnly Property ImportoTotale()
        Get
            Return Convert.ToDecimal(_sImportoTotale, Globalization.CultureInfo.InvariantCulture)
        End Get
    End Property
End Class
