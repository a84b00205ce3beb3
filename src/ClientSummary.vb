' A non-persistent XPO object that carries one customer's summary: its Guid and integer id, its
' business name and three decimal totals. Each setter passes its new value through
' SetPropertyValue with a property name looked up at runtime by resource id. XPO then stores the
' value in the backing field and raises change notification under that name.
Imports DevExpress.XtraGrid.Columns
Imports System.Text
Imports CALTEVEX.COM.dbxx
Imports DevExpress.Utils.Menu
Imports CALTEVEX.COM.dati
Imports DevExpress.Xpo

''' <summary>
''' Non-persistent, so XPO maps no table for this class and instances exist only in memory within
''' their session.
''' </summary>
<DevExpress.Xpo.NonPersistentAttribute()> _
Friend NotInheritable Class ClientSummary
    Inherits DevExpress.Xpo.XPLiteObject

    Private _gidCliente As System.Guid
    Public Property gidCliente() As System.Guid
        Get
            Return _gidCliente
        End Get
        Set(value As System.Guid)
            ' The name string must resolve to the property's own name, or change notifications
            ' report a different property.
            SetPropertyValue(Of System.Guid)(ResourceStringResolver.GetString(358754935), _gidCliente, value)
        End Set
    End Property

    Private _idCliente As Integer
    Public Property idCliente() As Integer
        Get
            Return _idCliente
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)(ResourceStringResolver.GetString(358618925), _idCliente, value)
        End Set
    End Property


    Private _RagioneSociale As String
    ''' <summary>
    ''' Size sets a 200-character length in XPO metadata, but because the class is non-persistent,
    ''' no column is created from it.
    ''' </summary>
    <DevExpress.Xpo.Size(200)> _
    Public Property RagioneSociale() As String
        Get
            Return _RagioneSociale
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(ResourceStringResolver.GetString(358744301), _RagioneSociale, value)
        End Set
    End Property
    Private _totImportoDovuto As Decimal
    Public Property totImportoDovuto() As Decimal
        Get
            Return _totImportoDovuto
        End Get
        Set(value As Decimal)
            ' The three totals are set independently, and nothing here keeps one derived from the
            ' others.
            SetPropertyValue(Of Decimal)(ResourceStringResolver.GetString(359029152), _totImportoDovuto, value)
        End Set
    End Property
    Private _totImportoRicevuto As Decimal
    Public Property totImportoRicevuto() As Decimal
        Get
            Return _totImportoRicevuto
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(ResourceStringResolver.GetString(359029233), _totImportoRicevuto, value)
        End Set
    End Property
    Private _totaleDovuto As Decimal
    Public Property totaleDovuto() As Decimal
        Get
            Return _totaleDovuto
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(ResourceStringResolver.GetString(359029194), _totaleDovuto, value)
        End Set
    End Property
End Class
