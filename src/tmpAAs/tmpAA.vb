Namespace tmpAAs
''' <summary>
''' Timed temporary row: article, quantity and minutes. With no Persistent attribute, XPO names its
''' table after the class. It shares resolver ids with tmpDoc for idArticolo, gidArticolo,
''' descrizione and qta.
''' </summary>
Public Class tmpAA
    Inherits DevExpress.Xpo.XPObject

    ''' <summary>
    ''' The same session-binding constructor as tmpDoc; XPO uses it to create and load rows.
    ''' </summary>
    Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub

    Private fidArticolo As String
    Public Property idArticolo As String
        Get
            Return fidArticolo
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(ResourceStringResolver.GetString(358619109), fidArticolo, value)
        End Set
    End Property

    Private fgidArticolo As Guid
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
    ''' No Size attribute, so this column uses XPO's default string length, not the 250-character
    ''' limit of tmpDoc.descrizione.
    ''' </summary>
    Public Property descrizione As String
        Get
            Return fdescrizione
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(ResourceStringResolver.GetString(358618943), fdescrizione, value)
        End Set
    End Property

    Private fqta As Decimal
    Public Property qta As Decimal
        Get
            Return fqta
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(ResourceStringResolver.GetString(358618365), fqta, value)
        End Set
    End Property
    Private fminuti As Integer
    ''' <summary>
    ''' Integer, so only whole minutes are stored.
    ''' </summary>
    Public Property minuti As Integer
        Get
            Return fminuti
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)(ResourceStringResolver.GetString(358725892), fminuti, value)
        End Set
    End Property

    ''' <summary>
    ''' Only calls the base; unlike tmpDoc, no property gets a starting value here.
    ''' </summary>
    Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()

    End Sub

    ''' <summary>
    ''' Alias of descrizione for criteria and sorting, with no column of its own.
    ''' </summary>
    <DevExpress.Xpo.PersistentAlias("descrizione")> Public ReadOnly Property Descriptio As String
    ''' <summary>
    ''' Alias of idArticolo, so filtering on ID filters on the article code.
    ''' </summary>
    <DevExpress.Xpo.PersistentAlias("idArticolo")> Public ReadOnly Property ID As String
    ''' <summary>
    ''' An auto-implemented public property like the three below it. XPO maps these, but setting
    ''' them bypasses SetPropertyValue.
    ''' </summary>
    Public Property subject As String
    Public Property startDate As Date
    Public Property Locations As String
    Public Property codline As String
End Class
End Namespace
