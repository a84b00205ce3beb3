' Defines an XPO object that holds a marketing contact's name, surname, phone, email, promo code,
' collaborator and appointment date and time, all as strings. The NonPersistent attribute tells
' XPO not to map the class to a database table, so instances are not saved. Each setter goes
' through SetPropertyValue, which stores the value in the backing field and raises XPO's change
' notification.
Imports DevExpress.Xpo

<NonPersistentAttribute()> _
Public Class clsMarketingEntry
    Inherits XPObject
    ''' <summary>
    ''' Friend, so only code in this assembly can create entries, and each one needs a Session.
    ''' </summary>
    Friend Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub
    ''' <summary>
    ''' The XPClassInfo overload lets XPO or a subclass supply class metadata explicitly.
    ''' </summary>
    Protected Sub New(ByVal session As Session, ByVal classInfo As DevExpress.Xpo.Metadata.XPClassInfo)
        MyBase.New(session, classInfo)
    End Sub

    Private _dataAppuntamento As String
    Private _oraAppuntamento As String
    Private _collaboratore As String
    Private _email As String
    Private _PromoCode As String
    Private _cognome As String
    Private _nome As String
    Private _cell As String

    Public Property nome() As String
        Get
            Return _nome
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(nome), _nome, value)
        End Set
    End Property

    <Size(100)> _
    Public Property cognome() As String
        Get
            Return _cognome
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(cognome), _cognome, value)
        End Set
    End Property

    Public Property cell() As String
        Get
            Return _cell
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(cell), _cell, value)
        End Set
    End Property


    Public Property email() As String
        Get
            Return _email
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(email), _email, value)
        End Set
    End Property

    Public Property promoCode() As String
        Get
            Return _PromoCode
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(promoCode), _PromoCode, value)
        End Set
    End Property

    <Size(100)> _
    Public Property collaboratore() As String
        Get
            Return _collaboratore
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(collaboratore), _collaboratore, value)
        End Set
    End Property

    <Size(100)> _
    Public Property oraAppuntamento() As String
        Get
            Return _oraAppuntamento
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(oraAppuntamento), _oraAppuntamento, value)
        End Set
    End Property

    ''' <summary>
    ''' Date and time are free text that nothing here parses or validates, so they compare as text,
    ''' not as dates.
    ''' </summary>
    <Size(100)> _
    Public Property dataAppuntamento() As String
        Get
            Return _dataAppuntamento
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(dataAppuntamento), _dataAppuntamento, value)
        End Set
    End Property
End Class
