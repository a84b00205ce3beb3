''' <summary>
''' Carries an operation's outcome: ids and messages for two targets (idWC/WCmessage and
''' idPS/PSMessage), a validation flag, a website flag, a portal result text, a Guid and a slug. The
''' base constructor sets both numeric ids to -1 and the Guid to empty before any result is stored.
''' clsRisultatoECCategory adds only a shadowing slug with its own storage.
''' </summary>
Public Class clsRisultatoECCategory
    Inherits clsRisultatoOperazione
    Private _slug As String

    Public Sub New()

    End Sub
    ''' <summary>
    ''' Shadows hides the base slug: a value set through a clsRisultatoOperazione reference goes to
    ''' the base field and isn't seen through a clsRisultatoECCategory reference, and the reverse is
    ''' also true.
    ''' </summary>
    Public Shadows Property slug As String
        Get
            Return _slug
        End Get
        Set(value As String)
            _slug = value
        End Set
    End Property
End Class
Public Class clsRisultatoOperazione

    Private _webSiteResult As Boolean
    Private _validationResult As Boolean
    Private _slug As String
    Private _idWC_str As String
    Private _PSMessage As String
    Private _WCMessage As String
    Private _idPS As Int32
    Private _idWC As Int32
    Private _rid As Guid
    Private _portalResult As String
    ''' <summary>
    ''' idWC and idPS start at -1 rather than 0; the Booleans start False and the strings start as
    ''' Nothing.
    ''' </summary>
    Public Sub New()
        _rid = Guid.Empty
        _idWC = -1
        _idPS = -1
    End Sub
    Public Property portalResult As String
        Get
            Return _portalResult
        End Get
        Set(value As String)
            _portalResult = value
        End Set
    End Property
    Public Property rid As Guid
        Get
            Return _rid
        End Get
        Set(value As Guid)
            _rid = value
        End Set
    End Property
    Public Property idWC As Int32
        Get
            Return _idWC
        End Get
        Set(value As Int32)
            _idWC = value
        End Set
    End Property
    ''' <summary>
    ''' Kept apart from idWC; setting one doesn't change the other.
    ''' </summary>
    Public Property idWC_str As String
        Get
            Return _idWC_str
        End Get
        Set(value As String)
            _idWC_str = value
        End Set
    End Property
    Public Property WCmessage As String
        Get
            Return _WCMessage
        End Get
        Set(value As String)
            _WCMessage = value
        End Set
    End Property
    Public Property idPS As Int32
        Get
            Return _idPS
        End Get
        Set(value As Int32)
            _idPS = value
        End Set
    End Property

    Public Property PSMessage As String
        Get
            Return _PSMessage
        End Get
        Set(value As String)
            _PSMessage = value
        End Set
    End Property
    Public Property slug As String
        Get
            Return _slug
        End Get
        Set(value As String)
            _slug = value
        End Set
    End Property
    Public Property validationResult As Boolean
        Get
            Return _validationResult
        End Get
        Set(value As Boolean)
            _validationResult = value
        End Set
    End Property

    Public Property webSiteResult As Boolean
        Get
            Return _webSiteResult
        End Get
        Set(value As Boolean)
            _webSiteResult = value
        End Set
    End Property


End Class
