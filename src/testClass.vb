' Holds an identifier and a barcode in an XPO object that is never written to the database. Two
' read-only alias properties let XPO criteria refer to the barcode under the names idArticolo and
' codiceABarre. The two-argument constructor fills both fields at creation.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

''' <summary>
''' NonPersistent stops XPO from mapping this class to a table, so saving its session stores nothing
''' for it.
''' </summary>
<NonPersistent> _
Class testClass
    Inherits XPObject

    Private m_id As Guid
    Public Property id() As Guid
        Get
            Return m_id
        End Get
        Set(value As Guid)
            SetPropertyValue("id", m_id, value)
        End Set
    End Property

    Private m_barcode As String
    Public Property barcode() As String
        Get
            Return m_barcode
        End Get
        Set(value As String)
            SetPropertyValue("barcode", m_barcode, value)
        End Set
    End Property
    ''' <summary>
    ''' PersistentAlias makes XPO evaluate idArticolo, and codiceABarre below, as the barcode member
    ''' in criteria and sorting, without a column of its own.
    ''' </summary>
    <PersistentAlias("barcode")> Public ReadOnly Property idArticolo As String
    <PersistentAlias("barcode")> Public ReadOnly Property codiceABarre As String
    Public Sub New(ByVal s As Session)
        MyBase.New(s)
    End Sub
    ''' <summary>
    ''' Assigns the backing fields directly instead of going through SetPropertyValue, so creation
    ''' raises no property-change notifications.
    ''' </summary>
    Public Sub New(ByVal s As Session, id As Guid, barcode As String)
        MyBase.New(s)
        Me.m_id = id
        Me.m_barcode = barcode
    End Sub
End Class
