' Pairs an article's code and description with a message text; both constructors fill all three
' fields, and the properties let them be changed afterwards.
Imports CALTEVEX.COM.dati

Public Class clsMassEditErrorItem
    Private _messaggio As String
    Private _descrizione As String
    Private _idArticolo As String

    ''' <summary>
    ''' Copies the article's code and description at construction, so later changes to the articolo
    ''' object are not reflected here; passing Nothing raises an exception.
    ''' </summary>
    Public Sub New(a As articolo, mex As String)
        _idArticolo = a.idArticolo
        _descrizione = a.descrizione
        _messaggio = mex
    End Sub

    Public Sub New(idArticolo As String, descrizione As String, mex As String)
        _idArticolo = idArticolo
        _descrizione = descrizione
        _messaggio = mex
    End Sub

    Public Property idArticolo() As String
        Get
            Return _idArticolo
        End Get
        Set(value As String)
            _idArticolo = value
        End Set
    End Property

    Public Property descrizione() As String
        Get
            Return _descrizione
        End Get
        Set(value As String)
            _descrizione = value
        End Set
    End Property

    Public Property messaggio() As String
        Get
            Return _messaggio
        End Get
        Set(value As String)
            _messaggio = value
        End Set
    End Property
End Class
